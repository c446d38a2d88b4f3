Public Class frmError

    Private psw As Integer

    Private Pic_gm() As PictureBox

    Private Pnt As Point = New Point(100, 75)

    Private Sub frmError_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim i As Integer
        '2008/09/09
        Err_Dsp_Flg = 0

        '------20160628:START:------
        LinkLabel1.Visible = False
        '------20160628:END:------

        'モーダレス表示した場合に自画面以外無効なフラグをセットする
        If Me.Modal = 0 Then
            ' Load runs inside Show or ShowDialog, so Modal already tells which one was used.
            frmErr_Flg = 1
        Else
            frmErr_Flg = 0
        End If

        Dim Para2 As Single

        '2022/07/12:START:(見切れ‐４)---------------------------------------------------------------------
        Dim ScaleP_F As Double = 1.4545454545454546       'text size Para
        '2022/07/12:END:(見切れ‐４)-----------------------------------------------------------------------

        'ファイル毎にタイトルを設定する
        Text = ErMsgTitl
        'ファイル毎にエラーメッセージを設定する

        Txt_gm.Text = ErMsgMjDt

        '2008/09/01:回数変更
        '2015/06/17:回数変更（資料集：ファイル作成：何度も作成）
        Const Max As Integer = 1
        ' With Max at 1, ErrIndex must be 0 or 1, or selecting its icon below throws.
        ReDim Pic_gm(Max)
        Pic_gm(0) = Pic_gm00
        '2008/08/30
        Pic_gm(1) = Pic_gm01

        'エラー図面表示のクリア 
        psw = 0
        For i = 0 To Max
            Pic_gm(i).Visible = False
            Pic_gm(i).Enabled = False
        Next i

        'エラーとなった図面内容を設定する
        Pic_gm(ErrIndex).Visible = True
        Pic_gm(ErrIndex).Enabled = True

        Para2 = StrTool.LenB(ErMsgMoji) / 2

        CB_HlpT.Visible = True
        CB_Help.Visible = True

        ' Width grows with the message length: 11.25 pt × (LenB 20 / 2 = 10) × 1.4545 ≈ 164 px.
        Txt_gm.Width = (Txt_gm.Font.SizeInPoints * Para2 * ScaleP_F)

        Call Set_Dsp_Control(Err_Dsp_Flg)
        Call Chk_CB_Help_Dsp_Enabled()

    End Sub

    Private Sub Set_Dsp_Control(ByVal sw As Integer)
        Dim i As Integer
        Dim msgSiz As Integer
        Dim Mj_Asy() As String

        '2022/07/12:START:(見切れ‐４)---------------------------------------------------------------------
        Dim Width_Para() As Single = New Single(2) {}
        Dim ScaleP_H As Double = 1.3333333333333333              'text height Para
        '2022/07/12:END:(見切れ‐４)-----------------------------------------------------------------------

        Dim Asy_Index As Integer

        Dim Strength As Single
        '2008/08/30

        ReDim Mj_Asy(0)
        Asy_Index = 0

        ' With sw = 0 the summary line comes first. With sw = 1 only the detail lines are shown.
        If sw = 0 Then
            Mj_Asy(0) = ErMsgMoji
            Asy_Index = Asy_Index + 1
        End If

        If ErMsgMjDt <> "" Then
            Dim DtMsg() As String
            DtMsg = ErMsgMjDt.Split(ControlChars.Cr)
            msgSiz = DtMsg.Length
            ReDim Preserve Mj_Asy(Asy_Index + msgSiz - 1)

            For i = 0 To DtMsg.Length - 1
                Mj_Asy(i + Asy_Index) = DtMsg(i)
            Next i
        End If

        Txt_gm.Text = String.Join(ControlChars.NewLine, Mj_Asy)
        ' One line height per entry plus 3 px, e.g. 11.25 pt × 3 lines × 1.3333 + 3 = 48 px.
        Txt_gm.Height = (Txt_gm.Font.SizeInPoints * Mj_Asy.Length * ScaleP_H) + 3

        '根拠　⇒見切られたコントロール一覧
        'ボタン１つのため、縮小ができない。（縮小すると文字もさらに小さくなる
        'そのため、ダイアログ横幅をコントロールのサイズに合わせる
        '比較した２つのワイズに合わせるがマージン（幅５のクリア）をつける　
        Width_Para(1) = Txt_gm.Width
        ' Sum of the bottom-row widths plus 10 + 5 + 5 px of gaps, compared with the text width.
        Width_Para(2) = LinkLabel1.Width + CB_Help.Width + CB_HlpT.Width + CB_Exit.Width + 10 + 5 + 5
        If (Width_Para(1) > Width_Para(2)) Then
            'コントロールの横幅
            Width_Para(0) = Width_Para(1)
        Else
            'Buttonの横幅
            Width_Para(0) = Width_Para(2)
        End If

        Strength = Txt_gm.Top + Txt_gm.Height

        Txt_gm.Visible = True

        LinkLabel1.Text = "詳細>>"

        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle

        '-------------------------------------------------------------------
        Me.Width = (Width_Para(0) + 80 + 10)

        Me.Height = (Txt_gm.Height + 3) + 80 + 15 + 20

        '決定ボタン位置
        CB_Exit.Left = Me.Width - CB_Exit.Width - 25
        CB_Exit.Top = Txt_gm.Top + Txt_gm.Height + 3 + 20

        CB_Help.Left = CB_Exit.Left - 5 - CB_Help.Width
        CB_Help.Top = CB_Exit.Top

        CB_HlpT.Left = CB_Help.Left - 5 - CB_HlpT.Width
        CB_HlpT.Top = CB_Help.Top
    End Sub

    Private Sub Chk_CB_Help_Dsp_Enabled()

        '２次元用＿追加対応 
        CB_HlpT.Text = "該当箇所"

        If IsNothing(Er_fg) Then
            CB_HlpT.Visible = False
            Exit Sub
        End If

        Dim Pos As Integer = 0

        ' A negative tab index means the error has no location to jump to.
        If Er_fg(Pos).ErTabIdx < 0 Then
            CB_HlpT.Visible = False
            Exit Sub
        End If

        If FrmMain.ToolBt(Er_fg(Pos).ErTabIdx).Enabled = False Then
            CB_HlpT.Visible = False
        Else
            CB_HlpT.Visible = True
        End If

        CB_HlpT.Enabled = True

        ' Tab_gm(Sel_TabC_Index) must have a selected tab here.
        Dim Cur_PsName As String = FrmMain.Tab_gm(Sel_TabC_Index).SelectedTab.Text

        ' A single location that is already the selected tab and page gives nowhere to jump, so
        ' the button is disabled. With several locations the ">>" label shows that clicks cycle
        ' through them.
        If Er_fg.Length = 1 Then
            If Er_fg(Pos).ErTabIdx = Sel_TabC_Index Then
                If Er_fg(Pos).ErPsName = Cur_PsName Then
                    CB_HlpT.Enabled = False
                    Exit Sub
                End If
            End If
        Else
            '２次元用＿追加対応 
            CB_HlpT.Text = "該当箇所>>"
        End If

    End Sub

    Public Sub Show_Dsp(Optional sw As Integer = 1)
        Select Case sw
            Case 0
                Me.ShowDialog()

            Case Else
                If IsNothing(Er_fg) Then
                    Me.ShowDialog()
                    Exit Sub
                End If

                ' Only ErrIndex 0 with locations set opens modeless, so the main form stays usable
                ' for jumping. Every other case is modal.
                If ErrIndex = 0 Then
                    '２次元用＿追加対応 
                    Me.Show()
                    FrmMain.frmErr_Show()
                Else
                    Me.ShowDialog()
                End If

        End Select

    End Sub

    'CB_Exit クリックイベント
    Private Sub CB_Exit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CB_Exit.Click

        Me.Close()

    End Sub

    'CB_HlpT クリックイベント
    Private Sub CB_HlpT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_HlpT.Click

        ' psw walks through Er_fg, so each click jumps to the next error location and wraps back
        ' to 0 after the last.
        Dim wk_1 As Integer = psw
        FrmMain.ToolBt(Er_fg(wk_1).ErTabIdx).Checked = True
        Dim TabC As TabControl = FrmMain.Tab_gm(Er_fg(wk_1).ErTabIdx)

        Dim Tab As TabPage = Nothing
        ' Pages are matched by tab text, so the first page with that name wins.
        For Each Tp As TabPage In TabC.TabPages
            '※複数ファイルの場合、ファイル名は同じであること
            If String.Equals(Tp.Text, Er_fg(wk_1).ErPsName) Then
                Tab = Tp
                Exit For
            End If
        Next
        If Not IsNothing(Tab) Then
            TabC.SelectedTab = Tab
        End If

        '２次元用＿追加対応 
        psw += 1
        If psw >= Er_fg.Length Then
            psw = 0
        End If

    End Sub


    Private Sub Txt_gm_MouseDown(sender As Object, e As MouseEventArgs) Handles Txt_gm.MouseDown
        Dim txtB As TextBox = sender
        txtB.SelectAll()

    End Sub


    Private Sub frmError_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        frmErr_Flg = 0
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Each click toggles between summary plus details and details only, then relays out the
        ' dialog.
        If Err_Dsp_Flg = 0 Then
            Err_Dsp_Flg = 1
        Else
            Err_Dsp_Flg = 0
        End If

        Call Set_Dsp_Control(Err_Dsp_Flg)
    End Sub

    'CB_Help クリックイベント
    Private Sub CB_Help_Click(sender As Object, e As EventArgs) Handles CB_Help.Click

        ' ErMsgPath is passed as the argument to the help program.
        System.Diagnostics.Process.Start(HlpEXE, ErMsgPath)

    End Sub
End Class
