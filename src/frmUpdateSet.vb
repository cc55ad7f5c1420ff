Imports System.IO
Imports System.Text

''' <summary>
''' Edits the server, dir, user and pwd settings that frmUpdate reads from Upgrade.ini beside the
''' program.
''' </summary>
Public Class frmUpdateSet

    Private Sub frmUpdateSet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Upgrade.ini is read as frmUpdate reads it.
        Dim strFile As String = Application.StartupPath & "\Upgrade.ini"
        If Not File.Exists(strFile) Then Return
        Dim intP As Integer
        For Each str As String In File.ReadAllLines(strFile, Encoding.Default)
            ' The key is the text before the first "=", matched case-insensitively, and the value
            ' is everything after it, so "User=wang=1" gives "wang=1"; lines with no "=" are
            ' skipped, and a later duplicate key overwrites an earlier one.
            intP = InStr(str, "=")
            If intP > 0 Then
                Select Case LCase(Strings.Left(str, intP - 1))
                    Case "server"
                        txtServer.Text = Mid(str, intP + 1)
                    Case "dir"
                        txtDir.Text = Mid(str, intP + 1)
                    Case "user"
                        txtUser.Text = Mid(str, intP + 1)
                    Case "pwd"
                        Try
                            ' A pwd value that does not decrypt leaves the password box as it was.
                            txtPwd.Text = ModUpdate.Decrypt(Mid(str, intP + 1), "sdfxcvdg", "9tgcv8wf")
                        Catch ex As Exception

                        End Try
                End Select
            End If
        Next
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Rewrites the whole file with lowercase keys, so any other lines are dropped; the
        ' password is stored only as cipher, under the same key and IV that Load decrypts with.
        File.WriteAllText(Application.StartupPath & "\Upgrade.ini", "server=" & txtServer.Text & vbCrLf & "dir=" & txtDir.Text & vbCrLf & "user=" & txtUser.Text & vbCrLf & "pwd=" & ModUpdate.Encrypt(txtPwd.Text, "sdfxcvdg", "9tgcv8wf") & vbCrLf, Encoding.Default)
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
