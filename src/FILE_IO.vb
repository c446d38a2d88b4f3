' Reads a Shift-JIS text file, one record per line, back into the shared Blgdata structure, the
' Pile array and a few module-level values. The first line holds a version number. It is compared
' with SysVer.SYS_VER_NUM and then kept in CHK_SYS_VER, where it later decides which fields exist,
' which lines are read and which defaults are applied. Most lines carry numbers in fixed
' 11-character columns parsed with Val. Many other lines are labels read only to step past them,
' so every read must follow the exact order in which the file was laid out. OpenFileAs_KuiPos
' reads part of the stream through the same reader. After a full read, the loaded data goes
' through Chk_Ganma, Copy_KuiData and Copy_Blgdata, and then the dirty flags are cleared.
Partial Module FILE_IO

    ''*****************************************************************************************
    ''      OpenFileAs
    ''       機能       :ファイルを開く
    ''       返り値     : 0 =   正常終了
    ''                   : 1 =　 ファイル見つからない
    ''                   : 2 =　 新しいバージョンのファイル
    ''       機能説明   :ファイルよりデータを呼出す
    ''       備考       :
    ''*****************************************************************************************
    Public Function OpenFileAs(ByVal OpenFileName As String)

        ' sl0 holds the line just read and is overwritten by every ReadLine; many reads store
        ' nothing and only move the reader past label or header lines.
        Dim sl0 As String
        ' i, j and k serve as loop counters and in places as scratch values; near the end k also
        ' acts as a pattern-group count and as a column cursor.
        Dim i As Integer, j As Integer, k As Integer

        ' ii, jj and kk index piles, sub-records and Horo entries; jj also names the slot to clear
        ' when converting old receiving-beam switches.
        Dim ii As Integer, jj As Integer, kk As Integer

        ' OpenError stays False until the StreamReader has been built, so the Catch block can tell
        ' a failure to open the path from a failure while parsing.
        Dim OpenError As Boolean

        OpenError = False

        Try 'ファイル チェック 読み込み

            ' The Using block disposes the reader on every way out, including the early Return 2
            ' and any exception thrown while parsing.
            Using sr = New IO.StreamReader(OpenFileName, System.Text.Encoding.GetEncoding("Shift-JIS"))

                ' テキストを1行ずつ読み込む

                OpenError = True

                sl0 = sr.ReadLine 'Read shyle version
                ' The version is stored before the compatibility check, so CHK_SYS_VER holds the
                ' file's version even when the function returns 2; Val reads the leading number
                ' and gives 0 for text that does not start with one.
                CHK_SYS_VER = Val(sl0)

                ' Only files newer than the running system are refused; older ones pass and are
                ' adjusted by the CHK_SYS_VER tests further down, e.g. a 17005 file under
                ' SYS_VER_NUM 17104 is accepted.
                If (SysVer.SYS_VER_NUM < CHK_SYS_VER) Then
                    AS_MSG_BOX.AS_MSG("開こうとしているファイルは" & vbCr &
                                "現在使用しているシステムのバージョンよりも新しいバージョンで作成されたものです。" & vbCr &
                                "本システムを最新版にしてから開いて下さい",
                                MsgBoxStyle.Critical, "ファイルエラー", Nothing)
                    sr.Close()
                    ' Nothing has been stored into Blgdata yet at this point, so refusing the file
                    ' leaves the loaded data as it was.
                    Return 2
                End If

                sl0 = sr.ReadLine()
                ' The second line is kept whole as text, without column slicing.
                Blgdata.G_Name = sl0

                sl0 = sr.ReadLine() '構造種類１
                ' sw_Kj is the first 11-character column; numeric fields below use the same width,
                ' so field n starts at column 1 + 11*(n-1), e.g. the fifth field at 45 and the
                ' sixth at 56.
                Blgdata.sw_Kj = Val(Mid(sl0, 1, 11))

                ' Four groups, each a discarded header line followed by seven name lines stored
                ' whole in Kj_Nm(j, 0..6), 32 lines in all.
                For j = 0 To 3
                    sl0 = sr.ReadLine() '構造種類
                    For k = 0 To 6
                        sl0 = sr.ReadLine() '構造種類
                        Blgdata.Kj_Nm(j, k) = sl0
                    Next k
                Next j

                ' Three name lines stored whole as text in BK_Nm(0..2).
                For j = 0 To 2
                    sl0 = sr.ReadLine() '梁種類
                    Blgdata.BK_Nm(j) = sl0
                Next j

                '---------------------------------------------

                sl0 = sr.ReadLine()

                ' S_Syurui is read here and later chooses between the PC block and the RC block,
                ' which changes how many lines follow.
                Blgdata.Kihon.S_Syurui = Val(Mid(sl0, 1, 11))
                Blgdata.Kihon.UkehariPos = Val(Mid(sl0, 12, 11))

                sl0 = sr.ReadLine()
                ' Left(sl0, 11) takes the same columns as Mid(sl0, 1, 11).
                Blgdata.Kihon.S_Keijo = Val(Left(sl0, 11))

                sl0 = sr.ReadLine()
                Blgdata.Kihon.S_Calcu = Val(Left(sl0, 11))

                sl0 = sr.ReadLine()

                ' S_Sekkei has to be read this early because the W_Stg conversion for files older
                ' than 15007 depends on it.
                Blgdata.Kihon.S_Sekkei = Val(Mid(sl0, 1, 11))

                sl0 = sr.ReadLine()
                ' Four calculation switches share one line at columns 1, 12, 23 and 34.
                Blgdata.Kihon.sw_Cal(0) = Val(Mid(sl0, 1, 11))
                Blgdata.Kihon.sw_Cal(1) = Val(Mid(sl0, 12, 11))
                Blgdata.Kihon.sw_Cal(2) = Val(Mid(sl0, 23, 11))
                Blgdata.Kihon.sw_Cal(3) = Val(Mid(sl0, 34, 11))

                sl0 = sr.ReadLine()

                ' Six values share this line; the sixth, Fck_Chk, occupies columns 56 to 66.
                Blgdata.Kihon.Fck = Val(Mid(sl0, 1, 11))
                Blgdata.Kihon.Fyk = Val(Mid(sl0, 12, 11))
                Blgdata.Kihon.Fuk = Val(Mid(sl0, 23, 11))
                Blgdata.Kihon.Sgs = Val(Mid(sl0, 34, 11))
                Blgdata.Kihon.Std_Fuk = Val(Mid(sl0, 45, 11))

                Blgdata.Kihon.Fck_Chk = Val(Mid(sl0, 56, 11))

                ' A zero Fck_Chk, which Val also yields for a short line or blank columns, is
                ' replaced by 24.
                If (Blgdata.Kihon.Fck_Chk = 0.0) Then
                    Blgdata.Kihon.Fck_Chk = 24
                End If


                sl0 = sr.ReadLine()

                For j = 0 To 3
                    ' Field j starts at column 1 + j*11, i.e. 1, 12, 23 and 34.
                    Blgdata.Kihon.sw_gHk(j) = Val(Mid(sl0, 1 + j * 11, 11))
                Next j

                sl0 = sr.ReadLine()

                For j = 0 To 3
                    Blgdata.Kihon.gKt_Hk(j) = Val(Mid(sl0, 1 + j * 11, 11))
                Next j

                ' One line feeds three structures: Kihon.Eck, Gnk.EpF and Gnk.Wlim, then four Cal
                ' settings up to column 77.
                sl0 = sr.ReadLine()

                Blgdata.Kihon.Eck = Val(Mid(sl0, 1, 11))

                Blgdata.Gnk.EpF = Val(Mid(sl0, 12, 11))
                Blgdata.Gnk.Wlim = Val(Mid(sl0, 23, 11))

                Blgdata.Cal.sw_Cskd = Val(Mid(sl0, 34, 11))
                Blgdata.Cal.jg_Cskd = Val(Mid(sl0, 45, 11))
                Blgdata.Cal.sw_GmKT = Val(Mid(sl0, 56, 11))
                Blgdata.Cal.jg_GmKT = Val(Mid(sl0, 67, 11))

                ' A zero or negative jg_Cskd becomes 6.0; positive values are kept as read.
                If (Blgdata.Cal.jg_Cskd <= 0.0# Or
                    Blgdata.Cal.jg_Cskd = 0.0#) Then
                    Blgdata.Cal.jg_Cskd = 6.0#
                End If

                ' Likewise a zero or negative jg_GmKT becomes 1.3.
                If (Blgdata.Cal.jg_GmKT <= 0.0# Or
                    Blgdata.Cal.jg_GmKT = 0.0#) Then
                    Blgdata.Cal.jg_GmKT = 1.3
                End If

                ' Two lines of two fields each fill GanmaM(j, 0..1).
                For j = 0 To 1

                    sl0 = sr.ReadLine()
                    For k = 0 To 1
                        Blgdata.Gnk.GanmaM(j, k) = Val(Mid(sl0, 1 + (k * 11), 11))
                    Next k
                Next j

                ' Nine lines of three fields each fill GanmaF(0..8, 0..2).
                For j = 0 To 8
                    sl0 = sr.ReadLine()
                    For k = 0 To 2
                        Blgdata.Gnk.GanmaF(j, k) = Val(Mid(sl0, 1 + (k * 11), 11))
                    Next k
                Next j

                sl0 = sr.ReadLine()
                ' Five fields on one line, k from 0 to 4, the last at columns 45 to 55.
                For k = 0 To 4
                    Blgdata.Gnk.GanmaI(k) = Val(Mid(sl0, 1 + (k * 11), 11))
                Next

                'Read Gamma_B Gamma_A

                For j = 0 To 1
                    ' Two lines of three fields each fill GanmaB.
                    sl0 = sr.ReadLine()
                    For k = 0 To 2
                        Blgdata.Gnk.GanmaB(j, k) = Val(Mid(sl0, 1 + (k * 11), 11))
                    Next k
                Next j

                ' Three standard gamma values share one line.
                sl0 = sr.ReadLine()
                Blgdata.Gnk.GnmB_Std = Val(Mid(sl0, 1, 11))
                Blgdata.Gnk.GnmM_Std = Val(Mid(sl0, 12, 11))
                Blgdata.Gnk.GnmA_Std = Val(Mid(sl0, 23, 11))

                ' Four lines, each giving swKuiT, GnmaBK and swWrms at the same index j.
                For j = 0 To 3
                    sl0 = sr.ReadLine()
                    Blgdata.Cal.swKuiT(j) = Val(Mid(sl0, 1, 11))
                    Blgdata.Gnk.GnmaBK(j) = Val(Mid(sl0, 12, 11))
                    Blgdata.Cal.swWrms(j) = Val(Mid(sl0, 23, 11))
                Next j


                ' A label line, discarded before the Pattern table.
                sl0 = sr.ReadLine()

                ' Seven lines, one per column j of Pattern; here fields step by 12 characters
                ' rather than 11, starting at 1, 13, 25 and 37, and the row index k is the first
                ' subscript.
                For j = 0 To 6
                    sl0 = sr.ReadLine()
                    For k = 0 To 3
                        Blgdata.Kihon.Pattern(k, j) = Val(Mid(sl0, 1 + 12 * k, 11))
                    Next k
                Next j

                ' A label line is discarded before the B_Length line.
                sl0 = sr.ReadLine()
                sl0 = sr.ReadLine()
                Blgdata.Kihon.B_Length = Val(Mid(sl0, 1, 11))

                sl0 = sr.ReadLine()
                Blgdata.Kihon.B_Width = Val(Mid(sl0, 1, 11))

                sl0 = sr.ReadLine()
                Blgdata.Kihon.Jobu_Up = Val(Mid(sl0, 1, 11))

                sl0 = sr.ReadLine()
                Blgdata.Kihon.Jobu_Dw = Val(Mid(sl0, 1, 11))

                sl0 = sr.ReadLine()
                Blgdata.Kihon.W_Width = Val(Mid(sl0, 1, 11))

                sl0 = sr.ReadLine()
                ' Five values share this line; W_Stg read here may be replaced just below for old
                ' files.
                Blgdata.Kihon.W_Cnd = Val(Mid(sl0, 1, 11))
                Blgdata.Kihon.W_WKj = Val(Mid(sl0, 12, 11))
                Blgdata.Kihon.W_Stg = Val(Mid(sl0, 23, 11))
                Blgdata.Kihon.S_Choi = Val(Mid(sl0, 34, 11))
                Blgdata.Kihon.sw_BKS = Val(Mid(sl0, 45, 11))
                ' Files older than 15007 get W_Stg derived from S_Sekkei instead of the stored
                ' column: 1 when S_Sekkei is 2 or 3, otherwise 0; e.g. S_Sekkei = 3 in a 15006
                ' file gives W_Stg = 1 whatever the file held.
                If (CHK_SYS_VER < 15007) Then
                    If (Blgdata.Kihon.S_Sekkei = 2 Or Blgdata.Kihon.S_Sekkei = 3) Then
                        Blgdata.Kihon.W_Stg = 1
                    Else
                        Blgdata.Kihon.W_Stg = 0
                    End If
                End If


                sl0 = sr.ReadLine()
                Blgdata.Kihon.W_JA(0) = Val(Mid(sl0, 1, 11))

                sl0 = sr.ReadLine()
                ' W_JA(1) and Suishin_HK share one line.
                Blgdata.Kihon.W_JA(1) = Val(Mid(sl0, 1, 11))
                Blgdata.Kihon.Suishin_HK = Val(Mid(sl0, 12, 11))

                sl0 = sr.ReadLine()
                Blgdata.Kihon.F_Suishin = Val(Mid(sl0, 1, 11))

                sl0 = sr.ReadLine()
                Blgdata.Kihon.B_Suishin = Val(Mid(sl0, 1, 11))

                sl0 = sr.ReadLine()
                Blgdata.Kihon.KobaiPos(0) = Val(Mid(sl0, 1, 11))

                sl0 = sr.ReadLine()
                Blgdata.Kihon.KobaiPos(1) = Val(Mid(sl0, 1, 11))

                sl0 = sr.ReadLine()
                ' KuiCount(0) and KuiCount(1) bound every per-pile loop below; Pile is indexed
                ' from 1 in both directions, and a count of zero means those loops read no lines
                ' at all.
                Blgdata.Kihon.KuiCount(0) = Val(Mid(sl0, 1, 11))

                sl0 = sr.ReadLine()
                Blgdata.Kihon.KuiCount(1) = Val(Mid(sl0, 1, 11))

                'ReadとOpenは同時並行ではないので、並列処理可能。
                'だが、コード的に一緒はいけない。
                OpenFileAs_KuiPos(sr, 0)

                '-------------------

                sl0 = sr.ReadLine()
                ' The reader was handed to OpenFileAs_KuiPos just before, so this read continues
                ' after whatever lines that routine consumed.
                Blgdata.Cal.Keta = Val(Mid(sl0, 1, 11))
                Blgdata.KuiSun.KuiHky = Val(Mid(sl0, 12, 11))
                Blgdata.Cal.sw_JKsw = Val(Mid(sl0, 23, 11))
                Blgdata.KuiSun.KuiAny = Val(Mid(sl0, 34, 11))
                Blgdata.KuiSun.SltCal = Val(Mid(sl0, 45, 11))

                ' The Saika line, like Pattern, places its four values at 12-character steps:
                ' columns 1, 13, 25 and 37.
                sl0 = sr.ReadLine()

                For k = 0 To 3
                    Blgdata.Saika(k) = Val(Mid(sl0, 1 + 12 * k, 11))
                Next k

                ' A label line, discarded.
                sl0 = sr.ReadLine()

                ' Two sets, j = 0 and 1: a discarded line, a Denki_Ritsu line, two more
                ' single-value lines, then a block for every pile.
                For j = 0 To 1

                    sl0 = sr.ReadLine()
                    sl0 = sr.ReadLine()

                    Blgdata.KuiSun.Denki_Ritsu(j) = Val(Mid(sl0, 1, 11))
                    sl0 = sr.ReadLine()
                    Blgdata.KuiSun.Taiyo_Nensu(j) = Val(Mid(sl0, 1, 11))
                    sl0 = sr.ReadLine()
                    Blgdata.KuiSun.Denki_Nensu(j) = Val(Mid(sl0, 1, 11))

                    ' Per pile: one discarded line, a count line Np, then Np data lines; with
                    ' KuiCount(0) = 2, KuiCount(1) = 3 and Np = 4 everywhere, each j consumes 6*(2
                    ' + 4) = 36 lines here.
                    For ii = 1 To Blgdata.Kihon.KuiCount(0)
                        For jj = 1 To Blgdata.Kihon.KuiCount(1)

                            sl0 = sr.ReadLine()
                            sl0 = sr.ReadLine()

                            Pile(ii).KRow(jj).Fsk(j).Np = Val(Mid(sl0, 1, 11))

                            ' Rows run 0..Np-1, so an Np of 0 reads no data lines.
                            For k = 0 To Pile(ii).KRow(jj).Fsk(j).Np - 1

                                sl0 = sr.ReadLine()
                                Pile(ii).KRow(jj).Fsk(j).LvHe(k) = Val(Mid(sl0, 1, 11))
                                Pile(ii).KRow(jj).Fsk(j).DVal(k) = Val(Mid(sl0, 12, 11))
                                Pile(ii).KRow(jj).Fsk(j).Bosk(k) = Val(Mid(sl0, 23, 11))
                                Pile(ii).KRow(jj).Fsk(j).LvSW(k) = Val(Mid(sl0, 34, 11))

                            Next k
                        Next jj
                    Next ii
                Next j

                '杭　↓にして下ろす　ー　加工後データ

                sl0 = sr.ReadLine()
                ' Per-pile records; their length varies with Tgt_N, Ktlog, Tgtsw, Jtn_N and
                ' Doso.Np read inside, so every conditional read below must match the layout that
                ' was written.
                For ii = 1 To Blgdata.Kihon.KuiCount(0)
                    For jj = 1 To Blgdata.Kihon.KuiCount(1)

                        sl0 = sr.ReadLine()
                        sl0 = sr.ReadLine()
                        ' Three lines are read here; only the third is parsed, the first two carry
                        ' labels.
                        sl0 = sr.ReadLine()

                        Pile(ii).KRow(jj).Kui.kui(0) = Val(Mid(sl0, 1, 11))

                        sl0 = sr.ReadLine()
                        Pile(ii).KRow(jj).Kui.kui(1) = Val(Mid(sl0, 1, 11))

                        ' When KUI_S_FLG is 0, a kui code of 2 is folded to 1; other codes, or a
                        ' nonzero KUI_S_FLG, leave the value as read.
                        For k = 0 To 1
                            If (KUI_S_FLG = 0) Then
                                If (Pile(ii).KRow(jj).Kui.kui(k) = 2) Then Pile(ii).KRow(jj).Kui.kui(k) = 1
                            End If
                        Next k

                        sl0 = sr.ReadLine()
                        Pile(ii).KRow(jj).Kui.length = Val(Mid(sl0, 1, 11))
                        sl0 = sr.ReadLine()
                        ' Ume_Len goes to Tob while Toshcy on the same line goes to Kui.
                        Pile(ii).KRow(jj).Tob.Ume_Len = Val(Mid(sl0, 1, 11))
                        Pile(ii).KRow(jj).Kui.Toshcy = Val(Mid(sl0, 12, 11))

                        sl0 = sr.ReadLine()
                        Pile(ii).KRow(jj).Kui.Keisya = Val(Mid(sl0, 1, 11))
                        sl0 = sr.ReadLine()
                        Pile(ii).KRow(jj).Kui.Kuikei = Val(Mid(sl0, 1, 11))

                        sl0 = sr.ReadLine()
                        Pile(ii).KRow(jj).Kui.Atsusa(0) = Val(Mid(sl0, 1, 11))
                        sl0 = sr.ReadLine()
                        Pile(ii).KRow(jj).Kui.Atsusa(1) = Val(Mid(sl0, 1, 11))

                        sl0 = sr.ReadLine()
                        ' Left(sl0, 11) here and below reads the same columns as Mid(sl0, 1, 11).
                        Pile(ii).KRow(jj).Tob.OshiAtsu = Val(Left(sl0, 11))
                        sl0 = sr.ReadLine()
                        Pile(ii).KRow(jj).Tob.HikiAtsu = Val(Left(sl0, 11))

                        sl0 = sr.ReadLine()
                        Pile(ii).KRow(jj).Kui.HenkaPos = Val(Mid(sl0, 1, 11))
                        Pile(ii).KRow(jj).Kui.Tgtsw = Val(Mid(sl0, 12, 11))

                        ' Tgt_N is the third field of this line and sets how many rows follow.
                        Pile(ii).KRow(jj).Kui.Tgt_N = Val(Mid(sl0, 23, 11))

                        ' Each row gives five values for index k; Tgt_N of 0 reads no rows.
                        For k = 0 To Pile(ii).KRow(jj).Kui.Tgt_N - 1
                            sl0 = sr.ReadLine
                            Pile(ii).KRow(jj).Kui.Tgt_Hyok(k) = Val(Mid(sl0, 1, 11))
                            Pile(ii).KRow(jj).Kui.Tgt_Kuik(k) = Val(Mid(sl0, 12, 11))
                            Pile(ii).KRow(jj).Kui.Tgt_Atsu(k) = Val(Mid(sl0, 23, 11))
                            Pile(ii).KRow(jj).Kui.Tgt_Tegn(k) = Val(Mid(sl0, 34, 11))
                            Pile(ii).KRow(jj).Kui.Tgt_Kuis(k) = Val(Mid(sl0, 45, 11))
                            If (KUI_S_FLG = 0) Then
                                ' With KUI_S_FLG 0, any Tgt_Kuis of 2 or more becomes 1, e.g. 3
                                ' becomes 1.
                                If (Pile(ii).KRow(jj).Kui.Tgt_Kuis(k) >= 2) Then Pile(ii).KRow(jj).Kui.Tgt_Kuis(k) = 1
                            End If
                        Next k

                        sl0 = sr.ReadLine
                        Pile(ii).KRow(jj).Kui.Teigen = Val(Left(sl0, 11))
                        ' A zero Teigen becomes 100.0.
                        If (Pile(ii).KRow(jj).Kui.Teigen = 0.0) Then Pile(ii).KRow(jj).Kui.Teigen = 100.0

                        sl0 = sr.ReadLine()
                        Pile(ii).KRow(jj).Tob.TekkinOshi = Val(Left(sl0, 11))
                        sl0 = sr.ReadLine()
                        Pile(ii).KRow(jj).Tob.TekkinHiki = Val(Left(sl0, 11))
                        sl0 = sr.ReadLine()
                        ' Tekkin_h and Takasa_y share one line.
                        Pile(ii).KRow(jj).Tob.Tekkin_h = Val(Mid(sl0, 1, 11))
                        Pile(ii).KRow(jj).Tob.Takasa_y = Val(Mid(sl0, 12, 11))
                        sl0 = sr.ReadLine()
                        Pile(ii).KRow(jj).Tob.A_sendan = Val(Mid(sl0, 1, 11))
                        sl0 = sr.ReadLine()
                        Pile(ii).KRow(jj).Tob.Rib = Val(Mid(sl0, 1, 11))
                        Pile(ii).KRow(jj).Tob.Rib_N = Val(Mid(sl0, 12, 11))
                        sl0 = sr.ReadLine()
                        Pile(ii).KRow(jj).Tob.Rib_L = Val(Mid(sl0, 1, 11))
                        Pile(ii).KRow(jj).Tob.Rib_B = Val(Mid(sl0, 12, 11))
                        Pile(ii).KRow(jj).Tob.Rib_t = Val(Mid(sl0, 23, 11))

                        sl0 = sr.ReadLine()
                        ' The four Entan values fill a 2 x 2 table row by row from one line.
                        Pile(ii).KRow(jj).Tob.Entan(0, 0) = Val(Mid(sl0, 1, 11))
                        Pile(ii).KRow(jj).Tob.Entan(0, 1) = Val(Mid(sl0, 12, 11))
                        Pile(ii).KRow(jj).Tob.Entan(1, 0) = Val(Mid(sl0, 23, 11))
                        Pile(ii).KRow(jj).Tob.Entan(1, 1) = Val(Mid(sl0, 34, 11))

                        sl0 = sr.ReadLine()
                        Pile(ii).KRow(jj).Kui.Ktlog = Val(Mid(sl0, 1, 11))
                        Pile(ii).KRow(jj).Kui.KuiTbp = Val(Mid(sl0, 12, 11))
                        ' When Ktlog is positive, lines are skipped without storing: two, then one
                        ' if Tgtsw is 0 or Tgt_N otherwise; e.g. Ktlog 1, Tgtsw 1, Tgt_N 3 skips
                        ' five lines. j is used here only as a counter; the pile loops use ii and
                        ' jj.
                        If (Pile(ii).KRow(jj).Kui.Ktlog > 0) Then
                            sl0 = sr.ReadLine()
                            sl0 = sr.ReadLine()
                            If (Pile(ii).KRow(jj).Kui.Tgtsw = 0) Then
                                sl0 = sr.ReadLine()
                            Else
                                For j = 0 To Pile(ii).KRow(jj).Kui.Tgt_N - 1
                                    sl0 = sr.ReadLine()
                                Next j
                            End If
                        End If

                        sl0 = sr.ReadLine()
                        Pile(ii).KRow(jj).Kui.m_dEss = Val(Mid(sl0, 1, 11))
                        sl0 = sr.ReadLine()
                        Pile(ii).KRow(jj).Kui.m_dEjt = Val(Mid(sl0, 1, 11))

                        sl0 = sr.ReadLine()
                        ' Jtn_N rows follow, each giving JtnHyoko and Jtn_Hnti.
                        Pile(ii).KRow(jj).Kui.Jtn_N = Val(Mid(sl0, 1, 11))

                        '---'
                        For k = 0 To Pile(ii).KRow(jj).Kui.Jtn_N - 1
                            sl0 = sr.ReadLine
                            Pile(ii).KRow(jj).Kui.JtnHyoko(k) = Val(Mid(sl0, 1, 11))
                            Pile(ii).KRow(jj).Kui.Jtn_Hnti(k) = Val(Mid(sl0, 12, 11))
                        Next k

                        sl0 = sr.ReadLine
                        '------------------------------'
                        Pile(ii).KRow(jj).Kui.sw_JCl = Val(Mid(sl0, 1, 11))
                        sl0 = sr.ReadLine
                        ' Three Kui weights and Hky.H_Jiju share this line.
                        Pile(ii).KRow(jj).Kui.P_Jiju = Val(Mid(sl0, 1, 11))
                        Pile(ii).KRow(jj).Kui.J_Jiju = Val(Mid(sl0, 12, 11))
                        Pile(ii).KRow(jj).Hky.H_Jiju = Val(Mid(sl0, 23, 11))

                        Pile(ii).KRow(jj).Kui.W_Jiju = Val(Mid(sl0, 34, 11))

                        '------------------------------'
                        sl0 = sr.ReadLine()
                        ' The line before is discarded; this one gives the two Hky switches.
                        sl0 = sr.ReadLine()
                        Pile(ii).KRow(jj).Hky.sw_Hokyo = Val(Mid(sl0, 1, 11))
                        Pile(ii).KRow(jj).Hky.HHyk_SW = Val(Mid(sl0, 12, 11))

                        sl0 = sr.ReadLine()
                        Pile(ii).KRow(jj).Hky.Hyoko(0) = Val(Mid(sl0, 1, 11))

                        sl0 = sr.ReadLine()
                        Pile(ii).KRow(jj).Hky.Hyoko(1) = Val(Mid(sl0, 1, 11))

                        sl0 = sr.ReadLine()
                        Pile(ii).KRow(jj).Hky.Atsu_C = Val(Mid(sl0, 1, 11))

                        sl0 = sr.ReadLine() '防蝕厚 S
                        Pile(ii).KRow(jj).Hky.Atsu_S = Val(Mid(sl0, 1, 11))

                        sl0 = sr.ReadLine() '3ss
                        Pile(ii).KRow(jj).Hky.m_dEss = Val(Mid(sl0, 1, 11))

                        sl0 = sr.ReadLine() '添接板数
                        Pile(ii).KRow(jj).Hky.TK_Num = Val(Mid(sl0, 1, 11))

                        sl0 = sr.ReadLine() '余盛率
                        Pile(ii).KRow(jj).Hky.YkKb = Val(Mid(sl0, 1, 11))

                        sl0 = sr.ReadLine() '標準継手長さ
                        Pile(ii).KRow(jj).Hky.Std_j = Val(Mid(sl0, 1, 11))

                        sl0 = sr.ReadLine() '標準補強版長さ
                        Pile(ii).KRow(jj).Hky.Std_h = Val(Mid(sl0, 1, 11))

                        sl0 = sr.ReadLine() '添接ｽｲｯﾁ
                        Pile(ii).KRow(jj).Hky.sw_TK = Val(Mid(sl0, 1, 11))

                        ' Tekkn is the second field of the sw_TK line.
                        Pile(ii).KRow(jj).Hky.Tekkn = Val(Mid(sl0, 12, 11))

                        ' Two lines, one per k, each giving TKDan(k) and TKHon(k).
                        For k = 0 To 1
                            sl0 = sr.ReadLine() '段数、本数

                            Pile(ii).KRow(jj).Hky.TKDan(k) = Val(Mid(sl0, 1, 11))
                            Pile(ii).KRow(jj).Hky.TKHon(k) = Val(Mid(sl0, 12, 11))
                        Next


                        sl0 = sr.ReadLine '地組浮計算/計上

                        ' Three values for Hky share this line.
                        Pile(ii).KRow(jj).Hky.Kzi = Val(Mid(sl0, 1, 11))
                        Pile(ii).KRow(jj).Hky.sw_Kei_S = Val(Mid(sl0, 12, 11))
                        Pile(ii).KRow(jj).Hky.KuiKei_S = Val(Mid(sl0, 23, 11))

                        sl0 = sr.ReadLine '重ね波板枚数
                        Pile(ii).KRow(jj).Hky.Yst_nd = Val(Mid(sl0, 1, 11))
                        sl0 = sr.ReadLine '重ね波板添接長さ
                        Pile(ii).KRow(jj).Hky.YstTgn = Val(Mid(sl0, 1, 11))

                        ' Two lines, one per k, each giving Slt_N, Slt_L and Slt_B.
                        For k = 0 To 1
                            sl0 = sr.ReadLine 'スリット数,長さ,幅
                            Pile(ii).KRow(jj).Hky.Slt_N(k) = Val(Mid(sl0, 1, 11))
                            Pile(ii).KRow(jj).Hky.Slt_L(k) = Val(Mid(sl0, 12, 11))
                            Pile(ii).KRow(jj).Hky.Slt_B(k) = Val(Mid(sl0, 23, 11))
                        Next

                        sl0 = sr.ReadLine
                        ' The line before is a discarded label; this one gives p(0..2).
                        sl0 = sr.ReadLine '側板分力係数
                        For k = 0 To 2
                            Pile(ii).KRow(jj).Seko.p(k) = Val(Mid(sl0, 1 + k * 11, 11))
                        Next k


                        sl0 = sr.ReadLine '圧縮抵抗面積
                        For k = 0 To 4
                            ' q takes five fields from one line and r two from the next.
                            Pile(ii).KRow(jj).Seko.q(k) = Val(Mid(sl0, 1 + k * 11, 11))
                        Next k

                        sl0 = sr.ReadLine '圧縮抵抗面積
                        For k = 0 To 1
                            Pile(ii).KRow(jj).Seko.r(k) = Val(Mid(sl0, 1 + k * 11, 11))
                        Next k

                        ' Seko.s(0) has its own line only in files newer than 17005; for 17005 and
                        ' older no line is read and s(0) is set to 0, so the reader stays aligned.
                        If (CHK_SYS_VER > 17005) Then
                            sl0 = sr.ReadLine '圧縮抵抗面積
                            For k = 0 To 0
                                Pile(ii).KRow(jj).Seko.s(k) = Val(Mid(sl0, 1 + k * 11, 11))
                            Next k
                        Else
                            k = 0
                            Pile(ii).KRow(jj).Seko.s(k) = 0.0
                        End If

                        sl0 = sr.ReadLine
                        ' After a discarded label, the count of Doso layers.
                        sl0 = sr.ReadLine
                        Pile(ii).KRow(jj).Doso.Np = Val(Mid(sl0, 1, 11))


                        ' Layers run 1..Np and each takes nine lines, so Np = 3 consumes 27 lines.
                        For k = 1 To Pile(ii).KRow(jj).Doso.Np
                            sl0 = sr.ReadLine
                            Pile(ii).KRow(jj).Doso.Hyoko(k) = Val(Mid(sl0, 1, 11))

                            sl0 = sr.ReadLine
                            Pile(ii).KRow(jj).Doso.C0(k) = Val(Mid(sl0, 1, 11))
                            sl0 = sr.ReadLine
                            Pile(ii).KRow(jj).Doso.kz(k) = Val(Mid(sl0, 1, 11))
                            sl0 = sr.ReadLine
                            Pile(ii).KRow(jj).Doso.CKjun(k) = Val(Mid(sl0, 1, 11))
                            sl0 = sr.ReadLine
                            Pile(ii).KRow(jj).Doso.SijiSW(k) = Val(Mid(sl0, 1, 11))
                            sl0 = sr.ReadLine
                            Pile(ii).KRow(jj).Doso.khCal(k) = Val(Mid(sl0, 1, 11))
                            sl0 = sr.ReadLine
                            Pile(ii).KRow(jj).Doso.N0(k) = Val(Mid(sl0, 1, 11))
                            sl0 = sr.ReadLine
                            ' KH and E0 take 21 characters from column 1, wider than the 11 used
                            ' elsewhere.
                            Pile(ii).KRow(jj).Doso.KH(k) = Val(Mid(sl0, 1, 21)) '許容応力度

                            sl0 = sr.ReadLine
                            Pile(ii).KRow(jj).Doso.E0(k) = Val(Mid(sl0, 1, 21))

                        Next k

                    Next jj
                Next ii

                sl0 = sr.ReadLine()

                ' Past the per-pile records, the following lines hold shared building settings
                ' again.
                Blgdata.KuiSun.KuiUme = Val(Mid(sl0, 1, 11))
                Blgdata.KuiSun.kyH(0) = Val(Mid(sl0, 12, 11))
                Blgdata.KuiSun.kyH(1) = Val(Mid(sl0, 23, 11))
                Blgdata.KuiSun.sw_Ume = Val(Mid(sl0, 34, 11))

                sl0 = sr.ReadLine()
                ' Six KuiSun values share this line, up to column 66.
                Blgdata.KuiSun.KuiTob = Val(Mid(sl0, 1, 11))
                Blgdata.KuiSun.KuiTop = Val(Mid(sl0, 12, 11))
                Blgdata.KuiSun.JijuSW = Val(Mid(sl0, 23, 11))
                Blgdata.KuiSun.Dmn_pt = Val(Mid(sl0, 34, 11))
                Blgdata.KuiSun.KuiTbp = Val(Mid(sl0, 45, 11))
                Blgdata.KuiSun.sw_Tbp = Val(Mid(sl0, 56, 11))

                sl0 = sr.ReadLine()
                Blgdata.KuiSun.KuiCut = Val(Mid(sl0, 1, 11))
                Blgdata.KuiSun.Dmn_kt = Val(Mid(sl0, 12, 11))
                Blgdata.KuiSun.Ork_st = Val(Mid(sl0, 23, 11))
                ' sw_FLM_BZ(0) read here is the value copied into sw_KJj_BZ and sw_Bet_BZ for
                ' files up to 17004.
                Blgdata.KuiSun.sw_FLM_BZ(0) = Val(Mid(sl0, 34, 11))
                Blgdata.KuiSun.sw_FLM_BZ(1) = Val(Mid(sl0, 45, 11))

                Blgdata.KuiSun.sw_KEI_BZ = Val(Mid(sl0, 56, 11))
                Blgdata.KuiSun.sw_FSK_BZ = Val(Mid(sl0, 67, 11))

                Blgdata.KuiSun.sw_OrkDsp = Val(Mid(sl0, 78, 11))
                Blgdata.KuiSun.sw_SIJ_BZ = Val(Mid(sl0, 89, 11))

                ' For files 17003 or older, sw_SIJ_BZ is forced to 1 regardless of the stored
                ' column.
                If (CHK_SYS_VER <= 17003) Then
                    Blgdata.KuiSun.sw_SIJ_BZ = 1
                End If

                sl0 = sr.ReadLine()
                Blgdata.KuiSun.KuiBne = Val(Mid(sl0, 1, 11))
                Blgdata.KuiSun.sw_Neire = Val(Mid(sl0, 12, 11))
                Blgdata.KuiSun.X_Neire(0) = Val(Mid(sl0, 23, 11))
                Blgdata.KuiSun.sw_KvAc = Val(Mid(sl0, 34, 11))
                Blgdata.KuiSun.X_Neire(1) = Val(Mid(sl0, 45, 11))
                ' Zero X_Neire values become defaults: 3.0 for index 0 and 2.0 for index 1.
                If (Blgdata.KuiSun.X_Neire(0) = 0.0#) Then Blgdata.KuiSun.X_Neire(0) = 3.0#
                If (Blgdata.KuiSun.X_Neire(1) = 0.0#) Then Blgdata.KuiSun.X_Neire(1) = 2.0#

                ' sw_KJj_BZ starts at column 56, after X_Neire(1) at 45.
                Blgdata.KuiSun.sw_KJj_BZ = Val(Mid(sl0, 56, 11))
                Blgdata.KuiSun.sw_Bet_BZ = Val(Mid(sl0, 67, 11))
                Blgdata.KuiSun.sw_TgtNr = Val(Mid(sl0, 78, 11))

                sl0 = sr.ReadLine()
                ' Seven values split between KuiSun and Cal share this line.
                Blgdata.KuiSun.Zakutu = Val(Mid(sl0, 1, 11))
                Blgdata.KuiSun.sw_VFP = Val(Mid(sl0, 12, 11))
                Blgdata.KuiSun.sw_VKK = Val(Mid(sl0, 23, 11))
                Blgdata.Cal.sw_As = Val(Mid(sl0, 34, 11))
                Blgdata.Cal.sw_Zs = Val(Mid(sl0, 45, 11))
                Blgdata.KuiSun.Zkt_Bt = Val(Mid(sl0, 56, 11))
                Blgdata.KuiSun.sw_Lyz = Val(Mid(sl0, 67, 11))

                sl0 = sr.ReadLine()

                ' Eight Cal settings share this line; Naka2019 is the eighth field, columns 78 to
                ' 88.
                Blgdata.Cal.SekoHoHo = Val(Mid(sl0, 1, 11))
                Blgdata.Cal.NakaHoHo = Val(Mid(sl0, 12, 11))
                Blgdata.Cal.sw_UKokn = Val(Mid(sl0, 23, 11))
                Blgdata.Cal.SijiHan(0) = Val(Mid(sl0, 34, 11))
                Blgdata.Cal.SijiHan(1) = Val(Mid(sl0, 45, 11))
                Blgdata.Cal.Naka_Cal = Val(Mid(sl0, 56, 11))
                Blgdata.Cal.sw_smsl = Val(Mid(sl0, 67, 11))
                Blgdata.Cal.Naka2019 = Val(Mid(sl0, 78, 11))

                sl0 = sr.ReadLine()
                ' Bunbo, both alf values and five Cal switches share this line.
                Blgdata.Kihon.Bunbo = Val(Mid(sl0, 1, 11))
                Blgdata.Kihon.alf(0) = Val(Mid(sl0, 12, 11)) 'アルファ
                Blgdata.Kihon.alf(1) = Val(Mid(sl0, 23, 11)) 'アルファ

                Blgdata.Cal.Syumen = Val(Mid(sl0, 34, 11))
                Blgdata.Cal.sw_Nd_Pil = Val(Mid(sl0, 45, 11))
                Blgdata.Cal.sw_CalBane = Val(Mid(sl0, 56, 11))
                Blgdata.Cal.sw_Ks_Cal = Val(Mid(sl0, 67, 11))
                Blgdata.Cal.sw_N2_ccl = Val(Mid(sl0, 78, 11))

                ' This runs after both lines are parsed, so for files 17004 or older the values
                ' just read into sw_KJj_BZ, sw_Bet_BZ and sw_Ks_Cal are replaced; e.g.
                ' sw_FLM_BZ(0) = 1 gives sw_KJj_BZ = sw_Bet_BZ = 1 and sw_Ks_Cal = 0.
                If (CHK_SYS_VER <= 17004) Then
                    Blgdata.KuiSun.sw_KJj_BZ = Blgdata.KuiSun.sw_FLM_BZ(0)
                    Blgdata.KuiSun.sw_Bet_BZ = Blgdata.KuiSun.sw_FLM_BZ(0)
                    Blgdata.Cal.sw_Ks_Cal = 0
                End If

                sl0 = sr.ReadLine()
                ' Four sw_Jsn values and sw_Jsn_gk share this line.
                Blgdata.Cal.sw_Jsn(0) = Val(Mid(sl0, 1, 11))
                Blgdata.Cal.sw_Jsn(1) = Val(Mid(sl0, 12, 11))
                Blgdata.Cal.sw_Jsn(2) = Val(Mid(sl0, 23, 11))
                Blgdata.Cal.sw_Jsn(3) = Val(Mid(sl0, 34, 11))
                Blgdata.Cal.sw_Jsn_gk = Val(Mid(sl0, 45, 11)) 'SW影響の採用 新SI3X 16/2/25

                sl0 = sr.ReadLine()
                Blgdata.Cal.Jsn2007(0) = Val(Mid(sl0, 1, 11))
                Blgdata.Cal.Jsn2007(1) = Val(Mid(sl0, 12, 11))
                Blgdata.Cal.Jsn2007(2) = Val(Mid(sl0, 23, 11))
                Blgdata.Cal.Jsn2007(3) = Val(Mid(sl0, 34, 11))

                sl0 = sr.ReadLine()
                Blgdata.Cal.JsnGyko(0) = Val(Mid(sl0, 1, 11))
                Blgdata.Cal.JsnGyko(1) = Val(Mid(sl0, 12, 11))
                Blgdata.Cal.JsnGyko(2) = Val(Mid(sl0, 23, 11))
                Blgdata.Cal.JsnGyko(3) = Val(Mid(sl0, 34, 11))

                ' Three lines; line ii fills column ii of Jsn_H11 for rows 0 to 3.
                For ii = 0 To 2
                    sl0 = sr.ReadLine()

                    Blgdata.Cal.Jsn_H11(0, ii) = Val(Mid(sl0, 1, 11))
                    Blgdata.Cal.Jsn_H11(1, ii) = Val(Mid(sl0, 12, 11))
                    Blgdata.Cal.Jsn_H11(2, ii) = Val(Mid(sl0, 23, 11))
                    Blgdata.Cal.Jsn_H11(3, ii) = Val(Mid(sl0, 34, 11))

                Next ii

                ' Two passes of five lines each; i and j receive the second and third fields but
                ' nothing keeps them, and Num(1) and Num(0) are overwritten on each pass, so the
                ' values from the pass with ii = 1 remain.
                For ii = 0 To 1
                    sl0 = sr.ReadLine
                    Blgdata.Kihon.HoH(ii) = Val(Mid(sl0, 1, 11))
                    i = Val(Mid(sl0, 12, 11))
                    j = Val(Mid(sl0, 23, 11))
                    Blgdata.Num(1) = Val(Mid(sl0, 34, 11))

                    sl0 = sr.ReadLine
                    ' The line before is a discarded label between the HoH and HoT lines.
                    sl0 = sr.ReadLine
                    Blgdata.Kihon.HoT(ii) = Val(Mid(sl0, 1, 11))
                    i = Val(Mid(sl0, 12, 11))
                    j = Val(Mid(sl0, 23, 11))
                    Blgdata.Num(0) = Val(Mid(sl0, 34, 11))

                    ' A trailing line closes each pass and is discarded.
                    sl0 = sr.ReadLine
                Next ii

                '
                '杭選択の色を追加-----1998,9/21
                '
                If (Blgdata.Kihon.S_Syurui = 0) Then
                    ' PC branch, taken when S_Syurui is 0: a header comment line, then the data
                    ' line.
                    sl0 = sr.ReadLine 'ヘダーコメント
                    sl0 = sr.ReadLine 'Dataリード
                    Blgdata.Jobuko.PC.sw_Uke = Val(Mid(sl0, 1, 11))

                    ' From version 15204 the line holds both sw_PC_hnj entries and both sw_UkeHri
                    ' entries directly.
                    If (CHK_SYS_VER >= 15204) Then
                        Blgdata.Jobuko.PC.sw_PC_hnj(0) = Val(Mid(sl0, 12, 11))
                        Blgdata.Jobuko.PC.sw_PC_hnj(1) = Val(Mid(sl0, 23, 11))
                        Blgdata.Jobuko.PC.sw_UkeHri(0) = Val(Mid(sl0, 34, 11))
                        Blgdata.Jobuko.PC.sw_UkeHri(1) = Val(Mid(sl0, 45, 11))
                    Else '旧の受梁用
                        ' Older files hold a single selector at column 23; the value at column 12
                        ' plus 1 goes into the slot it names and the other slot is cleared, e.g.
                        ' selector 1 with stored 0 gives sw_PC_hnj(1) = 1 and sw_PC_hnj(0) = 0.
                        Blgdata.Jobuko.PC.sw_PCh_hk = Val(Mid(sl0, 23, 11))
                        '
                        Blgdata.Jobuko.PC.sw_PC_hnj(Blgdata.Jobuko.PC.sw_PCh_hk) = Val(Mid(sl0, 12, 11)) + 1 '　Keep
                        ' jj becomes the index of the slot the selector did not pick.
                        If (Blgdata.Jobuko.PC.sw_PCh_hk = 0) Then
                            jj = 1
                        Else
                            jj = 0
                        End If
                        Blgdata.Jobuko.PC.sw_PC_hnj(jj) = 0 '　Move
                    End If

                    ' Seven lines fill Ukehari.a(0..6).
                    For ii = 0 To 6
                        sl0 = sr.ReadLine 'Dataリード
                        Blgdata.Jobuko.PC.Ukehari.a(ii) = Val(Mid(sl0, 1, 11))
                    Next

                    sl0 = sr.ReadLine() '面積の所
                    ' np lines follow, each giving one L and one H.
                    Blgdata.Jobuko.PC.Hr.np = Val(Mid(sl0, 1, 11))

                    For ii = 0 To Blgdata.Jobuko.PC.Hr.np - 1
                        sl0 = sr.ReadLine 'Dataリード
                        Blgdata.Jobuko.PC.Hr.L(ii) = Val(Mid(sl0, 1, 11))
                        Blgdata.Jobuko.PC.Hr.H(ii) = Val(Mid(sl0, 12, 11))
                    Next ii

                    sl0 = sr.ReadLine 'Dataリード

                    ' Eight Ukehari settings share this line, up to column 88.
                    Blgdata.Jobuko.PC.Ukehari.Np = Val(Mid(sl0, 1, 11))
                    Blgdata.Jobuko.PC.UkeDan = Val(Mid(sl0, 12, 11))
                    Blgdata.Jobuko.PC.Ukehari.tsw(0) = Val(Mid(sl0, 23, 11))
                    Blgdata.Jobuko.PC.Ukehari.tsw(1) = Val(Mid(sl0, 34, 11))
                    Blgdata.Jobuko.PC.Ukehari.d(0) = Val(Mid(sl0, 45, 11))
                    Blgdata.Jobuko.PC.Ukehari.d(1) = Val(Mid(sl0, 56, 11))
                    Blgdata.Jobuko.PC.Ukehari.e(0) = Val(Mid(sl0, 67, 11))
                    Blgdata.Jobuko.PC.Ukehari.e(1) = Val(Mid(sl0, 78, 11))

                    ' ReDim Preserve sizes Dn to indices 0..Np and keeps existing elements; the
                    ' loop fills 1..Np and leaves Dn(0) as it was.
                    ReDim Preserve Blgdata.Jobuko.PC.Ukehari.Dn(Blgdata.Jobuko.PC.Ukehari.Np)

                    For ii = 1 To Blgdata.Jobuko.PC.Ukehari.Np

                        sl0 = sr.ReadLine 'Dataリード
                        Blgdata.Jobuko.PC.Ukehari.Dn(ii).a = Val(Mid(sl0, 1, 11))
                        Blgdata.Jobuko.PC.Ukehari.Dn(ii).b = Val(Mid(sl0, 12, 11))

                        ' Files older than 15204 have no third column, so c is derived as half of
                        ' a: a = 600 gives c = 300.
                        If (CHK_SYS_VER >= 15204) Then
                            Blgdata.Jobuko.PC.Ukehari.Dn(ii).c = Val(Mid(sl0, 23, 11))
                        Else
                            Blgdata.Jobuko.PC.Ukehari.Dn(ii).c = Blgdata.Jobuko.PC.Ukehari.Dn(ii).a / 2.0# 'テーパーの上部幅 1998/7 Ver1.00.02から
                        End If


                    Next ii
                    sl0 = sr.ReadLine
                    ' After U_Gnma, one discarded line comes before the HoroNum line.
                    Blgdata.Jobuko.PC.U_Gnma = Val(Mid(sl0, 1, 11))
                    sl0 = sr.ReadLine
                    sl0 = sr.ReadLine

                    Blgdata.HoroNum = Val(Mid(sl0, 1, 11))
                    Blgdata.Jobuko.PC.sw_Hro = Val(Mid(sl0, 12, 11))
                    Blgdata.Jobuko.PC.sw_Hrs = Val(Mid(sl0, 23, 11))

                    ' A nonzero sw_Hro forces sw_Hrs to 1, which in turn makes the Horo_T block
                    ' below be read.
                    If (Blgdata.Jobuko.PC.sw_Hro <> 0) Then Blgdata.Jobuko.PC.sw_Hrs = 1

                    ' Three label lines are discarded.
                    sl0 = sr.ReadLine
                    sl0 = sr.ReadLine
                    sl0 = sr.ReadLine

                    ' The Horo_T block, a name line, one 13-field line and two 8-field lines, is
                    ' present only when sw_Hrs is nonzero.
                    If (Blgdata.Jobuko.PC.sw_Hrs <> 0) Then
                        sl0 = sr.ReadLine 'Dataリード
                        Blgdata.Jobuko.PC.Horo_T.Name = sl0

                        sl0 = sr.ReadLine 'Dataリード
                        ' The 13 fields go to scattered PC slots in the order 0, 4, 5, 7, 12, 14,
                        ' 15, 17, 11, 16, 18, 20, 10, each 11 characters wide, up to column 143.
                        Blgdata.Jobuko.PC.Horo_T.PC(0) = Val(Mid(sl0, 1, 11))
                        Blgdata.Jobuko.PC.Horo_T.PC(4) = Val(Mid(sl0, 12, 11))
                        Blgdata.Jobuko.PC.Horo_T.PC(5) = Val(Mid(sl0, 23, 11))
                        Blgdata.Jobuko.PC.Horo_T.PC(7) = Val(Mid(sl0, 34, 11))
                        Blgdata.Jobuko.PC.Horo_T.PC(12) = Val(Mid(sl0, 45, 11))
                        Blgdata.Jobuko.PC.Horo_T.PC(14) = Val(Mid(sl0, 56, 11))
                        Blgdata.Jobuko.PC.Horo_T.PC(15) = Val(Mid(sl0, 67, 11))
                        Blgdata.Jobuko.PC.Horo_T.PC(17) = Val(Mid(sl0, 78, 11))
                        Blgdata.Jobuko.PC.Horo_T.PC(11) = Val(Mid(sl0, 89, 11))
                        Blgdata.Jobuko.PC.Horo_T.PC(16) = Val(Mid(sl0, 100, 11))
                        Blgdata.Jobuko.PC.Horo_T.PC(18) = Val(Mid(sl0, 111, 11))
                        Blgdata.Jobuko.PC.Horo_T.PC(20) = Val(Mid(sl0, 122, 11))
                        Blgdata.Jobuko.PC.Horo_T.PC(10) = Val(Mid(sl0, 133, 11))
                        ' PC(3) and PC(13) are computed, not read: with PC(7) = 100, PC(4) = 20
                        ' and PC(5) = 30, PC(3) is 50; with PC(0) = 80 and PC(17) = 40, PC(13) is
                        ' 20.
                        Blgdata.Jobuko.PC.Horo_T.PC(3) = Blgdata.Jobuko.PC.Horo_T.PC(7) - Blgdata.Jobuko.PC.Horo_T.PC(4) - Blgdata.Jobuko.PC.Horo_T.PC(5)
                        Blgdata.Jobuko.PC.Horo_T.PC(13) = (Blgdata.Jobuko.PC.Horo_T.PC(0) - Blgdata.Jobuko.PC.Horo_T.PC(17)) / 2.0#

                        ' Two lines, one per ii, each giving eight Horo_T properties.
                        For ii = 0 To 1
                            sl0 = sr.ReadLine 'Dataリード
                            Blgdata.Jobuko.PC.Horo_T.Aa(ii) = Val(Mid(sl0, 1, 11))
                            Blgdata.Jobuko.PC.Horo_T.yu(ii) = Val(Mid(sl0, 12, 11))
                            Blgdata.Jobuko.PC.Horo_T.yl(ii) = Val(Mid(sl0, 23, 11))
                            Blgdata.Jobuko.PC.Horo_T.ep(ii) = Val(Mid(sl0, 34, 11))

                            Blgdata.Jobuko.PC.Horo_T.Ii(ii) = Val(Mid(sl0, 45, 11))
                            Blgdata.Jobuko.PC.Horo_T.wu(ii) = Val(Mid(sl0, 56, 11))
                            Blgdata.Jobuko.PC.Horo_T.wl(ii) = Val(Mid(sl0, 67, 11))
                            Blgdata.Jobuko.PC.Horo_T.wp(ii) = Val(Mid(sl0, 78, 11))

                        Next ii
                    End If

                    sl0 = sr.ReadLine
                    ' Three PC values share this line.
                    Blgdata.Jobuko.PC.H_Gnma = Val(Mid(sl0, 1, 11))
                    Blgdata.Jobuko.PC.WM_Hba = Val(Mid(sl0, 12, 11))

                    Blgdata.Jobuko.PC.HoroKJ = Val(Mid(sl0, 23, 11))

                    sl0 = sr.ReadLine
                    Blgdata.Jobuko.PC.HDanse = Val(Mid(sl0, 1, 11))

                    sl0 = sr.ReadLine
                    Blgdata.Jobuko.PC.HoroCnt = Val(Mid(sl0, 1, 11))

                    sl0 = sr.ReadLine
                    ' HNum sets how many Horo entries follow; ReDim Preserve sizes Horo to 0..HNum
                    ' and the loop fills 1..HNum.
                    Blgdata.HNum = Val(Mid(sl0, 1, 11))
                    ReDim Preserve Blgdata.Horo(Blgdata.HNum)

                    For kk = 1 To Blgdata.HNum
                        ' Each entry is reset with Init(0) before its ten lines are read, the
                        ' first of them a label.
                        Blgdata.Horo(kk).Init(0)
                        sl0 = sr.ReadLine
                        sl0 = sr.ReadLine
                        Blgdata.Horo(kk).GL = Val(Mid(sl0, 1, 11))
                        Blgdata.Horo(kk).Ny = Val(Mid(sl0, 12, 11))
                        Blgdata.Horo(kk).p1 = Val(Mid(sl0, 23, 11))
                        Blgdata.Horo(kk).p2 = Val(Mid(sl0, 34, 11))

                        sl0 = sr.ReadLine
                        Blgdata.Horo(kk).SL = Val(Mid(sl0, 1, 11))


                        sl0 = sr.ReadLine
                        Blgdata.Horo(kk).KS = Val(Mid(sl0, 1, 11))

                        sl0 = sr.ReadLine
                        Blgdata.Horo(kk).L(0) = Val(Mid(sl0, 1, 11))

                        sl0 = sr.ReadLine
                        Blgdata.Horo(kk).L(1) = Val(Mid(sl0, 1, 11))

                        sl0 = sr.ReadLine
                        Blgdata.Horo(kk).P(0) = Val(Mid(sl0, 1, 11))

                        sl0 = sr.ReadLine
                        Blgdata.Horo(kk).P(1) = Val(Mid(sl0, 1, 11))

                        sl0 = sr.ReadLine
                        Blgdata.Horo(kk).Q(0) = Val(Mid(sl0, 1, 11))

                        sl0 = sr.ReadLine
                        Blgdata.Horo(kk).Q(1) = Val(Mid(sl0, 1, 11))


                        ' A zero Ny is replaced based on SL: SL of 10.0 or more gives 3, less
                        ' gives 2, e.g. SL = 12.5 gives 3 and SL = 6 gives 2.
                        If (Blgdata.Horo(kk).Ny = 0) Then
                            If (Blgdata.Horo(kk).SL >= 10.0#) Then
                                Blgdata.Horo(kk).Ny = 3
                            Else
                                Blgdata.Horo(kk).Ny = 2
                            End If
                        End If


                    Next kk

                    sl0 = sr.ReadLine
                    Blgdata.Jobuko.PC.K_Gnma = Val(Mid(sl0, 1, 11))

                    sl0 = sr.ReadLine
                    Blgdata.Jobuko.PC.KDanse = Val(Mid(sl0, 1, 11))

                    sl0 = sr.ReadLine
                    ' The line before is a discarded label; this one gives Pos.
                    sl0 = sr.ReadLine
                    Blgdata.Jobuko.PC.Pos = Val(Mid(sl0, 1, 11))

                    ' Two Tifuku records of three lines each, the first a label.
                    For jj = 0 To 1
                        sl0 = sr.ReadLine
                        sl0 = sr.ReadLine
                        Blgdata.Jobuko.PC.Tifuku(jj).Haba_d = Val(Mid(sl0, 1, 11))
                        Blgdata.Jobuko.PC.Tifuku(jj).Haba_u = Val(Mid(sl0, 12, 11))
                        sl0 = sr.ReadLine
                        Blgdata.Jobuko.PC.Tifuku(jj).Pattern = Val(Mid(sl0, 1, 11))
                    Next jj

                    sl0 = sr.ReadLine
                    ' HosoAtsu and both sw_Rn_Hs switches share this line.
                    Blgdata.Jobuko.PC.HosoAtsu = Val(Mid(sl0, 1, 11))
                    Blgdata.Jobuko.PC.sw_Rn_Hs(0) = Val(Mid(sl0, 12, 11))
                    Blgdata.Jobuko.PC.sw_Rn_Hs(1) = Val(Mid(sl0, 23, 11))

                    sl0 = sr.ReadLine
                    Blgdata.Jobuko.PC.T_Gnma = Val(Mid(sl0, 1, 11))

                    sl0 = sr.ReadLine
                    Blgdata.Jobuko.PC.Hoso_Gnma = Val(Mid(sl0, 1, 11))

                    ' Files from 15204 carry a CS block: a label, CS_Gnma, CS_b, CS_h and four
                    ' CS_sw/CS_Ps lines. Older files have none, so no lines are read, CS_Gnma gets
                    ' 24.0 and the sw_Rn_Hs values just read are overwritten with 0 and 1.
                    If (CHK_SYS_VER >= 15204) Then

                        '-------------------------
                        sl0 = sr.ReadLine
                        sl0 = sr.ReadLine
                        Blgdata.Jobuko.PC.CS_Gnma = Val(Mid(sl0, 1, 11))

                        sl0 = sr.ReadLine
                        Blgdata.Jobuko.PC.CS_b = Val(Mid(sl0, 1, 11))

                        sl0 = sr.ReadLine
                        Blgdata.Jobuko.PC.CS_h = Val(Mid(sl0, 1, 11))
                        For jj = 0 To 3

                            sl0 = sr.ReadLine
                            Blgdata.Jobuko.PC.CS_sw(jj) = Val(Mid(sl0, 1, 11))
                            Blgdata.Jobuko.PC.CS_Ps(jj) = Val(Mid(sl0, 12, 11))


                        Next jj
                    Else
                        Blgdata.Jobuko.PC.CS_Gnma = 24.0#
                        Blgdata.Jobuko.PC.sw_Rn_Hs(0) = 0
                        Blgdata.Jobuko.PC.sw_Rn_Hs(1) = 1
                    End If

                Else '!     Nomal jobu setup
                    ' RC branch, four groups; each has a label, an Ns line with Ns rows of Pos and
                    ' Sig, another label, and an np line with np rows of L, B and H.
                    For jj = 0 To 3

                        sl0 = sr.ReadLine
                        sl0 = sr.ReadLine
                        Blgdata.Jobuko.RC.Jijyu(jj).Ns = Val(Mid(sl0, 1, 11))

                        For ii = 0 To Blgdata.Jobuko.RC.Jijyu(jj).Ns - 1
                            sl0 = sr.ReadLine
                            Blgdata.Jobuko.RC.Jijyu(jj).Pos(ii) = Val(Mid(sl0, 1, 11))
                            Blgdata.Jobuko.RC.Jijyu(jj).Sig(ii) = Val(Mid(sl0, 12, 11))
                        Next ii

                        sl0 = sr.ReadLine
                        sl0 = sr.ReadLine
                        Blgdata.Jobuko.RC.Hr(jj).np = Val(Mid(sl0, 1, 11))

                        For ii = 0 To Blgdata.Jobuko.RC.Hr(jj).np - 1
                            sl0 = sr.ReadLine 'Dataリード
                            Blgdata.Jobuko.RC.Hr(jj).L(ii) = Val(Mid(sl0, 1, 11))
                            Blgdata.Jobuko.RC.Hr(jj).B(ii) = Val(Mid(sl0, 12, 11))
                            Blgdata.Jobuko.RC.Hr(jj).H(ii) = Val(Mid(sl0, 23, 11))
                        Next ii
                    Next jj
                    sl0 = sr.ReadLine
                    Blgdata.Jobuko.RC.Epron = Val(Mid(sl0, 1, 11))
                    ' One line carries eight fields: HosoAtsu for j = 0..3 at columns 1, 12, 23,
                    ' 34 and B_Atsu at 45, 56, 67, 78.
                    sl0 = sr.ReadLine

                    For j = 0 To 3
                        Blgdata.Jobuko.RC.Hr(j).HosoAtsu = Val(Mid(sl0, 1 + (j * 11), 11))
                    Next j
                    For j = 0 To 3
                        Blgdata.Jobuko.RC.Hr(j).B_Atsu = Val(Mid(sl0, 45 + (j * 11), 11))
                    Next j
                End If


                ' After either branch, building length and widths are also copied into the
                ' module-level Length, BWidth and W_Wide.
                Length = Blgdata.Kihon.B_Length
                BWidth = Blgdata.Kihon.B_Width
                W_Wide = Blgdata.Kihon.W_Width

                sl0 = sr.ReadLine
                ' Five single-value lines follow, one per wall property.
                Blgdata.Kihon.W_Atsu = Val(Mid(sl0, 1, 11))
                sl0 = sr.ReadLine
                Blgdata.Kihon.W_Jiju = Val(Mid(sl0, 1, 11))

                sl0 = sr.ReadLine
                Blgdata.Kihon.WHAtsu = Val(Mid(sl0, 1, 11))
                sl0 = sr.ReadLine
                Blgdata.Kihon.WHJiju = Val(Mid(sl0, 1, 11))
                sl0 = sr.ReadLine
                Blgdata.Kihon.WEpron = Val(Mid(sl0, 1, 11))

                sl0 = sr.ReadLine

                For j = 0 To 3
                    ' Four SW_NK values at 11-character steps.
                    Blgdata.Cal.SW_NK(j) = Val(Mid(sl0, 1 + j * 11, 11))
                Next j

                sl0 = sr.ReadLine
                ' The line before is a discarded label; this one gives Wm.
                sl0 = sr.ReadLine
                Blgdata.GPw.Wm = Val(Mid(sl0, 1, 11))

                sl0 = sr.ReadLine
                For j = 0 To 3
                    ' Hm, sw_YCl and sw_yKT each take one line of four values.
                    Blgdata.GPw.Hm(j) = Val(Mid(sl0, 1 + j * 11, 11))
                Next j

                sl0 = sr.ReadLine
                For j = 0 To 3
                    Blgdata.GPw.sw_YCl(j) = Val(Mid(sl0, 1 + j * 11, 11))
                Next j

                sl0 = sr.ReadLine
                For j = 0 To 3
                    Blgdata.GPw.sw_yKT(j) = Val(Mid(sl0, 1 + j * 11, 11))
                Next j

                sl0 = sr.ReadLine
                ' After a discarded label, a 13-field line: two Kenin values, the row-0 entries of
                ' SW_hsn, StKn_b, hsn_ps and Set_Jo for both columns, jsn_cl(0) and two StKn_h
                ' values.
                sl0 = sr.ReadLine
                Blgdata.GPw.Kenin(0) = Val(Mid(sl0, 1, 11))
                Blgdata.GPw.Kenin(1) = Val(Mid(sl0, 12, 11))

                Blgdata.GPw.SW_hsn(0, 0) = Val(Mid(sl0, 23, 11))
                Blgdata.GPw.StKn_b(0, 0) = Val(Mid(sl0, 34, 11))
                Blgdata.GPw.hsn_ps(0, 0) = Val(Mid(sl0, 45, 11))
                Blgdata.GPw.Set_Jo(0, 0) = Val(Mid(sl0, 56, 11))
                Blgdata.GPw.SW_hsn(0, 1) = Val(Mid(sl0, 67, 11))
                Blgdata.GPw.StKn_b(0, 1) = Val(Mid(sl0, 78, 11))
                Blgdata.GPw.hsn_ps(0, 1) = Val(Mid(sl0, 89, 11))
                Blgdata.GPw.Set_Jo(0, 1) = Val(Mid(sl0, 100, 11))
                Blgdata.GPw.jsn_cl(0) = Val(Mid(sl0, 111, 11)) 'Keep
                Blgdata.GPw.StKn_h(0, 0) = Val(Mid(sl0, 122, 11))
                Blgdata.GPw.StKn_h(0, 1) = Val(Mid(sl0, 133, 11))

                ' Same layout for row 1, with Setgn in the first two columns.
                sl0 = sr.ReadLine
                Blgdata.GPw.Setgn(0) = Val(Mid(sl0, 1, 11))
                Blgdata.GPw.Setgn(1) = Val(Mid(sl0, 12, 11))

                Blgdata.GPw.SW_hsn(1, 0) = Val(Mid(sl0, 23, 11))
                Blgdata.GPw.StKn_b(1, 0) = Val(Mid(sl0, 34, 11))
                Blgdata.GPw.hsn_ps(1, 0) = Val(Mid(sl0, 45, 11))
                Blgdata.GPw.Set_Jo(1, 0) = Val(Mid(sl0, 56, 11))

                Blgdata.GPw.SW_hsn(1, 1) = Val(Mid(sl0, 67, 11))
                Blgdata.GPw.StKn_b(1, 1) = Val(Mid(sl0, 78, 11))
                Blgdata.GPw.hsn_ps(1, 1) = Val(Mid(sl0, 89, 11))
                Blgdata.GPw.Set_Jo(1, 1) = Val(Mid(sl0, 100, 11))

                Blgdata.GPw.jsn_cl(1) = Val(Mid(sl0, 111, 11))
                Blgdata.GPw.StKn_h(1, 0) = Val(Mid(sl0, 122, 11))
                Blgdata.GPw.StKn_h(1, 1) = Val(Mid(sl0, 133, 11))

                ' Four groups j, each with a label and eleven cases i; each case has a label and
                ' switch line, a Yoatsu line, then two lists whose lengths come from their GPNum
                ' lines.
                For j = 0 To 3
                    sl0 = sr.ReadLine
                    For i = 0 To 10
                        sl0 = sr.ReadLine
                        sl0 = sr.ReadLine
                        Blgdata.GPw.sw_Frk(j, i) = Val(Mid(sl0, 1, 11))
                        Blgdata.GPw.sw_Mtt(j, i) = Val(Mid(sl0, 12, 11))
                        Blgdata.GPw.lmmMtt(j, i) = Val(Mid(sl0, 23, 11))
                        Blgdata.GPw.sw_Mts(j, i) = Val(Mid(sl0, 34, 11))
                        Blgdata.GPw.lmmMts(j, i) = Val(Mid(sl0, 45, 11))
                        Blgdata.GPw.lmmMtj(j, i) = Val(Mid(sl0, 56, 11))

                        ' For files 17104 or older, lmmMtj is copied from lmmMtt instead of taken
                        ' from the stored column.
                        If (CHK_SYS_VER <= 17104) Then
                            Blgdata.GPw.lmmMtj(j, i) = Blgdata.GPw.lmmMtt(j, i)
                        End If

                        sl0 = sr.ReadLine
                        Blgdata.GPw.Yoatsu(j, i) = Val(Mid(sl0, 1, 11))

                        sl0 = sr.ReadLine
                        sl0 = sr.ReadLine
                        ' GPNum rows follow; a row's seventh field Ns, when positive, adds one
                        ' settings line and Ns DDx/Dpv/Dph lines directly after that row.
                        Blgdata.GPw.Sh_Kju(j, i).GPNum = Val(Mid(sl0, 1, 11))
                        For k = 0 To Blgdata.GPw.Sh_Kju(j, i).GPNum - 1
                            sl0 = sr.ReadLine

                            Blgdata.GPw.Sh_Kju(j, i).Pos(k) = Val(Mid(sl0, 1, 11))
                            Blgdata.GPw.Sh_Kju(j, i).Kaju(k) = Val(Mid(sl0, 12, 11))
                            Blgdata.GPw.Sh_Kju(j, i).HKju(k) = Val(Mid(sl0, 23, 11))
                            Blgdata.GPw.Sh_Kju(j, i).MKju(k) = Val(Mid(sl0, 34, 11))
                            Blgdata.GPw.Sh_Kju(j, i).Crne(k) = Val(Mid(sl0, 45, 11))
                            Blgdata.GPw.Sh_Kju(j, i).Crjt(k) = Val(Mid(sl0, 56, 11))
                            Blgdata.GPw.Sh_Kju(j, i).TK(k).Ns = Val(Mid(sl0, 67, 11))

                            ' E.g. GPNum 2 with Ns 0 and 3 consumes 2 + 1 + 3 = 6 lines after the
                            ' count line.
                            If (Blgdata.GPw.Sh_Kju(j, i).TK(k).Ns > 0) Then
                                sl0 = sr.ReadLine
                                Blgdata.GPw.Sh_Kju(j, i).TK(k).TK_leng = Val(Mid(sl0, 1, 11))
                                Blgdata.GPw.Sh_Kju(j, i).TK(k).Sk_Ds = Val(Mid(sl0, 12, 11))
                                Blgdata.GPw.Sh_Kju(j, i).TK(k).sw_TK_Ptn = Val(Mid(sl0, 23, 11))
                                Blgdata.GPw.Sh_Kju(j, i).TK(k).sw_EK_Ptn = Val(Mid(sl0, 34, 11))
                                Blgdata.GPw.Sh_Kju(j, i).TK(k).R_Wrms = Val(Mid(sl0, 45, 11))
                                Blgdata.GPw.Sh_Kju(j, i).TK(k).sw_EK_Cal = Val(Mid(sl0, 56, 11))

                                For ii = 0 To Blgdata.GPw.Sh_Kju(j, i).TK(k).Ns - 1
                                    sl0 = sr.ReadLine
                                    Blgdata.GPw.Sh_Kju(j, i).TK(k).DDx(ii) = Val(Mid(sl0, 1, 11))
                                    Blgdata.GPw.Sh_Kju(j, i).TK(k).Dpv(ii) = Val(Mid(sl0, 12, 11))
                                    Blgdata.GPw.Sh_Kju(j, i).TK(k).Dph(ii) = Val(Mid(sl0, 23, 11))
                                Next ii
                            End If
                        Next k
                        sl0 = sr.ReadLine
                        sl0 = sr.ReadLine
                        ' To_Kju has a label, a count line and GPNum rows of Pos and Kaju.
                        Blgdata.GPw.To_Kju(j, i).GPNum = Val(Mid(sl0, 1, 11))

                        For k = 0 To Blgdata.GPw.To_Kju(j, i).GPNum - 1
                            sl0 = sr.ReadLine
                            Blgdata.GPw.To_Kju(j, i).Pos(k) = Val(Mid(sl0, 1, 11))
                            Blgdata.GPw.To_Kju(j, i).Kaju(k) = Val(Mid(sl0, 12, 11))
                        Next k
                    Next i

                Next j

                sl0 = sr.ReadLine
                ' After a label, two passes; sw_KuiNum index is j*2 then j*2 + 1, giving 0 and 1
                ' for the first pass and 2 and 3 for the second.
                For j = 0 To 1
                    sl0 = sr.ReadLine

                    Blgdata.Cal.sw_KuiNum(0 + j * 2) = Val(Mid(sl0, 1, 11))

                    ' KNHT and KNHH are not read by this function, so their values at the time of
                    ' the call decide how many lines these loops consume.
                    For k = 0 To Blgdata.Cal.KNHT - 1
                        sl0 = sr.ReadLine
                        Blgdata.Cal.KSHT(j, k) = Val(Mid(sl0, 1, 11))
                    Next k

                    sl0 = sr.ReadLine
                    Blgdata.Cal.sw_KuiNum(1 + j * 2) = Val(Mid(sl0, 1, 11))

                    For k = 0 To Blgdata.Cal.KNHH - 1

                        sl0 = sr.ReadLine
                        Blgdata.Cal.KSHH(j, k) = Val(Mid(sl0, 1, 11))

                    Next k

                Next j

                sl0 = sr.ReadLine

                '杭χ梁本数
                sl0 = sr.ReadLine

                ' After two labels, yHH sets the row count of each PYhh list; each list starts
                ' with its own label.
                Blgdata.GPw.yHH = Val(Mid(sl0, 1, 11))

                For j = 0 To 1
                    sl0 = sr.ReadLine

                    For k = 0 To Blgdata.GPw.yHH - 1

                        sl0 = sr.ReadLine
                        Blgdata.GPw.PYhh(j, k) = Val(Mid(sl0, 1, 11))
                    Next k
                Next j
                sl0 = sr.ReadLine
                ' yHT works the same way for PYht.
                Blgdata.GPw.yHT = Val(Mid(sl0, 1, 11))

                For j = 0 To 1
                    sl0 = sr.ReadLine

                    For k = 0 To Blgdata.GPw.yHT - 1

                        sl0 = sr.ReadLine
                        Blgdata.GPw.PYht(j, k) = Val(Mid(sl0, 1, 11))
                    Next k
                Next j

                ' BK holds 3 x 2 x 3 blocks of 13 lines each, 234 lines in all.
                For i = 0 To 2
                    For j = 0 To 1
                        For k = 0 To 2
                            sl0 = sr.ReadLine
                            Blgdata.BK(i).Gn(j).BeT(k) = Val(Mid(sl0, 1, 11))

                            sl0 = sr.ReadLine
                            Blgdata.BK(i).Gn(j).Pft(k) = Val(Mid(sl0, 1, 11))

                            sl0 = sr.ReadLine
                            Blgdata.BK(i).Gn(j).Gko(k) = Val(Mid(sl0, 1, 11))
                            Blgdata.BK(i).Gn(j).Ako(k) = Val(Mid(sl0, 12, 11))

                            Blgdata.BK(i).Gn(j).Mko(k) = Val(Mid(sl0, 23, 11))
                            Blgdata.BK(i).Gn(j).Vko(k) = Val(Mid(sl0, 34, 11))

                            sl0 = sr.ReadLine
                            Blgdata.BK(i).Gn(j).GKh(k) = Val(Mid(sl0, 1, 11))

                            Blgdata.BK(i).Gn(j).AKh(k) = Val(Mid(sl0, 12, 11))

                            Blgdata.BK(i).Gn(j).MKh(k) = Val(Mid(sl0, 23, 11))
                            Blgdata.BK(i).Gn(j).VKh(k) = Val(Mid(sl0, 34, 11))

                            sl0 = sr.ReadLine
                            Blgdata.BK(i).Gn(j).GPk(k) = Val(Mid(sl0, 1, 11))

                            Blgdata.BK(i).Gn(j).APk(k) = Val(Mid(sl0, 12, 11))

                            Blgdata.BK(i).Gn(j).MPk(k) = Val(Mid(sl0, 23, 11))
                            Blgdata.BK(i).Gn(j).VPk(k) = Val(Mid(sl0, 34, 11))

                            sl0 = sr.ReadLine
                            Blgdata.BK(i).Gn(j).Gqk(k) = Val(Mid(sl0, 1, 11))
                            sl0 = sr.ReadLine
                            Blgdata.BK(i).Gn(j).Gak(k) = Val(Mid(sl0, 1, 11))
                            sl0 = sr.ReadLine
                            Blgdata.BK(i).Gn(j).GPs(k) = Val(Mid(sl0, 1, 11))
                            sl0 = sr.ReadLine
                            Blgdata.BK(i).Gn(j).Gc0(k) = Val(Mid(sl0, 1, 11))
                            sl0 = sr.ReadLine
                            Blgdata.BK(i).Gn(j).Gn0(k) = Val(Mid(sl0, 1, 11))

                            sl0 = sr.ReadLine
                            Blgdata.BK(i).Gn(j).Gh1(k) = Val(Mid(sl0, 1, 11))
                            Blgdata.BK(i).Gn(j).Gh2(k) = Val(Mid(sl0, 12, 11))

                            sl0 = sr.ReadLine
                            Blgdata.BK(i).Gn(j).Ga1(k) = Val(Mid(sl0, 1, 11))
                            Blgdata.BK(i).Gn(j).Ga2(k) = Val(Mid(sl0, 12, 11))

                            sl0 = sr.ReadLine
                            Blgdata.BK(i).Gn(j).Ga3(k) = Val(Mid(sl0, 1, 11))
                            Blgdata.BK(i).Gn(j).Ga4(k) = Val(Mid(sl0, 12, 11))

                        Next k
                    Next j
                Next i

                'Reset 中間支持版
                For i = 0 To 2
                    ' KK holds 3 x 3 blocks of five single-value lines, 45 lines in all.
                    For k = 0 To 2

                        sl0 = sr.ReadLine
                        Blgdata.KK(i).Gko(k) = Val(Mid(sl0, 1, 11))

                        sl0 = sr.ReadLine
                        Blgdata.KK(i).GKh(k) = Val(Mid(sl0, 1, 11))

                        sl0 = sr.ReadLine
                        Blgdata.KK(i).GPk(k) = Val(Mid(sl0, 1, 11))

                        sl0 = sr.ReadLine
                        Blgdata.KK(i).Gqk(k) = Val(Mid(sl0, 1, 11))
                        sl0 = sr.ReadLine
                        Blgdata.KK(i).Gak(k) = Val(Mid(sl0, 1, 11))
                    Next k
                Next i



                'Reset 継手添接板
                For k = 0 To 2
                    ' Three pairs of lines, MK(0) then MK(1) for each k.
                    sl0 = sr.ReadLine
                    Blgdata.MK(0).Gsc(k) = Val(Mid(sl0, 1, 11))

                    '----
                    sl0 = sr.ReadLine
                    Blgdata.MK(1).Gsc(k) = Val(Mid(sl0, 1, 11))

                Next k

                'Reset   Spc部のデータ

                sl0 = sr.ReadLine

                ' Four Spc records follow a discarded label.
                For j = 0 To 3
                    sl0 = sr.ReadLine
                    Blgdata.Spc(j).Cal_Sp = Val(Mid(sl0, 1, 11))
                    Blgdata.Spc(j).Cal_Fp = Val(Mid(sl0, 12, 11))
                    Blgdata.Spc(j).K_Chymn = Val(Mid(sl0, 23, 11))
                    Blgdata.Spc(j).J_Chymn = Val(Mid(sl0, 34, 11))
                    Blgdata.Spc(j).sw_Khx2 = Val(Mid(sl0, 45, 11))

                    If (CHK_SYS_VER >= 16000) Then
                        ' sw_CSnd comes from the sixth column only from version 16000; older files
                        ' get 0.
                        Blgdata.Spc(j).sw_CSnd = Val(Mid(sl0, 56, 11))
                    Else
                        Blgdata.Spc(j).sw_CSnd = 0
                    End If

                    ' K_Chymn is set to 1 whatever was just read from column 23.
                    Blgdata.Spc(j).K_Chymn = 1 'MOVE 2014

                    ' k counts the pattern groups read below: 1 for a version of exactly 14000, 4
                    ' otherwise.
                    If (CHK_SYS_VER = 14000) Then
                        k = 1
                    Else
                        k = 4
                    End If
                    sl0 = sr.ReadLine
                    ' Three single-value lines follow for every record, whatever its switches.
                    Blgdata.Spc(j).Gensui = Val(Mid(sl0, 1, 11))
                    sl0 = sr.ReadLine
                    Blgdata.Spc(j).Time_I = Val(Mid(sl0, 1, 11))
                    sl0 = sr.ReadLine
                    Blgdata.Spc(j).max_Ag = Val(Mid(sl0, 1, 11))

                    ' The time-history rows, a count line then np rows, are present only when
                    ' Cal_Sp is nonzero.
                    If (Blgdata.Spc(j).Cal_Sp <> 0) Then
                        sl0 = sr.ReadLine
                        Blgdata.Spc(j).np = Val(Mid(sl0, 1, 11))
                        For ii = 0 To Blgdata.Spc(j).np - 1
                            sl0 = sr.ReadLine
                            Blgdata.Spc(j).Tim(ii) = Val(Mid(sl0, 1, 11))
                            Blgdata.Spc(j).Gal(ii) = Val(Mid(sl0, 12, 11))
                        Next ii
                    End If
                    If (Blgdata.Spc(j).Cal_Fp <> 0) Then
                        ' When Cal_Fp is nonzero there are k groups, each one 6-field line and six
                        ' pairs of lines with 15-character fields; the slot is ii*6 + i, e.g.
                        ' group 2 entry 3 gives 15, and k = 4 fills 0..23.
                        For ii = 0 To k - 1
                            sl0 = sr.ReadLine
                            Blgdata.Spc(j).jPtn(ii * 6 + 0) = Val(Mid(sl0, 1, 11))
                            Blgdata.Spc(j).jPtn(ii * 6 + 1) = Val(Mid(sl0, 12, 11))
                            Blgdata.Spc(j).jPtn(ii * 6 + 2) = Val(Mid(sl0, 23, 11))
                            Blgdata.Spc(j).jPtn(ii * 6 + 3) = Val(Mid(sl0, 34, 11))
                            Blgdata.Spc(j).jPtn(ii * 6 + 4) = Val(Mid(sl0, 45, 11))
                            Blgdata.Spc(j).jPtn(ii * 6 + 5) = Val(Mid(sl0, 56, 11))

                            For i = 0 To 5
                                sl0 = sr.ReadLine
                                Blgdata.Spc(j).DrtH(ii * 6 + i) = Val(Mid(sl0, 1, 15))
                                Blgdata.Spc(j).jsnH(ii * 6 + i) = Val(Mid(sl0, 16, 15))

                                sl0 = sr.ReadLine
                                Blgdata.Spc(j).mdKr(ii * 6 + i) = Val(Mid(sl0, 1, 15))
                                Blgdata.Spc(j).mdWr(ii * 6 + i) = Val(Mid(sl0, 16, 15))
                                Blgdata.Spc(j).mdTs(ii * 6 + i) = Val(Mid(sl0, 31, 15))
                                Blgdata.Spc(j).mdGl(ii * 6 + i) = Val(Mid(sl0, 46, 15))
                                Blgdata.Spc(j).mdkh(ii * 6 + i) = Val(Mid(sl0, 61, 15))
                            Next i

                        Next ii

                        sl0 = sr.ReadLine
                        Blgdata.Spc(j).Cmb_Fpc = Val(Mid(sl0, 1, 11))

                        If (CHK_SYS_VER >= 16000) Then
                            ' TimData comes from the second column only from version 16000; older
                            ' files get 0.
                            Blgdata.Spc(j).TimData = Val(Mid(sl0, 12, 11))
                        Else
                            Blgdata.Spc(j).TimData = 0
                        End If

                        sl0 = sr.ReadLine
                        Blgdata.Spc(j).GalData = Val(Mid(sl0, 1, 11))

                        sl0 = sr.ReadLine
                        Blgdata.Spc(j).SndData = Val(Mid(sl0, 1, 11))

                        ' Cal_Fp is cleared only after all of its lines have been read, so the
                        ' reader stays aligned; a zero GalData or SndData switches it off.
                        If (Blgdata.Spc(j).GalData = 0.0# Or Blgdata.Spc(j).SndData = 0.0#) Then Blgdata.Spc(j).Cal_Fp = 0

                    End If
                Next j
                ''午前 00:41 2016/02/20
                For ii = 1 To Blgdata.Kihon.KuiCount(0)
                    ' Per pile, 11 cases; each has a GHT count line with np rows, then a GHH count
                    ' line with its np rows, six values per row.
                    For jj = 1 To Blgdata.Kihon.KuiCount(1)
                        'Master-2  午前 00:00 2019/04/14 ID対応
                        For k = 0 To 10
                            sl0 = sr.ReadLine

                            Pile(ii).KRow(jj).GHT.GK(k).np = Val(Mid(sl0, 1, 11))

                            For i = 0 To Pile(ii).KRow(jj).GHT.GK(k).np - 1

                                sl0 = sr.ReadLine 'DATA READ
                                Pile(ii).KRow(jj).GHT.GK(k).xi(i) = Val(Mid(sl0, 1, 11)) 'GHT
                                Pile(ii).KRow(jj).GHT.GK(k).xj(i) = Val(Mid(sl0, 12, 11))
                                Pile(ii).KRow(jj).GHT.GK(k).qi(i) = Val(Mid(sl0, 23, 11))
                                Pile(ii).KRow(jj).GHT.GK(k).qj(i) = Val(Mid(sl0, 34, 11))
                                Pile(ii).KRow(jj).GHT.GK(k).si(i) = Val(Mid(sl0, 45, 11))
                                Pile(ii).KRow(jj).GHT.GK(k).sj(i) = Val(Mid(sl0, 56, 11))
                            Next i

                            sl0 = sr.ReadLine 'GHH
                            Pile(ii).KRow(jj).GHH.GK(k).np = Val(Mid(sl0, 1, 11))
                            For i = 0 To Pile(ii).KRow(jj).GHH.GK(k).np - 1
                                sl0 = sr.ReadLine 'DATA READ
                                Pile(ii).KRow(jj).GHH.GK(k).xi(i) = Val(Mid(sl0, 1, 11))
                                Pile(ii).KRow(jj).GHH.GK(k).xj(i) = Val(Mid(sl0, 12, 11))
                                Pile(ii).KRow(jj).GHH.GK(k).qi(i) = Val(Mid(sl0, 23, 11))
                                Pile(ii).KRow(jj).GHH.GK(k).qj(i) = Val(Mid(sl0, 34, 11))
                                Pile(ii).KRow(jj).GHH.GK(k).si(i) = Val(Mid(sl0, 45, 11))
                                Pile(ii).KRow(jj).GHH.GK(k).sj(i) = Val(Mid(sl0, 56, 11))

                            Next i

                        Next k
                    Next jj
                Next ii

                'COPY SWITCH
                sl0 = sr.ReadLine
                ' Twelve lines of switch and number pairs follow, two for Kui, four for Fsk, two
                ' for Dos, four for Gyk and two for Cal.
                Blgdata.sw_cpy_Kui(0) = Val(Mid(sl0, 1, 11))
                Blgdata.Nm_cpy_Kui(0) = Val(Mid(sl0, 12, 11))

                sl0 = sr.ReadLine
                Blgdata.sw_cpy_Kui(1) = Val(Mid(sl0, 1, 11))
                Blgdata.Nm_cpy_Kui(1) = Val(Mid(sl0, 12, 11))

                sl0 = sr.ReadLine
                Blgdata.sw_cpy_Fsk(0) = Val(Mid(sl0, 1, 11))
                Blgdata.Nm_cpy_Fsk(0) = Val(Mid(sl0, 12, 11))

                sl0 = sr.ReadLine
                Blgdata.sw_cpy_Fsk(1) = Val(Mid(sl0, 1, 11))
                Blgdata.Nm_cpy_Fsk(1) = Val(Mid(sl0, 12, 11))

                sl0 = sr.ReadLine
                Blgdata.sw_cpy_Fsk(2) = Val(Mid(sl0, 1, 11))
                Blgdata.Nm_cpy_Fsk(2) = Val(Mid(sl0, 12, 11))

                sl0 = sr.ReadLine
                Blgdata.sw_cpy_Fsk(3) = Val(Mid(sl0, 1, 11))
                Blgdata.Nm_cpy_Fsk(3) = Val(Mid(sl0, 12, 11))

                sl0 = sr.ReadLine
                Blgdata.sw_cpy_Dos(0) = Val(Mid(sl0, 1, 11))
                Blgdata.Nm_cpy_Dos(0) = Val(Mid(sl0, 12, 11))

                sl0 = sr.ReadLine
                Blgdata.sw_cpy_Dos(1) = Val(Mid(sl0, 1, 11))
                Blgdata.Nm_cpy_Dos(1) = Val(Mid(sl0, 12, 11))

                sl0 = sr.ReadLine
                Blgdata.sw_cpy_Gyk(0) = Val(Mid(sl0, 1, 11))
                Blgdata.Nm_cpy_Gyk(0) = Val(Mid(sl0, 12, 11))

                sl0 = sr.ReadLine
                Blgdata.sw_cpy_Gyk(1) = Val(Mid(sl0, 1, 11))
                Blgdata.Nm_cpy_Gyk(1) = Val(Mid(sl0, 12, 11))

                sl0 = sr.ReadLine
                Blgdata.sw_cpy_Gyk(2) = Val(Mid(sl0, 1, 11))
                Blgdata.Nm_cpy_Gyk(2) = Val(Mid(sl0, 12, 11))

                sl0 = sr.ReadLine
                Blgdata.sw_cpy_Gyk(3) = Val(Mid(sl0, 1, 11))
                Blgdata.Nm_cpy_Gyk(3) = Val(Mid(sl0, 12, 11))

                sl0 = sr.ReadLine
                Blgdata.sw_cpy_Cal(0) = Val(Mid(sl0, 1, 11))
                Blgdata.Nm_cpy_Cal(0) = Val(Mid(sl0, 12, 11))

                sl0 = sr.ReadLine
                Blgdata.sw_cpy_Cal(1) = Val(Mid(sl0, 1, 11))
                Blgdata.Nm_cpy_Cal(1) = Val(Mid(sl0, 12, 11))

                ' Entries 2 and 3 of the Fsk copy settings are replaced by entries 0 and 1, so the
                ' two lines read into them above have no lasting effect.
                For j = 0 To 1
                    Blgdata.Nm_cpy_Fsk(j + 2) = Blgdata.Nm_cpy_Fsk(j + 0)
                    Blgdata.sw_cpy_Fsk(j + 2) = Blgdata.sw_cpy_Fsk(j + 0)
                Next j


                ' This line is compared with the marker of the 2018 coefficient block.
                sl0 = sr.ReadLine

                ' Peek is tested after the marker line has been read, so the 15 rows are read only
                ' when the text equals the marker and more characters follow; otherwise
                ' Open_B_KS_COF_2018 is called and no further lines are read.
                If (sr.Peek = -1 Or sl0 <> "$部分係数(2018)") Then
                    '古いファイルの場合は数字を一旦消して見えない様にしている。
                    Open_B_KS_COF_2018()
                Else

                    For j = 0 To 14
                        sl0 = sr.ReadLine
                        ' k is a column cursor: 1 for GS, 12 for GR, 23 for mG.
                        k = 1

                        Blgdata.BK2018(j).GS = Val(Mid(sl0, k, 11))
                        k += 11

                        Blgdata.BK2018(j).GR = Val(Mid(sl0, k, 11))
                        k += 11

                        Blgdata.BK2018(j).mG = Val(Mid(sl0, k, 11))

                    Next j

                End If

                ' The reader is closed before the follow-up calls, none of which is handed the
                ' reader.
                sr.Close()

                ' These calls run only after every read above succeeded; an exception skips them
                ' and the dirty-flag reset.
                Blgdata.Gnk.Chk_Ganma()
                Copy_KuiData()

                ' Blgdata and Chk_Blg are passed in that order.
                Copy_Blgdata(Blgdata, Chk_Blg)

                ' Both dirty flags are cleared only after a complete read, so freshly loaded data
                ' counts as unchanged.
                FState.Dirty = 0
                Dirty_state = 0

            End Using

        Catch fEx As Exception
            ' 例外が発生した時の処理 
            If (OpenError = False) Then
                AS_MSG_BOX.AS_MSG("ファイルが見つかりません", MsgBoxStyle.OkOnly, "エラー", Nothing)
            Else
                Call Init_Include_Data()
                AS_MSG_BOX.AS_MSG("ファイルを読み込めません", MsgBoxStyle.OkOnly, "エラー", Nothing)
            End If
            ' Returns 1 both when the file cannot be opened and on any failure while reading.
            ' OpenError becomes True as soon as the reader is open. A failure part-way through
            ' clears the data again, as File_Open_SetFMenu did before the read.
            Return 1
        End Try

        ' 0 is returned only when the Try block finished without an exception and without the
        ' version refusal.
        Return 0

    End Function

End Module
