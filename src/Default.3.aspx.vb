' Admin start page that only users whose session role is 1 can use. On first load it fills one
' dropdown with clients and another with events from the eventos table adapter's FillByActivos
' query, each headed by a prompt item. Each button or dropdown selection writes the session key
' "cliente" or "evento" and then redirects to the matching page.
Public Partial Class _Default
    Inherits System.Web.UI.Page

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Under late binding a missing role compares as not equal to 1, so it also redirects
        ' to the login page, on the first load and on every postback, and nothing else runs.
        If Session("Rol") <> 1 Then
            System.Web.Security.FormsAuthentication.RedirectToLoginPage()
            Response.End()
        End If
        ' Binding only on the first load keeps the user's selection across postbacks, since
        ' rebinding would reset it before SelectedIndexChanged reads it.
        If Not IsPostBack Then
            Dim dscl As New DSClientes
            Dim clta As New DSClientesTableAdapters.clientesTableAdapter
            Dim dsev As New DSEventos
            Dim evta As New DSEventosTableAdapters.eventosTableAdapter
            clta.Fill(dscl.clientes)

            CMBClientes.DataSource = dscl.clientes
            CMBClientes.DataTextField = "nombre"
            CMBClientes.DataValueField = "Id"
            CMBClientes.DataBind()
            ' The prompt is inserted after DataBind so the bind does not wipe it out. It sits at
            ' index 0, so it is what is selected at first.
            CMBClientes.Items.Insert(0, "seleccione un cliente para editar")

            evta.FillByActivos(dsev.eventos)
            CMBEventos.DataSource = dsev.eventos
            CMBEventos.DataTextField = "nombre"
            CMBEventos.DataValueField = "Id"
            CMBEventos.DataBind()
            CMBEventos.Items.Insert(0, "Seleccione un Evento para acceder")
        End If

    End Sub

    Protected Sub BTNHoteles_Click(ByVal sender As Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles BTNHoteles.Click
        Response.Redirect("hoteles.aspx")
    End Sub

    Protected Sub BTNUsuarios_Click(ByVal sender As Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles BTNUsuarios.Click
        Response.Redirect("usuarios.aspx")
    End Sub

    Protected Sub BTNTipos_Click(ByVal sender As Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles BTNTipos.Click
        Response.Redirect("tipos_usu.aspx")
    End Sub

    Protected Sub BTNClientes_Click(ByVal sender As Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles BTNClientes.Click
        ' Clears the client key to an empty string, whereas the dropdown path stores a client Id,
        ' so the clients page is reached with no client chosen.
        Session("cliente") = ""
        Response.Redirect("clientes.aspx")
    End Sub

    Protected Sub CMBClientes_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CMBClientes.SelectedIndexChanged
        ' SelectedValue is the row's Id, as set by DataValueField.
        Session("cliente") = CMBClientes.SelectedValue
        Response.Redirect("clientes.aspx")
    End Sub

    Protected Sub CMBEventos_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CMBEventos.SelectedIndexChanged
        Session("evento") = CMBEventos.SelectedValue
        Response.Redirect("evento.aspx")
    End Sub

    Protected Sub BTNEventos_Click(ByVal sender As Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles BTNEventos.Click
        ' The event key is cleared to Nothing, not to an empty string as with "cliente".
        Session("evento") = Nothing
        Response.Redirect("evento.aspx")
    End Sub

    Protected Sub BTNTEventos_Click(ByVal sender As Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles BTNTEventos.Click
        Session("evento") = Nothing
        Response.Redirect("eventos.aspx")
    End Sub
End Class
