' Extracts every zip entry into a folder, raising ProgressChanged after each entry written and
' UnzipFinished once at the end with success and error counts. ResolveEntryPath maps each entry
' name to a full path and rejects any that falls outside the folder.
Imports System.IO
Imports System.IO.Compression

Public Class ClassUnzip
    Public Event ProgressChanged(actprogress As Integer, overall As Integer, path As String)

    Public Event UnzipFinished(extractCount As Integer, errors As Integer)
    ''' <summary>
    ''' Runs synchronously on the caller's thread, counting failures instead of throwing them.
    ''' </summary>
    Public Sub ExtractAllAsync(ByVal zipFilePath As String, ByVal extractPath As String)
        Dim extractCount As Integer = 0
        Dim errors As Integer = 0
        Try
            Using archive As ZipArchive = ZipFile.OpenRead(zipFilePath)
                Dim overall As Integer = archive.Entries.Count
                For i As Integer = 0 To archive.Entries.Count - 1
                    Try
                        Dim entry As ZipArchiveEntry = archive.Entries(i)
                        Dim fullName = entry.FullName.Replace("/", "\")
                        Dim targetPath As String = ResolveEntryPath(extractPath, fullName)
                        ' An existing file is deleted first because ExtractToFile without
                        ' overwrite fails when the target exists.
                        If My.Computer.FileSystem.FileExists(targetPath) Then My.Computer.FileSystem.DeleteFile(targetPath)
                        ' Zip directory entries have names ending in a separator, so they create a
                        ' folder instead of a file.
                        If fullName.EndsWith("\") Then
                            My.Computer.FileSystem.CreateDirectory(targetPath)
                        Else
                            My.Computer.FileSystem.CreateDirectory(Path.GetDirectoryName(targetPath))
                            entry.ExtractToFile(targetPath)
                        End If
                        extractCount += 1
                        RaiseEvent ProgressChanged(extractCount, overall, fullName)
                    Catch ex As IOException
                        errors += 1
                    Catch ex As Exception
                        errors += 1
                    End Try
                Next
            End Using
        Catch ex As Exception
            ' An archive that cannot be opened or read counts as one error.
            errors += 1
        End Try
        RaiseEvent UnzipFinished(extractCount, errors)
    End Sub

    Private Shared Function ResolveEntryPath(ByVal baseDir As String, ByVal entryName As String) As String
        Dim root As String = Path.GetFullPath(Path.Combine(baseDir, "."))
        ' The trailing separator keeps a sibling such as C:\out2 from passing the prefix test for
        ' C:\out.
        If Not root.EndsWith(Path.DirectorySeparatorChar.ToString()) Then root &= Path.DirectorySeparatorChar
        Dim target As String = Path.GetFullPath(Path.Combine(root, entryName))
        ' An entry such as "..\x.txt" resolves to the parent of root and is refused here.
        If Not target.StartsWith(root, StringComparison.OrdinalIgnoreCase) Then
            Throw New IOException("Entry lies outside the target folder: " & entryName)
        End If
        Return target
    End Function
End Class
