' Builds and drives one direction's page of calculation results. It reads that direction's data
' from kek(m_Index), and for the pile-stress tab from HKhn(m_Index). Set_Control must run first,
' because it gathers the designer controls into indexed arrays that every other method addresses
' by slot. Set_Rslt_Data then sets up the grid and fills the pile and 補剛部 combos, recording in Cn
' which pile each combo position stands for. It also rebuilds Tab_C000 with only the pages whose
' results exist. After that, combo changes and the first, previous, next and last buttons update
' the shared selection numbers kNumber and pNumber, then redraw through Set_Result_Data, which
' dispatches on the tab slot.
Option Strict Off
Option Explicit On

Imports Wellerex.FILE_IO_RT

''' <summary>
''' frmRslt の 1 方向分（m_Index）。frmRslt_B が方向ごとに作り、Tab_P000 を自分のタブに載せる。
''' </summary>
Partial Public Class FrmR_KntJkn
    Inherits System.Windows.Forms.Form

#Region "コントロール設定"
    ''' <summary>
    ''' コントロールを配列で設定する（frmRslt.Set_Control の方向 0 の分）
    ''' </summary>
    Public Sub Set_Control()
        ' The counter is reset to 0 before each block and stepped once per control, so a control's
        ' slot is its place in the block. The Set_Result_Data_* methods address labels only by
        ' these slots, so reordering lines here moves data to other labels. The tab title is
        ' picked from a four-item array by m_Index, which therefore has to be 0 to 3; m_Index = 2
        ' gives 法線直角方向1.
        Dim i As Integer

        'タブ名（frmRslt の Tab_P000～Tab_P003）
        Tab_P000.Text = {"法線平行方向1", "法線平行方向2", "法線直角方向1", "法線直角方向2"}(m_Index)

        '結果タブページ（Tab_P010～Tab_P015）
        ReDim Tab_PRslt(5)
        ' Tab slot k here is the same k that Set_Result_Data dispatches on and that Set_Rslt_Data
        ' tests before adding a page: 0 main results, 1 支持地盤, 2 その他, 3 沈下, 4 杭応力度, 5 補剛部.
        i = 0
        Tab_PRslt(i) = Tab_P010
        i = i + 1
        Tab_PRslt(i) = Tab_P011
        i = i + 1
        Tab_PRslt(i) = Tab_P012
        i = i + 1
        Tab_PRslt(i) = Tab_P013
        i = i + 1
        Tab_PRslt(i) = Tab_P014
        i = i + 1
        Tab_PRslt(i) = Tab_P015

        'コンボ番号
        ReDim Cn(5)

        'コンボボックス（タブごと）
        ReDim Cmb_gmLst(5)
        ' Combo slot n is tied to Cn(n), Lbl_gmLst(n), kNumber(n) and pNumber(n). The change
        ' handlers recover n from the ninth character of the combo's name, so Cmb_gm00n must sit
        ' in slot n.
        i = 0
        Cmb_gmLst(i) = Cmb_gm000
        i = i + 1
        Cmb_gmLst(i) = Cmb_gm001
        i = i + 1
        Cmb_gmLst(i) = Cmb_gm002
        i = i + 1
        Cmb_gmLst(i) = Cmb_gm003
        i = i + 1
        Cmb_gmLst(i) = Cmb_gm004
        i = i + 1
        Cmb_gmLst(i) = Cmb_gm005

        '件数表示ラベル（タブごと）
        ReDim Lbl_gmLst(5)
        ' Each label shows the pattern counter (n + 1)/k_Num for its tab; Set_Result_Data_Ork and
        ' Set_Result_Data_HkC write it.
        i = 0
        Lbl_gmLst(i) = Lbl_gmKnt0000
        i = i + 1
        Lbl_gmLst(i) = Lbl_gmKnt0001
        i = i + 1
        Lbl_gmLst(i) = Lbl_gmKnt0002
        i = i + 1
        Lbl_gmLst(i) = Lbl_gmKnt0003
        i = i + 1
        Lbl_gmLst(i) = Lbl_gmKnt0004
        i = i + 1
        Lbl_gmLst(i) = Lbl_gmKnt0005

        'コンボボックスのパネル（タブごと）
        ReDim Pnl_gmLst(5)
        i = 0
        Pnl_gmLst(i) = Pnl_gm0000
        i = i + 1
        Pnl_gmLst(i) = Pnl_gm0001
        i = i + 1
        Pnl_gmLst(i) = Pnl_gm0002
        i = i + 1
        Pnl_gmLst(i) = Pnl_gm0003
        i = i + 1
        Pnl_gmLst(i) = Pnl_gm0004
        i = i + 1
        Pnl_gmLst(i) = Pnl_gm0005

        'Set_Result_Data_Ork / Hni / Sij / HkS 用
        ReDim Lbl_gmOhd(18)
        ' Set_Result_Data_Ork uses slots 0 to 4 of these labels: pattern name, compression or
        ' tension word, value, limit and sign.
        i = 0
        Lbl_gmOhd(i) = Lbl_gm0000
        i = i + 1
        Lbl_gmOhd(i) = Lbl_gm0001
        i = i + 1
        Lbl_gmOhd(i) = Lbl_gm0002
        i = i + 1
        Lbl_gmOhd(i) = Lbl_gm0003
        i = i + 1
        Lbl_gmOhd(i) = Lbl_gm0004
        i = i + 1
        Lbl_gmOhd(i) = Lbl_gm0005
        i = i + 1
        Lbl_gmOhd(i) = Lbl_gm0006
        i = i + 1
        Lbl_gmOhd(i) = Lbl_gm0007
        i = i + 1
        Lbl_gmOhd(i) = Lbl_gm0008
        i = i + 1
        Lbl_gmOhd(i) = Lbl_gm0009
        i = i + 1
        Lbl_gmOhd(i) = Lbl_gm0010
        i = i + 1
        Lbl_gmOhd(i) = Lbl_gm0011
        i = i + 1
        Lbl_gmOhd(i) = Lbl_gm0012
        i = i + 1
        Lbl_gmOhd(i) = Lbl_gm0013
        i = i + 1
        Lbl_gmOhd(i) = Lbl_gm0014
        i = i + 1
        Lbl_gmOhd(i) = Lbl_gm0015
        i = i + 1
        Lbl_gmOhd(i) = Lbl_gm0016
        i = i + 1
        Lbl_gmOhd(i) = Lbl_gm0017
        i = i + 1
        Lbl_gmOhd(i) = Lbl_gm0018

        'Set_Result_Data_Ork 用
        ReDim Lbl_gmOhn(1)
        ' Both labels are shown only for a tension pile with Sekki below 2, where the limit is
        ' Styd rather than a fixed 1.000.
        i = 0
        Lbl_gmOhn(i) = Lbl_nm0000
        i = i + 1
        Lbl_gmOhn(i) = Lbl_nm0001

        'Set_Result_Data_KTo 用（Sekki 0, 1, 2・3）
        ReDim Pnl_gmKtb(2)
        i = 0
        Pnl_gmKtb(i) = Pnl_kt0000
        i = i + 1
        Pnl_gmKtb(i) = Pnl_kt0001
        i = i + 1
        Pnl_gmKtb(i) = Pnl_kt0002

        '配置（Pnl_gmLst(1) の下）
        For i = 0 To 2
            ' Subtracting 1 overlaps the one-pixel borders, so each panel starts on the last row
            ' of Pnl_gmLst(1); with Top 30 and Height 25 it gets Top 54. All three panels take the
            ' same place, so they lie on one another.
            Pnl_gmKtb(i).Left = Pnl_gmLst(1).Left
            Pnl_gmKtb(i).Top = Pnl_gmLst(1).Top + Pnl_gmLst(1).Height - 1
        Next

        'Set_Result_Data_KTo 用
        Lbl_gmKtb = Lbl_gm0020

        'Set_Result_Data_KTo_Kyy 用
        ReDim Lbl_gmKyd(18)
        ' Lbl_gmKyd and Lbl_gmKyn, like the Lbl_gmGKd/Lbl_gmGKn and Lbl_gmGHd/Lbl_gmGHn pairs
        ' after them, pair value labels with caption labels, each filled in name order.
        i = 0
        Lbl_gmKyd(i) = Lbl_ky0000
        i = i + 1
        Lbl_gmKyd(i) = Lbl_ky0001
        i = i + 1
        Lbl_gmKyd(i) = Lbl_ky0002
        i = i + 1
        Lbl_gmKyd(i) = Lbl_ky0003
        i = i + 1
        Lbl_gmKyd(i) = Lbl_ky0004
        i = i + 1
        Lbl_gmKyd(i) = Lbl_ky0005
        i = i + 1
        Lbl_gmKyd(i) = Lbl_ky0006
        i = i + 1
        Lbl_gmKyd(i) = Lbl_ky0007
        i = i + 1
        Lbl_gmKyd(i) = Lbl_ky0008
        i = i + 1
        Lbl_gmKyd(i) = Lbl_ky0009
        i = i + 1
        Lbl_gmKyd(i) = Lbl_ky0010
        i = i + 1
        Lbl_gmKyd(i) = Lbl_ky0011
        i = i + 1
        Lbl_gmKyd(i) = Lbl_ky0012
        i = i + 1
        Lbl_gmKyd(i) = Lbl_ky0013
        i = i + 1
        Lbl_gmKyd(i) = Lbl_ky0014
        i = i + 1
        Lbl_gmKyd(i) = Lbl_ky0015
        i = i + 1
        Lbl_gmKyd(i) = Lbl_ky0016
        i = i + 1
        Lbl_gmKyd(i) = Lbl_ky0017
        i = i + 1
        Lbl_gmKyd(i) = Lbl_ky0018

        'Set_Result_Data_KTo_Kyy 用
        ReDim Lbl_gmKyn(11)
        i = 0
        Lbl_gmKyn(i) = Lbl_nm0060
        i = i + 1
        Lbl_gmKyn(i) = Lbl_nm0061
        i = i + 1
        Lbl_gmKyn(i) = Lbl_nm0062
        i = i + 1
        Lbl_gmKyn(i) = Lbl_nm0063
        i = i + 1
        Lbl_gmKyn(i) = Lbl_nm0064
        i = i + 1
        Lbl_gmKyn(i) = Lbl_nm0065
        i = i + 1
        Lbl_gmKyn(i) = Lbl_nm0066
        i = i + 1
        Lbl_gmKyn(i) = Lbl_nm0067
        i = i + 1
        Lbl_gmKyn(i) = Lbl_nm0068
        i = i + 1
        Lbl_gmKyn(i) = Lbl_nm0069
        i = i + 1
        Lbl_gmKyn(i) = Lbl_nm0070
        i = i + 1
        Lbl_gmKyn(i) = Lbl_nm0071

        'Set_Result_Data_KTo_Gnk 用
        ReDim Lbl_gmGKd(17)
        i = 0
        Lbl_gmGKd(i) = Lbl_gk0000
        i = i + 1
        Lbl_gmGKd(i) = Lbl_gk0001
        i = i + 1
        Lbl_gmGKd(i) = Lbl_gk0002
        i = i + 1
        Lbl_gmGKd(i) = Lbl_gk0003
        i = i + 1
        Lbl_gmGKd(i) = Lbl_gk0004
        i = i + 1
        Lbl_gmGKd(i) = Lbl_gk0005
        i = i + 1
        Lbl_gmGKd(i) = Lbl_gk0006
        i = i + 1
        Lbl_gmGKd(i) = Lbl_gk0007
        i = i + 1
        Lbl_gmGKd(i) = Lbl_gk0008
        i = i + 1
        Lbl_gmGKd(i) = Lbl_gk0009
        i = i + 1
        Lbl_gmGKd(i) = Lbl_gk0010
        i = i + 1
        Lbl_gmGKd(i) = Lbl_gk0011
        i = i + 1
        Lbl_gmGKd(i) = Lbl_gk0012
        i = i + 1
        Lbl_gmGKd(i) = Lbl_gk0013
        i = i + 1
        Lbl_gmGKd(i) = Lbl_gk0014
        i = i + 1
        Lbl_gmGKd(i) = Lbl_gk0015
        i = i + 1
        Lbl_gmGKd(i) = Lbl_gk0016
        i = i + 1
        Lbl_gmGKd(i) = Lbl_gk0017

        'Set_Result_Data_KTo_Gnk 用
        ReDim Lbl_gmGKn(13)
        i = 0
        Lbl_gmGKn(i) = Lbl_nm0020
        i = i + 1
        Lbl_gmGKn(i) = Lbl_nm0021
        i = i + 1
        Lbl_gmGKn(i) = Lbl_nm0022
        i = i + 1
        Lbl_gmGKn(i) = Lbl_nm0023
        i = i + 1
        Lbl_gmGKn(i) = Lbl_nm0024
        i = i + 1
        Lbl_gmGKn(i) = Lbl_nm0025
        i = i + 1
        Lbl_gmGKn(i) = Lbl_nm0026
        i = i + 1
        Lbl_gmGKn(i) = Lbl_nm0027
        i = i + 1
        Lbl_gmGKn(i) = Lbl_nm0028
        i = i + 1
        Lbl_gmGKn(i) = Lbl_nm0029
        i = i + 1
        Lbl_gmGKn(i) = Lbl_nm0030
        i = i + 1
        Lbl_gmGKn(i) = Lbl_nm0031
        i = i + 1
        Lbl_gmGKn(i) = Lbl_nm0032
        i = i + 1
        Lbl_gmGKn(i) = Lbl_nm0033

        'Set_Result_Data_KTo2007 用
        ReDim Lbl_gmGHd(14)
        ' Fifteen labels in five groups of three: value, limit, sign. Set_Result_Data_KTo2007
        ' shows or hides each group as a whole and writes only the value and the sign; the middle
        ' label's text is not written there.
        i = 0
        Lbl_gmGHd(i) = Lbl_gH0000
        i = i + 1
        Lbl_gmGHd(i) = Lbl_gH0001
        i = i + 1
        Lbl_gmGHd(i) = Lbl_gH0002
        i = i + 1
        Lbl_gmGHd(i) = Lbl_gH0003
        i = i + 1
        Lbl_gmGHd(i) = Lbl_gH0004
        i = i + 1
        Lbl_gmGHd(i) = Lbl_gH0005
        i = i + 1
        Lbl_gmGHd(i) = Lbl_gH0006
        i = i + 1
        Lbl_gmGHd(i) = Lbl_gH0007
        i = i + 1
        Lbl_gmGHd(i) = Lbl_gH0008
        i = i + 1
        Lbl_gmGHd(i) = Lbl_gH0009
        i = i + 1
        Lbl_gmGHd(i) = Lbl_gH0010
        i = i + 1
        Lbl_gmGHd(i) = Lbl_gH0011
        i = i + 1
        Lbl_gmGHd(i) = Lbl_gH0012
        i = i + 1
        Lbl_gmGHd(i) = Lbl_gH0013
        i = i + 1
        Lbl_gmGHd(i) = Lbl_gH0014

        'Set_Result_Data_KTo2007 用
        ReDim Lbl_gmGHn(4)
        ' One caption per group of Lbl_gmGHd: caption g belongs to labels 3g to 3g + 2.
        i = 0
        Lbl_gmGHn(i) = Lbl_nm0040
        i = i + 1
        Lbl_gmGHn(i) = Lbl_nm0041
        i = i + 1
        Lbl_gmGHn(i) = Lbl_nm0042
        i = i + 1
        Lbl_gmGHn(i) = Lbl_nm0043
        i = i + 1
        Lbl_gmGHn(i) = Lbl_nm0044

        'Set_Result_Data_Nre 用
        ReDim Pnl_gmNre(1)
        ' Slot 1 is the second side's panel; Set_Result_Data_Nre shows it only when ktgt is
        ' nonzero.
        i = 0
        Pnl_gmNre(i) = Pnl_gm0010
        i = i + 1
        Pnl_gmNre(i) = Pnl_gm0011

        'Set_Result_Data_Nre 用
        Lbl_gmNrL = Lbl_gm0021

        'Set_Result_Data_Nre 用
        ReDim Lbl_gmNre(11)
        ' The designer names jump from Lbl_gm0024 to Lbl_gm0060, but only the slot counts. Slots 0
        ' to 5 (Lbl_gm0022 to Lbl_gm0062) are the first side and slots 6 to 11 (Lbl_gm0063 to
        ' Lbl_gm0068) are the second, as Set_Result_Data_Nre indexes 6 * side + k.
        i = 0
        Lbl_gmNre(i) = Lbl_gm0022
        i = i + 1
        Lbl_gmNre(i) = Lbl_gm0023
        i = i + 1
        Lbl_gmNre(i) = Lbl_gm0024
        i = i + 1
        Lbl_gmNre(i) = Lbl_gm0060
        i = i + 1
        Lbl_gmNre(i) = Lbl_gm0061
        i = i + 1
        Lbl_gmNre(i) = Lbl_gm0062
        i = i + 1
        Lbl_gmNre(i) = Lbl_gm0063
        i = i + 1
        Lbl_gmNre(i) = Lbl_gm0064
        i = i + 1
        Lbl_gmNre(i) = Lbl_gm0065
        i = i + 1
        Lbl_gmNre(i) = Lbl_gm0066
        i = i + 1
        Lbl_gmNre(i) = Lbl_gm0067
        i = i + 1
        Lbl_gmNre(i) = Lbl_gm0068

        'Set_Result_Data_Nre 用
        ReDim Lbl_gmNrn(3)
        ' Set_Result_Data_Nre sets text and visibility only for slot 0, for the first side, and
        ' slot 2, for the second.
        i = 0
        Lbl_gmNrn(i) = Lbl_nm0045
        i = i + 1
        Lbl_gmNrn(i) = Lbl_nm0046
        i = i + 1
        Lbl_gmNrn(i) = Lbl_nm0047
        i = i + 1
        Lbl_gmNrn(i) = Lbl_nm0048

        'Set_Result_Data_Smn 用
        Lbl_gmFsL = Lbl_gm0025

        'Set_Result_Data_Smn 用
        ReDim Lbl_gmFsm(5)
        ' Slots 0 and 3 hold the two left-hand values, 1 and 4 the two right-hand values, and 2
        ' and 5 the signs. Which of them is coloured depends on Sekki in Set_Result_Data_Smn.
        i = 0
        Lbl_gmFsm(i) = Lbl_gm0026
        i = i + 1
        Lbl_gmFsm(i) = Lbl_gm0027
        i = i + 1
        Lbl_gmFsm(i) = Lbl_gm0028
        i = i + 1
        Lbl_gmFsm(i) = Lbl_gm0029
        i = i + 1
        Lbl_gmFsm(i) = Lbl_gm0030
        i = i + 1
        Lbl_gmFsm(i) = Lbl_gm0031

        'Set_Result_Data_Smn 用
        ReDim Lbl_gmFsn(5)
        i = 0
        Lbl_gmFsn(i) = Lbl_nm0050
        i = i + 1
        Lbl_gmFsn(i) = Lbl_nm0051
        i = i + 1
        Lbl_gmFsn(i) = Lbl_nm0052
        i = i + 1
        Lbl_gmFsn(i) = Lbl_nm0053
        i = i + 1
        Lbl_gmFsn(i) = Lbl_nm0054
        i = i + 1
        Lbl_gmFsn(i) = Lbl_nm0055

        'Set_Result_Data_HkC 用
        Lbl_gmCHL = Lbl_gm0032

        'Set_Result_Data_HkC 用
        ReDim Lbl_gmCHk(20)
        ' Set_Result_Data_HkC uses these slots as follows. Slots 0 to 2 and 3 to 5 are the
        ' long-term value, limit and sign rows, and 6 to 8 and 9 to 11 the short-term rows. Slots
        ' 12 to 17 are two count rows at a * 3 + 12, 18 holds the compression or tension word, and
        ' 19 and 20 the short-term headings.
        i = 0
        Lbl_gmCHk(i) = Lbl_gm0033
        i = i + 1
        Lbl_gmCHk(i) = Lbl_gm0034
        i = i + 1
        Lbl_gmCHk(i) = Lbl_gm0035
        i = i + 1
        Lbl_gmCHk(i) = Lbl_gm0036
        i = i + 1
        Lbl_gmCHk(i) = Lbl_gm0037
        i = i + 1
        Lbl_gmCHk(i) = Lbl_gm0038
        i = i + 1
        Lbl_gmCHk(i) = Lbl_gm0039
        i = i + 1
        Lbl_gmCHk(i) = Lbl_gm0040
        i = i + 1
        Lbl_gmCHk(i) = Lbl_gm0041
        i = i + 1
        Lbl_gmCHk(i) = Lbl_gm0042
        i = i + 1
        Lbl_gmCHk(i) = Lbl_gm0043
        i = i + 1
        Lbl_gmCHk(i) = Lbl_gm0044
        i = i + 1
        Lbl_gmCHk(i) = Lbl_gm0045
        i = i + 1
        Lbl_gmCHk(i) = Lbl_gm0046
        i = i + 1
        Lbl_gmCHk(i) = Lbl_gm0047
        i = i + 1
        Lbl_gmCHk(i) = Lbl_gm0048
        i = i + 1
        Lbl_gmCHk(i) = Lbl_gm0049
        i = i + 1
        Lbl_gmCHk(i) = Lbl_gm0050
        i = i + 1
        Lbl_gmCHk(i) = Lbl_gm0051
        i = i + 1
        Lbl_gmCHk(i) = Lbl_gm0052
        i = i + 1
        Lbl_gmCHk(i) = Lbl_gm0053

        'Set_Result_Data_HkC 用
        ReDim Pnl_gmCHk(4)
        ' Panel 0 holds the long-term rows, panel 1 the short-term rows and panel 2 the count
        ' rows. Panels 3 and 4 are both shown for a compression pile, and panel 4 is hidden for
        ' tension.
        i = 0
        Pnl_gmCHk(i) = Pnl_hk0000
        i = i + 1
        Pnl_gmCHk(i) = Pnl_hk0001
        i = i + 1
        Pnl_gmCHk(i) = Pnl_hk0002
        i = i + 1
        Pnl_gmCHk(i) = Pnl_hk0003
        i = i + 1
        Pnl_gmCHk(i) = Pnl_hk0004

        'Set_Result_Data_Hog 用
        ReDim Lbl_gmHgd(4)
        i = 0
        Lbl_gmHgd(i) = Lbl_gm0070
        i = i + 1
        Lbl_gmHgd(i) = Lbl_gm0071
        i = i + 1
        Lbl_gmHgd(i) = Lbl_gm0072
        i = i + 1
        Lbl_gmHgd(i) = Lbl_gm0073
        i = i + 1
        Lbl_gmHgd(i) = Lbl_gm0074

        'Set_Result_Data_Hog 用
        ReDim Lbl_gmHgn(1)
        i = 0
        Lbl_gmHgn(i) = Lbl_nm0080
        i = i + 1
        Lbl_gmHgn(i) = Lbl_nm0081

        '杭強度選択（Set_Result_Data_HkC 用）
        Cmb_gmTKK = Cmb_hk000

        '配置
        For i = 0 To 1
            ' Panels 0 and 1 take the same place because Set_Result_Data_HkC shows only one of
            ' them at a time, depending on Sekkei.
            Pnl_gmCHk(i).Left = 4
            Pnl_gmCHk(i).Top = 60
        Next

        '杭強度の設定
        Call Ctrl_Tool.Set_Cmb_TKK(Cmb_gmTKK, 0)

    End Sub

    ''' <summary>
    ''' 結果の表示（frmRslt_Load の方向 m_Index の分）。タブ Tab_C000 のページは kek(m_Index) の内容で
    ''' 作り直す。戻り値はグリッドの高さで、frmRslt_B が一番高いタブの大きさに使う。
    ''' </summary>
    Public Function Set_Rslt_Data() As Single
        ' i is this form's direction; every kek and HKhn lookup below uses it.
        Dim i As Integer = m_Index
        Dim tst As Single

        'グリッド、タブ構成機能
        '----------------------------
        Set_Grid_Rslt(GridofRslt00, i)
        ' Each fill ends by setting SelectedIndex to 0, which raises SelectedIndexChanged.
        ' Cmb_gmPil_SelectedIndexChanged then draws the first listed pile, with the current
        ' pNumber, into tabs 0 to 3 before the pages are attached.
        For j As Integer = 0 To 3
            Call Set_Cmb_Pil_Data(j)
        Next

        ' The height is measured only after Set_Grid_Rslt has set the row count.
        tst = Set_Grid_Rslt_Height(GridofRslt00, i)

        ' The For bound is read once, so with four pages the loop runs four times and RemoveAt(0)
        ' empties the collection. Removing index j instead would skip pages as the rest shift
        ' down. Removed pages stay in Tab_PRslt, so they can be added again below.
        For j As Integer = 0 To Tab_C000.TabPages.Count - 1
            Tab_C000.TabPages.RemoveAt(0)
        Next
        ' Pages are added in slot order, but skipped slots close up, so a page's tab position can
        ' differ from its slot number; with slot 1 skipped, slot 2 sits at position 1.
        Tab_C000.TabPages.Add(Tab_PRslt(0))

        If kek(i).sw_KT(0) <> 0 Or kek(i).sw_KT(1) <> 0 Or kek(i).sw_KT(2) <> 0 Or kek(i).sw_KT(3) <> 0 Then Tab_C000.TabPages.Add(Tab_PRslt(1))
        Tab_C000.TabPages.Add(Tab_PRslt(2))

        If kek(i).Symen <> 0 Then Tab_C000.TabPages.Add(Tab_PRslt(3))

        If kek(i).Hky_C <> 0 Then
            ' The 杭応力度 page needs both Hky_C nonzero and a nonzero result from OpenFile_Hky_kg;
            ' otherwise combo 4 is not refilled and HKhn is not loaded here.
            If OpenFile_Hky_kg(i) <> 0 Then
                Tab_C000.TabPages.Add(Tab_PRslt(4))
                ' The order matters. OpenFile_Hky loads HKhn(i) first. Filling combo 4 then raises
                ' its change handler, which draws Set_Result_Data_HkC from HKhn. Only after that
                ' is Cn(4) ready for the lookup below.
                Call OpenFile_Hky(i, kek(i).Sekki)
                Call Set_Cmb_Pil_Data(4)
                ' Combo 4 was just set to position 0, so this takes the TKK of the first listed
                ' pile, Cn(4).p(0).
                Cmb_gmTKK.SelectedIndex = HKhn(i).Pil(Cn(4).p(Cmb_gmLst(4).SelectedIndex)).TKK
            End If
        End If
        ' Grid values are filled after the optional load above, so HKhn is already current when
        ' they are written.
        Call Set_Grid_Rslt_Data(GridofRslt00, i)


        ' Set_Cmb_Hog_Data sets SelectedIndex 0, which throws on an empty list, so it is reached
        ' only when H_Cnt is nonzero. The change event it raises draws 補剛部 1 through
        ' Cmb_gmHog_SelectedIndexChanged.
        If kek(i).H_Cnt <> 0 Then
            Tab_C000.TabPages.Add(Tab_PRslt(5))
            Call Set_Cmb_Hog_Data(5)
            Call Set_Grid_Rslt_PST(GridofRsltPst00, i)
            Call Set_Grid_Rslt_PST_Height(GridofRsltPst00, i)
            Call Set_Grid_Rslt_PST_Data(GridofRsltPst00, i)
        End If

        ' P_sw becomes 1 only after every page and combo has been built.
        P_sw = 1
        Return tst
    End Function

