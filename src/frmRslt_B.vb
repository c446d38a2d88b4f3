' Hosts up to four FrmR_KntJkn result pages, indexes 0 to 3, in the Tab_Rslt tab control and sizes
' the window to the tallest one. The constructor creates and sets up all four before Load runs;
' Load then clears the designer pages, reads each result and adds a page only where Read_Result
' returns nonzero. OK and Cancel behave as in frmRslt.
Partial Public Class frmRslt_B
    Inherits System.Windows.Forms.Form
    Private frmR() As FrmR_KntJkn '確定杭ごと

    Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Call Set_Control()
    End Sub

    Private Sub frmRslt_B_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        Dim tf As Single '一番高いTABのサイズ
        Dim th As Single 'TABの有効サイズ
        Dim tm As Single 'headerでかぶる部分

        Dim c As Single


        th = 674
        tf = 598
        ' Count - 1 is evaluated once, so removing index 0 on each pass clears every existing
        ' page.
        For i = 0 To Tab_Rslt.TabPages.Count - 1
            Call Tab_Rslt.TabPages.RemoveAt(0)
        Next

        th = th - 194
        tf = tf - 194

        tm = 0
        For i = 0 To 3
            FILE_IO_RT.kek(i).SWK = FILE_IO_RT.Read_Result(i)
            If FILE_IO_RT.kek(i).SWK <> 0 Then
                'Tab_Cを表示するために
                Tab_Rslt.TabPages.Add(frmR(i).Tab_P000)

                '表示
                c = frmR(i).Set_Rslt_Data()

                If c > tm Then
                    tm = c '縦の補剛材で一番高いTABのサイズ
                End If

            End If
        Next

        ' Example: a tallest page size of 300 gives a form height of 480 + 300 = 780 and a tab
        ' height of 404 + 300 = 704.
        Me.Height = th + tm
        Tab_Rslt.Height = tf + tm
        For i = 0 To 3
            frmR(i).Tab_C000.Top = tm + 12 '縦の補剛材で一番高いTABのサイズ
        Next

    End Sub

    Public Sub Set_Control()

        ReDim frmR(3) '4段
        For i As Integer = 0 To frmR.Length - 1
            frmR(i) = New FrmR_KntJkn
            frmR(i).Tab_P000.BackColor = Include.Base_BackColor
            frmR(i).m_Index = i

            'コントロールの初期設定
            frmR(i).Set_Control()

        Next

    End Sub

    Private Sub Btn_OK_Click(sender As Object, e As EventArgs) Handles Btn_OK.Click
        Dim i As Integer
        For i = 0 To 3
            If FILE_IO_RT.kek(i).SWK <> 0 Then
                If FILE_IO_RT.kek(i).Hky_C <> 0 Then
                    Call FILE_IO_Hk.SaveFile_Hky(i, FILE_IO_RT.kek(i).Sekki)
                End If
            End If
        Next
        Call FILE_IO.Run_PirFileCreate(0, 0)
        Me.Close()
    End Sub

    Private Sub Bt_Cancel_Click(sender As Object, e As EventArgs) Handles Bt_Cancel.Click
        Call FILE_IO.Run_PirFileCreate(0, 0)
        Me.Close()
    End Sub

End Class
