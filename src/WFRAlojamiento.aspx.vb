''' <summary>
''' Shows a statistics report for one user type over a date range, using the same flow as the
''' population page. On each load, empty date boxes are set to the first and last day of the current
''' year, and the type list is filled from the tipos table only on the first request. Clicking
''' search passes the selected Id and both dates to the Estadisticas_tipo query and refreshes the
''' report.
''' </summary>
Public Class WFRAlojamiento
    Inherits System.Web.UI.Page

    Protected WithEvents DropDownList1 As Global.System.Web.UI.WebControls.DropDownList
    Protected WithEvents TXTFInicio As Global.System.Web.UI.WebControls.TextBox
    Protected WithEvents TXTFInicio_CalendarExtender As Global.AjaxControlToolkit.CalendarExtender
    Protected WithEvents TXTFFin As Global.System.Web.UI.WebControls.TextBox
    Protected WithEvents BTNBuscar As Global.System.Web.UI.WebControls.ImageButton
    Protected WithEvents TXTFFin_CalendarExtender As Global.AjaxControlToolkit.CalendarExtender
    Protected WithEvents RVEstadisticas As Global.Microsoft.Reporting.WebForms.ReportViewer
    Protected WithEvents SQLDSInformes As Global.System.Web.UI.WebControls.SqlDataSource

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim anyo As String = Year(Now)
        ' Filling only empty boxes keeps any dates the user typed across postbacks.
        If TXTFFin.Text = "" Then TXTFFin.Text = "31/12/" & anyo
        If TXTFInicio.Text = "" Then TXTFInicio.Text = "01/01/" & anyo
        ' Binding once keeps the selected Id intact for BTNBuscar_Click.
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
        ' The conversions throw if no type is selected or either box holds an unparseable date,
        ' and CDate reads the text using the current culture.
        ADEstadisticas.Fill(DSEstadisticas.Estadisticas_tipo, CInt(DropDownList1.SelectedValue), CDate(TXTFInicio.Text), CDate(TXTFFin.Text))
        RVEstadisticas.LocalReport.Refresh()
    End Sub
End Class
