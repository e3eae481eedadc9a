' Shows a filterable grid of events and sends the user to evento.aspx to edit or create one. Each
' search runs through llenarGrideventos, which picks a table-adapter query by mode and rebinds
' GRDEventos. DRBusqueda sets which search input is shown, and BTNBuscar runs the search with it.
' As each row binds, its client name and registration count are looked up. The chosen event key is
' handed to evento.aspx through Session("evento").
Imports System.Data
Imports System.Web.UI.WebControls
Public Class eventos
    Inherits System.Web.UI.Page
    Dim criterio As String
    Dim parametro As String

    ''' <summary>
    ''' Any mode other than the three named ones, including the empty default, loads every event.
    ''' The grid only ever shows this method's latest result.
    ''' </summary>
    Protected Sub llenarGrideventos(Optional por As String = "", Optional parametro As String = "")
        Dim dseventos As New DSEventos
        Dim Adeventos As New DSEventosTableAdapters.eventosTableAdapter

        Select Case por
            Case "cliente"
                ' The "cliente" mode needs parametro to be a whole number, the client Id from
                ' DRBCliente.
                Adeventos.FillByCliente(dseventos.eventos, CInt(parametro))
            Case "evento"
                ' The text is wrapped in % on both sides, so "feria" is sent as "%feria%".
                Adeventos.FillByEvento(dseventos.eventos, "%" + parametro + "%")
            Case "activos"
                Adeventos.FillByActivos(dseventos.eventos)
            Case Else
                Adeventos.Fill(dseventos.eventos)
        End Select

        GRDEventos.DataSource = dseventos.eventos
        GRDEventos.DataBind()
    End Sub
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Runs only on the first request. On postbacks, the grid and dropdown visibility carry
        ' over from the previous render.
        If Not IsPostBack Then
            Call llenarGrideventos()
            DRBCliente.Visible = False

        End If


    End Sub




    Protected Sub DRBusqueda_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DRBusqueda.SelectedIndexChanged
        Dim dsclientes As DSClientes
        Dim Adclientes As DSClientesTableAdapters.clientesTableAdapter

        ' "cliente" swaps the text box for a dropdown of clients, with Id as the value and nombre
        ' as the text.
        If DRBusqueda.SelectedValue = "cliente" Then
            TXTCriterios.Visible = False


            dsclientes = New DSClientes
            Adclientes = New DSClientesTableAdapters.clientesTableAdapter
            Adclientes.Fill(dsclientes.clientes)
            DRBCliente.DataSource = dsclientes.clientes
            DRBCliente.DataValueField = "Id"
            DRBCliente.DataTextField = "nombre"
            DRBCliente.DataBind()
            DRBCliente.Visible = True

        ElseIf DRBusqueda.SelectedValue = "activos" Then
            TXTCriterios.Visible = True
            TXTCriterios.Text = "Mostrar todos los eventos activos"
            TXTCriterios.Enabled = False

            DRBCliente.Visible = False
            ' "activos" needs no input, so the grid is filled at once instead of waiting for
            ' BTNBuscar.
            Call llenarGrideventos("activos")
            UPGrid.Update()

        Else
            ' Any other mode clears and re-enables the box, which "activos" may have disabled.
            TXTCriterios.Text = ""
            TXTCriterios.Enabled = True
            TXTCriterios.Visible = True

            DRBCliente.Visible = False

        End If


        ' Refreshes the panel holding the search controls. The grid panel is refreshed only in the
        ' "activos" branch.
        UPBTEventos.Update()

    End Sub

    Protected Sub BTNCBusqueda_Click(ByVal sender As Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles BTNCBusqueda.Click
        parametro = ""
        criterio = ""
        Call llenarGrideventos()
        UPGrid.Update()
    End Sub

    Protected Sub GRDEventos_RowDataBound(ByVal sender As Object, ByVal e As System.Web.UI.WebControls.GridViewRowEventArgs) Handles GRDEventos.RowDataBound
        If e.Row.RowType = DataControlRowType.DataRow Then
            ' Rows whose finalizado is True get a red background.
            If System.Web.UI.DataBinder.Eval(e.Row.DataItem, "finalizado") = True Then
                e.Row.BackColor = System.Drawing.Color.FromName("#ff9999")
            End If

            Dim dsclientes As New DSClientes
            Dim adclientes As New DSClientesTableAdapters.clientesTableAdapter
            Dim lblCliente As Label = CType(e.Row.FindControl("LBLCliente"), Label)
            ' Each data row runs its own client query and registration query. Any exception is
            ' swallowed, so a failed client lookup also leaves that row's count label unset.
            Try
                If Not lblCliente Is Nothing Then
                    If Not IsDBNull(System.Web.UI.DataBinder.Eval(e.Row.DataItem, "[cliente]")) Then
                        adclientes.FillById(dsclientes.clientes, CInt(System.Web.UI.DataBinder.Eval(e.Row.DataItem, "cliente")))
                        ' Takes the first row returned for that client Id. If none comes back, the
                        ' resulting error is caught below.
                        lblCliente.Text = dsclientes.clientes(0).nombre
                    End If
                End If

                Dim dsinscritos As New DSInscritos
                Dim adInscritos As New DSInscritosTableAdapters.inscritosTableAdapter
                Dim lblinscritos As Label = CType(e.Row.FindControl("LBLInscritos"), Label)

                If Not lblinscritos Is Nothing Then
                    adInscritos.FillByEvento(dsinscritos.inscritos, System.Web.UI.DataBinder.Eval(e.Row.DataItem, "Id"))
                    ' The label shows how many registration rows FillByEvento returned for this
                    ' event's Id.
                    lblinscritos.Text = dsinscritos.inscritos.Rows.Count
                End If


            Catch ex As Exception

            End Try

        End If

    End Sub

    Protected Sub BTNBuscar_Click(ByVal sender As Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles BTNBuscar.Click
        If DRBusqueda.SelectedValue = "cliente" Then
            Call llenarGrideventos("cliente", DRBCliente.SelectedValue)
            criterio = "cliente"
            parametro = DRBCliente.SelectedValue
        Else
            ' In "activos" mode the text is passed but ignored, because that query takes no
            ' parameter.
            Call llenarGrideventos(DRBusqueda.SelectedValue, TXTCriterios.Text)
            criterio = DRBusqueda.SelectedValue
            parametro = TXTCriterios.Text
        End If

        UPGrid.Update()
    End Sub

    Protected Sub BTNeditar_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim btn As ImageButton = CType(sender, ImageButton)
        ' The button's NamingContainer is the GridViewRow holding it. Its RowIndex selects that
        ' row's DataKeys entry.
        Dim registro As GridViewRow = btn.NamingContainer
        Dim codigoselect As String = GRDEventos.DataKeys(registro.RowIndex).Value
        Session("evento") = codigoselect
        Response.Redirect("evento.aspx")
    End Sub

    Protected Sub BTNNuevo_Evento_Click(ByVal sender As Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles BTNNuevo_Evento.Click
        ' No value, unlike a row key, marks a new event for evento.aspx.
        Session("evento") = Nothing
        Response.Redirect("evento.aspx")
    End Sub
End Class
