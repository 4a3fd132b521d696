''' <summary>
''' On page load, creates a Cat and a Dog and calls Eat then Sleep on each, so the response shows
''' the cat's eat line, generic sleep, generic eat, then the dog's sleep.
''' </summary>
Public Class UseAnimals : Inherits System.Web.UI.Page

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    End Sub

    Private Sub Page_Init(ByVal sender As System.Object, _
                          ByVal e As System.EventArgs) _
            Handles MyBase.Init
        InitializeComponent()
    End Sub

    Private Sub Page_Load(ByVal sender As System.Object, _
                          ByVal e As System.EventArgs) _
            Handles MyBase.Load

        Dim dave As Cat = New Cat()
        Dim cheyenne As Dog = New Dog()

        dave.Eat()
        dave.Sleep()

        cheyenne.Eat()
        cheyenne.Sleep()

    End Sub

End Class
