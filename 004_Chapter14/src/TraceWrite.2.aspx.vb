Public Class TraceWrite
	Inherits System.Web.UI.Page
	Protected WithEvents Label1 As System.Web.UI.WebControls.Label

#Region " Web Form Designer Generated Code "

	Private Sub InitializeComponent()

	End Sub
	Private Sub Page_Init(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Init
		'CODEGEN: This method call is required by the Web Form Designer
		'Do not modify it using the code editor.
		InitializeComponent()
	End Sub

#End Region

	Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		' The label is set only when tracing is on, so it shows only when the message really
		' goes to the trace log.
		If Trace.IsEnabled Then
			Label1.Text = "Writing 'Hello from Page!' to Trace Log..."
			Trace.Write("Hello from Page!")
		End If
	End Sub
End Class
