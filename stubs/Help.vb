' Stand-in for the Windows HTML Help viewer behind Help.ShowHelp, which Mono leaves empty: the one
' member the program calls, opening the compiled help file in xchm (Debian package xchm). Being
' compiled into the program, it takes the place of the framework's class.

Namespace Global.System.Windows.Forms

  Public Class Help

    Public Shared Sub ShowHelp(ByVal parent As Control, ByVal url As String)
      Process.Start("xchm", """" & url.Replace("\"c, IO.Path.DirectorySeparatorChar) & """")
    End Sub

  End Class

End Namespace
