' Loads, saves and checks the strut data held in KST.PST, using a Shift-JIS text file whose values
' sit in 11-character columns followed by '$' label text. OpenFileAs_KuiPST and SaveFileAs_KuiPST
' walk one record layout in the same order, so each header or catalog line the writer emits is a
' line the reader discards; a change to either must be mirrored in the other. Both return 0 on
' success or when skipped and 1 on an exception, and call Copy_PSTData only after a complete pass.
' Chk_Data_PST() picks pile sets from calculation switches and hands each to Chk_Data_PST(n),
' which rejects bad input, builds strut and sheath edge points along inclined piles and tests end
' clearances, reporting the first failure through shared error globals and frmKuiPST. The file and
' check routines do nothing when PST_FLG is 0; Read_PST_FLG loads that flag and PST_SKN.
Option Strict Off
Option Explicit On
Imports AS_MSGBOX
Imports System.IO
Imports System.Math
Imports System.Text

Module FILE_IO_PST
    '
    ' STRUTビット入力ファイル読み込み関数
    '
    Public Function OpenFileAs_KuiPST(ByVal OpenFileName As String) As Object
        Dim A As String
        Dim Cst_Flg As Integer
        Dim Cst_Sub As Integer


        ' Returns 0 without opening the file when the strut feature is off, so a caller sees the
        ' same value as after a real load.
        If PST_FLG = 0 Then Return 0


        Try

            ' Every value is taken with Val on an 11-character slice, so columns 1, 12, 23 and 34
            ' hold the first to fourth fields; Val stops at the first character that cannot be
            ' part of a number, e.g. "      318.5" gives 318.5.
            Using sr As New System.IO.StreamReader(OpenFileName, System.Text.Encoding.GetEncoding("Shift-JIS"))

                ' One block per pile row 1..KuiCount(0); only Stt is resized here, so KST.PST must
                ' already have slots for those rows.
                For i As Integer = 1 To Blgdata.Kihon.KuiCount(0)

                    ' ストラット部材数
                    A = sr.ReadLine
                    KST.PST(i).Num = Val(Mid(A, 1, 11))
                    ' ReDim gives Num + 1 slots and slot 0 stays unused because members run
                    ' 1..Num. A count of 0 skips the member loop, and the next line read is the
                    ' next row's count.
                    ReDim KST.PST(i).Stt(KST.PST(i).Num)

                    For J As Integer = 1 To KST.PST(i).Num

                        ' Must run before any assignment below, since it resets the whole member.
                        Call KST.PST(i).Stt(J).Init(0)  ' 構造体内変数のクリア処理


                        ' カタログ値
                        A = sr.ReadLine
                        ' The read just above drops the writer's "$ストラット部材n" header; this line
                        ' carries the catalog flag.
                        A = sr.ReadLine
                        KST.PST(i).Stt(J).ktlog = Val(Mid(A, 1, 11))
                        ' 補剛部位置
                        A = sr.ReadLine
                        ' Two end records follow the skipped "$補剛部" header, end 0 then end 1, each
                        ' holding pile number, elevation and joint condition. Pile numbers are
                        ' stored as written; the checker adds 1 to them.
                        Cst_Flg = 0
                        Do
                            A = sr.ReadLine
                            KST.PST(i).Stt(J).Kui_Nb(Cst_Flg) = Val(Mid(A, 1, 11))
                            KST.PST(i).Stt(J).P_Hyko(Cst_Flg) = Val(Mid(A, 12, 11))
                            KST.PST(i).Stt(J).P_KtgJ(Cst_Flg) = Val(Mid(A, 23, 11))

                            Cst_Flg = Cst_Flg + 1
                        Loop While Cst_Flg < 2

                        ' 杭径
                        A = sr.ReadLine
                        KST.PST(i).Stt(J).Kei = Val(Mid(A, 1, 11))
                        ' 肉厚
                        A = sr.ReadLine
                        KST.PST(i).Stt(J).Atsu = Val(Mid(A, 1, 11))
                        ' カタログ採用ならカタログ値
                        If KST.PST(i).Stt(J).ktlog <> 0 Then
                            ' With the catalog flag set, the writer emits a header and a line of
                            ' section values looked up from Blgdata.Kt_Kui by Kei and Atsu; both
                            ' are skipped because nothing there is stored in the member.
                            A = sr.ReadLine
                            A = sr.ReadLine            ' Dum
                        End If


                        ' 鋼材種類
                        A = sr.ReadLine
                        KST.PST(i).Stt(J).Kzi = Val(Mid(A, 1, 11))


                        ' 鞘管部
                        Cst_Flg = 0
                        ' Exactly two sheath blocks (the loop runs for 0 and 1), each: skipped
                        ' header, on/off flag, two elevations (index 0 first), diameter,
                        ' thickness, then filler flag and material on one line.
                        Do
                            A = sr.ReadLine
                            A = sr.ReadLine
                            KST.PST(i).Stt(J).Sykn(Cst_Flg).FLG = Val(Mid(A, 1, 11))
                            For Cst_Sub = 0 To 1
                                A = sr.ReadLine
                                KST.PST(i).Stt(J).Sykn(Cst_Flg).P_Hyko(Cst_Sub) = Val(Mid(A, 1, 11))
                            Next Cst_Sub

                            ' 鞘管部　杭径Ds
                            A = sr.ReadLine
                            KST.PST(i).Stt(J).Sykn(Cst_Flg).Kei = Val(Mid(A, 1, 11))

                            ' 鞘管部　肉厚t
                            A = sr.ReadLine
                            KST.PST(i).Stt(J).Sykn(Cst_Flg).Atsu = Val(Mid(A, 1, 11))

                            ' 鞘管部　充填材の有無・材質
                            A = sr.ReadLine
                            KST.PST(i).Stt(J).Sykn(Cst_Flg).Juten = Val(Mid(A, 1, 11))
                            KST.PST(i).Stt(J).Sykn(Cst_Flg).Kzi = Val(Mid(A, 12, 11))

                            Cst_Flg = Cst_Flg + 1
                        Loop While Cst_Flg < 2


                        ' ヤング係数・単位体積重量
                        A = sr.ReadLine
                        ' Three E/W pairs, one pair per line at columns 1 and 12; the read before
                        ' this drops the header.
                        Cst_Flg = 0
                        Do
                            A = sr.ReadLine
                            KST.PST(i).Stt(J).E(Cst_Flg) = Val(Mid(A, 1, 11))
                            KST.PST(i).Stt(J).W(Cst_Flg) = Val(Mid(A, 12, 11))
                            Cst_Flg = Cst_Flg + 1
                        Loop While Cst_Flg < 3
                        ' 腐食
                        A = sr.ReadLine
                        ' 腐食作用数
                        A = sr.ReadLine
                        ' Np says how many corrosion lines follow; with 0 the loop is skipped and
                        ' the next line belongs to the next member or row.
                        KST.PST(i).Stt(J).Fsk.Np = Val(Mid(A, 1, 11))

                        For Cst_Flg = 0 To KST.PST(i).Stt(J).Fsk.Np - 1
                            A = sr.ReadLine
                            KST.PST(i).Stt(J).Fsk.LvHe(Cst_Flg) = Val(Mid(A, 1, 11))
                            KST.PST(i).Stt(J).Fsk.DVal(Cst_Flg) = Val(Mid(A, 12, 11))
                            KST.PST(i).Stt(J).Fsk.Bosk(Cst_Flg) = Val(Mid(A, 23, 11))
                            KST.PST(i).Stt(J).Fsk.LvSW(Cst_Flg) = Val(Mid(A, 34, 11))
                        Next Cst_Flg
                    Next J
                Next i

                '双方向・反転するチェック


                ' ストラット材配置比較用（双方向比較用）
                A = sr.ReadLine
                ' Two trailer lines come after all rows: the copy switch and count, then the
                ' symmetry flag, which the writer stores multiplied by PST_SKN.
                KST.sw_cpy_PST = Val(Mid(A, 1, 11))
                KST.Nm_cpy_PST = Val(Mid(A, 12, 11))
                ' 対称地制御フラッグ
                A = sr.ReadLine
                KST.sw_Ork_SKN = Val(Mid(A, 1, 11))

                ' Reached only when every line above was parsed; an exception jumps to the Catch
                ' and skips this call.
                Call Copy_PSTData() '構造体の退避  '抗情報なら KST.PST（抗No)
            End Using

        Catch ex As Exception
            Return 1
        End Try

        ' The result is 1 after a read failure. Fields read before the failure
        ' keep their new values.
        Return 0
    End Function

    '
    ' STRUTビットデーターファイル書き込み関数

    Public Function SaveFileAs_KuiPST(ByVal SaveFileName As String) As Object
        Dim A As String
        Dim W As String
        Dim Cst_sub As Integer   ' 圧縮力・引張力の側　
        Dim Cst_row As Integer   ' 杭No　
        Dim Cst_set As Integer   ' ストラット設定数　
        Dim Cst_col As Integer   ' ストラットの部材数
        Dim Cst_Kui As Integer
        Dim Cst_Atsu As Integer
        ' Data goes to SaveFileName.tmp first, and the real file is replaced only after End Using
        ' has closed the writer, so a failure while writing leaves the previous file unchanged.
        Dim TmpFileName As String = SaveFileName & ".tmp"



        ' These three guards return 0 without writing anything: feature off, KuiHky other than 1,
        ' or KST.PST with no slot beyond index 0. The caller cannot tell this 0 from a completed
        ' save.
        If PST_FLG = 0 Then Return 0

        If Blgdata.KuiSun.KuiHky <> 1 Then Return 0      ' 杭配置  部    分け　１：ＶＢ１　２：ＶＢ

        If KST.PST.Length <= 1 Then Return 0          ' ストラット有り

        Try

            Using sw As New System.IO.StreamWriter(TmpFileName, False, System.Text.Encoding.GetEncoding("Shift-JIS"))


                ' Lines must come out in exactly the order OpenFileAs_KuiPST reads them; every
                ' numeric field is formatted to width 11 so the reader's column slices line up.
                For Cst_row = 1 To Blgdata.Kihon.KuiCount(0)

                    ' ストラット部材数 
                    A = StrTool.ValToStr(KST.PST(Cst_row).Num, "#0", 11) & "     $ストラット部材設置数"
                    sw.WriteLine(A)
                    For Cst_set = 1 To KST.PST(Cst_row).Num

                        A = "$ストラット部材" & Cst_set
                        sw.WriteLine(A)

                        ' カタログ値
                        A = StrTool.ValToStr(KST.PST(Cst_row).Stt(Cst_set).ktlog, "0", 11) & "     $カタログ値　0：しない　1：する"
                        sw.WriteLine(A)


                        A = "$補剛部" & Cst_set
                        sw.WriteLine(A)
                        For Cst_sub = 0 To 1
                            ' Ends 0 and 1 in order; elevations keep three decimals, so -2.34567
                            ' is written as -2.346 and reloaded that way.
                            A = StrTool.ValToStr(KST.PST(Cst_row).Stt(Cst_set).Kui_Nb(Cst_sub), "#0", 11) & StrTool.ValToStr(KST.PST(Cst_row).Stt(Cst_set).P_Hyko(Cst_sub), "#0.000", 11) & StrTool.ValToStr(KST.PST(Cst_row).Stt(Cst_set).P_KtgJ(Cst_sub), "0", 11) & "     $杭設置位置,設置標高,結合条件"
                            sw.WriteLine(A)
                        Next Cst_sub
                        ' 杭径
                        A = StrTool.ValToStr(KST.PST(Cst_row).Stt(Cst_set).Kei, "#0.0", 11) & "     $杭径"
                        sw.WriteLine(A)

                        ' 肉厚
                        A = StrTool.ValToStr(KST.PST(Cst_row).Stt(Cst_set).Atsu, "#0.0", 11) & "     $肉厚"
                        sw.WriteLine(A)

                        ' カタログ採用ならカタログ値
                        If KST.PST(Cst_row).Stt(Cst_set).ktlog <> 0 Then
                            W = "$鋼材諸元 - カタログ値"
                            sw.WriteLine(W)
                            ' Looks for the catalog entry whose Kuikei equals Kei exactly. With no
                            ' match the loop ends with Cst_Kui equal to Kt_Kui.Length, the
                            ' indexing below throws, and the save ends in the Catch with result 1
                            ' and the temp file removed.
                            For Cst_Kui = 0 To Blgdata.Kt_Kui.Length - 1
                                If Blgdata.Kt_Kui(Cst_Kui).Kuikei = KST.PST(Cst_row).Stt(Cst_set).Kei Then
                                    Exit For
                                End If
                            Next Cst_Kui

                            ' Same exact-match search over the entry's Ns thicknesses; an
                            ' unmatched thickness leaves Cst_Atsu equal to Ns.
                            For Cst_Atsu = 0 To Blgdata.Kt_Kui(Cst_Kui).Ns - 1
                                If Blgdata.Kt_Kui(Cst_Kui).Atsu(Cst_Atsu) = KST.PST(Cst_row).Stt(Cst_set).Atsu Then
                                    Exit For
                                End If
                            Next Cst_Atsu
                            ' Catalog values a, Im, z and r for the matched diameter and
                            ' thickness; the reader skips this line.
                            A = StrTool.ValToStr(Blgdata.Kt_Kui(Cst_Kui).a(Cst_Atsu), "#0.0", 11) & StrTool.ValToStr(Blgdata.Kt_Kui(Cst_Kui).Im(Cst_Atsu), "#0.0", 11) & StrTool.ValToStr(Blgdata.Kt_Kui(Cst_Kui).z(Cst_Atsu), "#0.0", 11) & StrTool.ValToStr(Blgdata.Kt_Kui(Cst_Kui).r(Cst_Atsu), "#0.0", 11) & "     $カタログ値"
                            sw.WriteLine(A)

                        End If


                        ' 鋼材種類
                        A = StrTool.ValToStr(KST.PST(Cst_row).Stt(Cst_set).Kzi, "0", 11) & "     $鋼材種類"
                        sw.WriteLine(A)


                        ' 鞘管部
                        Cst_sub = 0
                        ' Since + binds tighter than &, Cst_sub + 1 is added first, giving headers
                        ' such as "$鞘管部1-1" and "$鞘管部1-2".
                        Do
                            A = "$鞘管部" & Cst_set & "-" & Cst_sub + 1
                            sw.WriteLine(A)

                            A = StrTool.ValToStr(KST.PST(Cst_row).Stt(Cst_set).Sykn(Cst_sub).FLG, "0", 11) & "     $鞘管の有無　0:なし  1:あり"
                            sw.WriteLine(A)

                            For Cst_col = 0 To 1
                                A = StrTool.ValToStr(KST.PST(Cst_row).Stt(Cst_set).Sykn(Cst_sub).P_Hyko(Cst_col), "#0.000", 11) & "     $鞘管部　設置標高"
                                sw.WriteLine(A)
                            Next Cst_col

                            ' 外径・肉厚
                            A = StrTool.ValToStr(KST.PST(Cst_row).Stt(Cst_set).Sykn(Cst_sub).Kei, "#0.0", 11) & "     $外径"
                            sw.WriteLine(A)
                            A = StrTool.ValToStr(KST.PST(Cst_row).Stt(Cst_set).Sykn(Cst_sub).Atsu, "#0.0", 11) & "     $肉厚"
                            sw.WriteLine(A)


                            A = StrTool.ValToStr(KST.PST(Cst_row).Stt(Cst_set).Sykn(Cst_sub).Juten, "0", 11) & StrTool.ValToStr(KST.PST(Cst_row).Stt(Cst_set).Sykn(Cst_sub).Kzi, "0", 11) & "     $充填材の有無＆材質"
                            sw.WriteLine(A)
                            Cst_sub = Cst_sub + 1
                        Loop While Cst_sub < 2


                        ' ヤング係数・単位体積重量
                        A = "$ヤング係数・単位体積重量" & Cst_set
                        sw.WriteLine(A)

                        Cst_sub = 0
                        ' Three E/W lines, matching the reader's three-pass loop.
                        Do
                            A = StrTool.ValToStr(KST.PST(Cst_row).Stt(Cst_set).E(Cst_sub), "#0.000", 11) & StrTool.ValToStr(KST.PST(Cst_row).Stt(Cst_set).W(Cst_sub), "#0.000", 11)
                            sw.WriteLine(A)

                            Cst_sub = Cst_sub + 1
                        Loop While Cst_sub < 3


                        ' 腐食
                        A = "$腐食" & Cst_set
                        sw.WriteLine(A)


                        ' 腐食作用数
                        A = StrTool.ValToStr(KST.PST(Cst_row).Stt(Cst_set).Fsk.Np, "#0", 11) & "     $腐食作用数"
                        sw.WriteLine(A)
                        ' Exactly Np corrosion lines follow the count line, which tells the reader
                        ' how many to take; Np 0 writes none.
                        For Cst_sub = 0 To KST.PST(Cst_row).Stt(Cst_set).Fsk.Np - 1
                            A = StrTool.ValToStr(KST.PST(Cst_row).Stt(Cst_set).Fsk.LvHe(Cst_sub), "#0.000", 11) & StrTool.ValToStr(KST.PST(Cst_row).Stt(Cst_set).Fsk.DVal(Cst_sub), "#0.000", 11) & StrTool.ValToStr(KST.PST(Cst_row).Stt(Cst_set).Fsk.Bosk(Cst_sub), "0", 11) & StrTool.ValToStr(KST.PST(Cst_row).Stt(Cst_set).Fsk.LvSW(Cst_sub), "0", 11)
                            sw.WriteLine(A)

                        Next Cst_sub


                    Next Cst_set
                Next Cst_row
                ' ストラット材配置比較用（双方向比較用）
                A = StrTool.ValToStr(KST.sw_cpy_PST, "0", 11) & StrTool.ValToStr(KST.Nm_cpy_PST, "0", 11)
                sw.WriteLine(A)

                ' 対称地制御フラッグ
                A = StrTool.ValToStr(KST.sw_Ork_SKN * PST_SKN, "0", 11)
                sw.WriteLine(A)

            End Using
            ' Overwrites the target, then removes the temp file; if the copy throws, the Catch
            ' deletes the temp file and returns 1.
            File.Copy(TmpFileName, SaveFileName, True)
            File.Delete(TmpFileName)

            ' Runs only when every line was written and copied without an exception.
            Call Copy_PSTData() '構造体の退避  '抗情報なら KST.PST（抗No)

        Catch ex As Exception
            If File.Exists(TmpFileName) Then File.Delete(TmpFileName)
            Return 1
        End Try
        Return 0

    End Function
    '
    '
    ' ストラット部チェック
    '
    Public Function Chk_Data_PST() As Integer
        ' Pass 0 is enabled by sw_Cal(0) and pass 1 by sw_Cal(2). When sw_cpy_Kui(0) is 0 both
        ' passes check Pile(Nm_cpy_Kui(0) + 1), otherwise Pile(HoT(Cst_flg) + 1); e.g. HoT = {2,
        ' 5} checks Pile(3) then Pile(6). The first failing pass returns 1 at once.
        Dim Cst_flg As Integer
        Dim Cst_Kui As Integer

        For Cst_flg = 0 To 1
            If Blgdata.Kihon.sw_Cal(Cst_flg * 2) <> 0 Then
                If Blgdata.sw_cpy_Kui(0) = 0 Then
                    Cst_Kui = Blgdata.Nm_cpy_Kui(0) + 1
                Else
                    Cst_Kui = Blgdata.Kihon.HoT(Cst_flg) + 1
                End If
                If Chk_Data_PST(Cst_Kui) <> 0 Then Return 1
            End If
        Next Cst_flg


        Return 0

    End Function

    ' ストラット部チェック　（論理チエック）
    Public Function Chk_Data_PST(ByVal n As Integer) As Integer
        ' Checks the members of KST.PST(1) against the geometry of Pile(n); n only picks the Pile
        ' entry that supplies positions, inclinations and diameters. On the first problem it fills
        ' ErrIndex, ErNumber and the ErMsg globals, passes row Cst_sub - 1 to EGD, sets
        ' frmKuiPST.Er_Col, Er_Row and Er_Flg, calls Set_Er_fg and returns 1.
        Dim Cst_row As Integer
        Dim Cst_row2 As Integer
        Dim Cst_sub As Integer
        Dim Cst_set As Integer
        Dim Cst_col As Integer
        Dim Kui_Num As Integer
        Dim Kui_Num2 As Integer
        ' Per member, slots 0-2 hold the lower-numbered end's points (centre, centre minus and
        ' plus half the strut diameter along the pile), 3-5 the other end's, and 6-9 the
        ' funCal_ktn results, 6/7 for pass 0 and 8/9 for pass 1.
        Dim Moji_X() As Double = New Double(10) {}
        Dim Moji_Y() As Double = New Double(10) {}

        ' Row is the pass (0 or 1); column 0 is the sheath top centre, 3 the bottom centre, and
        ' 1/2 and 4/5 the funCal_vrt points for -Ds/2 and +Ds/2.
        Dim Rem_X(1, 10) As Double
        Dim Rem_Y(1, 10) As Double

        Dim Chk_Flg(1) As Integer
        Dim Dat_Sikn() As Integer = New Integer(1) {}
        Dim Only_Up As Double
        Dim Y_Add As Double
        Dim KBiti As Double
        Dim Kui_Kaku As Double
        Dim Sen_Kaku As Double
        Dim Sen_X As Double
        Dim Sen_Y As Double
        Dim Sen_Dw As Double

        Dim dblD As Double
        Dim ent As Double


        ' Added to every ErNumber, so the reported numbers run from 49 to 52 and the help link
        ' uses the same number as its page.
        Dim fg_Base_STR As Integer = 5    ' 関数ベース

        Dim S_Len(1) As Double
        Dim dblD_AA As Double

        Dim dblDs_1 As Double
        Dim dblDs_2 As Double

        If PST_FLG = 0 Then Return 0

        Call Er_fg_Clear()

        ' Only row 1 of KST.PST is checked, whatever n is; Kui_Num is set again for each end
        ' below.
        Cst_set = 1
        Kui_Num = ErPg_St_No


        ' Exit Function returns the Integer default 0, so an empty strut list counts as a pass.
        If KST.PST(Cst_set).Num = 0 Then Exit Function    ' 未入力時は 関数を抜ける
        For Cst_sub = 1 To KST.PST(Cst_set).Num      ' 部材の本数のループ
            ' Rejects a member whose two ends name the same pile (error 49); this also guarantees
            ' the ends differ when Dat_Sikn is set up below.
            If KST.PST(Cst_set).Stt(Cst_sub).Kui_Nb(0) = KST.PST(Cst_set).Stt(Cst_sub).Kui_Nb(1) Then

                ' 2009.03.12
                ErrIndex = 0
                ErNumber = 44 + fg_Base_STR
                ErMsgMoji = "補剛材の設置位置が同じ杭になっています"
                ErMsgMjDt = "　　補剛部材" & Cst_sub
                ErMsgTitl = "入力エラー"
                ErMsgPath = Msg_Lst.HlpPathEp(ErrIndex) & "#page=" & ErNumber.ToString()
                EGD.Get_Highlight_Grid_Error("ST部", "XXX", Cst_sub - 1, 0, 0)
                EGD.HighlightGridErrorBackColor("ST部")
                frmKuiPST.Get_Dictionary_Event_Custom_Flg(1)
                frmKuiPST.Er_Col = 1
                frmKuiPST.Er_Row = Cst_sub
                frmKuiPST.Er_Flg = 50
                Call Set_Er_fg(3, "ストラット部")
                Return 1
            End If
            For Cst_row2 = 0 To 1
                ' An enabled sheath needs its top elevation (index 0) strictly above its bottom
                ' (index 1); equal values fail with error 50.
                If KST.PST(Cst_set).Stt(Cst_sub).Sykn(Cst_row2).FLG <> 0 Then
                    If KST.PST(Cst_set).Stt(Cst_sub).Sykn(Cst_row2).P_Hyko(0) <= KST.PST(Cst_set).Stt(Cst_sub).Sykn(Cst_row2).P_Hyko(1) Then

                        ' 2009.03.12
                        ErrIndex = 0
                        ErNumber = 45 + fg_Base_STR
                        ErMsgMoji = "鞘管部の標高の入力が正しくありません"
                        ErMsgMjDt = "　　補剛部材" & Cst_sub
                        ErMsgTitl = "入力エラー"
                        ErMsgPath = Msg_Lst.HlpPathEp(ErrIndex) & "#page=" & ErNumber.ToString()
                        EGD.Get_Highlight_Grid_Error("ST部", "XXX", Cst_sub - 1, 0, 0)
                        EGD.HighlightGridErrorBackColor("ST部")
                        frmKuiPST.Get_Dictionary_Event_Custom_Flg(1)
                        frmKuiPST.Er_Col = 1
                        frmKuiPST.Er_Row = Cst_sub
                        frmKuiPST.Er_Flg = 4
                        Call Set_Er_fg(3, "ストラット部")
                        FrmMain.MenuItem_Dsp_Moshiki.Checked = True
                        Return 1
                    End If
                End If
            Next Cst_row2
        Next Cst_sub


        For Cst_sub = 1 To KST.PST(Cst_set).Num      ' 部材の本数のループ
            ' Half the strut diameter after dividing by 1000, e.g. Kei 318.5 gives 0.15925.
            dblD_AA = KST.PST(Cst_set).Stt(Cst_sub).Kei / 1000 / 2


            ' Orders the ends so pass 0 always handles the lower pile number: Kui_Nb = (5, 3)
            ' gives Dat_Sikn = (1, 0), so pass 0 reads end 1 (pile 3).
            If KST.PST(Cst_set).Stt(Cst_sub).Kui_Nb(0) < KST.PST(Cst_set).Stt(Cst_sub).Kui_Nb(1) Then
                Dat_Sikn(0) = 0            ' 杭の始端・終端側
                Dat_Sikn(1) = 1
            Else
                Dat_Sikn(0) = 1
                Dat_Sikn(1) = 0
            End If


            For Cst_row2 = 0 To 1

                ' 上段泥水部　（根入れ無し部）　位置などは
                Sen_Dw = 0
                ' Sen_Dw is a vertical offset above Jobu_Dw: for S_Syurui 1 it is (Jobu_Up -
                ' Jobu_Dw) / 2, e.g. 3.0 and 1.0 give 1.0; otherwise Jobu_Up less HosoAtsu and a
                ' depth from Ukehari.a, less Jobu_Dw; KuiTob other than 0 makes it 0. It depends
                ' on neither member nor end.
                If Blgdata.Kihon.S_Syurui = 1 Then
                    If Blgdata.KuiSun.KuiTob = 0 Then
                        Sen_Dw = (Blgdata.Kihon.Jobu_Up + Blgdata.Kihon.Jobu_Dw) / 2
                        Sen_Dw = Sen_Dw - Blgdata.Kihon.Jobu_Dw
                    Else                    ' 泥水部なし　継足し工法
                        Sen_Dw = 0
                    End If
                Else
                    If Blgdata.KuiSun.KuiTob = 0 Then

                        Sen_Dw = Blgdata.Kihon.Jobu_Up - Blgdata.Jobuko.PC.HosoAtsu - (Blgdata.Jobuko.PC.Ukehari.a(6) + (Blgdata.Jobuko.PC.Ukehari.a(5) - Blgdata.Jobuko.PC.Ukehari.a(0)) / 2)
                        Sen_Dw = Sen_Dw - Blgdata.Kihon.Jobu_Dw

                        ' 2009.03.12
                    Else                    ' 泥水部なし　継足し工法
                        Sen_Dw = 0

                    End If
                End If

                ' Stored pile numbers are offset by one to index KRow and Y_Pos.
                Kui_Num = KST.PST(Cst_set).Stt(Cst_sub).Kui_Nb(Dat_Sikn(Cst_row2)) + 1

                ' Keisya is in degrees; dividing by its cosine turns the vertical offset into a
                ' length along the inclined pile.
                KBiti = Sen_Dw / System.Math.Cos(Pile(n).KRow(Kui_Num).Kui.Keisya * 3.14159265358979 / 180)
                Kui_Kaku = Pile(n).KRow(Kui_Num).Kui.Kuikei / 1000 / 2

                ' Sen_Kaku = 270 + Keisya degrees points down the pile, and since cos(a - pi) =
                ' -cos(a), Sen_X = Y_Pos + KBiti * cos(Sen_Kaku); for Keisya 10 and Sen_Dw 1.0,
                ' KBiti is about 1.0154 and Sen_X about Y_Pos + 0.176.
                Sen_Kaku = 270 + Pile(n).KRow(Kui_Num).Kui.Keisya
                Sen_Kaku = Sen_Kaku * 3.14159265358979 / 180
                Sen_X = Y_Pos(Kui_Num) - KBiti * Cos(Sen_Kaku - 3.14159265358979)

                '　上段　コンクリートかしら上 Jobu_Up
                If Blgdata.Kihon.S_Syurui = 1 Then
                    ' Raises the reference height in proportion to Y_Pos, e.g. Y_Pos 5 and Epron 2
                    ' give 0.1; it is read only when S_Syurui is 1.
                    Only_Up = Y_Pos(Kui_Num) * Blgdata.Jobuko.RC.Epron / 100

                End If

                If Blgdata.Kihon.S_Syurui = 1 Then
                    Sen_Y = Blgdata.Kihon.Jobu_Dw + Only_Up
                Else
                    Sen_Y = Blgdata.Kihon.Jobu_Dw
                End If

                ' Because cos(a - 3pi/2) = -sin(a) = cos(Keisya), Y_Add works out equal to Sen_Dw;
                ' Sen_Y + Y_Add is the height passed to funCal_vrt.
                Y_Add = KBiti * Cos(Sen_Kaku - 3.14159265358979 * 3 / 2)

                ' KBiti is reused as the distance along the pile from Jobu_Dw down to this end's
                ' elevation; Jobu_Dw 1.0, P_Hyko -2.0 and a vertical pile give 3.0, so with Kei
                ' 318.5 the centre, upper and lower Moji_Y are Sen_Y - 3.0, - 2.841 and - 3.159.
                KBiti = (Blgdata.Kihon.Jobu_Dw - KST.PST(Cst_set).Stt(Cst_sub).P_Hyko(Dat_Sikn(Cst_row2))) / System.Math.Cos(Pile(n).KRow(Kui_Num).Kui.Keisya * 3.14159265358979 / 180)

                Moji_X(0 + 3 * Cst_row2) = Sen_X + (KBiti + 0) * Cos(Sen_Kaku)
                Moji_Y(0 + 3 * Cst_row2) = Sen_Y + (KBiti + 0) * Sin(Sen_Kaku)

                Moji_X(1 + 3 * Cst_row2) = Sen_X + (KBiti - dblD_AA) * Cos(Sen_Kaku)
                Moji_Y(1 + 3 * Cst_row2) = Sen_Y + (KBiti - dblD_AA) * Sin(Sen_Kaku)

                Moji_X(2 + 3 * Cst_row2) = Sen_X + (KBiti + dblD_AA) * Cos(Sen_Kaku)
                Moji_Y(2 + 3 * Cst_row2) = Sen_Y + (KBiti + dblD_AA) * Sin(Sen_Kaku)

                Chk_Flg(Cst_row2) = 0
                ' An end with its own enabled sheath uses it (the Sykn index equals the end
                ' index); its top and bottom elevations become distances along the pile the same
                ' way as KBiti.
                If KST.PST(Cst_set).Stt(Cst_sub).Sykn(Dat_Sikn(Cst_row2)).FLG <> 0 Then
                    Chk_Flg(Cst_row2) = 1

                    Dim Sya_Top As Double
                    Dim Sya_btm As Double

                    Sya_Top = (Blgdata.Kihon.Jobu_Dw - KST.PST(Cst_set).Stt(Cst_sub).Sykn(Dat_Sikn(Cst_row2)).P_Hyko(0)) / System.Math.Cos(Pile(n).KRow(Kui_Num).Kui.Keisya * 3.14159265358979 / 180)
                    Sya_btm = (Blgdata.Kihon.Jobu_Dw - KST.PST(Cst_set).Stt(Cst_sub).Sykn(Dat_Sikn(Cst_row2)).P_Hyko(1)) / System.Math.Cos(Pile(n).KRow(Kui_Num).Kui.Keisya * 3.14159265358979 / 180)

                    Rem_X(Cst_row2, 0) = Sen_X + (Sya_Top + 0) * Cos(Sen_Kaku)
                    Rem_Y(Cst_row2, 0) = Sen_Y + (Sya_Top + 0) * Sin(Sen_Kaku)

                    dblD = KST.PST(Cst_set).Stt(Cst_sub).Sykn(Dat_Sikn(Cst_row2)).Kei / 1000 / 2
                    ' Sheath diameter Ds, kept for the Ds/4 limit and the error text.
                    S_Len(Cst_row2) = dblD * 2

                    ' The -dblD and +dblD calls target slots 1 and 2 at the sheath top, and the
                    ' two calls further down target slots 4 and 5 at the bottom.
                    ent = funCal_vrt(Sen_X, Sen_Y + Y_Add, Rem_X(Cst_row2, 0), Rem_Y(Cst_row2, 0), -dblD, Rem_X(Cst_row2, 1), Rem_Y(Cst_row2, 1))
                    ent = funCal_vrt(Sen_X, Sen_Y + Y_Add, Rem_X(Cst_row2, 0), Rem_Y(Cst_row2, 0), dblD, Rem_X(Cst_row2, 2), Rem_Y(Cst_row2, 2))


                    ' 底側
                    Rem_X(Cst_row2, 3) = Sen_X + (Sya_btm + 0) * Cos(Sen_Kaku)
                    Rem_Y(Cst_row2, 3) = Sen_Y + (Sya_btm + 0) * Sin(Sen_Kaku)

                    ent = funCal_vrt(Sen_X, Sen_Y + Y_Add, Rem_X(Cst_row2, 3), Rem_Y(Cst_row2, 3), -dblD, Rem_X(Cst_row2, 4), Rem_Y(Cst_row2, 4))
                    ent = funCal_vrt(Sen_X, Sen_Y + Y_Add, Rem_X(Cst_row2, 3), Rem_Y(Cst_row2, 3), dblD, Rem_X(Cst_row2, 5), Rem_Y(Cst_row2, 5))

                Else
                    ' 鞘管情報から単管があるかのチエック
                    For Cst_row = 1 To KST.PST(Cst_set).Num
                        ' With no sheath of its own, this end counts as sheathed when another
                        ' member's enabled sheath sits on the same pile and this end's elevation
                        ' lies strictly between that sheath's top and bottom; that sheath's
                        ' elevations and diameter are then used.
                        If Cst_sub <> Cst_row Then
                            For Cst_col = 0 To 1
                                Kui_Num2 = KST.PST(Cst_set).Stt(Cst_row).Kui_Nb(Cst_col) + 1
                                If Kui_Num = Kui_Num2 AndAlso KST.PST(Cst_set).Stt(Cst_row).Sykn(Cst_col).FLG <> 0 Then
                                    If KST.PST(Cst_set).Stt(Cst_row).Sykn(Cst_col).P_Hyko(0) > KST.PST(Cst_set).Stt(Cst_sub).P_Hyko(Dat_Sikn(Cst_row2)) And KST.PST(Cst_set).Stt(Cst_sub).P_Hyko(Dat_Sikn(Cst_row2)) > KST.PST(Cst_set).Stt(Cst_row).Sykn(Cst_col).P_Hyko(1) Then
                                        Chk_Flg(Cst_row2) = 1
                                        ' 単管状態があった（鞘管部の内側に杭がある
                                        Dim Sya_Top As Double
                                        Dim Sya_btm As Double


                                        ' 距離の計算　上　＝　一旦計算しておく


                                        Sya_Top = (Blgdata.Kihon.Jobu_Dw - KST.PST(Cst_set).Stt(Cst_row).Sykn(Cst_col).P_Hyko(0)) / System.Math.Cos(Pile(n).KRow(Kui_Num).Kui.Keisya * 3.14159265358979 / 180)
                                        Sya_btm = (Blgdata.Kihon.Jobu_Dw - KST.PST(Cst_set).Stt(Cst_row).Sykn(Cst_col).P_Hyko(1)) / System.Math.Cos(Pile(n).KRow(Kui_Num).Kui.Keisya * 3.14159265358979 / 180)

                                        Rem_X(Cst_row2, 0) = Sen_X + (Sya_Top + 0) * Cos(Sen_Kaku)
                                        Rem_Y(Cst_row2, 0) = Sen_Y + (Sya_Top + 0) * Sin(Sen_Kaku)

                                        dblD = KST.PST(Cst_set).Stt(Cst_row).Sykn(Cst_col).Kei / 1000 / 2
                                        S_Len(Cst_row2) = dblD * 2

                                        ent = funCal_vrt(Sen_X, Sen_Y + Y_Add, Rem_X(Cst_row2, 0), Rem_Y(Cst_row2, 0), -dblD, Rem_X(Cst_row2, 1), Rem_Y(Cst_row2, 1))
                                        ent = funCal_vrt(Sen_X, Sen_Y + Y_Add, Rem_X(Cst_row2, 0), Rem_Y(Cst_row2, 0), dblD, Rem_X(Cst_row2, 2), Rem_Y(Cst_row2, 2))


                                        ' 底側
                                        Rem_X(Cst_row2, 3) = Sen_X + (Sya_btm + 0) * Cos(Sen_Kaku)
                                        Rem_Y(Cst_row2, 3) = Sen_Y + (Sya_btm + 0) * Sin(Sen_Kaku)

                                        ent = funCal_vrt(Sen_X, Sen_Y + Y_Add, Rem_X(Cst_row2, 3), Rem_Y(Cst_row2, 3), -dblD, Rem_X(Cst_row2, 4), Rem_Y(Cst_row2, 4))
                                        ent = funCal_vrt(Sen_X, Sen_Y + Y_Add, Rem_X(Cst_row2, 3), Rem_Y(Cst_row2, 3), dblD, Rem_X(Cst_row2, 5), Rem_Y(Cst_row2, 5))

                                        ' Leaves only the Cst_col loop; the Chk_Flg test below
                                        ' then leaves the Cst_row loop, so the first matching
                                        ' sheath wins.
                                        Exit For
                                    End If
                                End If
                            Next Cst_col
                        End If
                        If Chk_Flg(Cst_row2) <> 0 Then Exit For
                    Next Cst_row


                End If

            Next Cst_row2


            ' UPが長い場合の空き調整
            For Cst_row2 = 0 To 1
                ' Only sheathed ends are tested. Pass 0 uses the sheath's +Ds/2 points (slots 2
                ' and 5), pass 1 the -Ds/2 points (slots 1 and 4); funCal_ktn pairs that sheath
                ' side line with the strut's upper edge line Moji 1-4 and then its lower edge line
                ' Moji 2-5.
                If Chk_Flg(Cst_row2) <> 0 Then
                    Call funCal_ktn(Moji_X(1), Moji_Y(1), Moji_X(4), Moji_Y(4), Rem_X(Cst_row2, 2 - Cst_row2), Rem_Y(Cst_row2, 2 - Cst_row2), Rem_X(Cst_row2, 5 - Cst_row2), Rem_Y(Cst_row2, 5 - Cst_row2), Moji_X(6 + 2 * Cst_row2), Moji_Y(6 + 2 * Cst_row2))
                    Call funCal_ktn(Moji_X(2), Moji_Y(2), Moji_X(5), Moji_Y(5), Rem_X(Cst_row2, 2 - Cst_row2), Rem_Y(Cst_row2, 2 - Cst_row2), Rem_X(Cst_row2, 5 - Cst_row2), Rem_Y(Cst_row2, 5 - Cst_row2), Moji_X(7 + 2 * Cst_row2), Moji_Y(7 + 2 * Cst_row2))
                    ' The sheath top point must be strictly above the upper-edge result, otherwise
                    ' error 51; Er_Flg is (end index + 1) * 10, plus 1 for the lower check, so end
                    ' 1 here gives 20.
                    If Rem_Y(Cst_row2, 2 - Cst_row2) <= Moji_Y(6 + 2 * Cst_row2) Then

                        ErrIndex = 0
                        ErNumber = 46 + fg_Base_STR
                        ErMsgMoji = "鞘管部の上限位置での端空き長がありません"
                        ErMsgMjDt = "補剛部材" & Cst_sub
                        ErMsgTitl = "設定エラー"
                        ErMsgPath = Msg_Lst.HlpPathEp(ErrIndex) & "#page=" & ErNumber.ToString()
                        EGD.Get_Highlight_Grid_Error("ST部", "XXX", Cst_sub - 1, 0, 0)
                        EGD.HighlightGridErrorBackColor("ST部")
                        frmKuiPST.Get_Dictionary_Event_Custom_Flg(1)
                        frmKuiPST.Er_Col = PSTNum(0)
                        frmKuiPST.Er_Row = Cst_sub
                        frmKuiPST.Er_Flg = (Dat_Sikn(Cst_row2) + 1) * 10 + 0

                        Call Set_Er_fg(3, "ストラット部")
                        FrmMain.MenuItem_Dsp_Moshiki.Checked = True
                        Return 1
                    End If

                    ' Mirror check at the bottom: the sheath bottom point must lie strictly below
                    ' the lower-edge result; end 0 failing here gives Er_Flg 11.
                    If Rem_Y(Cst_row2, 5 - Cst_row2) >= Moji_Y(7 + 2 * Cst_row2) Then


                        ' 2009.03.12
                        ErrIndex = 0
                        ErNumber = 46 + fg_Base_STR
                        ErMsgMoji = "鞘管部の下限位置での端空き長がありません"
                        ErMsgMjDt = "　　補剛部材" & Cst_sub
                        ErMsgTitl = "設定エラー"
                        ErMsgPath = Msg_Lst.HlpPathEp(ErrIndex) & "#page=" & ErNumber.ToString()
                        EGD.Get_Highlight_Grid_Error("ST部", "XXX", Cst_sub - 1, 0, 0)
                        EGD.HighlightGridErrorBackColor("ST部")
                        frmKuiPST.Get_Dictionary_Event_Custom_Flg(1)
                        frmKuiPST.Er_Col = PSTNum(0)
                        frmKuiPST.Er_Row = Cst_sub
                        frmKuiPST.Er_Flg = (Dat_Sikn(Cst_row2) + 1) * 10 + 1

                        Call Set_Er_fg(3, "ストラット部")
                        FrmMain.MenuItem_Dsp_Moshiki.Checked = True
                        Return 1
                    End If

                    '上下

                    dblDs_1 = Math.Sqrt((Moji_X(6 + 2 * Cst_row2) - Rem_X(Cst_row2, 2 - Cst_row2)) ^ 2 + (Moji_Y(6 + 2 * Cst_row2) - Rem_Y(Cst_row2, 2 - Cst_row2)) ^ 2)
                    ' Clear lengths from each funCal_ktn result to the matching sheath end point,
                    ' as straight-line distances in the X-Y plane.
                    dblDs_2 = Math.Sqrt((Moji_X(7 + 2 * Cst_row2) - Rem_X(Cst_row2, 5 - Cst_row2)) ^ 2 + (Moji_Y(7 + 2 * Cst_row2) - Rem_Y(Cst_row2, 5 - Cst_row2)) ^ 2)

                    ' Each clear length must reach both Ds/4 and 0.305: for Ds 0.6 the 0.305 limit
                    ' governs (Ds/4 = 0.15), for Ds 1.4 Ds/4 = 0.35 governs. Failing either gives
                    ' error 52, with both values in the message.
                    If dblDs_1 < S_Len(Cst_row2) / 4 Or dblDs_1 < 0.305 Then

                        ErrIndex = 0
                        ErNumber = 47 + fg_Base_STR
                        ErMsgMoji = "鞘管部の上限位置での端空き長が適切ではありません"
                        ErMsgMjDt = "補剛部材" & Cst_sub & vbCr & "端空き長 =" & Format(dblDs_1, "##0.000") & " m" & vbCr & "Ds/4 =" & Format(S_Len(Cst_row2) / 4, "##0.000") & " m"
                        ErMsgTitl = "設定エラー"
                        ErMsgPath = Msg_Lst.HlpPathEp(ErrIndex) & "#page=" & ErNumber.ToString()
                        EGD.Get_Highlight_Grid_Error("ST部", "XXX", Cst_sub - 1, 0, 0)
                        EGD.HighlightGridErrorBackColor("ST部")
                        frmKuiPST.Get_Dictionary_Event_Custom_Flg(1)
                        frmKuiPST.Er_Col = PSTNum(0)
                        frmKuiPST.Er_Row = Cst_sub
                        frmKuiPST.Er_Flg = (Dat_Sikn(Cst_row2) + 1) * 10 + 0

                        Call Set_Er_fg(3, "ストラット部")
                        FrmMain.MenuItem_Dsp_Moshiki.Checked = True
                        Return 1
                    End If

                    If dblDs_2 < S_Len(Cst_row2) / 4 Or dblDs_2 < 0.305 Then

                        ErrIndex = 0
                        ErNumber = 47 + fg_Base_STR
                        ErMsgMoji = "鞘管部の下限位置での端空き長が適切ではありません"
                        ErMsgMjDt = "補剛部材" & Cst_sub & vbCr & "端空き長 =" & Format(dblDs_2, "##0.000") & " m" & vbCr & "Ds/4 =" & Format(S_Len(Cst_row2) / 4, "##0.000") & " m"
                        ErMsgTitl = "設定エラー"
                        ErMsgPath = Msg_Lst.HlpPathEp(ErrIndex) & "#page=" & ErNumber.ToString()
                        EGD.Get_Highlight_Grid_Error("ST部", "XXX", Cst_sub - 1, 0, 0)
                        EGD.HighlightGridErrorBackColor("ST部")
                        frmKuiPST.Get_Dictionary_Event_Custom_Flg(1)
                        frmKuiPST.Er_Col = PSTNum(0)
                        frmKuiPST.Er_Row = Cst_sub
                        frmKuiPST.Er_Flg = (Dat_Sikn(Cst_row2) + 1) * 10 + 1

                        Call Set_Er_fg(3, "ストラット部")
                        FrmMain.MenuItem_Dsp_Moshiki.Checked = True
                        Return 1
                    End If


                End If
            Next Cst_row2
        Next Cst_sub

        ' Reached only when every member passed every check.
        Return 0
    End Function

    Public Function Read_PST_FLG() As Integer

        ' Changes the process-wide current drive and directory to PIR_PATH; the relative name
        ' SW_PST_FLG below depends on it, and later relative paths elsewhere in the program
        ' resolve there too.
        ChDrive(PIR_PATH)
        ChDir(PIR_PATH)
        Try
            ' The first line supplies PST_FLG and the second PST_SKN, each read from its first 10
            ' characters.
            Using sw As New System.IO.StreamReader("SW_PST_FLG", System.Text.Encoding.GetEncoding("Shift-JIS"))

                ' ストラット有無フラグ
                PST_FLG = Val(Mid(sw.ReadLine, 1, 10))
                PST_SKN = Val(Mid(sw.ReadLine, 1, 10))
            End Using
        Catch ex As Exception
            ' PST_SKN stays 0 after a missing or unreadable flag file.
            PST_FLG = 0
            PST_SKN = 0
        End Try
        PST_FLG = 1
        Return 0
    End Function
End Module
