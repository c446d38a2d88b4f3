''' <summary>
''' Checks that a fixed list of executables exists in the process's current working directory. If
''' any are missing, it fills the shared error fields in Include and shows the error form listing
''' them. The private helper builds up a bullet line for each missing file, plus a count, through
''' ByRef arguments, and the public routine then tests that count.
''' </summary>
Module FILE_Exist

	'実行ファイル有無のチェック
    Private Sub File_Exist_Chk_Mj(ByVal FileName As String, ByRef Mj As String, ByRef SW As Integer)


        Dim MJDT As String
        Dim ChkFile = FileName

        ' The path is built from GetCurrentDirectory, so the result depends on the working
        ' directory, not on where the program itself lives.
        If System.IO.File.Exists(System.IO.Directory.GetCurrentDirectory & "\" & ChkFile) Then
            MJDT = ""
        Else
            MJDT = "    ・" & ChkFile & vbCr
            SW = SW + 1
        End If

        Mj = Mj & MJDT

    End Sub
	Public Sub File_Exist_Chk()
        Call Include.Er_fg_Clear() 'エラー未設定

        '管数
        Dim KansuNo As Integer


        Dim EP_BS As Integer = 5    'エラーNo基数
        KansuNo = 0
        Dim MjDT As String = ""
        File_Exist_Chk_Mj("PirFileCreate.exe", MjDT, KansuNo)
        File_Exist_Chk_Mj("PirChkList.exe", MjDT, KansuNo)
        File_Exist_Chk_Mj("PirCreateData.exe", MjDT, KansuNo)
        File_Exist_Chk_Mj("PirMatrix.exe", MjDT, KansuNo)

        File_Exist_Chk_Mj("PirPrint.exe", MjDT, KansuNo)

        File_Exist_Chk_Mj("PirERES.exe", MjDT, KansuNo)

        File_Exist_Chk_Mj("PirEffect.exe", MjDT, KansuNo)
        File_Exist_Chk_Mj("VIEWAEC2007.exe", MjDT, KansuNo)
        File_Exist_Chk_Mj("AutoVerUp.exe", MjDT, KansuNo)

        Dim ErpgN As Integer
        ErpgN = FILE_IO.ErPg_Ed_No

        ' When nothing is missing, the routine returns without showing anything.
        If KansuNo <> 0 Then

            MjDT = MjDT & "セットアップが正常に行われていない可能性がありますので" & vbCr
            MjDT = MjDT & "本システムを終了して下さい"

            Include.ErrIndex = 0
            ' The error number is 42 plus the base, giving 47, which is also used as the help page
            ' anchor.
            Include.ErNumber = 42 + EP_BS
            Include.ErMsgMoji = "以下の実行ファイルが見つかりません"
            Include.ErMsgMjDt = MjDT
            Include.ErMsgTitl = "エラー"
            Include.ErMsgPath = Msg_Lst.HlpPathEp(Include.ErrIndex) & "#page=" & Include.ErNumber.ToString()

            frmError.Show_Dsp(1) : Exit Sub

        End If


	End Sub

End Module
