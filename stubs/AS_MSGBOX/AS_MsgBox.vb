' スタンドイン: 外部アセンブリ AS_MSGBOX の AS_MsgBox（フォントを指定できる MsgBox）。
' メッセージとタイトルを指定フォントで表示し、MsgBoxStyle のボタン・アイコン・既定ボタンを付けた
' モーダルフォームを出して、押されたボタンの MsgBoxResult を返す。

Imports System.Drawing
Imports System.Windows.Forms

Namespace Global.AS_MSGBOX

    Public Class AS_MsgBox

        ''' <summary>
        ''' テスト専用: 0 以外ならフォームを出さずにこの値を返す (テストのコードだけが設定する)。
        ''' </summary>
        Public Shared AutoAnswer As MsgBoxResult = 0

        ''' <summary>
        ''' メッセージボックスを表示し、押されたボタンを返す。fnt が Nothing なら既定のフォント。
        ''' </summary>
        Public Function AS_MsgBox(ByVal prompt As Object, ByVal buttons As MsgBoxStyle, ByVal title As String, ByVal fnt As Font) As MsgBoxResult
            Dim Kinds() As MsgBoxResult
            Dim Names() As String
            Dim Ans As MsgBoxResult
            Dim Dft As Button = Nothing

            If AutoAnswer <> 0 Then Return AutoAnswer

            Select Case buttons And 7
                Case MsgBoxStyle.OkCancel
                    Kinds = {MsgBoxResult.Ok, MsgBoxResult.Cancel} : Names = {"OK", "キャンセル"}
                Case MsgBoxStyle.AbortRetryIgnore
                    Kinds = {MsgBoxResult.Abort, MsgBoxResult.Retry, MsgBoxResult.Ignore} : Names = {"中止(&A)", "再試行(&R)", "無視(&I)"}
                Case MsgBoxStyle.YesNoCancel
                    Kinds = {MsgBoxResult.Yes, MsgBoxResult.No, MsgBoxResult.Cancel} : Names = {"はい(&Y)", "いいえ(&N)", "キャンセル"}
                Case MsgBoxStyle.YesNo
                    Kinds = {MsgBoxResult.Yes, MsgBoxResult.No} : Names = {"はい(&Y)", "いいえ(&N)"}
                Case MsgBoxStyle.RetryCancel
                    Kinds = {MsgBoxResult.Retry, MsgBoxResult.Cancel} : Names = {"再試行(&R)", "キャンセル"}
                Case Else
                    Kinds = {MsgBoxResult.Ok} : Names = {"OK"}
            End Select

            '× で閉じた時: キャンセルが有ればキャンセル、OK だけなら OK
            Ans = If(Array.IndexOf(Kinds, MsgBoxResult.Cancel) >= 0, MsgBoxResult.Cancel, Kinds(0))

            Using frm As New Form, pnl As New FlowLayoutPanel, lbl As New Label, pic As New PictureBox
                frm.Text = title
                If fnt IsNot Nothing Then frm.Font = fnt
                frm.FormBorderStyle = FormBorderStyle.FixedDialog
                frm.StartPosition = FormStartPosition.CenterScreen
                frm.MinimizeBox = False : frm.MaximizeBox = False : frm.ShowInTaskbar = False
                frm.ControlBox = (Ans = MsgBoxResult.Cancel Or Kinds.Length = 1)
                frm.AutoSize = True : frm.AutoSizeMode = AutoSizeMode.GrowAndShrink
                frm.Padding = New Padding(12)

                Select Case buttons And &H70
                    Case MsgBoxStyle.Critical : pic.Image = SystemIcons.Error.ToBitmap()
                    Case MsgBoxStyle.Question : pic.Image = SystemIcons.Question.ToBitmap()
                    Case MsgBoxStyle.Exclamation : pic.Image = SystemIcons.Exclamation.ToBitmap()
                    Case MsgBoxStyle.Information : pic.Image = SystemIcons.Information.ToBitmap()
                End Select
                pic.SizeMode = PictureBoxSizeMode.AutoSize
                pic.Location = New Point(12, 12)

                lbl.Text = CStr(prompt)
                lbl.AutoSize = True
                lbl.MaximumSize = New Size(600, 0)
                lbl.Location = New Point(If(pic.Image IsNot Nothing, 60, 12), 16)

                pnl.FlowDirection = FlowDirection.LeftToRight
                pnl.AutoSize = True
                pnl.Location = New Point(12, Math.Max(lbl.PreferredSize.Height + 32, 60))
                pnl.Width = Math.Max(lbl.Location.X + lbl.PreferredSize.Width, Names.Length * 90)

                For i As Integer = 0 To Kinds.Length - 1
                    Dim btn As New Button
                    Dim k As MsgBoxResult = Kinds(i)
                    btn.Text = Names(i)
                    btn.AutoSize = True
                    btn.MinimumSize = New Size(80, 0)
                    AddHandler btn.Click, Sub()
                                              Ans = k
                                              frm.Close()
                                          End Sub
                    pnl.Controls.Add(btn)
                    If i = 0 Or i = ((buttons And &H300) \ &H100) Then Dft = btn      '既定のボタン (無ければ先頭)
                    If k = MsgBoxResult.Cancel Then frm.CancelButton = btn              'Esc
                Next
                frm.AcceptButton = Dft
                AddHandler frm.Shown, Sub() Dft.Focus()

                If pic.Image IsNot Nothing Then frm.Controls.Add(pic)                'アイコンが無ければ空の箱で文字を隠さない
                frm.Controls.AddRange(New Control() {lbl, pnl})
                frm.ShowDialog()
            End Using

            Return Ans
        End Function

    End Class

End Namespace
