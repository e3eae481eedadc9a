Imports System.Data
Imports System.Data.SqlClient
Imports System.Web.UI.WebControls
Imports System.Web.UI


Public Class inscritos
    Inherits System.Web.UI.Page
    ''' <summary>
    ''' Page fields last only for one request. Page_Load reloads this one and Parametro from
    ''' ViewState, so the toggle, save and close handlers can redraw GRDInscritos with the filter
    ''' chosen on an earlier postback. Criterio picks the FillBy query used in Llenagrid.
    ''' </summary>
    Dim Criterio As String
    ''' <summary>
    ''' Argument for the query picked by Criterio, always held as text. For the flag criteria
    ''' BTNBuscar_Click assigns a Boolean, which this String field stores as "True" or "False".
    ''' </summary>
    Dim Parametro As String

#Region "PUBLIC METHODS"
    ''' <summary>
    ''' Binds DRTipo to every row of the tipos table, showing the tipo column and posting back Id.
    ''' It must run before CargaInscrito, because assigning DRTipo.SelectedValue needs the items to
    ''' exist already.
    ''' </summary>
    Protected Sub Cargatipos()

        Dim DSTipos As New DSTipos
        Dim Adaptador As New beldaria.DSTiposTableAdapters.tiposTableAdapter

        Adaptador.Fill(DSTipos.tipos)
        DRTipo.DataSource = DSTipos.tipos
        DRTipo.DataTextField = "tipo"
        DRTipo.DataValueField = "Id"
        DRTipo.DataBind()

    End Sub
    ''' <summary>
    ''' Same pattern for DRCuota. It lists every cuotas row, not only those of the current event as
    ''' Busqueda's FillByEvento does. It must run before CargaInscrito sets DRCuota.SelectedValue.
    ''' </summary>
    Protected Sub Cargacuotas()

        Dim Adaptador As New beldaria.DSCuotasTableAdapters.cuotasTableAdapter
        Dim DSCuotas As New DSCuotas

        Adaptador.Fill(DSCuotas.cuotas)
        DRCuota.DataSource = DSCuotas.cuotas
        DRCuota.DataTextField = "cuota"
        DRCuota.DataValueField = "Id"
        DRCuota.DataBind()

    End Sub
    ''' <summary>
    ''' Loads one inscrito by key and copies its columns into the popup controls. Row 0 is read
    ''' directly, so the key must exist. Each nullable column is written only when it is not null. A
    ''' null leaves the control as it was, which is why BTNeditar_Click calls LimpiaInscrito first.
    ''' </summary>
    Protected Sub CargaInscrito(ByVal Clave As Integer)

        Dim DSInscritos As New DSInscritos
        Dim Adaptador As New beldaria.DSInscritosTableAdapters.inscritosTableAdapter
        Adaptador.FillById(DSInscritos.inscritos, Clave)

        ' TXTId keeps the key for later requests. BTNGuardar_Click, the accommodation handlers and
        ' the trip handlers all read it to know which inscrito they act on.
        TXTId.Value = Clave
        ' nif is copied without a null check, unlike the other text columns below.
        TXTCif.Text = DSInscritos.inscritos(0).nif

        If Not DSInscritos.inscritos(0).IsapellidosNull Then
            TXTApellidos.Text = DSInscritos.inscritos(0).apellidos
        End If
        If Not DSInscritos.inscritos(0).IscargoNull Then
            TXTCargo.Text = DSInscritos.inscritos(0).cargo
        End If
        If Not DSInscritos.inscritos(0).IscpNull Then
            TXTCp.Text = DSInscritos.inscritos(0).cp
        End If
        If Not DSInscritos.inscritos(0).IscuotaNull Then
            ' The selected values refer to the Id columns that Cargacuotas and Cargatipos bound as
            ' DataValueField.
            DRCuota.SelectedValue = DSInscritos.inscritos(0).cuota
        End If
        If Not DSInscritos.inscritos(0).IsdireccionNull Then
            TXTDireccion.Text = DSInscritos.inscritos(0).direccion
        End If
        If Not DSInscritos.inscritos(0).IsEcpNull Then
            TXTECp.Text = DSInscritos.inscritos(0).Ecp
        End If
        If Not DSInscritos.inscritos(0).IsEdireccionNull Then
            TXTEDireccion.Text = DSInscritos.inscritos(0).Edireccion
        End If
        If Not DSInscritos.inscritos(0).IsempresaNull Then
            TXTEmpresa.Text = DSInscritos.inscritos(0).empresa
        End If
        If Not DSInscritos.inscritos(0).IsEpoblacionNull Then
            TXTEPoblacion.Text = DSInscritos.inscritos(0).Epoblacion
        End If
        If Not DSInscritos.inscritos(0).IsEprovinciaNull Then
            TXTEProvincia.Text = DSInscritos.inscritos(0).Eprovincia
        End If
        If Not DSInscritos.inscritos(0).IsmailNull Then
            TXTEmail.Text = DSInscritos.inscritos(0).mail
        End If
        If Not DSInscritos.inscritos(0).IsmovilNull Then
            TXTMovil.Text = DSInscritos.inscritos(0).movil
        End If
        If Not DSInscritos.inscritos(0).IsnombreNull Then
            TXTNombre.Text = DSInscritos.inscritos(0).nombre
        End If
        If Not DSInscritos.inscritos(0).IsnotasNull Then
            TXTNotas.Text = DSInscritos.inscritos(0).notas
        End If
        If Not DSInscritos.inscritos(0).IspoblacionNull Then
            TXTPoblacion.Text = DSInscritos.inscritos(0).poblacion
        End If
        If Not DSInscritos.inscritos(0).IsprovinciaNull Then
            TXTProvincia.Text = DSInscritos.inscritos(0).provincia
        End If
        If Not DSInscritos.inscritos(0).IstelefonoNull Then
            TXTFijo.Text = DSInscritos.inscritos(0).telefono
        End If
        If Not DSInscritos.inscritos(0).Istipo_usuNull Then
            DRTipo.SelectedValue = DSInscritos.inscritos(0).tipo_usu
        End If
        If Not DSInscritos.inscritos(0).IstratamientoNull Then
            DRTratamiento.SelectedValue = DSInscritos.inscritos(0).tratamiento
        End If

    End Sub
    ''' <summary>
    ''' Resets the text boxes of the popup, including TXTHNotas from the accommodation form. It also
    ''' empties TXTId, which BTNGuardar_Click reads as the signal to insert a new inscrito.
    ''' Dropdowns and checkboxes keep their current selections.
    ''' </summary>
    Protected Sub LimpiaInscrito()
        TXTApellidos.Text = ""
        TXTCargo.Text = ""
        TXTCif.Text = ""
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
        TXTHNotas.Text = ""
        TXTId.Value = ""
        TXTMovil.Text = ""
        TXTNombre.Text = ""
        TXTNotas.Text = ""
        TXTPoblacion.Text = ""
        TXTProvincia.Text = ""
        TXTId.Value = ""
    End Sub
    ''' <summary>
    ''' Guard run before writes that target the current inscrito. It is true only when a row with
    ''' that key exists and its evento equals the event held in Session. A key with no row, or an
    ''' inscrito from another event, makes the caller exit without saving. Clave goes through CInt,
    ''' so it must be numeric text.
    ''' </summary>
    Private Function InscritoEnEvento(ByVal Clave As String) As Boolean
        Dim DSInscritos As New DSInscritos
        Dim Adaptador As New beldaria.DSInscritosTableAdapters.inscritosTableAdapter
        Adaptador.FillById(DSInscritos.inscritos, CInt(Clave))
        Return DSInscritos.inscritos.Rows.Count > 0 AndAlso DSInscritos.inscritos(0).evento = CInt(Session("evento"))
    End Function
    ''' <summary>
    ''' Rebinds GRDInscritos for the event held in Session, and each criterion maps to its own
    ''' adapter query. Argument order differs between them. nombre, cuota and pagado take Parametro
    ''' first, while empresa, contactado and confirmado take the event first. An unknown or empty
    ''' criterion lists the whole event.
    ''' </summary>
    Protected Sub Llenagrid(Optional ByVal Criterio As String = "", Optional ByVal Parametro As String = "")

        Dim DSInscritos As New DSInscritos
        Dim Adaptador As New beldaria.DSInscritosTableAdapters.inscritosTableAdapter

        Select Case Criterio
            Case "nombre"
                Adaptador.FillByNombre(DSInscritos.inscritos, Parametro, CInt(Session("evento")))

            Case "cuota"
                Adaptador.FillByCuota(DSInscritos.inscritos, Parametro, CInt(Session("evento")))

            Case "empresa"
                Adaptador.FillByEmpresa(DSInscritos.inscritos, CInt(Session("evento")), Parametro)

            Case "contactado"
                Adaptador.FillByContactado(DSInscritos.inscritos, CInt(Session("evento")), Parametro)

            ' For the three flag criteria Parametro arrives as "True" or "False", as produced from
            ' the checkbox in BTNBuscar_Click.
            Case "pagado"
                Adaptador.FillByPagado(DSInscritos.inscritos, Parametro, CInt(Session("evento")))

            Case "confirmado"
                Adaptador.FillByConfirmado(DSInscritos.inscritos, CInt(Session("evento")), Parametro)

            Case Else
                Adaptador.FillByEvento(DSInscritos.inscritos, CInt(Session("evento")))

        End Select

        GRDInscritos.DataSource = DSInscritos.inscritos
        GRDInscritos.DataBind()
        ' UPGrid is refreshed explicitly so the rebound grid reaches the browser on a partial
        ' postback.
        UPGrid.Update()

    End Sub
    ''' <summary>
    ''' Shows one input control in the search panel to match the chosen criterion. TXTCriterios
    ''' serves free text (nombre, empresa and anything unrecognised) and DRBTipo serves cuota. Each
    ''' flag criterion gets its own checkbox. BTNBuscar_Click later reads the control that belongs
    ''' to the criterion, so this mapping and that one must stay in step.
    ''' </summary>
    Protected Sub Busqueda(Optional ByVal Criterio As String = "")

        Select Case Criterio
            Case "cuota"
                Dim DSCuotas As New DSCuotas
                Dim Adaptador As New beldaria.DSCuotasTableAdapters.cuotasTableAdapter

                ' Loads only the cuotas of the current event, with Id as value and cuota as text.
                ' DRBTipo's SelectedValue later becomes Parametro for FillByCuota.
                Adaptador.FillByEvento(DSCuotas.cuotas, Session("evento"))
                If DSCuotas.cuotas.Rows.Count > 1 Then
                    DRBTipo.DataSource = DSCuotas.cuotas
                    DRBTipo.DataValueField = "Id"
                    DRBTipo.DataTextField = "cuota"
                    DRBTipo.DataBind()
                    DRBTipo.Visible = True
                Else
                    DRBTipo.Visible = False
                End If
                DRBTipo.DataSource = DSCuotas.cuotas
                DRBTipo.DataValueField = "Id"
                DRBTipo.DataTextField = "cuota"
                DRBTipo.DataBind()
                DRBTipo.Visible = True

                TXTCriterios.Visible = False
                DRBTipo.Visible = True
                CHKBConfirmado.Visible = False
                CHKBContactado.Visible = False
                CHKBPagado.Visible = False
            Case "contactado"
                TXTCriterios.Visible = False
                DRBTipo.Visible = False
                CHKBConfirmado.Visible = False
                CHKBContactado.Visible = True
                CHKBPagado.Visible = False
            Case "pagado"
                TXTCriterios.Visible = False
                DRBTipo.Visible = False
                CHKBConfirmado.Visible = False
                CHKBContactado.Visible = False
                CHKBPagado.Visible = True
            Case "confirmado"
                TXTCriterios.Visible = False
                DRBTipo.Visible = False
                CHKBConfirmado.Visible = True
                CHKBContactado.Visible = False
                CHKBPagado.Visible = False
            Case Else
                TXTCriterios.Visible = True
                DRBTipo.Visible = False
                CHKBConfirmado.Visible = False
                CHKBContactado.Visible = False
                CHKBPagado.Visible = False

        End Select

        ' UPBusqueda is refreshed so the changed visibility reaches the browser on a partial
        ' postback.
        UPBusqueda.Update()

    End Sub
