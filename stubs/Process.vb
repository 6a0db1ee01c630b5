' Stand-in for the shell's link handler, which this machine lacks: under Mono on Linux a link
' handed to System.Diagnostics.Process.Start is never opened in a browser. Compiled only off
' Windows (see src/PastPaperRandomizer.vbproj), where the modules' Diagnostics.Process.Start calls
' bind to this class in the root namespace. It prints the link it was handed and opens nothing.
Namespace Diagnostics
    Public Class Process
        Public Shared Sub Start(link As String)
            Console.WriteLine("Opening " & link)
        End Sub
    End Class
End Namespace
