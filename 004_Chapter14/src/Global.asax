<%@ Application Language="C#" Inherits="Chapter_14.Global" %>
