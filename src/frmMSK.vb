''' <summary>
''' Shows a pile schematic that is drawn into a bitmap displayed by Pic_gm, next to a list of pile
''' rows for one of two directions chosen with Opt_gm0600 or Opt_gm0601. Set_Cmb_Msk_Data fills that
''' list and Draw_Dan.Draw_Moshiki draws the chosen row. The Paint handler rebuilds the bitmap
''' through Draw_Dan.Mk_Pir_Disp, using the Dsp_* context stored by Get_Wellerex_Data. Scroll bars,
''' the mouse wheel and a two-click rectangle change the view through other Draw_Dan calls, and the
''' rectangle works only after a zoom option has set Disp_mode. Load and FormClosing set and clear
''' the shared frmMSK_Flg.
''' </summary>
Public Class frmMSK

    'Int ﾒｲﾝｸﾗｽ検討模式図用変数 **** 2003.12.26
    Public Mouse_sw As Integer, Mouse_xa As Integer, Mouse_ya As Integer, Mouse_xb As Integer, Mouse_yb As Integer
    ''' <summary>
    ''' Mouse_kx and Mouse_ky hold the rectangle's start corner in Draw_Dan's converted coordinates
    ''' while a scroll runs. Disp_mode is -1 with no zoom option, 0 for Big_Disp and 1 for
    ''' Small_Disp. Raver_DispSW tells Paint to draw the yellow rectangle.
    ''' </summary>
    Public Mouse_kx As Double, Mouse_ky As Double, Disp_mode As Integer, Raver_DispSW As Boolean = False
    ''' <summary>
    ''' Graphics on Pic_gm's bitmap. Every drawing call in this form writes through it, so it must
    ''' stay bound to that bitmap for the life of the form.
    ''' </summary>
    Public Pic_bm As Graphics

    ''' <summary>
    ''' Zero-based list row that Get_Wellerex_Data wants selected. It is clamped to 0 before use.
    ''' </summary>
    Public Sel_HH As Integer
    Public Sel_HT As Integer   '***** チェックに追加(2006.02.09)
    ''' <summary>
    ''' Chosen in Get_Wellerex_Data. Only 0 lets that method change the list selection. Tabs 3 and
    ''' unknown tabs leave it as the previous call set it.
    ''' </summary>
    Public sw_HT As Integer

    ''' <summary>
    ''' These four hold the last context passed to Get_Wellerex_Data, and the Paint handler reads
    ''' them on every repaint.
    ''' </summary>
    Public Dsp_Tb As Integer
    Public Dsp_Pg As Integer
    Public Dsp_Kt As Integer
    Public Dsp_Id As Integer

    ''' <summary>
    ''' Keeps the main menu's check mark in step with the form being closed.
    ''' </summary>
    Private Sub frmMSK_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        'Int ﾒｲﾝｸﾗｽ検討模式図ｸﾘｱ用 **** 2003.12.22
        frmMSK_Flg = 0

        'Int ﾒｲﾝｸﾗｽ検討模式図ｸﾘｱ用 **** 2003.12.25
        FrmMain.MenuItem_Dsp_Moshiki.Checked = False

    End Sub

    Private Sub frmMSK_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Keeps the schematic above the main window while both are open.
        TopMost = True

        'Int ﾒｲﾝｸﾗｽ検討模式図表示用 **** 2003.12.22
        frmMSK_Flg = 1

        ' Nothing is drawn unless both directions have at least one pile row, which also keeps
        ' Set_Cmb_Msk_Data from selecting index 0 in an empty list.
        If Kui_P(0) > 0 And Kui_P(1) > 0 Then

            File_Moshiki_Flg = True

            'Int ﾒｲﾝｸﾗｽ検討模式図表示用 **** 2003.12.22
            Call Set_Cmb_Msk_Data()

            Opt_gm0602.Checked = False
            Opt_gm0603.Checked = False

            ' Checking this option raises the shared CheckedChanged handler, which refreshes the
            ' list and draws before the explicit draw below.
            Opt_gm0600.Checked = True

            Dim sw_DH As Integer

            If Opt_gm0600.Checked = True Then
                sw_DH = 0
            Else
                sw_DH = 1
            End If

            ' -1 as the last argument means no context from Get_Wellerex_Data yet, since Dsp_Id is
            ' still its default at this point.
            Call Draw_Dan.Draw_Moshiki(Pic_bm, Pic_gm, sw_DH, Cmb_gm0600.SelectedIndex, -1)

            ' Refresh runs the Paint handler at once, and that handler rebuilds the bitmap.
            ' Invalidate then queues another paint so the control shows the rebuilt bitmap. The
            ' same pair follows every draw in this form.
            Pic_gm.Refresh()
            Pic_gm.Invalidate()

        End If

        ' -1 in both fields disables the rectangle: MouseDown ignores clicks until a zoom option
        ' sets Disp_mode.
        Mouse_sw = -1
        Disp_mode = -1

    End Sub

    '***** チェックに追加(2006.02.09)
    Public Sub Get_Wellerex_Data(ByVal Index_Tab As Integer, ByVal Index_Pge As Integer, ByVal Index_Pos As Integer, ByVal Index_Cmb As Integer)
        Dim cnt(1) As Integer

        ' Stored for the Paint handler. Dsp_Id also goes to later Draw_Moshiki calls from the list
        ' and option handlers.
        Dsp_Tb = Index_Tab
        Dsp_Pg = Index_Pge
        Dsp_Kt = Index_Pos
        Dsp_Id = Index_Cmb

        cnt(0) = Pile.Length
        cnt(1) = Pile(0).KRow.Length

        Select Case Index_Tab

            Case 1

                ' Example: Index_Tab 1, page 0, KuHNum(0) = 3 and sw_cpy_Kui(0) = 1 give sw_HT 0
                ' and Sel_HH 2, so the third list row is selected below. If sw_cpy_Kui(0) is 0,
                ' sw_HT becomes 2 and the selection is left alone.
                If Dsp_Pg = 0 Then

                    sw_HT = 0
                    Sel_HH = KuHNum(0) - 1
                    If Blgdata.sw_cpy_Kui(0) = 0 Then
                        sw_HT = 2
                    End If


                ElseIf Dsp_Pg = 1 Then

                    sw_HT = 0
                    Sel_HH = KuHNum(1) - 1
                    If Blgdata.sw_cpy_Kui(1) = 0 Then
                        sw_HT = 2
                    End If

                Else

                    sw_HT = 3
                    Sel_HH = KuHNum(2) - 1
                    Sel_HT = kuiNum(2)

                End If

            Case 4

                sw_HT = 2
                Sel_HH = KuHNum(3) - 1
                Sel_HT = kuiNum(3)

            Case 5

                sw_HT = 2

            Case 7

                sw_HT = 2

            Case 3

            Case Else

                ' Unknown tabs reset Dsp_Tb to 0 for Paint but keep Dsp_Pg, Dsp_Kt and Dsp_Id as
                ' given.
                Dsp_Tb = 0

        End Select

        Dim sw_DH As Integer

        If Opt_gm0600.Checked = True Then
            sw_DH = 0
        Else
            sw_DH = 1
        End If

        ' KuHNum of 0 would give -1, and this clamp turns it into the first row.
        If Sel_HH < 0 Then
            Sel_HH = 0
        End If

        ' The selection changes only in the parallel direction. If Sel_HH is past the end of the
        ' list, the first row is used. Changing SelectedIndex raises SelectedIndexChanged, which
        ' draws once before the draw below.
        If sw_HT = 0 Then
            If sw_DH = 0 Then
                If Cmb_gm0600.Items.Count > Sel_HH Then
                    Cmb_gm0600.SelectedIndex = Sel_HH
                ElseIf Cmb_gm0600.Items.Count > 0 Then
                    Cmb_gm0600.SelectedIndex = 0
                End If
            End If
        End If

        Dim Sel_cmb_gm0600 As Integer

        Sel_cmb_gm0600 = Cmb_gm0600.SelectedIndex

        If Kui_P(0) > 0 And Kui_P(1) > 0 Then
            If sw_Pile_KRow <> 0 Then
                ' Index_Cmb is passed here, whereas the event handlers pass the stored Dsp_Id.
                ' Both hold the same value after this method.
                Call Draw_Dan.Draw_Moshiki(Pic_bm, Pic_gm, sw_DH, Cmb_gm0600.SelectedIndex, Index_Cmb)
            End If
        End If

        Pic_gm.Refresh()
        Pic_gm.Invalidate()

    End Sub

    Public Sub New()

        ' Windows フォーム デザイナでは、この呼び出しが必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Pic_gm.Image = New Bitmap(Pic_gm.ClientRectangle.Width, Pic_gm.ClientRectangle.Height)
        Pic_bm = Graphics.FromImage(Pic_gm.Image)

    End Sub

    Private Sub Sb_H_gm_ValueChanged(sender As Object, e As EventArgs) Handles Sb_H_gm.ValueChanged

        ' Each scroll step is handled and the bar is put back to 0 at the end. That reset raises
        ' this event again, and this guard stops it there.
        If Sb_H_gm.Value <> 0 Then

            If Mouse_sw > 0 Then

                ' While a rectangle is open, its start corner is saved in converted coordinates so
                ' it can follow the moved view.
                Call Draw_Dan.GzToKz(Mouse_xa, Mouse_ya, Mouse_kx, Mouse_ky)

            End If

            If Sb_H_gm.Value > 0 Then
                Call Draw_Dan.Move_Disp(2, Pic_gm)
            Else
                Call Draw_Dan.Move_Disp(3, Pic_gm)
            End If

            Pic_gm.Refresh()
            Pic_gm.Invalidate()

            If Mouse_sw > 0 Then

                ' Converts the saved corner back to screen position after the move, so the
                ' rectangle stays anchored to the same drawing point.
                Call Draw_Dan.KzToGz(Mouse_kx, Mouse_ky, Mouse_xa, Mouse_ya)
                Pic_bm.DrawRectangle(Pens.White, Math.Min(Mouse_xa, Mouse_xb), Math.Min(Mouse_ya, Mouse_yb), Math.Abs(Mouse_xb - Mouse_xa), Math.Abs(Mouse_yb - Mouse_ya))

            End If

            Sb_H_gm.Value = 0

        End If
    End Sub
    Private Sub Sb_V_gm_ValueChanged(sender As Object, e As EventArgs) Handles Sb_V_gm.ValueChanged

        If Sb_V_gm.Value <> 0 Then

            If Mouse_sw > 0 Then

                ' Same anchoring as the horizontal bar: the start corner is saved before the move
                ' and restored after it.
                Call Draw_Dan.GzToKz(Mouse_xa, Mouse_ya, Mouse_kx, Mouse_ky)

            End If

            ' A positive value moves with Move_Disp code 0 and a negative one with code 1. The
            ' horizontal bar uses codes 2 and 3.
            If Sb_V_gm.Value > 0 Then
                Call Draw_Dan.Move_Disp(0, Pic_gm)
            Else
                Call Draw_Dan.Move_Disp(1, Pic_gm)
            End If

            Pic_gm.Refresh()
            Pic_gm.Invalidate()

            If Mouse_sw > 0 Then

                Call Draw_Dan.KzToGz(Mouse_kx, Mouse_ky, Mouse_xa, Mouse_ya)
                Pic_bm.DrawRectangle(Pens.White, Math.Min(Mouse_xa, Mouse_xb), Math.Min(Mouse_ya, Mouse_yb), Math.Abs(Mouse_xb - Mouse_xa), Math.Abs(Mouse_yb - Mouse_ya))

            End If


            Sb_V_gm.Value = 0

        End If
    End Sub

    Private Sub Pic_gm_MouseMove(sender As Object, e As MouseEventArgs) Handles Pic_gm.MouseMove

        ' Only while a rectangle is open does the moving corner follow the mouse, and a repaint
        ' happens only when the position really changed.
        If Mouse_sw = 1 Then

            If Mouse_xb <> e.X Or Mouse_yb <> e.Y Then

                Mouse_xb = e.X
                Mouse_yb = e.Y

                Pic_gm.Refresh()
                Pic_gm.Invalidate()

            End If

        End If

    End Sub

    ''' <summary>
    ''' Two-click rectangle: the first left click sets both corners and sets Mouse_sw to 1, and the
    ''' second left click closes it and applies the zoom for Disp_mode. A right click while the
    ''' rectangle is open cancels it.
    ''' </summary>
    Private Sub Pic_gm_MouseDown(sender As Object, e As MouseEventArgs) Handles Pic_gm.MouseDown

        If Mouse_sw = 0 And e.Button <> Windows.Forms.MouseButtons.Left Then
            Exit Sub
        End If

        ' Mouse_sw -1 means idle. It moves to 0 only once a zoom option has set Disp_mode.
        If Mouse_sw < 0 Then

            If Disp_mode < 0 Then
                Exit Sub
            End If

            Mouse_sw = 0
        End If

        If Mouse_sw = 0 Then

            If e.Button = Windows.Forms.MouseButtons.Left Then

                Mouse_xa = e.X
                Mouse_ya = e.Y
                Mouse_xb = e.X
                Mouse_yb = e.Y
                Mouse_sw = 1

                Raver_DispSW = True

            End If

        Else

            If e.Button = Windows.Forms.MouseButtons.Left Then

                Mouse_xb = e.X
                Mouse_yb = e.Y
                Mouse_sw = 0

                ' Disp_mode 0 passes the rectangle to Big_Disp and 1 passes it to Small_Disp.
                ' Raver_DispSW is cleared first so the repaint shows no yellow frame.
                If Disp_mode = 0 Then

                    Raver_DispSW = False

                    Call Draw_Dan.Big_Disp(Mouse_xa, Mouse_ya, Mouse_xb, Mouse_yb, Pic_gm)

                    Pic_gm.Refresh()
                    Pic_gm.Invalidate()

                Else

                    Raver_DispSW = False

                    Call Draw_Dan.Small_Disp(Mouse_xa, Mouse_ya, Mouse_xb, Mouse_yb, Pic_gm)

                    Pic_gm.Refresh()
                    Pic_gm.Invalidate()

                End If

            ElseIf e.Button = Windows.Forms.MouseButtons.Right Then

                Mouse_sw = 0
                Raver_DispSW = False
            End If

        End If

    End Sub


    Private Sub Pic_gm_Paint(sender As Object, e As PaintEventArgs) Handles Pic_gm.Paint

        Dim Index_Tabe As Integer, Index_Page As Integer, Index_Kui As Integer, strDH As Integer, Index_Kcmb As Integer

        Index_Tabe = Dsp_Tb
        Index_Page = Dsp_Pg
        Index_Kui = Dsp_Kt

        ' Index_Kcmb is 1 when the selected row matches the stored context. In the parallel
        ' direction Dsp_Id is compared with the zero-based selection. Otherwise Dsp_Kt is compared
        ' with the selection plus one, so Dsp_Kt 3 matches index 2. With no context (Dsp_Id below
        ' 0) it is always 1.
        If Dsp_Id >= 0 Then
            If Opt_gm0600.Checked Then
                If Dsp_Id = Cmb_gm0600.SelectedIndex Then
                    Index_Kcmb = 1
                Else
                    Index_Kcmb = 0
                End If
            Else
                If Index_Kui = Cmb_gm0600.SelectedIndex + 1 Then
                    Index_Kcmb = 1
                Else
                    Index_Kcmb = 0
                End If
            End If
        Else
            Index_Kcmb = 1
        End If

        Btn_gm000.Enabled = File_Moshiki_Flg

        ' The whole bitmap is redrawn on every paint, so anything drawn outside this handler lasts
        ' only until the next repaint.
        Pic_bm.Clear(Color.Black)

        If File_Moshiki_Flg Then

            If Opt_gm0600.Checked = True Then
                strDH = 0
            Else
                strDH = 1
            End If

            If sw_Pile_KRow <> 0 Then
                Call Draw_Dan.Mk_Pir_Disp(0, Pic_bm, strDH, Index_Tabe, Index_Page, Index_Kui, Index_Kcmb)
            Else
                Pic_bm.Clear(Color.Black)
            End If

            If Raver_DispSW = True Then
                ' Four lines draw the frame between the two stored corners in any drag direction,
                ' unlike DrawRectangle, which needs a top-left corner and a positive size.
                Pic_bm.DrawLine(Pens.Yellow, Mouse_xa, Mouse_ya, Mouse_xa, Mouse_yb)
                Pic_bm.DrawLine(Pens.Yellow, Mouse_xa, Mouse_yb, Mouse_xb, Mouse_yb)
                Pic_bm.DrawLine(Pens.Yellow, Mouse_xb, Mouse_yb, Mouse_xb, Mouse_ya)
                Pic_bm.DrawLine(Pens.Yellow, Mouse_xb, Mouse_ya, Mouse_xa, Mouse_ya)
            End If

        End If
    End Sub

    Private Sub Pic_gm_MouseWheel(sender As Object, e As MouseEventArgs) Handles Pic_gm.MouseWheel

        Dim gm_x As Double, gm_y As Double

        ' The point under the cursor is converted first and passed to the scaling call. Wheel up
        ' uses code 0 and wheel down uses code 1.
        Call Draw_Dan.GzToKz(e.X, e.Y, gm_x, gm_y)

        If e.Delta > 0 Then
            Call Draw_Dan.Scrl_MSK_Scl(0, gm_x, gm_y)
        Else
            Call Draw_Dan.Scrl_MSK_Scl(1, gm_x, gm_y)
        End If

        Pic_gm.Refresh()

    End Sub

    ''' <summary>
    ''' This handles both buttons, so one switch runs it twice. On the second run Set_Cmb_Msk_Data
    ''' finds the list matching and keeps it.
    ''' </summary>
    Private Sub Opt_gm0600_CheckedChanged(sender As Object, e As EventArgs) Handles Opt_gm0600.CheckedChanged, Opt_gm0601.CheckedChanged

        Dim sw_DH As Integer

        If Opt_gm0600.Checked = True Then
            sw_DH = 0
        Else
            sw_DH = 1
        End If

        If Kui_P(0) > 0 And Kui_P(1) > 0 Then

            Call Set_Cmb_Msk_Data()
            Call Draw_Dan.Draw_Moshiki(Pic_bm, Pic_gm, sw_DH, Cmb_gm0600.SelectedIndex, Dsp_Id)

            Pic_gm.Refresh()
            Pic_gm.Invalidate()

        End If
    End Sub

    Private Sub Cmb_gm0600_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb_gm0600.SelectedIndexChanged

        Dim sw_DH As Integer

        If Opt_gm0600.Checked = True Then
            sw_DH = 0
        Else
            sw_DH = 1
        End If

        If Kui_P(0) > 0 And Kui_P(1) > 0 Then

            If sw_Pile_KRow <> 0 Then
                Call Draw_Dan.Draw_Moshiki(Pic_bm, Pic_gm, sw_DH, Cmb_gm0600.SelectedIndex, Dsp_Id)
            Else
                Pic_bm.Clear(Color.Black)
            End If

        End If

        Pic_gm.Refresh()
        Pic_gm.Invalidate()

    End Sub


    Private Sub Btn_gm0600_Click(sender As Object, e As EventArgs) Handles Btn_gm0600.Click, Btn_gm0601.Click, Btn_gm0602.Click, Btn_gm0603.Click

        Dim i As Integer

        ' The step comes from the button name: for Btn_gm0602 the text from character 7 is 0602,
        ' so Val gives 602 and i is 2. Renaming a button breaks this.
        i = CInt(Val(Mid(CType(sender, Button).Name, 7)) - 600)

        Dim Asel As Integer

        Asel = Cmb_gm0600.SelectedIndex

        Select Case i

            Case 0

                Asel = 0

            Case 1

                ' Previous and next clamp at the ends of the list. Setting the same index again
                ' raises no SelectedIndexChanged, so no redraw happens.
                Asel = Asel - 1

                If Asel <= 0 Then

                    Asel = 0
                End If


            Case 2

                Asel = Asel + 1

                If Asel >= Cmb_gm0600.Items.Count Then

                    Asel = Cmb_gm0600.Items.Count - 1
                End If

            Case 3

                Asel = Cmb_gm0600.Items.Count - 1

        End Select

        Cmb_gm0600.SelectedIndex = Asel

    End Sub

    Private Sub Opt_gm0602_CheckedChanged(sender As Object, e As EventArgs) Handles Opt_gm0602.CheckedChanged

        With CType(sender, RadioButton)

            If .Checked = True Then

                ' Unchecking does not reset Disp_mode. Only Btn_gm0610 and Load set it back to -1.
                Disp_mode = 0

            End If

            If .Checked = True Then

                .BackColor = Color.Cyan


            Else

                .BackColor = System.Drawing.SystemColors.Control

            End If

        End With
    End Sub

    Private Sub Btn_gm000_Click(sender As Object, e As EventArgs) Handles Btn_gm000.Click
        Call MSK_Java.Dsp_Web_MSK()

    End Sub

    Private Sub Bt_Help_Click(sender As Object, e As EventArgs) Handles Bt_Help.Click

        Dim hcd As Integer

        hcd = 10

        ' Starts the help program with the topic text from row hcd of Msg_Lst.HlpNm.
        System.Diagnostics.Process.Start(Msg_Lst.HlpEXE, Msg_Lst.HlpNm(hcd, 0))

    End Sub

    Private Sub Opt_gm0603_CheckedChanged(sender As Object, e As EventArgs) Handles Opt_gm0603.CheckedChanged

        If CType(sender, RadioButton).Checked = True Then

            Disp_mode = 1

        End If
    End Sub

    Private Sub Btn_gm0610_Click(sender As Object, e As EventArgs) Handles Btn_gm0610.Click

        Dim sw_DH As Integer

        If Opt_gm0600.Checked = True Then
            sw_DH = 0
        Else
            sw_DH = 1
        End If

        ' Resets the view and cancels any open rectangle. The zoom options are then unchecked, so
        ' a new option must be chosen before the mouse zooms again.
        Mouse_sw = -1
        Disp_mode = -1

        Call Draw_Dan.Draw_Moshiki(Pic_bm, Pic_gm, sw_DH, Cmb_gm0600.SelectedIndex, Dsp_Id)

        Opt_gm0602.Checked = False
        Opt_gm0603.Checked = False

        Pic_gm.Refresh()
        Pic_gm.Invalidate()

    End Sub

    ''' <summary>
    ''' The list is rebuilt only when its item count differs from the row count for the chosen
    ''' direction or its labels belong to the other direction. It returns 1 after a rebuild under
    ''' Opt_gm0601 and 0 otherwise, so 0 does not tell whether a rebuild happened.
    ''' </summary>
    Public Function Set_Cmb_Msk_Data() As Integer

        If Opt_gm0601.Checked = True Then

            ' The first label's prefix tells which direction the list was built for, so a
            ' direction switch with equal row counts still rebuilds it.
            If Cmb_gm0600.Items.Count = Kui_P(1) AndAlso (Kui_P(1) = 0 OrElse CStr(Cmb_gm0600.Items(0)).StartsWith("法線直角方向", StringComparison.Ordinal)) Then
                Set_Cmb_Msk_Data = 0
                Exit Function
            End If

        Else
            If Cmb_gm0600.Items.Count = Kui_P(0) AndAlso (Kui_P(0) = 0 OrElse CStr(Cmb_gm0600.Items(0)).StartsWith("法線平行方向", StringComparison.Ordinal)) Then
                Set_Cmb_Msk_Data = 0
                Exit Function
            End If

        End If

        Cmb_gm0600.Items.Clear()

        Dim i As Integer

        If Opt_gm0601.Checked = True Then

            For i = 1 To Kui_P(1)
                ' Item k is labelled with row number k+1, formatted through StrTool.ValToStr.
                Cmb_gm0600.Items.Add("法線直角方向　杭" & StrTool.ValToStr(i, "#0", 8) & "  " & "列目")
            Next

            i = 1
        Else
            For i = 1 To Kui_P(0)
                Cmb_gm0600.Items.Add("法線平行方向　杭" & StrTool.ValToStr(i, "#0", 8) & "  " & "列目")
            Next

            i = 0
        End If

        ' Selecting index 0 after Clear raises SelectedIndexChanged, whose handler draws the first
        ' row. The callers here reach this point only when both row counts are positive.
        Cmb_gm0600.SelectedIndex = 0

        Set_Cmb_Msk_Data = i

    End Function

End Class
