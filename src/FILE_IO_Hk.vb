''' <summary>
''' Loads and saves the per-index record HKhn(sw) as line-oriented text files. OpenFile_Hky_kg reads
''' the comma-separated input file HKY_KG&lt;sw&gt;.csv, which holds global settings followed by one
''' block per pile entry. SaveFile_Hky writes that record to HKY_kyy&lt;sw&gt;.csv or
''' HKY_gnk&lt;sw&gt;.csv, adding fields that OpenFile_Hky_kg never reads. OpenFile_Hky reads such a
''' file back by splitting on spaces, line for line in the order SaveFile_Hky writes. Both readers
''' call Init on HKhn(sw) and then rebuild Pil and each Pil(i).Hky, while the writer expects those
''' arrays already sized to the K_Jfk, K_Cnt and ptn values it writes. The readers return 1 on
''' success and 0 on any exception, and the writer returns 0 on success and 1 on failure.
''' </summary>
Module FILE_IO_Hk
    ''' <summary>
    ''' Fills HKhn(sw) from HKY_KG&lt;sw&gt;.csv, splitting each line on commas and passing every
    ''' field through Val, so an empty or non-numeric field becomes 0 instead of raising. How many
    ''' lines are read depends on data already read. K_Jfk and K_Cnt fix how many pile blocks
    ''' follow, each block's m_ipJKN and sw_Hky decide whether its body is present, and ptn decides
    ''' how many pattern sub-blocks that body holds. Returns 1 when the whole layout was read and 0
    ''' on any exception.
    ''' </summary>
    Public Function OpenFile_Hky_kg(ByVal sw As Integer)
        Dim i As Integer
        Dim jj As Integer
        Dim kk As Integer
        Dim fn As String
        Dim s() As String
        Dim j As Integer
        Dim k As Integer
        Dim m As Integer

        ' sw is concatenated as text, so sw = 2 opens HKY_KG2.csv, resolved against the current
        ' working directory.
        fn = "HKY_KG" & sw & ".csv"
        ' The reset comes before the Try, so a load that fails midway leaves HKhn(sw) holding the
        ' values parsed up to the failing line, not its earlier contents.
        HKhn(sw).Init()

        Try
            ' A ReadLine past end of file returns Nothing and the Split on it throws, and a line
            ' with fewer fields than are indexed throws IndexOutOfRangeException; both reach the
            ' Catch and give a 0 result.
            Using sr As System.IO.StreamReader = New System.IO.StreamReader(fn, System.Text.Encoding.GetEncoding("Shift-JIS"))
                s = sr.ReadLine().Split(","c)

                ' First line holds Sekkei, K_Jfk and K_Cnt. K_Jfk and K_Cnt bound the pile loop
                ' below; this reader never branches on Sekkei, but SaveFile_Hky and OpenFile_Hky
                ' do.
                HKhn(sw).Sekkei = Val(s(0))
                HKhn(sw).K_Jfk = Val(s(1))
                HKhn(sw).K_Cnt = Val(s(2))


                ' n_ptn counts the active patterns, the ptn entries greater than zero, and equals
                ' the number of Hky slots each pile body fills below.
                HKhn(sw).n_ptn = 0

                s = sr.ReadLine().Split(","c)
                ' Only the first 14 fields are used; a line with fewer fields fails the load.
                For j = 0 To 13
                    HKhn(sw).ptn(j) = Val(s(j))
                    If HKhn(sw).ptn(j) > 0 Then HKhn(sw).n_ptn += 1
                Next j

                s = sr.ReadLine().Split(","c)
                HKhn(sw).Fck = Val(s(0))
                HKhn(sw).Fyk = Val(s(1))
                HKhn(sw).Fuk = Val(s(2))
                ' The line has seven fields in fixed order, with m_dFcd and m_dFyd each taking two
                ' consecutive fields.
                HKhn(sw).m_dFcd(0) = Val(s(3))
                HKhn(sw).m_dFcd(1) = Val(s(4))
                HKhn(sw).m_dFyd(0) = Val(s(5))
                HKhn(sw).m_dFyd(1) = Val(s(6))

                s = sr.ReadLine().Split(","c)
                HKhn(sw).Taua = Val(s(0))
                HKhn(sw).Sgca = Val(s(1))
                HKhn(sw).Sgsa = Val(s(2))

                s = sr.ReadLine().Split(","c)
                HKhn(sw).Std_Fuk = Val(s(0))
                HKhn(sw).Epsf = Val(s(1))
                HKhn(sw).Wlim = Val(s(2))


                s = sr.ReadLine().Split(","c)
                HKhn(sw).Gb_s = Val(s(0))
                HKhn(sw).Gc_s = Val(s(1))
                HKhn(sw).Ga_s = Val(s(2))
                ' Gb_a, Gb_b and Gi_a each sit on their own line in this file, whereas
                ' SaveFile_Hky writes Gb_a(j) and Gb_b(j) together, one line per j, so the two
                ' layouts cannot be read by each other's reader.
                s = sr.ReadLine().Split(","c)
                For j = 0 To 2
                    HKhn(sw).Gb_a(j) = Val(s(j))
                Next j
                s = sr.ReadLine().Split(","c)
                For j = 0 To 2
                    HKhn(sw).Gb_b(j) = Val(s(j))
                Next j
                s = sr.ReadLine().Split(","c)
                For j = 0 To 4
                    HKhn(sw).Gi_a(j) = Val(s(j))
                Next j
                s = sr.ReadLine().Split(","c)
                For j = 0 To 1
                    ' One line of four fields, Gm_c(0), Gm_c(1), Gm_s(0), Gm_s(1), hence the
                    ' offset of 2 for Gm_s.
                    HKhn(sw).Gm_c(j) = Val(s(j + 0))
                    HKhn(sw).Gm_s(j) = Val(s(j + 2))
                Next j

                ' Pil holds K_Cnt entries for each jj from 0 to K_Jfk, so K_Jfk = 2 and K_Cnt = 3
                ' give 9 entries, indices 0 to 8. With K_Cnt = 0 the upper bound is -1, the array
                ' is empty and no pile blocks are read.
                ReDim HKhn(sw).Pil(HKhn(sw).K_Cnt * (HKhn(sw).K_Jfk + 1) - 1)

                For jj = 0 To HKhn(sw).K_Jfk
                    For kk = 0 To HKhn(sw).K_Cnt - 1
                        ' Flattened index: with K_Cnt = 3, jj = 1 and kk = 2 give i = 1*3 + 2 = 5.
                        ' SaveFile_Hky and OpenFile_Hky use the same formula, so entries stay
                        ' aligned across reads and writes.
                        i = jj * HKhn(sw).K_Cnt + kk
                        HKhn(sw).Pil(i).Init()

                        s = sr.ReadLine().Split(","c)
                        ' Each pile block opens with an m_ipJKN line; when the value is nonzero
                        ' the block is only that line, and the next line already belongs to the
                        ' following pile.
                        HKhn(sw).Pil(i).m_ipJKN = Val(s(0))
                        If HKhn(sw).Pil(i).m_ipJKN = 0 Then
                            s = sr.ReadLine().Split(","c)
                            ' Any sw_Hky other than 1 ends the block here, and Hky for this pile
                            ' is not ReDimmed, so it stays as Pil(i).Init left it.
                            HKhn(sw).Pil(i).sw_Hky = Val(s(0))
                            If HKhn(sw).Pil(i).sw_Hky = 1 Then
                                s = sr.ReadLine().Split(","c)
                                HKhn(sw).Pil(i).dKei = Val(s(0))
                                HKhn(sw).Pil(i).dAts = Val(s(1))
                                s = sr.ReadLine().Split(","c)
                                HKhn(sw).Pil(i).Atsu = Val(s(0))
                                HKhn(sw).Pil(i).Hyoko_u = Val(s(1))
                                HKhn(sw).Pil(i).Hyoko_d = Val(s(2))
                                HKhn(sw).Pil(i).Ess = Val(s(3))
                                s = sr.ReadLine().Split(","c)
                                ' sw_TK is read only in this file. SaveFile_Hky does not write it,
                                ' so OpenFile_Hky takes TK_Num from the first field of the
                                ' matching line rather than the second.
                                HKhn(sw).Pil(i).sw_TK = Val(s(0))
                                HKhn(sw).Pil(i).TK_Num = Val(s(1))
                                HKhn(sw).Pil(i).TKK = Val(s(2))
                                HKhn(sw).Pil(i).Yk_Kbr = Val(s(3))
                                HKhn(sw).Pil(i).Std_jk = Val(s(4))
                                HKhn(sw).Pil(i).Std_tk = Val(s(5))
                                ' Two lines follow, one for m = 0 and one for m = 1, each giving
                                ' STDDan, STDHon and STDNum.
                                For m = 0 To 1
                                    s = sr.ReadLine().Split(","c)
                                    HKhn(sw).Pil(i).STDDan(m) = Val(s(0))
                                    HKhn(sw).Pil(i).STDHon(m) = Val(s(1))
                                    HKhn(sw).Pil(i).STDNum(m) = Val(s(2))

                                Next m

                                ' k is the packed position in Hky, and only patterns with ptn(j) >
                                ' 0 take a slot, so the active ones fill Hky(0) to Hky(n_ptn - 1).
                                ' With ptn = 0, 4, 0, 7 and the rest 0, pattern 1 lands in Hky(0)
                                ' and pattern 3 in Hky(1).
                                k = 0
                                ' Fourteen slots are allocated whatever n_ptn is, and all are
                                ' initialised first, so trailing unused slots also hold Init
                                ' values.
                                ReDim HKhn(sw).Pil(i).Hky(13)
                                For j = 0 To 13
                                    HKhn(sw).Pil(i).Hky(j).Init()
                                Next j
                                ' A pattern with ptn(j) <= 0 has no lines in the file, so skipping
                                ' it keeps the read position in step with the file.
                                For j = 0 To 13
                                    If HKhn(sw).ptn(j) > 0 Then
                                        HKhn(sw).Pil(i).Hky(k).Init()
                                        ' Each active pattern takes seven lines: jsw and ksw, the
                                        ' eg triple, the sg triple, then for each of two std
                                        ' indices a triple followed by one line that is read and
                                        ' discarded.
                                        s = sr.ReadLine().Split(","c)
                                        HKhn(sw).Pil(i).Hky(k).jsw = Val(s(0))
                                        HKhn(sw).Pil(i).Hky(k).ksw = Val(s(1))
                                        ' m = 0 reads the eg line and then the sg line; m = 1 and
                                        ' m = 2 fill std index m - 1, that is std(0) and std(1).
                                        For m = 0 To 2
                                            If m = 0 Then
                                                s = sr.ReadLine().Split(","c)
                                                ' Fields in this file run vd, sd, md, the reverse of
                                                ' the md, sd, vd order that SaveFile_Hky writes and
                                                ' OpenFile_Hky reads.
                                                HKhn(sw).Pil(i).Hky(k).vd_eg = Val(s(0))
                                                HKhn(sw).Pil(i).Hky(k).sd_eg = Val(s(1))
                                                HKhn(sw).Pil(i).Hky(k).md_eg = Val(s(2))
                                                s = sr.ReadLine().Split(","c)
                                                HKhn(sw).Pil(i).Hky(k).vd_sg = Val(s(0))
                                                HKhn(sw).Pil(i).Hky(k).sd_sg = Val(s(1))
                                                HKhn(sw).Pil(i).Hky(k).md_sg = Val(s(2))

                                            Else
                                                s = sr.ReadLine().Split(","c)
                                                HKhn(sw).Pil(i).Hky(k).vd_std(m - 1) = Val(s(0))
                                                HKhn(sw).Pil(i).Hky(k).sd_std(m - 1) = Val(s(1))
                                                HKhn(sw).Pil(i).Hky(k).md_std(m - 1) = Val(s(2))
                                                ' Consumes the line after each std triple without
                                                ' using it; without this call every later line would
                                                ' be read one position off.
                                                sr.ReadLine()
                                            End If
                                        Next m
                                        k += 1
                                    End If
                                Next j

                            End If

                        End If

                    Next kk
                Next jj

            End Using
        Catch ex As Exception
            ' Any failure ends here, including a missing file, an unavailable encoding, a short
            ' file or a short line, and the method returns 0 without passing the exception on.
            Return (0)

        End Try

        ' Reached only after the Using block has closed the reader normally.
        Return (1)
    End Function

    ''' <summary>
    ''' Writes HKhn(sw) as text, one F_WriteLine call per line, in exactly the order OpenFile_Hky
    ''' reads, so the two must change together. ssw picks only the file name; the content branches
    ''' follow HKhn(sw).Sekkei. Pil must have K_Cnt * (K_Jfk + 1) entries. Each pile with m_ipJKN =
    ''' 0 and sw_Hky = 1 also needs an Hky array with at least as many entries as ptn has positive
    ''' values. Returns 0 on success and 1 on any exception.
    ''' </summary>
    Public Function SaveFile_Hky(sw As Integer, ssw As Integer)

        Dim fn As String
        Dim s As String


        Dim jj As Integer
        Dim kk As Integer
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim m As Integer
        Dim cl As Integer


        ' cl starts at 0 and is handed to every F_WriteLine call of this save.
        cl = 0
        ' ssw = 0 writes HKY_kyy<sw>.csv and any other value writes HKY_gnk<sw>.csv. OpenFile_Hky
        ' applies the same rule, so the same ssw must be passed when reading back.
        If ssw = 0 Then
            fn = "HKY_kyy" & sw & ".csv"
        Else
            fn = "HKY_gnk" & sw & ".csv"
        End If

        Try

            ' False overwrites an existing file instead of appending. If an exception is thrown
            ' partway, the Using still closes the file, which then holds only the lines written so
            ' far.
            Using sw_o As New System.IO.StreamWriter(fn, False, System.Text.Encoding.GetEncoding("Shift-JIS"))

                ' OpenFile_Hky splits these lines on single spaces, so the text built from
                ' ValToStrB must separate fields by exactly one space and start without a
                ' separator, or the reader's field indices shift.
                s = ValToStrB(HKhn(sw).Sekkei, "0") & ValToStrB(HKhn(sw).K_Jfk, "0") & ValToStrB(HKhn(sw).K_Cnt, "0")
                F_WriteLine(sw_o, s, cl)
                s = ""
                ' All 14 ptn values are written, zeros included, so the reader can recount n_ptn
                ' and rebuild the same packing of patterns into Hky.
                For j = 0 To 13
                    s = s & ValToStrB(HKhn(sw).ptn(j), "#0")
                Next j
                F_WriteLine(sw_o, s, cl)
                s = ValToStrB(HKhn(sw).Fck, "##0.000000") & ValToStrB(HKhn(sw).Fyk, "##0.000000") & ValToStrB(HKhn(sw).Fuk, "##0.000000") & ValToStrB(HKhn(sw).m_dFcd(0), "##0.000000") & ValToStrB(HKhn(sw).m_dFcd(1), "##0.000000") & ValToStrB(HKhn(sw).m_dFyd(0), "##0.000000") & ValToStrB(HKhn(sw).m_dFyd(1), "##0.000000")
                F_WriteLine(sw_o, s, cl)
                s = ValToStrB(HKhn(sw).Taua, "##0.000000") & ValToStrB(HKhn(sw).Sgca, "##0.000000") & ValToStrB(HKhn(sw).Sgsa, "##0.000000")
                F_WriteLine(sw_o, s, cl)
                s = ValToStrB(HKhn(sw).Std_Fuk, "##0.000000") & ValToStrB(HKhn(sw).Epsf, "##0.0000000") & ValToStrB(HKhn(sw).Wlim, "##0.0000000")
                F_WriteLine(sw_o, s, cl)
                s = ValToStrB(HKhn(sw).Gb_s, "##0.00") & ValToStrB(HKhn(sw).Gc_s, "##0.00") & ValToStrB(HKhn(sw).Ga_s, "##0.00")
                F_WriteLine(sw_o, s, cl)

                ' Three lines, each pairing Gb_a(j) with Gb_b(j), which is the pairing
                ' OpenFile_Hky reads.
                For j = 0 To 2
                    s = ValToStrB(HKhn(sw).Gb_a(j), "##0.00") & ValToStrB(HKhn(sw).Gb_b(j), "##0.00")
                    F_WriteLine(sw_o, s, cl)
                Next j
                s = ""
                For j = 0 To 4
                    s = s & ValToStrB(HKhn(sw).Gi_a(j), "##0.00")
                Next j
                F_WriteLine(sw_o, s, cl)
                ' Two lines, Gm_c(j) then Gm_s(j) on each, unlike the single four-field line in
                ' HKY_KG.
                For j = 0 To 1

                    s = ValToStrB(HKhn(sw).Gm_c(j), "##0.00") & ValToStrB(HKhn(sw).Gm_s(j), "##0.00")
                    F_WriteLine(sw_o, s, cl)
                Next j

                ' Same flattened index and same m_ipJKN and sw_Hky gating as the readers, so each
                ' pile writes exactly the lines OpenFile_Hky will expect for it.
                For jj = 0 To HKhn(sw).K_Jfk
                    For kk = 0 To HKhn(sw).K_Cnt - 1
                        i = jj * HKhn(sw).K_Cnt + kk
                        s = ValToStrB(HKhn(sw).Pil(i).m_ipJKN, "0")
                        F_WriteLine(sw_o, s, cl)
                        If HKhn(sw).Pil(i).m_ipJKN = 0 Then
                            s = ValToStrB(HKhn(sw).Pil(i).sw_Hky, "0")
                            F_WriteLine(sw_o, s, cl)
                            If HKhn(sw).Pil(i).sw_Hky = 1 Then
                                s = ValToStrB(HKhn(sw).Pil(i).dKei, "##0.000000") & ValToStrB(HKhn(sw).Pil(i).dAts, "##0.000000")
                                F_WriteLine(sw_o, s, cl)
                                s = ValToStrB(HKhn(sw).Pil(i).Atsu, "##0.000") & ValToStrB(HKhn(sw).Pil(i).Hyoko_u, "##0.000") & ValToStrB(HKhn(sw).Pil(i).Hyoko_d, "##0.000") & ValToStrB(HKhn(sw).Pil(i).Ess, "##0.000")
                                F_WriteLine(sw_o, s, cl)
                                ' sw_TK is not written, so TK_Num is the first field of this line.
                                s = ValToStrB(HKhn(sw).Pil(i).TK_Num, "##0") & ValToStrB(HKhn(sw).Pil(i).TKK, "##0") & ValToStrB(HKhn(sw).Pil(i).Yk_Kbr, "##0.000") & ValToStrB(HKhn(sw).Pil(i).Std_jk, "##0.000") & ValToStrB(HKhn(sw).Pil(i).Std_tk, "##0.000")
                                F_WriteLine(sw_o, s, cl)
                                ' Rc through Pww, and the Sekkei-dependent lines below, are absent
                                ' from HKY_KG and are written from whatever values HKhn(sw).Pil(i)
                                ' holds when this method runs.
                                s = ValToStrB(HKhn(sw).Pil(i).Rc, "##0.000") & ValToStrB(HKhn(sw).Pil(i).Rt, "##0.000") & ValToStrB(HKhn(sw).Pil(i).Rp, "##0.000") & ValToStrB(HKhn(sw).Pil(i).Rr, "##0.000")
                                F_WriteLine(sw_o, s, cl)
                                s = ValToStrB(HKhn(sw).Pil(i).Ass, "##0.000000000") & ValToStrB(HKhn(sw).Pil(i).Acs, "##0.000000000") & ValToStrB(HKhn(sw).Pil(i).Aks, "##0.000000000") & ValToStrB(HKhn(sw).Pil(i).Pww, "##0.00000000")
                                F_WriteLine(sw_o, s, cl)
                                ' Sekkei = 0 writes one six-field line; any other value writes two
                                ' lines of three and seven fields. OpenFile_Hky branches on the
                                ' Sekkei it reads from the first line, so the line counts match.
                                If HKhn(sw).Sekkei = 0 Then
                                    s = ValToStrB(HKhn(sw).Pil(i).Mrc, "##0.000") & ValToStrB(HKhn(sw).Pil(i).Mrs, "##0.000") & ValToStrB(HKhn(sw).Pil(i).Mrr, "##0.000") & ValToStrB(HKhn(sw).Pil(i).AlpMgn, "##0.000000") & ValToStrB(HKhn(sw).Pil(i).Std_kd, "##0.000") & ValToStrB(HKhn(sw).Pil(i).Stdksd, "##0.000")
                                    F_WriteLine(sw_o, s, cl)
                                Else

                                    s = ValToStrB(HKhn(sw).Pil(i).k1, "##0.000") & ValToStrB(HKhn(sw).Pil(i).k2, "##0.000") & ValToStrB(HKhn(sw).Pil(i).k3, "##0.000")
                                    F_WriteLine(sw_o, s, cl)
                                    s = ValToStrB(HKhn(sw).Pil(i).c, "##0.000") & ValToStrB(HKhn(sw).Pil(i).cs, "##0.000") & ValToStrB(HKhn(sw).Pil(i).fai, "##0.000") & ValToStrB(HKhn(sw).Pil(i).Qyd, "##0.000") & ValToStrB(HKhn(sw).Pil(i).Qyd1, "##0.000") & ValToStrB(HKhn(sw).Pil(i).Qyd2, "##0.000") & ValToStrB(HKhn(sw).Pil(i).hsds, "##0.000")
                                    F_WriteLine(sw_o, s, cl)
                                End If

                                For m = 0 To 1
                                    s = ValToStrB(HKhn(sw).Pil(i).STDDan(m), "##0") &
                                        ValToStrB(HKhn(sw).Pil(i).STDHon(m), "##0") &
                                        ValToStrB(HKhn(sw).Pil(i).STDNum(m), "##0")

                                    F_WriteLine(sw_o, s, cl)
                                Next m

                                ' k advances only for active patterns, matching the readers'
                                ' packing, so Hky(k) here is the entry that was loaded for pattern
                                ' j.
                                k = 0
                                For j = 0 To 13
                                    If HKhn(sw).ptn(j) > 0 Then
                                        ' Each active pattern writes eight lines: jsw and ksw, the
                                        ' eg triple, two std triples, the sg triple, then three
                                        ' Kyy or three Gnk lines.
                                        s = ValToStrB(HKhn(sw).Pil(i).Hky(k).jsw, "0") & ValToStrB(HKhn(sw).Pil(i).Hky(k).ksw, "0")
                                        F_WriteLine(sw_o, s, cl)
                                        ' Triples are written md, sd, vd.
                                        s = ValToStrB(HKhn(sw).Pil(i).Hky(k).md_eg, "##0.000000") & ValToStrB(HKhn(sw).Pil(i).Hky(k).sd_eg, "##0.000000") & ValToStrB(HKhn(sw).Pil(i).Hky(k).vd_eg, "##0.000000")
                                        F_WriteLine(sw_o, s, cl)

                                        For m = 0 To 1
                                            ' Unlike HKY_KG, no extra line follows each std
                                            ' triple.
                                            s = ValToStrB(HKhn(sw).Pil(i).Hky(k).md_std(m), "##0.000000") & ValToStrB(HKhn(sw).Pil(i).Hky(k).sd_std(m), "##0.000000") & ValToStrB(HKhn(sw).Pil(i).Hky(k).vd_std(m), "##0.000000")

                                            F_WriteLine(sw_o, s, cl)

                                        Next m
                                        s = ValToStrB(HKhn(sw).Pil(i).Hky(k).md_sg, "##0.000000") & ValToStrB(HKhn(sw).Pil(i).Hky(k).sd_sg, "##0.000000") & ValToStrB(HKhn(sw).Pil(i).Hky(k).vd_sg, "##0.000000")
                                        F_WriteLine(sw_o, s, cl)
                                        ' Either branch writes three lines, the last holding the
                                        ' two Num_std values.
                                        If HKhn(sw).Sekkei = 0 Then


                                            s = ValToStrB(HKhn(sw).Pil(i).Hky(k).Kyy.csw, "0") & ValToStrB(HKhn(sw).Pil(i).Hky(k).Kyy.Sgcl, "##0.000000") & ValToStrB(HKhn(sw).Pil(i).Hky(k).Kyy.ee, "##0.000000") & ValToStrB(HKhn(sw).Pil(i).Hky(k).Kyy.er, "##0.000000")
                                            F_WriteLine(sw_o, s, cl)
                                            s = ValToStrB(HKhn(sw).Pil(i).Hky(k).Kyy.Alph, "##0.000000") & ValToStrB(HKhn(sw).Pil(i).Hky(k).Kyy.Sgm, "##0.000000") & ValToStrB(HKhn(sw).Pil(i).Hky(k).Kyy.Sgc, "##0.000000") & ValToStrB(HKhn(sw).Pil(i).Hky(k).Kyy.Sgs, "##0.000000")
                                            F_WriteLine(sw_o, s, cl)
                                            s = ValToStrB(HKhn(sw).Pil(i).Hky(k).Kyy.Num_std(0), "##0.000000") & ValToStrB(HKhn(sw).Pil(i).Hky(k).Kyy.Num_std(1), "##0.000000")
                                            F_WriteLine(sw_o, s, cl)
                                        Else
                                            s = ValToStrB(HKhn(sw).Pil(i).Hky(k).Gnk.xeg, "##0.000") & ValToStrB(HKhn(sw).Pil(i).Hky(k).Gnk.ee, "##0.000000") & ValToStrB(HKhn(sw).Pil(i).Hky(k).Gnk.Nu, "##0.000") & ValToStrB(HKhn(sw).Pil(i).Hky(k).Gnk.Mu, "##0.000") & ValToStrB(HKhn(sw).Pil(i).Hky(k).Gnk.Mud, "##0.000") & ValToStrB(HKhn(sw).Pil(i).Hky(k).Gnk.giMdMud, "##0.000")
                                            F_WriteLine(sw_o, s, cl)
                                            s = ValToStrB(HKhn(sw).Pil(i).Hky(k).Gnk.Sgse, "##0.000000") & ValToStrB(HKhn(sw).Pil(i).Hky(k).Gnk.w, "##0.000000") & ValToStrB(HKhn(sw).Pil(i).Hky(k).Gnk.wlim, "##0.000000") & ValToStrB(HKhn(sw).Pil(i).Hky(k).Gnk.giWWlim, "##0.000") & ValToStrB(HKhn(sw).Pil(i).Hky(k).Gnk.xsg, "##0.000")
                                            F_WriteLine(sw_o, s, cl)

                                            s = ValToStrB(HKhn(sw).Pil(i).Hky(k).Gnk.Num_std(0), "##0.000000") & ValToStrB(HKhn(sw).Pil(i).Hky(k).Gnk.Num_std(1), "##0.000000")
                                            F_WriteLine(sw_o, s, cl)
                                        End If
                                        k += 1

                                    End If
                                Next j
                            End If

                        End If

                    Next kk
                Next jj


            End Using
        Catch ex As Exception
            ' Failure returns 1 and success returns 0 below, so callers test the reverse of the
            ' readers' values.
            Return (1)

        End Try
        Return (0)
    End Function

    ''' <summary>
    ''' Reads a file written by SaveFile_Hky back into HKhn(sw), splitting each line on single
    ''' spaces and parsing fields with Val. ssw selects the file name as in SaveFile_Hky, and the
    ''' Sekkei from the first line selects the Kyy or Gnk layout for every pile. Line order mirrors
    ''' SaveFile_Hky statement for statement. Returns 1 on success and 0 on any exception, and after
    ''' a failure HKhn(sw) is left partially filled.
    ''' </summary>
    Public Function OpenFile_Hky(sw As Integer, ssw As Integer)
        Dim fn As String
        Dim s() As String


        Dim jj As Integer
        Dim kk As Integer
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim m As Integer

        If ssw = 0 Then
            fn = "HKY_kyy" & sw & ".csv"
        Else
            fn = "HKY_gnk" & sw & ".csv"
        End If

        HKhn(sw).Init()
        Try
            Using sr As System.IO.StreamReader = New System.IO.StreamReader(fn, System.Text.Encoding.GetEncoding("Shift-JIS"))
                ' Two adjacent spaces would yield an empty field that Val reads as 0 and would
                ' shift the fields after it, so fields must be separated by exactly one space.
                s = sr.ReadLine().Split(" "c)
                HKhn(sw).Sekkei = Val(s(0))
                HKhn(sw).K_Jfk = Val(s(1))
                HKhn(sw).K_Cnt = Val(s(2))


                ' n_ptn is not stored in the file; it is recounted from the ptn line.
                HKhn(sw).n_ptn = 0

                s = sr.ReadLine().Split(" "c)
                For j = 0 To 13
                    HKhn(sw).ptn(j) = Val(s(j))
                    If HKhn(sw).ptn(j) > 0 Then HKhn(sw).n_ptn += 1
                Next j

                s = sr.ReadLine().Split(" "c)
                HKhn(sw).Fck = Val(s(0))
                HKhn(sw).Fyk = Val(s(1))
                HKhn(sw).Fuk = Val(s(2))
                HKhn(sw).m_dFcd(0) = Val(s(3))
                HKhn(sw).m_dFcd(1) = Val(s(4))
                HKhn(sw).m_dFyd(0) = Val(s(5))
                HKhn(sw).m_dFyd(1) = Val(s(6))

                s = sr.ReadLine().Split(" "c)
                HKhn(sw).Taua = Val(s(0))
                HKhn(sw).Sgca = Val(s(1))
                HKhn(sw).Sgsa = Val(s(2))

                s = sr.ReadLine().Split(" "c)
                HKhn(sw).Std_Fuk = Val(s(0))
                HKhn(sw).Epsf = Val(s(1))
                HKhn(sw).Wlim = Val(s(2))


                s = sr.ReadLine().Split(" "c)
                HKhn(sw).Gb_s = Val(s(0))
                HKhn(sw).Gc_s = Val(s(1))
                HKhn(sw).Ga_s = Val(s(2))
                ' Three lines, each with Gb_a(j) and Gb_b(j), matching the writer's pairing.
                For j = 0 To 2
                    s = sr.ReadLine().Split(" "c)
                    HKhn(sw).Gb_a(j) = Val(s(0))
                    HKhn(sw).Gb_b(j) = Val(s(1))
                Next j
                s = sr.ReadLine().Split(" "c)
                For j = 0 To 4
                    HKhn(sw).Gi_a(j) = Val(s(j))
                Next j
                For j = 0 To 1
                    s = sr.ReadLine().Split(" "c)
                    HKhn(sw).Gm_c(j) = Val(s(0))
                    HKhn(sw).Gm_s(j) = Val(s(1))
                Next j
                ' Sized from the K_Jfk and K_Cnt just read, with the same row-by-row layout as in
                ' OpenFile_Hky_kg.
                ReDim HKhn(sw).Pil(HKhn(sw).K_Cnt * (HKhn(sw).K_Jfk + 1) - 1)

                For jj = 0 To HKhn(sw).K_Jfk
                    For kk = 0 To HKhn(sw).K_Cnt - 1
                        i = jj * HKhn(sw).K_Cnt + kk
                        HKhn(sw).Pil(i).Init()
                        s = sr.ReadLine().Split(" "c)
                        HKhn(sw).Pil(i).m_ipJKN = Val(s(0))
                        If HKhn(sw).Pil(i).m_ipJKN = 0 Then
                            s = sr.ReadLine().Split(" "c)
                            HKhn(sw).Pil(i).sw_Hky = Val(s(0))
                            If HKhn(sw).Pil(i).sw_Hky = 1 Then
                                s = sr.ReadLine().Split(" "c)
                                HKhn(sw).Pil(i).dKei = Val(s(0))
                                HKhn(sw).Pil(i).dAts = Val(s(1))
                                s = sr.ReadLine().Split(" "c)
                                HKhn(sw).Pil(i).Atsu = Val(s(0))
                                HKhn(sw).Pil(i).Hyoko_u = Val(s(1))
                                HKhn(sw).Pil(i).Hyoko_d = Val(s(2))
                                HKhn(sw).Pil(i).Ess = Val(s(3))
                                s = sr.ReadLine().Split(" "c)
                                ' This file has no sw_TK field, so sw_TK keeps the value
                                ' Pil(i).Init gave it.
                                HKhn(sw).Pil(i).TK_Num = Val(s(0))
                                HKhn(sw).Pil(i).TKK = Val(s(1))
                                HKhn(sw).Pil(i).Yk_Kbr = Val(s(2))
                                HKhn(sw).Pil(i).Std_jk = Val(s(3))
                                HKhn(sw).Pil(i).Std_tk = Val(s(4))
                                s = sr.ReadLine().Split(" "c)
                                HKhn(sw).Pil(i).Rc = Val(s(0))
                                HKhn(sw).Pil(i).Rt = Val(s(1))
                                HKhn(sw).Pil(i).Rp = Val(s(2))
                                HKhn(sw).Pil(i).Rr = Val(s(3))
                                s = sr.ReadLine().Split(" "c)
                                HKhn(sw).Pil(i).Ass = Val(s(0))
                                HKhn(sw).Pil(i).Acs = Val(s(1))
                                HKhn(sw).Pil(i).Aks = Val(s(2))
                                HKhn(sw).Pil(i).Pww = Val(s(3))
                                ' Uses the Sekkei read from this file's first line, mirroring the
                                ' writer's branch and line count.
                                If HKhn(sw).Sekkei = 0 Then
                                    s = sr.ReadLine().Split(" "c)
                                    HKhn(sw).Pil(i).Mrc = Val(s(0))
                                    HKhn(sw).Pil(i).Mrs = Val(s(1))
                                    HKhn(sw).Pil(i).Mrr = Val(s(2))
                                    HKhn(sw).Pil(i).AlpMgn = Val(s(3))
                                    HKhn(sw).Pil(i).Std_kd = Val(s(4))
                                    HKhn(sw).Pil(i).Stdksd = Val(s(5))
                                Else
                                    s = sr.ReadLine().Split(" "c)
                                    HKhn(sw).Pil(i).k1 = Val(s(0))
                                    HKhn(sw).Pil(i).k2 = Val(s(1))
                                    HKhn(sw).Pil(i).k3 = Val(s(2))
                                    s = sr.ReadLine().Split(" "c)
                                    HKhn(sw).Pil(i).c = Val(s(0))
                                    HKhn(sw).Pil(i).cs = Val(s(1))
                                    HKhn(sw).Pil(i).fai = Val(s(2))
                                    HKhn(sw).Pil(i).Qyd = Val(s(3))
                                    HKhn(sw).Pil(i).Qyd1 = Val(s(4))
                                    HKhn(sw).Pil(i).Qyd2 = Val(s(5))
                                    HKhn(sw).Pil(i).hsds = Val(s(6))
                                End If

                                For m = 0 To 1
                                    s = sr.ReadLine().Split(" "c)

                                    HKhn(sw).Pil(i).STDDan(m) = Val(s(0))
                                    HKhn(sw).Pil(i).STDHon(m) = Val(s(1))
                                    HKhn(sw).Pil(i).STDNum(m) = Val(s(2))
                                Next m

                                k = 0
                                ' Same 14-slot allocation and packing of active patterns into
                                ' Hky(0) onward as in OpenFile_Hky_kg.
                                ReDim HKhn(sw).Pil(i).Hky(13)
                                For j = 0 To 13
                                    HKhn(sw).Pil(i).Hky(j).Init()
                                Next j
                                For j = 0 To 13
                                    If HKhn(sw).ptn(j) > 0 Then
                                        HKhn(sw).Pil(i).Hky(k).Init()
                                        s = sr.ReadLine().Split(" "c)
                                        HKhn(sw).Pil(i).Hky(k).jsw = Val(s(0))
                                        HKhn(sw).Pil(i).Hky(k).ksw = Val(s(1))
                                        s = sr.ReadLine().Split(" "c)
                                        ' Triples come in md, sd, vd order, as SaveFile_Hky writes
                                        ' them.
                                        HKhn(sw).Pil(i).Hky(k).md_eg = Val(s(0))
                                        HKhn(sw).Pil(i).Hky(k).sd_eg = Val(s(1))
                                        HKhn(sw).Pil(i).Hky(k).vd_eg = Val(s(2))

                                        ' Both std triples come before the sg triple in this
                                        ' layout, and no discarded line follows them.
                                        For m = 0 To 1
                                            s = sr.ReadLine().Split(" "c)
                                            HKhn(sw).Pil(i).Hky(k).md_std(m) = Val(s(0))
                                            HKhn(sw).Pil(i).Hky(k).sd_std(m) = Val(s(1))
                                            HKhn(sw).Pil(i).Hky(k).vd_std(m) = Val(s(2))

                                        Next m

                                        s = sr.ReadLine().Split(" "c)
                                        HKhn(sw).Pil(i).Hky(k).md_sg = Val(s(0))
                                        HKhn(sw).Pil(i).Hky(k).sd_sg = Val(s(1))
                                        HKhn(sw).Pil(i).Hky(k).vd_sg = Val(s(2))
                                        ' Three lines per pattern in either branch, the last
                                        ' holding the two Num_std values.
                                        If HKhn(sw).Sekkei = 0 Then
                                            s = sr.ReadLine().Split(" "c)
                                            HKhn(sw).Pil(i).Hky(k).Kyy.csw = Val(s(0))
                                            HKhn(sw).Pil(i).Hky(k).Kyy.Sgcl = Val(s(1))
                                            HKhn(sw).Pil(i).Hky(k).Kyy.ee = Val(s(2))
                                            HKhn(sw).Pil(i).Hky(k).Kyy.er = Val(s(3))
                                            s = sr.ReadLine().Split(" "c)
                                            HKhn(sw).Pil(i).Hky(k).Kyy.Alph = Val(s(0))
                                            HKhn(sw).Pil(i).Hky(k).Kyy.Sgm = Val(s(1))
                                            HKhn(sw).Pil(i).Hky(k).Kyy.Sgc = Val(s(2))
                                            HKhn(sw).Pil(i).Hky(k).Kyy.Sgs = Val(s(3))
                                            s = sr.ReadLine().Split(" "c)
                                            HKhn(sw).Pil(i).Hky(k).Kyy.Num_std(0) = Val(s(0))
                                            HKhn(sw).Pil(i).Hky(k).Kyy.Num_std(1) = Val(s(1))
                                        Else
                                            s = sr.ReadLine().Split(" "c)
                                            HKhn(sw).Pil(i).Hky(k).Gnk.xeg = Val(s(0))
                                            HKhn(sw).Pil(i).Hky(k).Gnk.ee = Val(s(1))
                                            HKhn(sw).Pil(i).Hky(k).Gnk.Nu = Val(s(2))
                                            HKhn(sw).Pil(i).Hky(k).Gnk.Mu = Val(s(3))
                                            HKhn(sw).Pil(i).Hky(k).Gnk.Mud = Val(s(4))
                                            HKhn(sw).Pil(i).Hky(k).Gnk.giMdMud = Val(s(5))
                                            s = sr.ReadLine().Split(" "c)
                                            HKhn(sw).Pil(i).Hky(k).Gnk.Sgse = Val(s(0))
                                            HKhn(sw).Pil(i).Hky(k).Gnk.w = Val(s(1))
                                            HKhn(sw).Pil(i).Hky(k).Gnk.wlim = Val(s(2))
                                            HKhn(sw).Pil(i).Hky(k).Gnk.giWWlim = Val(s(3))
                                            ' xsg is optional: a line of only four fields is
                                            ' accepted and xsg keeps its Init value, while every
                                            ' other field this reader indexes must be present.
                                            If s.Length > 4 Then
                                                HKhn(sw).Pil(i).Hky(k).Gnk.xsg = Val(s(4))
                                            End If
                                            s = sr.ReadLine().Split(" "c)
                                            HKhn(sw).Pil(i).Hky(k).Gnk.Num_std(0) = Val(s(0))
                                            HKhn(sw).Pil(i).Hky(k).Gnk.Num_std(1) = Val(s(1))
                                        End If
                                        k += 1

                                    End If
                                Next j


                            End If

                        End If

                    Next kk
                Next jj

            End Using
        Catch ex As Exception
            ' Any failure returns 0, the same convention as OpenFile_Hky_kg and the reverse of
            ' SaveFile_Hky.
            Return (0)

        End Try

        Return (1)
    End Function

End Module
