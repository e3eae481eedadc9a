Imports System.Web.UI
Imports System.Web.UI.WebControls

Partial Public Class usuarios
    Inherits System.Web.UI.Page

#Region "Controles"



    ''' <summary>
    ''' Page fields live for one request only. Page_Load restores them from ViewState, BTNBuscar and
    ''' BTNCBusqueda write them, and BTNGuardar and GRDUsuarios_RowDeleting use them to re-run the
    ''' user's current filter after a change.
    ''' </summary>
    Dim criterio As String
    Dim parametro As String

#End Region
#Region "Procedimientos y funciones"
    ''' <summary>
    ''' Loads one user by key into the popup's edit boxes. DSU.usuarios(0) requires FillById to have
    ''' returned at least one row. Nullable columns are copied only when they are not null, so for a
    ''' null column the box keeps whatever text it already held.
    ''' </summary>
    Protected Sub LlenaCampos(ByVal Clave As String)
        Dim DSU As New DSUsuarios
        Dim TAU As New DSUsuariosTableAdapters.usuariosTableAdapter
        TAU.FillById(DSU.usuarios, Clave)
        TXTClave.Text = DSU.usuarios(0).clave
        TXTMail.Text = DSU.usuarios(0).email
        TXTCif.Text = DSU.usuarios(0).Id
        If Not DSU.usuarios(0).IsapellidosNull Then TXTApellidos.Text = DSU.usuarios(0).apellidos
        If Not DSU.usuarios(0).IsareaNull Then TXTArea.Text = DSU.usuarios(0).area
        If Not DSU.usuarios(0).IscpNull Then TXTCp.Text = DSU.usuarios(0).cp
        If Not DSU.usuarios(0).IsdireccionNull Then TXTDireccion.Text = DSU.usuarios(0).direccion
        If Not DSU.usuarios(0).IsmovilNull Then TXTMovil.Text = DSU.usuarios(0).movil
        If Not DSU.usuarios(0).IsnombreNull Then TXTNombre.Text = DSU.usuarios(0).nombre

        If Not DSU.usuarios(0).IsnotasNull Then TXTotas.Text = DSU.usuarios(0).notas


        If Not DSU.usuarios(0).IspoblacionNull Then TXTPoblacion.Text = DSU.usuarios(0).poblacion
        If Not DSU.usuarios(0).IsprovinciaNull Then TXTProbincia.Text = DSU.usuarios(0).provincia
        If Not DSU.usuarios(0).IstelefonoNull Then TXTTelefono.Text = DSU.usuarios(0).telefono

        ' The type list is reloaded and rebound before its selected value is set, so the user's
        ' stored type can be found among the items.
        Dim DST As New DSTipos
        Dim TAT As New DSTiposTableAdapters.tiposTableAdapter
        TAT.Fill(DST.tipos)
        DRTipo.DataSource = DST.tipos
        DRTipo.DataValueField = "Id"
        DRTipo.DataTextField = "tipo"
        DRTipo.DataBind()
        DRTipo.SelectedValue = DSU.usuarios(0).tipo
    End Sub


    ''' <summary>
    ''' The parameter parametro hides the page field of the same name. Any value of por other than
    ''' the four listed, including "" or an unset ViewState value, loads every user.
    ''' </summary>
    Protected Sub llenarGridusuarios(Optional ByVal por As String = "", Optional ByVal parametro As String = "")
        Dim DSU As New DSUsuarios
        Dim TAU As New DSUsuariosTableAdapters.usuariosTableAdapter
        Select Case por
            Case "nif"
                TAU.FillById(DSU.usuarios, parametro)
            Case "apellidos"

                ' Surname and area searches wrap the text in % on both sides, so "Gar" becomes
                ' "%Gar%". NIF and type searches pass the value unchanged.
                TAU.FillByapellidos(DSU.usuarios, "%" + parametro + "%")
            Case "tipo"
                TAU.FillByTipo(DSU.usuarios, parametro)
            Case "area"
                TAU.FillByArea(DSU.usuarios, "%" + parametro + "%")
            Case Else
                TAU.Fill(DSU.usuarios)
        End Select

        ' After binding, UPGrid.Update() refreshes the grid's update panel, so the new rows reach
        ' the browser on a partial postback.
        GRDUsuarios.DataSource = DSU.usuarios
        GRDUsuarios.DataBind()
        UPGrid.Update()
    End Sub
    ''' <summary>
    ''' Empties every edit box and rebinds the type list. This gives a blank form for a new user, or
    ''' clears the form when the popup closes.
    ''' </summary>
    Protected Sub LimpiaCampos()
        TXTApellidos.Text = ""
        TXTArea.Text = ""
        TXTCif.Text = ""
        TXTClave.Text = ""
        TXTCp.Text = ""
        TXTDireccion.Text = ""
        TXTMail.Text = ""
        TXTMovil.Text = ""
        TXTNombre.Text = ""
        TXTotas.Text = ""
        TXTPoblacion.Text = ""
        TXTProbincia.Text = ""
        TXTTelefono.Text = ""

        Dim DST As New DSTipos
        Dim TAT As New DSTiposTableAdapters.tiposTableAdapter
        TAT.Fill(DST.tipos)
        DRTipo.DataSource = DST.tipos
        DRTipo.DataValueField = "Id"
        DRTipo.DataTextField = "tipo"
        DRTipo.DataBind()
    End Sub


