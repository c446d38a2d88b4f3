' Moves the PC tab's values between the form's controls and the shared Blgdata model, and grades
' derived lengths in a grid. Get_GLength_Dn_AB sizes Ukehari.Dn and Horo from Blgdata.Num for the
' side picked by Kihon.UkehariPos and fills each Horo span length. The grid check depends on that
' sizing, because it reads Dn(i + 1) and Dn(i + 2) for each of the HNum rows. SetTabData_Jbk
' writes the model into text boxes, check boxes, option buttons and grids, then redraws.
' GetTabData_Jbk reads the same Txt_gm20, Chk_gm20 and Opt_gm20 indices back, so the two methods
' must change together. Flags are stored as 0/1/2, and text goes through Val, so blank text
' becomes 0.
Partial Public Class FrmM_JbkDat_PC
    Inherits System.Windows.Forms.Form

#Region "列定数"

#End Region


#Region "グリッドの描画処理"
    ''' <summary>
    ''' Walks the first Blgdata.HNum grid rows, computes a length from columns 5 to 9 into column 12
    ''' and grades it in column 13 against Blgdata.Horo(i + 1). Horo is used from index 1 while grid
    ''' rows start at 0. The early exit leaves the grid untouched when it has fewer rows than HNum,
    ''' so every Rows(i) below exists. The fixed column numbers must match the grid's layout.
    ''' </summary>
    Private Sub Set_Grid_HoroLen_Chk_Data(ByVal Grid As AEC_GRID)

        '********************************************************************************
        '　機能：グリッドビューに補顎長さデータを設定する
        '　引数：GARDENIA_GRID    Grid    : Grid オブジェクト
        '　戻値：
        '　備考：
        '********************************************************************************
        If Grid.RowCount < Blgdata.HNum Then Exit Sub

        Dim i As Integer                    ' 行インデックス
        Dim Horo_L As Double                ' 補顎長さ(Ls)
        Dim Cm_N As Double              ' 香良長穴数
        Dim Cm_Len As Double            ' 香良穴Length
        Dim KR_L As Double                  ' 香良長さ
        Dim t2 As Double                   ' 地覆厚
        Dim d As Double                     ' 補顎の位置 蛇腹受桁から補剛材位置 20220311

        ' Row i also reads Ukehari.Dn(i + 1) and Dn(i + 2). Get_GLength_Dn_AB sizes Dn to Num and
        ' sets HNum to Num - 1, so the highest index read, HNum + 1, equals Num and stays in
        ' range.
        For i = 0 To Blgdata.HNum - 1          ' 行データの設定
            ' Val turns blank or non-numeric text into 0, so an empty column 5 also takes this
            ' branch.
            If Val(Grid.Rows(i).Cells(5).Value) = 0 Then    ' 香良間隔が0ならば補顎なし(2014.08.19)
                Cm_N = 0
                ' With no count in column 5, the length comes straight from column 1; CDbl, unlike
                ' Val, raises an exception on non-numeric text.
                Horo_L = CDbl(Grid.Rows(i).Cells(1).Value)
            Else
                Dim N As Double = 2          ' 両側２つ穴なので
                ' One less than the column 5 count; with 3 in column 5 this is 2.
                Cm_N = Val(Grid.Rows(i).Cells(5).Value) - 1
                ' Example: column 5 = 3 and columns 6 to 9 = 0.1, 0.2, 0.5, 0.05 give 2*0.1 +
                ' 2*0.2 + 3*0.5 + 2*0.05 = 2.2.
                Horo_L = N * Val(Grid.Rows(i).Cells(6).Value) + Cm_N * Val(Grid.Rows(i).Cells(7).Value) + Val(Grid.Rows(i).Cells(5).Value) * Val(Grid.Rows(i).Cells(8).Value) + _
                          2 * Val(Grid.Rows(i).Cells(9).Value)
            End If
            ' Written back as text with three decimals, so 2.2 shows as 2.200, and locked because
            ' it is computed rather than entered.
            Grid.Rows(i).Cells(12).Value = Format(Horo_L, "##0.000")
            Grid.Rows(i).Cells(12).ReadOnly = True

            '補顎長さのチェック
            If Math.Abs(Blgdata.Horo(i + 1).GL - Horo_L) >= 0.001 Then
                '補顎数,間隔R,Dが入力されていないと、Ｌcが正しい数値と違うので NG (2014.08.18)
                Grid.Rows(i).Cells(13).Value = "N.G.(1)"
                ' N.G.(1) applies when the computed length and Horo(i + 1).GL differ by 0.001 or
                ' more; the remaining checks run only when they match.
                Grid.Rows(i).Cells(13).Style.ForeColor = Color.Red
            Else
                KR_L = Val(Grid.Rows(i).Cells(10).Value)                    ' 香良長さ
                t2 = Val(Grid.Rows(i).Cells(11).Value)                      ' 地覆厚
                '香良、地覆が入力されていないとOKチェックされてしまう (2014.08.19)
                If KR_L = 0 Or t2 = 0 Then
                    ' A value of 0 in column 10 or 11, including blank text read through Val,
                    ' gives N.G.(2) before the size comparison.
                    Grid.Rows(i).Cells(13).Value = "N.G.(2)"
                    Grid.Rows(i).Cells(13).Style.ForeColor = Color.Red
                Else
                    '香良、地覆長はＬcの半分より小さい(2012.12.26)
                    If (KR_L + t2) * 2 >= Blgdata.Horo(i + 1).GL Then
                        ' N.G.(3) when twice the sum of columns 10 and 11 reaches GL; e.g. 0.3 and
                        ' 0.2 give 1.0, which passes for GL 2.2 but fails for GL 1.0.
                        Grid.Rows(i).Cells(13).Value = "N.G.(3)"
                        Grid.Rows(i).Cells(13).Style.ForeColor = Color.Red
                    Else
                        ' Half of column 9 is compared with the c values of the Dn entries on both
                        ' sides of this row, i + 1 and i + 2.
                        d = Val(Grid.Rows(i).Cells(9).Value)
                        ' Matching either neighbour's c within 0.00001 counts as a hit and gives
                        ' N.G.(4).
                        If Math.Abs(d / 2 - Blgdata.Jobuko.PC.Ukehari.Dn(i + 1).c) < 0.00001 Or Math.Abs(d / 2 - Blgdata.Jobuko.PC.Ukehari.Dn(i + 2).c) < 0.00001 Then
                            '蛇腹受桁がある場合、蛇腹受桁があるブロックは使用できない (2014.12.15)
                            Grid.Rows(i).Cells(13).Value = "N.G.(4)"                        '　 N.G. 20220302
                            Grid.Rows(i).Cells(13).Style.ForeColor = Color.Red
                        ElseIf d / 2 - Blgdata.Jobuko.PC.Ukehari.Dn(i + 1).c < 0 Or d / 2 - Blgdata.Jobuko.PC.Ukehari.Dn(i + 2).c < 0 Then   '20220203
                            ' Also N.G.(4) when d / 2 is below either c, so O.K. needs d / 2 above
                            ' both. For example, d = 0.6 with c values 0.25 and 0.2 passes, but
                            ' fails if one c is 0.3.
                            Grid.Rows(i).Cells(13).Value = "N.G.(4)"
                            Grid.Rows(i).Cells(13).Style.ForeColor = Color.Red
                        Else
                            Grid.Rows(i).Cells(13).Value = "O.K."
                            ' Failures show in red and passes in blue.
                            Grid.Rows(i).Cells(13).Style.ForeColor = Color.Blue
                        End If
                    End If
                End If
            End If
            ' Column 13 is locked in every branch since it holds only the result.
            Grid.Rows(i).Cells(13).ReadOnly = True

        Next

    End Sub

