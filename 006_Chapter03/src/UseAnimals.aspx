<%@ Page Language="C#" AutoEventWireup="false" Inherits="Chapter_03.UseAnimals" %>
<html>
<body>
</body>
</html>
