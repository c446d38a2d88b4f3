''' <summary>
''' Compares pairs of line-oriented text files and copies file sets between folders. The comparison
''' functions open the first file on file number 10 and the second on 20, read both in lockstep with
''' LineInput, and return a numeric code: 0 when no difference is found, nonzero for a version or
''' content difference or an error. Every function that opens files uses those same two fixed
''' numbers, so calls must not overlap while files are open, and each closes what it opened before
''' returning. Chk_And_Save_File uses Chk_File_Exist to pick which extensions to copy, and
''' Read_And_Save_File does the line-by-line copy.
''' </summary>
Module FILE_IO_CK
    '************************************************
    '*  設計フォルダのファイルをオープンし ｶﾞｯﾁﾘ読み込み整数判定
    '*  wie ver.74	96/ 2/ 5 (FILE_block_K.bas)
    '*
    '*  返り値:                                     '
    '*       1:システムバージョンが新しいとき
    '*       2:システムバージョンが古いとき
    '*       3:ファイルの内容が異っているとき
    '*       4:その他エラー
    '*       0:正常終了
    '*
    '*  引数:
    '*      Read_strFileName1 : 入力するファイル名     (PJS)
    '*      Read_strFileName2 : 入力するファイル名     (PIL)
    '************************************************
    Public Function OpenFileAs_CHK(ByVal Read_strFileName1 As String, ByVal Read_strFileName2 As String)
        ' idx starts at 0 and is returned unchanged when the versions match and all later lines
        ' are equal.
        Dim idx As Object = 0
        Dim i_count As Integer
        Dim ifn As Integer
        Dim ifn1 As Integer
        Dim wY1 As String
        Dim wY2 As String

        '入力ファイル番号

        ifn = 10
        ifn1 = 20

        '入力ファイルのオープン

        i_count = 0

        Try
            ' If either open fails, control jumps to the Catch, which closes both numbers and
            ' returns 4.
            FileOpen(ifn, Read_strFileName1, OpenMode.Input)
            FileOpen(ifn1, Read_strFileName2, OpenMode.Input)
            '読み込み

            CHK_SYS_VER = Val(LineInput(ifn))
            wY2 = LineInput(ifn1)
            cal_sys_ver = Val(wY2)

            i_count = i_count + 1
            ' The version code is only provisional, because the loop below still runs and
            ' overwrites it with 3 if any later line differs.
            If CHK_SYS_VER > cal_sys_ver Then
                '151008
                idx = 1
            ElseIf CHK_SYS_VER < cal_sys_ver Then
                '151008
                idx = 2
            End If

            '***　以下再びシステムバージョンを読み込まないように
            Do While Not EOF(ifn)

                ' EOF is tested only on the first file, so if the second file runs out first,
                ' LineInput throws and the Catch turns the result into 4.
                wY1 = LineInput(ifn)
                wY2 = LineInput(ifn1)

                i_count = i_count + 1

                ' Lines are compared as whole strings, so even a trailing space makes them differ.
                If wY1 <> wY2 Then

                    idx = 3
                    Exit Do

                End If

            Loop
            ' Equal lines followed by extra lines in the second file also count as a content
            ' difference.
            If Not EOF(ifn1) Then idx = 3

            FileClose(ifn)
            FileClose(ifn1)

        Catch ex As Exception
            FileClose(ifn)
            FileClose(ifn1)
            idx = 4
        End Try

        Return idx

    End Function

    '************************************************
    '*  読み込みファイルの１行１行を文字列と扱い　等号判定
    '*  wie ver.74	96/ 2/ 5 (FILE_block_K.bas)
    '*
    '*  返り値:                                     '
    '*      1:等号判定不一致時
    '*      0:正常終了
    '*
    '*  引数:
    '*      Read_strFileName1 : 入力するファイル名     (PJS)
    '*      Read_strFileName2 : 入力するファイル名     (PIL)
    '************************************************
    Public Function OpenFileAs_CHK_PST(ByVal Read_strFileName1 As String, ByVal Read_strFileName2 As String, sw As Integer)
        Dim idx As Integer
        Dim i_count As Integer
        Dim i_ok As Integer
        Dim i_Chk As Integer
        Dim i_cal As Integer
        Dim ifn As Integer
        Dim ifn1 As Integer
        Dim wY1 As String
        Dim wY2 As String

        '入力ファイル番号

        ifn = 10
        ifn1 = 20

        idx = 0

        ' Comparison runs only when S_Sekkei is 2 or 3, sw_Cal(sw) is nonzero, and its And with
        ' sw_Jsn(sw) is true; every other case returns 0, the same as a match.
        If Blgdata.Kihon.S_Sekkei = 2 Or Blgdata.Kihon.S_Sekkei = 3 Then

            '青,赤
            If Blgdata.Kihon.sw_Cal(sw) = 0 Then
                Return 0
            Else
                i_ok = 0
                If CBool(Blgdata.Kihon.sw_Cal(sw)) And Blgdata.Cal.sw_Jsn(sw) Then
                    i_ok = i_ok + 1
                End If

                If i_ok = 0 Then
                    Return 0
                End If
            End If
        Else
            Return 0
        End If

        '--新規ファイル存在有無チェック-----
        i_Chk = Chk_File_Exist(Read_strFileName1)
        i_cal = Chk_File_Exist(Read_strFileName2)
        If i_Chk = 0 And i_cal = 0 Then

            '入力ファイルのオープン
            FileOpen(ifn, Read_strFileName1, OpenMode.Input)   'PJS
            ' The second open is wrapped so that a failure still closes the first file before the
            ' exception reaches the caller.
            Try
                FileOpen(ifn1, Read_strFileName2, OpenMode.Input)
            Catch
                FileClose(ifn)
                Throw
            End Try

            '読み込み
            Try

                ' Unlike OpenFileAs_CHK, the first line is compared as plain text rather than read
                ' as a version number; a mismatch, extra lines in the second file, or a read error
                ' such as the second file ending first all give 1.
                Do While Not EOF(ifn)

                    wY1 = LineInput(ifn)
                    wY2 = LineInput(ifn1)

                    i_count = i_count + 1
                    If wY1 <> wY2 Then
                        idx = 1
                        Exit Do
                    End If

                Loop
                If Not EOF(ifn1) Then idx = 1

                FileClose(ifn)
                FileClose(ifn1)

            Catch ex As Exception
                FileClose(ifn)
                FileClose(ifn1)
                idx = 1
            End Try
        Else
            Return 0
        End If
        Return idx

    End Function
    ''' <summary>
    ''' Applies the same gate as OpenFileAs_CHK_PST, then checks versions and returns 1 or 2 at once
    ''' after closing both files, then compares content and returns 3 on a difference that is not
    ''' allowed, or 4 on any open or read error.
    ''' </summary>
    Public Function OpenFileAs_CHK_JS2007(ByVal Read_strFileName1 As String, ByVal Read_strFileName2 As String, sw As Integer)
        Dim wY1 As String
        Dim wY2 As String
        Dim idx As Integer
        Dim i_count As Integer
        Dim i_ok As Integer
        Dim ifn As Integer
        Dim ifn1 As Integer

        wY1 = ""
        wY2 = ""

        '入力ファイル番号

        ifn = 10
        ifn1 = 20

        idx = 0

        If Blgdata.Kihon.S_Sekkei = 2 Or Blgdata.Kihon.S_Sekkei = 3 Then

            '青,赤
            If Blgdata.Kihon.sw_Cal(sw) = 0 Then
                Return 0
            Else
                i_ok = 0
                If CBool(Blgdata.Kihon.sw_Cal(sw)) And Blgdata.Cal.sw_Jsn(sw) Then
                    i_ok = i_ok + 1
                End If

                If i_ok = 0 Then
                    Return 0
                End If
            End If
        Else
            Return 0
        End If

        '入力ファイルのオープン
        i_count = 0
        Try
            FileOpen(ifn, Read_strFileName1, OpenMode.Input)
            FileOpen(ifn1, Read_strFileName2, OpenMode.Input)
            '読み込み

            '======================================================
            wY1 = LineInput(ifn)
            CHK_SYS_VER = Val(wY1)
            wY2 = LineInput(ifn1)
            cal_sys_ver = Val(wY2)


            i_count = i_count + 1
            If CHK_SYS_VER > cal_sys_ver Then
                FileClose(ifn)
                FileClose(ifn1)
                Return 1
            ElseIf CHK_SYS_VER < cal_sys_ver Then
                FileClose(ifn)
                FileClose(ifn1)
                Return 2
            End If

            '***　以下再びシステムバージョンを読み込まないように
            Do While Not EOF(ifn)

                wY1 = LineInput(ifn)
                wY2 = LineInput(ifn1)
                ' Reading stops at this marker line in the first file, so nothing after it is
                ' compared; because this test comes before the equality check, the marker line
                ' itself may differ from the second file's line.
                If wY1 = "$応答スペクトル＆固有周期" Then
                    Exit Do
                End If
                i_count = i_count + 1
                If wY1 <> wY2 Then
                    ' A differing line is allowed when the first file's line ends with either tag;
                    ' Right takes the last 6 or 5 characters to match each tag's length, so
                    ' "x$設計震度" against "y$設計震度" passes.
                    If Right(wY1, 6) <> "$計算の種類" And Right(wY1, 5) <> "$設計震度" Then
                        '###001
                        FileClose(ifn)
                        FileClose(ifn1)
                        idx = 3


                        Return idx
                    End If
                End If

            Loop

            FileClose(ifn)
            FileClose(ifn1)

        Catch ex As Exception
            FileClose(ifn)
            FileClose(ifn1)
            idx = 4
            Return idx
        End Try

        ' Reached when the first file ends, or the marker line is hit, without a difference that
        ' is not allowed.
        Return 0

    End Function
    Public Sub Chk_And_Save_File(rFileName As String, rFldrName As String, wFileName As String, wFldrName As String)

        ' Copying a set onto itself would open the same path for both input and output, so an
        ' identical name and folder skips everything.
        If rFileName = wFileName And rFldrName = wFldrName Then GoTo Chk_And_Save_File_Exit

        ' Each extension is copied only if its source exists, in PIL, EKS, PJS order; a missing
        ' one is skipped silently, while a failing copy throws out of this Sub and leaves the
        ' later extensions uncopied.
        If Chk_File_Exist(rFileName, rFldrName, "PIL") = 0 Then
            Read_And_Save_File(rFileName, rFldrName, wFileName, wFldrName, "PIL")
        End If
        If Chk_File_Exist(rFileName, rFldrName, "EKS") = 0 Then
            Read_And_Save_File(rFileName, rFldrName, wFileName, wFldrName, "EKS")
        End If
        If Chk_File_Exist(rFileName, rFldrName, "PJS") = 0 Then
            Read_And_Save_File(rFileName, rFldrName, wFileName, wFldrName, "PJS")
        End If