#End Region

#Region "入力データのセット"
    ''' <summary>
    ''' Sizes the shared arrays for the side chosen by Kihon.UkehariPos. A value of 0 uses
    ''' Blgdata.Num(0), HoHP and T_Pos; any other value uses Num(1), HoTP and Y_Pos.
    ''' Set_Grid_HoroLen_Chk_Data reads Dn up to index HNum + 1 and relies on this sizing.
    ''' </summary>
    Public Sub Get_GLength_Dn_AB()

        ''********************************************************************************
        ''　機能：ＧＬ間の距離を取得する
        ''　引数：
        ''　戻値：
        ''　備考：
        ''********************************************************************************
        Dim Dxy(1) As Double                 ' 取得座標の一時配列
        Dim Num As Integer                   ' 取得座標数

        '2014.4.16 流用
        'ＧＬ間上流の距離を取得
        If Blgdata.Kihon.UkehariPos = 0 Then
            Num = Blgdata.Num(0)
            Blgdata.Jobuko.PC.Ukehari.Np = Num
            ' ReDim Preserve keeps existing Dn entries and leaves Num + 1 elements, indices 0 to
            ' Num.
            ReDim Preserve Blgdata.Jobuko.PC.Ukehari.Dn(Num)
        Else
            Num = Blgdata.Num(1)
            Blgdata.Jobuko.PC.Ukehari.Np = Num
            ReDim Preserve Blgdata.Jobuko.PC.Ukehari.Dn(Num)
        End If

        'ホロー桁：受梁の列の間（桁数 = 列数 - 1）、桁長 SL = 杭の列の間隔
        Dim KP() As KentoPos = IIf(Blgdata.Kihon.UkehariPos = 0, HoHP, HoTP)
        ' IIf evaluates both arguments, so both arrays of each pair are read even though only one
        ' is used.
        Dim Pos() As Double = IIf(Blgdata.Kihon.UkehariPos = 0, T_Pos, Y_Pos)
        ' One span fewer than points; Math.Max keeps HNum at 0 when Num is 0, so Horo keeps only
        ' element 0 and the loop does not run.
        Blgdata.HNum = Math.Max(Num - 1, 0)
        ReDim Preserve Blgdata.Horo(Blgdata.HNum)
        For i As Integer = 1 To Blgdata.HNum
            Blgdata.Horo(i).Init(1)
            ' Each span is the difference of consecutive positions; e.g. 0.0 at KP(i).Num and 5.0
            ' at KP(i + 1).Num give SL = 5.0. KP must reach index HNum + 1, which equals Num.
            Blgdata.Horo(i).SL = Pos(KP(i + 1).Num) - Pos(KP(i).Num)
        Next
    End Sub

    ''' <summary>
    ''' Refills the combo with HoroNumber + HoroCstmNm names from Jobuko.PC.Horo and selects n. n
    ''' must lie between -1 and the item count minus 1, or setting SelectedIndex throws.
    ''' </summary>
    Public Sub Set_Cmb_Horo(ByVal n As Integer)

        ' Clearing first keeps repeated calls from duplicating entries.
        Cmb_gm0200.Items.Clear()
        For i As Integer = 0 To HoroNumber + HoroCstmNm - 1
            '補顎選択コンボボックスにオリジナルタイトル表示
            Cmb_gm0200.Items.Add(Blgdata.Jobuko.PC.Horo(i).Name)
        Next
        Cmb_gm0200.SelectedIndex = n
    End Sub

#End Region

#Region "パラペットタブデータの取得"
    ''' <summary>
    ''' Reads the tab's controls back into Blgdata.Jobuko.PC and Blgdata, mirroring SetTabData_Jbk
    ''' control for control. Checked boxes store 1 and unchecked ones 0, and blank text stores 0
    ''' through Val.
    ''' </summary>
    Public Sub GetTabData_Jbk()
        Dim i As Integer

        'ＰＣ地覆　......................................................................
        If Chk_gm0201.Checked = False Then
            Blgdata.Jobuko.PC.sw_Uke = 0
        Else
            Blgdata.Jobuko.PC.sw_Uke = 1
        End If

        Get_Grid_PC_Hr_Data(GridofPCJBK_Uke)                                        ' 受梁の形状2014.6.11

        '単位　ｍｍ
        For i = 0 To 6
            ' Text boxes 3 to 9 hold a(0) to a(6).
            Blgdata.Jobuko.PC.Ukehari.a(i) = Val(Txt_gm20(3 + i).Text)              ' a～g
        Next i
        '地覆形状データ
        For i = 0 To 1
            ' 形状選択(6)
            Select Case Chk_gm20(4 + i).Checked
                Case False
                    Blgdata.Jobuko.PC.Ukehari.tsw(i) = 0
                Case True
                    Blgdata.Jobuko.PC.Ukehari.tsw(i) = 1
            End Select
            ' Text boxes 30-31 and 32-33 hold d and e for the two entries, while check boxes 4 and
            ' 5 set tsw.
            Blgdata.Jobuko.PC.Ukehari.d(i) = Val(Txt_gm20(i + 30).Text)            ' d1～d2形状(6)
            Blgdata.Jobuko.PC.Ukehari.e(i) = Val(Txt_gm20(i + 32).Text)            ' e1～e2形状(6)
        Next i

        Get_Grid_GLength_Data(GridofGLength)
        '１列目GL間上流　..................
        If Opt_gm0200.Checked = True Then
            ' If none of the three buttons is checked, UkeDan keeps its previous value.
            Blgdata.Jobuko.PC.UkeDan = 0
        ElseIf Opt_gm0201.Checked = True Then
            Blgdata.Jobuko.PC.UkeDan = 1
        ElseIf Opt_gm0202.Checked = True Then
            Blgdata.Jobuko.PC.UkeDan = 2
        End If

        '隙間　gam   .......................................................
        Blgdata.Jobuko.PC.U_Gnma = Val(Txt_gm20(12).Text)
        '単位　ｍｍ
        'グリッドビュー設定 20220222
        Get_Grid_PileMode_Data(GridofPil_Mode)

        ' Opt_gm0209 checked stores 0 and anything else 1; SetTabData_Jbk turns this back into
        ' Opt_gm0209 or Opt_gm0210.
        If Opt_gm0209.Checked Then                                              ' 支点部上下流　..................
            Blgdata.Jobuko.PC.sw_UkeHri(0) = 0
        Else
            Blgdata.Jobuko.PC.sw_UkeHri(0) = 1
        End If

        If Opt_gm0211.Checked Then                                              ' 支点部杭・橋軸方向　..............
            Blgdata.Jobuko.PC.sw_UkeHri(1) = 0
        Else
            Blgdata.Jobuko.PC.sw_UkeHri(1) = 1
        End If

        'ＰＣ補剛材　......................................................................
        If Chk_gm0202.Checked = False Then
            Blgdata.Jobuko.PC.sw_Hro = 0
        Else
            Blgdata.Jobuko.PC.sw_Hro = 1
        End If

        ' SelectedIndex is -1 when nothing is selected, and that value is stored as is.
        Blgdata.HoroNum = Cmb_gm0200.SelectedIndex                                          ' 現在の補剛材番号
        Blgdata.Jobuko.PC.HoroCnt = Val(Txt_gm20(13).Text)                     ' 補剛材設置(JQH.c.npr)

        Blgdata.Jobuko.PC.WM_Hba = Val(Txt_gm20(14).Text)                       ' 補剛材幅
        Blgdata.Jobuko.PC.H_Gnma = Val(Txt_gm20(15).Text)                      ' 上流縁端の隙間
        Blgdata.Jobuko.PC.K_Gnma = Val(Txt_gm20(17).Text)                      ' 下流縁端の隙間

        Blgdata.Jobuko.PC.HDanse = Val(Txt_gm20(16).Text)                       ' 上流縁端の補剛材段折値
        Blgdata.Jobuko.PC.KDanse = Val(Txt_gm20(18).Text)                       ' 下流縁端の補剛材段折値
        ' Same 0/1 mapping as above, reversed in SetTabData_Jbk through Opt_gm0213 or Opt_gm0214.
        If Opt_gm0213.Checked Then                                              ' 補剛材位置が桁上流からか
            Blgdata.Jobuko.PC.HoroKJ = 0
        Else
            Blgdata.Jobuko.PC.HoroKJ = 1
        End If

        Get_Grid_HoroLen_Data(GridofHoroLen)
        '20121113 香良は補他のチェック後。はみ出しチェック用

        '　ＰＣパラペット数値（（J2.23.a～l）,（R2.164.a～p）,,20131003）
        Blgdata.Jobuko.PC.HosoAtsu = Val(Txt_gm20(0).Text)                      ' 補剛材厚(JQH.c.Cth)
        '上流側
        For i = 0 To 1
            Blgdata.Jobuko.PC.Tifuku(i).Haba_d = Val(Txt_gm20(19 + i).Text)     ' 上流縁長(J.PrH.Lw1, Lw2)（上流は地覆が続かないと表示されない）
            Blgdata.Jobuko.PC.Tifuku(i).Haba_u = Val(Txt_gm20(21 + i).Text)     ' 上流縁長(J.PrH.Lw1, Lw2)（上流は地覆が続かないと表示されない）

            ' Each entry owns three option buttons starting at 3 + i * 3, that is 3-5 and 6-8. The
            ' third button is not tested and is implied by the Else.
            If Opt_gm20(3 + i * 3).Checked Then
                Blgdata.Jobuko.PC.Tifuku(i).Pattern = 0
            ElseIf Opt_gm20(4 + i * 3).Checked Then
                Blgdata.Jobuko.PC.Tifuku(i).Pattern = 1
            Else
                Blgdata.Jobuko.PC.Tifuku(i).Pattern = 2
            End If

        Next i

        Blgdata.Jobuko.PC.T_Gnma = Val(Txt_gm20(1).Text)                        ' 地覆隙間(JQH.c.gam) 単位(mm)

        'テキスト　ボックス
        Blgdata.Jobuko.PC.Hoso_Gnma = Val(Txt_gm20(2).Text)                     ' 補剛材隙間(JQH.c.gmn) 単位(mm)"
        Blgdata.Jobuko.PC.CS_Gnma = Val(Txt_gm20(29).Text)                     ' 上下流補剛材隙間(JQH.c.gmn) 単位(mm)"

        'チェックボタン
        For i = 0 To 1
            ' Check boxes 6 and 7 give sw_Rn_Hs; 0 to 3 go to CS_sw below and 4 and 5 to tsw
            ' above.
            Select Case Chk_gm20(6 + i).Checked
                Case False
                    Blgdata.Jobuko.PC.sw_Rn_Hs(i) = 0
                Case True
                    Blgdata.Jobuko.PC.sw_Rn_Hs(i) = 1
            End Select
        Next

        'コンクリート縁端補強鉄筋
        Blgdata.Jobuko.PC.CS_b = Val(Txt_gm20(27).Text)               ' 上下流幅
        Blgdata.Jobuko.PC.CS_h = Val(Txt_gm20(28).Text)               ' 上下流高さ
        'チェックボタン
        For i = 0 To 3                        ' 列
            Select Case Chk_gm20(i + 0).Checked
                Case False
                    Blgdata.Jobuko.PC.CS_sw(i) = 0
                Case True
                    Blgdata.Jobuko.PC.CS_sw(i) = 1
            End Select
            ' Text boxes 23 to 26 pair with check boxes 0 to 3 for the four entries.
            Blgdata.Jobuko.PC.CS_Ps(i) = Val(Txt_gm20(23 + i).Text)           ' 上下流端補強筋
        Next

    End Sub
