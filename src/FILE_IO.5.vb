' Loads a saved project file into the shared Blgdata structure and the Pile array, reading one
' line at a time through a single Shift-JIS StreamReader. Almost every value sits in a fixed-width
' 11-character column and is parsed with Val(Mid(...)), so only the reader's position ties each
' field to its meaning. Every ReadLine must stay in step with the file layout, including those
' whose result is thrown away. The header number kept in CHK_SYS_VER gates optional blocks and
' defaults further down, and counts read early (KuiCount, Np, HNum, GPNum) decide how many lines
' later loops consume. After the last section the routine runs Chk_Ganma, Copy_KuiData and
' Copy_Blgdata and clears the dirty flags, and any exception makes it return 1.
Imports System.IO

Partial Module FILE_IO

    ''', <summary>
    ''',    古いファイルを開く
    ''', </summary>
    Public Function OpenFileAs_pr2(ByVal OpenFileName As String)

        ' i, j and k are reused as loop counters across all sections, and near the end k also
        ' serves as a loop's upper bound. nk carries a count from one line until each Horo entry
        ' copies it. bk matters only for its sign.
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim nk As Integer
        Dim bk As Integer

        ' Sw_Dn(k) is the first load column of group k and Sw_col(k) is how many adjacent columns
        ' the group spans. Both are filled just before the load section that uses them.
        Dim Sw_Dn(6) As Integer
        Dim Sw_col(6) As Integer

        ' sw1 stays 0 until the reader has been created. The Catch block uses it to tell a failure
        ' to open the file apart from a failure while parsing it.
        Dim sw1 As Integer = 0

        ' The result is 0 on success and also when the file is refused for its header number. It
        ' is 1 only when an exception reaches the Catch block.
        OpenFileAs_pr2 = 0

        Try

            Dim data As String
            Dim Bata As Double

            ' Shift-JIS decoding is needed so the Japanese text lines, such as the names, come
            ' through intact. The Using block disposes the reader even when an exception jumps to
            ' Catch.
            Using stReader As New StreamReader(OpenFileName, System.Text.Encoding.GetEncoding("Shift-JIS"))

                '-----Header
                sw1 = 1
                data = stReader.ReadLine                                                                            'ヘッダ
                ' Val takes the leading numeric part of the first line. CHK_SYS_VER is a shared
                ' variable because later sections compare it against thresholds (11000, 12202,
                ' 12299, 12400 to 12403) to decide whether optional lines exist or which defaults
                ' apply.
                CHK_SYS_VER = Val(data)
                ' A file whose header number exceeds SYS_VER_NUM is refused before any Blgdata
                ' field is touched, so the data already in memory stays intact. The function
                ' returns 0 here, the same value as success, so a caller cannot tell the two cases
                ' apart from the result alone.
                If SysVer.SYS_VER_NUM < CHK_SYS_VER Then
                    AS_MSG("開こうとしているファイルは" & vbCr &
                           "現在使用しているシステムのバージョンよりも新しいバージョンで作成されたものです。" & vbCr &
                           "本システムを最新版にしてから開いて下さい", MsgBoxStyle.Critical, "ファイルエラー", Nothing)
                    stReader.Close()
                    Return 0
                End If

                '--------------------------------------------------------------------------------------------------------
                '-----基本モジュール(1)
                data = stReader.ReadLine                                                                            '工事名称
                ' The whole line, not a fixed-width field, becomes the name, so any trailing
                ' spaces in the file are kept.
                Blgdata.G_Name = data

                data = stReader.ReadLine                                                                            '工事件数
                ' Fixed-width convention used throughout: field n of a line starts at column 1 +
                ' 11*n and is 11 characters long, and Val turns blanks or text into 0. For a line
                ' of 8 spaces plus "3.0" followed by 7 spaces plus "12.5", Mid(data,1,11) gives 3
                ' and Mid(data,12,11) gives 12.5.
                Blgdata.sw_Kj = Val(Mid(data, 1, 11))

                ' Seven name lines are read, and each is copied into all four first-index slots,
                ' so Kj_Nm(0,k) through Kj_Nm(3,k) start out identical.
                For k = 0 To 6
                    data = stReader.ReadLine                                                                        '工事名称
                    For i = 0 To 3
                        Blgdata.Kj_Nm(i, k) = data
                    Next i
                Next k

                ' Files numbered 12400 or above carry three BK name lines. For earlier files no
                ' lines are read and the names are blanked, which keeps the line count right for
                ' both layouts.
                If CHK_SYS_VER >= 12400 Then
                    For i = 0 To 2
                        data = stReader.ReadLine                                                                        'BK名称
                        Blgdata.BK_Nm(i) = data
                    Next i
                Else
                    For i = 0 To 2
                        Blgdata.BK_Nm(i) = ""
                    Next i
                End If

                '--------------------------------------------------------------------------------------------------------
                '-----基本モジュール(2)
                data = stReader.ReadLine                                                                            '建物用途
                ' S_Syurui decides, further down, which superstructure block follows. Only 0
                ' selects the PC layout.
                Blgdata.Kihon.S_Syurui = Val(Mid(data, 1, 11))

                data = stReader.ReadLine                                                                            '建物形状
                Blgdata.Kihon.S_Keijo = Val(Left(data, 11))

                ' This line is read and discarded, but it must still be consumed so the next read
                ' lands on the 設計適用 line.
                data = stReader.ReadLine
                data = stReader.ReadLine                                                                            '設計適用
                Blgdata.Kihon.S_Sekkei = Val(Mid(data, 1, 11))

                data = stReader.ReadLine                                                                            '構造方向
                Blgdata.Kihon.S_Hoko = Val(Mid(data, 1, 11))
                ' S_Hoko is used directly as an index into sw_Cal here and into Spc later, so it
                ' must be valid for both. The S_Sekkei value read above is then overwritten, so
                ' S_Sekkei always ends as 2 in this routine.
                Blgdata.Kihon.sw_Cal(Blgdata.Kihon.S_Hoko) = 1
                Blgdata.Kihon.S_Sekkei = 2

                data = stReader.ReadLine                                                                            'Fc,Fy
                Blgdata.Kihon.Fck = Val(Mid(data, 1, 11))                                                           'Fck
                ' These material values are fixed constants. Only Fck on this line comes from the
                ' file.
                Blgdata.Kihon.Fyk = 345                                                                             'Fyk
                Blgdata.Kihon.Fuk = 490                                                                             'Fuk
                Blgdata.Kihon.Sgs = 176                                                                             'Stee Grade
                Blgdata.Kihon.Std_Fuk = 350                                                                         'Stee Grade
                Blgdata.Kihon.Fck_Chk = 24                                                                          'Fck Check

                For i = 0 To 3
                    ' Fields two and three (columns 12 and 23) of the Fc line are copied unchanged
                    ' into all four indices.
                    Blgdata.Kihon.sw_gHk(i) = Val(Mid(data, 12, 11))                                                'SW harituke kyoudo
                    Blgdata.Kihon.gKt_Hk(i) = Val(Mid(data, 23, 11))                                                'haritsuke gankyoudo
                Next i

                data = stReader.ReadLine                                                                            '最縁端距離
                Blgdata.Kihon.Eck = Val(Mid(data, 1, 11))

                ' EpF and Wlim have no line in this layout and are given fixed values.
                Blgdata.Gnk.EpF = 0

                Blgdata.Gnk.Wlim = 0.0035                                                                           '許容変形角

                data = stReader.ReadLine
                Blgdata.Gnk.GanmaM(0, 0) = Val(Mid(data, 1, 11))                                                                            '部材群別種別M群
                ' Nine lines follow, each giving a two-field row of GanmaF. Column 0 comes from
                ' columns 1 to 11 and column 1 from columns 12 to 22.
                For i = 0 To 8
                    data = stReader.ReadLine
                    Blgdata.Gnk.GanmaF(i, 0) = Val(Mid(data, 1, 11))
                    Blgdata.Gnk.GanmaF(i, 1) = Val(Mid(data, 1 + 11, 11))
                Next i
                data = stReader.ReadLine
                ' Four values are packed on one line, value i starting at column 1 + i*11, so i =
                ' 2 reads columns 23 to 33.
                For i = 0 To 3
                    Blgdata.Gnk.GanmaI(i) = Val(Mid(data, 1 + i * 11, 11))                                                                        '部材群今間引き種別
                Next i

                ' Each of four lines fills the swKuiT and GnmaBK entries that share the same
                ' index.
                For i = 0 To 3
                    data = stReader.ReadLine
                    Blgdata.Cal.swKuiT(i) = Val(Mid(data, 1, 11))
                    Blgdata.Gnk.GnmaBK(i) = Val(Mid(data, 1 + 11, 11))
                Next i

                'ベースプレートのガンマ
                Blgdata.Gnk.GnmB_Std = 1.3
                ' These defaults have no line in the file. In both GanmaB rows the first two
                ' columns are equal (1.1 in row 0, 1.3 in row 1) and column 2 is 1.
                Blgdata.Gnk.GnmM_Std = 1
                Blgdata.Gnk.GnmA_Std = 1
                Blgdata.Gnk.GanmaB(0, 0) = 1.1
                Blgdata.Gnk.GanmaB(0, 1) = 1.1
                Blgdata.Gnk.GanmaB(0, 2) = 1

                Blgdata.Gnk.GanmaB(1, 0) = 1.3
                Blgdata.Gnk.GanmaB(1, 1) = 1.3
                Blgdata.Gnk.GanmaB(1, 2) = 1

                ' This heading line is skipped. Then each of seven lines supplies one value,
                ' copied into all four j entries of Pattern column i.
                data = stReader.ReadLine

                For i = 0 To 6
                    data = stReader.ReadLine
                    For j = 0 To 3
                        Blgdata.Kihon.Pattern(j, i) = Val(Mid(data, 1, 11))
                    Next j
                Next i

                '--------------------------------------------------------------------------------------------------------
                '-----部材寸法
                data = stReader.ReadLine

                data = stReader.ReadLine
                ' The footing length, width and the two depths are kept in Blgdata.Kihon and are
                ' read again later: Jobu_Up and Jobu_Dw feed the RC Hr heights and the joint
                ' levels.
                Blgdata.Kihon.B_Length = Val(Mid(data, 1, 11))                                                      '基礎長さ

                data = stReader.ReadLine
                Blgdata.Kihon.B_Width = Val(Mid(data, 1, 11))                                                       '基礎幅

                data = stReader.ReadLine
                Blgdata.Kihon.Jobu_Up = Val(Mid(data, 1, 11))                                                       '上部と基礎上面間

                data = stReader.ReadLine
                Blgdata.Kihon.Jobu_Dw = Val(Mid(data, 1, 11))                                                       '地中梁せい

                data = stReader.ReadLine
                Blgdata.Kihon.W_Width = Val(Mid(data, 1, 11))                                                       '地中梁幅

                data = stReader.ReadLine
                Blgdata.Kihon.W_Cnd = Val(Mid(data, 1, 11))                                                         '地中梁連続つなぎ

                ' W_WKj comes from the second field of the same line as W_Cnd, and no new line is
                ' read for it.
                Blgdata.Kihon.W_WKj = Val(Mid(data, 12, 11))

                data = stReader.ReadLine
                Blgdata.Kihon.W_JA(0) = Val(Mid(data, 1, 11))                                                       '地中梁受け側付き

                data = stReader.ReadLine
                Blgdata.Kihon.W_JA(1) = Val(Mid(data, 1, 11))

                ' Suishin_HK has no line of its own and is reset to 0 before F_Suishin is read.
                Blgdata.Kihon.Suishin_HK = 0
                data = stReader.ReadLine
                Blgdata.Kihon.F_Suishin = Val(Mid(data, 1, 11))                                                         'くい芯 - 杭間中心(3)

                data = stReader.ReadLine
                Blgdata.Kihon.B_Suishin = Val(Mid(data, 1, 11))                                                         '杭芯（対称）

                data = stReader.ReadLine
                Blgdata.Kihon.KobaiPos(0) = Val(Mid(data, 1, 11))                                                         '杭芯（非対称左）

                data = stReader.ReadLine
                Blgdata.Kihon.KobaiPos(1) = Val(Mid(data, 1, 11))                                                         '杭芯（非対称右）

                ' This line is consumed without being parsed. W_Stg is fixed at 1 whatever the
                ' line holds.
                data = stReader.ReadLine
                Blgdata.Kihon.W_Stg = 1

                data = stReader.ReadLine
                ' KuiCount(0) and KuiCount(1) bound almost every later pile loop. KuiCount(0) runs
                ' over Pile and KuiCount(1) over KRow, and both start at 1.
                Blgdata.Kihon.KuiCount(0) = Val(Mid(data, 1, 11))                                                     '杭く数

                data = stReader.ReadLine
                Blgdata.Kihon.KuiCount(1) = Val(Mid(data, 1, 11))                                                     '杭く数

                ' OpenFileAs_KuiPos receives the open reader, so the next ReadLine continues
                ' wherever that call leaves the stream. Any change in how many lines it reads
                ' shifts every later field.
                Call OpenFileAs_KuiPos(stReader, 0)

                data = stReader.ReadLine
                Blgdata.Kihon.UkehariPos = Val(Mid(data, 1, 11))                                                         '受け梁数

                '--------------------------------------------------------------------------------------------------------
                '----計算共通条件
                data = stReader.ReadLine
                ' Keta, the four Saika entries and Bata share one line. Bata is a local that is
                ' kept until the RC branch uses it as the B(0) width of every Hr entry.
                Blgdata.Cal.Keta = Val(Mid(data, 1, 11))

                For i = 0 To 3
                    Blgdata.Saika(i) = Val(Mid(data, 12, 11))
                Next i

                Bata = Val(Mid(data, 23, 11))

                ' i is held at 0, so only HoH(0) and HoT(0) are filled. The fourth field of each
                ' line goes to Num(1) and Num(0) respectively.
                i = 0
                data = stReader.ReadLine
                Blgdata.Kihon.HoH(i) = Val(Mid(data, 1, 11))
                Dim RCharHoT1 As Integer = Val(Mid(data, 1 + 11, 11))               '部材の受ける応力
                Dim RCharHoT2 As Integer = Val(Mid(data, 1 + 22, 11))               'RC杭梁の定着位置1
                Blgdata.Num(1) = Val(Mid(data, 1 + 33, 11))                                                           'ANP-　H)地中梁番号

                ' The first of these two reads skips a line, and only the second is parsed.
                data = stReader.ReadLine
                data = stReader.ReadLine
                Blgdata.Kihon.HoT(i) = Val(Mid(data, 1, 11))
                Dim RCharHoT3 As Integer = Val(Mid(data, 1 + 11, 11))               '部材の受ける応力
                Dim RCharHoT4 As Integer = Val(Mid(data, 1 + 22, 11))               'RC杭梁の定着位置1
                Blgdata.Num(0) = Val(Mid(data, 1 + 33, 11))                                                           'T)スラブ-　H)基礎梁番号

                data = stReader.ReadLine
                data = stReader.ReadLine
                ' After one skipped line, three lines each set index 1 of Denki_Ritsu, Taiyo_Nensu
                ' and Denki_Nensu. Index 0 of these arrays is not touched.
                Blgdata.KuiSun.Denki_Ritsu(1) = Val(Mid(data, 1, 11))

                data = stReader.ReadLine
                Blgdata.KuiSun.Taiyo_Nensu(1) = Val(Mid(data, 1, 11))

                data = stReader.ReadLine
                Blgdata.KuiSun.Denki_Nensu(1) = Val(Mid(data, 1, 11))
                '-Hon
                data = stReader.ReadLine
                ' Each row k starts with two lines: a skipped one, then a line whose first field
                ' is the layer count Np. That count is given to every pile of the row, and Fsk(0)
                ' is emptied.
                For k = 1 To Blgdata.Kihon.KuiCount(1)
                    data = stReader.ReadLine
                    data = stReader.ReadLine
                    For i = 1 To Blgdata.Kihon.KuiCount(0)
                        Pile(i).KRow(k).Fsk(1).Np = Val(Mid(data, 1, 11))
                        Pile(i).KRow(k).Fsk(0).Np = 0
                    Next i

                    ' The layer loop is bounded by Pile(1)'s count, which matches every pile in
                    ' the row because all were set from the same line. Each layer line is copied
                    ' to all piles.
                    For j = 0 To Pile(1).KRow(k).Fsk(1).Np - 1
                        data = stReader.ReadLine
                        For i = 1 To Blgdata.Kihon.KuiCount(0)
                            Pile(i).KRow(k).Fsk(1).LvHe(j) = Val(Mid(data, 1, 11))
                            Pile(i).KRow(k).Fsk(1).DVal(j) = Val(Mid(data, 1 + 11, 11))
                            Pile(i).KRow(k).Fsk(1).Bosk(j) = Val(Mid(data, 1 + 22, 11))
                            Pile(i).KRow(k).Fsk(1).LvSW(j) = Val(Mid(data, 1 + 33, 11))
                            ' A stored LvHe of 99909 is not kept as a level value. It is replaced
                            ' by 0, and LvSW is forced to 1 whatever the fourth field said.
                            If Pile(i).KRow(k).Fsk(1).LvHe(j) = 99909 Then
                                Pile(i).KRow(k).Fsk(1).LvSW(j) = 1
                                Pile(i).KRow(k).Fsk(1).LvHe(j) = 0
                            End If
                        Next i

                    Next j
                Next k

                data = stReader.ReadLine
                Blgdata.Kihon.Bunbo = Val(Mid(data, 1, 11))

                data = stReader.ReadLine
                ' sw_Jsn_gk is reset. The first field of this line fills all four sw_Jsn entries,
                ' and the next line does the same for Jsn2007.
                Blgdata.Cal.sw_Jsn_gk = 0
                For i = 0 To 3
                    Blgdata.Cal.sw_Jsn(i) = Val(Mid(data, 1, 11))
                Next i

                data = stReader.ReadLine
                For i = 0 To 3
                    Blgdata.Cal.Jsn2007(i) = Val(Mid(data, 1, 11))
                Next i

                ' Copies of the footing length, footing width and W_Width are placed in shared
                ' variables outside Blgdata before the superstructure section.
                length = Blgdata.Kihon.B_Length
                BWidth = Blgdata.Kihon.B_Width
                W_Wide = Blgdata.Kihon.W_Width

                '--------------------------------------------------------------------------------------------------------
                '----上部構造柱脚(1)
                If Blgdata.Kihon.S_Syurui = 0 Then


                    ' The If above sends S_Syurui = 0 to this PC layout and any other value to the
                    ' RC layout in the Else part. The two branches consume different numbers of
                    ' lines.
                    Blgdata.Jobuko.PC.sw_Uke = 0
                    Blgdata.Jobuko.PC.Hr.np = 0

                    ' A heading line is skipped, then seven lines give Ukehari.a(0) to a(6). a(0),
                    ' a(5) and a(6) are used again later for JtnHyoko.
                    data = stReader.ReadLine
                    For j = 0 To 6
                        data = stReader.ReadLine
                        Blgdata.Jobuko.PC.Ukehari.a(j) = Val(Mid(data, 1, 11))
                    Next j

                    data = stReader.ReadLine
                    ' One line carries Np, UkeDan and the count nk. nk is held until each Horo
                    ' entry copies it into p1 and p2.
                    Blgdata.Jobuko.PC.Ukehari.Np = Val(Mid(data, 1, 11))                                            'Np
                    Blgdata.Jobuko.PC.UkeDan = Val(Mid(data, 12, 11))                                               '段数
                    nk = Val(Mid(data, 23, 11))                                                                     '根数

                    ' Dn is resized to upper bound Np with Preserve, so slots 1 to Np exist and
                    ' slot 0 is left out of the loop. For Np = 0 the loop reads no lines.
                    ReDim Preserve Blgdata.Jobuko.PC.Ukehari.Dn(Blgdata.Jobuko.PC.Ukehari.Np)

                    For j = 1 To Blgdata.Jobuko.PC.Ukehari.Np
                        data = stReader.ReadLine
                        Blgdata.Jobuko.PC.Ukehari.Dn(j).a = Val(Mid(data, 1, 11))                                   'Dn1
                        Blgdata.Jobuko.PC.Ukehari.Dn(j).b = Val(Mid(data, 1 + 11, 11))                              'Dn2
                        ' c is derived rather than read: it is half of a, so a = 600 gives c =
                        ' 300.
                        Blgdata.Jobuko.PC.Ukehari.Dn(j).c = Blgdata.Jobuko.PC.Ukehari.Dn(j).a / 2                   'Dn2
                    Next j

                    data = stReader.ReadLine                                                                        'Gnma
                    Blgdata.Jobuko.PC.U_Gnma = Val(Mid(data, 1, 11))

                    ' The first read skips a line, and the second supplies HoroNum.
                    data = stReader.ReadLine
                    data = stReader.ReadLine
                    Blgdata.HoroNum = Val(Mid(data, 1, 11))                                                         'Horo Np

                    ' Of these four reads only the fourth line is parsed, for H_Gnma, WM_Hba and
                    ' HoroKJ. The first three are stepped over.
                    data = stReader.ReadLine
                    data = stReader.ReadLine
                    data = stReader.ReadLine
                    data = stReader.ReadLine

                    Blgdata.Jobuko.PC.H_Gnma = Val(Mid(data, 1, 11))                                                'Gnma
                    Blgdata.Jobuko.PC.WM_Hba = Val(Mid(data, 1 + 11, 11))                                           '併用有効巾
                    Blgdata.Jobuko.PC.HoroKJ = Val(Mid(data, 1 + 22, 11))                                           '方向係数

                    data = stReader.ReadLine                                                                        '以下６種類
                    Blgdata.Jobuko.PC.HDanse = Val(Mid(data, 1, 11))                                                '段数

                    data = stReader.ReadLine
                    Blgdata.Jobuko.PC.HoroCnt = Val(Mid(data, 1, 11))

                    data = stReader.ReadLine
                    ' HNum sizes the Horo array. The second and third fields of the same line are
                    ' copied into all four SW_NK and sw_KuiNum entries.
                    Blgdata.HNum = Val(Mid(data, 1, 11))
                    For i = 0 To 3
                        Blgdata.Cal.SW_NK(i) = Val(Mid(data, 1 + 11, 11))
                        Blgdata.Cal.sw_KuiNum(i) = Val(Mid(data, 1 + 22, 11))                                                 '基礎幅
                    Next

                    ' Horo is resized to upper bound HNum with Preserve, and entries 1 to HNum are
                    ' filled. Each entry goes through Init(0) before its fields are read.
                    ReDim Preserve Blgdata.Horo(Blgdata.HNum)

                    For j = 1 To Blgdata.HNum

                        Blgdata.Horo(j).Init(0)

                        ' Each Horo entry begins with a skipped line. Then one value per line is
                        ' read for GL, SL, KS, L(0), L(1), P(0) and P(1), and a final line holds
                        ' the Q pair.
                        data = stReader.ReadLine
                        data = stReader.ReadLine
                        Blgdata.Horo(j).GL = Val(Mid(data, 1, 11))                                              'GL
                        data = stReader.ReadLine
                        Blgdata.Horo(j).SL = Val(Mid(data, 1, 11))                                              'Sl

                        data = stReader.ReadLine
                        Blgdata.Horo(j).KS = Val(Mid(data, 1, 11))                                              'KS

                        data = stReader.ReadLine
                        Blgdata.Horo(j).L(0) = Val(Mid(data, 1, 11))                                            'L1
                        data = stReader.ReadLine
                        Blgdata.Horo(j).L(1) = Val(Mid(data, 1, 11))                                            'L2
                        data = stReader.ReadLine
                        Blgdata.Horo(j).P(0) = Val(Mid(data, 1, 11))                                            'P1
                        data = stReader.ReadLine
                        Blgdata.Horo(j).P(1) = Val(Mid(data, 1, 11))                                            'P2
                        ' The Q line is always read, so the line count does not depend on the file
                        ' number here. Its two fields are used only from 12202 on; otherwise both
                        ' Q values are 0.
                        data = stReader.ReadLine
                        If CHK_SYS_VER >= 12202 Then
                            Blgdata.Horo(j).Q(0) = Val(Mid(data, 1, 11))                                        'Q
                            Blgdata.Horo(j).Q(1) = Val(Mid(data, 1 + 11, 11))                                   'Q
                        Else
                            Blgdata.Horo(j).Q(0) = 0
                            Blgdata.Horo(j).Q(1) = 0
                        End If

                        ' When Ny is still 0 at this point, it is chosen from SL: an SL of 10 or
                        ' more gives 3, and anything smaller gives 2 (SL = 8 gives Ny = 2).
                        If Blgdata.Horo(j).Ny = 0 Then
                            If Blgdata.Horo(j).SL >= 10 Then
                                Blgdata.Horo(j).Ny = 3
                            Else
                                Blgdata.Horo(j).Ny = 2
                            End If
                        End If

                        ' Both p1 and p2 take the same count nk from the Ukehari line read
                        ' earlier.
                        Blgdata.Horo(j).p1 = nk
                        Blgdata.Horo(j).p2 = nk

                    Next j

                    data = stReader.ReadLine
                    Blgdata.Jobuko.PC.K_Gnma = Val(Mid(data, 1, 11))                                                'Gnma

                    data = stReader.ReadLine                                                                        ' 2008.7.10
                    Blgdata.Jobuko.PC.KDanse = Val(Mid(data, 1, 11))

                    ' One line is skipped before the Pos line.
                    data = stReader.ReadLine
                    data = stReader.ReadLine
                    Blgdata.Jobuko.PC.Pos = Val(Mid(data, 1, 11))                                                   'パイル

                    ' Two Tifuku entries are read. Each has a skipped line, then Haba_d and
                    ' Pattern on separate lines.
                    For j = 0 To 1
                        data = stReader.ReadLine
                        data = stReader.ReadLine
                        Blgdata.Jobuko.PC.Tifuku(j).Haba_d = Val(Mid(data, 1, 11))
                        data = stReader.ReadLine
                        Blgdata.Jobuko.PC.Tifuku(j).Pattern = Val(Mid(data, 1, 11))
                    Next j

                    data = stReader.ReadLine
                    ' sw_Rn_Hs has no line and is fixed with entry 0 off and entry 1 on.
                    Blgdata.Jobuko.PC.HosoAtsu = Val(Mid(data, 1, 11))                                              ' 2008.07.20
                    Blgdata.Jobuko.PC.sw_Rn_Hs(0) = 0
                    Blgdata.Jobuko.PC.sw_Rn_Hs(1) = 1

                    data = stReader.ReadLine
                    Blgdata.Jobuko.PC.T_Gnma = Val(Mid(data, 1, 11))                                                'Gnma

                    data = stReader.ReadLine
                    Blgdata.Jobuko.PC.Hoso_Gnma = Val(Mid(data, 1, 11))                                             'Gnma   ver 1.21.0


                Else

                    ' For j = 0 and 1 the same Ns, Pos and Sig values are written to Jijyu(j) and
                    ' Jijyu(j+2), so entries 0 and 2 match, as do 1 and 3. The Pos/Sig loop is
                    ' bounded by the Ns just assigned.
                    For j = 0 To 1
                        data = stReader.ReadLine
                        data = stReader.ReadLine
                        Blgdata.Jobuko.RC.Jijyu(j + 0).Ns = Val(Mid(data, 1, 11))                                       'Ns
                        Blgdata.Jobuko.RC.Jijyu(j + 2).Ns = Val(Mid(data, 1, 11))                                       'Ns

                        For i = 0 To Blgdata.Jobuko.RC.Jijyu(j).Ns - 1
                            data = stReader.ReadLine
                            Blgdata.Jobuko.RC.Jijyu(j + 0).Pos(i) = Val(Mid(data, 1, 11))                               'Pos(i)
                            Blgdata.Jobuko.RC.Jijyu(j + 2).Pos(i) = Val(Mid(data, 1, 11))                               'Pos(i)
                            Blgdata.Jobuko.RC.Jijyu(j + 0).Sig(i) = Val(Mid(data, 1 + 11, 11))                          'Sig(i)
                            Blgdata.Jobuko.RC.Jijyu(j + 2).Sig(i) = Val(Mid(data, 1 + 11, 11))                          'Sig(i)
                        Next i

                        ' Files numbered above 12401 add a count line followed by that many lines.
                        ' All of them are read and discarded to keep the stream in step, so a
                        ' count of 3 consumes four lines in total.
                        If CHK_SYS_VER > 12401 Then
                            data = stReader.ReadLine
                            For i = 0 To CInt(Val(Mid(data, 1, 11))) - 1
                                data = stReader.ReadLine
                            Next
                        End If
                    Next j

                    ' Epron and, from columns 12 and 23, all four SW_NK and sw_KuiNum entries come
                    ' from one line. This is the RC counterpart of the PC line that fills the same
                    ' switches.
                    data = stReader.ReadLine
                    Blgdata.Jobuko.RC.Epron = Val(Mid(data, 1, 11))

                    For i = 0 To 3
                        Blgdata.Cal.SW_NK(i) = Val(Mid(data, 1 + 11, 11))
                        Blgdata.Cal.sw_KuiNum(i) = Val(Mid(data, 1 + 22, 11))                                                 '基礎幅
                    Next

                    ' The first line is skipped. The first field of the second line becomes
                    ' HosoAtsu, and then B_Atsu, for all four Hr entries.
                    data = stReader.ReadLine
                    data = stReader.ReadLine

                    For i = 0 To 3

                        Blgdata.Jobuko.RC.Hr(i).HosoAtsu = Val(Mid(data, 1, 11))
                    Next i

                    For i = 0 To 3
                        Blgdata.Jobuko.RC.Hr(i).B_Atsu = Blgdata.Jobuko.RC.Hr(i).HosoAtsu
                    Next i

                    ' Each Hr gets a single segment whose height is derived rather than read:
                    ' Jobu_Up - Jobu_Dw - HosoAtsu. For example 2000 - 800 - 150 = 1050. Its width
                    ' is Bata from the common-conditions line.
                    For j = 0 To 3
                        Blgdata.Jobuko.RC.Hr(j).np = 1
                        Blgdata.Jobuko.RC.Hr(j).L(0) = 0
                        Blgdata.Jobuko.RC.Hr(j).H(0) = Blgdata.Kihon.Jobu_Up - Blgdata.Kihon.Jobu_Dw - Blgdata.Jobuko.RC.Hr(j).HosoAtsu
                        Blgdata.Jobuko.RC.Hr(j).B(0) = Bata
                    Next j

                End If

                ' These five lines are read for both layouts, after the PC or RC block has been
                ' consumed.
                data = stReader.ReadLine
                Blgdata.Kihon.W_Atsu = Val(Mid(data, 1, 11)) '                                                     '地中梁端間長
                data = stReader.ReadLine
                Blgdata.Kihon.W_Jiju = Val(Mid(data, 1, 11)) '                                                     '地中梁端間長
                data = stReader.ReadLine
                Blgdata.Kihon.WHAtsu = Val(Mid(data, 1, 11)) '                                                     '地中梁端間長
                data = stReader.ReadLine
                Blgdata.Kihon.WHJiju = Val(Mid(data, 1, 11)) '                                                     '地中梁端間長

                data = stReader.ReadLine
                Blgdata.Kihon.WEpron = Val(Mid(data, 1, 11)) '                                                     '地中梁端間長

                '--------------------------------------------------------------------------------------------------------
                '----くい設計
                data = stReader.ReadLine
                ' After a skipped heading, one line packs four fields. KuiTob through sw_Ume have
                ' no line and are reset.
                data = stReader.ReadLine
                Blgdata.KuiSun.KuiTop = Val(Mid(data, 1, 11))       'くい頭
                Blgdata.KuiSun.KuiUme = Val(Mid(data, 1 + 11, 11))       'くい頭
                Blgdata.KuiSun.kyH(0) = Val(Mid(data, 1 + 22, 11))       'くい頭
                Blgdata.KuiSun.kyH(1) = Val(Mid(data, 1 + 33, 11))       'くい頭
                Blgdata.KuiSun.KuiTob = 0
                Blgdata.KuiSun.KuiHky = 0
                Blgdata.KuiSun.SltCal = 0
                Blgdata.KuiSun.sw_Ume = 0
                data = stReader.ReadLine
                ' Six fields share this line, at columns 1, 12, 23, 34, 45 and 56.
                Blgdata.KuiSun.KuiCut = Val(Mid(data, 1, 11))       'くい切断部
                Blgdata.KuiSun.Dmn_kt = Val(Mid(data, 1 + 11, 11))    'くい切断部
                Blgdata.KuiSun.sw_Neire = Val(Mid(data, 1 + 22, 11))    'くい切断部
                Blgdata.KuiSun.X_Neire(0) = Val(Mid(data, 1 + 33, 11))    'くい切断部
                Blgdata.KuiSun.sw_VFP = Val(Mid(data, 1 + 44, 11))    'くい切断部
                Blgdata.KuiSun.sw_VKK = Val(Mid(data, 1 + 55, 11))    'くい切断部
                ' A zero X_Neire(0) from the file becomes 3. X_Neire(1) is not read here, so the
                ' value already in memory is checked and set to 2 when it is zero.
                If Blgdata.KuiSun.X_Neire(0) = 0 Then Blgdata.KuiSun.X_Neire(0) = 3
                If Blgdata.KuiSun.X_Neire(1) = 0 Then Blgdata.KuiSun.X_Neire(1) = 2
                data = stReader.ReadLine
                Blgdata.KuiSun.Zakutu = Val(Mid(data, 1, 11))       'くい座屈検討
                Blgdata.KuiSun.Ork_st = Val(Mid(data, 1 + 11, 11))       'くい座屈検討
                Blgdata.KuiSun.Dmn_pt = Val(Mid(data, 1 + 22, 11))       'くい座屈検討
                Blgdata.KuiSun.Zkt_Bt = 0
                Blgdata.KuiSun.sw_Lyz = 0
                Blgdata.KuiSun.sw_OrkDsp = 0
                ' For files numbered below 12402 the Dmn_pt just read is dropped and set to 0.
                If CHK_SYS_VER < 12402 Then Blgdata.KuiSun.Dmn_pt = 0
                ' One line is skipped. The next holds JijuSW in field 1 and sw_FLM_BZ(0) in field
                ' 3 (column 23), and field 2 is ignored.
                data = stReader.ReadLine
                data = stReader.ReadLine
                Blgdata.KuiSun.JijuSW = Val(Mid(data, 1, 11))       'くい地震時軸力
                Blgdata.KuiSun.sw_FLM_BZ(0) = Val(Mid(data, 1 + 22, 11))
                Blgdata.KuiSun.sw_FLM_BZ(1) = 1
                Blgdata.KuiSun.sw_SIJ_BZ = 1
                ' Files numbered below 12299 do not keep the stored flag; both sw_FLM_BZ entries
                ' are forced to 1.
                If CHK_SYS_VER < 12299 Then
                    Blgdata.KuiSun.sw_FLM_BZ(0) = 1
                    Blgdata.KuiSun.sw_FLM_BZ(1) = 1
                End If

                ' Per-pile blocks are stored with the pile index outermost (k over KuiCount(0))
                ' and the row innermost (j over KuiCount(1)), and each block starts with a skipped
                ' line. This nesting is the reverse of the layer section above, and the file must
                ' follow it.
                For k = 1 To Blgdata.Kihon.KuiCount(0)
                    For j = 1 To Blgdata.Kihon.KuiCount(1)
                        data = stReader.ReadLine                                                                            ' ＪＤ-
                        data = stReader.ReadLine
                        Pile(k).KRow(j).Kui.kui(0) = Val(Mid(data, 1, 11))
                        data = stReader.ReadLine
                        Pile(k).KRow(j).Kui.kui(1) = Val(Mid(data, 1, 11))
                        data = stReader.ReadLine
                        Pile(k).KRow(j).Kui.length = Val(Mid(data, 1, 11))                                                 ' IN :の長さ
                        data = stReader.ReadLine
                        Pile(k).KRow(j).Tob.Ume_Len = Val(Mid(data, 1, 11))                                                 ' IN :の長さ
                        Pile(k).KRow(j).Kui.Toshcy = Val(Mid(data, 1 + 11, 11))                                       ' IN
                        data = stReader.ReadLine
                        Pile(k).KRow(j).Kui.Keisya = Val(Mid(data, 1, 11))                                                 ' Du- 軸直倍長
                        data = stReader.ReadLine
                        Pile(k).KRow(j).Kui.Kuikei = Val(Mid(data, 1, 11))                                                 ' Du- 軸直倍長
                        Pile(k).KRow(j).Kui.sw_JCl = Val(Mid(data, 1 + 11, 11))                                                 ' Du- 軸直倍長
                        Pile(k).KRow(j).Kui.P_Jiju = Val(Mid(data, 1 + 22, 11))                                                 ' Du- 軸直倍長
                        Pile(k).KRow(j).Kui.m_dEss = Val(Mid(data, 1 + 33, 11))                                                 ' Du- 軸直倍長
                        Pile(k).KRow(j).Kui.Jtn_N = Val(Mid(data, 1 + 44, 11))                                                 ' Du- 軸直倍長
                        ' A nonzero Jtn_N is normalized to 1 and brings in defaults: Jtn_Hnti(0) =
                        ' 1, m_dEjt = 200 and a derived JtnHyoko(0).
                        If Pile(k).KRow(j).Kui.Jtn_N <> 0 Then
                            Pile(k).KRow(j).Kui.Jtn_N = 1
                            Pile(k).KRow(j).Kui.Jtn_Hnti(0) = 1
                            Pile(k).KRow(j).Kui.m_dEjt = 200
                            If Blgdata.Kihon.S_Syurui = 0 Then
                                ' For the PC layout the level is Jobu_Up minus HosoAtsu minus
                                ' (a(6) plus half of a(5) - a(0)), all filled by the PC branch.
                                ' With 3000, 200, 500, 900 and 100 it is 3000 - 200 - (500 + 400)
                                ' = 1900.
                                Pile(k).KRow(j).Kui.JtnHyoko(0) = Blgdata.Kihon.Jobu_Up - Blgdata.Jobuko.PC.HosoAtsu - (Blgdata.Jobuko.PC.Ukehari.a(6) + (Blgdata.Jobuko.PC.Ukehari.a(5) - Blgdata.Jobuko.PC.Ukehari.a(0)) / 2)
                            Else
                                ' For the RC layout it is the midpoint of Jobu_Up and Jobu_Dw,
                                ' shifted by Y_Kui(k) times Epron percent, and Y_Kui is not read
                                ' here. With 1000 and 600 the midpoint is 800, and Y_Kui 200 with
                                ' Epron 50 adds 100, giving 900.
                                Pile(k).KRow(j).Kui.JtnHyoko(0) = (Blgdata.Kihon.Jobu_Up + Blgdata.Kihon.Jobu_Dw) / 2 + Blgdata.Kihon.Y_Kui(k) * Blgdata.Jobuko.RC.Epron / 100
                            End If

                        End If

                        data = stReader.ReadLine                                                                            ' Du- 軸直倍長
                        Pile(k).KRow(j).Kui.Atsusa(0) = Val(Mid(data, 1, 11))                                                 ' Du- 軸直倍長
                        data = stReader.ReadLine                                                                            ' Du- 軸直倍長
                        Pile(k).KRow(j).Kui.Atsusa(1) = Val(Mid(data, 1, 11))                                                 ' Du- 軸直倍長
                        data = stReader.ReadLine                                                                            ' Du- 軸直倍長
                        Pile(k).KRow(j).Tob.OshiAtsu = Val(Mid(data, 1 + 0, 11))                                       ' Du- 軸直倍長
                        data = stReader.ReadLine                                                                            ' Du- 軸直倍長
                        Pile(k).KRow(j).Tob.HikiAtsu = Val(Mid(data, 1 + 0, 11))                                       ' Du- 軸直倍長
                        data = stReader.ReadLine
                        Pile(k).KRow(j).Kui.HenkaPos = Val(Mid(data, 1 + 0, 11))                                       ' Du- 軸直倍長
                        data = stReader.ReadLine
                        Pile(k).KRow(j).Kui.Teigen = Val(Mid(data, 1 + 0, 11))                                       ' Du- 軸直倍長
                        data = stReader.ReadLine
                        Pile(k).KRow(j).Tob.TekkinOshi = Val(Mid(data, 1 + 0, 11))
                        data = stReader.ReadLine
                        Pile(k).KRow(j).Tob.TekkinHiki = Val(Mid(data, 1 + 0, 11))
                        data = stReader.ReadLine

                        ' Tekkin_h and Takasa_y share one line, as do Rib with Rib_N, and Rib_L
                        ' with Rib_B and Rib_t below.
                        Pile(k).KRow(j).Tob.Tekkin_h = Val(Mid(data, 1 + 0, 11))
                        Pile(k).KRow(j).Tob.Takasa_y = Val(Mid(data, 1 + 11, 11))
                        data = stReader.ReadLine
                        Pile(k).KRow(j).Tob.A_sendan = Val(Mid(data, 1 + 0, 11))

                        data = stReader.ReadLine
                        Pile(k).KRow(j).Tob.Rib = Val(Mid(data, 1 + 0, 11))
                        Pile(k).KRow(j).Tob.Rib_N = Val(Mid(data, 1 + 11, 11))
                        data = stReader.ReadLine
                        Pile(k).KRow(j).Tob.Rib_L = Val(Mid(data, 1 + 0, 11))
                        Pile(k).KRow(j).Tob.Rib_B = Val(Mid(data, 1 + 11, 11))
                        Pile(k).KRow(j).Tob.Rib_t = Val(Mid(data, 1 + 22, 11))

                        ' A Teigen of 0 or less is replaced by 100 once all the lines before it
                        ' have been read.
                        If Pile(k).KRow(j).Kui.Teigen <= 0 Then Pile(k).KRow(j).Kui.Teigen = 100
                        data = stReader.ReadLine                                                                            ' Du- 軸直倍長
                        Pile(k).KRow(j).Kui.Ktlog = Val(Mid(data, 1, 11))                                                 ' Du- 軸直倍長
                        ' A positive Ktlog means three more lines follow, and they are read and
                        ' discarded. Zero or a negative value reads none.
                        If Pile(k).KRow(j).Kui.Ktlog > 0 Then
                            data = stReader.ReadLine
                            data = stReader.ReadLine
                            data = stReader.ReadLine
                        End If

                        ' Settings that have no line in this layout get fixed values for every
                        ' pile and row: W_Jiju is 77, and the Entan, J_Jiju, H_Jiju and sw_Hokyo
                        ' entries are cleared.
                        Pile(k).KRow(j).Kui.W_Jiju = 77

                        Pile(k).KRow(j).Tob.Entan(0, 0) = 0
                        Pile(k).KRow(j).Tob.Entan(0, 1) = 0
                        Pile(k).KRow(j).Tob.Entan(1, 0) = 0
                        Pile(k).KRow(j).Tob.Entan(1, 1) = 0

                        Pile(k).KRow(j).Kui.J_Jiju = 0
                        Pile(k).KRow(j).Hky.H_Jiju = 0
                        Pile(k).KRow(j).Hky.sw_Hokyo = 0

                    Next j
                Next k

                '------------------------------------------------------------------------------
                data = stReader.ReadLine
                ' One heading is skipped, then two lines give SijiHan(0) and SijiHan(1).
                data = stReader.ReadLine
                Blgdata.Cal.SijiHan(0) = Val(Mid(data, 1, 11))

                data = stReader.ReadLine
                Blgdata.Cal.SijiHan(1) = Val(Mid(data, 1, 11))

                data = stReader.ReadLine
                Blgdata.Cal.Naka_Cal = 1

                ' Naka_Cal is forced to 1. This line supplies SekoHoHo, KuiBne and sw_UKokn, and
                ' SekoHoHo later decides how many lines each pile's construction block holds.
                Blgdata.Cal.SekoHoHo = Val(Mid(data, 1, 11))
                Blgdata.KuiSun.KuiBne = Val(Mid(data, 1 + 11, 11))
                Blgdata.Cal.sw_UKokn = Val(Mid(data, 1 + 22, 11))

                data = stReader.ReadLine
                data = stReader.ReadLine
                Blgdata.Cal.NakaHoHo = Val(Mid(data, 1, 11))
                ' sw_smsl and Naka2019 have no line and are cleared.
                Blgdata.Cal.sw_smsl = 0

                Blgdata.Cal.Naka2019 = 0

                For k = 1 To Blgdata.Kihon.KuiCount(0)
                    For j = 1 To Blgdata.Kihon.KuiCount(1)

                        data = stReader.ReadLine
                        ' After its skipped first line, each block reads three p values when
                        ' SekoHoHo is 0 or 3, five q values when it is 1, two r values when it is
                        ' 2, and nothing more otherwise. With KuiCount of 2 by 3 and SekoHoHo 1,
                        ' this section takes 6 x 6 = 36 lines.
                        If Blgdata.Cal.SekoHoHo = 0 Or Blgdata.Cal.SekoHoHo = 3 Then
                            data = stReader.ReadLine
                            Pile(k).KRow(j).Seko.p(0) = Val(Mid(data, 1, 11))

                            data = stReader.ReadLine
                            Pile(k).KRow(j).Seko.p(1) = Val(Mid(data, 1, 11))

                            data = stReader.ReadLine
                            Pile(k).KRow(j).Seko.p(2) = Val(Mid(data, 1, 11))
                        ElseIf Blgdata.Cal.SekoHoHo = 1 Then
                            data = stReader.ReadLine
                            Pile(k).KRow(j).Seko.q(0) = Val(Mid(data, 1, 11))

                            data = stReader.ReadLine
                            Pile(k).KRow(j).Seko.q(1) = Val(Mid(data, 1, 11))

                            data = stReader.ReadLine
                            Pile(k).KRow(j).Seko.q(2) = Val(Mid(data, 1, 11))

                            data = stReader.ReadLine
                            Pile(k).KRow(j).Seko.q(3) = Val(Mid(data, 1, 11))

                            data = stReader.ReadLine
                            Pile(k).KRow(j).Seko.q(4) = Val(Mid(data, 1, 11))
                        ElseIf Blgdata.Cal.SekoHoHo = 2 Then
                            data = stReader.ReadLine
                            Pile(k).KRow(j).Seko.r(0) = Val(Mid(data, 1, 11))

                            data = stReader.ReadLine
                            Pile(k).KRow(j).Seko.r(1) = Val(Mid(data, 1, 11))
                        End If
                    Next j
                Next k

                '--------------------------------------------------------------------------------------------------------
                '----計算方法
                data = stReader.ReadLine
                data = stReader.ReadLine
                ' Syumen is the only value read here. sw_Nd_Pil, sw_CalBane and sw_N2_ccl are
                ' fixed.
                Blgdata.Cal.Syumen = Val(Mid(data, 1, 11))
                Blgdata.Cal.sw_Nd_Pil = 1
                Blgdata.Cal.sw_CalBane = 0
                Blgdata.Cal.sw_N2_ccl = 0

                data = stReader.ReadLine
                Blgdata.Kihon.alf(0) = Val(Mid(data, 1, 11))

                data = stReader.ReadLine
                Blgdata.Kihon.alf(1) = Val(Mid(data, 1, 11))

                For k = 1 To Blgdata.Kihon.KuiCount(0)
                    For j = 1 To Blgdata.Kihon.KuiCount(1)

                        ' Each pile/row block has a skipped line, then the Doso.Np line, then
                        ' another skipped line before the layers.
                        data = stReader.ReadLine
                        data = stReader.ReadLine
                        Pile(k).KRow(j).Doso.Np = Val(Mid(data, 1, 11))                                         'PC Np
                        data = stReader.ReadLine
                        ' Layers run from 1 to Np with nine lines each. KH and E0 use a
                        ' 15-character field instead of 11. For Np = 4 the layers take 36 lines
                        ' after the three header lines.
                        For i = 1 To Pile(k).KRow(j).Doso.Np                                                 'MN-PP
                            data = stReader.ReadLine
                            Pile(k).KRow(j).Doso.Hyoko(i) = Val(Mid(data, 1, 11))                               'Gnma
                            data = stReader.ReadLine
                            Pile(k).KRow(j).Doso.C0(i) = Val(Mid(data, 1, 11))                                  'Gnma
                            data = stReader.ReadLine
                            Pile(k).KRow(j).Doso.kz(i) = Val(Mid(data, 1, 11))                                  'Gnma
                            data = stReader.ReadLine
                            Pile(k).KRow(j).Doso.CKjun(i) = Val(Mid(data, 1, 11))                               'Gnma
                            data = stReader.ReadLine
                            Pile(k).KRow(j).Doso.SijiSW(i) = Val(Mid(data, 1, 11))                              'Gnma
                            data = stReader.ReadLine
                            Pile(k).KRow(j).Doso.khCal(i) = Val(Mid(data, 1, 11))                               'Gnma
                            data = stReader.ReadLine
                            Pile(k).KRow(j).Doso.N0(i) = Val(Mid(data, 1, 11))                                  'Gnma N0Ra
                            data = stReader.ReadLine
                            Pile(k).KRow(j).Doso.KH(i) = Val(Mid(data, 1, 15))                                  'Gnma
                            data = stReader.ReadLine
                            Pile(k).KRow(j).Doso.E0(i) = Val(Mid(data, 1, 15))                                  'Gnma API
                        Next i
                    Next j
                Next k
                '--------------------------------------------------------------------------------------------------------
                '----地中梁復数荷重
                data = stReader.ReadLine
                ' Two headings are skipped before the Wm line.
                data = stReader.ReadLine
                data = stReader.ReadLine                                                                            'Ws
                Blgdata.GPw.Wm = Val(Mid(data, 1, 11))                                                              'Ws

                Dim Je_Kui As Integer
                data = stReader.ReadLine                                                                            'Hs
                ' The first field of the Hs line fills all four Hm entries, and its second and
                ' third fields fill all four sw_YCl and sw_yKT entries.
                For i = 0 To 3
                    Blgdata.GPw.Hm(i) = Val(Mid(data, 1, 11))                                                       'Hs
                Next i
                For i = 0 To 3
                    Blgdata.GPw.sw_YCl(i) = Val(Mid(data, 1 + 11, 11))                                              'SwCl gravity
                    Blgdata.GPw.sw_yKT(i) = Val(Mid(data, 1 + 22, 11))                                              'SwKt
                Next i

                data = stReader.ReadLine
                data = stReader.ReadLine                                                                        'Kenin

                ' These two lines give the first and second entries (second index 0 and 1) of
                ' Set_Jo, SW_hsn, StKn_b and hsn_ps for load set 0. Kenin(0) and Setgn(0) take the
                ' first field of each.
                Blgdata.GPw.Kenin(0) = Val(Mid(data, 1, 11))                                                    'Kenin
                Blgdata.GPw.Set_Jo(0, 0) = Val(Mid(data, 1 + 11, 11))                                           'Set_Jou
                Blgdata.GPw.SW_hsn(0, 0) = Val(Mid(data, 1 + 22, 11))                                           'Hsn
                Blgdata.GPw.StKn_b(0, 0) = Val(Mid(data, 1 + 33, 11))                                           'StKn_b
                Blgdata.GPw.hsn_ps(0, 0) = Val(Mid(data, 1 + 44, 11))                                           'hsn_psion

                data = stReader.ReadLine
                Blgdata.GPw.Setgn(0) = Val(Mid(data, 1, 11))                                                    'Setgn
                Blgdata.GPw.Set_Jo(0, 1) = Val(Mid(data, 1 + 11, 11))                                           'Set_Jou
                Blgdata.GPw.SW_hsn(0, 1) = Val(Mid(data, 1 + 22, 11))                                           'Hsn
                Blgdata.GPw.StKn_b(0, 1) = Val(Mid(data, 1 + 33, 11))                                           'StKn_b
                Blgdata.GPw.hsn_ps(0, 1) = Val(Mid(data, 1 + 44, 11))                                           'hsn_psion

                ' Column map for the loads below: group k fills columns Sw_Dn(k) to
                ' Sw_Dn(k)+Sw_col(k)-1. Group 0 uses column 0, groups 1 to 3 use columns 1-2, 3-4
                ' and 5-6, groups 4 and 5 use columns 7 and 8, and group 6 uses columns 9-10.
                Sw_Dn(0) = 0    's
                Sw_col(0) = 1

                Sw_Dn(1) = 1    'ＢＣ
                Sw_col(1) = 2

                Sw_Dn(2) = 3    'ＣＤ
                Sw_col(2) = 2

                Sw_Dn(3) = 5    'ＤＥ
                Sw_col(3) = 2

                Sw_Dn(4) = 7    'Ｅ省略小梁
                Sw_col(4) = 1

                Sw_Dn(5) = 8    'Ｆ小梁
                Sw_col(5) = 1

                Sw_Dn(6) = 9    'Ｇ小梁
                Sw_col(6) = 2

                Je_Kui = 0
                ' Load set 0 reads groups 0 to 5. Each group has two lines, and only the second is
                ' parsed, for Kaju(0), sw_Mtt and lmmMtt, copied to every column of the group.
                ' To_Kju gets GPNum 1 at position 0, and lmmMtj copies lmmMtt.
                For k = 0 To 5
                    data = stReader.ReadLine                                                                            'PC Np
                    data = stReader.ReadLine                                                                            'PC Np

                    For j = 0 To Sw_col(k) - 1
                        Blgdata.GPw.To_Kju(Je_Kui, Sw_Dn(k) + j).GPNum = 1
                        Blgdata.GPw.To_Kju(Je_Kui, Sw_Dn(k) + j).Pos(0) = 0
                        Blgdata.GPw.To_Kju(Je_Kui, Sw_Dn(k) + j).Kaju(0) = Val(Mid(data, 1, 11))                             '工事件数
                        Blgdata.GPw.sw_Mtt(Je_Kui, Sw_Dn(k) + j) = Val(Mid(data, 1 + 11, 11))                             '工事件数
                        Blgdata.GPw.lmmMtt(Je_Kui, Sw_Dn(k) + j) = Val(Mid(data, 1 + 22, 11))
                        Blgdata.GPw.sw_Mts(Je_Kui, Sw_Dn(k) + j) = 0                             '工事件数
                        Blgdata.GPw.lmmMts(Je_Kui, Sw_Dn(k) + j) = 0
                        Blgdata.GPw.sw_Frk(Je_Kui, Sw_Dn(k) + j) = 0
                        Blgdata.GPw.lmmMtj(Je_Kui, Sw_Dn(k) + j) = Blgdata.GPw.lmmMtt(Je_Kui, Sw_Dn(k) + j)
                    Next j

                    ' The next line gives one Yoatsu value, copied to every column of the group.
                    data = stReader.ReadLine

                    For j = 0 To Sw_col(k) - 1
                        Blgdata.GPw.Yoatsu(Je_Kui, Sw_Dn(k) + j) = Val(Mid(data, 1, 11))                                     '荷重名称
                    Next j

                    ' Two more lines follow, and the second gives the Sh_Kju count shared by all
                    ' columns of the group.
                    data = stReader.ReadLine                                                                            'PC Np
                    data = stReader.ReadLine                                                                            'PC Np

                    For j = 0 To Sw_col(k) - 1
                        Blgdata.GPw.Sh_Kju(Je_Kui, Sw_Dn(k) + j).GPNum = Val(Mid(data, 1, 11))                               '工事件数
                    Next j

                    ' The count comes from the group's first column, which equals the others just
                    ' assigned. Each of its lines fills every column of the group.
                    For i = 0 To Blgdata.GPw.Sh_Kju(Je_Kui, Sw_Dn(k)).GPNum - 1
                        data = stReader.ReadLine

                        For j = 0 To Sw_col(k) - 1
                            Blgdata.GPw.Sh_Kju(Je_Kui, Sw_Dn(k) + j).Pos(i) = Val(Mid(data, 1, 11))                          'Pos
                            Blgdata.GPw.Sh_Kju(Je_Kui, Sw_Dn(k) + j).Kaju(i) = Val(Mid(data, 1 + 11, 11))                    'Kaju
                            ' (-1)^j keeps the stored sign of HKju and MKju in column Sw_Dn(k) and
                            ' negates it in Sw_Dn(k)+1, so a stored 15 becomes 15 and -15. Pos,
                            ' Kaju, Crne and Crjt are copied unchanged.
                            Blgdata.GPw.Sh_Kju(Je_Kui, Sw_Dn(k) + j).HKju(i) = Val(Mid(data, 1 + 22, 11)) * (-1) ^ j             'Qx
                            Blgdata.GPw.Sh_Kju(Je_Kui, Sw_Dn(k) + j).MKju(i) = Val(Mid(data, 1 + 33, 11)) * (-1) ^ j             'My
                            Blgdata.GPw.Sh_Kju(Je_Kui, Sw_Dn(k) + j).Crne(i) = Val(Mid(data, 1 + 44, 11))                   'crne
                            Blgdata.GPw.Sh_Kju(Je_Kui, Sw_Dn(k) + j).Crjt(i) = Val(Mid(data, 1 + 55, 11))                   'crjt
                        Next j
                    Next i

                Next k

                ' After one separating line, load set 1 repeats the same per-group layout for
                ' groups 0 to 3 only.
                data = stReader.ReadLine                                                                                'PC Np
                Je_Kui = 1
                For k = 0 To 3
                    data = stReader.ReadLine                                                                            'PC Np
                    data = stReader.ReadLine                                                                            'PC Np

                    For j = 0 To Sw_col(k) - 1
                        Blgdata.GPw.To_Kju(Je_Kui, Sw_Dn(k) + j).GPNum = 1
                        Blgdata.GPw.To_Kju(Je_Kui, Sw_Dn(k) + j).Pos(0) = 0
                        Blgdata.GPw.To_Kju(Je_Kui, Sw_Dn(k) + j).Kaju(0) = Val(Mid(data, 1, 11))                             '工事件数
                        Blgdata.GPw.sw_Mtt(Je_Kui, Sw_Dn(k) + j) = Val(Mid(data, 1 + 11, 11))                             '工事件数
                        Blgdata.GPw.lmmMtt(Je_Kui, Sw_Dn(k) + j) = Val(Mid(data, 1 + 22, 11))
                        Blgdata.GPw.sw_Mts(Je_Kui, Sw_Dn(k) + j) = 0                             '工事件数
                        Blgdata.GPw.lmmMts(Je_Kui, Sw_Dn(k) + j) = 0
                        Blgdata.GPw.sw_Frk(Je_Kui, Sw_Dn(k) + j) = 0
                        Blgdata.GPw.lmmMtj(Je_Kui, Sw_Dn(k) + j) = Blgdata.GPw.lmmMtt(Je_Kui, Sw_Dn(k) + j)
                    Next j

                    data = stReader.ReadLine

                    For j = 0 To Sw_col(k) - 1
                        Blgdata.GPw.Yoatsu(Je_Kui, Sw_Dn(k) + j) = Val(Mid(data, 1, 11))                                     '荷重名称
                    Next j

                    data = stReader.ReadLine                                                                            'PC Np
                    data = stReader.ReadLine                                                                            'PC Np

                    For j = 0 To Sw_col(k) - 1
                        Blgdata.GPw.Sh_Kju(Je_Kui, Sw_Dn(k) + j).GPNum = Val(Mid(data, 1, 11))                               '工事件数
                    Next j

                    For i = 0 To Blgdata.GPw.Sh_Kju(Je_Kui, Sw_Dn(k)).GPNum - 1
                        data = stReader.ReadLine

                        For j = 0 To Sw_col(k) - 1
                            Blgdata.GPw.Sh_Kju(Je_Kui, Sw_Dn(k) + j).Pos(i) = Val(Mid(data, 1, 11))                          'Pos
                            Blgdata.GPw.Sh_Kju(Je_Kui, Sw_Dn(k) + j).Kaju(i) = Val(Mid(data, 1 + 11, 11))                    'Kaju
                            Blgdata.GPw.Sh_Kju(Je_Kui, Sw_Dn(k) + j).HKju(i) = Val(Mid(data, 1 + 22, 11)) * (-1) ^ j             'Qx
                            Blgdata.GPw.Sh_Kju(Je_Kui, Sw_Dn(k) + j).MKju(i) = Val(Mid(data, 1 + 33, 11)) * (-1) ^ j             'My
                            Blgdata.GPw.Sh_Kju(Je_Kui, Sw_Dn(k) + j).Crne(i) = Val(Mid(data, 1 + 44, 11))                   'crne
                            Blgdata.GPw.Sh_Kju(Je_Kui, Sw_Dn(k) + j).Crjt(i) = Val(Mid(data, 1 + 55, 11))                   'crjt
                        Next j
                    Next i
                Next k

                ' Here the roles swap: Je_Kui = 6 names group 6 (columns 9 and 10), and k, 0 then
                ' 1, is the load set. The file therefore carries group 6 for set 0, then for set
                ' 1.
                Je_Kui = 6
                For k = 0 To 1
                    data = stReader.ReadLine                                                                            'PC Np
                    data = stReader.ReadLine                                                                            'PC Np

                    For j = 0 To Sw_col(Je_Kui) - 1
                        Blgdata.GPw.To_Kju(k, Sw_Dn(Je_Kui) + j).GPNum = 1
                        Blgdata.GPw.To_Kju(k, Sw_Dn(Je_Kui) + j).Pos(0) = 0
                        Blgdata.GPw.To_Kju(k, Sw_Dn(Je_Kui) + j).Kaju(0) = Val(Mid(data, 1, 11))                             '工事件数
                        Blgdata.GPw.sw_Mtt(k, Sw_Dn(Je_Kui) + j) = Val(Mid(data, 1 + 11, 11))                             '工事件数
                        Blgdata.GPw.lmmMtt(k, Sw_Dn(Je_Kui) + j) = Val(Mid(data, 1 + 22, 11))
                        Blgdata.GPw.sw_Mts(k, Sw_Dn(Je_Kui) + j) = 0                             '工事件数
                        Blgdata.GPw.lmmMts(k, Sw_Dn(Je_Kui) + j) = 0
                        Blgdata.GPw.sw_Frk(k, Sw_Dn(Je_Kui) + j) = 0
                        Blgdata.GPw.lmmMtj(k, Sw_Dn(Je_Kui) + j) = Blgdata.GPw.lmmMtt(k, Sw_Dn(Je_Kui) + j)
                    Next j

                    data = stReader.ReadLine

                    For j = 0 To Sw_col(Je_Kui) - 1
                        Blgdata.GPw.Yoatsu(k, Sw_Dn(Je_Kui) + j) = Val(Mid(data, 1, 11))                                     '荷重名称
                    Next j

                    data = stReader.ReadLine                                                                            'PC Np
                    data = stReader.ReadLine                                                                            'PC Np

                    For j = 0 To Sw_col(Je_Kui) - 1
                        Blgdata.GPw.Sh_Kju(k, Sw_Dn(Je_Kui) + j).GPNum = Val(Mid(data, 1, 11))                               '工事件数
                    Next j

                    For i = 0 To Blgdata.GPw.Sh_Kju(k, Sw_Dn(Je_Kui)).GPNum - 1
                        data = stReader.ReadLine

                        For j = 0 To Sw_col(Je_Kui) - 1
                            Blgdata.GPw.Sh_Kju(k, Sw_Dn(Je_Kui) + j).Pos(i) = Val(Mid(data, 1, 11))                          'Pos
                            Blgdata.GPw.Sh_Kju(k, Sw_Dn(Je_Kui) + j).Kaju(i) = Val(Mid(data, 1 + 11, 11))                    'Kaju
                            Blgdata.GPw.Sh_Kju(k, Sw_Dn(Je_Kui) + j).HKju(i) = Val(Mid(data, 1 + 22, 11)) * (-1) ^ j             'Qx
                            Blgdata.GPw.Sh_Kju(k, Sw_Dn(Je_Kui) + j).MKju(i) = Val(Mid(data, 1 + 33, 11)) * (-1) ^ j             'My
                            Blgdata.GPw.Sh_Kju(k, Sw_Dn(Je_Kui) + j).Crne(i) = Val(Mid(data, 1 + 44, 11))                   'crne
                            Blgdata.GPw.Sh_Kju(k, Sw_Dn(Je_Kui) + j).Crjt(i) = Val(Mid(data, 1 + 55, 11))                   'crjt
                        Next j
                    Next i
                Next k

                ' Files numbered 11000 or above add a heading and then KNHH or KNHT lines, chosen
                ' by whether S_Hoko is nonzero or zero. Those counts are taken from Blgdata.Cal as
                ' they stand, not from this file, so they must already hold the right value. Each
                ' value goes into both rows of KSHH or KSHT.
                If CHK_SYS_VER >= 11000 Then

                    data = stReader.ReadLine
                    If Blgdata.Kihon.S_Hoko <> 0 Then
                        For j = 0 To Blgdata.Cal.KNHH - 1
                            data = stReader.ReadLine
                            Blgdata.Cal.KSHH(0, j) = Val(Mid(data, 1, 11))
                            Blgdata.Cal.KSHH(1, j) = Val(Mid(data, 1, 11))
                        Next j
                    Else
                        For j = 0 To Blgdata.Cal.KNHT - 1
                            data = stReader.ReadLine
                            Blgdata.Cal.KSHT(0, j) = Val(Mid(data, 1, 11))
                            Blgdata.Cal.KSHT(1, j) = Val(Mid(data, 1, 11))
                        Next j
                    End If

                End If

                '--------------------------------------------------------------------------------------------------------
                '----地中梁水平荷重
                data = stReader.ReadLine

                ' yHH counts the lines that follow, and each line's value goes into both PYhh
                ' rows. The same pattern follows for yHT and PYht.
                data = stReader.ReadLine
                Blgdata.GPw.yHH = Val(Mid(data, 1, 11))
                For i = 0 To Blgdata.GPw.yHH - 1
                    data = stReader.ReadLine
                    Blgdata.GPw.PYhh(0, i) = Val(Mid(data, 1, 11))
                    Blgdata.GPw.PYhh(1, i) = Val(Mid(data, 1, 11))
                Next i

                data = stReader.ReadLine
                Blgdata.GPw.yHT = Val(Mid(data, 1, 11))
                For i = 0 To Blgdata.GPw.yHT - 1
                    data = stReader.ReadLine
                    Blgdata.GPw.PYht(0, i) = Val(Mid(data, 1, 11))
                    Blgdata.GPw.PYht(1, i) = Val(Mid(data, 1, 11))
                Next i
                ' This block has a fixed size: three BK entries with two Gn each and three j each,
                ' at thirteen lines per j. That is 3 x 2 x 3 x 13 = 234 lines regardless of
                ' content.
                For i = 0 To 2
                    For k = 0 To 1
                        For j = 0 To 2
                            data = stReader.ReadLine
                            Blgdata.BK(i).Gn(k).BeT(j) = Val(Mid(data, 1, 11))
                            data = stReader.ReadLine
                            Blgdata.BK(i).Gn(k).Pft(j) = Val(Mid(data, 1, 11))

                            data = stReader.ReadLine
                            Blgdata.BK(i).Gn(k).Gko(j) = Val(Mid(data, 1, 11))
                            Blgdata.BK(i).Gn(k).Ako(j) = Val(Mid(data, 1 + 11, 11))
                            Blgdata.BK(i).Gn(k).Mko(j) = Val(Mid(data, 1 + 22, 11))
                            Blgdata.BK(i).Gn(k).Vko(j) = Val(Mid(data, 1 + 33, 11))

                            data = stReader.ReadLine
                            Blgdata.BK(i).Gn(k).GKh(j) = Val(Mid(data, 1, 11))
                            Blgdata.BK(i).Gn(k).AKh(j) = Val(Mid(data, 1 + 11, 11))
                            Blgdata.BK(i).Gn(k).MKh(j) = Val(Mid(data, 1 + 22, 11))
                            Blgdata.BK(i).Gn(k).VKh(j) = Val(Mid(data, 1 + 33, 11))

                            data = stReader.ReadLine
                            Blgdata.BK(i).Gn(k).GPk(j) = Val(Mid(data, 1, 11))
                            Blgdata.BK(i).Gn(k).APk(j) = Val(Mid(data, 1 + 11, 11))
                            Blgdata.BK(i).Gn(k).MPk(j) = Val(Mid(data, 1 + 22, 11))
                            Blgdata.BK(i).Gn(k).VPk(j) = Val(Mid(data, 1 + 33, 11))

                            data = stReader.ReadLine
                            Blgdata.BK(i).Gn(k).Gqk(j) = Val(Mid(data, 1, 11))

                            data = stReader.ReadLine
                            Blgdata.BK(i).Gn(k).Gak(j) = Val(Mid(data, 1, 11))

                            data = stReader.ReadLine
                            Blgdata.BK(i).Gn(k).GPs(j) = Val(Mid(data, 1, 11))

                            data = stReader.ReadLine
                            Blgdata.BK(i).Gn(k).Gc0(j) = Val(Mid(data, 1, 11))

                            data = stReader.ReadLine
                            Blgdata.BK(i).Gn(k).Gn0(j) = Val(Mid(data, 1, 11))

                            data = stReader.ReadLine
                            Blgdata.BK(i).Gn(k).Gh1(j) = Val(Mid(data, 1, 11))
                            Blgdata.BK(i).Gn(k).Gh2(j) = Val(Mid(data, 1 + 11, 11))
                            data = stReader.ReadLine
                            Blgdata.BK(i).Gn(k).Ga1(j) = Val(Mid(data, 1, 11))
                            Blgdata.BK(i).Gn(k).Ga2(j) = Val(Mid(data, 1 + 11, 11))
                            data = stReader.ReadLine
                            Blgdata.BK(i).Gn(k).Ga3(j) = Val(Mid(data, 1, 11))
                            Blgdata.BK(i).Gn(k).Ga4(j) = Val(Mid(data, 1 + 11, 11))
                        Next j
                    Next k
                Next i
                ' Three KK entries with three j each and five lines per j, 45 lines in all.
                For i = 0 To 2
                    For j = 0 To 2
                        data = stReader.ReadLine
                        Blgdata.KK(i).Gko(j) = Val(Mid(data, 1, 11))
                        data = stReader.ReadLine
                        Blgdata.KK(i).GKh(j) = Val(Mid(data, 1, 11))
                        data = stReader.ReadLine
                        Blgdata.KK(i).GPk(j) = Val(Mid(data, 1, 11))
                        data = stReader.ReadLine
                        Blgdata.KK(i).Gqk(j) = Val(Mid(data, 1, 11))
                        data = stReader.ReadLine
                        Blgdata.KK(i).Gak(j) = Val(Mid(data, 1, 11))
                    Next j
                Next i

                ' Six lines in all, alternating between MK(0) and MK(1) for each j.
                For j = 0 To 2
                    data = stReader.ReadLine
                    Blgdata.MK(0).Gsc(j) = Val(Mid(data, 1, 11))

                    data = stReader.ReadLine
                    Blgdata.MK(1).Gsc(j) = Val(Mid(data, 1, 11))
                Next j

                '--------------------------------------------------------------------------------------------------------
                '----スパイラル筋と帯筋(1)
                For k = 0 To 3                                                                                      'yoko

                    ' All four directions start with both switches off, so only the direction
                    ' chosen by S_Hoko can end with Cal_Sp or Cal_Fp set from the file.
                    Blgdata.Spc(k).Cal_Fp = 0
                    Blgdata.Spc(k).Cal_Sp = 0

                Next k

                ' A heading is skipped, and the next line carries Cal_Sp and Cal_Fp for direction
                ' S_Hoko. Gensui, Time_I and max_Ag follow on separate lines and are read whatever
                ' the switches say.
                data = stReader.ReadLine
                data = stReader.ReadLine
                Blgdata.Spc(Blgdata.Kihon.S_Hoko).Cal_Sp = Val(Mid(data, 1, 11))                                        '有無
                Blgdata.Spc(Blgdata.Kihon.S_Hoko).Cal_Fp = Val(Mid(data, 1 + 11, 11))                                   '有無

                data = stReader.ReadLine                                                                                'PC Np
                Blgdata.Spc(Blgdata.Kihon.S_Hoko).Gensui = Val(Mid(data, 1, 11))                                        'PC Np

                data = stReader.ReadLine
                Blgdata.Spc(Blgdata.Kihon.S_Hoko).Time_I = Val(Mid(data, 1, 11))                                        'PC Np
                data = stReader.ReadLine
                Blgdata.Spc(Blgdata.Kihon.S_Hoko).max_Ag = Val(Mid(data, 1, 11))                                        'PC Np


                ' The Tim/Gal table exists in the file only when Cal_Sp is nonzero. np gives its
                ' length, and each line holds one Tim and one Gal value.
                If Blgdata.Spc(Blgdata.Kihon.S_Hoko).Cal_Sp <> 0 Then
                    data = stReader.ReadLine
                    Blgdata.Spc(Blgdata.Kihon.S_Hoko).np = Val(Mid(data, 1, 11))

                    For j = 0 To Blgdata.Spc(Blgdata.Kihon.S_Hoko).np - 1
                        data = stReader.ReadLine
                        Blgdata.Spc(Blgdata.Kihon.S_Hoko).Tim(j) = Val(Mid(data, 1, 11))            'タテ
                        Blgdata.Spc(Blgdata.Kihon.S_Hoko).Gal(j) = Val(Mid(data, 1 + 11, 11))       'ヨコ
                    Next j
                End If

                If Blgdata.Spc(Blgdata.Kihon.S_Hoko).Cal_Fp <> 0 Then

                    data = stReader.ReadLine                                                                            'a+,b+
                    ' Only the sign of each field matters: a positive first field sets jPtn(0) and
                    ' jPtn(1) to 1, and zero or negative sets both to -1. The second field does
                    ' the same for jPtn(2) and jPtn(3). Val's result is rounded into the Integer
                    ' bk, so 0.4 counts as 0 and gives -1.
                    bk = Val(Mid(data, 1, 11))
                    If bk > 0 Then
                        Blgdata.Spc(Blgdata.Kihon.S_Hoko).jPtn(0) = 1
                        Blgdata.Spc(Blgdata.Kihon.S_Hoko).jPtn(1) = 1
                    Else
                        Blgdata.Spc(Blgdata.Kihon.S_Hoko).jPtn(0) = -1
                        Blgdata.Spc(Blgdata.Kihon.S_Hoko).jPtn(1) = -1
                    End If
                    bk = Val(Mid(data, 1 + 11, 11))
                    If bk > 0 Then
                        Blgdata.Spc(Blgdata.Kihon.S_Hoko).jPtn(2) = 1
                        Blgdata.Spc(Blgdata.Kihon.S_Hoko).jPtn(3) = 1
                    Else
                        Blgdata.Spc(Blgdata.Kihon.S_Hoko).jPtn(2) = -1
                        Blgdata.Spc(Blgdata.Kihon.S_Hoko).jPtn(3) = -1
                    End If
                    ' k is reused as the last index of the pair loop. From 12403 there are six
                    ' pairs of lines (j = 0 to 5) and jPtn(4) and jPtn(5) are on; earlier files
                    ' have four pairs (j = 0 to 3) and those entries are -1. The shared sw_Snd_Sp
                    ' records which case applied.
                    If CHK_SYS_VER >= 12403 Then
                        k = 5
                        sw_Snd_Sp = 1

                        Blgdata.Spc(Blgdata.Kihon.S_Hoko).jPtn(4) = 1
                        Blgdata.Spc(Blgdata.Kihon.S_Hoko).jPtn(5) = 1

                    Else
                        k = 3
                        sw_Snd_Sp = 0

                        Blgdata.Spc(Blgdata.Kihon.S_Hoko).jPtn(4) = -1
                        Blgdata.Spc(Blgdata.Kihon.S_Hoko).jPtn(5) = -1

                    End If

                    For j = 0 To k
                        data = stReader.ReadLine
                        ' These lines use 15-character fields at columns 1, 16 and 31, unlike the
                        ' 11-character fields elsewhere.
                        Blgdata.Spc(Blgdata.Kihon.S_Hoko).DrtH(j) = Val(Mid(data, 1, 15))
                        Blgdata.Spc(Blgdata.Kihon.S_Hoko).jsnH(j) = Val(Mid(data, 1 + 15, 15))
                        data = stReader.ReadLine
                        Blgdata.Spc(Blgdata.Kihon.S_Hoko).mdKr(j) = Val(Mid(data, 1, 15))
                        Blgdata.Spc(Blgdata.Kihon.S_Hoko).mdWr(j) = Val(Mid(data, 1 + 15, 15))
                        Blgdata.Spc(Blgdata.Kihon.S_Hoko).mdTs(j) = Val(Mid(data, 1 + 30, 15))
                    Next j
                    data = stReader.ReadLine
                    Blgdata.Spc(Blgdata.Kihon.S_Hoko).Cmb_Fpc = Val(Mid(data, 1, 11))
                    data = stReader.ReadLine
                    Blgdata.Spc(Blgdata.Kihon.S_Hoko).GalData = Val(Mid(data, 1, 11))
                    data = stReader.ReadLine
                    Blgdata.Spc(Blgdata.Kihon.S_Hoko).SndData = Val(Mid(data, 1, 11))

                    ' If either GalData or SndData is 0 the Fp switch is turned off again, even
                    ' though its lines have already been consumed.
                    If Blgdata.Spc(Blgdata.Kihon.S_Hoko).GalData = 0 Or Blgdata.Spc(Blgdata.Kihon.S_Hoko).SndData = 0 Then
                        Blgdata.Spc(Blgdata.Kihon.S_Hoko).Cal_Fp = 0
                    End If

                End If

                ' Gensui, Time_I and max_Ag of the S_Hoko direction are copied to all four
                ' directions. The table data and switches stay with S_Hoko only.
                For k = 0 To 3                                                                                      'yoko

                    Blgdata.Spc(k).Gensui = Blgdata.Spc(Blgdata.Kihon.S_Hoko).Gensui
                    Blgdata.Spc(k).Time_I = Blgdata.Spc(Blgdata.Kihon.S_Hoko).Time_I
                    Blgdata.Spc(k).max_Ag = Blgdata.Spc(Blgdata.Kihon.S_Hoko).max_Ag
                Next k

                ' Reading stops here, and anything left in the file is ignored. The follow-up
                ' calls run only when every section parsed, so a failure above skips them and
                ' leaves the dirty flags unchanged.
                stReader.Close()

                ' Chk_Ganma runs on the Gnk values filled above, both those read and the fixed
                ' defaults.
                Call Blgdata.Gnk.Chk_Ganma()

                Call Copy_KuiData()

                ' Copy_Blgdata is given the fully loaded Blgdata together with Chk_Blg, after
                ' Copy_KuiData has run.
                Call Copy_Blgdata(Blgdata, Chk_Blg)

                ' Both dirty flags are cleared only on this successful path.
                FState.Dirty = 0
                Dirty_state = 0

            End Using

        Catch ex As Exception

            ' sw1 is still 0 only if opening the file or creating the reader threw, so the
            ' not-found message is limited to that case. Failures later in the file return 1 with
            ' no message, and Blgdata and Pile may then hold a mix of this file's values and
            ' earlier ones, since fields are assigned as they are read.
            If sw1 = 0 Then
                AS_MSG("ファイルが見つかりません", MsgBoxStyle.OkOnly, "エラー", Nothing)
            End If

            OpenFileAs_pr2 = 1

            Exit Function

        End Try
        ' Reached only when the Using block ends without an exception. The early refusal has
        ' already returned.
        OpenFileAs_pr2 = 0

    End Function

End Module
