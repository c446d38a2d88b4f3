''' <summary>
''' Converts a chosen waveform text file into wave.dat under PIR_PATH: a header line of three
''' 11-wide formatted values from Blgdata.Spc(S_R_Index), then the data lines. FileOpen_spc and
''' FileOpen_spc_2 take a file name from the dialog or the caller, pass it to GetFilePath, then call
''' OpneFile_wav with a format switch. OpneFile_wav first runs Chk_File_wav, which guesses the
''' format from the token count on the file's third line, and refuses the file if that guess differs
''' from the switch. Each function returns 0 on success and -1 on cancel, format mismatch or
''' exception.
''' </summary>
Module FILE_IO_WV
    ''' <summary>
    ''' sw 0 copies every line after the first unchanged; sw 1 finds a count in a header block, then
    ''' writes only the last token of that many lines. max_Ag is set to 1 or 100 by sw before the
    ''' header is built, so the header shows it.
    ''' </summary>
    Public Function OpneFile_wav(ByVal sw As Int32, ByVal OpenFileName As String)
        Dim lp1, act, ncnt As Integer

        act = Chk_File_wav(OpenFileName)

        If act < 0 Then Return -1
        If act <> sw Then
            AS_MSG_BOX.AS_MSG(OpenFileName & "ファイルが正常に開けません" & vbCr & "ファイル形式を確認して下さい", MsgBoxStyle.OkOnly, "メッセージ")
            Return -1
        End If

        If sw = 0 Then
            Blgdata.Spc(S_R_Index).max_Ag = 1
        Else
            Blgdata.Spc(S_R_Index).max_Ag = 100
        End If

        Try
            Dim sReadBuf As String
            ' The output is overwritten each time, and the header line is written before any input
            ' is read.
            Using sw11 As New IO.StreamWriter(PIR_PATH & "\wave.dat", False, System.Text.Encoding.GetEncoding("Shift-JIS")) '書き込むファイルが既に存在している場合は、上書きする
                sReadBuf = ValToStr(Blgdata.Spc(S_R_Index).Time_I, "#0.00", 11) _
                               & ValToStr(Blgdata.Spc(S_R_Index).Gensui, "#0.00", 11) _
                               & ValToStr(Blgdata.Spc(S_R_Index).max_Ag, "#0.00000", 11)

                sw11.WriteLine(sReadBuf)

                Using sr As New IO.StreamReader(OpenFileName,
                                    System.Text.Encoding.GetEncoding("Shift-JIS"))
                    If sw = 0 Then
                        '１行ずつ読み込む
                        sReadBuf = sr.ReadLine()
                        '読み込みできる文字がなくなるまで繰り返す
                        Do While (sr.Peek() <> -1)
                            sReadBuf = sr.ReadLine()
                            sw11.WriteLine(sReadBuf)
                        Loop
                    Else
                        Do While (sr.Peek() <> -1)
                            '１行ずつ読み込む
                            sReadBuf = sr.ReadLine()

                            ' The text before the first comma becomes ncnt; for example
                            ' "2000,0.01" gives 2000. Without a comma lp1 ends at Len+1, so Val
                            ' reads the whole line.
                            For lp1 = 1 To Len(sReadBuf)
                                If Mid(sReadBuf, lp1, 1) = "," Then Exit For
                            Next
                            ncnt = Val(Mid(sReadBuf, 1, lp1 - 1))

                            ' The search stops at the first line whose characters 17 to 21 read as
                            ' 1.0, and the ncnt taken from that same line is the count used below.
                            If 1.0# = Val(Mid(sReadBuf, 17, 5)) Then Exit Do '最大加速度 = 時刻
                        Loop
                        '読み込みできる文字がなくなった場合
                        If sr.Peek() = -1 Then
                            AS_MSG_BOX.AS_MSG(OpenFileName & "ファイルが正常に開けません", MsgBoxStyle.OkOnly, "メッセージ")

                            Return -1
                        End If
                        '１行ずつ読み込む
                        sReadBuf = sr.ReadLine()
                        For lp1 = 1 To ncnt
                            sReadBuf = sr.ReadLine()
                            sReadBuf = Trim(sReadBuf)
                            ' Splitting on a single space makes runs of spaces give empty tokens,
                            ' but the last token is still the value; "0.01   12.5" writes "12.5".
                            Dim token() As String = sReadBuf.Split(" ")
                            sReadBuf = token(token.Length - 1)
                            sw11.WriteLine(sReadBuf)
                        Next
                    End If
                End Using
            End Using

        Catch ex As Exception
            Return -1
        End Try

        Return 0
    End Function

    Public Function Chk_File_wav(ByVal OpenFileName As String) As Int32
        Dim sReadBuf As String
        Dim token() As String
        Dim ncnt As Integer = 0 '項目数


        Try
            Using sr As New IO.StreamReader(OpenFileName,
                                System.Text.Encoding.GetEncoding("Shift-JIS"))
                '１行ずつ読み込む
                sReadBuf = sr.ReadLine()
                sReadBuf = sr.ReadLine()
                sReadBuf = sr.ReadLine()
                sReadBuf = Trim(sReadBuf)
                token = sReadBuf.Split(" ")

                ncnt = 0 '項目数

                For lp1 = 0 To token.Length - 1
                    ' Empty tokens from repeated spaces are not counted, so "  0.01   5.0" counts
                    ' 2.
                    If token(lp1) <> "" Then ncnt = ncnt + 1
                Next
            End Using
        Catch ex As Exception
            Return -1
        End Try

        Dim nsw1% = 0
        ' Exactly one value means format 0; any other count, zero included, means format 1.
        If ncnt = 1 Then nsw1% = 0 Else nsw1% = 1

        Return nsw1
    End Function

    Public Function FileOpen_spc(ByVal sw As Int32, ByVal FileName As String)
        Dim nsw, act As Integer, FN As String

        If sw = 0 Then '選択
            With frmShindo.OpenFileDialog1
                .FileName = "" '上書きデータを書く
                .Filter = "照査用震度算出_出力波形|*.*|FLIP用出力波形〔24〕|*.*"
                .InitialDirectory = PIR_FPath
            End With

            If frmShindo.OpenFileDialog1.ShowDialog() = DialogResult.OK Then
                FN = frmShindo.OpenFileDialog1.FileName
            Else
                FN = ""
                Return -1
            End If
        Else '読込み済み
            FN = FileName
        End If

        Call GetFilePath(FN, PIR_SPath, PIR_STTLE)

        ' FilterIndex is read even when no dialog was shown, so it keeps whatever filter the
        ' dialog had from its last use; index 1 is the first filter.
        If frmShindo.OpenFileDialog1.FilterIndex = 1 Then
            nsw = 0
        Else
            nsw = 1
        End If

        act = OpneFile_wav(nsw, FN)

        Return act
    End Function

    ''' <summary>
    ''' The caller fixes the format with nsw, and the dialog offers only that format's filter, so
    ''' FilterIndex is not used to choose.
    ''' </summary>
    Public Function FileOpen_spc_2(ByVal sw As Int32, ByVal nsw As Int32, ByVal FileName As String)
        Dim act As Int32, FN As String

        If sw = 0 Then '選択
            With frmShindo.OpenFileDialog1
                .FileName = "" '上書きデータを書く
                If nsw = 0 Then
                    .Filter = "照査用震度算出_出力波形|*.*"
                Else
                    .Filter = "FLIP用出力波形〔24〕|*.*"
                End If
                .InitialDirectory = PIR_FPath
            End With

            If frmShindo.OpenFileDialog1.ShowDialog() = DialogResult.OK Then
                FN = frmShindo.OpenFileDialog1.FileName
            Else
                FN = ""
                Return -1
            End If
        Else '読込み済み
            FN = FileName
        End If

        Call GetFilePath(FN, PIR_SPath, PIR_STTLE)

        Dim aa = frmShindo.OpenFileDialog1.FilterIndex

        act = OpneFile_wav(nsw, FN)

        Return act
    End Function


End Module
