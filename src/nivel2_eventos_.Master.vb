' Master page for the event pages. Its buttons and list redirect to pages at the application root
' through ~ paths. Only the home button changes state, emptying Session("evento") before it
' leaves. Page_Load does nothing.
Imports System.Web.UI.WebControls
Partial Public Class nivel2_eventos_
    Inherits System.Web.UI.MasterPage

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub


    Protected Sub BTNMHome_Click(sender As Object, e As System.Web.UI.ImageClickEventArgs) Handles BTNMHome.Click
        Session("evento") = ""
        Response.Redirect("~/default.aspx")
    End Sub

    ''' <summary>
    ''' Has no Handles clause, so it runs only when a control's event is attached to it elsewhere.
    ''' </summary>
    Protected Sub BTNSMInformes_Click(sender As Object, e As System.EventArgs)
        Response.Redirect("~/informes.aspx")
    End Sub

    Protected Sub Cuotas_Click(sender As Object, e As System.Web.UI.ImageClickEventArgs) Handles Cuotas.Click
        Response.Redirect("~/cuotas.aspx")
    End Sub

    Protected Sub BTNMInscritos_Click(sender As Object, e As System.Web.UI.ImageClickEventArgs) Handles BTNMInscritos.Click
        Response.Redirect("~/inscritos.aspx")
    End Sub

    Protected Sub LBInformes_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles LBInformes.SelectedIndexChanged
        ' The selected item's value is used as the redirect target, so every list value must be a
        ' valid URL or application path.
        Response.Redirect(LBInformes.SelectedValue)
    End Sub
End Class