Chk_And_Save_File_Exit:

    End Sub
    Public Function Chk_File_Exist(FileName As String) As Integer

        If (System.IO.File.Exists(FileName)) Then
            Return 0
        Else
            Return 1
        End If

    End Function
    Public Function Chk_File_Exist(FileName As String, FldrName As String, KCS As String) As Integer
        ' The path is built by plain concatenation, so the folder must already end with a
        ' separator: folder "dir\" with name "job" and "PIL" gives "dir\job.PIL".
        Return Chk_File_Exist(FldrName & FileName & "." & KCS)
    End Function

    '****************************************************
    '*  ファイルのコピー  ･･･  スクリプト別(PST)専用
    '*********** Ver1.0 *****************04-10-18
    '****************************************************
    Public Function Read_And_Save_File(rFileName As String, rFldrName As String, wFileNmae As String, wFldrName As String, KCS As String)
        Dim rFile As String, wFile As String
        Dim ifn As Integer, ifn_w As Integer
        Dim strYBuff As String

        rFile = rFldrName & rFileName & "." & KCS
        wFile = wFldrName & wFileNmae & "." & KCS

        ifn = 10
        ifn_w = 20

        ' This open sits outside the Try, so if it fails nothing is open and Finally is not
        ' reached; once inside the Try, Finally closes both numbers even when the output open or a
        ' read fails.
        FileOpen(ifn, rFile, OpenMode.Input)
        ' Output mode replaces any existing target. PrintLine ends every line, including the last,
        ' with a newline. Open or read errors reach the caller.
        Try
            FileOpen(ifn_w, wFile, OpenMode.Output)

            Do While Not EOF(ifn)
                strYBuff = LineInput(ifn)
                PrintLine(ifn_w, strYBuff)
            Loop
        Finally
            FileClose(ifn)
            FileClose(ifn_w)
        End Try

        Return 0
    End Function
End Module
