Imports Microsoft.VisualBasic

Module basYMSChk

    '// ライセンス期限日・当日 (WebLicense.ymd が設定)
    Public LMDate As String = ""
    Public TDDate As String = ""
    '// モードフラグ (WebLicense.ymd / hms が設定)
    Public g_ModeFlag As Integer

    ''' <summary>
    ''' ライセンスの期限が 30 日以内なら知らせる。製品版 (SP_MODE &gt; 0) で期限日が分かるときだけ。
    ''' </summary>
    Public Sub Expiry_Msg(ByVal wOwner As System.Windows.Forms.Form)
        If SP_MODE <= 0 Or Not IsDate(LMDate) Or Not IsDate(TDDate) Then Exit Sub

        Dim nDay As Long = DateDiff(DateInterval.Day, CDate(TDDate), CDate(LMDate))
        If nDay <= 30 Then
            AS_MSG_BOX.AS_MSG("ライセンスの有効期限は " & Format(CDate(LMDate), "yyyy/MM/dd") & " です。", MsgBoxStyle.Exclamation, "有効期限")
        End If
    End Sub

End Module
