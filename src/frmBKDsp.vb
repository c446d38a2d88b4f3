''' <summary>
''' Form that holds a drawing in an off-screen bitmap shown by Pic_gm. Load creates the bitmap and
''' its Graphics (Pic_bm) and sets Include.frmBKDsp_Flg to 1. Closing resets the flag and unchecks
''' the main menu item, and disposal releases both drawing objects. Get_KuiPos_Data needs Load to
''' have run first: it picks the selection values, redraws the base block through Draw_BK, overlays
''' the selection for known indexes and then asks the control to repaint.
''' </summary>
Public Class frmBKDsp

    ''' <summary>
    ''' Graphics over Pic_gm's bitmap. It is created in Load, so nothing can be drawn before the
    ''' form has loaded.
    ''' </summary>
    Public Pic_bm As Graphics

    Public Sel_HH As Integer
    Public Sel_HT As Integer
    ''' <summary>
    ''' Set by Get_KuiPos_Data to 0, 1, 2 or 3 from the copy flags, and passed with Sel_HH and
    ''' Sel_HT to DrawSel_KuiPos.
    ''' </summary>
    Public sw_HT As Integer
    ''' <summary>
    ''' Holds the last Index, or 0 when Index is not 1, 4, 5 or 7; a 0 skips the selection overlay.
    ''' </summary>
    Public sw_Dsp As Integer

    Private Sub frmBKDsp_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        Include.frmBKDsp_Flg = 0
        FrmMain.MenuItem_Dsp_KuiPos.Checked = False

    End Sub


    Private Sub frmBKDsp_Load(sender As Object, e As EventArgs) Handles Me.Load

        Me.TopMost = True

        ' The bitmap is sized once, at load, so a later resize of Pic_gm does not resize it.
        Pic_gm.Image = New Bitmap(Pic_gm.ClientRectangle.Width, Pic_gm.ClientRectangle.Height)
        Pic_bm = Graphics.FromImage(Pic_gm.Image)

        Include.frmBKDsp_Flg = 1
    End Sub

    Private Sub frmBKDsp_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        ' The Graphics is released before the bitmap it draws on. The image is detached from
        ' Pic_gm before being disposed so the control never paints a disposed image.
        If Pic_bm IsNot Nothing Then Pic_bm.Dispose()
        Pic_bm = Nothing
        Dim img As Image = Pic_gm.Image
        Pic_gm.Image = Nothing
        If img IsNot Nothing Then img.Dispose()
    End Sub

    Public Sub Get_KuiPos_Data(ByVal Index As Integer, ByVal S_Tab As Integer)

        sw_Dsp = Index

        ' Cases with a pair of flags set sw_HT as follows: both 0 gives 2, only the second set
        ' gives 1, only the first set gives 0, and both set keeps 3. For example, sw_cpy_Dos = (5,
        ' 0) gives 0. Cases with a single flag give 2 for 0 and otherwise 0, and leave Sel_HT at
        ' its earlier value.
        Select Case Index
            Case 1
                '仮設
                If S_Tab = 0 Then
                    sw_HT = 0
                    Sel_HH = KuHNum(0)
                    If Blgdata.sw_cpy_Kui(0) = 0 Then
                        sw_HT = 2
                    End If
                ElseIf S_Tab = 1 Then
                    sw_HT = 0
                    Sel_HH = KuHNum(1)
                    If Blgdata.sw_cpy_Kui(1) = 0 Then
                        sw_HT = 2
                    End If
                Else
                    sw_HT = 3
                    Sel_HH = KuHNum(2)
                    Sel_HT = kuiNum(2)
                    If (Blgdata.sw_cpy_Fsk(0) = 0 And Blgdata.sw_cpy_Fsk(1) = 0) Then
                        sw_HT = 2
                    ElseIf (Blgdata.sw_cpy_Fsk(0) = 0 And Blgdata.sw_cpy_Fsk(1) <> 0) Then
                        sw_HT = 1
                    ElseIf (Blgdata.sw_cpy_Fsk(0) <> 0 And Blgdata.sw_cpy_Fsk(1) = 0) Then
                        sw_HT = 0
                    End If
                End If

            Case 4
                sw_HT = 3
                Sel_HH = KuHNum(3)
                Sel_HT = kuiNum(3)
                If (Blgdata.sw_cpy_Dos(0) = 0 And Blgdata.sw_cpy_Dos(1) = 0) Then
                    sw_HT = 2
                ElseIf (Blgdata.sw_cpy_Dos(0) = 0 And Blgdata.sw_cpy_Dos(1) <> 0) Then
                    sw_HT = 1
                ElseIf (Blgdata.sw_cpy_Dos(0) <> 0 And Blgdata.sw_cpy_Dos(1) = 0) Then
                    sw_HT = 0
                End If
            Case 5
                If S_Tab = 0 Then
                    sw_HT = 3
                    Sel_HH = KuHNum(7)
                    Sel_HT = kuiNum(7)

                    If (Blgdata.sw_cpy_Gyk(0) = 0 And Blgdata.sw_cpy_Gyk(1) = 0) Then
                        sw_HT = 2
                    ElseIf (Blgdata.sw_cpy_Gyk(0) = 0 And Blgdata.sw_cpy_Gyk(1) <> 0) Then
                        sw_HT = 1
                    ElseIf (Blgdata.sw_cpy_Gyk(0) <> 0 And Blgdata.sw_cpy_Gyk(1) = 0) Then
                        sw_HT = 0
                    End If
                Else
                    sw_HT = 3
                    Sel_HH = KuHNum(8)
                    Sel_HT = kuiNum(8)
                    If (Blgdata.sw_cpy_Gyk(2) = 0 And Blgdata.sw_cpy_Gyk(3) = 0) Then
                        sw_HT = 2
                    ElseIf (Blgdata.sw_cpy_Gyk(2) = 0 And Blgdata.sw_cpy_Gyk(3) <> 0) Then
                        sw_HT = 1
                    ElseIf (Blgdata.sw_cpy_Gyk(2) <> 0 And Blgdata.sw_cpy_Gyk(3) = 0) Then
                        sw_HT = 0
                    End If
                End If
            Case 7
                If S_Tab = 0 Then
                    sw_HT = 0
                    Sel_HH = KuHNum(4)
                    If Blgdata.sw_cpy_Cal(0) = 0 Then
                        sw_HT = 2
                    End If
                Else
                    sw_HT = 0
                    Sel_HH = KuHNum(5)
                    If Blgdata.sw_cpy_Cal(1) = 0 Then
                        sw_HT = 2
                    End If
                End If
            ' Other indexes still get the base block redrawn but no selection overlay.
            Case Else
                sw_Dsp = 0
        End Select

        If sw_Dsp >= 0 Then
            Draw_BK.DrawBlock_Knt_Pos(Pic_bm, Pic_gm, FrmMain.Cmb_gm00, FrmMain.Chk_gm01, FrmMain.Opt_gm0001.Checked, FrmMain.Opt_gm0002.Checked, 1, 0, 45, 40)

            If sw_Dsp > 0 Then
                Draw_BK.DrawSel_KuiPos(Pic_bm, sw_HT, Sel_HH, Sel_HT)
            End If
            ' Drawing on the bitmap does not repaint the control by itself.
            Pic_gm.Invalidate()
        End If
    End Sub

End Class
