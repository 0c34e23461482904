<%@ Page Language="C#" AutoEventWireup="false" CodeBehind="easyTheme.aspx.vb" Inherits="FaceliftToForms_TextBox.easyTheme" %>
<!DOCTYPE html>
<html xmlns="http://www.w3.org/1999/xhtml">
<head>
    <title>Facelift to forms: text boxes</title>
</head>
<body>
    <form id="form1" runat="server">
        <asp:ScriptManager ID="sm" runat="server" />
        <p><label for="tbLoginName">Login name</label> <asp:TextBox ID="tbLoginName" runat="server" /></p>
        <p><label for="tbEmail">E-mail address</label> <asp:TextBox ID="tbEmail" runat="server" /></p>
    </form>
</body>
</html>
