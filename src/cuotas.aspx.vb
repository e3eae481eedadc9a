Imports System.Drawing
Imports System.Web.UI
Imports System.Web.UI.WebControls
Partial Public Class cuotas
    Inherits System.Web.UI.Page
    ''' <summary>
    ''' Binds the fee-type list: text from the "tipo" column, value from "Id".
    ''' </summary>
    Protected Sub Cargatipos()
        Dim ds As New beldaria.DSTipos
        Dim adap As New DSTiposTableAdapters.tiposTableAdapter
        adap.Fill(ds.tipos)
        DRNTipo.DataSource = ds.tipos
        DRNTipo.DataTextField = "tipo"
        DRNTipo.DataValueField = "Id"
        DRNTipo.DataBind()
    End Sub
    Protected Sub Limpiacuota()
        TXTNCuota.Text = ""
        TXTNImporte.Text = ""
        ' Resets to the first type, so Cargatipos must already have bound the list.
        DRNTipo.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Lists only the fees of the event held in Session("evento").
    ''' </summary>
    Protected Sub CargaCuotas()
        Dim ds As New DSCuotas
        Dim adap As New DSCuotasTableAdapters.cuotasTableAdapter
        adap.FillByEvento(ds.cuotas, CInt(Session("evento")))
        GRDCuotas.DataSource = ds.cuotas
        GRDCuotas.DataBind()
    End Sub
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Lists are bound on the first request only; postbacks keep them from view state.
        If Not IsPostBack Then
            If Session("evento") Is Nothing Then
                'no se ha seleccionado evento,redirigir a la página default.aspx
                Response.Redirect("default.aspx")
            End If
            ' Reached only with an event selected, because the redirect above ends the request.
            CargaCuotas()
            Call Cargatipos()
        End If
    End Sub

    Protected Sub BTNNuevo_Click(ByVal sender As Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles BTNNuevo.Click
        Dim ds As New beldaria.DSCuotas
        Dim fila As Integer
        Dim adap As New DSCuotasTableAdapters.cuotasTableAdapter
        'rellenar dataset desde la tabla
        adap.Fill(ds.cuotas)
        ' The blank row added here is the last row of the table.
        ds.cuotas.Rows.Add()
        'obtener el ID de la columna a actualizar(la ultima)
        If ds.cuotas.Rows.Count = 1 Then
            fila = 0
        Else
            ' The new row is at index Count - 1: with 5 fees loaded, the count becomes 6 and the
            ' index is 5.
            fila = ds.cuotas.Rows.Count - 1
        End If
        'asignar los datos descritos en el formulario
        'Asignar los datos al dataset
        ds.cuotas(fila).cuota = TXTNCuota.Text
        ' An empty amount leaves importe at the column default.
        If TXTNImporte.Text <> "" Then
            ds.cuotas(fila).importe = CDec(TXTNImporte.Text)
        End If
        ' A selected value of 0 leaves tipo unset.
        If DRNTipo.SelectedValue <> 0 Then
            ds.cuotas(fila).tipo = CInt(DRNTipo.SelectedValue)
        End If
        ds.cuotas(fila).evento = CInt(Session("evento"))
        'Guardar el registro en la tabla
        adap.Update(ds.cuotas)
        'Reset del formulario
        Call Limpiacuota()
        Call CargaCuotas()
        ' The grid sits in the UpdatePanel, so it must be refreshed after rebinding.
        UPCuotas.Update()
    End Sub
    Private Sub GRDCuotas_RowCancelingEdit(ByVal sender As Object, ByVal e As System.Web.UI.WebControls.GridViewCancelEditEventArgs) _
        Handles GRDCuotas.RowCancelingEdit
        ' An EditIndex of -1 leaves edit mode, and the grid must be rebound to show it.
        GRDCuotas.EditIndex = -1
        Cuota_Nueva.Enabled = True
        Call CargaCuotas()
    End Sub
    Protected Sub GRDCuotas_RowDataBound(ByVal sender As Object, ByVal e As System.Web.UI.WebControls.GridViewRowEventArgs) _
        Handles GRDCuotas.RowDataBound
        'cargar inf de otras tablas en el grid
        Dim LbINFTipo As Label
        Dim DRTipo As DropDownList
        ' Only data rows carry a DataItem; header and footer rows are skipped.
        If e.Row.RowType = DataControlRowType.DataRow Then
            LbINFTipo = CType(e.Row.FindControl("LBLTipo"), Label)
            If LbINFTipo IsNot Nothing Then
                Dim ds As New DSTipos
                Dim adap As New DSTiposTableAdapters.tiposTableAdapter
                'Cargar la fila de la BD referida por el producto del row actual
                adap.FillById(ds.tipos, CInt(DataBinder.Eval(e.Row.DataItem, "tipo")))
                'Asignar el valor de la propiedad DESCRIPCIÓN al texto de la etiqueta
                LbINFTipo.Text = ds.tipos(0).tipo
                If ds.tipos(0).color <> "" Then
                    ' The colour is stored without '#', so "FF0000" becomes "#FF0000".
                    e.Row.BackColor = Color.FromName("#" + ds.tipos(0).color)
                End If
            End If
            ' DRTipo exists only in the row being edited.
            DRTipo = CType(e.Row.FindControl("DRTipo"), DropDownList)
            If DRTipo IsNot Nothing Then
                Dim ds As New DSTipos
                Dim adap As New DSTiposTableAdapters.tiposTableAdapter
                adap.Fill(ds.tipos)
                DRTipo.DataSource = ds.tipos
                DRTipo.DataTextField = "tipo"
                DRTipo.DataValueField = "Id"
                DRTipo.DataBind()
                'Establecer el valor del Dropdown
                DRTipo.SelectedValue = DataBinder.Eval(e.Row.DataItem, "tipo").ToString
            End If
        End If
    End Sub

    ''' <summary>
    ''' The grid's DataKey holds the fee Id. Delete marks the loaded row, and Update removes it from
    ''' the database.
    ''' </summary>
    Private Sub GRDCuotas_RowDeleting(ByVal sender As Object, ByVal e As System.Web.UI.WebControls.GridViewDeleteEventArgs) _
        Handles GRDCuotas.RowDeleting
        Dim ds As New DSCuotas
        Dim adap As New DSCuotasTableAdapters.cuotasTableAdapter
        ' Obtener la fila 
        Dim row As GridViewRow = GRDCuotas.Rows(e.RowIndex)
        'obtener el ID de la BD a eliminar
        If Not (row Is Nothing) Then
            'obtener el ID de la BD a eliminar
            Dim dkv As String = GRDCuotas.DataKeys(e.RowIndex).Value
            'cargar dataset con la fila a eliminar
            adap.FillById(ds.cuotas, CInt(dkv))
            'Eliminar del dataset
            ds.cuotas(0).Delete()
            'llamar al método update del adapter para que actualice la BD
            adap.Update(ds.cuotas)
        End If
        Call CargaCuotas()
    End Sub

    Protected Sub GRDCuotas_RowEditing(ByVal sender As Object, ByVal e As System.Web.UI.WebControls.GridViewEditEventArgs) Handles GRDCuotas.RowEditing
        'deshabilitar el panel que contiene los controles de creación de una cuota nueva, para evitar errores de juventud
        Cuota_Nueva.Enabled = False
        GRDCuotas.EditIndex = e.NewEditIndex
        Call CargaCuotas()
    End Sub

    Private Sub GRDCuotas_RowUpdating(ByVal sender As Object, ByVal e As System.Web.UI.WebControls.GridViewUpdateEventArgs) _
        Handles GRDCuotas.RowUpdating
        Dim ds As New DSCuotas
        Dim adap As New DSCuotasTableAdapters.cuotasTableAdapter
        'obtener fila que se esta actualizado
        Dim row As GridViewRow = GRDCuotas.Rows(e.RowIndex)
        If Not (row Is Nothing) Then
            'Carga la fila en el dataset a partir del ID del producto
            'Registro a actualizar
            Dim dkv As String = GRDCuotas.DataKeys(e.RowIndex).Value
            'cargar el dataset con la fila a actualizar en la tabla
            adap.FillById(ds.cuotas, CInt(dkv))
            'Asignar los datos al dataset
            If CType(row.FindControl("TXTCuota"), TextBox).Text <> "" Then
                ds.cuotas(0).cuota = CType(row.FindControl("TXTCuota"), TextBox).Text
            End If
            If CType(row.FindControl("TXTImporte"), TextBox).Text <> "" Then
                ds.cuotas(0).importe = CDec(CType(row.FindControl("TXTImporte"), TextBox).Text)
            End If
            ' For a DropDownList, Text is the selected value, so an empty value keeps the stored
            ' type.
            If CType(row.FindControl("DRTipo"), DropDownList).Text <> "" Then
                ds.cuotas(0).tipo = CInt(CType(row.FindControl("DRTipo"), DropDownList).SelectedValue)
            End If
            ' The fee is kept tied to the current event.
            ds.cuotas(0).evento = CInt(Session("evento"))

            'Guardar el cambio en la BD
            adap.Update(ds.cuotas)
            'Desactivar la edición y recargar el grido
            GRDCuotas.EditIndex = -1
            Cuota_Nueva.Enabled = True
            Call CargaCuotas()
        End If
    End Sub
End Class
