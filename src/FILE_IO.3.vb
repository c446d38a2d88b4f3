' Loads pile grid positions from a text stream, using the counts already set in
' Blgdata.Kihon.KuiCount to size the arrays. The routine resizes and resets the pile arrays, sets
' the save flags, and then reads one header line followed by the T and H position blocks. The
' caller must set KuiCount and leave the reader on the file-info line before calling it.
Option Strict Off
Option Explicit On
Imports System.Math
Imports VB = Microsoft.VisualBasic
Partial Module FILE_IO

#Region " PIR_SI3D "
    '== 20050701 =========================================================
    '    FILE ----ID  2005.06.27 
    '==========================================================================

    Private Sub OpenFileAs_KuiPos(ByVal sr As System.IO.StreamReader, ByVal sw As Integer)

        Dim II As Integer

        ' The arrays run to count+1 because the read loops fill indices 1 through count+1, while
        ' index 0 is set to 0.0 below.
        ReDim Blgdata.Kihon.T_Kui(0 To Blgdata.Kihon.KuiCount(0) + 1)
        ReDim Blgdata.Kihon.Y_Kui(0 To Blgdata.Kihon.KuiCount(1) + 1)

        ReDim T_Pos(0 To Blgdata.Kihon.KuiCount(0) + 1)
        ReDim Y_Pos(0 To Blgdata.Kihon.KuiCount(1) + 1)

        Blgdata.Cal.KNHH = Blgdata.Kihon.KuiCount(0)
        Blgdata.Cal.KNHT = Blgdata.Kihon.KuiCount(1)

        For II = 0 To 1
            Kui_P(II) = Blgdata.Kihon.KuiCount(II)
            ' ReDim without Preserve clears KSHH and KSHT on every load.
            ReDim Blgdata.Cal.KSHH(II, Blgdata.Cal.KNHH)
            ReDim Blgdata.Cal.KSHT(II, Blgdata.Cal.KNHT)
        Next II

        SAVEDATA = True   '20050701
        '20040209
        For II = 0 To 3
            SAVE_DTG(II) = True
        Next
        For II = 0 To 1
            SAVE_DTG_Pil(II) = True
        Next II
        '20040209
        For II = 0 To 1
            Kui_P(II) = Blgdata.Kihon.KuiCount(II)
        Next II

        ' Every Pile entry and PKui entry is reset to None, so no pile data from an earlier load
        ' survives.
        ReDim Preserve Pile(Blgdata.Kihon.KuiCount(0))
        For I1 As Integer = 0 To Blgdata.Kihon.KuiCount(0)
            ReDim Preserve Pile(I1).KRow(Blgdata.Kihon.KuiCount(1))
            For I2 As Integer = 0 To Blgdata.Kihon.KuiCount(1)
                Pile(I1).KRow(I2).Set_Pile_Array(Pile_Shgn_Data_Item.None)
            Next
        Next
        ReDim Preserve PKui(Blgdata.Kihon.KuiCount(1))
        For I2 As Integer = 0 To Blgdata.Kihon.KuiCount(1)
            PKui(I2).Set_Pile_Array(Pile_Shgn_Data_Item.None)
        Next

        ' Row mode is 1 only when both directions have piles, for example counts 3 and 0 give 0.
        If Kui_P(0) > 0 And Kui_P(1) > 0 Then
            Sw_Pile_KRow = 1 '20150818
        Else
            Sw_Pile_KRow = 0 '20150818
        End If

        Dim sLine As String
        sLine = sr.ReadLine  'ファイル情報         

        T_Pos(0) = 0.0
        If Blgdata.Kihon.KuiCount(0) > 0 Then
            For II = 1 To Blgdata.Kihon.KuiCount(0) + 1
                sLine = sr.ReadLine ' T位置			
                ' Val reads the first 11 characters and stops at the first non-numeric text, so "
                ' 1200.5abc" gives 1200.5.
                Blgdata.Kihon.T_Kui(II) = Val(Mid(sLine, 1, 11))
                '2011/05/30
                '2011/05/30
                T_Pos(II) = Blgdata.Kihon.T_Kui(II)
                '2011/05/30
            Next II
        Else
            ' With no T piles, sw=0 consumes one extra line and any other sw consumes none.
            If sw = 0 Then sLine = sr.ReadLine ' T位置
        End If

        ' This line is read in every case.
        sLine = sr.ReadLine ' H位置
        Y_Pos(0) = 0.0

        If Blgdata.Kihon.KuiCount(1) > 0 Then
            For II = 1 To Blgdata.Kihon.KuiCount(1) + 1
                sLine = sr.ReadLine ' H位置			
                Blgdata.Kihon.Y_Kui(II) = Val(Mid(sLine, 1, 11))
                '2011/05/30
                '2011/05/30
                Y_Pos(II) = Blgdata.Kihon.Y_Kui(II)                 '20020314
                '2011/05/30
            Next II
        Else                                                        ''20020314
            If sw = 0 Then sLine = sr.ReadLine ' T位置
        End If
        '===2015.04.28 ===ここから===
        If PST_FLG Then
            ReDim KST.PST(Blgdata.Kihon.KuiCount(0))
        End If
        '===2015.04.28 ===ここまで===

    End Sub
#End Region

End Module
