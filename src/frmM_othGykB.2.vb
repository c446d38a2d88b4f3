' Prepares the form's controls for use by gathering designer controls into indexed arrays and
' single fields, creating a drawing surface for the picture box, and titling the tab from B_Index.
' Set_Control_GykB first assigns the edit members of both grids, then builds the arrays, then
' passes the two grids to their setup routines, and finally moves some group boxes. It must run
' after the designer controls exist, because every array slot and alias field holds Nothing until
' this method assigns it.
Partial Public Class FrmM_OthGykB
    Inherits System.Windows.Forms.Form

    Private Sub FrmM_OthGykB_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
    Public Sub Set_Control_GykB()
        Pic_gm = Me.Pic_gm0500
        ' The bitmap takes the client size at call time, so a 400×300 client area gives a 400×300
        ' image. Pic_bm draws into this bitmap, not onto the screen, and the image keeps that size
        ' if the box is later resized.
        Pic_gm.Image = New Bitmap(Pic_gm.ClientRectangle.Width, Pic_gm.ClientRectangle.Height)
        Pic_bm = Graphics.FromImage(Pic_gm.Image)

        ' Values 0 and 1 give set 1 of the normal-perpendicular and normal-parallel directions,
        ' and 2 and 3 give set 2. Any other value leaves the tab caption as the designer set it.
        Select Case Me.B_Index
            Case 0
                Tab_P500.Text = "法線直角方向１"
            Case 1
                Tab_P500.Text = "法線平行方向１"
            Case 2
                Tab_P500.Text = "法線直角方向２"
            Case 3
                Tab_P500.Text = "法線平行方向２"
        End Select
        '*******************************************************
        Grid_Data_Pst00 = GridofGPow00.Grid_Data_Pst
        Grid_Data_Ins00 = GridofGPow00.Grid_Data_Ins
        Grid_Data_Del00 = GridofGPow00.Grid_Data_Del
        Grid_Data_CIs00 = GridofGPow00.Grid_Data_CIs
        '*******************************************************
        Grid_Data_Pst01 = GridofGPow01.Grid_Data_Pst
        Grid_Data_Ins01 = GridofGPow01.Grid_Data_Ins
        Grid_Data_Del01 = GridofGPow01.Grid_Data_Del
        Grid_Data_CIs01 = GridofGPow01.Grid_Data_CIs
        '*******************************************************
        'ＴｅｘｔＢｏｘ
        '*******************************************************
        Txt_gm50 = New TextBox(3) {}
        Txt_gm50(0) = Txt_gm0500
        Txt_gm50(1) = Txt_gm0501
        Txt_gm50(2) = Txt_gm0502
        Txt_gm50(3) = Txt_gm0503
        For i As Integer = 0 To 3
            Txt_gm50(i).Font = moFnt
        Next i
        '*******************************************************
        Txt_gmHT = New TextBox(1, 3) {}
        Txt_gmHT(0, 0) = Txt_gm0504
        Txt_gmHT(0, 1) = Txt_gm0505
        Txt_gmHT(0, 2) = Txt_gm0506
        Txt_gmHT(0, 3) = Txt_gm0510
        Txt_gmHT(1, 0) = Txt_gm0507
        Txt_gmHT(1, 1) = Txt_gm0508
        Txt_gmHT(1, 2) = Txt_gm0509
        Txt_gmHT(1, 3) = Txt_gm0511

        For i As Integer = 0 To 1
            For k As Integer = 0 To 3
                Txt_gmHT(i, k).Font = moFnt
            Next k
        Next i
        '*******************************************************
        'グループボックス定義 
        '*******************************************************
        Gpb_gm50 = New GroupBox(6) {}
        ' The array index differs from the control number from here on. Index 6 holds Gpb_gm0509,
        ' and boxes 0506 to 0508 have no slot.
        Gpb_gm50(0) = Gpb_gm0500
        Gpb_gm50(1) = Gpb_gm0501
        Gpb_gm50(2) = Gpb_gm0502
        Gpb_gm50(3) = Gpb_gm0503
        Gpb_gm50(4) = Gpb_gm0504
        Gpb_gm50(5) = Gpb_gm0505
        Gpb_gm50(6) = Gpb_gm0509

        Gpb_gmHT1 = New GroupBox(3) {}
        ' The order is A, A, B, B, so even indexes hold the two 0506 boxes that the loop near the
        ' end moves.
        Gpb_gmHT1(0) = Gpb_gm0506A
        Gpb_gmHT1(1) = Gpb_gm0507A
        Gpb_gmHT1(2) = Gpb_gm0506B
        Gpb_gmHT1(3) = Gpb_gm0507B

        Gpb_gmHT2 = New GroupBox(1) {}
        Gpb_gmHT2(0) = Gpb_gm0508A
        Gpb_gmHT2(1) = Gpb_gm0508B

        Gpb_gmHT3 = Gpb_gm0509A

        'Open 用
        Opt_gmHT1 = New RadioButton(3) {}
        ' Opt_gmHT1 and Pnl_gmHT1 use the same order, 0507A, 0508A, 0507B, 0508B, so the same
        ' index names one radio button and its panel.
        Opt_gmHT1(0) = Opt_gm0507A
        Opt_gmHT1(1) = Opt_gm0508A
        Opt_gmHT1(2) = Opt_gm0507B
        Opt_gmHT1(3) = Opt_gm0508B

        Opt_gmHT2 = New RadioButton(3) {}
        Opt_gmHT2(0) = Opt_gm0505A
        Opt_gmHT2(1) = Opt_gm0506A
        Opt_gmHT2(2) = Opt_gm0505B
        Opt_gmHT2(3) = Opt_gm0506B

        Opt_gmHT3 = New RadioButton(1) {}
        Opt_gmHT3(0) = Opt_gm0509A
        Opt_gmHT3(1) = Opt_gm0509B

        '*******************************************************
        'パネル定義 
        '*******************************************************
        Pnl_gmHT1 = New Panel(3) {}
        Pnl_gmHT1(0) = Pnl_gm0507A
        Pnl_gmHT1(1) = Pnl_gm0508A
        Pnl_gmHT1(2) = Pnl_gm0507B
        Pnl_gmHT1(3) = Pnl_gm0508B
        '*******************************************************
        Gpb_gmYat = Gpb_gm0506
        '*******************************************************
        'Open 用
        Opt_gmFrk = New RadioButton(1) {}
        Opt_gmFrk(0) = Opt_gm0500A
        Opt_gmFrk(1) = Opt_gm0500B
        '*******************************************************
        Opt_gm5y0 = New RadioButton(1) {}
        Opt_gm5y0(0) = Opt_gm0500
        Opt_gm5y0(1) = Opt_gm0501
        '*******************************************************
        Opt_gm5y1 = New RadioButton(2) {}
        Opt_gm5y1(0) = Opt_gm0502
        Opt_gm5y1(1) = Opt_gm0503
        Opt_gm5y1(2) = Opt_gm0504
        '*******************************************************
        Opt_gm5y2 = New RadioButton(1) {}
        Opt_gm5y2(0) = Opt_gm0507
        Opt_gm5y2(1) = Opt_gm0508
        '*******************************************************
        Btn_gm50 = Btn_gm0505
        '*******************************************************
        Chk_gm50 = New CheckBox(2) {}
        Chk_gm50(0) = Chk_gm0500
        Chk_gm50(1) = Chk_gm0501
        Chk_gm50(2) = Chk_gm0502
        '*******************************************************
        'Combo
        '*******************************************************
        Cmb_gm50 = Cmb_gm0500
        '*******************************************************
        'GridDefine 
        '*******************************************************
        GridofGPow = GridofGPow00
        ' These two fields point to the grids placed on the form, so the setup calls below change
        ' those grid controls.
        GridofGJKj = GridofGPow01
        Call Set_Grid_GPow(GridofGPow)
        Call Set_Grid_GJKj(GridofGJKj)
        For i As Integer = 0 To 1
            ' i*2 gives indexes 0 and 2, so Gpb_gm0506A and Gpb_gm0506B are both placed at (580,
            ' 336) and overlap. The 0507 boxes keep their designer positions.
            Gpb_gmHT1(i * 2).Left = 580
            Gpb_gmHT1(i * 2).Top = 336
        Next i
        ' Gpb_gmHT3 is Gpb_gm0509A, and this fixed spot overrides where the designer placed it.
        Gpb_gmHT3.Left = 588
        Gpb_gmHT3.Top = 433
        'Double-Leftクリックイベントハンドラー追加
        Custom_Opt.AddHandlerToRadioButtons(Me)
    End Sub
End Class
