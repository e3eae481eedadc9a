' Stand-in for the AjaxControlToolkit extenders whose behaviour is client-side only (CalendarExtender,
' CollapsiblePanelExtender, DropDownExtender, MaskedEditExtender, TextBoxWatermarkExtender, ToggleButtonExtender,
' ValidatorCalloutExtender): they take TargetControlID and the properties the markup sets, and render nothing, so
' their target controls work as plain ASP.NET controls.

Public MustInherit Class ExtenderControlBase
    Inherits Control
    Public Property TargetControlID As String

    Protected Overrides Sub Render(ByVal writer As HtmlTextWriter)
    End Sub
End Class

Public Class CalendarExtender
    Inherits ExtenderControlBase
    Public Property Format As String
    Public Property PopupButtonID As String
End Class

Public Class CollapsiblePanelExtender
    Inherits ExtenderControlBase
    Public Property CollapseControlID As String
    Public Property ExpandControlID As String
    Public Property Collapsed As Boolean
    Public Property SuppressPostBack As Boolean
End Class

Public Class DropDownExtender
    Inherits ExtenderControlBase
    Public Property DropDownControlID As String
End Class

Public Class MaskedEditExtender
    Inherits ExtenderControlBase
    Public Property Mask As String
    Public Property MaskType As String
    Public Property InputDirection As String
    Public Property AcceptNegative As String
    Public Property DisplayMoney As String
End Class

Public Class TextBoxWatermarkExtender
    Inherits ExtenderControlBase
    Public Property WatermarkText As String
    Public Property WatermarkCssClass As String
End Class

Public Class ToggleButtonExtender
    Inherits ExtenderControlBase
    Public Property ImageWidth As Integer
    Public Property ImageHeight As Integer
    Public Property CheckedImageUrl As String
    Public Property UncheckedImageUrl As String
End Class

Public Class ValidatorCalloutExtender
    Inherits ExtenderControlBase
    Public Property HighlightCssClass As String
End Class
