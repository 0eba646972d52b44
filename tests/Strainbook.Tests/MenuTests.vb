''' <summary>
''' Checks the log-on window against the User table, and checks the help menu's two windows. A
''' matching user and password hide the log-on window and show one menu. A wrong pair shows a single
''' warning, keeps the log-on window visible, and opens no menu.
''' </summary>
Public Class MenuTests
    Inherits FormTest

    <Fact>
    Sub RightPairOpensMenuAndHidesLogOn()
        Dim login = Open(Of FrLogin)()
        ' The user name is padded with spaces yet still accepted.
        login.TxUser.Text = " Petra "
        login.TxPass.Text = "Petra"
        login.ButLogin.PerformClick()
        Assert.False(login.Visible)
        Assert.True(Application.OpenForms.OfType(Of FrMenu).Single().Visible)
    End Sub

    <Fact>
    Sub WrongPasswordSaysSoAndStays()
        Dim login = Open(Of FrLogin)()
        ' This password differs from the stored one only in letter case, and it is refused.
        login.TxPass.Text = "petra"
        Answer("OK")
        login.ButLogin.PerformClick()
        Assert.Equal({"You entered incorrect username or password, Please enter again"}, Messages)
        Assert.True(login.Visible)
        Assert.Empty(Application.OpenForms.OfType(Of FrMenu))
    End Sub

    <Fact>
    Sub LogOnChecksTheUserTable()
        ' Once the stored password changes, the old one fails and the new one passes, so the check
        ' reads the table.
        Exec("UPDATE User SET password = 'secret' WHERE username = 'Petra'")
        Dim login = Open(Of FrLogin)()
        login.TxPass.Text = "Petra"
        Answer("OK")
        login.ButLogin.PerformClick()
        Assert.Equal({"You entered incorrect username or password, Please enter again"}, Messages)
        login.TxPass.Text = "secret"
        login.ButLogin.PerformClick()
        Assert.False(login.Visible)
    End Sub

    <Fact>
    Sub HelpMenuOpensAboutAndHowToUse()
        Dim menu = Open(Of FrMenu)()
        ' MenuItem18 opens About and MenuItem19 opens the help window, whose list must hold at
        ' least one line.
        menu.MenuItem18.PerformClick()
        Dim about = Application.OpenForms.OfType(Of FrAbout).Single()
        Assert.Contains("version 1.0", about.Label1.Text)
        menu.MenuItem19.PerformClick()
        Assert.True(Application.OpenForms.OfType(Of FrHelp).Single().ListBox1.Items.Count > 0)
    End Sub
End Class
