' Reads the online-upgrade settings from Upgrade.ini in the startup folder and passes them to
' Start.exe as quoted command-line arguments. The form's other buttons open the server-settings
' dialog, run the update-mode setting, or close the form. Missing Upgrade.ini or Start.exe only
' produces a message box.
Imports System.IO
Imports System.Text

Public Class frmUpdate

    Private Sub btnUpdateOnline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdateOnline.Click
        Dim fInfo As IO.FileInfo = New IO.FileInfo(Application.StartupPath & "\Upgrade.ini")
        Dim strSavePath, strPwd, strServer, strName As String
        If fInfo.Exists Then
            ' Sets the file's attributes to Normal before it is read.
            fInfo.Attributes = FileAttributes.Normal
            Dim objReader As New StreamReader(Application.StartupPath & "\Upgrade.ini", System.Text.Encoding.Default)
            Dim str As String
            str = objReader.ReadLine
            Dim intP As Integer
            Dim strKey As String
            While Not (str Is Nothing)
                ' Each key is the lowercased text before the first "=", and its value is
                ' everything after it, so values may contain "=". Lines without "=" and unknown
                ' keys are skipped, and a repeated key keeps its last value.
                intP = InStr(str, "=")
                If intP > 0 Then
                    strKey = LCase(Strings.Left(str, intP - 1))
                    Select Case strKey
                        Case "server"
                            strServer = Mid(str, intP + 1)
                        Case "dir"
                            strSavePath = Mid(str, intP + 1)
                        Case "user"
                            strName = Mid(str, intP + 1)
                        Case "pwd"
                            ' A failed decryption is swallowed and leaves strPwd as Nothing, which
                            ' QuoteArgument sends as "".
                            Try
                                strPwd = ModUpdate.Decrypt(Mid(str, intP + 1), "sdfxcvdg", "9tgcv8wf")
                            Catch ex As Exception

                            End Try
                    End Select
                End If
                str = objReader.ReadLine
            End While
            objReader.Close()
            objReader = Nothing
            If File.Exists(Application.StartupPath & "\Start.exe") Then
                ' Arguments are the word Server followed by server, user, password and directory,
                ' in that order.
                Process.Start(Application.StartupPath & "\Start.exe", "Server " & QuoteArgument(strServer) & " " & QuoteArgument(strName) & " " & QuoteArgument(strPwd) & " " & QuoteArgument(strSavePath))
            Else
                MsgBox("缺少应用程序升级组件！", MsgBoxStyle.Exclamation, "提示")
            End If
        Else
            MsgBox("请先点击【服务器配置】进行在线升级服务器的设置！", MsgBoxStyle.Information, "提示")
        End If
        fInfo = Nothing
    End Sub

    Private Shared Function QuoteArgument(ByVal value As String) As String
        If value Is Nothing Then value = ""
        ' Non-empty values with no whitespace or quote pass through unchanged.
        If value.Length > 0 AndAlso value.IndexOfAny(New Char() {" "c, ControlChars.Tab, ControlChars.Cr, ControlChars.Lf, ControlChars.VerticalTab, ControlChars.Quote}) < 0 Then
            Return value
        End If
        Dim sb As New StringBuilder()
        sb.Append(ControlChars.Quote)
        ' Backslashes are held back until the next character is known. Before a quote they are
        ' doubled plus one, so a\"b becomes "a\\\"b". Otherwise they are emitted as they are.
        Dim backslashes As Integer = 0
        For Each c As Char In value
            If c = "\"c Then
                backslashes += 1
            ElseIf c = ControlChars.Quote Then
                sb.Append("\"c, backslashes * 2 + 1)
                sb.Append(c)
                backslashes = 0
            Else
                sb.Append("\"c, backslashes)
                sb.Append(c)
                backslashes = 0
            End If
        Next
        ' Trailing backslashes are doubled so the closing quote is not escaped. For example,
        ' C:\dir\ becomes "C:\dir\\".
        sb.Append("\"c, backslashes * 2)
        sb.Append(ControlChars.Quote)
        Return sb.ToString()
    End Function

    Private Sub btnUpdateSvrSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdateSvrSet.Click
        Dim frmNew As New frmUpdateSet()
        frmNew.ShowDialog()
        ' ShowDialog returns only when the dialog closes, so it is safe to dispose it here.
        frmNew.Dispose()
        frmNew = Nothing
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnUpdateModeSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdateModeSet.Click
        Dim myEasyUser As New Easy.Win.EasyUser.EasyUser
        myEasyUser.UpdateModeSet()
        myEasyUser = Nothing
    End Sub
End Class
