Imports Microsoft.VisualBasic

''' <summary>
''' Probes for a SuperPro key by formatting and initializing an API packet through the native
''' driver. SP_MODE is set to -1 before the probe and nothing raises it, so every outcome stays
''' evaluation mode. A missing driver DLL or entry point is caught and not passed on.
''' </summary>
Module basSentinelCheck

    Private Const SPRO_APIPACKET_SIZE As Integer = 4112
    Private Const SP_SUCCESS As Short = 0

    '// SuperPro (FrmMain.New で作成)
    Public oSuperPro As Superpro

    ''' <summary>
    ''' センチネル(SuperPro)キーの確認。SP_MODE を設定する。
    ''' ドライバ (sx32w.dll) が無い、パケットを初期化できない場合はキー無しとして評価版 (-1)。
    ''' 製品キーの照合値はここに無いので、キーが見つかっても評価版のまま。
    ''' </summary>
    Public Sub Sp_Pro_Env()
        Dim packet(SPRO_APIPACKET_SIZE - 1) As Byte

        SP_MODE = -1        '評価版モード

        Try
            If SuperProNativeApi.RNBOsproFormatPacket(packet, SPRO_APIPACKET_SIZE) <> SP_SUCCESS Then Exit Sub
            If SuperProNativeApi.RNBOsproInitialize(packet) <> SP_SUCCESS Then Exit Sub
        Catch ex As DllNotFoundException            'ドライバ未インストール → キー無し
        Catch ex As EntryPointNotFoundException
        End Try
    End Sub

End Module
