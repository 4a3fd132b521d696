<%@ Page Language="C#" AutoEventWireup="false" Inherits="Chapter_14.WebForm1" %>
<html>
<body>
    <asp:Label id="Label1" runat="server" />
</body>
</html>
