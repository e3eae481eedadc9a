Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Net.Mail
Imports AjaxControlToolkit
Partial Public Class inscritos1
    Inherits System.Web.UI.Page
    Dim Criterio As String
    Dim Parametro As String
 
    ''' <summary>
    ''' Fills DRTipo with every row of the tipos table, showing "tipo" and keeping "Id" as the
    ''' value. It must run before CargaInscrito, because setting DRTipo.SelectedValue only works
    ''' once the matching item is in the list.
    ''' </summary>
    Protected Sub Cargatipos()
        Dim ds As New DSTipos
        Dim Ta As New DSTiposTableAdapters.tiposTableAdapter
        Ta.Fill(ds.tipos)
        DRTipo.DataSource = ds.tipos
        DRTipo.DataTextField = "tipo"
        DRTipo.DataValueField = "Id"
        DRTipo.DataBind()
    End Sub
    ''' <summary>
    ''' Fills DRCuota with every cuota, not only the current event's. Unlike Busqueda, which uses
    ''' FillByEvento, this list is not filtered, so an edited registrant's stored cuota can always
    ''' be selected.
    ''' </summary>
    Protected Sub Cargacuotas()
        Dim ds As New DSCuotas
        Dim Ta As New DSCuotasTableAdapters.cuotasTableAdapter
        Ta.Fill(ds.cuotas)
        DRCuota.DataSource = ds.cuotas
        DRCuota.DataTextField = "cuota"
        DRCuota.DataValueField = "Id"
        DRCuota.DataBind()
    End Sub
    ''' <summary>
    ''' Copies the registrant whose Id is Clave into the popup's controls. A column is copied only
    ''' when it is not null, so a null column leaves the control as it was. That is why
    ''' BTNeditar_Click runs LimpiaInscrito first. The method reads row 0 without checking, so an Id
    ''' that matches no row throws here.
    ''' </summary>
    Protected Sub CargaInscrito(ByVal Clave As Integer)
        Dim ds As New DSInscritos
        Dim Ta As New DSInscritosTableAdapters.inscritosTableAdapter
        Ta.FillById(ds.inscritos, Clave)
 
        ' TXTId is the hidden field that ties the popup to one registrant. BTNGuardar_Click reads
        ' it to choose between update and insert. The lodging and trip grids read it to filter
        ' their rows and to link new rows.
        TXTId.Value = Clave
        If ds.inscritos(0).IsapellidosNull = False Then TXTApellidos.Text = ds.inscritos(0).apellidos
        If ds.inscritos(0).IscargoNull = False Then TXTCargo.Text = ds.inscritos(0).cargo
        If ds.inscritos(0).IscpNull = False Then TXTCp.Text = ds.inscritos(0).cp
        ' These dropdown selections need Cargacuotas and Cargatipos to have bound the items first.
        ' DRTratamiento is never bound in this class, so its items must already exist on the page.
        If ds.inscritos(0).IscuotaNull = False Then DRCuota.SelectedValue = ds.inscritos(0).cuota
        If ds.inscritos(0).IsdireccionNull = False Then TXTDireccion.Text = ds.inscritos(0).direccion
        If ds.inscritos(0).IsEcpNull = False Then TXTECp.Text = ds.inscritos(0).Ecp
        If ds.inscritos(0).IsEdireccionNull = False Then TXTEDireccion.Text = ds.inscritos(0).Edireccion
        If ds.inscritos(0).IsempresaNull = False Then TXTEmpresa.Text = ds.inscritos(0).empresa
        If ds.inscritos(0).IsEpoblacionNull = False Then TXTEPoblacion.Text = ds.inscritos(0).Epoblacion
        If ds.inscritos(0).IsEprovinciaNull = False Then TXTEProvincia.Text = ds.inscritos(0).Eprovincia
        If ds.inscritos(0).IsmailNull = False Then TXTEmail.Text = ds.inscritos(0).mail
        If ds.inscritos(0).IsmovilNull = False Then TXTMovil.Text = ds.inscritos(0).movil
        If ds.inscritos(0).IsnombreNull = False Then TXTNombre.Text = ds.inscritos(0).nombre
        If ds.inscritos(0).IsnotasNull = False Then TXTNotas.Text = ds.inscritos(0).notas
        If ds.inscritos(0).IspoblacionNull = False Then TXTPoblacion.Text = ds.inscritos(0).poblacion
        If ds.inscritos(0).IsprovinciaNull = False Then TXTProvincia.Text = ds.inscritos(0).provincia
        If ds.inscritos(0).IstelefonoNull = False Then TXTFijo.Text = ds.inscritos(0).telefono
        If ds.inscritos(0).Istipo_usuNull = False Then DRTipo.SelectedValue = ds.inscritos(0).tipo_usu
        If ds.inscritos(0).IstratamientoNull = False Then DRTratamiento.SelectedValue = ds.inscritos(0).tratamiento
        
    End Sub
    ''' <summary>
    ''' Blanks the registrant text boxes and TXTId but leaves the dropdowns alone. An empty TXTId is
    ''' what makes the next BTNGuardar_Click insert a new row instead of updating one.
    ''' </summary>
    Protected Sub LimpiaInscrito()
        TXTApellidos.Text = ""
        TXTCargo.Text = ""
        TXTCp.Text = ""
        TXTDireccion.Text = ""
        TXTEmail.Text = ""
        TXTEmpresa.Text = ""
        TXTEPoblacion.Text = ""
        TXTECp.Text = ""
        TXTEDireccion.Text = ""
        TXTEmail.Text = ""
        TXTEProvincia.Text = ""
        TXTFijo.Text = ""
        TXTId.Value = ""
        TXTMovil.Text = ""
        TXTNombre.Text = ""
        TXTNotas.Text = ""
        TXTPoblacion.Text = ""
        TXTProvincia.Text = ""
        TXTId.Value = ""
    End Sub
    ''' <summary>
    ''' These parameters hide the page fields of the same name, so callers pass the fields in
    ''' explicitly. Every branch limits rows to Session("evento"). CInt turns a missing session
    ''' value into 0. Argument order differs between queries: nombre, cuota and pagado take
    ''' Parametro before the event, the others after it.
    ''' </summary>
    Protected Sub Llenagrid(Optional Criterio As String = "", Optional Parametro As String = "")
 
        Dim Ds As New DSInscritos
        Dim Ta As New DSInscritosTableAdapters.inscritosTableAdapter
        ' The criterion picks one adapter query, and any other value, including an empty string,
        ' lists the whole event. Example: Criterio "confirmado" with Parametro "True" runs
        ' FillByConfirmado(table, evento, "True").
        Select Case Criterio
            Case "nombre"
                Ta.FillByNombre(Ds.inscritos, Parametro, CInt(Session("evento")))
            Case "cuota"
                Ta.FillByCuota(Ds.inscritos, Parametro, CInt(Session("evento")))
            Case "empresa"
                Ta.FillByEmpresa(Ds.inscritos, CInt(Session("evento")), Parametro)
            Case "contactado"
                Ta.FillByContactado(Ds.inscritos, CInt(Session("evento")), Parametro)
            Case "confirmado"
                Ta.FillByConfirmado(Ds.inscritos, CInt(Session("evento")), Parametro)
            Case "pagado"
                Ta.FillByPagado(Ds.inscritos, Parametro, CInt(Session("evento")))
            Case Else
                Ta.FillByEvento(Ds.inscritos, CInt(Session("evento")))
        End Select
 
        
        GRDInscritos.DataSource = Ds.inscritos
        GRDInscritos.DataBind()
        ' Needed because the grid sits in an update panel that is refreshed only when asked during
        ' partial postbacks.
        UPGrid.Update()
    End Sub
    ''' <summary>
    ''' Only switches which filter input is visible for the chosen criterion; it queries no
    ''' registrants. Free text uses TXTCriterios, cuota uses DRBTipo, and contactado and confirmado
    ''' use their checkboxes. Pagado shows no input because BTNBuscar_Click always searches with
    ''' True for it.
    ''' </summary>
    Protected Sub Busqueda(Optional Criterio As String = "")
        Select Case Criterio
            Case "cuota"
                Dim ds As New DSCuotas
                Dim ta As New DSCuotasTableAdapters.cuotasTableAdapter
                ' Loads the cuotas of the current event. The session value is passed as is,
                ' without the CInt used in Llenagrid.
                ta.FillByEvento(ds.cuotas, Session("evento"))
                If ds.cuotas.Rows.Count > 1 Then
                    DRBTipo.DataSource = ds.cuotas
                    DRBTipo.DataValueField = "Id"
                    DRBTipo.DataTextField = "cuota"
                    DRBTipo.DataBind()
                    DRBTipo.Visible = True
                Else
                    DRBTipo.Visible = False
                End If
                ' Whatever the row count checked above, these lines bind DRBTipo again and show
                ' it. So the cuota list appears even when the event has zero or one cuota.
                DRBTipo.DataSource = ds.cuotas
                DRBTipo.DataValueField = "Id"
                DRBTipo.DataTextField = "cuota"
                DRBTipo.DataBind()
                DRBTipo.Visible = True
                TXTCriterios.Visible = False
                DRBTipo.Visible = True
                CHKBConfirmado.Visible = False
                CHKBContactado.Visible = False
            Case "contactado"
                TXTCriterios.Visible = False
                DRBTipo.Visible = False
                CHKBConfirmado.Visible = False
                CHKBContactado.Visible = True
            Case "pagado"
                TXTCriterios.Visible = False
                DRBTipo.Visible = False
                CHKBConfirmado.Visible = False
                CHKBContactado.Visible = False
            Case "confirmado"
                TXTCriterios.Visible = False
                DRBTipo.Visible = False
                CHKBConfirmado.Visible = True
                CHKBContactado.Visible = False
            ' Covers "nombre", "empresa" and any unknown value. All of them filter on typed text.
            Case Else
                TXTCriterios.Visible = True
                DRBTipo.Visible = False
                CHKBConfirmado.Visible = False
                CHKBContactado.Visible = False
        End Select
        UPBusqueda.Update()
    End Sub
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' La búsqueda activa se guarda en el ViewState y sigue en cada postback.
        Criterio = ViewState("Criterio")
        Parametro = ViewState("Parametro")
        ' Runs only on the first request. The grid starts unfiltered and the filter area starts
        ' with the text box that "nombre" uses. Later postbacks keep the controls through their
        ' own view state.
        If Not IsPostBack Then
            Llenagrid()
            Busqueda("nombre")
        End If
    End Sub
    ''' <summary>
    ''' Changing the criterion only swaps the input controls. The grid is not filtered until
    ''' BTNBuscar is clicked.
    ''' </summary>
    Protected Sub DRBusqueda_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles DRBusqueda.SelectedIndexChanged
        Busqueda(DRBusqueda.SelectedValue)
    End Sub
    ''' <summary>
    ''' Clears the active search. Writing the empty values to ViewState keeps later toggles and
    ''' saves unfiltered too, because they reuse Criterio and Parametro.
    ''' </summary>
    Protected Sub BTNCBusqueda_Click(ByVal sender As Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles BTNCBusqueda.Click
        Parametro = ""
        Criterio = ""
        ViewState("Criterio") = Criterio
        ViewState("Parametro") = Parametro
        Llenagrid()
        UPGrid.Update()
    End Sub
    ''' <summary>
    ''' Turns the criterion dropdown and its matching input into the pair that Llenagrid expects.
    ''' Booleans stored into the String Parametro become "True" or "False". Example: "contactado"
    ''' with the box unchecked gives Parametro "False", which lists registrants not yet contacted.
    ''' </summary>
    Private Sub BTNBuscar_Click(ByVal sender As Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles BTNBuscar.Click
 
        Criterio = DRBusqueda.SelectedValue
        Select Case Criterio
            Case "nombre"
                Parametro = TXTCriterios.Text
 
            Case "cuota"
                Parametro = DRBTipo.SelectedValue
            Case "empresa"
                Parametro = TXTCriterios.Text
            Case "contactado"
                Parametro = CHKBContactado.Checked
            Case "pagado"
                ' Pagado has no input control, so this search always lists paid registrants only.
                Parametro = True
            Case "confirmado"
                Parametro = CHKBConfirmado.Checked
 
            ' An unknown criterion resets both values, so the grid shows the whole event.
            Case Else
                Parametro = ""
                Criterio = ""
        End Select
        ' Stored so that later postbacks re-apply the same filter when the grid is refreshed. This
        ' matters for the toggle buttons, save and close.
        ViewState("Criterio") = Criterio
        ViewState("Parametro") = Parametro
        Llenagrid(Criterio, Parametro)
    End Sub
    ''' <summary>
    ''' Decorates each registrant data row with lookups that the grid's own data lacks. It reads the
    ''' cuota name, colours the row with the colour of the tipo linked to that cuota, and labels the
    ''' registrant's own tipo_usu. That costs up to three extra queries per row.
    ''' </summary>
    Protected Sub GRDInscritos_RowDataBound(ByVal sender As Object, ByVal e As System.Web.UI.WebControls.GridViewRowEventArgs) Handles GRDInscritos.RowDataBound
 
        If e.Row.RowType = DataControlRowType.DataRow Then
            Dim LBLCuota As Label = DirectCast(e.Row.FindControl("LBLCuota"), Label)
            If LBLCuota IsNot Nothing Then
                Dim ds As New DSCuotas
                Dim ta As New DSCuotasTableAdapters.cuotasTableAdapter
                Dim dstipos As New DSTipos
                Dim TaTipos As New DSTiposTableAdapters.tiposTableAdapter
                ' A registrant with no cuota skips all of the colouring. That includes LBLDTipo,
                ' which then keeps its template content.
                If Not IsDBNull(DataBinder.Eval(e.Row.DataItem, "cuota")) Then
                    ta.FillById(ds.cuotas, DataBinder.Eval(e.Row.DataItem, "cuota"))
                    LBLCuota.Text = ds.cuotas(0).cuota
                    Dim LBLDTipo As Label = DirectCast(e.Row.FindControl("LBLDTipo"), Label)
                    ' The row background comes from the tipo of the cuota, not from the
                    ' registrant's tipo_usu. An empty colour leaves the default background.
                    TaTipos.FillById(dstipos.tipos, ds.cuotas(0).tipo)
                    If dstipos.tipos(0).color <> "" Then e.Row.BackColor = System.Drawing.Color.FromName("#" & dstipos.tipos(0).color)
                   
                    ' dstipos is refilled, and row 0 is read again as the registrant's tipo. This
                    ' depends on the fill replacing the rows loaded above.
                    TaTipos.FillById(dstipos.tipos, DataBinder.Eval(e.Row.DataItem, "tipo_usu"))
                    If dstipos.tipos(0).color <> "" Then
                        LBLDTipo.BackColor = System.Drawing.Color.FromName("#" & dstipos.tipos(0).color)
                        LBLDTipo.Text = dstipos.tipos(0).tipo
                    End If
 
                End If
 
            End If
 
 
            Dim LBLNombre As Label = DirectCast(e.Row.FindControl("LBLNombre"), Label)
            If LBLNombre IsNot Nothing Then LBLNombre.Text = DataBinder.Eval(e.Row.DataItem, "nombre") & " " & DataBinder.Eval(e.Row.DataItem, "apellidos")
            ' The contactado and confirmado cells show one of two images. Clicks on them reach the
            ' toggle handlers below.
            Dim bt As ImageButton = DirectCast(e.Row.FindControl("BTNGContactado"), ImageButton)
            If bt IsNot Nothing Then
                If DataBinder.Eval(e.Row.DataItem, "contactado") = True Then
                    bt.ImageUrl = "~/Imagenes/checked/checked.png"
                Else
                    bt.ImageUrl = "~/Imagenes/checked/checkbox.png"
                End If
            End If
            Dim bt2 As ImageButton = DirectCast(e.Row.FindControl("BTNGConfirmado"), ImageButton)
            If bt2 IsNot Nothing Then
                If DataBinder.Eval(e.Row.DataItem, "confirmado") = True Then
                    bt2.ImageUrl = "~/Imagenes/checked/checked.png"
                Else
                    bt2.ImageUrl = "~/Imagenes/checked/checkbox.png"
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Opens the popup for the clicked row. The row comes from the button's NamingContainer, and
    ''' its Id comes from DataKeys. The dropdowns are bound before the data is loaded, and the form
    ''' is cleared first so null columns do not keep another registrant's values. The lodging and
    ''' trip grids are filled after CargaInscrito because they read TXTId.
    ''' </summary>
    Protected Sub BTNeditar_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim clickedImage As ImageButton = DirectCast(sender, ImageButton)
        Dim row As GridViewRow = DirectCast(clickedImage.NamingContainer, GridViewRow)
        Dim Clave As String = GRDInscritos.DataKeys(row.RowIndex).Value
        Cargacuotas()
        Cargatipos()
        LimpiaInscrito()
        CargaInscrito(Clave)
        LlenaGridAlojamiento()
        LimpiaAlojamiento()
        LlenaGridTrayectos()
        LimpiaNuevoTrayecto()
        ' Trips can be managed only for a registrant that already exists, unlike
        ' BTNNuevo_Inscrito_Click, which hides this button.
        BTNMostrarViaje.Visible = True
        UPInscrito.Update()
        Modal_Popup.Show()
    End Sub
    ''' <summary>
    ''' Reads the clicked registrant again, flips contactado and writes it back with Update. It then
    ''' refreshes the grid with the filter restored in Page_Load. So under the filter contactado
    ''' "False", the clicked row drops out of the list once it flips to True.
    ''' </summary>
    Protected Sub BTNGContactado_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim clickedImage As ImageButton = DirectCast(sender, ImageButton)
        Dim row As GridViewRow = DirectCast(clickedImage.NamingContainer, GridViewRow)
        Dim Clave As String = GRDInscritos.DataKeys(row.RowIndex).Value
        Dim Ds As New DSInscritos
        Dim Ta As New DSInscritosTableAdapters.inscritosTableAdapter
        Ta.FillById(Ds.inscritos, Clave)
        If Ds.inscritos(0).contactado = True Then
            Ds.inscritos(0).contactado = False
        Else
            Ds.inscritos(0).contactado = True
        End If
        Ta.Update(Ds.inscritos)
        Llenagrid(Criterio, Parametro)
    End Sub
    ''' <summary>
    ''' Same read, flip and write steps as BTNGContactado_Click, applied to confirmado. A confirmado
    ''' filter can likewise hide the row after the click.
    ''' </summary>
    Protected Sub BTNGConfirmado_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim clickedImage As ImageButton = DirectCast(sender, ImageButton)
        Dim row As GridViewRow = DirectCast(clickedImage.NamingContainer, GridViewRow)
        Dim Clave As String = GRDInscritos.DataKeys(row.RowIndex).Value
        Dim Ds As New DSInscritos
        Dim Ta As New DSInscritosTableAdapters.inscritosTableAdapter
        Ta.FillById(Ds.inscritos, Clave)
        If Ds.inscritos(0).confirmado = True Then
            Ds.inscritos(0).confirmado = False
        Else
            Ds.inscritos(0).confirmado = True
        End If
        Ta.Update(Ds.inscritos)
 
        Llenagrid(Criterio, Parametro)
    End Sub
    ''' <summary>
    ''' Same read, flip and write steps, applied to pagado. When the pagado search is active, which
    ''' always looks for True, a row flipped to False leaves the grid.
    ''' </summary>
    Protected Sub BTNGPagado_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim clickedImage As ImageButton = DirectCast(sender, ImageButton)
        Dim row As GridViewRow = DirectCast(clickedImage.NamingContainer, GridViewRow)
        Dim Clave As String = GRDInscritos.DataKeys(row.RowIndex).Value
        Dim Ds As New DSInscritos
        Dim Ta As New DSInscritosTableAdapters.inscritosTableAdapter
        Ta.FillById(Ds.inscritos, Clave)
        If Ds.inscritos(0).pagado = True Then
            Ds.inscritos(0).pagado = False
        Else
            Ds.inscritos(0).pagado = True
        End If
        Ta.Update(Ds.inscritos)
 
        Llenagrid(Criterio, Parametro)
    End Sub
    ''' <summary>
    ''' Prepares an empty popup. The cleared TXTId makes BTNGuardar_Click insert a new row. The
    ''' lodging and trip buttons are hidden because the new registrant has no Id to link rows to
    ''' yet.
    ''' </summary>
    Protected Sub BTNNuevo_Inscrito_Click(ByVal sender As Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles BTNNuevo_Inscrito.Click
        LimpiaInscrito()
        Cargacuotas()
        Cargatipos()
        BTNMostrarViaje.Visible = False
        BTNMuestraAlojamiento.Visible = False
        UPInscrito.Update()
        Modal_Popup.Show()
    End Sub
    ''' <summary>
    ''' Saves the popup's data. With a TXTId, it loads that one row and updates it. Without one, it
    ''' loads the whole table and appends a blank row at the end, so fila is the last index.
    ''' Example: 3 existing rows make the count 4 after the add, so fila is 3.
    ''' </summary>
    Protected Sub BTNGuardar_Click(ByVal sender As Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles BTNGuardar.Click
        Dim ds As New DSInscritos
        Dim ta As New DSInscritosTableAdapters.inscritosTableAdapter
        Dim fila As Integer
        If TXTId.Value <> "" Then
            ta.FillById(ds.inscritos, TXTId.Value)
            fila = 0
        Else
            ta.Fill(ds.inscritos)
            ds.inscritos.Rows.Add()
            If ds.inscritos.Rows.Count = 1 Then
                fila = 0
                ' This Id is only provisional. For a new row it is replaced after the insert by
                ' the value the database returns.
                TXTId.Value = 1
            Else
                fila = ds.inscritos.Rows.Count - 1
                TXTId.Value = ds.inscritos(fila - 1).Id + 1
            End If
        End If
        ' The event comes from the session, so a registrant moves to the current event whenever it
        ' is saved.
        ds.inscritos(fila).evento = Session("evento")
        ds.inscritos(fila).cuota = DRCuota.SelectedValue
        ds.inscritos(fila).tratamiento = DRTratamiento.SelectedValue
        ds.inscritos(fila).tipo_usu = DRTipo.SelectedValue
 
        ' A blank box stores DBNull instead of an empty string. CargaInscrito's null checks then
        ' skip the field when the record is loaded again.
        If TXTApellidos.Text <> "" Then ds.inscritos(fila).apellidos = TXTApellidos.Text Else ds.inscritos(fila)("apellidos") = DBNull.Value
        If TXTCargo.Text <> "" Then ds.inscritos(fila).cargo = TXTCargo.Text Else ds.inscritos(fila)("cargo") = DBNull.Value
        If TXTCp.Text <> "" Then ds.inscritos(fila).cp = TXTCp.Text Else ds.inscritos(fila)("cp") = DBNull.Value
        If TXTDireccion.Text <> "" Then ds.inscritos(fila).direccion = TXTDireccion.Text Else ds.inscritos(fila)("direccion") = DBNull.Value
        If TXTECp.Text <> "" Then ds.inscritos(fila).Ecp = TXTECp.Text Else ds.inscritos(fila)("Ecp") = DBNull.Value
        If TXTEDireccion.Text <> "" Then ds.inscritos(fila).Edireccion = TXTEDireccion.Text Else ds.inscritos(fila)("Edireccion") = DBNull.Value
        If TXTEmail.Text <> "" Then ds.inscritos(fila).mail = TXTEmail.Text Else ds.inscritos(fila)("mail") = DBNull.Value
        If TXTEmpresa.Text <> "" Then ds.inscritos(fila).empresa = TXTEmpresa.Text Else ds.inscritos(fila)("empresa") = DBNull.Value
        If TXTEPoblacion.Text <> "" Then ds.inscritos(fila).Epoblacion = TXTEPoblacion.Text Else ds.inscritos(fila)("Epoblacion") = DBNull.Value
        If TXTEProvincia.Text <> "" Then ds.inscritos(fila).Eprovincia = TXTEProvincia.Text Else ds.inscritos(fila)("Eprovincia") = DBNull.Value
        If TXTFijo.Text <> "" Then ds.inscritos(fila).telefono = TXTFijo.Text Else ds.inscritos(fila)("telefono") = DBNull.Value
        If TXTMovil.Text <> "" Then ds.inscritos(fila).movil = TXTMovil.Text Else ds.inscritos(fila)("movil") = DBNull.Value
        If TXTNombre.Text <> "" Then ds.inscritos(fila).nombre = TXTNombre.Text Else ds.inscritos(fila)("nombre") = DBNull.Value
        If TXTNotas.Text <> "" Then ds.inscritos(fila).notas = TXTNotas.Text Else ds.inscritos(fila)("notas") = DBNull.Value
        If TXTPoblacion.Text <> "" Then ds.inscritos(fila).poblacion = TXTPoblacion.Text Else ds.inscritos(fila)("poblacion") = DBNull.Value
        If TXTProvincia.Text <> "" Then ds.inscritos(fila).provincia = TXTProvincia.Text Else ds.inscritos(fila)("provincia") = DBNull.Value
        ' Un inscrito nuevo toma el Id que le ha dado la base de datos.
        Dim nuevo As Boolean = (ds.inscritos(fila).RowState = DataRowState.Added)
        ' The connection is opened by hand so that Update and the SELECT @@IDENTITY run on the
        ' same open session. @@IDENTITY is tied to that session, and Update leaves an already-open
        ' connection open. nuevo is read before Update because accepting the changes turns an
        ' Added row into Unchanged.
        ta.Connection.Open()
        ta.Update(ds.inscritos)
        If nuevo Then TXTId.Value = CStr(New SqlCommand("SELECT @@IDENTITY", ta.Connection).ExecuteScalar())
        ta.Connection.Close()
        ' After saving, the grid is refreshed with the active filter and the popup closes. TXTId
        ' keeps the saved Id until the next clear.
        UPInscrito.Update()
        Llenagrid(Criterio, Parametro)
        UPGrid.Update()
        Modal_Popup.Hide()
 
    End Sub
    ''' <summary>
    ''' Drops whatever was typed without saving, and refreshes the grid with the active filter.
    ''' </summary>
    Protected Sub BTNCerrar_Click(ByVal sender As Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles BTNCerrar.Click
        LimpiaInscrito()
        UPInscrito.Update()
        Llenagrid(Criterio, Parametro)
        UPGrid.Update()
        Modal_Popup.Hide()
    End Sub
 
 
    '''''' ALOJAMIENTO ''''''
    Protected Sub LimpiaAlojamiento()
        ' Builds the room list for the current event. An extra "hotel_habitacion" column holds the
        ' hotel name and room type joined by a dash. Example: hotel "Central" with type "Doble"
        ' shows "Central-Doble". The hotel is looked up once per room. When the event has no
        ' rooms, the lodging button is hidden.
        Dim ds As New DSHoteles
        Dim ta As New DSHotelesTableAdapters.habitacionesTableAdapter
        ta.FillByEvento(ds.habitaciones, CInt(Session("evento")))
        If ds.habitaciones.Rows.Count > 0 Then
            Dim Col As System.Data.DataColumn = New DataColumn("hotel_habitacion", Type.GetType("System.String"))
            ds.habitaciones.Columns.Add(Col)
            For i = 0 To ds.habitaciones.Rows.Count - 1
                Dim ds2 As New DSHoteles
                Dim ta2 As New DSHotelesTableAdapters.hotelesTableAdapter
                ta2.FillById(ds2.hoteles, ds.habitaciones(i).hotel)
                ds.habitaciones(i)("hotel_habitacion") = ds2.hoteles(0).hotel & "-" & ds.habitaciones(i).tipo
            Next
            DRHabitacion.DataSource = ds.habitaciones
            DRHabitacion.DataTextField = "hotel_habitacion"
            DRHabitacion.DataValueField = "Id"
            DRHabitacion.DataBind()
            BTNMuestraAlojamiento.Visible = True
 
        Else
            BTNMuestraAlojamiento.Visible = False
        End If
        ' Also resets the arrival and departure boxes. Left blank, they make BTNHNuevo_Click fall
        ' back to the event's dates.
        TXTHLlegada.Text = ""
        TXTHSalida.Text = ""
        UPAlojamiento.Update()
    End Sub
    ''' <summary>
    ''' Returns the nightly Precio times the number of days between Llegada and Salida. A missing
    ''' price counts as 0. A blank date falls back to the event's start or end, and then to the
    ''' current time. Example: price 80 from day 10 to day 13 gives 3 days, so 240.
    ''' </summary>
    Protected Function CalculaAlojamiento(Habitacion As Integer, Optional Llegada As String = "", Optional Salida As String = "") As Decimal
        Dim dsevento As New DSEventos
        Dim tae As New DSEventosTableAdapters.eventosTableAdapter
        Dim Precio As Decimal
        Dim ds As New DSHoteles
        Dim ta As New DSHotelesTableAdapters.habitacionesTableAdapter
        ta.FillById(ds.habitaciones, Habitacion)
        If ds.habitaciones(0).IsPrecioNull = False Then Precio = ds.habitaciones(0).Precio Else Precio = 0
 
        tae.FillById(dsevento.eventos, Session("evento"))
        If Llegada = "" Then
            If dsevento.eventos(0).IsfInicioNull = False Then Llegada = dsevento.eventos(0).fInicio Else Llegada = Now
        End If
        If Salida = "" Then
            If dsevento.eventos(0).IsfFinNull = False Then Salida = dsevento.eventos(0).fFin Else Salida = Now
        End If
        ' DateDiff by Day counts date boundaries, so times of day are ignored. A departure before
        ' arrival gives a negative total. CDate reads the strings using the current culture.
        Dim Dias As Integer = DateDiff(DateInterval.Day, CDate(Llegada), CDate(Salida))
        CalculaAlojamiento = Precio * Dias
    End Function
    ''' <summary>
    ''' Lists the lodging rows of the registrant in TXTId, so TXTId must be set before calling it.
    ''' </summary>
    Protected Sub LlenaGridAlojamiento()
        Dim ds As New DSHoteles
        Dim ta As New DSHotelesTableAdapters.alojamientoTableAdapter
        ta.FillByInscrito(ds.alojamiento, TXTId.Value)
        GRAlojamiento.DataSource = ds.alojamiento
        GRAlojamiento.DataBind()
        UPGAlojamiento.Update()
    End Sub
    ''' <summary>
    ''' Adds a lodging row for the registrant in TXTId. It loads the whole table and appends a blank
    ''' row, and both branches of the Fila choice end on the last index. Blank dates are stored as
    ''' the event's start and end when those exist.
    ''' </summary>
    Protected Sub BTNHNuevo_Click(ByVal sender As Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles BTNHNuevo.Click
        Dim ds As New DSHoteles
        Dim ta As New DSHotelesTableAdapters.alojamientoTableAdapter
        Dim dse As New DSEventos
        Dim tae As New DSEventosTableAdapters.eventosTableAdapter
 
        Dim Fila As Integer
        ta.Fill(ds.alojamiento)
        ds.alojamiento.Rows.Add()
        If ds.alojamiento.Rows.Count = 1 Then Fila = 0 Else Fila = ds.alojamiento.Rows.Count - 1
        ds.alojamiento(Fila).habitacion = DRHabitacion.SelectedValue
        tae.FillById(dse.eventos, Session("evento"))
        If TXTHLlegada.Text <> "" Then ds.alojamiento(Fila).llegada = TXTHLlegada.Text Else If dse.eventos(0).IsfInicioNull = False Then ds.alojamiento(Fila).llegada = dse.eventos(0).fInicio
        If TXTHSalida.Text <> "" Then ds.alojamiento(Fila).salida = TXTHSalida.Text Else If dse.eventos(0).IsfFinNull = False Then ds.alojamiento(Fila).salida = dse.eventos(0).fFin
        ' The raw text boxes are passed so that blank dates fall back to the same event dates
        ' stored above. The total then matches the stored stay.
        ds.alojamiento(Fila).total = CalculaAlojamiento(DRHabitacion.SelectedValue, TXTHLlegada.Text, TXTHSalida.Text)
        ds.alojamiento(Fila).evento = Session("evento")
        ds.alojamiento(Fila).inscrito = TXTId.Value
        ds.alojamiento(Fila).invitado = CHKHInvitado.Checked
 
        ta.Update(ds.alojamiento)
        LimpiaAlojamiento()
        LlenaGridAlojamiento()
 
    End Sub
    Protected Sub BTNHCancelar_Click(ByVal sender As Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles BTNHCancelar.Click
        LimpiaAlojamiento()
    End Sub
    ''' <summary>
    ''' Deletes by key. It loads the single row, marks it deleted and lets Update send the delete,
    ''' then rebinds the grid.
    ''' </summary>
    Protected Sub GRAlojamiento_RowDeleting(ByVal sender As Object, ByVal e As System.Web.UI.WebControls.GridViewDeleteEventArgs) Handles GRAlojamiento.RowDeleting
        Dim ds As New DSHoteles
        Dim ta As New DSHotelesTableAdapters.alojamientoTableAdapter
        Dim Clave As String = GRAlojamiento.DataKeys(e.RowIndex).Value
        ta.FillById(ds.alojamiento, Clave)
        ds.alojamiento(0).Delete()
        ta.Update(ds.alojamiento)
        LlenaGridAlojamiento()
        UPGAlojamiento.Update()
    End Sub
    ''' <summary>
    ''' Leaves edit mode and shows the add-lodging panel again. The grid must be rebound for the
    ''' EditIndex change to take effect.
    ''' </summary>
    Protected Sub GRAlojamiento_RowCancelingEdit(ByVal sender As Object, ByVal e As System.Web.UI.WebControls.GridViewCancelEditEventArgs) Handles GRAlojamiento.RowCancelingEdit
        GRAlojamiento.EditIndex = -1
        PanelNuevoAlojamiento.Visible = True
        LlenaGridAlojamiento()
        UPGAlojamiento.Update()
        UPAlojamiento.Update()
    End Sub
    ''' <summary>
    ''' Enters edit mode for the clicked row and hides the add-lodging panel while a row is being
    ''' edited.
    ''' </summary>
    Protected Sub GRAlojamiento_RowEditing(ByVal sender As Object, ByVal e As System.Web.UI.WebControls.GridViewEditEventArgs) Handles GRAlojamiento.RowEditing
        GRAlojamiento.EditIndex = e.NewEditIndex
        LlenaGridAlojamiento()
        UPGAlojamiento.Update()
        PanelNuevoAlojamiento.Visible = False
        UPAlojamiento.Update()
    End Sub
 
    ''' <summary>
    ''' Fills each lodging row from lookups. The display label shows hotel and room type. The room
    ''' dropdown, when present, gets the event's rooms with the row's room preselected. The flag
    ''' checkboxes and their images come from invitado and pagado.
    ''' </summary>
    Protected Sub GRAlojamiento_RowDataBound(ByVal sender As Object, ByVal e As System.Web.UI.WebControls.GridViewRowEventArgs) Handles GRAlojamiento.RowDataBound
        If e.Row.RowType = DataControlRowType.DataRow Then
            Dim ds As New DSHoteles
            Dim ta As New DSHotelesTableAdapters.habitacionesTableAdapter
            ta.FillById(ds.habitaciones, DataBinder.Eval(e.Row.DataItem, "habitacion"))
            Dim LBLAlojamiento As Label = DirectCast(e.Row.FindControl("LBLAlojamiento"), Label)
            If LBLAlojamiento IsNot Nothing Then
                Dim ds2 As New DSHoteles
                Dim ta2 As New DSHotelesTableAdapters.hotelesTableAdapter
                ta2.FillById(ds2.hoteles, ds.habitaciones(0).hotel)
                LBLAlojamiento.Text = ds2.hoteles(0).hotel & "-" & ds.habitaciones(0).tipo
            End If
            Dim DRHabitacion As DropDownList = DirectCast(e.Row.FindControl("DREHabitacion"), DropDownList)
            If DRHabitacion IsNot Nothing Then
                ' ds.habitaciones is reused here for the event's rooms. The extra column is added
                ' after this fill, just as in LimpiaAlojamiento.
                ta.FillByEvento(ds.habitaciones, CInt(Session("evento")))
                If ds.habitaciones.Rows.Count > 0 Then
                    Dim Col As System.Data.DataColumn = New DataColumn("hotel_habitacion", Type.GetType("System.String"))
                    ds.habitaciones.Columns.Add(Col)
                    For i = 0 To ds.habitaciones.Rows.Count - 1
                        Dim ds2 As New DSHoteles
                        Dim ta2 As New DSHotelesTableAdapters.hotelesTableAdapter
                        ta2.FillById(ds2.hoteles, ds.habitaciones(i).hotel)
                        ds.habitaciones(i)("hotel_habitacion") = ds2.hoteles(0).hotel & "-" & ds.habitaciones(i).tipo
                    Next
                    DRHabitacion.DataSource = ds.habitaciones
                    DRHabitacion.DataTextField = "hotel_habitacion"
                    DRHabitacion.DataValueField = "Id"
                    DRHabitacion.DataBind()
                    ' Preselects the row's stored room. This works because the list has just been
                    ' bound with the event's rooms.
                    DRHabitacion.SelectedValue = CInt(DataBinder.Eval(e.Row.DataItem, "habitacion"))
 
                End If
            End If
            Dim CHKHEInvitado As CheckBox = DirectCast(e.Row.FindControl("CHKHEInvitado"), CheckBox)
            If CHKHEInvitado IsNot Nothing Then CHKHEInvitado.Checked = DataBinder.Eval(e.Row.DataItem, "invitado")
            Dim IMGHInvitado As Image = DirectCast(e.Row.FindControl("IMGHInvitado"), Image)
            If IMGHInvitado IsNot Nothing Then
                If DataBinder.Eval(e.Row.DataItem, "invitado") = True Then
                    IMGHInvitado.ImageUrl = "~/Imagenes/checked/checked.png"
                Else
                    IMGHInvitado.ImageUrl = "~/Imagenes/checked/checkbox.png"
                End If
            End If
            Dim CHKHEPagado As CheckBox = DirectCast(e.Row.FindControl("CHKHEPagado"), CheckBox)
            If CHKHEPagado IsNot Nothing Then CHKHEPagado.Checked = DataBinder.Eval(e.Row.DataItem, "pagado")
            Dim IMGHPagado As Image = DirectCast(e.Row.FindControl("IMGHPagado"), Image)
            If IMGHPagado IsNot Nothing Then
                If DataBinder.Eval(e.Row.DataItem, "pagado") = True Then
                    IMGHPagado.ImageUrl = "~/Imagenes/checked/checked.png"
                Else
                    IMGHPagado.ImageUrl = "~/Imagenes/checked/checkbox.png"
                End If
            End If
 
        End If
    End Sub
    ''' <summary>
    ''' Saves an edited lodging row. It reloads the row by its key and copies the editor's values
    ''' into it. The total is then recalculated from the room and dates finally in the text boxes.
    ''' </summary>
    Protected Sub GRAlojamiento_RowUpdating(ByVal sender As Object, ByVal e As System.Web.UI.WebControls.GridViewUpdateEventArgs) Handles GRAlojamiento.RowUpdating
        Dim ds As New DSHoteles
        Dim ta As New DSHotelesTableAdapters.alojamientoTableAdapter
        Dim dse As New DSEventos
        Dim tae As New DSEventosTableAdapters.eventosTableAdapter
        Dim UpdatedRow As GridViewRow = GRAlojamiento.Rows(e.RowIndex)
        If UpdatedRow IsNot Nothing Then
            Dim RowID As String = GRAlojamiento.DataKeys(e.RowIndex).Value
            ta.FillById(ds.alojamiento, RowID)
            If DirectCast(UpdatedRow.FindControl("DREHabitacion"), DropDownList).SelectedValue <> "" Then ds.alojamiento(0).habitacion = DirectCast(UpdatedRow.FindControl("DREHabitacion"), DropDownList).SelectedValue
            tae.FillById(dse.eventos, Session("evento"))
            ' A blank date takes the event's date, which is also written back into the text box.
            ' The total below then uses the same date that is stored.
            If DirectCast(UpdatedRow.FindControl("TXTHELlegada"), TextBox).Text <> "" Then ds.alojamiento(0).llegada = DirectCast(UpdatedRow.FindControl("TXTHELlegada"), TextBox).Text Else If dse.eventos(0).IsfInicioNull = False Then ds.alojamiento(0).llegada = dse.eventos(0).fInicio : CType(UpdatedRow.FindControl("TXTHELlegada"), TextBox).Text = dse.eventos(0).fInicio
            If DirectCast(UpdatedRow.FindControl("TXTHESalida"), TextBox).Text <> "" Then ds.alojamiento(0).salida = DirectCast(UpdatedRow.FindControl("TXTHESalida"), TextBox).Text Else If dse.eventos(0).IsfFinNull = False Then ds.alojamiento(0).salida = dse.eventos(0).fFin : CType(UpdatedRow.FindControl("TXTHESalida"), TextBox).Text = dse.eventos(0).fFin
            ' Notes are written only when not blank, so clearing the box keeps the old notes.
            If DirectCast(UpdatedRow.FindControl("TXTHENotas"), TextBox).Text <> "" Then ds.alojamiento(0).notas = DirectCast(UpdatedRow.FindControl("TXTHENotas"), TextBox).Text
            ds.alojamiento(0).total = CalculaAlojamiento(DirectCast(UpdatedRow.FindControl("DREHabitacion"), DropDownList).SelectedValue, DirectCast(UpdatedRow.FindControl("TXTHELlegada"), TextBox).Text, DirectCast(UpdatedRow.FindControl("TXTHESalida"), TextBox).Text)
            ds.alojamiento(0).evento = Session("evento")
            ' The row is linked again to the registrant open in the popup, and pagado can be set
            ' only from this editor.
            ds.alojamiento(0).inscrito = TXTId.Value
            ds.alojamiento(0).invitado = DirectCast(UpdatedRow.FindControl("CHKHEInvitado"), CheckBox).Checked
            ds.alojamiento(0).pagado = DirectCast(UpdatedRow.FindControl("CHKHEPagado"), CheckBox).Checked
            ta.Update(ds.alojamiento)
            LimpiaAlojamiento()
            PanelNuevoAlojamiento.Visible = True
            GRAlojamiento.EditIndex = -1
            LlenaGridAlojamiento()
            UPGAlojamiento.Update()
            UPAlojamiento.Update()
        End If
 
    End Sub
    ''' <summary>
    ''' Opens the lodging popup with the current registrant's rows and a fresh add form.
    ''' </summary>
    Protected Sub BTNMuestraAlojamiento_Click(ByVal sender As Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles BTNMuestraAlojamiento.Click
 
        LlenaGridAlojamiento()
        LimpiaAlojamiento()
        ModalPopup_alojamiento.Show()
 
    End Sub
    Protected Sub BTNAlojamoentoCerrar_Click(ByVal sender As Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles BTNAlojamoentoCerrar.Click
        ModalPopup_alojamiento.Hide()
    End Sub
    ''''''''''VIAJES'''''''''''''
    Protected Sub LlenaGridTrayectos()
        ' Lists the trips of the registrant in TXTId. It does not refresh UPGViajes, so callers do
        ' that.
        Dim ds As New DSViajes
        Dim ta As New DSViajesTableAdapters.trallectosTableAdapter
        ta.FillByInscrito(ds.trallectos, TXTId.Value)
        GRDtrayectos.DataSource = ds.trallectos
        GRDtrayectos.DataBind()
    End Sub
    Protected Sub LimpiaNuevoTrayecto()
        TXTTNDestino.Text = ""
        TXTTNLlegada.Text = ""
        TXTTNLocalizador.Text = ""
        TXTTNOrigen.Text = ""
        TXTTNSalida.Text = ""
    End Sub
    ''' <summary>
    ''' Adds a trip for the registrant in TXTId. It loads the whole table and appends a row, and
    ''' Fila ends on the last index. Blank fields are left unset, while the transport value is
    ''' always taken from the dropdown.
    ''' </summary>
    Protected Sub BTNTNGuardar_Click(ByVal sender As Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles BTNTNGuardar.Click
        Dim ds As New DSViajes
        Dim ta As New DSViajesTableAdapters.trallectosTableAdapter
        Dim Fila As Integer = 0
        ta.Fill(ds.trallectos)
        ds.trallectos.Rows.Add()
        If ds.trallectos.Rows.Count > 1 Then Fila = ds.trallectos.Rows.Count - 1
        ds.trallectos(Fila).inscrito = TXTId.Value
        ds.trallectos(Fila).evento = Session("evento")
        If TXTTNDestino.Text <> "" Then ds.trallectos(Fila).destino = TXTTNDestino.Text
        If TXTTNLlegada.Text <> "" Then ds.trallectos(Fila).llegada = TXTTNLlegada.Text
        If TXTTNLocalizador.Text <> "" Then ds.trallectos(Fila).localizador = TXTTNLocalizador.Text
        If TXTTNOrigen.Text <> "" Then ds.trallectos(Fila).origen = TXTTNOrigen.Text
        If TXTTNSalida.Text <> "" Then ds.trallectos(Fila).salida = TXTTNSalida.Text
        ds.trallectos(Fila).transporte = DRTNTransporte.SelectedValue
        ta.Update(ds.trallectos)
        LlenaGridTrayectos()
        UPGViajes.Update()
        LimpiaNuevoTrayecto()
        UPNTrayecto.Update()
        ModalPopup_viajes.Hide()
 
    End Sub
    Protected Sub GRDtrayectos_RowCancelingEdit(ByVal sender As Object, ByVal e As System.Web.UI.WebControls.GridViewCancelEditEventArgs) Handles GRDtrayectos.RowCancelingEdit
        GRDtrayectos.EditIndex = -1
        LlenaGridTrayectos()
        UPGViajes.Update()
    End Sub
    ''' <summary>
    ''' Preselects each row's transport in DRTTransporte wherever the row's template contains that
    ''' dropdown.
    ''' </summary>
    Protected Sub GRDtrayectos_RowDataBound(ByVal sender As Object, ByVal e As System.Web.UI.WebControls.GridViewRowEventArgs) Handles GRDtrayectos.RowDataBound
        If e.Row.RowType = DataControlRowType.DataRow Then
            Dim DRTTransporte As DropDownList = DirectCast(e.Row.FindControl("DRTTransporte"), DropDownList)
            If DRTTransporte IsNot Nothing Then
                DRTTransporte.SelectedValue = DataBinder.Eval(e.Row.DataItem, "transporte")
            End If
        End If
    End Sub
    Protected Sub GRDtrayectos_RowDeleting(ByVal sender As Object, ByVal e As System.Web.UI.WebControls.GridViewDeleteEventArgs) Handles GRDtrayectos.RowDeleting
        Dim ds As New DSViajes
        Dim ta As New DSViajesTableAdapters.trallectosTableAdapter
        Dim Clave As String = GRDtrayectos.DataKeys(e.RowIndex).Value
        ta.FillById(ds.trallectos, Clave)
        ds.trallectos(0).Delete()
        ta.Update(ds.trallectos)
        LlenaGridTrayectos()
        UPGViajes.Update()
    End Sub
    Protected Sub GRDtrayectos_RowEditing(ByVal sender As Object, ByVal e As System.Web.UI.WebControls.GridViewEditEventArgs) Handles GRDtrayectos.RowEditing
        GRDtrayectos.EditIndex = e.NewEditIndex
        LlenaGridTrayectos()
        UPGViajes.Update()
    End Sub
    ''' <summary>
    ''' Saves an edited trip. FillById returns the single keyed row, so Fila stays 0. Blank boxes
    ''' keep the stored values, and the dates are parsed with CDate in the current culture.
    ''' </summary>
    Protected Sub GRDtrayectos_RowUpdating(ByVal sender As Object, ByVal e As System.Web.UI.WebControls.GridViewUpdateEventArgs) Handles GRDtrayectos.RowUpdating
        Dim ds As New DSViajes
        Dim ta As New DSViajesTableAdapters.trallectosTableAdapter
        Dim Fila As Integer = 0
        Dim actualizado As GridViewRow
        actualizado = GRDtrayectos.Rows(e.RowIndex)
        If Not actualizado Is Nothing Then
            Dim idActualizado As String = GRDtrayectos.DataKeys(e.RowIndex).Value
            ta.FillById(ds.trallectos, idActualizado)
            ds.trallectos(Fila).transporte = DirectCast(actualizado.FindControl("DRTTransporte"), DropDownList).SelectedValue
            If DirectCast(actualizado.FindControl("TXTTEOrigen"), TextBox).Text <> "" Then ds.trallectos(Fila).origen = DirectCast(actualizado.FindControl("TXTTEOrigen"), TextBox).Text
            If DirectCast(actualizado.FindControl("TXTTEDestino"), TextBox).Text <> "" Then ds.trallectos(Fila).destino = DirectCast(actualizado.FindControl("TXTTEDestino"), TextBox).Text
            If DirectCast(actualizado.FindControl("TXTTESalida"), TextBox).Text <> "" Then ds.trallectos(Fila).salida = CDate(DirectCast(actualizado.FindControl("TXTTESalida"), TextBox).Text)
            If DirectCast(actualizado.FindControl("TXTTELlegada"), TextBox).Text <> "" Then ds.trallectos(Fila).llegada = CDate(DirectCast(actualizado.FindControl("TXTTELlegada"), TextBox).Text)
            If DirectCast(actualizado.FindControl("TXTTELocalizador"), TextBox).Text <> "" Then ds.trallectos(Fila).localizador = DirectCast(actualizado.FindControl("TXTTELocalizador"), TextBox).Text
            ta.Update(ds.trallectos)
            GRDtrayectos.EditIndex = -1
            LlenaGridTrayectos()
            UPGViajes.Update()
        End If
    End Sub
    ''' <summary>
    ''' Shows the registrant popup again together with the new-trip popup.
    ''' </summary>
    Protected Sub BTNNViaje_Click(ByVal sender As Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles BTNNViaje.Click
        Modal_Popup.Show()
        ModalPopup_viajes.Show()
    End Sub
    ''' <summary>
    ''' Refreshes the trip list before closing the new-trip popup, so anything added shows up.
    ''' </summary>
    Protected Sub BTNPTCerrar_Click(ByVal sender As Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles BTNPTCerrar.Click
        LlenaGridTrayectos()
        UPGViajes.Update()
        ModalPopup_viajes.Hide()
    End Sub
    ''' <summary>
    ''' Opens the trip list popup with fresh rows for TXTId and an empty new-trip form.
    ''' </summary>
    Protected Sub BTNMostrarViaje_Click(ByVal sender As Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles BTNMostrarViaje.Click
        LlenaGridTrayectos()
        UPGViajes.Update()
        LimpiaNuevoTrayecto()
        UPNTrayecto.Update()
        ModalPopupViaje.Show()
    End Sub
    Protected Sub BTNCerrarViajes_Click(ByVal sender As Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles BTNCerrarViajes.Click
        ModalPopupViaje.Hide()
    End Sub
End Class