#End Region

#Region "Gestion Inscritos"

    ''' <summary>
    ''' Only switches which search input is visible. The grid keeps its current filter until
    ''' BTNBuscar is clicked.
    ''' </summary>
    Protected Sub DRBusqueda_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles DRBusqueda.SelectedIndexChanged
        Busqueda(DRBusqueda.SelectedValue)
    End Sub
    ''' <summary>
    ''' Clears the active filter in the fields and in ViewState alike. Without the ViewState writes,
    ''' Page_Load on the next postback would bring the old filter back. Llenagrid with no arguments
    ''' lists the whole event.
    ''' </summary>
    Protected Sub BTNCBusqueda_Click(sender As Object, e As System.Web.UI.ImageClickEventArgs) Handles BTNCBusqueda.Click
        Parametro = ""
        Criterio = ""
        ViewState("Criterio") = Criterio
        ViewState("Parametro") = Parametro
        Llenagrid()
        UPGrid.Update()
    End Sub

    ''' <summary>
    ''' Reads the search value from the control that Busqueda made visible for the criterion. For
    ''' example, criterion pagado with the box checked gives Criterio "pagado" and Parametro "True",
    ''' so Llenagrid runs FillByPagado("True", event). Both values go to ViewState so later
    ''' postbacks redraw with the same filter.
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
                Parametro = CHKBPagado.Checked
            Case "confirmado"
                Parametro = CHKBConfirmado.Checked
            Case Else
                Parametro = ""
                Criterio = ""
        End Select
        ViewState("Criterio") = Criterio
        ViewState("Parametro") = Parametro
        Llenagrid(Criterio, Parametro)

    End Sub
    ''' <summary>
    ''' Decorates each data row of GRDInscritos. Controls are looked up by ID, and each block is
    ''' skipped when its control is absent from the row.
    ''' </summary>
    Protected Sub GRDInscritos_RowDataBound(sender As Object, e As System.Web.UI.WebControls.GridViewRowEventArgs) Handles GRDInscritos.RowDataBound

        If e.Row.RowType = DataControlRowType.DataRow Then
            Dim Etiqueta As Label = e.Row.FindControl("LBLCuota")
            'si existe label siginifca que debemos informar la cuota
            If Not Etiqueta Is Nothing Then
                Dim DSCuotas As New DSCuotas
                Dim Adaptador As New beldaria.DSCuotasTableAdapters.cuotasTableAdapter
                Dim DSTipo As New DSTipos
                Dim Adaptadorti As New beldaria.DSTiposTableAdapters.tiposTableAdapter
                ' Only rows with a cuota get the cuota text and colours. The cuota row supplies
                ' the label text and its tipo, and that tipo's colour, stored without the leading
                ' "#", tints the whole row. The inscrito's own tipo_usu is then loaded into the
                ' same DSTipo table, and its colour and name go to LBLDTipo. So the row colour and
                ' the label colour can come from different tipos.
                If Not IsDBNull(DataBinder.Eval(e.Row.DataItem, "cuota")) Then
                    Adaptador.FillById(DSCuotas.cuotas, DataBinder.Eval(e.Row.DataItem, "cuota"))
                    Etiqueta.Text = DSCuotas.cuotas(0).cuota

                    ' From here Etiqueta refers to LBLDTipo. It is used without a null check, so
                    ' it must exist whenever LBLCuota does.
                    Etiqueta = e.Row.FindControl("LBLDTipo")
                    Adaptadorti.FillById(DSTipo.tipos, DSCuotas.cuotas(0).tipo)
                    If DSTipo.tipos(0).color <> "" Then e.Row.BackColor = Drawing.Color.FromName("#" + DSTipo.tipos(0).color)
                    Adaptadorti.FillById(DSTipo.tipos, DataBinder.Eval(e.Row.DataItem, "tipo_usu"))
                    If DSTipo.tipos(0).color <> "" Then
                        Etiqueta.BackColor = Drawing.Color.FromName("#" + DSTipo.tipos(0).color)
                        Etiqueta.Text = DSTipo.tipos(0).tipo
                    End If
                End If

            End If

            Etiqueta = e.Row.FindControl("LBLNombre")
            If Not Etiqueta Is Nothing Then
                Etiqueta.Text = DataBinder.Eval(e.Row.DataItem, "nombre") & " " & DataBinder.Eval(e.Row.DataItem, "apellidos")
            End If
            ' Each flag column is shown as one of two checkbox images. Clicking the image button
            ' runs the matching _Click handler below, which toggles that flag.
            Dim IMGContactado As ImageButton = e.Row.FindControl("BTNGContactado")
            'si existe botoninforma el valor de bandera 
            If Not IMGContactado Is Nothing Then

                If DataBinder.Eval(e.Row.DataItem, "contactado") = True Then
                    IMGContactado.ImageUrl = "~/Imagenes/checked/checked.png"
                Else
                    IMGContactado.ImageUrl = "~/Imagenes/checked/checkbox.png"
                End If
            End If

            Dim IMGConfirmado As ImageButton = e.Row.FindControl("BTNGConfirmado")
            'si existe botoninforma el valor de bandera 
            If Not IMGConfirmado Is Nothing Then
                If DataBinder.Eval(e.Row.DataItem, "confirmado") = True Then
                    IMGConfirmado.ImageUrl = "~/Imagenes/checked/checked.png"
                Else
                    IMGConfirmado.ImageUrl = "~/Imagenes/checked/checkbox.png"
                End If
            End If

            Dim IMGPagado As ImageButton = e.Row.FindControl("BTNGPagado")
            'si existe botoninforma el valor de bandera 
            If Not IMGPagado Is Nothing Then

                If DataBinder.Eval(e.Row.DataItem, "pagado") = True Then
                    IMGPagado.ImageUrl = "~/Imagenes/checked/checked.png"
                Else
                    IMGPagado.ImageUrl = "~/Imagenes/checked/checkbox.png"
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Opens the popup for the clicked row. The key comes from GRDInscritos.DataKeys at the row's
    ''' index, reached through the button's NamingContainer. The order matters. The dropdowns are
    ''' bound before CargaInscrito sets their selected values. The form is cleared first because
    ''' CargaInscrito skips null columns. CargaInscrito must set TXTId before the accommodation and
    ''' trip grids, which query by CInt(TXTId.Value).
    ''' </summary>
    Protected Sub BTNeditar_Click(sender As Object, e As System.EventArgs)
        'seleccionamos el control del row pulsado
        Dim Boton As ImageButton
        Boton = DirectCast(sender, ImageButton)
        'informamos la fila 
        Dim FilaRecord As GridViewRow
        'obtenemos las coordenadas de la fila
        FilaRecord = Boton.NamingContainer
        'Variable para obtener la Clave del record seleccionado
        Dim Id As String

        Id = GRDInscritos.DataKeys(FilaRecord.RowIndex).Value
        Cargacuotas()
        Cargatipos()
        LimpiaInscrito()
        CargaInscrito(Id)
        LlenaGridAlojamiento()
        ' Besides reloading the room list, LimpiaAlojamiento shows BTNMuestraAlojamiento only when
        ' the event has rooms.
        LimpiaAlojamiento()
        LlenaGridTrayectos()
        LimpiaNuevoTrayecto()
        ' The trip button is shown only on this edit path, where TXTId holds a stored key.
        ' BTNNuevo_Inscrito_Click hides it.
        BTNMostrarViaje.Visible = True
        UPInscrito.Update()
        Modal_Popup.Show()
    End Sub
    ''' <summary>
    ''' Flips contactado for the clicked row. It loads the row by key, inverts the flag, writes it
    ''' back and redraws with the Criterio and Parametro restored in Page_Load. With a flag filter
    ''' active the toggled row can drop out. For example, while filtering contactado "False",
    ''' clicking a row makes it True and it disappears from the redrawn grid.
    ''' </summary>
    Protected Sub BTNGContactado_Click(sender As Object, e As System.EventArgs)

        'seleccionamos el control del row pulsado
        Dim Boton As ImageButton
        Boton = DirectCast(sender, ImageButton)
        'informamos la fila 
        Dim FilaRecord As GridViewRow
        'obtenemos las coordenadas de la fila
        FilaRecord = Boton.NamingContainer
        'Variable para obtener la Clave del record seleccionado
        Dim Id As String

        Id = GRDInscritos.DataKeys(FilaRecord.RowIndex).Value

        Dim DSInscritos As New DSInscritos
        Dim Adaptador As New beldaria.DSInscritosTableAdapters.inscritosTableAdapter
        Adaptador.FillById(DSInscritos.inscritos, Id)
        If DSInscritos.inscritos(0).contactado = True Then
            DSInscritos.inscritos(0).contactado = False
        Else
            DSInscritos.inscritos(0).contactado = True
        End If
        Adaptador.Update(DSInscritos.inscritos)
        Llenagrid(Criterio, Parametro)

    End Sub
    ''' <summary>
    ''' Same load, invert, update and redraw sequence as BTNGContactado_Click, applied to
    ''' confirmado.
    ''' </summary>
    Protected Sub BTNGConfirmado_Click(sender As Object, e As System.EventArgs)

        'seleccionamos el control del row pulsado
        Dim Boton As ImageButton
        Boton = DirectCast(sender, ImageButton)
        'informamos la fila 
        Dim FilaRecord As GridViewRow
        'obtenemos las coordenadas de la fila
        FilaRecord = Boton.NamingContainer
        'Variable para obtener la Clave del record seleccionado
        Dim Id As String

        Id = GRDInscritos.DataKeys(FilaRecord.RowIndex).Value


        Dim DSInscritos As New DSInscritos
        Dim Adaptador As New beldaria.DSInscritosTableAdapters.inscritosTableAdapter
        Adaptador.FillById(DSInscritos.inscritos, Id)
        If DSInscritos.inscritos(0).confirmado = True Then
            DSInscritos.inscritos(0).confirmado = False
        Else
            DSInscritos.inscritos(0).confirmado = True
        End If
        Adaptador.Update(DSInscritos.inscritos)
        Llenagrid(Criterio, Parametro)

    End Sub
    ''' <summary>
    ''' Same load, invert, update and redraw sequence, applied to pagado.
    ''' </summary>
    Protected Sub BTNGPagado_Click(sender As Object, e As System.EventArgs)

        'seleccionamos el control del row pulsado
        Dim Boton As ImageButton
        Boton = DirectCast(sender, ImageButton)
        'informamos la fila 
        Dim FilaRecord As GridViewRow
        'obtenemos las coordenadas de la fila
        FilaRecord = Boton.NamingContainer
        'Variable para obtener la Clave del record seleccionado
        Dim Id As String

        Id = GRDInscritos.DataKeys(FilaRecord.RowIndex).Value
        Dim DSInscritos As New DSInscritos
        Dim Adaptador As New beldaria.DSInscritosTableAdapters.inscritosTableAdapter
        Adaptador.FillById(DSInscritos.inscritos, Id)
        If DSInscritos.inscritos(0).pagado = True Then
            DSInscritos.inscritos(0).pagado = False
        Else
            DSInscritos.inscritos(0).pagado = True
        End If
        Adaptador.Update(DSInscritos.inscritos)
        Llenagrid(Criterio, Parametro)

    End Sub

