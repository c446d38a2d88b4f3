' Reads and writes fixed-width Shift-JIS text files that fill, or dump, arrays held in the shared
' Blgdata object, and after some loads mirrors the result into Chk_Blg. Every reader takes each
' value with Val(Mid(line, start, width)), so the column positions in a reader must match the
' widths its saver writes. The hollow-section loaders call Set_Horo_PCK_Aps_Data for each strand,
' and that lookup searches the PC_Kzi table filled by Read_PCKozai_Data, so the material file must
' be loaded before any hollow-section file. The custom hollow-section loader appends after the
' HoroNumber entries set by Read_Horo_Data_PCK, so the standard file must be read first.
Option Explicit On
Imports System.IO
Module Gaibu_Input

    ''' <summary>
    ''' Loads BK2018.COF from PIR_PATH into Blgdata.BK2018 and then copies the block into Chk_Blg.
    ''' Any exception inside the Try is swallowed, so the caller always gets 0 and cannot tell that
    ''' the load failed.
    ''' </summary>
    Function Open_B_KS_COF_2018() As Object
        ' The current drive and directory are switched first so that the bare file name below
        ' resolves inside PIR_PATH. These two calls sit outside the Try, so an error here still
        ' reaches the caller.
        ChDrive(PIR_PATH)
        ChDir(PIR_PATH)
        Try
            ' sw = 1 makes the reader skip one leading header line. Open_B_KS_2018 swallows its
            ' own exceptions, so the copy on the next line runs even when the read stopped part
            ' way.
            Call Open_B_KS_2018("BK2018.COF", 1)
            Call Copy_BKS_2018(Blgdata, Chk_Blg)
        Catch ex As Exception
        End Try
        Return 0
    End Function
    ''' <summary>
    ''' Reads exactly 15 data lines into BK2018(0..14), each holding three 11-character numeric
    ''' fields (GS, GR, mG). A nonzero sw first discards one extra line. Errors are swallowed and 0
    ''' is always returned, so any entries not yet reached keep their previous values.
    ''' </summary>
    Function Open_B_KS_2018(ByVal OpenFileName As String, ByVal sw As Integer) As Object
        Try
            Dim inpstr As String
            Dim st As Integer
            Dim cr As Integer
            Using sr As System.IO.StreamReader = New System.IO.StreamReader(OpenFileName, System.Text.Encoding.GetEncoding("Shift-JIS"))
                If sw <> 0 Then
                    inpstr = sr.ReadLine
                End If
                ' The record count is fixed at 15 and is not stored in the file; a shorter file
                ' leaves the remaining entries as whatever Val makes of the missing lines.
                For cr = 0 To 14
                    inpstr = sr.ReadLine
                    st = 1
                    ' Fields start at columns 1, 12 and 23. For a line whose first 11 characters
                    ' are "     123.45", GS becomes 123.45.
                    Blgdata.BK2018(cr).GS = Val(Mid(inpstr, st, 11))
                    st += 11
                    Blgdata.BK2018(cr).GR = Val(Mid(inpstr, st, 11))
                    st += 11
                    Blgdata.BK2018(cr).mG = Val(Mid(inpstr, st, 11))
                Next cr


            End Using
        Catch ex As Exception
        End Try
        Return 0
    End Function
    ''' <summary>
    ''' Writes the 15 BK2018 rows as three 11-wide "#0.00" fields in the same column layout that
    ''' Open_B_KS_2018 reads. No header line is written, so the output matches a read with sw = 0.
    ''' Errors are swallowed and 0 is returned.
    ''' </summary>
    Function Save_B_KS_2018(ByVal SaveFileName As String) As Object
        Try
            Dim outstr As String
            Dim cr As Integer
            Using sw As System.IO.StreamWriter = New System.IO.StreamWriter(SaveFileName, False, System.Text.Encoding.GetEncoding("Shift-JIS"))
                For cr = 0 To 14
                    outstr = StrTool.ValToStr(Blgdata.BK2018(cr).GS, "#0.00", 11) & StrTool.ValToStr(Blgdata.BK2018(cr).GR, "#0.00", 11) & StrTool.ValToStr(Blgdata.BK2018(cr).mG, "#0.00", 11)
                    sw.WriteLine(outstr)
                Next cr
            End Using
        Catch ex As Exception
        End Try
        Return 0
    End Function
    ''' <summary>
    ''' Loads B_KS.COF from PIR_PATH with one skip line before every count and record, and copies
    ''' the result into Chk_Blg only if the read reported success. Returns 1 on failure, 0
    ''' otherwise.
    ''' </summary>
    Function Open_B_KS_COF_2007() As Object
        ChDrive(PIR_PATH)
        ChDir(PIR_PATH)
        Try
            ' A failed read returns before the copy, so Chk_Blg keeps its old contents.
            If Open_B_KS_2007("B_KS.COF", 1) <> 0 Then Return 1
            Call Copy_BKS_2007(Blgdata, Chk_Blg)
        Catch ex As Exception
            Return 1
        End Try
        Return 0
    End Function
    ''' <summary>
    ''' Reads a nested, count-driven layout. It has three BK blocks, each with a count of Gn groups,
    ''' and each group has a count of records. Then come three KK groups, each with a record count,
    ''' and finally two MK lines. When sw is nonzero, a single line is discarded before every count
    ''' line, every record and the MK section. Any exception, including an index beyond the arrays
    ''' sized elsewhere, returns 1. Values assigned before the failure are kept.
    ''' </summary>
    Function Open_B_KS_2007(ByVal OpenFileName As String, ByVal sw As Integer) As Object
        Try
            Dim inpstr As String
            Dim rn As Integer
            Dim gn As Integer
            Dim kt As Integer
            Using sr As New System.IO.StreamReader(OpenFileName, System.Text.Encoding.GetEncoding("Shift-JIS"))
                ' Example with 2 groups of 3 records: with sw = 0 one rn block spans 1 + 2 × (1 +
                ' 3 × 13) = 81 lines; with sw = 1 it spans 2 + 2 × (2 + 3 × 14) = 90 lines.
                For rn = 0 To 2
                    If sw <> 0 Then
                        inpstr = sr.ReadLine
                    End If
                    inpstr = sr.ReadLine
                    ' The group count comes from the first 10 characters of the count line. A
                    ' count of 0 makes the loop run no times, so no group lines are consumed.
                    For gn = 0 To CInt(Val(Mid(inpstr, 1, 10))) - 1
                        If sw <> 0 Then
                            inpstr = sr.ReadLine
                        End If
                        inpstr = sr.ReadLine
                        For kt = 0 To CInt(Val(Mid(inpstr, 1, 10))) - 1
                            If sw <> 0 Then
                                inpstr = sr.ReadLine
                            End If
                            inpstr = sr.ReadLine
                            ' Each record occupies 13 consecutive lines. Multi-value lines hold
                            ' 10-character fields starting at columns 1, 11, 21 and 31.
                            With Blgdata.BK(rn).Gn(gn)
                                .BeT(kt) = Val(Mid(inpstr, 1, 10))
                                inpstr = sr.ReadLine
                                .Pft(kt) = Val(Mid(inpstr, 1, 10))
                                inpstr = sr.ReadLine
                                .Gko(kt) = Val(Mid(inpstr, 1, 10))
                                .Ako(kt) = Val(Mid(inpstr, 11, 10))
                                .Mko(kt) = Val(Mid(inpstr, 21, 10))
                                .Vko(kt) = Val(Mid(inpstr, 31, 10))
                                inpstr = sr.ReadLine
                                .GKh(kt) = Val(Mid(inpstr, 1, 10))
                                .AKh(kt) = Val(Mid(inpstr, 11, 10))
                                .MKh(kt) = Val(Mid(inpstr, 21, 10))
                                .VKh(kt) = Val(Mid(inpstr, 31, 10))
                                inpstr = sr.ReadLine
                                .GPk(kt) = Val(Mid(inpstr, 1, 10))
                                .APk(kt) = Val(Mid(inpstr, 11, 10))
                                .MPk(kt) = Val(Mid(inpstr, 21, 10))
                                .VPk(kt) = Val(Mid(inpstr, 31, 10))
                                inpstr = sr.ReadLine
                                .Gqk(kt) = Val(Mid(inpstr, 1, 10))
                                inpstr = sr.ReadLine
                                .Gak(kt) = Val(Mid(inpstr, 1, 10))
                                inpstr = sr.ReadLine
                                .GPs(kt) = Val(Mid(inpstr, 1, 10))
                                inpstr = sr.ReadLine
                                .Gc0(kt) = Val(Mid(inpstr, 1, 10))
                                inpstr = sr.ReadLine
                                .Gn0(kt) = Val(Mid(inpstr, 1, 10))
                                inpstr = sr.ReadLine
                                .Gh1(kt) = Val(Mid(inpstr, 1, 10))
                                .Gh2(kt) = Val(Mid(inpstr, 11, 10))
                                inpstr = sr.ReadLine
                                .Ga1(kt) = Val(Mid(inpstr, 1, 10))
                                .Ga2(kt) = Val(Mid(inpstr, 11, 10))
                                inpstr = sr.ReadLine
                                .Ga3(kt) = Val(Mid(inpstr, 1, 10))
                                .Ga4(kt) = Val(Mid(inpstr, 11, 10))
                            End With
                        Next kt
                    Next gn
                Next rn
                ' The KK section repeats the same 13-line record layout, with one count level less
                ' because each KK entry holds its records directly.
                For gn = 0 To 2
                    If sw <> 0 Then
                        inpstr = sr.ReadLine
                    End If
                    inpstr = sr.ReadLine
                    For kt = 0 To CInt(Val(Mid(inpstr, 1, 10))) - 1
                        If sw <> 0 Then
                            inpstr = sr.ReadLine
                        End If
                        inpstr = sr.ReadLine
                        Blgdata.KK(gn).BeT(kt) = Val(Mid(inpstr, 1, 10))
                        inpstr = sr.ReadLine
                        Blgdata.KK(gn).Pft(kt) = Val(Mid(inpstr, 1, 10))
                        inpstr = sr.ReadLine
                        Blgdata.KK(gn).Gko(kt) = Val(Mid(inpstr, 1, 10))
                        Blgdata.KK(gn).Ako(kt) = Val(Mid(inpstr, 11, 10))
                        Blgdata.KK(gn).Mko(kt) = Val(Mid(inpstr, 21, 10))
                        Blgdata.KK(gn).Vko(kt) = Val(Mid(inpstr, 31, 10))
                        inpstr = sr.ReadLine
                        Blgdata.KK(gn).GKh(kt) = Val(Mid(inpstr, 1, 10))
                        Blgdata.KK(gn).AKh(kt) = Val(Mid(inpstr, 11, 10))
                        Blgdata.KK(gn).MKh(kt) = Val(Mid(inpstr, 21, 10))
                        Blgdata.KK(gn).VKh(kt) = Val(Mid(inpstr, 31, 10))
                        inpstr = sr.ReadLine
                        Blgdata.KK(gn).GPk(kt) = Val(Mid(inpstr, 1, 10))
                        Blgdata.KK(gn).APk(kt) = Val(Mid(inpstr, 11, 10))
                        Blgdata.KK(gn).MPk(kt) = Val(Mid(inpstr, 21, 10))
                        Blgdata.KK(gn).VPk(kt) = Val(Mid(inpstr, 31, 10))
                        inpstr = sr.ReadLine
                        Blgdata.KK(gn).Gqk(kt) = Val(Mid(inpstr, 1, 10))
                        inpstr = sr.ReadLine
                        Blgdata.KK(gn).Gak(kt) = Val(Mid(inpstr, 1, 10))
                        inpstr = sr.ReadLine
                        Blgdata.KK(gn).GPs(kt) = Val(Mid(inpstr, 1, 10))
                        inpstr = sr.ReadLine
                        Blgdata.KK(gn).Gc0(kt) = Val(Mid(inpstr, 1, 10))
                        inpstr = sr.ReadLine
                        Blgdata.KK(gn).Gn0(kt) = Val(Mid(inpstr, 1, 10))
                        inpstr = sr.ReadLine
                        Blgdata.KK(gn).Gh1(kt) = Val(Mid(inpstr, 1, 10))
                        Blgdata.KK(gn).Gh2(kt) = Val(Mid(inpstr, 11, 10))
                        inpstr = sr.ReadLine
                        Blgdata.KK(gn).Ga1(kt) = Val(Mid(inpstr, 1, 10))
                        Blgdata.KK(gn).Ga2(kt) = Val(Mid(inpstr, 11, 10))
                        inpstr = sr.ReadLine
                        Blgdata.KK(gn).Ga3(kt) = Val(Mid(inpstr, 1, 10))
                        Blgdata.KK(gn).Ga4(kt) = Val(Mid(inpstr, 11, 10))
                    Next kt
                Next gn
                ' With sw set, one extra line is consumed before the MK section, in addition to
                ' the skip before each MK line.
                If sw <> 0 Then
                    inpstr = sr.ReadLine
                End If
                ' Two MK lines follow, each holding three 10-character fields for Gsc(0..2).
                For kt = 0 To 1
                    If sw <> 0 Then
                        inpstr = sr.ReadLine
                    End If
                    inpstr = sr.ReadLine
                    Blgdata.MK(kt).Gsc(0) = Val(Mid(inpstr, 1, 10))
                    Blgdata.MK(kt).Gsc(1) = Val(Mid(inpstr, 11, 10))
                    Blgdata.MK(kt).Gsc(2) = Val(Mid(inpstr, 21, 10))
                Next kt
            End Using
        Catch ex As Exception
            Return 1
        End Try
        Return 0
    End Function
    ''' <summary>
    ''' Writes the layout read by Open_B_KS_2007, but with no skip lines, so it matches a read with
    ''' sw = 0. The counts are written as constants rather than taken from the arrays. Each block
    ''' therefore always holds 2 groups of 3 records, and each KK group holds 3 records. Returns 1
    ''' if writing throws.
    ''' </summary>
    Function Save_B_KS_2007(ByVal SaveFileName As String) As Object
        Try
            Dim outstr As String
            Dim rn As Integer
            Dim gn As Integer
            Dim kt As Integer
            Using sw As System.IO.StreamWriter = New System.IO.StreamWriter(SaveFileName, False, System.Text.Encoding.GetEncoding("Shift-JIS"))
                For rn = 0 To 2
                    ' The constant 2 must equal the gn loop bound below; otherwise a reader would
                    ' consume the wrong number of lines.
                    outstr = ValToStr(2, "0", 10)
                    sw.WriteLine(outstr)
                    For gn = 0 To 1
                        ' The constant 3 must match the kt loop bound of 0 To 2, which gives 13 ×
                        ' 3 data lines per group.
                        outstr = ValToStr(3, "0", 10)
                        sw.WriteLine(outstr)
                        For kt = 0 To 2
                            outstr = ValToStr(Blgdata.BK(rn).Gn(gn).BeT(kt), "#0.00", 10)
                            sw.WriteLine(outstr)
                            outstr = ValToStr(Blgdata.BK(rn).Gn(gn).Pft(kt), "#0.00", 10)
                            sw.WriteLine(outstr)
                            outstr = ValToStr(Blgdata.BK(rn).Gn(gn).Gko(kt), "#0.00", 10) & ValToStr(Blgdata.BK(rn).Gn(gn).Ako(kt), "#0.00", 10) & ValToStr(Blgdata.BK(rn).Gn(gn).Mko(kt), "#0.00", 10) & ValToStr(Blgdata.BK(rn).Gn(gn).Vko(kt), "#0.00", 10)
                            sw.WriteLine(outstr)
                            outstr = ValToStr(Blgdata.BK(rn).Gn(gn).GKh(kt), "#0.00", 10) & ValToStr(Blgdata.BK(rn).Gn(gn).AKh(kt), "#0.00", 10) & ValToStr(Blgdata.BK(rn).Gn(gn).MKh(kt), "#0.00", 10) & ValToStr(Blgdata.BK(rn).Gn(gn).VKh(kt), "#0.00", 10)
                            sw.WriteLine(outstr)
                            outstr = ValToStr(Blgdata.BK(rn).Gn(gn).GPk(kt), "#0.00", 10) & ValToStr(Blgdata.BK(rn).Gn(gn).APk(kt), "#0.00", 10) & ValToStr(Blgdata.BK(rn).Gn(gn).MPk(kt), "#0.00", 10) & ValToStr(Blgdata.BK(rn).Gn(gn).VPk(kt), "#0.00", 10)
                            sw.WriteLine(outstr)
                            outstr = ValToStr(Blgdata.BK(rn).Gn(gn).Gqk(kt), "#0.00", 10)
                            sw.WriteLine(outstr)
                            outstr = ValToStr(Blgdata.BK(rn).Gn(gn).Gak(kt), "#0.00", 10)
                            sw.WriteLine(outstr)
                            outstr = ValToStr(Blgdata.BK(rn).Gn(gn).GPs(kt), "#0.00", 10)
                            sw.WriteLine(outstr)
                            outstr = ValToStr(Blgdata.BK(rn).Gn(gn).Gc0(kt), "#0.00", 10)
                            sw.WriteLine(outstr)
                            outstr = ValToStr(Blgdata.BK(rn).Gn(gn).Gn0(kt), "#0.00", 10)
                            sw.WriteLine(outstr)
                            outstr = ValToStr(Blgdata.BK(rn).Gn(gn).Gh1(kt), "#0.00", 10) & ValToStr(Blgdata.BK(rn).Gn(gn).Gh2(kt), "#0.00", 10)
                            sw.WriteLine(outstr)
                            outstr = ValToStr(Blgdata.BK(rn).Gn(gn).Ga1(kt), "#0.00", 10) & ValToStr(Blgdata.BK(rn).Gn(gn).Ga2(kt), "#0.00", 10)
                            sw.WriteLine(outstr)
                            outstr = ValToStr(Blgdata.BK(rn).Gn(gn).Ga3(kt), "#0.00", 10) & ValToStr(Blgdata.BK(rn).Gn(gn).Ga4(kt), "#0.00", 10)
                            sw.WriteLine(outstr)
                        Next kt
                    Next gn
                Next rn
                ' Each KK group gets its own count line, again a constant 3, followed by three
                ' 13-line records.
                For gn = 0 To 2
                    outstr = ValToStr(3, "0", 10)
                    sw.WriteLine(outstr)
                    For kt = 0 To 2
                        outstr = ValToStr(Blgdata.KK(gn).BeT(kt), "#0.00", 10)
                        sw.WriteLine(outstr)
                        outstr = ValToStr(Blgdata.KK(gn).Pft(kt), "#0.00", 10)
                        sw.WriteLine(outstr)
                        outstr = ValToStr(Blgdata.KK(gn).Gko(kt), "#0.00", 10) & ValToStr(Blgdata.KK(gn).Ako(kt), "#0.00", 10) & ValToStr(Blgdata.KK(gn).Mko(kt), "#0.00", 10) & ValToStr(Blgdata.KK(gn).Vko(kt), "#0.00", 10)
                        sw.WriteLine(outstr)
                        outstr = ValToStr(Blgdata.KK(gn).GKh(kt), "#0.00", 10) & ValToStr(Blgdata.KK(gn).AKh(kt), "#0.00", 10) & ValToStr(Blgdata.KK(gn).MKh(kt), "#0.00", 10) & ValToStr(Blgdata.KK(gn).VKh(kt), "#0.00", 10)
                        sw.WriteLine(outstr)
                        outstr = ValToStr(Blgdata.KK(gn).GPk(kt), "#0.00", 10) & ValToStr(Blgdata.KK(gn).APk(kt), "#0.00", 10) & ValToStr(Blgdata.KK(gn).MPk(kt), "#0.00", 10) & ValToStr(Blgdata.KK(gn).VPk(kt), "#0.00", 10)
                        sw.WriteLine(outstr)
                        outstr = ValToStr(Blgdata.KK(gn).Gqk(kt), "#0.00", 10)
                        sw.WriteLine(outstr)
                        outstr = ValToStr(Blgdata.KK(gn).Gak(kt), "#0.00", 10)
                        sw.WriteLine(outstr)
                        outstr = ValToStr(Blgdata.KK(gn).GPs(kt), "#0.00", 10)
                        sw.WriteLine(outstr)
                        outstr = ValToStr(Blgdata.KK(gn).Gc0(kt), "#0.00", 10)
                        sw.WriteLine(outstr)
                        outstr = ValToStr(Blgdata.KK(gn).Gn0(kt), "#0.00", 10)
                        sw.WriteLine(outstr)
                        outstr = ValToStr(Blgdata.KK(gn).Gh1(kt), "#0.00", 10) & ValToStr(Blgdata.KK(gn).Gh2(kt), "#0.00", 10)
                        sw.WriteLine(outstr)
                        outstr = ValToStr(Blgdata.KK(gn).Ga1(kt), "#0.00", 10) & ValToStr(Blgdata.KK(gn).Ga2(kt), "#0.00", 10)
                        sw.WriteLine(outstr)
                        outstr = ValToStr(Blgdata.KK(gn).Ga3(kt), "#0.00", 10) & ValToStr(Blgdata.KK(gn).Ga4(kt), "#0.00", 10)
                        sw.WriteLine(outstr)
                    Next kt
                Next gn
                ' Two MK lines, each with three 10-wide fields, match the last loop of the reader.
                For kt = 0 To 1
                    outstr = ValToStr(Blgdata.MK(kt).Gsc(0), "#0.00", 10) & ValToStr(Blgdata.MK(kt).Gsc(1), "#0.00", 10) & ValToStr(Blgdata.MK(kt).Gsc(2), "#0.00", 10)
                    sw.WriteLine(outstr)
                Next kt
            End Using
        Catch ex As Exception
            Return 1
        End Try
        Return 0
    End Function
    ''' <summary>
    ''' Replaces the whole hollow-section list from FileName. It resets the custom count, sizes the
    ''' array from the first line, and then reads each entry's name, two 8-field section lines, four
    ''' 8-field PC lines, the sw_Edt line, the Np header and Np strand lines. An entry whose Np
    ''' header line is short gets PCKed, PCKzi and PCKei derived from its strands. A long line
    ''' instead overwrites every strand diameter with the stored PCKed. Returns 1 on any exception,
    ''' leaving the entries read so far in place.
    ''' </summary>
    Function Read_Horo_Data_PCK(ByVal FileName As String) As Integer
        Dim Ret As Integer
        Dim Horo As Integer
        Dim inpstr As String
        Dim st As Integer
        Dim Num, Pck As Integer
        Dim Max_kei As Double
        Dim kei As Integer
        Dim Sw As Integer

        Ret = 0
        ' The standard list is reloaded, so custom entries appended earlier no longer count.
        ' Read_Horo_Data_PCK_Cstm must be run again after this.
        HoroCstmNm = 0
        Try
            Using sr As New System.IO.StreamReader(FileName, System.Text.Encoding.GetEncoding("Shift-JIS"))
                inpstr = sr.ReadLine
                ' Only the first 11 characters are parsed, so any trailing label text on the count
                ' line, such as the one the savers append, is ignored.
                HoroNumber = Val(Mid(inpstr, 1, 11))
                ' The array is sized before any entry is filled; the loop indexes Horo(0) to
                ' Horo(HoroNumber - 1).
                Blgdata.Set_Horo_Array(HoroNumber)
                For Horo = 0 To HoroNumber - 1
                    inpstr = sr.ReadLine
                    Blgdata.Jobuko.PC.Horo(Horo).Name = inpstr
                    ' Two lines (Num = 0, 1), each with eight 11-character fields starting at
                    ' columns 1, 12, 23 and so on up to 78.
                    For Num = 0 To 1
                        st = 1
                        inpstr = sr.ReadLine
                        Blgdata.Jobuko.PC.Horo(Horo).Aa(Num) = Val(Mid(inpstr, st, 11))
                        st += 11
                        Blgdata.Jobuko.PC.Horo(Horo).yu(Num) = Val(Mid(inpstr, st, 11))
                        st += 11
                        Blgdata.Jobuko.PC.Horo(Horo).yl(Num) = Val(Mid(inpstr, st, 11))
                        st += 11
                        Blgdata.Jobuko.PC.Horo(Horo).ep(Num) = Val(Mid(inpstr, st, 11))
                        st += 11
                        Blgdata.Jobuko.PC.Horo(Horo).Ii(Num) = Val(Mid(inpstr, st, 11))
                        st += 11
                        Blgdata.Jobuko.PC.Horo(Horo).wu(Num) = Val(Mid(inpstr, st, 11))
                        st += 11
                        Blgdata.Jobuko.PC.Horo(Horo).wl(Num) = Val(Mid(inpstr, st, 11))
                        st += 11
                        Blgdata.Jobuko.PC.Horo(Horo).wp(Num) = Val(Mid(inpstr, st, 11))
                    Next Num
                    ' Four lines of eight 8-character fields fill PC(0..31) in order. For example,
                    ' the third field of the line with Num = 2 goes to PC(2 × 8 + 2) = PC(18).
                    For Num = 0 To 3
                        st = 1
                        inpstr = sr.ReadLine
                        Blgdata.Jobuko.PC.Horo(Horo).PC(Num * 8) = Val(Mid(inpstr, st, 8))
                        st += 8
                        Blgdata.Jobuko.PC.Horo(Horo).PC(Num * 8 + 1) = Val(Mid(inpstr, st, 8))
                        st += 8
                        Blgdata.Jobuko.PC.Horo(Horo).PC(Num * 8 + 2) = Val(Mid(inpstr, st, 8))
                        st += 8
                        Blgdata.Jobuko.PC.Horo(Horo).PC(Num * 8 + 3) = Val(Mid(inpstr, st, 8))
                        st += 8
                        Blgdata.Jobuko.PC.Horo(Horo).PC(Num * 8 + 4) = Val(Mid(inpstr, st, 8))
                        st += 8
                        Blgdata.Jobuko.PC.Horo(Horo).PC(Num * 8 + 5) = Val(Mid(inpstr, st, 8))
                        st += 8
                        Blgdata.Jobuko.PC.Horo(Horo).PC(Num * 8 + 6) = Val(Mid(inpstr, st, 8))
                        st += 8
                        Blgdata.Jobuko.PC.Horo(Horo).PC(Num * 8 + 7) = Val(Mid(inpstr, st, 8))
                    Next Num
                    inpstr = sr.ReadLine
                    Blgdata.Jobuko.PC.Horo(Horo).sw_Edt = Val(Mid(inpstr, 1, 8))

                    inpstr = sr.ReadLine
                    st = 1
                    Blgdata.Jobuko.PC.Horo(Horo).Np = Val(Mid(inpstr, 1, 8))
                    ' A header line holding all four 8-character fields is 32 characters long, so
                    ' a length above 30 means PCKzi, PCKei and PCKed are present. A line that
                    ' holds only Np sets Sw = 1, and those three values are then derived after the
                    ' strands are read.
                    If Len(inpstr) > 30 Then
                        Sw = 0
                        st += 8
                        Blgdata.Jobuko.PC.Horo(Horo).PCKzi = Val(Mid(inpstr, st, 8))
                        st += 8
                        Blgdata.Jobuko.PC.Horo(Horo).PCKei = Val(Mid(inpstr, st, 8))
                        st += 8
                        Blgdata.Jobuko.PC.Horo(Horo).PCKed = Val(Mid(inpstr, st, 8))
                    Else
                        Sw = 1
                    End If

                    ' The strand array must be sized from Np before the loop writes PCK(0) to
                    ' PCK(Np - 1).
                    Blgdata.Jobuko.PC.Horo(Horo).Set_PCK(Blgdata.Jobuko.PC.Horo(Horo).Np)
                    For Pck = 0 To Blgdata.Jobuko.PC.Horo(Horo).Np - 1
                        st = 1
                        inpstr = sr.ReadLine
                        Blgdata.Jobuko.PC.Horo(Horo).PCK(Pck).Kei = Val(Mid(inpstr, st, 8))
                        st += 8
                        Blgdata.Jobuko.PC.Horo(Horo).PCK(Pck).X = Val(Mid(inpstr, st, 8))
                        st += 8
                        Blgdata.Jobuko.PC.Horo(Horo).PCK(Pck).Y = Val(Mid(inpstr, st, 8))
                        st += 8
                        ' The area is looked up from the diameter just read, so PC_Kzi must
                        ' already be loaded. If no table entry matches, Aps is 0.
                        Blgdata.Jobuko.PC.Horo(Horo).PCK(Pck).Aps = Set_Horo_PCK_Aps_Data(Blgdata.Jobuko.PC.Horo(Horo).PCK(Pck).Kei)
                    Next Pck
                    ' Called once per entry after all strands are set, so it sees the complete
                    ' strand list.
                    Call Blgdata.Jobuko.PC.Horo(Horo).Set_Horo_PCK_Sunpo_Data()

                    ' Derived case: PCKed becomes the largest strand diameter. Starting from 0.0,
                    ' an entry with no strands, or with no positive diameters, gets PCKed = 0.
                    If Sw <> 0 Then
                        Max_kei = 0.0
                        For Pck = 0 To Blgdata.Jobuko.PC.Horo(Horo).Np - 1
                            If Max_kei < Blgdata.Jobuko.PC.Horo(Horo).PCK(Pck).Kei Then
                                Max_kei = Blgdata.Jobuko.PC.Horo(Horo).PCK(Pck).Kei
                            End If
                        Next Pck
                        Blgdata.Jobuko.PC.Horo(Horo).PCKed = Max_kei
                        ' Finds the first material Num and size index kei whose diameter is within
                        ' 0.001 of Max_kei. For example, with strands 12.7, 15.2 and 12.7 and
                        ' PC_Kzi(1).Kei(3) = 15.2, the result is PCKzi = 1 and PCKei = 3. Setting
                        ' Sw = 0 leaves the inner loop, and the check at the top of the outer loop
                        ' stops the search. If nothing matches, PCKzi and PCKei are not assigned.
                        For Num = 0 To Blgdata.PC_Num - 1
                            If Sw = 0 Then Exit For
                            For kei = 0 To Blgdata.PC_Kzi(Num).Ns - 1
                                If Math.Abs(Blgdata.PC_Kzi(Num).Kei(kei) - Max_kei) < 0.001 Then
                                    Blgdata.Jobuko.PC.Horo(Horo).PCKzi = Num
                                    Blgdata.Jobuko.PC.Horo(Horo).PCKei = kei
                                    Sw = 0
                                    Exit For
                                End If
                            Next kei
                        Next Num
                    Else
                        ' Stored case: every strand takes the single stored diameter PCKed, and
                        ' its area is looked up again. The per-strand diameters read from the file
                        ' are therefore discarded.
                        For Pck = 0 To Blgdata.Jobuko.PC.Horo(Horo).Np - 1
                            Blgdata.Jobuko.PC.Horo(Horo).PCK(Pck).Kei = Blgdata.Jobuko.PC.Horo(Horo).PCKed
                            Blgdata.Jobuko.PC.Horo(Horo).PCK(Pck).Aps = Set_Horo_PCK_Aps_Data(Blgdata.Jobuko.PC.Horo(Horo).PCK(Pck).Kei)

                        Next Pck
                    End If
                Next Horo
            End Using
        Catch ex As Exception
            Ret = 1
        End Try
        Return Ret
    End Function
    ''' <summary>
    ''' Appends Readnumber custom entries after the HoroNumber + HoroCstmNm entries already present,
    ''' using the same per-entry layout and derivation as Read_Horo_Data_PCK. Calling it repeatedly
    ''' keeps appending. Afterwards the check copy is refreshed. Returns 1 on any exception; in that
    ''' case HoroCstmNm is not increased, because the update comes after the loop.
    ''' </summary>
    Function Read_Horo_Data_PCK_Cstm(ByVal FileName As String) As Integer
        Dim Ret As Integer
        Dim Horo As Integer
        Dim inpstr As String
        Dim st As Integer
        Dim Num, Pck As Integer
        Dim Max_kei As Double
        Dim kei As Integer
        Dim Sw As Integer
        Dim Readnumber As Integer

        Ret = 0
        Try
            Using sr As New System.IO.StreamReader(FileName, System.Text.Encoding.GetEncoding("Shift-JIS"))
                inpstr = sr.ReadLine
                Readnumber = Val(Mid(inpstr, 1, 11))
                ' The array is resized to the new total before the new entries are written. For
                ' example, with HoroNumber = 10, HoroCstmNm = 0 and Readnumber = 3, the size is 13
                ' and entries 10 to 12 are filled.
                Blgdata.Set_Horo_Array(HoroNumber + HoroCstmNm + Readnumber)
                For Horo = HoroNumber + HoroCstmNm To HoroNumber + HoroCstmNm + Readnumber - 1
                    inpstr = sr.ReadLine
                    Blgdata.Jobuko.PC.Horo(Horo).Name = inpstr
                    For Num = 0 To 1
                        st = 1
                        inpstr = sr.ReadLine
                        Blgdata.Jobuko.PC.Horo(Horo).Aa(Num) = Val(Mid(inpstr, st, 11))
                        st += 11
                        Blgdata.Jobuko.PC.Horo(Horo).yu(Num) = Val(Mid(inpstr, st, 11))
                        st += 11
                        Blgdata.Jobuko.PC.Horo(Horo).yl(Num) = Val(Mid(inpstr, st, 11))
                        st += 11
                        Blgdata.Jobuko.PC.Horo(Horo).ep(Num) = Val(Mid(inpstr, st, 11))
                        st += 11
                        Blgdata.Jobuko.PC.Horo(Horo).Ii(Num) = Val(Mid(inpstr, st, 11))
                        st += 11
                        Blgdata.Jobuko.PC.Horo(Horo).wu(Num) = Val(Mid(inpstr, st, 11))
                        st += 11
                        Blgdata.Jobuko.PC.Horo(Horo).wl(Num) = Val(Mid(inpstr, st, 11))
                        st += 11
                        Blgdata.Jobuko.PC.Horo(Horo).wp(Num) = Val(Mid(inpstr, st, 11))
                    Next Num
                    For Num = 0 To 3
                        st = 1
                        inpstr = sr.ReadLine
                        Blgdata.Jobuko.PC.Horo(Horo).PC(Num * 8) = Val(Mid(inpstr, st, 8))
                        st += 8
                        Blgdata.Jobuko.PC.Horo(Horo).PC(Num * 8 + 1) = Val(Mid(inpstr, st, 8))
                        st += 8
                        Blgdata.Jobuko.PC.Horo(Horo).PC(Num * 8 + 2) = Val(Mid(inpstr, st, 8))
                        st += 8
                        Blgdata.Jobuko.PC.Horo(Horo).PC(Num * 8 + 3) = Val(Mid(inpstr, st, 8))
                        st += 8
                        Blgdata.Jobuko.PC.Horo(Horo).PC(Num * 8 + 4) = Val(Mid(inpstr, st, 8))
                        st += 8
                        Blgdata.Jobuko.PC.Horo(Horo).PC(Num * 8 + 5) = Val(Mid(inpstr, st, 8))
                        st += 8
                        Blgdata.Jobuko.PC.Horo(Horo).PC(Num * 8 + 6) = Val(Mid(inpstr, st, 8))
                        st += 8
                        Blgdata.Jobuko.PC.Horo(Horo).PC(Num * 8 + 7) = Val(Mid(inpstr, st, 8))
                    Next Num
                    inpstr = sr.ReadLine
                    Blgdata.Jobuko.PC.Horo(Horo).sw_Edt = Val(Mid(inpstr, 1, 8))

                    inpstr = sr.ReadLine
                    st = 1
                    Blgdata.Jobuko.PC.Horo(Horo).Np = Val(Mid(inpstr, st, 8))
                    If Len(inpstr) > 30 Then
                        Sw = 0
                        st += 8
                        Blgdata.Jobuko.PC.Horo(Horo).PCKzi = Val(Mid(inpstr, st, 8))
                        st += 8
                        Blgdata.Jobuko.PC.Horo(Horo).PCKei = Val(Mid(inpstr, st, 8))
                        st += 8
                        Blgdata.Jobuko.PC.Horo(Horo).PCKed = Val(Mid(inpstr, st, 8))
                    Else
                        Sw = 1
                    End If

                    Blgdata.Jobuko.PC.Horo(Horo).Set_PCK(Blgdata.Jobuko.PC.Horo(Horo).Np)
                    For Pck = 0 To Blgdata.Jobuko.PC.Horo(Horo).Np - 1
                        st = 1
                        inpstr = sr.ReadLine
                        Blgdata.Jobuko.PC.Horo(Horo).PCK(Pck).Kei = Val(Mid(inpstr, st, 8))
                        st += 8
                        Blgdata.Jobuko.PC.Horo(Horo).PCK(Pck).X = Val(Mid(inpstr, st, 8))
                        st += 8
                        Blgdata.Jobuko.PC.Horo(Horo).PCK(Pck).Y = Val(Mid(inpstr, st, 8))
                        st += 8
                        Blgdata.Jobuko.PC.Horo(Horo).PCK(Pck).Aps = Set_Horo_PCK_Aps_Data(Blgdata.Jobuko.PC.Horo(Horo).PCK(Pck).Kei)
                    Next Pck
                    Call Blgdata.Jobuko.PC.Horo(Horo).Set_Horo_PCK_Sunpo_Data()

                    If Sw <> 0 Then
                        Max_kei = 0.0
                        For Pck = 0 To Blgdata.Jobuko.PC.Horo(Horo).Np - 1
                            If Max_kei < Blgdata.Jobuko.PC.Horo(Horo).PCK(Pck).Kei Then
                                Max_kei = Blgdata.Jobuko.PC.Horo(Horo).PCK(Pck).Kei
                            End If
                        Next Pck
                        Blgdata.Jobuko.PC.Horo(Horo).PCKed = Max_kei
                        For Num = 0 To Blgdata.PC_Num - 1
                            If Sw = 0 Then Exit For
                            For kei = 0 To Blgdata.PC_Kzi(Num).Ns - 1
                                If Math.Abs(Blgdata.PC_Kzi(Num).Kei(kei) - Max_kei) < 0.001 Then
                                    Blgdata.Jobuko.PC.Horo(Horo).PCKzi = Num
                                    Blgdata.Jobuko.PC.Horo(Horo).PCKei = kei
                                    Sw = 0
                                    Exit For
                                End If
                            Next kei
                        Next Num
                    Else
                        For Pck = 0 To Blgdata.Jobuko.PC.Horo(Horo).Np - 1
                            Blgdata.Jobuko.PC.Horo(Horo).PCK(Pck).Kei = Blgdata.Jobuko.PC.Horo(Horo).PCKed
                            Blgdata.Jobuko.PC.Horo(Horo).PCK(Pck).Aps = Set_Horo_PCK_Aps_Data(Blgdata.Jobuko.PC.Horo(Horo).PCK(Pck).Kei)

                        Next Pck
                    End If
                Next Horo
                ' The custom count grows only after every entry has been read. A second file of 2
                ' entries in the example above would fill entries 13 and 14 and leave HoroCstmNm =
                ' 5.
                HoroCstmNm += Readnumber
                ChkHoroNumber = HoroNumber + HoroCstmNm
                If HoroCstmNm <> 0 Then
                    ' Chk_Blg is refreshed only when custom entries exist; with HoroCstmNm still 0
                    ' it is left as it was.
                    Call Copy_Jobuko(Blgdata.Jobuko, Chk_Blg.Jobuko, Blgdata, Chk_Blg)
                End If
                ' When Blgdata.HoroNum is below the new total, Blgdata's Horo_T is copied into
                ' Horo_C, and Chk_Blg's Horo_T is re-initialised and then copied from Blgdata's.
                If Blgdata.HoroNum < ChkHoroNumber Then
                    Horo_C.Copy(Blgdata.Jobuko.PC.Horo_T, 0, 0)
                    Chk_Blg.Jobuko.PC.Horo_T.Init()
                    Chk_Blg.Jobuko.PC.Horo_T.Copy(Blgdata.Jobuko.PC.Horo_T, 0, 0)
                End If

            End Using
        Catch ex As Exception
            Ret = 1
        End Try
        Return Ret
    End Function
    ''' <summary>
    ''' Writes all standard and custom entries, HoroNumber + HoroCstmNm in total, in the layout both
    ''' hollow-section readers parse. Because the header always carries all four fields, a reload
    ''' takes the stored-PCKed path. Returns 1 if writing throws.
    ''' </summary>
    Function Save_Horo_Data_PCK(ByVal FileName As String) As Integer
        Dim Ret As Integer
        Dim Horo As Integer
        Dim outstr As String
        Dim Num, Pck As Integer

        Ret = 0
        Try
            Using sw As System.IO.StreamWriter = New System.IO.StreamWriter(FileName, False, System.Text.Encoding.GetEncoding("Shift-JIS"))
                ' The count is written in an 11-character field followed by a fixed label; the
                ' readers parse only the first 11 characters.
                outstr = ValToStr(HoroNumber + HoroCstmNm, "##0", 11) & "     $ホロー桁の種類"
                sw.WriteLine(outstr)
                For Horo = 0 To HoroNumber + HoroCstmNm - 1
                    outstr = Blgdata.Jobuko.PC.Horo(Horo).Name
                    sw.WriteLine(outstr)
                    For Num = 0 To 1
                        ' Aa, yu, yl and ep are written with two decimals and Ii, wu, wl and wp
                        ' with one, so values are rounded to those places on a save-and-reload
                        ' cycle.
                        outstr = ValToStr(Blgdata.Jobuko.PC.Horo(Horo).Aa(Num), "#####0.00", 11) & ValToStr(Blgdata.Jobuko.PC.Horo(Horo).yu(Num), "#####0.00", 11) & ValToStr(Blgdata.Jobuko.PC.Horo(Horo).yl(Num), "#####0.00", 11) & ValToStr(Blgdata.Jobuko.PC.Horo(Horo).ep(Num), "#####0.00", 11) & ValToStr(Blgdata.Jobuko.PC.Horo(Horo).Ii(Num), "######0.0", 11) & ValToStr(Blgdata.Jobuko.PC.Horo(Horo).wu(Num), "######0.0", 11) & ValToStr(Blgdata.Jobuko.PC.Horo(Horo).wl(Num), "######0.0", 11) & ValToStr(Blgdata.Jobuko.PC.Horo(Horo).wp(Num), "######0.0", 11)
                        sw.WriteLine(outstr)
                    Next Num
                    For Num = 0 To 3
                        ' In the second PC line, PC(8) keeps two decimals and PC(9) one. Every
                        ' other PC value is written as an integer, so any fraction in those values
                        ' is rounded away when saved.
                        If Num = 1 Then
                            outstr = ValToStr(Blgdata.Jobuko.PC.Horo(Horo).PC(Num * 8 + 0), "###0.00", 8) & ValToStr(Blgdata.Jobuko.PC.Horo(Horo).PC(Num * 8 + 1), "###0.0", 8) & ValToStr(Blgdata.Jobuko.PC.Horo(Horo).PC(Num * 8 + 2), "###0", 8) & ValToStr(Blgdata.Jobuko.PC.Horo(Horo).PC(Num * 8 + 3), "###0", 8) & ValToStr(Blgdata.Jobuko.PC.Horo(Horo).PC(Num * 8 + 4), "###0", 8) & ValToStr(Blgdata.Jobuko.PC.Horo(Horo).PC(Num * 8 + 5), "###0", 8) & ValToStr(Blgdata.Jobuko.PC.Horo(Horo).PC(Num * 8 + 6), "###0", 8) & ValToStr(Blgdata.Jobuko.PC.Horo(Horo).PC(Num * 8 + 7), "###0", 8)
                        Else
                            outstr = ValToStr(Blgdata.Jobuko.PC.Horo(Horo).PC(Num * 8), "###0", 8) & ValToStr(Blgdata.Jobuko.PC.Horo(Horo).PC(Num * 8 + 1), "###0", 8) & ValToStr(Blgdata.Jobuko.PC.Horo(Horo).PC(Num * 8 + 2), "###0", 8) & ValToStr(Blgdata.Jobuko.PC.Horo(Horo).PC(Num * 8 + 3), "###0", 8) & ValToStr(Blgdata.Jobuko.PC.Horo(Horo).PC(Num * 8 + 4), "###0", 8) & ValToStr(Blgdata.Jobuko.PC.Horo(Horo).PC(Num * 8 + 5), "###0", 8) & ValToStr(Blgdata.Jobuko.PC.Horo(Horo).PC(Num * 8 + 6), "###0", 8) & ValToStr(Blgdata.Jobuko.PC.Horo(Horo).PC(Num * 8 + 7), "###0", 8)
                        End If
                        sw.WriteLine(outstr)
                    Next Num
                    outstr = ValToStr(Blgdata.Jobuko.PC.Horo(Horo).sw_Edt, "0", 8)
                    sw.WriteLine(outstr)

                    ' Np, PCKzi and PCKei are written as integers and PCKed with one decimal. On
                    ' reload, the stored PCKed replaces every strand's diameter.
                    outstr = ValToStr(Blgdata.Jobuko.PC.Horo(Horo).Np, "#0", 8) & ValToStr(Blgdata.Jobuko.PC.Horo(Horo).PCKzi, "#0", 8) & ValToStr(Blgdata.Jobuko.PC.Horo(Horo).PCKei, "#0", 8) & ValToStr(Blgdata.Jobuko.PC.Horo(Horo).PCKed, "##0.0", 8)
                    sw.WriteLine(outstr)
                    For Pck = 0 To Blgdata.Jobuko.PC.Horo(Horo).Np - 1
                        ' Strand diameter keeps one decimal, and X and Y keep two.
                        outstr = ValToStr(Blgdata.Jobuko.PC.Horo(Horo).PCK(Pck).Kei, "##0.0", 8) & ValToStr(Blgdata.Jobuko.PC.Horo(Horo).PCK(Pck).X, "##0.00", 8) & ValToStr(Blgdata.Jobuko.PC.Horo(Horo).PCK(Pck).Y, "##0.00", 8)
                        sw.WriteLine(outstr)
                    Next Pck
                Next Horo
                ' Records the total just written as the count used for checking.
                ChkHoroNumber = HoroNumber + HoroCstmNm
            End Using
        Catch ex As Exception
            Ret = 1
        End Try
        Return Ret
    End Function
    ''' <summary>
    ''' Writes only the custom entries, indices HoroNumber to HoroNumber + HoroCstmNm - 1, with
    ''' HoroCstmNm as the count. The resulting file can be reloaded with Read_Horo_Data_PCK_Cstm.
    ''' With no custom entries it writes the count line only. Returns 1 if writing throws.
    ''' </summary>
    Function Save_Horo_Data_PCK_Cstm(ByVal FileName As String) As Integer
        Dim Ret As Integer
        Dim Horo As Integer
        Dim outstr As String
        Dim Num, Pck As Integer

        Ret = 0
        Try
            Using sw As System.IO.StreamWriter = New System.IO.StreamWriter(FileName, False, System.Text.Encoding.GetEncoding("Shift-JIS"))
                outstr = ValToStr(HoroCstmNm, "##0", 11) & "     $ホロー桁の種類"
                sw.WriteLine(outstr)
                For Horo = HoroNumber To HoroNumber + HoroCstmNm - 1
                    outstr = Blgdata.Jobuko.PC.Horo(Horo).Name
                    sw.WriteLine(outstr)
                    For Num = 0 To 1
                        outstr = ValToStr(Blgdata.Jobuko.PC.Horo(Horo).Aa(Num), "#####0.00", 11) & ValToStr(Blgdata.Jobuko.PC.Horo(Horo).yu(Num), "#####0.00", 11) & ValToStr(Blgdata.Jobuko.PC.Horo(Horo).yl(Num), "#####0.00", 11) & ValToStr(Blgdata.Jobuko.PC.Horo(Horo).ep(Num), "#####0.00", 11) & ValToStr(Blgdata.Jobuko.PC.Horo(Horo).Ii(Num), "######0.0", 11) & ValToStr(Blgdata.Jobuko.PC.Horo(Horo).wu(Num), "######0.0", 11) & ValToStr(Blgdata.Jobuko.PC.Horo(Horo).wl(Num), "######0.0", 11) & ValToStr(Blgdata.Jobuko.PC.Horo(Horo).wp(Num), "######0.0", 11)
                        sw.WriteLine(outstr)
                    Next Num
                    For Num = 0 To 3
                        If Num = 1 Then
                            outstr = ValToStr(Blgdata.Jobuko.PC.Horo(Horo).PC(Num * 8 + 0), "###0.00", 8) & ValToStr(Blgdata.Jobuko.PC.Horo(Horo).PC(Num * 8 + 1), "###0.0", 8) & ValToStr(Blgdata.Jobuko.PC.Horo(Horo).PC(Num * 8 + 2), "###0", 8) & ValToStr(Blgdata.Jobuko.PC.Horo(Horo).PC(Num * 8 + 3), "###0", 8) & ValToStr(Blgdata.Jobuko.PC.Horo(Horo).PC(Num * 8 + 4), "###0", 8) & ValToStr(Blgdata.Jobuko.PC.Horo(Horo).PC(Num * 8 + 5), "###0", 8) & ValToStr(Blgdata.Jobuko.PC.Horo(Horo).PC(Num * 8 + 6), "###0", 8) & ValToStr(Blgdata.Jobuko.PC.Horo(Horo).PC(Num * 8 + 7), "###0", 8)
                        Else
                            outstr = ValToStr(Blgdata.Jobuko.PC.Horo(Horo).PC(Num * 8), "###0", 8) & ValToStr(Blgdata.Jobuko.PC.Horo(Horo).PC(Num * 8 + 1), "###0", 8) & ValToStr(Blgdata.Jobuko.PC.Horo(Horo).PC(Num * 8 + 2), "###0", 8) & ValToStr(Blgdata.Jobuko.PC.Horo(Horo).PC(Num * 8 + 3), "###0", 8) & ValToStr(Blgdata.Jobuko.PC.Horo(Horo).PC(Num * 8 + 4), "###0", 8) & ValToStr(Blgdata.Jobuko.PC.Horo(Horo).PC(Num * 8 + 5), "###0", 8) & ValToStr(Blgdata.Jobuko.PC.Horo(Horo).PC(Num * 8 + 6), "###0", 8) & ValToStr(Blgdata.Jobuko.PC.Horo(Horo).PC(Num * 8 + 7), "###0", 8)
                        End If
                        sw.WriteLine(outstr)
                    Next Num
                    outstr = ValToStr(Blgdata.Jobuko.PC.Horo(Horo).sw_Edt, "0", 8)
                    sw.WriteLine(outstr)

                    outstr = ValToStr(Blgdata.Jobuko.PC.Horo(Horo).Np, "#0", 8) & ValToStr(Blgdata.Jobuko.PC.Horo(Horo).PCKzi, "#0", 8) & ValToStr(Blgdata.Jobuko.PC.Horo(Horo).PCKei, "#0", 8) & ValToStr(Blgdata.Jobuko.PC.Horo(Horo).PCKed, "##0.0", 8)
                    sw.WriteLine(outstr)
                    For Pck = 0 To Blgdata.Jobuko.PC.Horo(Horo).Np - 1
                        outstr = ValToStr(Blgdata.Jobuko.PC.Horo(Horo).PCK(Pck).Kei, "##0.0", 8) & ValToStr(Blgdata.Jobuko.PC.Horo(Horo).PCK(Pck).X, "##0.00", 8) & ValToStr(Blgdata.Jobuko.PC.Horo(Horo).PCK(Pck).Y, "##0.00", 8)
                        sw.WriteLine(outstr)
                    Next Pck
                Next Horo
                ChkHoroNumber = HoroNumber + HoroCstmNm
            End Using
        Catch ex As Exception
            Ret = 1
        End Try
        Return Ret
    End Function


    ''' <summary>
    ''' Reads a record count and then, for each record, a header line with a diameter and a row
    ''' count Ns, followed by Ns lines of five 11-character fields. Exceptions are swallowed, so a
    ''' partial read leaves the arrays as filled so far and the caller is not told.
    ''' </summary>
    Sub Read_KokanKui_Data(ByVal FileName As String)
        Dim inpstr As String
        Dim Kui, Ip, Pk, Sn As Integer
        Try
            Using sr As New System.IO.StreamReader(FileName, System.Text.Encoding.GetEncoding("Shift-JIS"))
                inpstr = sr.ReadLine
                Blgdata.Kt_Num = CInt(Val(inpstr))
                ' The ReDim bound is Kt_Num, giving Kt_Num + 1 elements, and the loop below runs 0
                ' To Kt_Num. It therefore consumes Kt_Num + 1 records: for example, a first line
                ' of 3 reads four records.
                ReDim Blgdata.Kt_Kui(Blgdata.Kt_Num)
                For Kui = 0 To Blgdata.Kt_Num
                    inpstr = sr.ReadLine
                    Blgdata.Kt_Kui(Kui).Kuikei = Val(Mid(inpstr, 1, 11))
                    Blgdata.Kt_Kui(Kui).Ns = Val(Mid(inpstr, 12, 11))
                    ' Each per-row array gets Ns + 1 slots, while the loop fills indices 0 to Ns -
                    ' 1.
                    ReDim Blgdata.Kt_Kui(Kui).Atsu(Blgdata.Kt_Kui(Kui).Ns)
                    ReDim Blgdata.Kt_Kui(Kui).a(Blgdata.Kt_Kui(Kui).Ns)
                    ReDim Blgdata.Kt_Kui(Kui).Im(Blgdata.Kt_Kui(Kui).Ns)
                    ReDim Blgdata.Kt_Kui(Kui).z(Blgdata.Kt_Kui(Kui).Ns)
                    ReDim Blgdata.Kt_Kui(Kui).r(Blgdata.Kt_Kui(Kui).Ns)
                    For Sn = 0 To Blgdata.Kt_Kui(Kui).Ns - 1
                        Ip = 1
                        inpstr = sr.ReadLine
                        Blgdata.Kt_Kui(Kui).Atsu(Sn) = Val(Mid(inpstr, Ip, 11))
                        Ip += 11
                        Blgdata.Kt_Kui(Kui).a(Sn) = Val(Mid(inpstr, Ip, 11))
                        Ip += 11
                        Blgdata.Kt_Kui(Kui).Im(Sn) = Val(Mid(inpstr, Ip, 11))
                        Ip += 11
                        Blgdata.Kt_Kui(Kui).z(Sn) = Val(Mid(inpstr, Ip, 11))
                        Ip += 11
                        Blgdata.Kt_Kui(Kui).r(Sn) = Val(Mid(inpstr, Ip, 11))
                        Ip += 11
                    Next Sn
                Next
            End Using

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Builds the strand material table used by Set_Horo_PCK_Aps_Data and by the diameter matching
    ''' in the hollow-section readers. The first line holds PC_Num. Each material then has a line
    ''' with its name (11 characters, trimmed) and size count Ns, followed by Ns lines of diameter
    ''' and area. Returns 1 on any exception, 0 otherwise.
    ''' </summary>
    Function Read_PCKozai_Data(ByVal FileName As String) As Object
        Dim kzi As Integer
        Dim ns As Integer
        Dim inpstr As String
        Dim Pn As Integer
        ' Makes room for 11 materials, indices 0 to 10, and grows the array once a PC_Num above
        ' 11 has been read. The array is replaced before the file is opened.
        ReDim Blgdata.PC_Kzi(10)
        Try
            Using sr As New System.IO.StreamReader(FileName, System.Text.Encoding.GetEncoding("Shift-JIS"))
                inpstr = sr.ReadLine
                Blgdata.PC_Num = Val(inpstr)
                ' With PC_Num at or below 11, the preallocated array is kept and the unused slots
                ' stay empty.
                If Blgdata.PC_Num > 11 Then ReDim Blgdata.PC_Kzi(Blgdata.PC_Num - 1)
                For kzi = 0 To Blgdata.PC_Num - 1
                    inpstr = sr.ReadLine
                    Blgdata.PC_Kzi(kzi).Name = Trim(Mid(inpstr, 1, 11))
                    Blgdata.PC_Kzi(kzi).Ns = Val(Mid(inpstr, 12, 11))
                    ' Kei and Aps get Ns + 1 slots, while only indices 0 to Ns - 1 are read;
                    ' lookups stop at Ns - 1.
                    ReDim Blgdata.PC_Kzi(kzi).Kei(Blgdata.PC_Kzi(kzi).Ns)
                    ReDim Blgdata.PC_Kzi(kzi).Aps(Blgdata.PC_Kzi(kzi).Ns)
                    For ns = 0 To Blgdata.PC_Kzi(kzi).Ns - 1
                        inpstr = sr.ReadLine
                        Pn = 1
                        Blgdata.PC_Kzi(kzi).Kei(ns) = Val(Mid(inpstr, Pn, 11))
                        Pn += 11
                        Blgdata.PC_Kzi(kzi).Aps(ns) = Val(Mid(inpstr, Pn, 11))
                    Next
                Next
            End Using

        Catch ex As Exception
            Return 1
        End Try
        Return 0
    End Function
    ''' <summary>
    ''' Returns the area for a strand diameter by searching PC_Kzi material by material, and within
    ''' each material by size index. It uses the first nonzero area found, and returns 0 when no
    ''' diameter is equal.
    ''' </summary>
    Function Set_Horo_PCK_Aps_Data(ByVal Kei As Double) As Double

        Dim kz As Integer
        Dim ns As Integer
        Dim Ret As Double


        Ret = 0
        For kz = 0 To Blgdata.PC_Num - 1
            For ns = 0 To Blgdata.PC_Kzi(kz).Ns - 1
                ' Equality is exact, with no tolerance. For example, 12.7 matches only a table
                ' entry that parses to the same Double as 12.7.
                If Kei = Blgdata.PC_Kzi(kz).Kei(ns) Then
                    Ret = Blgdata.PC_Kzi(kz).Aps(ns)
                    Exit For
                End If
            Next ns
            ' Exit For above leaves only the size loop; this test stops the material loop. A
            ' matching entry whose area is 0 does not stop the search, so later materials are
            ' still checked.
            If Ret <> 0.0 Then Exit For
        Next kz

        Return Ret

    End Function

End Module
