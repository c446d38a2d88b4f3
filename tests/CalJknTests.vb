Imports System.Drawing

''' <summary>
''' 計算条件（入力画面 7）: 計算条件グリッドの表示と取込み
''' </summary>
Public Class CalJknTests

    ''' <summary>
    ''' Blgdata の値がグリッドに出て、Get_Grid_CalJoken_Data で Blgdata へ戻る。
    ''' グリッドの 0 行目はデータの 1 番（sidx）に当たる。
    ''' </summary>
    <Fact>
    Public Sub CalJoken_Grid_Shows_Data_And_Reads_It_Back()
        Dim f As New FrmM_CalJkn()
        Blgdata.Init()
        f.Set_Control_Cal(0, Color.SkyBlue)

        Blgdata.Kihon.S_Sekkei = 2
        Blgdata.Cal.Jsn2007(1) = 0.25
        Blgdata.Cal.SW_NK(1) = 1
        Blgdata.Cal.sw_KuiNum(1) = 1
        f.Set_Grid_CalJoken_Data(f.GridofCalJoken)

        Assert.Equal("0.250", f.GridofCalJoken.Rows(0).Cells(4).Value)
        Assert.Equal("上部工全体で検討", f.GridofCalJoken.Rows(0).Cells(0).Value)
        Assert.True(f.GridofCalJoken.AEC_Img_Value(0, 1))

        Blgdata.Cal.Jsn2007(1) = 0
        Blgdata.Cal.SW_NK(1) = 0
        Blgdata.Cal.sw_KuiNum(1) = 0
        f.Get_Grid_CalJoken_Data(f.GridofCalJoken)

        Assert.Equal(0.25, Blgdata.Cal.Jsn2007(1), 6)
        Assert.Equal(1, Blgdata.Cal.SW_NK(1))
        Assert.Equal(1, Blgdata.Cal.sw_KuiNum(1))
        f.Dispose()
    End Sub

End Class
