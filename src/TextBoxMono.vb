''' <summary>
''' The site's TextBox under Mono, mapped over System.Web.UI.WebControls.TextBox in web.config. Mono writes a multi-line
''' box as &lt;textarea&gt;, a line break, the writer's indentation and the text; browsers post that indentation back as
''' part of the value. This renders the box through a writer that starts at indentation 0.
''' </summary>
Public Class TextBoxMono
    Inherits TextBox

    Protected Overrides Sub Render(ByVal writer As HtmlTextWriter)
        MyBase.Render(New HtmlTextWriter(writer.InnerWriter))
    End Sub
End Class
