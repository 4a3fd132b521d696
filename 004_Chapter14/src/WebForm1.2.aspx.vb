Public Class WebForm1
	Inherits System.Web.UI.Page
	''' <summary>
	''' The field name must match the control's ID in the markup for ASP.NET to bind it.
	''' </summary>
	Protected WithEvents Label1 As System.Web.UI.WebControls.Label

#Region " Web Form Designer Generated Code "

	'This call is required by the Web Form Designer.
	Private Sub InitializeComponent()

	End Sub
	Private Sub Page_Init(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Init
		'CODEGEN: This method call is required by the Web Form Designer
		'Do not modify it using the code editor.
		InitializeComponent()
	End Sub

#End Region

	Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


	End Sub

End Class
