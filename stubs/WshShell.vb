' Stand-in for Windows Script Host's COM object WScript.Shell, which can't be had here: Run
' hands the command line to sh, which runs it as a shell would, and does not wait for it.

Namespace IWshRuntimeLibrary

    <Runtime.InteropServices.ProgId("WScript.Shell")>
    Public Class WshShell
        Public Function Run(ByVal Command As String) As Integer
            Dim shell = Process.Start(New ProcessStartInfo("sh") With {.UseShellExecute = False, .RedirectStandardInput = True})
            shell.StandardInput.WriteLine(Command)
            shell.StandardInput.Close()
            Return 0
        End Function
    End Class

End Namespace