#End Region

#Region "計算結果を出力"
    ''' <summary>
    ''' Fills pile combo n with one item per listed pile, that is each pile whose m_ipJKN is zero.
    ''' It records in Cn(n).p which pile index each item stands for. Piles are walked group by
    ''' group: K_Jfk + 1 groups of K_Cnt columns.
    ''' </summary>
    Private Sub Set_Cmb_Pil_Data(n As Integer)
        Dim sw As Integer = m_Index
        ' Clearing first means the combo positions are rebuilt from 0 rather than appended to an
        ' old list.
        Cmb_gmLst(n).Items.Clear()

        ' k counts the items added so far and is the next combo position.
        Dim i As Integer, j As Integer, idx As Integer, k As Integer = 0
        For i = 0 To kek(sw).K_Jfk
            For j = 0 To kek(sw).K_Cnt - 1
                idx = i * kek(sw).K_Cnt + j
                ' A skipped pile gets neither an item nor a Cn entry, so every later position
                ' shifts down by one.
                If kek(sw).Pil(idx).m_ipJKN <> 0 Then Continue For

                ' Cn(n).p maps each combo position to its pile index, because piles with
                ' m_ipJKN nonzero are skipped and positions no longer match indices. The index is
                ' row-major over overlap groups: with K_Cnt = 5, group i = 1 and column j = 2 give
                ' idx = 7.
                ReDim Preserve Cn(n).p(k) : Cn(n).p(k) = idx
                k = k + 1

                ' With a single group (K_Jfk = 0) the item names only the column; otherwise it
                ' also names the group number i + 1.
                If kek(sw).K_Jfk = 0 Then
                    Cmb_gmLst(n).Items.Add("杭" & ValToStr(j + 1, "0", 3) & "列目")
                Else
                    Cmb_gmLst(n).Items.Add("重複" & ValToStr(i + 1, "0", 1) & "  杭" & ValToStr(j + 1, "0", 3) & "列目")
                End If

            Next
        Next
        ' At least one pile must be listed, since setting SelectedIndex 0 on an empty combo
        ' throws. The change from the cleared state raises SelectedIndexChanged, which for slots 0
        ' to 4 redraws the pile now at position 0.
        Cmb_gmLst(n).SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Fills 補剛部 combo n with H_Cnt items. Nothing is skipped, so Cn(n).p is the identity map:
    ''' H_Cnt = 3 gives p = {0, 1, 2}.
    ''' </summary>
    Private Sub Set_Cmb_Hog_Data(n As Integer)
        Dim sw As Integer = m_Index
        Cmb_gmLst(n).Items.Clear()

        Dim j As Integer, k As Integer = 0

        For j = 0 To kek(sw).H_Cnt - 1
            ' At k = 0, ReDim Preserve cuts Cn(n).p to one element, so entries left from an
            ' earlier, longer fill are dropped.
            ReDim Preserve Cn(n).p(k) : Cn(n).p(k) = j
            k = k + 1
            Cmb_gmLst(n).Items.Add("補剛部" & ValToStr(j + 1, "0", 3))
        Next
        Cmb_gmLst(n).SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' m: 杭（補剛部）番号、n: 荷重状態の番号、Index: タブ番号。方向は m_Index。
    ''' </summary>
    Private Sub Set_Result_Data(m As Integer, n As Integer, Index As Integer)
        ' sw is the direction; m, n and Index pass unchanged to the method chosen below.
        Dim sw As Integer = m_Index
        Select Case Index
            ' Tab 0 shows four sections for the same pile m and pattern n, so all four are redrawn
            ' together.
            Case 0
                Call Set_Result_Data_Ork(sw, m, n, Index)
                Call Set_Result_Data_Hni(sw, m, n)
                Call Set_Result_Data_Sij(sw, m, n)
                Call Set_Result_Data_HkS(sw, m, n)
            Case 1  '支持地盤検討結果
                Call Set_Result_Data_KTo(sw, m, n, Index)
            Case 2  'その他検討項目結果
                Call Set_Result_Data_Nre(sw, m, n)
            Case 3  '沈下検討項目結果
                Call Set_Result_Data_Smn(sw, m, n)
            Case 4  '杭応力度計算結果
                Call Set_Result_Data_HkC(sw, m, n, Index)
            Case 5  '補剛部用の検討項目結果
                Call Set_Result_Data_Hog(sw, m, n, Index)
        End Select

    End Sub

    ''' <summary>
    ''' Writes the pattern counter for tab Index and the first result line: pattern name,
    ''' compression or tension, value Sgbc, limit and sign. The value turns blue when Sgbc is within
    ''' the limit and red when it exceeds it.
    ''' </summary>
    Private Sub Set_Result_Data_Ork(sw As Integer, m As Integer, n As Integer, Index As Integer)

        '杭引数の設定
        '-----
        '
        Lbl_gmLst(Index).Text = (n + 1) & "/" & kek(sw).k_Num
        ' The counter above reads (n + 1)/k_Num, so pattern index 2 of 5 shows 3/5; PName(n) is
        ' the name of that pattern.
        Lbl_gmOhd(0).Text = kek(sw).PName(n)
        Lbl_gmOhd(2).Text = Format(kek(sw).Pil(m).Sgbc(n), "##0.000")
        '
        If kek(sw).Pil(m).OsHk(n) = 0 Then
            '圧縮杭の場合
            '-----
            Lbl_gmOhd(1).Text = "圧縮"
            Lbl_gmOhn(0).Visible = False
            Lbl_gmOhn(1).Visible = False
            ' A compression pile is checked against a fixed limit of 1.000, so the Lbl_gmOhn
            ' labels stay hidden. Example: Sgbc 0.850 gives ≦ and blue, 1.020 gives ＞ and red.
            Lbl_gmOhd(3).Text = Format(1.0, "#0.000")
            If kek(sw).Pil(m).Sgbc(n) <= 1 Then
                Lbl_gmOhd(4).Text = "≦"
                Lbl_gmOhd(2).ForeColor = Color.Blue
            Else
                Lbl_gmOhd(4).Text = "＞"
                Lbl_gmOhd(2).ForeColor = Color.Red
            End If
        Else
            '引張杭の場合
            '-----
            Lbl_gmOhd(1).Text = "引張"
            ' For tension, Sekki 2 and above also use the fixed limit 1.000. Sekki 0 and 1 compare
            ' Sgbc with the pile's own Styd for pattern n and show the Lbl_gmOhn labels.
            If kek(sw).Sekki >= 2 Then
                Lbl_gmOhn(0).Visible = False
                Lbl_gmOhn(1).Visible = False
                Lbl_gmOhd(3).Text = Format(1.0, "#0.000")
                '
                If kek(sw).Pil(m).Sgbc(n) <= 1 Then
                    Lbl_gmOhd(4).Text = "≦"
                    Lbl_gmOhd(2).ForeColor = Color.Blue
                Else
                    Lbl_gmOhd(4).Text = "＞"
                    Lbl_gmOhd(2).ForeColor = Color.Red
                End If
            Else
                Lbl_gmOhn(0).Visible = True
                Lbl_gmOhn(1).Visible = True
                ' Example: Styd 1.200 with Sgbc 1.150 gives ≦ and a blue value; Sgbc 1.250 gives ＞
                ' and red.
                Lbl_gmOhd(3).Text = Format(kek(sw).Pil(m).Styd(n), "##0.000")
                '
                If kek(sw).Pil(m).Sgbc(n) <= kek(sw).Pil(m).Styd(n) Then
                    Lbl_gmOhd(4).Text = "≦"
                    Lbl_gmOhd(2).ForeColor = Color.Blue
                Else
                    Lbl_gmOhd(4).Text = "＞"
                    Lbl_gmOhd(2).ForeColor = Color.Red
                End If
            End If
        End If


    End Sub

    ''' <summary>
    ''' 杭体応力度照査：H19道示　結果表示
    ''' </summary>
    Private Sub Set_Result_Data_KTo2007(sw As Integer, m As Integer, n As Integer)

        ' Each swKT(n, k) switch shows or hides one label group and its caption, but not in k
        ' order. Switch 0 drives the first group, switch 4 the second (labels 3 to 5), and
        ' switches 1 to 3 the third to fifth groups.
        If kek(sw).Pil(m).swKT(n, 0) <> 0 Then
            Lbl_gmGHn(0).Visible = True
            Lbl_gmGHd(0).Visible = True
            Lbl_gmGHd(1).Visible = True
            Lbl_gmGHd(2).Visible = True

            ' The value is a ratio checked against 1.0: 0.950 gives ≦ in blue, 1.020 gives ＞ in
            ' red.
            Lbl_gmGHd(0).Text = Format(kek(sw).Pil(m).giVsGpd(n, 0), "#0.000")
            If kek(sw).Pil(m).giVsGpd(n, 0) <= 1.0 Then
                Lbl_gmGHd(2).Text = "≦"
                Lbl_gmGHd(0).ForeColor = Color.Blue
            Else
                Lbl_gmGHd(2).Text = "＞"
                Lbl_gmGHd(0).ForeColor = Color.Red
            End If
        Else
            Lbl_gmGHn(0).Visible = False
            Lbl_gmGHd(0).Visible = False
            Lbl_gmGHd(1).Visible = False
            Lbl_gmGHd(2).Visible = False
        End If

        If kek(sw).Pil(m).swKT(n, 1) <> 0 Then
            Lbl_gmGHn(2).Visible = True
            Lbl_gmGHd(6).Visible = True
            Lbl_gmGHd(7).Visible = True
            Lbl_gmGHd(8).Visible = True

            Lbl_gmGHd(6).Text = Format(kek(sw).Pil(m).giPdPud(n), "#0.000")
            If kek(sw).Pil(m).giPdPud(n) <= 1.0 Then
                Lbl_gmGHd(8).Text = "≦"
                Lbl_gmGHd(6).ForeColor = Color.Blue
            Else
                Lbl_gmGHd(8).Text = "＞"
                Lbl_gmGHd(6).ForeColor = Color.Red
            End If
        Else
            Lbl_gmGHn(2).Visible = False
            Lbl_gmGHd(6).Visible = False
            Lbl_gmGHd(7).Visible = False
            Lbl_gmGHd(8).Visible = False
        End If

        If kek(sw).Pil(m).swKT(n, 2) <> 0 Then
            Lbl_gmGHn(3).Visible = True
            Lbl_gmGHd(9).Visible = True
            Lbl_gmGHd(10).Visible = True
            Lbl_gmGHd(11).Visible = True

            Lbl_gmGHd(9).Text = Format(kek(sw).Pil(m).giMdMud(n), "#0.000")
            If kek(sw).Pil(m).giMdMud(n) <= 1.0 Then
                Lbl_gmGHd(11).Text = "≦"
                Lbl_gmGHd(9).ForeColor = Color.Blue
            Else
                Lbl_gmGHd(11).Text = "＞"
                Lbl_gmGHd(9).ForeColor = Color.Red
            End If
        Else
            Lbl_gmGHn(3).Visible = False
            Lbl_gmGHd(9).Visible = False
            Lbl_gmGHd(10).Visible = False
            Lbl_gmGHd(11).Visible = False
        End If

        If kek(sw).Pil(m).swKT(n, 3) <> 0 Then
            Lbl_gmGHn(4).Visible = True
            Lbl_gmGHd(12).Visible = True
            Lbl_gmGHd(13).Visible = True
            Lbl_gmGHd(14).Visible = True

            Lbl_gmGHd(12).Text = Format(kek(sw).Pil(m).giVdVud(n), "#0.000")
            If kek(sw).Pil(m).giVdVud(n) <= 1.0 Then
                Lbl_gmGHd(14).Text = "≦"
                Lbl_gmGHd(12).ForeColor = Color.Blue
            Else
                Lbl_gmGHd(14).Text = "＞"
                Lbl_gmGHd(12).ForeColor = Color.Red
            End If
        Else
            Lbl_gmGHn(4).Visible = False
            Lbl_gmGHd(12).Visible = False
            Lbl_gmGHd(13).Visible = False
            Lbl_gmGHd(14).Visible = False
        End If
        ' Column 1 of giVsGpd, the second ratio of the same kind as the first group, goes to the
        ' second group.
        If kek(sw).Pil(m).swKT(n, 4) <> 0 Then
            Lbl_gmGHn(1).Visible = True
            Lbl_gmGHd(3).Visible = True
            Lbl_gmGHd(4).Visible = True
            Lbl_gmGHd(5).Visible = True

            Lbl_gmGHd(3).Text = Format(kek(sw).Pil(m).giVsGpd(n, 1), "#0.000")
            If kek(sw).Pil(m).giVsGpd(n, 1) <= 1.0 Then
                Lbl_gmGHd(5).Text = "≦"
                Lbl_gmGHd(3).ForeColor = Color.Blue
            Else
                Lbl_gmGHd(5).Text = "＞"
                Lbl_gmGHd(3).ForeColor = Color.Red
            End If
        Else
            Lbl_gmGHn(1).Visible = False
            Lbl_gmGHd(3).Visible = False
            Lbl_gmGHd(4).Visible = False
            Lbl_gmGHd(5).Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Fills the ΣβL row for one side or two. Each side owns six labels, so side Lmx uses
    ''' Lbl_gmNre(6 * Lmx) to (6 * Lmx + 5). Labels 1 and 4 of a side carry the blue (pass)
    ''' or red (fail) colour, and labels 2 and 5 carry the relation sign.
    ''' </summary>
    Private Sub Set_Result_Data_Nre(ByVal sw As Integer, ByVal m As Integer, ByVal n As Integer)
        ' ΣβLｅ ﾗﾍﾞﾙ 設定                ' 2021/08/11 追加 %%%
        Lbl_gmNrL.Text = ""       ' 2021/08/11 追加 %%%

        ' Side 0's ΣβL caption is shown only when sw_Nr is nonzero, the case below in which Xb_Nr
        ' against BetL, rather than BLnr against ULen, decides the verdict.
        Lbl_gmNrn(0).Text = "ΣβL= "   '追加　2021/08/20 %%%
        If kek(sw).sw_Nr = 0 Then
            Lbl_gmNrn(0).Visible = False
        Else
            Lbl_gmNrn(0).Visible = True
        End If

        Dim Lmx As Integer
        Dim Rmx As Integer
        ' ktgt chooses one side or two. Zero hides the second panel and limits the loop to side 0;
        ' nonzero shows the panel and sets side 1's caption the same way as side 0's.
        If kek(sw).Pil(m).ktgt = 0 Then
            Pnl_gmNre(1).Visible = False
            Rmx = 1
        Else
            Pnl_gmNre(1).Visible = True
            Rmx = 2
            Lbl_gmNrn(2).Text = "ΣβL= "   '追加　2021/08/20 %%%
            If kek(sw).sw_Nr = 0 Then
                Lbl_gmNrn(2).Visible = False
            Else
                Lbl_gmNrn(2).Visible = True
            End If
        End If
        Dim NrL_Vis As Integer = 0               '2022/05/19
        ' With two sides and Tgt_Nr nonzero, side 1 is filled by the M2ULen branch at the end
        ' rather than by the loop, so Rmx drops back to 1. Example: ktgt 1 with Tgt_Nr 1 gives Rmx
        ' 1 and NrL_Vis 1; ktgt 1 with Tgt_Nr 0 keeps Rmx 2.
        If Rmx = 2 AndAlso kek(sw).Tgt_Nr <> 0 Then
            NrL_Vis = 1                          '2022/05/19
            Rmx = 1
        End If

        ' The loop fills side 0 and possibly side 1, six labels each, first making all six visible
        ' again in case the NrL_Vis branch hid some on an earlier draw.
        For Lmx = 0 To Rmx - 1        '2021/08/11   4 to 5 ; 2021/08/20
            For a = 0 To 5            '追加 2021/08/20 %%%
                Lbl_gmNre(a + 6 * Lmx).Visible = True
            Next
            Lbl_gmNre(0 + 6 * Lmx).Text = Format(kek(sw).Pil(m).BLnr(Lmx), "#0.000")
            Lbl_gmNre(1 + 6 * Lmx).Text = Format(kek(sw).Pil(m).ULen(Lmx), "#0.000")
            ' With sw_Nr zero, labels 3 and 4 show Xb_Nr and BetL with two decimals and a /β
            ' suffix, but the verdict comes from BLnr against ULen. With sw_Nr nonzero they show
            ' three decimals, and the verdict comes from Xb_Nr against BetL.
            If kek(sw).sw_Nr = 0 Then
                Lbl_gmNre(3 + 6 * Lmx).Text = Format(kek(sw).Xb_Nr(Lmx), "#0.00") & "/β"     ' 2021/08/11 βL=．．．を分割表記 %%%
                Lbl_gmNre(4 + 6 * Lmx).Text = Format(kek(sw).Pil(m).BetL(Lmx), "#0.00") & "/β"     ' 2021/08/11 βL=．．．を分割表記 %%%
                ' One comparison sets both signs and both colours, so the two pairs always agree.
                ' Example: BLnr 12.500 and ULen 15.000 give ≦ and blue on labels 1 and 4.
                If kek(sw).Pil(m).BLnr(Lmx) <= kek(sw).Pil(m).ULen(Lmx) Then
                    Lbl_gmNre(2 + 6 * Lmx).Text = "≦"
                    Lbl_gmNre(1 + 6 * Lmx).ForeColor = Color.Blue
                    Lbl_gmNre(5 + 6 * Lmx).Text = "≦"
                    Lbl_gmNre(4 + 6 * Lmx).ForeColor = Color.Blue
                Else
                    Lbl_gmNre(2 + 6 * Lmx).Text = "＞"
                    Lbl_gmNre(1 + 6 * Lmx).ForeColor = Color.Red
                    Lbl_gmNre(5 + 6 * Lmx).Text = "＞"
                    Lbl_gmNre(4 + 6 * Lmx).ForeColor = Color.Red
                End If
            Else
                Lbl_gmNre(3 + 6 * Lmx).Text = Format(kek(sw).Xb_Nr(Lmx), "#0.000")         ' 2021/08/11 βL=．．．を分割表記 %%%
                Lbl_gmNre(4 + 6 * Lmx).Text = Format(kek(sw).Pil(m).BetL(Lmx), "#0.000")         ' 2021/08/11 βL=．．．を分割表記 %%%
                If kek(sw).Xb_Nr(Lmx) <= kek(sw).Pil(m).BetL(Lmx) Then
                    Lbl_gmNre(2 + 6 * Lmx).Text = "≦"
                    Lbl_gmNre(1 + 6 * Lmx).ForeColor = Color.Blue
                    Lbl_gmNre(5 + 6 * Lmx).Text = "≦"
                    Lbl_gmNre(4 + 6 * Lmx).ForeColor = Color.Blue
                Else
                    Lbl_gmNre(2 + 6 * Lmx).Text = "＞"
                    Lbl_gmNre(1 + 6 * Lmx).ForeColor = Color.Red
                    Lbl_gmNre(5 + 6 * Lmx).Text = "＞"
                    Lbl_gmNre(4 + 6 * Lmx).ForeColor = Color.Red
                End If
            End If
        Next

        ' Side 1 here shows M2ULen against ULen(1) in labels 6 to 8, while labels 9 to 11 and side
        ' 1's ΣβL caption are hidden. M2ULen of 0 or below hides the whole second panel instead.
        If NrL_Vis <> 0 Then   '2022/05/19
            Lmx = 1
            For a = 3 To 5     ' 2021/08/20 a = 3 to 5 の前に追加 %%%
                Lbl_gmNre(a + 6 * Lmx).Visible = False    ' 2021/08/20 a = 3 to 5 の前に追加 %%%
            Next
            Lbl_gmNrn(2).Visible = False                  ' 2021/08/20 a = 3 to 5 後に追加 %%%(左右分割時　常に"ΣβLｎ"をOFFする) 2021/08/20 %%%
            If kek(sw).Pil(m).M2ULen > 0 Then
                Lbl_gmNre(0 + 6 * Lmx).Text = Format(kek(sw).Pil(m).M2ULen, "#0.000")
                Lbl_gmNre(1 + 6 * Lmx).Text = Format(kek(sw).Pil(m).ULen(Lmx), "#0.000")
                ' Only label 7 is coloured and only label 8 signed here; M2ULen 8.000 against
                ' ULen(1) 7.500 gives ＞ and red.
                If kek(sw).Pil(m).M2ULen <= kek(sw).Pil(m).ULen(Lmx) Then
                    Lbl_gmNre(2 + 6 * Lmx).Text = "≦"
                    Lbl_gmNre(1 + 6 * Lmx).ForeColor = Color.Blue
                Else
                    Lbl_gmNre(2 + 6 * Lmx).Text = "＞"
                    Lbl_gmNre(1 + 6 * Lmx).ForeColor = Color.Red
                End If

            Else
                Pnl_gmNre(1).Visible = False    ' 2021/08/11
            End If
        End If

    End Sub

    ''' <summary>
    ''' The direction is m_Index. The combo slot n is character 9 of the control name, so renaming
    ''' these combos breaks it. Example: Cmb_gm003 gives n = 3.
    ''' </summary>
    Private Sub Cmb_gmPil_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb_gm000.SelectedIndexChanged, Cmb_gm001.SelectedIndexChanged, Cmb_gm002.SelectedIndexChanged, Cmb_gm003.SelectedIndexChanged, Cmb_gm004.SelectedIndexChanged

        Dim sw As Integer
        Dim n As Integer
        Dim M As Integer

        Dim w_Cmb As ComboBox
        w_Cmb = DirectCast(sender, ComboBox)
        sw = m_Index
        ' Val returns a Double; Option Strict Off lets it go straight into the Integer n.
        n = Val(Mid(w_Cmb.Name, 9, 1))  ' 2021/08/20
        ' The combo index is stored first, so that Cn(n).p() below maps the new position to
        ' the pile number that is passed on. The current pattern pNumber(n) is kept.
        FILE_IO_RT.kek(sw).kNumber(n) = w_Cmb.SelectedIndex
        M = FILE_IO_RT.kek(sw).pNumber(n)
        ' kNumber(n) is shared with Btn_gmCmb_Click, which writes it and then sets SelectedIndex,
        ' so a button press also ends in this handler. The redraw passes pile Cn(n).p(position),
        ' pattern M and slot n.
        Set_Result_Data(Cn(n).p(FILE_IO_RT.kek(sw).kNumber(n)), M, n)

    End Sub

    ''' <summary>
    ''' The direction is m_Index; characters 8 to 9 of the name are LL. LL \ 4 picks the pile combo
    ''' and LL Mod 4 picks the action: 0 first, 1 previous, 2 next, 3 last. Example: Btn_gm013 gives
    ''' LL = 13, Index 3, previous.
    ''' </summary>
    Private Sub Btn_gmCmb_Click(sender As Object, e As EventArgs) Handles Btn_gm000.Click, Btn_gm001.Click, Btn_gm002.Click, Btn_gm003.Click, Btn_gm004.Click, Btn_gm005.Click,
            Btn_gm006.Click, Btn_gm007.Click, Btn_gm008.Click, Btn_gm009.Click, Btn_gm010.Click, Btn_gm011.Click,
            Btn_gm012.Click, Btn_gm013.Click, Btn_gm014.Click, Btn_gm015.Click, Btn_gm016.Click, Btn_gm017.Click,
            Btn_gm018.Click, Btn_gm019.Click
        ' 陰的ボタンよりコンボリスト操作

        Dim sw As Integer
        Dim LL As Integer
        Dim Index As Integer
        Dim j As Integer
        Dim m As Integer
        Dim c As Integer
        Dim w_Btn As Button
        w_Btn = DirectCast(sender, Button)
        sw = m_Index
        ' Characters 8 and 9 of the button name are the two digits LL, 0 to 19 for these buttons.
        LL = Val(Mid(w_Btn.Name, 8, 2))  ' 2021/08/20
        ' LL / 4 is a Double and Int floors it, so LL 0 to 3 give combo 0 and LL 16 to 19 give
        ' combo 4.
        Index = Int(LL / 4)

        j = FILE_IO_RT.kek(sw).kNumber(Index)
        m = 0
        ' m counts listed piles by the same m_ipJKN test as Set_Cmb_Pil_Data, so it equals the
        ' number of combo items and j stays a valid position.
        For a = 0 To kek(sw).K_Jfk
            For b = 0 To kek(sw).K_Cnt - 1
                c = a * kek(sw).K_Cnt + b
                If FILE_IO_RT.kek(sw).Pil(c).m_ipJKN = 0 Then
                    m += 1
                End If
            Next
        Next

        ' Previous and next wrap round: with m = 4, previous from 0 gives 3 and next from 3 gives
        ' 0.
        If LL Mod 4 = 0 Then
            j = 0
        ElseIf LL Mod 4 = 1 Then
            j -= 1
            If j < 0 Then j = m - 1
        ElseIf LL Mod 4 = 2 Then
            j += 1
            If j > m - 1 Then j = 0
        ElseIf LL Mod 4 = 3 Then
            j = m - 1
        End If

        FILE_IO_RT.kek(sw).kNumber(Index) = j
        ' Setting SelectedIndex raises the change handler, which redraws. When j already equals
        ' the current position, no event is raised and nothing is redrawn.
        Cmb_gmLst(Index).SelectedIndex = j

    End Sub

    ''' <summary>
    ''' These buttons step the pattern, not the pile. There is no combo for the pattern, so the
    ''' redraw is called directly at the end. LL 20 to 27 give Index 0 to 1, and LL 36 to 39 give
    ''' Index 4. Example: Btn_gm037 gives Index 4, previous.
    ''' </summary>
    Private Sub Btn_gmPtn_Click(sender As Object, e As EventArgs) Handles Btn_gm020.Click, Btn_gm021.Click, Btn_gm022.Click, Btn_gm023.Click, Btn_gm024.Click, Btn_gm025.Click,
            Btn_gm026.Click, Btn_gm027.Click, Btn_gm036.Click, Btn_gm037.Click, Btn_gm038.Click, Btn_gm039.Click
        ' 陰的ボタンより種類選択
        '2031/06/02 逆勾配排除 間接杭を3とする回避対応

        Dim sw As Integer
        Dim LL As Integer
        Dim Index As Integer
        Dim j As Integer
        Dim k As Integer
        Dim w_Btn As Button

        w_Btn = DirectCast(sender, Button)
        sw = m_Index
        LL = Val(Mid(w_Btn.Name, 8, 2))  ' 2021/08/20

        ' Subtracting 20 maps the pattern buttons onto slots: LL 26 gives Int(6 / 4) = 1. Because
        ' 20 is a multiple of 4, LL Mod 4 below still picks the action.
        Index = Int((LL - 20) / 4)
        j = FILE_IO_RT.kek(sw).pNumber(Index)

        ' k is the number of patterns that the counter shows. For slot 1 with nonzero Sekki, k_Ptn
        ' replaces it as the wrap limit.
        k = FILE_IO_RT.kek(sw).k_Num

        If Index = 1 And FILE_IO_RT.kek(sw).Sekki <> 0 Then     ' 2021/08/20 SW=0:長期 Sw=1:短期
            k = FILE_IO_RT.kek(sw).k_Ptn                        '2031/06/02 逆勾配排除 間接杭を3とする回避対応
        End If

        If LL Mod 4 = 0 Then
            j = 0
        ElseIf LL Mod 4 = 1 Then
            j -= 1
            If j < 0 Then j = k - 1
        ElseIf LL Mod 4 = 2 Then
            j += 1
            If j > k - 1 Then j = 0
        ElseIf LL Mod 4 = 3 Then
            j = k - 1
        End If

        FILE_IO_RT.kek(sw).pNumber(Index) = j
        ' The pile comes from the current combo position through Cn(Index).p(kNumber(Index)), so
        ' the pile shown stays the same while the pattern steps.
        Set_Result_Data(Cn(Index).p(FILE_IO_RT.kek(sw).kNumber(Index)), FILE_IO_RT.kek(sw).pNumber(Index), Index)

    End Sub

    ''' <summary>
    ''' Only Cmb_gm005 reaches here, so n is always 5. This is the same slot the Hmb and
    ''' HPn buttons use.
    ''' </summary>
    Private Sub Cmb_gmHog_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb_gm005.SelectedIndexChanged
        ' 陰的ボタンよりコンボリスト操作

        Dim sw As Integer
        Dim n As Integer
        Dim M As Integer
        Dim w_Cmb As ComboBox

        w_Cmb = DirectCast(sender, ComboBox)
        sw = m_Index
        n = Val(Mid(w_Cmb.Name, 9, 1))  ' 2021/08/20
        FILE_IO_RT.kek(sw).kNumber(n) = w_Cmb.SelectedIndex
        M = FILE_IO_RT.kek(sw).pNumber(n)
        ' Slot 5 dispatches to Set_Result_Data_Hog. Cn(5).p is the identity map, so the combo
        ' position is the 補剛部 index.
        Set_Result_Data(Cn(n).p(FILE_IO_RT.kek(sw).kNumber(n)), M, n)

    End Sub

    ''' <summary>
    ''' Steps the 補剛部 combo with the same first, previous, next and last scheme as Btn_gmCmb_Click,
    ''' wrapping over H_Cnt entries.
    ''' </summary>
    Private Sub Btn_gmHmb_Click(sender As Object, e As EventArgs) Handles Btn_gm028.Click, Btn_gm029.Click, Btn_gm030.Click, Btn_gm031.Click
        ' 陰的ボタンよりコンボリスト操作

        Dim sw As Integer
        Dim m As Integer
        Dim w_Btn As Button
        w_Btn = DirectCast(sender, Button)
        sw = m_Index
        m = Val(Mid(w_Btn.Name, 8, 2))
        ' Int(LL / 4) is 7 for LL 28 to 31, so Index is always 5, the 補剛部 slot.
        Dim Index As Integer = Int(m / 4) - 2
        Dim j As Integer = FILE_IO_RT.kek(sw).kNumber(Index)
        Dim k As Integer = FILE_IO_RT.kek(sw).H_Cnt

        If m Mod 4 = 0 Then
            j = 0
        ElseIf m Mod 4 = 1 Then
            j -= 1
            If j < 0 Then j = k - 1
        ElseIf m Mod 4 = 2 Then
            j += 1
            If j > k - 1 Then j = 0
        ElseIf m Mod 4 = 3 Then
            j = k - 1
        End If

        FILE_IO_RT.kek(sw).kNumber(Index) = j
        ' Cmb_gmHog_SelectedIndexChanged then redraws, unless j already equals the current
        ' position.
        Cmb_gmLst(Index).SelectedIndex = j

    End Sub

    ''' <summary>
    ''' Steps the pattern on the 補剛部 tab and redraws with the 補剛部 currently selected.
    ''' </summary>
    Private Sub Btn_gmHPn_Click(sender As Object, e As EventArgs) Handles Btn_gm032.Click, Btn_gm033.Click, Btn_gm034.Click, Btn_gm035.Click
        ' 陰的ボタンより種類選択
        '2031/06/02 逆勾配排除 間接杭を3とする回避対応

        Dim sw As Integer
        Dim LL As Integer
        Dim Index As Integer
        Dim j As Integer
        Dim k As Integer
        Dim w_Btn As Button
        w_Btn = DirectCast(sender, Button)

        sw = m_Index
        LL = Val(Mid(w_Btn.Name, 8, 2))  ' 2021/08/20 7 to 8

        ' LL 32 to 35 give Int(20 / 4) to Int(23 / 4), all 5.
        Index = Int((LL - 12) / 4)
        j = FILE_IO_RT.kek(sw).pNumber(Index)
        ' Unlike Btn_gmPtn_Click, the wrap limit here is always k_Num.
        k = FILE_IO_RT.kek(sw).k_Num
        If LL Mod 4 = 0 Then
            j = 0
        ElseIf LL Mod 4 = 1 Then
            j -= 1
            If j < 0 Then j = k - 1
        ElseIf LL Mod 4 = 2 Then
            j += 1
            If j > k - 1 Then j = 0
        ElseIf LL Mod 4 = 3 Then
            j = k - 1
        End If

        FILE_IO_RT.kek(sw).pNumber(Index) = j
        Set_Result_Data(Cn(Index).p(FILE_IO_RT.kek(sw).kNumber(Index)), FILE_IO_RT.kek(sw).pNumber(Index), Index)

    End Sub

    ''' <summary>
    ''' Draws the tab 3 check when i_fv is zero and hides it otherwise; Lbl_gmFsL is hidden on every
    ''' call.
    ''' </summary>
    Private Sub Set_Result_Data_Smn(ByVal sw As Integer, ByVal m As Integer, ByVal n As Integer)
        ' Fｓm ラベル 設定                ' 2021/08/12 追加

        Lbl_gmFsL.Visible = False        ' 2021/08/12 追加
        Dim a As Integer
        ' Zero shows all twelve labels first, and each Sekki case then hides the captions it does
        ' not use.
        If FILE_IO_RT.kek(sw).Pil(m).i_fv = 0 Then
            For a = 0 To 5
                Lbl_gmFsm(a).Visible = True
            Next
            For a = 0 To 5
                Lbl_gmFsn(a).Visible = True
            Next
            Lbl_gmFsL.Text = ""       ' 2021/08/12 追加

            ' Sekki 3 checks the ratios d_R1 and d_R2 against a fixed 1.000, colouring the values
            ' in labels 0 and 3.
            If kek(sw).Sekki = 3 Then

                Lbl_gmFsm(0).Text = Format(kek(sw).Pil(m).d_R1, "####0.000")
                Lbl_gmFsm(3).Text = Format(kek(sw).Pil(m).d_R2, "####0.000")
                Lbl_gmFsm(1).Text = Format(1, "#0.000")     ' 2021/08/12 n = 1 固定
                Lbl_gmFsm(4).Text = Format(1, "#0.000")     ' 2021/08/12 n = 1 固定
                ' Example: d_R1 0.900 gives ≦ and blue; 1.100 gives ＞ and red.
                If kek(sw).Pil(m).d_R1 <= 1 Then
                    Lbl_gmFsm(2).Text = "≦"
                    Lbl_gmFsm(0).ForeColor = Color.Blue
                Else
                    Lbl_gmFsm(2).Text = "＞"
                    Lbl_gmFsm(0).ForeColor = Color.Red
                End If
                If kek(sw).Pil(m).d_R2 <= 1 Then
                    Lbl_gmFsm(5).Text = "≦"
                    Lbl_gmFsm(3).ForeColor = Color.Blue
                Else
                    Lbl_gmFsm(5).Text = "＞"
                    Lbl_gmFsm(3).ForeColor = Color.Red
                End If
                '文字色をもとに戻す
                Lbl_gmFsm(1).ForeColor = Color.Black        ' 2021/08/12 追加
                ' Labels 1 and 4 go back to black because the other branch colours them; otherwise
                ' a colour from an earlier draw would remain.
                Lbl_gmFsm(4).ForeColor = Color.Black

                For a = 0 To 5
                    Lbl_gmFsn(a).Visible = False
                Next

            Else
                ' Otherwise one value, d_Nd, is shown twice and compared with both limits d_R1 and
                ' d_R2, and the limits carry the colour. Example: d_Nd 800, d_R1 950 and d_R2 700
                ' give ≦ blue on the first and ＞ red on the second.
                Lbl_gmFsm(0).Text = "Ru = " & Format(kek(sw).Pil(m).d_Nd, "####0.000")
                Lbl_gmFsm(3).Text = "Ru = " & Format(kek(sw).Pil(m).d_Nd, "####0.000")
                Lbl_gmFsm(1).Text = Format(kek(sw).Pil(m).d_R1, "####0.000")
                Lbl_gmFsm(4).Text = Format(kek(sw).Pil(m).d_R2, "####0.000")
                If kek(sw).Pil(m).d_Nd <= kek(sw).Pil(m).d_R1 Then
                    Lbl_gmFsm(2).Text = "≦"
                    Lbl_gmFsm(1).ForeColor = Color.Blue
                Else
                    Lbl_gmFsm(2).Text = "＞"
                    Lbl_gmFsm(1).ForeColor = Color.Red
                End If
                If kek(sw).Pil(m).d_Nd <= kek(sw).Pil(m).d_R2 Then
                    Lbl_gmFsm(5).Text = "≦"
                    Lbl_gmFsm(4).ForeColor = Color.Blue
                Else
                    Lbl_gmFsm(5).Text = "＞"
                    Lbl_gmFsm(4).ForeColor = Color.Red
                End If
                ' 文字色をもとに変える
                Lbl_gmFsm(0).ForeColor = Color.Black        ' 2021/08/11 追加
                ' Labels 0 and 3 go back to black because the Sekki 3 branch colours them.
                Lbl_gmFsm(3).ForeColor = Color.Black

                ' Sekki 2 uses the γ captions and shows captions 1 and 4; every other Sekki value
                ' here uses the 1/1.2 wording and hides them.
                If kek(sw).Sekki = 2 Then
                    Lbl_gmFsn(0).Text = "γ   ・Rp - Rnf,max      ="
                    Lbl_gmFsn(1).Visible = True
                    Lbl_gmFsn(3).Text = "γ   ・σf・Ae - Rnf,max ="
                    Lbl_gmFsn(4).Visible = True
                Else
                    Lbl_gmFsn(0).Text = "1/1.2・Rp - Rnf,max      ="
                    Lbl_gmFsn(1).Visible = False
                    Lbl_gmFsn(3).Text = "σf・Ae   - Rnf,max      ="
                    Lbl_gmFsn(4).Visible = False       '  2021/08/16 鉄板断面検定判定空欄
                End If
            End If

        Else
            For a = 0 To 5
                Lbl_gmFsm(a).Visible = False
            Next

            For a = 0 To 5
                Lbl_gmFsn(a).Visible = False
            Next
        End If
    End Sub

    ''' <summary>
    ''' Draws the 杭応力度 tab from HKhn for pile m and pattern n; only the pattern name and counter
    ''' come from kek.
    ''' </summary>
    Private Sub Set_Result_Data_HkC(ByVal sw As Integer, ByVal m As Integer, ByVal n As Integer, ByVal Index As Integer)
        Dim a As Integer

        Lbl_gmCHL.Text = kek(sw).PName(n)        ' 2021/08/11 追加 %%%

        Lbl_gmLst(Index).Text = (n + 1) & "/" & kek(sw).k_Num       ' 2021/08/20 追加 %%%

        ' Only sw_Hky = 1 draws values. Any other value hides panels 0 to 2 and leaves the labels
        ' as they were.
        If HKhn(sw).Pil(m).sw_Hky = 1 Then
            Dim Cdy As Double = 1.0
            ' Cdy scales every allowable limit in the long-term rows: with jsw nonzero, an Sgcl of
            ' 10.000 is shown and checked as 15.000.
            If HKhn(sw).Pil(m).Hky(n).jsw <> 0 Then Cdy = 1.5

            ' The strength combo follows the pile shown, so stepping piles also changes its
            ' selection.
            Cmb_gmTKK.SelectedIndex = HKhn(sw).Pil(m).TKK      ' 2021/08/19 杭強度選択コンボ

            ' Sekkei 0 uses panel 0 and the long-term checks; any other value uses panel 1 and the
            ' short-term ratios.
            If HKhn(sw).Sekkei = 0 Then                            '长期设计
                Pnl_gmCHk(0).Visible = True
                Pnl_gmCHk(1).Visible = False
                Pnl_gmCHk(2).Visible = True
                ' csw 0 checks compression on both rows, Sgc and Sgs. Otherwise only the first row
                ' is used, comparing the absolute value of md_eg with Mrr * Cdy.
                If HKhn(sw).Pil(m).Hky(n).Kyy.csw = 0 Then
                    Pnl_gmCHk(3).Visible = True
                    Pnl_gmCHk(4).Visible = True
                    Lbl_gmCHk(18).Text = "圧縮 "
                    Lbl_gmCHk(0).Text = Format(HKhn(sw).Pil(m).Hky(n).Kyy.Sgc, "##0.000")
                    Lbl_gmCHk(1).Text = Format(HKhn(sw).Pil(m).Hky(n).Kyy.Sgcl * Cdy, "##0.000")
                    If HKhn(sw).Pil(m).Hky(n).Kyy.Sgc <= HKhn(sw).Pil(m).Hky(n).Kyy.Sgcl * Cdy Then
                        Lbl_gmCHk(0).ForeColor = Color.Blue
                        Lbl_gmCHk(2).Text = "≦"
                    Else
                        Lbl_gmCHk(0).ForeColor = Color.Red
                        Lbl_gmCHk(2).Text = "＞"
                    End If
                    Lbl_gmCHk(3).Text = Format(HKhn(sw).Pil(m).Hky(n).Kyy.Sgs, "##0.000")
                    ' The second limit, Sgsa, belongs to HKhn(sw) rather than to the pile, so all
                    ' piles of the direction share it.
                    Lbl_gmCHk(4).Text = Format(HKhn(sw).Sgsa * Cdy, "##0.000")
                    If HKhn(sw).Pil(m).Hky(n).Kyy.Sgs <= HKhn(sw).Sgsa * Cdy Then
                        Lbl_gmCHk(3).ForeColor = Color.Blue
                        Lbl_gmCHk(5).Text = "≦"
                    Else
                        Lbl_gmCHk(3).ForeColor = Color.Red
                        Lbl_gmCHk(5).Text = "＞"
                    End If
                Else
                    Pnl_gmCHk(3).Visible = True
                    Pnl_gmCHk(4).Visible = False
                    Lbl_gmCHk(18).Text = "引張 "
                    ' Abs removes the sign of md_eg: −12.000 and 12.000 are judged alike.
                    Lbl_gmCHk(0).Text = Format(System.Math.Abs(HKhn(sw).Pil(m).Hky(n).md_eg), "##0.000")
                    Lbl_gmCHk(1).Text = Format(HKhn(sw).Pil(m).Mrr * Cdy, "##0.000")
                    If System.Math.Abs(HKhn(sw).Pil(m).Hky(n).md_eg) <= HKhn(sw).Pil(m).Mrr * Cdy Then
                        Lbl_gmCHk(0).ForeColor = Color.Blue
                        Lbl_gmCHk(2).Text = "≦"
                    Else
                        Lbl_gmCHk(0).ForeColor = Color.Red
                        Lbl_gmCHk(2).Text = "＞"
                    End If
                End If
                ' The two count rows sit at labels a * 3 + 12: a = 0 uses 12, 13 and 14, and a = 1
                ' uses 15, 16 and 17. The value is Num_std(a), the limit STDNum(a), both without
                ' decimals.
                For a = 0 To 1
                    Lbl_gmCHk(a * 3 + 12).Text = Format(HKhn(sw).Pil(m).Hky(n).Kyy.Num_std(a), "##0")
                    Lbl_gmCHk(a * 3 + 13).Text = Format(HKhn(sw).Pil(m).STDNum(a), "##0")
                    If HKhn(sw).Pil(m).Hky(n).Kyy.Num_std(a) <= HKhn(sw).Pil(m).STDNum(a) Then
                        Lbl_gmCHk(a * 3 + 12).ForeColor = Color.Blue
                        Lbl_gmCHk(a * 3 + 14).Text = "≦"
                    Else
                        Lbl_gmCHk(a * 3 + 12).ForeColor = Color.Red
                        Lbl_gmCHk(a * 3 + 14).Text = "＞"
                    End If
                Next
            Else                '短期设计
                ' Sekkei 3 uses the 断面破壊/使用性 headings; other nonzero values use 終局限界/使用限界.
                If HKhn(sw).Sekkei = 3 Then
                    Lbl_gmCHk(19).Text = "断面破壊"
                    Lbl_gmCHk(20).Text = " 使用性 "
                Else
                    Lbl_gmCHk(19).Text = "終局限界"
                    Lbl_gmCHk(20).Text = "使用限界"
                End If

                Pnl_gmCHk(0).Visible = False
                Pnl_gmCHk(1).Visible = True
                Pnl_gmCHk(2).Visible = True
                Lbl_gmCHk(6).Text = Format(HKhn(sw).Pil(m).Hky(n).Gnk.giMdMud, "#0.000")
                Lbl_gmCHk(7).Text = "1.000"
                ' Both short-term values are ratios against a fixed 1.000, which is why the limit
                ' labels are written as the text 1.000.
                If HKhn(sw).Pil(m).Hky(n).Gnk.giMdMud <= 1 Then
                    Lbl_gmCHk(6).ForeColor = Color.Blue
                    Lbl_gmCHk(8).Text = "≦"
                Else
                    Lbl_gmCHk(6).ForeColor = Color.Red
                    Lbl_gmCHk(8).Text = "＞"
                End If
                Lbl_gmCHk(9).Text = Format(HKhn(sw).Pil(m).Hky(n).Gnk.giWWlim, "#0.000")
                Lbl_gmCHk(10).Text = "1.000"
                If HKhn(sw).Pil(m).Hky(n).Gnk.giWWlim <= 1 Then
                    Lbl_gmCHk(9).ForeColor = Color.Blue
                    Lbl_gmCHk(11).Text = "≦"
                Else
                    Lbl_gmCHk(9).ForeColor = Color.Red
                    Lbl_gmCHk(11).Text = "＞"
                End If
                ' Counts here come from Gnk instead of Kyy but are compared with the same STDNum.
                For a = 0 To 1
                    Lbl_gmCHk(a * 3 + 12).Text = Format(HKhn(sw).Pil(m).Hky(n).Gnk.Num_std(a), "##0")
                    Lbl_gmCHk(a * 3 + 13).Text = Format(HKhn(sw).Pil(m).STDNum(a), "##0")
                    If HKhn(sw).Pil(m).Hky(n).Gnk.Num_std(a) <= HKhn(sw).Pil(m).STDNum(a) Then
                        Lbl_gmCHk(a * 3 + 12).ForeColor = Color.Blue
                        Lbl_gmCHk(a * 3 + 14).Text = "≦"
                    Else
                        Lbl_gmCHk(a * 3 + 12).ForeColor = Color.Red
                        Lbl_gmCHk(a * 3 + 14).Text = "＞"
                    End If
                Next
            End If
        Else
            ' Only panels 0 to 2 are hidden; panels 3 and 4 keep their last state.
            For a = 0 To 2
                Pnl_gmCHk(a).Visible = False
            Next
        End If
    End Sub

    ''' <summary>
    ''' Sets the result grid's row count, layout and column headers for direction sw; the cell
    ''' values come from Set_Grid_Rslt_Data.
    ''' </summary>
    Private Sub Set_Grid_Rslt(ByVal Grid As AEC_GRID, ByVal sw As Integer)
        Dim LL As Integer
        Dim a As Integer
        Dim b As Integer
        Dim Fnt As New Font("ＭＳ ゴシック", 11)
        Dim c As Integer = 0
        ' c counts listed piles by the same m_ipJKN test as Set_Cmb_Pil_Data, so the grid has one
        ' row per combo item.
        For LL = 0 To kek(sw).K_Jfk
            For a = 0 To kek(sw).K_Cnt - 1
                b = LL * kek(sw).K_Cnt + a
                If FILE_IO_RT.kek(sw).Pil(b).m_ipJKN = 0 Then
                    c += 1
                End If
            Next
        Next
        ' The header lines below address Columns(0) to Columns(10), so eleven columns are needed.
        Grid.Set_GridofRowCount_TxtAll(11) ' 2021/07/16 10⇒11 0～10の連続した係数 11 ﾗﾍﾞﾙCount数-1
        Grid.RowCount = c

        Grid.RowHeadersWidth = 142
        Grid.ColumnHeadersHeight = 56
        Grid.BorderStyle = BorderStyle.None
        Grid.AllowUserToAddRows = False
        Grid.AllowUserToDeleteRows = False
        Grid.AllowUserToResizeRows = False
        Grid.AllowUserToResizeColumns = False
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing

        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.RowHeadersDefaultCellStyle.Font = Fnt

        Grid.Columns(0).HeaderCell.Value = "応力"

        Grid.Columns(1).HeaderCell.Value = "支持力"
        Grid.Columns(2).HeaderCell.Value = "負の  周面  摩擦"
        Grid.Columns(3).HeaderCell.Value = "根入れ長"
        ' Sekki 0 gives columns 4, 5 and 8 the force headings and other values give them the shear
        ' headings; columns 6 and 7 read the same either way.
        If kek(sw).Sekki = 0 Then
            Grid.Columns(4).HeaderCell.Value = "押込み力"
            Grid.Columns(5).HeaderCell.Value = "引抜き力"
            Grid.Columns(6).HeaderCell.Value = "軸方向力"
            Grid.Columns(7).HeaderCell.Value = "杭頭ﾓｰﾒﾝﾄ"
            Grid.Columns(8).HeaderCell.Value = "水平力及びﾓｰﾒﾝﾄ"
        Else
            Grid.Columns(4).HeaderCell.Value = "押抜きせん断"
            Grid.Columns(5).HeaderCell.Value = "引抜きせん断"
            Grid.Columns(6).HeaderCell.Value = "軸方向力"
            Grid.Columns(7).HeaderCell.Value = "杭頭ﾓｰﾒﾝﾄ"
            Grid.Columns(8).HeaderCell.Value = "水平  押抜きせん断"
        End If

        Grid.Columns(9).HeaderCell.Value = "ｺﾝｸﾘｰﾄ被覆"
        Grid.Columns(10).HeaderCell.Value = "鉄板  被覆"

    End Sub
#End Region

End Class
