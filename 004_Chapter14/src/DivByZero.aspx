<%@ Page Language="C#" AutoEventWireup="false" Inherits="Chapter_14.DivByZero" %>
<html>
<body>
    <asp:Label id="Label1" runat="server" />
</body>
</html>
