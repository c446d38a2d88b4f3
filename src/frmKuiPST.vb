' Edits one strut entry, KST.PST(PSTNum(0)).Stt(ST_Nm), in a dialog. The constructor gathers the
' designer controls into the arrays Txt_gm, Cmb_Kz, Cmb_gm and Opt_gm and fills the fixed combo
' lists, so it must run before Load, which uses those arrays. Load sizes the form, fills the
' pile-row combos and hands the entry to STD.Copy after STD.Init(0). It then calls Set_KuiPST_Data
' to push the entry into the controls, draw the preview and optionally highlight an error field.
' OK writes the controls back through Get_KuiPST_Data and refreshes FrmM_KuiPST. Cancel passes STD
' back to the entry's Copy, and the focus handlers set the fcs_ flags that every redraw passes to
' Draw_KuiPST.DrawKuiPST.
Option Strict Off
Option Explicit On

Imports AECLicense2

Public Class frmKuiPST
    ''' <summary>
    ''' Indexed by the same row number Tr as Txt_gm and Cmb_Kz (0 to 2); they keep the diameter and
    ''' thickness combo texts while catalogue mode is off so that turning it back on can reselect
    ''' them.
    ''' </summary>
    Private KMj(2) As String
    Private AMj(2) As String
    ''' <summary>
    ''' Holds the name-to-control map filled in RegisterBindings; HighlightError looks up those
    ''' names, and its Err_Ocr_Flg decides whether Set_KuiPST_Data looks for an error field at all.
    ''' </summary>
    Private cde As New Dictionary_Event_Custom  'Class Dictionary_Event_Custom


    ''' <summary>
    ''' Only sets the flag that Set_KuiPST_Data tests for the value 1, so it must be called before
    ''' Load to take effect on opening.
    ''' </summary>
    Public Sub Get_Dictionary_Event_Custom_Flg(ByVal n As Integer)
        cde.Err_Ocr_Flg = n
    End Sub
    ''' <summary>
    ''' Set from outside before the form loads; compared with PSTNum(0) when deciding whether the
    ''' error belongs to this entry.
    ''' </summary>
    Public Er_Col As Integer
    ''' <summary>
    ''' Holds one row number, or two packed as Er_Row \ 100 and Er_Row Mod 100 when above 100.
    ''' </summary>
    Public Er_Row As Integer
    ''' <summary>
    ''' Values of 100 and up name a pile-row panel after subtracting 100; smaller values are field
    ''' codes handled by a Select Case. The subtraction is written back to this public field.
    ''' </summary>
    Public Er_Flg As Integer

    ''' <summary>
    ''' Draws into the bitmap that Set_Control assigns to Pic_gm.Image, so drawings persist in the
    ''' picture box between paints.
    ''' </summary>
    Private Pic_bm As Graphics              '図形描画用Gr
    ''' <summary>
    ''' Rows: 0 is the main member, 1 and 2 are Sykn(0) and Sykn(1). Columns: 0 and 1 elevations
    ''' P_Hyko, 2 Kei, 3 Atsu, 4 E, 5 W, matching Set_KuiPST_Data and Get_KuiPST_Data.
    ''' </summary>
    Private Txt_gm(,) As TextBox            '表示部テキストボックス
    ''' <summary>
    ''' Column 0 lists diameters and column 1 the thicknesses for the chosen diameter; in catalogue
    ''' mode they replace text columns 2 and 3 of the same row.
    ''' </summary>
    Private Cmb_Kz(,) As ComboBox           '鋼管の規格指定用コンボ
    ''' <summary>
    ''' Index 0 and 1 hold Kui_Nb, 2 the main Kzi, 3 and 4 P_KtgJ, 5 and 6 the Sykn Kzi.
    ''' </summary>
    Private Cmb_gm() As ComboBox            '杭１列用コンボボックス
    ''' <summary>
    ''' Per row, columns 0 and 1 encode Sykn FLG and columns 2 and 3 encode Juten (checked column is
    ''' Juten + 2).
    ''' </summary>
    Private Opt_gm(,) As RadioButton        '鞘管の内320外管0
    '2020.2.26009 Edit start (2020/03/26 START)
    Private fcs_hogoz As Integer            '補剛材
    ''' <summary>
    ''' The three fcs_ flags are set so that at most one equals 1; each redraw passes them to the
    ''' drawing routine.
    ''' </summary>
    Private fcs_sykn1 As Integer            '鞘管
    Private fcs_sykn2 As Integer            '鞘管
    '2020.2.26009 Edit start (2020/03/26 END)

    Public Sub New()
        InitializeComponent()
        ' Builds the control arrays and fixed lists here so they exist before Load reads them.
        Set_Control()
    End Sub

    Private Sub frmKuiPST_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '2020.2.26009 Edit start (2020/03/26 START)
        Dim i As Integer
        Call Custom_Opt.AddHandlerToRadioButtons(Me)    'Add_Code 'change color opt
        Call cde.Register_ClearBackColor()
        ' The product is zero whenever either factor is zero, which selects the layout with the
        ' extra label and combo pair hidden.
        Call Set_Form_Size(KST.sw_Ork_SKN * PST_SKN) '格点式ストラットのサイズ設定

        ' Cmb_gm(0) and Cmb_gm(1) must have items before Set_KuiPST_Data assigns their
        ' SelectedIndex.
        For i = 0 To 1
            Call Set_Cmb_Kui_Nb(Cmb_gm(i))  'Grid combo 1st.2nd.
        Next

        ' The value held in STD is what Bt_Cancel_Click hands back to the entry.
        Call STD.Init(0) : Call STD.Copy(KST.PST(PSTNum(0)).Stt(ST_Nm))     '021120

        Call Set_KuiPST_Data(ST_Nm)         '格点式ストラット

    End Sub
    ''' <summary>
    ''' Both sizes scale by 4/3 and 5/4: width 545 × 4/3 ≈ 726.67 is converted to the integer 727,
    ''' height is 560 × 1.25 = 700, or 576 × 1.25 = 720 when the extra row is shown.
    ''' </summary>
    Private Sub Set_Form_Size(ByVal sw As Integer)
        'sw 1:作業台 0:杭本体
        'sw_PST=1 (鞘管:0)
        Dim Wd As Double : Wd = (4 / 3)
        Dim Hg As Double : Hg = (5 / 4)

        Select Case sw
            Case 0
                Me.Width = 545 * Wd : Me.Height = 560 * Hg
                '鞘管なしの場合非表示
                Label15.Visible = False : Label20.Visible = False
                Cmb_gm05.Visible = False : Cmb_gm06.Visible = False
            Case Else
                Me.Width = 545 * Wd : Me.Height = (560 + 16) * Hg
                '鞘管ありの場合表示
                Label15.Visible = True : Label20.Visible = True
                Cmb_gm05.Visible = True : Cmb_gm06.Visible = True
        End Select
    End Sub
    '***************************************************************
    '   機能：パラメータの設定
    '  引数：
    ' 戻り値：
    '***************************************************************
    Private Sub Set_Control()
        ' Runs once from the constructor; the order of assignments below fixes which designer
        ' control sits at each array index, and every later method depends on that layout.
        Dim Tr As Integer, Tc As Integer
        '２重ループ（回数が異なるコントロール・・・）
        Dim Wd As Double : Wd = (4 / 3)
        Dim Hg As Double : Hg = (5 / 4)
        Me.Width = 545 * Wd : Me.Height = (560 + 16) * Hg

        ' The bitmap takes the client size at construction time, so later drawing is limited to
        ' that size.
        Pic_gm.Image = New Bitmap(Pic_gm.ClientRectangle.Width, Pic_gm.ClientRectangle.Height)
        Pic_bm = Graphics.FromImage(Pic_gm.Image)

        ' ReDim (2, 5) gives 3 rows × 6 columns, all 18 filled below.
        ReDim Txt_gm(2, 5)                                  '表示部問題なし
        Tr = 0 : Tc = 0
        Txt_gm(Tr, Tc) = Txt_gm00 : Tc = Tc + 1      '格点位置原論	Flg 0 -190
        Txt_gm(Tr, Tc) = Txt_gm01 : Tc = Tc + 1      '                       0 -90
        Txt_gm(Tr, Tc) = Txt_gm02 : Tc = Tc + 1      '	補剛部		Flg 1 -160
        Txt_gm(Tr, Tc) = Txt_gm03 : Tc = Tc + 1      '	鞘管部		Flg 1 -160
        Txt_gm(Tr, Tc) = Txt_gm04 : Tc = Tc + 1      '					Flg 1  250	18168 ヤング係数
        Txt_gm(Tr, Tc) = Txt_gm05 : Tc = Tc + 1      '					Flg 1  250	18168 単位体積重量
        '
        Tr = 1 : Tc = 0
        Txt_gm(Tr, Tc) = Txt_gm10 : Tc = Tc + 1      '格点位置１	Flg 0 -190	外空のみ
        Txt_gm(Tr, Tc) = Txt_gm11 : Tc = Tc + 1      '     設置位置１原論	Flg 0 -190
        Txt_gm(Tr, Tc) = Txt_gm12 : Tc = Tc + 1      '	No.1		Flg 0 -160
        Txt_gm(Tr, Tc) = Txt_gm13 : Tc = Tc + 1      '	No.1		Flg 0 -160
        Txt_gm(Tr, Tc) = Txt_gm14 : Tc = Tc + 1      '					Flg 1 -80
        Txt_gm(Tr, Tc) = Txt_gm15 : Tc = Tc + 1      '					Flg 1 -80
        '
        Tr = 2 : Tc = 0
        Txt_gm(Tr, Tc) = Txt_gm20 : Tc = Tc + 1      '格点位置１	Flg 0 -190	外空のみ
        Txt_gm(Tr, Tc) = Txt_gm21 : Tc = Tc + 1      '     設置位置１原論	Flg 0 -190
        Txt_gm(Tr, Tc) = Txt_gm22 : Tc = Tc + 1      '	No.1		Flg 0 -160
        Txt_gm(Tr, Tc) = Txt_gm23 : Tc = Tc + 1      '	No.1		Flg 0 -160
        Txt_gm(Tr, Tc) = Txt_gm24 : Tc = Tc + 1      '					Flg 1 2500
        Txt_gm(Tr, Tc) = Txt_gm25 : Tc = Tc + 1      '

        '

        ReDim Cmb_Kz(2, 1)                          'コンボ（２種）
        ' Three rows of two combos; each row's column 0 has its own SelectedIndexChanged handler
        ' that rebuilds column 1.
        Tr = 0 : Tc = 0                             '格点設定用
        Cmb_Kz(Tr, Tc) = Cmb_gm20 : Tc = Tc + 1   '	鞘管部		Flg 1 -160
        Cmb_Kz(Tr, Tc) = Cmb_gm21 : Tc = Tc + 1   '

        Tr = 1 : Tc = 0
        Cmb_Kz(Tr, Tc) = Cmb_gm22 : Tc = Tc + 1   '	鞘管部		Flg 1 -160
        Cmb_Kz(Tr, Tc) = Cmb_gm23 : Tc = Tc + 1   '	鞘管部		Flg 1 -160
        Tr = 2 : Tc = 0
        Cmb_Kz(Tr, Tc) = Cmb_gm24 : Tc = Tc + 1   '	鞘管部		Flg 1 -160
        Cmb_Kz(Tr, Tc) = Cmb_gm25 : Tc = Tc + 1   '	鞘管部		Flg 1 -160


        ' Every slot is read here, so each array element above must be assigned or this loop fails
        ' on Nothing.
        For Tr = 0 To 2
            For Tc = 0 To 5
                Txt_gm(Tr, Tc).Font = moFnt '094128
                Txt_gm(Tr, Tc).TextAlign = HorizontalAlignment.Left
            Next
            For Tc = 0 To 1
                Cmb_Kz(Tr, Tc).Font = moFnt '094128
            Next
        Next

        ''''#39
        ReDim Cmb_gm(6)                                 'コンボボックスの数
        ' Seven slots, 0 to 6; the indexes are the ones listed on the Cmb_gm field.
        Tc = 0
        Cmb_gm(Tc) = Cmb_gm00 : Tc = Tc + 1          '杭配置条件	（有無）0
        Cmb_gm(Tc) = Cmb_gm01 : Tc = Tc + 1          '格点1		（列数）

        Cmb_gm(Tc) = Cmb_gm02 : Tc = Tc + 1          '格点1列数

        Cmb_gm(Tc) = Cmb_gm03 : Tc = Tc + 1          '格点2
        Cmb_gm(Tc) = Cmb_gm04 : Tc = Tc + 1          '格点2列数
        Cmb_gm(Tc) = Cmb_gm05 : Tc = Tc + 1
        Cmb_gm(Tc) = Cmb_gm06 : Tc = Tc + 1
        For Tc = 0 To 6
            Cmb_gm(Tc).Font = moFnt
        Next Tc
        ' Two rows of four buttons, one row per Sykn entry.
        ReDim Opt_gm(1, 3) : Tr = 0 : Tc = 0
        Opt_gm(Tr, Tc) = Opt_gm00 : Tc = Tc + 1      '鞘　管１　内
        Opt_gm(Tr, Tc) = Opt_gm01 : Tc = Tc + 1      '			内
        Opt_gm(Tr, Tc) = Opt_gm02 : Tc = Tc + 1      '			なし
        Opt_gm(Tr, Tc) = Opt_gm03 : Tc = Tc + 1      '			あり
        Tr = 1 : Tc = 0
        Opt_gm(Tr, Tc) = Opt_gm10 : Tc = Tc + 1      '鞘　管２　内
        Opt_gm(Tr, Tc) = Opt_gm11 : Tc = Tc + 1      '			内
        Opt_gm(Tr, Tc) = Opt_gm12 : Tc = Tc + 1      '			外
        Opt_gm(Tr, Tc) = Opt_gm13 : Tc = Tc + 1      '			なし
        '
        Call Set_Cmb_KoZai(Cmb_gm(2), 0) '杭本体
        For Tr = 0 To 1
            Call Set_Cmb_KtgJ(Cmb_gm(Tr + 3))
            Call Set_Cmb_KoZai(Cmb_gm(Tr + 5), 1) '鞘 管
        Next Tr

        ' Hidden by default; Set_Form_Size in Load shows them again when its argument is nonzero.
        Label15.Visible = False : Label20.Visible = False
        Cmb_gm05.Visible = False : Cmb_gm06.Visible = False

        Call RegisterBindings()  'Custom code

    End Sub
    '***************************************************************
    '   機能：プロパティとタイトルの紐づけ
    '  引数：
    ' 戻り値：
    '***************************************************************
    Private Sub RegisterBindings() 'Custom code Start
        ' These keys must match, character for character, the strings passed to cde.HighlightError
        ' in Set_KuiPST_Data, or the highlight finds no control.
        Call cde.Set_PropertyControlMap("格点設定1", Pnl_gm00)
        Call cde.Set_PropertyControlMap("格点設定2", Pnl_gm01)
        Call cde.Set_PropertyControlMap("格点標高1", Txt_gm00)
        Call cde.Set_PropertyControlMap("格点標高2", Txt_gm01)
        Call cde.Set_PropertyControlMap("外径", Txt_gm02)
        Call cde.Set_PropertyControlMap("肉厚", Txt_gm03)
        Call cde.Set_PropertyControlMap("鞘菅部1", Pnl_gm02)
        Call cde.Set_PropertyControlMap("鞘菅部2", Pnl_gm03)
        Call cde.Set_PropertyControlMap("鞘菅部1－設置位置上限", Txt_gm10)
        Call cde.Set_PropertyControlMap("鞘菅部1－設置位置下限", Txt_gm11)
        Call cde.Set_PropertyControlMap("鞘菅部1－外径", Txt_gm12)
        Call cde.Set_PropertyControlMap("鞘菅部1－肉厚", Txt_gm13)
        Call cde.Set_PropertyControlMap("鞘菅部2－設置位置上限", Txt_gm20)
        Call cde.Set_PropertyControlMap("鞘菅部2－設置位置下限", Txt_gm21)
        Call cde.Set_PropertyControlMap("鞘菅部2－外径", Txt_gm22)
        Call cde.Set_PropertyControlMap("鞘菅部2－肉厚", Txt_gm23)

        ' Called after every mapping above is registered.
        Call cde.RegisterInputHandlers()

    End Sub  'Custom code end
    '***************************************************************
    '   機能：カタログ値を用いる（有りorなし）
    '  引数：True     : 有りの場合.
    '                   False    : なしの場合.
    ' 戻り値：
    '***************************************************************
    Private Sub Chk_gm_Ktlog_Click(ByVal B As Boolean _
                                   , ByVal p As Integer)
        ' B = True switches row p to catalogue combos and reselects the saved KMj/AMj texts,
        ' leaving the first item when none matches; B = False saves the combo texts into KMj/AMj
        ' and shows text columns 2 and 3 again. The early Exit Sub keeps the True path from
        ' overwriting the saved texts.
        Dim Tr As Integer, Tc As Integer
        Tr = p
        If B = True Then
            For Tc = 0 To 1
                Txt_gm(Tr, Tc + 2).Visible = False : Txt_gm(Tr, Tc + 2).Enabled = False '設置間隔
                Cmb_Kz(Tr, Tc).Visible = True : Cmb_Kz(Tr, Tc).Enabled = True
            Next
            ' Refilling selects item 0 first, so a saved diameter missing from the current list
            ' leaves the first diameter chosen.
            Call Set_Cmb_Kuikei(Cmb_Kz(Tr, 0))
            For Tc = 0 To Cmb_Kz(Tr, 0).Items.Count - 1
                If KMj(Tr) = Cmb_Kz(Tr, 0).Items(Tc) Then
                    Cmb_Kz(Tr, 0).Text = Cmb_Kz(Tr, 0).Items(Tc)
                    Exit For
                End If
            Next Tc
            ' The combo text is converted implicitly to the Double parameter, e.g. "600.0" becomes
            ' 600, which is then matched exactly against Kuikei.
            Call Set_Cmb_Atsusa(Cmb_Kz(Tr, 1), Cmb_Kz(Tr, 0).Text)
            For Tc = 0 To Cmb_Kz(Tr, 1).Items.Count - 1
                If AMj(Tr) = Cmb_Kz(Tr, 1).Items(Tc) Then
                    Cmb_Kz(Tr, 1).Text = Cmb_Kz(Tr, 1).Items(Tc)
                    Exit For
                End If
            Next Tc
            Exit Sub
        End If
        ' Saved before hiding so a later switch back to catalogue mode can restore these
        ' selections.
        KMj(Tr) = Cmb_Kz(Tr, 0).Text
        AMj(Tr) = Cmb_Kz(Tr, 1).Text
        '
        For Tc = 0 To 1
            Txt_gm(Tr, Tc + 2).Visible = True : Txt_gm(Tr, Tc + 2).Enabled = True  '設置間隔
            Cmb_Kz(Tr, Tc).Visible = False : Cmb_Kz(Tr, Tc).Enabled = False
        Next Tc

    End Sub
    '***************************************************************
    '   機能：鋼管諸元・空径のコンボボックスに設定項目を設定する
    '  引数：Cmb_gm	：コンボボックス
    ' 戻り値：
    '***************************************************************
    Private Sub Set_Cmb_Kuikei(ByVal Cmb As ComboBox)
        ' Adds Kt_Num + 1 entries (indexes 0 to Kt_Num) formatted to one decimal; Items(0) needs
        ' at least one entry, so Kt_Num must be 0 or more.
        Dim i As Integer
        Cmb.Items.Clear()
        For i = 0 To Blgdata.Kt_Num
            Cmb.Items.Add(Format(Blgdata.Kt_Kui(i).Kuikei, "###0.0"))
        Next i
        Cmb.Text = Cmb.Items(0)
    End Sub
    '***************************************************************
    '   機能：鋼管諸元・板厚のコンボボックスに設定項目を設定する
    '  引数：Cmb_gm	：コンボボックス
    ' 戻り値：
    '***************************************************************
    Private Sub Set_Cmb_Atsusa(ByVal Cmb As ComboBox, ByVal D As Double)
        ' Searches Kt_Kui for a diameter equal to D; the match is exact, so a diameter only finds
        ' its thicknesses if formatting it to one decimal leaves the value unchanged.
        Dim i As Integer, j As Integer
        Dim sw As Integer, Pos As Integer
        sw = 0
        For j = 0 To Blgdata.Kt_Num
            If D = Blgdata.Kt_Kui(j).Kuikei Then
                sw = 1 : Exit For
            End If
        Next j
        ' Pos is used only when sw = 1, i.e. the loop left early on a match; otherwise the list
        ' stays empty and Text is not set.
        Pos = j
        Cmb.Items.Clear()
        If sw <> 0 Then
            ' Adds Ns thicknesses; with a match, Ns must be at least 1 for Items(0) to exist.
            For i = 0 To Blgdata.Kt_Kui(Pos).Ns - 1
                Cmb.Items.Add(Format(Blgdata.Kt_Kui(Pos).Atsu(i), "#0.0"))
            Next i
            Cmb.Text = Cmb.Items(0)
        End If
    End Sub
    '***************************************************************
    '   機能：作業台・杭１列目 という項目を設定する
    '  引数：Cmb_gm	：コンボボックス
    ' 戻り値：
    '***************************************************************
    Public Sub Set_Cmb_Kui_Nb(ByVal Cmb As ComboBox)
        ' KuiCount(1) = 3 gives "杭1列目" to "杭3列目"; the stored Kui_Nb is the zero-based index, so 0
        ' means row 1. A count of 0 leaves no Items(0).
        Dim i As Integer
        Cmb.Items.Clear()
        For i = 1 To Blgdata.Kihon.KuiCount(1)
            Cmb.Items.Add("杭" & CStr(i) & "列目")
        Next i
        Cmb.Text = Cmb.Items(0)
    End Sub
    '***************************************************************
    '   機能：剛結・ピンという項目を設定する
    '  引数：Cmb_gm	：コンボボックス
    ' 戻り値：
    '***************************************************************
    Public Sub Set_Cmb_KtgJ(ByVal Cmb As ComboBox)
        ' The item order defines the stored P_KtgJ value (0 for the first, 1 for the second), so
        ' reordering changes the meaning of saved data.
        Cmb.Items.Clear()
        Cmb.Items.Add("剛接")
        Cmb.Items.Add("ピン")
        Cmb.SelectedIndex = 0
    End Sub
    '***************************************************************
    '   機能：鋼材の種類を設定する
    '  引数：Cmb	：コンボボックス
    '        sw:0  杭本体  1:鞘管
    ' 戻り値：
    '***************************************************************
    Private Sub Set_Cmb_KoZai(ByVal Cmb As ComboBox, ByVal sw As Integer)
        ' sw = 0 gives two items, or four when KUI_S_FLG is nonzero; any other sw gives three. Kzi
        ' is stored as the index, so a saved Kzi of 2 or 3 needs KUI_S_FLG nonzero to be
        ' selectable.
        Cmb.Items.Clear()
        If sw = 0 Then
            Cmb.Items.Add("SKK400")
            Cmb.Items.Add("SKK490")
            If KUI_S_FLG <> 0 Then '杭種に鋼管杭-Sを含む
                Cmb.Items.Add("SM490Y相当")
                Cmb.Items.Add("SM570相当")
            End If

        Else
            Cmb.Items.Add("SM400")
            Cmb.Items.Add("SM490")
            Cmb.Items.Add("SM490Y")
        End If


        Cmb.SelectedIndex = 0

    End Sub
    ''' <summary>
    ''' Pushes the entry into the controls, then redraws, applies catalogue mode and finally
    ''' highlights an error field if one is flagged for this entry.
    ''' </summary>
    Private Sub Set_KuiPST_Data(ByVal STN As Integer)       '格点式ストラット
        '2020.2.26009 Edit start (2020/03/26 START)
        Dim i As Integer
        Dim Tr As Integer
        Dim tmp_List() As Integer

        ' Clears the focus emphasis so the first drawing shows no highlighted part.
        fcs_hogoz = 0 : fcs_sykn1 = 0 : fcs_sykn2 = 0
        For i = 0 To 1
            ' Assigning SelectedIndex fires the redraw handler for these two combos; each stored
            ' value must be below the item count.
            Cmb_gm(i).SelectedIndex = KST.PST(PSTNum(0)).Stt(STN).Kui_Nb(i) '杭１・杭２列目
            Cmb_gm(i + 3).SelectedIndex = KST.PST(PSTNum(0)).Stt(STN).P_KtgJ(i)
            ' "#0.000" keeps three decimals, e.g. 12.3456 shows as "12.346", the same format
            ' Leave_Txt_gm applies.
            Txt_gm(0, i).Text = Format(KST.PST(PSTNum(0)).Stt(STN).P_Hyko(i), "#0.000")
            For Tr = 0 To 1 '2 config 鞘管なし
                Txt_gm(Tr + 1, i).Text = Format(KST.PST(PSTNum(0)).Stt(STN).Sykn(Tr).P_Hyko(i), "#0.000")
            Next

        Next i
        Tr = 0 '配置部情報
        Txt_gm(Tr, 2).Text = Format(KST.PST(PSTNum(0)).Stt(STN).Kei, "#0.0")
        Txt_gm(Tr, 3).Text = Format(KST.PST(PSTNum(0)).Stt(STN).Atsu, "#0.0")
        Cmb_gm(2).SelectedIndex = KST.PST(PSTNum(0)).Stt(STN).Kzi
        For Tr = 0 To 1 '鞘管
            ' FLG (0 or 1) picks column 0 or 1 and Juten + 2 picks column 2 or 3; e.g. FLG = 1,
            ' Juten = 0 checks columns 1 and 2. Values outside 0 and 1 exceed the array.
            Opt_gm(Tr, KST.PST(PSTNum(0)).Stt(STN).Sykn(Tr).FLG).Checked = True
            Opt_gm(Tr, KST.PST(PSTNum(0)).Stt(STN).Sykn(Tr).Juten + 2).Checked = True
            Txt_gm(Tr + 1, 2).Text = Format(KST.PST(PSTNum(0)).Stt(STN).Sykn(Tr).Kei, "#0.0")
            Txt_gm(Tr + 1, 3).Text = Format(KST.PST(PSTNum(0)).Stt(STN).Sykn(Tr).Atsu, "#0.0")
            Cmb_gm(Tr + 5).SelectedIndex = KST.PST(PSTNum(0)).Stt(STN).Sykn(Tr).Kzi
        Next Tr

        For Tr = 0 To 2 '配置部情報
            'ヤング係数
            Txt_gm(Tr, 4).Text = Format(KST.PST(PSTNum(0)).Stt(STN).E(Tr), "#0.000")
            '単位体積重量
            Txt_gm(Tr, 5).Text = Format(KST.PST(PSTNum(0)).Stt(STN).W(Tr), "#0.000")
        Next

        ' Column 1 of each option row is passed as a Boolean, so the drawing sees only whether FLG
        ' is 1.
        Call Draw_KuiPST.DrawKuiPST(Pic_bm, Pic_gm, Cmb_gm(0).Text, Cmb_gm(1).Text, Opt_gm(0, 1).Checked, Opt_gm(1, 1).Checked, fcs_sykn1, fcs_sykn2, fcs_hogoz)

        ' Setting Checked raises CheckedChanged only when the value changes.
        If KST.PST(PSTNum(0)).Stt(STN).ktlog = 0 Then
            Chk_gm00.Checked = False
        Else
            Chk_gm00.Checked = True
        End If

        ' Called directly because the event above does not fire when the check state is unchanged;
        ' rows 1 and 2 are always set to text entry.
        Call Chk_gm_Ktlog_Click(Chk_gm00.Checked, 0)
        Call Chk_gm_Ktlog_Click(False, 1)
        Call Chk_gm_Ktlog_Click(False, 2)

        ' Catalogue mode reselects the stored Kei by numeric comparison, e.g. Val("600.0") = 600;
        ' if nothing matches, j ends at Count and the first item is chosen. The thickness list is
        ' then rebuilt for that diameter and matched against Atsu the same way.
        If Chk_gm00.Checked = True Then
            Dim j As Integer
            Tr = 0
            ' 杭径
            For j = 0 To Cmb_Kz(Tr, 0).Items.Count - 1
                If KST.PST(PSTNum(0)).Stt(STN).Kei = Val(Cmb_Kz(Tr, 0).Items(j)) Then Exit For
            Next j
            If j < Cmb_Kz(Tr, 0).Items.Count Then Cmb_Kz(Tr, 0).SelectedIndex = j Else Cmb_Kz(Tr, 0).SelectedIndex = 0

            ' 鋼管杭･板厚
            Call Set_Cmb_Atsusa(Cmb_Kz(Tr, 1), Cmb_Kz(Tr, 0).Text)
            For j = 0 To Cmb_Kz(Tr, 1).Items.Count - 1  'count
                If KST.PST(PSTNum(0)).Stt(STN).Atsu = Val(Cmb_Kz(Tr, 1).Items(j)) Then Exit For
            Next j
            If j < Cmb_Kz(Tr, 1).Items.Count Then Cmb_Kz(Tr, 1).SelectedIndex = j Else Cmb_Kz(Tr, 1).SelectedIndex = 0

        End If

        '2020.2.26009 Edit start (2020/04/01 START)

        If 1 = cde.Err_Ocr_Flg Then
            ' Values above 100 carry two rows, e.g. 1203 gives rows 12 and 3; exactly 100 is kept
            ' as one row.
            If 100 < Er_Row Then
                ReDim tmp_List(1)
                tmp_List(0) = Er_Row \ 100
                tmp_List(1) = Er_Row Mod 100
            Else
                ReDim tmp_List(0)
                tmp_List(0) = Er_Row
            End If


            For i = 0 To tmp_List.Length - 1
                ' The error applies only when the column matches PSTNum(0) and this entry's number
                ' equals one of the decoded rows.
                If PSTNum(0) = Er_Col And STN = tmp_List(i) Then
                    ' After subtracting 100 the value is compared with the selected row index of
                    ' Cmb_gm(0), then Cmb_gm(1); e.g. 101 becomes 1 and highlights the panel whose
                    ' combo has index 1 selected, the first one tested winning.
                    If 100 <= Er_Flg Then
                        ' 鞘管が無いタイプであれば 0,1 返ってくる
                        Er_Flg = Er_Flg - 100


                        For s As Integer = 0 To 1
                            If Cmb_gm(s).SelectedIndex = Er_Flg Then
                                If s = 0 Then
                                    Call cde.HighlightError("鞘菅部1")
                                Else
                                    Call cde.HighlightError("鞘菅部2")
                                End If
                                Exit For
                            End If
                        Next s

                    Else
                        ' Codes 1 to 6, 10, 11, 20 and 21 each highlight one mapped control; 50
                        ' highlights both setting panels; any other code highlights nothing.
                        Select Case Er_Flg
                            Case 1
                                Call cde.HighlightError("格点設定1")
                            Case 2
                                Call cde.HighlightError("格点設定2")
                            Case 3
                                Call cde.HighlightError("格点標高1")
                            Case 4
                                Call cde.HighlightError("格点標高2")
                            Case 5
                                Call cde.HighlightError("外径")
                            Case 6
                                Call cde.HighlightError("肉厚")

                            Case 10
                                Call cde.HighlightError("鞘菅部1－設置位置上限")
                            Case 11
                                Call cde.HighlightError("鞘菅部1－設置位置下限")

                            Case 20
                                Call cde.HighlightError("鞘菅部2－設置位置上限")
                            Case 21
                                Call cde.HighlightError("鞘菅部2－設置位置下限")

                            Case 50

                                Call cde.HighlightError("格点設定1")
                                Call cde.HighlightError("格点設定2")

                            Case Else
                        End Select
                    End If

                End If
            Next
        End If
        '2020.2.26009 Edit start (2020/04/01 END)

    End Sub

    ''' <summary>
    ''' Reverses Set_KuiPST_Data. Val reads the leading number of the text, so "" gives 0 and
    ''' "12abc" gives 12.
    ''' </summary>
    Private Sub Get_KuiPST_Data(ByVal STN As Integer)       '格点式ストラット
        Dim i As Integer
        Dim Tr As Integer
        For i = 0 To 1
            KST.PST(PSTNum(0)).Stt(STN).Kui_Nb(i) = Cmb_gm(i).SelectedIndex '杭１・杭２列目
            KST.PST(PSTNum(0)).Stt(STN).P_KtgJ(i) = Cmb_gm(i + 3).SelectedIndex
            KST.PST(PSTNum(0)).Stt(STN).P_Hyko(i) = Val(Txt_gm(0, i).Text)
            For Tr = 0 To 1 '2 config 鞘管なし
                KST.PST(PSTNum(0)).Stt(STN).Sykn(Tr).P_Hyko(i) = Val(Txt_gm(Tr + 1, i).Text)
            Next

        Next i
        Tr = 0 '配置部情報
        ' These text values are overwritten below when catalogue mode is on, so the order of
        ' assignments matters.
        KST.PST(PSTNum(0)).Stt(STN).Kei = Val(Txt_gm(Tr, 2).Text)
        KST.PST(PSTNum(0)).Stt(STN).Atsu = Val(Txt_gm(Tr, 3).Text)
        KST.PST(PSTNum(0)).Stt(STN).Kzi = Cmb_gm(2).SelectedIndex
        For Tr = 0 To 1 '鞘管
            ' FLG is 0 only when column 0 is checked; any other state, including none checked,
            ' stores 1. Juten follows the same rule with column 2.
            If Opt_gm(Tr, 0).Checked = True Then
                KST.PST(PSTNum(0)).Stt(STN).Sykn(Tr).FLG = 0
            Else
                KST.PST(PSTNum(0)).Stt(STN).Sykn(Tr).FLG = 1
            End If
            If Opt_gm(Tr, 2).Checked = True Then
                KST.PST(PSTNum(0)).Stt(STN).Sykn(Tr).Juten = 0
            Else
                KST.PST(PSTNum(0)).Stt(STN).Sykn(Tr).Juten = 1
            End If
            KST.PST(PSTNum(0)).Stt(STN).Sykn(Tr).Kei = Val(Txt_gm(Tr + 1, 2).Text)
            KST.PST(PSTNum(0)).Stt(STN).Sykn(Tr).Atsu = Val(Txt_gm(Tr + 1, 3).Text)
            KST.PST(PSTNum(0)).Stt(STN).Sykn(Tr).Kzi = Cmb_gm(Tr + 5).SelectedIndex
        Next Tr

        For Tr = 0 To 2 '配置部情報
            KST.PST(PSTNum(0)).Stt(STN).E(Tr) = Val(Txt_gm(Tr, 4).Text)
            KST.PST(PSTNum(0)).Stt(STN).W(Tr) = Val(Txt_gm(Tr, 5).Text)
        Next
        ' Catalogue mode stores ktlog = 1 and takes Kei and Atsu from the combos, replacing the
        ' text-box values read above.
        If Chk_gm00.Checked = True Then                                             '空径統一
            KST.PST(PSTNum(0)).Stt(STN).ktlog = 1
            Tr = 0
            KST.PST(PSTNum(0)).Stt(STN).Kei = Val(Cmb_Kz(Tr, 0).Text)             '杭径
            KST.PST(PSTNum(0)).Stt(STN).Atsu = Val(Cmb_Kz(Tr, 1).Text)            '鋼管杭使用・板厚
        Else

            KST.PST(PSTNum(0)).Stt(STN).ktlog = 0
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the row-0 thickness list whenever another diameter is selected, including
    ''' selections made in code.
    ''' </summary>
    Private Sub Cmb_gm20_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb_gm20.SelectedIndexChanged
        Dim Tr As Integer
        Tr = 0
        Call Set_Cmb_Atsusa(Cmb_Kz(Tr, 1), Cmb_Kz(Tr, 0).Text)
    End Sub

    ''' <summary>
    ''' Same rebuild for row 1.
    ''' </summary>
    Private Sub Cmb_gm22_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb_gm22.SelectedIndexChanged
        Dim Tr As Integer
        Tr = 1
        Call Set_Cmb_Atsusa(Cmb_Kz(Tr, 1), Cmb_Kz(Tr, 0).Text)
    End Sub

    ''' <summary>
    ''' Same rebuild for row 2.
    ''' </summary>
    Private Sub Cmb_gm24_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb_gm24.SelectedIndexChanged
        Dim Tr As Integer
        Tr = 2
        Call Set_Cmb_Atsusa(Cmb_Kz(Tr, 1), Cmb_Kz(Tr, 0).Text)
    End Sub

    ''' <summary>
    ''' Only row 0 has a check box; rows 1 and 2 stay in text mode.
    ''' </summary>
    Private Sub Chk_gm00_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_gm00.CheckedChanged
        Chk_gm_Ktlog_Click(Chk_gm00.Checked, 0)
    End Sub


    ''' <summary>
    ''' Writes back before refreshing the two FrmM_KuiPST grids, so they show the edited values.
    ''' </summary>
    Private Sub Bt_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_OK.Click
        Call Get_KuiPST_Data(ST_Nm)

        '027b 20200205 Edit start (2020/04/16 START)
        Call FrmM_KuiPST.Set_Grid_PSTList_Data(FrmM_KuiPST.GridofPSTList, 0)
        Call FrmM_KuiPST.Set_Grid_PSTList_Data(FrmM_KuiPST.GridofPSTList_fv, 1)
        Call FrmM_KuiPST.Set_Btn_gm0300_Enabled()

        ' The extra display refresh runs only while that menu item is checked, and the frmMSK call
        ' also needs sw_KntPos to be nonzero.
        If FrmMain.MenuItem_Dsp_Moshiki.Checked = True Then
            Call FrmMain.frmDsp_Show(True, True)        '作業台モード
            If 0 <> sw_KntPos Then
                Call frmMSK.Get_Wellerex_Data(Sel_TabC_Index, Sel_TabP_Index, -1, -1)
            End If
        End If

        Me.Close()
    End Sub

    ''' <summary>
    ''' Puts back the values held in STD since Load; closing the form any other way skips both this
    ''' restore and the OK write-back.
    ''' </summary>
    Private Sub Bt_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_Cancel.Click
        Call KST.PST(PSTNum(0)).Stt(ST_Nm).Copy(STD) '021120
        Me.Close()
    End Sub
    ''' <summary>
    ''' Entering the form clears all emphasis before redrawing.
    ''' </summary>
    Private Sub frmKuiPST_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Enter
        fcs_hogoz = 0 : fcs_sykn1 = 0 : fcs_sykn2 = 0
        Call Draw_KuiPST.DrawKuiPST(Pic_bm, Pic_gm, Cmb_gm(0).Text, Cmb_gm(1).Text, Opt_gm(0, 1).Checked, Opt_gm(1, 1).Checked, fcs_sykn1, fcs_sykn2, fcs_hogoz)
    End Sub


    ''' <summary>
    ''' Focus in this group sets only fcs_hogoz, so the redraw emphasises that part.
    ''' </summary>
    Private Sub Gpb_gm04_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Gpb_gm04.Enter
        fcs_hogoz = 1 : fcs_sykn1 = 0 : fcs_sykn2 = 0
        Call Draw_KuiPST.DrawKuiPST(Pic_bm, Pic_gm, Cmb_gm(0).Text, Cmb_gm(1).Text, Opt_gm(0, 1).Checked, Opt_gm(1, 1).Checked, fcs_sykn1, fcs_sykn2, fcs_hogoz)
    End Sub
    ''' <summary>
    ''' Focus in this group sets only fcs_sykn1.
    ''' </summary>
    Private Sub GroupBox4_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupBox4.Enter
        fcs_hogoz = 0 : fcs_sykn1 = 1 : fcs_sykn2 = 0
        Call Draw_KuiPST.DrawKuiPST(Pic_bm, Pic_gm, Cmb_gm(0).Text, Cmb_gm(1).Text, Opt_gm(0, 1).Checked, Opt_gm(1, 1).Checked, fcs_sykn1, fcs_sykn2, fcs_hogoz)
    End Sub

    ''' <summary>
    ''' Focus in this group sets only fcs_sykn2.
    ''' </summary>
    Private Sub GroupBox8_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupBox8.Enter
        fcs_hogoz = 0 : fcs_sykn1 = 0 : fcs_sykn2 = 1
        Call Draw_KuiPST.DrawKuiPST(Pic_bm, Pic_gm, Cmb_gm(0).Text, Cmb_gm(1).Text, Opt_gm(0, 1).Checked, Opt_gm(1, 1).Checked, fcs_sykn1, fcs_sykn2, fcs_hogoz)
    End Sub

    ''' <summary>
    ''' Handles both Cmb_gm00 and Cmb_gm01 and redraws with their current texts.
    ''' </summary>
    Private Sub Cmb_gm00_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmb_gm01.SelectedIndexChanged, Cmb_gm00.SelectedIndexChanged
        Call Draw_KuiPST.DrawKuiPST(Pic_bm, Pic_gm, Cmb_gm(0).Text, Cmb_gm(1).Text, Opt_gm(0, 1).Checked, Opt_gm(1, 1).Checked, fcs_sykn1, fcs_sykn2, fcs_hogoz)
    End Sub
    ''' <summary>
    ''' Only columns 0 and 1 of each option row trigger a redraw; the Juten buttons in columns 2 and
    ''' 3 do not affect the drawing.
    ''' </summary>
    Private Sub Opt_gm00_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Opt_gm00.CheckedChanged, Opt_gm01.CheckedChanged, Opt_gm10.CheckedChanged, Opt_gm11.CheckedChanged
        Call Draw_KuiPST.DrawKuiPST(Pic_bm, Pic_gm, Cmb_gm(0).Text, Cmb_gm(1).Text, Opt_gm(0, 1).Checked, Opt_gm(1, 1).Checked, fcs_sykn1, fcs_sykn2, fcs_hogoz)
    End Sub
    '099a End
    '2020.2.26009 Edit start (2020/03/26 END)

    Private Sub Txt_gm_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Txt_gm20.MouseDown, Txt_gm15.MouseDown, Txt_gm14.MouseDown, Txt_gm13.MouseDown, Txt_gm12.MouseDown, Txt_gm11.MouseDown, Txt_gm10.MouseDown, Txt_gm05.MouseDown, Txt_gm04.MouseDown, Txt_gm03.MouseDown, Txt_gm02.MouseDown, Txt_gm01.MouseDown, Txt_gm00.MouseDown, Txt_gm25.MouseDown, Txt_gm24.MouseDown, Txt_gm23.MouseDown, Txt_gm22.MouseDown, Txt_gm21.MouseDown
        ' Shared by all 18 text boxes; selecting all lets a click replace the whole value.
        Dim txtf As TextBox
        txtf = CType(sender, TextBox)
        txtf.SelectAll()
    End Sub

    Private Sub Txt_gm_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_gm20.Enter, Txt_gm15.Enter, Txt_gm14.Enter, Txt_gm13.Enter, Txt_gm12.Enter, Txt_gm11.Enter, Txt_gm10.Enter, Txt_gm05.Enter, Txt_gm04.Enter, Txt_gm03.Enter, Txt_gm02.Enter, Txt_gm01.Enter, Txt_gm00.Enter, Txt_gm25.Enter, Txt_gm24.Enter, Txt_gm23.Enter, Txt_gm22.Enter, Txt_gm21.Enter
    End Sub

    Private Sub Txt_gm_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_gm20.Leave, Txt_gm15.Leave, Txt_gm14.Leave, Txt_gm13.Leave, Txt_gm12.Leave, Txt_gm11.Leave, Txt_gm10.Leave, Txt_gm05.Leave, Txt_gm04.Leave, Txt_gm03.Leave, Txt_gm02.Leave, Txt_gm01.Leave, Txt_gm00.Leave, Txt_gm25.Leave, Txt_gm24.Leave, Txt_gm23.Leave, Txt_gm22.Leave, Txt_gm21.Leave
        ' Mid(name, 8) takes the last character of names like "Txt_gm23", giving column 3; the row
        ' digit is ignored, which relies on every box following this naming pattern.
        Dim txtf As TextBox
        Dim S As Integer
        txtf = CType(sender, TextBox)
        S = Val(Mid(txtf.Name, 8))
        Call Leave_Txt_gm(S, txtf)
    End Sub

    ''' <summary>
    ''' Columns 0, 1, 4 and 5 are shown to three decimals and 2 and 3 to one, matching
    ''' Set_KuiPST_Data; e.g. "abc" becomes "0.000" and "5" in column 2 becomes "5.0".
    ''' </summary>
    Private Sub Leave_Txt_gm(ByVal Index As Integer, ByVal Txt As TextBox)
        Select Case Index
            Case 0, 1, 4, 5 : Txt.Text = Format(Val(Txt.Text), "#0.000")
            Case 2, 3 : Txt.Text = Format(Val(Txt.Text), "##0.0")
        End Select
    End Sub

End Class
