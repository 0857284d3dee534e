''' <summary>
''' Stand-in for Process.Start of a document, which on Windows opens it with the desktop's viewer.
''' Debian's Mono 6.8 finds xdg-open for a document but never starts it and throws "Access
''' denied", so the file is then handed to xdg-open from the same folder. Compiled into SmartLab,
''' where Main's Process.Start binds to it before System.Diagnostics. Only the member Main calls.
''' </summary>
Friend Class Process

    Public Shared Function Start(ByVal fileName As String) As System.Diagnostics.Process
        Try
            Return System.Diagnostics.Process.Start(fileName)
        Catch ex As System.ComponentModel.Win32Exception
            Return System.Diagnostics.Process.Start("xdg-open", """" & fileName & """")
        End Try
    End Function

End Class
