' Passes selections on the pile-core tab control and the result grid to the shared position and
' model display windows. It also opens help topics and refreshes tab enabling when an option
' button changes. The tab handler calls Get_Tab_Index_Data before it reads Sel_TabC_Index and
' Sel_TabP_Index, and the grid handler passes those same indices on with Sel_CmbP_Index.
Imports System.Data.OleDb
Imports VB = Microsoft.VisualBasic
Imports SI = Wellerex.FrmM_SkbInp
Partial Public Class FrmM_KuiSun
    Inherits System.Windows.Forms.Form

    '************************************************
    '　杭芯　選択時
    '************************************************
    Private Sub Tab_C_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tab_C001.SelectedIndexChanged
        Dim TC As TabControl = CType(sender, TabControl)
        ' Any exception raised while refreshing the displays is caught and ignored, so the user
        ' never sees an error from a tab change.
        Try
            '----<< 三橋連絡図 処理>>----
            If TC.TabPages.Count > 0 Then
                ' An empty tab control is skipped because SelectedTab would be Nothing. The
                ' control and page names are passed in before the Sel_ indices are read.
                Get_Tab_Index_Data(TC.Name, TC.SelectedTab.Name)
                Set_Sel_CmbP_Index(Sel_CmbP_Index)

                If FrmMain.MenuItem_Dsp_KuiPos.Checked And Sel_TabC_Index >= 0 Then
                    FrmMain.frmDsp_Show(True, True)
                    If sw_KntPos <> 0 Then
                        frmBKDsp.Get_KuiPos_Data(Sel_TabC_Index, Sel_TabP_Index)
                    End If
                End If
                If FrmMain.MenuItem_Dsp_Moshiki.Checked Then
                    FrmMain.frmDsp_Show(True, True)
                    If sw_KntPos <> 0 Then
                        frmMSK.Get_Wellerex_Data(Sel_TabC_Index, Sel_TabP_Index, -1, -1)
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Bt_Help0000_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_Help0100.Click, Bt_Help0101.Click, Bt_Help0102.Click
        Dim BT As System.Windows.Forms.Button = CType(sender, Button)
        ' Digits are read from fixed positions of the button name. For Bt_Help0102, Mid(name, 8,
        ' 2) gives "01", so iNenn is 1, and Mid(name, 11, 1) gives "2", so iSBT is 2; renaming a
        ' button changes which help topic it opens.
        Dim iNenn As Integer = Val(Mid(BT.Name, 8, 2))
        Dim iSBT As Integer = Val(Mid(BT.Name, 11, 1))
        Process.Start(Msg_Lst.HlpEXE, Msg_Lst.HlpNm(iNenn, iSBT))
    End Sub
    Private Sub Opt_gm0106_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Opt_gm0106.CheckedChanged, Opt_gm0107.CheckedChanged
        Set_Tbp_Enabled() ' 地盤耐力タブ non enable
    End Sub

    Private Sub GridofKuiSun_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridofKuiSun.CellContentClick

    End Sub

    Private Sub GridofKuiSun_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridofKuiSun.CellClick
        If e.RowIndex >= 0 And e.ColumnIndex >= 0 Then
            Try
                If FrmMain.MenuItem_Dsp_Moshiki.Checked Then
                    FrmMain.frmDsp_Show(True, True)
                    If sw_KntPos <> 0 Then
                        ' Header cells have index -1 and are filtered out above. The zero-based
                        ' column index is shifted by one before it is passed on.
                        frmMSK.Get_Wellerex_Data(Sel_TabC_Index, Sel_TabP_Index, e.ColumnIndex + 1, Sel_CmbP_Index)
                    End If
                End If
            Catch ex As Exception
            End Try
        End If
    End Sub

    Private Sub GridofKuiHky0_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridofKuiHky0.CellContentClick

    End Sub

End Class
