' Web Forms page code-behind; its Load handler is empty, so loading runs nothing.
Partial Public Class easyTheme
    Inherits System.Web.UI.Page

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub

End Class
