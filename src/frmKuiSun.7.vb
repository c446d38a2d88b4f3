' Handles the buttons, check boxes and grids of the pile-dimension form: copying on-screen values
' into stored pile data, catalog or direct entry of diameter and thickness, help text, and layout
' of two grids. Pil_Tab chooses which data group (dimensions, reinforcement, pile head, or the KKS
' section values) a copy acts on. Each copy asks first and then refreshes grids on FrmM_KuiSun or
' FrmM_CalJkn. KMj and AMj keep the catalog selections between check-box toggles. Sel_Number and
' KUm_Number choose how the pile length shown in the diagram is projected.
Option Strict Off
Option Explicit On

Imports EBGDASDotNet
Imports PIR_SI3X.ComFunction
Imports PIR_SI3X.DataCheck

Partial Public Class frmKuiSun
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies the displayed data into the single pile picked in Cmb_gm04. The confirmation wording
    ''' follows Pil_Tab, and tabs "0" and "3" share the dimension wording. A Pil_Tab outside "0" to
    ''' "3" sets no new text, so Msg keeps whatever it last held.
    ''' </summary>
    Private Sub Btn_gm10_Click(sender As System.Object, e As System.EventArgs) Handles Btn_gm10.Click
        Select Case Pil_Tab
            Case "0", "3"
                Msg = "入力画面に表示されている杭の寸法データを" & vbCr
                Msg = Msg & "コピー先で設定している杭の寸法データにコピーします。" & vbCr
                Msg = Msg & "よろしいですか？"
            
            Case "1"
                Msg = "入力画面に表示されている杭の補強データを" & vbCr
                Msg = Msg & "コピー先で設定している杭の補強データにコピーします。" & vbCr
                Msg = Msg & "よろしいですか？"
            
            Case "2"
                Msg = "入力画面に表示されている杭頭部データを" & vbCr
                Msg = Msg & "コピー先で設定している杭頭部データにコピーします。" & vbCr
                Msg = Msg & "よろしいですか？"
        
        End Select
        '
        If AS_MSG_BOX.AS_MSG(Msg, vbQuestion + vbYesNo, Title, Nothing) = vbYes Then
            ' The list position is mapped through CpLst to a pile number. For example, selecting
            ' the third entry uses CpLst(2).
            Cmb_gmk = Cmb_gm04.SelectedIndex
            Dim Pile_Number As Integer = CpLst(Cmb_gmk)
            '
            Select Case Pil_Tab
                Case "0"
                    ' The getters for tab "0" all run against the same pile before the grid
                    ' refresh. Chk_gm00, the catalog-use flag, is passed along so the joint grid
                    ' is read in the matching mode. The refresh runs afterwards so FrmM_KuiSun
                    ' shows the new values.
                    Get_KuiSun_Data(Pile_Number)
                    Get_Grid_Tgt_Data(GridofTgt, Pile_Number, Chk_gm00.Checked)
                    Get_Grid_Juten_Data(GridofJuten, Pile_Number)
                    My.Forms.FrmM_KuiSun.Set_Grid_KuiSun_Data(My.Forms.FrmM_KuiSun.GridofKuiSun, My.Forms.FrmM_KuiSun.Opt_gm0106.Checked)
                
                Case "1"
                    Get_KuiHky_Data(Pile_Number)
                    My.Forms.FrmM_KuiSun.Set_Grid_KuiHky_Data(My.Forms.FrmM_KuiSun.GridofKuiHky0)
                
                Case "2"
                    Get_KuiTob_Data(Pile_Number)
                    My.Forms.FrmM_CalJkn.Set_Grid_KuiTob_Data(My.Forms.FrmM_CalJkn.GridofKuiTob)
                
                Case "3"
                    ' Tab "3" stores the KKS section values only and refreshes no other form.
                    Get_KuiSgnKKS_Data(Pile_Number)
            End Select
        End If
    End Sub
    
    ''' <summary>
    ''' Same as Btn_gm10, but writes the displayed data into every pile numbered 1 to
    ''' Blgdata.Kihon.KuiCount(1).
    ''' </summary>
    Private Sub Btn_gm11_Click(sender As System.Object, e As System.EventArgs) Handles Btn_gm11.Click
        Dim Pile_Number As Integer
        
        Select Case Pil_Tab
            Case "0", "3"
                Msg = "入力画面に表示されている杭の寸法データを" & vbCr
                Msg = Msg & "各杭列の寸法データへコピーします" & vbCr
                Msg = Msg & "よろしいですか？"
            
            Case "1"
                Msg = "入力画面に表示されている杭の補強データを" & vbCr
                Msg = Msg & "各杭列の補強データへコピーします" & vbCr
                Msg = Msg & "よろしいですか？"
            
            Case "2"
                Msg = "入力画面に表示されている杭頭部データを" & vbCr
                Msg = Msg & "各杭列の杭頭部データへコピーします" & vbCr
                Msg = Msg & "よろしいですか？"
        
        End Select
        '
        If AS_MSG_BOX.AS_MSG(Msg, vbQuestion + vbYesNo, Title, Nothing) = vbYes Then
            Select Case Pil_Tab
                Case "0"
                    ' Pile numbers start at 1. For example, KuiCount(1) = 3 writes piles 1, 2 and
                    ' 3, and a count of 0 skips the loop but still refreshes the grid once.
                    For Pile_Number = 1 To Blgdata.Kihon.KuiCount(1)
                        Get_KuiSun_Data(Pile_Number)
                        Get_Grid_Tgt_Data(GridofTgt, Pile_Number, Chk_gm00.Checked)
                        Get_Grid_Juten_Data(GridofJuten, Pile_Number)
                    Next
                    ' The other form is refreshed once after all piles are written, not once per
                    ' pile.
                    My.Forms.FrmM_KuiSun.Set_Grid_KuiSun_Data(My.Forms.FrmM_KuiSun.GridofKuiSun, My.Forms.FrmM_KuiSun.Opt_gm0106.Checked)
                
                Case "1"
                    For Pile_Number = 1 To Blgdata.Kihon.KuiCount(1)
                        Get_KuiHky_Data(Pile_Number)
                    Next
                    My.Forms.FrmM_KuiSun.Set_Grid_KuiHky_Data(My.Forms.FrmM_KuiSun.GridofKuiHky0)
                
                Case "2"
                    For Pile_Number = 1 To Blgdata.Kihon.KuiCount(1)
                        Get_KuiTob_Data(Pile_Number)
                    Next
                    My.Forms.FrmM_CalJkn.Set_Grid_KuiTob_Data(My.Forms.FrmM_CalJkn.GridofKuiTob)
                
                Case "3"
                    For Pile_Number = 1 To Blgdata.Kihon.KuiCount(1)
                        Get_KuiSgnKKS_Data(Pile_Number)
                    Next
            End Select
        End If
    End Sub
    
    Private Sub Chk_gm_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Chk_gm00.CheckedChanged
        ' Passes the new check state to the routine that swaps between catalog combo boxes and
        ' direct-entry text boxes.
        Chk_gm_Ktlog_Click(Chk_gm00.Checked)
    End Sub
    
    '***************************************************************
    '   機能：カタログ値を用いる（有りorなし）
    '  引数：True     : 有りの場合（杭径・杭厚さをカタログのコンボボックスで選ぶ）
    '                   False    : なしの場合（杭径・杭厚さを直接入力する）
    ' 戻り値：
    '***************************************************************
    Private Sub Chk_gm_Ktlog_Click(ByVal B As Boolean)
        Dim Tr As Integer, Tc As Integer
        ' Index 0 is the pile diameter, and 1 and 2 are the two thicknesses. The text boxes and
        ' combo boxes are swapped so only one set is visible and enabled at a time.
        If B = True Then
            For Tr = 0 To 2
                Txt_Kz(Tr).Visible = False : Txt_Kz(Tr).Enabled = False    '杭径・杭厚さ１・杭厚さ２
                Cmb_Kz(Tr).Visible = True : Cmb_Kz(Tr).Enabled = True
            Next
            ' The diameter list must be filled and its selection restored before the thickness
            ' lists. Each thickness list is built from the diameter text.
            Call Set_Cmb_Kuikei(Cmb_Kz(0))
            For Tc = 0 To Cmb_Kz(0).Items.Count - 1
                ' Exact match against the remembered KMj. If nothing matches, the combo keeps
                ' whatever Set_Cmb_Kuikei left selected.
                If KMj = Cmb_Kz(0).Items(Tc) Then
                    Cmb_Kz(0).Text = Cmb_Kz(0).Items(Tc)
                    Exit For
                End If
            Next Tc
            For Tr = 1 To 2
                ' Cmb_Kz(1) is restored from AMj(0) and Cmb_Kz(2) from AMj(1), hence Tr - 1.
                Call Set_Cmb_Atsusa(Cmb_Kz(Tr), Cmb_Kz(0).Text)
                For Tc = 0 To Cmb_Kz(Tr).Items.Count - 1
                    If AMj(Tr - 1) = Cmb_Kz(Tr).Items(Tc) Then
                        Cmb_Kz(Tr).Text = Cmb_Kz(Tr).Items(Tc)
                        Exit For
                    End If
                Next Tc
            Next Tr
            ' Leaves before the unchecked branch below, which would otherwise save and hide the
            ' combo boxes just shown.
            Exit Sub
        End If
        '選択していた値を残す（再びチェックした時に戻す）
        KMj = Cmb_Kz(0).Text
        AMj(0) = Cmb_Kz(1).Text
        AMj(1) = Cmb_Kz(2).Text
        '
        For Tr = 0 To 2
            Txt_Kz(Tr).Visible = True : Txt_Kz(Tr).Enabled = True
            Cmb_Kz(Tr).Visible = False : Cmb_Kz(Tr).Enabled = False
        Next Tr

    End Sub
    
    ''' <summary>
    ''' Both option buttons share this handler, so Txt_gm09 follows Opt_gm01 whichever one is
    ''' clicked.
    ''' </summary>
    Private Sub Opt_gm00_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Opt_gm01.CheckedChanged, Opt_gm00.CheckedChanged
        Txt_gm09.Enabled = Opt_gm01.Checked
    End Sub
    
    ''' <summary>
    ''' Returns help text for the control identified by group sw and position Index. Any pair not
    ''' listed returns an empty string, for example sw = 2 with Index 3 or 4, and every Index under
    ''' sw = 6.
    ''' </summary>
    Public Function Msg_Dsp_KuiSun(sw As Integer, Index As Integer) As String
        Dim strMsg As String = ""
        '
        Select Case sw
            Case 0      '杭データ
                Select Case Index
                    Case 0
                        ' The length basis depends on two options on FrmM_KuiSun. Only when
                        ' Opt_gm0100 and Opt_gm0102 are both checked is the length measured from
                        ' the pile head. Any other combination, such as Opt_gm0100 checked alone,
                        ' uses the bottom of the superstructure.
                        If My.Forms.FrmM_KuiSun.Opt_gm0100.Checked = True Then
                            If My.Forms.FrmM_KuiSun.Opt_gm0102.Checked = True Then       '杭頭指定なら
                                strMsg = "杭頭位置を基準にした杭長を入力します"
                            Else
                                strMsg = "上部工下端位置を基準にした杭長を入力します"
                            End If
                        Else                                                    '杭頭指定がない場合
                            strMsg = "上部工下端位置を基準にした杭長を入力します"
                        End If
                        '
                    Case 1
                        strMsg = "鉛直下方より左回りを（+）、右回りを（-）とする傾斜角を入力します"
                    
                    Case 2
                        strMsg = "杭径を入力します"
                    
                    Case 3
                        strMsg = "杭厚さを入力します"
                    
                    Case 4
                        strMsg = "継手位置以降の杭厚さを入力します"
                    
                    Case 5
                        ' Same option test as Index 0, applied to the joint-position wording.
                        If My.Forms.FrmM_KuiSun.Opt_gm0100.Checked = True Then
                            If My.Forms.FrmM_KuiSun.Opt_gm0102.Checked = True Then       '杭頭指定なら
                                strMsg = "杭頭から継手位置までの長さを入力します（継手がなければ 0.0を入力します）"
                            Else
                                strMsg = "上部工下端から継手位置までの長さを入力します（継手がなければ 0.0を入力します）"
                            End If
                        Else
                            strMsg = "上部工下端から継手位置までの長さを入力します（継手がなければ 0.0を入力します）"
                        End If
                        '
                    Case 6
                        strMsg = "継手位置低減率を入力します"
                    
                    Case 7
                        strMsg = "突出長(座屈長)を入力します　この値は杭の応力照査でのみ有効です（0の場合は自動計算）"
                    
                    Case 8
                        strMsg = "鋼管杭のヤング係数を入力します"
                    
                    Case 9
                        strMsg = "m当たりの杭自重を入力します"
                    
                    Case 10
                        strMsg = "充填材のヤング係数を入力します"
                    
                    Case 11
                        strMsg = "充填材杭の単位体積重量を入力します"
                    
                    Case 12
                        strMsg = "補強材の上限位置を入力します"
                    
                    Case 13
                        strMsg = "補強材の下限位置を入力します"
                    
                    Case 14
                        strMsg = "補強材のヤング係数を入力します"
                    
                    Case 15
                        strMsg = "補強材の単位体積重量を入力します"
                    
                    Case 16
                        strMsg = "鉄板厚を入力します"
                    
                    Case 17
                        strMsg = "溶接のど厚を入力します"
                    
                    Case 18
                        strMsg = "溶接低減率を入力します"
                    
                    Case 19
                        strMsg = "コンクリート被覆厚を入力します"
                    
                    Case 20
                        strMsg = "コンクリート被覆内部の鉄筋本数を入力します"
                    
                    Case 21
                        strMsg = "コンクリート被覆の有効かぶりを入力します"
                    
                    Case 22
                        strMsg = "スタッドの軸径を入力します"
                    
                    Case 23
                        strMsg = "スタッドの高さを入力します"
                    
                    Case 24
                        strMsg = "水セメント比を入力します"
                    
                    Case 25
                        strMsg = "埋め込み長を入力します（杭頭部の検討－軸方向力・杭頭モーメントの検討で使用）"
                    
                    Case 26
                        strMsg = "杭の押し込み有効厚を入力します（杭頭部の検討－押抜き／引抜きせん断の検討で使用）"
                    
                    Case 27
                        strMsg = "杭の引き抜き有効厚を入力します（杭頭部の検討－押抜き／引抜きせん断の検討で使用）"
                    
                    Case 28
                        strMsg = "押し込み鉄筋比を入力します（杭頭部の検討－押抜き／引抜きせん断の検討で使用）"
                    
                    Case 29
                        strMsg = "引き抜き鉄筋比を入力します（杭頭部の検討－押抜き／引抜きせん断の検討で使用）"
                    
                    Case 30
                        strMsg = "鉄筋比を入力します（杭頭部の検討－水平方向の押し抜きせん断の検討で使用）"
                    
                    Case 31
                        strMsg = "有効高さを入力します（杭頭部の検討－水平方向の押し抜きせん断の検討で使用）"
                    
                    Case 32
                        strMsg = "せん断抵抗面積を入力します（杭頭部の検討－水平方向の押し抜きせん断の検討で使用）"
                    
                    Case 33
                        strMsg = "縦リブの枚数を入力します（杭頭部の検討－軸方向力の検討で使用）"
                    
                    Case 34
                        strMsg = "縦リブとして使用するプレート１枚当りの長さを入力します"
                    
                    Case 35
                        strMsg = "縦リブとして使用するプレート１枚当りの幅を入力します"
                    
                    ' Paired indices share one text. Positions 36 and 37 both describe the
                    ' normal-perpendicular edge distance, and 38 and 39 the normal-parallel one.
                    Case 36, 37
                        strMsg = "法線直角方向での有効縁端距離を入力します"
                    
                    Case 38, 39
                        strMsg = "法線平行方向での有効縁端距離を入力します"
                    
                End Select
                
            Case 1
                Select Case Index
                    ' Indices 0 and 1 share one text, and 2 to 4 share another. Group 4 below
                    ' reuses both texts at Index 6 and 7.
                    Case 0, 1
                        strMsg = "杭自重の計算方法を指定します"
                    
                    Case 2, 3, 4
                        strMsg = "鋼管杭の補強方法を指定します"
                    
                End Select
            
            Case 2
                Select Case Index
                    Case 0
                        strMsg = "杭の材質を指定します"
                    
                    Case 1
                        strMsg = "継手位置以降の杭の材質を指定します"
                    
                    Case 2
                        strMsg = "鋼材の材質を指定します"
                    
                    ' Left empty on purpose, so these indices return "".
                    Case 3, 4
                    
                    Case 5
                        strMsg = "コンクリート被覆内の鉄筋径を指定します"
                    
                    Case 20
                        strMsg = "杭径を設定します"
                    
                    Case 21
                        strMsg = "杭厚さを設定します"
                    
                    Case 22
                        strMsg = "継手位置以降の杭厚さを設定します"
                    
                End Select
                '
            Case 3
                Select Case Index
                    Case 0
                        strMsg = "鋼管杭のカタログ値を設定します"
                    
                    Case 1
                        strMsg = "コンクリート被覆内の鉄筋径を設定します"
                    
                End Select
                '
            Case 4
                Select Case Index
                    Case 6
                        strMsg = "杭自重の計算方法を指定します"
                    
                    Case 7
                        strMsg = "鋼管杭の補強方法を指定します"
                    
                End Select
            
            Case 5
                Select Case Index
                    ' These texts describe the same copy-to-target and copy-to-all-rows actions
                    ' that Btn_gm10 and Btn_gm11 perform.
                    Case 10
                        strMsg = "編集画面内の杭の各項目の値をコピー先で設定した杭の各項目にコピーします"
                    
                    Case 11
                        strMsg = "編集画面内の杭の各項目の値を各杭列の各項目にコピーします"
                    
                End Select
                '
            Case 6
                
        End Select
        '
        Msg_Dsp_KuiSun = strMsg
    End Function
        
    
    Private Sub Chk_gm01_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Chk_gm01.CheckedChanged
        ' The sender is cast rather than reading Chk_gm01 directly. Cmb_gm05 is enabled only while
        ' the box is checked.
        Dim Checker As CheckBox = DirectCast(sender, CheckBox)
        Set_Cmb_gm05_Enabled(Checker.Checked)
    End Sub
    
    Private Sub Set_Cmb_gm05_Enabled(B As Boolean)
        Cmb_gm05.Enabled = B
    End Sub
    
    Private Sub Opt_gm05_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Opt_gm05.CheckedChanged, Opt_gm06.CheckedChanged
        ' Shared by both option buttons. Txt_gm40 is usable only when Opt_gm06 is selected.
        Txt_gm40.Enabled = Opt_gm06.Checked
    End Sub
    
    Private Sub Chk_gm02_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Chk_gm02.CheckedChanged
        Dim Checker As CheckBox = DirectCast(sender, CheckBox)
        ' Shows exactly one of the two group boxes: Gpb_gm10 when checked, Gpb_gm05 otherwise.
        Gpb_gm_Tgt_Click(Checker.Checked)
    End Sub
    
    Private Sub Gpb_gm_Tgt_Click(B As Boolean)
        Gpb_gm05.Visible = Not (B)
        Gpb_gm10.Visible = B
    End Sub
    
    ''' <summary>
    ''' After column 2 of a data row is edited, rebuilds the column 4 combo for that row from the
    ''' catalog (Blgdata.Kt_Kui) and keeps the thickness when it is still valid. The RowIndex test
    ''' skips the header row.
    ''' </summary>
    Private Sub GridofTgt_CellEndEdit(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridofTgt.CellEndEdit
        Dim Grid As AEC_GRID = DirectCast(sender, AEC_GRID)
        Dim p As Integer
        Dim q As Integer
        Dim B As Integer
        '
        If e.ColumnIndex = 2 And e.RowIndex >= 0 Then           '杭形が選択された場合
            '杭種の使用可否を設定する
            Grid.Set_DisabledComboBoxEnabled(e.RowIndex, 4, True)
            ' Val turns empty or non-numeric text into 0, so a blank value disables column 4.
            If Val(Grid.Rows(e.RowIndex).Cells(2).Value) = 0.0 Then
                Grid.Set_DisabledComboBoxEnabled(e.RowIndex, 4, False)
                Exit Sub
            End If
            '
            Dim Kuikei As Double = Val(Grid.Rows(e.RowIndex).Cells(2).Value)
            Dim Atsu As Double = Val(Grid.Rows(e.RowIndex).Cells(4).Value)
            B = 0
            ' Exact Double comparison. When a match is found, Exit For leaves p at the matching
            ' catalog index, and the lines below depend on that.
            For p = 0 To Blgdata.Kt_Num - 1
                If Kuikei = Blgdata.Kt_Kui(p).Kuikei Then
                    B = 1
                    Exit For
                End If
            Next p
            '
            If B = 0 Then
                Grid.Set_DisabledComboBoxEnabled(e.RowIndex, 4, False)
                Exit Sub
            End If
            '
            Grid.Set_GridofCell_DisabledComboBox(4, e.RowIndex, Cmb_Data_Ats(p), 0)
            B = 0
            ' The code relies on Cmb_Data_Ats(p) listing thicknesses in the same order as
            ' Kt_Kui(p).Atsu. For example, if column 2 holds 600 matching entry 1 and column 4
            ' holds 12 found at Atsu(2), the cell becomes Cmb_Data_Ats(1).Item(2). A thickness of
            ' 13 that is not listed falls back to Item(0).
            For q = 0 To Blgdata.Kt_Kui(p).Ns - 1
                If Atsu = Blgdata.Kt_Kui(p).Atsu(q) Then
                    B = 1
                    Exit For
                End If
            Next q
            '
            If B = 0 Then
                Grid.Rows(e.RowIndex).Cells(4).Value = Cmb_Data_Ats(p).Item(0)
                Exit Sub
            End If
            Grid.Rows(e.RowIndex).Cells(4).Value = Cmb_Data_Ats(p).Item(q)
        End If
    End Sub
    
    ''' <summary>
    ''' Computes the vertical extent xxx of the pile before redrawing the layout. It is the length
    ''' in Txt_gm00 times the cosine of the angle in Txt_gm01 (degrees). For example, length 20 at
    ''' 10° gives 20 × 0.9848 = 19.70.
    ''' </summary>
    Private Sub GridofTgt_CellEnter(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridofTgt.CellEnter
        Dim Grid As AEC_GRID = DirectCast(sender, AEC_GRID)
        Dim xxx As Double
        If Sel_Number = 0 Then
            If KUm_Number = 0 Then
                xxx = Val(Txt_gm00.Text) * Math.Cos(Val(Txt_gm01.Text) * (Math.PI) / 180)
            Else
                ' Only when Sel_Number = 0 and KUm_Number ≠ 0 is half of (Jobu_Up − Jobu_Dw) added
                ' before projecting. For example, (20 + 1.0/2) × 0.9848 = 20.19.
                xxx = (Val(Txt_gm00.Text) + (Blgdata.Kihon.Jobu_Up - Blgdata.Kihon.Jobu_Dw) / 2) * Math.Cos(Val(Txt_gm01.Text) * (Math.PI) / 180)
            End If
        Else
            xxx = Val(Txt_gm00.Text) * Math.Cos(Val(Txt_gm01.Text) * (Math.PI) / 180)
        End If
        '
        '杭配置図処理
        Draw_KuiSun.Draw_Kui_Tgt(Pic_bm, Pic_gm, Grid, xxx)
    End Sub
    
    ''' <summary>
    ''' Identical to CellEnter, so the diagram is redrawn both when a cell gains focus and when it
    ''' loses it. Any change to the xxx formula must be made in both handlers.
    ''' </summary>
    Private Sub GridofTgt_CellLeave(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridofTgt.CellLeave
        Dim Grid As AEC_GRID = DirectCast(sender, AEC_GRID)
        Dim xxx As Double
        '
        If Sel_Number = 0 Then
            If KUm_Number = 0 Then
                xxx = Val(Txt_gm00.Text) * Math.Cos(Val(Txt_gm01.Text) * (Math.PI) / 180)
            Else
                xxx = (Val(Txt_gm00.Text) + (Blgdata.Kihon.Jobu_Up - Blgdata.Kihon.Jobu_Dw) / 2) * Math.Cos(Val(Txt_gm01.Text) * (Math.PI) / 180)
            End If
        Else
            xxx = Val(Txt_gm00.Text) * Math.Cos(Val(Txt_gm01.Text) * (Math.PI) / 180)
        End If
        '
        '杭配置図処理
        Draw_KuiSun.Draw_Kui_Tgt(Pic_bm, Pic_gm, Grid, xxx)
    End Sub
    
#Region "コンポーネント処理"
    
    Private Sub Set_Grid_KuiSgn(Grid As AEC_GRID)
        Grid.AEC_LineMenuFlag = True
        Grid.Set_GridofRowCount_TxtAll(1)
        '
        Grid.AllowUserToAddRows = False
        Grid.AllowUserToDeleteRows = False
        Grid.AllowUserToResizeRows = False
        Grid.AllowUserToResizeColumns = False
        Grid.BorderStyle = System.Windows.Forms.BorderStyle.None
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        '
        Grid.StandardTab = True
        Grid.ColumnHeadersVisible = False
        Grid.RowHeadersWidth = 116
        Grid.Columns(0).Width = 126
        Grid.RowCount = 5
        Grid.Font = moFnt
        Dim i As Integer
        ' Width is the row header plus the single column, 116 + 126 = 242. Height starts at 1 and
        ' gains 21 per row, giving 1 + 5 × 21 = 106.
        Dim Wid As Single = Grid.RowHeadersWidth + Grid.Columns(0).Width
        Dim Hgt As Single = 1
        '
        For i = 0 To Grid.RowCount - 1
            Grid.Rows(i).Height = 21
            Hgt = Hgt + Grid.Rows(i).Height
        Next
        '
        Grid.Width = CInt(Wid)
        Grid.Height = CInt(Hgt)
        Grid.Rows(0).HeaderCell.Value = "部材幅  (mm)"
        Grid.Rows(1).HeaderCell.Value = "部材高さ(mm)"
        Grid.Rows(2).HeaderCell.Value = "A(cm2)"
        Grid.Rows(3).HeaderCell.Value = "I (cm4)"
        Grid.Rows(4).HeaderCell.Value = "I'(cm4)"
        '
        Grid.Set_KetaMoji(0, "##0.0", True)
        ' Setting and then deselecting the current cell leaves no cell highlighted when the grid
        ' is first shown. Any exception is ignored.
        Try
            Grid.CurrentCell = Grid.Item(0, 0)
            Grid.CurrentCell.Selected = False
            Grid.CurrentRow.Selected = False
        Catch ex As Exception
        End Try
    End Sub
    
    ''' <summary>
    ''' Fills the five rows in the same order as the row labels, from pile row Pil_Ret of
    ''' Pile(KuHNum(0)). Each value is shown with one decimal, so 12.34 appears as "12.3".
    ''' </summary>
    Private Sub Set_Grid_KuiSgnKKS_Data(Grid As AEC_GRID)
        Grid.Rows(0).Cells(0).Value = Format(Pile(KuHNum(0)).KRow(Pil_Ret).Kui.KKS.m_dD, "##0.0")
        Grid.Rows(1).Cells(0).Value = Format(Pile(KuHNum(0)).KRow(Pil_Ret).Kui.KKS.m_dt, "##0.0")
        Grid.Rows(2).Cells(0).Value = Format(Pile(KuHNum(0)).KRow(Pil_Ret).Kui.KKS.m_dAs(0), "##0.0")
        Grid.Rows(3).Cells(0).Value = Format(Pile(KuHNum(0)).KRow(Pil_Ret).Kui.KKS.m_dIs(0), "##0.0")
        Grid.Rows(4).Cells(0).Value = Format(Pile(KuHNum(0)).KRow(Pil_Ret).Kui.KKS.m_dI2(0), "##0.0")
    End Sub
    
    ''' <summary>
    ''' Reverse of the setter, but for a row p given by the caller instead of Pil_Ret. Val makes an
    ''' empty cell 0, and only the one-decimal text shown is stored back.
    ''' </summary>
    Private Sub Get_Grid_KuiSgnKKS_Data(Grid As AEC_GRID, p As Integer)
        Pile(KuHNum(0)).KRow(p).Kui.KKS.m_dD = Val(Grid.Rows(0).Cells(0).Value)
        Pile(KuHNum(0)).KRow(p).Kui.KKS.m_dt = Val(Grid.Rows(1).Cells(0).Value)
        Pile(KuHNum(0)).KRow(p).Kui.KKS.m_dAs(0) = Val(Grid.Rows(2).Cells(0).Value)
        Pile(KuHNum(0)).KRow(p).Kui.KKS.m_dIs(0) = Val(Grid.Rows(3).Cells(0).Value)
        Pile(KuHNum(0)).KRow(p).Kui.KKS.m_dI2(0) = Val(Grid.Rows(4).Cells(0).Value)
    End Sub
    
    ''' <summary>
    ''' Lays out the joint grid: joint position, material combo, A, I, I' and reduction rate, each
    ''' with its help text and number format.
    ''' </summary>
    Private Sub Set_Grid_TgtKKS(Grid As AEC_GRID)
        Grid.AEC_LineMenuFlag = True
        Grid.Set_GridofRowCount_TxtAll(6)
        '
        If KUI_S_FLG = 0 Then
            Grid.Set_GridofCol_ComboBox(1, "SKK400|SKK490", 0)
        Else
            Grid.Set_GridofCol_ComboBox(1, "SKK400|SKK490|SM490Y相当|SM570相当", 0)
        End If
        '
        Grid.AllowUserToAddRows = False
        Grid.AllowUserToDeleteRows = False
        Grid.AllowUserToResizeRows = False
        Grid.AllowUserToResizeColumns = False
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        '
        Grid.StandardTab = True
        Grid.RowHeadersWidth = 30
        Grid.ColumnHeadersHeight = 25
        Dim Wid As Single = Grid.RowHeadersWidth + 0
        Dim Hgt As Single = Grid.ColumnHeadersHeight + 0
        '
        For i As Integer = 0 To Grid.ColumnCount - 1
            Select Case i
                Case 0                  '継手位置
                    Grid.Columns(i).Width = 100
                
                Case 1                  '杭種
                    Grid.Columns(i).Width = 95
                
                Case 2 To 4             '杭特性
                    Grid.Columns(i).Width = 100
                
                Case 5                  '低減率
                    Grid.Columns(i).Width = 88
                
                Case 6
                    Grid.Columns(i).Width = 111
                    '
            End Select
            Wid = Wid + Grid.Columns(i).Width
        Next
        '
        Grid.RowCount = 10
        For i As Integer = 0 To Grid.RowCount - 1
            Grid.Rows(i).Height = 21
        Next
        '
        Hgt = Hgt + Grid.Rows(0).Height * 3
        Grid.BorderStyle = System.Windows.Forms.BorderStyle.None
        Grid.Width = Wid + 17
        Grid.Height = Hgt
        Grid.AEC_HelpMsgTxt(0, 0) = "継手位置の標高を入力します"
        Grid.AEC_HelpMsgTxt(1, 0) = "継手位置以降の鋼材の材質を指定します"
        Grid.AEC_HelpMsgTxt(2, 0) = "継手位置以降の断面積を入力します"
        Grid.AEC_HelpMsgTxt(3, 0) = "継手位置以降の断面二次モーメント（面内）を入力します"
        Grid.AEC_HelpMsgTxt(4, 0) = "継手位置以降の断面二次モーメント（面外）を入力します"
        Grid.AEC_HelpMsgTxt(5, 0) = "継手位置低減率を入力します"
        Grid.Columns(0).HeaderText = "継手位置(m)"
        Grid.Columns(1).HeaderText = "杭種"
        Grid.Columns(2).HeaderText = "A(cm2)"
        Grid.Columns(3).HeaderText = "I (cm4)"
        Grid.Columns(4).HeaderText = "I'(cm4)"
        Grid.Columns(5).HeaderText = "低減率(%)"
        '
        Grid.Set_KetaMoji(0, "##0.000", True)
        Grid.Set_KetaMoji(2, "##0.0", True)
        Grid.Set_KetaMoji(3, "##0.0", True)
        Grid.Set_KetaMoji(4, "##0.0", True)
        Grid.Set_KetaMoji(5, "##0.0", True)
    End Sub
    
#End Region
    
End Class
