' Handles the main form's input events. Numeric text boxes are checked and formatted, the two
' pile-spacing grids are kept in step with the T_Pos and Y_Pos position arrays, and .bks files are
' loaded and saved. Other handlers enable controls from check and option states, add or remove tab
' pages, and redraw the preview pictures through Draw_BK. Many handlers share one routine for
' several controls and find which control fired by reading digits from its Name with Mid$. The
' grid handlers share state in the 1-based row pointers T_RealP and Y_RealP, the Jufuku flags and
' each grid's Err_Flg. CellEnter or CellClick set the row pointer, CellLeave checks the edit, and
' CellEndEdit restores the spacing when that check failed.
Imports GARDENIA.VisualStyle.Controls

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs when a box of the Txt_gm00 group is left. Index picks both the checks and the display
    ''' format. Non-numeric text is replaced with "0" first, so every later Val and Format sees a
    ''' number. Indexes 1, 2 and 5 also refresh the overall dimensions, the preview drawing and the
    ''' pile counts.
    ''' </summary>
    Private Sub Leave_Txt_gm00(Index As Integer, Txt As TextBox)
        '***********************************************************************************************/
        '*  機能         テキスト編集によるデータの数値変換処理                                         */
        '*  関数名　 　  Private Sub Leave_Txt_gm00                                                      */
        '*  引数     　  Index         I  :テキストのｲﾝﾃﾞｯｸｽ                                           */
        '*  　　     　  Txt           I  :テキスト名                                                   */
        '*  戻り値　 　  なし                                                                            */
        '*  備考　   　  なし                                                                            */
        '*  履歴　   　  1.0版         2016.07.27                                                        */
        '***********************************************************************************************/
        '<VB2PHP>
        '[引数の型.対象クラス名:"FrmMain",関数名:"Leave_Txt_gm00",引数:["int","System.Windows.Forms.TextBox"]]
        '</VB2PHP>

        'データに数字以外の入力されている場合
        If IsNumeric(Txt.Text) = False Then
            ' The text is reset before the warning appears, so the box already shows 0 while the
            ' message is open; the formatting below then turns it into "0.000", "0.00" or "0.0" as
            ' the Index requires.
            Txt.Text = "0"
            ' This message and the two below show the same text ("Please enter an appropriate
            ' value") with OK only, so the user cannot tell which rule failed.
            Call AS_MSG_BOX.AS_MSG("適切な値を入力して下さい", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "注意")
        End If

        'データに負の値が入力されている場合
        If Index >= 12 And Index <> 17 Then
            ' For indexes 12 and above, except 17, a negative value is reset to 0. The value is
            ' read from the Txt_gm00 array entry at Index rather than from the Txt argument. Index
            ' 17 is therefore the one index from 12 upward that may stay negative.
            If Val(Txt_gm00(Index).Text) < 0 Then
                Txt.Text = "0"
                Call AS_MSG_BOX.AS_MSG("適切な値を入力して下さい", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "注意")
            End If
        End If

        ' Indexes 1 and 2 become B_Length and B_Width below, so they must not be negative; indexes
        ' 0 and 3 to 11 have no sign check and keep negative input.
        If (Index = 1 Or Index = 2) Then
            If Val(Txt.Text) < 0 Then
                Txt.Text = "0"
                Call AS_MSG_BOX.AS_MSG("適切な値を入力して下さい", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "注意")
            End If
        End If

        '少数桁数で表示
        Select Case Index
            '表示桁数の変更
            Case 1, 2, 3, 4, 5, 6, 7, 8, 9
                ' "#0.000" keeps at least one integer digit and exactly three decimals, so "2"
                ' becomes "2.000", ".5" becomes "0.500" and "-1.2" becomes "-1.200".
                Txt.Text = Format(Val(Txt.Text), "#0.000")
            ' Indexes 12, 14 and 17, and 19 on the next case, use the same three-decimal format as
            ' 1 to 9; they are listed apart only to keep the index groups readable.
            Case 12, 14, 17
                Txt.Text = Format(Val(Txt.Text), "#0.000")
            Case 19
                Txt.Text = Format(Val(Txt.Text), "#0.000")

            Case Else
                ' Indexes 20 to 44 and 50 to 94 show two decimals, so "7" becomes "7.00"; 45 to 49
                ' lie in neither range and go to the inner Select.
                If (Index >= 20 And Index <= 44) Or (Index >= 50 And Index <= 94) Then
                    Txt.Text = Format(Val(Txt.Text), "0.00")
                Else
                    Select Case Index
                        ' Indexes 13, 15, 16, 18 and 45 to 47 show one decimal, so "2" becomes
                        ' "2.0". Indexes 0, 10, 11, 48, 49 and above 94 reach the empty Case Else
                        ' and keep the text as typed.
                        Case 13, 15, 16, 18, 45 To 47
                            Txt.Text = Format(Val(Txt.Text), "#0.0")
                        Case Else
                    End Select
                End If
        End Select

        ' Length, width and index 5 feed the layout, so these global values are refreshed only
        ' when one of them changes. They are read back after formatting, so they hold the rounded
        ' values shown on screen.
        If Index = 1 Or Index = 2 Or Index = 5 Then
            cLength = Val(Txt_gm0001.Text)
            cWidth = Val(Txt_gm0002.Text)
            W_Wide = Val(Txt_gm0005.Text)
            ' B_Length and B_Width are taken from the Txt_gm00 array entries 1 and 2, while
            ' cLength and cWidth above are read from the named boxes Txt_gm0001 and Txt_gm0002.
            Blgdata.Kihon.B_Length = Val(Txt_gm00(1).Text)
            Blgdata.Kihon.B_Width = Val(Txt_gm00(2).Text)
            ' Redraws the pile layout from the current combos, check boxes and the Opt_gm0001 and
            ' Opt_gm0002 states. Every call in this file passes the same trailing 1, 1, 33, 7.
            Call Draw_BK.DrawBlock_Knt_Pos(Pic_bm(0), Pic_gm(0), Cmb_gm00, Chk_gm01, Opt_gm0001.Checked, Opt_gm0002.Checked, 1, 1, 33, 7)

            ' The pile-position window is refreshed only when its menu item is checked and a tab
            ' has been selected (Sel_TabC_Index not negative). The next test may call frmDsp_Show
            ' a second time when both menu items are checked.
            If MenuItem_Dsp_KuiPos.Checked = True And Sel_TabC_Index >= 0 Then
                Call frmDsp_Show(True, True)
            End If
            If MenuItem_Dsp_Moshiki.Checked = True Then
                Call frmDsp_Show(True, True)
            End If

            ' Pile counts are recalculated for both directions, 0 and 1, only when length and
            ' width are both positive; while either is still 0, for example before the second one
            ' is typed, the counts are left as they were.
            If Val(Txt_gm0001.Text) > 0 And Val(Txt_gm0002.Text) > 0 Then
                Call Set_KuiCount_Data(0)
                Call Set_KuiCount_Data(1)
            End If

            ' Runs on every change of index 1, 2 or 5, even when the pile counts above were
            ' skipped.
            Call Chk_Wellerex_Tab_Data()
        End If


    End Sub
    ''' <summary>
    ''' Both tab controls share this handler; Obj is whichever one raised the event.
    ''' </summary>
    Private Sub Tab_C_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Tab_C006.SelectedIndexChanged, Tab_C000.SelectedIndexChanged
        '***********************************************************************************************/
        '*  機能         Tabコントロールのタブ切換処理                                                  */
        '*  関数名　 　  Private Sub Tab_C_SelectedIndexChanged                                          */
        '*  引数     　  sender        I  :Tabコントロール                                              */
        '*  　　     　  e             I  :                                                             */
        '*  戻り値　 　  なし                                                                            */
        '*  備考　   　  なし                                                                            */
        '*  履歴　   　  1.0版         2016.07.27                                                       */
        '***********************************************************************************************/
        '<VB2PHP>
        '[引数の型.対象クラス名:"FrmMain",関数名:"Tab_C_SelectedIndexChanged",引数:["System.Windows.Forms.TabControl","System.EventArgs"]]
        '</VB2PHP>

        Dim Obj As TabControl = sender

        ' Tests Tab_C000 whatever control raised the event, so switching Tab_C006 while Tab_C000
        ' shows its second page (index 1) also runs Chk_PC_RC_Data.
        If Tab_C000.SelectedIndex = 1 Then
            Call Chk_PC_RC_Data()
        End If

        ' A tab control with no pages has no SelectedTab, so the name lookup below is skipped.
        If Obj.TabPages.Count > 0 Then
            ' Passes the control and page names, not their indexes, to Draw_BK.Get_Tab_Index_Data;
            ' Sel_TabC_Index and Sel_TabP_Index are then read for the window refresh.
            Call Draw_BK.Get_Tab_Index_Data(Obj.Name, Obj.SelectedTab.Name)
            If MenuItem_Dsp_KuiPos.Checked = True And Sel_TabC_Index >= 0 Then
                Call frmDsp_Show(True, True)

                ' With sw_KntPos at 0 the window is still shown, but the pile positions are not
                ' reloaded into frmBKDsp.
                If sw_KntPos = 0 Then Exit Sub
                Call frmBKDsp.Get_KuiPos_Data(Sel_TabC_Index, Sel_TabP_Index)
            End If

        End If

    End Sub
    ''' <summary>
    ''' Both combos share this handler, and Cmb_KB keeps their last selected indexes (0 for
    ''' Cmb_gm0020, 1 for Cmb_gm0021).
    ''' </summary>
    Private Sub Cmb_gm0020_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb_gm0021.SelectedIndexChanged, Cmb_gm0020.SelectedIndexChanged
        '***********************************************************************************************/
        '*  機能         Comboのフォーカス処理                                                          */
        '*  関数名　 　  Private Sub Cmb_gm0020_SelectedIndexChanged                                     */
        '*  引数     　  sender        I  :コンボボックス                                               */
        '*  　　     　  e             I  :                                                             */
        '*  戻り値　 　  なし                                                                            */
        '*  備考　   　  なし                                                                            */
        '*  履歴　   　  1.0版         2016.07.27                                                       */
        '***********************************************************************************************/
        '<VB2PHP>
        '[引数の型.対象クラス名:"FrmMain",関数名:"Cmb_gm0020_SelectedIndexChanged",引数:["System.Windows.Forms.ComboBox","System.EventArgs"]]
        '</VB2PHP>

        Dim Obj As ComboBox = sender
        Dim Index As Integer

        ' The tenth character of "Cmb_gm0020" is "0" and that of "Cmb_gm0021" is "1", so Index is
        ' the Cmb_KB slot to update.
        Index = Val(Mid$(Obj.Name, 10, 1))

        ' The order matters. Get_BKS_Data_2007 runs while Cmb_KB still holds the previous pair of
        ' selections, the new index is then stored, and Set_BKS_Data_2007 runs with the new pair.
        ' Either call is skipped while a slot is negative, for example -1 when a combo has no
        ' selection.
        If Cmb_KB(0) >= 0 And Cmb_KB(1) >= 0 Then Call Get_BKS_Data_2007()
        Cmb_KB(Index) = Obj.SelectedIndex
        If Cmb_KB(0) >= 0 And Cmb_KB(1) >= 0 Then Call Set_BKS_Data_2007()

    End Sub
    ''' <summary>
    ''' Up and down buttons that step the selection of Cmb_gm0020 by one entry.
    ''' </summary>
    Private Sub Btn_gm0020_Click(sender As Object, e As EventArgs) Handles Btn_gm0021.Click, Btn_gm0020.Click
        '***********************************************************************************************/
        '*  機能         ボタンのフォーカス移動処理                                                     */
        '*  関数名　 　  Private Sub Btn_gm0020_Click                                                    */
        '*  引数     　  sender        I  :ボタン                                                       */
        '*  　　     　  e             I  :                                                             */
        '*  戻り値　 　  なし                                                                            */
        '*  備考　   　  なし                                                                            */
        '*  履歴　   　  1.0版         2016.07.27                                                       */
        '***********************************************************************************************/
        '<VB2PHP>
        '[引数の型.対象クラス名:"FrmMain",関数名:"Btn_gm0020_Click",引数:["System.Windows.Forms.Button","System.EventArgs"]]
        '</VB2PHP>

        Dim Obj As Button = sender
        ' The tenth character of "Btn_gm0020" is "0" (up) and of "Btn_gm0021" is "1" (down).
        Dim Index As Integer = Val(Mid$(Obj.Name, 10, 1))
        Dim sw As Integer = Cmb_gm0020.SelectedIndex

        ' Up is clamped at the first entry and down at the last. With 5 items and entry 4
        ' selected, down gives 5, which is clamped back to 4.
        Select Case Index - 0

            '上へボタン
            Case 0
                sw -= 1
                If sw < 0 Then sw = 0
                '下へボタン
            Case 1
                sw += 1
                If sw >= Cmb_gm0020.Items.Count Then sw = Cmb_gm0020.Items.Count - 1
        End Select

        ' Assigning a different SelectedIndex raises Cmb_gm0020_SelectedIndexChanged, so a step
        ' also runs the Get and Set calls in that handler; an unchanged index raises nothing.
        Cmb_gm0020.SelectedIndex = sw

    End Sub
    ''' <summary>
    ''' The same stepping as Btn_gm0020_Click, applied to Cmb_gm0021.
    ''' </summary>
    Private Sub Btn_gm0022_Click(sender As Object, e As EventArgs) Handles Btn_gm0023.Click, Btn_gm0022.Click
        '***********************************************************************************************/
        '*  機能         ボタンのフォーカス移動処理  自由に追加したコンボに選択用                       */
        '*  関数名　 　  Private Sub Btn_gm0022_Click                                                    */
        '*  引数     　  sender        I  :ボタン                                                       */
        '*  　　     　  e             I  :                                                             */
        '*  戻り値　 　  なし                                                                            */
        '*  備考　   　  なし                                                                            */
        '*  履歴　   　  1.0版         2016.07.27                                                       */
        '***********************************************************************************************/
        '<VB2PHP>
        '[引数の型.対象クラス名:"FrmMain",関数名:"Btn_gm0022_Click",引数:["System.Windows.Forms.Button","System.EventArgs"]]
        '</VB2PHP>

        Dim Obj As Button = sender
        ' "Btn_gm0022" and "Btn_gm0023" give 2 and 3, and the Select below subtracts 2 so that 0
        ' means up and 1 means down.
        Dim Index As Integer = Val(Mid$(Obj.Name, 10, 1))
        Dim sw As Integer = Cmb_gm0021.SelectedIndex

        Select Case Index - 2

            '上へボタン
            Case 0
                sw -= 1
                If sw < 0 Then sw = 0
                '下へボタン
            Case 1
                sw += 1
                If sw >= Cmb_gm0021.Items.Count Then sw = Cmb_gm0021.Items.Count - 1
        End Select

        Cmb_gm0021.SelectedIndex = sw

    End Sub
    ''' <summary>
    ''' Loads a .bks file chosen by the user and puts its contents on the form.
    ''' </summary>
    Private Sub Btn_gm0024_Click(sender As Object, e As EventArgs) Handles Btn_gm0024.Click
        '***********************************************************************************************/
        '*  機能         部分係数データファイルの取込み処理                                             */
        '*  関数名　 　  Private Sub Btn_gm0024_Click                                                    */
        '*  引数     　  sender         I  :                                                             */
        '*  　　     　  e              I  :                                                             */
        '*  戻り値　 　  なし                                                                            */
        '*  備考　   　  なし                                                                            */
        '*  履歴　   　  1.0版         2014.12.01                                                       */
        '***********************************************************************************************/
        '<VB2PHP> 
        '[引数の型.対象クラス名:"FrmMain",関数名:"Btn_gm0024_Click",引数:["System.Windows.Forms.Button","System.EventArgs"]]
        '</VB2PHP>

        Dim Fname As String = ""

        ' The dialog is set up again on each click, and the file name is cleared, so no earlier
        ' choice is offered.
        With OpenFileDialog1
            .AddExtension = True
            .FileName = ""
            .Filter = "部分係数(*.bks)|*.bks"
            ' PIR_BPATH is the starting folder for both .bks dialogs, and it is also passed to
            ' FILE_IO.GetFilePath after each choice.
            .InitialDirectory = PIR_BPATH
            .DefaultExt = ".bks"
        End With

        ' Cancelling leaves every form value unchanged, because nothing is read before this point.
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            'ファイル名に拡張子".bks"を含む場合、file1.bksのformatで選択
            Fname = OpenFileDialog1.FileName
        Else
            Fname = ""
            Exit Sub
        End If

        ' Called with the chosen full name together with PIR_BPATH and PIR_BTitle, before the file
        ' is opened.
        Call FILE_IO.GetFilePath(Fname, PIR_BPATH, PIR_BTitle)

        '部分係数データ取込み
        Call Open_B_KS_2007(Fname, 0)

        ' Set_BKS_Data_2007 follows the load; it is the same call the combo handler makes after a
        ' selection change, so the loaded data appears under the current Cmb_KB selections.
        Call Set_BKS_Data_2007()

    End Sub
    ''' <summary>
    ''' Saves the form's .bks data under a name chosen by the user, asking before it replaces an
    ''' existing file.
    ''' </summary>
    Private Sub Btn_gm0025_Click(sender As Object, e As EventArgs) Handles Btn_gm0025.Click
        '***********************************************************************************************/
        '*  機能         部分係数データファイルの保存処理                                               */
        '*  関数名　 　  Private Sub Btn_gm0025_Click                                                    */
        '*  引数     　  sender         I  :                                                             */
        '*  　　     　  e              I  :                                                             */
        '*  戻り値　 　  なし                                                                            */
        '*  備考　   　  なし                                                                            */
        '*  履歴　   　  1.0版         2014.12.01                                                       */
        '***********************************************************************************************/
        '<VB2PHP>
        '[引数の型.対象クラス名:"FrmMain",関数名:"Btn_gm0025_Click",引数:["System.Windows.Forms.Button","System.EventArgs"]]
        '</VB2PHP>

        Dim Ret As Integer
        ' Ret is 0 by default, so the dialog loop runs at least once. Get_BKS_Data_2007 collects
        ' the form data before the dialog opens, so the data is already gathered even if the user
        ' then cancels.
        Dim Fname As String = ""

        'パラメータデータの吸い上げ
        Call Get_BKS_Data_2007()

        'ファイル名を付けて保存
        Do While Ret = 0
            With SaveFileDialog1
                .AddExtension = True
                ' On a repeat pass Fname holds the name rejected with No, without its extension,
                ' so the dialog offers it again for editing.
                .FileName = Fname
                .Filter = "部分係数(*.bks)|*.bks"
                .InitialDirectory = PIR_BPATH
                .DefaultExt = ".bks"
                ' The dialog's own overwrite prompt is off because the loop asks its own
                ' Yes/No/Cancel question below.
                .OverwritePrompt = False
            End With

            If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Fname = SaveFileDialog1.FileName
            Else
                Fname = ""
                Exit Sub
            End If

            ' Dir returns an empty string when no file has that name, so only an existing file
            ' leads to the question.
            If Dir(Fname) <> "" And Fname <> "" Then
                ' Strings.Left drops the last four characters, the ".bks" extension, so "plan.bks"
                ' appears in the question as "plan".
                Ret = MsgBox("既存の［" & Strings.Left(Fname, Len(Fname) - 4) & "］に上書きしますか？", _
                    MsgBoxStyle.YesNoCancel + MsgBoxStyle.Exclamation, "CHECK")
                ' Yes sets Ret to 1, which ends the loop and overwrites the file. No strips the
                ' extension, sets Ret back to 0 and shows the dialog again. Cancel leaves without
                ' saving.
                If Ret = DialogResult.Yes Then
                    Ret = 1
                ElseIf Ret = DialogResult.No Then
                    Fname = Strings.Left(Fname, Len(Fname) - 4)
                    Ret = 0
                Else
                    Exit Sub
                End If
            Else
                ' A new file name needs no question, so Ret 1 ends the loop at once.
                Ret = 1
            End If

        Loop

        ' GetFilePath runs only after a name has been accepted, so a cancelled save passes nothing
        ' to it.
        Call FILE_IO.GetFilePath(Fname, PIR_BPATH, PIR_BTitle)

        'ファイルの保存
        Call Save_B_KS_2007(Fname)

    End Sub
    ''' <summary>
    ''' Clicking a pile grid cell stores its row as a 1-based number in the pointer for that grid,
    ''' so row index 0 becomes 1.
    ''' </summary>
    Private Sub GridofPile0_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridofPile0.CellClick, GridofPile1.CellClick
        '***************************************************************************************/
        '*  機能    　  杭グリッドでクリック処理                                                */
        '*  関数名    　Private Sub GridofPile0_CellClick                                         */
        '*  引数       　sender                     I: オブジェクト                             */
        '*                e                          I: イベント                                 */
        '*  戻り値     　なし                                                                   */
        '*  備考      　なし                                                                    */
        '*  履歴　     　1.0版       2016.08. 1                                                 */
        '***********************************************************************************************/
        '<VB2PHP>
        '[引数の型.対象クラス名:"FrmMain",関数名:"GridofPile0_CellClick",引数:["GARDENIA.VisualStyle.Controls.GARDENIA_GRID","System.Windows.Forms.DataGridViewCellEventArgs"]]
        '</VB2PHP>

        Dim Obj As AEC_GRID = sender
        ' Mid$ from the eleventh character of "GridofPile0" or "GridofPile1" gives 0 for the first
        ' grid (T side) or 1 for the second (Y side).
        Dim Index As Integer = Val(Mid$(Obj.Name, 11))

        If Index = 0 Then
            T_RealP = GridofPile(Index).CurrentCell.RowIndex + 1

        Else
            Y_RealP = GridofPile(Index).CurrentCell.RowIndex + 1
        End If


    End Sub
    ''' <summary>
    ''' Runs after an edit ends. When CellLeave rejected the value it set Err_Flg, and this handler
    ''' puts back the spacing that the position array still holds.
    ''' </summary>
    Private Sub GridofPile0_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles GridofPile0.CellEndEdit, GridofPile1.CellEndEdit
        '***************************************************************************************/
        '*  機能    　  杭グリッドでCell移動処理                                                */
        '*  関数名    　Private Sub GridofPile0_CellEndEdit                                       */
        '*  引数       　sender                     I: オブジェクト                             */
        '*                e                          I: イベント                                 */
        '*  戻り値     　なし                                                                   */
        '*  備考      　なし                                                                    */
        '*  履歴　     　1.0版       2016.07.27                                                 */
        '***********************************************************************************************/
        '<VB2PHP>
        '[引数の型.対象クラス名:"FrmMain",関数名:"GridofPile0_CellEndEdit",引数:["GARDENIA.VisualStyle.Controls.GARDENIA_GRID","System.Windows.Forms.DataGridViewCellEventArgs"]]
        '</VB2PHP>

        Dim Obj As AEC_GRID = sender
        Dim Index As Integer = Val(Mid$(Obj.Name, 11))

        If Index = 0 Then

            '間隔の入力制限
            If GridofPile(Index).Err_Flg = True Then
                ' The spacing is rebuilt from the unchanged positions: with T_Pos(0)=0 and
                ' T_Pos(1)=1.5, row 0 shows "1.500" again. It must run before T_RealP moves,
                ' because T_RealP still points at the rejected row.
                GridofPile(Index).Rows(T_RealP - 1).Cells(0).Value = Format((T_Pos(T_RealP) - T_Pos(T_RealP - 1)), "#0.000")
            End If

            ' The pointer then follows the cell that now has focus, so the next CellLeave checks
            ' the right row.
            T_RealP = GridofPile(Index).CurrentCell.RowIndex + 1

        Else

            '間隔の入力制限
            If GridofPile(Index).Err_Flg = True Then
                GridofPile(Index).Rows(Y_RealP - 1).Cells(0).Value = Format((Y_Pos(Y_RealP) - Y_Pos(Y_RealP - 1)), "#0.000")
            End If

            Y_RealP = GridofPile(Index).CurrentCell.RowIndex + 1

        End If

    End Sub
    ''' <summary>
    ''' Entering a cell redraws the layout, marks the dimension and position for that row, and
    ''' refreshes any open display windows.
    ''' </summary>
    Private Sub GridofPile0_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles GridofPile0.CellEnter, GridofPile1.CellEnter
        '***************************************************************************************/
        '*  機能    　  杭グリッドでエンター処理                                                */
        '*  関数名    　Private Sub GridofPile0_CellEnter                                         */
        '*  引数       　sender                     I: オブジェクト                             */
        '*                e                          I: イベント                                 */
        '*  戻り値     　なし                                                                   */
        '*  備考      　なし                                                                    */
        '*  履歴　     　1.0版       2016.07.08                                                 */
        '***********************************************************************************************/
        '<VB2PHP>
        '[引数の型.対象クラス名:"FrmMain",関数名:"GridofPile0_CellEnter",引数:["GARDENIA.VisualStyle.Controls.GARDENIA_GRID","System.Windows.Forms.DataGridViewCellEventArgs"]]
        '</VB2PHP>

        Dim Obj As AEC_GRID = sender
        Dim Index As Integer = Val(Mid$(Obj.Name, 11))

        ' The full layout is redrawn first so that the row marks below are drawn on a fresh
        ' picture.
        Call Draw_BK.DrawBlock_Knt_Pos(Pic_bm(0), Pic_gm(0), Cmb_gm00, Chk_gm01, Opt_gm0001.Checked, Opt_gm0002.Checked, 1, 1, 33, 7)

        If Index = 0 Then
            T_RealP = GridofPile(Index).CurrentCell.RowIndex + 1
            ' DrawKuiSunpo is given the T row with 0 for Y here, and the Y row with 0 for T in the
            ' other branch, so only one direction is marked at a time.
            Call Draw_BK.DrawKuiSunpo(T_RealP, 0, Pic_bm(0), Pic_gm(0))

        Else
            Y_RealP = GridofPile(Index).CurrentCell.RowIndex + 1
            Call Draw_BK.DrawKuiSunpo(0, Y_RealP, Pic_bm(0), Pic_gm(0))
        End If


        ' DrawC_KuiPos is given the grid index, 0 for T and 1 for Y, and draws on the same picture
        ' after the row mark.
        Call Draw_BK.DrawC_KuiPos(Index, Pic_bm(0))

        ' frmBKDsp reloads the positions for the selected tab only while the pile-position menu
        ' item is checked and a tab is selected.
        If MenuItem_Dsp_KuiPos.Checked = True And Sel_TabC_Index >= 0 Then
            Call frmDsp_Show(True, True)
            Call frmBKDsp.Get_KuiPos_Data(Sel_TabC_Index, Sel_TabP_Index)
        End If

        If MenuItem_Dsp_Moshiki.Checked = True Then
            Call frmDsp_Show(True, True)

            ' With sw_KntPos at 0 the window is shown but Get_Wellerex_Data is not called.
            If sw_KntPos = 0 Then Exit Sub
            ' The two -1 arguments are passed as they are; the current tab and page indexes come
            ' from Sel_TabC_Index and Sel_TabP_Index.
            Call frmMSK.Get_Wellerex_Data(Sel_TabC_Index, Sel_TabP_Index, -1, -1)
        End If

    End Sub
    ''' <summary>
    ''' Checks an edited spacing when the cell loses focus. The row's new position T_Pos(R-1) +
    ''' spacing must lie between the previous and next piles and must not equal either of them. Only
    ''' then are the array and the next row's spacing updated.
    ''' </summary>
    Private Sub GridofPile0_CellLeave(sender As Object, e As DataGridViewCellEventArgs) Handles GridofPile0.CellLeave, GridofPile1.CellLeave
        '***************************************************************************************/
        '*  機能    　  杭グリッドでCellからの移動時処理                                        */
        '*  関数名    　Private Sub GridofPile0_CellLeave                                         */
        '*  引数       　sender                     I: オブジェクト                             */
        '*                e                          I: イベント                                 */
        '*  戻り値     　なし                                                                   */
        '*  備考      　なし                                                                    */
        '*  履歴　     　1.0版       2016.08. 1                                                 */
        '***********************************************************************************************/
        '<VB2PHP>
        '[引数の型.対象クラス名:"FrmMain",関数名:"GridofPile0_CellLeave",引数:["GARDENIA.VisualStyle.Controls.GARDENIA_GRID","System.Windows.Forms.DataGridViewCellEventArgs"]]
        '</VB2PHP>

        Dim Obj As AEC_GRID = sender
        Dim Index As Integer = Val(Mid$(Obj.Name, 11))

        ' Nothing happens while that direction has no piles (Kui_P is 0) or while
        ' Include.SAVEDATA_Pil is True.
        If Kui_P(Index) <> 0 Then
            If Include.SAVEDATA_Pil = True Then Exit Sub

            If Index = 0 Then

                ' EditedFormattedValue gives the text as typed even though the edit is not yet
                ' committed to the cell's Value.
                Moji = Val(GridofPile(Index).Rows(T_RealP - 1).Cells(0).EditedFormattedValue)
                ' And binds tighter than Or, so the 0.001 tolerance applies only to the
                ' upper-bound test. With T_Pos(R-1)=0 and T_Pos(R+1)=3, a spacing of 3.0005 passes
                ' and 3.5 is rejected, and so is any negative spacing.
                If Val(Moji) < 0 Or T_Pos(T_RealP - 1) > T_Pos(T_RealP - 1) + Val(Moji) Or T_Pos(T_RealP + 1) < T_Pos(T_RealP - 1) + Val(Moji) _
                    And (Math.Abs(T_Pos(T_RealP + 1) - T_Pos(T_RealP - 1) - Val(Moji)) >= 0.001) Then
                    ' The message shows the allowed range from 0 up to the gap to the next pile,
                    ' for example "0～3の範囲で入力して下さい" (enter within 0～3).
                    Moji = (T_Pos(T_RealP - 1) - T_Pos(T_RealP - 1)) & "～" & (T_Pos(T_RealP + 1) - T_Pos(T_RealP - 1)) & "の範囲で入力して下さい"
                    Call AS_MSG_BOX.AS_MSG(Moji, MsgBoxStyle.OkOnly, "メッセージ")
                    ' Err_Flg tells CellEndEdit to restore the old spacing. Focus goes back to the
                    ' grid, and the early Exit skips the redraw and Set_Knt_Pos.
                    GridofPile(Index).Err_Flg = True
                    GridofPile(Index).Focus()
                    Exit Sub

                Else

                    ' Positions are compared for exact equality, with no tolerance. The first row
                    ' is compared only with the next pile. The last row (T_RealP = Kui_P(0))
                    ' matches only when the spacing is 0. Middle rows are tested both ways, so
                    ' with T_Pos(0)=0 and T_Pos(2)=3, a spacing of 3 in row 1 is a duplicate.
                    If T_RealP = 1 Then
                        If T_Pos(T_RealP + 1) = T_Pos(T_RealP - 1) + Val(Moji) Then Jufuku(0) = 1

                    ElseIf T_RealP = Kui_P(0) Then
                        If T_Pos(T_RealP - 1) = T_Pos(T_RealP - 1) + Val(Moji) Then Jufuku(0) = 1

                    Else
                        If T_Pos(T_RealP - 1) = T_Pos(T_RealP - 1) + Val(Moji) _
                            Or T_Pos(T_RealP + 1) = T_Pos(T_RealP - 1) + Val(Moji) Then Jufuku(0) = 1

                    End If

                End If

                ' Jufuku(0) is cleared right after the message, so the next leave starts without a
                ' duplicate flag; Err_Flg stays set for CellEndEdit.
                If Jufuku(0) = 1 Then
                    Moji = "同じ位置に配置することはできません"
                    Call AS_MSG_BOX.AS_MSG(Moji, MsgBoxStyle.OkOnly, "メッセージ")
                    GridofPile(Index).Err_Flg = True
                    GridofPile(Index).Focus()
                    Jufuku(0) = 0
                    Exit Sub

                Else
                    ' The commit rewrites the cell with three decimals, moves T_Pos(R), and
                    ' recomputes the next row's spacing so the following pile keeps its absolute
                    ' position. With T_Pos 0, 1, 3 and row 1 changed to 1.5, T_Pos(1) becomes 1.5
                    ' and row 2 shows "1.500".
                    GridofPile(Index).Rows(T_RealP - 1).Cells(0).Value = Format(Val(Moji), "#0.000")
                    T_Pos(T_RealP) = T_Pos(T_RealP - 1) + Val(Moji)
                    ' The last row has no following row, so the next row's spacing is written only
                    ' while T_RealP is below RowCount.
                    If T_RealP < GridofPile(Index).RowCount Then GridofPile(Index).Rows(T_RealP).Cells(0).Value = Format((T_Pos(T_RealP + 1) - T_Pos(T_RealP)), "#0.000")

                End If

            Else
                ' The Y grid uses the same range rule and message as the T grid, with Y_Pos and
                ' Y_RealP.
                Moji = Val(GridofPile(Index).Rows(Y_RealP - 1).Cells(0).EditedFormattedValue)
                If Val(Moji) < 0 Or Y_Pos(Y_RealP - 1) > Y_Pos(Y_RealP - 1) + Val(Moji) Or Y_Pos(Y_RealP + 1) < Y_Pos(Y_RealP - 1) + Val(Moji) _
                    And (Math.Abs(Y_Pos(Y_RealP + 1) - Y_Pos(Y_RealP - 1) - Val(Moji)) >= 0.001) Then
                    Moji = (Y_Pos(Y_RealP - 1) - Y_Pos(Y_RealP - 1)) & "～" & (Y_Pos(Y_RealP + 1) - Y_Pos(Y_RealP - 1)) & "の範囲で入力して下さい"
                    Call AS_MSG_BOX.AS_MSG(Moji, MsgBoxStyle.OkOnly, "メッセージ")
                    GridofPile(Index).Err_Flg = True
                    GridofPile(Index).Focus()
                    Exit Sub

                Else

                    ' Unlike the T grid, the duplicate test here runs only while both Jufuku flags
                    ' are 0.
                    If Jufuku(0) = 0 And Jufuku(1) = 0 Then
                        ' As in the first grid, the first row is compared only with the following
                        ' pile and the last row only with a zero spacing.
                        If Y_RealP = 1 Then
                            If Y_Pos(Y_RealP + 1) = Y_Pos(Y_RealP - 1) + Val(Moji) Then Jufuku(1) = 1
                        ElseIf Y_RealP = Kui_P(1) Then
                            If Y_Pos(Y_RealP - 1) = Y_Pos(Y_RealP - 1) + Val(Moji) Then Jufuku(1) = 1
                        ElseIf Y_Pos(Y_RealP - 1) = Y_Pos(Y_RealP - 1) + Val(Moji) _
                            Or Y_Pos(Y_RealP + 1) = Y_Pos(Y_RealP - 1) + Val(Moji) Then
                            Jufuku(1) = 1
                        End If

                    End If

                    ' As in the T grid, the flag is cleared after the message and Err_Flg is left
                    ' for CellEndEdit.
                    If Jufuku(1) = 1 Then
                        Moji = "同じ位置に配置することはできません"
                        Call AS_MSG_BOX.AS_MSG(Moji, MsgBoxStyle.OkOnly, "メッセージ")
                        GridofPile(Index).Err_Flg = True
                        GridofPile(Index).Focus()
                        Jufuku(1) = 0
                        Exit Sub
                    End If

                    ' The commit works the same way as in the T grid: the cell gets three
                    ' decimals, Y_Pos(R) moves, and the next row's spacing is rebuilt from
                    ' Y_Pos(R+1).
                    GridofPile(Index).Rows(Y_RealP - 1).Cells(0).Value = Format(Val(Moji), "#0.000")
                    Y_Pos(Y_RealP) = Y_Pos(Y_RealP - 1) + Val(Moji)
                    If Y_RealP < GridofPile(Index).RowCount Then GridofPile(Index).Rows(Y_RealP).Cells(0).Value = Format((Y_Pos(Y_RealP + 1) - Y_Pos(Y_RealP)), "#0.000")
                End If

            End If

            ' Reached only after a commit in either grid, because every rejection exits earlier;
            ' the layout is redrawn with the new positions.
            Call Draw_BK.DrawBlock_Knt_Pos(Pic_bm(0), Pic_gm(0), Cmb_gm00, Chk_gm01, Opt_gm0001.Checked, Opt_gm0002.Checked, 1, 1, 33, 7)

            If MenuItem_Dsp_KuiPos.Checked = True And Sel_TabC_Index >= 0 Then
                Call frmDsp_Show(True, True)
            End If
            If MenuItem_Dsp_Moshiki.Checked = True Then
                Call frmDsp_Show(True, True)
            End If

            ' Set_Knt_Pos(1) is the last step, after the arrays and both display windows have been
            ' updated.
            Call Set_Knt_Pos(1)
        End If


    End Sub
    ''' <summary>
    ''' Draws the joint-condition picture for the combo that gains focus, so the figure matches the
    ''' control being edited.
    ''' </summary>
    Private Sub Cmb_gm0001_Enter(sender As Object, e As EventArgs) Handles Cmb_gm0002.Enter, Cmb_gm0001.Enter
        '***********************************************************************************************/
        '*  機能         接合条件の表示                                                                 */
        '*  関数名　 　  Private Sub Cmb_gm0001_Enter                                                    */
        '*  引数     　  sender        I  :コンボボックス                                               */
        '*  　　     　  e             I  :                                                             */
        '*  戻り値　 　  なし                                                                            */
        '*  備考　   　  なし                                                                            */
        '*  履歴　   　  1.0版         2016.07.27                                                       */
        '***********************************************************************************************/
        '<VB2PHP>
        '[引数の型.対象クラス名:"FrmMain",関数名:"Cmb_gm0001_Enter",引数:["System.Windows.Forms.ComboBox","System.EventArgs"]]
        '</VB2PHP>

        Dim Obj As ComboBox = sender
        ' Mid$ from the seventh character reads "0001" or "0002", which Val turns into 1 or 2.
        Dim Index As Integer = Val(Mid$(Obj.Name, 7))

        If Index = 1 Then
            ' The first combo's selection goes in the third argument and the second combo's in the
            ' fourth; the other slot is passed as -1.
            Call Draw_BK.DrawKetsugo_Joken(Pic_bm(1), Pic_gm(1), Obj.SelectedIndex, -1)

        Else
            Call Draw_BK.DrawKetsugo_Joken(Pic_bm(1), Pic_gm(1), -1, Obj.SelectedIndex)

        End If

    End Sub
    ''' <summary>
    ''' Repeats the Enter drawing when the selection changes, so the picture follows both focus and
    ''' value.
    ''' </summary>
    Private Sub Cmb_gm0001_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb_gm0002.SelectedIndexChanged, Cmb_gm0001.SelectedIndexChanged
        '***********************************************************************************************/
        '*  機能         接合条件コンボの値変更時の処理                                                 */
        '*  関数名　 　  Private Sub Cmb_gm0001_SelectedIndexChanged                                     */
        '*  引数     　  sender        I  :接合条件選択用コンボボックス                                 */
        '*  　　     　  e             I  :                                                             */
        '*  戻り値　 　  なし                                                                            */
        '*  備考　   　  なし                                                                            */
        '*  履歴　   　  1.0版         2016.07.27                                                       */
        '***********************************************************************************************/
        '<VB2PHP>
        '[引数の型.対象クラス名:"FrmMain",関数名:"Cmb_gm0001_SelectedIndexChanged",引数:["System.Windows.Forms.ComboBox","System.EventArgs"]]
        '</VB2PHP>

        Dim Obj As ComboBox = sender
        Dim Index As Integer = Val(Mid$(Obj.Name, 7))

        If Index = 1 Then
            Call Draw_BK.DrawKetsugo_Joken(Pic_bm(1), Pic_gm(1), Obj.SelectedIndex, -1)

        Else
            Call Draw_BK.DrawKetsugo_Joken(Pic_bm(1), Pic_gm(1), -1, Obj.SelectedIndex)

        End If

    End Sub
    ''' <summary>
    ''' All seven calculation-condition check boxes only re-check whether the pile-layout tool
    ''' button may be enabled.
    ''' </summary>
    Private Sub Chk_gm0000_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_gm0004.CheckedChanged, Chk_gm0003.CheckedChanged, Chk_gm0006.CheckedChanged, Chk_gm0005.CheckedChanged, Chk_gm0002.CheckedChanged, Chk_gm0001.CheckedChanged, Chk_gm0000.CheckedChanged
        '***********************************************************************************************/
        '*  機能         計算条件   チェックボタン状態変更時の処理                                       */
        '*  関数名　 　  Private Sub Chk_gm0000_CheckedChanged                                           */
        '*  引数     　  sender        I  :チェックボックス                                             */
        '*  　　     　  e             I  :                                                             */
        '*  戻り値　 　  なし                                                                            */
        '*  備考　   　  なし                                                                            */
        '*  履歴　   　  1.0版         2016.07.27                                                       */
        '***********************************************************************************************/
        '<VB2PHP>       
        '[引数の型.対象クラス名:"FrmMain",関数名:"Chk_gm0000_CheckedChanged",引数:["System.Object","System.EventArgs"]]
        '</VB2PHP>

        Call Chk_Knt_Joken_ToolBt_Gyk_Enabled()
    End Sub
    ''' <summary>
    ''' Enables tool button and menu entry 5 only when at least one load case is selected and the
    ''' four required sizes are positive.
    ''' </summary>
    Private Sub Chk_Knt_Joken_ToolBt_Gyk_Enabled()
        '***********************************************************************************************/
        '*  機能         杭情報・杭配置の「入」データがあるかをチェック(常時・地震時を優先）し          */
        '*                入・入力最低限あれば杭配置用ボタンがEnable                                     */
        '*  関数名　 　  Private Sub Chk_Knt_Joken_ToolBt_Gyk_Enabled                                    */
        '*  引数     　  なし                                                                            */
        '*  戻り値　 　  なし                                                                            */
        '*  備考　   　  なし                                                                            */
        '*  履歴　   　  1.0版         2016.07.27                                                       */
        '***********************************************************************************************/

        Dim i, j, a As Integer
        ' k maps row i of Chk_gm01 to the first index of Chk_gm00: 0→1, 1→3, 2→0, 3→2.
        Dim k(3) As Integer
        k(0) = 1
        k(1) = 3
        k(2) = 0
        k(3) = 2

        a = 0
        ' Counts the checked Chk_gm00 boxes (7 columns each) only under checked Chk_gm01 rows.
        ' With Chk_gm01(0) checked and Chk_gm00(1,2) and Chk_gm00(1,5) checked, a = 2.
        For i = 0 To 3
            If Chk_gm01(i).Checked = True Then
                For j = 0 To 6
                    If Chk_gm00(k(i), j).Checked = True Then a += 1
                Next
            End If
        Next

        ' Both controls are disabled first and enabled only if every condition holds. An empty or
        ' non-numeric box gives Val 0 and keeps them disabled.
        ToolBt(5).Enabled = False
        ToolSt(5).Enabled = False
        '杭配置が一つでも有り、入力必須が全て入の場合 'Only 扶壁・橋台は必須
        If a <> 0 And Val(Txt_gm00(1).Text) > 0 And Val(Txt_gm00(2).Text) > 0 And Val(Txt_Pil(0).Text) > 0 And Val(Txt_Pil(1).Text) > 0 Then
            ToolBt(5).Enabled = True
            ToolSt(5).Enabled = True
        End If

    End Sub
    ''' <summary>
    ''' Adds or removes the tab pages tied to Opt_gm0010 and Opt_gm0023, renames the load-case check
    ''' boxes, and sets tool button 8.
    ''' </summary>
    Private Sub Opt_gm0010_CheckedChanged(sender As Object, e As EventArgs) Handles Opt_gm0023.CheckedChanged, Opt_gm0009.CheckedChanged, Opt_gm0008.CheckedChanged, Opt_gm0010.CheckedChanged
        '***********************************************************************************************/
        '*  機能         終局状態検討の判定                                                             */
        '*  関数名　 　  Private Sub Opt_gm0010_CheckedChanged                                           */
        '*  引数     　  sender         I  :                                                            */
        '*  　　     　  e              I  :                                                            */
        '*  戻り値　 　  なし                                                                           */
        '*  備考　   　  なし                                                                           */
        '*  履歴　   　  1.0版         2016.07.27                                                      */
        '***********************************************************************************************/
        '<VB2PHP>
        '[引数の型.対象クラス名:"FrmMain",関数名:"Opt_gm0010_CheckedChanged",引数:["System.Object","System.EventArgs"]]
        '</VB2PHP>

        Dim i As Integer
        Dim Flg As Integer = 0

        '終局状態    関係しているタブの追加
        If Opt_gm0010.Checked = True Then
            ' The search by page Name stops Tab_P003 from being added twice. TabPages.Add appends
            ' at the end, so the page order depends on the order in which the options are turned
            ' on.
            For i = 0 To Tab_gm(0).TabPages.Count - 1
                If Tab_gm(0).TabPages(i).Name = "Tab_P003" Then
                    Flg = 1
                    Exit For
                End If
            Next
            If Flg = 0 Then Tab_gm(0).TabPages.Add(Tab_P003)

        Else
            For i = 0 To Tab_gm(0).TabPages.Count - 1
                If Tab_gm(0).TabPages(i).Name = "Tab_P003" Then
                    Flg = 1
                    Exit For
                End If
            Next
            ' Remove runs only when the page was found, so turning off an option whose page is
            ' absent does nothing.
            If Flg <> 0 Then Tab_gm(0).TabPages.Remove(Tab_P003)
        End If

        ' Flg must be reset here, or a Tab_P003 match would hide a missing Tab_P005.
        Flg = 0
        '強制入力判定    関係しているタブの追加
        If Opt_gm0023.Checked = True Then
            For i = 0 To Tab_gm(0).TabPages.Count - 1
                If Tab_gm(0).TabPages(i).Name = "Tab_P005" Then
                    Flg = 1
                    Exit For
                End If
            Next
            If Flg = 0 Then Tab_gm(0).TabPages.Add(Tab_P005)

        Else
            For i = 0 To Tab_gm(0).TabPages.Count - 1
                If Tab_gm(0).TabPages(i).Name = "Tab_P005" Then
                    Flg = 1
                    Exit For
                End If
            Next
            If Flg <> 0 Then Tab_gm(0).TabPages.Remove(Tab_P005)

        End If

        '終局状態・強制入力の連動項目
        If Opt_gm0010.Checked = True Or Opt_gm0023.Checked = True Then
            ' Rows 0 to 3 of Chk_gm00 get new labels in columns 0, 1 and 3 when either option is
            ' on: "永続状態" (persistent situation) and "レベル１地震動" (level 1 earthquake motion) replace
            ' "常時" (normal) and "地震時" (seismic); columns 2, 4, 5 and 6 keep their text.
            For i = 0 To 3
                Chk_gm00(i, 0).Text = "永続状態"
                Chk_gm00(i, 1).Text = "レベル１地震動"
                Chk_gm00(i, 3).Text = "クレーン設置時（レベル１地震動）"
            Next

        Else
            For i = 0 To 3
                Chk_gm00(i, 0).Text = "常時"
                Chk_gm00(i, 1).Text = "地震時"
                Chk_gm00(i, 3).Text = "クレーン設置時（地震時）"
            Next

        End If

        ' FrmM_GnkJkn receives both option states on every change, whichever option raised the
        ' event.
        FrmM_GnkJkn.Set_GnkName(Opt_gm0010.Checked, Opt_gm0023.Checked)

        ' Opt_gm0008 raises this handler but is not in the expression, so checking it alone leaves
        ' tool button 8 and menu entry 8 disabled.
        ToolBt(8).Enabled = Opt_gm0009.Checked Or Opt_gm0010.Checked Or Opt_gm0023.Checked
        ToolSt(8).Enabled = Opt_gm0009.Checked Or Opt_gm0010.Checked Or Opt_gm0023.Checked

    End Sub
    Private Sub Opt_gm0004_CheckedChanged(sender As Object, e As EventArgs) Handles Opt_gm0004.CheckedChanged, Opt_gm0005.CheckedChanged
        '*************************************************************************************************/
        '*  機能     門柱(右岸の確認用）表示や機能の有無をチェック                                        */
        '*  関数名   Private Sub Opt_gm0004_CheckedChanged                                                */
        '*  引数     sender              I   : オブジェクト                                              */
        '*           e                   I   : イベント　                                                */
        '*  戻り値   なし                                                                                */
        '*  備考     なし                                                                                */
        '*  履歴     1.0版         2016.08. 1                                                            */
        '*************************************************************************************************/
        '<VB2PHP>       
        '[引数の型.対象クラス名:"FrmMain",関数名:"Opt_gm0004_CheckedChanged",引数:["System.Object","System.EventArgs"]]
        '</VB2PHP>

        Call Set_WBan_Enabled()

    End Sub
    ''' <summary>
    ''' All four controls stay disabled while W_Wide is 0. W_Wide is refreshed in Leave_Txt_gm00
    ''' when index 1, 2 or 5 is left. Gpb_gm0009 follows Opt_gm0005, and the other three follow
    ''' Opt_gm0004.
    ''' </summary>
    Private Sub Set_WBan_Enabled()
        '*********************************************************************************************************/
        '*  機能        右岸隅角部設定の表示判断                                                                 */
        '*  関数名     　Private Sub Set_WBan_Enabled()                                                          */
        '*  引数       　なし                                                                                   */
        '*  戻り値     　なし                                                                                   */
        '*  備考      　なし                                                                                    */
        '*  履歴　     　1.0版       2016.01.06                                                                  */
        '***********************************************************************************************/
        '<VB2PHP>
        '[引数の型.対象クラス名:"FrmMain",関数名:"Set_WBan_Enabled",引数:""]
        '</VB2PHP>

        Gpb_gm0009.Enabled = ((W_Wide <> 0) And Opt_gm0005.Checked)
        Gpb_gm0024.Enabled = ((W_Wide <> 0) And Opt_gm0004.Checked)
        Lbl_gm0032.Enabled = ((W_Wide <> 0) And Opt_gm0004.Checked)
        Cmb_gm0002.Enabled = ((W_Wide <> 0) And Opt_gm0004.Checked)

    End Sub
    Private Sub Txt_gm_JointBan_Enter(sender As Object, e As EventArgs) Handles Txt_gm0016.Enter, Txt_gm0015.Enter, Txt_gm0014.Enter, Txt_gm0013.Enter, Txt_gm0012.Enter
        '***********************************************************************************************/
        '*  機能         継手板番号表示画像を張る用にセル番号の移動                                     */
        '*  関数名　 　  Private Sub Txt_gm_JointBan_Enter                                              */
        '*  引数     　  sender        I  : オブジェクト                                                */
        '*  　　     　  e             I  :                                                             */
        '*  戻り値　 　  なし                                                                            */
        '*  備考　   　  なし                                                                            */
        '*  履歴　   　  1.0版         2016.07.27                                                       */
        '***********************************************************************************************/
        '<VB2PHP>
        '[引数の型.対象クラス名:"FrmMain",関数名:"Txt_gm_JointBan_Enter",引数:["System.Windows.Forms.TextBox","System.EventArgs"]]
        '</VB2PHP>

        Dim Obj As TextBox = sender
        ' Mid$(Name, 9, 2) reads "12" to "16", so Zmy runs from 1 for Txt_gm0012 to 5 for
        ' Txt_gm0016. The value in Txt_gm0014 is passed along every time.
        Dim Zmy As Integer = Val(Mid$(Obj.Name, 9, 2)) - 11
        Call Draw_BK.Draw_JointBan(Pic_bm(1), Pic_gm(1), Zmy, Val(Txt_gm0014.Text))

    End Sub
    Private Sub Gpb_gm_JointBan_MouseEnter(sender As Object, e As EventArgs) Handles Gpb_gm0010.MouseEnter, Gpb_gm0011.MouseEnter
        '***********************************************************************************************/
        '*  機能         継手板番号表示画像を張る用にセル番号の移動                                     */
        '*  関数名　 　  Private Sub Gpb_gm_JointBan_MouseEnter                                          */
        '*  引数     　  sender        I  : オブジェクト                                                */
        '*  　　     　  e             I  :                                                             */
        '*  戻り値　 　  なし                                                                            */
        '*  備考　   　  なし                                                                            */
        '*  履歴　   　  1.0版         2016.07.27                                                       */
        '***********************************************************************************************/
        '<VB2PHP>
        '[引数の型.対象クラス名:"FrmMain",関数名:"Gpb_gm_JointBan_MouseEnter",引数:["System.Windows.Forms.GroupBox","System.EventArgs"]]
        '</VB2PHP>

        Dim Obj As GroupBox = sender

        ' Only Gpb_gm0010 draws, with number 0; Gpb_gm0011 raises this handler but the test lets
        ' it do nothing.
        If Val(Mid$(Obj.Name, 9, 2)) = 10 Then
            Call Draw_BK.Draw_JointBan(Pic_bm(1), Pic_gm(1), 0, Val(Txt_gm0014.Text))
        End If

    End Sub
    Private Sub Chk_gm0010_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_gm0083.CheckedChanged, Chk_gm0082.CheckedChanged, Chk_gm0081.CheckedChanged, Chk_gm0080.CheckedChanged
        '***********************************************************************************************/
        '*  機能         杭配置・配置図のフォーカス移動処理                                             */
        '*  関数名　 　  Private Sub Chk_gm0010_CheckedChanged                                           */
        '*  引数     　  sender        I  :チェックボタン                                              */
        '*  　　     　  e             I  :                                                             */
        '*  戻り値　 　  なし                                                                            */
        '*  備考　   　  なし                                                                            */
        '*  履歴　   　  1.0版         2016.07.27                                                       */
        '***********************************************************************************************/
        '<VB2PHP>
        '[引数の型.対象クラス名:"FrmMain",関数名:"Chk_gm0010_CheckedChanged",引数:["System.Windows.Forms.CheckBox","System.EventArgs"]]
        '</VB2PHP>

        Dim Obj As CheckBox = sender
        ' The tenth character of "Chk_gm0080" to "Chk_gm0083" gives the slot 0 to 3 in Cmb_gm00
        ' and Gpb_gm00.
        Dim Index As Integer = Val(Mid$(Obj.Name, 10, 1))

        Call Set_Chk_gm00_Enabled(Obj, Index)

    End Sub
    ''' <summary>
    ''' Enables the combo and group box in slot Index together with the check box, then redraws.
    ''' Cmb_gm00 is also passed to the drawing, so the layout follows the new state.
    ''' </summary>
    Private Sub Set_Chk_gm00_Enabled(Chk As CheckBox, Index As Integer)
        '***********************************************************************************************/
        '*  機能         杭配置指定時のチェックボックス状態の移動                                       */
        '*  関数名　 　  Private Sub Set_Chk_gm00_Enabled                                                */
        '*  引数     　  Chk           I  : チェックボタン                                              */
        '*  　　     　  Index         I  : 配列番号                                                    */
        '*  戻り値　 　  なし                                                                            */
        '*  備考　   　  なし                                                                            */
        '*  履歴　   　  1.0版         2016.07.27                                                       */
        '***********************************************************************************************/
        Cmb_gm00(Index).Enabled = Chk.Checked
        Gpb_gm00(Index).Enabled = Chk.Checked

        Call Draw_BK.DrawBlock_Knt_Pos(Pic_bm(0), Pic_gm(0), Cmb_gm00, Chk_gm01, Opt_gm0001.Checked, Opt_gm0002.Checked, 1, 1, 33, 7)

        ' As in the other pile handlers, the display window is refreshed only when its menu item
        ' is checked and a tab is selected.
        If MenuItem_Dsp_KuiPos.Checked = True And Sel_TabC_Index >= 0 Then
            Call frmDsp_Show(True, True)
        End If

    End Sub
    ''' <summary>
    ''' Writes the load-case names to the file "KJ_Name". The file is replaced each time and encoded
    ''' in Shift-JIS.
    ''' </summary>
    Private Sub Save_KJ_Name()
        '*****************************************************************************************/
        '*  機能     常時・地震時の名称をシステムファイルKJ_Nameに保存                           */
        '*  関数名   Private Sub Save_KJ_Name                                                    */
        '*  引数     なし                                                                        */
        '*  　　     なし                                                                        */
        '*  戻り値   なし                                                                        */
        '*  備考     なし                                                                        */
        '*  履歴     1.0版         2014.07.08                                                   */
        '****************************************************************************************/
        '<VB2PHP>
        '[引数の型.対象クラス名:"FrmMain",関数名:"Save_KJ_Name",引数:""]
        '</VB2PHP>

        Dim i As Integer
        Dim Moji As String

        Try
            ' "KJ_Name" is a relative path, so it is resolved against the process's current
            ' directory, not the folder used for .bks files.
            Using sw = New System.IO.StreamWriter("KJ_Name", False, System.Text.Encoding.GetEncoding("Shift-JIS"))

                ' The first line holds Blgdata.sw_Kj converted by StrTool.ValToStr with "0" and
                ' 11.
                Moji = StrTool.ValToStr(Blgdata.sw_Kj, "0", 11)
                sw.WriteLine(Moji)

                ' The lines follow a fixed order: 28 lines of Kj_Nm (4 rows × 7 columns, row by
                ' row), then 3 lines of BK_Nm, 32 lines in all with the first. Any reader must
                ' take them in the same order.
                For i = 0 To 3
                    For j As Integer = 0 To 6
                        Moji = Blgdata.Kj_Nm(i, j)
                        sw.WriteLine(Moji)
                    Next
                Next

                For i = 0 To 2
                    Moji = Blgdata.BK_Nm(i)
                    sw.WriteLine(Moji)
                Next

            End Using

        Catch ex As Exception
            ' Any exception ends the method without a message; Using has already closed the
            ' writer, so lines written before the failure stay in the file.
            Exit Sub
        End Try


    End Sub
    ''' <summary>
    ''' Six options share this handler, and each one enables or disables one Cmb_gm02 combo.
    ''' </summary>
    Private Sub Opt_gm0011_CheckedChanged(sender As Object, e As EventArgs) Handles Opt_gm0017.CheckedChanged, Opt_gm0015.CheckedChanged, Opt_gm0014.CheckedChanged, Opt_gm0013.CheckedChanged, Opt_gm0012.CheckedChanged, Opt_gm0011.CheckedChanged
        Dim Obj As RadioButton = sender
        ' "/" is floating division and assigning the result to Integer rounds it. Opt_gm0011 gives
        ' digit 1 and slot 0; Opt_gm0013 gives (3-1)/2 = 1; Opt_gm0015 gives 2.
        Dim Index As Integer = (Val(Mid$(Obj.Name, 10, 1)) - 1) / 2
        Dim No As Integer = (Val(Mid$(Obj.Name, 10, 1)) - 1) Mod 2

        ' The combo follows the second option of its pair, Opt_gm02(Index, 1), not the sender, so
        ' both options of a pair produce the same result.
        Cmb_gm02(Index).Enabled = Opt_gm02(Index, 1).Checked
    End Sub

End Class