#End Region

#Region "Gestion else"

    ''' <summary>
    ''' Prepares the popup for a new inscrito. LimpiaInscrito empties TXTId, which sends
    ''' BTNGuardar_Click down its insert branch. The trip and accommodation buttons are hidden
    ''' because their handlers need a stored key in TXTId.
    ''' </summary>
    Protected Sub BTNNuevo_Inscrito_Click(sender As Object, e As System.Web.UI.ImageClickEventArgs) Handles BTNNuevo_Inscrito.Click
        LimpiaInscrito()
        Cargacuotas()
        Cargatipos()
        BTNMostrarViaje.Visible = False
        BTNMuestraAlojamiento.Visible = False
        UPInscrito.Update()
        Modal_Popup.Show()
    End Sub

    ''' <summary>
    ''' Saves the popup into inscritos, and nothing happens unless an event is held in Session. With
    ''' a key in TXTId, the existing row is loaded after checking that it belongs to the event, then
    ''' edited at index 0. Without a key, a blank row is appended. Empty text boxes store DBNull, so
    ''' clearing a box clears the column. cuota is written only when a value is selected, while
    ''' tratamiento and tipo_usu are always written.
    ''' </summary>
    Protected Sub BTNGuardar_Click(ByVal sender As Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles BTNGuardar.Click
        Dim DSInscritos As New DSInscritos
        Dim Adaptador As New beldaria.DSInscritosTableAdapters.inscritosTableAdapter
        Dim Fila As Integer
        If Session("evento") <> "" Then
            'existe la id de inscrito no es un alta
            If TXTId.Value <> "" Then
                If Not InscritoEnEvento(TXTId.Value) Then Exit Sub
                Adaptador.FillById(DSInscritos.inscritos, TXTId.Value)
                Fila = 0
            Else
                'es un nuevo inscrito
                'precargamos el adaptador
                Adaptador.Fill(DSInscritos.inscritos)
                'obtenemos el primer record
                DSInscritos.inscritos.Rows.Add()
                ' The appended blank row is the last one. With 5 stored rows, Count becomes 6,
                ' Fila is 5 and TXTId gets the Id of row 4 plus 1 as a provisional value. With an
                ' empty table, Fila is 0 and TXTId is 1. For a new row this value is replaced
                ' after the save.
                If DSInscritos.inscritos.Rows.Count = 1 Then
                    Fila = 0
                    TXTId.Value = 1
                Else
                    Fila = DSInscritos.inscritos.Rows.Count - 1
                    TXTId.Value = DSInscritos.inscritos(Fila - 1).Id + 1
                End If
            End If

            'evento
            DSInscritos.inscritos(Fila).evento = Session("evento")
            'cif
            DSInscritos.inscritos(Fila).nif = TXTCif.Text
            'cuota
            If DRCuota.SelectedValue <> "" Then DSInscritos.inscritos(Fila).cuota = DRCuota.SelectedValue
            'tratamiento
            DSInscritos.inscritos(Fila).tratamiento = DRTratamiento.SelectedValue
            'tipo asistente
            DSInscritos.inscritos(Fila).tipo_usu = DRTipo.SelectedValue
            'apellidos
            If TXTApellidos.Text <> "" Then DSInscritos.inscritos(Fila).apellidos = TXTApellidos.Text Else DSInscritos.inscritos(Fila)("apellidos") = DBNull.Value
            'cargo 
            If TXTCargo.Text <> "" Then DSInscritos.inscritos(Fila).cargo = TXTCargo.Text Else DSInscritos.inscritos(Fila)("cargo") = DBNull.Value
            'postal
            If TXTCp.Text <> "" Then DSInscritos.inscritos(Fila).cp = TXTCp.Text Else DSInscritos.inscritos(Fila)("cp") = DBNull.Value
            'direccion
            If TXTDireccion.Text <> "" Then DSInscritos.inscritos(Fila).direccion = TXTDireccion.Text Else DSInscritos.inscritos(Fila)("direccion") = DBNull.Value
            'postar empresa
            If TXTECp.Text <> "" Then DSInscritos.inscritos(Fila).Ecp = TXTECp.Text Else DSInscritos.inscritos(Fila)("Ecp") = DBNull.Value
            'direccion empresa
            If TXTEDireccion.Text <> "" Then DSInscritos.inscritos(Fila).Edireccion = TXTEDireccion.Text Else DSInscritos.inscritos(Fila)("Edireccion") = DBNull.Value
            'mail
            If TXTEmail.Text <> "" Then DSInscritos.inscritos(Fila).mail = TXTEmail.Text Else DSInscritos.inscritos(Fila)("mail") = DBNull.Value
            'empresa
            If TXTEmpresa.Text <> "" Then DSInscritos.inscritos(Fila).empresa = TXTEmpresa.Text Else DSInscritos.inscritos(Fila)("empresa") = DBNull.Value
            'poblacion de empresa
            If TXTEPoblacion.Text <> "" Then DSInscritos.inscritos(Fila).Epoblacion = TXTEPoblacion.Text Else DSInscritos.inscritos(Fila)("Epoblacion") = DBNull.Value
            'provincia de la empresa
            If TXTEProvincia.Text <> "" Then DSInscritos.inscritos(Fila).Eprovincia = TXTEProvincia.Text Else DSInscritos.inscritos(Fila)("Eprovincia") = DBNull.Value
            'telefono fijo
            If TXTFijo.Text <> "" Then DSInscritos.inscritos(Fila).telefono = TXTFijo.Text Else DSInscritos.inscritos(Fila)("telefono") = DBNull.Value
            'telefono movil
            If TXTMovil.Text <> "" Then DSInscritos.inscritos(Fila).movil = TXTMovil.Text Else DSInscritos.inscritos(Fila)("movil") = DBNull.Value
            'nombre
            If TXTNombre.Text <> "" Then DSInscritos.inscritos(Fila).nombre = TXTNombre.Text Else DSInscritos.inscritos(Fila)("nombre") = DBNull.Value
            'notas
            If TXTNotas.Text <> "" Then DSInscritos.inscritos(Fila).notas = TXTNotas.Text Else DSInscritos.inscritos(Fila)("notas") = DBNull.Value
            'poblacion
            If TXTPoblacion.Text <> "" Then DSInscritos.inscritos(Fila).poblacion = TXTPoblacion.Text Else DSInscritos.inscritos(Fila)("poblacion") = DBNull.Value
            'provincia
            If TXTProvincia.Text <> "" Then DSInscritos.inscritos(Fila).provincia = TXTProvincia.Text Else DSInscritos.inscritos(Fila)("provincia") = DBNull.Value

            ' Un inscrito nuevo toma el Id que le ha dado la base de datos.
            Dim nuevo As Boolean = (DSInscritos.inscritos(Fila).RowState = DataRowState.Added)
            ' The connection is opened by hand so the insert done by Update and the following
            ' SELECT @@IDENTITY share one open connection. A data adapter leaves an already open
            ' connection open, and @@IDENTITY is scoped to the connection. nuevo is read before
            ' Update because Update accepts the changes, and the row then stops being Added.
            Adaptador.Connection.Open()
            Adaptador.Update(DSInscritos.inscritos)
            If nuevo Then TXTId.Value = CStr(New SqlCommand("SELECT @@IDENTITY", Adaptador.Connection).ExecuteScalar())
            Adaptador.Connection.Close()
            UPInscrito.Update()
            ' Redraws the grid with the filter restored from ViewState, then closes the popup.
            Llenagrid(Criterio, Parametro)
            UPGrid.Update()
            Modal_Popup.Hide()
        End If
    End Sub
    ''' <summary>
    ''' Closes the popup without saving. The form is cleared so the next opening starts empty, and
    ''' the grid is redrawn with the current filter.
    ''' </summary>
    Protected Sub BTNCerrar_Click(ByVal sender As Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles BTNCerrar.Click
        LimpiaInscrito()
        UPInscrito.Update()
        Llenagrid(Criterio, Parametro)
        UPGrid.Update()
        Modal_Popup.Hide()
    End Sub
#End Region
#Region "Alojamiento"
    ''' <summary>
    ''' Fills DRHabitacion with the rooms of the current event and resets the new-stay text boxes.
    ''' Each option's text goes into an untyped hotel_habitacion column added to the table, built as
    ''' hotel name, hyphen, room tipo. That costs one hotel query per room. With no rooms the list
    ''' is left as it was and the accommodation button is hidden. CHKHInvitado and CHKHPagado are
    ''' not reset.
    ''' </summary>
    Protected Sub LimpiaAlojamiento()
        Dim DSHoteles As New DSHoteles
        Dim Adaptador As New beldaria.DSHotelesTableAdapters.habitacionesTableAdapter
        Adaptador.FillByEvento(DSHoteles.habitaciones, CInt(Session("evento")))
        If DSHoteles.habitaciones.Rows.Count > 0 Then
            Dim Columna As New DataColumn("hotel_habitacion", Type.GetType("System.String"))
            DSHoteles.habitaciones.Columns.Add(Columna)
            Dim TotalHoteles As Integer
            Dim Hotel As DSHoteles
            Dim AdaptadorHotel As beldaria.DSHotelesTableAdapters.hotelesTableAdapter
            TotalHoteles = DSHoteles.habitaciones.Rows.Count
            For Contador As Integer = 0 To TotalHoteles - 1
                Hotel = New DSHoteles
                AdaptadorHotel = New beldaria.DSHotelesTableAdapters.hotelesTableAdapter
                AdaptadorHotel.FillById(Hotel.hoteles, DSHoteles.habitaciones(Contador).hotel)
                DSHoteles.habitaciones(Contador).Item("hotel_habitacion") = Hotel.hoteles(0).hotel & "-" & DSHoteles.habitaciones(Contador).tipo
            Next
            DRHabitacion.DataSource = DSHoteles.habitaciones
            DRHabitacion.DataTextField = "hotel_habitacion"
            DRHabitacion.DataValueField = "Id"
            DRHabitacion.DataBind()
            BTNMuestraAlojamiento.Visible = True
        Else
            BTNMuestraAlojamiento.Visible = False
        End If
        TXTHLlegada.Text = ""
        TXTHNotas.Text = ""
        TXTHSalida.Text = ""
        UPAlojamiento.Update()
    End Sub
    ''' <summary>
    ''' Price of a stay is the room's Precio, or 0 when null, times the days between Llegada and
    ''' Salida. Empty dates fall back to the event's fInicio and fFin, and to Now when those are
    ''' null too. With no dates anywhere Dias is 0, so the total is 0. For example, Precio 80 with
    ''' Salida three days after Llegada gives 240, and Salida before Llegada gives a negative total.
    ''' </summary>
    Protected Function CalculaAlojamiento(ByVal Habitacion As Integer, Optional ByVal Llegada As String = "", Optional ByVal Salida As String = "") As Decimal

        Dim Dias As Integer
        Dim DSEventos As New DSEventos
        Dim AdaptadorEventos As New beldaria.DSEventosTableAdapters.eventosTableAdapter
        Dim DSHoteles As New DSHoteles
        Dim Precio As Decimal
        Dim Habitaciones As New DSHoteles
        Dim AdaptadorHabitaciones As New beldaria.DSHotelesTableAdapters.habitacionesTableAdapter
        Dim AdaptadorAlojamiento As New beldaria.DSHotelesTableAdapters.alojamientoTableAdapter

        ' The room must exist, because row 0 is read without checking the count.
        AdaptadorHabitaciones.FillById(Habitaciones.habitaciones, Habitacion)

        If Not Habitaciones.habitaciones(0).IsPrecioNull Then
            Precio = Habitaciones.habitaciones(0).Precio
        Else
            Precio = 0
        End If

        ' The event row is needed only for the date fallbacks, but row 0 is read whenever a date
        ' is empty, so the event in Session must exist.
        AdaptadorEventos.FillById(DSEventos.eventos, Session("evento"))
        If Llegada = "" Then
            If Not DSEventos.eventos(0).IsfInicioNull Then
                Llegada = DSEventos.eventos(0).fInicio
            Else
                Llegada = Now()
            End If
        End If
        If Salida = "" Then
            If Not DSEventos.eventos(0).IsfFinNull Then
                Salida = DSEventos.eventos(0).fFin
            Else
                Salida = Now()
            End If
        End If
        ' Both dates are held as text here and parsed by CDate with the current culture.
        Dias = DateDiff(DateInterval.Day, CDate(Llegada), CDate(Salida))

        Return Precio * Dias

    End Function
    ''' <summary>
    ''' Rebinds GRAlojamiento to the stays of the inscrito whose key is in TXTId. CInt needs a
    ''' numeric key there, so callers run this after CargaInscrito or a save.
    ''' </summary>
    Protected Sub LlenaGridAlojamiento()

        Dim DSHoteles As New DSHoteles
        Dim Adaptador As New beldaria.DSHotelesTableAdapters.alojamientoTableAdapter

        Adaptador.FillByInscrito(DSHoteles.alojamiento, CInt(TXTId.Value))
        GRAlojamiento.DataSource = DSHoteles.alojamiento
        GRAlojamiento.DataBind()
        UPGAlojamiento.Update()
    End Sub
    ''' <summary>
    ''' Adds a stay for the current inscrito from the form under the grid. The whole alojamiento
    ''' table is filled only so a blank row can be appended, at index Count - 1. An empty arrival or
    ''' departure falls back to the event dates. The same empty texts go to CalculaAlojamiento,
    ''' which falls back to those same event dates. After saving, the form is cleared and the grid
    ''' redrawn.
    ''' </summary>
    Protected Sub BTNHNuevo_Click(sender As Object, e As System.Web.UI.ImageClickEventArgs) Handles BTNHNuevo.Click

        Dim DSHoteles As New DSHoteles
        Dim AdaptadorHoteles As New beldaria.DSHotelesTableAdapters.alojamientoTableAdapter
        Dim DSEventos As New DSEventos
        Dim AdaptadorEventos As New beldaria.DSEventosTableAdapters.eventosTableAdapter
        Dim Fila As Integer

        If Not InscritoEnEvento(TXTId.Value) Then Exit Sub
        ''''''''''''''''''''''''''''''''''''''''''''
        ' insertamos los datos personales
        ''''''''''''''''''''''''''''''''''''''''''''
        'precargamos el adaptador
        AdaptadorHoteles.Fill(DSHoteles.alojamiento)
        'obtenemos el primer record
        DSHoteles.alojamiento.Rows.Add()
        If DSHoteles.alojamiento.Rows.Count = 1 Then
            Fila = 0
        Else
            Fila = DSHoteles.alojamiento.Rows.Count - 1
        End If
        ' habitacion
        DSHoteles.alojamiento(Fila).habitacion = DRHabitacion.SelectedValue
        AdaptadorEventos.FillById(DSEventos.eventos, Session("evento"))
        'llegada 
        If TXTHLlegada.Text <> "" Then
            DSHoteles.alojamiento(Fila).llegada = TXTHLlegada.Text
        Else
            If Not DSEventos.eventos(0).IsfInicioNull Then
                DSHoteles.alojamiento(Fila).llegada = DSEventos.eventos(0).fInicio
            End If
        End If
        'salida
        If TXTHSalida.Text <> "" Then
            DSHoteles.alojamiento(Fila).salida = TXTHSalida.Text
        Else
            If Not DSEventos.eventos(0).IsfFinNull Then
                DSHoteles.alojamiento(Fila).salida = DSEventos.eventos(0).fFin
            End If
        End If
        'notas
        If TXTHNotas.Text <> "" Then DSHoteles.alojamiento(Fila).notas = TXTHNotas.Text
        'total
        DSHoteles.alojamiento(Fila).total = CalculaAlojamiento(DRHabitacion.SelectedValue, TXTHLlegada.Text, TXTHSalida.Text)
        'eventos
        DSHoteles.alojamiento(Fila).evento = Session("evento")
        'inscrito
        DSHoteles.alojamiento(Fila).inscrito = TXTId.Value
        'invitado 
        DSHoteles.alojamiento(Fila).invitado = CHKHInvitado.Checked
        'pagado
        DSHoteles.alojamiento(Fila).pagado = CHKHPagado.Checked

        AdaptadorHoteles.Update(DSHoteles.alojamiento)

        LimpiaAlojamiento()
        LlenaGridAlojamiento()

    End Sub
    ''' <summary>
    ''' Discards the new-stay form by reloading the room list and clearing its text boxes.
    ''' </summary>
    Protected Sub BTNHCancelar_Click(sender As Object, e As System.Web.UI.ImageClickEventArgs) Handles BTNHCancelar.Click
        LimpiaAlojamiento()
    End Sub
    ''' <summary>
    ''' Deletes the stay keyed by GRAlojamiento.DataKeys at the clicked index. Delete only marks the
    ''' row, and Update sends the delete to the database.
    ''' </summary>
    Protected Sub GRAlojamiento_RowDeleting(sender As Object, e As System.Web.UI.WebControls.GridViewDeleteEventArgs) Handles GRAlojamiento.RowDeleting

        Dim DSHoteles As New DSHoteles
        Dim Adaptador As New beldaria.DSHotelesTableAdapters.alojamientoTableAdapter
        Dim Id As String
        Id = GRAlojamiento.DataKeys(e.RowIndex).Value
        Adaptador.FillById(DSHoteles.alojamiento, Id)
        DSHoteles.alojamiento(0).Delete()
        Adaptador.Update(DSHoteles.alojamiento)
        LlenaGridAlojamiento()
        UPGAlojamiento.Update()

    End Sub
    ''' <summary>
    ''' Leaves edit mode and shows the new-stay panel again, which RowEditing hid.
    ''' </summary>
    Protected Sub GRAlojamiento_RowCancelingEdit(sender As Object, e As System.Web.UI.WebControls.GridViewCancelEditEventArgs) Handles GRAlojamiento.RowCancelingEdit
        GRAlojamiento.EditIndex = -1
        PanelNuevoAlojamiento.Visible = True
        LlenaGridAlojamiento()
        UPGAlojamiento.Update()
        UPAlojamiento.Update()
    End Sub
    ''' <summary>
    ''' A rebind is needed after setting EditIndex so the row renders its edit template. The
    ''' new-stay panel is hidden while a row is edited, so only one stay form is active.
    ''' </summary>
    Protected Sub GRAlojamiento_RowEditing(sender As Object, e As System.Web.UI.WebControls.GridViewEditEventArgs) Handles GRAlojamiento.RowEditing
        GRAlojamiento.EditIndex = e.NewEditIndex
        LlenaGridAlojamiento()
        UPGAlojamiento.Update()
        PanelNuevoAlojamiento.Visible = False
        UPAlojamiento.Update()
    End Sub
    ''' <summary>
    ''' For each stay row, the stored room is loaded first so the display label can read hotel-tipo.
    ''' In edit mode, DREHabitacion is rebuilt from every room of the event using the same text
    ''' scheme as LimpiaAlojamiento, then preselected to the stored room. invitado and pagado feed
    ''' the edit checkboxes as well as the display images.
    ''' </summary>
    Protected Sub GRAlojamiento_RowDataBound(sender As Object, e As System.Web.UI.WebControls.GridViewRowEventArgs) Handles GRAlojamiento.RowDataBound

        If e.Row.RowType = DataControlRowType.DataRow Then
            Dim DSHoteles As New DSHoteles
            Dim Adaptador As New beldaria.DSHotelesTableAdapters.habitacionesTableAdapter
            Dim Contador As Integer
            Adaptador.FillById(DSHoteles.habitaciones, DataBinder.Eval(e.Row.DataItem, "habitacion"))
            Dim Etiqueta As Label = e.Row.FindControl("LBLAlojamiento")
            'si existeinforma la etiqueta con el hotel
            If Not Etiqueta Is Nothing Then
                Dim Hoteles As New DSHoteles
                Dim AdaptadorHoteles As New beldaria.DSHotelesTableAdapters.hotelesTableAdapter
                AdaptadorHoteles.FillById(Hoteles.hoteles, DSHoteles.habitaciones(0).hotel)
                Etiqueta.Text = Hoteles.hoteles(0).hotel & "-" & DSHoteles.habitaciones(0).tipo
            End If

            Dim DRHabitaciones As DropDownList = e.Row.FindControl("DREHabitacion")
            'si existe DRHabitacion lo llenamos y informamos el valor actual
            If Not DRHabitaciones Is Nothing Then
                Adaptador.FillByEvento(DSHoteles.habitaciones, CInt(Session("evento")))
                If DSHoteles.habitaciones.Rows.Count > 0 Then
                    Dim Columna As New DataColumn("hotel_habitacion", Type.GetType("System.String"))
                    DSHoteles.habitaciones.Columns.Add(Columna)
                    Dim TotalHoteles As Integer
                    Dim Hotel As DSHoteles
                    Dim AdaptadorHotel As beldaria.DSHotelesTableAdapters.hotelesTableAdapter
                    TotalHoteles = DSHoteles.habitaciones.Rows.Count
                    For Contador = 0 To TotalHoteles - 1
                        Hotel = New DSHoteles
                        AdaptadorHotel = New beldaria.DSHotelesTableAdapters.hotelesTableAdapter
                        AdaptadorHotel.FillById(Hotel.hoteles, DSHoteles.habitaciones(Contador).hotel)
                        DSHoteles.habitaciones(Contador).Item("hotel_habitacion") = Hotel.hoteles(0).hotel & "-" & DSHoteles.habitaciones(Contador).tipo
                    Next
                    DRHabitaciones.DataSource = DSHoteles.habitaciones
                    DRHabitaciones.DataTextField = "hotel_habitacion"
                    DRHabitaciones.DataValueField = "Id"
                    DRHabitaciones.DataBind()
                    DRHabitaciones.SelectedValue = DataBinder.Eval(e.Row.DataItem, "habitacion")
                End If
            End If
            Dim CHKInvitado As CheckBox = e.Row.FindControl("CHKHEInvitado")
            'si existe checkbox informamos su bandera
            If Not CHKInvitado Is Nothing Then
                CHKInvitado.Checked = DataBinder.Eval(e.Row.DataItem, "invitado")
            End If
            Dim IMGInvitado As Image = e.Row.FindControl("IMGHInvitado")
            'si existeimage informamos url acorde a valor
            If Not IMGInvitado Is Nothing Then
                If DataBinder.Eval(e.Row.DataItem, "invitado") = True Then
                    IMGInvitado.ImageUrl = "~/Imagenes/checked/checked.png"
                Else
                    IMGInvitado.ImageUrl = "~/Imagenes/checked/checkbox.png"
                End If
            End If


            Dim CHKPagado As CheckBox = e.Row.FindControl("CHKHEPagado")
            'si existe checkbox informa su bandera
            If Not CHKPagado Is Nothing Then
                CHKPagado.Checked = DataBinder.Eval(e.Row.DataItem, "pagado")
            End If


            Dim IMGPagado As Image = e.Row.FindControl("IMGHPagado")

            'si existeinformamos url
            If Not IMGPagado Is Nothing Then
                If DataBinder.Eval(e.Row.DataItem, "pagado") = True Then
                    IMGPagado.ImageUrl = "~/Imagenes/checked/checked.png"
                Else
                    IMGPagado.ImageUrl = "~/Imagenes/checked/checkbox.png"
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Saves the edited stay row, reading controls from the row's edit template by ID. Empty date
    ''' boxes take the event dates, which are also written back into the boxes. That way the text
    ''' handed to CalculaAlojamiento is the date being stored. An empty notes box keeps the old
    ''' notes.
    ''' </summary>
    Protected Sub GRAlojamiento_RowUpdating(sender As Object, e As System.Web.UI.WebControls.GridViewUpdateEventArgs) Handles GRAlojamiento.RowUpdating

        Dim DSHoteles As New DSHoteles
        Dim Adaptador As New beldaria.DSHotelesTableAdapters.alojamientoTableAdapter
        Dim DSEventos As New DSEventos
        Dim AdaptadorEventos As New beldaria.DSEventosTableAdapters.eventosTableAdapter
        Dim Fila As GridViewRow = GRAlojamiento.Rows(e.RowIndex)
        Dim Id As String
        If Not InscritoEnEvento(TXTId.Value) Then Exit Sub
        If Not Fila Is Nothing Then
            'obtenemos la clave primaria del registro
            Id = GRAlojamiento.DataKeys(e.RowIndex).Value
            'obtenemos el registro a actullizar
            Adaptador.FillById(DSHoteles.alojamiento, Id)

            'habitacion
            If DirectCast(Fila.FindControl("DREHabitacion"), DropDownList).SelectedValue <> "" Then
                DSHoteles.alojamiento(0).habitacion = DirectCast(Fila.FindControl("DREHabitacion"), DropDownList).SelectedValue
            End If
            AdaptadorEventos.FillById(DSEventos.eventos, Session("evento"))
            'llegada 
            If DirectCast(Fila.FindControl("TXTHELlegada"), TextBox).Text <> "" Then
                DSHoteles.alojamiento(0).llegada = DirectCast(Fila.FindControl("TXTHELlegada"), TextBox).Text
            Else
                If Not DSEventos.eventos(0).IsfInicioNull Then
                    DSHoteles.alojamiento(0).llegada = DSEventos.eventos(0).fInicio
                    DirectCast(Fila.FindControl("TXTHELlegada"), TextBox).Text = DSEventos.eventos(0).fInicio
                End If
            End If
            'salida
            If DirectCast(Fila.FindControl("TXTHESalida"), TextBox).Text <> "" Then
                DSHoteles.alojamiento(0).salida = DirectCast(Fila.FindControl("TXTHESalida"), TextBox).Text
            Else
                If Not DSEventos.eventos(0).IsfFinNull Then
                    DSHoteles.alojamiento(0).salida = DSEventos.eventos(0).fFin
                    DirectCast(Fila.FindControl("TXTHESalida"), TextBox).Text = DSEventos.eventos(0).fFin
                End If
            End If
            'notas
            If DirectCast(Fila.FindControl("TXTHENotas"), TextBox).Text <> "" Then
                DSHoteles.alojamiento(0).notas = DirectCast(Fila.FindControl("TXTHENotas"), TextBox).Text
            End If
            DSHoteles.alojamiento(0).total = CalculaAlojamiento(DirectCast(Fila.FindControl("DREHabitacion"), DropDownList).SelectedValue, DirectCast(Fila.FindControl("TXTHELlegada"), TextBox).Text, DirectCast(Fila.FindControl("TXTHESalida"), TextBox).Text)
            'eventos
            DSHoteles.alojamiento(0).evento = Session("evento")
            'inscrito
            DSHoteles.alojamiento(0).inscrito = TXTId.Value
            'invitado
            DSHoteles.alojamiento(0).invitado = DirectCast(Fila.FindControl("CHKHEInvitado"), CheckBox).Checked
            'pagado
            DSHoteles.alojamiento(0).pagado = DirectCast(Fila.FindControl("CHKHEPagado"), CheckBox).Checked

            'actualizamos
            Adaptador.Update(DSHoteles.alojamiento)
            'limpiamos
            LimpiaAlojamiento()
            ' Editing is over, so the new-stay panel returns and EditIndex -1 makes the rebind
            ' render every row in display mode.
            PanelNuevoAlojamiento.Visible = True
            'desactivamos el modo edicion del grid
            GRAlojamiento.EditIndex = -1
            LlenaGridAlojamiento()
            UPGAlojamiento.Update()
            UPAlojamiento.Update()
        End If
    End Sub
    ''' <summary>
    ''' Opens the accommodation popup after loading the grid for the inscrito in TXTId and resetting
    ''' the new-stay form.
    ''' </summary>
    Protected Sub BTNMuestraAlojamiento_Click(sender As Object, e As System.Web.UI.ImageClickEventArgs) Handles BTNMuestraAlojamiento.Click
        LlenaGridAlojamiento()
        LimpiaAlojamiento()
        ModalPopup_alojamiento.Show()
    End Sub
    Protected Sub BTNAlojamoentoCerrar_Click(sender As Object, e As System.Web.UI.ImageClickEventArgs) Handles BTNAlojamoentoCerrar.Click
        ModalPopup_alojamiento.Hide()
    End Sub

#End Region
#Region "Viajes"
    ''' <summary>
    ''' Binds GRDtrayectos to the trallectos rows of the inscrito in TXTId, which must hold a
    ''' numeric key.
    ''' </summary>
    Protected Sub LlenaGridTrayectos()
        Dim DSViajes As New DSViajes
        Dim Adaptador As New beldaria.DSViajesTableAdapters.trallectosTableAdapter

        Adaptador.FillByInscrito(DSViajes.trallectos, CInt(TXTId.Value))
        GRDtrayectos.DataSource = DSViajes.trallectos
        GRDtrayectos.DataBind()
    End Sub
    ''' <summary>
    ''' Loads the inscrito's viajes summary into the trip form. All boxes and checkboxes are cleared
    ''' first, so an inscrito without a viajes row shows an empty form rather than the previous
    ''' inscrito's values. When rows exist only the first is shown. Nullable columns are copied only
    ''' when set, and the Boolean columns are copied directly.
    ''' </summary>
    Protected Sub Llenaviaje()

        Dim DSViajes As New DSViajes
        Dim Adaptador As New beldaria.DSViajesTableAdapters.viajesTableAdapter
        Dim Fila As Integer = 0

        Adaptador.FillByInscrito(DSViajes.viajes, CInt(TXTId.Value))
        For Each Caja As TextBox In {TXTVCoste, TXTVKilometros, TXTVNotas, TXTVPeaje, TXTVBilletes, TXTVTotal}
            Caja.Text = ""
        Next
        For Each Marca As CheckBox In {CHKVAavv, CHKVClientePasa, CHKVElije, CHKVEmitidos, CHKVEnviados, CHKPasaCliente}
            Marca.Checked = False
        Next
        UPViajes.Update()

        If DSViajes.viajes.Rows.Count > 0 Then
            If Not DSViajes.viajes(Fila).IscostekNull Then TXTVCoste.Text = DSViajes.viajes(Fila).costek
            If Not DSViajes.viajes(Fila).IskilometrosNull Then TXTVKilometros.Text = DSViajes.viajes(Fila).kilometros
            If Not DSViajes.viajes(Fila).IsnotasNull Then TXTVNotas.Text = DSViajes.viajes(Fila).notas
            If Not DSViajes.viajes(Fila).IspeajesNull Then TXTVPeaje.Text = DSViajes.viajes(Fila).peajes
            If Not DSViajes.viajes(Fila).IsprecioNull Then TXTVBilletes.Text = DSViajes.viajes(Fila).precio
            If Not DSViajes.viajes(Fila).IstotalNull Then TXTVTotal.Text = DSViajes.viajes(Fila).total
            CHKVAavv.Checked = DSViajes.viajes(Fila).aavv
            CHKVClientePasa.Checked = DSViajes.viajes(Fila).solicita
            CHKVElije.Checked = DSViajes.viajes(Fila).escoje
            CHKVEmitidos.Checked = DSViajes.viajes(Fila).emitidos
            CHKVEnviados.Checked = DSViajes.viajes(Fila).enviados
            CHKPasaCliente.Checked = DSViajes.viajes(Fila).enviado
        End If

    End Sub
    ''' <summary>
    ''' Trip total is tickets plus cost plus tolls, read from the text boxes with each empty box
    ''' counting as 0. kilometros is not part of it. For example, 120, 30 and an empty toll box give
    ''' 150. Non-numeric text makes CDbl throw.
    ''' </summary>
    Protected Function CalculaTotalViaje() As Double
        Dim Billetes As Double
        Dim Coste As Double
        Dim Peaje As Double

        If TXTVBilletes.Text = "" Then Billetes = 0 Else Billetes = CDbl(TXTVBilletes.Text)
        If TXTVCoste.Text = "" Then Coste = 0 Else Coste = CDbl(TXTVCoste.Text)
        If TXTVPeaje.Text = "" Then Peaje = 0 Else Peaje = CDbl(TXTVPeaje.Text)

        Return Billetes + Coste + Peaje
    End Function
    ''' <summary>
    ''' Clears the new-leg text boxes, while DRTNTransporte keeps its selection.
    ''' </summary>
    Protected Sub LimpiaNuevoTrayecto()
        TXTTNDestino.Text = ""
        TXTTNLlegada.Text = ""
        TXTTNLocalizador.Text = ""
        TXTTNOrigen.Text = ""
        TXTTNSalida.Text = ""
    End Sub
    ''' <summary>
    ''' Saves the trip summary for the inscrito, treating it as having at most one viajes row. An
    ''' existing row is updated at index 0. Otherwise the whole table is loaded and a blank row
    ''' appended at its end. Empty numeric boxes leave their columns unchanged. The total is
    ''' recomputed from the boxes, shown in TXTVTotal and stored only when non-zero.
    ''' </summary>
    Protected Sub BTNVGuardar_Click(sender As Object, e As System.Web.UI.ImageClickEventArgs) Handles BTNVGuardar.Click
        Dim DSViajes As New DSViajes
        Dim Adaptador As New beldaria.DSViajesTableAdapters.viajesTableAdapter
        Dim Fila As Integer = 0

        If Not InscritoEnEvento(TXTId.Value) Then Exit Sub
        Adaptador.FillByInscrito(DSViajes.viajes, CInt(TXTId.Value))
        ' When no row exists for the inscrito, Fila points at the appended row. If viajes holds 3
        ' rows, Count becomes 4 and Fila 3, and for an empty table the added row stays at index 0.
        If DSViajes.viajes.Rows.Count < 1 Then
            Adaptador.Fill(DSViajes.viajes)
            DSViajes.viajes.Rows.Add()
            If DSViajes.viajes.Rows.Count > 1 Then
                Fila = DSViajes.viajes.Rows.Count - 1
            End If
        End If
        'inscrito
        DSViajes.viajes(Fila).inscrito = CInt(TXTId.Value)
        'evento
        DSViajes.viajes(Fila).evento = CInt(Session("evento"))
        'escoje
        DSViajes.viajes(Fila).escoje = CHKVElije.Checked
        'aavv
        DSViajes.viajes(Fila).aavv = CHKVAavv.Checked
        'solicita
        DSViajes.viajes(Fila).solicita = CHKVClientePasa.Checked
        'enviado
        DSViajes.viajes(Fila).enviado = CHKPasaCliente.Checked
        'emitidos 
        DSViajes.viajes(Fila).emitidos = CHKVEmitidos.Checked
        'enviados
        DSViajes.viajes(Fila).enviados = CHKVEnviados.Checked
        'precio
        If TXTVBilletes.Text <> "" Then
            DSViajes.viajes(Fila).precio = CDec(TXTVBilletes.Text)
        End If
        'coste
        If TXTVCoste.Text <> "" Then
            DSViajes.viajes(Fila).costek = CDec(TXTVCoste.Text)
        End If
        'kilomtros
        If TXTVKilometros.Text <> "" Then
            DSViajes.viajes(Fila).kilometros = CInt(TXTVKilometros.Text)
        End If
        'peaje
        If TXTVPeaje.Text <> "" Then
            DSViajes.viajes(Fila).peajes = CDec(TXTVPeaje.Text)
        End If
        'notas
        If TXTVNotas.Text <> "" Then
            DSViajes.viajes(Fila).notas = TXTVNotas.Text
        End If
        'total
        TXTVTotal.Text = CalculaTotalViaje()
        ' The Double assigned to TXTVTotal.Text is converted to text with the current culture, and
        ' CDbl reads it back the same way.
        If CDbl(TXTVTotal.Text) <> 0 Then
            DSViajes.viajes(Fila).total = CDec(TXTVTotal.Text)
        End If
        Adaptador.Update(DSViajes.viajes)
        UPViajes.Update()
    End Sub
    ''' <summary>
    ''' Appends one leg for the inscrito. The full trallectos table is loaded only to add a blank
    ''' row at its end, and Fila stays 0 when the table was empty. Empty boxes leave their columns
    ''' unset, dates are parsed by CDate, and transporte always takes DRTNTransporte's value. The
    ''' grid is then redrawn, the form cleared and the leg popup closed.
    ''' </summary>
    Protected Sub BTNTNGuardar_Click(sender As Object, e As System.Web.UI.ImageClickEventArgs) Handles BTNTNGuardar.Click
        Dim DSViajes As New DSViajes
        Dim Adaptador As New beldaria.DSViajesTableAdapters.trallectosTableAdapter
        Dim Fila As Integer = 0

        If Not InscritoEnEvento(TXTId.Value) Then Exit Sub
        Adaptador.Fill(DSViajes.trallectos)
        DSViajes.trallectos.Rows.Add()
        If DSViajes.trallectos.Rows.Count > 1 Then
            Fila = DSViajes.trallectos.Rows.Count - 1
        End If
        'inscrito
        DSViajes.trallectos(Fila).inscrito = CInt(TXTId.Value)
        'eventos
        DSViajes.trallectos(Fila).evento = CInt(Session("evento"))
        'destino
        If TXTTNDestino.Text <> "" Then
            DSViajes.trallectos(Fila).destino = TXTTNDestino.Text
        End If
        'llegada
        If TXTTNLlegada.Text <> "" Then
            DSViajes.trallectos(Fila).llegada = CDate(TXTTNLlegada.Text)
        End If
        'localizador
        If TXTTNLocalizador.Text <> "" Then
            DSViajes.trallectos(Fila).localizador = TXTTNLocalizador.Text
        End If
        'origen
        If TXTTNOrigen.Text <> "" Then
            DSViajes.trallectos(Fila).origen = TXTTNOrigen.Text
        End If
        'salida
        If TXTTNSalida.Text <> "" Then
            DSViajes.trallectos(Fila).salida = CDate(TXTTNSalida.Text)
        End If
        DSViajes.trallectos(Fila).transporte = DRTNTransporte.SelectedValue

        Adaptador.Update(DSViajes.trallectos)
        LlenaGridTrayectos()
        UPGViajes.Update()
        LimpiaNuevoTrayecto()
        UPNTrayecto.Update()
        ModalPopup_viajes.Hide()
    End Sub
    ''' <summary>
    ''' Leaves edit mode and rebinds so the row returns to its display template.
    ''' </summary>
    Protected Sub GRDtrayectos_RowCancelingEdit(sender As Object, e As System.Web.UI.WebControls.GridViewCancelEditEventArgs) Handles GRDtrayectos.RowCancelingEdit
        GRDtrayectos.EditIndex = -1
        LlenaGridTrayectos()
        UPGViajes.Update()
    End Sub
    ''' <summary>
    ''' Puts the edit dropdown DRTTransporte on the row's stored transporte. That value must match
    ''' one of the dropdown's items.
    ''' </summary>
    Protected Sub GRDtrayectos_RowDataBound(sender As Object, e As System.Web.UI.WebControls.GridViewRowEventArgs) Handles GRDtrayectos.RowDataBound
        If e.Row.RowType = DataControlRowType.DataRow Then
            Dim Transporte As DropDownList = e.Row.FindControl("DRTTransporte")
            If Not Transporte Is Nothing Then
                Transporte.SelectedValue = DataBinder.Eval(e.Row.DataItem, "transporte")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Deletes the leg keyed by GRDtrayectos.DataKeys at the row index, then redraws the grid.
    ''' </summary>
    Protected Sub GRDtrayectos_RowDeleting(sender As Object, e As System.Web.UI.WebControls.GridViewDeleteEventArgs) Handles GRDtrayectos.RowDeleting
        Dim DSViajes As New DSViajes
        Dim Adaptador As New beldaria.DSViajesTableAdapters.trallectosTableAdapter

        Dim Id As String

        Id = GRDtrayectos.DataKeys(e.RowIndex).Value
        Adaptador.FillById(DSViajes.trallectos, CInt(Id))
        DSViajes.trallectos(0).Delete()
        Adaptador.Update(DSViajes.trallectos)
        LlenaGridTrayectos()
        UPGViajes.Update()
    End Sub
    Protected Sub GRDtrayectos_RowEditing(sender As Object, e As System.Web.UI.WebControls.GridViewEditEventArgs) Handles GRDtrayectos.RowEditing
        GRDtrayectos.EditIndex = e.NewEditIndex
        LlenaGridTrayectos()
        UPGViajes.Update()
    End Sub
    ''' <summary>
    ''' Writes the edited leg back, and the row loaded by key sits at index 0. transporte is always
    ''' written, but an empty text box keeps the stored value, so this form cannot blank a column.
    ''' Dates go through CDate.
    ''' </summary>
    Protected Sub GRDtrayectos_RowUpdating(sender As Object, e As System.Web.UI.WebControls.GridViewUpdateEventArgs) Handles GRDtrayectos.RowUpdating
        Dim DSViajes As New DSViajes
        Dim Adaptador As New beldaria.DSViajesTableAdapters.trallectosTableAdapter
        Dim Fila As Integer = 0
        Dim FilaRecord As GridViewRow

        FilaRecord = GRDtrayectos.Rows(e.RowIndex)
        'si pudimos obtener el record
        If Not FilaRecord Is Nothing Then
            Dim Id As String

            Id = GRDtrayectos.DataKeys(e.RowIndex).Value
            Adaptador.FillById(DSViajes.trallectos, Id)
            DSViajes.trallectos(Fila).transporte = DirectCast(FilaRecord.FindControl("DRTTransporte"), DropDownList).SelectedValue
            If DirectCast(FilaRecord.FindControl("TXTTEOrigen"), TextBox).Text <> "" Then DSViajes.trallectos(Fila).origen = DirectCast(FilaRecord.FindControl("TXTTEOrigen"), TextBox).Text
            If DirectCast(FilaRecord.FindControl("TXTTEDestino"), TextBox).Text <> "" Then DSViajes.trallectos(Fila).destino = DirectCast(FilaRecord.FindControl("TXTTEDestino"), TextBox).Text
            If DirectCast(FilaRecord.FindControl("TXTTESalida"), TextBox).Text <> "" Then DSViajes.trallectos(Fila).salida = CDate(DirectCast(FilaRecord.FindControl("TXTTESalida"), TextBox).Text)
            If DirectCast(FilaRecord.FindControl("TXTTELlegada"), TextBox).Text <> "" Then DSViajes.trallectos(Fila).llegada = CDate(DirectCast(FilaRecord.FindControl("TXTTELlegada"), TextBox).Text)
            If DirectCast(FilaRecord.FindControl("TXTTELocalizador"), TextBox).Text <> "" Then DSViajes.trallectos(Fila).localizador = DirectCast(FilaRecord.FindControl("TXTTELocalizador"), TextBox).Text
            Adaptador.Update(DSViajes.trallectos)
            GRDtrayectos.EditIndex = -1

            LlenaGridTrayectos()
            UPGViajes.Update()
        End If

    End Sub
    ''' <summary>
    ''' Opens the new-leg popup over the inscrito popup. Modal_Popup is shown again so it stays open
    ''' beneath after this postback.
    ''' </summary>
    Protected Sub BTNNViaje_Click(sender As Object, e As System.Web.UI.ImageClickEventArgs) Handles BTNNViaje.Click
        Modal_Popup.Show()
        ModalPopup_viajes.Show()
    End Sub
    ''' <summary>
    ''' Redraws the leg grid before closing the new-leg popup, so any legs saved meanwhile are
    ''' listed.
    ''' </summary>
    Protected Sub BTNPTCerrar_Click(sender As Object, e As System.Web.UI.ImageClickEventArgs) Handles BTNPTCerrar.Click
        LlenaGridTrayectos()
        UPGViajes.Update()
        ModalPopup_viajes.Hide()
    End Sub
    ''' <summary>
    ''' Opens the trip popup for the inscrito in TXTId. The leg grid, the summary and a blank
    ''' new-leg form are loaded before it is shown.
    ''' </summary>
    Protected Sub BTNMostrarViaje_Click(sender As Object, e As System.Web.UI.ImageClickEventArgs) Handles BTNMostrarViaje.Click
        LlenaGridTrayectos()
        Llenaviaje()
        UPGViajes.Update()
        LimpiaNuevoTrayecto()
        UPNTrayecto.Update()
        ModalPopupViaje.Show()
    End Sub
    Protected Sub BTNCerrarViajes_Click(sender As Object, e As System.Web.UI.ImageClickEventArgs) Handles BTNCerrarViajes.Click
        ModalPopupViaje.Hide()
    End Sub

    Protected Sub TXTVTotal_TextChanged(sender As Object, e As System.EventArgs) Handles TXTVTotal.TextChanged

    End Sub

#End Region

#Region "Page_Load"
    ''' <summary>
    ''' Load runs before postback event handlers, so every handler sees Criterio and Parametro
    ''' already restored. On the first request the grid lists the whole event and the search panel
    ''' starts in nombre mode. Later requests leave rebinding to the handlers.
    ''' </summary>
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' La búsqueda activa se guarda en el ViewState y sigue en cada postback.
        Criterio = ViewState("Criterio")
        Parametro = ViewState("Parametro")
        If Not IsPostBack Then
            Llenagrid()
            Busqueda("nombre")
        End If

    End Sub

#End Region

End Class
