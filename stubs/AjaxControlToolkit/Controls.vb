' Stand-in for the AjaxControlToolkit controls the pages use: ToolkitScriptManager, ComboBox, AsyncFileUpload,
' Rating, ModalPopupExtender and MaskedEditValidator, each written from what the pages' code and markup call.

' A ScriptManager under the toolkit's name.
Public Class ToolkitScriptManager
    Inherits ScriptManager
End Class

' A drop-down list under the toolkit's name.
Public Class ComboBox
    Inherits DropDownList
End Class

Public Class AsyncFileUploadEventArgs
    Inherits EventArgs
    Public ReadOnly Property FileName As String

    Public Sub New(ByVal fileName As String)
        Me.FileName = fileName
    End Sub
End Class

' A file input; choosing a file posts the form, and a postback that carries a file for it raises UploadedComplete.
Public Class AsyncFileUpload
    Inherits WebControl
    Private archivo As HttpPostedFile
    Public Event UploadedComplete As EventHandler(Of AsyncFileUploadEventArgs)

    Public Sub New()
        MyBase.New(HtmlTextWriterTag.Input)
    End Sub

    Public Sub SaveAs(ByVal path As String)
        archivo.SaveAs(path)
    End Sub

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)
        If Page.Form IsNot Nothing Then Page.Form.Enctype = "multipart/form-data"
        If Page.IsPostBack Then
            Dim f As HttpPostedFile = Page.Request.Files(UniqueID)
            If f IsNot Nothing AndAlso f.ContentLength > 0 Then
                archivo = f
                RaiseEvent UploadedComplete(Me, New AsyncFileUploadEventArgs(f.FileName))
            End If
        End If
    End Sub

    Protected Overrides Sub AddAttributesToRender(ByVal writer As HtmlTextWriter)
        writer.AddAttribute(HtmlTextWriterAttribute.Type, "file")
        writer.AddAttribute(HtmlTextWriterAttribute.Name, UniqueID)
        writer.AddAttribute(HtmlTextWriterAttribute.Onchange, "this.form.submit()")
        MyBase.AddAttributesToRender(writer)
    End Sub
End Class

' Stars from 1 to MaxRating as radio inputs; the posted choice becomes CurrentRating, kept in view state.
Public Class Rating
    Inherits WebControl
    Implements IPostBackDataHandler

    Public Property CurrentRating As Integer
        Get
            Return If(ViewState("CurrentRating"), 0)
        End Get
        Set(ByVal value As Integer)
            ViewState("CurrentRating") = value
        End Set
    End Property

    Public Property MaxRating As Integer
        Get
            Return If(ViewState("MaxRating"), 5)
        End Get
        Set(ByVal value As Integer)
            ViewState("MaxRating") = value
        End Set
    End Property

    Public Function LoadPostData(ByVal postDataKey As String, ByVal postCollection As NameValueCollection) As Boolean Implements IPostBackDataHandler.LoadPostData
        Dim n As Integer
        If Integer.TryParse(postCollection(postDataKey), n) AndAlso n >= 0 AndAlso n <= MaxRating Then CurrentRating = n
        Return False
    End Function

    Public Sub RaisePostDataChangedEvent() Implements IPostBackDataHandler.RaisePostDataChangedEvent
    End Sub

    Protected Overrides Sub RenderContents(ByVal writer As HtmlTextWriter)
        For i As Integer = 1 To MaxRating
            writer.RenderBeginTag(HtmlTextWriterTag.Label)
            writer.AddAttribute(HtmlTextWriterAttribute.Type, "radio")
            writer.AddAttribute(HtmlTextWriterAttribute.Name, UniqueID)
            writer.AddAttribute(HtmlTextWriterAttribute.Value, i.ToString())
            If i = CurrentRating Then writer.AddAttribute(HtmlTextWriterAttribute.Checked, "checked")
            writer.RenderBeginTag(HtmlTextWriterTag.Input)
            writer.RenderEndTag()
            writer.Write(New String(ChrW(&H2605), i))
            writer.RenderEndTag()
        Next
    End Sub
End Class

' Shows or hides the control named by PopupControlID from the server: Show() and Hide() set a state kept in view
' state, and PreRender writes it into the popup's style; on a partial postback a startup script also applies it,
' for a popup whose UpdatePanel is not refreshed.
Public Class ModalPopupExtender
    Inherits ExtenderControlBase
    Public Property PopupControlID As String
    Public Property BackgroundCssClass As String
    Public Property CancelControlID As String

    Public Sub Show()
        ViewState("shown") = True
    End Sub

    Public Sub Hide()
        ViewState("shown") = False
    End Sub

    Protected Overrides Sub OnPreRender(ByVal e As EventArgs)
        MyBase.OnPreRender(e)
        Dim popup As Control = Nothing
        Dim c As Control = NamingContainer
        While popup Is Nothing AndAlso c IsNot Nothing
            popup = c.FindControl(PopupControlID)
            c = c.NamingContainer
        End While
        If popup Is Nothing Then Return
        Dim display As String = If(CBool(If(ViewState("shown"), False)), "block", "none")
        If TypeOf popup Is WebControl Then
            CType(popup, WebControl).Style("display") = display
        ElseIf TypeOf popup Is HtmlControl Then
            CType(popup, HtmlControl).Style("display") = display
        End If
        Dim sm As ScriptManager = ScriptManager.GetCurrent(Page)
        If sm IsNot Nothing AndAlso sm.IsInAsyncPostBack Then
            ScriptManager.RegisterStartupScript(Page, GetType(ModalPopupExtender), UniqueID,
                "var p=document.getElementById('" & popup.ClientID & "');if(p)p.style.display='" & display & "';", True)
        End If
    End Sub
End Class

' Valid when the box is empty or its text reads as a time (H:mm or H:mm:ss, 0:00 to 23:59:59). The same rule runs in the
' browser, through ASP.NET's RegularExpressionValidatorEvaluateIsValid, so Page_ClientValidate stops a wrong time.
Public Class MaskedEditValidator
    Inherits BaseValidator
    Const Hora As String = "^\s*([01]?[0-9]|2[0-3]):[0-5][0-9](:[0-5][0-9])?\s*$"
    Public Property ControlExtender As String
    Public Property InvalidValueMessage As String
    Public Property IsValidEmpty As Boolean = True

    Protected Overrides Function EvaluateIsValid() As Boolean
        Dim texto As String = GetControlValidationValue(ControlToValidate).Trim()
        If texto = "" OrElse System.Text.RegularExpressions.Regex.IsMatch(texto, Hora) Then Return True
        If Not String.IsNullOrEmpty(InvalidValueMessage) Then ErrorMessage = InvalidValueMessage
        Return False
    End Function

    Protected Overrides Sub AddAttributesToRender(ByVal writer As HtmlTextWriter)
        MyBase.AddAttributesToRender(writer)
        If RenderUplevel Then
            ScriptManager.RegisterExpandoAttribute(Me, ClientID, "evaluationfunction", "RegularExpressionValidatorEvaluateIsValid", False)
            ScriptManager.RegisterExpandoAttribute(Me, ClientID, "validationexpression", Hora, True)
        End If
    End Sub
End Class