#End Region

#Region "Eventos page"

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' La búsqueda activa se guarda en el ViewState y sigue en cada postback.
        criterio = ViewState("criterio")
        parametro = ViewState("parametro")
        ' On the first request the grid is filled with all users, and the type dropdown for
        ' searching stays hidden until "tipo" is chosen as the criterion.
        If Not IsPostBack Then

            llenarGridusuarios()
            DRBTipo.Visible = False
        End If

    End Sub

#End Region
#Region "Eventos de los botones grid"
    ''' <summary>
    ''' The clicked image button sits inside a grid row, so its NamingContainer is that GridViewRow.
    ''' Its RowIndex selects the row's data key, which is the user's key.
    ''' </summary>
    Protected Sub BTNeditar_Click(sender As Object, e As ImageClickEventArgs)
        Dim btn As ImageButton = CType(sender, ImageButton)
        Dim fila As GridViewRow = CType(btn.NamingContainer, GridViewRow)
        Dim Clave As String
        Clave = GRDUsuarios.DataKeys(fila.RowIndex).Value
        LlenaCampos(Clave)
        ' The edit panel is refreshed before the popup is shown, so the popup displays the values
        ' LlenaCampos just loaded.
        UPUsuarios.Update()
        Modal_Popup.Show()
    End Sub

