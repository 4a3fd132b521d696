<%@ Page Language="C#" AutoEventWireup="false" Inherits="Chapter_04.TtestPage" %>
<html>
<body>
	<asp:Label id="Message" runat="server" />
</body>
</html>
