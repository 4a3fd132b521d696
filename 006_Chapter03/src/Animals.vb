' Writes animal behaviour text to the current HTTP response; Cat overrides only Eat and Dog only
' Sleep, so each inherits Animal's output for the other method.
Imports System.Web

Public Class Animal

  ''' <summary>
  ''' Captured at construction, so instances must be created while a request is being handled.
  ''' </summary>
  Dim Context As HttpContext = HttpContext.Current

  Overridable Sub Eat()
    Context.Response.Write("Yum!<br/>")
  End Sub

  Overridable Sub Sleep()
    Context.Response.Write("Zzzzz…<br/>")
  End Sub

End Class

Public Class Cat : Inherits Animal

  Dim Context As HttpContext = HttpContext.Current

  Overrides Sub Eat()
    Context.Response.Write("Yum, Yum…Meow, Meow!<br/>")
  End Sub

End Class

Public Class Dog : Inherits Animal

  Dim Context As HttpContext = HttpContext.Current

  Overrides Sub Sleep()
    Context.Response.Write("Zzzzzz…woofwoofwoofwoof…zzzzzz!<br/>")
  End Sub

End Class