#End Region
#Region "Eventos botones dentro del popup"
    ''' <summary>
    ''' Switches the search input. Choosing "tipo" hides the free-text box and shows a dropdown of
    ''' types, while any other criterion does the reverse.
    ''' </summary>
    Protected Sub DRBusqueda_SelectedIndexChanged(sender As Object, e As EventArgs) Handles DRBusqueda.SelectedIndexChanged

        If DRBusqueda.SelectedValue = "tipo" Then
            TXTCriterios.Visible = False
            Dim DST As New DSTipos
            Dim TAT As New DSTiposTableAdapters.tiposTableAdapter
            TAT.Fill(DST.tipos)
            DRBTipo.DataSource = DST.tipos
            DRBTipo.DataValueField = "Id"
            DRBTipo.DataTextField = "tipo"
            DRBTipo.DataBind()
            DRBTipo.Visible = True

        Else

            TXTCriterios.Visible = True
            DRBTipo.Visible = False

        End If
        UPBTUsuarios.Update()
    End Sub

    ''' <summary>
    ''' A type search takes its value from the type dropdown, and every other search takes it from
    ''' the text box.
    ''' </summary>
    Protected Sub BTNBuscar_Click(sender As Object, e As ImageClickEventArgs) Handles BTNBuscar.Click
        If DRBusqueda.SelectedValue = "tipo" Then
            llenarGridusuarios("tipo", DRBTipo.SelectedValue)
            criterio = "tipo"
            parametro = DRBTipo.SelectedValue
        Else
            llenarGridusuarios(DRBusqueda.SelectedValue, TXTCriterios.Text)
            criterio = DRBusqueda.SelectedValue
            parametro = TXTCriterios.Text
        End If
        ' The criterion and value are stored in ViewState so that later postbacks, such as saving
        ' or deleting a user, refresh the grid with the same filter.
        ViewState("criterio") = criterio
        ViewState("parametro") = parametro

        UPGrid.Update()
    End Sub

    ''' <summary>
    ''' Clears the stored filter so that later refreshes, as well as this one, show every user.
    ''' </summary>
    Protected Sub BTNCBusqueda_Click(sender As Object, e As ImageClickEventArgs) Handles BTNCBusqueda.Click
        parametro = ""
        criterio = ""
        ViewState("criterio") = criterio
        ViewState("parametro") = parametro
        llenarGridusuarios()
        UPGrid.Update()
    End Sub
    Protected Sub GRDUsuarios_RowDataBound(sender As Object, e As GridViewRowEventArgs) Handles GRDUsuarios.RowDataBound

        If e.Row.RowType = DataControlRowType.DataRow Then


            ' Rows with an empty Id get no extra formatting.
            If Not DataBinder.Eval(e.Row.DataItem, "Id").ToString = "" Then
                Dim LBLNombre As Label = CType(e.Row.FindControl("LBLNombre"), Label)
                If Not LBLNombre Is Nothing Then
                    ' Builds the display name from the first name and surname with a space between
                    ' them, for example "Ana" and "Ruiz" become "Ana Ruiz".
                    LBLNombre.Text = DataBinder.Eval(e.Row.DataItem, "nombre") & " " & DataBinder.Eval(e.Row.DataItem, "apellidos")
                End If
                Dim Tipousuario As String = DataBinder.Eval(e.Row.DataItem, "tipo")
                If Not Tipousuario = "" Then
                    Dim DST As New DSTipos
                    Dim TAT As New DSTiposTableAdapters.tiposTableAdapter
                    Dim LBLtipo As Label = CType(e.Row.FindControl("LBLtipo"), Label)
                    If Not LBLtipo Is Nothing Then
                        ' Each data row runs its own type lookup by the row's type key. If no type
                        ' matches, the label and cell colour are left unchanged.
                        TAT.FillById(DST.tipos, DataBinder.Eval(e.Row.DataItem, "tipo"))
                        If Not DST.tipos.Rows.Count = 0 Then
                            LBLtipo.Text = DST.tipos(0).tipo
                            ' The stored colour value gets "#" in front before it is used as the
                            ' background of the third cell.
                            e.Row.Cells(2).BackColor = Drawing.Color.FromName("#" & DST.tipos(0).color)
                        End If
                    End If
                End If

            End If

        End If
    End Sub
#End Region
#Region "Eventos botones caja de edicion"


    ''' <summary>
    ''' Puts a generated value in the password box only. Nothing is written to the database until
    ''' BTNGuardar is clicked.
    ''' </summary>
    Protected Sub BTNGenerar_Click(sender As Object, e As EventArgs) Handles BTNGenerar.Click
        TXTClave.Text = RandomPassword.Generate(8, 10)
        UPUsuarios.Update()
    End Sub

    Protected Sub BTNNuevo_Usuario_Click(sender As Object, e As ImageClickEventArgs) Handles BTNNuevo_Usuario.Click
        LimpiaCampos()
        UPUsuarios.Update()
        Modal_Popup.Show()

    End Sub

    Protected Sub BTNCerrar_Click(sender As Object, e As ImageClickEventArgs) Handles BTNCerrar.Click

        LimpiaCampos()
        UPUsuarios.Update()
        Modal_Popup.Hide()
    End Sub
    ''' <summary>
    ''' Saves the form as either an insert or an update. The user is looked up by the NIF box, and a
    ''' new row is added only when none is found.
    ''' </summary>
    Protected Sub BTNGuardar_Click(sender As Object, e As ImageClickEventArgs) Handles BTNGuardar.Click

        Dim DSU As New DSUsuarios
        Dim TAU As New DSUsuariosTableAdapters.usuariosTableAdapter
        TAU.FillById(DSU.usuarios, TXTCif.Text)

        If DSU.usuarios.Rows.Count = 0 Then
            ' Rows.Add with a single value fills the table's first column. The new row is in the
            ' Added state, so TAU.Update inserts it, while a row that was fetched and changed is
            ' updated instead.
            DSU.usuarios.Rows.Add(TXTCif.Text)
        End If
        DSU.usuarios(0).email = TXTMail.Text
        DSU.usuarios(0).clave = TXTClave.Text


        If Not TXTApellidos.Text = "" Then
            DSU.usuarios(0).apellidos = TXTApellidos.Text
        Else
            ' An empty box stores DBNull through the untyped indexer, because the typed property
            ' setter takes a string. This clears the column rather than saving an empty string.
            DSU.usuarios(0)("apellidos") = DBNull.Value
        End If

        If Not TXTArea.Text = "" Then
            DSU.usuarios(0).area = TXTArea.Text
        Else
            DSU.usuarios(0)("area") = DBNull.Value
        End If

        If Not TXTDireccion.Text = "" Then
            DSU.usuarios(0).direccion = TXTDireccion.Text
        Else
            DSU.usuarios(0)("direccion") = DBNull.Value
        End If

        If Not TXTCp.Text = "" Then
            DSU.usuarios(0).cp = TXTCp.Text
        Else
            DSU.usuarios(0)("cp") = DBNull.Value
        End If

        If Not TXTMovil.Text = "" Then
            DSU.usuarios(0).movil = TXTMovil.Text
        Else
            DSU.usuarios(0)("movil") = DBNull.Value
        End If

        If Not TXTNombre.Text = "" Then
            DSU.usuarios(0).nombre = TXTNombre.Text
        Else
            DSU.usuarios(0)("nombre") = DBNull.Value
        End If

        If Not TXTotas.Text = "" Then
            DSU.usuarios(0).notas = TXTotas.Text
        Else
            DSU.usuarios(0)("notas") = DBNull.Value
        End If


        If Not TXTPoblacion.Text = "" Then
            DSU.usuarios(0).poblacion = TXTPoblacion.Text
        Else
            DSU.usuarios(0)("poblacion") = DBNull.Value
        End If

        If Not TXTProbincia.Text = "" Then
            DSU.usuarios(0).provincia = TXTProbincia.Text
        Else
            DSU.usuarios(0)("provincia") = DBNull.Value
        End If

        If Not TXTTelefono.Text = "" Then
            DSU.usuarios(0).telefono = TXTTelefono.Text
        Else
            DSU.usuarios(0)("telefono") = DBNull.Value
        End If
        DSU.usuarios(0).tipo = DRTipo.SelectedValue
        TAU.Update(DSU.usuarios)
        UPUsuarios.Update()
        Modal_Popup.Hide()
        ' The grid is refilled with the stored filter, so the list the user was viewing still
        ' applies after the save.
        llenarGridusuarios(criterio, parametro)
    End Sub

#End Region

    Protected Sub GRDUsuarios_RowDeleting(sender As Object, e As GridViewDeleteEventArgs) Handles GRDUsuarios.RowDeleting
        Dim DSU As New DSUsuarios
        Dim TAU As New DSUsuariosTableAdapters.usuariosTableAdapter
        Dim TheRow As GridViewRow = GRDUsuarios.Rows(e.RowIndex)
        ' The user key comes from the grid's DataKeys at the index of the row being deleted.
        Dim ClaveBorra As String = GRDUsuarios.DataKeys(TheRow.RowIndex).Value
        If Not TheRow Is Nothing Then
            TAU.FillById(DSU.usuarios, ClaveBorra)
            If DSU.usuarios.Rows.Count > 0 Then
                ' Delete() only marks the fetched row as deleted, and TAU.Update then sends the
                ' delete to the database. If no row matches the key, nothing is deleted, but the
                ' grid is still refilled.
                DSU.usuarios(0).Delete()
                TAU.Update(DSU.usuarios)
            End If
            llenarGridusuarios(criterio, parametro)
        End If
    End Sub
End Class
