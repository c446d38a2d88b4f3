''' <summary>
''' Loads a fixed-width, Shift-JIS text results file named after a slot number into one of four
''' module-level Result_Data slots, so other code can read the results through kek. Read_Result
''' resets the slot, parses the header lines, then calls Set_snm, which fills k_Num and k_Ptn from
''' ptn and Knt. It then sizes one Result_Pile_Data per pile through Init(k_Ptn, k_Num) and reads
''' each pile's blocks. How many lines each block has depends on ptn, Knt, Sekki, Hokyo and whether
''' the file uses the longer layout. A trailing block gives the Hog entries. Every value is taken by
''' column position with Val(Mid(...)), so the field widths here must match the file exactly.
''' </summary>
Module FILE_IO_RT
    ''' <summary>
    ''' Four slots, indexes 0 to 3, chosen by the sw argument of Read_Result. Result_Data is a
    ''' structure, so calls such as kek(sw).Init() change the stored element in place; copying a
    ''' slot to a local first would leave the array unchanged.
    ''' </summary>
    Public kek(3) As Result_Data

    ''' <summary>
    ''' Returns a boxed 1 when the whole file parsed and 0 when any exception was raised inside the
    ''' Try. A failed read leaves kek(sw) partly filled with whatever was parsed before the failure.
    ''' </summary>
    Public Function Read_Result(ByVal sw As Integer) As Object
        '1: OK 
        kek(sw).Init()
        ' A relative name, resolved against the process's current directory; sw = 2 gives
        ' kekka2.dat.
        Dim file As String = "kekka" & sw & ".dat"
        Dim Kns As String, i As Integer, j As Integer, k As Integer, p As Integer, k2 As Integer, j2 As Integer
        Dim file_open As Integer

        Try
            ' Using closes the reader on every path, including the early Return 0 from the Catch.
            Using sr As New System.IO.StreamReader(file, System.Text.Encoding.GetEncoding("Shift-JIS"))

                Kns = sr.ReadLine
                For i = 0 To 6
                    ' Seven 5-character fields. Field i starts at column 1 + i*5, so Knt(3) comes
                    ' from columns 16 to 20. Val stops at the first non-numeric character and
                    ' gives 0 for a blank or short field. The Double it returns is rounded when
                    ' stored in an Integer.
                    kek(sw).Knt(i) = Val(Mid(Kns, 1 + i * 5, 5))
                Next i

                Kns = sr.ReadLine
                For i = 0 To 13
                    kek(sw).ptn(i) = Val(Mid(Kns, 1 + i * 5, 5))
                Next i

                Kns = sr.ReadLine
                ' Two 11-character fields. Their product K_Cnt*(K_Jfk+1) below sets the number of
                ' pile records.
                kek(sw).K_Jfk = Val(Mid(Kns, 1, 11))
                kek(sw).K_Cnt = Val(Mid(Kns, 12, 11))

                Kns = sr.ReadLine
                ' The line's length picks the layout for the rest of the file. Three 11-character
                ' fields give at most 33 characters, so anything longer is treated as the extended
                ' layout (file_open = 1). That layout has a second Xb_Nr field and a wider
                ' per-pile line. If the file has ended, Kns is Nothing and .Length throws, which
                ' makes the method return 0.
                If Kns.Length > 33 Then
                    file_open = 1
                Else
                    file_open = 0
                End If
                If file_open = 0 Then
                    kek(sw).sw_Nr = Val(Mid(Kns, 1, 11))
                    kek(sw).Xb_Nr(0) = Val(Mid(Kns, 12, 11))
                    ' In the short layout only one Xb_Nr column exists, so both entries get the
                    ' same value.
                    kek(sw).Xb_Nr(1) = Val(Mid(Kns, 12, 11))
                    kek(sw).Symen = Val(Mid(Kns, 23, 11))
                Else
                    kek(sw).sw_Nr = Val(Mid(Kns, 1, 11))
                    kek(sw).Xb_Nr(0) = Val(Mid(Kns, 12, 11))
                    kek(sw).Xb_Nr(1) = Val(Mid(Kns, 23, 11))
                    kek(sw).Symen = Val(Mid(Kns, 34, 11))
                End If
                ' A fifth field starting at column 45 exists only in lines longer than 44
                ' characters. Short-layout lines never reach it, so Tgt_Nr is 0 for them.
                If Kns.Length > 44 Then
                    kek(sw).Tgt_Nr = Val(Mid(Kns, 45, 11))
                Else
                    kek(sw).Tgt_Nr = 0
                End If
                Kns = sr.ReadLine
                kek(sw).Sekki = Val(Mid(Kns, 1, 11))
                ' Must come after ptn, Knt and Sekki have been read and before any pile is built.
                ' It computes k_Num and k_Ptn, and those size every Result_Pile_Data array through
                ' Init below.
                kek(sw).Set_snm(sw)
                Kns = sr.ReadLine
                For i = 0 To 4
                    ' Five 11-character switch values. The Sekki = 0 branch copies the first four
                    ' into each pile's swKT rows.
                    kek(sw).sw_KT(i) = Val(Mid(Kns, 1 + i * 11, 11))
                Next i

                ' One entry per (i, j) pair, with i from 0 to K_Jfk and j from 0 to K_Cnt-1. For
                ' K_Cnt = 3 and K_Jfk = 1 that is six entries, 0 to 5. K_Cnt = 0 gives an empty
                ' array, and the loops below then read no pile lines.
                ReDim kek(sw).Pil(kek(sw).K_Cnt * (kek(sw).K_Jfk + 1) - 1)
                kek(sw).Hky_C = 0
                kek(sw).Hky_S = 0
                For i = 0 To kek(sw).K_Jfk
                    For j = 0 To kek(sw).K_Cnt - 1
                        ' The index is laid out row by row: with K_Cnt = 3, i = 1 and j = 2 give k
                        ' = 5.
                        k = i * kek(sw).K_Cnt + j
                        ' k_Ptn sizes the per-Knt arrays and k_Num sizes the per-ptn arrays. Each
                        ' array is one longer than the number it is given, because ReDim takes an
                        ' upper bound.
                        kek(sw).Pil(k).Init(kek(sw).k_Ptn, kek(sw).k_Num)
                        Kns = sr.ReadLine
                        kek(sw).Pil(k).m_ipJKN = Val(Mid(Kns, 1, 15))
                        ' A nonzero first field means this pile's record is that single line. The
                        ' reader moves straight on to the next pile, and the other fields keep
                        ' their Init defaults.
                        If kek(sw).Pil(k).m_ipJKN = 0 Then
                            Kns = sr.ReadLine
                            kek(sw).Pil(k).Hokyo = Val(Mid(Kns, 1, 11))
                            ' Hky_C and Hky_S are set to 1 if any pile has the matching Hokyo
                            ' value, and are never cleared within one read.
                            If kek(sw).Pil(k).Hokyo = 1 Then
                                kek(sw).Hky_C = 1
                            End If
                            If kek(sw).Pil(k).Hokyo = 2 Then
                                kek(sw).Hky_S = 1
                            End If
                            ' p counts only the ptn entries that are greater than zero. Data is
                            ' therefore stored compactly: with ptn = (1,0,1,...), file pattern 2
                            ' lands in slot 1. p never exceeds k_Num-1, because Set_snm counted
                            ' the same condition.
                            p = 0
                            For j2 = 0 To 13
                                If kek(sw).ptn(j2) > 0 Then
                                    Kns = sr.ReadLine
                                    kek(sw).Pil(k).hn_o(p) = Val(Mid(Kns, 1, 15))
                                    kek(sw).Pil(k).OsHk(p) = Val(Mid(Kns, 16, 15))
                                    kek(sw).Pil(k).Sgbc(p) = Val(Mid(Kns, 31, 15))
                                    kek(sw).Pil(k).Styd(p) = Val(Mid(Kns, 46, 15))
                                    kek(sw).Pil(k).Dx(p) = Val(Mid(Kns, 61, 15))
                                    Kns = sr.ReadLine
                                    kek(sw).Pil(k).hn_s(p) = Val(Mid(Kns, 1, 15))
                                    kek(sw).Pil(k).i_Ru(p) = Val(Mid(Kns, 16, 15))
                                    kek(sw).Pil(k).d_Ra(p) = Val(Mid(Kns, 31, 15))
                                    kek(sw).Pil(k).d_Rd(p) = Val(Mid(Kns, 46, 15))
                                    kek(sw).Pil(k).Sjhn(p) = Val(Mid(Kns, 61, 15))
                                    ' An extra third line per active pattern appears only for
                                    ' Hokyo = 2 piles. The reader has to skip it in step with the
                                    ' writer, or every later field would shift.
                                    If kek(sw).Pil(k).Hokyo = 2 Then
                                        Kns = sr.ReadLine
                                        kek(sw).Pil(k).Slt_Ls(p, 0) = Val(Mid(Kns, 1, 15))
                                        kek(sw).Pil(k).Slt_Ls(p, 1) = Val(Mid(Kns, 16, 15))
                                        kek(sw).Pil(k).Slt_Sc(p, 0) = Val(Mid(Kns, 31, 15))
                                        kek(sw).Pil(k).Slt_Sc(p, 1) = Val(Mid(Kns, 46, 15))
                                        kek(sw).Pil(k).hn_h(p) = Val(Mid(Kns, 61, 15))
                                    End If
                                    p += 1
                                End If
                            Next j2
                            ' Three single lines follow the pattern blocks and are read whatever
                            ' Hokyo is.
                            Kns = sr.ReadLine
                            kek(sw).Pil(k).i_kp = Val(Mid(Kns, 1, 11))
                            kek(sw).Pil(k).i_fv = Val(Mid(Kns, 12, 11))
                            kek(sw).Pil(k).hn_f = Val(Mid(Kns, 23, 11))

                            Kns = sr.ReadLine
                            kek(sw).Pil(k).Rnfx = Val(Mid(Kns, 1, 11))
                            kek(sw).Pil(k).d_Nd = Val(Mid(Kns, 12, 11))
                            kek(sw).Pil(k).d_R1 = Val(Mid(Kns, 23, 11))
                            kek(sw).Pil(k).d_R2 = Val(Mid(Kns, 34, 11))

                            Kns = sr.ReadLine
                            ' The short layout has one ULen/BLnr/BetL set and no ktgt column. The
                            ' extended layout fills both index 0 and 1 and reads ktgt from column
                            ' 34.
                            If file_open = 0 Then
                                kek(sw).Pil(k).hn_n = Val(Mid(Kns, 1, 11))
                                kek(sw).Pil(k).ULen(0) = Val(Mid(Kns, 12, 11))
                                kek(sw).Pil(k).BLnr(0) = Val(Mid(Kns, 23, 11))
                                kek(sw).Pil(k).BetL(0) = Val(Mid(Kns, 34, 11))
                                kek(sw).Pil(k).ktgt = 0
                            Else
                                kek(sw).Pil(k).hn_n = Val(Mid(Kns, 1, 11))
                                kek(sw).Pil(k).ULen(0) = Val(Mid(Kns, 12, 11))
                                kek(sw).Pil(k).ULen(1) = Val(Mid(Kns, 23, 11))
                                kek(sw).Pil(k).ktgt = Val(Mid(Kns, 34, 11))
                                kek(sw).Pil(k).BLnr(0) = Val(Mid(Kns, 45, 11))
                                kek(sw).Pil(k).BetL(0) = Val(Mid(Kns, 56, 11))
                                kek(sw).Pil(k).BLnr(1) = Val(Mid(Kns, 67, 11))
                                kek(sw).Pil(k).BetL(1) = Val(Mid(Kns, 78, 11))
                                ' M2ULen is an optional ninth field starting at column 89. It is
                                ' present only when the line is longer than 88 characters, and is
                                ' 0 otherwise.
                                If Kns.Length > 88 Then
                                    kek(sw).Pil(k).M2ULen = Val(Mid(Kns, 89, 11))
                                Else
                                    kek(sw).Pil(k).M2ULen = 0
                                End If
                            End If

                            ' Sekki chooses among three block shapes. Sekki 0 repeats a block for
                            ' each active ptn entry. Sekki 1 and all other values repeat one for
                            ' each active Knt entry. Any Sekki other than 0 or 1 also has no UmeL
                            ' line.
                            If kek(sw).Sekki = 0 Then  '常時
                                Kns = sr.ReadLine
                                kek(sw).Pil(k).UmeL = Val(Mid(Kns, 1, 11))
                                p = 0
                                For j2 = 0 To 13
                                    If kek(sw).ptn(j2) > 0 Then
                                        Kns = sr.ReadLine
                                        For k2 = 0 To 4
                                            kek(sw).Pil(k).hn_k(p, k2) = Val(Mid(Kns, 1 + k2 * 11, 11))
                                        Next k2
                                        Kns = sr.ReadLine
                                        kek(sw).Pil(k).Sgma(p) = Val(Mid(Kns, 1, 11))
                                        kek(sw).Pil(k).Taua(p) = Val(Mid(Kns, 12, 11))
                                        Kns = sr.ReadLine
                                        kek(sw).Pil(k).hnt(p) = Val(Mid(Kns, 1, 11))
                                        kek(sw).Pil(k).Sgcv(p) = Val(Mid(Kns, 12, 11))
                                        kek(sw).Pil(k).Tauv(p) = Val(Mid(Kns, 23, 11))
                                        kek(sw).Pil(k).Sgch(p) = Val(Mid(Kns, 34, 11))
                                        kek(sw).Pil(k).Tauh(p) = Val(Mid(Kns, 45, 11))
                                        Kns = sr.ReadLine
                                        kek(sw).Pil(k).d_La(p) = Val(Mid(Kns, 1, 11))
                                        kek(sw).Pil(k).d_Lb(p) = Val(Mid(Kns, 12, 11))
                                        ' Only columns 0 to 3 come from the header. Column 4 stays
                                        ' at its Init value of 0 unless the hnt test below sets
                                        ' it.
                                        kek(sw).Pil(k).swKT(p, 0) = kek(sw).sw_KT(0)
                                        kek(sw).Pil(k).swKT(p, 1) = kek(sw).sw_KT(1)
                                        kek(sw).Pil(k).swKT(p, 2) = kek(sw).sw_KT(2)
                                        kek(sw).Pil(k).swKT(p, 3) = kek(sw).sw_KT(3)
                                        ' hnt(p) is used as a Boolean, so any nonzero value moves
                                        ' the switch from column 0 to column 4 for this pattern.
                                        If kek(sw).Pil(k).hnt(p) Then
                                            kek(sw).Pil(k).swKT(p, 0) = 0
                                            kek(sw).Pil(k).swKT(p, 4) = 1
                                        End If
                                        p += 1
                                    End If
                                Next j2
                            ElseIf kek(sw).Sekki = 1 Then '地震時
                                ' The line carries UmeL in columns 1 to 11 and Fpdg in columns 12
                                ' to 22.
                                Kns = sr.ReadLine
                                kek(sw).Pil(k).UmeL = Val(Mid(Kns, 1, 11))
                                kek(sw).Pil(k).Fpdg = Val(Mid(Kns, 12, 11))
                                p = 0
                                ' Here p counts active Knt entries, not ptn entries. The rows
                                ' written therefore line up with ptnNm as Set_snm built it for
                                ' Sekki not equal to 0.
                                For j2 = 0 To 6
                                    If kek(sw).Knt(j2) > 0 Then
                                        Kns = sr.ReadLine
                                        For k2 = 0 To 4
                                            kek(sw).Pil(k).swKT(p, k2) = Val(Mid(Kns, 1 + k2 * 11, 11))
                                        Next k2
                                        Kns = sr.ReadLine
                                        For k2 = 0 To 4
                                            kek(sw).Pil(k).hn_k(p, k2) = Val(Mid(Kns, 1 + k2 * 11, 11))
                                        Next k2
                                        Kns = sr.ReadLine
                                        kek(sw).Pil(k).giVsGpd(p, 0) = Val(Mid(Kns, 1, 11))
                                        kek(sw).Pil(k).giVsGpd(p, 1) = Val(Mid(Kns, 12, 11))
                                        Kns = sr.ReadLine
                                        kek(sw).Pil(k).d_La(p) = Val(Mid(Kns, 1, 11))
                                        kek(sw).Pil(k).d_Lb(p) = Val(Mid(Kns, 12, 11))

                                        Kns = sr.ReadLine
                                        kek(sw).Pil(k).Tugh(p, 0) = Val(Mid(Kns, 1, 11))
                                        kek(sw).Pil(k).Tugh(p, 1) = Val(Mid(Kns, 12, 11))
                                        kek(sw).Pil(k).mdHs(p, 0) = Val(Mid(Kns, 23, 11))
                                        kek(sw).Pil(k).mdHs(p, 1) = Val(Mid(Kns, 34, 11))
                                        p += 1
                                    End If
                                Next j2
                            Else
                                ' Same first three lines as the Sekki 1 branch. The fourth line
                                ' instead carries three values for each active Knt entry, and
                                ' there is no UmeL/Fpdg line or Tugh/mdHs line.
                                p = 0
                                For j2 = 0 To 6
                                    If kek(sw).Knt(j2) > 0 Then
                                        Kns = sr.ReadLine
                                        For k2 = 0 To 4
                                            kek(sw).Pil(k).swKT(p, k2) = Val(Mid(Kns, 1 + k2 * 11, 11))
                                        Next k2
                                        Kns = sr.ReadLine
                                        For k2 = 0 To 4
                                            kek(sw).Pil(k).hn_k(p, k2) = Val(Mid(Kns, 1 + k2 * 11, 11))
                                        Next k2
                                        Kns = sr.ReadLine
                                        kek(sw).Pil(k).giVsGpd(p, 0) = Val(Mid(Kns, 1, 11))
                                        kek(sw).Pil(k).giVsGpd(p, 1) = Val(Mid(Kns, 12, 11))
                                        Kns = sr.ReadLine
                                        kek(sw).Pil(k).giPdPud(p) = Val(Mid(Kns, 1, 11))
                                        kek(sw).Pil(k).giMdMud(p) = Val(Mid(Kns, 12, 11))
                                        kek(sw).Pil(k).giVdVud(p) = Val(Mid(Kns, 23, 11))
                                        p += 1
                                    End If
                                Next j2
                            End If
                        End If
                    Next j
                Next i
                '防護工データ
                Kns = sr.ReadLine
                ' A count followed by H_Cnt records. Each record holds one 75-character line for
                ' each active ptn entry.
                kek(sw).H_Cnt = Val(Mid(Kns, 1, 11))
                ' When the count is 0 or negative, Hog is not touched, so the slot keeps any array
                ' from an earlier call.
                If kek(sw).H_Cnt > 0 Then
                    ReDim kek(sw).Hog(kek(sw).H_Cnt - 1)
                    For k = 0 To kek(sw).H_Cnt - 1
                        ' Sized the same way as the pile records, though only the first five
                        ' per-pattern arrays are read into.
                        kek(sw).Hog(k).Init(kek(sw).k_Ptn, kek(sw).k_Num)
                        p = 0
                        For j2 = 0 To 13
                            If kek(sw).ptn(j2) > 0 Then
                                Kns = sr.ReadLine
                                kek(sw).Hog(k).hn_o(p) = Val(Mid(Kns, 1, 15))
                                kek(sw).Hog(k).OsHk(p) = Val(Mid(Kns, 16, 15))
                                kek(sw).Hog(k).Sgbc(p) = Val(Mid(Kns, 31, 15))
                                kek(sw).Hog(k).Styd(p) = Val(Mid(Kns, 46, 15))
                                kek(sw).Hog(k).Dx(p) = Val(Mid(Kns, 61, 15))
                                p += 1
                            End If
                        Next j2
                    Next k
                End If
            End Using
        Catch ex As Exception
            ' Any exception, such as a missing file, an early end of file or an out-of-range array
            ' index, becomes a 0 return.
            Return 0
        End Try
        ' Reached only when the Using block finished without an exception.
        Return 1
    End Function


    ''' <summary>
    ''' Holds one parsed results file. Init and Set_snm must both run before the Pil and Hog records
    ''' are sized, since the record sizes come from k_Ptn and k_Num.
    ''' </summary>
    Public Structure Result_Data
        Public SWK As Integer '荷重面節目
        ''' <summary>
        ''' Fourteen entries. A value greater than zero marks that label slot as active, and the
        ''' order matches pfsnm.
        ''' </summary>
        Public ptn() As Integer '組み合わせ状態
        Public Knt() As Integer '工程
        ''' <summary>
        ''' Count of ptn entries greater than zero, set by Set_snm.
        ''' </summary>
        Public k_Num As Integer '状態数(設計対象)
        ''' <summary>
        ''' For Sekki 0 this equals k_Num. Otherwise it is the count of Knt entries greater than
        ''' zero.
        ''' </summary>
        Public k_Ptn As Integer '状態数(照査対象)
        Public K_Cnt As Integer '工程数
        Public K_Jfk As Integer '地震
        Public sw_Nr As Integer 'ケーソン継ぎ手
        Public Xb_Nr() As Double 'セグメント継ぎ手
        Public H_Cnt As Integer '上部工
        Public Symen As Integer '標準断面
        Public sw_KT() As Integer '考慮する場合
        Public Tgt_Nr As Integer '対象ケーソン番号
        Public Sekki As Integer '設計状況
        Public Hky_C As Integer 'ケーソン構造蓋パラペットの操作
        Public Hky_S As Integer '鋼製蓋パラペットの操作. 'H20.1.29
        Public pfsnm() As String '状態名称(2面)
        Public pfdnm() As String '状態名称(1面)
        Public PName() As String
        Public ptnNm() As String
        Public kNumber() As Integer
        Public pNumber() As Integer

        ''' <summary>
        ''' K_Cnt*(K_Jfk+1) records, indexed i*K_Cnt + j.
        ''' </summary>
        Public Pil() As Result_Pile_Data  'H15.7.14
        Public Hog() As Result_Pile_Data 'H15.7.14

        ''' <summary>
        ''' Array sizes follow VB upper bounds: ptn gets 14 slots, Knt 7, sw_KT 5, Xb_Nr 2, kNumber
        ''' and pNumber 6 each. This also clears any values left from an earlier read.
        ''' </summary>
        Public Sub Init()
            ReDim ptn(13), Knt(6), sw_KT(4), Xb_Nr(1)
            ReDim kNumber(5), pNumber(5)
        End Sub
        ''' <summary>
        ''' Builds the display labels from Sekki and sw, then compacts them into PName and ptnNm by
        ''' the active flags. It reads Sekki, ptn and Knt, so those must already be loaded.
        ''' </summary>
        Public Sub Set_snm(ByVal sw As Integer)
            ReDim pfsnm(13), pfdnm(6)
            Dim i As Integer, j As Integer
            j = 0 : i = 0
            ' Sekki 2 or 3 selects the first label set and every other value selects the second.
            ' Both sets hold seven labels, each written twice so the pair can take two direction
            ' suffixes.
            If Sekki = 2 Or Sekki = 3 Then
                pfsnm(j) = "　　永続状態            " : j += 1
                pfsnm(j) = "　　永続状態            " : j += 1
                pfsnm(j) = "　　レベル1地震動　　　 " : j += 1
                pfsnm(j) = "　　レベル1地震動　　　 " : j += 1
                pfsnm(j) = "　　クレーン設置時　 　 " : j += 1
                pfsnm(j) = "　　クレーン設置時　 　 " : j += 1
                pfsnm(j) = "クレーン(レベル1地震動) " : j += 1
                pfsnm(j) = "クレーン(レベル1地震動) " : j += 1
                pfsnm(j) = "　　牽引時              " : j += 1
                pfsnm(j) = "　　牽引時              " : j += 1
                pfsnm(j) = "　　接岸時              " : j += 1
                pfsnm(j) = "　　接岸時              " : j += 1
                pfsnm(j) = "　　暴風時　　　　　　  " : j += 1
                pfsnm(j) = "　　暴風時　　　　　　  " : j += 1
            Else
                pfsnm(j) = "　　常時                " : j += 1
                pfsnm(j) = "　　常時                " : j += 1
                pfsnm(j) = "　　地震時　　　        " : j += 1
                pfsnm(j) = "　　地震時　　　        " : j += 1
                pfsnm(j) = "　　クレーン設置時　 　 " : j += 1
                pfsnm(j) = "　　クレーン設置時　 　 " : j += 1
                pfsnm(j) = "    クレーン(地震時)    " : j += 1
                pfsnm(j) = "    クレーン(地震時)    " : j += 1
                pfsnm(j) = "　　牽引時              " : j += 1
                pfsnm(j) = "　　牽引時              " : j += 1
                pfsnm(j) = "　　接岸時              " : j += 1
                pfsnm(j) = "　　接岸時              " : j += 1
                pfsnm(j) = "　　暴風時　　　　　　  " : j += 1
                pfsnm(j) = "　　暴風時　　　　　　  " : j += 1
            End If

            ' pfdnm takes one label per pair, from pfsnm indexes 0, 2, ..., 12. It is filled
            ' before the suffixes are appended, so its entries have no direction text.
            j = 0 : i = 0
            pfdnm(j) = pfsnm(i) : j += 1 : i += 2
            pfdnm(j) = pfsnm(i) : j += 1 : i += 2
            pfdnm(j) = pfsnm(i) : j += 1 : i += 2
            pfdnm(j) = pfsnm(i) : j += 1 : i += 2
            pfdnm(j) = pfsnm(i) : j += 1 : i += 2
            pfdnm(j) = pfsnm(i) : j += 1 : i += 2
            pfdnm(j) = pfsnm(i) : j += 1

            ' Suffixes go on pairs 2/3, 4/5 and 6/7 through the loop, then on pair 12/13 through j
            ' = 5, since 2 + 5*2 = 12. Pairs 0/1 and 8 to 11 keep plain labels. sw 0 or 1 picks
            ' one suffix wording and any other slot picks the other.
            If sw = 0 Or sw = 1 Then
                For j = 0 To 2
                    pfsnm(2 + j * 2 + 0) += "( 左 → 右 )"
                    pfsnm(2 + j * 2 + 1) += "( 右 → 左 )"
                Next j
                ' Picks pair 12/13. Pairs 8/9 and 10/11 are skipped.
                j = 5
                pfsnm(2 + j * 2 + 0) += "( 左 → 右 )"
                pfsnm(2 + j * 2 + 1) += "( 右 → 左 )"
            Else
                For j = 0 To 2
                    pfsnm(2 + j * 2 + 0) += "( 海 → 陸 )"
                    pfsnm(2 + j * 2 + 1) += "( 陸 → 海 )"
                Next j
                j = 5
                pfsnm(2 + j * 2 + 0) += "( 海 → 陸 )"
                pfsnm(2 + j * 2 + 1) += "( 陸 → 海 )"
            End If

            'H14.05.15(計算書作成用)
            ReDim PName(13), ptnNm(13)

            ' Packs the active labels to the front. For example, ptn = (1,0,1,1,0,...) gives
            ' PName(0) = pfsnm(0), PName(1) = pfsnm(2), PName(2) = pfsnm(3) and k_Num = 3.
            k_Num = 0
            For j = 0 To 13
                If ptn(j) > 0 Then
                    PName(k_Num) = pfsnm(j)
                    ' ptnNm is shared. It is filled from ptn only for Sekki 0, and from Knt and
                    ' pfdnm in the Else below.
                    If Sekki = 0 Then
                        ptnNm(k_Num) = pfsnm(j)
                    End If
                    k_Num += 1
                End If
            Next j

            ' This count becomes the m argument of Result_Pile_Data.Init.
            If Sekki = 0 Then
                k_Ptn = k_Num
            Else
                k_Ptn = 0
                For j = 0 To 6
                    If Knt(j) > 0 Then
                        ptnNm(k_Ptn) = pfdnm(j)
                        k_Ptn += 1
                    End If
                Next j
            End If
        End Sub
    End Structure

    ''' <summary>
    ''' Holds one pile or Hog record. Arrays indexed by the compacted pattern position p are sized
    ''' from k_Num, and arrays indexed by the compacted Knt position are sized from k_Ptn.
    ''' </summary>
    Public Structure Result_Pile_Data
        Public m_ipJKN As Integer
        Public Hokyo As Integer
        Public hn_o() As Integer 'H15.7.11
        Public OsHk() As Integer 'H15.7.11
        Public Sgbc() As Double 'H15.7.11
        Public Styd() As Double 'H15.7.11
        Public Dx() As Double 'H15.7.11
        Public hn_s() As Integer 'H15.7.11
        Public i_Ru() As Integer
        Public d_Ra() As Double
        Public d_Rd() As Double
        Public Sjhn() As Double
        Public hn_n As Integer
        Public ktgt As Integer
        Public ULen() As Double
        Public BLnr() As Double
        Public BetL() As Double
        Public M2ULen As Double
        Public i_kp As Integer
        Public i_fv As Integer
        Public hn_f As Integer
        Public Rnfx As Double
        Public d_R1 As Double
        Public d_R2 As Double
        Public d_Nd As Double
        Public Slt_Ls(,) As Double
        Public Slt_Sc(,) As Double
        Public hn_h() As Integer
        Public hnt() As Integer
        Public UmeL As Double
        Public Fpdg As Double
        Public Sgma() As Double
        Public Taua() As Double
        Public Sgcv() As Double
        Public Tauv() As Double
        Public Sgch() As Double
        Public Tauh() As Double
        Public d_La() As Double
        Public d_Lb() As Double
        Public hn_k(,) As Integer
        Public swKT(,) As Integer
        Public giVsGpd(,) As Double
        Public Tugh(,) As Double
        Public mdHs(,) As Double
        Public giPdPud() As Double     'H15(の)
        Public giMdMud() As Double      ' 追加
        Public giVdVud() As Double
        ''' <summary>
        ''' n is the k_Num value and m is the k_Ptn value, each an upper bound. With n = 2, hn_o
        ''' holds three entries and hn_k is 3 by 5. Every call replaces the arrays, so earlier
        ''' values are dropped.
        ''' </summary>
        Public Sub Init(ByVal m As Integer, ByVal n As Integer) 'H15.7.11
            ReDim hn_o(n), OsHk(n), Sgbc(n), Styd(n), Dx(n), hn_s(n), i_Ru(n), d_Ra(n), d_Rd(n), Sjhn(n), hn_k(n, 4), hnt(n), Sgma(n), Taua(n), Sgcv(n), Tauv(n), Sgch(n), Tauh(n), d_La(n), d_Lb(n), Slt_Ls(n, 1), Slt_Sc(n, 1), hn_h(n)
            ' ULen, BLnr and BetL always hold two entries, indexes 0 and 1, to match the two sets
            ' in the extended layout.
            ReDim swKT(n, 4), giVsGpd(m, 1), Tugh(m, 1), mdHs(m, 1), giPdPud(m), giMdMud(m), giVdVud(m), ULen(1), BLnr(1), BetL(1)
        End Sub

    End Structure

End Module
