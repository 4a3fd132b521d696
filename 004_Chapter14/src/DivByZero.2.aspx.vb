Imports System.Diagnostics

Public Class DivByZero
	Inherits System.Web.UI.Page
	Protected WithEvents Label1 As System.Web.UI.WebControls.Label

#Region " Web Form Designer Generated Code "

	'This method call is required by the Web Form Designer
	'Do not modify it using the code editor.
	Private Sub InitializeComponent()

	End Sub
	Private Sub Page_Init(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Init
		'CODEGEN: This method call is required by the Web Form Designer
		'Do not modify it using the code editor.
		InitializeComponent()
	End Sub

#End Region

	Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		Dim x As Integer = 1
		Dim z As Integer = 0
		Dim y As Integer

		' This call exists only in builds with DEBUG defined.
		Debug.Assert(z <> 0, "Value of Zero will result in exception.")
		' In VB, / is floating-point division, so 1 / 0 gives Infinity, and storing that in
		' Integer y throws OverflowException; the label is never set.
		y = x / z

		Label1.Text = "Got past the error."
	End Sub

End Class
