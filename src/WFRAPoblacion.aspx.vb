''' <summary>
''' Shows a statistics report filtered by user type and a date range. Page_Load fills the two date
''' boxes with the current year whenever they are empty and, on the first request only, loads the
''' type list from the tipos table. The search button then converts those inputs, runs the
''' Estadisticas_tipo query with them and refreshes the report viewer.
''' </summary>
Public Class WFRAPoblacion
    Inherits System.Web.UI.Page

    Protected WithEvents DropDownList1 As Global.System.Web.UI.WebControls.DropDownList
    Protected WithEvents TXTFInicio As Global.System.Web.UI.WebControls.TextBox
    Protected WithEvents TXTFInicio_CalendarExtender As Global.AjaxControlToolkit.CalendarExtender
    Protected WithEvents TXTFFin As Global.System.Web.UI.WebControls.TextBox
    Protected WithEvents BTNBuscar As Global.System.Web.UI.WebControls.ImageButton
    Protected WithEvents TXTFFin_CalendarExtender As Global.AjaxControlToolkit.CalendarExtender
    Protected WithEvents RVEstadisticaPoblacion As Global.Microsoft.Reporting.WebForms.ReportViewer
    Protected WithEvents SQLDSInformes As Global.System.Web.UI.WebControls.SqlDataSource

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim anyo As String = Year(Now)
        ' This check runs on every request, postbacks included, so an emptied box falls back to
        ' 01/01 or 31/12 of the current year.
        If TXTFFin.Text = "" Then TXTFFin.Text = "31/12/" & anyo
        If TXTFInicio.Text = "" Then TXTFInicio.Text = "01/01/" & anyo
        ' Rebinding on a postback would rebuild the list and reset the chosen type before the
        ' click handler reads it.
        If Not IsPostBack Then
            Dim DSTiposUsuario As New DSTipos
            Dim ADTiposUsuario As New DSTiposTableAdapters.tiposTableAdapter
            ADTiposUsuario.Fill(DSTiposUsuario.tipos)

            DropDownList1.DataSource = DSTiposUsuario
            DropDownList1.DataTextField = "tipo"
            DropDownList1.DataValueField = "Id"
            DropDownList1.DataBind()
        End If
    End Sub

    Protected Sub BTNBuscar_Click(ByVal sender As Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles BTNBuscar.Click
        Dim DSEstadisticas As New DSInformes
        Dim ADEstadisticas As New DSInformesTableAdapters.Estadisticas_tipoTableAdapter
        ' CInt and CDate throw on an empty list or on text that does not parse as a date in the
        ' current culture, and the day-first defaults parse only where the culture reads day
        ' first.
        ADEstadisticas.Fill(DSEstadisticas.Estadisticas_tipo, CInt(DropDownList1.SelectedValue), CDate(TXTFInicio.Text), CDate(TXTFFin.Text))
        RVEstadisticaPoblacion.LocalReport.Refresh()
    End Sub
End Class
