''' <summary>
''' Shows one event's header (its client, a finished marker and a logo image) and edits the event's
''' record in a modal popup. The current event key lives in Session("evento"): it is set from the
''' "Clave" query string on first load or by saving a new event, and every handler reads it to
''' reload the row through the table adapter's FillById. With no key the page opens the popup blank
''' so a new event can be entered. Editing fills the form and client list before showing the popup,
''' and saving writes the row and then redraws the header with CargaEvento. Uploading a logo stores
''' the file and its name in the row, and the delete button clears that name.
''' </summary>
Public Class evento1
    Inherits System.Web.UI.Page
    Dim ruta As String = Server.MapPath("~/Imagenes/logo_eventos/")
    ''' <summary>
    ''' Reads row 0 of the filled table, so a key with no matching event fails here rather than
    ''' showing an empty page. The upload control and delete button are toggled in opposite states,
    ''' so a logo can only be uploaded when none is stored and only deleted when one exists.
    ''' </summary>
    Protected Sub CargaEvento(ByVal Clave As Integer)
        Dim dseventos As New DSEventos
        Dim evento As New DSEventosTableAdapters.eventosTableAdapter
        Dim dsclientes As New DSClientes
        Dim cliente As New DSClientesTableAdapters.clientesTableAdapter

        evento.FillById(dseventos.eventos, Clave)

        If dseventos.eventos(0).finalizado = True Then
            Finalizado.Visible = True
        Else
            Finalizado.Visible = False
        End If

        If Not dseventos.eventos(0).IsclienteNull Then
            cliente.FillById(dsclientes.clientes, dseventos.eventos(0).cliente)
            LBLCliente.Text = dsclientes.clientes(0).nombre
        End If

        If Not dseventos.eventos(0).IsimagenNull Then
            IMGEvento.ImageUrl = "~/Imagenes/logo_eventos/" & dseventos.eventos(0).imagen
            FUImagen.Enabled = False
            BTNIBorrar.Enabled = True
        Else
            FUImagen.Enabled = True
            IMGEvento.ImageUrl = "~/Imagenes/CabeceraEventos.jpg"
            BTNIBorrar.Enabled = False
        End If
    End Sub

    Protected Sub LimpiaCampos()
        TXTNombre.Text = ""
        TXTAccciones.Text = ""
        TXTContacto.Text = ""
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
        TXTWeb.Text = ""
    End Sub

    ''' <summary>
    ''' Fields whose column is null keep their current text, which is why callers run LimpiaCampos
    ''' first when the form may hold another event's values.
    ''' </summary>
    Protected Sub LlenaCampos()
        Dim dseventos As New DSEventos
        Dim evento As New DSEventosTableAdapters.eventosTableAdapter

        evento.FillById(dseventos.eventos, Session("evento"))

        TXTNombre.Text = dseventos.eventos(0).nombre
        If Not dseventos.eventos(0).IsaccionesNull Then TXTAccciones.Text = dseventos.eventos(0).acciones
        CHKBloqueada.Checked = dseventos.eventos(0).bloqueada
        If Not dseventos.eventos(0).IsclienteNull Then DRCliente.SelectedValue = dseventos.eventos(0).cliente
        If Not dseventos.eventos(0).IscpNull Then TXTCp.Text = dseventos.eventos(0).cp
        If Not dseventos.eventos(0).IsdireccionNull Then TXTDireccion.Text = dseventos.eventos(0).direccion
        If Not dseventos.eventos(0).IsfFinNull Then TXTFFin.Text = dseventos.eventos(0).fFin
        CHKFinalizado.Checked = dseventos.eventos(0).finalizado
        If Not dseventos.eventos(0).IsfInicioNull Then TXTFInicio.Text = dseventos.eventos(0).fInicio
        ' Only the time part is shown, because BTNGuardar_Click stores these times with a fixed
        ' date prefix.
        If Not dseventos.eventos(0).IshFinNull Then TXTHFin.Text = FormatDateTime(dseventos.eventos(0).hFin, DateFormat.ShortTime)
        If Not dseventos.eventos(0).IshInicioNull Then TXTHInicio.Text = FormatDateTime(dseventos.eventos(0).hInicio, DateFormat.ShortTime)
        If Not dseventos.eventos(0).IsnotasNull Then TXTNotas.Text = dseventos.eventos(0).notas
        If Not dseventos.eventos(0).IspoblacionNull Then TXTPoblacion.Text = dseventos.eventos(0).poblacion
        If Not dseventos.eventos(0).IsprovinciaNull Then TXTProbincia.Text = dseventos.eventos(0).provincia
        If Not dseventos.eventos(0).IssedeNull Then TXTSede.Text = dseventos.eventos(0).sede
        If Not dseventos.eventos(0).IswebNull Then TXTWeb.Text = dseventos.eventos(0).web
    End Sub

    Protected Sub Cargaclientes()


        Dim dsclientes As New DSClientes
        Dim cliente As New DSClientesTableAdapters.clientesTableAdapter


        cliente.Fill(dsclientes.clientes)

        DRCliente.DataSource = dsclientes.clientes
        DRCliente.DataTextField = "nombre"
        DRCliente.DataValueField = "Id"
        DRCliente.DataBind()
        ' The blank first item has value "0", and BTNGuardar_Click treats "0" as "no client",
        ' leaving the cliente column unset.
        DRCliente.Items.Insert(0, New ListItem("", "0"))
    End Sub


    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If Not IsPostBack Then
            ' A key in the query string replaces any key already held in the session.
            If Request.QueryString("Clave") <> "" Then Session("evento") = Request.QueryString("Clave")

            If Session("evento") IsNot Nothing Then
                CargaEvento(Session("evento"))
            Else
                LimpiaCampos()
                Cargaclientes()
                Modal_Popup.Show()
            End If
        End If
    End Sub

    Protected Sub FUImagen_UploadedComplete(ByVal sender As Object, ByVal e As AjaxControlToolkit.AsyncFileUploadEventArgs) Handles FUImagen.UploadedComplete
        Dim dsevento As New DSEventos
        Dim evento As New DSEventosTableAdapters.eventosTableAdapter
        Dim _imagen As String = System.IO.Path.GetFileName(e.filename)
        ' Solo imágenes, y con el Id del evento delante, para que dos eventos no se pisen el archivo.
        If Not {".jpg", ".jpeg", ".png", ".gif"}.Contains(System.IO.Path.GetExtension(_imagen).ToLower()) Then Exit Sub
        ' Example: event 12 uploading "foto.png" stores "12_foto.png" in the logo folder and in
        ' the imagen column.
        _imagen = CInt(Session("evento")) & "_" & _imagen
        FUImagen.SaveAs(ruta & _imagen)

        ' The row is reloaded and saved through the adapter so the stored file name follows the
        ' file just written.
        evento.FillById(dsevento.eventos, Session("evento"))
        dsevento.eventos(0).imagen = _imagen
        evento.Update(dsevento.eventos)

        'Redimensionamos
        funciones.escala(ruta, _imagen, 950, 100)
    End Sub

    Protected Sub BTNEditar_Click(ByVal sender As Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles BTNEditar.Click
        LlenaCampos()
        Cargaclientes()
        UPEvento.Update()
        Modal_Popup.Show()
    End Sub

    Protected Sub BTNCerrar_Click(ByVal sender As Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles BTNCerrar.Click
        ' With an event loaded, closing only empties the popup; with none, there is nothing to
        ' show, so the user leaves the page.
        If Session("evento") IsNot Nothing Then
            LimpiaCampos()
            UPEvento.Update()
            Modal_Popup.Hide()
        Else
            Response.Redirect("default.aspx")
        End If
    End Sub

    Protected Sub BTNGuardar_Click(ByVal sender As Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles BTNGuardar.Click
        Dim dseventos As New DSEventos
        Dim evento As New DSEventosTableAdapters.eventosTableAdapter
        Dim fila_evento As Integer = 0

        If Session("evento") IsNot Nothing Then
            evento.FillById(dseventos.eventos, Session("evento"))
        Else
            ' For a new event the whole table is loaded and a blank row appended, so fila_evento
            ' must point at that appended row.
            evento.Fill(dseventos.eventos)
            dseventos.eventos.Rows.Add()
            If dseventos.eventos.Rows.Count = 1 Then Session("evento") = "1" Else : fila_evento = dseventos.eventos.Rows.Count - 1 : Session("evento") = CStr(dseventos.eventos(fila_evento - 1).Id + 1)
        End If

        dseventos.eventos(fila_evento).nombre = TXTNombre.Text
        If TXTAccciones.Text <> "" Then dseventos.eventos(fila_evento).acciones = TXTAccciones.Text
        ' Empty text boxes and the "0" client leave the column untouched, so on an existing event
        ' a cleared field keeps its old stored value.
        If DRCliente.SelectedValue <> 0 Then dseventos.eventos(fila_evento).cliente = DRCliente.SelectedValue
        If TXTCp.Text <> "" Then dseventos.eventos(fila_evento).cp = TXTCp.Text
        If TXTDireccion.Text <> "" Then dseventos.eventos(fila_evento).direccion = TXTDireccion.Text
        If TXTFFin.Text <> "" Then dseventos.eventos(fila_evento).fFin = TXTFFin.Text
        If TXTFInicio.Text <> "" Then dseventos.eventos(fila_evento).fInicio = TXTFInicio.Text
        ' Only a time is typed, so a fixed date is prefixed to make the string convertible to the
        ' column's date-time type.
        If TXTHFin.Text <> "" Then dseventos.eventos(fila_evento).hFin = "01/01/2011 " & TXTHFin.Text
        If TXTHInicio.Text <> "" Then dseventos.eventos(fila_evento).hInicio = "01/01/2011 " & TXTHInicio.Text
        If TXTNotas.Text <> "" Then dseventos.eventos(fila_evento).notas = TXTNotas.Text
        If TXTPoblacion.Text <> "" Then dseventos.eventos(fila_evento).poblacion = TXTPoblacion.Text
        If TXTProbincia.Text <> "" Then dseventos.eventos(fila_evento).provincia = TXTProbincia.Text
        If TXTSede.Text <> "" Then dseventos.eventos(fila_evento).sede = TXTSede.Text
        If TXTWeb.Text <> "" Then dseventos.eventos(fila_evento).web = TXTWeb.Text

        dseventos.eventos(fila_evento).finalizado = CHKFinalizado.Checked
        dseventos.eventos(fila_evento).bloqueada = CHKBloqueada.Checked

        ' Un evento nuevo toma el Id que le ha dado la base de datos.
        Dim nuevo As Boolean = (dseventos.eventos(fila_evento).RowState = DataRowState.Added)
        ' The connection is opened by hand so that Update and the SELECT @@IDENTITY run on the
        ' same connection; @@IDENTITY is per connection and would not return the inserted Id on
        ' another one.
        evento.Connection.Open()
        evento.Update(dseventos.eventos)
        If nuevo Then Session("evento") = CStr(New SqlClient.SqlCommand("SELECT @@IDENTITY", evento.Connection).ExecuteScalar())
        evento.Connection.Close()

        LimpiaCampos()
        ' Reloads the header from the stored row, using the key just assigned for a new event.
        CargaEvento(Session("evento"))
        Modal_Popup.Hide()
    End Sub

    Protected Sub BTNIBorrar_Click(ByVal sender As Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles BTNIBorrar.Click
        Dim dseventos As New DSEventos
        Dim evento As New DSEventosTableAdapters.eventosTableAdapter

        ' Only the column is set to null; the image file saved by the upload handler is left in
        ' the logo folder.
        evento.FillById(dseventos.eventos, Session("evento"))
        If Not dseventos.eventos(0).IsimagenNull Then
            IMGEvento.ImageUrl = "~/Imagenes/CabeceraEventos.jpg"
            dseventos.eventos(0).SetimagenNull()
            evento.Update(dseventos.eventos)

            FUImagen.Enabled = True
        End If
    End Sub
End Class
