Imports System.Math
''' <summary>
''' 加速度応答スペクトルによる設計震度の算定画面。S_R_Index の方向について、入力波形を
''' FILE_IO_WV で wave.dat にし、PirERES.exe で応答スペクトル (wave.csj) を求め、Draw_SGraph
''' のグラフ上で固有周期 Ts の点を選んで設計震度を決める。OK で設計震度を計算条件画面へ
''' 渡し、計算実行前のチェック (Chk_Data_Snd) が比べる PIR_WIN_JS&lt;k&gt;.CAL と
''' PIR_KuiPST.sPST を書く。
''' </summary>
Public Class frmShindo
    ''' <summary>
    ''' Drawing surface over the bitmap the constructor assigns to Pic_gm00.Image. The graph
    ''' routines draw on it, and Refresh shows the result.
    ''' </summary>
    Private Pic_bm As Graphics
    ''' <summary>
    ''' Pic_gm00 上でマウスを押した位置（拡大・縮小の枠の始点）
    ''' </summary>
    Private Ms_X As Integer, Ms_Y As Integer

    Public Sub New()

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()
        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Pic_gm00.Image = New Bitmap(Pic_gm00.ClientRectangle.Width, Pic_gm00.ClientRectangle.Height)
        ' One Graphics object is created for the bitmap and reused for all later drawing.
        Pic_bm = Graphics.FromImage(Pic_gm00.Image)
        gzh.Init()
        gln.Init()

    End Sub

    Private Sub frmShindo_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Select Case S_R_Index
            Case 0
                Lbl_gm.Text = "法線直角方向1"
            Case 1
                Lbl_gm.Text = "法線平行方向1"
            Case 2
                Lbl_gm.Text = "法線直角方向2"
            Case 3
                Lbl_gm.Text = "法線平行方向2"
        End Select

        ' キャンセル用に元のデータを残す（波形の読込は Blgdata.Spc を直接書き換えるため）
        cSpc.Copy(Blgdata.Spc(S_R_Index))

        With Blgdata.Spc(S_R_Index)
            Txt_gm00.Text = Format(.Gensui, "#0.00")
            Txt_gm01.Text = Format(.Time_I, "#0.00")
            Cmb_gm00.Items.Clear()
            ' A natural period is offered again only when an earlier OK stored one (Cal_Fp
            ' nonzero) and it is positive.
            If .Cal_Fp <> 0 And .TimData > 0 Then
                Cmb_gm00.Items.Add(Format(.TimData, "##0.000"))
            End If
        End With

        Call Set_Spc_Graph()
        ' Selecting index 0 raises SelectedIndexChanged, which draws the period marker over the
        ' curve that was just drawn.
        If Cmb_gm00.Items.Count > 0 Then Cmb_gm00.SelectedIndex = 0

    End Sub

    '応答スペクトルをグラフの座標データ (gzh, gln) にして描く
    Private Sub Set_Spc_Graph()
        Dim i As Integer

        ' 横軸 log10(周期)、縦軸 log10(加速度) の折れ線。点 i と i+1 を結ぶ線 i
        gln.nl = 0
        gzh.np = 0
        With Blgdata.Spc(S_R_Index)
            If .Cal_Sp <> 0 Then
                For i = 0 To .np - 1
                    gzh.x(i) = Log10(.Tim(i))
                    gzh.y(i) = Log10(.Gal(i))
                Next
                ' Segments join consecutive points. With np = 3, segment 0 joins points 0 and 1,
                ' segment 1 joins 1 and 2, and nl = 2. With np = 1, nl stays 0, which the mouse
                ' and marker code treat as no graph.
                For i = 0 To .np - 2
                    gln.ps(i) = i
                    gln.pe(i) = i + 1
                    gln.sw(i) = 0
                Next
                gzh.np = .np
                If .np > 1 Then gln.nl = .np - 1
            End If
        End With
        gzh_np = gzh.np

        ' The curve is drawn first, and the period markers are drawn over it.
        Call Draw_Graph(Pic_gm00)
        Call Draw_Shindo_Graph()

    End Sub

    Private Sub Draw_Shindo_Graph()
        Call Draw_Graph_Line(0, 0, Pic_gm00, Pic_bm)
        Call Draw_Cmb_Point_Data()
    End Sub

    ''' <summary>
    ''' Cmb_gm00 の固有周期の点をグラフに描き、選択中の点（光らせる）の加速度と設計震度を
    ''' 表示する。Draw_SGraph の再描画・拡大・縮小・移動の後にも呼ばれる。
    ''' </summary>
    Public Sub Draw_Cmb_Point_Data()
        Dim Gal, Snd As Double
        Dim i As Integer

        ' The boxes are cleared first, so they stay empty when there is no curve or no selection.
        Txt_gm02.Text = ""
        Txt_gm03.Text = ""
        If gln.nl > 0 Then
            For i = 0 To Cmb_gm00.Items.Count - 1
                ' Unselected periods are drawn in style 0, and the selected one is drawn last in
                ' style 1 so it sits on top. Gal and Snd are overwritten by every call, but only
                ' the selected call's values are displayed.
                If i <> Cmb_gm00.SelectedIndex Then
                    Call Draw_Graph_Point(Gal, Snd, Val(Cmb_gm00.Items(i)), 0, Pic_gm00, Pic_bm)
                End If
            Next
            If Cmb_gm00.SelectedIndex >= 0 Then
                Call Draw_Graph_Point(Gal, Snd, Val(Cmb_gm00.Text), 1, Pic_gm00, Pic_bm)
                Txt_gm02.Text = Format(Gal, "##0.000")
                Txt_gm03.Text = Format(Snd, "#0.000")
            End If
        End If
        Pic_gm00.Refresh()

    End Sub

    ''' <summary>
    ''' PirERES.exe で wave.dat の加速度応答スペクトルを計算し、Blgdata.Spc(S_R_Index) に
    ''' 読み込んでグラフを描く。
    ''' </summary>
    Friend Sub Cal_Spc()

        ' ChDrive resolves to the Mono_Drive version, which does nothing where paths have no drive
        ' letter. The current folder must be PIR_PATH because PirERES.exe is started and wave.csj
        ' is deleted by bare file name.
        ChDrive(PIR_PATH)
        ChDir(PIR_PATH)
        Try
            ' The old output is removed first, so a failed run cannot leave a stale wave.csj that
            ' would be read as the new result.
            If Dir("wave.csj") <> "" Then
                Kill("wave.csj")
            End If
            Dim p As Process = System.Diagnostics.Process.Start("PirERES.exe")
            ' Waits for the calculation before reading its output. A failure to start is swallowed
            ' and shows up as a read error below.
            p.WaitForExit()
            p.Dispose()
        Catch ex As Exception
        End Try

        If Read_Spc_Data(PIR_PATH & "\wave.csj") <> 0 Then
            AS_MSG_BOX.AS_MSG("応答スペクトルが計算できませんでした", MsgBoxStyle.OkOnly, "メッセージ")
            Exit Sub
        End If
        Call Set_Spc_Graph()

    End Sub

    ''' <summary>
    ''' PirERES.exe の出力（1 行目 点数、以降 周期・加速度 各 11 桁）を読む。0:正常 1:エラー
    ''' </summary>
    Private Function Read_Spc_Data(ByVal FileName As String) As Integer
        Dim data As String
        Dim i As Integer

        Try
            Using sr As New IO.StreamReader(FileName, System.Text.Encoding.GetEncoding("Shift-JIS"))
                With Blgdata.Spc(S_R_Index)
                    data = sr.ReadLine
                    ' If the file ends early, ReadLine gives Nothing, Mid turns it into an empty
                    ' string, and the missing points read as 0 instead of failing.
                    .np = Val(Mid(data, 1, 11))
                    For i = 0 To .np - 1
                        data = sr.ReadLine
                        .Tim(i) = Val(Mid(data, 1, 11))
                        .Gal(i) = Val(Mid(data, 12, 11))
                    Next
                    ' Cal_Sp marks the spectrum as present; Set_Spc_Graph plots nothing while it
                    ' is 0.
                    .Cal_Sp = 1
                End With
            End Using
        Catch ex As Exception
            Return 1
        End Try
        Return 0

    End Function

    Private Sub Bt_Read_Click(sender As Object, e As EventArgs) Handles Bt_Read.Click

        ' wave.dat の 1 行目は Blgdata.Spc(S_R_Index) から書かれる
        With Blgdata.Spc(S_R_Index)
            .Gensui = Val(Txt_gm00.Text)
            .Time_I = Val(Txt_gm01.Text)
        End With
        ' The spectrum is recomputed only when FileOpen_spc returns 0.
        If FILE_IO_WV.FileOpen_spc(0, "") = 0 Then
            Call Cal_Spc()
        End If

    End Sub

    Private Sub Pic_gm00_MouseDown(sender As Object, e As MouseEventArgs) Handles Pic_gm00.MouseDown
        ' Remembers the press point; MouseUp uses it as the other corner of the zoom-in or
        ' zoom-out box.
        Ms_X = e.X
        Ms_Y = e.Y
    End Sub

    Private Sub Pic_gm00_MouseUp(sender As Object, e As MouseEventArgs) Handles Pic_gm00.MouseUp
        Dim kx, ky As Double

        ' Without at least one segment there is nothing to zoom or pick.
        If gln.nl = 0 Then Exit Sub
        If Opt_gm01.Checked Then
            Call Graph_Big_Disp(Ms_X, Ms_Y, e.X, e.Y, Pic_gm00, Pic_bm)
        ElseIf Opt_gm02.Checked Then
            Call Graph_Small_Disp(Ms_X, Ms_Y, e.X, e.Y, Pic_gm00, Pic_bm)
        Else
            ' 点の選択：クリックした位置の周期を固有周期の一覧に加える
            Call Graph_GzToKz(e.X, e.Y, kx, ky)
            ' kx is log10 of the period, so 10 ^ kx converts it back; kx = -0.5 gives 0.316. Add
            ' returns the new index, and selecting it triggers a redraw.
            Cmb_gm00.SelectedIndex = Cmb_gm00.Items.Add(Format(10 ^ kx, "##0.000"))
        End If

    End Sub

    Private Sub Cmb_gm00_KeyDown(sender As Object, e As KeyEventArgs) Handles Cmb_gm00.KeyDown
        ' 固有周期の直接入力
        If e.KeyCode = Keys.Enter And Val(Cmb_gm00.Text) > 0 Then
            ' Each Enter adds a new entry, so the same period can be listed more than once.
            Cmb_gm00.SelectedIndex = Cmb_gm00.Items.Add(Format(Val(Cmb_gm00.Text), "##0.000"))
        End If
    End Sub

    Private Sub Cmb_gm00_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb_gm00.SelectedIndexChanged
        Call Draw_Shindo_Graph()
    End Sub

    Private Sub Btn_gm00_Click(sender As Object, e As EventArgs) Handles Btn_gm00.Click
        '全体表示
        Call Draw_Graph(Pic_gm00)
        Call Draw_Shindo_Graph()
    End Sub

    Private Sub Btn_gm01_Click(sender As Object, e As EventArgs) Handles Btn_gm01.Click, Btn_gm02.Click, Btn_gm03.Click, Btn_gm04.Click
        ' "Btn_gm01"～"Btn_gm04" が 0:上 1:下 2:左 3:右
        Call Graph_Move_Disp(Val(Mid$(DirectCast(sender, Button).Name, 7)) - 1, Pic_gm00, Pic_bm)
    End Sub

    Private Sub Bt_OK_Click(sender As Object, e As EventArgs) Handles Bt_OK.Click
        Dim Gal, Snd As Double

        With Blgdata.Spc(S_R_Index)
            .Gensui = Val(Txt_gm00.Text)
            .Time_I = Val(Txt_gm01.Text)
            ' Damping and time interval are kept even without a selection. Period, acceleration
            ' and seismic coefficient are stored, and the condition screen updated, only when a
            ' curve and a selected period exist.
            If gln.nl > 0 And Cmb_gm00.SelectedIndex >= 0 Then
                .TimData = Val(Cmb_gm00.Text)
                Call Cal_Graph_Point(Gal, Snd, .TimData)
                .GalData = Gal
                .SndData = Snd
                .Cal_Fp = 1
                Call Set_Shindo_Data(Snd)
            End If
        End With
        ' Mono は ShowDialog で止めたフォームを FormClosed でしか戻さないので、Dispose の前に閉じる
        Me.Close()
        Me.Dispose()

    End Sub

    ''' <summary>
    ''' 設計震度を計算条件画面の GridofCalJoken（設計震度の列）へ渡してデータに取り込み、
    ''' 計算実行前のチェック (Chk_Data_Snd) が比べるこの時点のデータの写し
    ''' PIR_WIN_JS&lt;S_R_Index&gt;.CAL と PIR_KuiPST.sPST を書いて保存する。
    ''' </summary>
    Private Sub Set_Shindo_Data(ByVal Snd As Double)
        ' S_R_Index 0～3 の GridofCalJoken の行（行 0～3 が S_R_Index 1, 3, 0, 2）
        Dim Gyo() As Integer = {2, 0, 3, 1}

        ' Column 4 receives the coefficient; for example S_R_Index 3 writes row 1. GetTabData_Cal
        ' follows so that the grid value is in the data before it is saved.
        FrmM_CalJkn.GridofCalJoken.Rows(Gyo(S_R_Index)).Cells(4).Value = Format(Snd, "#0.000")
        Call FrmM_CalJkn.GetTabData_Cal()

        ChDrive(PIR_PATH)
        ChDir(PIR_PATH)
        ' 計算実行 (FrmMain.MenuItem_CalRun_Click) が PIR_WIN_SI.CAL を書くときと同じ状態で書く
        Blgdata.Kihon.S_Calcu = 0
        ' The file name carries the direction index; S_R_Index 2 writes PIR_WIN_JS2.CAL.
        Call FILE_IO.SaveFileAs("PIR_WIN_JS" & S_R_Index & ".CAL", 1)
        If Include_PST.PST_FLG <> 0 And Blgdata.KuiSun.KuiHky = 1 Then
            Call FILE_IO_PST.SaveFileAs_KuiPST("PIR_KuiPST.sPST")
        End If
        Call FILE_IO.Run_PirFileCreate(0, 2)

    End Sub

    Private Sub Bt_Cancel_Click(sender As Object, e As EventArgs) Handles Bt_Cancel.Click
        ' Restores the entry copied at Load, undoing any spectrum read in this session. The
        ' wave.dat and wave.csj files written meanwhile are not restored.
        Blgdata.Spc(S_R_Index).Copy(cSpc)
        Me.Close()
        Me.Dispose()
    End Sub

End Class
