' Sets the licence mode in basProtectValues.SP_MODE and then enables or disables commands on
' FrmMain to match it. The overload that takes a form runs at first check: it reads NetMode and
' logs in through Sentinel, HASP or the web licence. It then shows expiry messages and applies the
' menus. The overload without parameters re-checks using the NetMode already stored. Both end with
' Sp_Pro_Menu_Check, so the menus reflect the final SP_MODE.
Imports Microsoft.VisualBasic

Module basMenuCheck

    Sub Sp_Pro_Menu_Check()

        Dim g_ProFree As Boolean

        'SP_MODEの判定
        If SP_MODE = -1 Then                '評価版モード
            ' Only -1 counts as evaluation mode here. Any other value, including 0 or a negative
            ' login error, enables the commands.
            g_ProFree = False
        Else
            g_ProFree = True
        End If

        '評価版メニューチェック処理
        If SP_MODE = -1 Then                '評価版モードの場合起動時に表示
            ' The notice appears on every check, so a re-check in evaluation mode shows it again.
            AS_MSG_BOX.AS_MSG("本システムは、評価版モードで動作します。" & vbCrLf & "モードを変更するには、『ヘルプ』－『バージョン情報』－『ユーザー登録』で設定を行ってください。",
             MsgBoxStyle.Information, "評価版")
        End If

        '▼▼▼評価版の場合の制限
        '印刷等の制限をここで行う
        FrmMain.ToolStripButton3.Enabled = g_ProFree
        ' The same flag drives the toolbar buttons, the save and print menus and the five
        ' recent-file entries.
        FrmMain.ToolStripButton4.Enabled = g_ProFree  '印刷
        FrmMain.ToolStripButton5.Enabled = g_ProFree

        FrmMain.MenuItem_Save.Enabled = g_ProFree
        FrmMain.MenuItem_SaveAs.Enabled = g_ProFree
        FrmMain.MenuItem_Print.Enabled = g_ProFree

        FrmMain.MenuItem_RecentFile00.Enabled = g_ProFree
        FrmMain.MenuItem_RecentFile01.Enabled = g_ProFree
        FrmMain.MenuItem_RecentFile02.Enabled = g_ProFree
        FrmMain.MenuItem_RecentFile03.Enabled = g_ProFree
        FrmMain.MenuItem_RecentFile04.Enabled = g_ProFree
    End Sub

    Sub Chk_Protect_Attest(wOwner As System.Windows.Forms.Form)
        'Protectの確認processの呼び出し
        basProtectValues.GetNetMode()

        ' Because NetMode is rewritten to 2 here, a later check without parameters takes the
        ' WebLicense branch rather than Case 99, unless NetMode is changed again.
        If basProtectValues.NetMode = 99 Then
            basProtectValues.NetMode = 2
        End If
        Select Case basProtectValues.NetMode
            Case 0 '// プロテクトセンチネル
                basSentinelCheck.Sp_Pro_Env()
            Case 1 '// HASP
                basProtectValues.SP_MODE = basHaspCheck.funLogin()
            Case 2 '// WebLicense
                basProtectValues.SP_MODE = basProtectValues.g_WebLicense.login1(basHaspCheck.ProgramNum, "WPRX3", basProtectValues.Srial_No, basProtectValues.g_UserID, basProtectValues.g_UserPass, basProtectValues.g_UserName, basProtectValues.g_UserPcno, 1)
                ' The date query and lock run only after a positive login. A login result of -99
                ' is passed on to NetKey_On after this block.
                If basProtectValues.SP_MODE > 0 Then
                    Call basProtectValues.g_WebLicense.ymd(basHaspCheck.ProgramNum, "WPRX3", basProtectValues.Srial_No, basProtectValues.g_UserID, basProtectValues.g_UserPass, basProtectValues.g_UserName, basYMSChk.LMDate, basYMSChk.TDDate, basYMSChk.g_ModeFlag)
                    If basProtectValues.g_WebLicense.lock(basHaspCheck.ProgramNum, "WPRX3", basProtectValues.Srial_No, basProtectValues.g_UserID, basProtectValues.g_UserPass, basProtectValues.g_UserName) = True Then
                        basNetKey.g_Avoid = basNetKey.NetKey_Avoid
                        ' Avoid is called only when the lock returns True and NetKey_Avoid also
                        ' returns True.
                        If basNetKey.g_Avoid = True Then
                            Call basProtectValues.g_WebLicense.Avoid(basHaspCheck.ProgramNum, "WPRX3", basProtectValues.Srial_No, basProtectValues.g_UserID, basProtectValues.g_UserPass, basProtectValues.g_UserName)
                        End If
                    End If
                End If
                '// ネットキー
                If basProtectValues.SP_MODE = -99 Then basProtectValues.SP_MODE = basNetKey.NetKey_On
            ' Any other NetMode forces evaluation mode.
            Case Else
                basProtectValues.SP_MODE = -1 '// デモ版モード
        End Select
        ' Expiry messages are shown with the given owner before the menu state is applied.
        basYMSChk.Expiry_Msg(wOwner)
        Sp_Pro_Menu_Check()
    End Sub

    Sub Chk_Protect_Attest()
        'Protectの確認processの呼び出し
        Select Case basProtectValues.NetMode
            Case 0 '// プロテクトセンチネル
                ' The Sentinel branch leaves SP_MODE to Sp_Pro_Env, and a NetMode outside the
                ' listed cases leaves it as it was.
                basSentinelCheck.Sp_Pro_Env()
            Case 1 '// HASP
                ' Logging out first releases the key before logging in again. The logout result is
                ' replaced at once by the new login result.
                basProtectValues.SP_MODE = basHaspCheck.funLogout()
                basProtectValues.SP_MODE = basHaspCheck.funLogin()
            Case 2 '// WebLicense
                basProtectValues.SP_MODE = basProtectValues.g_WebLicense.LCheck(basHaspCheck.ProgramNum, "WPRX3", basProtectValues.Srial_No, basProtectValues.g_UserID, basProtectValues.g_UserPass, basProtectValues.g_UserName)
            Case 99 '// NetKey
                basProtectValues.SP_MODE = basNetKey.NetKey_LCheck
        End Select
        Sp_Pro_Menu_Check()
    End Sub

End Module
