' Stand-in for Microsoft.Reporting.WebForms.ReportViewer (a report renderer): it renders as a plain HTML table the
' rows that the data source controls named by LocalReport.DataSources (DataSourceId) select, at render time, so the
' table follows the choices the page's click handlers have just read.

Public Class ReportDataSource
    ''' <summary>
    ''' Name is never read here, while the real ReportDataSource must carry the name of a dataset in
    ''' the report definition.
    ''' </summary>
    Public Property Name As String
    Public Property DataSourceId As String
End Class

Public Class LocalReport
    ''' <summary>
    ''' ReportPath is never read here: the real LocalReport takes its layout from this report file,
    ''' while this stub shows every column of each source.
    ''' </summary>
    Public Property ReportPath As String

    <PersistenceMode(PersistenceMode.InnerProperty)>
    Public ReadOnly Property DataSources As New Collection(Of ReportDataSource)

    ' The rows are selected when the viewer renders, after the event handlers ran.
    Public Sub Refresh()
    End Sub
End Class

<ParseChildren(True), PersistChildren(False)>
Public Class ReportViewer
    Inherits WebControl

    <PersistenceMode(PersistenceMode.InnerProperty), DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
    Public ReadOnly Property LocalReport As New LocalReport

    Public Sub New()
        MyBase.New(HtmlTextWriterTag.Div)
    End Sub

    Protected Overrides Sub RenderContents(ByVal writer As HtmlTextWriter)
        For Each rds As ReportDataSource In LocalReport.DataSources
            Dim fuente As IDataSource = Nothing
            Dim c As Control = NamingContainer
            While fuente Is Nothing AndAlso c IsNot Nothing
                fuente = TryCast(c.FindControl(rds.DataSourceId), IDataSource)
                c = c.NamingContainer
            End While
            If fuente Is Nothing Then Continue For
            fuente.GetView("").Select(DataSourceSelectArguments.Empty, Sub(datos) RenderTable(writer, datos))
        Next
    End Sub

    Private Shared Sub RenderTable(ByVal writer As HtmlTextWriter, ByVal datos As IEnumerable)
        Dim filas As New List(Of Object)
        Dim campos As PropertyDescriptorCollection = Nothing
        If TypeOf datos Is ITypedList Then campos = CType(datos, ITypedList).GetItemProperties(Nothing)
        If datos IsNot Nothing Then
            For Each fila As Object In datos
                If campos Is Nothing Then campos = TypeDescriptor.GetProperties(fila)
                filas.Add(fila)
            Next
        End If
        writer.AddAttribute(HtmlTextWriterAttribute.Border, "1")
        writer.RenderBeginTag(HtmlTextWriterTag.Table)
        If campos IsNot Nothing Then
            writer.RenderBeginTag(HtmlTextWriterTag.Tr)
            For Each campo As PropertyDescriptor In campos
                writer.RenderBeginTag(HtmlTextWriterTag.Th)
                writer.WriteEncodedText(campo.Name)
                writer.RenderEndTag()
            Next
            writer.RenderEndTag()
            For Each fila As Object In filas
                writer.RenderBeginTag(HtmlTextWriterTag.Tr)
                For Each campo As PropertyDescriptor In campos
                    writer.RenderBeginTag(HtmlTextWriterTag.Td)
                    writer.WriteEncodedText(Convert.ToString(campo.GetValue(fila)))
                    writer.RenderEndTag()
                Next
                writer.RenderEndTag()
            Next
        End If
        writer.RenderEndTag()
    End Sub
End Class
