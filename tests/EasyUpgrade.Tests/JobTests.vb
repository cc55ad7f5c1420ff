Imports System.IO
Imports System.Threading
Imports System.Windows.Forms
Imports EasyUpgrade
Imports Xunit

' Under dotnet test, Application.StartupPath is the test host's folder: each test puts Upgrade.ini
' and the built Start.exe there and removes them again.
Public Class JobTests

    ''' <summary>
    ''' Both forms look for Upgrade.ini in the program's startup folder.
    ''' </summary>
    Private ReadOnly ini As String = Path.Combine(Application.StartupPath, "Upgrade.ini")
    ''' <summary>
    ''' Start.exe writes Start.log to its working folder, which is taken to be this process's
    ''' current directory.
    ''' </summary>
    Private ReadOnly startLog As String = Path.Combine(Environment.CurrentDirectory, "Start.log")

    ' Clicks 在线升级 with Start.exe beside the program and returns the arguments Start.exe wrote.
    Private Function ClickUpdateOnline() As String()
        Dim startExe As String = Path.Combine(Application.StartupPath, "Start.exe")
        ' Overwrites any Start.exe left behind by an earlier run.
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Start.exe"), startExe, True)
        ' Removes an old log so that it cannot end the wait below early.
        File.Delete(startLog)
        Try
            Using form As New frmUpdate()
                form.Show()
                form.btnUpdateOnline.PerformClick()
            End Using
            ' Start.exe runs in its own process, so this polls up to 101 times, 200 ms apart
            ' (about 20 s), until the log holds its five arguments.
            For waited As Integer = 0 To 100
                If File.Exists(startLog) AndAlso File.ReadAllLines(startLog).Length = 5 Then Exit For
                Thread.Sleep(200)
            Next
            Return File.ReadAllLines(startLog)
        Finally
            File.Delete(startExe)
            File.Delete(startLog)
        End Try
    End Function

    <Fact>
    Public Sub CloseClosesTheWindow()
        Dim form As New frmUpdate()
        form.Show()
        ' The assert holds because closing a shown modeless form disposes it.
        form.btnClose.PerformClick()
        Assert.True(form.IsDisposed)
    End Sub

    <Fact>
    Public Sub UpdateOnlineHandsTheIniValuesToStart()
        ' Covers keys in any case with the last duplicate winning, a line with no "=", a value
        ' that contains "=", and a password and dir with a quote, spaces and a trailing backslash.
        File.WriteAllLines(ini, {"SERVER=old.example.org", "Server=upd.example.org", "no equals sign here",
            "User=wang=1", "PWD=" & ModUpdate.Encrypt("p ""w d", "sdfxcvdg", "9tgcv8wf"), "Dir=D:\my app\"})
        Try
            ' Start.exe gets the word Server, then the server, user, decrypted password and dir.
            Assert.Equal({"Server", "upd.example.org", "wang=1", "p ""w d", "D:\my app\"}, ClickUpdateOnline())
        Finally
            File.Delete(ini)
        End Try
    End Sub

    <Fact>
    Public Sub UpdateOnlinePassesAPasswordThatIsNoCipherAsEmpty()
        File.WriteAllLines(ini, {"server=s", "user=u", "pwd=not a cipher", "dir=d"})
        Try
            ' The pwd that cannot be decrypted arrives as an empty fourth argument.
            Assert.Equal({"Server", "s", "u", "", "d"}, ClickUpdateOnline())
        Finally
            File.Delete(ini)
        End Try
    End Sub

    <Fact>
    Public Sub ServerSettingsAreSavedShownAgainAndUsedByUpdateOnline()
        Try
            Using dialog As New frmUpdateSet()
                dialog.Show()
                dialog.txtServer.Text = "upd.example.org"
                dialog.txtUser.Text = "li si"
                dialog.txtPwd.Text = "secret"
                dialog.txtDir.Text = "E:\new dir"
                dialog.btnOK.PerformClick()
            End Using
            ' Upgrade.ini holds the password only as cipher.
            Assert.DoesNotContain("secret", File.ReadAllText(ini))
            Assert.Equal({"Server", "upd.example.org", "li si", "secret", "E:\new dir"}, ClickUpdateOnline())
            Using dialog As New frmUpdateSet()
                dialog.Show()
                Assert.Equal({"upd.example.org", "li si", "secret", "E:\new dir"}, {dialog.txtServer.Text, dialog.txtUser.Text, dialog.txtPwd.Text, dialog.txtDir.Text})
                dialog.txtServer.Text = "changed"
                ' Cancel after an edit must leave the saved file unchanged.
                dialog.btnCancel.PerformClick()
            End Using
            Assert.Contains("server=upd.example.org", File.ReadAllText(ini))
        Finally
            File.Delete(ini)
        End Try
    End Sub
End Class
