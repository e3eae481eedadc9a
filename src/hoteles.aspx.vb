Imports System.Web.UI
Imports System.Web.UI.WebControls

''' <summary>
''' Code-behind for a hotel admin page: a grid of hotels with nested room grids, and a modal popup
''' to create or edit a hotel and manage that hotel's rooms. The hidden field TXTId carries the open
''' hotel's key between postbacks, and every room handler reads it.
''' </summary>
Public Class hoteles
    Inherits System.Web.UI.Page

    ''' <summary>
    ''' Loads every hotel row into a fresh dataset and binds it to the main grid; called on the
    ''' first load and after a hotel is deleted.
    ''' </summary>
    Protected Sub llenarGridHoteles()
        Dim tablaHoteles As New DSHoteles()
        Dim adaptadorHoteles As New DSHotelesTableAdapters.hotelesTableAdapter()
        adaptadorHoteles.Fill(tablaHoteles.hoteles)
        Me.GRDHoteles.DataSource = tablaHoteles.hoteles
        Me.GRDHoteles.DataBind()
    End Sub

    ''' <summary>
    ''' Rebinds the popup's editable room grid to the rooms of one hotel, so the grid's current
    ''' EditIndex takes effect in the new rendering.
    ''' </summary>
    Protected Sub llenarGridHabitaciones(ByVal hotel As Integer)
        Dim tablaHabitaciones As New DSHoteles()
        Dim adaptadorHabitaciones As New DSHotelesTableAdapters.habitacionesTableAdapter()
        adaptadorHabitaciones.FillByHotel(tablaHabitaciones.habitaciones, hotel)
        Me.GRDEHabitaciones.DataSource = tablaHabitaciones.habitaciones
        Me.GRDEHabitaciones.DataBind()
    End Sub

    ''' <summary>
    ''' Copies one hotel's columns into the popup controls and stores its key in TXTId, which later
    ''' marks a save as an edit rather than an insert. Expects FillById to return at least one row.
    ''' A null column leaves its control as it was.
    ''' </summary>
    Protected Sub LlenaCampos(ByVal Clave As Integer)
        Dim dshotel As New DSHoteles()
        Dim adhoteles As New DSHotelesTableAdapters.hotelesTableAdapter()
        adhoteles.FillById(dshotel.hoteles, Clave)

        Me.TXTId.Value = Clave

        If (dshotel.hoteles(0).IshotelNull()) = False Then
            Me.TXTHotel.Text = dshotel.hoteles(0).hotel
        End If

        If (dshotel.hoteles(0).IscargoNull()) = False Then
            Me.TXTCargo.Text = dshotel.hoteles(0).cargo
        End If

        If (dshotel.hoteles(0).IscontactoNull()) = False Then
            Me.TXTContacto.Text = dshotel.hoteles(0).contacto
        End If

        If (dshotel.hoteles(0).IscpNull()) = False Then
            Me.TXTCp.Text = dshotel.hoteles(0).cp
        End If

        If (dshotel.hoteles(0).IsdireccionNull()) = False Then
            Me.TXTDireccion.Text = dshotel.hoteles(0).direccion
        End If

        If (dshotel.hoteles(0).IsemailNull()) = False Then
            Me.TXTMail.Text = dshotel.hoteles(0).email
        End If

        If (dshotel.hoteles(0).IsestrellasNull()) = False Then
            Me.RCategoria.CurrentRating = dshotel.hoteles(0).estrellas
        End If

        If (dshotel.hoteles(0).IsnotasNull()) = False Then
            Me.TXTotas.Text = dshotel.hoteles(0).notas
        End If

        If (dshotel.hoteles(0).IspoblacionNull()) = False Then
            Me.TXTPoblacion.Text = dshotel.hoteles(0).poblacion
        End If

        If (dshotel.hoteles(0).IsprovinciaNull()) = False Then
            Me.TXTProbincia.Text = dshotel.hoteles(0).provincia
        End If

        If (dshotel.hoteles(0).Istelefono2Null()) = False Then
            Me.TXTMovil.Text = dshotel.hoteles(0).telefono2
        End If

        If (dshotel.hoteles(0).IstelefonoNull()) = False Then
            Me.TXTTelefono.Text = dshotel.hoteles(0).telefono
        End If

        If (dshotel.hoteles(0).IswebNull()) = False Then
            Me.TXTWeb.Text = dshotel.hoteles(0).web
        End If

    End Sub

    ''' <summary>
    ''' Resets every popup field. An empty TXTId makes the next save insert a new hotel, and rating
    ''' 0 is what gets stored as estrellas if the user does not pick stars.
    ''' </summary>
    Protected Sub LimpiaCampos()
        Me.TXTCargo.Text = ""
        Me.TXTContacto.Text = ""
        Me.TXTCp.Text = ""
        Me.TXTDireccion.Text = ""
        Me.TXTHotel.Text = ""
        Me.TXTId.Value = ""
        Me.TXTMail.Text = ""
        Me.TXTMovil.Text = ""
        Me.TXTotas.Text = ""
        Me.TXTPoblacion.Text = ""
        Me.TXTProbincia.Text = ""
        Me.TXTTelefono.Text = ""
        Me.TXTWeb.Text = ""

        Me.RCategoria.CurrentRating = 0
    End Sub

    ''' <summary>
    ''' Hotels are fetched only on the first request; on postbacks the grid is rebound only by
    ''' handlers that change the data.
    ''' </summary>
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If IsPostBack = False Then
            Me.llenarGridHoteles()
        End If
    End Sub

    ''' <summary>
    ''' Fills the nested room grid inside each hotel row, running one room query per hotel. Header,
    ''' footer and other non-data rows are skipped.
    ''' </summary>
    Protected Sub GRDHoteles_RowDataBound(ByVal sender As Object, ByVal e As GridViewRowEventArgs) Handles GRDHoteles.RowDataBound
        If e.Row.RowType = DataControlRowType.DataRow Then
            ' An Id that is empty as a string means no room lookup and an unfilled nested grid for
            ' that row.
            If DataBinder.Eval(e.Row.DataItem, "Id").ToString() <> "" Then
                Dim Clave As String = DataBinder.Eval(e.Row.DataItem, "Id")
                If (Clave <> "") Then
                    Dim tablaHabitaciones As New DSHoteles()
                    Dim adaptadorHabitaciones As New DSHotelesTableAdapters.habitacionesTableAdapter()
                    adaptadorHabitaciones.FillByHotel(tablaHabitaciones.habitaciones, Clave)
                    ' The nested grid sits in the row's template, so it is found per row. A
                    ' template without it simply gets no room list.
                    Dim griddetalle As GridView = CType(e.Row.FindControl("GRDHabitaciones"), GridView)
                    If (griddetalle Is Nothing) = False Then
                        griddetalle.DataSource = tablaHabitaciones.habitaciones
                        griddetalle.DataBind()
                    End If
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' Opens the popup in edit mode for the hotel whose button was clicked. The button's
    ''' NamingContainer is its GridViewRow, and that row's index selects the key from DataKeys.
    ''' </summary>
    Protected Sub BTNeditar_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim imgbtn As ImageButton = sender
        Dim fila As GridViewRow = CType(imgbtn.NamingContainer, GridViewRow)
        Dim Clave As String = Me.GRDHoteles.DataKeys(fila.RowIndex).Value
        Dim dshotel As New DSHoteles()
        Dim adhabitaciones As New DSHotelesTableAdapters.habitacionesTableAdapter()
        ' TXTId is set here, and the room handlers depend on it.
        Me.LlenaCampos(Clave)
        adhabitaciones.FillByHotel(dshotel.habitaciones, Clave)
        ' Both branches end with the room grid bound to this hotel's rooms: a non-empty result is
        ' bound directly, otherwise llenarGridHabitaciones runs the same query and binds it.
        If dshotel.habitaciones.Rows.Count > 0 Then
            Me.GRDEHabitaciones.DataSource = dshotel.habitaciones
            Me.GRDEHabitaciones.DataBind()
        Else
            Me.llenarGridHabitaciones(Clave)
        End If

        ' The event dropdown for new rooms lists every event, showing nombre and posting back Id.
        Dim dseventos As New DSEventos()
        Dim adeventos As New DSEventosTableAdapters.eventosTableAdapter()
        adeventos.Fill(dseventos.eventos)
        Me.DRNEvento.DataSource = dseventos.eventos
        Me.DRNEvento.DataTextField = "nombre"
        Me.DRNEvento.DataValueField = "Id"
        Me.DRNEvento.DataBind()
        ' The new-room panel is shown only here. A hotel created with BTNNuevo_hotel has it
        ' hidden, so rooms are added only to a hotel that already has an Id.
        Me.Panel_Nueva_Habitacion.Visible = True



        ' Both update panels are refreshed explicitly so the filled fields and room grid reach the
        ' browser before the popup shows.
        UPHoteles.Update()
        UPHabitaciones.Update()
        Me.Modal_Popup.Show()
    End Sub

    ''' <summary>
    ''' Deletes a hotel and then all of its rooms. Each delete is marked on rows of an in-memory
    ''' table and sent to the database by the adapter's Update.
    ''' </summary>
    Protected Sub GRDHoteles_RowDeleting(ByVal sender As Object, ByVal e As System.Web.UI.WebControls.GridViewDeleteEventArgs) Handles GRDHoteles.RowDeleting
        Dim dshotel As New DSHoteles()
        Dim dshotelescuentas As New DSHoteles()
        Dim adhoteles As New DSHotelesTableAdapters.hotelesTableAdapter()
        Dim adhabitaciones As New DSHotelesTableAdapters.habitacionesTableAdapter()
        Dim fila As GridViewRow = Me.GRDHoteles.Rows(e.RowIndex)
        ' The key comes from DataKeys by row index, not from cell text, so it does not depend on
        ' which columns are visible.
        Dim Clave As String = Me.GRDHoteles.DataKeys(fila.RowIndex).Value
        If (fila Is Nothing) = False Then
            adhoteles.FillById(dshotel.hoteles, Clave)
            dshotel.hoteles(0).Delete()
            adhoteles.Update(dshotel.hoteles)
            adhabitaciones.FillByHotel(dshotelescuentas.habitaciones, Clave)
            If dshotelescuentas.habitaciones.Rows.Count > 0 Then
                ' Delete only marks each row as deleted, so indexes stay valid while looping. The
                ' single Update call then sends every marked deletion.
                For indice As Integer = 0 To dshotelescuentas.habitaciones.Rows.Count - 1
                    dshotelescuentas.habitaciones(indice).Delete()
                Next
                adhabitaciones.Update(dshotelescuentas.habitaciones)
            End If
        End If

        ' Rebinds the hotel grid so the deleted row disappears. Page_Load would not rebind it on
        ' this postback.
        Me.llenarGridHoteles()
    End Sub

    ''' <summary>
    ''' Prepares the popup for a new hotel: cleared fields, hence an empty TXTId and an insert on
    ''' save, and no room panel.
    ''' </summary>
    Protected Sub BTNNuevo_hotel_Click(ByVal sender As Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles BTNNuevo_hotel.Click
        Me.LimpiaCampos()
        Me.Panel_Nueva_Habitacion.Visible = False
        Me.UPHoteles.Update()
        Me.Modal_Popup.Show()
    End Sub

    ''' <summary>
    ''' Clears the fields on close so reopening the popup never shows the previous hotel's values.
    ''' </summary>
    Protected Sub BTNCerrar_Click(ByVal sender As Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles BTNCerrar.Click
        Me.LimpiaCampos()
        Me.UPHoteles.Update()
        Me.Modal_Popup.Hide()
    End Sub

    ''' <summary>
    ''' Saves the popup as either an update or an insert. contador is the index of the row being
    ''' written in dshotel.hoteles, and empty text boxes are stored as database nulls.
    ''' </summary>
    Protected Sub BTNGuardar_Click(ByVal sender As Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles BTNGuardar.Click
        Dim dshotel As New DSHoteles()
        Dim adhoteles As New DSHotelesTableAdapters.hotelesTableAdapter()
        Dim contador As Integer
        ' Edit path: FillById loads only the open hotel, so its row is at index 0.
        If Me.TXTId.Value <> "" Then
            adhoteles.FillById(dshotel.hoteles, Me.TXTId.Value)
            contador = 0
        Else
            ' Insert path: all hotels are loaded, then a blank row is appended, so it sits at the
            ' last index.
            adhoteles.Fill(dshotel.hoteles)
            dshotel.hoteles.Rows.Add()
            ' A count of 1 means the table held no hotels before the blank row was added, so a
            ' provisional Id of 1 is used.
            If dshotel.hoteles.Rows.Count = 1 Then
                contador = 0
                Me.TXTId.Value = 1
            Else
                ' Example: with 5 existing hotels the count becomes 6 and contador is 5, the new
                ' row. hoteles(4) is the last loaded hotel, and its Id plus 1 becomes the
                ' provisional TXTId.
                contador = dshotel.hoteles.Rows.Count - 1
                Me.TXTId.Value = dshotel.hoteles(contador - 1).Id + 1
            End If
        End If

        ' Each text field follows the same rule: non-empty text goes through the typed setter, and
        ' empty text writes DBNull via the column name, because the typed setter cannot take a
        ' null.
        If Me.TXTCargo.Text <> "" Then
            dshotel.hoteles(contador).cargo = Me.TXTCargo.Text
        Else
            dshotel.hoteles(contador)("cargo") = DBNull.Value
        End If
        If Me.TXTContacto.Text <> "" Then
            dshotel.hoteles(contador).contacto = Me.TXTContacto.Text
        Else
            dshotel.hoteles(contador)("contacto") = DBNull.Value
        End If
        If Me.TXTCp.Text <> "" Then
            dshotel.hoteles(contador).cp = Me.TXTCp.Text
        Else
            dshotel.hoteles(contador)("cp") = DBNull.Value
        End If
        If Me.TXTDireccion.Text <> "" Then
            dshotel.hoteles(contador).direccion = Me.TXTDireccion.Text
        Else
            dshotel.hoteles(contador)("direccion") = DBNull.Value
        End If
        If Me.TXTHotel.Text <> "" Then
            dshotel.hoteles(contador).hotel = Me.TXTHotel.Text
        Else
            dshotel.hoteles(contador)("hotel") = DBNull.Value
        End If
        If Me.TXTMail.Text <> "" Then
            dshotel.hoteles(contador).email = Me.TXTMail.Text
        Else
            dshotel.hoteles(contador)("email") = DBNull.Value
        End If
        If Me.TXTMovil.Text <> "" Then
            dshotel.hoteles(contador).telefono2 = Me.TXTMovil.Text
        Else
            dshotel.hoteles(contador)("telefono2") = DBNull.Value
        End If
        If Me.TXTotas.Text <> "" Then
            dshotel.hoteles(contador).notas = Me.TXTotas.Text
        Else
            dshotel.hoteles(contador)("notas") = DBNull.Value
        End If
        If Me.TXTPoblacion.Text <> "" Then
            dshotel.hoteles(contador).poblacion = Me.TXTPoblacion.Text
        Else
            dshotel.hoteles(contador)("poblacion") = DBNull.Value
        End If
        If Me.TXTProbincia.Text <> "" Then
            dshotel.hoteles(contador).provincia = Me.TXTProbincia.Text
        Else
            dshotel.hoteles(contador)("provincia") = DBNull.Value
        End If
        If Me.TXTTelefono.Text <> "" Then
            dshotel.hoteles(contador).telefono = Me.TXTTelefono.Text
        Else
            dshotel.hoteles(contador)("telefono") = DBNull.Value
        End If
        If Me.TXTWeb.Text <> "" Then
            dshotel.hoteles(contador).web = Me.TXTWeb.Text
        Else
            dshotel.hoteles(contador)("web") = DBNull.Value
        End If
        ' The rating is always written, including 0 when no stars were chosen.
        dshotel.hoteles(contador).estrellas = Me.RCategoria.CurrentRating
        ' Un hotel nuevo toma el Id que le ha dado la base de datos.
        Dim nuevo As Boolean = (dshotel.hoteles(contador).RowState = DataRowState.Added)
        ' The connection is opened by hand so Update and the following SELECT run on the same open
        ' connection. @@IDENTITY is per connection, so a separate connection would not see the Id
        ' just generated.
        adhoteles.Connection.Open()
        adhoteles.Update(dshotel.hoteles)
        If nuevo Then Me.TXTId.Value = CStr(New SqlClient.SqlCommand("SELECT @@IDENTITY", adhoteles.Connection).ExecuteScalar())
        adhoteles.Connection.Close()
        Me.UPHoteles.Update()
        ' Reloads hotels and rebinds the grid so an inserted or edited hotel shows at once. The
        ' popup stays open, and TXTId now holds the saved hotel's key.
        adhoteles.Fill(dshotel.hoteles)
        Me.GRDHoteles.DataSource = dshotel.hoteles
        Me.GRDHoteles.DataBind()

    End Sub

    ''' <summary>
    ''' Inserts a room for the hotel in TXTId using the new-room fields. All rooms are loaded and a
    ''' blank row is appended, so contador is the last index; for example, 8 loaded rooms give a
    ''' count of 9 and index 8.
    ''' </summary>
    Protected Sub BTNNuevaHabitacion_Click(ByVal sender As Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles BTNNuevaHabitacion.Click
        Dim dshotel As New DSHoteles()
        Dim adhabitaciones As New DSHotelesTableAdapters.habitacionesTableAdapter()
        adhabitaciones.Fill(dshotel.habitaciones)
        Dim contador As Integer
        dshotel.habitaciones.Rows.Add()
        If dshotel.habitaciones.Rows.Count = 1 Then
            contador = 0
        Else
            contador = dshotel.habitaciones.Rows.Count - 1
        End If

        dshotel.habitaciones(contador).hotel = Me.TXTId.Value
        dshotel.habitaciones(contador).tipo = Me.TXTNTipo.Text
        ' Capacity, price and event are assigned only when given. Otherwise they keep the new
        ' row's default, and the text is converted implicitly to the column's type.
        If Me.TXTNCapacidad.Text<>"" Then
            dshotel.habitaciones(contador).capacidad = Me.TXTNCapacidad.Text
        End If
        If Me.TXTNPrecio.Text<>"" Then
            dshotel.habitaciones(contador).Precio = Me.TXTNPrecio.Text
        End If

        If Me.DRNEvento.SelectedValue<>"" Then
            dshotel.habitaciones(contador).evento = Me.DRNEvento.SelectedValue
        End If

        adhabitaciones.Update(dshotel.habitaciones)

        ' Inputs are cleared and the dropdown is deselected so the next room starts blank. The
        ' grid is then reloaded for this hotel only.
        Me.TXTNCapacidad.Text = ""
        Me.TXTNPrecio.Text = ""
        Me.TXTNTipo.Text = ""
        Me.DRNEvento.SelectedIndex=-1
        adhabitaciones.FillByHotel(dshotel.habitaciones, Me.TXTId.Value)
        Me.GRDEHabitaciones.DataSource = dshotel.habitaciones
        Me.GRDEHabitaciones.DataBind()

        Me.UPHabitaciones.Update()

    End Sub

    ''' <summary>
    ''' For each room with an event, shows its name in the label and, where the row template has
    ''' DRHEvento, fills that dropdown with all events and selects the room's event.
    ''' </summary>
    Protected Sub GRDEHabitaciones_RowDataBound(ByVal sender As Object, ByVal e As System.Web.UI.WebControls.GridViewRowEventArgs) Handles GRDEHabitaciones.RowDataBound
        If e.Row.RowType = DataControlRowType.DataRow Then
            Dim dseventos As New DSEventos()
            Dim adeventos As New DSEventosTableAdapters.eventosTableAdapter()
            ' Rooms with a null event get neither a label text nor a filled dropdown.
            If Not IsDBNull(DataBinder.Eval(e.Row.DataItem, "evento")) Then
                ' FillById expects the room's event to exist, since row 0 is read right after.
                adeventos.FillById(dseventos.eventos, DataBinder.Eval(e.Row.DataItem, "evento"))
                Dim etiqueta As Label = CType(e.Row.FindControl("LBLHEvento"), Label)
                If (etiqueta Is Nothing) = False Then
                    etiqueta.Text = dseventos.eventos(0).nombre
                End If
                Dim combo As DropDownList
                combo = CType(e.Row.FindControl("DRHEvento"), DropDownList)
                If (combo Is Nothing) = False Then
                    ' The full event list is loaded into the same table so the dropdown offers
                    ' every event. The current value is then selected by its Id.
                    adeventos.Fill(dseventos.eventos)
                    combo.DataSource = dseventos.eventos
                    combo.DataTextField = "nombre"
                    combo.DataValueField = "Id"
                    combo.DataBind()
                    combo.SelectedValue = CInt(DataBinder.Eval(e.Row.DataItem, "evento"))
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Deletes one room, found by the key of the clicked grid row, then rebinds the room list of
    ''' the hotel open in the popup.
    ''' </summary>
    Protected Sub GRDEHabitaciones_RowDeleting(ByVal sender As Object, ByVal e As System.Web.UI.WebControls.GridViewDeleteEventArgs) Handles GRDEHabitaciones.RowDeleting
        Dim dshoteles As New DSHoteles()
        Dim adhabitaciones As New DSHotelesTableAdapters.habitacionesTableAdapter()
        Dim Clave As String = Me.GRDEHabitaciones.DataKeys(e.RowIndex).Value
        adhabitaciones.FillById(dshoteles.habitaciones, Clave)
        dshoteles.habitaciones(0).Delete()
        adhabitaciones.Update(dshoteles.habitaciones)
        Me.llenarGridHabitaciones(Me.TXTId.Value)
        Me.UPHabitaciones.Update()
    End Sub

    ''' <summary>
    ''' Setting EditIndex alone does not re-render the row. The rebind makes the grid use the edit
    ''' template for that row.
    ''' </summary>
    Protected Sub GRDEHabitaciones_RowEditing(ByVal sender As Object, ByVal e As System.Web.UI.WebControls.GridViewEditEventArgs) Handles GRDEHabitaciones.RowEditing
        Me.GRDEHabitaciones.EditIndex = e.NewEditIndex
        Me.llenarGridHabitaciones(Me.TXTId.Value)
        Me.UPHabitaciones.Update()
    End Sub

    ''' <summary>
    ''' EditIndex -1 means no row is in edit mode, and the rebind restores the read-only view.
    ''' </summary>
    Protected Sub GRDEHabitaciones_RowCancelingEdit(ByVal sender As Object, ByVal e As System.Web.UI.WebControls.GridViewCancelEditEventArgs) Handles GRDEHabitaciones.RowCancelingEdit
        Me.GRDEHabitaciones.EditIndex = -1
        Me.llenarGridHabitaciones(Me.TXTId.Value)
        Me.UPHabitaciones.Update()
    End Sub

    ''' <summary>
    ''' Saves an edited room from the edit template's controls. Unlike the hotel save, an empty
    ''' field leaves the stored value unchanged instead of nulling it.
    ''' </summary>
    Protected Sub GRDEHabitaciones_RowUpdating(ByVal sender As Object, ByVal e As System.Web.UI.WebControls.GridViewUpdateEventArgs) Handles GRDEHabitaciones.RowUpdating
        Dim dshotel As New DSHoteles()
        Dim adhabitaciones As New DSHotelesTableAdapters.habitacionesTableAdapter()
        Dim Clave As String
        Clave = Me.GRDEHabitaciones.DataKeys(e.RowIndex).Value
        Dim fila As GridViewRow = Me.GRDEHabitaciones.Rows(e.RowIndex)
        If (fila Is Nothing) = False Then
            adhabitaciones.FillById(dshotel.habitaciones, Clave)
            ' FindControl is cast directly, so the edit template must contain TXTHTipo,
            ' TXTHCapacidad, TXTHPrecio and DRHEvento.
            If CType(fila.FindControl("TXTHTipo"), TextBox).Text <> "" Then
                dshotel.habitaciones(0).tipo = CType(fila.FindControl("TXTHTipo"), TextBox).Text
            End If
            If CType(fila.FindControl("TXTHCapacidad"), TextBox).Text <> "" Then
                dshotel.habitaciones(0).capacidad = CType(fila.FindControl("TXTHCapacidad"), TextBox).Text
            End If
            If CType(fila.FindControl("TXTHPrecio"), TextBox).Text <> "" Then
                dshotel.habitaciones(0).Precio = CType(fila.FindControl("TXTHPrecio"), TextBox).Text
            End If

            If CType(fila.FindControl("DRHEvento"), DropDownList).SelectedValue <> "" Then
                dshotel.habitaciones(0).evento = CType(fila.FindControl("DRHEvento"), DropDownList).SelectedValue
            End If

            adhabitaciones.Update(dshotel.habitaciones)
            ' Leaves edit mode after saving, then rebinds so the row shows the updated values.
            Me.GRDEHabitaciones.EditIndex = -1
            Me.llenarGridHabitaciones(Me.TXTId.Value)
            UPHabitaciones.Update()
        End If
    End Sub

End Class
