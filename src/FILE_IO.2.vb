' Writes the whole in-memory design model to a Shift-JIS text file, one value group per line, in a
' fixed order that alone defines the file layout. The model is read from the shared Blgdata
' structure, the Pile array and the HoTP and HoHP tables. Sections follow one another with no
' field names beyond the "$" label text. Several sections repeat per pile, per direction or per
' load case, and each writes its element count first. Some sections appear only when a switch
' written earlier is set, so the layout depends on the data. After the file is closed it calls
' Copy_KuiData and Copy_Blgdata and, when requested, clears the unsaved-changes flags.
Partial Module FILE_IO
    ''' <summary>
    ''' SaveFileName is the target path, and sw decides whether a successful save also clears the
    ''' dirty flags; only 0 does. The function returns no value other than 0 and reports failure
    ''' only by exception. Saving also changes in-memory data: it recomputes hollow-girder shape
    ''' values and replaces zero pile-count factors with 1.
    ''' </summary>
    Public Function SaveFileAs(ByVal SaveFileName As String, ByVal sw As Integer)
        Dim BK_co As Integer
        Dim GP_co As Integer
        Dim GP_co2 As Integer
        Dim GP_co3 As Integer
        Dim GP_co4 As Integer
        Dim GP_js As Integer
        Dim wrStr As String

        ' The Catch block only rethrows, so any I/O or indexing error reaches the caller with its
        ' original stack. When that happens, the steps after the writes (the two copy calls and
        ' the flag reset) are skipped.
        Try

            ' Shift-JIS is the code page used for all the Japanese label text written below. The
            ' writer emits no byte-order mark for this encoding, so nothing in the file itself
            ' records the encoding.
            Using writer As New System.IO.StreamWriter(SaveFileName, False, System.Text.Encoding.GetEncoding("Shift-JIS")) '書き込むファイルが既に存在している場合は、上書きする

                ' The program version string goes first, ahead of all data, so every file carries
                ' the version that wrote it.
                wrStr = SYS_VER_NUM
                writer.WriteLine(wrStr)

                ' G_Name is written raw, with no formatting or label, so a name containing a line
                ' break would shift every following line.
                wrStr = Blgdata.G_Name
                writer.WriteLine(wrStr)

                ' 境界条件
                wrStr = ValToStr(Blgdata.sw_Kj, "0")
                ' From here on, most numeric values pass through ValToStr with a format pattern.
                ' Several values are often concatenated onto one line with no separator, so each
                ' line's field layout comes only from the order of the ValToStr calls.
                writer.WriteLine(wrStr)

                ' Four direction blocks, each a header line followed by seven Kj_Nm entries, give
                ' 4 × 8 = 32 lines.
                For BK_co = 0 To 3

                    If BK_co = 0 Or BK_co = 2 Then
                        ' In VB "+" binds tighter than "&", so Int(BK_co / 2) + 1 is computed
                        ' before concatenation. BK_co 0 gives "$法線直角方向1", 1 gives "$法線平行方向1", 2
                        ' gives "$法線直角方向2" and 3 gives "$法線平行方向2". Even indices are always 直角 and
                        ' odd ones 平行.
                        wrStr = "$法線直角方向" & Int(BK_co / 2) + 1
                    ElseIf BK_co = 1 Or BK_co = 3 Then
                        wrStr = "$法線平行方向" & Int(BK_co / 2) + 1
                    End If
                    writer.WriteLine(wrStr)

                    ' Kj_Nm entries are written as stored, one per line, in column order 0 to 6
                    ' for the current BK_co row.
                    For GP_co = 0 To 6

                        wrStr = Blgdata.Kj_Nm(BK_co, GP_co)
                        writer.WriteLine(wrStr)

                    Next GP_co

                Next BK_co

                ' Three BK_Nm strings follow, one per line, also without formatting.
                For BK_co = 0 To 2

                    wrStr = Blgdata.BK_Nm(BK_co)
                    writer.WriteLine(wrStr)

                Next BK_co

                ' 桟橋基本
                wrStr = ValToStr(Blgdata.Kihon.S_Syurui, "0") & ValToStr(Blgdata.Kihon.UkehariPos, "0") & "     $桟橋の種類     0:ＰＣ横桟橋     1:ＲＣ横桟橋"  '20190221
                writer.WriteLine(wrStr)

                ' 部分係数
                wrStr = ValToStr(Blgdata.Kihon.S_Keijo, "0") & "     $部分係数の種類     0:耐震強化   1:準耐震強化　　2:耐震強化以外" '20190325
                writer.WriteLine(wrStr)

                ' 計算の種類
                wrStr = ValToStr(Blgdata.Kihon.S_Calcu, "0") & "     $計算の種類"
                writer.WriteLine(wrStr)

                ' 検討方法
                wrStr = ValToStr(Blgdata.Kihon.S_Sekkei, "0") & "     $照査方法     0:許容応力度法   1:限界状態設計法"
                writer.WriteLine(wrStr)

                ' 検討方向
                wrStr = ValToStr(Blgdata.Kihon.sw_Cal(0), "0") & ValToStr(Blgdata.Kihon.sw_Cal(1), "0") & ValToStr(Blgdata.Kihon.sw_Cal(2), "0") & ValToStr(Blgdata.Kihon.sw_Cal(3), "0") & "     &検討方向       0:法線直角方向   1:法線平行方向"
                ' The four sw_Cal switches, indices 0 to 3, are packed onto one line in index
                ' order.
                writer.WriteLine(wrStr)

                ' Six strength values share one line, each with one decimal, in the order Fck,
                ' Fyk, Fuk, Sgs, Std_Fuk, Fck_Chk.
                wrStr = ValToStr(Blgdata.Kihon.Fck, "#0.0") & ValToStr(Blgdata.Kihon.Fyk, "#0.0") & ValToStr(Blgdata.Kihon.Fuk, "#0.0") & ValToStr(Blgdata.Kihon.Sgs, "#0.0") & ValToStr(Blgdata.Kihon.Std_Fuk, "#0.0") & ValToStr(Blgdata.Kihon.Fck_Chk, "#0.0") & "     $鉄筋コンクリートの設計基準強度（N/mm2）"
                writer.WriteLine(wrStr)

                ' 検討方向
                wrStr = ValToStr(Blgdata.Kihon.sw_gHk(0), "0") & ValToStr(Blgdata.Kihon.sw_gHk(1), "0") & ValToStr(Blgdata.Kihon.sw_gHk(2), "0") & ValToStr(Blgdata.Kihon.sw_gHk(3), "0") & "     $検討する荷重方向の設定"
                writer.WriteLine(wrStr)

                ' 検討方向
                wrStr = ValToStr(Blgdata.Kihon.gKt_Hk(0), "0") & ValToStr(Blgdata.Kihon.gKt_Hk(1), "0") & ValToStr(Blgdata.Kihon.gKt_Hk(2), "0") & ValToStr(Blgdata.Kihon.gKt_Hk(3), "0") & "     $検討する荷重方向"
                writer.WriteLine(wrStr)

                ' This line mixes fields from Kihon, Gnk and Cal. The label names only the first
                ' value, so only the position in the line identifies the other six.
                wrStr = ValToStr(Blgdata.Kihon.Eck, "##0.000") & ValToStr(Blgdata.Gnk.EpF, "0.0000000") & ValToStr(Blgdata.Gnk.Wlim, "0.0000") & ValToStr(Blgdata.Cal.sw_Cskd, "0") & ValToStr(Blgdata.Cal.jg_Cskd, "#0.0") & ValToStr(Blgdata.Cal.sw_GmKT, "0") & ValToStr(Blgdata.Cal.jg_GmKT, "#0.00") & "     $上部工コンクリートのヤング係数（kN/mm2）"
                writer.WriteLine(wrStr)

                ' GanmaM is written as 2 rows of 2 columns and GanmaF, below, as 9 rows of 3. Each
                ' row goes on its own line with the same label repeated.
                For GP_co = 0 To 1

                    wrStr = ValToStr(Blgdata.Gnk.GanmaM(GP_co, 0), "0.00") & ValToStr(Blgdata.Gnk.GanmaM(GP_co, 1), "0.00") & "     $材料係数"
                    writer.WriteLine(wrStr)

                Next GP_co

                For GP_co = 0 To 8

                    wrStr = ValToStr(Blgdata.Gnk.GanmaF(GP_co, 0), "0.00") & ValToStr(Blgdata.Gnk.GanmaF(GP_co, 1), "0.00") & ValToStr(Blgdata.Gnk.GanmaF(GP_co, 2), "0.00") & "     $荷重係数"
                    writer.WriteLine(wrStr)

                Next GP_co

                ' Five GanmaI values, indices 0 to 4, go on a single line.
                wrStr = ValToStr(Blgdata.Gnk.GanmaI(0), "0.00") & ValToStr(Blgdata.Gnk.GanmaI(1), "0.00") & ValToStr(Blgdata.Gnk.GanmaI(2), "0.00") & ValToStr(Blgdata.Gnk.GanmaI(3), "0.00") & ValToStr(Blgdata.Gnk.GanmaI(4), "0.00") & "     $構造物係数"
                writer.WriteLine(wrStr)

                ' GanmaB is written as 2 lines of 3 values each.
                For GP_co = 0 To 1

                    wrStr = ValToStr(Blgdata.Gnk.GanmaB(GP_co, 0), "0.00") & ValToStr(Blgdata.Gnk.GanmaB(GP_co, 1), "0.00") & ValToStr(Blgdata.Gnk.GanmaB(GP_co, 2), "0.00") & "     $部材係数"
                    writer.WriteLine(wrStr)

                Next GP_co

                ' Unlike its neighbours, this line carries no "$" label text.
                wrStr = ValToStr(Blgdata.Gnk.GnmB_Std, "0.00") & ValToStr(Blgdata.Gnk.GnmM_Std, "0.00") & ValToStr(Blgdata.Gnk.GnmA_Std, "0.00")
                writer.WriteLine(wrStr)

                ' Four lines, one per index 0 to 3. Each line interleaves a Cal switch, a Gnk
                ' coefficient and another Cal switch for the same index.
                For GP_co = 0 To 3

                    wrStr = ValToStr(Blgdata.Cal.swKuiT(GP_co), "0") & ValToStr(Blgdata.Gnk.GnmaBK(GP_co), "0.00") & ValToStr(Blgdata.Cal.swWrms(GP_co), "0") & "     $部材係数－杭頭部"
                    writer.WriteLine(wrStr)

                Next GP_co

                ' 検討条件
                wrStr = "$検討条件"
                writer.WriteLine(wrStr)

                ' Pattern is stored as (column, row) and written transposed: each of the seven
                ' lines holds Pattern(0..3, GP_co). For example, line GP_co = 0 holds
                ' Pattern(0,0), Pattern(1,0), Pattern(2,0) and Pattern(3,0).
                For GP_co = 0 To 6
                    wrStr = ValToStr(Blgdata.Kihon.Pattern(0, GP_co), "0") & ValToStr(Blgdata.Kihon.Pattern(1, GP_co), "0") & ValToStr(Blgdata.Kihon.Pattern(2, GP_co), "0") & ValToStr(Blgdata.Kihon.Pattern(3, GP_co), "0")
                    writer.WriteLine(wrStr)
                Next GP_co

                ' 桟橋諸元
                wrStr = "$桟橋諸元"
                writer.WriteLine(wrStr)

                ' Plan dimensions and levels follow, each on its own labelled line with three
                ' decimals.
                wrStr = ValToStr(Blgdata.Kihon.B_Length, "##0.000") & "     $平面形状　延長"
                writer.WriteLine(wrStr)

                wrStr = ValToStr(Blgdata.Kihon.B_Width, "##0.000") & "     $平面形状　幅"
                writer.WriteLine(wrStr)

                wrStr = ValToStr(Blgdata.Kihon.Jobu_Up, "##0.000") & "     $上部工天端高"
                writer.WriteLine(wrStr)

                wrStr = ValToStr(Blgdata.Kihon.Jobu_Dw, "##0.000") & "     $上部工下端高"
                writer.WriteLine(wrStr)

                wrStr = ValToStr(Blgdata.Kihon.W_Width, "##0.000") & "     $渡版　幅"
                writer.WriteLine(wrStr)

                ' Three switches, a three-decimal value and a fourth switch share this line.
                wrStr = ValToStr(Blgdata.Kihon.W_Cnd, "0") & ValToStr(Blgdata.Kihon.W_WKj, "0") & ValToStr(Blgdata.Kihon.W_Stg, "0") & ValToStr(Blgdata.Kihon.S_Choi, "#0.000") & ValToStr(Blgdata.Kihon.sw_BKS, "0") & "     $渡版の考え方"
                writer.WriteLine(wrStr)

                wrStr = ValToStr(Blgdata.Kihon.W_JA(0), "#0") & "     $渡版の結合条件（海側）"
                writer.WriteLine(wrStr)

                ' W_JA(1) and Suishin_HK share a line, although the label names only the 陸側
                ' condition.
                wrStr = ValToStr(Blgdata.Kihon.W_JA(1), "#0") & ValToStr(Blgdata.Kihon.Suishin_HK, "##0.000") & "     $渡版の結合条件（陸側）"
                writer.WriteLine(wrStr)

                wrStr = ValToStr(Blgdata.Kihon.F_Suishin, "##0.000") & "     $設計水深　前面"
                writer.WriteLine(wrStr)

                wrStr = ValToStr(Blgdata.Kihon.B_Suishin, "##0.000") & "     $設計水深　背面"
                writer.WriteLine(wrStr)

                wrStr = ValToStr(Blgdata.Kihon.KobaiPos(0), "##0.000") & "     $法勾配始点位置"
                writer.WriteLine(wrStr)

                wrStr = ValToStr(Blgdata.Kihon.KobaiPos(1), "##0.000") & "     $法勾配終点位置"
                writer.WriteLine(wrStr)

                ' KuiCount(0) and KuiCount(1) drive every per-pile loop below. The spacing lists,
                ' corrosion blocks, pile blocks and span blocks all depend on them.
                wrStr = ValToStr(Blgdata.Kihon.KuiCount(0), "0") & "     $法線平行方向の杭の列数"
                writer.WriteLine(wrStr)

                wrStr = ValToStr(Blgdata.Kihon.KuiCount(1), "0") & "     $法線直角方向の杭の列数"
                writer.WriteLine(wrStr)

                wrStr = "$法線平行方向の杭間隔"
                writer.WriteLine(wrStr)

                ' Spacings are written for indices 1 to KuiCount(0) + 1, one more than the count,
                ' and index 0 is never used. For KuiCount(0) = 3 the lines are T_Kui(1) to
                ' T_Kui(4); even a count of 0 still writes T_Kui(1).
                For BK_co = 1 To Blgdata.Kihon.KuiCount(0) + 1

                    wrStr = ValToStr(Blgdata.Kihon.T_Kui(BK_co), "##0.000")
                    writer.WriteLine(wrStr)

                Next BK_co

                wrStr = "$法線直角方向の杭間隔"
                writer.WriteLine(wrStr)

                ' The other direction follows the same rule: KuiCount(1) + 1 lines, starting from
                ' Y_Kui(1).
                For BK_co = 1 To Blgdata.Kihon.KuiCount(1) + 1

                    wrStr = ValToStr(Blgdata.Kihon.Y_Kui(BK_co), "##0.000")
                    writer.WriteLine(wrStr)

                Next BK_co

                ' Five switches from Cal and KuiSun share one line.
                wrStr = ValToStr(Blgdata.Cal.Keta, "0") & ValToStr(Blgdata.KuiSun.KuiHky, "0") & ValToStr(Blgdata.Cal.sw_JKsw, "0") & ValToStr(Blgdata.KuiSun.KuiAny, "0") & ValToStr(Blgdata.KuiSun.SltCal, "0") & "     $桁丸めの方法＆杭の補強方法"
                writer.WriteLine(wrStr)

                ' Four Saika values, indices 0 to 3, go on one line.
                wrStr = ValToStr(Blgdata.Saika(0), "##0.000") & ValToStr(Blgdata.Saika(1), "##0.000") & ValToStr(Blgdata.Saika(2), "##0.000") & ValToStr(Blgdata.Saika(3), "##0.000") & "     $載荷幅の設定"
                writer.WriteLine(wrStr)

                wrStr = "$腐食"
                writer.WriteLine(wrStr)

                ' Two corrosion states are written in turn: index 0 under "$現況" and index 1 under
                ' "$耐用期間". Each state writes three shared values and then a block for every pile.
                For GP_co = 0 To 1

                    If GP_co = 0 Then

                        wrStr = "$現況"

                    Else

                        wrStr = "$耐用期間"

                    End If
                    writer.WriteLine(wrStr)

                    wrStr = ValToStr(Blgdata.KuiSun.Denki_Ritsu(GP_co), "0.00") & "     $電気防食率"
                    writer.WriteLine(wrStr)

                    wrStr = ValToStr(Blgdata.KuiSun.Taiyo_Nensu(GP_co), "###0") & "     $耐用年数"
                    writer.WriteLine(wrStr)

                    wrStr = ValToStr(Blgdata.KuiSun.Denki_Nensu(GP_co), "###0") & "     $電気防食有効年数"
                    writer.WriteLine(wrStr)

                    ' Piles are addressed as Pile(row).KRow(column), with both indices starting at
                    ' 1, so the loops run from 1 to the count inclusive. When either count is 0,
                    ' no pile blocks are written.
                    For BK_co = 1 To Blgdata.Kihon.KuiCount(0)

                        For GP_js = 1 To Blgdata.Kihon.KuiCount(1)

                            ' The header holds both pile indices, so each block names the pile it
                            ' belongs to. The number of blocks already follows from the two
                            ' counts.
                            wrStr = "$杭　平" & ValToStr(BK_co, "#0", 3) & "　直" & ValToStr(GP_js, "#0", 3)
                            writer.WriteLine(wrStr)

                            ' The count Np is written before its rows so the number of following
                            ' lines is known. With Np = 0 the count line still appears, and the
                            ' For 0 To -1 loop writes nothing.
                            wrStr = ValToStr(Pile(BK_co).KRow(GP_js).Fsk(GP_co).Np, "#0") & "     $杭の腐食設定数"
                            writer.WriteLine(wrStr)

                            For GP_co2 = 0 To Pile(BK_co).KRow(GP_js).Fsk(GP_co).Np - 1

                                ' Each corrosion row holds two three-decimal values and two
                                ' switches for entry GP_co2.
                                wrStr = ValToStr(Pile(BK_co).KRow(GP_js).Fsk(GP_co).LvHe(GP_co2), "#0.000") & ValToStr(Pile(BK_co).KRow(GP_js).Fsk(GP_co).DVal(GP_co2), "#0.000") & ValToStr(Pile(BK_co).KRow(GP_js).Fsk(GP_co).Bosk(GP_co2), "0") & ValToStr(Pile(BK_co).KRow(GP_js).Fsk(GP_co).LvSW(GP_co2), "0")
                                writer.WriteLine(wrStr)

                            Next GP_co2

                        Next GP_js

                    Next BK_co

                Next GP_co

                ' A second pass over all piles, in the same row/column order, writes dimensions,
                ' reinforcement, driving data and soil layers for each pile.
                wrStr = "$杭寸法・補強・土質条件"
                writer.WriteLine(wrStr)

                For BK_co = 1 To Blgdata.Kihon.KuiCount(0)

                    For GP_js = 1 To Blgdata.Kihon.KuiCount(1)

                        wrStr = "$杭　平" & ValToStr(BK_co, "#0", 3) & "　直" & ValToStr(GP_js, "#0", 3)
                        writer.WriteLine(wrStr)

                        wrStr = "$寸法"
                        writer.WriteLine(wrStr)

                        ' Index 0 and index 1 of kui hold the upper and lower pile types. The same
                        ' 0/1 split is used for Atsusa below.
                        wrStr = ValToStr(Pile(BK_co).KRow(GP_js).Kui.kui(0), "0") & "     $杭種類（接合より上）"
                        writer.WriteLine(wrStr)

                        wrStr = ValToStr(Pile(BK_co).KRow(GP_js).Kui.kui(1), "0") & "     $杭種類（接合より下）"
                        writer.WriteLine(wrStr)

                        wrStr = ValToStr(Pile(BK_co).KRow(GP_js).Kui.length, "##0.000") & "     $杭全長"
                        writer.WriteLine(wrStr)

                        ' Ume_Len comes from Tob while Toshcy comes from Kui; fields of the two
                        ' structures are interleaved throughout this block.
                        wrStr = ValToStr(Pile(BK_co).KRow(GP_js).Tob.Ume_Len, "##0.000") & ValToStr(Pile(BK_co).KRow(GP_js).Kui.Toshcy, "##0.000") & "     $埋め込み長＆突出長"
                        writer.WriteLine(wrStr)

                        wrStr = ValToStr(Pile(BK_co).KRow(GP_js).Kui.Keisya, "##0.000") & "     $傾斜角"
                        writer.WriteLine(wrStr)

                        wrStr = ValToStr(Pile(BK_co).KRow(GP_js).Kui.Kuikei, "###0.000") & "     $杭径"
                        writer.WriteLine(wrStr)

                        wrStr = ValToStr(Pile(BK_co).KRow(GP_js).Kui.Atsusa(0), "##0.000") & "     $肉厚（接合より上）"
                        writer.WriteLine(wrStr)

                        wrStr = ValToStr(Pile(BK_co).KRow(GP_js).Kui.Atsusa(1), "##0.000") & "     $肉厚（接合より下）"
                        writer.WriteLine(wrStr)

                        wrStr = ValToStr(Pile(BK_co).KRow(GP_js).Tob.OshiAtsu, "##0.000") & "     $押し抜き有効厚"
                        writer.WriteLine(wrStr)

                        wrStr = ValToStr(Pile(BK_co).KRow(GP_js).Tob.HikiAtsu, "##0.000") & "     $引き抜き有効厚"
                        writer.WriteLine(wrStr)

                        ' Tgt_N on this line is the count of section-change rows written next.
                        ' Tgtsw also decides, further down, which catalog rows are written.
                        wrStr = ValToStr(Pile(BK_co).KRow(GP_js).Kui.HenkaPos, "##0.000") & ValToStr(Pile(BK_co).KRow(GP_js).Kui.Tgtsw, "##0") & ValToStr(Pile(BK_co).KRow(GP_js).Kui.Tgt_N, "##0") & "     $断面変化位置"
                        writer.WriteLine(wrStr)

                        ' One row is written per section change, 0 to Tgt_N - 1. GP_co is reused
                        ' here as a plain counter, and again in later loops of this block.
                        For GP_co = 0 To Pile(BK_co).KRow(GP_js).Kui.Tgt_N - 1

                            wrStr = ValToStr(Pile(BK_co).KRow(GP_js).Kui.Tgt_Hyok(GP_co), "##0.000") & ValToStr(Pile(BK_co).KRow(GP_js).Kui.Tgt_Kuik(GP_co), "##0.000") & ValToStr(Pile(BK_co).KRow(GP_js).Kui.Tgt_Atsu(GP_co), "##0.000") & ValToStr(Pile(BK_co).KRow(GP_js).Kui.Tgt_Tegn(GP_co), "##0.000") & ValToStr(Pile(BK_co).KRow(GP_js).Kui.Tgt_Kuis(GP_co), "0")
                            writer.WriteLine(wrStr)

                        Next GP_co

                        wrStr = ValToStr(Pile(BK_co).KRow(GP_js).Kui.Teigen, "##0.000") & "     $継手位置許容応力度低減率"
                        writer.WriteLine(wrStr)

                        ' These ratios use seven decimals, unlike the three used for lengths.
                        wrStr = ValToStr(Pile(BK_co).KRow(GP_js).Tob.TekkinOshi, "#0.0000000") & "     $押込み鉄筋比"
                        writer.WriteLine(wrStr)

                        wrStr = ValToStr(Pile(BK_co).KRow(GP_js).Tob.TekkinHiki, "#0.0000000") & "     $引抜き鉄筋比"
                        writer.WriteLine(wrStr)

                        wrStr = ValToStr(Pile(BK_co).KRow(GP_js).Tob.Tekkin_h, "#0.0000000") & ValToStr(Pile(BK_co).KRow(GP_js).Tob.Takasa_y, "#0.000") & "     $鉄筋比＆有効高さ"
                        writer.WriteLine(wrStr)

                        wrStr = ValToStr(Pile(BK_co).KRow(GP_js).Tob.A_sendan, "#0.000") & "     $せん断抵抗面積"
                        writer.WriteLine(wrStr)

                        wrStr = ValToStr(Pile(BK_co).KRow(GP_js).Tob.Rib, "0") & ValToStr(Pile(BK_co).KRow(GP_js).Tob.Rib_N, "#0") & "     $リブ諸元"
                        writer.WriteLine(wrStr)

                        wrStr = ValToStr(Pile(BK_co).KRow(GP_js).Tob.Rib_L, "##0") & ValToStr(Pile(BK_co).KRow(GP_js).Tob.Rib_B, "##0") & ValToStr(Pile(BK_co).KRow(GP_js).Tob.Rib_t, "##0") & "     $リブ諸元"
                        writer.WriteLine(wrStr)

                        ' Entan is written in row-major order: (0,0), (0,1), (1,0), (1,1).
                        wrStr = ValToStr(Pile(BK_co).KRow(GP_js).Tob.Entan(0, 0), "#0.000") & ValToStr(Pile(BK_co).KRow(GP_js).Tob.Entan(0, 1), "#0.000") & ValToStr(Pile(BK_co).KRow(GP_js).Tob.Entan(1, 0), "#0.000") & ValToStr(Pile(BK_co).KRow(GP_js).Tob.Entan(1, 1), "#0.000") & "     $有効縁端距離"
                        writer.WriteLine(wrStr)

                        ' A Ktlog greater than 0 adds the catalog section that follows. With 0,
                        ' the block goes straight on to the Young's modulus lines.
                        wrStr = ValToStr(Pile(BK_co).KRow(GP_js).Kui.Ktlog, "0") & ValToStr(Pile(BK_co).KRow(GP_js).Kui.KuiTbp, "0") & "     $カタログ値＆杭頭部結合条件"
                        writer.WriteLine(wrStr)

                        If Pile(BK_co).KRow(GP_js).Kui.Ktlog > 0 Then

                            ' カタログ値
                            wrStr = "$杭諸元 - カタログ値"
                            writer.WriteLine(wrStr)

                            ' Searches the Kt_Kui catalog linearly for the pile's diameter. Exit
                            ' For leaves GP_co on the first matching entry, and that index is then
                            ' used directly, so a match is expected. The comparison is exact
                            ' equality, so Kuikei must equal a catalog value exactly.
                            For GP_co = 0 To Blgdata.Kt_Kui.Length - 1

                                If Blgdata.Kt_Kui(GP_co).Kuikei = Pile(BK_co).KRow(GP_js).Kui.Kuikei Then Exit For

                            Next GP_co

                            ' Within the found entry, the loop searches its Ns thicknesses for the
                            ' upper thickness Atsusa(0). GP_co2 then points at the row whose a,
                            ' Im, z and r are written.
                            For GP_co2 = 0 To Blgdata.Kt_Kui(GP_co).Ns - 1

                                If Blgdata.Kt_Kui(GP_co).Atsu(GP_co2) = Pile(BK_co).KRow(GP_js).Kui.Atsusa(0) Then Exit For

                            Next GP_co2

                            wrStr = ValToStr(Blgdata.Kt_Kui(GP_co).a(GP_co2), "#0.0") & ValToStr(Blgdata.Kt_Kui(GP_co).Im(GP_co2), "#0.0") & ValToStr(Blgdata.Kt_Kui(GP_co).z(GP_co2), "#0.0") & ValToStr(Blgdata.Kt_Kui(GP_co).r(GP_co2), "#0.0")
                            writer.WriteLine(wrStr)

                            ' With Tgtsw = 0, a second catalog row is written for the lower
                            ' thickness Atsusa(1), reusing the diameter entry GP_co found above.
                            ' Otherwise one row is written per section change instead. So the
                            ' catalog part has 2 lines or 1 + Tgt_N lines.
                            If Pile(BK_co).KRow(GP_js).Kui.Tgtsw = 0 Then

                                For GP_co2 = 0 To Blgdata.Kt_Kui(GP_co).Ns - 1

                                    If Blgdata.Kt_Kui(GP_co).Atsu(GP_co2) = Pile(BK_co).KRow(GP_js).Kui.Atsusa(1) Then Exit For

                                Next GP_co2

                                wrStr = ValToStr(Blgdata.Kt_Kui(GP_co).a(GP_co2), "#0.0") & ValToStr(Blgdata.Kt_Kui(GP_co).Im(GP_co2), "#0.0") & ValToStr(Blgdata.Kt_Kui(GP_co).z(GP_co2), "#0.0") & ValToStr(Blgdata.Kt_Kui(GP_co).r(GP_co2), "#0.0")
                                writer.WriteLine(wrStr)

                            Else

                                ' For each section change, both lookups are repeated with that
                                ' change's own diameter Tgt_Kuik and thickness Tgt_Atsu. GP_co2
                                ' becomes the catalog entry and GP_co3 the thickness row.
                                ' Overwriting GP_co here is harmless because the earlier search
                                ' result is no longer read.
                                For GP_co = 0 To Pile(BK_co).KRow(GP_js).Kui.Tgt_N - 1

                                    For GP_co2 = 0 To Blgdata.Kt_Kui.Length - 1

                                        If Blgdata.Kt_Kui(GP_co2).Kuikei = Pile(BK_co).KRow(GP_js).Kui.Tgt_Kuik(GP_co) Then Exit For

                                    Next GP_co2

                                    For GP_co3 = 0 To Blgdata.Kt_Kui(GP_co2).Ns - 1

                                        If Blgdata.Kt_Kui(GP_co2).Atsu(GP_co3) = Pile(BK_co).KRow(GP_js).Kui.Tgt_Atsu(GP_co) Then Exit For

                                    Next GP_co3

                                    wrStr = ValToStr(Blgdata.Kt_Kui(GP_co2).a(GP_co3), "#0.0") & ValToStr(Blgdata.Kt_Kui(GP_co2).Im(GP_co3), "#0.0") & ValToStr(Blgdata.Kt_Kui(GP_co2).z(GP_co3), "#0.0") & ValToStr(Blgdata.Kt_Kui(GP_co2).r(GP_co3), "#0.0")
                                    writer.WriteLine(wrStr)

                                Next GP_co

                            End If

                        End If

                        ' These two modulus lines are written for every pile, whether or not the
                        ' catalog block was present.
                        wrStr = ValToStr(Pile(BK_co).KRow(GP_js).Kui.m_dEss, "##0.000") & "     $鋼管杭のヤング係数"
                        writer.WriteLine(wrStr)

                        wrStr = ValToStr(Pile(BK_co).KRow(GP_js).Kui.m_dEjt, "##0.000") & "     $充填材のヤング係数"
                        writer.WriteLine(wrStr)

                        wrStr = ValToStr(Pile(BK_co).KRow(GP_js).Kui.Jtn_N, "0") & "     $充填材の設定"
                        writer.WriteLine(wrStr)

                        ' Jtn_N filler rows follow, each holding an elevation and a switch; Jtn_N
                        ' = 0 leaves only the count line.
                        For GP_co = 0 To Pile(BK_co).KRow(GP_js).Kui.Jtn_N - 1

                            wrStr = ValToStr(Pile(BK_co).KRow(GP_js).Kui.JtnHyoko(GP_co), "##0.000") & ValToStr(Pile(BK_co).KRow(GP_js).Kui.Jtn_Hnti(GP_co), "0")
                            writer.WriteLine(wrStr)

                        Next GP_co

                        wrStr = ValToStr(Pile(BK_co).KRow(GP_js).Kui.sw_JCl, "0") & "    $杭自重の算定方法"
                        writer.WriteLine(wrStr)

                        ' Pile, filler and reinforcement weights are gathered on one line. H_Jiju
                        ' is taken from Hky, while the other three come from Kui.
                        wrStr = ValToStr(Pile(BK_co).KRow(GP_js).Kui.P_Jiju, "##0.000") & ValToStr(Pile(BK_co).KRow(GP_js).Kui.J_Jiju, "##0.000") & ValToStr(Pile(BK_co).KRow(GP_js).Hky.H_Jiju, "##0.000") & ValToStr(Pile(BK_co).KRow(GP_js).Kui.W_Jiju, "##0.000") & "    $杭自重＆充填材自重＆補強材自重"
                        writer.WriteLine(wrStr)

                        wrStr = "$補強"
                        writer.WriteLine(wrStr)

                        ' The reinforcement fields that follow are always written, whatever
                        ' sw_Hokyo holds, so this part of the block has a fixed line count.
                        wrStr = ValToStr(Pile(BK_co).KRow(GP_js).Hky.sw_Hokyo, "0") & ValToStr(Pile(BK_co).KRow(GP_js).Hky.HHyk_SW, "0") & "    $補強の有無"
                        writer.WriteLine(wrStr)

                        wrStr = ValToStr(Pile(BK_co).KRow(GP_js).Hky.Hyoko(0), "##0.000") & "    $補強位置　上限"
                        writer.WriteLine(wrStr)

                        wrStr = ValToStr(Pile(BK_co).KRow(GP_js).Hky.Hyoko(1), "##0.000") & "    $補強位置　下限"
                        writer.WriteLine(wrStr)

                        wrStr = ValToStr(Pile(BK_co).KRow(GP_js).Hky.Atsu_C, "##0") & "    $版厚　コンクリート"
                        writer.WriteLine(wrStr)

                        wrStr = ValToStr(Pile(BK_co).KRow(GP_js).Hky.Atsu_S, "##0") & "    $版厚　鉄板"
                        writer.WriteLine(wrStr)

                        wrStr = ValToStr(Pile(BK_co).KRow(GP_js).Hky.m_dEss, "##0.000") & "    $補強材のヤング係数"
                        writer.WriteLine(wrStr)

                        wrStr = ValToStr(Pile(BK_co).KRow(GP_js).Hky.TK_Num, "0") & "    $鉄筋本数　　　（コンクリート被覆）"
                        writer.WriteLine(wrStr)

                        wrStr = ValToStr(Pile(BK_co).KRow(GP_js).Hky.YkKb, "##0") & "    $有効かぶり　　（コンクリート被覆）"
                        writer.WriteLine(wrStr)

                        wrStr = ValToStr(Pile(BK_co).KRow(GP_js).Hky.Std_j, "##0") & "    $スタッド　軸径（コンクリート被覆）"
                        writer.WriteLine(wrStr)

                        wrStr = ValToStr(Pile(BK_co).KRow(GP_js).Hky.Std_h, "##0") & "    $スタッド　高さ（コンクリート被覆）"
                        writer.WriteLine(wrStr)

                        ' Both values on this line use the "0.00" pattern, although sw_TK is
                        ' written first like the switches elsewhere.
                        wrStr = ValToStr(Pile(BK_co).KRow(GP_js).Hky.sw_TK, "0.00") & ValToStr(Pile(BK_co).KRow(GP_js).Hky.Tekkn, "0.00") & "    $鉄筋径の設定　（コンクリート被覆）"
                        writer.WriteLine(wrStr)

                        ' Two lines are written, for indices 0 and 1 of TKDan and TKHon.
                        For GP_co = 0 To 1

                            wrStr = ValToStr(Pile(BK_co).KRow(GP_js).Hky.TKDan(GP_co), "##0") & ValToStr(Pile(BK_co).KRow(GP_js).Hky.TKHon(GP_co), "##0") & "    $スタッドの設定　（コンクリート被覆）"
                            writer.WriteLine(wrStr)

                        Next GP_co

                        wrStr = ValToStr(Pile(BK_co).KRow(GP_js).Hky.Kzi, "0") & ValToStr(Pile(BK_co).KRow(GP_js).Hky.sw_Kei_S, "0") & ValToStr(Pile(BK_co).KRow(GP_js).Hky.KuiKei_S, "###0.000") & "    $鋼材種類　（鉄板被覆）"
                        writer.WriteLine(wrStr)

                        wrStr = ValToStr(Pile(BK_co).KRow(GP_js).Hky.Yst_nd, "##0") & "    $溶接のど厚（鉄板被覆）"
                        writer.WriteLine(wrStr)

                        wrStr = ValToStr(Pile(BK_co).KRow(GP_js).Hky.YstTgn, "0.00") & "    $溶接低減率（鉄板被覆）"
                        writer.WriteLine(wrStr)

                        ' Two slit lines follow, indices 0 and 1, each with a count, a length and
                        ' a width.
                        For GP_co = 0 To 1

                            wrStr = ValToStr(Pile(BK_co).KRow(GP_js).Hky.Slt_N(GP_co), "##0") & ValToStr(Pile(BK_co).KRow(GP_js).Hky.Slt_L(GP_co), "###0.0") & ValToStr(Pile(BK_co).KRow(GP_js).Hky.Slt_B(GP_co), "###0.0") & "    $スリットの設定　（鉄板被覆）"
                            writer.WriteLine(wrStr)

                        Next GP_co

                        wrStr = "$打設条件"
                        writer.WriteLine(wrStr)

                        ' Four construction-method lines hold 3, 5, 2 and 1 values, taken from
                        ' Seko.p, q, r and s. Seko.p(2) uses "0.000" rather than "#0.000".
                        wrStr = ValToStr(Pile(BK_co).KRow(GP_js).Seko.p(0), "#0.000") & ValToStr(Pile(BK_co).KRow(GP_js).Seko.p(1), "#0.000") & ValToStr(Pile(BK_co).KRow(GP_js).Seko.p(2), "0.000") & "     $打込鋼管"
                        writer.WriteLine(wrStr)

                        wrStr = ValToStr(Pile(BK_co).KRow(GP_js).Seko.q(0), "#0.000") & ValToStr(Pile(BK_co).KRow(GP_js).Seko.q(1), "#0.000") & ValToStr(Pile(BK_co).KRow(GP_js).Seko.q(2), "#0.000") & ValToStr(Pile(BK_co).KRow(GP_js).Seko.q(3), "#0.000") & ValToStr(Pile(BK_co).KRow(GP_js).Seko.q(4), "#0.000") & "     $H24中堀工法"
                        writer.WriteLine(wrStr)

                        wrStr = ValToStr(Pile(BK_co).KRow(GP_js).Seko.r(0), "#0.000") & ValToStr(Pile(BK_co).KRow(GP_js).Seko.r(1), "#0.000") & "     $埋込み杭"
                        writer.WriteLine(wrStr)

                        wrStr = ValToStr(Pile(BK_co).KRow(GP_js).Seko.s(0), "#0.000") & "     $H29中堀工法"
                        writer.WriteLine(wrStr)

                        wrStr = "$土質条件"
                        writer.WriteLine(wrStr)

                        ' This is the number of soil layers. The layer loop below runs from 1 to
                        ' Np inclusive, so the layer arrays start at index 1, unlike most other
                        ' arrays here.
                        wrStr = ValToStr(Pile(BK_co).KRow(GP_js).Doso.Np, "#0")
                        writer.WriteLine(wrStr)


                        ' Each layer writes nine labelled lines, so a pile with Np = 3 adds 27
                        ' layer lines after the count.
                        For GP_co = 1 To Pile(BK_co).KRow(GP_js).Doso.Np

                            wrStr = ValToStr(Pile(BK_co).KRow(GP_js).Doso.Hyoko(GP_co), "#0.000") & "     $土層標高"
                            writer.WriteLine(wrStr)

                            wrStr = ValToStr(Pile(BK_co).KRow(GP_js).Doso.C0(GP_co), "#0.000") & "     $粘着力"
                            writer.WriteLine(wrStr)

                            wrStr = ValToStr(Pile(BK_co).KRow(GP_js).Doso.kz(GP_co), "#0.000") & "     $粘着勾配"
                            writer.WriteLine(wrStr)

                            wrStr = ValToStr(Pile(BK_co).KRow(GP_js).Doso.CKjun(GP_co), "#0.000") & "     $粘着力基準高"
                            writer.WriteLine(wrStr)

                            wrStr = ValToStr(Pile(BK_co).KRow(GP_js).Doso.SijiSW(GP_co), "0") & "     $地盤の判定"
                            writer.WriteLine(wrStr)

                            wrStr = ValToStr(Pile(BK_co).KRow(GP_js).Doso.khCal(GP_co), "0") & "     $Kh値の計算方法"
                            writer.WriteLine(wrStr)

                            wrStr = ValToStr(Pile(BK_co).KRow(GP_js).Doso.N0(GP_co), "#0.0") & "     $N値"
                            writer.WriteLine(wrStr)

                            ' KH and E0 pass an extra argument of 21 to ValToStr, unlike the other
                            ' values in this block.
                            wrStr = ValToStr(Pile(BK_co).KRow(GP_js).Doso.KH(GP_co), "#####0.0", 21) & "     $地盤反力係数"
                            writer.WriteLine(wrStr)

                            wrStr = ValToStr(Pile(BK_co).KRow(GP_js).Doso.E0(GP_co), "#####0.0", 21) & "     $弾性係数"
                            writer.WriteLine(wrStr)

                        Next GP_co

                    Next GP_js

                Next BK_co

                ' From here on, the pile-wide settings are written once, after all the per-pile
                ' blocks.
                wrStr = ValToStr(Blgdata.KuiSun.KuiUme, "0") & ValToStr(Blgdata.KuiSun.kyH(0), "#0.0") & ValToStr(Blgdata.KuiSun.kyH(1), "#0.0") & ValToStr(Blgdata.KuiSun.sw_Ume, "0") & "     $杭埋込長の設定方法・杭の許容変位量"
                writer.WriteLine(wrStr)

                wrStr = ValToStr(Blgdata.KuiSun.KuiTob, "0") & ValToStr(Blgdata.KuiSun.KuiTop, "0") & ValToStr(Blgdata.KuiSun.JijuSW, "0") & ValToStr(Blgdata.KuiSun.Dmn_pt, "0") & ValToStr(Blgdata.KuiSun.KuiTbp, "0") & ValToStr(Blgdata.KuiSun.sw_Tbp, "0") & "     $杭頭部の設定方法・杭先端条件・杭自重の考慮"
                writer.WriteLine(wrStr)

                ' Nine switches are packed onto one line; the label describes only part of them.
                wrStr = ValToStr(Blgdata.KuiSun.KuiCut, "0") & ValToStr(Blgdata.KuiSun.Dmn_kt, "0") & ValToStr(Blgdata.KuiSun.Ork_st, "0") & ValToStr(Blgdata.KuiSun.sw_FLM_BZ(0), "0") & ValToStr(Blgdata.KuiSun.sw_FLM_BZ(1), "0") & ValToStr(Blgdata.KuiSun.sw_KEI_BZ, "0") & ValToStr(Blgdata.KuiSun.sw_FSK_BZ, "0") & ValToStr(Blgdata.KuiSun.sw_OrkDsp, "0") & ValToStr(Blgdata.KuiSun.sw_SIJ_BZ, "0") & "     $杭頭部水平カット・杭応力照査の設定"
                writer.WriteLine(wrStr)

                wrStr = ValToStr(Blgdata.KuiSun.KuiBne, "0") & ValToStr(Blgdata.KuiSun.sw_Neire, "0") & ValToStr(Blgdata.KuiSun.X_Neire(0), "0.0") & ValToStr(Blgdata.KuiSun.sw_KvAc, "0") & ValToStr(Blgdata.KuiSun.X_Neire(1), "0.0") & ValToStr(Blgdata.KuiSun.sw_KJj_BZ, "0") & ValToStr(Blgdata.KuiSun.sw_Bet_BZ, "0") & ValToStr(Blgdata.KuiSun.sw_TgtNr, "0") & "     $杭軸方向のバネ定数に作用する係数ａの設定・根入れ長の設定"
                writer.WriteLine(wrStr)

                ' 座屈長計算方法
                wrStr = ValToStr(Blgdata.KuiSun.Zakutu, "0") & ValToStr(Blgdata.KuiSun.sw_VFP, "0") & ValToStr(Blgdata.KuiSun.sw_VKK, "0") & ValToStr(Blgdata.Cal.sw_As, "0") & ValToStr(Blgdata.Cal.sw_Zs, "0") & ValToStr(Blgdata.KuiSun.Zkt_Bt, "0") & ValToStr(Blgdata.KuiSun.sw_Lyz, "0") & "     $座屈長計算方法　0:座屈長　1:座屈長＋1/β ・仮想固定点の設定"
                ' Seven switches from KuiSun and Cal go on one line, in the order shown.
                writer.WriteLine(wrStr)

                ' 打設工法 ＆ 中堀工法の設定
                wrStr = ValToStr(Blgdata.Cal.SekoHoHo, "0") & ValToStr(Blgdata.Cal.NakaHoHo, "0") & ValToStr(Blgdata.Cal.sw_UKokn, "0") & ValToStr(Blgdata.Cal.SijiHan(0), "0") & ValToStr(Blgdata.Cal.SijiHan(1), "0") & ValToStr(Blgdata.Cal.Naka_Cal, "0") & ValToStr(Blgdata.Cal.sw_smsl, "0") & ValToStr(Blgdata.Cal.Naka2019, "0") & "     $打設工法の設定・中堀工法の設定"  '#3-(20200108追加)
                ' Eight switches share this line, with Naka2019 last.
                writer.WriteLine(wrStr)

                ' 粘性土C→N値計算時に使用する式の分母の値
                wrStr = ValToStr(Blgdata.Kihon.Bunbo, "#0.00") & ValToStr(Blgdata.Kihon.alf(0), "#0.0") & ValToStr(Blgdata.Kihon.alf(1), "#0.0") & ValToStr(Blgdata.Cal.Syumen, "0") & ValToStr(Blgdata.Cal.sw_Nd_Pil, "0") & ValToStr(Blgdata.Cal.sw_CalBane, "0") & ValToStr(Blgdata.Cal.sw_Ks_Cal, "0") & ValToStr(Blgdata.Cal.sw_N2_ccl, "0") & "     $粘性土C→N値計算時に使用する式の分母の値"
                ' Bunbo, the two alf values and five Cal switches share this line.
                writer.WriteLine(wrStr)

                ' 設計震度の計算か
                wrStr = ValToStr(Blgdata.Cal.sw_Jsn(0), "0") & ValToStr(Blgdata.Cal.sw_Jsn(1), "0") & ValToStr(Blgdata.Cal.sw_Jsn(2), "0") & ValToStr(Blgdata.Cal.sw_Jsn(3), "0") & ValToStr(Blgdata.Cal.sw_Jsn_gk, "0") & "     $設計震度の計算方法"
                writer.WriteLine(wrStr)

                ' 設計震度
                wrStr = ValToStr(Blgdata.Cal.Jsn2007(0), "0.000") & ValToStr(Blgdata.Cal.Jsn2007(1), "0.000") & ValToStr(Blgdata.Cal.Jsn2007(2), "0.000") & ValToStr(Blgdata.Cal.Jsn2007(3), "0.000") & "     $設計震度"
                ' Jsn2007 and JsnGyko, on the next line, both carry the label "$設計震度", so only
                ' their position tells them apart.
                writer.WriteLine(wrStr)

                ' 慣性力
                wrStr = ValToStr(Blgdata.Cal.JsnGyko(0), "0.000") & ValToStr(Blgdata.Cal.JsnGyko(1), "0.000") & ValToStr(Blgdata.Cal.JsnGyko(2), "0.000") & ValToStr(Blgdata.Cal.JsnGyko(3), "0.000") & "     $設計震度"
                writer.WriteLine(wrStr)


                ' Jsn_H11 is written with its second index outermost: line GP_co holds
                ' Jsn_H11(0..3, GP_co), three lines in all.
                For GP_co = 0 To 2

                    ' 慣性力
                    wrStr = ValToStr(Blgdata.Cal.Jsn_H11(0, GP_co), "0.000") & ValToStr(Blgdata.Cal.Jsn_H11(1, GP_co), "0.000") & ValToStr(Blgdata.Cal.Jsn_H11(2, GP_co), "0.000") & ValToStr(Blgdata.Cal.Jsn_H11(3, GP_co), "0.000") & "     $設計震度"
                    writer.WriteLine(wrStr)

                Next GP_co

                ' 法線平行方向および法線直角方向の検討位置
                For GP_co = 0 To 1


                    ' Repeated for two positions, GP_co 0 and 1. Each pass writes the 平行 pair and
                    ' the 直角 pair of lines, so this section is always eight lines long.
                    If Blgdata.Kihon.KuiCount(0) <> 0 Then

                        ' HoH(GP_co) + 1 is the index into HoTP, and that entry's Num is written
                        ' reduced by 1. For HoH = 2 the line holds 2, HoTP(3).Num - 1,
                        ' HoTP(3).Jufuku and Blgdata.Num(1).
                        wrStr = ValToStr(Blgdata.Kihon.HoH(GP_co), "#0") & ValToStr(HoTP(Blgdata.Kihon.HoH(GP_co) + 1).Num - 1, "#0") & ValToStr(HoTP(Blgdata.Kihon.HoH(GP_co) + 1).Jufuku, "#0") & ValToStr(Blgdata.Num(1), "#0") & "     $法線平行方向の検討位置"
                        writer.WriteLine(wrStr)

                        ' 位置インデックス
                        wrStr = Blgdata.Kihon.HoH_Moji(GP_co)
                        writer.WriteLine(wrStr)

                    Else

                        ' When there are no piles in that direction, the HoTP lookup is skipped.
                        ' Three literal zeros, right-aligned in 11-character fields, and the same
                        ' label take its place. "Dmy" then stands in for the index string, which
                        ' keeps the section's line count fixed.
                        wrStr = "          0          0          0     $法線平行方向の検討位置"
                        writer.WriteLine(wrStr)

                        wrStr = "Dmy"
                        writer.WriteLine(wrStr)

                    End If

                    If Blgdata.Kihon.KuiCount(1) <> 0 Then
                        ' This mirrors the block above, pairing HoT with HoHP and Num(0), and is
                        ' guarded by KuiCount(1) instead.
                        wrStr = ValToStr(Blgdata.Kihon.HoT(GP_co), "#0") & ValToStr(HoHP(Blgdata.Kihon.HoT(GP_co) + 1).Num - 1, "#0") & ValToStr(HoHP(Blgdata.Kihon.HoT(GP_co) + 1).Jufuku, "#0") & ValToStr(Blgdata.Num(0), "#0") & "     $法線直角方向の検討位置"
                        writer.WriteLine(wrStr)

                        ' 位置インデックス
                        wrStr = Blgdata.Kihon.HoT_Moji(GP_co)
                        writer.WriteLine(wrStr)

                    Else

                        wrStr = "          0          0          0     $法線直角方向の検討位置"
                        writer.WriteLine(wrStr)

                        wrStr = "Dmy"
                        writer.WriteLine(wrStr)

                    End If

                Next GP_co

                ' 梁上部工形式
                If Blgdata.Kihon.S_Syurui = 0 Then

                    ' This branch runs when S_Syurui = 0; any other value takes the ＲＣ branch. The
                    ' sections written from here to the 渡版 lines differ completely between the
                    ' two.
                    wrStr = "$受梁"
                    writer.WriteLine(wrStr)

                    ' 形状入力方法
                    wrStr = ValToStr(Blgdata.Jobuko.PC.sw_Uke, "0") & ValToStr(Blgdata.Jobuko.PC.sw_PC_hnj(0), "0") & ValToStr(Blgdata.Jobuko.PC.sw_PC_hnj(1), "0") & ValToStr(Blgdata.Jobuko.PC.sw_UkeHri(0), "0") & ValToStr(Blgdata.Jobuko.PC.sw_UkeHri(1), "0")
                    ' Five switches from PC share one line.
                    writer.WriteLine(wrStr)

                    ' Seven Ukehari.a values are written, one per line.
                    For GP_co = 0 To 6

                        ' 箇所
                        wrStr = ValToStr(Blgdata.Jobuko.PC.Ukehari.a(GP_co), "#0.000")
                        writer.WriteLine(wrStr)

                    Next GP_co

                    ' 
                    ' 突起
                    '
                    wrStr = ValToStr(Blgdata.Jobuko.PC.Hr.np, "#0")
                    ' The Hr count comes before its np rows; with np = 0 only the count is
                    ' written.
                    writer.WriteLine(wrStr)

                    For GP_co = 0 To Blgdata.Jobuko.PC.Hr.np - 1

                        wrStr = ValToStr(Blgdata.Jobuko.PC.Hr.L(GP_co), "##0.000") & ValToStr(Blgdata.Jobuko.PC.Hr.H(GP_co), "##0.000")
                        writer.WriteLine(wrStr)

                    Next GP_co

                    ' データ数・タイプ指定
                    wrStr = ValToStr(Blgdata.Jobuko.PC.Ukehari.Np, "#0") & ValToStr(Blgdata.Jobuko.PC.UkeDan, "#0") & ValToStr(Blgdata.Jobuko.PC.Ukehari.tsw(0), "#0") & ValToStr(Blgdata.Jobuko.PC.Ukehari.tsw(1), "#0") & ValToStr(Blgdata.Jobuko.PC.Ukehari.d(0), "#0.000") & ValToStr(Blgdata.Jobuko.PC.Ukehari.d(1), "#0.000") & ValToStr(Blgdata.Jobuko.PC.Ukehari.e(0), "#0.000") & ValToStr(Blgdata.Jobuko.PC.Ukehari.e(1), "#0.000")
                    ' Ukehari.Np on this line sets the number of section rows written next,
                    ' indices 1 to Np.
                    writer.WriteLine(wrStr)

                    '　受梁
                    For GP_co = 1 To Blgdata.Jobuko.PC.Ukehari.Np

                        ' 断面形状
                        ' 受梁
                        wrStr = ValToStr(Blgdata.Jobuko.PC.Ukehari.Dn(GP_co).a, "#0.000") & ValToStr(Blgdata.Jobuko.PC.Ukehari.Dn(GP_co).b, "#0.000") & ValToStr(Blgdata.Jobuko.PC.Ukehari.Dn(GP_co).c, "#0.000")
                        writer.WriteLine(wrStr)

                    Next GP_co

                    ' 単位体積重量
                    wrStr = ValToStr(Blgdata.Jobuko.PC.U_Gnma, "#0.000") & "     $受梁の単位体積重量"
                    writer.WriteLine(wrStr)

                    ' ホロー桁
                    Call Blgdata.Jobuko.PC.Horo(Blgdata.HoroNum).Cal_HoroShgn(Blgdata.Jobuko.PC.HDanse)

                    ' Before this header, Cal_HoroShgn is run on the selected Horo entry with
                    ' HDanse. So the PC and section values written below come from that
                    ' recomputation, and the save updates them in memory.
                    wrStr = "$ホロー桁"
                    writer.WriteLine(wrStr)

                    ' HoroNum picks which Horo entry is written. sw_Hrs on this line decides
                    ' whether the extra Horo_T block appears below.
                    wrStr = ValToStr(Blgdata.HoroNum, "#0") & ValToStr(Blgdata.Jobuko.PC.sw_Hro, "0") & ValToStr(Blgdata.Jobuko.PC.sw_Hrs, "0") & "     $ホロー桁の使用断面形状"
                    writer.WriteLine(wrStr)

                    ' Only 13 PC values are written, in the order 0, 4, 5, 7, 12, 14, 15, 17, 11,
                    ' 16, 18, 20, 10 rather than ascending. The same order is repeated for Horo_T
                    ' below.
                    wrStr = ValToStr(Blgdata.Jobuko.PC.Horo(Blgdata.HoroNum).PC(0), "#0") & ValToStr(Blgdata.Jobuko.PC.Horo(Blgdata.HoroNum).PC(4), "#0") & ValToStr(Blgdata.Jobuko.PC.Horo(Blgdata.HoroNum).PC(5), "#0") & ValToStr(Blgdata.Jobuko.PC.Horo(Blgdata.HoroNum).PC(7), "#0") & ValToStr(Blgdata.Jobuko.PC.Horo(Blgdata.HoroNum).PC(12), "#0") & ValToStr(Blgdata.Jobuko.PC.Horo(Blgdata.HoroNum).PC(14), "#0") & ValToStr(Blgdata.Jobuko.PC.Horo(Blgdata.HoroNum).PC(15), "#0") & ValToStr(Blgdata.Jobuko.PC.Horo(Blgdata.HoroNum).PC(17), "#0") & ValToStr(Blgdata.Jobuko.PC.Horo(Blgdata.HoroNum).PC(11), "#0") & ValToStr(Blgdata.Jobuko.PC.Horo(Blgdata.HoroNum).PC(16), "#0") & ValToStr(Blgdata.Jobuko.PC.Horo(Blgdata.HoroNum).PC(18), "#0") & ValToStr(Blgdata.Jobuko.PC.Horo(Blgdata.HoroNum).PC(20), "#0") & ValToStr(Blgdata.Jobuko.PC.Horo(Blgdata.HoroNum).PC(10), "#0")
                    writer.WriteLine(wrStr)

                    ' Two lines follow, indices 0 and 1, of section properties for the selected
                    ' Horo entry.
                    For GP_co = 0 To 1


                        wrStr = ValToStr(Blgdata.Jobuko.PC.Horo(Blgdata.HoroNum).Aa(GP_co), "##0.00") & ValToStr(Blgdata.Jobuko.PC.Horo(Blgdata.HoroNum).yu(GP_co), "##0.00") & ValToStr(Blgdata.Jobuko.PC.Horo(Blgdata.HoroNum).yl(GP_co), "##0.00") & ValToStr(Blgdata.Jobuko.PC.Horo(Blgdata.HoroNum).ep(GP_co), "##0.00") & ValToStr(Blgdata.Jobuko.PC.Horo(Blgdata.HoroNum).Ii(GP_co), "##0.0") & ValToStr(Blgdata.Jobuko.PC.Horo(Blgdata.HoroNum).wu(GP_co), "##0.0") & ValToStr(Blgdata.Jobuko.PC.Horo(Blgdata.HoroNum).wl(GP_co), "##0.0") & ValToStr(Blgdata.Jobuko.PC.Horo(Blgdata.HoroNum).wp(GP_co), "##0.0")
                        writer.WriteLine(wrStr)

                    Next GP_co

                    If Blgdata.Jobuko.PC.sw_Hrs <> 0 Then

                        ' Horo_T is recomputed in the same way, again with HDanse, but only when
                        ' sw_Hrs is non-zero.
                        Call Blgdata.Jobuko.PC.Horo_T.Cal_HoroShgn(Blgdata.Jobuko.PC.HDanse)

                        ' PC(14) is then overwritten as PC(7) minus the sum of PC(11), PC(12),
                        ' PC(15) and PC(16). For example, PC(7) = 100, PC(11) = 10, PC(12) = 20,
                        ' PC(15) = 5 and PC(16) = 5 give 60. This must run after Cal_HoroShgn, so
                        ' the recomputation does not replace the value before it is written.
                        Blgdata.Jobuko.PC.Horo_T.PC(14) = Blgdata.Jobuko.PC.Horo_T.PC(7) - (Blgdata.Jobuko.PC.Horo_T.PC(11) + Blgdata.Jobuko.PC.Horo_T.PC(12) + Blgdata.Jobuko.PC.Horo_T.PC(15) + Blgdata.Jobuko.PC.Horo_T.PC(16))

                        ' Name is written raw before the PC line. The optional block is therefore
                        ' one name line, one PC line and two section lines.
                        wrStr = Blgdata.Jobuko.PC.Horo_T.Name
                        writer.WriteLine(wrStr)

                        wrStr = ValToStr(Blgdata.Jobuko.PC.Horo_T.PC(0), "#0") & ValToStr(Blgdata.Jobuko.PC.Horo_T.PC(4), "#0") & ValToStr(Blgdata.Jobuko.PC.Horo_T.PC(5), "#0") & ValToStr(Blgdata.Jobuko.PC.Horo_T.PC(7), "#0") & ValToStr(Blgdata.Jobuko.PC.Horo_T.PC(12), "#0") & ValToStr(Blgdata.Jobuko.PC.Horo_T.PC(14), "#0") & ValToStr(Blgdata.Jobuko.PC.Horo_T.PC(15), "#0") & ValToStr(Blgdata.Jobuko.PC.Horo_T.PC(17), "#0") & ValToStr(Blgdata.Jobuko.PC.Horo_T.PC(11), "#0") & ValToStr(Blgdata.Jobuko.PC.Horo_T.PC(16), "#0") & ValToStr(Blgdata.Jobuko.PC.Horo_T.PC(18), "#0") & ValToStr(Blgdata.Jobuko.PC.Horo_T.PC(20), "#0") & ValToStr(Blgdata.Jobuko.PC.Horo_T.PC(10), "#0")
                        writer.WriteLine(wrStr)

                        For GP_co = 0 To 1

                            wrStr = ValToStr(Blgdata.Jobuko.PC.Horo_T.Aa(GP_co), "##0.00") & ValToStr(Blgdata.Jobuko.PC.Horo_T.yu(GP_co), "##0.00") & ValToStr(Blgdata.Jobuko.PC.Horo_T.yl(GP_co), "##0.00") & ValToStr(Blgdata.Jobuko.PC.Horo_T.ep(GP_co), "##0.00") & ValToStr(Blgdata.Jobuko.PC.Horo_T.Ii(GP_co), "##0.0") & ValToStr(Blgdata.Jobuko.PC.Horo_T.wu(GP_co), "##0.0") & ValToStr(Blgdata.Jobuko.PC.Horo_T.wl(GP_co), "##0.0") & ValToStr(Blgdata.Jobuko.PC.Horo_T.wp(GP_co), "##0.0")
                            writer.WriteLine(wrStr)

                        Next GP_co

                    End If

                    ' ホロー桁の単位体積重量ホロー桁の割増厚ホロー桁長の考え方
                    wrStr = ValToStr(Blgdata.Jobuko.PC.H_Gnma, "#0.000") & ValToStr(Blgdata.Jobuko.PC.WM_Hba, "#0.000") & ValToStr(Blgdata.Jobuko.PC.HoroKJ, "0") & "     $ホロー桁の単位体積重量・ホロー桁の割増厚・ホロー桁長の考え方"
                    writer.WriteLine(wrStr)

                    ' ホロー桁の弾性係数
                    wrStr = ValToStr(Blgdata.Jobuko.PC.HDanse, "#0.000") & "     $ホロー桁の弾性係数"
                    writer.WriteLine(wrStr)

                    ' ホロー桁一桁当たりの桁数
                    wrStr = ValToStr(Blgdata.Jobuko.PC.HoroCnt, "#0") & "     $ホロー桁　一桁当たりの桁数"
                    writer.WriteLine(wrStr)

                    ' ホロー桁の桁数
                    wrStr = ValToStr(Blgdata.HNum, "#0") & "     $ホロー桁　桁数"
                    ' HNum sets how many girder blocks follow, indices 1 to HNum. Each block is a
                    ' header line and eight value lines.
                    writer.WriteLine(wrStr)

                    '　繰り返し 
                    For GP_co = 1 To Blgdata.HNum

                        wrStr = "$桁" & ValToStr(GP_co, "#0", 3)
                        writer.WriteLine(wrStr)

                        ' 桟橋支間長
                        ' 横桁数
                        ' ホロー桁結合条件1
                        ' ホロー桁結合条件2
                        wrStr = ValToStr(Blgdata.Horo(GP_co).GL, "#0.000") & ValToStr(Blgdata.Horo(GP_co).Ny, "#0") & ValToStr(Blgdata.Horo(GP_co).p1, "#0") & ValToStr(Blgdata.Horo(GP_co).p2, "#0") & "     $桟橋支間長＆横桁数＆ホロー桁結合条件1＆結合条件2"
                        ' GL, Ny, p1 and p2 share one line, in the order the existing comments
                        ' list them.
                        writer.WriteLine(wrStr)

                        wrStr = ValToStr(Blgdata.Horo(GP_co).SL, "#0.000") & "     $桁長"
                        writer.WriteLine(wrStr)

                        wrStr = ValToStr(Blgdata.Horo(GP_co).KS, "#0.000") & "     $計算支間長"
                        writer.WriteLine(wrStr)

                        wrStr = ValToStr(Blgdata.Horo(GP_co).L(0), "#0.000") & "     $横行間隔長L1"
                        writer.WriteLine(wrStr)

                        wrStr = ValToStr(Blgdata.Horo(GP_co).L(1), "#0.000") & "     $横行間隔長L2"
                        writer.WriteLine(wrStr)

                        ' The four P and Q values carry no label text.
                        wrStr = ValToStr(Blgdata.Horo(GP_co).P(0), "#0.000")
                        writer.WriteLine(wrStr)

                        wrStr = ValToStr(Blgdata.Horo(GP_co).P(1), "#0.000")
                        writer.WriteLine(wrStr)

                        wrStr = ValToStr(Blgdata.Horo(GP_co).Q(0), "#0.000")
                        writer.WriteLine(wrStr)

                        wrStr = ValToStr(Blgdata.Horo(GP_co).Q(1), "#0.000")
                        writer.WriteLine(wrStr)

                    Next GP_co

                    ' 桁間コンクリートの単位体積重量
                    ' 桁間コンクリートの弾性係数
                    wrStr = ValToStr(Blgdata.Jobuko.PC.K_Gnma, "#0.000") & "     $桁間コンクリートの単位体積重量"
                    writer.WriteLine(wrStr)

                    wrStr = ValToStr(Blgdata.Jobuko.PC.KDanse, "#0.000") & "     $桁間コンクリートの弾性係数"
                    writer.WriteLine(wrStr)

                    '
                    ' 地覆
                    '
                    wrStr = "$地覆"
                    writer.WriteLine(wrStr)

                    ' 配置
                    wrStr = ValToStr(Blgdata.Jobuko.PC.Pos, "0")
                    ' Pos goes on its own line. Two blocks of three lines follow: index 0 under
                    ' "$海側地覆" and index 1 under "$岸側地覆".
                    writer.WriteLine(wrStr)

                    For GP_co = 0 To 1

                        If GP_co = 0 Then
                            wrStr = "$海側地覆"
                        Else
                            wrStr = "$岸側地覆"
                        End If
                        writer.WriteLine(wrStr)

                        wrStr = ValToStr(Blgdata.Jobuko.PC.Tifuku(GP_co).Haba_d, "#0.000") & ValToStr(Blgdata.Jobuko.PC.Tifuku(GP_co).Haba_u, "#0.000")
                        writer.WriteLine(wrStr)

                        wrStr = ValToStr(Blgdata.Jobuko.PC.Tifuku(GP_co).Pattern, "#0")
                        writer.WriteLine(wrStr)

                    Next GP_co

                    ' 舗装厚
                    wrStr = ValToStr(Blgdata.Jobuko.PC.HosoAtsu, "#0.000") & ValToStr(Blgdata.Jobuko.PC.sw_Rn_Hs(0), "0") & ValToStr(Blgdata.Jobuko.PC.sw_Rn_Hs(1), "0") & "     $舗装厚"
                    writer.WriteLine(wrStr)

                    ' 単位体積重量
                    wrStr = ValToStr(Blgdata.Jobuko.PC.T_Gnma, "#0.000") & "     $地覆コンクリートの単位体積重量"
                    writer.WriteLine(wrStr)

                    ' 単位体積重量
                    wrStr = ValToStr(Blgdata.Jobuko.PC.Hoso_Gnma, "#0.000") & "     $舗装の単位体積重量"
                    writer.WriteLine(wrStr)


                    wrStr = "$車止め"
                    writer.WriteLine(wrStr)

                    ' ＣＳの単位体積重量
                    wrStr = ValToStr(Blgdata.Jobuko.PC.CS_Gnma, "#0.000") & "     $車止めの単位体積重量"
                    writer.WriteLine(wrStr)

                    ' 幅
                    wrStr = ValToStr(Blgdata.Jobuko.PC.CS_b, "#0.000") & "     $車止めの幅"
                    writer.WriteLine(wrStr)

                    ' 高さ
                    wrStr = ValToStr(Blgdata.Jobuko.PC.CS_h, "#0.000") & "     $車止めの高さ"
                    writer.WriteLine(wrStr)

                    ' 荷重載荷位置
                    For GP_co = 0 To 3

                        wrStr = ValToStr(Blgdata.Jobuko.PC.CS_sw(GP_co), "0") & ValToStr(Blgdata.Jobuko.PC.CS_Ps(GP_co), "#0.000")
                        writer.WriteLine(wrStr)

                    Next GP_co

                Else

                    ' The ＲＣ branch writes four direction blocks. Their headers are chosen by
                    ' index in the same order as the direction headers at the top: 直角1, 平行1, 直角2,
                    ' 平行2.
                    For GP_co = 0 To 3

                        Select Case GP_co

                            Case 0
                                wrStr = "$ＲＣ床版自重（法線直角方向１）"
                            Case 1
                                wrStr = "$ＲＣ床版自重（法線平行方向１）"
                            Case 2
                                wrStr = "$ＲＣ床版自重（法線直角方向２）"
                            Case 3
                                wrStr = "$ＲＣ床版自重（法線平行方向２）"

                        End Select
                        writer.WriteLine(wrStr)

                        ' The Jijyu count Ns comes first, then Ns rows of position and value.
                        ' After that, under "$上部工形状", come the Hr count np and np rows of L, B and
                        ' H.
                        wrStr = ValToStr(Blgdata.Jobuko.RC.Jijyu(GP_co).Ns, "#0")
                        writer.WriteLine(wrStr)

                        For GP_co2 = 0 To Blgdata.Jobuko.RC.Jijyu(GP_co).Ns - 1

                            wrStr = ValToStr(Blgdata.Jobuko.RC.Jijyu(GP_co).Pos(GP_co2), "##0.000") & ValToStr(Blgdata.Jobuko.RC.Jijyu(GP_co).Sig(GP_co2), "##0.000")
                            writer.WriteLine(wrStr)

                        Next GP_co2

                        wrStr = "$上部工形状"
                        writer.WriteLine(wrStr)

                        wrStr = ValToStr(Blgdata.Jobuko.RC.Hr(GP_co).np, "#0")
                        writer.WriteLine(wrStr)

                        For GP_co2 = 0 To Blgdata.Jobuko.RC.Hr(GP_co).np - 1

                            wrStr = ValToStr(Blgdata.Jobuko.RC.Hr(GP_co).L(GP_co2), "##0.000") & ValToStr(Blgdata.Jobuko.RC.Hr(GP_co).B(GP_co2), "##0.000") & ValToStr(Blgdata.Jobuko.RC.Hr(GP_co).H(GP_co2), "##0.000")
                            writer.WriteLine(wrStr)

                        Next GP_co2

                    Next GP_co

                    ' エプロン
                    wrStr = ValToStr(Blgdata.Jobuko.RC.Epron, "#0.000") & "     $エプロン　桟橋ブロックでの検討及び各列での杭の本数指定"
                    writer.WriteLine(wrStr)

                    ' 舗装厚　床板厚
                    wrStr = ValToStr(Blgdata.Jobuko.RC.Hr(0).HosoAtsu, "#0.000") & ValToStr(Blgdata.Jobuko.RC.Hr(1).HosoAtsu, "#0.000") & ValToStr(Blgdata.Jobuko.RC.Hr(2).HosoAtsu, "#0.000") & ValToStr(Blgdata.Jobuko.RC.Hr(3).HosoAtsu, "#0.000") & ValToStr(Blgdata.Jobuko.RC.Hr(0).B_Atsu, "#0.000") & ValToStr(Blgdata.Jobuko.RC.Hr(1).B_Atsu, "#0.000") & ValToStr(Blgdata.Jobuko.RC.Hr(2).B_Atsu, "#0.000") & ValToStr(Blgdata.Jobuko.RC.Hr(3).B_Atsu, "#0.000") & "     $舗装厚＆床板厚"
                    ' HosoAtsu for all four directions comes first, then B_Atsu for all four,
                    ' rather than the two being paired per direction.
                    writer.WriteLine(wrStr)

                End If

                ' 渡版の考え方
                wrStr = ValToStr(Blgdata.Kihon.W_Atsu, "#0.000") & "     $渡版　厚さ"
                ' The 渡版 lines are written after either branch, so both structure types share
                ' them.
                writer.WriteLine(wrStr)

                ' 渡版の考え方
                wrStr = ValToStr(Blgdata.Kihon.W_Jiju, "#0.000") & "     $渡版　自重"
                writer.WriteLine(wrStr)

                ' 渡版の考え方
                wrStr = ValToStr(Blgdata.Kihon.WHAtsu, "#0.000") & "     $渡版舗装厚"
                writer.WriteLine(wrStr)

                ' 渡版の考え方
                wrStr = ValToStr(Blgdata.Kihon.WHJiju, "#0.000") & "     $渡版舗装　自重"
                writer.WriteLine(wrStr)

                ' 渡版の考え方  201901
                wrStr = ValToStr(Blgdata.Kihon.WEpron, "#0.0") & "     $渡版　エプロン"
                writer.WriteLine(wrStr)

                ' 桟橋ブロックでの検討
                wrStr = ValToStr(Blgdata.Cal.SW_NK(0), "0") & ValToStr(Blgdata.Cal.SW_NK(1), "0") & ValToStr(Blgdata.Cal.SW_NK(2), "0") & ValToStr(Blgdata.Cal.SW_NK(3), "0") & "     $桟橋ブロックでの検討"
                ' Four SW_NK switches go on one line.
                writer.WriteLine(wrStr)

                ' その他外力
                wrStr = "$他外力"
                writer.WriteLine(wrStr)

                ' 海水の単位体積重量
                wrStr = ValToStr(Blgdata.GPw.Wm, "#0.000") & "     $海水の単位体積重量"
                writer.WriteLine(wrStr)


                ' 入射波高
                wrStr = ValToStr(Blgdata.GPw.Hm(0), "#0.000") & ValToStr(Blgdata.GPw.Hm(1), "#0.000") & ValToStr(Blgdata.GPw.Hm(2), "#0.000") & ValToStr(Blgdata.GPw.Hm(3), "#0.000") & "     $入射波高"
                ' Hm, sw_YCl and sw_yKT each hold four values, written on one line apiece. The
                ' last two lines carry no label.
                writer.WriteLine(wrStr)

                ' 津波波力
                wrStr = ValToStr(Blgdata.GPw.sw_YCl(0), "0") & ValToStr(Blgdata.GPw.sw_YCl(1), "0") & ValToStr(Blgdata.GPw.sw_YCl(2), "0") & ValToStr(Blgdata.GPw.sw_YCl(3), "0")
                writer.WriteLine(wrStr)

                ' 津波漂流物の衝突力
                wrStr = ValToStr(Blgdata.GPw.sw_yKT(0), "0") & ValToStr(Blgdata.GPw.sw_yKT(1), "0") & ValToStr(Blgdata.GPw.sw_yKT(2), "0") & ValToStr(Blgdata.GPw.sw_yKT(3), "0")
                writer.WriteLine(wrStr)

                ' 法線直角方向
                wrStr = "$法線直角方向"
                writer.WriteLine(wrStr)

                ' 牽引
                ' 接岸
                wrStr = ValToStr(Blgdata.GPw.Kenin(0), "##0.000") & ValToStr(Blgdata.GPw.Kenin(1), "##0.000") & ValToStr(Blgdata.GPw.SW_hsn(0, 0), "0") & ValToStr(Blgdata.GPw.StKn_b(0, 0), "##0.000") & ValToStr(Blgdata.GPw.hsn_ps(0, 0), "##0.000") & ValToStr(Blgdata.GPw.Set_Jo(0, 0), "0") & ValToStr(Blgdata.GPw.SW_hsn(0, 1), "0") & ValToStr(Blgdata.GPw.StKn_b(0, 1), "##0.000") & ValToStr(Blgdata.GPw.hsn_ps(0, 1), "##0.000") & ValToStr(Blgdata.GPw.Set_Jo(0, 1), "##0.000") & ValToStr(Blgdata.GPw.jsn_cl(0), "##0.000") & ValToStr(Blgdata.GPw.StKn_h(0, 0), "##0.000") & ValToStr(Blgdata.GPw.StKn_h(0, 1), "##0.000") & "     $牽引力及び牽引時の考え方"          '#3-Kai-20200128追加
                ' The line starts with Kenin(0..1), then the row-0 values of SW_hsn, StKn_b,
                ' hsn_ps and Set_Jo, then jsn_cl(0) and StKn_h(0, 0..1). Set_Jo(x, 0) is formatted
                ' with "0", but Set_Jo(x, 1) with "##0.000".
                writer.WriteLine(wrStr)

                ' Same layout as the line above, with Setgn in front and row index 1 throughout.
                wrStr = ValToStr(Blgdata.GPw.Setgn(0), "##0.000") & ValToStr(Blgdata.GPw.Setgn(1), "##0.000") & ValToStr(Blgdata.GPw.SW_hsn(1, 0), "0") & ValToStr(Blgdata.GPw.StKn_b(1, 0), "##0.000") & ValToStr(Blgdata.GPw.hsn_ps(1, 0), "##0.000") & ValToStr(Blgdata.GPw.Set_Jo(1, 0), "0") & ValToStr(Blgdata.GPw.SW_hsn(1, 1), "0") & ValToStr(Blgdata.GPw.StKn_b(1, 1), "##0.000") & ValToStr(Blgdata.GPw.hsn_ps(1, 1), "##0.000") & ValToStr(Blgdata.GPw.Set_Jo(1, 1), "##0.000") & ValToStr(Blgdata.GPw.jsn_cl(1), "##0.000") & ValToStr(Blgdata.GPw.StKn_h(1, 0), "##0.000") & ValToStr(Blgdata.GPw.StKn_h(1, 1), "##0.000") & "     $接岸力及び接岸時の考え方" '#3-Kai-20200128追加
                writer.WriteLine(wrStr)

                ' 4 directions × 11 load cases give 44 blocks, with direction outermost and case
                ' innermost. For example, direction 2, case 7 is the third direction header
                ' followed by the eighth case header, "$牽引時".
                For GP_co = 0 To 3

                    Select Case GP_co

                        Case 0
                            wrStr = "$他外力（法線直角方向１）"
                        Case 1
                            wrStr = "$他外力（法線平行方向１）"
                        Case 2
                            wrStr = "$他外力（法線直角方向２）"
                        Case 3
                            wrStr = "$他外力（法線平行方向２）"

                    End Select
                    writer.WriteLine(wrStr)

                    ' Each case writes its header, a moment line, an uplift line, the
                    ' concentrated-load section and the distributed-load section. All of these are
                    ' indexed by (direction, case).
                    For GP_co2 = 0 To 10

                        Select Case GP_co2

                            Case 0
                                wrStr = "$永続状態"
                            Case 1
                                wrStr = "$レベル1地震動(→)"
                            Case 2
                                wrStr = "$レベル1地震動(←)"
                            Case 3
                                wrStr = "$クレーン設置時(→)"
                            Case 4
                                wrStr = "$クレーン設置時(←)"
                            Case 5
                                wrStr = "$クレーン＋レベル1地震動(→)"
                            Case 6
                                wrStr = "$クレーン＋レベル1地震動(←)"
                            Case 7
                                wrStr = "$牽引時"
                            Case 8
                                wrStr = "$接岸時"
                            Case 9
                                wrStr = "$暴風時(→)"
                            Case 10
                                wrStr = "$暴風時(←)"

                        End Select

                        writer.WriteLine(wrStr)

                        wrStr = ValToStr(Blgdata.GPw.sw_Frk(GP_co, GP_co2), "0") & ValToStr(Blgdata.GPw.sw_Mtt(GP_co, GP_co2), "0") & ValToStr(Blgdata.GPw.lmmMtt(GP_co, GP_co2), "##0.000") & ValToStr(Blgdata.GPw.sw_Mts(GP_co, GP_co2), "0") & ValToStr(Blgdata.GPw.lmmMts(GP_co, GP_co2), "##0.000") & ValToStr(Blgdata.GPw.lmmMtj(GP_co, GP_co2), "##0.000") & "     $モーメント荷重"
                        writer.WriteLine(wrStr)

                        wrStr = ValToStr(Blgdata.GPw.Yoatsu(GP_co, GP_co2), "0") & "     $揚圧力の考慮    0:しない        1:する"
                        writer.WriteLine(wrStr)


                        ' 作用位置
                        ' 鉛直力
                        ' 水平力
                        ' ﾓｰﾒﾝﾄ
                        wrStr = "$集中荷重"
                        writer.WriteLine(wrStr)

                        ' GPNum concentrated loads follow, indices 0 to GPNum - 1, and each may be
                        ' followed by a tie-rod block.
                        wrStr = ValToStr(Blgdata.GPw.Sh_Kju(GP_co, GP_co2).GPNum, "#0") & "     $集中荷重作用数"
                        writer.WriteLine(wrStr)

                        For GP_co3 = 0 To Blgdata.GPw.Sh_Kju(GP_co, GP_co2).GPNum - 1

                            ' The last value, TK(GP_co3).Ns, appears in this line and also decides
                            ' whether the tie-rod lines below are written.
                            wrStr = ValToStr(Blgdata.GPw.Sh_Kju(GP_co, GP_co2).Pos(GP_co3), "##0.000") & ValToStr(Blgdata.GPw.Sh_Kju(GP_co, GP_co2).Kaju(GP_co3), "##0.000") & ValToStr(Blgdata.GPw.Sh_Kju(GP_co, GP_co2).HKju(GP_co3), "##0.000") & ValToStr(Blgdata.GPw.Sh_Kju(GP_co, GP_co2).MKju(GP_co3), "##0.000") & ValToStr(Blgdata.GPw.Sh_Kju(GP_co, GP_co2).Crne(GP_co3), "0") & ValToStr(Blgdata.GPw.Sh_Kju(GP_co, GP_co2).Crjt(GP_co3), "0") & ValToStr(Blgdata.GPw.Sh_Kju(GP_co, GP_co2).TK(GP_co3).Ns, "0") & "     $作用位置・鉛直力・水平力・モーメント"
                            writer.WriteLine(wrStr)

                            ' Only loads with Ns > 0 get the extra settings line and Ns point
                            ' rows, so the number of lines per load varies with Ns.
                            If Blgdata.GPw.Sh_Kju(GP_co, GP_co2).TK(GP_co3).Ns > 0 Then

                                ' タイロッドの長さ
                                ' 杭のタイロッド設定　
                                ' タイロッドの設置パターン
                                ' エネルギー吸収パターン
                                ' エネルギー吸収ケースの計算方法
                                ' 本数
                                wrStr = ValToStr(Blgdata.GPw.Sh_Kju(GP_co, GP_co2).TK(GP_co3).TK_leng, "##0.000") & ValToStr(Blgdata.GPw.Sh_Kju(GP_co, GP_co2).TK(GP_co3).Sk_Ds, "##0") & ValToStr(Blgdata.GPw.Sh_Kju(GP_co, GP_co2).TK(GP_co3).sw_TK_Ptn, "0") & ValToStr(Blgdata.GPw.Sh_Kju(GP_co, GP_co2).TK(GP_co3).sw_EK_Ptn, "0") & ValToStr(Blgdata.GPw.Sh_Kju(GP_co, GP_co2).TK(GP_co3).R_Wrms, "#0") & ValToStr(Blgdata.GPw.Sh_Kju(GP_co, GP_co2).TK(GP_co3).sw_EK_Cal, "0")
                                writer.WriteLine(wrStr)

                                For GP_co4 = 0 To Blgdata.GPw.Sh_Kju(GP_co, GP_co2).TK(GP_co3).Ns - 1

                                    wrStr = ValToStr(Blgdata.GPw.Sh_Kju(GP_co, GP_co2).TK(GP_co3).DDx(GP_co4), "##0.000") & ValToStr(Blgdata.GPw.Sh_Kju(GP_co, GP_co2).TK(GP_co3).Dpv(GP_co4), "##0.000") & ValToStr(Blgdata.GPw.Sh_Kju(GP_co, GP_co2).TK(GP_co3).Dph(GP_co4), "##0.000")
                                    writer.WriteLine(wrStr)

                                Next GP_co4

                            End If

                        Next GP_co3

                        ' 上載荷重
                        ' 等分布荷重
                        wrStr = "$上載荷重（等変分布荷重）"
                        writer.WriteLine(wrStr)

                        ' Distributed loads use the same count-then-rows pattern, with two values
                        ' per row and no nested block.
                        wrStr = ValToStr(Blgdata.GPw.To_Kju(GP_co, GP_co2).GPNum, "#0") & "     $等分布荷重作用数"
                        writer.WriteLine(wrStr)


                        For GP_co3 = 0 To Blgdata.GPw.To_Kju(GP_co, GP_co2).GPNum - 1

                            wrStr = ValToStr(Blgdata.GPw.To_Kju(GP_co, GP_co2).Pos(GP_co3), "##0.000") & ValToStr(Blgdata.GPw.To_Kju(GP_co, GP_co2).Kaju(GP_co3), "##0.000") & "     $作用位置・作用荷重"
                            writer.WriteLine(wrStr)

                        Next GP_co3

                    Next GP_co2

                Next GP_co

                wrStr = "$杭本数の設定"
                writer.WriteLine(wrStr)

                ' Two passes are made. Pass GP_co uses sw_KuiNum(GP_co * 2) for the 直角 list and
                ' sw_KuiNum(GP_co * 2 + 1) for the 平行 list, so pass 1 uses indices 2 and 3. KNHT
                ' and KNHH set the list lengths but are not written themselves.
                For GP_co = 0 To 1

                    wrStr = ValToStr(Blgdata.Cal.sw_KuiNum(0 + GP_co * 2), "0") & "     $杭本数の使用（法線直角方向）"
                    writer.WriteLine(wrStr)

                    For GP_co2 = 0 To Blgdata.Cal.KNHT - 1

                        ' A factor of 0 is replaced by 1 in memory before it is written. So the
                        ' file never holds 0 here, and saving changes the stored data.
                        If Blgdata.Cal.KSHT(GP_co, GP_co2) = 0 Then Blgdata.Cal.KSHT(GP_co, GP_co2) = 1

                        wrStr = ValToStr(Blgdata.Cal.KSHT(GP_co, GP_co2), "#0.000")
                        writer.WriteLine(wrStr)

                    Next GP_co2

                    wrStr = ValToStr(Blgdata.Cal.sw_KuiNum(1 + GP_co * 2), "0") & "     $杭本数の使用（法線平行方向）"
                    writer.WriteLine(wrStr)

                    For GP_co2 = 0 To Blgdata.Cal.KNHH - 1

                        ' KSHH gets the same zero-to-one replacement.
                        If Blgdata.Cal.KSHH(GP_co, GP_co2) = 0 Then Blgdata.Cal.KSHH(GP_co, GP_co2) = 1

                        wrStr = ValToStr(Blgdata.Cal.KSHH(GP_co, GP_co2), "#0.000")
                        writer.WriteLine(wrStr)

                    Next GP_co2

                Next GP_co

                '揚圧力の係数の設定
                wrStr = "$揚圧力の係数の設定"
                writer.WriteLine(wrStr)

                ' yHH is written once and then used for both passes. Each pass writes a header,
                ' "$法線平行方向1" or "$法線平行方向2", followed by yHH values.
                wrStr = ValToStr(Blgdata.GPw.yHH, "#0") & "     $法線平行方向スパン数"
                writer.WriteLine(wrStr)

                For GP_co = 0 To 1

                    wrStr = "$法線平行方向" & GP_co + 1
                    writer.WriteLine(wrStr)

                    For GP_co2 = 0 To Blgdata.GPw.yHH - 1

                        wrStr = ValToStr(Blgdata.GPw.PYhh(GP_co, GP_co2), "#0.000")
                        writer.WriteLine(wrStr)

                    Next GP_co2

                Next GP_co

                ' yHT and PYht use the same layout.
                wrStr = ValToStr(Blgdata.GPw.yHT, "#0") & "     $法線直角方向スパン数"
                writer.WriteLine(wrStr)

                For GP_co = 0 To 1

                    wrStr = "$法線直角方向" & GP_co + 1
                    writer.WriteLine(wrStr)

                    For GP_co2 = 0 To Blgdata.GPw.yHT - 1

                        wrStr = ValToStr(Blgdata.GPw.PYht(GP_co, GP_co2), "#0.000")
                        writer.WriteLine(wrStr)

                    Next GP_co2

                Next GP_co

                ' Three BK entries × two Gn entries × three indices give 18 groups of 13 lines,
                ' 234 lines in all, with GP_co3 innermost.
                For GP_co = 0 To 2

                    For GP_co2 = 0 To 1

                        For GP_co3 = 0 To 2

                            wrStr = ValToStr(Blgdata.BK(GP_co).Gn(GP_co2).BeT(GP_co3), "#0.00")
                            writer.WriteLine(wrStr)

                            wrStr = ValToStr(Blgdata.BK(GP_co).Gn(GP_co2).Pft(GP_co3), "#0.0000000")
                            writer.WriteLine(wrStr)

                            wrStr = ValToStr(Blgdata.BK(GP_co).Gn(GP_co2).Gko(GP_co3), "#0.00") & ValToStr(Blgdata.BK(GP_co).Gn(GP_co2).Ako(GP_co3), "#0.00") & ValToStr(Blgdata.BK(GP_co).Gn(GP_co2).Mko(GP_co3), "#0.00") & ValToStr(Blgdata.BK(GP_co).Gn(GP_co2).Vko(GP_co3), "#0.00")
                            writer.WriteLine(wrStr)

                            wrStr = ValToStr(Blgdata.BK(GP_co).Gn(GP_co2).GKh(GP_co3), "#0.00") & ValToStr(Blgdata.BK(GP_co).Gn(GP_co2).AKh(GP_co3), "#0.00") & ValToStr(Blgdata.BK(GP_co).Gn(GP_co2).MKh(GP_co3), "#0.00") & ValToStr(Blgdata.BK(GP_co).Gn(GP_co2).VKh(GP_co3), "#0.00")
                            writer.WriteLine(wrStr)

                            wrStr = ValToStr(Blgdata.BK(GP_co).Gn(GP_co2).GPk(GP_co3), "#0.00") & ValToStr(Blgdata.BK(GP_co).Gn(GP_co2).APk(GP_co3), "#0.00") & ValToStr(Blgdata.BK(GP_co).Gn(GP_co2).MPk(GP_co3), "#0.00") & ValToStr(Blgdata.BK(GP_co).Gn(GP_co2).VPk(GP_co3), "#0.00")
                            writer.WriteLine(wrStr)

                            wrStr = ValToStr(Blgdata.BK(GP_co).Gn(GP_co2).Gqk(GP_co3), "#0.00")
                            writer.WriteLine(wrStr)

                            wrStr = ValToStr(Blgdata.BK(GP_co).Gn(GP_co2).Gak(GP_co3), "#0.00")
                            writer.WriteLine(wrStr)

                            wrStr = ValToStr(Blgdata.BK(GP_co).Gn(GP_co2).GPs(GP_co3), "#0.00")
                            writer.WriteLine(wrStr)

                            wrStr = ValToStr(Blgdata.BK(GP_co).Gn(GP_co2).Gc0(GP_co3), "#0.00")
                            writer.WriteLine(wrStr)

                            wrStr = ValToStr(Blgdata.BK(GP_co).Gn(GP_co2).Gn0(GP_co3), "#0.00")
                            writer.WriteLine(wrStr)

                            wrStr = ValToStr(Blgdata.BK(GP_co).Gn(GP_co2).Gh1(GP_co3), "#0.00") & ValToStr(Blgdata.BK(GP_co).Gn(GP_co2).Gh2(GP_co3), "#0.00")
                            writer.WriteLine(wrStr)

                            wrStr = ValToStr(Blgdata.BK(GP_co).Gn(GP_co2).Ga1(GP_co3), "#0.00") & ValToStr(Blgdata.BK(GP_co).Gn(GP_co2).Ga2(GP_co3), "#0.00")
                            writer.WriteLine(wrStr)

                            wrStr = ValToStr(Blgdata.BK(GP_co).Gn(GP_co2).Ga3(GP_co3), "#0.00") & ValToStr(Blgdata.BK(GP_co).Gn(GP_co2).Ga4(GP_co3), "#0.00")
                            writer.WriteLine(wrStr)

                        Next GP_co3

                    Next GP_co2

                Next GP_co

                ' Three KK entries × three indices, at five lines each, give 45 lines.
                For GP_co = 0 To 2

                    For GP_co3 = 0 To 2

                        wrStr = ValToStr(Blgdata.KK(GP_co).Gko(GP_co3), "#0.00")
                        writer.WriteLine(wrStr)

                        wrStr = ValToStr(Blgdata.KK(GP_co).GKh(GP_co3), "#0.00")
                        writer.WriteLine(wrStr)

                        wrStr = ValToStr(Blgdata.KK(GP_co).GPk(GP_co3), "#0.00")
                        writer.WriteLine(wrStr)

                        wrStr = ValToStr(Blgdata.KK(GP_co).Gqk(GP_co3), "#0.00")
                        writer.WriteLine(wrStr)

                        wrStr = ValToStr(Blgdata.KK(GP_co).Gak(GP_co3), "#0.00")
                        writer.WriteLine(wrStr)

                    Next GP_co3

                Next GP_co

                ' MK(0) and MK(1) alternate for each index, so the six lines run MK(0) index 0,
                ' MK(1) index 0, MK(0) index 1, and so on.
                For GP_co3 = 0 To 2

                    wrStr = ValToStr(Blgdata.MK(0).Gsc(GP_co3), "#0.00")
                    writer.WriteLine(wrStr)

                    wrStr = ValToStr(Blgdata.MK(1).Gsc(GP_co3), "#0.00")
                    writer.WriteLine(wrStr)

                Next GP_co3

                ' 応答スペクトルデータ
                wrStr = "$応答スペクトル＆固有周期"
                writer.WriteLine(wrStr)

                ' Four blocks are written, one per direction index. Each has a switch line and
                ' three labelled values, then optional parts controlled by Cal_Sp and Cal_Fp from
                ' that switch line.
                For GP_co = 0 To 3

                    wrStr = ValToStr(Blgdata.Spc(GP_co).Cal_Sp, "0") & ValToStr(Blgdata.Spc(GP_co).Cal_Fp, "0") & ValToStr(Blgdata.Spc(GP_co).K_Chymn, "0") & ValToStr(Blgdata.Spc(GP_co).J_Chymn, "0") & ValToStr(Blgdata.Spc(GP_co).sw_Khx2, "0") & ValToStr(Blgdata.Spc(GP_co).sw_CSnd, "0") & "     $計算ＳＷ"
                    writer.WriteLine(wrStr)

                    wrStr = ValToStr(Blgdata.Spc(GP_co).Gensui, "#0.00") & "     $減衰定数"
                    writer.WriteLine(wrStr)

                    wrStr = ValToStr(Blgdata.Spc(GP_co).Time_I, "#0.00") & "     $時間間隔"
                    writer.WriteLine(wrStr)

                    wrStr = ValToStr(Blgdata.Spc(GP_co).max_Ag, "#0.00000") & "     $最大gal"
                    writer.WriteLine(wrStr)

                    ' With Cal_Sp non-zero, the count np and np time/value rows follow.
                    If Blgdata.Spc(GP_co).Cal_Sp <> 0 Then

                        wrStr = ValToStr(Blgdata.Spc(GP_co).np, "#0")
                        writer.WriteLine(wrStr)

                        For GP_co2 = 0 To Blgdata.Spc(GP_co).np - 1

                            wrStr = ValToStr(Blgdata.Spc(GP_co).Tim(GP_co2), "##0.000") & ValToStr(Blgdata.Spc(GP_co).Gal(GP_co2), "##0.000")
                            writer.WriteLine(wrStr)

                        Next GP_co2

                    End If

                    ' With Cal_Fp non-zero, 24 entries are written as 4 groups of 6. Each group is
                    ' a line of six jPtn values followed by two lines per entry. The entry index
                    ' is GP_co3 * 6 + GP_co2, so group 2, item 5 is entry 17.
                    If Blgdata.Spc(GP_co).Cal_Fp <> 0 Then

                        For GP_co3 = 0 To 4 - 1

                            wrStr = ValToStr(Blgdata.Spc(GP_co).jPtn(GP_co3 * 6 + 0), "0") & ValToStr(Blgdata.Spc(GP_co).jPtn(GP_co3 * 6 + 1), "0") & ValToStr(Blgdata.Spc(GP_co).jPtn(GP_co3 * 6 + 2), "0") & ValToStr(Blgdata.Spc(GP_co).jPtn(GP_co3 * 6 + 3), "0") & ValToStr(Blgdata.Spc(GP_co).jPtn(GP_co3 * 6 + 4), "0") & ValToStr(Blgdata.Spc(GP_co).jPtn(GP_co3 * 6 + 5), "0")
                            writer.WriteLine(wrStr)

                            For GP_co2 = 0 To 6 - 1

                                ' These values pass a third argument of 15 to ValToStr.
                                wrStr = ValToStr(Blgdata.Spc(GP_co).DrtH(GP_co3 * 6 + GP_co2), "##0.00000000", 15) & ValToStr(Blgdata.Spc(GP_co).jsnH(GP_co3 * 6 + GP_co2), "##0.000", 15)
                                writer.WriteLine(wrStr)

                                wrStr = ValToStr(Blgdata.Spc(GP_co).mdKr(GP_co3 * 6 + GP_co2), "##0.000", 15) & ValToStr(Blgdata.Spc(GP_co).mdWr(GP_co3 * 6 + GP_co2), "##0.000", 15) & ValToStr(Blgdata.Spc(GP_co).mdTs(GP_co3 * 6 + GP_co2), "##0.000", 15) & ValToStr(Blgdata.Spc(GP_co).mdGl(GP_co3 * 6 + GP_co2), "##0.000", 15) & ValToStr(Blgdata.Spc(GP_co).mdkh(GP_co3 * 6 + GP_co2), "##0.000", 15)
                                writer.WriteLine(wrStr)

                            Next GP_co2

                        Next GP_co3

                        ' These three closing lines are written after the groups, and only when
                        ' Cal_Fp is non-zero.
                        wrStr = ValToStr(Blgdata.Spc(GP_co).Cmb_Fpc, "0") & ValToStr(Blgdata.Spc(GP_co).TimData, "##0.000")
                        writer.WriteLine(wrStr)

                        wrStr = ValToStr(Blgdata.Spc(GP_co).GalData, "##0.000")
                        writer.WriteLine(wrStr)

                        wrStr = ValToStr(Blgdata.Spc(GP_co).SndData, "##0.000")
                        writer.WriteLine(wrStr)

                    End If

                Next GP_co

                ' 杭寸法　
                For BK_co = 1 To Blgdata.Kihon.KuiCount(0)

                    ' A third pass over the piles runs in the same order. For each pile there are
                    ' 11 cases, each with a 直角 list from GHT and a 平行 list from GHH, both written
                    ' as count-then-rows.
                    For GP_js = 1 To Blgdata.Kihon.KuiCount(1)

                        For GP_co = 0 To 10

                            ' スパン割
                            ' 杭Ｋタイプ
                            wrStr = ValToStr(Pile(BK_co).KRow(GP_js).GHT.GK(GP_co).np, "#0") & "     $法線直角方向"
                            writer.WriteLine(wrStr)

                            ' Each span row has four three-decimal values followed by two
                            ' switches.
                            For GP_co2 = 0 To Pile(BK_co).KRow(GP_js).GHT.GK(GP_co).np - 1

                                wrStr = ValToStr(Pile(BK_co).KRow(GP_js).GHT.GK(GP_co).xi(GP_co2), "#0.000") & ValToStr(Pile(BK_co).KRow(GP_js).GHT.GK(GP_co).xj(GP_co2), "#0.000") & ValToStr(Pile(BK_co).KRow(GP_js).GHT.GK(GP_co).qi(GP_co2), "#0.000") & ValToStr(Pile(BK_co).KRow(GP_js).GHT.GK(GP_co).qj(GP_co2), "#0.000") & ValToStr(Pile(BK_co).KRow(GP_js).GHT.GK(GP_co).si(GP_co2), "0") & ValToStr(Pile(BK_co).KRow(GP_js).GHT.GK(GP_co).sj(GP_co2), "0")
                                writer.WriteLine(wrStr)

                            Next GP_co2

                            ' スパン割
                            ' 杭Ｋタイプ
                            wrStr = ValToStr(Pile(BK_co).KRow(GP_js).GHH.GK(GP_co).np, "#0") & "     $法線平行方向"
                            writer.WriteLine(wrStr)

                            For GP_co2 = 0 To Pile(BK_co).KRow(GP_js).GHH.GK(GP_co).np - 1

                                wrStr = ValToStr(Pile(BK_co).KRow(GP_js).GHH.GK(GP_co).xi(GP_co2), "#0.000") & ValToStr(Pile(BK_co).KRow(GP_js).GHH.GK(GP_co).xj(GP_co2), "#0.000") & ValToStr(Pile(BK_co).KRow(GP_js).GHH.GK(GP_co).qi(GP_co2), "#0.000") & ValToStr(Pile(BK_co).KRow(GP_js).GHH.GK(GP_co).qj(GP_co2), "#0.000") & ValToStr(Pile(BK_co).KRow(GP_js).GHH.GK(GP_co).si(GP_co2), "0") & ValToStr(Pile(BK_co).KRow(GP_js).GHH.GK(GP_co).sj(GP_co2), "0")
                                writer.WriteLine(wrStr)

                            Next GP_co2

                        Next GP_co

                    Next GP_js

                Next BK_co

                ' Each copy setting is written as a pair of sw_cpy and Nm_cpy values, one pair per
                ' line. The lists are Kui 0–1, Fsk 0–3, Dos 0–1, Gyk 0–3 and Cal 0–1, twelve lines
                ' in all.
                wrStr = ValToStr(Blgdata.sw_cpy_Kui(0), "0") & ValToStr(Blgdata.Nm_cpy_Kui(0), "0") & "     $杭寸法"
                writer.WriteLine(wrStr)

                wrStr = ValToStr(Blgdata.sw_cpy_Kui(1), "0") & ValToStr(Blgdata.Nm_cpy_Kui(1), "0") & "     $杭補強・補修"
                writer.WriteLine(wrStr)

                wrStr = ValToStr(Blgdata.sw_cpy_Fsk(0), "0") & ValToStr(Blgdata.Nm_cpy_Fsk(0), "0") & "     $腐食（耐用）－法線平行方向"
                writer.WriteLine(wrStr)

                wrStr = ValToStr(Blgdata.sw_cpy_Fsk(1), "0") & ValToStr(Blgdata.Nm_cpy_Fsk(1), "0") & "     $腐食（耐用）－法線直角方向"
                writer.WriteLine(wrStr)

                wrStr = ValToStr(Blgdata.sw_cpy_Fsk(2), "0") & ValToStr(Blgdata.Nm_cpy_Fsk(2), "0") & "     $腐食（現況）－法線平行方向"
                writer.WriteLine(wrStr)

                wrStr = ValToStr(Blgdata.sw_cpy_Fsk(3), "0") & ValToStr(Blgdata.Nm_cpy_Fsk(3), "0") & "     $腐食（現況）－法線直角方向"
                writer.WriteLine(wrStr)

                wrStr = ValToStr(Blgdata.sw_cpy_Dos(0), "0") & ValToStr(Blgdata.Nm_cpy_Dos(0), "0") & "     $土質条件－法線平行方向"
                writer.WriteLine(wrStr)

                wrStr = ValToStr(Blgdata.sw_cpy_Dos(1), "0") & ValToStr(Blgdata.Nm_cpy_Dos(1), "0") & "     $土質条件－法線直角方向"
                writer.WriteLine(wrStr)

                wrStr = ValToStr(Blgdata.sw_cpy_Gyk(0), "0") & ValToStr(Blgdata.Nm_cpy_Gyk(0), "0") & "     $杭外力－法線直角方向－法線平行方向"     '#3-(20200108修正)
                writer.WriteLine(wrStr)

                wrStr = ValToStr(Blgdata.sw_cpy_Gyk(1), "0") & ValToStr(Blgdata.Nm_cpy_Gyk(1), "0") & "     $杭外力－法線直角方向－法線直角方向"     '#3-(20200108修正)
                writer.WriteLine(wrStr)

                wrStr = ValToStr(Blgdata.sw_cpy_Gyk(2), "0") & ValToStr(Blgdata.Nm_cpy_Gyk(2), "0") & "     $杭外力－法線平行方向－法線平行方向"     '#3-(20200108修正)
                writer.WriteLine(wrStr)

                wrStr = ValToStr(Blgdata.sw_cpy_Gyk(3), "0") & ValToStr(Blgdata.Nm_cpy_Gyk(3), "0") & "     $杭外力－法線平行方向－法線直角方向"     '#3-(20200108修正)
                writer.WriteLine(wrStr)

                wrStr = ValToStr(Blgdata.sw_cpy_Cal(0), "0") & ValToStr(Blgdata.Nm_cpy_Cal(0), "0") & "     $支持力"
                writer.WriteLine(wrStr)

                wrStr = ValToStr(Blgdata.sw_cpy_Cal(1), "0") & ValToStr(Blgdata.Nm_cpy_Cal(1), "0") & "     $杭頭部"
                writer.WriteLine(wrStr)

                ' 部分係数
                wrStr = "$部分係数(2018)"
                writer.WriteLine(wrStr)
                ' Fifteen BK2018 entries follow, three values each.
                For GP_co = 0 To 14
                    wrStr = ValToStr(Blgdata.BK2018(GP_co).GS, "#0.00") & ValToStr(Blgdata.BK2018(GP_co).GR, "#0.00") & ValToStr(Blgdata.BK2018(GP_co).mG, "#0.00")
                    writer.WriteLine(wrStr)
                Next GP_co

                ' The last four characters of PIR_FTitle are removed, so "ABCDWXYZ" becomes
                ' "ABCD". Left raises ArgumentException for a negative length, so a title shorter
                ' than four characters makes the save throw at this point.
                wrStr = Left(PIR_FTitle, Len(PIR_FTitle) - 4)
                writer.WriteLine(wrStr)

                ' PIR_FPath is written as is and becomes the final line of the file.
                wrStr = PIR_FPath
                writer.WriteLine(wrStr)

                ' Closing here flushes the file before the copy calls run, so the file is complete
                ' on disk even if those calls fail. The Dispose at End Using on the already closed
                ' writer has no further effect.
                writer.Close()

                ' 一時的にこのコマンドを置く
                Call Copy_KuiData()

                '20191015 杭番号・設計単面・段数・形状が変わった場合は計算書をを初期化するように書きかえる
                Call Copy_Blgdata(Blgdata, Chk_Blg)

                ' This is reached only after Copy_KuiData, and then Copy_Blgdata with Blgdata and
                ' Chk_Blg, have returned. When sw is not 0, the flags keep their values even
                ' though the file was written.
                If sw = 0 Then

                    ' 返す
                    FState.Dirty = 0
                    ' FState.Dirty and Dirty_state are cleared together.
                    Dirty_state = 0

                End If

            End Using

        Catch ex As Exception

            Throw

        End Try

        ' This is reached only when nothing threw; every failure leaves the function through the
        ' rethrow instead.
        Return 0

    End Function


End Module