#End Region

#Region "パラペットタブデータの表示（Chk）"
    ''' <summary>
    ''' Shows Blgdata.Jobuko.PC and related Blgdata values in the tab's controls and redraws the
    ''' pictures. It writes the same Txt_gm20, Chk_gm20 and Opt_gm20 indices that GetTabData_Jbk
    ''' reads. Grids are filled before the checks and drawings that follow them, and any nonzero
    ''' stored flag shows as checked.
    ''' </summary>
    Public Sub SetTabData_Jbk()

        Dim Num(1) As Integer                           ' 評価点数
        Dim i As Integer                                ' インデックス
        Dim nzcje() As Integer = {1, 3, 0, 2}


        'ＰＣ地覆　......................................................................
        If Blgdata.Jobuko.PC.sw_Uke <> 0 Then
            Chk_gm0201.Checked = True
        Else
            Chk_gm0201.Checked = False
        End If

        Dim ah As Double

        If Blgdata.Kihon.UkehariPos = 0 Then        ' 海側受桁(2014.05.17)
            ' Text box 10 shows B_Width or B_Length depending on the side; GetTabData_Jbk does not
            ' read it back.
            Txt_gm20(10).Text = Format(Blgdata.Kihon.B_Width, "#0.000")
        Else                                        ' 陸側受梁(2014.05.17)
            Txt_gm20(10).Text = Format(Blgdata.Kihon.B_Length, "#0.000")
        End If

        'グリッドビュー設定 2014/12/24
        Set_Grid_PC_Hr_Data(GridofPCJBK_Uke)
        '単位　ｍｍ
        For i = 0 To 6
            Txt_gm20(i + 3).Text = Format(Blgdata.Jobuko.PC.Ukehari.a(i), "#0.000")            ' a～g
        Next 'i

        'イベントチェック
        Chk_Ukehari_Length()

        '2014.07.10
        If Chk_gm0201.Checked = False Then
            ' The checkbox state set just above chooses which routine draws picture 0.
            DrawUkehari_T(Pic_bm(0), Pic_gm(0))              '   日陰の形状
        Else
            DrawUkeHari_KeijoData(Pic_bm(0), Pic_gm(0), GridofPCJBK_Uke)     '   受桁の作成
        End If
        'ＰＣ日陰形状データ　(0)
        For i = 0 To 1
            Select Case Blgdata.Jobuko.PC.Ukehari.tsw(i)
                Case 0
                    Chk_gm20(4 + i).Checked = False
                Case Else
                    Chk_gm20(4 + i).Checked = True
            End Select
            Txt_gm20(i + 30).Text = Format(Blgdata.Jobuko.PC.Ukehari.d(i), "#0.000")            ' d1～d2形状(6)
            Txt_gm20(i + 32).Text = Format(Blgdata.Jobuko.PC.Ukehari.e(i), "#0.000")            ' e1～e2形状(6)
        Next 'i

        'イベントチェック
        Chk_gm_UkehariDmn_Enabled()

        '-- 受梁の考慮。支承部の分のグリッドビューの表示.
        Set_Grid_GLength_Data(GridofGLength)

        '　ラジオボタン
        Chk_gm0211.Text = "1列目の形状変更"
        ' For UkehariPos 0 or 1 this is the same count Get_GLength_Dn_AB takes as Num.
        Chk_gm0212.Text = Blgdata.Num(Blgdata.Kihon.UkehariPos).ToString & "列目の形状変更"
        If Blgdata.Jobuko.PC.UkeDan = 0 Then                                               ' 区分
            Opt_gm0200.Checked = True
        ElseIf Blgdata.Jobuko.PC.UkeDan = 1 Then
            Opt_gm0201.Checked = True
        Else
            ' Any UkeDan other than 0 or 1 checks the third button.
            Opt_gm0202.Checked = True
        End If
        Txt_gm20(12).Text = Format(Blgdata.Jobuko.PC.U_Gnma, "##0.0")

        '支承部横軸(0)
        'グリッドビューの表示 20220222 
        Set_Grid_PileMode_Data(GridofPil_Mode)

        '支承部上流　..................
        If Blgdata.Jobuko.PC.sw_UkeHri(0) = 0 Then                                         '上流  
            Opt_gm0209.Checked = True
        Else
            Opt_gm0210.Checked = True
        End If

        '支承部杭・橋軸方向　..................
        If Blgdata.Jobuko.PC.sw_UkeHri(1) = 0 Then                                         '杭・橋軸方向  
            Opt_gm0211.Checked = True
        Else
            Opt_gm0212.Checked = True
        End If

        If Blgdata.Kihon.UkehariPos = 0 Then
            ' Header and group labels name point 1 and the last point, KuiCount(0) or KuiCount(1)
            ' by side; rows 0 and 1 must already exist.
            GridofPil_Mode.Rows(0).HeaderCell.Value = "支点部" & StrTool.ValToStr(1, "#0", 2)
            GridofPil_Mode.Rows(1).HeaderCell.Value = "支点部" & StrTool.ValToStr(Blgdata.Kihon.KuiCount(0), "#0", 2)
            Gpb_gm0224.Text = "支点部" & StrTool.ValToStr(1, "#0", 2) & "－受梁の考慮"
            Gpb_gm0225.Text = "支点部" & StrTool.ValToStr(Blgdata.Kihon.KuiCount(0), "#0", 2) & "－受梁の考慮"
        Else
            GridofPil_Mode.Rows(0).HeaderCell.Value = "支点部" & StrTool.ValToStr(1, "#0", 2)
            GridofPil_Mode.Rows(1).HeaderCell.Value = "支点部" & StrTool.ValToStr(Blgdata.Kihon.KuiCount(1), "#0", 2)
            Gpb_gm0224.Text = "支点部" & StrTool.ValToStr(1, "#0", 2) & "－受梁の考慮"
            Gpb_gm0225.Text = "支点部" & StrTool.ValToStr(Blgdata.Kihon.KuiCount(1), "#0", 2) & "－受梁の考慮"
        End If
        Gpb_gm0205.Enabled = True

        'ＰＣ補剛材　..........................
        Chk_gm0202.Checked = (Blgdata.Jobuko.PC.sw_Hro <> 0)
        '2014.07.10
        sw_Hrs_FLG = Blgdata.Jobuko.PC.sw_Hro                                                  'リボンで製作

        ' The button follows the checkbox state just set.
        Btn_gm0224.Enabled = Chk_gm0202.Checked

        ' Clamps a too-large index to the last combo entry, e.g. HoroNum 7 with 5 items becomes 4;
        ' values below 0 are not changed here.
        If (Blgdata.HoroNum >= Cmb_gm0200.Items.Count) Then             ' コンボボックスの数を越えている場合は最後の番号
            Blgdata.HoroNum = Cmb_gm0200.Items.Count - 1
        End If

        If Blgdata.Jobuko.PC.sw_Hrs = 0 Then                                                   'リボンで製作
            ' Horo_T is copied from the selected entry only while sw_Hrs is 0; setting it to 1
            ' keeps later calls from overwriting Horo_T.
            Blgdata.Jobuko.PC.Horo_T.Copy(Blgdata.Jobuko.PC.Horo(Blgdata.HoroNum), 0, Blgdata.Jobuko.PC.sw_Hrs)
            Blgdata.Jobuko.PC.sw_Hrs = 1
        End If

        ' Both the selected entry and Horo_T are recalculated with HDanse before the combo is set
        ' and the drawing runs.
        Blgdata.Jobuko.PC.Horo(Blgdata.HoroNum).Cal_HoroShgn(Blgdata.Jobuko.PC.HDanse)
        Blgdata.Jobuko.PC.Horo_T.Cal_HoroShgn(Blgdata.Jobuko.PC.HDanse)

        '　コンボボックスセット
        Cmb_gm0200.SelectedIndex = Blgdata.HoroNum
        ' Reads back the index the combo actually holds rather than HoroNum.
        Dim n As Integer = Cmb_gm0200.SelectedIndex
        DrawHoro(n, Pic_bm(1), Pic_gm(1), Cmb_gm0200, 0)          '　補剛材の描画(新呼出_20160204)
        Txt_gm20(13).Text = Format(Blgdata.Jobuko.PC.HoroCnt, "##0")
        Txt_gm20(14).Text = Format(Blgdata.Jobuko.PC.WM_Hba, "#0.000")
        Txt_gm20(15).Text = Format(Blgdata.Jobuko.PC.H_Gnma, "#0.0")
        Txt_gm20(17).Text = Format(Blgdata.Jobuko.PC.K_Gnma, "#0.0")
        Txt_gm20(16).Text = Format(Blgdata.Jobuko.PC.HDanse, "#0.000")
        Txt_gm20(18).Text = Format(Blgdata.Jobuko.PC.KDanse, "#0.000")
        If Blgdata.Jobuko.PC.HoroKJ = 0 Then                                               ' 補剛材位置が桁上流からか
            Opt_gm0213.Checked = True
        Else
            Opt_gm0214.Checked = True
        End If
        'グリッドビューの表示 2014.12.22
        SetChk_Grid_HoroLen_Data(GridofHoroLen)

        '　ＰＣパラペット数値
        Txt_gm20(0).Text = Format(Blgdata.Jobuko.PC.HosoAtsu, "#0.000")
        'イベントチェック
        Chk_KurumaDome_of_CheckedChanged()

        '上流側
        For i = 0 To 1
            ' Same layout as GetTabData_Jbk: text boxes 19-20 and 21-22, and option groups
            ' starting at 3 + i * 3.
            Txt_gm20(19 + i).Text = Format(Blgdata.Jobuko.PC.Tifuku(i).Haba_d, "#0.000")
            Txt_gm20(21 + i).Text = Format(Blgdata.Jobuko.PC.Tifuku(i).Haba_u, "#0.000")
            Select Case Blgdata.Jobuko.PC.Tifuku(i).Pattern
                Case 0
                    Opt_gm20(3 + i * 3).Checked = True
                Case 1
                    Opt_gm20(4 + i * 3).Checked = True
                Case Else
                    ' Any Pattern other than 0 or 1 checks the third button, 5 or 8.
                    Opt_gm20(5 + i * 3).Checked = True
            End Select

        Next 'i

        ' Only the group titles change with the side; the same fields are shown.
        If Blgdata.Kihon.UkehariPos = 0 Then
            Gpb_gm0220.Text = "海側地覆"
            Gpb_gm0221.Text = "陸側地覆"
        Else
            Gpb_gm0220.Text = "左側地覆"
            Gpb_gm0221.Text = "右側地覆"
        End If
        Txt_gm20(1).Text = Format(Blgdata.Jobuko.PC.T_Gnma, "#0.0")

        'テキスト　ボックス
        Txt_gm20(2).Text = Format(Blgdata.Jobuko.PC.Hoso_Gnma, "#0.0")
        '上下流隙間
        Txt_gm20(29).Text = Format(Blgdata.Jobuko.PC.CS_Gnma, "#0.0")

        'チェックボタン
        For i = 0 To 1
            Select Case Blgdata.Jobuko.PC.sw_Rn_Hs(i)
                Case 0
                    Chk_gm20(6 + i).Checked = False
                Case Else
                    Chk_gm20(6 + i).Checked = True
            End Select

        Next
        ' Step 3 passes 3 and 6, the first option-button indices of the two groups set above.
        For i = 3 To 6 Step 3
            '地覆補強筋の表示
            Call Set_DrawTifuku(i)
        Next i

        'コンクリート縁端補強鉄筋
        ''テキスト
        Txt_gm20(27).Text = Format(Blgdata.Jobuko.PC.CS_b, "#0.000")
        ''テキスト
        Txt_gm20(28).Text = Format(Blgdata.Jobuko.PC.CS_h, "#0.000")

        'チェックボタン
        For i = 0 To 3
            ' Check boxes 0 to 3 and text boxes 23 to 26 mirror the CS_sw and CS_Ps reads in
            ' GetTabData_Jbk.
            Chk_gm20(i + 0).Checked = Blgdata.Jobuko.PC.CS_sw(i) <> 0
            ''テキスト                                  ' 上下流端補強筋
            Txt_gm20(23 + i).Text = Format(Blgdata.Jobuko.PC.CS_Ps(i), "#0.000")           ' 上下流端補強筋
        Next

    End Sub
#End Region
    '
End Class
