' Master page whose image buttons redirect to the event, registrants and home pages; the home
' button first clears the selected event held in session.
Partial Public Class nivel2
    Inherits System.Web.UI.MasterPage

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub

    Protected Sub BTNEvento_Click(ByVal sender As Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles BTNEvento.Click
        Response.Redirect("evento.aspx")
    End Sub

    Protected Sub BTNMInscritos_Click(ByVal sender As Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles BTNMInscritos.Click
        Response.Redirect("inscritos.aspx")
    End Sub

    Protected Sub BTNMHome_Click(ByVal sender As Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles BTNMHome.Click
        ' Clearing the event means pages that require it, such as the fees page, send the user
        ' back to default.aspx.
        Session("evento") = Nothing
        Response.Redirect("default.aspx")
    End Sub
End Class
