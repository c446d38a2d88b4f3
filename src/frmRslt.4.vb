' Gathers the form's individually named controls into indexed tables, so other code can reach them
' by a page number k from 0 to 3 and an item number i instead of by name. Set_Control fills the
' tables one block at a time. Each block is sized with ReDim and then receives references to
' existing designer controls. In the two-dimensional tables other than Tab_PRslt, the leading
' digit of each control's numeric suffix is k. Two layout loops then reposition panels, and the
' first one reads positions from the already filled Pnl_gmLst table, so the order of the blocks
' matters. Finally each of the four combo boxes in Cmb_gmTKK is passed to Ctrl_Tool.Set_Cmb_TKK.
Option Strict On
Option Explicit On
Imports System.Windows.Forms

Partial Public Class frmRslt
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' R@Őݒ肷
    ''' </summary>
    Private Sub Set_Control()
        ' k is the page index (first dimension, 0 to 3) and i is the item index (second dimension)
        ' for every table below. Both are reused from block to block, so each row block must start
        ' by setting i to 0 and then assign controls in column order. The order of the lines, not
        ' the control's name, decides which column each control lands in.
        Dim i As Integer
        ' k is also the variable of the two layout loops and of the final Set_Cmb_TKK loop. A
        ' finished For loop leaves its variable one past the limit, here 4, so every block after a
        ' loop sets k itself before indexing.
        Dim k As Integer

        'XgŎgpRg[̔zŎw肷
        '|^u[
        ReDim Tab_Plst(3)
        ' The one-dimensional tables hold one control per page. ReDim Tab_Plst(3) gives four
        ' slots, 0 to 3, because a Visual Basic upper bound is inclusive. Here the page is the
        ' last digit of the name, Tab_P000 to Tab_P003. ReDim without Preserve discards whatever
        ' array the field held before, so a second call builds fresh tables instead of adding to
        ' old ones. A variable that kept a reference to the earlier array still sees the old one.
        Tab_Plst(0) = Tab_P000
        Tab_Plst(1) = Tab_P001
        Tab_Plst(2) = Tab_P002
        Tab_Plst(3) = Tab_P003

        'O[hRg[
        'XgƃsXg
        ReDim GridofLst(3)
        ' GridofLst and GridofPst are parallel tables with the same four slots. They are filled
        ' from grids whose names end in the same two digits, so one page index k reaches the
        ' matching grid in each table. The elements are references to the form's grid objects, not
        ' copies, so changing a grid through a table changes the grid on the form.
        GridofLst(0) = GridofRslt00
        GridofLst(1) = GridofRslt01
        GridofLst(2) = GridofRslt02
        GridofLst(3) = GridofRslt03
        ReDim GridofPst(3)
        GridofPst(0) = GridofRsltPst00
        GridofPst(1) = GridofRsltPst01
        GridofPst(2) = GridofRsltPst02
        GridofPst(3) = GridofRsltPst03

        '޸RȵRg[
        ReDim Tab_Clst(3)
        ' Tab_Clst is the last one-dimensional table of this group. Like Tab_Plst, its index comes
        ' from the last digit of the control name, Tab_C000 to Tab_C003.
        Tab_Clst(0) = Tab_C000
        Tab_Clst(1) = Tab_C001
        Tab_Clst(2) = Tab_C002
        Tab_Clst(3) = Tab_C003

        '|^RȵRg[ݒ
        '
        ReDim Tab_PRslt(3, 5)
        '|^
        k = 0
        ' Tab_PRslt is 4 rows by 6 columns (ReDim upper bounds 3 and 5). Unlike the later tables,
        ' its names are offset by one page: the digit after Tab_P0 is the row plus one, and the
        ' last digit is the column. So Tab_P010 goes to (0, 0), Tab_P024 to (1, 4) and Tab_P045 to
        ' (3, 5).
        i = 0
        Tab_PRslt(k, i) = Tab_P010
        i = i + 1
        Tab_PRslt(k, i) = Tab_P011
        i = i + 1
        Tab_PRslt(k, i) = Tab_P012
        i = i + 1
        Tab_PRslt(k, i) = Tab_P013
        i = i + 1
        Tab_PRslt(k, i) = Tab_P014
        i = i + 1
        ' Column 5 is the last slot the ReDim allows. Adding a seventh control to a row means
        ' raising the second bound first; otherwise the assignment throws IndexOutOfRangeException
        ' at run time, since the compiler does not check these indexes.
        Tab_PRslt(k, i) = Tab_P015
        '|^
        k = 1
        ' Every row block resets i to 0. Without this reset, the first assignment of the row would
        ' reuse i = 5 from the previous row, and the increments after it would run past the bound.
        i = 0
        Tab_PRslt(k, i) = Tab_P020
        i = i + 1
        Tab_PRslt(k, i) = Tab_P021
        i = i + 1
        Tab_PRslt(k, i) = Tab_P022
        i = i + 1
        Tab_PRslt(k, i) = Tab_P023
        i = i + 1
        Tab_PRslt(k, i) = Tab_P024
        i = i + 1
        Tab_PRslt(k, i) = Tab_P025
        '|^
        k = 2
        i = 0
        Tab_PRslt(k, i) = Tab_P030
        i = i + 1
        Tab_PRslt(k, i) = Tab_P031
        i = i + 1
        Tab_PRslt(k, i) = Tab_P032
        i = i + 1
        Tab_PRslt(k, i) = Tab_P033
        i = i + 1
        Tab_PRslt(k, i) = Tab_P034
        i = i + 1
        Tab_PRslt(k, i) = Tab_P035
        '|^
        k = 3
        i = 0
        Tab_PRslt(k, i) = Tab_P040
        i = i + 1
        Tab_PRslt(k, i) = Tab_P041
        i = i + 1
        Tab_PRslt(k, i) = Tab_P042
        i = i + 1
        Tab_PRslt(k, i) = Tab_P043
        i = i + 1
        Tab_PRslt(k, i) = Tab_P044
        i = i + 1
        Tab_PRslt(k, i) = Tab_P045

        '#######################################################################################
        '#######################################################################################


        'Rȵɂo̓iݒ
        '͌#######################################################################
        'ݒ͉ConςɎ#########################################################
        'Rȵ
        ReDim Cn(3, 5)
        'R{bNX
        ReDim Cmb_gmLst(3, 5)
        '
        '|^
        k = 0
        ' Cn is sized to the same 4 by 6 shape as Cmb_gmLst, so any (k, i) pair valid for one
        ' table is valid for the other. Cmb_gmLst takes combo boxes named Cmb_gm followed by the
        ' page digit and a two-digit column, so Cmb_gm000 lands at (0, 0) and Cmb_gm203 at (2, 3).
        i = 0
        Cmb_gmLst(k, i) = Cmb_gm000
        i = i + 1
        Cmb_gmLst(k, i) = Cmb_gm001
        i = i + 1
        Cmb_gmLst(k, i) = Cmb_gm002
        i = i + 1
        Cmb_gmLst(k, i) = Cmb_gm003
        i = i + 1
        Cmb_gmLst(k, i) = Cmb_gm004
        i = i + 1
        Cmb_gmLst(k, i) = Cmb_gm005
        '|^
        k = 1
        i = 0
        Cmb_gmLst(k, i) = Cmb_gm100
        i = i + 1
        Cmb_gmLst(k, i) = Cmb_gm101
        i = i + 1
        Cmb_gmLst(k, i) = Cmb_gm102
        i = i + 1
        Cmb_gmLst(k, i) = Cmb_gm103
        i = i + 1
        Cmb_gmLst(k, i) = Cmb_gm104
        i = i + 1
        Cmb_gmLst(k, i) = Cmb_gm105
        '|^
        k = 2
        i = 0
        Cmb_gmLst(k, i) = Cmb_gm200
        i = i + 1
        Cmb_gmLst(k, i) = Cmb_gm201
        i = i + 1
        Cmb_gmLst(k, i) = Cmb_gm202
        i = i + 1
        Cmb_gmLst(k, i) = Cmb_gm203
        i = i + 1
        Cmb_gmLst(k, i) = Cmb_gm204
        i = i + 1
        Cmb_gmLst(k, i) = Cmb_gm205
        '|^
        k = 3
        i = 0
        Cmb_gmLst(k, i) = Cmb_gm300
        i = i + 1
        Cmb_gmLst(k, i) = Cmb_gm301
        i = i + 1
        Cmb_gmLst(k, i) = Cmb_gm302
        i = i + 1
        Cmb_gmLst(k, i) = Cmb_gm303
        i = i + 1
        Cmb_gmLst(k, i) = Cmb_gm304
        i = i + 1
        Cmb_gmLst(k, i) = Cmb_gm305

        '
        'NxĀ͗p(,,)
        '
        ReDim Lbl_gmLst(3, 5)
        '
        '|^
        k = 0
        ' Lbl_gmLst uses the same 4 by 6 shape with four-digit suffixes: the first digit is k and
        ' the last two are i, so Lbl_gmKnt1004 lands at (1, 4). Together with Cmb_gmLst and
        ' Pnl_gmLst, one (k, i) pair selects a combo box, a label and a panel whose names carry
        ' the same digits.
        i = 0
        Lbl_gmLst(k, i) = Lbl_gmKnt0000
        i = i + 1
        Lbl_gmLst(k, i) = Lbl_gmKnt0001
        i = i + 1
        Lbl_gmLst(k, i) = Lbl_gmKnt0002
        i = i + 1
        Lbl_gmLst(k, i) = Lbl_gmKnt0003
        i = i + 1
        Lbl_gmLst(k, i) = Lbl_gmKnt0004
        i = i + 1
        Lbl_gmLst(k, i) = Lbl_gmKnt0005
        '|^
        k = 1
        i = 0
        Lbl_gmLst(k, i) = Lbl_gmKnt1000
        i = i + 1
        Lbl_gmLst(k, i) = Lbl_gmKnt1001
        i = i + 1
        Lbl_gmLst(k, i) = Lbl_gmKnt1002
        i = i + 1
        Lbl_gmLst(k, i) = Lbl_gmKnt1003
        i = i + 1
        Lbl_gmLst(k, i) = Lbl_gmKnt1004
        i = i + 1
        Lbl_gmLst(k, i) = Lbl_gmKnt1005
        '|^
        k = 2
        i = 0
        Lbl_gmLst(k, i) = Lbl_gmKnt2000
        i = i + 1
        Lbl_gmLst(k, i) = Lbl_gmKnt2001
        i = i + 1
        Lbl_gmLst(k, i) = Lbl_gmKnt2002
        i = i + 1
        Lbl_gmLst(k, i) = Lbl_gmKnt2003
        i = i + 1
        Lbl_gmLst(k, i) = Lbl_gmKnt2004
        i = i + 1
        Lbl_gmLst(k, i) = Lbl_gmKnt2005
        '|^
        k = 3
        i = 0
        Lbl_gmLst(k, i) = Lbl_gmKnt3000
        i = i + 1
        Lbl_gmLst(k, i) = Lbl_gmKnt3001
        i = i + 1
        Lbl_gmLst(k, i) = Lbl_gmKnt3002
        i = i + 1
        Lbl_gmLst(k, i) = Lbl_gmKnt3003
        i = i + 1
        Lbl_gmLst(k, i) = Lbl_gmKnt3004
        i = i + 1
        Lbl_gmLst(k, i) = Lbl_gmKnt3005

        'Ĕr
        ReDim Pnl_gmLst(3, 5)
        '
        '|^
        k = 0
        i = 0
        ' Pnl_gmLst must be filled before the Pnl_gmKtb layout loop further down, which reads
        ' Pnl_gmLst(k, 1) for every page. If this block were moved after that loop, the loop would
        ' read Nothing and throw NullReferenceException.
        Pnl_gmLst(k, i) = Pnl_gm0000
        i = i + 1
        ' Pnl_gm0001 at (0, 1) is the anchor the layout loop uses for page 0. The panels at (1,
        ' 1), (2, 1) and (3, 1) play the same role for the other pages.
        Pnl_gmLst(k, i) = Pnl_gm0001
        i = i + 1
        Pnl_gmLst(k, i) = Pnl_gm0002
        i = i + 1
        Pnl_gmLst(k, i) = Pnl_gm0003
        i = i + 1
        Pnl_gmLst(k, i) = Pnl_gm0004
        i = i + 1
        Pnl_gmLst(k, i) = Pnl_gm0005
        '|^
        k = 1
        i = 0
        Pnl_gmLst(k, i) = Pnl_gm1000
        i = i + 1
        Pnl_gmLst(k, i) = Pnl_gm1001
        i = i + 1
        Pnl_gmLst(k, i) = Pnl_gm1002
        i = i + 1
        Pnl_gmLst(k, i) = Pnl_gm1003
        i = i + 1
        Pnl_gmLst(k, i) = Pnl_gm1004
        i = i + 1
        Pnl_gmLst(k, i) = Pnl_gm1005
        '|^
        k = 2
        i = 0
        Pnl_gmLst(k, i) = Pnl_gm2000
        i = i + 1
        Pnl_gmLst(k, i) = Pnl_gm2001
        i = i + 1
        Pnl_gmLst(k, i) = Pnl_gm2002
        i = i + 1
        Pnl_gmLst(k, i) = Pnl_gm2003
        i = i + 1
        Pnl_gmLst(k, i) = Pnl_gm2004
        i = i + 1
        Pnl_gmLst(k, i) = Pnl_gm2005
        '|^
        k = 3
        i = 0
        Pnl_gmLst(k, i) = Pnl_gm3000
        i = i + 1
        Pnl_gmLst(k, i) = Pnl_gm3001
        i = i + 1
        Pnl_gmLst(k, i) = Pnl_gm3002
        i = i + 1
        Pnl_gmLst(k, i) = Pnl_gm3003
        i = i + 1
        Pnl_gmLst(k, i) = Pnl_gm3004
        i = i + 1
        Pnl_gmLst(k, i) = Pnl_gm3005

        '҂̕\p(,,)
        '|^
        ReDim Lbl_gmOhd(3, 18)
        'гpl
        k = 0
        i = 0
        ' Lbl_gmOhd is 4 rows by 19 columns, because ReDim (3, 18) counts 0 to 18 inclusive. Its
        ' labels are Lbl_gm followed by the page digit and a three-digit column from 000 to 018.
        ' The Lbl_gm labels are split into fixed suffix ranges across tables: 000 to 018 here,
        ' then 020, 021, 022 to 024 with 060 to 068, 025, 026 to 031, 032, 033 to 053 and 070 to
        ' 074. No label in this method goes into two tables.
        Lbl_gmOhd(k, i) = Lbl_gm0000
        i = i + 1
        Lbl_gmOhd(k, i) = Lbl_gm0001
        i = i + 1
        Lbl_gmOhd(k, i) = Lbl_gm0002
        i = i + 1
        Lbl_gmOhd(k, i) = Lbl_gm0003
        i = i + 1
        Lbl_gmOhd(k, i) = Lbl_gm0004
        i = i + 1
        Lbl_gmOhd(k, i) = Lbl_gm0005
        i = i + 1
        Lbl_gmOhd(k, i) = Lbl_gm0006
        i = i + 1
        Lbl_gmOhd(k, i) = Lbl_gm0007
        i = i + 1
        Lbl_gmOhd(k, i) = Lbl_gm0008
        i = i + 1
        Lbl_gmOhd(k, i) = Lbl_gm0009
        i = i + 1
        Lbl_gmOhd(k, i) = Lbl_gm0010
        i = i + 1
        Lbl_gmOhd(k, i) = Lbl_gm0011
        i = i + 1
        Lbl_gmOhd(k, i) = Lbl_gm0012
        i = i + 1
        Lbl_gmOhd(k, i) = Lbl_gm0013
        i = i + 1
        Lbl_gmOhd(k, i) = Lbl_gm0014
        i = i + 1
        Lbl_gmOhd(k, i) = Lbl_gm0015
        i = i + 1
        Lbl_gmOhd(k, i) = Lbl_gm0016
        i = i + 1
        Lbl_gmOhd(k, i) = Lbl_gm0017
        i = i + 1
        Lbl_gmOhd(k, i) = Lbl_gm0018
        ' This trailing increment leaves i at 19, one past the last column. Nothing reads i before
        ' the next row block sets it back to 0, so the extra step has no effect. Some blocks in
        ' this method end with it and some do not.
        i = i + 1
        'гpl
        k = 1
        i = 0
        Lbl_gmOhd(k, i) = Lbl_gm1000
        i = i + 1
        Lbl_gmOhd(k, i) = Lbl_gm1001
        i = i + 1
        Lbl_gmOhd(k, i) = Lbl_gm1002
        i = i + 1
        Lbl_gmOhd(k, i) = Lbl_gm1003
        i = i + 1
        Lbl_gmOhd(k, i) = Lbl_gm1004
        i = i + 1
        Lbl_gmOhd(k, i) = Lbl_gm1005
        i = i + 1
        Lbl_gmOhd(k, i) = Lbl_gm1006
        i = i + 1
        Lbl_gmOhd(k, i) = Lbl_gm1007
        i = i + 1
        Lbl_gmOhd(k, i) = Lbl_gm1008
        i = i + 1
        Lbl_gmOhd(k, i) = Lbl_gm1009
        i = i + 1
        Lbl_gmOhd(k, i) = Lbl_gm1010
        i = i + 1
        Lbl_gmOhd(k, i) = Lbl_gm1011
        i = i + 1
        Lbl_gmOhd(k, i) = Lbl_gm1012
        i = i + 1
        Lbl_gmOhd(k, i) = Lbl_gm1013
        i = i + 1
        Lbl_gmOhd(k, i) = Lbl_gm1014
        i = i + 1
        Lbl_gmOhd(k, i) = Lbl_gm1015
        i = i + 1
        Lbl_gmOhd(k, i) = Lbl_gm1016
        i = i + 1
        Lbl_gmOhd(k, i) = Lbl_gm1017
        i = i + 1
        Lbl_gmOhd(k, i) = Lbl_gm1018
        i = i + 1
        'гpl
        k = 2
        i = 0
        Lbl_gmOhd(k, i) = Lbl_gm2000
        i = i + 1
        Lbl_gmOhd(k, i) = Lbl_gm2001
        i = i + 1
        Lbl_gmOhd(k, i) = Lbl_gm2002
        i = i + 1
        Lbl_gmOhd(k, i) = Lbl_gm2003
        i = i + 1
        Lbl_gmOhd(k, i) = Lbl_gm2004
        i = i + 1
        Lbl_gmOhd(k, i) = Lbl_gm2005
        i = i + 1
        Lbl_gmOhd(k, i) = Lbl_gm2006
        i = i + 1
        Lbl_gmOhd(k, i) = Lbl_gm2007
        i = i + 1
        Lbl_gmOhd(k, i) = Lbl_gm2008
        i = i + 1
        Lbl_gmOhd(k, i) = Lbl_gm2009
        i = i + 1
        Lbl_gmOhd(k, i) = Lbl_gm2010
        i = i + 1
        Lbl_gmOhd(k, i) = Lbl_gm2011
        i = i + 1
        Lbl_gmOhd(k, i) = Lbl_gm2012
        i = i + 1
        Lbl_gmOhd(k, i) = Lbl_gm2013
        i = i + 1
        Lbl_gmOhd(k, i) = Lbl_gm2014
        i = i + 1
        Lbl_gmOhd(k, i) = Lbl_gm2015
        i = i + 1
        Lbl_gmOhd(k, i) = Lbl_gm2016
        i = i + 1
        Lbl_gmOhd(k, i) = Lbl_gm2017
        i = i + 1
        Lbl_gmOhd(k, i) = Lbl_gm2018
        i = i + 1
        'гpl
        k = 3
        i = 0
        Lbl_gmOhd(k, i) = Lbl_gm3000
        i = i + 1
        Lbl_gmOhd(k, i) = Lbl_gm3001
        i = i + 1
        Lbl_gmOhd(k, i) = Lbl_gm3002
        i = i + 1
        Lbl_gmOhd(k, i) = Lbl_gm3003
        i = i + 1
        Lbl_gmOhd(k, i) = Lbl_gm3004
        i = i + 1
        Lbl_gmOhd(k, i) = Lbl_gm3005
        i = i + 1
        Lbl_gmOhd(k, i) = Lbl_gm3006
        i = i + 1
        Lbl_gmOhd(k, i) = Lbl_gm3007
        i = i + 1
        Lbl_gmOhd(k, i) = Lbl_gm3008
        i = i + 1
        Lbl_gmOhd(k, i) = Lbl_gm3009
        i = i + 1
        Lbl_gmOhd(k, i) = Lbl_gm3010
        i = i + 1
        Lbl_gmOhd(k, i) = Lbl_gm3011
        i = i + 1
        Lbl_gmOhd(k, i) = Lbl_gm3012
        i = i + 1
        Lbl_gmOhd(k, i) = Lbl_gm3013
        i = i + 1
        Lbl_gmOhd(k, i) = Lbl_gm3014
        i = i + 1
        Lbl_gmOhd(k, i) = Lbl_gm3015
        i = i + 1
        Lbl_gmOhd(k, i) = Lbl_gm3016
        i = i + 1
        Lbl_gmOhd(k, i) = Lbl_gm3017
        i = i + 1
        Lbl_gmOhd(k, i) = Lbl_gm3018
        i = i + 1
        '҂̕\\
        ReDim Lbl_gmOhn(3, 1)
        '|^
        k = 0
        i = 0
        ' Lbl_gmOhn is 4 by 2. The Lbl_nm labels are also divided into three-digit suffix ranges
        ' after the page digit: 000 to 001 here, 020 to 033 for Lbl_gmGKn, 040 to 044 for
        ' Lbl_gmGHn, 045 to 048 for Lbl_gmNrn, 050 to 055 for Lbl_gmFsn, 060 to 071 for Lbl_gmKyn,
        ' and 080 to 081 for Lbl_gmHgn. In each table the column is the suffix minus the first
        ' value of its range.
        Lbl_gmOhn(k, i) = Lbl_nm0000
        i = i + 1
        Lbl_gmOhn(k, i) = Lbl_nm0001
        i = i + 1
        '|^
        k = 1
        i = 0
        Lbl_gmOhn(k, i) = Lbl_nm1000
        i = i + 1
        Lbl_gmOhn(k, i) = Lbl_nm1001
        i = i + 1
        '|^
        k = 2
        i = 0
        Lbl_gmOhn(k, i) = Lbl_nm2000
        i = i + 1
        Lbl_gmOhn(k, i) = Lbl_nm2001
        i = i + 1
        '|^
        k = 3
        i = 0
        Lbl_gmOhn(k, i) = Lbl_nm3000
        i = i + 1
        Lbl_gmOhn(k, i) = Lbl_nm3001
        i = i + 1

        ''ҏȂ̕\(ȊO)
        '䂽ߔryȂ
        ReDim Pnl_gmYst(3)
        '
        Pnl_gmYst(0) = Pnl_ys000
        ' Pnl_gmYst holds one panel per page. Here the page is the leading digit of the name,
        ' Pnl_ys000 for page 0 through Pnl_ys300 for page 3, unlike Tab_Plst, where it is the last
        ' digit.
        Pnl_gmYst(1) = Pnl_ys100
        Pnl_gmYst(2) = Pnl_ys200
        Pnl_gmYst(3) = Pnl_ys300

        '܂
        ReDim Pnl_gmKtb(3, 2)
        '|^
        k = 0
        i = 0
        ' Pnl_gmKtb is 4 by 3: three panels per page named Pnl_kt, with the page digit first and
        ' the column last. These are the panels the following loop moves, so this block has to
        ' come before it.
        Pnl_gmKtb(k, i) = Pnl_kt0000
        i = i + 1
        Pnl_gmKtb(k, i) = Pnl_kt0001
        i = i + 1
        Pnl_gmKtb(k, i) = Pnl_kt0002
        i = i + 1
        '|^
        k = 1
        i = 0
        Pnl_gmKtb(k, i) = Pnl_kt1000
        i = i + 1
        Pnl_gmKtb(k, i) = Pnl_kt1001
        i = i + 1
        Pnl_gmKtb(k, i) = Pnl_kt1002
        i = i + 1
        '|^
        k = 2
        i = 0
        Pnl_gmKtb(k, i) = Pnl_kt2000
        i = i + 1
        Pnl_gmKtb(k, i) = Pnl_kt2001
        i = i + 1
        Pnl_gmKtb(k, i) = Pnl_kt2002
        i = i + 1
        '|^
        k = 3
        i = 0
        Pnl_gmKtb(k, i) = Pnl_kt3000
        i = i + 1
        Pnl_gmKtb(k, i) = Pnl_kt3001
        i = i + 1
        Pnl_gmKtb(k, i) = Pnl_kt3002
        i = i + 1

        'zuu0ʒu

        For k = 0 To 3
            ' For each page, all three Pnl_gmKtb panels are moved to one shared spot: the same
            ' Left as that page's Pnl_gmLst(k, 1), and a Top one pixel above its bottom edge. For
            ' example, if Pnl_gmLst(0, 1) has Top 120 and Height 24, each of Pnl_gmKtb(0, 0) to
            ' (0, 2) gets Top 120 + 24 - 1 = 143. Their top row then overlaps the anchor's last
            ' pixel row, and the three panels cover one another.
            For i = 0 To 2
                Pnl_gmKtb(k, i).Left = Pnl_gmLst(k, 1).Left
                ' Left and Top are measured in pixels from each control's own parent, so this
                ' alignment holds only while Pnl_gmKtb(k, i) and Pnl_gmLst(k, 1) share the same
                ' parent. Height is read only when Set_Control runs, so later size changes of the
                ' anchor are not followed by these panels.
                Pnl_gmKtb(k, i).Top = Pnl_gmLst(k, 1).Top + Pnl_gmLst(k, 1).Height - 1
            Next
        Next

        '܂̕\(ȊO)
        ReDim Lbl_gmKtb(3)
        '
        Lbl_gmKtb(0) = Lbl_gm0020
        ' Lbl_gmKtb holds one label per page, Lbl_gm0020 to Lbl_gm3020. These come from the 020
        ' slot of the Lbl_gm suffix ranges, between Lbl_gmOhd (000 to 018) and Lbl_gmNrL (021).
        Lbl_gmKtb(1) = Lbl_gm1020
        Lbl_gmKtb(2) = Lbl_gm2020
        Lbl_gmKtb(3) = Lbl_gm3020

        'nݕi
        ReDim Lbl_gmKyd(3, 18)
        'гpl
        k = 0
        i = 0
        ' Lbl_gmKyd has the same 4 by 19 shape as Lbl_gmOhd. It is filled from the Lbl_ky labels,
        ' with a three-digit column after the page digit, so Lbl_ky2015 lands at (2, 15). Code
        ' that walks both tables with one column index can use 0 to 18 for either.
        Lbl_gmKyd(k, i) = Lbl_ky0000
        i = i + 1
        Lbl_gmKyd(k, i) = Lbl_ky0001
        i = i + 1
        Lbl_gmKyd(k, i) = Lbl_ky0002
        i = i + 1
        Lbl_gmKyd(k, i) = Lbl_ky0003
        i = i + 1
        Lbl_gmKyd(k, i) = Lbl_ky0004
        i = i + 1
        Lbl_gmKyd(k, i) = Lbl_ky0005
        i = i + 1
        Lbl_gmKyd(k, i) = Lbl_ky0006
        i = i + 1
        Lbl_gmKyd(k, i) = Lbl_ky0007
        i = i + 1
        Lbl_gmKyd(k, i) = Lbl_ky0008
        i = i + 1
        Lbl_gmKyd(k, i) = Lbl_ky0009
        i = i + 1
        Lbl_gmKyd(k, i) = Lbl_ky0010
        i = i + 1
        Lbl_gmKyd(k, i) = Lbl_ky0011
        i = i + 1
        Lbl_gmKyd(k, i) = Lbl_ky0012
        i = i + 1
        Lbl_gmKyd(k, i) = Lbl_ky0013
        i = i + 1
        Lbl_gmKyd(k, i) = Lbl_ky0014
        i = i + 1
        Lbl_gmKyd(k, i) = Lbl_ky0015
        i = i + 1
        Lbl_gmKyd(k, i) = Lbl_ky0016
        i = i + 1
        Lbl_gmKyd(k, i) = Lbl_ky0017
        i = i + 1
        Lbl_gmKyd(k, i) = Lbl_ky0018
        'гpl
        k = 1
        i = 0
        Lbl_gmKyd(k, i) = Lbl_ky1000
        i = i + 1
        Lbl_gmKyd(k, i) = Lbl_ky1001
        i = i + 1
        Lbl_gmKyd(k, i) = Lbl_ky1002
        i = i + 1
        Lbl_gmKyd(k, i) = Lbl_ky1003
        i = i + 1
        Lbl_gmKyd(k, i) = Lbl_ky1004
        i = i + 1
        Lbl_gmKyd(k, i) = Lbl_ky1005
        i = i + 1
        Lbl_gmKyd(k, i) = Lbl_ky1006
        i = i + 1
        Lbl_gmKyd(k, i) = Lbl_ky1007
        i = i + 1
        Lbl_gmKyd(k, i) = Lbl_ky1008
        i = i + 1
        Lbl_gmKyd(k, i) = Lbl_ky1009
        i = i + 1
        Lbl_gmKyd(k, i) = Lbl_ky1010
        i = i + 1
        Lbl_gmKyd(k, i) = Lbl_ky1011
        i = i + 1
        Lbl_gmKyd(k, i) = Lbl_ky1012
        i = i + 1
        Lbl_gmKyd(k, i) = Lbl_ky1013
        i = i + 1
        Lbl_gmKyd(k, i) = Lbl_ky1014
        i = i + 1
        Lbl_gmKyd(k, i) = Lbl_ky1015
        i = i + 1
        Lbl_gmKyd(k, i) = Lbl_ky1016
        i = i + 1
        Lbl_gmKyd(k, i) = Lbl_ky1017
        i = i + 1
        Lbl_gmKyd(k, i) = Lbl_ky1018
        'гpl
        k = 2
        i = 0
        Lbl_gmKyd(k, i) = Lbl_ky2000
        i = i + 1
        Lbl_gmKyd(k, i) = Lbl_ky2001
        i = i + 1
        Lbl_gmKyd(k, i) = Lbl_ky2002
        i = i + 1
        Lbl_gmKyd(k, i) = Lbl_ky2003
        i = i + 1
        Lbl_gmKyd(k, i) = Lbl_ky2004
        i = i + 1
        Lbl_gmKyd(k, i) = Lbl_ky2005
        i = i + 1
        Lbl_gmKyd(k, i) = Lbl_ky2006
        i = i + 1
        Lbl_gmKyd(k, i) = Lbl_ky2007
        i = i + 1
        Lbl_gmKyd(k, i) = Lbl_ky2008
        i = i + 1
        Lbl_gmKyd(k, i) = Lbl_ky2009
        i = i + 1
        Lbl_gmKyd(k, i) = Lbl_ky2010
        i = i + 1
        Lbl_gmKyd(k, i) = Lbl_ky2011
        i = i + 1
        Lbl_gmKyd(k, i) = Lbl_ky2012
        i = i + 1
        Lbl_gmKyd(k, i) = Lbl_ky2013
        i = i + 1
        Lbl_gmKyd(k, i) = Lbl_ky2014
        i = i + 1
        Lbl_gmKyd(k, i) = Lbl_ky2015
        i = i + 1
        Lbl_gmKyd(k, i) = Lbl_ky2016
        i = i + 1
        Lbl_gmKyd(k, i) = Lbl_ky2017
        i = i + 1
        Lbl_gmKyd(k, i) = Lbl_ky2018
        'гpl
        k = 3
        i = 0
        Lbl_gmKyd(k, i) = Lbl_ky3000
        i = i + 1
        Lbl_gmKyd(k, i) = Lbl_ky3001
        i = i + 1
        Lbl_gmKyd(k, i) = Lbl_ky3002
        i = i + 1
        Lbl_gmKyd(k, i) = Lbl_ky3003
        i = i + 1
        Lbl_gmKyd(k, i) = Lbl_ky3004
        i = i + 1
        Lbl_gmKyd(k, i) = Lbl_ky3005
        i = i + 1
        Lbl_gmKyd(k, i) = Lbl_ky3006
        i = i + 1
        Lbl_gmKyd(k, i) = Lbl_ky3007
        i = i + 1
        Lbl_gmKyd(k, i) = Lbl_ky3008
        i = i + 1
        Lbl_gmKyd(k, i) = Lbl_ky3009
        i = i + 1
        Lbl_gmKyd(k, i) = Lbl_ky3010
        i = i + 1
        Lbl_gmKyd(k, i) = Lbl_ky3011
        i = i + 1
        Lbl_gmKyd(k, i) = Lbl_ky3012
        i = i + 1
        Lbl_gmKyd(k, i) = Lbl_ky3013
        i = i + 1
        Lbl_gmKyd(k, i) = Lbl_ky3014
        i = i + 1
        Lbl_gmKyd(k, i) = Lbl_ky3015
        i = i + 1
        Lbl_gmKyd(k, i) = Lbl_ky3016
        i = i + 1
        Lbl_gmKyd(k, i) = Lbl_ky3017
        i = i + 1
        Lbl_gmKyd(k, i) = Lbl_ky3018

        'nݕ \
        ReDim Lbl_gmKyn(3, 11)
        '|^
        k = 0
        i = 0
        ' Lbl_gmKyn is 4 by 12, and its labels start at suffix 060, so the column is the suffix
        ' minus 60. Lbl_nm0065 lands at (0, 5) and Lbl_nm3071 at (3, 11).
        Lbl_gmKyn(k, i) = Lbl_nm0060
        i = i + 1
        Lbl_gmKyn(k, i) = Lbl_nm0061
        i = i + 1
        Lbl_gmKyn(k, i) = Lbl_nm0062
        i = i + 1
        Lbl_gmKyn(k, i) = Lbl_nm0063
        i = i + 1
        Lbl_gmKyn(k, i) = Lbl_nm0064
        i = i + 1
        Lbl_gmKyn(k, i) = Lbl_nm0065
        i = i + 1
        Lbl_gmKyn(k, i) = Lbl_nm0066
        i = i + 1
        Lbl_gmKyn(k, i) = Lbl_nm0067
        i = i + 1
        Lbl_gmKyn(k, i) = Lbl_nm0068
        i = i + 1
        Lbl_gmKyn(k, i) = Lbl_nm0069
        i = i + 1
        Lbl_gmKyn(k, i) = Lbl_nm0070
        i = i + 1
        Lbl_gmKyn(k, i) = Lbl_nm0071
        i = i + 1
        '|^
        k = 1
        i = 0
        Lbl_gmKyn(k, i) = Lbl_nm1060
        i = i + 1
        Lbl_gmKyn(k, i) = Lbl_nm1061
        i = i + 1
        Lbl_gmKyn(k, i) = Lbl_nm1062
        i = i + 1
        Lbl_gmKyn(k, i) = Lbl_nm1063
        i = i + 1
        Lbl_gmKyn(k, i) = Lbl_nm1064
        i = i + 1
        Lbl_gmKyn(k, i) = Lbl_nm1065
        i = i + 1
        Lbl_gmKyn(k, i) = Lbl_nm1066
        i = i + 1
        Lbl_gmKyn(k, i) = Lbl_nm1067
        i = i + 1
        Lbl_gmKyn(k, i) = Lbl_nm1068
        i = i + 1
        Lbl_gmKyn(k, i) = Lbl_nm1069
        i = i + 1
        Lbl_gmKyn(k, i) = Lbl_nm1070
        i = i + 1
        Lbl_gmKyn(k, i) = Lbl_nm1071
        i = i + 1
        '|^
        k = 2
        i = 0
        Lbl_gmKyn(k, i) = Lbl_nm2060
        i = i + 1
        Lbl_gmKyn(k, i) = Lbl_nm2061
        i = i + 1
        Lbl_gmKyn(k, i) = Lbl_nm2062
        i = i + 1
        Lbl_gmKyn(k, i) = Lbl_nm2063
        i = i + 1
        Lbl_gmKyn(k, i) = Lbl_nm2064
        i = i + 1
        Lbl_gmKyn(k, i) = Lbl_nm2065
        i = i + 1
        Lbl_gmKyn(k, i) = Lbl_nm2066
        i = i + 1
        Lbl_gmKyn(k, i) = Lbl_nm2067
        i = i + 1
        Lbl_gmKyn(k, i) = Lbl_nm2068
        i = i + 1
        Lbl_gmKyn(k, i) = Lbl_nm2069
        i = i + 1
        Lbl_gmKyn(k, i) = Lbl_nm2070
        i = i + 1
        Lbl_gmKyn(k, i) = Lbl_nm2071
        i = i + 1
        '|^
        k = 3
        i = 0
        Lbl_gmKyn(k, i) = Lbl_nm3060
        i = i + 1
        Lbl_gmKyn(k, i) = Lbl_nm3061
        i = i + 1
        Lbl_gmKyn(k, i) = Lbl_nm3062
        i = i + 1
        Lbl_gmKyn(k, i) = Lbl_nm3063
        i = i + 1
        Lbl_gmKyn(k, i) = Lbl_nm3064
        i = i + 1
        Lbl_gmKyn(k, i) = Lbl_nm3065
        i = i + 1
        Lbl_gmKyn(k, i) = Lbl_nm3066
        i = i + 1
        Lbl_gmKyn(k, i) = Lbl_nm3067
        i = i + 1
        Lbl_gmKyn(k, i) = Lbl_nm3068
        i = i + 1
        Lbl_gmKyn(k, i) = Lbl_nm3069
        i = i + 1
        Lbl_gmKyn(k, i) = Lbl_nm3070
        i = i + 1
        Lbl_gmKyn(k, i) = Lbl_nm3071
        i = i + 1

        'gnݕi
        ReDim Lbl_gmGKd(3, 17)
        'гpl
        k = 0
        i = 0
        ' Lbl_gmGKd is 4 by 18 (bound 17), one column narrower than Lbl_gmKyd and Lbl_gmOhd. A
        ' loop that reuses the upper limit 18 from those tables would throw
        ' IndexOutOfRangeException here. Its Lbl_gk labels map directly, so Lbl_gk1012 lands at
        ' (1, 12).
        Lbl_gmGKd(k, i) = Lbl_gk0000
        i = i + 1
        Lbl_gmGKd(k, i) = Lbl_gk0001
        i = i + 1
        Lbl_gmGKd(k, i) = Lbl_gk0002
        i = i + 1
        Lbl_gmGKd(k, i) = Lbl_gk0003
        i = i + 1
        Lbl_gmGKd(k, i) = Lbl_gk0004
        i = i + 1
        Lbl_gmGKd(k, i) = Lbl_gk0005
        i = i + 1
        Lbl_gmGKd(k, i) = Lbl_gk0006
        i = i + 1
        Lbl_gmGKd(k, i) = Lbl_gk0007
        i = i + 1
        Lbl_gmGKd(k, i) = Lbl_gk0008
        i = i + 1
        Lbl_gmGKd(k, i) = Lbl_gk0009
        i = i + 1
        Lbl_gmGKd(k, i) = Lbl_gk0010
        i = i + 1
        Lbl_gmGKd(k, i) = Lbl_gk0011
        i = i + 1
        Lbl_gmGKd(k, i) = Lbl_gk0012
        i = i + 1
        Lbl_gmGKd(k, i) = Lbl_gk0013
        i = i + 1
        Lbl_gmGKd(k, i) = Lbl_gk0014
        i = i + 1
        Lbl_gmGKd(k, i) = Lbl_gk0015
        i = i + 1
        Lbl_gmGKd(k, i) = Lbl_gk0016
        i = i + 1
        Lbl_gmGKd(k, i) = Lbl_gk0017
        i = i + 1
        'гpl
        k = 1
        i = 0
        Lbl_gmGKd(k, i) = Lbl_gk1000
        i = i + 1
        Lbl_gmGKd(k, i) = Lbl_gk1001
        i = i + 1
        Lbl_gmGKd(k, i) = Lbl_gk1002
        i = i + 1
        Lbl_gmGKd(k, i) = Lbl_gk1003
        i = i + 1
        Lbl_gmGKd(k, i) = Lbl_gk1004
        i = i + 1
        Lbl_gmGKd(k, i) = Lbl_gk1005
        i = i + 1
        Lbl_gmGKd(k, i) = Lbl_gk1006
        i = i + 1
        Lbl_gmGKd(k, i) = Lbl_gk1007
        i = i + 1
        Lbl_gmGKd(k, i) = Lbl_gk1008
        i = i + 1
        Lbl_gmGKd(k, i) = Lbl_gk1009
        i = i + 1
        Lbl_gmGKd(k, i) = Lbl_gk1010
        i = i + 1
        Lbl_gmGKd(k, i) = Lbl_gk1011
        i = i + 1
        Lbl_gmGKd(k, i) = Lbl_gk1012
        i = i + 1
        Lbl_gmGKd(k, i) = Lbl_gk1013
        i = i + 1
        Lbl_gmGKd(k, i) = Lbl_gk1014
        i = i + 1
        Lbl_gmGKd(k, i) = Lbl_gk1015
        i = i + 1
        Lbl_gmGKd(k, i) = Lbl_gk1016
        i = i + 1
        Lbl_gmGKd(k, i) = Lbl_gk1017
        i = i + 1
        'гpl
        k = 2
        i = 0
        Lbl_gmGKd(k, i) = Lbl_gk2000
        i = i + 1
        Lbl_gmGKd(k, i) = Lbl_gk2001
        i = i + 1
        Lbl_gmGKd(k, i) = Lbl_gk2002
        i = i + 1
        Lbl_gmGKd(k, i) = Lbl_gk2003
        i = i + 1
        Lbl_gmGKd(k, i) = Lbl_gk2004
        i = i + 1
        Lbl_gmGKd(k, i) = Lbl_gk2005
        i = i + 1
        Lbl_gmGKd(k, i) = Lbl_gk2006
        i = i + 1
        Lbl_gmGKd(k, i) = Lbl_gk2007
        i = i + 1
        Lbl_gmGKd(k, i) = Lbl_gk2008
        i = i + 1
        Lbl_gmGKd(k, i) = Lbl_gk2009
        i = i + 1
        Lbl_gmGKd(k, i) = Lbl_gk2010
        i = i + 1
        Lbl_gmGKd(k, i) = Lbl_gk2011
        i = i + 1
        Lbl_gmGKd(k, i) = Lbl_gk2012
        i = i + 1
        Lbl_gmGKd(k, i) = Lbl_gk2013
        i = i + 1
        Lbl_gmGKd(k, i) = Lbl_gk2014
        i = i + 1
        Lbl_gmGKd(k, i) = Lbl_gk2015
        i = i + 1
        Lbl_gmGKd(k, i) = Lbl_gk2016
        i = i + 1
        Lbl_gmGKd(k, i) = Lbl_gk2017
        i = i + 1
        'гpl
        k = 3
        i = 0
        Lbl_gmGKd(k, i) = Lbl_gk3000
        i = i + 1
        Lbl_gmGKd(k, i) = Lbl_gk3001
        i = i + 1
        Lbl_gmGKd(k, i) = Lbl_gk3002
        i = i + 1
        Lbl_gmGKd(k, i) = Lbl_gk3003
        i = i + 1
        Lbl_gmGKd(k, i) = Lbl_gk3004
        i = i + 1
        Lbl_gmGKd(k, i) = Lbl_gk3005
        i = i + 1
        Lbl_gmGKd(k, i) = Lbl_gk3006
        i = i + 1
        Lbl_gmGKd(k, i) = Lbl_gk3007
        i = i + 1
        Lbl_gmGKd(k, i) = Lbl_gk3008
        i = i + 1
        Lbl_gmGKd(k, i) = Lbl_gk3009
        i = i + 1
        Lbl_gmGKd(k, i) = Lbl_gk3010
        i = i + 1
        Lbl_gmGKd(k, i) = Lbl_gk3011
        i = i + 1
        Lbl_gmGKd(k, i) = Lbl_gk3012
        i = i + 1
        Lbl_gmGKd(k, i) = Lbl_gk3013
        i = i + 1
        Lbl_gmGKd(k, i) = Lbl_gk3014
        i = i + 1
        Lbl_gmGKd(k, i) = Lbl_gk3015
        i = i + 1
        Lbl_gmGKd(k, i) = Lbl_gk3016
        i = i + 1
        Lbl_gmGKd(k, i) = Lbl_gk3017
        i = i + 1

        'gnݕ \
        ReDim Lbl_gmGKn(3, 13)
        '|^
        k = 0
        i = 0
        ' Lbl_gmGKn is 4 by 14, with labels numbered 020 to 033 after the page digit. Subtracting
        ' 20 gives the column, so Lbl_nm1027 lands at (1, 7) and Lbl_nm3033 at (3, 13).
        Lbl_gmGKn(k, i) = Lbl_nm0020
        i = i + 1
        Lbl_gmGKn(k, i) = Lbl_nm0021
        i = i + 1
        Lbl_gmGKn(k, i) = Lbl_nm0022
        i = i + 1
        Lbl_gmGKn(k, i) = Lbl_nm0023
        i = i + 1
        Lbl_gmGKn(k, i) = Lbl_nm0024
        i = i + 1
        Lbl_gmGKn(k, i) = Lbl_nm0025
        i = i + 1
        Lbl_gmGKn(k, i) = Lbl_nm0026
        i = i + 1
        Lbl_gmGKn(k, i) = Lbl_nm0027
        i = i + 1
        Lbl_gmGKn(k, i) = Lbl_nm0028
        i = i + 1
        Lbl_gmGKn(k, i) = Lbl_nm0029
        i = i + 1
        Lbl_gmGKn(k, i) = Lbl_nm0030
        i = i + 1
        Lbl_gmGKn(k, i) = Lbl_nm0031
        i = i + 1
        Lbl_gmGKn(k, i) = Lbl_nm0032
        i = i + 1
        Lbl_gmGKn(k, i) = Lbl_nm0033
        i = i + 1
        '|^
        k = 1
        i = 0
        Lbl_gmGKn(k, i) = Lbl_nm1020
        i = i + 1
        Lbl_gmGKn(k, i) = Lbl_nm1021
        i = i + 1
        Lbl_gmGKn(k, i) = Lbl_nm1022
        i = i + 1
        Lbl_gmGKn(k, i) = Lbl_nm1023
        i = i + 1
        Lbl_gmGKn(k, i) = Lbl_nm1024
        i = i + 1
        Lbl_gmGKn(k, i) = Lbl_nm1025
        i = i + 1
        Lbl_gmGKn(k, i) = Lbl_nm1026
        i = i + 1
        Lbl_gmGKn(k, i) = Lbl_nm1027
        i = i + 1
        Lbl_gmGKn(k, i) = Lbl_nm1028
        i = i + 1
        Lbl_gmGKn(k, i) = Lbl_nm1029
        i = i + 1
        Lbl_gmGKn(k, i) = Lbl_nm1030
        i = i + 1
        Lbl_gmGKn(k, i) = Lbl_nm1031
        i = i + 1
        Lbl_gmGKn(k, i) = Lbl_nm1032
        i = i + 1
        Lbl_gmGKn(k, i) = Lbl_nm1033
        i = i + 1
        '|^
        k = 2
        i = 0
        Lbl_gmGKn(k, i) = Lbl_nm2020
        i = i + 1
        Lbl_gmGKn(k, i) = Lbl_nm2021
        i = i + 1
        Lbl_gmGKn(k, i) = Lbl_nm2022
        i = i + 1
        Lbl_gmGKn(k, i) = Lbl_nm2023
        i = i + 1
        Lbl_gmGKn(k, i) = Lbl_nm2024
        i = i + 1
        Lbl_gmGKn(k, i) = Lbl_nm2025
        i = i + 1
        Lbl_gmGKn(k, i) = Lbl_nm2026
        i = i + 1
        Lbl_gmGKn(k, i) = Lbl_nm2027
        i = i + 1
        Lbl_gmGKn(k, i) = Lbl_nm2028
        i = i + 1
        Lbl_gmGKn(k, i) = Lbl_nm2029
        i = i + 1
        Lbl_gmGKn(k, i) = Lbl_nm2030
        i = i + 1
        Lbl_gmGKn(k, i) = Lbl_nm2031
        i = i + 1
        Lbl_gmGKn(k, i) = Lbl_nm2032
        i = i + 1
        Lbl_gmGKn(k, i) = Lbl_nm2033
        i = i + 1
        '|^
        k = 3
        i = 0
        Lbl_gmGKn(k, i) = Lbl_nm3020
        i = i + 1
        Lbl_gmGKn(k, i) = Lbl_nm3021
        i = i + 1
        Lbl_gmGKn(k, i) = Lbl_nm3022
        i = i + 1
        Lbl_gmGKn(k, i) = Lbl_nm3023
        i = i + 1
        Lbl_gmGKn(k, i) = Lbl_nm3024
        i = i + 1
        Lbl_gmGKn(k, i) = Lbl_nm3025
        i = i + 1
        Lbl_gmGKn(k, i) = Lbl_nm3026
        i = i + 1
        Lbl_gmGKn(k, i) = Lbl_nm3027
        i = i + 1
        Lbl_gmGKn(k, i) = Lbl_nm3028
        i = i + 1
        Lbl_gmGKn(k, i) = Lbl_nm3029
        i = i + 1
        Lbl_gmGKn(k, i) = Lbl_nm3030
        i = i + 1
        Lbl_gmGKn(k, i) = Lbl_nm3031
        i = i + 1
        Lbl_gmGKn(k, i) = Lbl_nm3032
        i = i + 1
        Lbl_gmGKn(k, i) = Lbl_nm3033
        i = i + 1


        'gnݗHi
        ReDim Lbl_gmGHd(3, 14)
        'гpl
        k = 0
        i = 0
        ' Lbl_gmGHd is 4 by 15 (bound 14). It is filled from the Lbl_gH labels, whose last three
        ' digits are the column, so Lbl_gH2009 lands at (2, 9).
        Lbl_gmGHd(k, i) = Lbl_gH0000
        i = i + 1
        Lbl_gmGHd(k, i) = Lbl_gH0001
        i = i + 1
        Lbl_gmGHd(k, i) = Lbl_gH0002
        i = i + 1
        Lbl_gmGHd(k, i) = Lbl_gH0003
        i = i + 1
        Lbl_gmGHd(k, i) = Lbl_gH0004
        i = i + 1
        Lbl_gmGHd(k, i) = Lbl_gH0005
        i = i + 1
        Lbl_gmGHd(k, i) = Lbl_gH0006
        i = i + 1
        Lbl_gmGHd(k, i) = Lbl_gH0007
        i = i + 1
        Lbl_gmGHd(k, i) = Lbl_gH0008
        i = i + 1
        Lbl_gmGHd(k, i) = Lbl_gH0009
        i = i + 1
        Lbl_gmGHd(k, i) = Lbl_gH0010
        i = i + 1
        Lbl_gmGHd(k, i) = Lbl_gH0011
        i = i + 1
        Lbl_gmGHd(k, i) = Lbl_gH0012
        i = i + 1
        Lbl_gmGHd(k, i) = Lbl_gH0013
        i = i + 1
        Lbl_gmGHd(k, i) = Lbl_gH0014
        i = i + 1
        'гpl
        k = 1
        i = 0
        Lbl_gmGHd(k, i) = Lbl_gH1000
        i = i + 1
        Lbl_gmGHd(k, i) = Lbl_gH1001
        i = i + 1
        Lbl_gmGHd(k, i) = Lbl_gH1002
        i = i + 1
        Lbl_gmGHd(k, i) = Lbl_gH1003
        i = i + 1
        Lbl_gmGHd(k, i) = Lbl_gH1004
        i = i + 1
        Lbl_gmGHd(k, i) = Lbl_gH1005
        i = i + 1
        Lbl_gmGHd(k, i) = Lbl_gH1006
        i = i + 1
        Lbl_gmGHd(k, i) = Lbl_gH1007
        i = i + 1
        Lbl_gmGHd(k, i) = Lbl_gH1008
        i = i + 1
        Lbl_gmGHd(k, i) = Lbl_gH1009
        i = i + 1
        Lbl_gmGHd(k, i) = Lbl_gH1010
        i = i + 1
        Lbl_gmGHd(k, i) = Lbl_gH1011
        i = i + 1
        Lbl_gmGHd(k, i) = Lbl_gH1012
        i = i + 1
        Lbl_gmGHd(k, i) = Lbl_gH1013
        i = i + 1
        Lbl_gmGHd(k, i) = Lbl_gH1014
        i = i + 1
        'гpl
        k = 2
        i = 0
        Lbl_gmGHd(k, i) = Lbl_gH2000
        i = i + 1
        Lbl_gmGHd(k, i) = Lbl_gH2001
        i = i + 1
        Lbl_gmGHd(k, i) = Lbl_gH2002
        i = i + 1
        Lbl_gmGHd(k, i) = Lbl_gH2003
        i = i + 1
        Lbl_gmGHd(k, i) = Lbl_gH2004
        i = i + 1
        Lbl_gmGHd(k, i) = Lbl_gH2005
        i = i + 1
        Lbl_gmGHd(k, i) = Lbl_gH2006
        i = i + 1
        Lbl_gmGHd(k, i) = Lbl_gH2007
        i = i + 1
        Lbl_gmGHd(k, i) = Lbl_gH2008
        i = i + 1
        Lbl_gmGHd(k, i) = Lbl_gH2009
        i = i + 1
        Lbl_gmGHd(k, i) = Lbl_gH2010
        i = i + 1
        Lbl_gmGHd(k, i) = Lbl_gH2011
        i = i + 1
        Lbl_gmGHd(k, i) = Lbl_gH2012
        i = i + 1
        Lbl_gmGHd(k, i) = Lbl_gH2013
        i = i + 1
        Lbl_gmGHd(k, i) = Lbl_gH2014
        i = i + 1
        'гpl
        k = 3
        i = 0
        Lbl_gmGHd(k, i) = Lbl_gH3000
        i = i + 1
        Lbl_gmGHd(k, i) = Lbl_gH3001
        i = i + 1
        Lbl_gmGHd(k, i) = Lbl_gH3002
        i = i + 1
        Lbl_gmGHd(k, i) = Lbl_gH3003
        i = i + 1
        Lbl_gmGHd(k, i) = Lbl_gH3004
        i = i + 1
        Lbl_gmGHd(k, i) = Lbl_gH3005
        i = i + 1
        Lbl_gmGHd(k, i) = Lbl_gH3006
        i = i + 1
        Lbl_gmGHd(k, i) = Lbl_gH3007
        i = i + 1
        Lbl_gmGHd(k, i) = Lbl_gH3008
        i = i + 1
        Lbl_gmGHd(k, i) = Lbl_gH3009
        i = i + 1
        Lbl_gmGHd(k, i) = Lbl_gH3010
        i = i + 1
        Lbl_gmGHd(k, i) = Lbl_gH3011
        i = i + 1
        Lbl_gmGHd(k, i) = Lbl_gH3012
        i = i + 1
        Lbl_gmGHd(k, i) = Lbl_gH3013
        i = i + 1
        Lbl_gmGHd(k, i) = Lbl_gH3014
        i = i + 1

        'gnݗH \
        ReDim Lbl_gmGHn(3, 4)
        '|^
        k = 0
        i = 0
        ' Lbl_gmGHn is 4 by 5 with labels 040 to 044, so Lbl_nm0042 lands at (0, 2).
        Lbl_gmGHn(k, i) = Lbl_nm0040
        i = i + 1
        Lbl_gmGHn(k, i) = Lbl_nm0041
        i = i + 1
        Lbl_gmGHn(k, i) = Lbl_nm0042
        i = i + 1
        Lbl_gmGHn(k, i) = Lbl_nm0043
        i = i + 1
        Lbl_gmGHn(k, i) = Lbl_nm0044
        i = i + 1
        '|^
        k = 1
        i = 0
        Lbl_gmGHn(k, i) = Lbl_nm1040
        i = i + 1
        Lbl_gmGHn(k, i) = Lbl_nm1041
        i = i + 1
        Lbl_gmGHn(k, i) = Lbl_nm1042
        i = i + 1
        Lbl_gmGHn(k, i) = Lbl_nm1043
        i = i + 1
        Lbl_gmGHn(k, i) = Lbl_nm1044
        i = i + 1
        '|^
        k = 2
        i = 0
        Lbl_gmGHn(k, i) = Lbl_nm2040
        i = i + 1
        Lbl_gmGHn(k, i) = Lbl_nm2041
        i = i + 1
        Lbl_gmGHn(k, i) = Lbl_nm2042
        i = i + 1
        Lbl_gmGHn(k, i) = Lbl_nm2043
        i = i + 1
        Lbl_gmGHn(k, i) = Lbl_nm2044
        i = i + 1
        '|^
        k = 3
        i = 0
        Lbl_gmGHn(k, i) = Lbl_nm3040
        i = i + 1
        Lbl_gmGHn(k, i) = Lbl_nm3041
        i = i + 1
        Lbl_gmGHn(k, i) = Lbl_nm3042
        i = i + 1
        Lbl_gmGHn(k, i) = Lbl_nm3043
        i = i + 1
        Lbl_gmGHn(k, i) = Lbl_nm3044
        i = i + 1

        'ΉԌʕ\̕
        ReDim Pnl_gmNre(3, 1)
        '|^
        k = 0
        i = 0
        ' Pnl_gmNre is 4 by 2, taking Pnl_gm panels 010 and 011 for each page. These suffixes lie
        ' outside the 000 to 005 range used by Pnl_gmLst, so no panel is shared between the two
        ' tables.
        Pnl_gmNre(k, i) = Pnl_gm0010
        i = i + 1
        Pnl_gmNre(k, i) = Pnl_gm0011
        '|^
        k = 1
        i = 0
        Pnl_gmNre(k, i) = Pnl_gm1010
        i = i + 1
        Pnl_gmNre(k, i) = Pnl_gm1011
        '|^
        k = 2
        i = 0
        Pnl_gmNre(k, i) = Pnl_gm2010
        i = i + 1
        Pnl_gmNre(k, i) = Pnl_gm2011
        '|^
        k = 3
        i = 0
        Pnl_gmNre(k, i) = Pnl_gm3010
        i = i + 1
        Pnl_gmNre(k, i) = Pnl_gm3011

        'Ɛ\̪
        ReDim Lbl_gmNrL(3)
        '
        Lbl_gmNrL(0) = Lbl_gm0021
        ' Lbl_gmNrL holds one label per page from the 021 slot of the Lbl_gm ranges, Lbl_gm0021
        ' for page 0 through Lbl_gm3021 for page 3.
        Lbl_gmNrL(1) = Lbl_gm1021
        Lbl_gmNrL(2) = Lbl_gm2021
        Lbl_gmNrL(3) = Lbl_gm3021

        'Ɛ\\̿
        ReDim Lbl_gmNre(3, 11)
        '|^
        k = 0
        i = 0
        ' Lbl_gmNre is 4 by 12, and its columns come from two suffix runs: columns 0 to 2 are
        ' labels 022 to 024, and columns 3 to 11 are labels 060 to 068. No single offset converts
        ' a name to a column; for example, Lbl_gm0063 lands at (0, 6), not (0, 3). A label added
        ' to either run must be inserted in this order, and the bound 11 raised.
        Lbl_gmNre(k, i) = Lbl_gm0022
        i = i + 1
        Lbl_gmNre(k, i) = Lbl_gm0023
        i = i + 1
        Lbl_gmNre(k, i) = Lbl_gm0024
        i = i + 1
        Lbl_gmNre(k, i) = Lbl_gm0060
        i = i + 1
        Lbl_gmNre(k, i) = Lbl_gm0061
        i = i + 1
        Lbl_gmNre(k, i) = Lbl_gm0062
        i = i + 1
        Lbl_gmNre(k, i) = Lbl_gm0063
        i = i + 1
        Lbl_gmNre(k, i) = Lbl_gm0064
        i = i + 1
        Lbl_gmNre(k, i) = Lbl_gm0065
        i = i + 1
        Lbl_gmNre(k, i) = Lbl_gm0066
        i = i + 1
        Lbl_gmNre(k, i) = Lbl_gm0067
        i = i + 1
        Lbl_gmNre(k, i) = Lbl_gm0068
        i = i + 1
        '|^
        k = 1
        i = 0
        Lbl_gmNre(k, i) = Lbl_gm1022
        i = i + 1
        Lbl_gmNre(k, i) = Lbl_gm1023
        i = i + 1
        Lbl_gmNre(k, i) = Lbl_gm1024
        i = i + 1
        Lbl_gmNre(k, i) = Lbl_gm1060
        i = i + 1
        Lbl_gmNre(k, i) = Lbl_gm1061
        i = i + 1
        Lbl_gmNre(k, i) = Lbl_gm1062
        i = i + 1
        Lbl_gmNre(k, i) = Lbl_gm1063
        i = i + 1
        Lbl_gmNre(k, i) = Lbl_gm1064
        i = i + 1
        Lbl_gmNre(k, i) = Lbl_gm1065
        i = i + 1
        Lbl_gmNre(k, i) = Lbl_gm1066
        i = i + 1
        Lbl_gmNre(k, i) = Lbl_gm1067
        i = i + 1
        Lbl_gmNre(k, i) = Lbl_gm1068
        i = i + 1
        '|^
        k = 2
        i = 0
        Lbl_gmNre(k, i) = Lbl_gm2022
        i = i + 1
        Lbl_gmNre(k, i) = Lbl_gm2023
        i = i + 1
        Lbl_gmNre(k, i) = Lbl_gm2024
        i = i + 1
        Lbl_gmNre(k, i) = Lbl_gm2060
        i = i + 1
        Lbl_gmNre(k, i) = Lbl_gm2061
        i = i + 1
        Lbl_gmNre(k, i) = Lbl_gm2062
        i = i + 1
        Lbl_gmNre(k, i) = Lbl_gm2063
        i = i + 1
        Lbl_gmNre(k, i) = Lbl_gm2064
        i = i + 1
        Lbl_gmNre(k, i) = Lbl_gm2065
        i = i + 1
        Lbl_gmNre(k, i) = Lbl_gm2066
        i = i + 1
        Lbl_gmNre(k, i) = Lbl_gm2067
        i = i + 1
        Lbl_gmNre(k, i) = Lbl_gm2068
        i = i + 1
        '|^
        k = 3
        i = 0
        Lbl_gmNre(k, i) = Lbl_gm3022
        i = i + 1
        Lbl_gmNre(k, i) = Lbl_gm3023
        i = i + 1
        Lbl_gmNre(k, i) = Lbl_gm3024
        i = i + 1
        Lbl_gmNre(k, i) = Lbl_gm3060
        i = i + 1
        Lbl_gmNre(k, i) = Lbl_gm3061
        i = i + 1
        Lbl_gmNre(k, i) = Lbl_gm3062
        i = i + 1
        Lbl_gmNre(k, i) = Lbl_gm3063
        i = i + 1
        Lbl_gmNre(k, i) = Lbl_gm3064
        i = i + 1
        Lbl_gmNre(k, i) = Lbl_gm3065
        i = i + 1
        Lbl_gmNre(k, i) = Lbl_gm3066
        i = i + 1
        Lbl_gmNre(k, i) = Lbl_gm3067
        i = i + 1
        Lbl_gmNre(k, i) = Lbl_gm3068
        i = i + 1

        'Ɛ\\̂\
        ReDim Lbl_gmNrn(3, 3)
        '|^
        k = 0
        i = 0
        ' Lbl_gmNrn is 4 by 4 with labels 045 to 048, directly after the 040 to 044 run that
        ' Lbl_gmGHn uses. Lbl_nm2047 lands at (2, 2).
        Lbl_gmNrn(k, i) = Lbl_nm0045
        i = i + 1
        Lbl_gmNrn(k, i) = Lbl_nm0046
        i = i + 1
        Lbl_gmNrn(k, i) = Lbl_nm0047
        i = i + 1
        Lbl_gmNrn(k, i) = Lbl_nm0048
        i = i + 1
        '|^
        k = 1
        i = 0
        Lbl_gmNrn(k, i) = Lbl_nm1045
        i = i + 1
        Lbl_gmNrn(k, i) = Lbl_nm1046
        i = i + 1
        Lbl_gmNrn(k, i) = Lbl_nm1047
        i = i + 1
        Lbl_gmNrn(k, i) = Lbl_nm1048
        i = i + 1
        '|^
        k = 2
        i = 0
        Lbl_gmNrn(k, i) = Lbl_nm2045
        i = i + 1
        Lbl_gmNrn(k, i) = Lbl_nm2046
        i = i + 1
        Lbl_gmNrn(k, i) = Lbl_nm2047
        i = i + 1
        Lbl_gmNrn(k, i) = Lbl_nm2048
        i = i + 1
        '|^
        k = 3
        i = 0
        Lbl_gmNrn(k, i) = Lbl_nm3045
        i = i + 1
        Lbl_gmNrn(k, i) = Lbl_nm3046
        i = i + 1
        Lbl_gmNrn(k, i) = Lbl_nm3047
        i = i + 1
        Lbl_gmNrn(k, i) = Lbl_nm3048
        i = i + 1

        'Ɏs̿\̪
        ReDim Lbl_gmFsL(3)
        '
        Lbl_gmFsL(0) = Lbl_gm0025
        ' Lbl_gmFsL holds one label per page from the 025 slot. That slot sits between the 022 to
        ' 024 run of Lbl_gmNre and the 026 to 031 run of Lbl_gmFsm.
        Lbl_gmFsL(1) = Lbl_gm1025
        Lbl_gmFsL(2) = Lbl_gm2025
        Lbl_gmFsL(3) = Lbl_gm3025

        'Ɏs̿̿̿
        ReDim Lbl_gmFsm(3, 5)
        '|^
        k = 0
        i = 0
        ' Lbl_gmFsm is 4 by 6 with labels 026 to 031, so the column is the suffix minus 26.
        ' Lbl_gm2029 lands at (2, 3).
        Lbl_gmFsm(k, i) = Lbl_gm0026
        i = i + 1
        Lbl_gmFsm(k, i) = Lbl_gm0027
        i = i + 1
        Lbl_gmFsm(k, i) = Lbl_gm0028
        i = i + 1
        Lbl_gmFsm(k, i) = Lbl_gm0029
        i = i + 1
        Lbl_gmFsm(k, i) = Lbl_gm0030
        i = i + 1
        Lbl_gmFsm(k, i) = Lbl_gm0031
        i = i + 1
        '|^
        k = 1
        i = 0
        Lbl_gmFsm(k, i) = Lbl_gm1026
        i = i + 1
        Lbl_gmFsm(k, i) = Lbl_gm1027
        i = i + 1
        Lbl_gmFsm(k, i) = Lbl_gm1028
        i = i + 1
        Lbl_gmFsm(k, i) = Lbl_gm1029
        i = i + 1
        Lbl_gmFsm(k, i) = Lbl_gm1030
        i = i + 1
        Lbl_gmFsm(k, i) = Lbl_gm1031
        i = i + 1
        '|^
        k = 2
        i = 0
        Lbl_gmFsm(k, i) = Lbl_gm2026
        i = i + 1
        Lbl_gmFsm(k, i) = Lbl_gm2027
        i = i + 1
        Lbl_gmFsm(k, i) = Lbl_gm2028
        i = i + 1
        Lbl_gmFsm(k, i) = Lbl_gm2029
        i = i + 1
        Lbl_gmFsm(k, i) = Lbl_gm2030
        i = i + 1
        Lbl_gmFsm(k, i) = Lbl_gm2031
        i = i + 1
        '|^
        k = 3
        i = 0
        Lbl_gmFsm(k, i) = Lbl_gm3026
        i = i + 1
        Lbl_gmFsm(k, i) = Lbl_gm3027
        i = i + 1
        Lbl_gmFsm(k, i) = Lbl_gm3028
        i = i + 1
        Lbl_gmFsm(k, i) = Lbl_gm3029
        i = i + 1
        Lbl_gmFsm(k, i) = Lbl_gm3030
        i = i + 1
        Lbl_gmFsm(k, i) = Lbl_gm3031
        i = i + 1

        'Ɏs̹\\\
        ReDim Lbl_gmFsn(3, 5)
        '|^
        k = 0
        i = 0
        ' Lbl_gmFsn has the same 4 by 6 shape as Lbl_gmFsm, with labels 050 to 055, so one column
        ' index from 0 to 5 is valid in both tables. Lbl_nm1053 lands at (1, 3).
        Lbl_gmFsn(k, i) = Lbl_nm0050
        i = i + 1
        Lbl_gmFsn(k, i) = Lbl_nm0051
        i = i + 1
        Lbl_gmFsn(k, i) = Lbl_nm0052
        i = i + 1
        Lbl_gmFsn(k, i) = Lbl_nm0053
        i = i + 1
        Lbl_gmFsn(k, i) = Lbl_nm0054
        i = i + 1
        Lbl_gmFsn(k, i) = Lbl_nm0055
        '|^
        k = 1
        i = 0
        Lbl_gmFsn(k, i) = Lbl_nm1050
        i = i + 1
        Lbl_gmFsn(k, i) = Lbl_nm1051
        i = i + 1
        Lbl_gmFsn(k, i) = Lbl_nm1052
        i = i + 1
        Lbl_gmFsn(k, i) = Lbl_nm1053
        i = i + 1
        Lbl_gmFsn(k, i) = Lbl_nm1054
        i = i + 1
        Lbl_gmFsn(k, i) = Lbl_nm1055
        '|^
        k = 2
        i = 0
        Lbl_gmFsn(k, i) = Lbl_nm2050
        i = i + 1
        Lbl_gmFsn(k, i) = Lbl_nm2051
        i = i + 1
        Lbl_gmFsn(k, i) = Lbl_nm2052
        i = i + 1
        Lbl_gmFsn(k, i) = Lbl_nm2053
        i = i + 1
        Lbl_gmFsn(k, i) = Lbl_nm2054
        i = i + 1
        Lbl_gmFsn(k, i) = Lbl_nm2055
        '|^
        k = 3
        i = 0
        Lbl_gmFsn(k, i) = Lbl_nm3050
        i = i + 1
        Lbl_gmFsn(k, i) = Lbl_nm3051
        i = i + 1
        Lbl_gmFsn(k, i) = Lbl_nm3052
        i = i + 1
        Lbl_gmFsn(k, i) = Lbl_nm3053
        i = i + 1
        Lbl_gmFsn(k, i) = Lbl_nm3054
        i = i + 1
        Lbl_gmFsn(k, i) = Lbl_nm3055

        '~n̂\
        ReDim Lbl_gmCHL(3)
        '
        Lbl_gmCHL(0) = Lbl_gm0032
        ' Lbl_gmCHL holds one label per page from the 032 slot, directly before the 033 to 053 run
        ' of Lbl_gmCHk.
        Lbl_gmCHL(1) = Lbl_gm1032
        Lbl_gmCHL(2) = Lbl_gm2032
        Lbl_gmCHL(3) = Lbl_gm3032

        '~҃p lk𕚂
        ReDim Lbl_gmCHk(3, 20)
        '|^
        k = 0
        i = 0
        ' Lbl_gmCHk is the widest table, 4 by 21 (bound 20), with labels 033 to 053. Subtracting
        ' 33 gives the column, so Lbl_gm3040 lands at (3, 7) and Lbl_gm0053 at (0, 20).
        Lbl_gmCHk(k, i) = Lbl_gm0033
        i = i + 1
        Lbl_gmCHk(k, i) = Lbl_gm0034
        i = i + 1
        Lbl_gmCHk(k, i) = Lbl_gm0035
        i = i + 1
        Lbl_gmCHk(k, i) = Lbl_gm0036
        i = i + 1
        Lbl_gmCHk(k, i) = Lbl_gm0037
        i = i + 1
        Lbl_gmCHk(k, i) = Lbl_gm0038
        i = i + 1
        Lbl_gmCHk(k, i) = Lbl_gm0039
        i = i + 1
        Lbl_gmCHk(k, i) = Lbl_gm0040
        i = i + 1
        Lbl_gmCHk(k, i) = Lbl_gm0041
        i = i + 1
        Lbl_gmCHk(k, i) = Lbl_gm0042
        i = i + 1
        Lbl_gmCHk(k, i) = Lbl_gm0043
        i = i + 1
        Lbl_gmCHk(k, i) = Lbl_gm0044
        i = i + 1
        Lbl_gmCHk(k, i) = Lbl_gm0045
        i = i + 1
        Lbl_gmCHk(k, i) = Lbl_gm0046
        i = i + 1
        Lbl_gmCHk(k, i) = Lbl_gm0047
        i = i + 1
        Lbl_gmCHk(k, i) = Lbl_gm0048
        i = i + 1
        Lbl_gmCHk(k, i) = Lbl_gm0049
        i = i + 1
        Lbl_gmCHk(k, i) = Lbl_gm0050
        i = i + 1
        Lbl_gmCHk(k, i) = Lbl_gm0051
        i = i + 1
        Lbl_gmCHk(k, i) = Lbl_gm0052
        i = i + 1
        Lbl_gmCHk(k, i) = Lbl_gm0053
        '|^
        k = 1
        i = 0
        Lbl_gmCHk(k, i) = Lbl_gm1033
        i = i + 1
        Lbl_gmCHk(k, i) = Lbl_gm1034
        i = i + 1
        Lbl_gmCHk(k, i) = Lbl_gm1035
        i = i + 1
        Lbl_gmCHk(k, i) = Lbl_gm1036
        i = i + 1
        Lbl_gmCHk(k, i) = Lbl_gm1037
        i = i + 1
        Lbl_gmCHk(k, i) = Lbl_gm1038
        i = i + 1
        Lbl_gmCHk(k, i) = Lbl_gm1039
        i = i + 1
        Lbl_gmCHk(k, i) = Lbl_gm1040
        i = i + 1
        Lbl_gmCHk(k, i) = Lbl_gm1041
        i = i + 1
        Lbl_gmCHk(k, i) = Lbl_gm1042
        i = i + 1
        Lbl_gmCHk(k, i) = Lbl_gm1043
        i = i + 1
        Lbl_gmCHk(k, i) = Lbl_gm1044
        i = i + 1
        Lbl_gmCHk(k, i) = Lbl_gm1045
        i = i + 1
        Lbl_gmCHk(k, i) = Lbl_gm1046
        i = i + 1
        Lbl_gmCHk(k, i) = Lbl_gm1047
        i = i + 1
        Lbl_gmCHk(k, i) = Lbl_gm1048
        i = i + 1
        Lbl_gmCHk(k, i) = Lbl_gm1049
        i = i + 1
        Lbl_gmCHk(k, i) = Lbl_gm1050
        i = i + 1
        Lbl_gmCHk(k, i) = Lbl_gm1051
        i = i + 1
        Lbl_gmCHk(k, i) = Lbl_gm1052
        i = i + 1
        Lbl_gmCHk(k, i) = Lbl_gm1053
        '|^
        k = 2
        i = 0
        Lbl_gmCHk(k, i) = Lbl_gm2033
        i = i + 1
        Lbl_gmCHk(k, i) = Lbl_gm2034
        i = i + 1
        Lbl_gmCHk(k, i) = Lbl_gm2035
        i = i + 1
        Lbl_gmCHk(k, i) = Lbl_gm2036
        i = i + 1
        Lbl_gmCHk(k, i) = Lbl_gm2037
        i = i + 1
        Lbl_gmCHk(k, i) = Lbl_gm2038
        i = i + 1
        Lbl_gmCHk(k, i) = Lbl_gm2039
        i = i + 1
        Lbl_gmCHk(k, i) = Lbl_gm2040
        i = i + 1
        Lbl_gmCHk(k, i) = Lbl_gm2041
        i = i + 1
        Lbl_gmCHk(k, i) = Lbl_gm2042
        i = i + 1
        Lbl_gmCHk(k, i) = Lbl_gm2043
        i = i + 1
        Lbl_gmCHk(k, i) = Lbl_gm2044
        i = i + 1
        Lbl_gmCHk(k, i) = Lbl_gm2045
        i = i + 1
        Lbl_gmCHk(k, i) = Lbl_gm2046
        i = i + 1
        Lbl_gmCHk(k, i) = Lbl_gm2047
        i = i + 1
        Lbl_gmCHk(k, i) = Lbl_gm2048
        i = i + 1
        Lbl_gmCHk(k, i) = Lbl_gm2049
        i = i + 1
        Lbl_gmCHk(k, i) = Lbl_gm2050
        i = i + 1
        Lbl_gmCHk(k, i) = Lbl_gm2051
        i = i + 1
        Lbl_gmCHk(k, i) = Lbl_gm2052
        i = i + 1
        Lbl_gmCHk(k, i) = Lbl_gm2053
        '|^
        k = 3
        i = 0
        Lbl_gmCHk(k, i) = Lbl_gm3033
        i = i + 1
        Lbl_gmCHk(k, i) = Lbl_gm3034
        i = i + 1
        Lbl_gmCHk(k, i) = Lbl_gm3035
        i = i + 1
        Lbl_gmCHk(k, i) = Lbl_gm3036
        i = i + 1
        Lbl_gmCHk(k, i) = Lbl_gm3037
        i = i + 1
        Lbl_gmCHk(k, i) = Lbl_gm3038
        i = i + 1
        Lbl_gmCHk(k, i) = Lbl_gm3039
        i = i + 1
        Lbl_gmCHk(k, i) = Lbl_gm3040
        i = i + 1
        Lbl_gmCHk(k, i) = Lbl_gm3041
        i = i + 1
        Lbl_gmCHk(k, i) = Lbl_gm3042
        i = i + 1
        Lbl_gmCHk(k, i) = Lbl_gm3043
        i = i + 1
        Lbl_gmCHk(k, i) = Lbl_gm3044
        i = i + 1
        Lbl_gmCHk(k, i) = Lbl_gm3045
        i = i + 1
        Lbl_gmCHk(k, i) = Lbl_gm3046
        i = i + 1
        Lbl_gmCHk(k, i) = Lbl_gm3047
        i = i + 1
        Lbl_gmCHk(k, i) = Lbl_gm3048
        i = i + 1
        Lbl_gmCHk(k, i) = Lbl_gm3049
        i = i + 1
        Lbl_gmCHk(k, i) = Lbl_gm3050
        i = i + 1
        Lbl_gmCHk(k, i) = Lbl_gm3051
        i = i + 1
        Lbl_gmCHk(k, i) = Lbl_gm3052
        i = i + 1
        Lbl_gmCHk(k, i) = Lbl_gm3053

        '~֌ik
        ReDim Pnl_gmCHk(3, 4)
        '|^
        k = 0
        i = 0
        ' Pnl_gmCHk is 4 by 5, filled from Pnl_hk panels with the page digit first and the column
        ' last. It must be complete before the layout loop below, which reads its first two
        ' columns.
        Pnl_gmCHk(k, i) = Pnl_hk0000
        i = i + 1
        Pnl_gmCHk(k, i) = Pnl_hk0001
        i = i + 1
        Pnl_gmCHk(k, i) = Pnl_hk0002
        i = i + 1
        Pnl_gmCHk(k, i) = Pnl_hk0003
        i = i + 1
        Pnl_gmCHk(k, i) = Pnl_hk0004
        '|^
        k = 1
        i = 0
        Pnl_gmCHk(k, i) = Pnl_hk1000
        i = i + 1
        Pnl_gmCHk(k, i) = Pnl_hk1001
        i = i + 1
        Pnl_gmCHk(k, i) = Pnl_hk1002
        i = i + 1
        Pnl_gmCHk(k, i) = Pnl_hk1003
        i = i + 1
        Pnl_gmCHk(k, i) = Pnl_hk1004
        '|^
        k = 2
        i = 0
        Pnl_gmCHk(k, i) = Pnl_hk2000
        i = i + 1
        Pnl_gmCHk(k, i) = Pnl_hk2001
        i = i + 1
        Pnl_gmCHk(k, i) = Pnl_hk2002
        i = i + 1
        Pnl_gmCHk(k, i) = Pnl_hk2003
        i = i + 1
        Pnl_gmCHk(k, i) = Pnl_hk2004
        '|^
        k = 3
        i = 0
        Pnl_gmCHk(k, i) = Pnl_hk3000
        i = i + 1
        Pnl_gmCHk(k, i) = Pnl_hk3001
        i = i + 1
        Pnl_gmCHk(k, i) = Pnl_hk3002
        i = i + 1
        Pnl_gmCHk(k, i) = Pnl_hk3003
        i = i + 1
        Pnl_gmCHk(k, i) = Pnl_hk3004

        'gnĉngp
        ReDim Lbl_gmHgd(3, 4)
        '|^
        k = 0
        i = 0
        ' Lbl_gmHgd is 4 by 5 with labels 070 to 074, the last Lbl_gm run in this method.
        ' Lbl_gm1072 lands at (1, 2).
        Lbl_gmHgd(k, i) = Lbl_gm0070
        i = i + 1
        Lbl_gmHgd(k, i) = Lbl_gm0071
        i = i + 1
        Lbl_gmHgd(k, i) = Lbl_gm0072
        i = i + 1
        Lbl_gmHgd(k, i) = Lbl_gm0073
        i = i + 1
        Lbl_gmHgd(k, i) = Lbl_gm0074
        '|^
        k = 1
        i = 0
        Lbl_gmHgd(k, i) = Lbl_gm1070
        i = i + 1
        Lbl_gmHgd(k, i) = Lbl_gm1071
        i = i + 1
        Lbl_gmHgd(k, i) = Lbl_gm1072
        i = i + 1
        Lbl_gmHgd(k, i) = Lbl_gm1073
        i = i + 1
        Lbl_gmHgd(k, i) = Lbl_gm1074
        '|^
        k = 2
        i = 0
        Lbl_gmHgd(k, i) = Lbl_gm2070
        i = i + 1
        Lbl_gmHgd(k, i) = Lbl_gm2071
        i = i + 1
        Lbl_gmHgd(k, i) = Lbl_gm2072
        i = i + 1
        Lbl_gmHgd(k, i) = Lbl_gm2073
        i = i + 1
        Lbl_gmHgd(k, i) = Lbl_gm2074
        '|^
        k = 3
        i = 0
        Lbl_gmHgd(k, i) = Lbl_gm3070
        i = i + 1
        Lbl_gmHgd(k, i) = Lbl_gm3071
        i = i + 1
        Lbl_gmHgd(k, i) = Lbl_gm3072
        i = i + 1
        Lbl_gmHgd(k, i) = Lbl_gm3073
        i = i + 1
        Lbl_gmHgd(k, i) = Lbl_gm3074

        'gnĉng \
        ReDim Lbl_gmHgn(3, 1)
        '|^
        k = 0
        i = 0
        ' Lbl_gmHgn is 4 by 2 with labels 080 and 081, so Lbl_nm2081 lands at (2, 1).
        Lbl_gmHgn(k, i) = Lbl_nm0080
        i = i + 1
        Lbl_gmHgn(k, i) = Lbl_nm0081
        i = i + 1
        '|^
        k = 1
        i = 0
        Lbl_gmHgn(k, i) = Lbl_nm1080
        i = i + 1
        Lbl_gmHgn(k, i) = Lbl_nm1081
        i = i + 1
        '|^
        k = 2
        i = 0
        Lbl_gmHgn(k, i) = Lbl_nm2080
        i = i + 1
        Lbl_gmHgn(k, i) = Lbl_nm2081
        i = i + 1
        '|^
        k = 3
        i = 0
        Lbl_gmHgn(k, i) = Lbl_nm3080
        i = i + 1
        Lbl_gmHgn(k, i) = Lbl_nm3081
        i = i + 1

        'zuu0ʒu
        For k = 0 To 3
            ' Only columns 0 and 1 of Pnl_gmCHk are moved; columns 2 to 4 keep their designer
            ' positions. Both moved panels of a page get the same point, so on each page they
            ' overlap exactly. Unlike the earlier loop, this position does not depend on any other
            ' control.
            For i = 0 To 1
                ' The values 4 and 60 are pixel offsets from the left and top of each panel's own
                ' parent. They are the same for every page, so the four pages place these panels
                ' identically within their containers.
                Pnl_gmCHk(k, i).Left = 4
                Pnl_gmCHk(k, i).Top = 60
            Next
        Next

        'kTgݒ
        '
        ReDim Cmb_gmTKK(3)
        ' Cmb_gmTKK holds one combo box per page, indexed by the last digit of the name, Cmb_hk000
        ' for page 0 through Cmb_hk003 for page 3.
        Cmb_gmTKK(0) = Cmb_hk000
        Cmb_gmTKK(1) = Cmb_hk001
        Cmb_gmTKK(2) = Cmb_hk002
        Cmb_gmTKK(3) = Cmb_hk003

        '\ݒ
        'IȐuݒ状͂Ă邱
        For k = 0 To 3
            ' This is the last step, run after every table above is filled, and it is called once
            ' per page with the same second argument 0. It reads Cmb_gmTKK(k), so that table must
            ' be filled before this loop. What the call changes on each combo box is decided
            ' inside Ctrl_Tool.
            Call Ctrl_Tool.Set_Cmb_TKK(Cmb_gmTKK(k), 0)
        Next

    End Sub
End Class
