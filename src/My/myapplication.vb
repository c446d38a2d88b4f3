' Prepares the program's folder, removes leftovers from the last run, loads version data and shows
' the splash screen. It then runs AutoVerUp.exe and waits for it, and its exit code decides
' whether startup goes on or the program ends. A second launch only shows a message in the running
' instance.
Imports System.IO.Directory


Namespace My
Partial Friend Class MyApplication

    Public Declare Function GetExitCodeProcess Lib "kernel32" (ByVal hProcess As Integer, ByRef lpExitCode As Integer) As Integer
    Public Declare Function OpenProcess Lib "kernel32" (ByVal dwDesiredAccess As Integer, ByVal bInheritHandle As Integer, ByVal dwProcessId As Integer) As Integer
    Public Declare Sub Sleep Lib "kernel32" (ByVal dwMilliseconds As Integer)

    Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As ApplicationServices.StartupEventArgs) Handles Me.Startup
        ' Later relative paths, including AutoVerUp.exe, resolve against this folder.
        ChDrive(GetCurrentDirectory)
        ChDir(GetCurrentDirectory)
        PIR_PATH = GetCurrentDirectory
        PIR_BPATH = PIR_PATH

        '一時フォルダの名称と削除
        PIR_CPATH = PIR_PATH & "\CAL\"
        Zip_Process.Delete_File(PIR_PATH & "\ZIPData.zip")
        FILE_IO_SUB.DeleteFolder(PIR_CPATH)
        
        ChDrive(PIR_PATH)
        ChDir(PIR_PATH)
        Get_SystemVer()
        Get_SysVerNum()
        'getsetting("ソフト名","ソリューション名","キー",省略値)
        frmSplash.Show()
        frmSplash.Refresh()
        ' GetSetting reads the registry; a missing key gives "False", but a stored value that is
        ' not Boolean text makes CBool throw.
        g_VerCheckFlag = CBool(GetSetting("PIR_SI3X", "Settings", "VerCheckFlag", "False"))
        ' Startup blocks here until the updater exits, passing the flag as "True" or "False".
        Dim ps_Process As Process = Process.Start("AutoVerUp.exe", CStr(g_VerCheckFlag))
        ps_Process.WaitForExit()
        Select Case ps_Process.ExitCode
            Case 0 'バージョン済
                ps_Process.Close()
                ps_Process.Dispose()
                Return
            Case 259 'Case STILL_ACTIVE
            ' Exit code 3 closes the splash, and End stops the whole program before any main form
            ' opens.
            Case 3  'AUTOVERUP_ERR_NOTFOUND
                ps_Process.Close()
                ps_Process.Dispose()
                frmSplash.Close()
                End
            Case Else
                ps_Process.Close()
                ps_Process.Dispose()
        End Select

    End Sub

    ''' <summary>
    ''' Runs in the instance already open when the program is launched again, so it shows this
    ''' message instead of a new window.
    ''' </summary>
    Private Sub MyApplication_StartupNextInstance(ByVal sender As Object, ByVal e As ApplicationServices.StartupNextInstanceEventArgs) Handles Me.StartupNextInstance
        '二重起動チェック
        AS_MSG_BOX.AS_MSG("このアプリケーションは既に起動しています。", MsgBoxStyle.OkOnly, "ロードエラー", Nothing)
    End Sub

End Class
End Namespace
