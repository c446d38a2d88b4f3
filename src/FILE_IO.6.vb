' Loads and saves per-pile section data as a Shift-JIS text file. It also writes small hand-off
' files that pass the current file title and path, mode numbers and timestamps to other processes.
' OpenFileAs_KuiSgn and SaveFileAs_KuiSgn walk the same pile grid, rows 1 to KuiCount(0) by
' columns 1 to KuiCount(1), so their line orders must match. Most routines first switch the
' process's current drive and folder to PIR_PATH and then use bare file names, so they depend on
' that switch and leave it in place. Run_PirFileCreate clears old result files for a mode, writes
' CAL_FILE, then runs PirFileCreate.exe and waits for it.
Option Strict Off
Option Explicit On

Partial Module FILE_IO

    ''' <summary>
    ''' Reads the file written by SaveFileAs_KuiSgn, line for line in the same order. On any error
    ''' 1 is returned; piles read before the failure keep their new values and the rest keep their
    ''' old ones.
    ''' </summary>
    Public Function OpenFileAs_KuiSgn(ByVal OpenFileName As String)
        Try
            Dim i As Integer, j As Integer
            Dim wk As String

            Dim st As New System.IO.StreamReader(OpenFileName, System.Text.Encoding.GetEncoding("Shift-JIS"))

            Using st
                ' The first line is the version number written by the saver, and it picks the
                ' layout below. Val gives 0 for non-numeric text, and 0 <= 15109, so such a file
                ' is read with the old layout.
                wk = st.ReadLine
                CHK_SYS_VER = Val(wk)

                ' Skips the "$杭任意諸元" heading line.
                wk = st.ReadLine
                For i = 1 To Blgdata.Kihon.KuiCount(0)
                    For j = 1 To Blgdata.Kihon.KuiCount(1)

                        ' Skips the per-pile heading line. Each value line holds an 11-character
                        ' number field followed by a label, so Mid(wk, 1, 11) keeps only the
                        ' number; "       12.5     $杭幅(mm)" gives 12.5.
                        wk = st.ReadLine
                        wk = st.ReadLine
                        Pile(i).KRow(j).Kui.KKS.m_iH = Val(Mid(wk, 1, 11))
                        wk = st.ReadLine
                        Pile(i).KRow(j).Kui.KKS.m_dD = Val(Mid(wk, 1, 11))
                        wk = st.ReadLine
                        Pile(i).KRow(j).Kui.KKS.m_dt = Val(Mid(wk, 1, 11))
                        ' Files at or below version 15109 hold a single section per pile. m_in is
                        ' not read in this branch, so it keeps whatever value it had before.
                        If CHK_SYS_VER <= 15109 Then
                            wk = st.ReadLine
                            Pile(i).KRow(j).Kui.KKS.m_dAs(0) = Val(Mid(wk, 1, 11))
                            wk = st.ReadLine
                            Pile(i).KRow(j).Kui.KKS.m_dIs(0) = Val(Mid(wk, 1, 11))
                            ' The old layout has no out-of-plane value, so it is copied from the
                            ' in-plane one.
                            Pile(i).KRow(j).Kui.KKS.m_dI2(0) = Pile(i).KRow(j).Kui.KKS.m_dIs(0)
                            ' These two lines are read only to stay in step with the file and are
                            ' discarded.
                            wk = st.ReadLine
                            wk = st.ReadLine
                            ' The pile type for section 0 is taken from the pile's existing
                            ' kui(0), not from the file.
                            Pile(i).KRow(j).Kui.KKS.Kui_s(0) = Pile(i).KRow(j).Kui.kui(0)
                        Else

                            ' m_in is the highest index, not a count. The loop reads m_in + 1
                            ' groups of six lines, so m_in = 2 reads 18 lines. The arrays must
                            ' hold at least m_in + 1 elements; otherwise the exception ends the
                            ' read with 1.
                            wk = st.ReadLine
                            Pile(i).KRow(j).Kui.KKS.m_in = Val(Mid(wk, 1, 11))

                            For k As Integer = 0 To Pile(i).KRow(j).Kui.KKS.m_in
                                wk = st.ReadLine
                                Pile(i).KRow(j).Kui.KKS.m_dHyoko(k) = Val(Mid(wk, 1, 11))
                                wk = st.ReadLine
                                Pile(i).KRow(j).Kui.KKS.Kui_s(k) = Val(Mid(wk, 1, 11))
                                wk = st.ReadLine
                                Pile(i).KRow(j).Kui.KKS.m_dAs(k) = Val(Mid(wk, 1, 11))
                                wk = st.ReadLine
                                Pile(i).KRow(j).Kui.KKS.m_dIs(k) = Val(Mid(wk, 1, 11))
                                wk = st.ReadLine
                                Pile(i).KRow(j).Kui.KKS.m_dI2(k) = Val(Mid(wk, 1, 11))
                                wk = st.ReadLine
                                Pile(i).KRow(j).Kui.KKS.m_dTgn(k) = Val(Mid(wk, 1, 11))
                            Next
                        End If
                    Next
                Next
            End Using
        Catch ex As Exception
            Return 1
        End Try

        Return 0
    End Function

    ''' <summary>
    ''' The line order here must stay in step with OpenFileAs_KuiSgn. On any error 1 is returned,
    ''' otherwise 0.
    ''' </summary>
    Public Function SaveFileAs_KuiSgn(ByVal SaveFileName As String)
        Try
            Dim i As Integer, j As Integer
            Dim wk As String

            Dim st As New System.IO.StreamWriter(SaveFileName, False, System.Text.Encoding.GetEncoding("Shift-JIS"))

            Using st
                ' The version goes first because the reader chooses its layout from this number.
                ' This writer always emits the layout that includes m_in.
                wk = SysVer.SYS_VER_NUM
                st.WriteLine(wk)

                wk = "$杭任意諸元"
                st.WriteLine(wk)

                For i = 1 To Blgdata.Kihon.KuiCount(0)
                    For j = 1 To Blgdata.Kihon.KuiCount(1)
                        ' Heading line per pile; the reader skips it without checking i or j.
                        wk = "$杭　平" & StrTool.ValToStr(i, "#0", 3) & "　直" & StrTool.ValToStr(j, "#0", 3)
                        st.WriteLine(wk)
                        ' The reader parses only the first 11 characters of each line, so the text
                        ' after the spaces is a label for people and is ignored on load.
                        wk = StrTool.ValToStr(Pile(i).KRow(j).Kui.KKS.m_iH, "0", 11) & "     " & "$杭種類　0：鋼管杭　1：Ｈ型杭"
                        st.WriteLine(wk)
                        wk = StrTool.ValToStr(Pile(i).KRow(j).Kui.KKS.m_dD, "0.0", 11) & "     " & "$杭幅(mm)"
                        st.WriteLine(wk)
                        wk = StrTool.ValToStr(Pile(i).KRow(j).Kui.KKS.m_dt, "0.0", 11) & "     " & "$杭奥行き(mm)"
                        st.WriteLine(wk)
                        ' Written as the highest index, matching the reader's loop of m_in + 1
                        ' groups of six lines.
                        wk = StrTool.ValToStr(Pile(i).KRow(j).Kui.KKS.m_in, "0", 11) & "     " & "$データ数"
                        st.WriteLine(wk)

                        For k As Integer = 0 To Pile(i).KRow(j).Kui.KKS.m_in
                            wk = StrTool.ValToStr(Pile(i).KRow(j).Kui.KKS.m_dHyoko(k), "0.000", 11) & "     " & "$標高(m)"
                            st.WriteLine(wk)
                            wk = StrTool.ValToStr(Pile(i).KRow(j).Kui.KKS.Kui_s(k), "##0", 11) & "     " & "$杭種類"
                            st.WriteLine(wk)
                            wk = StrTool.ValToStr(Pile(i).KRow(j).Kui.KKS.m_dAs(k), "0.0", 11) & "     " & "$断面積(cm2)"
                            st.WriteLine(wk)
                            wk = StrTool.ValToStr(Pile(i).KRow(j).Kui.KKS.m_dIs(k), "0.0", 11) & "     " & "$断面二次モーメント－面内(cm4)"
                            st.WriteLine(wk)
                            wk = StrTool.ValToStr(Pile(i).KRow(j).Kui.KKS.m_dI2(k), "0.0", 11) & "     " & "$断面二次モーメント－面外(cm4)"
                            st.WriteLine(wk)
                            wk = StrTool.ValToStr(Pile(i).KRow(j).Kui.KKS.m_dTgn(k), "0.0", 11) & "     " & "$継手位置逓減率"
                            st.WriteLine(wk)
                        Next
                    Next
                Next
            End Using
        Catch ex As Exception
            Return 1
        End Try

        Return 0
    End Function

    ''' <summary>
    ''' Writes the current date and the current time on two lines of TIMEDATE in PIR_PATH. Any error
    ''' is swallowed.
    ''' </summary>
    Public Sub Save_TIME()
        ChDrive(PIR_PATH)
        ChDir(PIR_PATH)

        Try
            Using st As New System.IO.StreamWriter("TIMEDATE", False, System.Text.Encoding.GetEncoding("Shift-JIS"))
                ' "HH" is the 24-hour clock.
                st.WriteLine(Format(Now, "yy/MM/dd"))
                st.WriteLine(Format(Now, "HH:mm:ss"))
            End Using
        Catch ex As Exception
        End Try
    End Sub

    Public Sub Save_CAL_DATA(ByVal m As Integer, ByVal n As Integer)
        ChDrive(PIR_PATH)
        ChDir(PIR_PATH)

        Try
            Using st As New System.IO.StreamWriter("CAL_DATA", False, System.Text.Encoding.GetEncoding("Shift-JIS"))
                ' Drops the last four characters of the title, so "ABCD.xyz" becomes "ABCD". A
                ' title shorter than four characters makes Left throw after the file was already
                ' opened for overwrite, leaving CAL_DATA empty.
                st.WriteLine(Left(PIR_FTitle, Len(PIR_FTitle) - 4))
                st.WriteLine(PIR_FPath)
                st.WriteLine(m)
                st.WriteLine(n)
            End Using
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same four-line layout as Save_CAL_DATA(m, n), written to EKN_DATA instead.
    ''' </summary>
    Public Sub Save_EKN_DATA(ByVal m As Integer, ByVal n As Integer)
        ChDrive(PIR_PATH)
        ChDir(PIR_PATH)

        Try
            Using st As New System.IO.StreamWriter("EKN_DATA", False, System.Text.Encoding.GetEncoding("Shift-JIS"))
                st.WriteLine(Left(PIR_FTitle, Len(PIR_FTitle) - 4))
                st.WriteLine(PIR_FPath)
                st.WriteLine(m)
                st.WriteLine(n)
            End Using
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' JSN_DATA holds only the single mode value m.
    ''' </summary>
    Public Sub Save_JSN_DATA(ByVal m As Integer)
        ChDrive(PIR_PATH)
        ChDir(PIR_PATH)

        Try
            Using st As New System.IO.StreamWriter("JSN_DATA", False, System.Text.Encoding.GetEncoding("Shift-JIS"))
                st.WriteLine(m)
            End Using
        Catch ex As Exception
        End Try
    End Sub


    ' 解析データ 日時 作成
    Public Sub Save_TIME_AND_CAL_DATA()
        ' Calls the parameterless overload, which writes CAL_FL_DAT with the title and path only,
        ' not the four-line CAL_DATA.
        Save_CAL_DATA()
        Save_CAL_TIME()

    End Sub

    ' 解析データ 日時 作成
    Public Sub Save_CAL_TIME()
        ChDrive(PIR_PATH)
        ChDir(PIR_PATH)

        Try
            Using st As New System.IO.StreamWriter("CAL_TM_DAT", False, System.Text.Encoding.GetEncoding("Shift-JIS"))
                st.WriteLine(Format(Now, "yy/MM/dd"))
                st.WriteLine(Format(Now, "HH:mm:ss"))
            End Using
        Catch ex As Exception
        End Try
    End Sub


    ' 解析データファイル作成
    Public Sub Save_CAL_DATA()
        ChDrive(PIR_PATH)
        ChDir(PIR_PATH)

        Try
            Using st As New System.IO.StreamWriter("CAL_FL_DAT", False, System.Text.Encoding.GetEncoding("Shift-JIS"))
                st.WriteLine(Left(PIR_FTitle, Len(PIR_FTitle) - 4))
                st.WriteLine(PIR_FPath)
            End Using
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns the numeric value of the first line of CAL_FLG.DAT. A missing or unreadable file
    ''' gives 1, and non-numeric text gives 0.
    ''' </summary>
    Public Function Read_Cal_FLG() As Integer
        ChDrive(PIR_PATH)
        ChDir(PIR_PATH)

        Try
            Using st1 As New System.IO.StreamReader("CAL_FLG.DAT", System.Text.Encoding.GetEncoding("Shift-JIS"))
                Return Val(st1.ReadLine())
            End Using
        Catch ex As Exception
            Return 1
        End Try
    End Function

    ''' <summary>
    ''' CAL_FLG.DAT の内容によってフラグをセットし、
    ''' 実行すべき解析モードを返す関数。
    ''' </summary>
    ''' <returns>
    ''' CAL_FLG.DAT に記載されていた解析モードを返す関数。
    ''' </returns>
    Public Function Chk_FLG_FILE(ByRef sw As Integer) As Integer
        ' sw ends as 1 only when the flag is 1. Every other value, including 0 and 2, leaves it 0.
        Dim Cal_FLG As Integer = Read_Cal_FLG()
        sw = 0
        If Cal_FLG = 1 Then
            sw = 1
        ElseIf Cal_FLG = 2 Then
            sw = 0
        End If
        Return Cal_FLG
    End Function

    ''' <summary>
    ''' Writes one line and increments the caller's counter p by reference, so callers can track how
    ''' many lines they have written.
    ''' </summary>
    Public Sub F_WriteLine(ByVal Sr As System.IO.StreamWriter, ByVal wk As String, ByRef p As Integer)
        Sr.WriteLine(wk)
        p = p + 1
    End Sub

    ''' <summary>
    ''' CAL_FILE is the input read by PirFileCreate.exe: a fixed tag line, then PIR_CPATH, m and n.
    ''' </summary>
    Public Sub Save_CAL_FILE(ByVal m As Integer, ByVal n As Integer)
        ChDrive(PIR_PATH)
        ChDir(PIR_PATH)

        Try
            Using st As New System.IO.StreamWriter("CAL_FILE", False, System.Text.Encoding.GetEncoding("Shift-JIS"))
                st.WriteLine("Cal_Pir3")
                st.WriteLine(PIR_CPATH)
                st.WriteLine(CStr(m))
                st.WriteLine(CStr(n))
            End Using
        Catch ex As Exception
        End Try
    End Sub

    Public Function Run_PirFileCreate(ByVal m As Integer, ByVal n As Integer) As Integer

        ' 作成フォルダ設定
        ChDrive(PIR_PATH)
        ChDir(PIR_PATH)

        Try
            ' m = 0 deletes nothing. For other m, n selects the result set to clear (0, 1 or 2),
            ' and any other n deletes nothing. Each Kill is guarded by Dir$ so that a pattern with
            ' no matches is not passed to Kill.
            If m <> 0 Then

                If n = 0 Then
                    If Dir$("*.csv") <> "" Then
                        Kill("*.csv")
                    End If
                    If Dir$("kekka*.dat") <> "" Then
                        Kill("kekka*.dat")
                    End If

                ElseIf n = 1 Then
                    If Dir$("*.csw") <> "" Then
                        Kill("*.csw")
                    End If

                ElseIf n = 2 Then
                    If Dir$("*.csj") <> "" Then
                        Kill("*.csj")
                    End If

                    If Dir$("PIR_WIN_JS*.CAL") <> "" Then
                        Kill("PIR_WIN_JS*.CAL")
                    End If

                    If Dir$("PIR_KuiPST.sPST") <> "" Then
                        Kill("PIR_KuiPST.sPST")
                    End If

                End If
            End If

        Catch ex As Exception
            ' Returns 1 when the clean-up fails, before CAL_FILE is touched. This is distinct from
            ' the -1 returned by the launch step.
            Return 1
        End Try

        Try
            ' CAL_FILE must exist before the tool starts. Save_CAL_FILE swallows its own errors,
            ' so any old copy is removed first and the tool is not started unless a new one exists.
            If Dir$("CAL_FILE") <> "" Then
                Kill("CAL_FILE")
            End If
            Save_CAL_FILE(m, n)
            If Dir$("CAL_FILE") = "" Then
                Return -1
            End If

            ' WaitForExit blocks the caller until the tool finishes. The exit code is not read, so
            ' 0 means only that the tool ran.
            Dim procE As System.Diagnostics.Process = System.Diagnostics.Process.Start("PirFileCreate.exe")
            procE.WaitForExit()
            procE.Dispose()

        Catch ex As Exception
            Return -1
        End Try
        Return 0
    End Function

    ' HTML
    Public Sub Save_HTML_EXEPATH_FILE(ByVal EXE_Path As String)
        ' Writes the given path alone to HTML_EXE_PATH in PIR_PATH. Errors are swallowed.
        ChDrive(PIR_PATH)
        ChDir(PIR_PATH)

        Try
            Using st As New System.IO.StreamWriter("HTML_EXE_PATH", False, System.Text.Encoding.GetEncoding("Shift-JIS"))
                st.WriteLine(EXE_Path)
            End Using
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' フォームの状態 キャプチャ用構造体
    ''' </summary>
    Public Structure FormState
        Public CAL As Integer
        Public Dirty As Integer
    End Structure

    ''' <summary>
    ''' フォームの位置、サイズを保存します。
    ''' </summary>
    ''' <param name="Form">保存するフォームを指定します。</param>
    Public Sub Save_MF_POS(ByVal Form As Form)

        ChDrive(PIR_PATH)
        ChDir(PIR_PATH)

        Try
            Dim wk As String

            ' Writes X, Y, Width and Height on four lines in that order. The integers gain a ".0"
            ' from the format, so any reader must parse them as decimals in this order.
            Dim st As New System.IO.StreamWriter("MF_POS", False, System.Text.Encoding.GetEncoding("Shift-JIS"))

            Using st
                wk = StrTool.ValToStr(Form.Location.X, "####0.0", 11)
                st.WriteLine(wk)
                wk = StrTool.ValToStr(Form.Location.Y, "####0.0", 11)
                st.WriteLine(wk)
                wk = StrTool.ValToStr(Form.Size.Width, "####0.0", 11)
                st.WriteLine(wk)
                wk = StrTool.ValToStr(Form.Size.Height, "####0.0", 11)
                st.WriteLine(wk)

            End Using
        Catch ex As Exception

        End Try

    End Sub

End Module
