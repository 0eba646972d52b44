''' <summary>
''' Shows a login screen that sends the trimmed username and password to verifyPass, then on success
''' opens a new FrMenu and hides itself, or on failure shows a message and puts the cursor back in
''' the username box.
''' </summary>
Public Class FrLogin

    Private Sub ButHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButHelp.Click
        MsgBox("This is the Strainbook system version 1.0, by Petra, Tomas, Greta")
    End Sub

    Private Sub FrLogin_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TxPass.Focus()
        ' Each load puts a fixed name in the username box and empties the password box.
        Me.TxUser.Text = "Petra"
        Me.TxPass.Text = ""
    End Sub

    Private Sub ButLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButLogin.Click

        ' Both fields are trimmed, so surrounding spaces are ignored; the pair must be a row of the
        ' database's User table.
        If verifyPass(Trim(TxUser.Text), Trim(TxPass.Text)) Then
            Dim mainform As New FrMenu
            mainform.Show()
            ' Hide keeps this form instance loaded rather than disposing it.
            Me.Hide()
        Else
            MsgBox("You entered incorrect username or password, Please enter again")
            TxUser.Focus()
        End If

    End Sub

    Private Sub TxUser_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxUser.TextChanged

    End Sub

    Private Sub TxUser_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxUser.KeyPress

    End Sub

    ''' <summary>
    ''' The VB End statement stops the whole process at once, without raising any form-closing
    ''' events.
    ''' </summary>
    Private Sub ButExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButExit.Click
        End
    End Sub
End Class
