''' <summary>
''' About window: the program's name, version and authors, as the menu words them; Quit only hides it.
''' </summary>
Public Class FrAbout

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub ButQuit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButQuit.Click
        Hide()
    End Sub
End Class
