' Master page that loads every client row into a grid on each load and routes its image buttons to
' other pages. Page_Load builds a new DSClientes dataset and table adapter each time, postbacks
' included, before binding. Navigation to clientes.aspx passes the chosen client through
' Session("cliente"). The clients button empties that value, while a LinkButton wired to
' BTNSMClientes_Click stores its CommandArgument.
Imports System.Web.UI.WebControls
Partial Public Class nivel1
    Inherits System.Web.UI.MasterPage

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim dtsMClientes As DSClientes
        Dim objMClientes As DSClientesTableAdapters.clientesTableAdapter
        dtsMClientes = New DSClientes
        objMClientes = New DSClientesTableAdapters.clientesTableAdapter
        ' Fill runs with no filter, so the grid is rebound to the full clientes table on every
        ' request.
        objMClientes.Fill(dtsMClientes.clientes)
        GRDMClientes.DataSource = dtsMClientes.clientes
        GRDMClientes.DataBind()
    End Sub

    Protected Sub BTNMHoteles_Click(ByVal sender As System.Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles BTNMHoteles.Click
        Response.Redirect("hoteles.aspx")
    End Sub

    Protected Sub BTNMTipos_Click(ByVal sender As Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles BTNMTipos.Click
        Response.Redirect("tipos_usu.aspx")
    End Sub

    Protected Sub BTNMUsuarios_Click(ByVal sender As Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles BTNMUsuarios.Click
        Response.Redirect("usuarios.aspx")
    End Sub

    Protected Sub BTNMClientes_Click(ByVal sender As System.Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles BTNMClientes.Click
        ' Empties any client stored earlier, so a value set by a LinkButton does not carry over to
        ' clientes.aspx.
        Session("cliente") = ""
        Response.Redirect("clientes.aspx")
    End Sub

    Protected Sub BTNMHome_Click(ByVal sender As System.Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles BTNMHome.Click
        Response.Redirect("Default.3.aspx")
    End Sub

    ''' <summary>
    ''' Has no Handles clause, so it runs only when a control's event is attached to it elsewhere.
    ''' </summary>
    Protected Sub BTNSMClientes_Click(sender As Object, e As System.EventArgs)
        Dim cliente As LinkButton
        ' CType throws InvalidCastException if this handler is attached to a control that is not a
        ' LinkButton.
        cliente = CType(sender, LinkButton)
        ' Session is written before Redirect because Redirect(url) ends the current response, and
        ' code after it would not run.
        Session("cliente") = cliente.CommandArgument
        Response.Redirect("clientes.aspx")
    End Sub

    Protected Sub BTNEventos_Click(sender As Object, e As System.Web.UI.ImageClickEventArgs) Handles BTNEventos.Click
        Response.Redirect("eventos.aspx")
    End Sub
End Class
