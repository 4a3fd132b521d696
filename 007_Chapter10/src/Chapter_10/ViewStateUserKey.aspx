<%@ Page Language="C#" AutoEventWireup="false" Inherits="Chapter_10.ViewStateUserKey" %>
<html>
<body>
    <form runat="server">
        <asp:Label id="Label1" runat="server" />
        <asp:Button id="Button1" runat="server" Text="Post back" />
    </form>
</body>
</html>
