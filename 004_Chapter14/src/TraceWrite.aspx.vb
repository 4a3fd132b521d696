Public Class TraceWrite
    Inherits System.Web.UI.Page

#Region " Web Form Designer Generated Code "

    'This call is required by the Web Form Designer.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

    End Sub

    'NOTE: The following procedure is required by the Web Form Designer
    'Do not modify it using the code editor.
    Private Sub Page_Init(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Init
        'CODEGEN: This method call is required by the Web Form Designer
        'Do not modify it using the code editor.
        InitializeComponent()
    End Sub

#End Region

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Put user code to initialize the page here
        If Trace.IsEnabled Then
            ' The label is set only inside this check, so the page claims to write only while
            ' tracing is on.
            Label1.Text = "Writing 'Hello from Page!' to Trace Log..."
            ' Appears in the page trace output with no category.
            Trace.Write("Hello from Page!")
        End If
    End Sub

End Class
