' Stand-in for the maker's user library Easy.Win.EasyUser, which can't be had. It holds only
' what EasyUpgrade calls: UpdateModeSet asks whether the program should upgrade automatically
' and writes the answer, mode=auto or mode=manual, to UpdateMode.ini beside the program.
Imports System.IO
Imports System.Windows.Forms

Namespace Easy.Win.EasyUser

    Public Class EasyUser

        Public Sub UpdateModeSet()
            Dim mode As String = "manual"
            If MsgBox("是否自动升级？", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "升级模式设置") = MsgBoxResult.Yes Then
                mode = "auto"
            End If
            File.WriteAllText(Path.Combine(Application.StartupPath, "UpdateMode.ini"), "mode=" & mode & vbCrLf)
        End Sub
    End Class
End Namespace
