Imports Wellerex

''' <summary>
''' Input pages 1 (pile dimensions), 3 (lattice strut) and 5 (other external forces): a value held
''' in the project data shows in the page's grid after its Set_* routine, and comes back into the
''' data through the matching Get_* routine.
''' </summary>
<Collection("Blgdata")>
Public Class InputPageTests

    ''' <summary>One pile each way, every pile array allocated.</summary>
    Private Shared Sub OnePile()
        Blgdata.Kihon.KuiCount(0) = 1
        Blgdata.Kihon.KuiCount(1) = 1
        ' Arrays are dimensioned 0 To 1 and only index 1 is used below, so one pile each way fills
        ' index 1.
        ReDim Pile(1)
        For i As Integer = 0 To 1
            ReDim Pile(i).KRow(1)
            For j As Integer = 0 To 1
                Pile(i).KRow(j).Set_Pile_Array(0)
            Next
        Next
    End Sub

    <Fact>
    Public Sub Page1_PileGrid_And_Corrosion_RoundTrip()
        Init_Include_Data()
        Dim f As New FrmM_KuiSun()
        f.Set_Control_Kui()
        OnePile()
        ' Set to 1, the same index used for Pile below.
        KuHNum(0) = 1
        Pile(1).KRow(1).Kui.length = 12.5
        With Pile(1).KRow(1).Fsk(1)
            ' Bosk(0) = 1 is what shows as "電気防食" in column 3 below.
            .Np = 1 : .LvSW(0) = 0 : .LvHe(0) = 2.5 : .DVal(0) = 0.03 : .Bosk(0) = 1
        End With

        f.Set_Grid_KuiSun_Data(f.GridofKuiSun, False)
        ' Row 1 of the grid shows length 12.5 with three decimals.
        Assert.Equal("12.500", CStr(f.GridofKuiSun.Rows(1).Cells(0).Value))

        f.Set_Grid_Fsk_Data(f.GridofKuiFsk1, 1, 1, 1)
        Assert.Equal("2.500", CStr(f.GridofKuiFsk1.Rows(0).Cells(1).Value))
        Assert.Equal("電気防食", CStr(f.GridofKuiFsk1.Rows(0).Cells(3).Value))

        ' Zeroing the data first means the Get call must read 0.03 back out of the grid; Np is
        ' checked to see the one row counted.
        Pile(1).KRow(1).Fsk(1).DVal(0) = 0
        f.Get_Grid_Fsk_Data(f.GridofKuiFsk1, 1, 1, 1)
        Assert.Equal(1, Pile(1).KRow(1).Fsk(1).Np)
        Assert.Equal(0.03, Pile(1).KRow(1).Fsk(1).DVal(0), 3)
    End Sub

    <Fact>
    Public Sub Page3_StrutCorrosion_RoundTrip()
        Init_Include_Data()
        Dim f As New FrmM_KuiPST()
        f.Set_Control_PST()
        ' Arrays 0 To 1 with index 1 used, as in OnePile.
        ReDim KST.PST(1)
        KST.PST(1).Num = 1
        ReDim KST.PST(1).Stt(1)
        KST.PST(1).Stt(1).Init(0)
        With KST.PST(1).Stt(1).Fsk
            .Np = 1 : .LvHe(0) = 4.25 : .DVal(0) = 0.1 : .Bosk(0) = 1
        End With

        f.SetTabData_PST()
        Assert.Equal("4.250", CStr(f.GridofFsk30.Rows(0).Cells(1).Value))

        ' Zeroed so GetTabData_PST must restore 0.1 from the grid, compared to 3 decimal places.
        KST.PST(1).Stt(1).Fsk.DVal(0) = 0
        f.GetTabData_PST()
        Assert.Equal(0.1, KST.PST(1).Stt(1).Fsk.DVal(0), 3)
    End Sub

    ''' <summary>
    ''' 補剛部 2 の腐食を表示したまま補剛部を貼り付けても、補剛部 1 の腐食は補剛部 2 の行で上書きされない。
    ''' </summary>
    <Fact>
    Public Sub Page3_StrutPaste_KeepsFirstStrutCorrosion()
        Init_Include_Data()
        Dim f As New FrmM_KuiPST()
        f.Set_Control_PST()
        ReDim KST.PST(1)
        KST.PST(1).Num = 2
        ' Two struts whose values differ (LvHe 1 and 2, DVal 0.1 and 0.2), so any mix-up between
        ' them shows.
        ReDim KST.PST(1).Stt(2)
        For i As Integer = 1 To 2
            KST.PST(1).Stt(i).Init(0)
            With KST.PST(1).Stt(i).Fsk
                .Np = 1 : .LvHe(0) = i : .DVal(0) = 0.1 * i : .Bosk(0) = 0
            End With
        Next
        f.SetTabData_PST()

        Dim flags As Reflection.BindingFlags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic
        ' STNF = 2 with strut 2's corrosion in the grid reproduces the state of strut 2 being on
        ' screen when pasting.
        STNF = 2
        GetType(FrmM_KuiPST).GetMethod("Set_Grid_Fsk_PST_Data", flags).Invoke(f, {f.GridofFsk30, KST.PST(1).Stt(2).Fsk, 2})
        ' STC is what the paste handler inserts; here it is a copy of strut 2.
        STC.Copy(KST.PST(1).Stt(2))
        GetType(FrmM_KuiPST).GetMethod("Menu_PST_Pst_Click", flags).Invoke(f, {f, EventArgs.Empty})
        f.GetTabData_PST()

        ' The paste adds a strut, 2 to 3, yet strut 1 must keep 0.1 and 1.0 after GetTabData_PST
        ' reads the grids back.
        Assert.Equal(3, KST.PST(1).Num)
        Assert.Equal(0.1, KST.PST(1).Stt(1).Fsk.DVal(0), 3)
        Assert.Equal(1.0, KST.PST(1).Stt(1).Fsk.LvHe(0), 3)
    End Sub

    <Fact>
    Public Sub Page5_PileLoadGrid_RoundTrip()
        Init_Include_Data()
        Dim f As New FrmM_OthGykP()
        ' P_Index is set before Set_Control_GykP builds the page.
        f.P_Index = 0
        f.Set_Control_GykP()
        OnePile()
        ' Index 7 of both selectors is set to 1, matching Pile(1).KRow(1) below.
        KuHNum(7) = 1 : kuiNum(7) = 1
        With Pile(1).KRow(1).GHT.GK(2)
            ' si(0) = 1 appears as "上部工下端" in column 0 and xj(0) = -5 as "-5.000" in column 4.
            .np = 1 : .si(0) = 1 : .xi(0) = 3.0 : .qi(0) = 10.0 : .sj(0) = 0 : .xj(0) = -5.0 : .qj(0) = 20.0
        End With

        f.Set_Grid_GPow_Pil_Data(f.GridofGPow40, 0, 2)
        Assert.Equal("上部工下端", CStr(f.GridofGPow40.Rows(0).Cells(0).Value))
        Assert.Equal("-5.000", CStr(f.GridofGPow40.Rows(0).Cells(4).Value))

        ' Zeroed so the Get call must restore 20 from the grid.
        Pile(1).KRow(1).GHT.GK(2).qj(0) = 0
        f.Get_Grid_GPow_Pil_Data(f.GridofGPow40, 0, 2)
        Assert.Equal(1, Pile(1).KRow(1).GHT.GK(2).np)
        Assert.Equal(1, Pile(1).KRow(1).GHT.GK(2).si(0))
        Assert.Equal(20.0, Pile(1).KRow(1).GHT.GK(2).qj(0), 3)
    End Sub

End Class
