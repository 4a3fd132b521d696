Public Class DivByZero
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
        Dim intA As Integer = 1
        Dim intB As Integer
        Dim intC As Integer = 0

        ' Debug.Assert is compiled only when DEBUG is defined, so release builds go straight to
        ' the division.
        System.Diagnostics.Debug.Assert(intC <> 0, "Value of Zero will result in exception.")

        ' The / operator divides as Double, so 1 / 0 gives Infinity, not DivideByZeroException;
        ' CInt then throws OverflowException.
        intB = CInt(intA / intC)
        ' Reached only if the conversion above does not throw.
        Label1.Text = "Got past the error."
    End Sub

End Class
