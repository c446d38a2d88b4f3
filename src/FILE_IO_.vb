' Saves, opens and creates the program's design data, and keeps a four-entry recent-files list in
' the application's registry settings. A save writes several text and XML files into the working
' folder PIR_CPATH and zips it into a .prz archive. It then updates the recent list, the
' PIR_FPath/PIR_FTitle globals and the main form title. An open unzips a .prz back into that
' folder, or reads an older .pr3/.pr2/.pir file directly and sets ZIP_SW to 1. The main form title
' carries state: it is pir_newName for unsaved new data and otherwise frmMainName plus the file
' title, which File_Save cuts back out to get the name to save under. Opening and creating call
' SaveCheck first, and recent-file changes always run OnRecentFileList, WriteRecentFile and
' GetRecentFile in that order.
Partial Module FILE_IO

    Public Const ThisApp As String = "PIR_SI3X"
    Public Const ThisApp_Web As String = "PIR_SI" '[2020/05/26]

    Public Const ThisKey As String = "Recent Files" '最近履歴
    ''' <summary>
    ''' Recent-file menu items, used at indexes 1 to 4; this code never touches index 0.
    ''' </summary>
    Public RecentFile() As ToolStripMenuItem '///// 4DIM
    ''' <summary>
    ''' SaveCheck reads only its Dirty field, where -1 means the data has unsaved changes.
    ''' </summary>
    Public FState As FormState
    Public k_sw As Integer
    Public Dirty_state As Integer

    '///// 印刷でつかう
    Public ErPg_St_No As Integer
    Public ErPg_Ed_No As Integer
    Public CtPg_St_No As Integer

    '///// システムバージョン (####([1970:0 or 2001:1](L+B)(F+O)(R+T)(水深：0-15))
    Public CAL_SYS_VER As Integer
    Public CHK_SYS_VER As Integer

    ''' <summary>
    ''' Full path of the file last saved or opened. File_SaveData clears it first and sets it again
    ''' only at its end.
    ''' </summary>
    Public Drag_FileName As String
    '//////////////////////////////////////////////////////////////////////

    '■ファイル名の取得
    Public Function GetFileName(ByVal FileName As String)
        ' Shows the save dialog preset with the given name, the .prz filter and PIR_FPath. It
        ' returns the chosen full path, or "" when the dialog is cancelled.
        Dim tempdata As String
        tempdata = FrmMain.SaveFileDialog1.DefaultExt '[2020/06/27]
        With FrmMain.SaveFileDialog1
            .AddExtension = True
            .FileName = FileName
            .Filter = "横桟橋設計計算3(*.prz)|*.prz"
            .InitialDirectory = PIR_FPath
            ' The dialog's own overwrite prompt is off because File_SaveAs asks that question
            ' itself.
            .OverwritePrompt = False
            .DefaultExt = ".prz"
        End With
        tempdata = FrmMain.SaveFileDialog1.DefaultExt '[2020/06/27]

        If FrmMain.SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            Return FrmMain.SaveFileDialog1.FileName
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' Splits a path into a folder that keeps its trailing separator and a file name. For example,
    ''' "C:\DATA\a.prz" has its last "\" at position 8, giving FPath "C:\DATA\" and FName "a.prz".
    ''' Empty input gives two empty strings.
    ''' </summary>
    Public Sub GetFilePath(ByVal Moji As String, ByRef FPath As String, ByRef FName As String)
        Dim i As Integer

        If Len(Moji) <= 0 Then
            FPath = ""
            FName = ""
            Exit Sub
        End If

        ' Scans backwards for the last "\" (or "/", as in Mono paths). If there is none, i ends at
        ' 0, so FPath is empty and FName is the whole string.
        For i = Len(Moji) To 1 Step -1
            If Mid(Moji, i, 1) = "\" Or Mid(Moji, i, 1) = "/" Then Exit For
        Next
        FPath = Mid(Moji, 1, i)
        FName = Mid(Moji, i + 1)
    End Sub
    '//////////////////////////////////////////////////////////////////////

    '■保存.......
    Public Function File_Save() As Integer
        ' Returns -1 when data was written and 0 otherwise. New data goes through File_SaveAs, and
        ' File_SaveAs returning False falls through to the final Return 0.
        Dim sw As Integer, FileName As String
        If FrmMain.Text = pir_newName Then
            If File_SaveAs() Then Return -1
        Else
            ' The title is frmMainName plus the bare file title, so cutting the prefix leaves for
            ' example "Pier1". FSW = 0 makes File_SaveData turn that into PIR_FPath + "Pier1.prz".
            FileName = Right(FrmMain.Text, Len(FrmMain.Text) - Len(frmMainName))
            sw = 0
            If FileName <> "" Then
                ' ZIP_SW becomes the last argument, so the recent list changes only when it is
                ' nonzero. That is the case after an older-format open or a new file, and it is
                ' cleared right after the first such save.
                File_SaveData(FileName, sw, ZIP_SW)

                '[2020/06/24] 強制圧縮
                ZIP_SW = 0
            Else
                Return 0
            End If
            Return -1
        End If
        Return 0
    End Function

    '■保存.......名前をつける
    Public Function File_SaveAs()
        ' Returns True after writing and False on any cancel. It starts from "Untitled.prz" for
        ' new data, or else from the name held in the title.
        Dim sw As Integer, FileName As String
        If FrmMain.Text = pir_newName Then
            FileName = "Untitled.prz" '[2020/06/01]
        Else
            FileName = Right(FrmMain.Text, Len(FrmMain.Text) - Len(frmMainName)) 'frmMainName
        End If
        Do
            FileName = GetFileName(FileName)
            If FileName = "" Then Return False
            ' Dir returns a name only when the chosen file exists, so only existing files raise
            ' the overwrite question. A new path sets sw = 1 and leaves the loop.
            If Dir(FileName, vbNormal) <> "" Then
                Moji = "既存の［" + Left(FrmMain.SaveFileDialog1.FileName, Len(FrmMain.SaveFileDialog1.FileName) - 4) + "］に上書きしますか？"
                sw = AS_MSG("既存の［" + Left(FrmMain.SaveFileDialog1.FileName, Len(FrmMain.SaveFileDialog1.FileName) - 4) + "］に上書きしますか？", vbQuestion + vbCritical + vbYesNoCancel, "CHECK")
                If sw = vbYes Then
                    sw = 1
                    Exit Do
                Else
                    ' On No, the ".prz" is cut off and the loop shows the dialog again with
                    ' that name. Cancel stops without saving.
                    If sw = vbNo Then
                        FileName = Left(FrmMain.SaveFileDialog1.FileName, Len(FrmMain.SaveFileDialog1.FileName) - 4)
                        sw = 0
                    Else
                        Return False
                    End If
                End If
            Else
                sw = 1
                Exit Do
            End If
        Loop Until sw <> 0
        ' FSW = 1 because the dialog already gave a full path with its extension. The last
        ' argument 1 always adds that path to the recent list.
        If FileName = "" Then Return False Else File_SaveData(FileName, 1, 1)
        Return True
    End Function

    '■保存データの書き込み
    '　有分布荷重の影響
    Public Sub File_SaveData(ByVal StrFileName As String, ByVal FSW As Integer, ByVal sw As Integer)
        ' All data sets are first written as files into PIR_CPATH, and only then is that folder
        ' zipped into StrFileName. The method then updates the recent list, the path globals and
        ' the title, and writes one more XML copy beside the archive.
        Dim Fname As String
        Dim FPath As String
        Dim FTitle As String

        Drag_FileName = ""

        '///// テキスト化
        SaveFileAs(PIR_CPATH + "PR3_Data.txt", 0)

        '[2020/05/27]
        Save_Horo_Data_PCK_Cstm(PIR_CPATH + "Hor_Data.txt")

        SaveFileAs_KuiSgn(PIR_CPATH + "PNY_Data.txt")
        SaveFileAs_KuiPST(PIR_CPATH + "PST_Data.txt")

        '///// 新XML化
        Set_Write_XML(PIR_CPATH + "IFM_Data.txt", RCJXML, Blgdata)

        '///// 圧縮
        If FSW = 0 Then
            ' A bare name gets the current folder and extension, for example "C:\DATA\" + "Pier1"
            ' + ".prz".
            StrFileName = PIR_FPath + StrFileName + ".prz"
        End If

        ' The archive is built from the files written above, so those writes have to come before
        ' this call.
        Call File_to_Zip(PIR_PATH, PIR_CPATH, StrFileName)

        If sw <> 0 Then
            UpdateFileMenu(StrFileName)
        End If

        ' Points PIR_FPath and PIR_FTitle at the saved file, e.g. "Pier1.prz". The next step cuts
        ' the last 4 characters to leave "Pier1" for the title.
        Call GetFilePath(StrFileName, PIR_FPath, PIR_FTitle)

        '////////////////////////////////////////////////
        FTitle = Left(PIR_FTitle, Len(PIR_FTitle) - 4)

        Drag_FileName = StrFileName '[2020/06/19]

        ' File_Save later rebuilds the file name from this exact title format.
        FrmMain.Text = frmMainName + FTitle

        ' This .ifmd file sits next to the archive, outside the zip, and takes the file's bare
        ' title.
        Set_Write_XML(PIR_FPath + FTitle + ".ifmd", RCJXML, Blgdata)
    End Sub
    '//////////////////////////////////////////////////////////////////////

    '■既存ファイルのオープン
    Public Function File_Open(ByVal SW As Integer, ByVal FileName As String) As Integer
        ' Returns -1 when SaveCheck or the dialog is cancelled, or when File_Open_SetFMenu fails;
        ' otherwise it returns 0. SW = 0 asks for a file, and any other SW uses FileName as given.
        Dim Fname As String
        Dim FPath As String
        Dim FTitle As String
        Dim temp As Integer

        If SP_MODE <> -1 Then
            If SaveCheck() = 2 Then Return -1
        End If

        File_Open = 0

        Fname = ""
        If SW = 0 Then
            '[2020/05/11]
            With FrmMain.OpenFileDialog1
                .FileName = ""
                .Filter = "横桟橋3(*.prz)|*.prz|横桟橋3・横桟橋2007(*.pr3)|*.pr3|横桟橋2007(*.pr2)|*.pr2|横桟橋(*.pir)|*.pir"
                .InitialDirectory = PIR_FPath
            End With

            If FrmMain.OpenFileDialog1.ShowDialog() = DialogResult.OK Then
                Fname = FrmMain.OpenFileDialog1.FileName
            Else
                Fname = ""
                File_Open = -1
                Exit Function
            End If
        Else
            '[2020/05/11]
            Fname = FileName
        End If

        File_Open = File_Open_SetFMenu(Fname)
    End Function

    ''' <summary>
    ''' Returns 0 when the last three characters, lowercased, are prz, pr3, pr2 or pir, and -1
    ''' otherwise. For example, "A.PR2" gives 0 and "A.txt" gives -1.
    ''' </summary>
    Public Function File_Open_Check(ByVal StrOpenFileName As String)

        Dim i As Integer
        Dim sw As Integer

        sw = 0

        If StrConv(Right(StrOpenFileName, 3), VbStrConv.Lowercase) = "prz" Then
            sw = 1
        ElseIf StrConv(Right(StrOpenFileName, 3), VbStrConv.Lowercase) = "pr3" Then
            sw = 1
        ElseIf StrConv(Right(StrOpenFileName, 3), VbStrConv.Lowercase) = "pr2" Then
            sw = 1
        ElseIf StrConv(Right(StrOpenFileName, 3), VbStrConv.Lowercase) = "pir" Then
            sw = 1
        End If

        If sw = 0 Then
            Return -1
        Else
            Return 0
        End If

    End Function

    ''' <summary>
    ''' Loads a file chosen by its extension. It returns 0 on success and -1 when the main data file
    ''' of a .prz or .pr3 cannot be read. After loading it reads the base and custom horo data, sets
    ''' the title, refills the horo combo and records the file in the recent list.
    ''' </summary>
    Public Function File_Open_SetFMenu(ByVal StrOpenFileName As String)

        Dim i As Integer
        Dim Fname As String
        Dim FPath As String
        Dim FTitle As String
        Dim sw As Integer

        Dim sw_PRZ As Integer

        sw_PRZ = 0

        sw = 0

        '///// 条件（ベースデータ）初期化
        Call Init_Include_Data()

        ' The path globals are switched to the new file before loading, so they stay changed even
        ' if the load fails.
        GetFilePath(StrOpenFileName, PIR_FPath, PIR_FTitle) '//////////////////////////////

        '////////// 拡張子の比較
        Fname = PIR_FTitle

        ' Cuts a dot and three-letter extension, e.g. "Pier1.pr3" becomes "Pier1".
        FTitle = Left(PIR_FTitle, Len(PIR_FTitle) - 4)

        Dim TempDir As String
        Dim TempFol As String

        If StrConv(Right(StrOpenFileName, 3), VbStrConv.Lowercase) = "prz" Then

            '///// 旧データ削除 Folder
            Call DeleteFolder(PIR_CPATH)

            '///// PRZデータ 解凍 //////////////////////////////////////////
            Call Zip_to_File(PIR_PATH, PIR_CPATH, StrOpenFileName)

            ' Only the main extracted file's status is checked. The two companion files are read
            ' without a result check.
            If OpenFileAs(PIR_CPATH + "PR3_Data.txt") <> 0 Then
                ' Returns before the recent list or Drag_FileName change, so they still refer to
                ' the previous file. The data is already cleared, so the title becomes untitled.
                FrmMain.Text = pir_newName
                Return -1
            Else
                OpenFileAs_KuiSgn(PIR_CPATH + "PNY_Data.txt") '/////////////////////// [2018/12/05] 追加
                OpenFileAs_KuiPST(PIR_CPATH + "PST_Data.txt") '/////////////////////// [2019/02/21] 追加
            End If

            ' Tells the horo step below to read the custom data from the working folder rather
            ' than from beside the file.
            sw_PRZ = 1

            '[2020/06/19]
            ZIP_SW = 0
        Else '///// 新  [2020/05/11] PR2＆PR3

            '///// 旧データ削除 Folder
            Call DeleteFolder(PIR_CPATH)

            If StrConv(Right(StrOpenFileName, 3), VbStrConv.Lowercase) = "pr3" Then

                If OpenFileAs(StrOpenFileName) <> 0 Then
                    FrmMain.Text = pir_newName
                    Return -1
                End If

                ' Companion files share the opened file's folder and title. For
                ' "C:\DATA\Pier1.pr3" these are "C:\DATA\Pier1.pny" and "C:\DATA\Pier1.pPST".
                OpenFileAs_KuiSgn(PIR_FPath + FTitle + ".pny") '/////////////////////// [2018/12/05] 追加
                OpenFileAs_KuiPST(PIR_FPath + FTitle + ".pPST") '/////////////////////// [2019/02/21] 追加

            ElseIf StrConv(Right(StrOpenFileName, 3), VbStrConv.Lowercase) = "pr2" Then

                OpenFileAs_pr2(StrOpenFileName)

                Open_B_KS_COF_2018()

            ElseIf StrConv(Right(StrOpenFileName, 3), VbStrConv.Lowercase) = "pir" Then

                OpenFileAs_pir(StrOpenFileName)

                '2007ガントリー荷重の作成
                Open_B_KS_COF_2007()

                'PRデータにPRWの構造較正、剛性マトリクスの保存
                Open_B_KS_COF_2018()

            End If

            ' After this call ZIP_SW is set to 1. File_Save passes that on, so the first save of
            ' data opened from an older format also enters the recent list.
            Call Chk_And_Save_File(FTitle, PIR_FPath, _
                                   "Cal_Pir3", PIR_CPATH)

            '[2020/06/19]
            ZIP_SW = 1

        End If

        '///// ベースデータ設定
        SAVEDATA_Hro = True

        ' Fixed horo data from the program folder is read first, then the file's own custom data.
        ' Both run while SAVEDATA_Hro is True, and it goes back to False once the combo is
        ' refilled.
        Call Read_Horo_Data_PCK(PIR_PATH & "\HoroData.hro3")


        '////// 基準ポイントを求める位置
        If sw_PRZ = 0 Then '[2020/05/19]
            ' Outside .prz, the custom data is the .hor file with the opened file's title in its
            ' folder.
            Call Read_Horo_Data_PCK_Cstm(PIR_FPath & "\" & Left(PIR_FTitle, Len(PIR_FTitle) - 4) & ".hor")
        Else
            Call Read_Horo_Data_PCK_Cstm(PIR_CPATH & "Hor_Data.txt")
        End If

        '///// フォーム　タイトル
        FrmMain.Text = frmMainName + FTitle

        '[2020/05/06] 復活！！
        Call FrmM_JbkDat_PC.Set_Cmb_Horo(0)

        SAVEDATA_Hro = False

        '///// 最近のファイルの処理
        Call UpdateFileMenu(StrOpenFileName)

        ' Set only here at the end, so a failed open leaves the previous value.
        Drag_FileName = StrOpenFileName

        File_Open_SetFMenu = 0

    End Function

    '■新規データ
    Public Function File_Open_New()

        ' Returns the SaveCheck result, 0 or 1, or returns 2 on cancel and leaves everything
        ' unchanged. Otherwise it resets the data, builds the load data and reads the template
        ' NewFile.npw through the .pir reader.
        File_Open_New = 0

        ChDrive(PIR_PATH)
        ChDir(PIR_PATH)

        If SP_MODE <> -1 Then
            File_Open_New = SaveCheck()
            If File_Open_New = 2 Then Exit Function
        End If

        Call Init_Include_Data()

        Cmb_KB(0) = -1
        Cmb_KB(1) = 0
        PIR_FTitle = "無題.pr3"

        '新規データの時、2007荷重の作成
        Open_B_KS_COF_2007()
        Open_B_KS_COF_2018()

        Call OpenFileAs_pir(PIR_PATH + "\NewFile.npw")
        FrmMain.Text = pir_newName

        ' Every copy flag of Blgdata is set to 0 before Blgdata is passed with Chk_Blg to
        ' Include_Copy.
        Blgdata.sw_cpy_Kui(0) = 0
        Blgdata.sw_cpy_Kui(1) = 0

        Blgdata.sw_cpy_Fsk(0) = 0
        Blgdata.sw_cpy_Fsk(1) = 0
        Blgdata.sw_cpy_Fsk(2) = 0
        Blgdata.sw_cpy_Fsk(3) = 0

        Blgdata.sw_cpy_Dos(0) = 0
        Blgdata.sw_cpy_Dos(1) = 0

        Blgdata.sw_cpy_Gyk(0) = 0
        Blgdata.sw_cpy_Gyk(1) = 0
        Blgdata.sw_cpy_Gyk(2) = 0
        Blgdata.sw_cpy_Gyk(3) = 0

        Blgdata.sw_cpy_Cal(0) = 0
        Blgdata.sw_cpy_Cal(1) = 0

        Include_Copy.Copy_sw_cpy_FLG(Blgdata, Chk_Blg)

        '[2020/06/06]
        PIR_FPath = PIR_PATH + "\DATA"
        PIR_FTitle = "無題.pr3"

        '[2020/06/19]
        ZIP_SW = 1

    End Function

    '■保存チェック
    Public Function SaveCheck()

        Dim sw As Integer

        '///// 保存チェック
        If FState.Dirty = -1 Then
            ' Returns 2 on cancel or when File_Save returns 0, 1 on No, and 0 when nothing is
            ' unsaved or File_Save reported a write. Callers stop only on 2.
            sw = AS_MSG("現在開いているデータは更新されています。" + vbCr + "保存しますか？", vbQuestion + vbCritical + vbYesNoCancel, "保存確認")
            If sw = vbYes Then
                ' File_Save returns 0 when the save-as dialog is cancelled, so the pending open or
                ' new is cancelled instead of dropping the changes.
                If File_Save() = 0 Then
                    SaveCheck = 2
                Else
                    SaveCheck = 0
                End If
            ElseIf sw = vbNo Then
                SaveCheck = 1
            Else
                SaveCheck = 2
            End If
        Else
            SaveCheck = 0
        End If

    End Function

    ''' <summary>
    ''' Moves FileName to the top of the stored list and rebuilds the menu. With [A,B,C,D], opening
    ''' C gives nPos 3 and the list [C,A,B,D]. A new E gives nPos 4 and [E,A,B,C], which drops D.
    ''' </summary>
    Public Sub UpdateFileMenu(ByVal FileName As String)

        Dim nPos As Integer '///// return

        Call OnRecentFileList(FileName, nPos) '///// [FileName] が [RecentFile()]にあるか..
        Call WriteRecentFile(FileName, nPos)
        Call GetRecentFile()

    End Sub

    ''' <summary>
    ''' Compares against the menu texts loaded by GetRecentFile. It returns -1 and the slot when
    ''' found; otherwise it returns 0 with nPos 4, so the oldest slot is overwritten.
    ''' </summary>
    Public Function OnRecentFileList(ByVal FileName As String, ByRef nPos As Integer) As Integer 'BOOL

        Dim i As Integer

        For i = 1 To 4
            If RecentFile(i).Text = FileName Then
                OnRecentFileList = -1
                nPos = i
                Exit Function
            End If
        Next
        OnRecentFileList = 0
        nPos = 4

    End Function

    ''' <summary>
    ''' Shifts each stored key below nPos down by one and then writes FileName as RecentFile1. Empty
    ''' keys are skipped. With only RecentFile1 = A, adding B gives RecentFile2 = A and RecentFile1
    ''' = B.
    ''' </summary>
    Public Sub WriteRecentFile(ByVal FileName As String, ByVal nPos As Integer)
        Dim sw As Integer
        Dim i As Integer
        For i = nPos - 1 To 1 Step -1
            Dim mot_key As String, nex_key As String
            Dim Moji As String
            mot_key = "RecentFile" & i
            Moji = GetSetting(ThisApp, ThisKey, mot_key, "")
            If Moji <> "" Then
                nex_key = "RecentFile" & i + 1
                Call SaveSetting(ThisApp, ThisKey, nex_key, Moji)
            End If
        Next
        Call SaveSetting(ThisApp, ThisKey, "RecentFile1", FileName)
    End Sub

    Public Sub GetRecentFile()
        Dim Buffer As Object
        Dim AbAray As Integer
        Dim i As Integer
        ' All four items are cleared and hidden first, so slots with no stored key stay hidden.
        For i = 0 To 3
            RecentFile(i + 1).Text = ""
            RecentFile(i + 1).Visible = False
        Next
        If GetSetting(ThisApp, ThisKey, "RecentFile1", "") = Nothing Then
            Exit Sub
        Else
            ' GetAllSettings gives rows of key and value, and column 1 is the path. The menu slot
            ' comes from the key name (RecentFile1..4), because Mono's registry does not return the
            ' rows in the order they were written.
            Buffer = GetAllSettings(ThisApp, ThisKey)
            AbAray = UBound((Buffer))
            For i = 0 To AbAray
                ' Mid from position 11 keeps the text after "RecentFile", so "RecentFile3" fills
                ' slot 3.
                RecentFile(CInt(Mid(Buffer(i, 0), 11))).Text = Buffer(i, 1)
                RecentFile(CInt(Mid(Buffer(i, 0), 11))).Visible = True
            Next
        End If
    End Sub

End Module
