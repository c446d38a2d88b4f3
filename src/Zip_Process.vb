' Packs a working folder into a zip file and unpacks it again, always going through a temporary
' ZIPData.zip in SYS_PATH. ChkZIPData reads that same temporary archive, so it relies on an
' earlier pack or unpack. ChkZIPData deletes the working folder's top-level files while recording
' their sizes, compares the names and sizes with the archive entries, and on any mismatch sets
' FILE_IO.FState.Dirty and CAL to -1.
Imports System.IO
Imports System.IO.Compression
Imports System.Threading

Module Zip_Process

    Public Sub File_to_Zip(ByVal SYS_PATH As String,
                           ByVal SYS_CPATH As String,
                           ByVal ZipFileName As String)

        Dim TmpZipName As String = SYS_PATH & "\ZIPData.zip"
        ' ZipFile.CreateFromDirectory throws if the target file already exists, so any leftover
        ' temporary archive is removed first.
        Delete_File(TmpZipName)

        ZipFile.CreateFromDirectory(SYS_CPATH, TmpZipName)
        ' The temporary archive is kept after copying, and ChkZIPData later reads it.
        File.Copy(TmpZipName, ZipFileName, True)

    End Sub

    Public Sub Delete_File(ByVal FileName As String)

        If File.Exists(FileName) Then

            My.Computer.FileSystem.DeleteFile(FileName)

        End If

    End Sub

    Public Sub Zip_to_File(ByVal SYS_PATH As String,
                           ByVal SYS_CPATH As String,
                           ByVal ZipFileName As String)

        If File.Exists(ZipFileName) Then

            Dim TmpZipName As String = SYS_PATH & "\ZIPData.zip"
            File.Copy(ZipFileName, TmpZipName, True)
            ' The one-second pause runs between the copy and the extraction.
            System.Threading.Thread.Sleep(1000)
            ' This ExtractToDirectory overload throws if an extracted file already exists in
            ' SYS_CPATH.
            ZipFile.ExtractToDirectory(TmpZipName, SYS_CPATH)


        End If
    End Sub

    ''' <summary>
    ''' ReturnCode becomes -1 when the file count differs from the entry count, or when a file has
    ''' no entry with the same name and size. It stays 0 when everything matches or when no archive
    ''' exists.
    ''' </summary>
    Public Sub ChkZIPData(ByVal SYS_PATH As String, ByVal SYS_CPATH As String)

        Dim kj As Integer
        Dim ReturnCode As Integer = 0
        ' nxF counts only top-level files, while Fn1 lists files in subfolders too. Only the first
        ' nxF names are resized and deleted.
        Dim nxF As Integer = Directory.GetFiles(SYS_CPATH, "*", SearchOption.TopDirectoryOnly).Length
        Dim Fn1() As String = Directory.GetFiles(SYS_CPATH, "*", SearchOption.AllDirectories)
        Dim FileSize1(nxF - 1) As Long
        Dim i As Integer
        For i = 0 To nxF - 1
            Dim fi As New System.IO.FileInfo(Fn1(i))
            Dim Fn As String = ""
            FILE_IO.GetFilePath(Fn1(i), Fn, Fn1(i))
            FileSize1(i) = fi.Length
            ' Each file is deleted as soon as its size is recorded, so this check empties the
            ' working folder's top level whatever the result.
            fi.Delete()
        Next

        Dim ZIPFileName As String = SYS_PATH & "\ZIPData.zip"

        Dim nn As Integer = 0
        If File.Exists(ZIPFileName) Then
            Using archive = ZipFile.OpenRead(ZIPFileName)
                nn = archive.Entries.Count
            End Using

            ' A count mismatch ends the check at once with -1.
            If nxF <> nn Then ReturnCode = -1 : GoTo StartStep6

            Dim nf1(nn - 1) As String
            Dim FileSize(nn - 1) As Long

            i = 0
            Using archive = ZipFile.OpenRead(ZIPFileName)
                For Each entry In archive.Entries
                    ' entry.Name holds only the file name part of each entry, so the match below
                    ' compares names without folders.
                    nf1(i) = entry.Name
                    FileSize(i) = entry.Length
                    i += 1
                Next
            End Using

            For i = 0 To Fn1.Length - 1
                kj = 0
                For j = 0 To nf1.Length - 1
                    ' The first entry with the same name decides the result: a size match sets kj
                    ' to 1, and a size difference or no matching entry leaves it at 0, which fails
                    ' the check.
                    If Fn1(i) = nf1(j) Then
                        If FileSize1(i) = FileSize(j) Then
                            kj = 1
                            GoTo StartStep3
                        Else
                            kj = 0
                            GoTo StartStep3
                        End If
                    End If
                Next

StartStep3:
                If kj = 0 Then
                    ReturnCode = kj - 1 : GoTo StartStep6
                End If

            Next

        Else
            ReturnCode = 0
        End If

StartStep6:
        If ReturnCode < 0 Then ReturnCode = -1

        ' The file state flags are only set on failure. On success they keep their previous
        ' values.
        If ReturnCode = -1 Then

            FILE_IO.FState.Dirty = ReturnCode
            FILE_IO.FState.CAL = ReturnCode
        End If

    End Sub

End Module
