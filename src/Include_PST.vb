' Holds shared strut records as module-level globals along with the structures that shape them. A
' Strut_Data carries two Sayakan_Data entries and a Fusyoku. A Strut_Sgn_Data keeps Num struts at
' indexes 1 to Num, and a Wellerex_Strut_Data holds an array of such groups plus three switch
' values. Array fields stay Nothing until Init runs, so Init must come before any element access;
' Copy clones every array, so its source must already be initialized.
Option Strict Off
Option Explicit On

Module Include_PST
    Public KST As Wellerex_Strut_Data
    Public CST As Wellerex_Strut_Data
    Public PST_dmy_Fsk As Fusyoku

    Public ST_Nm As Integer
    Public STD As Strut_Data
    Public STC As Strut_Data
    Public STI As Strut_Data
    Public PSTNum(1) As Integer

    Public STNF As Integer = 0
    Public MAXST As Integer = 50
    Public PST_SKN As Integer
    Public PST_FLG As Integer = 0

    Structure Strut_Data
        Dim Kui_Nb() As Integer
        Dim P_Hyko() As Double
        Dim Kei As Double
        Dim Atsu As Double
        Dim Kzi As Integer
        Dim ktlog As Integer
        Dim P_KtgJ() As Integer
        Dim E() As Double
        Dim W() As Double
        Dim Sykn() As Sayakan_Data ' '30.4.18
        Dim Fsk As Fusyoku
        ''' <summary>
        ''' With sw 0 every array is recreated with default values, at two slots or three for E and
        ''' W. Any other sw keeps the existing elements while resizing to the same bounds. Both Sykn
        ''' entries and Fsk receive the same sw.
        ''' </summary>
        Sub Init(ByVal sw As Integer)
            Dim i As Integer
            If sw = 0 Then
                ReDim Kui_Nb(1)
                ReDim P_Hyko(1)
                ReDim P_KtgJ(1)
                ReDim E(2)
                ReDim W(2)
                ReDim Sykn(1)
            Else
                ReDim Preserve Kui_Nb(1)
                ReDim Preserve P_Hyko(1)
                ReDim Preserve P_KtgJ(1)
                ReDim Preserve E(2)
                ReDim Preserve W(2)
                ReDim Preserve Sykn(1)
            End If
            For i = 0 To 1
                Sykn(i).Init(sw)
            Next
            Fsk.Init(sw)
        End Sub
        ''' <summary>
        ''' Arrays are cloned rather than assigned so this strut and mST never share array storage;
        ''' their elements are Integer or Double, so a shallow Clone suffices. Sykn is rebuilt at
        ''' two entries, each copied field by field.
        ''' </summary>
        Sub Copy(ByVal mST As Strut_Data)
            Kui_Nb = CType(mST.Kui_Nb.Clone, Integer())
            P_Hyko = CType(mST.P_Hyko.Clone, Double())
            Kei = mST.Kei
            Atsu = mST.Atsu
            Kzi = mST.Kzi
            ktlog = mST.ktlog
            P_KtgJ = CType(mST.P_KtgJ.Clone, Integer())
            E = CType(mST.E.Clone, Double())
            W = CType(mST.W.Clone, Double())
            ReDim Sykn(1) ' '30.4.18
            For i As Integer = 0 To UBound(Sykn)
                Sykn(i).Copy(mST.Sykn(i))
            Next i
            Fsk.Copy(mST.Fsk)
        End Sub
    End Structure

    ' '30.4.18
    ' $NZE
    Structure Sayakan_Data
        Dim FLG As Integer '1:有り 0:無し
        Dim P_Hyko() As Double
        Dim Kei As Double
        Dim Atsu As Double
        Dim Kzi As Integer
        Dim Juten As Integer
        Sub Init(ByVal sw As Integer)
            If sw = 0 Then
                ReDim P_Hyko(1)
            Else
                ReDim Preserve P_Hyko(1)
            End If
        End Sub
        Sub Copy(ByVal mST As Sayakan_Data)
            FLG = mST.FLG
            P_Hyko = CType(mST.P_Hyko.Clone, Double())
            Kei = mST.Kei
            Atsu = mST.Atsu
            Kzi = mST.Kzi
            Juten = mST.Juten
        End Sub
    End Structure
    Structure Strut_Sgn_Data
        Dim Stt() As Strut_Data
        Dim Num As Integer
        Sub Init()
            Num = 0
        End Sub
        ''' <summary>
        ''' Stt is resized to Num + 1 and only indexes 1 to Num are filled, leaving index 0 at its
        ''' default; with Num 0 nothing is copied.
        ''' </summary>
        Sub Copy(ByVal mSt As Strut_Sgn_Data)
            Num = mSt.Num
            ReDim Stt(Num)
            For i As Integer = 1 To Num
                Stt(i).Init(0)
                Stt(i).Copy(mSt.Stt(i))
            Next
        End Sub
    End Structure

    Structure Wellerex_Strut_Data
        Dim PST() As Strut_Sgn_Data
        Dim sw_cpy_PST As Integer
        Dim Nm_cpy_PST As Integer
        Dim sw_Ork_SKN As Integer
        ''' <summary>
        ''' Leaves one group with Num 0 and clears sw_Ork_SKN, while the other two switches keep
        ''' their values.
        ''' </summary>
        Sub Init()
            Dim i As Integer
            ReDim PST(0)
            For i = 0 To UBound(PST)
                PST(i).Init()
            Next
            sw_Ork_SKN = 0
        End Sub
        Sub Copy(ByVal mKST As Wellerex_Strut_Data)
            sw_cpy_PST = mKST.sw_cpy_PST
            Nm_cpy_PST = mKST.Nm_cpy_PST
            sw_Ork_SKN = mKST.sw_Ork_SKN
        End Sub
    End Structure

End Module
