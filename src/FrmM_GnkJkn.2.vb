' Relabels this form's captions between two Japanese terminologies for the structural calculation
' report, and opens help for two help buttons. Set_GnkName uses its two flags independently:
' either flag selects the 永続/変動 wording for the load-case and state labels, and only sw2 selects
' the 断面破壊/使用性 wording for the limit-state labels, group box and tab page. The help handler reads
' a group number and a position from fixed characters of the clicked button's name, then passes
' them to HlpNm and starts HlpEXE.
Partial Public Class FrmM_GnkJkn
    Inherits System.Windows.Forms.Form

    '/*******************************************************************************
    '   Function Name:Set_GnkName
    '   Object       :構造計算書出力名称の変更
    '   Argument     : 
    '   Return       : 
    '               07.03.07    ＯＰ時は、使用性を断面破壊として出力する   ***
    '               08.08.29    ＯＰ時は、 全ケース 使用性を断面破壊として出力する  ***
    '*******************************************************************************/
    Public Sub Set_GnkName(ByVal sw1 As Boolean, ByVal sw2 As Boolean)
        ' Either flag selects the 永続/変動 load-case captions; the 常時/終局 captions are used only when
        ' both flags are False.
        If sw1 Or sw2 Then
            Lbl_gm0811.Text = "永続 積載"
            Lbl_gm0812.Text = "地震 積載"
            Lbl_gm0814.Text = "永続 クレーン"
            Lbl_gm0815.Text = "地震 クレーン"
            Lbl_gm0820.Text = "永続状態"
            Lbl_gm0821.Text = "変動状態"
            Lbl_gm0823.Text = "永続状態"
            Lbl_gm0824.Text = "レベル1地震動"
        Else
            Lbl_gm0811.Text = "常時 積載"
            Lbl_gm0812.Text = "地震 積載"
            Lbl_gm0814.Text = "常時 クレーン"
            Lbl_gm0815.Text = "地震 クレーン"
            Lbl_gm0820.Text = "終局 常時"
            Lbl_gm0821.Text = "終局 地震"
            Lbl_gm0823.Text = "常時"
            Lbl_gm0824.Text = "地震時"
        End If
        ' Only sw2 decides the limit-state captions, so sw1 True with sw2 False gives 永続 load
        ' captions alongside 使用限界 names.
        If sw2 Then
            Lbl_gm0800.Text = "断面破壊"
            Lbl_gm0801.Text = "使用性"
            '使用性の移項を行っているため
            Lbl_gm0802.Text = "使用性"
            Lbl_gm0804.Text = "使用性"
            Lbl_gm0822.Text = "使用性"
            Gpb_gm0810.Text = "使用性の検討"
            Tab_P801.Text = " 使用性 "
        Else
            Lbl_gm0800.Text = "終局限界"
            Lbl_gm0801.Text = "使用限界"
            Lbl_gm0802.Text = "使用限界"
            Lbl_gm0804.Text = "使用限界"
            Lbl_gm0822.Text = "使用限界"
            Gpb_gm0810.Text = "使用限界の検討"
            Tab_P801.Text = "使用限界"
        End If
    End Sub
    Private Sub Bt_Help0000_Click(sender As Object, e As EventArgs) Handles Bt_Help0800.Click, Bt_Help0801.Click

        Dim Obj As Button = sender

        ' For "Bt_Help0800", Mid(Name, 8, 2) is "08", giving 8, and Mid(Name, 11, 1) is "0";
        ' "Bt_Help0801" gives 8 and 1. Val returns 0 for non-numeric text.
        Dim sGno As Integer = Val(Mid(Obj.Name, 8, 2))
        Dim sIti As Integer = Val(Mid(Obj.Name, 11, 1))

        ' The two parsed numbers index HlpNm, and that result is passed to HlpEXE as its argument.
        Process.Start(HlpEXE, HlpNm(sGno, sIti))

    End Sub
End Class
