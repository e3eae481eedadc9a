''' <summary>
''' Edits one event whose Id is kept in Session("evento"). On first load it either shows that
''' event's finished flag, client and logo, or opens an empty modal form for a new event. The edit
''' button fills the modal from the stored row and loads the clients and the event's services, and
''' the save button writes the form back through the events table adapter before reloading the
''' header. Services are edited in a side panel where HFServicio holds the Id being edited, and an
''' empty value means a new row. Most handlers read Session("evento") as an Integer, so it must be
''' set before they run.
''' </summary>
Public Class evento
    Inherits System.Web.UI.Page
    ''' <summary>
    ''' Physical folder for event logos; the upload saves here and passes it to the scaling call,
    ''' while image URLs use the matching virtual path "~/Imagenes/logo_eventos/".
    ''' </summary>
    Dim ruta As String = Server.MapPath("~/Imagenes/logo_eventos/")

    'Carga los datos del evento en los contros de la página
    Protected Sub CargaEvento(ByVal Clave As Integer)
        Dim dsEventos As New DSEventos
        Dim Tableventos As New beldaria.DSEventosTableAdapters.eventosTableAdapter
        Dim dsClientes As New DSClientes
        Dim tacliente As New beldaria.DSClientesTableAdapters.clientesTableAdapter

        ' Expects a row for Clave to exist, because every branch below reads eventos(0).
        Tableventos.FillById(dsEventos.eventos, Clave)
        If dsEventos.eventos(0).finalizado = True Then
            Finalizado.Visible = True
        Else
            Finalizado.Visible = False
        End If
        ' LBLCliente is only written when the event has a client, so it keeps its previous text
        ' otherwise.
        If Not dsEventos.eventos(0).IsclienteNull Then
            tacliente.FillById(dsClientes.clientes, dsEventos.eventos(0).cliente)
            LBLCliente.Text = dsClientes.clientes(0).nombre
        End If
        ' With a stored logo, upload is disabled and delete enabled; without one, the default
        ' header image shows and only upload is allowed.
        If Not dsEventos.eventos(0).IsimagenNull Then
            IMGEvento.ImageUrl = "~/Imagenes/logo_eventos/" & dsEventos.eventos(0).imagen
            FUImagen.Enabled = False
            BTNIBorrar.Enabled = True
        Else
            FUImagen.Enabled = True
            IMGEvento.ImageUrl = "~/Imagenes/CabeceraEventos.jpg"
            BTNIBorrar.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Clears only the event and service text boxes; the checkboxes and the client drop-down keep
    ''' their state.
    ''' </summary>
    Protected Sub LimpiaCampos()
        TXTNombre.Text = ""
        TXTAccciones.Text = ""
        TXTContacto.Text = ""
        TXTCoste.Text = ""
        TXTCp.Text = ""
        TXTDireccion.Text = ""
        TXTFFin.Text = ""
        TXTFInicio.Text = ""
        TXTHFin.Text = ""
        TXTHInicio.Text = ""
        TXTMail.Text = ""
        TXTNotas.Text = ""
        TXTPoblacion.Text = ""
        TXTProbincia.Text = ""
        TXTSede.Text = ""
        TXTServicio.Text = ""
        TXTVenta.Text = ""
        TXTWeb.Text = ""
    End Sub

    ' Esta funcion rellena los TextBox del formulario con los valores de la base de datos
    Protected Sub LlenaCampos()
        Dim dsEventos As New DSEventos
        Dim Tableventos As New beldaria.DSEventosTableAdapters.eventosTableAdapter

        Try
            ' Optional columns are copied only when not null, so a box keeps whatever text it
            ' already held for a null column; any exception, such as a missing session value or
            ' row, is swallowed and can leave the form partly filled.
            Tableventos.FillById(dsEventos.eventos, CType(Session("evento"), Integer))
            TXTNombre.Text = dsEventos.eventos(0).nombre
            If Not dsEventos.eventos(0).IsaccionesNull Then
                TXTAccciones.Text = dsEventos.eventos(0).acciones
            End If
            CHKBloqueada.Checked = dsEventos.eventos(0).bloqueada
            If Not dsEventos.eventos(0).IsclienteNull Then
                ' BTNEditar_Click runs this before Cargaclientes binds the drop-down.
                DRCliente.SelectedValue = dsEventos.eventos(0).cliente
            End If
            If Not dsEventos.eventos(0).IscpNull Then
                TXTCp.Text = dsEventos.eventos(0).cp
            End If
            If Not dsEventos.eventos(0).IsdireccionNull Then
                TXTDireccion.Text = dsEventos.eventos(0).direccion
            End If
            If Not dsEventos.eventos(0).IsfFinNull Then
                TXTFFin.Text = CStr(dsEventos.eventos(0).fFin)
            End If
            CHKFinalizado.Checked = dsEventos.eventos(0).finalizado
            If Not dsEventos.eventos(0).IsfInicioNull Then
                TXTFInicio.Text = CStr(dsEventos.eventos(0).fInicio)
            End If
            If Not dsEventos.eventos(0).IshFinNull Then
                ' Times are shown in short time form, the time-only text that BTNGuardar_Click
                ' later parses back.
                TXTHFin.Text = FormatDateTime(dsEventos.eventos(0).hFin, DateFormat.ShortTime)
            End If
            If Not dsEventos.eventos(0).IshInicioNull Then
                TXTHInicio.Text = FormatDateTime(dsEventos.eventos(0).hInicio, DateFormat.ShortTime)
            End If
            If Not dsEventos.eventos(0).IsnotasNull Then
                TXTNotas.Text = dsEventos.eventos(0).notas
            End If
            If Not dsEventos.eventos(0).IspoblacionNull Then
                TXTPoblacion.Text = dsEventos.eventos(0).poblacion
            End If
            If Not dsEventos.eventos(0).IsprovinciaNull Then
                TXTProbincia.Text = dsEventos.eventos(0).provincia
            End If
            If Not dsEventos.eventos(0).IssedeNull Then
                TXTSede.Text = dsEventos.eventos(0).sede
            End If
            If Not dsEventos.eventos(0).IswebNull Then
                TXTWeb.Text = dsEventos.eventos(0).web
            End If
        Catch

        End Try
    End Sub

    Protected Sub CargaServicios()
        Dim ds As New DSServicios
        Dim TableAdap As New beldaria.DSServiciosTableAdapters.serviciosTableAdapter

        ' Only services of the current event; the list shows the servicio column and carries Id as
        ' the value that LBServicios_SelectedIndexChanged passes to LlenaServicio.
        TableAdap.FillByEvento(ds.servicios, CType(Session("evento"), Integer))

        LBServicios.DataSource = ds.servicios
        LBServicios.DataTextField = "servicio"
        LBServicios.DataValueField = "Id"
        LBServicios.DataBind()
        ' Pushes the refreshed list to the browser when the request is a partial postback.
        UPServicios.Update()

    End Sub

    Protected Sub LlenaServicio(ByVal Clave As Integer)
        Dim ds As New DSServicios
        Dim TA As New beldaria.DSServiciosTableAdapters.serviciosTableAdapter

        TA.FillById(ds.servicios, Clave)
        ' Expects the Id to exist, as eventos-style access at index 0 throws on an empty table.
        TXTServicio.Text = ds.servicios(0).servicio
        CHKContratado.Checked = ds.servicios(0).contratado
        If Not ds.servicios(0).IscosteNull Then
            TXTCoste.Text = CStr(ds.servicios(0).coste)
        End If
        If Not ds.servicios(0).IsventaNull Then
            TXTVenta.Text = CStr(ds.servicios(0).venta)
        End If
        ' Storing the key switches the panel to edit mode, so the next save updates this row and
        ' delete removes it.
        HFServicio.Value = CStr(Clave)
        UPServicios.Update()
    End Sub

    Protected Sub LimpiaServicios()
        TXTServicio.Text = ""
        TXTVenta.Text = ""
        TXTCoste.Text = ""
        CHKContratado.Checked = False
        ' An empty HFServicio puts the panel back in insert mode.
        HFServicio.Value = ""
    End Sub

    Protected Sub Cargaclientes()
        Dim ds As New DSClientes
        Dim TA As New beldaria.DSClientesTableAdapters.clientesTableAdapter
        Try
            TA.Fill(ds.clientes)
            DRCliente.DataSource = ds.clientes

            DRCliente.DataTextField = "nombre"
            DRCliente.DataValueField = "Id"
            DRCliente.DataBind()
            ' The blank first item with value "0" is what BTNGuardar_Click reads as "no client".
            DRCliente.Items.Insert(0, New ListItem("", "0"))
        Catch

        End Try

    End Sub

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            If Not IsPostBack Then
                ' Si no es postback, carga los valores en la forma
                If Request.QueryString("Clave") <> "" Then Session("evento") = Request.QueryString("Clave")
                If Not Session("evento") Is Nothing Then
                    CargaEvento(CType(Session("evento"), Integer))
                Else
                    ' With no event yet, an empty modal is shown and the services panel is hidden,
                    ' since services need an event Id.
                    LimpiaCampos()
                    Cargaclientes()
                    Panel_servicios.Visible = False
                    Modal_Popup.Show()
                End If
            End If
        Catch

        End Try

    End Sub

    Protected Sub FUImagen_UploadedComplete(ByVal sender As Object, ByVal e As AjaxControlToolkit.AsyncFileUploadEventArgs) Handles FUImagen.UploadedComplete
        Dim dsEventos As New DSEventos
        Dim Tableventos As New beldaria.DSEventosTableAdapters.eventosTableAdapter
        Dim archivo As String

        Try
            ' GetFileName keeps only the name part of what the browser sent.
            archivo = System.IO.Path.GetFileName(e.filename)
            If String.IsNullOrEmpty(archivo) Then
                Exit Sub
            End If
            ' Solo imágenes, y con el Id del evento delante, para que dos eventos no se pisen el archivo.
            If Not {".jpg", ".jpeg", ".png", ".gif"}.Contains(System.IO.Path.GetExtension(archivo).ToLower()) Then
                Exit Sub
            End If
            ' For event 12 and "logo.png" the stored name becomes "12_logo.png".
            archivo = CInt(Session("evento")) & "_" & archivo
            ' The full path must resolve to a file directly inside the logo folder; any other
            ' directory ends the upload without saving.
            Dim destino As String = System.IO.Path.GetFullPath(System.IO.Path.Combine(ruta, archivo))
            Dim carpeta As String = System.IO.Path.GetFullPath(ruta).TrimEnd(System.IO.Path.DirectorySeparatorChar, System.IO.Path.AltDirectorySeparatorChar)
            If Not String.Equals(System.IO.Path.GetDirectoryName(destino), carpeta, StringComparison.OrdinalIgnoreCase) Then
                Exit Sub
            End If
            FUImagen.SaveAs(destino)
            ' The column stores only the file name; CargaEvento adds the virtual folder when
            ' building the URL.
            Tableventos.FillById(dsEventos.eventos, CType(Session("evento"), Integer))
            dsEventos.eventos(0).imagen = archivo
            Tableventos.Update(dsEventos.eventos)
            ' Runs after SaveAs because it is given the folder and name of the file just written.
            funciones.escala(ruta, archivo, 950, 100)

        Catch
            ' El fallo llega al control de subida, que así lo muestra.
            Throw
        End Try
    End Sub

    Protected Sub BTNEditar_Click(ByVal sender As Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles BTNEditar.Click
        ' Fields are filled and both lists loaded before the two update panels refresh, so the
        ' modal opens with current data.
        LlenaCampos()
        Panel_servicios.Visible = True
        CargaServicios()
        Cargaclientes()

        UPServicios.Update()
        UPEvento.Update()
        Modal_Popup.Show()
    End Sub

    Protected Sub BTNSGuardar_Click(ByVal sender As Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles BTNSGuardar.Click
        Dim ds As New DSServicios
        Dim TA As New beldaria.DSServiciosTableAdapters.serviciosTableAdapter
        Dim Fila As Integer

        ' With no service selected, the whole table is loaded and a row appended at the last
        ' index; otherwise only that service is loaded, at index 0.
        If HFServicio.Value = "" Then
            TA.Fill(ds.servicios)
            ds.servicios.Rows.Add()
            Fila = ds.servicios.Rows.Count - 1
        Else
            TA.FillById(ds.servicios, CType(HFServicio.Value, Integer))
            Fila = 0
        End If

        ds.servicios(Fila).servicio = TXTServicio.Text
        ' Every saved service is tied to the event held in the session.
        ds.servicios(Fila).evento = CType(Session("evento"), Integer)
        ds.servicios(Fila).contratado = CHKContratado.Checked
        ' A blank price leaves its column untouched; non-blank text must convert to Decimal or the
        ' conversion throws.
        If Not TXTVenta.Text = "" Then
            ds.servicios(Fila).venta = CType(TXTVenta.Text, Decimal)
        End If
        If Not TXTCoste.Text = "" Then
            ds.servicios(Fila).coste = CType(TXTCoste.Text, Decimal)
        End If

        TA.Update(ds.servicios)
        ' Clearing the key and reloading the list means the next save inserts a new service.
        HFServicio.Value = ""
        CargaServicios()
        LimpiaServicios()
        UPServicios.Update()

    End Sub

    Protected Sub BTNSEliminar_Click(ByVal sender As Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles BTNSEliminar.Click
        Dim ds As New DSServicios
        Dim TA As New beldaria.DSServiciosTableAdapters.serviciosTableAdapter

        ' Does nothing unless a service was picked; Delete only marks the row, and Update sends
        ' the delete to the database.
        If Not HFServicio.Value = "" Then
            TA.FillById(ds.servicios, CType(HFServicio.Value, Integer))
            ds.servicios(0).Delete()
            TA.Update(ds.servicios)
            LimpiaServicios()
            CargaServicios()
            UPServicios.Update()
        End If
    End Sub

    Protected Sub BTNCerrar_Click(ByVal sender As Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles BTNCerrar.Click
        ' With an event loaded, closing just clears the form and hides the modal; when a new event
        ' was abandoned there is nothing to show, so it goes to default.aspx.
        If Not Session("evento") Is Nothing Then
            LimpiaCampos()
            LimpiaServicios()
            UPEvento.Update()
            Modal_Popup.Hide()
        Else
            Response.Redirect("default.aspx")
        End If
    End Sub

    Protected Sub BTNGuardar_Click(ByVal sender As Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles BTNGuardar.Click
        Dim dsEventos As New DSEventos
        Dim Tableventos As New beldaria.DSEventosTableAdapters.eventosTableAdapter
        Dim Fila As Integer = 0

        ' Si el evento existe, carga el Id del evento en una Fila que se usará como referencia en la tabla de Eventos a la hora de modificar los datos  
        If Not Session("evento") Is Nothing Then
            ' Existing event: its single row is edited at index 0, the initial value of Fila.
            Tableventos.FillById(dsEventos.eventos, CType(Session("evento"), Integer))
        Else
            ' Si el evento no existe añade una nueva fila y recoje su índice como Fila. 
            Tableventos.Fill(dsEventos.eventos)
            ' New event: all rows are loaded and one appended, so Fila is its index; with 5 rows
            ' loaded the new row is index 5 and the provisional Id is row 4's Id plus 1, or "1"
            ' when the table was empty.
            dsEventos.eventos.Rows.Add()
            If dsEventos.eventos.Rows.Count = 1 Then
                Session("evento") = "1"
            Else
                Fila = (dsEventos.eventos.Rows.Count - 1)
                Session("evento") = CStr(dsEventos.eventos(Fila - 1).Id + 1)
            End If
        End If
        dsEventos.eventos(Fila).nombre = TXTNombre.Text

        If Not TXTAccciones.Text = "" Then
            dsEventos.eventos(Fila).acciones = TXTAccciones.Text
        End If

        ' "0" comes from the blank client item and leaves the column unset.
        If DRCliente.SelectedValue <> 0 Then
            dsEventos.eventos(Fila).cliente = CInt(DRCliente.SelectedValue)
        End If

        If Not TXTCp.Text = "" Then
            dsEventos.eventos(Fila).cp = TXTCp.Text
        End If

        If Not TXTDireccion.Text = "" Then
            dsEventos.eventos(Fila).direccion = TXTDireccion.Text
        End If

        If Not TXTFFin.Text = "" Then
            dsEventos.eventos(Fila).fFin = CType(TXTFFin.Text, Date)
        End If

        If Not TXTFInicio.Text = "" Then
            dsEventos.eventos(Fila).fInicio = CType(TXTFInicio.Text, Date)
        End If

        If Not TXTHFin.Text = "" Then
            ' The time text is joined to a fixed day so the conversion yields a Date whose time
            ' part carries the value; "18:30" becomes that day at 18:30.
            dsEventos.eventos(Fila).hFin = CType("01/01/2011 " & TXTHFin.Text, Date)
        End If

        If Not TXTHInicio.Text = "" Then
            dsEventos.eventos(Fila).hInicio = CType("01/01/2011 " & TXTHInicio.Text, Date)
        End If

        If Not TXTNotas.Text = "" Then
            dsEventos.eventos(Fila).notas = TXTNotas.Text
        End If

        If Not TXTPoblacion.Text = "" Then
            dsEventos.eventos(Fila).poblacion = TXTPoblacion.Text
        End If

        If Not TXTProbincia.Text = "" Then
            dsEventos.eventos(Fila).provincia = TXTProbincia.Text
        End If

        If Not TXTSede.Text = "" Then
            dsEventos.eventos(Fila).sede = TXTSede.Text
        End If

        If Not TXTWeb.Text = "" Then
            dsEventos.eventos(Fila).web = TXTWeb.Text
        End If

        ' The two flags are always written, unlike the text fields, which skip blanks.
        dsEventos.eventos(Fila).finalizado = CHKFinalizado.Checked
        dsEventos.eventos(Fila).bloqueada = CHKBloqueada.Checked

        ' Un evento nuevo toma el Id que le ha dado la base de datos.
        Dim nuevo As Boolean = (dsEventos.eventos(Fila).RowState = DataRowState.Added)
        ' Opening the connection here keeps Update and the SELECT @@IDENTITY on one SQL Server
        ' session, which @@IDENTITY needs to return the Id just inserted.
        Tableventos.Connection.Open()
        Tableventos.Update(dsEventos.eventos)
        If nuevo Then Session("evento") = CStr(New SqlClient.SqlCommand("SELECT @@IDENTITY", Tableventos.Connection).ExecuteScalar())
        Tableventos.Connection.Close()
        LimpiaCampos()
        ' Reloads the header from the saved row, using the Id the database assigned for a new
        ' event.
        CargaEvento(CType(Session("evento"), Integer))
        Modal_Popup.Hide()


    End Sub

    Protected Sub BTNIBorrar_Click(ByVal sender As Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles BTNIBorrar.Click
        Dim ds As New DSEventos
        Dim TA As New beldaria.DSEventosTableAdapters.eventosTableAdapter

        ' Acts only when a logo is stored; clearing the column restores the default header and
        ' allows a new upload.
        TA.FillById(ds.eventos, CType(Session("evento"), Integer))
        If Not ds.eventos(0).IsimagenNull Then
            IMGEvento.ImageUrl = "~/Imagenes/CabeceraEventos.jpg"
            ds.eventos(0).SetimagenNull()
            TA.Update(ds.eventos)
            FUImagen.Enabled = True
        End If

    End Sub

    Protected Sub LBServicios_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LBServicios.SelectedIndexChanged
        ' The value is the service Id bound in CargaServicios.
        LlenaServicio(CType(LBServicios.SelectedValue, Integer))
    End Sub

    Protected Sub BTNSCancelar_Click(ByVal sender As Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles BTNSCancelar.Click
        ' Returns the panel to insert mode without touching the database.
        LimpiaServicios()
        UPServicios.Update()
    End Sub
End Class
