' Stand-in for Start.exe, the maker's application upgrade component, which fetches the new
' version from the upgrade server. It can't be had and is not rebuilt: this program only writes
' each argument it receives on a line of its own to Start.log in the current folder, prints
' them, and ends.
Imports System.IO

Module Start

    Sub Main(ByVal args As String())
        File.WriteAllLines("Start.log", args)
        For Each arg As String In args
            Console.WriteLine(arg)
        Next
    End Sub
End Module
