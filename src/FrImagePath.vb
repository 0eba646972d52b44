' Builds the form and its designer components; the Load handler and the file dialog's FileOk
' handler take no action.
Option Explicit On 
Option Strict On

Public Class FrImagePath

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub FrImagePath_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub OpenFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk

    End Sub
End Class
