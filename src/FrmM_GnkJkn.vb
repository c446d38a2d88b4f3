' Gathers this tab's numeric text boxes into arrays, moves values between those boxes and the
' Blgdata.Gnk record, and compares that record with Chk_Blg.Gnk. Set_Control_Gnk must run before
' SetTabData_Gnk or GetTabData_Gnk, because both address the boxes only through the arrays it
' fills. Shared handlers serve every box: entering shows a status message chosen from digits in
' the box's name, mouse down toggles select-all, and leaving reformats the text to a precision
' chosen from the last two digits of the name. MD_TXT_SEL_FLG is the state that links the enter,
' mouse down and leave handlers. A tab-change handler passes the selected page to Draw_BK and may
' refresh a display window.
Partial Public Class FrmM_GnkJkn
    Inherits System.Windows.Forms.Form

    Private Sub FrmM_GnkJkn_Load(sender As Object, e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' Builds the control arrays so later loops can address boxes by row and column, then gives
    ''' every gathered box the font moFnt.
    ''' </summary>
    Public Sub Set_Control_Gnk()
        Dim i As Integer

        ReDim Txt_gm80(5)

        i = 0

        ' 警報検出アドレスオプション
        Txt_gm0852.Visible = False
        Txt_gm0853.Visible = False
        Label577.Visible = False
        Label578.Visible = False
        Label579.Visible = False
        Label580.Visible = False
        Gpb_gm0811.Visible = False
        Gpb_gm0820.Visible = False

        ' Txt_gm8F has 9 rows by 3 columns (upper bounds 8 and 2), filled row by row from
        ' Txt_gm0800 to Txt_gm0826, so box 08nn sits at row nn \ 3, column nn Mod 3; for example,
        ' Txt_gm0814 is (4, 2).
        ReDim Txt_gm8F(8, 2)
        Txt_gm8F(0, 0) = Txt_gm0800 '(文字列）
        Txt_gm8F(0, 1) = Txt_gm0801
        Txt_gm8F(0, 2) = Txt_gm0802
        Txt_gm8F(1, 0) = Txt_gm0803
        Txt_gm8F(1, 1) = Txt_gm0804
        Txt_gm8F(1, 2) = Txt_gm0805
        Txt_gm8F(2, 0) = Txt_gm0806
        Txt_gm8F(2, 1) = Txt_gm0807
        Txt_gm8F(2, 2) = Txt_gm0808
        Txt_gm8F(3, 0) = Txt_gm0809
        Txt_gm8F(3, 1) = Txt_gm0810
        Txt_gm8F(3, 2) = Txt_gm0811
        Txt_gm8F(4, 0) = Txt_gm0812
        Txt_gm8F(4, 1) = Txt_gm0813
        Txt_gm8F(4, 2) = Txt_gm0814
        Txt_gm8F(5, 0) = Txt_gm0815
        Txt_gm8F(5, 1) = Txt_gm0816
        Txt_gm8F(5, 2) = Txt_gm0817
        Txt_gm8F(6, 0) = Txt_gm0818
        Txt_gm8F(6, 1) = Txt_gm0819
        Txt_gm8F(6, 2) = Txt_gm0820
        Txt_gm8F(7, 0) = Txt_gm0821
        Txt_gm8F(7, 1) = Txt_gm0822   'TabPageB-3
        Txt_gm8F(7, 2) = Txt_gm0823
        Txt_gm8F(8, 0) = Txt_gm0824
        Txt_gm8F(8, 1) = Txt_gm0825
        Txt_gm8F(8, 2) = Txt_gm0826

        ' Txt_gm8M is 2 by 2, filled row by row from Txt_gm0838 to Txt_gm0841, matching GanmaM(i,
        ' j) in GetTabData_Gnk and SetTabData_Gnk.
        ReDim Txt_gm8M(1, 1)
        Txt_gm8M(0, 0) = Txt_gm0838   'TabPageB-3
        Txt_gm8M(0, 1) = Txt_gm0839
        Txt_gm8M(1, 0) = Txt_gm0840
        Txt_gm8M(1, 1) = Txt_gm0841

        ' Txt_gm8B is 2 by 3 from Txt_gm0830 to Txt_gm0835. Txt_gm8S takes 0836, 0837 and then
        ' 0847, which is not the next number, so index 2 maps to GnmA_Std through Txt_gm0847.
        ReDim Txt_gm8B(1, 2)
        ReDim Txt_gm8S(2)
        Txt_gm8B(0, 0) = Txt_gm0830   'TabPageB-3
        Txt_gm8B(0, 1) = Txt_gm0831
        Txt_gm8B(0, 2) = Txt_gm0832
        Txt_gm8B(1, 0) = Txt_gm0833
        Txt_gm8B(1, 1) = Txt_gm0834
        Txt_gm8B(1, 2) = Txt_gm0835

        Txt_gm8S(0) = Txt_gm0836
        Txt_gm8S(1) = Txt_gm0837
        Txt_gm8S(2) = Txt_gm0847

        ' Txt_gm8I(0..4) holds Txt_gm0842 to Txt_gm0846 in order, lining up with GanmaI(0..4).
        ReDim Txt_gm8I(4)
        Txt_gm8I(0) = Txt_gm0842
        Txt_gm8I(1) = Txt_gm0843
        Txt_gm8I(2) = Txt_gm0844
        Txt_gm8I(3) = Txt_gm0845
        Txt_gm8I(4) = Txt_gm0846

        ' ReDim without Preserve discards the six-slot array made at the top and creates 17 slots
        ' for Txt_gm0850 to Txt_gm0866.
        ReDim Txt_gm80(16)   ' Tab_B_3 End
        Txt_gm80(0) = Txt_gm0850
        Txt_gm80(1) = Txt_gm0851
        ' Txt_gm0852 and Txt_gm0853 were hidden above but are still placed here, so they still get
        ' the font and the shared event handlers.
        Txt_gm80(2) = Txt_gm0852
        Txt_gm80(3) = Txt_gm0853
        Txt_gm80(4) = Txt_gm0854
        Txt_gm80(5) = Txt_gm0855
        Txt_gm80(6) = Txt_gm0856
        Txt_gm80(7) = Txt_gm0857
        Txt_gm80(8) = Txt_gm0858
        Txt_gm80(9) = Txt_gm0859
        Txt_gm80(10) = Txt_gm0860
        Txt_gm80(11) = Txt_gm0861
        Txt_gm80(12) = Txt_gm0862
        Txt_gm80(13) = Txt_gm0863
        Txt_gm80(14) = Txt_gm0864
        Txt_gm80(15) = Txt_gm0865
        Txt_gm80(16) = Txt_gm0866

        ' These fixed bounds must match the ReDim sizes above; the later loops use Length or
        ' UBound and so follow whatever size is set.
        For i = 0 To 8
            Txt_gm8F(i, 0).Font = moFnt
            Txt_gm8F(i, 1).Font = moFnt
            Txt_gm8F(i, 2).Font = moFnt
        Next

        For i = 0 To 1
            Txt_gm8M(i, 0).Font = moFnt
            Txt_gm8M(i, 1).Font = moFnt
        Next

        For i = 0 To 1
            Txt_gm8B(i, 0).Font = moFnt
            Txt_gm8B(i, 1).Font = moFnt
            Txt_gm8B(i, 2).Font = moFnt
        Next

        For i = 0 To Txt_gm8S.Length - 1
            Txt_gm8S(i).Font = moFnt
        Next

        For i = 0 To Txt_gm8I.Length - 1
            Txt_gm8I(i).Font = moFnt
        Next

        For i = 0 To UBound(Txt_gm80)
            Txt_gm80(i).Font = moFnt
        Next
    End Sub

    ''' <summary>
    ''' Returns 0 when every field the tab edits equals its counterpart in Chk_Blg.Gnk, and -1 if
    ''' any differs. The loops never exit early, so one mismatch or many gives the same -1.
    ''' GetTabData_Gnk writes exactly these fields, so running it first compares the tab's current
    ''' input against Chk_Blg.Gnk.
    ''' </summary>
    Public Function ChkTabData_Gnk() As Integer  'TabPageB-3
        Dim i, j As Integer
        ' This 0 survives only if none of the comparisons below finds a difference.
        ChkTabData_Gnk = 0
        '----------line フレーム材料条件 ------------
        For i = 0 To 8
            For j = 0 To 2
                If Blgdata.Gnk.GanmaF(i, j) <> Chk_Blg.Gnk.GanmaF(i, j) Then ChkTabData_Gnk = -1
            Next j
        Next i

        For i = 0 To 1
            For j = 0 To 2
                If Blgdata.Gnk.GanmaB(i, j) <> Chk_Blg.Gnk.GanmaB(i, j) Then ChkTabData_Gnk = -1
            Next j
        Next i

        If Blgdata.Gnk.GnmB_Std <> Chk_Blg.Gnk.GnmB_Std Then ChkTabData_Gnk = -1
        If Blgdata.Gnk.GnmM_Std <> Chk_Blg.Gnk.GnmM_Std Then ChkTabData_Gnk = -1
        If Blgdata.Gnk.GnmA_Std <> Chk_Blg.Gnk.GnmA_Std Then ChkTabData_Gnk = -1

        For i = 0 To 4
            If Blgdata.Gnk.GanmaI(i) <> Chk_Blg.Gnk.GanmaI(i) Then ChkTabData_Gnk = -1
        Next i

        For i = 0 To 1
            For j = 0 To 1
                If Blgdata.Gnk.GanmaM(i, j) <> Chk_Blg.Gnk.GanmaM(i, j) Then ChkTabData_Gnk = -1
            Next j
        Next i

        If Blgdata.Gnk.EpF <> Chk_Blg.Gnk.EpF Then ChkTabData_Gnk = -1
        If Blgdata.Gnk.Wlim <> Chk_Blg.Gnk.Wlim Then ChkTabData_Gnk = -1
    End Function

    ''' <summary>
    ''' Copies each box into Blgdata.Gnk with Val, which reads the leading numeric part of the text.
    ''' Blank or non-numeric input therefore stores 0 instead of raising an error. The array
    ''' positions mirror SetTabData_Gnk, so the two methods are inverses apart from display
    ''' rounding.
    ''' </summary>
    Public Sub GetTabData_Gnk()
        Dim i, j As Integer
        For i = 0 To 8
            For j = 0 To 2
                Blgdata.Gnk.GanmaF(i, j) = Val(Txt_gm8F(i, j).Text)
            Next j
        Next i

        For i = 0 To 1
            For j = 0 To 2
                Blgdata.Gnk.GanmaB(i, j) = Val(Txt_gm8B(i, j).Text)
            Next j
        Next i

        Blgdata.Gnk.GnmB_Std = Val(Txt_gm8S(0).Text)
        Blgdata.Gnk.GnmM_Std = Val(Txt_gm8S(1).Text)
        Blgdata.Gnk.GnmA_Std = Val(Txt_gm8S(2).Text)

        For i = 0 To 4
            Blgdata.Gnk.GanmaI(i) = Val(Txt_gm8I(i).Text)
        Next i

        For i = 0 To 1
            For j = 0 To 1
                Blgdata.Gnk.GanmaM(i, j) = Val(Txt_gm8M(i, j).Text)
            Next j
        Next i

        Blgdata.Gnk.EpF = Val(Txt_gm0850.Text)          'TabPageB-3
        Blgdata.Gnk.Wlim = Val(Txt_gm0851.Text)         'TabPageB-3

    End Sub

    ''' <summary>
    ''' Writes Blgdata.Gnk into the boxes. Most values get two decimals, so a stored 1.234 shows as
    ''' "1.23", and GetTabData_Gnk would read it back as 1.23.
    ''' </summary>
    Public Sub SetTabData_Gnk()
        Dim i, j As Integer
        For i = 0 To 8
            For j = 0 To 2
                Txt_gm8F(i, j).Text = Format(Blgdata.Gnk.GanmaF(i, j), "#0.00")
            Next j
        Next i

        For i = 0 To 1
            For j = 0 To 2
                Txt_gm8B(i, j).Text = Format(Blgdata.Gnk.GanmaB(i, j), "#0.00")
            Next j
        Next i

        Txt_gm8S(0).Text = Format(Blgdata.Gnk.GnmB_Std, "#0.00")
        Txt_gm8S(1).Text = Format(Blgdata.Gnk.GnmM_Std, "#0.00")
        Txt_gm8S(2).Text = Format(Blgdata.Gnk.GnmA_Std, "#0.00")

        For i = 0 To 4
            Txt_gm8I(i).Text = Format(Blgdata.Gnk.GanmaI(i), "#0.00")
        Next i

        For i = 0 To 1
            For j = 0 To 1
                Txt_gm8M(i, j).Text = Format(Blgdata.Gnk.GanmaM(i, j), "#0.00")
            Next j
        Next i

        ' These two precisions match cases 50 and 51 in Leave_Txt_gm08, so leaving either box does
        ' not change the digits shown.
        Txt_gm0850.Text = Format$(Blgdata.Gnk.EpF, "0.0000000")   'TabPageB-3
        Txt_gm0851.Text = Format$(Blgdata.Gnk.Wlim, "0.0000")     'TabPageB-3

    End Sub

    ''' <summary>
    ''' Clearing MD_TXT_SEL_FLG here means the first mouse down after entering selects all the text.
    ''' The two numbers taken from the name are passed to Msg_Lst.Disp_Msg with 0 between them, and
    ''' its result becomes the status bar text.
    ''' </summary>
    Private Sub Txt_gm_Enter(sender As Object, e As System.EventArgs) Handles _
        Txt_gm0800.Enter, Txt_gm0801.Enter, Txt_gm0802.Enter, Txt_gm0803.Enter, Txt_gm0804.Enter,
        Txt_gm0805.Enter, Txt_gm0806.Enter, Txt_gm0807.Enter, Txt_gm0808.Enter, Txt_gm0809.Enter,
        Txt_gm0810.Enter, Txt_gm0811.Enter, Txt_gm0812.Enter, Txt_gm0813.Enter, Txt_gm0814.Enter,
        Txt_gm0815.Enter, Txt_gm0816.Enter, Txt_gm0817.Enter, Txt_gm0818.Enter, Txt_gm0819.Enter,
        Txt_gm0820.Enter, Txt_gm0821.Enter, Txt_gm0822.Enter, Txt_gm0823.Enter, Txt_gm0824.Enter,
        Txt_gm0825.Enter, Txt_gm0826.Enter, Txt_gm0830.Enter, Txt_gm0831.Enter, Txt_gm0832.Enter,
        Txt_gm0833.Enter, Txt_gm0834.Enter, Txt_gm0835.Enter, Txt_gm0836.Enter, Txt_gm0837.Enter,
        Txt_gm0838.Enter, Txt_gm0839.Enter, Txt_gm0840.Enter, Txt_gm0841.Enter, Txt_gm0842.Enter,
        Txt_gm0843.Enter, Txt_gm0844.Enter, Txt_gm0845.Enter, Txt_gm0846.Enter, Txt_gm0847.Enter,
        Txt_gm0850.Enter, Txt_gm0851.Enter, Txt_gm0852.Enter, Txt_gm0853.Enter, Txt_gm0854.Enter,
        Txt_gm0855.Enter, Txt_gm0856.Enter, Txt_gm0857.Enter, Txt_gm0858.Enter, Txt_gm0859.Enter,
        Txt_gm0860.Enter, Txt_gm0861.Enter, Txt_gm0862.Enter, Txt_gm0863.Enter, Txt_gm0864.Enter,
        Txt_gm0865.Enter, Txt_gm0866.Enter


        Dim txt_Index(1) As Integer
        Dim txt As TextBox

        txt = CType(sender, TextBox)
        ' Mid$ is 1-based: for Txt_gm0845, characters 9-10 give 45 and characters 7-8 give 8. An
        ' 11-character name ending in A or B adds 100 or 200 to the second number.
        txt_Index(1) = Val(Mid$(txt.Name, 9, 2))
        txt_Index(0) = Val(Mid$(txt.Name, 7, 2))

        If Len(txt.Name) = 11 Then
            If Mid$(txt.Name, 11, 1) = "A" Then
                txt_Index(1) = txt_Index(1) + 100
            ElseIf Mid$(txt.Name, 11, 1) = "B" Then
                txt_Index(1) = txt_Index(1) + 200
            End If
        End If

        MD_TXT_SEL_FLG = False

        Msg_Lst.Set_Type_Number(sender)
        ToolStripStatusLabel1.Text = Msg_Lst.Disp_Msg(txt_Index(0), 0, txt_Index(1))
    End Sub

    ''' <summary>
    ''' Flips MD_TXT_SEL_FLG on each press and selects all only when the flag becomes True. After
    ''' entering, the first click selects the whole text, the second only places the caret, and the
    ''' third selects again.
    ''' </summary>
    Private Sub Txt_gm_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles _
         Txt_gm0800.MouseDown, Txt_gm0801.MouseDown, Txt_gm0802.MouseDown, Txt_gm0803.MouseDown, Txt_gm0804.MouseDown,
         Txt_gm0805.MouseDown, Txt_gm0806.MouseDown, Txt_gm0807.MouseDown, Txt_gm0808.MouseDown, Txt_gm0809.MouseDown,
         Txt_gm0810.MouseDown, Txt_gm0811.MouseDown, Txt_gm0812.MouseDown, Txt_gm0813.MouseDown, Txt_gm0814.MouseDown,
         Txt_gm0815.MouseDown, Txt_gm0816.MouseDown, Txt_gm0817.MouseDown, Txt_gm0818.MouseDown, Txt_gm0819.MouseDown,
         Txt_gm0820.MouseDown, Txt_gm0821.MouseDown, Txt_gm0822.MouseDown, Txt_gm0823.MouseDown, Txt_gm0824.MouseDown,
         Txt_gm0825.MouseDown, Txt_gm0826.MouseDown, Txt_gm0830.MouseDown, Txt_gm0831.MouseDown, Txt_gm0832.MouseDown,
         Txt_gm0833.MouseDown, Txt_gm0834.MouseDown, Txt_gm0835.MouseDown, Txt_gm0836.MouseDown, Txt_gm0837.MouseDown,
         Txt_gm0838.MouseDown, Txt_gm0839.MouseDown, Txt_gm0840.MouseDown, Txt_gm0841.MouseDown, Txt_gm0842.MouseDown,
         Txt_gm0843.MouseDown, Txt_gm0844.MouseDown, Txt_gm0845.MouseDown, Txt_gm0846.MouseDown, Txt_gm0847.MouseDown,
         Txt_gm0850.MouseDown, Txt_gm0851.MouseDown, Txt_gm0852.MouseDown, Txt_gm0853.MouseDown, Txt_gm0854.MouseDown,
         Txt_gm0855.MouseDown, Txt_gm0856.MouseDown, Txt_gm0857.MouseDown, Txt_gm0858.MouseDown, Txt_gm0859.MouseDown,
         Txt_gm0860.MouseDown, Txt_gm0861.MouseDown, Txt_gm0862.MouseDown, Txt_gm0863.MouseDown, Txt_gm0864.MouseDown,
         Txt_gm0865.MouseDown, Txt_gm0866.MouseDown


        Dim txt As TextBox
        txt = CType(sender, TextBox)
        If MD_TXT_SEL_FLG = False Then  'まだマウスダウンが実行されていない
            MD_TXT_SEL_FLG = True
        ElseIf MD_TXT_SEL_FLG = True Then 'すでに一度マウスダウンが実行されている
            MD_TXT_SEL_FLG = False
        End If
        If MD_TXT_SEL_FLG = True Then
            txt.SelectAll()
        End If
    End Sub

    Private Sub Txt_gm_Leave(sender As Object, e As System.EventArgs) Handles _
        Txt_gm0800.Leave, Txt_gm0801.Leave, Txt_gm0802.Leave, Txt_gm0803.Leave, Txt_gm0804.Leave,
        Txt_gm0805.Leave, Txt_gm0806.Leave, Txt_gm0807.Leave, Txt_gm0808.Leave, Txt_gm0809.Leave,
        Txt_gm0810.Leave, Txt_gm0811.Leave, Txt_gm0812.Leave, Txt_gm0813.Leave, Txt_gm0814.Leave,
        Txt_gm0815.Leave, Txt_gm0816.Leave, Txt_gm0817.Leave, Txt_gm0818.Leave, Txt_gm0819.Leave,
        Txt_gm0820.Leave, Txt_gm0821.Leave, Txt_gm0822.Leave, Txt_gm0823.Leave, Txt_gm0824.Leave,
        Txt_gm0825.Leave, Txt_gm0826.Leave, Txt_gm0830.Leave, Txt_gm0831.Leave, Txt_gm0832.Leave,
        Txt_gm0833.Leave, Txt_gm0834.Leave, Txt_gm0835.Leave, Txt_gm0836.Leave, Txt_gm0837.Leave,
        Txt_gm0838.Leave, Txt_gm0839.Leave, Txt_gm0840.Leave, Txt_gm0841.Leave, Txt_gm0842.Leave,
        Txt_gm0843.Leave, Txt_gm0844.Leave, Txt_gm0845.Leave, Txt_gm0846.Leave, Txt_gm0847.Leave,
        Txt_gm0850.Leave, Txt_gm0851.Leave, Txt_gm0852.Leave, Txt_gm0853.Leave, Txt_gm0854.Leave,
         Txt_gm0855.Leave, Txt_gm0856.Leave, Txt_gm0857.Leave, Txt_gm0858.Leave, Txt_gm0859.Leave,
         Txt_gm0860.Leave, Txt_gm0861.Leave, Txt_gm0862.Leave, Txt_gm0863.Leave, Txt_gm0864.Leave,
         Txt_gm0865.Leave, Txt_gm0866.Leave

        Dim Tabcnt, Index As Integer
        Dim txt As TextBox
        txt = CType(sender, TextBox)
        ' Characters 8-10 of the name give a three-digit number, for example 851 from Txt_gm0851.
        ' CInt needs those characters to be digits, which holds for every name in the Handles
        ' list.
        Index = CInt(Mid$(txt.Name, 8, 3))

        ' Int(851 / 100) = 8, and 851 - 800 leaves 51, the index Leave_Txt_gm08 uses to choose the
        ' format.
        Tabcnt = CInt(Int(Index / 100))
        Index = Index - Tabcnt * 100

        ' Clearing the flag here, as Enter also does, means returning to a box starts again with
        ' select-all on the first click.
        MD_TXT_SEL_FLG = False  '"キー操作でテキストボックスのフォーマット - 小数点の自動挿入"

        Leave_Txt_gm08(Index, txt)

    End Sub


    ''' <summary>
    ''' Rewrites the text with a fixed pattern for each index. Val converts the text first, so "abc"
    ''' becomes "0.00" at index 5, and "3.14159" becomes "3.1416" at index 51. Select Case takes the
    ''' first case that matches, and each index appears in only one case. An index with no case,
    ''' such as 48, keeps the text as typed.
    ''' </summary>
    Private Sub Leave_Txt_gm08(Index As Integer, Txt As TextBox)
        Select Case Index

            Case 58, 54, 59                'Text小数点なし
                ' "##0" rounds to a whole number but always keeps one digit, so 12.6 becomes "13"
                ' and 0 becomes "0".
                Txt.Text = Format$(Val(Txt.Text), "##0")
            Case 52, 62                    'Text 0.0
                Txt.Text = Format$(Val(Txt.Text), "0.0")
            Case 0 To 47, 53, 55 To 57, 64 To 66   'Text 0.00
                Txt.Text = Format$(Val(Txt.Text), "0.00")
            Case 60, 61, 63                '#.###
                Txt.Text = Format$(Val(Txt.Text), "#0.000")
            Case 51
                Txt.Text = Format$(Val(Txt.Text), "0.0000")
            Case 50
                Txt.Text = Format$(Val(Txt.Text), "0.0000000")
            Case Else

        End Select
    End Sub

    ''' <summary>
    ''' Reports the tab control's name and the selected page's name to Draw_BK. When the display
    ''' menu item is checked and Draw_BK.Sel_TabC_Index is 0 or more, it shows the display window
    ''' through FrmMain. If sw_KntPos is also non-zero, it passes both selected indexes to frmBKDsp.
    ''' </summary>
    Private Sub Tab_C_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles _
                Tab_C008.SelectedIndexChanged

        Dim TabC As TabControl
        TabC = CType(sender, TabControl)
        Try
            ' The page count check keeps SelectedTab from being read when the control has no
            ' pages. Any exception raised inside the Try is caught and discarded, so the tab still
            ' changes without a message.
            If TabC.TabPages.Count > 0 Then
                'タブ選択
                Draw_BK.Get_Tab_Index_Data(TabC.Name, TabC.SelectedTab.Name)
                'キャプチャ画面があればキャプチャ画面をタブに同期
                If FrmMain.MenuItem_Dsp_KuiPos.Checked And Draw_BK.Sel_TabC_Index >= 0 Then
                    FrmMain.frmDsp_Show(True, True)
                    '腐食を表示している時だけ 2016/09/01
                    If sw_KntPos <> 0 Then
                        frmBKDsp.Get_KuiPos_Data(Draw_BK.Sel_TabC_Index, Draw_BK.Sel_TabP_Index)
                    End If
                End If
            End If
        Catch excpt As Exception
        End Try

    End Sub

End Class
