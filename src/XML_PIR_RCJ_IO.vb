' Exports building data to an XML file by filling an AS_Root tree from a Wellerex_Data source and
' the shared Include_Pile.Pile array. Set_Write_XML is the entry point: it resets the tree, runs
' XML_Copy, then Save_XML serializes it. XML_Copy hands each part of the tree to its own copy
' routine (base sizes, supplementary settings, slab, beams and piles). The routines only add to
' collections, so skipping the Init call would let items from an earlier export pile up.
Imports System.IO
Imports System.Text
Imports System.Xml

Module XML_PIR_RCJ_IO

    Public Sub Set_Write_XML(ByVal SaveFileName As String, ByRef RCJ As AS_Root, ByVal Blg As Include.Wellerex_Data)

        ' A zero structure type means nothing to export, so no file is written and RCJ is left
        ' untouched.
        If Blg.Kihon.S_Syurui = 0 Then
            Exit Sub
        End If

        ' Init must come before the copy routines because they append to lists with Add rather
        ' than replacing them.
        RCJ.Init()

        XML_Copy(RCJ, Blg)

        Save_XML(RCJ, SaveFileName)

    End Sub

    Public Sub XML_Copy(ByRef RCJ As AS_Root,
                         ByVal Blg As Include.Wellerex_Data)

        XML_Copy_RCk(RCJ.KRC, Blg)
        XML_Copy_RCh(RCJ.SRC, Blg)
        XML_Copy_Sbn(RCJ.Sbn, Blg)
        XML_Copy_Hri(RCJ.Hri, Blg)
        XML_Copy_Kui(RCJ.kui, Blg, Include_Pile.Pile)

    End Sub

    ''' <summary>
    ''' Exceptions are passed on to the caller. Clearing SaveFileName only changes the
    ''' local copy because it is passed ByVal.
    ''' </summary>
    Public Sub Save_XML(ByVal RCJ As AS_Root, ByVal SaveFileName As String)
        Try
            Dim serializer As New System.Xml.Serialization.XmlSerializer(GetType(AS_Root))
            ' Passing False overwrites any existing file, and the text is written in Shift-JIS.
            Using sw As StreamWriter =
                New StreamWriter(SaveFileName, False,
                                 System.Text.Encoding.GetEncoding("Shift-JIS"))
                serializer.Serialize(sw, RCJ)
            End Using
        Catch ex As Exception

            SaveFileName = ""
            Throw

        End Try
    End Sub


    ''' <summary>
    ''' Kihon holds cumulative pile positions, and the XML stores the spacing between neighbours.
    ''' </summary>
    Public Sub XML_Copy_RCk(ByRef RCk As AS_Root.RCKihon,
                          ByVal Blg As Include.Wellerex_Data)

        RCk.B_Length = Blg.Kihon.B_Length
        RCk.B_Width = Blg.Kihon.B_Width
        RCk.nHr_HH = Blg.Num(Include.Define.HH)
        RCk.nHr_HT = Blg.Num(Include.Define.HT)
        RCk.HosoAtsu = Blg.Jobuko.RC.Hr(0).HosoAtsu

        RCk.W_Atsu = Blg.Kihon.W_Atsu
        RCk.W_Width = Blg.Kihon.W_Width
        RCk.WHAtsu = Blg.Kihon.WHAtsu
        RCk.Epron = Blg.Jobuko.RC.Epron
        RCk.WEpron = Blg.Kihon.WEpron

        RCk.nKui_HH = Blg.Kihon.KuiCount(Include.Define.HH)
        RCk.nKui_HT = Blg.Kihon.KuiCount(Include.Define.HT)

        ' Each entry is T_Kui(i) − T_Kui(i−1), so T_Kui must hold nKui_HH + 1 positions; for
        ' example positions 0, 3 and 7 with a count of 2 add spacings 3 and 4. A count of 0 adds
        ' nothing.
        For i As Integer = 1 To RCk.nKui_HH
            RCk.T_Kui.Add(Blg.Kihon.T_Kui(i) - Blg.Kihon.T_Kui(i - 1))
        Next

        For i As Integer = 1 To RCk.nKui_HT
            RCk.Y_Kui.Add(Blg.Kihon.Y_Kui(i) - Blg.Kihon.Y_Kui(i - 1))
        Next

    End Sub

    Public Sub XML_Copy_RCh(ByRef RCh As AS_Root.RCHosoku,
                       ByVal Blg As Include.Wellerex_Data)
        RCh.G_Name = Blg.G_Name

        RCh.S_Syurui = Blg.Kihon.S_Syurui
        RCh.S_Sekkei = Blg.Kihon.S_Sekkei
        ' Design types above 2 are written as 2, so the XML only ever receives values up to 2.
        If RCh.S_Sekkei > 2 Then
            RCh.S_Sekkei = 2
        End If
        RCh.Jobu_Up = Blg.Kihon.Jobu_Up
        RCh.Jobu_Dw = Blg.Kihon.Jobu_Dw
        RCh.S_Choi = Blg.Kihon.S_Choi
        RCh.F_Suishin = Blg.Kihon.F_Suishin
        RCh.B_Suishin = Blg.Kihon.B_Suishin
        ' KobaiPos index 0 goes to the start field and index 1 to the end field.
        RCh.KobaiPosS = Blg.Kihon.KobaiPos(0)
        RCh.KobaiPosE = Blg.Kihon.KobaiPos(1)

    End Sub

    Public Sub XML_Copy_Hri(ByRef Hri As AS_Root.J_Hari,
                       ByVal Blg As Include.Wellerex_Data)


        ' Each direction gets its beam count first, then two zeroed hpk entries, then one hph
        ' entry per beam.
        Hri.HH.hps.Set_hpwData(Blg.Num(Include.Define.HH))

        For i As Integer = 0 To 1
            Dim Ha As New AS_Root.J_Hari.J_Hr_HH.J_HrAdv_HH.J_HrsAdv_HH
            Ha.Set_AdvData(0, 0, 0, 0, 0)
            Hri.HH.hpa.hpk.Add(Ha)
        Next

        Dim k As Integer = 1
        If Blg.Jobuko.RC.Hr(1).np = 0 And Blg.Jobuko.RC.Hr(3).np > 0 Then
            k = 3
        End If

        Dim pB As Double = 0
        For i As Integer = 0 To Blg.Num(Include.Define.HH) - 1
            Dim Hr As New AS_Root.J_Hari.J_Hr_HH.J_HrAdv_HH.J_HrmAdv_HH
            If Blg.Jobuko.RC.Hr(k).np > 0 Then
                ' Set_AdvData is called once per point on the same Hr object, and a source with no
                ' points gets a single all-zero call instead.
                For j As Integer = 0 To Blg.Jobuko.RC.Hr(k).np - 1
                    pB = Blg.Jobuko.RC.Hr(k).B(j)
                    Hr.Set_AdvData(Blg.Jobuko.RC.Hr(k).L(j), Blg.Jobuko.RC.Hr(k).H(j), pB, 0, 0)
                Next
            Else
                Hr.Set_AdvData(0, 0, 0, 0, 0)
            End If
            Hri.HH.hpa.hph.Add(Hr)
        Next

        Hri.HT.hps.Set_hpwData(Blg.Num(Include.Define.HT))

        For i As Integer = 0 To 1
            Dim Ha As New AS_Root.J_Hari.J_Hr_HT.J_HrAdv_HT.J_HrsAdv_HT
            Ha.Set_AdvData(0, 0, 0, 0, 0)
            Hri.HT.hpa.hpk.Add(Ha)
        Next

        k = 0
        If Blg.Jobuko.RC.Hr(0).np = 0 And Blg.Jobuko.RC.Hr(2).np > 0 Then
            k = 2
        End If

        pB = 0
        For i As Integer = 0 To Blg.Num(Include.Define.HT) - 1

            Dim Hr As New AS_Root.J_Hari.J_Hr_HT.J_HrAdv_HT.J_HrmAdv_HT

            If Blg.Jobuko.RC.Hr(k).np > 0 Then
                For j As Integer = 0 To Blg.Jobuko.RC.Hr(k).np - 1
                    pB = Blg.Jobuko.RC.Hr(k).B(j)
                    Hr.Set_AdvData(Blg.Jobuko.RC.Hr(k).L(j), Blg.Jobuko.RC.Hr(k).H(j), pB, 0, 0)
                Next
            Else
                Hr.Set_AdvData(0, 0, 0, 0, 0)
            End If
            Hri.HT.hpa.hph.Add(Hr)

        Next

    End Sub

    ''' <summary>
    ''' Writes the smallest slab thickness among the beam lines whose calculation switch is on.
    ''' </summary>
    Public Sub XML_Copy_Sbn(ByRef sbn As AS_Root.S_Ban,
                    ByVal Blg As Include.Wellerex_Data)

        Dim k As Integer = 0
        ' Bt sets the visiting order 1, 3, 0, 2; the result is a minimum, so the order does not
        ' change the value written.
        Dim Bt(3) As Integer
        Bt(0) = 1
        Bt(1) = 3
        Bt(2) = 0
        Bt(3) = 2

        ' The large starting value is replaced by the first enabled thickness; for example enabled
        ' lines with 300 and 250 give 250.
        Dim mB As Double = 9999999

        For i As Integer = 0 To 3
            If Blg.Kihon.sw_Cal(Bt(i)) <> 0 Then
                k = 1
                If mB > Blg.Jobuko.RC.Hr(Bt(i)).B_Atsu Then
                    mB = Blg.Jobuko.RC.Hr(Bt(i)).B_Atsu
                End If
            End If
        Next

        ' With no switch on, k stays 0 and sbn.inside keeps whatever Init left there.
        If k <> 0 Then
            sbn.inside = mB
        End If

    End Sub

    ''' <summary>
    ''' Builds two Nk(HH) × Nk(HT) grids, pile specifications (kp) and reinforcement (kpr), reading
    ''' Include_Pile.Pile directly with 1-based column and row indices.
    ''' </summary>
    Public Sub XML_Copy_Kui(ByRef Kui As AS_Root.Pile,
                    ByVal Blg As Include.Wellerex_Data,
                    ByVal Pil() As Include_Pile.PileData)



        Dim Nk(1) As Integer
        Dim Col() As Integer
        Dim Row() As Integer
        Dim pSL As Double
        Dim mb As Integer


        Nk(Include.Define.HH) = Blg.Kihon.KuiCount(Include.Define.HH)
        Nk(Include.Define.HT) = Blg.Kihon.KuiCount(Include.Define.HT)

        ' ReDim takes an upper bound, so both arrays get Nk(0) + 1 slots. Each slot starts as its
        ' own 1-based index.
        ReDim Col(Nk(0))
        ReDim Row(Nk(0))
        For i As Integer = 0 To Col.Length - 1
            Col(i) = i + 1
            Row(i) = i + 1
        Next

        ' When copying is off for a direction, every slot points at the single pile Nm_cpy_Kui +
        ' 1, so all columns (or rows) repeat that one pile's data.
        If Blg.sw_cpy_Kui(Include.Define.HH) = 0 Then
            For i As Integer = 0 To Col.Length - 1
                Col(i) = Blg.Nm_cpy_Kui(Include.Define.HH) + 1
            Next
        End If

        If Blg.sw_cpy_Kui(Include.Define.HT) = 0 Then
            For i As Integer = 0 To Row.Length - 1
                Row(i) = Blg.Nm_cpy_Kui(Include.Define.HT) + 1
            Next
        End If


        If Blg.KuiSun.KuiTob = Include.Define.HH Then
            ' pSL ends up as an offset from Jobu_Dw: half of (Jobu_Up − Jobu_Dw) when KuiTob
            ' equals HH, and 0 otherwise. For example Up 10 and Dw 4 give 3.
            pSL = (Blg.Kihon.Jobu_Up + Blg.Kihon.Jobu_Dw) / 2
        Else
            pSL = Blg.Kihon.Jobu_Dw
        End If
        pSL = pSL - Blg.Kihon.Jobu_Dw

        For i As Integer = 0 To Nk(Include.Define.HH) - 1
            Dim Col_i As New AS_Root.Pile.Pile_P.Pile_pHH
            Kui.kp.kHH.Add(Col_i)
            For j As Integer = 0 To Nk(Include.Define.HT) - 1
                mb = j + 1
                Dim Row_j As New AS_Root.Pile.Pile_P.Pile_pHH.Pile_pHT
                Col_i.kHT.Add(Row_j)
                ' The pile length written is the stored length plus that offset. The row index mb
                ' is j + 1 because KRow is used from 1.
                Row_j.kl = Include_Pile.Pile(Col(i)).KRow(mb).Kui.length + pSL
                Row_j.kk1 = Include_Pile.Pile(Col(i)).KRow(mb).Kui.kui(0)
                Row_j.kia = Include_Pile.Pile(Col(i)).KRow(mb).Kui.Keisya
                Row_j.kd = Include_Pile.Pile(Col(i)).KRow(mb).Kui.Kuikei
                Row_j.kt1 = Include_Pile.Pile(Col(i)).KRow(mb).Kui.Atsusa(0)
                Row_j.kt2 = Include_Pile.Pile(Col(i)).KRow(mb).Kui.Atsusa(1)
                Row_j.kjl = Include_Pile.Pile(Col(i)).KRow(mb).Kui.HenkaPos
                Row_j.kk2 = Include_Pile.Pile(Col(i)).KRow(mb).Kui.kui(1)
                ' One kj child is added per splice, pairing each splice level with its value; a
                ' count of 0 adds none.
                If Include_Pile.Pile(Col(i)).KRow(mb).Kui.Jtn_N > 0 Then
                    For x As Integer = 0 To Include_Pile.Pile(Col(i)).KRow(mb).Kui.Jtn_N - 1
                        Dim cl As New AS_Root.Pile.Pile_P.Pile_pHH.Pile_pHT.Pile_pJTN
                        Row_j.kj.Add(cl)
                        cl.kjjl = Include_Pile.Pile(Col(i)).KRow(mb).Kui.JtnHyoko(x)
                        cl.kjpa = Include_Pile.Pile(Col(i)).KRow(mb).Kui.Jtn_Hnti(x)
                    Next


                End If

            Next

        Next

        ' The reinforcement grid picks its pile by Row(i) where the specification grid used
        ' Col(i).
        For i As Integer = 0 To Nk(Include.Define.HH) - 1
            Dim Col_i As New AS_Root.Pile.Pile_PR.Pile_prHH
            Kui.kpr.kpHH.Add(Col_i)
            For j As Integer = 0 To Nk(Include.Define.HT) - 1
                mb = j + 1
                Dim Row_j As New AS_Root.Pile.Pile_PR.Pile_prHH.Pile_prHT
                Col_i.kpHT.Add(Row_j)
                Row_j.sw_Hokyo = Include_Pile.Pile(Row(i)).KRow(mb).Hky.sw_Hokyo
                Row_j.Hyko_u = Include_Pile.Pile(Row(i)).KRow(mb).Hky.Hyoko(0)
                Row_j.Hyko_l = Include_Pile.Pile(Row(i)).KRow(mb).Hky.Hyoko(1)
                ' Switch 1 replaces the upper level with Jobu_Dw and switch 2 with the midpoint of
                ' Jobu_Up and Jobu_Dw; any other value keeps Hyoko(0).
                Select Case Include_Pile.Pile(Row(i)).KRow(mb).Hky.HHyk_SW
                    Case 1
                        Row_j.Hyko_u = Blg.Kihon.Jobu_Dw
                    Case 2
                        Row_j.Hyko_u = (Blg.Kihon.Jobu_Up + Blg.Kihon.Jobu_Dw) / 2
                End Select
                Row_j.Atsu_C = Include_Pile.Pile(Row(i)).KRow(mb).Hky.Atsu_C
                Row_j.Atsu_S = Include_Pile.Pile(Row(i)).KRow(mb).Hky.Atsu_S

                ' When sw_Kei_S is 0 the diameter is derived as pile diameter plus twice Atsu_S;
                ' for example 600 and 50 give 700. Otherwise the stored KuiKei_S is used.
                If Include_Pile.Pile(Row(i)).KRow(mb).Hky.sw_Kei_S = 0 Then
                    Row_j.KuiKei_S = Include_Pile.Pile(Row(i)).KRow(mb).Kui.Kuikei + Include_Pile.Pile(Row(i)).KRow(mb).Hky.Atsu_S * 2
                Else
                    Row_j.KuiKei_S = Include_Pile.Pile(Row(i)).KRow(mb).Hky.KuiKei_S
                End If

                Row_j.Kzi = Include_Pile.Pile(Row(i)).KRow(mb).Hky.Kzi

                ' Index 0 of each Slt array fills the _u fields and index 1 fills the _l fields.
                Row_j.Slt_N_u = Include_Pile.Pile(Row(i)).KRow(mb).Hky.Slt_N(0)
                Row_j.Slt_B_u = Include_Pile.Pile(Row(i)).KRow(mb).Hky.Slt_B(0)
                Row_j.Slt_L_u = Include_Pile.Pile(Row(i)).KRow(mb).Hky.Slt_L(0)
                Row_j.Slt_N_l = Include_Pile.Pile(Row(i)).KRow(mb).Hky.Slt_N(1)
                Row_j.Slt_B_l = Include_Pile.Pile(Row(i)).KRow(mb).Hky.Slt_B(1)
                Row_j.Slt_L_l = Include_Pile.Pile(Row(i)).KRow(mb).Hky.Slt_L(1)

            Next

        Next

    End Sub


End Module
