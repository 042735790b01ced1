' Example for the library: extracts an archive with ClassUnzip and prints its events.
' Usage: mono example.exe <archive.zip> <target folder>
Imports de.elrorex.omsi.mapinstall.freyfurtsr

Module Program
    WithEvents cu As New ClassUnzip

    Sub Main(args As String())
        cu.ExtractAllAsync(args(0), args(1))
    End Sub

    Private Sub cu_ProgressChanged(actprogress As Integer, overall As Integer, path As String) Handles cu.ProgressChanged
        Console.WriteLine(actprogress & "/" & overall & " " & path)
    End Sub

    Private Sub cu_UnzipFinished(extractCount As Integer, errors As Integer) Handles cu.UnzipFinished
        Console.WriteLine("Entpackt: " & extractCount & ", Fehler: " & errors)
    End Sub
End Module
