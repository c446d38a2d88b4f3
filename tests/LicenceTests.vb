Imports System.IO
Imports System.Reflection
Imports Wellerex

''' <summary>
''' ライセンスは有効のまま: ここでは評価版 (SP_MODE = -1)。起動時のチェックで保存・印刷・計算を止め、
''' 印刷と計算実行はそれぞれのチェックで止まる。
''' </summary>
Public Class LicenceTests
    Implements IDisposable

    ''' <summary>
    ''' Field initialiser, so each test gets the form from Started() and Dispose calls Finished().
    ''' </summary>
    Private ReadOnly frm As FrmMain = Started()             'basMenuCheck が操作する既定のインスタンス。評価版の通知 (AS_MSG) は OK

    Public Sub Dispose() Implements IDisposable.Dispose
        Finished()
    End Sub

    Private Sub RunHandler(name As String)
        ' The sender is the form itself with empty event args, the same signature each menu
        ' handler takes.
        GetType(FrmMain).GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(frm, {frm, EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub StartCheck_GivesEvaluationMode_AndDisablesSavePrintRecentCalc()
        Dim items As ToolStripItem() = {frm.ToolStripButton3, frm.ToolStripButton4, frm.ToolStripButton5,
            frm.MenuItem_Save, frm.MenuItem_SaveAs, frm.MenuItem_Print,
            frm.MenuItem_RecentFile00, frm.MenuItem_RecentFile01, frm.MenuItem_RecentFile02, frm.MenuItem_RecentFile03, frm.MenuItem_RecentFile04}
        ' Everything is enabled first, so afterwards each disabled item proves the check disabled
        ' it.
        For Each it As ToolStripItem In items
            it.Enabled = True
        Next
        ' Starting from 1 means the -1 afterwards is set by Chk_Protect_Attest.
        basProtectValues.SP_MODE = 1

        basMenuCheck.Chk_Protect_Attest(frm)

        Assert.Equal(-1, basProtectValues.SP_MODE)
        ' The item name is the failure message, so a failure names the item left enabled.
        Assert.All(items, Sub(it) Assert.False(it.Enabled, it.Name))
    End Sub

    <Fact>
    Public Sub Print_StopsAtLicenceCheck()
        Dim pfm As String = Path.Combine(Include.PIR_PATH, "licence_test.pfm")
        ' An empty .pfm placed where printing would clean up; its survival shows printing stopped
        ' earlier.
        File.WriteAllText(pfm, "")
        Try
            RunHandler("MenuItem_Print_Click")

            Assert.Equal(-1, basProtectValues.SP_MODE)
            Assert.True(File.Exists(pfm))       '印刷の最初の手順 (古い *.pfm の削除) まで進まない
        Finally
            File.Delete(pfm)
        End Try
    End Sub

    <Fact>
    Public Sub CalcRun_StopsAtLicenceCheck()
        Dim kekka As String = Path.Combine(Include.PIR_PATH, "kekka_licence_test.dat")
        Dim cal As String = Path.Combine(Include.PIR_PATH, "PIR_WIN.CAL")
        File.WriteAllText(kekka, "")
        ' Deleted first so its absence afterwards proves the handler wrote no calculation data.
        File.Delete(cal)
        Try
            RunHandler("MenuItem_CalRun_Click")

            Assert.Equal(-1, basProtectValues.SP_MODE)
            Assert.False(Global.Wellerex.My.MyProject.Forms.frmError.Visible)     'データチェックに進まない
            Assert.True(File.Exists(kekka))     '前回の結果を消さない
            Assert.False(File.Exists(cal))      '計算用データを書かない
        Finally
            File.Delete(kekka)
        End Try
    End Sub

End Class
