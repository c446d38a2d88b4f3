''' <summary>
''' Holds the option-setting tab pages for common piles and pile-group efficiency. It builds four
''' FrmM_OthGykB and two FrmM_OthGykP child forms and borrows each one's Tab_P500 page.
''' Set_Control_Gyk must run first, because it creates the child arrays and Tab_Pg50 that every
''' other member indexes into. GetTabData_Gyk and SetTabData_Gyk hand the per-tab data transfer to
''' the children, and SetTabData_Gyk also rebuilds Tab_C005's visible pages. ChkTabData_Gyk compares
''' the working data in Blgdata and Pile with the Chk_Blg and CKui copies to report whether anything
''' changed.
''' </summary>
Public Class FrmM_OthGyk

    ''' <summary>
    ''' Six pages borrowed from the child forms: slots 0 to 3 come from frmGB(0..3) and slots 4 and
    ''' 5 from frmGP(0..1). SetTabData_Gyk adds pages to Tab_C005 by these slot numbers.
    ''' </summary>
    Public Tab_Pg50() As TabPage
    Public frmGB() As FrmM_OthGykB                      '5-1 共通杭　ｵﾌﾟｼｮﾝ設定
    Private frmGP() As FrmM_OthGykP                     '5-2 群杭効率　ｵﾌﾟｼｮﾝ設定

    ''' <summary>
    ''' Handed to every child in Set_Control_Gyk, so each child gets whatever value it holds at that
    ''' moment.
    ''' </summary>
    Public ToolStripStatusLabel1 As ToolStripStatusLabel

    Private Sub FrmM_OthGyk_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

#Region "データ設定"
    '**************************************************
    '共通杭 ｵﾌﾟｼｮﾝ条件　初期ｺﾝﾄﾛｰﾙ
    '**************************************************
    Public Sub Set_Control_Gyk(ByVal BkColor As System.Drawing.Color)
        ' Must run before the other members, which index frmGB, frmGP or Tab_Pg50 and would fail
        ' on Nothing arrays otherwise.
        Dim I As Integer

        ' 共通杭 建方用　新規生成
        ReDim frmGB(3)
        ' ReDim frmGB(3) gives four elements, 0 to 3, which matches the fixed 0 To 3 loops
        ' elsewhere in this class.
        For I = 0 To frmGB.Length - 1
            frmGB(I) = New FrmM_OthGykB
            frmGB(I).B_Index = I
            frmGB(I).Set_Control_GykB()
            frmGB(I).ToolStripStatusLabel1 = ToolStripStatusLabel1
            frmGB(I).Tab_P500.BackColor = BkColor
        Next I

        ' 群杭 地盤強度用　新規生成
        ReDim frmGP(1)
        ' Two pile-group forms, 0 and 1. Each one receives its index before its controls are set
        ' up.
        For I = 0 To frmGP.Length - 1
            frmGP(I) = New FrmM_OthGykP
            frmGP(I).P_Index = I
            frmGP(I).Set_Control_GykP()
            frmGP(I).ToolStripStatusLabel1 = ToolStripStatusLabel1
            frmGP(I).Tab_P500.BackColor = BkColor
        Next I

        ' タブ
        ReDim Tab_Pg50(5)
        ' 共通杭
        Tab_Pg50(0) = frmGB(0).Tab_P500                 ' 特定工法
        Tab_Pg50(1) = frmGB(1).Tab_P500                 ' クラスターパイル
        Tab_Pg50(2) = frmGB(2).Tab_P500                 ' コーン
        Tab_Pg50(3) = frmGB(3).Tab_P500                 ' カルウェルド
        ' 群杭
        Tab_Pg50(4) = frmGP(0).Tab_P500                 ' 地盤強度 1
        Tab_Pg50(5) = frmGP(1).Tab_P500                 ' 地盤強度 2

    End Sub

    '************************************************
    '   データ一致チェック　False: 一致しない
    '************************************************
    Public Function ChkTabData_Gyk() As Integer
        ' Returns 0 when every compared value equals its copy, otherwise -1. iwk starts at 0 and
        ' is only ever set to -1, so one mismatch decides the result even though later sections
        ' keep comparing.
        Dim I, J, K, N As Integer
        Dim iwk As Integer = 0

        ' 共通杭　建方　特定工法
        For I = 0 To 3
            With Blgdata.GPw
                ' 断面検定
                For J = 0 To 10         '杭番号　1 .. 10
                    ' 先端杭
                    If .Sh_Kju(I, J).GPNum <> Chk_Blg.GPw.Sh_Kju(I, J).GPNum Then
                        iwk = -1                ' False
                    Else
                        ' Per-point arrays are compared only when both counts agree, so no array
                        ' is indexed past the shorter one. A count of 0 compares nothing.
                        For K = 0 To .Sh_Kju(I, J).GPNum - 1
                            If .Sh_Kju(I, J).Pos(K) <> Chk_Blg.GPw.Sh_Kju(I, J).Pos(K) Then
                                iwk = -1                ' False
                            End If
                            If .Sh_Kju(I, J).Kaju(K) <> Chk_Blg.GPw.Sh_Kju(I, J).Kaju(K) Then
                                iwk = -1                ' False
                            End If
                            If .Sh_Kju(I, J).Crne(K) <> Chk_Blg.GPw.Sh_Kju(I, J).Crne(K) Then
                                iwk = -1                ' False
                            End If
                            If .Sh_Kju(I, J).Crjt(K) <> Chk_Blg.GPw.Sh_Kju(I, J).Crjt(K) Then
                                iwk = -1                ' False
                            End If
                            If .Sh_Kju(I, J).HKju(K) <> Chk_Blg.GPw.Sh_Kju(I, J).HKju(K) Then
                                iwk = -1                ' False
                            End If
                            If .Sh_Kju(I, J).MKju(K) <> Chk_Blg.GPw.Sh_Kju(I, J).MKju(K) Then
                                iwk = -1                ' False
                            End If
                            ' 土被り検定
                            If .Sh_Kju(I, J).TK(K).Ns <> Chk_Blg.GPw.Sh_Kju(I, J).TK(K).Ns Then
                                iwk = -1                ' False
                            End If
                            If .Sh_Kju(I, J).TK(K).Ns = Chk_Blg.GPw.Sh_Kju(I, J).TK(K).Ns And _
                                .Sh_Kju(I, J).TK(K).Ns > 0 Then
                                ' Ground-cover entries are compared only when Ns matches and is
                                ' positive. A difference in Ns has already been recorded just
                                ' above.
                                For N = 0 To .Sh_Kju(I, J).TK(K).Ns - 1
                                    If .Sh_Kju(I, J).TK(K).DDx(N) <> Chk_Blg.GPw.Sh_Kju(I, J).TK(K).DDx(N) Then
                                        iwk = -1                ' False
                                    End If
                                    If .Sh_Kju(I, J).TK(K).Dpv(N) <> Chk_Blg.GPw.Sh_Kju(I, J).TK(K).Dpv(N) Then
                                        iwk = -1                ' False
                                    End If
                                    If .Sh_Kju(I, J).TK(K).Dph(N) <> Chk_Blg.GPw.Sh_Kju(I, J).TK(K).Dph(N) Then
                                        iwk = -1                ' False
                                    End If
                                Next N
                            End If
                            If iwk = -1 Then Exit For
                        Next K
                    End If
                    ' 末端杭
                    If .To_Kju(I, J).GPNum <> Chk_Blg.GPw.To_Kju(I, J).GPNum Then
                        iwk = -1                ' False
                    Else
                        ' The tail pile compares only Pos and Kaju for each point, fewer fields
                        ' than the head pile.
                        For K = 0 To .To_Kju(I, J).GPNum - 1
                            If .To_Kju(I, J).Pos(K) <> Chk_Blg.GPw.To_Kju(I, J).Pos(K) Then
                                iwk = -1                ' False
                            End If
                            If .To_Kju(I, J).Kaju(K) <> Chk_Blg.GPw.To_Kju(I, J).Kaju(K) Then
                                iwk = -1                ' False
                            End If
                        Next K
                    End If
                    ' These per-pile flags and lengths are compared whether or not the point data
                    ' matched.
                    If .sw_Frk(I, J) <> Chk_Blg.GPw.sw_Frk(I, J) Then   ' ﾌﾚｯｸｽ杭
                        iwk = -1                ' False
                    End If
                    If .sw_Mtt(I, J) <> Chk_Blg.GPw.sw_Mtt(I, J) Then  ' 末端杭拡大
                        iwk = -1                ' False
                    End If
                    If .lmmMtt(I, J) <> Chk_Blg.GPw.lmmMtt(I, J) Then  ' 末端杭拡大長
                        iwk = -1                ' False
                    End If
                    If .lmmMtj(I, J) <> Chk_Blg.GPw.lmmMtj(I, J) Then  ' 末端杭拡大長(陽)
                        iwk = -1                ' False
                    End If
                    If .sw_Mts(I, J) <> Chk_Blg.GPw.sw_Mts(I, J) Then  ' 末端杭開急
                        iwk = -1                ' False
                    End If
                    If .lmmMts(I, J) <> Chk_Blg.GPw.lmmMts(I, J) Then  ' 末端杭開急長
                        iwk = -1                ' False
                    End If
                    If .Yoatsu(I, J) <> Chk_Blg.GPw.Yoatsu(I, J) Then
                        iwk = -1                ' False
                    End If
                    If iwk = -1 Then Exit For
                Next J
                If .sw_YCl(I) <> Chk_Blg.GPw.sw_YCl(I) Then    ' ｵﾌﾟｼｮﾝ次　鉛直荷重による沈下(長期)
                    iwk = -1                ' False
                End If
                If .sw_yKT(I) <> Chk_Blg.GPw.sw_yKT(I) Then    ' ｵﾌﾟｼｮﾝ次　杭体応力度(短期)
                    iwk = -1                ' False
                End If
                If .Hm(I) <> Chk_Blg.GPw.Hm(I) Then        ' 併用杭情報
                    iwk = -1                ' False
                End If
                ' This flag sits on Blgdata itself rather than on GPw, so it is compared against
                ' Chk_Blg directly.
                If Blgdata.sw_cpy_Gyk(I) <> Chk_Blg.sw_cpy_Gyk(I) Then      ' 外周杭情報
                    iwk = -1                ' False
                End If
                If iwk = -1 Then Exit For
            End With
        Next I

        ' 群杭効率　地盤強度　
        For I = 0 To 1                      ' 地盤強度 1,2
            For N = 0 To 1
                With Blgdata.GPw
                    If .SW_hsn(I, N) <> Chk_Blg.GPw.SW_hsn(I, N) Then             ' 初期ｶﾀﾛｸﾞ
                        iwk = -1                ' False
                    End If
                    If .StKn_b(I, N) <> Chk_Blg.GPw.StKn_b(I, N) Then             ' 基礎杭情報入力
                        iwk = -1                ' False
                    End If
                    If .hsn_ps(I, N) <> Chk_Blg.GPw.hsn_ps(I, N) Then             ' ﾊﾟｲｻｲｽﾞから
                        iwk = -1                ' False
                    End If
                    If .Set_Jo(I, N) <> Chk_Blg.GPw.Set_Jo(I, N) Then             ' 群杭　地盤強度 1,2
                        iwk = -1                ' False
                    End If
                    If .StKn_h(I, N) <> Chk_Blg.GPw.StKn_h(I, N) Then             ' 沈下情報入力
                        iwk = -1                ' False
                    End If
                End With
            Next N
            ' 現行版以前　ニューデータから前のa(7,0)-(7,1)
            With Blgdata.GPw
                If .Kenin(I) <> Chk_Blg.GPw.Kenin(I) Then          ' 検討項目His　Ver5.8.4.1 以前
                    iwk = -1                ' False
                End If
                If .Setgn(I) <> Chk_Blg.GPw.Setgn(I) Then          ' 設計上の制限　　Ver5.8.4.1 以前
                    iwk = -1                ' False
                End If
                If .jsn_cl(I) <> Chk_Blg.GPw.jsn_cl(I) Then        ' 地盤強計算時計算用中間層を含む　Ver5.8.4.1 以前
                    iwk = -1                ' False
                End If
            End With
        Next I

        ' 杭同士のｸｨｯｸﾀﾌﾞ
        With Blgdata.Kihon
            ' Pile and CKui are indexed from 1 up to the two counts in Kihon, so a count of 0
            ' skips this section. For each pile, entries N 0 to 10 are checked on both the head
            ' side GHT and the tail side GHH.
            For I = 1 To .KuiCount(0)
                For J = 1 To .KuiCount(1)
                    For N = 0 To 10
                        ' 先端杭
                        If Pile(I).KRow(J).GHT.GK(N).np <> CKui(I).KRow(J).GHT.GK(N).np Then
                            iwk = -1
                        Else
                            ' As above, xi, qi, xj and qj are compared for each point only when np
                            ' matches.
                            With Pile(I).KRow(J).GHT.GK(N)
                                For K = 0 To .np - 1
                                    If .xi(K) <> CKui(I).KRow(J).GHT.GK(N).xi(K) Then
                                        iwk = -1
                                    End If
                                    If .qi(K) <> CKui(I).KRow(J).GHT.GK(N).qi(K) Then
                                        iwk = -1
                                    End If
                                    If .xj(K) <> CKui(I).KRow(J).GHT.GK(N).xj(K) Then
                                        iwk = -1
                                    End If
                                    If .qj(K) <> CKui(I).KRow(J).GHT.GK(N).qj(K) Then
                                        iwk = -1
                                    End If
                                Next K
                            End With
                        End If

                        ' 末端杭
                        If Pile(I).KRow(J).GHH.GK(N).np <> CKui(I).KRow(J).GHH.GK(N).np Then
                            iwk = -1
                        Else
                            With Pile(I).KRow(J).GHH.GK(N)
                                For K = 0 To .np - 1
                                    If .xi(K) <> CKui(I).KRow(J).GHH.GK(N).xi(K) Then
                                        iwk = -1
                                    End If
                                    If .qi(K) <> CKui(I).KRow(J).GHH.GK(N).qi(K) Then
                                        iwk = -1
                                    End If
                                    If .xj(K) <> CKui(I).KRow(J).GHH.GK(N).xj(K) Then
                                        iwk = -1
                                    End If
                                    If .qj(K) <> CKui(I).KRow(J).GHH.GK(N).qj(K) Then
                                        iwk = -1
                                    End If
                                Next K
                            End With
                        End If
                    Next N
                Next J
            Next I
        End With

        Return iwk
    End Function

    '**************************************************
    '共通杭 ｵﾌﾟｼｮﾝ条件　各ﾀﾌﾞへのﾃﾞｰﾀ取得･設定
    '**************************************************
    ''' <summary>
    '''  各ﾀﾌﾞへのﾃﾞｰﾀ取得
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub GetTabData_Gyk()
        ' Each child copies its own tab's data. The frmGB children are told their case index; the
        ' frmGP children are not.
        Dim I As Integer

        ' 共通杭　建方　特定工法
        For I = 0 To 3
            frmGB(I).GetTabData_Gyk(I)
        Next I

        ' 群杭　地盤強度用
        For I = 0 To 1
            frmGP(I).GetTabData_Gyk()                          ' 地盤強度
        Next I
    End Sub

    ''' <summary>
    ''' 各ﾀﾌﾞへのﾃﾞｰﾀ設定
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub SetTabData_Gyk()
        ' Rebuilds Tab_C005 from scratch. It clears every page, then re-adds, in a fixed order,
        ' only the pages whose children pass the test, and each child loads its data either way.
        Dim I As Integer

        ' 共通杭
        Dim PTab_g() As Integer = New Integer() {1, 3, 0, 2}

        ' 群杭 
        Dim PTab_p() As Integer = New Integer() {1, 0}      ' 地盤強度 1,2 

        ' 現在のTab.pageを全部消去
        ' 共通杭 特定工法,クラスターパイル(p1,3),コーン(p1,0),カルウェルド(p1,2)
        For I = Tab_C005.TabPages.Count - 1 To 0 Step -1
            ' Pages are removed from the last index down, so each RemoveAt index stays valid as
            ' the collection shrinks.
            Tab_C005.TabPages.RemoveAt(I)
        Next I

        ' 特定工法,クラスターパイル(p1,3),コーン(p1,0),カルウェルド(p1,2)　
        For I = 0 To 3
            ' PTab_g {1,3,0,2} sets the display order. For I = 0 the slot is 1, so frmGB(1) is
            ' asked for its count and, when that is nonzero, Tab_Pg50(1) is added first; the same
            ' slot number is passed as the child's case index.
            If CInt(frmGB(PTab_g(I)).Set_KntJkn_Count(PTab_g(I))) <> 0 Then
                Tab_C005.TabPages.Add(Tab_Pg50(PTab_g(I)))
            End If
            ' Data is loaded into every common-pile child even when its page stays hidden.
            frmGB(PTab_g(I)).SetTabData_Gyk(PTab_g(I))     ' 建方サイズ
        Next I

        '-----------------------------------------------------群杭　地盤強度表
        ' 地盤強度 1,2
        For I = 0 To 1
            ' SAVE_DTG_Pil for this slot is True only while that child's combo and data are being
            ' set, and is reset to False afterwards.
            SAVE_DTG_Pil(PTab_p(I)) = True
            ' Here a page is added when the child returns 0, the opposite test to the common
            ' piles. PTab_p {1,0} puts slot 1, Tab_Pg50(5), ahead of slot 0, Tab_Pg50(4).
            If frmGP(PTab_p(I)).Set_Cmb_KntJoken_Pil() = 0 Then        ' 荷重ケース　該当者無し
                Tab_C005.TabPages.Add(Tab_Pg50(4 + PTab_p(I)))
            End If
            frmGP(PTab_p(I)).SetTabData_Gyk()
            SAVE_DTG_Pil(PTab_p(I)) = False
        Next I
    End Sub
#End Region

#Region "会話"

    Public Sub Set_Cmb_gm_KuiGyk()
        Dim I As Integer

        ' 群杭　地盤強度用
        For I = 0 To 1
            ' Forwards to both pile-group children, so Set_Control_Gyk must have run first.
            frmGP(I).Set_Cmb_gm_KuiGyk()
        Next I
    End Sub
    '************************************************
    '　杭芯　選択時
    '************************************************
    Private Sub Tab_C_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tab_C005.SelectedIndexChanged
        ' Only the pile-position display is refreshed here, and any exception inside the Try is
        ' caught and ignored.
        Dim TC As TabControl = CType(sender, TabControl)
        Try
            '----<< 杭芯位置　表示 処理>>----
            If TC.TabPages.Count > 0 Then
                ' Skipped on an empty tab control, since SelectedTab would be Nothing. The names
                ' are passed in before Sel_TabC_Index is read.
                Get_Tab_Index_Data(TC.Name, TC.SelectedTab.Name)
                If FrmMain.MenuItem_Dsp_KuiPos.Checked And Sel_TabC_Index >= 0 Then
                    FrmMain.frmDsp_Show(True, True)
                    If sw_KntPos <> 0 Then
                        frmBKDsp.Get_KuiPos_Data(Sel_TabC_Index, Sel_TabP_Index)
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
#End Region
End Class
