' Stand-in for the AJAX Control Toolkit's TextBoxWatermarkExtender, which no registry here serves.
' While its target box is empty and unfocused, the box shows WatermarkText and carries WatermarkCssClass.
<Assembly: WebResource("AjaxControlToolkit.TextBoxWatermarkBehavior.js", "text/javascript")>

<TargetControlType(GetType(System.Web.UI.WebControls.TextBox))>
Public Class TextBoxWatermarkExtender
    Inherits ExtenderControl

    Public Property WatermarkText As String

    Public Property WatermarkCssClass As String

    Protected Overrides Function GetScriptDescriptors(ByVal targetControl As Control) As IEnumerable(Of ScriptDescriptor)
        Dim descriptor As New ScriptBehaviorDescriptor("AjaxControlToolkit.TextBoxWatermarkBehavior", targetControl.ClientID)
        descriptor.AddProperty("watermarkText", WatermarkText)
        descriptor.AddProperty("watermarkCssClass", WatermarkCssClass)
        Return New ScriptDescriptor() {descriptor}
    End Function

    Protected Overrides Function GetScriptReferences() As IEnumerable(Of ScriptReference)
        Return New ScriptReference() {New ScriptReference("AjaxControlToolkit.TextBoxWatermarkBehavior.js", GetType(TextBoxWatermarkExtender).Assembly.FullName)}
    End Function

End Class
