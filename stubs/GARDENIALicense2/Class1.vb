' スタンドイン: 外部アセンブリ GARDENIALicense2 の Class1（Web ライセンスサーバーとの認証）。
' ライセンスサーバーには接続できないので、どの呼出しも拒否する
' (login1 / LCheck / logout = -1 評価版、lock / hms = False、ymd / Avoid は何もしない)。

Namespace Global.GARDENIALicense2

    Public Class Class1

        ''' <summary>
        ''' ログイン。SP_MODE を返す。常に -1 (評価版)。
        ''' </summary>
        Public Function login1(ByVal ProgramNum As Integer, ByVal ProductCode As String, ByVal Srial As String, ByVal UserID As String, ByVal UserPass As String, ByVal UserName As String, ByVal UserPcno As String, ByVal Mode As Integer) As Integer
            Return -1
        End Function

        ''' <summary>
        ''' ライセンスの再チェック。SP_MODE を返す。常に -1 (評価版)。
        ''' </summary>
        Public Function LCheck(ByVal ProgramNum As Integer, ByVal ProductCode As String, ByVal Srial As String, ByVal UserID As String, ByVal UserPass As String, ByVal UserName As String) As Integer
            Return -1
        End Function

        ''' <summary>
        ''' ログアウト。SP_MODE を返す。常に -1。
        ''' </summary>
        Public Function logout(ByVal ProgramNum As Integer, ByVal ProductCode As String, ByVal Srial As String, ByVal UserID As String, ByVal UserPass As String, ByVal UserName As String) As Integer
            Return -1
        End Function

        ''' <summary>
        ''' ロックの確認。常に False。
        ''' </summary>
        Public Function lock(ByVal ProgramNum As Integer, ByVal ProductCode As String, ByVal Srial As String, ByVal UserID As String, ByVal UserPass As String, ByVal UserName As String) As Boolean
            Return False
        End Function

        ''' <summary>
        ''' 残り時間の取得。常に False (値は変えない)。
        ''' </summary>
        Public Function hms(ByVal ProgramNum As Integer, ByVal ProductCode As String, ByVal Srial As String, ByVal UserID As String, ByVal UserPass As String, ByVal UserName As String, ByRef Remain As Long, ByRef Msg As String, ByRef ModeFlag As Integer) As Boolean
            Return False
        End Function

        ''' <summary>
        ''' 期限日・当日の取得。何もしない。
        ''' </summary>
        Public Sub ymd(ByVal ProgramNum As Integer, ByVal ProductCode As String, ByVal Srial As String, ByVal UserID As String, ByVal UserPass As String, ByVal UserName As String, ByRef LMDate As String, ByRef TDDate As String, ByRef ModeFlag As Integer)
        End Sub

        ''' <summary>
        ''' ロックの回避。何もしない。
        ''' </summary>
        Public Sub Avoid(ByVal ProgramNum As Integer, ByVal ProductCode As String, ByVal Srial As String, ByVal UserID As String, ByVal UserPass As String, ByVal UserName As String)
        End Sub

    End Class

End Namespace
