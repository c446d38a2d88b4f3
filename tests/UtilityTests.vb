''' <summary>
''' 版数の読込みと丸め
''' </summary>
Public Class UtilityTests
    <Fact>
    Public Sub SystemVersionIsReadFromSysverDat()
        Dim dir As String = Path.Combine(Path.GetTempPath(), "wlx_sysver")
        Directory.CreateDirectory(dir)
        File.WriteAllText(Path.Combine(dir, "SYSVER.DAT"), "2.1.3" & vbCrLf)
        Dim keep As String = Directory.GetCurrentDirectory()
        Try
            Directory.SetCurrentDirectory(dir)
            Wellerex.SysVer.Get_SystemVer()
            Wellerex.SysVer.Get_SysVerNum()
        Finally
            Directory.SetCurrentDirectory(keep)
        End Try
        Assert.Equal("2.1.3", Wellerex.SysVer.SYSTEM_VER)
        Assert.Equal(19103.0F, Wellerex.SysVer.SYS_VER_NUM)
    End Sub

    <Fact>
    Public Sub RoundingFollowsTheDigitSetting()
        Wellerex.Include.Blgdata.Cal.Keta = 1
        Assert.Equal(2.0, Wellerex.Marume.rnd455(2.5, 0))
        Assert.Equal(4.0, Wellerex.Marume.rnd455(3.5, 0))
        Wellerex.Include.Blgdata.Cal.Keta = 0
        Assert.Equal(3.0, Wellerex.Marume.rnd455(2.5, 0))
        Assert.Equal(-1.24, Wellerex.Marume.rnd455(-1.235, 2), 10)
        Assert.Equal(-1.23, Wellerex.Marume.MrmDW(-1.239, 2), 10)
    End Sub

End Class
