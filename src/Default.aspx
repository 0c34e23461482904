<%@ Page Language="C#" AutoEventWireup="false" CodeBehind="Default.aspx.vb" Inherits="FaceliftToForms_TextBox._Default" %>
<%@ Register Assembly="AjaxControlToolkit" Namespace="AjaxControlToolkit" TagPrefix="ajaxToolkit" %>
<!DOCTYPE html>
<html xmlns="http://www.w3.org/1999/xhtml">
<head id="Head1" runat="server">
    <title>Facelift to forms: text boxes</title>
    <style type="text/css">
        .watermarked { color: #999; font-style: italic; }
    </style>
</head>
<body>
    <form id="form1" runat="server">
        <asp:ScriptManager ID="sm" runat="server" />
        <ajaxToolkit:TextBoxWatermarkExtender ID="tbWMEX_LoginName" runat="server" TargetControlID="tbLoginName"
            WatermarkText="Your login name" WatermarkCssClass="watermarked" />
        <p><asp:TextBox ID="tbLoginName" runat="server" /></p>
        <ajaxToolkit:TextBoxWatermarkExtender ID="TextBoxWatermarkExtender1" runat="server" TargetControlID="tbEmail"
            WatermarkText="Your e-mail address" WatermarkCssClass="watermarked" />
        <p><asp:TextBox ID="tbEmail" runat="server" /></p>
    </form>
</body>
</html>
