' This part of the main form gathers its designer controls into indexed arrays and handles the
' File menu: new, open, save, save-as, print, recent files and exit, plus the input-menu
' shortcuts. Set_Control_Khn has to run before the handlers, because they index GridofPile,
' Cmb_gm00 and other arrays that it fills. Open and recent-file both send a File_Open return of 0
' into Set_FileOpen_Form, which regenerates data through Run_PirFileCreate, empties the pile grids
' and reselects tool button 0. Printing calls Run_PirFileCreate in several modes and compares the
' CAL files. It then drives external check and print programs from a ProgressDialog worker and
' finally launches a viewer and waits for it to close. State is shared through form-level fields
' such as FILE_NEW_FLG, SAVEDATA_Pil and ToolBL, and through the Er* fields that frmError
' displays.
Imports System.IO
Imports AS_MSGBOX.AS_MSG_BOX

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    '************************************************
    '　機能：環境項目の画面設定
    '　引数：なし
    '　戻値：なし
    '************************************************
    Private Sub Set_Control_Khn()


        ' Txt_gm00 holds 95 text boxes at indices 0 to 94, and each line below fills the next
        ' index. The font loop near the end walks Txt_gm00.Length, so the number of assignments
        ' must match the bound.
        Txt_gm00 = New TextBox(94) {}
        Dim i As Integer = 0
        Txt_gm00(i) = Txt_gm0000 : i += 1
        Txt_gm00(i) = Txt_gm0001 : i += 1
        Txt_gm00(i) = Txt_gm0002 : i += 1
        Txt_gm00(i) = Txt_gm0003 : i += 1
        Txt_gm00(i) = Txt_gm0004 : i += 1
        Txt_gm00(i) = Txt_gm0005 : i += 1
        Txt_gm00(i) = Txt_gm0006 : i += 1
        Txt_gm00(i) = Txt_gm0007 : i += 1
        Txt_gm00(i) = Txt_gm0008 : i += 1
        Txt_gm00(i) = Txt_gm0009 : i += 1
        Txt_gm00(i) = Txt_gm0010 : i += 1
        Txt_gm00(i) = Txt_gm0011 : i += 1
        Txt_gm00(i) = Txt_gm0012 : i += 1
        Txt_gm00(i) = Txt_gm0013 : i += 1
        Txt_gm00(i) = Txt_gm0014 : i += 1
        Txt_gm00(i) = Txt_gm0015 : i += 1
        Txt_gm00(i) = Txt_gm0016 : i += 1
        Txt_gm00(i) = Txt_gm0017 : i += 1
        Txt_gm00(i) = Txt_gm0018 : i += 1
        Txt_gm00(i) = Txt_gm0019 : i += 1
        Txt_gm00(i) = Txt_gm0020 : i += 1
        Txt_gm00(i) = Txt_gm0021 : i += 1
        Txt_gm00(i) = Txt_gm0022 : i += 1
        Txt_gm00(i) = Txt_gm0023 : i += 1
        Txt_gm00(i) = Txt_gm0024 : i += 1
        Txt_gm00(i) = Txt_gm0025 : i += 1
        Txt_gm00(i) = Txt_gm0026 : i += 1

        Txt_gm00(i) = Txt_gm0027 : i += 1
        Txt_gm00(i) = Txt_gm0028 : i += 1
        Txt_gm00(i) = Txt_gm0029 : i += 1
        Txt_gm00(i) = Txt_gm0030 : i += 1
        Txt_gm00(i) = Txt_gm0031 : i += 1
        Txt_gm00(i) = Txt_gm0032 : i += 1
        Txt_gm00(i) = Txt_gm0033 : i += 1
        Txt_gm00(i) = Txt_gm0034 : i += 1
        Txt_gm00(i) = Txt_gm0035 : i += 1
        Txt_gm00(i) = Txt_gm0036 : i += 1
        Txt_gm00(i) = Txt_gm0037 : i += 1
        Txt_gm00(i) = Txt_gm0038 : i += 1
        Txt_gm00(i) = Txt_gm0039 : i += 1
        Txt_gm00(i) = Txt_gm0040 : i += 1
        Txt_gm00(i) = Txt_gm0041 : i += 1
        Txt_gm00(i) = Txt_gm0042 : i += 1
        Txt_gm00(i) = Txt_gm0043 : i += 1
        Txt_gm00(i) = Txt_gm0044 : i += 1
        Txt_gm00(i) = Txt_gm0045 : i += 1
        Txt_gm00(i) = Txt_gm0046 : i += 1
        Txt_gm00(i) = Txt_gm0047 : i += 1
        Txt_gm00(i) = Txt_gm0047 : i += 1
        Txt_gm00(i) = Txt_gm0047 : i += 1
        Txt_gm00(i) = Txt_gm0050 : i += 1
        Txt_gm00(i) = Txt_gm0051 : i += 1
        Txt_gm00(i) = Txt_gm0052 : i += 1
        Txt_gm00(i) = Txt_gm0053 : i += 1
        Txt_gm00(i) = Txt_gm0054 : i += 1
        Txt_gm00(i) = Txt_gm0055 : i += 1
        Txt_gm00(i) = Txt_gm0056 : i += 1
        Txt_gm00(i) = Txt_gm0057 : i += 1
        Txt_gm00(i) = Txt_gm0058 : i += 1
        Txt_gm00(i) = Txt_gm0059 : i += 1
        Txt_gm00(i) = Txt_gm0060 : i += 1
        Txt_gm00(i) = Txt_gm0061 : i += 1
        Txt_gm00(i) = Txt_gm0062 : i += 1
        Txt_gm00(i) = Txt_gm0063 : i += 1
        Txt_gm00(i) = Txt_gm0064 : i += 1
        Txt_gm00(i) = Txt_gm0065 : i += 1
        Txt_gm00(i) = Txt_gm0066 : i += 1

        Txt_gm00(i) = Txt_gm0067 : i += 1
        Txt_gm00(i) = Txt_gm0068 : i += 1
        Txt_gm00(i) = Txt_gm0069 : i += 1
        Txt_gm00(i) = Txt_gm0070 : i += 1
        Txt_gm00(i) = Txt_gm0071 : i += 1
        Txt_gm00(i) = Txt_gm0072 : i += 1
        Txt_gm00(i) = Txt_gm0073 : i += 1
        Txt_gm00(i) = Txt_gm0074 : i += 1
        Txt_gm00(i) = Txt_gm0075 : i += 1
        Txt_gm00(i) = Txt_gm0076 : i += 1
        Txt_gm00(i) = Txt_gm0077 : i += 1
        Txt_gm00(i) = Txt_gm0078 : i += 1
        Txt_gm00(i) = Txt_gm0079 : i += 1
        Txt_gm00(i) = Txt_gm0080 : i += 1
        Txt_gm00(i) = Txt_gm0081 : i += 1
        Txt_gm00(i) = Txt_gm0082 : i += 1
        Txt_gm00(i) = Txt_gm0083 : i += 1
        Txt_gm00(i) = Txt_gm0084 : i += 1
        Txt_gm00(i) = Txt_gm0085 : i += 1
        Txt_gm00(i) = Txt_gm0086 : i += 1
        Txt_gm00(i) = Txt_gm0087 : i += 1
        Txt_gm00(i) = Txt_gm0088 : i += 1
        Txt_gm00(i) = Txt_gm0089 : i += 1
        Txt_gm00(i) = Txt_gm0090 : i += 1
        Txt_gm00(i) = Txt_gm0091 : i += 1
        Txt_gm00(i) = Txt_gm0092 : i += 1
        Txt_gm00(i) = Txt_gm0093 : i += 1
        Txt_gm00(i) = Txt_gm0094 : i += 1

        ' Lbl_gm00 holds 25 labels at indices 0 to 24; the last assignment has no increment
        ' because nothing follows it.
        Lbl_gm00 = New Label(24) {}

        i = 0
        Lbl_gm00(i) = Lbl_gm0000 : i += 1
        Lbl_gm00(i) = Lbl_gm0001 : i += 1
        Lbl_gm00(i) = Lbl_gm0002 : i += 1
        Lbl_gm00(i) = Lbl_gm0003 : i += 1
        Lbl_gm00(i) = Lbl_gm0004 : i += 1
        Lbl_gm00(i) = Lbl_gm0005 : i += 1
        Lbl_gm00(i) = Lbl_gm0006 : i += 1
        Lbl_gm00(i) = Lbl_gm0007 : i += 1
        Lbl_gm00(i) = Lbl_gm0008 : i += 1
        Lbl_gm00(i) = Lbl_gm0009 : i += 1

        Lbl_gm00(i) = Lbl_gm0010 : i += 1
        Lbl_gm00(i) = Lbl_gm0011 : i += 1
        Lbl_gm00(i) = Lbl_gm0012 : i += 1
        Lbl_gm00(i) = Lbl_gm0013 : i += 1
        Lbl_gm00(i) = Lbl_gm0014 : i += 1
        Lbl_gm00(i) = Lbl_gm0015 : i += 1
        Lbl_gm00(i) = Lbl_gm0016 : i += 1
        Lbl_gm00(i) = Lbl_gm0017 : i += 1
        Lbl_gm00(i) = Lbl_gm0018 : i += 1
        Lbl_gm00(i) = Lbl_gm0019 : i += 1

        Lbl_gm00(i) = Lbl_gm0020 : i += 1
        Lbl_gm00(i) = Lbl_gm0021 : i += 1
        Lbl_gm00(i) = Lbl_gm0022 : i += 1
        Lbl_gm00(i) = Lbl_gm0023 : i += 1
        Lbl_gm00(i) = Lbl_gm0024

        ' Chk_gm00 is a 4 by 7 grid with row i (0 to 3) and column j (0 to 6). Row i takes
        ' Chk_gm00i0 through Chk_gm00i6, so for example Chk_gm00(2, 3) is Chk_gm0023.
        Chk_gm00 = New CheckBox(3, 6) {}

        i = 0 : Dim j As Integer = 0
        Chk_gm00(i, j) = Chk_gm0000 : j += 1
        Chk_gm00(i, j) = Chk_gm0001 : j += 1
        Chk_gm00(i, j) = Chk_gm0002 : j += 1
        Chk_gm00(i, j) = Chk_gm0003 : j += 1
        Chk_gm00(i, j) = Chk_gm0004 : j += 1
        Chk_gm00(i, j) = Chk_gm0005 : j += 1
        Chk_gm00(i, j) = Chk_gm0006

        i = 1 : j = 0
        Chk_gm00(i, j) = Chk_gm0010 : j += 1
        Chk_gm00(i, j) = Chk_gm0011 : j += 1
        Chk_gm00(i, j) = Chk_gm0012 : j += 1
        Chk_gm00(i, j) = Chk_gm0013 : j += 1
        Chk_gm00(i, j) = Chk_gm0014 : j += 1
        Chk_gm00(i, j) = Chk_gm0015 : j += 1
        Chk_gm00(i, j) = Chk_gm0016


        i = 2 : j = 0
        Chk_gm00(i, j) = Chk_gm0020 : j += 1
        Chk_gm00(i, j) = Chk_gm0021 : j += 1
        Chk_gm00(i, j) = Chk_gm0022 : j += 1
        Chk_gm00(i, j) = Chk_gm0023 : j += 1
        Chk_gm00(i, j) = Chk_gm0024 : j += 1
        Chk_gm00(i, j) = Chk_gm0025 : j += 1
        Chk_gm00(i, j) = Chk_gm0026

        i = 3 : j = 0
        Chk_gm00(i, j) = Chk_gm0030 : j += 1
        Chk_gm00(i, j) = Chk_gm0031 : j += 1
        Chk_gm00(i, j) = Chk_gm0032 : j += 1
        Chk_gm00(i, j) = Chk_gm0033 : j += 1
        Chk_gm00(i, j) = Chk_gm0034 : j += 1
        Chk_gm00(i, j) = Chk_gm0035 : j += 1
        Chk_gm00(i, j) = Chk_gm0036

        ' Columns j = 4 and 5 of rows 1 and 3 start disabled, while rows 0 and 2 keep those boxes
        ' enabled.
        Chk_gm0014.Enabled = False
        Chk_gm0015.Enabled = False

        Chk_gm0034.Enabled = False
        Chk_gm0035.Enabled = False


        ' Chk_gm01 holds four check boxes, indexed 0 to 3, and each one is later passed with its
        ' index to Set_Chk_gm00_Enabled.
        Chk_gm01 = New CheckBox(3) {}
        i = 0
        Chk_gm01(i) = Chk_gm0080 : i += 1
        Chk_gm01(i) = Chk_gm0081 : i += 1
        Chk_gm01(i) = Chk_gm0082 : i += 1
        Chk_gm01(i) = Chk_gm0083


        ' ReDim without Preserve creates a fresh two-element array. Txt_gm0010 and Txt_gm0011 also
        ' sit in Txt_gm00 at indices 10 and 11, so both boxes receive moFnt twice.
        ReDim Txt_Pil(1)
        Txt_Pil(0) = Txt_gm0010          '杭芯間隔
        Txt_Pil(1) = Txt_gm0011          '杭芯間隔

        ' Opt_gm02 is a 4 by 2 array of radio buttons; row k pairs Opt_gm00(11+2k) with
        ' Opt_gm00(12+2k), for example row 2 pairs Opt_gm0015 with Opt_gm0016.
        Opt_gm02 = New RadioButton(3, 1) {}
        Opt_gm02(0, 0) = Opt_gm0011 : Opt_gm02(0, 1) = Opt_gm0012
        Opt_gm02(1, 0) = Opt_gm0013 : Opt_gm02(1, 1) = Opt_gm0014
        Opt_gm02(2, 0) = Opt_gm0015 : Opt_gm02(2, 1) = Opt_gm0016
        Opt_gm02(3, 0) = Opt_gm0017 : Opt_gm02(3, 1) = Opt_gm0018


        Cmb_gm02 = New ComboBox(3) {}
        i = 0
        Cmb_gm02(i) = Cmb_gm0014 : i += 1
        Cmb_gm02(i) = Cmb_gm0015 : i += 1
        Cmb_gm02(i) = Cmb_gm0016 : i += 1
        Cmb_gm02(i) = Cmb_gm0017 : i += 1

        ' コンボボックスデータ設定　2007.03.29
        i = 0
        ' Combos 0 and 1 get one pair of direction choices and combos 2 and 3 get the other pair.
        ' Items.Clear runs first so a repeated call does not append duplicates, and SelectedIndex
        ' 0 selects the first entry of each combo.
        While i <= 3
            Cmb_gm02(i).Items.Clear()
            If (i = 0) Or (i = 1) Then
                Cmb_gm02(i).Items.Add("左→右")
                Cmb_gm02(i).Items.Add("右→左")
            Else
                Cmb_gm02(i).Items.Add("海→陸")
                Cmb_gm02(i).Items.Add("陸→海")
            End If

            Cmb_gm02(i).SelectedIndex = 0
            i += 1
        End While

        ' The two pile grids are collected here and then each one is configured by Set_Grid_Pile
        ' with its index, 0 or 1.
        GridofPile = New AEC_GRID(1) {}

        GridofPile(0) = GridofPile0
        GridofPile(1) = GridofPile1

        ' コントロールの設定
        For i = 0 To GridofPile.Length - 1
            Call Set_Grid_Pile(GridofPile(i), i)
        Next
        ' Cmb_gm00 holds four combos; MenuItem_New_Click clears their items and text.
        ReDim Cmb_gm00(3)
        i = 0
        Cmb_gm00(i) = Cmb_gm0010 : i += 1
        Cmb_gm00(i) = Cmb_gm0011 : i += 1
        Cmb_gm00(i) = Cmb_gm0012 : i += 1
        Cmb_gm00(i) = Cmb_gm0013

        ' Gpb_gm00 holds four group boxes at indices 0 to 3.
        ReDim Gpb_gm00(3)
        i = 0
        Gpb_gm00(i) = Gpb_gm0030 : i += 1
        Gpb_gm00(i) = Gpb_gm0031 : i += 1
        Gpb_gm00(i) = Gpb_gm0032 : i += 1
        Gpb_gm00(i) = Gpb_gm0033 : i += 1

        ' This loop runs only after Chk_gm01 is filled, because it reads Chk_gm01(0) through
        ' Chk_gm01(3).
        For i = 0 To 3
            Call Set_Chk_gm00_Enabled(Chk_gm01(i), i)
        Next

        ReDim Cmb_gm01(1)
        i = 0
        Cmb_gm01(i) = Cmb_gm0001 : i += 1
        Cmb_gm01(i) = Cmb_gm0002

        ' Set_Cmb_KJoken is called after Cmb_gm01 is assigned.
        Call Set_Cmb_KJoken()

        ' moFnt is applied to every text box, so an unassigned slot in Txt_gm00 would fail here.
        For i = 0 To Txt_gm00.Length - 1
            Txt_gm00(i).Font = moFnt
        Next

        For i = 0 To Txt_Pil.Length - 1
            Txt_Pil(i).Font = moFnt
        Next

        Call Set_Cmb_BKS()

    End Sub

    '************************************************
    '　機能：マスターの項目の画面設定
    '　引数：なし
    '　戻値：なし
    '************************************************
    Private Sub Set_Control_Msk()



    End Sub

    ''' <summary>
    ''' 新規作成メニュークリック時処理
    ''' </summary>
    ''' <param name="sender">イベント発生元オブジェクト</param>
    ''' <param name="e">イベントオブジェクト</param>
    ''' <remarks></remarks>
    Private Sub MenuItem_New_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem_New.Click, ToolStripButton1.Click
        ' The current data is checked and zipped first, ahead of the new-file prompt and the reset
        ' below.
        Call ChkPirData()
        Call ChkZIPData(PIR_PATH, PIR_CPATH)

        ' A visible error form is closed so that its message does not stay over the new document.
        If frmError.Visible Then
            frmError.Close()
        End If


        ' A return of 2 from File_Open_New aborts the command; any other value goes on to reset
        ' the form.
        Dim Ret As Integer = File_Open_New()
        If Ret = 2 Then
            Exit Sub
        End If
        ' ZIP作業用ファイルが存在する場合、削除
        Call Delete_File(PIR_PATH + "\ZIPData.zip")
        ' A value of 1 marks a new, unsaved document, while the open handlers set 0.
        FILE_NEW_FLG = 1

        FState.Dirty = 0
        FState.CAL = 0
        Dirty_state = 0

        Dim i As Integer
        For i = 0 To ToolBL.Length - 1
            ToolBL(i) = False
        Next

        File_Moshiki_Flg = False

        ' This loop disables every tool button and strip item except the first and the last; with
        ' 9 buttons it touches indices 1 to 7. ToolSt is indexed with the same i, so it needs at
        ' least ToolBt.Length - 1 entries.
        For i = 1 To ToolBt.Length - 2
            ToolBt(i).Enabled = False
            ToolSt(i).Enabled = False
        Next

        Tab_gm(0).TabPages(1).Enabled = False
        ' SAVEDATA_Pil is True only while both pile grids are cut to zero rows, and it is reset
        ' right after. Set_FileOpen_Form uses the same bracket.
        SAVEDATA_Pil = True

        ' 出力条件の透過処理
        GridofPile(0).RowCount = 0
        GridofPile(1).RowCount = 0
        SAVEDATA_Pil = False


        Me.Text = pir_newName

        ' When button 0 is already checked, assigning Checked again would not change its state, so
        ' Set_Tool_Bt_Click(0) is called directly; otherwise the button is checked.
        If ToolBt(0).Checked Then
            Call Set_Tool_Bt_Click(0)
        Else
            ToolBt(0).Checked = True
        End If


        ' Each Cmb_gm00 combo loses both its item list and its typed text.
        For i = 0 To Cmb_gm00.Length - 1
            Cmb_gm00(i).Items.Clear()
            Cmb_gm00(i).Text = ""
        Next

    End Sub

    ''' <summary>
    ''' ファイルを開く実行処理
    ''' </summary>
    ''' <param name="sender">イベント発生元オブジェクト</param>
    ''' <param name="e">イベントオブジェクト</param>
    ''' <remarks></remarks>
    Private Sub MenuItem_Open_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem_Open.Click, ToolStripButton2.Click

        ' The working directory becomes PIR_PATH, and later relative operations depend on it, such
        ' as the wildcard deletes in the print handler.
        ChDrive(PIR_PATH)
        ChDir(PIR_PATH)

        FILE_NEW_FLG = 0
        Dim Ret As Integer

        If frmError.Visible Then
            frmError.Close()
        End If

        Call ChkPirData()
        Call ChkZIPData(PIR_PATH, PIR_CPATH)
        ' Mode 0 with an empty path is used here, while the recent-file handler passes mode 1 and
        ' a full path. Only a return of 0 reloads the form.
        Ret = File_Open(0, "")

        If Ret = 0 Then
            Call Set_FileOpen_Form()
        End If
    End Sub

    ''' <summary>
    ''' This runs after a successful open. Run_PirFileCreate(1, 0) is treated as a check: any
    ''' positive result shows error number 38 + 5 = 43, with the help path ending "#page=43", and
    ''' stops before any form state is reset.
    ''' </summary>
    Public Sub Set_FileOpen_Form()


        Dim RET As Integer
        Dim ktl As Integer = 5

        ' The error flags are cleared before the new check so that the result reflects only this
        ' run.
        Call Er_fg_Clear()

        RET = Run_PirFileCreate(1, 0)

        If RET > 0 Then
            ErrIndex = 0
            ErNumber = 38 + ktl
            ErMsgMoji = "CSVファイルが開かれています"
            ErMsgMjDt = ""
            ErMsgTitl = "ファイルエラー"
            ErMsgPath = Msg_Lst.HlpPathEp(ErrIndex) + "#page=" + ErNumber.ToString
            frmError.Show_Dsp(1)
            Exit Sub
        End If

        Dim i As Integer
        For i = 0 To ToolBL.Length - 1
            ToolBL(i) = False
        Next
        SAVEDATA_Pil = True

        ' 出力条件の透過処理
        GridofPile(0).RowCount = 0
        GridofPile(1).RowCount = 0
        SAVEDATA_Pil = False

        ' A value of -1 leaves no pattern selected after the reload.
        SelPtnB = -1

        If ToolBt(0).Checked Then
            Call Set_Tool_Bt_Click(0)
        Else
            ToolBt(0).Checked = True
        End If

        ' Both registers drop their highlight colours so that nothing from the previous file stays
        ' marked.
        Call ECD.Register_ClearBackColor()
        Call EGD.Register_ClearBackColor()

    End Sub
    ''' <summary>
    ''' 上書き保存メニュー押下時の処理
    ''' </summary>
    ''' <param name="sender">イベント発生元オブジェクト</param>
    ''' <param name="e">イベントオブジェクト</param>
    ''' <remarks></remarks>
    Private Sub MenuItem_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem_Save.Click, ToolStripButton3.Click
        ' ChkPirData runs before saving, as it does in the save-as handler.
        Call ChkPirData()
        File_Save()
    End Sub


    ''' <summary>
    ''' 名前を付けて保存メニュー押下時処理
    ''' </summary>
    ''' <param name="sender">イベント発生元オブジェクト</param>
    ''' <param name="e">イベントオブジェクト</param>
    ''' <remarks></remarks>
    Private Sub MenuItem_SaveAs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem_SaveAs.Click
        Call ChkPirData()
        Call File_SaveAs()

    End Sub

    ''' <summary>
    ''' 印刷メニュー押下時処理
    ''' </summary>
    ''' <param name="sender">イベント発生元オブジェクト</param>
    ''' <param name="e">イベントオブジェクト</param>
    ''' <remarks></remarks>
    Private Sub MenuItem_Print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem_Print.Click, ToolStripButton5.Click

        ' Chk_Protect_Attest sets SP_MODE, and a negative value cancels printing before any file
        ' is touched.
        Call Chk_Protect_Attest()

        If SP_MODE < 0 Then
            Exit Sub
        End If

        Dim ktl As Integer = 5
        Dim ret As Integer

        Call Er_fg_Clear()

        ' 作成されているデータファイルは削除する
        If Dir("*.pfm", FileAttribute.Normal) <> "" Then
            Kill("*.pfm")
        End If

        If Dir("*.pdt", FileAttribute.Normal) <> "" Then
            Kill("*.pdt")
        End If

        If Dir("*.pzk", FileAttribute.Normal) <> "" Then
            Kill("*.pzk")
        End If


        ' Mode 0 is the same CSV check used when opening a file, and a positive result shows error
        ' 43.
        Ret = Run_PirFileCreate(1, 0)

        If Ret > 0 Then
            ErrIndex = 0
            ErNumber = 38 + ktl
            ErMsgMoji = "CSVファイルが開かれています"
            ErMsgMjDt = ""
            ErMsgTitl = "ファイルエラー"
            ErMsgPath = Msg_Lst.HlpPathEp(ErrIndex) + "#page=" + ErNumber.ToString
            frmError.Show_Dsp(1)
            Exit Sub
        End If


        ' The mode 1 result is overwritten by the CAL comparison further down before it is ever
        ' read.
        Ret = Run_PirFileCreate(1, 1)
        ' 出力条件データ再生成
        Call FILE_IO.Save_TIME_AND_CAL_DATA()

        Call ChkPirData()


        ' S_Calcu is zeroed before the data is saved as PIR_WIN.CAL.
        Blgdata.Kihon.S_Calcu = 0

        'PIR_WIN.CAL～～の場合は拡張子なしに保存
        Call FILE_IO.SaveFileAs("PIR_WIN.CAL", 1)

        ' CALファイルの日付と比較
        Ret = OpenFileAs_CHK((PIR_PATH + "\PIR_WIN.CAL"), (PIR_PATH + "\PIR_WIN_SI.CAL"))

        Dim Style_Buff As MsgBoxStyle

        ' OpenFileAs_CHK returns 1 or 2 on a version mismatch and 3 on a data mismatch; for these
        ' the user is asked, and No is the default button, so Enter cancels. A return of 4 stops
        ' printing outright, and any other value goes straight on to printing.
        If Ret = 1 Or Ret = 2 Then
            Msg = "計算を行ったバージョンと現在使用しているバージョンが異なります" & vbCr & vbCr & "計算結果を表示しますか？"
            Style_Buff = vbExclamation + vbYesNo + vbDefaultButton2
            Title = "確認"
            If AS_MSG(Msg, Style_Buff, Title, Nothing) = MsgBoxResult.No Then
                Exit Sub
            End If
        ElseIf Ret = 3 Then
            Msg = "計算を行ったデータと現在のデータが異なります" & vbCr & vbCr & "計算結果を表示しますか？"
            Style_Buff = vbExclamation + vbYesNo + vbDefaultButton2
            Title = "確認"
            If AS_MSG(Msg, Style_Buff, Title, Nothing) = MsgBoxResult.No Then
                Exit Sub
            End If
        ElseIf Ret = 4 Then
            Call AS_MSG("計算が実行されておりません" & vbCr & "計算を行ってから帳票印刷を行って下さい", vbCritical, "注意", Nothing)
            Exit Sub
        End If


        ' プログレスバーを画面中央に表示
        Dim frm As ProgressDialog

        '印刷中画面の表示。
        frm = New ProgressDialog("横桟橋設計計算3", _
                                 New System.ComponentModel.DoWorkEventHandler( _
                                 AddressOf ProgressDialog_DoWork), 100)

        '印刷中画面を表示する
        frm.ShowDialog(Me)
        '印刷中画面はもう必要ないため、Disposeする
        frm.Dispose()

        ' Once the progress dialog closes, the viewer starts and the UI thread polls every 10 ms
        ' until it exits. The loop does not pump messages, so the form stays unresponsive during
        ' that time.
        Dim p As Process
        p = System.Diagnostics.Process.Start("VIEWAEC2007.EXE", "/NotEdit /PDTOPEN")

        While p.HasExited = False
            Threading.Thread.Sleep(10)
        End While
        p.Dispose()

    End Sub

    ' プログレスバーに表示する処理
    Private Sub ProgressDialog_DoWork(ByVal sender As Object, _
        ByVal e As System.ComponentModel.DoWorkEventArgs)
        'BackgroundWorkerオブジェクトの取得
        'senderの型は、System.ComponentModel.BackgroundWorker型だが、
        'System.ComponentModelをインポートするのは、
        'ジェネリックスを使ってBackgroundWorker(Of TResult)を使わないときは、
        'ReportProgressメソッドの定義にProgressChangedEventArgsがあり、
        'ProgressChangedEventArgsはSystem.ComponentModel名前空間に定義されているから
        Dim bw As System.ComponentModel.BackgroundWorker = _
            DirectCast(sender, System.ComponentModel.BackgroundWorker)

        Dim i As Integer = 0
        Dim ret As Integer
        ' SYSU maps each result index to its sw_Cal slot: i = 0 maps to 1, 1 to 3, 2 to 0 and 3 to
        ' 2.
        Dim SYSU() As Integer = New Integer(3) {}
        Dim ktl As Integer = 5


        Call Er_fg_Clear()

        SYSU(0) = 1
        SYSU(1) = 3
        SYSU(2) = 0
        SYSU(3) = 2

        ' Mode 2 runs first and its result is ignored; mode 0 then performs the usual CSV check.
        Run_PirFileCreate(1, 2)

        ret = Run_PirFileCreate(1, 0)

        If ret > 0 Then
            ErrIndex = 0
            ErNumber = 38 + ktl
            ErMsgMoji = "CSVファイルが開かれています"
            ErMsgMjDt = ""
            ErMsgTitl = "ファイルエラー"
            ErMsgPath = Msg_Lst.HlpPathEp(ErrIndex) + "#page=" + ErNumber.ToString
            ' This runs on the worker thread, so the error form is shown on the UI thread.
            Me.Invoke(New MethodInvoker(Sub() frmError.Show_Dsp(1)))
            Exit Sub
        End If

        ' PirChkList.exeの起動と終了を待機
        Dim p As Process
        ' The check-list program must finish before any results are read, so the worker blocks on
        ' WaitForExit.
        p = System.Diagnostics.Process.Start("PirChkList.exe")

        p.WaitForExit()
        p.Dispose()
        Dim dataNo As Integer = 0

        ' Each of the four cases prints only when its sw_Cal switch and its result flag are both
        ' nonzero; for example, i = 1 tests sw_Cal(3). The counter dataNo gives Save_CAL_DATA
        ' consecutive numbers 0, 1 and so on for the printed cases only, and a one-second pause
        ' follows before the print program starts.
        For i = 0 To 3
            kek(i).SWK = CInt(Read_Result(i))
            If Blgdata.Kihon.sw_Cal(SYSU(i)) <> 0 And kek(i).SWK <> 0 Then
                Call Save_CAL_DATA(i, dataNo)
                dataNo += 1
                System.Threading.Thread.Sleep(1000)
                '印刷アプリケーションを起動
                Dim p2 As Process
                p2 = System.Diagnostics.Process.Start("PirPrint.exe")
                '終了を待機
                p2.WaitForExit()
                p2.Dispose()
            End If
            System.Threading.Thread.Sleep(100)
            ' The progress values 3 to 6 are reported across the four passes, and the final Result
            ' of 6 matches the last one.
            bw.ReportProgress(i + 3, "帳票作成中")
        Next

        System.Threading.Thread.Sleep(100)

        '結果の設定
        'ここでは、計算結果としてSystem.Object型の値を返している
        'この場合、6という値は整数型だが、暗黙の型変換が行われて、
        'System.Object型にされる
        e.Result = 6
    End Sub

    ''' <summary>
    ''' 最近使ったファイルが選択された時
    ''' </summary>
    ''' <param name="sender">イベント発生元オブジェクト</param>
    ''' <param name="e">イベントオブジェクト</param>
    ''' <remarks></remarks>
    Private Sub MenuItem_RecentFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem_RecentFile00.Click, _
                                        MenuItem_RecentFile01.Click, _
                                        MenuItem_RecentFile02.Click, _
                                        MenuItem_RecentFile03.Click, _
                                        MenuItem_RecentFile04.Click

        Dim i, j As Integer
        ' "MenuItem_RecentFile" is 19 characters long, so Mid from position 20 yields "00" to
        ' "04", and Val turns that into j = 0 to 4.
        j = Val(Mid(sender.name, 20))


        Call ChkPirData()
        Call ChkZIPData(PIR_PATH, PIR_CPATH)

        ChDrive(PIR_PATH)
        ChDir(PIR_PATH)

        If frmError.Visible Then
            frmError.Close()
        End If

        ' For a missing file, entry j is deleted and each later nonempty entry moves down one
        ' slot; with j = 1, entries 2, 3 and 4 become 1, 2 and 3. GetRecentFile then rebuilds the
        ' menu.
        If Not System.IO.File.Exists(RecentFile(j).Text) Then
            Dim Msg As String

            Msg = RecentFile(j).Text + "を開けません。移動または削除されている可能性があります"
            AS_MSG(Msg, vbCritical, "読み込みエラー", Nothing)

            DeleteSetting("PIR_SI3X", "Recent Files", "RecentFile" + j.ToString)

            For i = j + 1 To 4
                Dim st As String = GetSetting("PIR_SI3X", "Recent Files", "RecentFile" + i.ToString, "")

                If st <> "" Then
                    SaveSetting("PIR_SI3X", "Recent Files", "RecentFile" + (i - 1).ToString, st)
                    DeleteSetting("PIR_SI3X", "Recent Files", "RecentFile" + i.ToString)
                End If
            Next

            Call GetRecentFile()
        Else
            ' FILE_NEW_FLG is reset after File_Open whatever it returns, whereas the Open handler
            ' sets it before the call.
            Dim Ret As Integer = File_Open(1, RecentFile(j).Text)

            FILE_NEW_FLG = 0

            ' Only a return of 0 reloads the form, as in the Open handler.
            If Ret = 0 Then Call Set_FileOpen_Form()

        End If
    End Sub

    ''' <summary>
    ''' アプリケーション終了処理
    ''' </summary>
    ''' <param name="sender">イベント発生元オブジェクト</param>
    ''' <param name="e">イベントオブジェクト</param>
    ''' <remarks></remarks>
    Private Sub MenuItem_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem_Exit.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' 計算条件メニュー選択時
    ''' </summary>
    ''' <param name="sender">イベント発生元オブジェクト</param>
    ''' <param name="e">イベントオブジェクト</param>
    ''' <remarks></remarks>
    Private Sub MenuItem_Input000_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem_Input000.Click, MenuItem_Input001.Click, MenuItem_Input002.Click, MenuItem_Input003.Click, MenuItem_Input004.Click, MenuItem_Input005.Click, MenuItem_Input006.Click, MenuItem_Input007.Click, MenuItem_Input008.Click

        Dim Ptn As Integer
        ' "MenuItem_Input" is 14 characters, so Mid from 16 skips one more digit;
        ' MenuItem_Input003 gives "03", which Val turns into 3, selecting ToolBt(3).
        Ptn = Val(Mid(sender.name, 16))
        ToolBt(Ptn).Checked = True

    End Sub

End Class
