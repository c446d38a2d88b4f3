Imports Microsoft.VisualBasic
Imports Microsoft.Win32

Module basProtectValues

    ''' <summary>
    ''' プロテクトモード。-1 = 評価版、&gt;0 = 製品版、-99 = ネットキーへ切替え。
    ''' Chk_Protect_Attest が決めるまでは評価版として扱う。
    ''' </summary>
    Public SP_MODE As Integer = -1

    ''' <summary>
    ''' プロテクトの種類。0 = センチネル(SuperPro)、1 = HASP、2 = WebLicense、99 = ネットキー。
    ''' </summary>
    Public NetMode As Integer

    ''' <summary>
    ''' AECPRO.KEY から変換したシリアル番号 (basHaspCheck.funLogin が設定)
    ''' </summary>
    Public Srial_No As String = ""

    '// シリアル変換テーブル (basHaspCheck.funLogin が 0～35 を設定する)
    Public key_tbl(35) As String

    '// ユーザー情報 (レジストリ GARDENIALicense2 から frmMain_Load で取得)
    Public g_UserID As String = ""
    Public g_UserPass As String = ""
    Public g_UserName As String = ""
    Public g_UserPcno As String = ""
    Public g_PDC As Integer

    '// WebLicense (FrmMain.New で作成)
    Public g_WebLicense As GARDENIALicense2.Class1

    ''' <summary>
    ''' プロテクトの種類を設定 (PIR_SI3X\Settings\NetMode) から読む。
    ''' 設定が無ければ 0 (センチネル)：キーもドライバも無ければ評価版になり、
    ''' 再チェック・終了時に無い DLL (AECHSP32.DLL) を呼ばない。
    ''' </summary>
    Public Sub GetNetMode()
        NetMode = CInt(Val(GetSetting("PIR_SI3X", "Settings", "NetMode", "0")))
    End Sub

    ''' <summary>
    ''' シリアル番号の照合。照合表が無いので、どのシリアルも認めない (評価版のまま)。
    ''' </summary>
    Public Function funChkSrial(ByVal Srial As String) As Boolean
        Return False
    End Function

    ''' <summary>
    ''' HKEY_CURRENT_USER\subKey の文字列値を返す。キー・値が無ければ ""。
    ''' </summary>
    Public Function GetRegValue(ByVal subKey As String, ByVal valueName As String) As String
        Using rKey As RegistryKey = Registry.CurrentUser.OpenSubKey(subKey)
            If rKey Is Nothing Then Return ""
            Return CStr(rKey.GetValue(valueName, ""))
        End Using
    End Function

    ''' <summary>
    ''' HKEY_CURRENT_USER\subKey の DWORD 値を返す。キー・値が無ければ 0。
    ''' </summary>
    Public Function GetRegWORD(ByVal subKey As String, ByVal valueName As String) As Integer
        Using rKey As RegistryKey = Registry.CurrentUser.OpenSubKey(subKey)
            If rKey Is Nothing Then Return 0
            Return CInt(rKey.GetValue(valueName, 0))
        End Using
    End Function

End Module
