''' <summary>
''' Hosts the axial-force input tabs. Set_Control_Jbk gathers eight tab pages into Tab_Pg20, four
''' from FrmM_JbkDat_RC and four from FrmM_JbkDat_PC, and colors them. SetTabData_Jbk then fills
''' Tab_C002 with one of the two sets, so it must run after Set_Control_Jbk. SetTabData_Jbk,
''' GetTabData_Jbk and ChkTabData_Jbk hand their work to the PC form when Blgdata.Kihon.S_Syurui is
''' 0 and to the RC form otherwise. Tab selection changes are passed to both sub-forms and to
''' Draw_BK for the pile-position display.
''' </summary>
Public Class FrmM_JbkDat
    '
    '
    ' 機能　軸力初期入力ＴＡＢ
    ' 引数　
    '
    ' 戻値　
    '
    ' 備考　
    Private Tab_Pg20() As TabPage
    '/***********************************************************************
    '*       Function Name: FrmM_JbkDat_Load
    '*       Entry Params : sender, e
    '*       Object       : 同時入力タブページ制御
    '*       Written      : 09-07-01
    '************************************************************************/
    Private Sub FrmM_JbkDat_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '
    End Sub
    '
    '
    '   機能　軸力画面の初期表示設定
    ' 引数　
    '
    ' 戻値　
    '
    ' 備考　
    Public Sub Set_Control_Jbk(ByVal BkColor As Color)

        '初期設定
        ReDim Tab_Pg20(7) '8個
        ' Slots 0-3 hold the RC pages and slots 4-7 hold the PC pages. SetTabData_Jbk depends on
        ' this layout.
        Dim strIndex_P2 As Integer = 0
        '
        Tab_Pg20(strIndex_P2) = FrmM_JbkDat_RC.Tab_P200
        strIndex_P2 += 1
        Tab_Pg20(strIndex_P2) = FrmM_JbkDat_RC.Tab_P201
        strIndex_P2 += 1
        Tab_Pg20(strIndex_P2) = FrmM_JbkDat_RC.Tab_P202
        strIndex_P2 += 1
        Tab_Pg20(strIndex_P2) = FrmM_JbkDat_RC.Tab_P203
        '
        strIndex_P2 += 1
        Tab_Pg20(strIndex_P2) = FrmM_JbkDat_PC.Tab_P204
        strIndex_P2 += 1
        Tab_Pg20(strIndex_P2) = FrmM_JbkDat_PC.Tab_P205
        strIndex_P2 += 1
        Tab_Pg20(strIndex_P2) = FrmM_JbkDat_PC.Tab_P206
        strIndex_P2 += 1
        Tab_Pg20(strIndex_P2) = FrmM_JbkDat_PC.Tab_P207
        '
        Call FrmM_JbkDat_PC.Set_Control_Jbk()
        Call FrmM_JbkDat_RC.Set_Control_Jbk()
        For I As Integer = 0 To Tab_Pg20.Length - 1
            Tab_Pg20(I).BackColor = BkColor
        Next I

    End Sub
    '
    Public Sub Set_Control_Init()
        Dim Gno As Integer
        ' Each box ends unchecked. Because the value is changed to True and then to False, a
        ' CheckedChanged event fires even if the box was already unchecked.
        For Gno = 0 To 3
            FrmM_JbkDat_RC.Chk_gm20(Gno).Checked = True
            FrmM_JbkDat_RC.Chk_gm20(Gno).Checked = False
        Next
        FrmM_JbkDat_PC.Chk_gm0201.Checked = True
        FrmM_JbkDat_PC.Chk_gm0201.Checked = False
    End Sub
    '
    '   機能　画面（制御）設定
    ' 引数　
    '
    ' 戻値　
    '
    ' 備考　
    Public Sub SetTabData_Jbk()
        Dim i As Integer
        ' T_Index maps a group number to an RC slot: group 0 gives Tab_P201, 1 gives Tab_P200, 2
        ' gives Tab_P203 and 3 gives Tab_P202.
        Dim T_Index() As Integer = New Integer() {1, 3, 0, 2}
        Dim Gno As Integer : Gno = 0
        '第１タブページのクリア(すべてのページ)
        For i = Tab_C002.TabPages.Count - 1 To 0 Step -1
            Tab_C002.TabPages.RemoveAt(i)
        Next i
        ' When S_Syurui is 0, all four PC pages are shown, with no checkbox test.
        If Blgdata.Kihon.S_Syurui = 0 Then      'PC-Comp
            For i = 4 To 7                      '(0～3)はRC部
                Tab_C002.TabPages.Add(Tab_Pg20(i))
            Next
            FrmM_JbkDat_PC.SetTabData_Jbk()
        Else                                    '
            For Gno = 0 To 3
                ' An RC page is added only when its group is checked on FrmMain. Pages are added
                ' in group order, so checking groups 0 and 1 shows P201 before P200.
                If FrmMain.Chk_gm01(Gno).Checked Then
                    Tab_C002.TabPages.Add(Tab_Pg20(T_Index(Gno)))
                End If
            Next
            FrmM_JbkDat_RC.SetTabData_Jbk()
        End If
        '
    End Sub
    '
    '   機能　データのセットのみ
    ' 引数　
    '
    ' 戻値　
    '
    ' 備考　
    Public Sub GetTabData_Jbk()

        If Blgdata.Kihon.S_Syurui = 0 Then      'PC-Comp
            FrmM_JbkDat_PC.GetTabData_Jbk()
        Else                                    '
            FrmM_JbkDat_RC.GetTabData_Jbk()
        End If
    End Sub
    '
    ' 機能　データのチェック
    ' 引数　
    '
    ' 戻値　
    '
    ' 備考　
    Public Function ChkTabData_Jbk() As Integer
        Dim Rtn As Integer : Rtn = 0

        ' The result code is whatever the chosen sub-form's check returns.
        If Blgdata.Kihon.S_Syurui = 0 Then      'PC-Comp
            Rtn = FrmM_JbkDat_PC.ChkTabData_Jbk()
        Else                                    '
            Rtn = FrmM_JbkDat_RC.ChkTabData_Jbk()
        End If
        Return Rtn
    End Function
    '
    '   機能　タブコントロールでタブの選択が変更された時
    ' 引数　
    '
    ' 戻値　
    '
    ' 備考　
    Private Sub Tab_C_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Tab_C002.SelectedIndexChanged
        Dim Tab As TabControl = sender
        Dim No As Integer = Val(Mid(Tab.Name, 6, 3))

        '
        If Tab_C002.SelectedTab IsNot Nothing Then
            '部分初期設定データを表示
            Call FrmM_JbkDat_PC.Tab_C_SelectedIndexChanged(Tab_C002.SelectedTab.Name)
            ' Both sub-forms receive the selected page name, whatever the value of S_Syurui.
            Call FrmM_JbkDat_RC.Tab_C_SelectedIndexChanged(Tab_C002.SelectedTab.Name)
        End If
        'load時は大丈夫だが後入力時にタブを一度も押さないと落ちるのでif()を設定
        If Tab.TabPages.Count > 0 Then
            Call Draw_BK.Get_Tab_Index_Data(Tab.Name, Tab.SelectedTab.Name)
            ' The display is refreshed only when the menu item is checked and Get_Tab_Index_Data
            ' has found a tab index of 0 or more.
            If FrmMain.MenuItem_Dsp_KuiPos.Checked And (Draw_BK.Sel_TabC_Index >= 0) Then
                ' Get_KuiPos_Data runs only when Sw_KntPos is set. It uses both indices that
                ' Get_Tab_Index_Data has just stored.
                Call FrmMain.frmDsp_Show(True, True) : If Sw_KntPos Then frmBKDsp.Get_KuiPos_Data(Draw_BK.Sel_TabC_Index, Draw_BK.Sel_TabP_Index)

            End If
        End If
        '
    End Sub
End Class
