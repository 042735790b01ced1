' Extracts a zip archive's entries under a target folder and reports progress and a final tally
' through events. Each entry name gets backslashes and is re-decoded by correctpath, then
' IsInsideFolder rejects any target outside the folder before anything is written. A failing entry
' is counted and the loop continues, and UnzipFinished is raised once at the end even when the
' archive cannot be opened.
Option Strict On
Option Explicit On
Imports System.IO
Imports System.Text
Imports System.IO.Compression

Public Class ClassUnzip

    ''' <summary>
    ''' actprogress counts the entries handled so far and overall is the total entry count, so the
    ''' last report stays below overall when entries fail or are rejected.
    ''' </summary>
    Public Event ProgressChanged(ByVal actprogress As Integer, ByVal overall As Integer, ByVal path As String)
    Public Event UnzipFinished(ByVal extractCount As Integer, ByVal errors As Integer)

    Public Sub ExtractAllAsync(ByVal zipFilePath As String, ByVal extractPath As String)
        Dim errors As Integer
        Dim extracted As Integer
        Try
            Dim overallcount As Integer
            Using archive As ZipArchive = ZipFile.OpenRead(zipFilePath)
                overallcount = archive.Entries.Count

                For index As Integer = 0 To archive.Entries.Count - 1
                    Try
                        Dim file As ZipArchiveEntry = archive.Entries(index)
                        Dim path As String = file.FullName.Replace("/", "\")
                        path = correctpath(path)
                        Dim targetPath As String = System.IO.Path.Combine(extractPath, path)
                        If Not IsInsideFolder(extractPath, targetPath) Then
                            errors += 1
                            Continue For
                        End If
                        ' ExtractToFile without an overwrite flag throws if the file exists, so
                        ' the old file is removed first.
                        If My.Computer.FileSystem.FileExists(targetPath) Then
                            My.Computer.FileSystem.DeleteFile(targetPath)
                        End If
                        ' A directory entry ends with a slash, which is now a backslash, so it
                        ' only creates a folder.
                        If path.EndsWith("\") Then
                            My.Computer.FileSystem.CreateDirectory(targetPath)
                        Else
                            My.Computer.FileSystem.CreateDirectory(System.IO.Path.GetDirectoryName(targetPath))
                            file.ExtractToFile(targetPath)
                        End If
                        extracted += 1
                        RaiseEvent ProgressChanged(extracted, overallcount, path)
                    Catch ioException As IOException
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
        RaiseEvent UnzipFinished(extracted, errors)
    End Sub

    Private Shared Function IsInsideFolder(ByVal baseFolder As String, ByVal targetPath As String) As Boolean
        Dim root As String = System.IO.Path.GetFullPath(If(String.IsNullOrEmpty(baseFolder), ".", baseFolder))
        Dim separator As String = System.IO.Path.DirectorySeparatorChar.ToString()
        ' The trailing separator stops a sibling such as C:\outside from passing a prefix test
        ' against root C:\out\, and the equality check accepts the base folder itself.
        If Not root.EndsWith(separator) Then
            root &= separator
        End If
        Dim fullTarget As String = System.IO.Path.GetFullPath(targetPath)
        If Not fullTarget.EndsWith(separator) AndAlso String.Equals(fullTarget & separator, root, StringComparison.OrdinalIgnoreCase) Then
            Return True
        End If
        Return fullTarget.StartsWith(root, StringComparison.OrdinalIgnoreCase)
    End Function

    Function correctpath(ByVal path As String) As String
        Dim encOrg As Encoding = Encoding.Default
        Dim encNew As Encoding = Encoding.GetEncoding(852)

        ' The name is encoded with the default encoding and decoded again as code page 852;
        ' iLength stays 0, so the 51-char buffer grows only for names of 51 or more chars.
        Dim bytes() As Byte = encOrg.GetBytes(path)
        Dim chars(50) As Char
        Dim iLength As Integer
        Dim iChars As Integer = encNew.GetCharCount(bytes)

        If iChars + iLength >= chars.Length Then
            Array.Resize(chars, iChars + iLength + 50)
        End If
        ' Store the chars.
        iLength += encNew.GetChars(bytes, 0, bytes.Length, chars, _
            iLength)

        Return New String(chars, 0, iLength)
    End Function

End Class
