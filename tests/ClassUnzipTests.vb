Imports System.IO
Imports System.IO.Compression
Imports Xunit

' The unzip rules of both ClassUnzip classes alike: the library's (freyfurts) and the installer's (mapinstall).
Public Class ClassUnzipTests
    Implements IDisposable
    ''' <summary>
    ''' Target is a "target" folder inside a fresh temp folder per test instance, and the zip is
    ''' written next to it in the parent. Dispose can therefore remove everything at once, and the
    ''' outside-the-target test can look in that parent for an escaped file.
    ''' </summary>
    Private ReadOnly Target As String = Path.Combine(Path.GetTempPath(), "unzip-" & Guid.NewGuid().ToString("N"), "target")
    Private ReadOnly Progress As New List(Of String)
    ''' <summary>
    ''' Holds {extractCount, errors} from UnzipFinished and stays Nothing if the event never fires.
    ''' Both ClassUnzip classes raise their events inside ExtractAllAsync itself, so Progress and
    ''' Finished are complete when that call returns.
    ''' </summary>
    Private Finished As Integer()

    ' An archive as zip tools write it: a folder's entry before its files, where the entries name one.
    Function MakeZip(ParamArray entries As String()) As String
        ' Each call overwrites the same test.zip path, which is enough because every test builds
        ' at most one archive.
        Dim zip As String = Path.Combine(Path.GetDirectoryName(Target), "test.zip")
        Using archive As ZipArchive = ZipFile.Open(zip, ZipArchiveMode.Create)
            For Each name As String In entries
                Using w As New StreamWriter(archive.CreateEntry(name).Open())
                    ' Folder entries (names ending in "/") stay empty. Each file's content is "neu
                    ' " plus its own entry name, so a test can tell a freshly extracted file from
                    ' an old one and from its neighbours.
                    If Not name.EndsWith("/") Then w.Write("neu " & name)
                End Using
            Next
        End Using
        Return zip
    End Function

    Sub Unzip(library As String, zip As String)
        If library = "freyfurts" Then
            ' Both branches wire identical handlers and differ only in the class they build. Each
            ' progress event is recorded as "actprogress/overall path".
            Dim cu As New freyfurtsr.ClassUnzip
            AddHandler cu.ProgressChanged, Sub(a, o, p) Progress.Add(a & "/" & o & " " & p)
            AddHandler cu.UnzipFinished, Sub(c, e) Finished = {c, e}
            cu.ExtractAllAsync(zip, Target)
        Else
            Dim cu As New ClassUnzip
            AddHandler cu.ProgressChanged, Sub(a, o, p) Progress.Add(a & "/" & o & " " & p)
            AddHandler cu.UnzipFinished, Sub(c, e) Finished = {c, e}
            cu.ExtractAllAsync(zip, Target)
        End If
    End Sub

    <Theory, InlineData("freyfurts"), InlineData("mapinstall")>
    Sub FoldersAndFiles_AreCountedAndWritten(library As String)
        Directory.CreateDirectory(Target)
        Unzip(library, MakeZip("Maps/", "Maps/a.map", "Texture/b.bmp"))
        ' The paths carry backslashes because both classes replace "/" with "\" before raising
        ' ProgressChanged. The folder entry counts as one extracted entry, so 3 entries give 1/3
        ' to 3/3.
        Assert.Equal({"1/3 Maps\", "2/3 Maps\a.map", "3/3 Texture\b.bmp"}, Progress)
        Assert.Equal({3, 0}, Finished)
        Assert.Equal("neu Texture/b.bmp", File.ReadAllText(Path.Combine(Target, "Texture", "b.bmp")))
    End Sub

    <Theory, InlineData("freyfurts"), InlineData("mapinstall")>
    Sub EntryOutsideTheTarget_IsAnErrorAndNotWritten(library As String)
        Directory.CreateDirectory(Target)
        ' The entry name "..\boese.txt" resolves to the parent of Target. Both classes count it as
        ' an error without a progress event, so overall stays 3 while the next success reports
        ' 2/3.
        Unzip(library, MakeZip("Maps/", "..\boese.txt", "Maps/a.map"))
        Assert.Equal({"1/3 Maps\", "2/3 Maps\a.map"}, Progress)
        Assert.Equal({2, 1}, Finished)
        Assert.False(File.Exists(Path.Combine(Path.GetDirectoryName(Target), "boese.txt")))
    End Sub

    <Theory, InlineData("freyfurts"), InlineData("mapinstall")>
    Sub ExistingFile_IsReplaced(library As String)
        Directory.CreateDirectory(Path.Combine(Target, "Maps"))
        ' The old content "alt" must be gone afterwards, which holds only because both classes
        ' delete an existing file before ExtractToFile.
        File.WriteAllText(Path.Combine(Target, "Maps", "a.map"), "alt")
        Unzip(library, MakeZip("Maps/", "Maps/a.map"))
        Assert.Equal({2, 0}, Finished)
        Assert.Equal("neu Maps/a.map", File.ReadAllText(Path.Combine(Target, "Maps", "a.map")))
    End Sub

    <Theory, InlineData("freyfurts"), InlineData("mapinstall")>
    Sub ArchiveThatCannotBeOpened_FinishesWithAnError(library As String)
        Directory.CreateDirectory(Target)
        ' A text file cannot be opened as an archive, so the outer Catch counts exactly one error
        ' and no entry is ever reached.
        Dim zip As String = Path.Combine(Target, "kaputt.zip")
        File.WriteAllText(zip, "kein Archiv")
        Unzip(library, zip)
        Assert.Equal({0, 1}, Finished)
        Assert.Empty(Progress)
    End Sub

    Sub Dispose() Implements IDisposable.Dispose
        ' Deleting the parent of Target removes the zip, the extracted files and any file that
        ' escaped the target.
        If Directory.Exists(Path.GetDirectoryName(Target)) Then Directory.Delete(Path.GetDirectoryName(Target), True)
    End Sub

    <Fact>
    Sub Correctpath_RecodesAndKeepsLongNames()
        Dim cu As New freyfurtsr.ClassUnzip
        ' The name is 92 characters long, longer than the 51-char buffer correctpath starts with.
        ' The last assert can pass only if the buffer is grown.
        Dim name As String = "Sceneryobjects\Grüne Häuser\" & New String("x"c, 60) & ".sco"
        Dim result As String = cu.correctpath(name)
        Assert.NotEqual(name, result)
        ' Only the ASCII text before the first umlaut is checked, because what the umlauts become
        ' depends on the system's default code page.
        Assert.StartsWith("Sceneryobjects\Gr", result)
        Assert.EndsWith(New String("x"c, 60) & ".sco", result)
    End Sub
End Class
