' Sizes the form, gathers the designer controls into indexed arrays, positions the overlapping
' group boxes and panels, sets up the grids and combo lists, and finally binds property names to
' input controls. Set_Control creates the drawing surface Pic_bm and the arrays Gpb_gm, Pnl_gm,
' Txt_gm, Cmb_gm, Txt_Kz, Cmb_Kz, Opt_gm and Opt_hk, so it must run before other code indexes
' them. It ends with RegisterBindings, which maps property names to controls on cde and the filler
' grid on cge, then has cde register its input handlers. Get_Highlight_Grid_Error passes grid
' error highlighting straight to cge. Set_Cmb_gm40 lists every pile row except the current one and
' records in CpLst which row each entry stands for.
Partial Public Class frmKuiSun
    Inherits System.Windows.Forms.Form

    Public Sub Set_Control()

        Dim n As Integer, ix As Double, iy As Double
        ' The scale factors are 4/3 horizontally and 1.25 vertically, so the width becomes 540*4/3
        ' = 720 and the height 615*1.25 = 768.75, which is rounded to 769 when stored in the
        ' Integer property.
        ix = 4 / 3
        iy = 25 / 20

        Me.Width = 540 * ix
        Me.Height = 615 * iy

        ' The bitmap takes the client size Pic_gm has at this moment and is not resized later
        ' here; anything drawn through Pic_bm lands on this image.
        Pic_gm.Image = New Bitmap(Pic_gm.ClientRectangle.Width, Pic_gm.ClientRectangle.Height)
        Pic_bm = Graphics.FromImage(Pic_gm.Image)

        ' An upper bound of 3 gives four slots, 0 to 3, filled in the order below.
        ReDim Gpb_gm(3)
        n = 0
        Gpb_gm(n) = Gpb_gm00 : n += 1
        Gpb_gm(n) = Gpb_gm01 : n += 1
        Gpb_gm(n) = Gpb_gm02 : n += 1
        Gpb_gm(n) = Gpb_gm11

        ' All four group boxes get the same position, x = 271*4/3 ≈ 361 and y = 2, so they
        ' overlap.
        For n = 0 To 3
            Gpb_gm(n).Left = 271 * ix
            Gpb_gm(n).Top = 2
        Next

        ReDim Pnl_gm(1)
        n = 0
        Pnl_gm(n) = Pnl_gm00 : n += 1
        Pnl_gm(n) = Pnl_gm01

        ' Both panels are placed directly under Pnl_gm02, at the same spot.
        For n = 0 To 1
            Pnl_gm(n).Left = Pnl_gm02.Left
            Pnl_gm(n).Top = Pnl_gm02.Top + Pnl_gm02.Height
        Next

        ' Pnl_gm03 and Pnl_gm04 are both placed directly under Pnl_gm09, overlapping each other.
        Pnl_gm03.Left = Pnl_gm09.Left
        Pnl_gm03.Top = Pnl_gm09.Top + Pnl_gm09.Height

        Pnl_gm04.Left = Pnl_gm09.Left
        Pnl_gm04.Top = Pnl_gm09.Top + Pnl_gm09.Height

        ' The array has 41 slots, 0 to 40, and each index matches the number in its control's
        ' name.
        ReDim Txt_gm(40)
        n = 0
        Txt_gm(n) = Txt_gm00 : n += 1
        Txt_gm(n) = Txt_gm01 : n += 1
        Txt_gm(n) = Txt_gm02 : n += 1
        Txt_gm(n) = Txt_gm03 : n += 1
        Txt_gm(n) = Txt_gm04 : n += 1
        Txt_gm(n) = Txt_gm05 : n += 1
        Txt_gm(n) = Txt_gm06 : n += 1
        Txt_gm(n) = Txt_gm07 : n += 1
        Txt_gm(n) = Txt_gm08 : n += 1
        Txt_gm(n) = Txt_gm09 : n += 1
        Txt_gm(n) = Txt_gm10 : n += 1
        Txt_gm(n) = Txt_gm11 : n += 1
        Txt_gm(n) = Txt_gm12 : n += 1
        Txt_gm(n) = Txt_gm13 : n += 1
        Txt_gm(n) = Txt_gm14 : n += 1
        Txt_gm(n) = Txt_gm15 : n += 1
        Txt_gm(n) = Txt_gm16 : n += 1
        Txt_gm(n) = Txt_gm17 : n += 1
        Txt_gm(n) = Txt_gm18 : n += 1
        Txt_gm(n) = Txt_gm19 : n += 1
        Txt_gm(n) = Txt_gm20 : n += 1
        Txt_gm(n) = Txt_gm21 : n += 1
        Txt_gm(n) = Txt_gm22 : n += 1
        Txt_gm(n) = Txt_gm23 : n += 1
        Txt_gm(n) = Txt_gm24 : n += 1
        Txt_gm(n) = Txt_gm25 : n += 1
        Txt_gm(n) = Txt_gm26 : n += 1
        Txt_gm(n) = Txt_gm27 : n += 1
        Txt_gm(n) = Txt_gm28 : n += 1
        Txt_gm(n) = Txt_gm29 : n += 1
        Txt_gm(n) = Txt_gm30 : n += 1
        Txt_gm(n) = Txt_gm31 : n += 1
        Txt_gm(n) = Txt_gm32 : n += 1
        Txt_gm(n) = Txt_gm33 : n += 1
        Txt_gm(n) = Txt_gm34 : n += 1
        Txt_gm(n) = Txt_gm35 : n += 1
        Txt_gm(n) = Txt_gm36 : n += 1
        Txt_gm(n) = Txt_gm37 : n += 1
        Txt_gm(n) = Txt_gm38 : n += 1
        Txt_gm(n) = Txt_gm39 : n += 1
        Txt_gm(n) = Txt_gm40

        ' The loop starts at 1 because Txt_gm(0) is the font source that every other box copies.
        For n = 1 To Txt_gm.Length - 1
            Txt_gm(n).Font = Txt_gm(0).Font
        Next

        ReDim Cmb_gm(3)
        n = 0
        Cmb_gm(n) = Cmb_gm00 : n += 1
        Cmb_gm(n) = Cmb_gm01 : n += 1
        Cmb_gm(n) = Cmb_gm02 : n += 1
        Cmb_gm(n) = Cmb_gm03

        ' Txt_Kz holds the same boxes as Txt_gm(2) to Txt_gm(4), which RegisterBindings maps to
        ' 杭径, 肉厚1 and 肉厚2.
        ReDim Txt_Kz(2)
        ReDim Cmb_Kz(2)
        n = 0
        Txt_Kz(n) = Txt_gm02 : n += 1
        Txt_Kz(n) = Txt_gm03 : n += 1
        Txt_Kz(n) = Txt_gm04
        n = 0
        Cmb_Kz(n) = Cmb_gm20 : n += 1
        Cmb_Kz(n) = Cmb_gm21 : n += 1
        Cmb_Kz(n) = Cmb_gm22
        For n = 0 To Cmb_Kz.Length - 1
            Cmb_Kz(n).Font = moFnt
        Next


        Set_Grid_Tgt(GridofTgt)                                     '数量表グリッド
        Set_Grid_TgtKKS(GridofKuiTgtSgn)                             '数量表グリッド
        Set_Grid_Juten(GridofJuten)                                 '充填剤・充填剤注入管仕様グリッド
        Set_Grid_Hkyo_C(GridofHkyo0)                                '杭間用グリッドのみ記述
        Set_Grid_Hkyo_S(GridofHkyo1)                                '杭間用グリッドのみ記述
        Set_Grid_KuiSgn(GridofKuiSgn)                               '杭間用グリッドのみ記述

        ' Cmb_gm03 stays in the Cmb_gm array but is hidden and disabled.
        Cmb_gm03.Visible = False
        Cmb_gm03.Enabled = False

        ReDim Opt_gm(2)
        n = 0
        Opt_gm(n) = Opt_gm02 : n += 1
        Opt_gm(n) = Opt_gm03 : n += 1
        Opt_gm(n) = Opt_gm04

        ReDim Opt_hk(2)
        n = 0
        Opt_hk(n) = Opt_gm10 : n += 1
        Opt_hk(n) = Opt_gm11 : n += 1
        Opt_hk(n) = Opt_gm12

        Set_Cmb_Kuisyu()                                            '杭種
        Set_Cmb_KuiZai(Cmb_gm30)                                    '杭材質
        Ctrl_Tool.Set_Cmb_TKK(Cmb_gm05, 1)                          '鋼種

        ' Gpb_gm10 and Gpb_gm12 share one spot, x = 12*4/3 = 16 and y = 387*1.25 ≈ 484.
        Gpb_gm05.Left = 271 * ix : Gpb_gm05.Top = 387 * iy         '打設長・施工状況
        Gpb_gm10.Left = 12 * ix : Gpb_gm10.Top = 387 * iy        '打設長・施工状況
        Gpb_gm12.Left = 12 * ix : Gpb_gm12.Top = 387 * iy        '打設長・施工状況

        ' Bindings come last so that every mapped control already has its final setup.
        RegisterBindings()
    End Sub

    ' Register bindings and centralized input handlers
    Private Sub RegisterBindings()
        ' Register all property -> control mappings for automatic binding
        cde.Set_PropertyControlMap("杭長", Txt_gm00)
        cde.Set_PropertyControlMap("杭径", Txt_gm02)
        cde.Set_PropertyControlMap("肉厚1", Txt_gm03)
        cde.Set_PropertyControlMap("肉厚2", Txt_gm04)

        cde.Set_PropertyControlMap("上杭長さ", Txt_gm05)

        ' Panel-based radio button groups: map the Panel directly
        cde.Set_PropertyControlMap("補強位置", Pnl_gm20)

        cde.Set_PropertyControlMap("補強位置上限", Txt_gm12)
        cde.Set_PropertyControlMap("補強位置下限", Txt_gm13)


        cde.Set_PropertyControlMap("鋼板厚", Txt_gm16)
        cde.Set_PropertyControlMap("コンクリート厚", Txt_gm19)


        ' The filler grid is mapped on cge rather than cde, and cde registers its handlers only
        ' after every map is set.
        cge.Set_Property_Grid_Map("充填材", GridofJuten)

        ' Register input control handlers
        cde.RegisterInputHandlers()
    End Sub



    'グリッド入力チェックの反転表示と背景色塗りつぶしを指定
    Public Sub Get_Highlight_Grid_Error(propertyName As String, Col_PropertyName As String, RowIndex As Integer, Grid_IdxC As Integer, Grid_IdxR As Integer)
        cge.Get_Highlight_Grid_Error(propertyName, Col_PropertyName, RowIndex, Grid_IdxC, Grid_IdxR)
    End Sub

    '杭列 -Cmb_gm04-         法線直角方向杭列
    Private Function Set_Cmb_gm40()
        ' shm stays 0 when at least one other row is listed and becomes 1 when none is.
        Dim shm As Object = 0, n As Integer

        Cmb_gm04.Items.Clear()

        '   自列を除く
        ReDim CpLst(Blgdata.Kihon.KuiCount(1))
        ' Cnt is the next combo index, so CpLst(i) is the row number of entry i; with KuiCount(1)
        ' = 4 and Pil_Ret = 2 the entries are rows 1, 3 and 4, and CpLst starts 1, 3, 4.
        Dim Cnt As Integer = 0
        For n = 1 To Blgdata.Kihon.KuiCount(1)
            If n <> Pil_Ret Then
                Cmb_gm04.Items.Add("法線直角方向　" & "杭  " & n & "列目")   '..2010/11/29
                CpLst(Cnt) = n
                Cnt += 1
            End If
        Next n
        ' With no other row, for example a single row that is the current one, Pnl_gm10 is
        ' disabled.
        If Cmb_gm04.Items.Count = 0 Then
            shm = 1
            Pnl_gm10.Enabled = False
        Else : Pnl_gm10.Enabled = True
            ' Setting SelectedIndex can raise the combo's SelectedIndexChanged event before
            ' Cmb_gmk is reset to 0.
            Cmb_gm04.SelectedIndex = 0
            Cmb_gmk = 0
        End If

        Return shm
    End Function

End Class
