' Stand-in for the Windows shell, which opens a document that Process.Start is given: Mono 6.8
' refuses to start a document, so Start hands the file to the desktop's opener, xdg-open.
Namespace ORCA_Misyu_Tokusoku

    Public Class Process

        Public Shared Sub Start(ByVal fileName As String)
            System.Diagnostics.Process.Start("xdg-open", """" & fileName.Replace("\", "/") & """")
        End Sub

    End Class

End Namespace
