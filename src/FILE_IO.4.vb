' Reads a fixed-layout Shift-JIS text file line by line and fills the shared Blgdata record and
' the Pile array with its values. Fields the file does not carry are reset or given defaults. Each
' value sits in an 11-character column of a line, so the order of ReadLine calls must match the
' file exactly: one read too many or too few shifts every later value. The version number on the
' first line decides which optional blocks are present. That version, together with S_Syurui and
' UkehariPos, picks one of three layouts for the per-pile data. Once the stream is consumed,
' legacy values are converted, follow-up routines run and the dirty flags are cleared.
Partial Module FILE_IO

#Region "「開く」ルーチン（フォーマットファイル）"
    ''' <summary>
    ''' Returns 0 when the file was read through, and also when it was refused as too new. Returns 1
    ''' when any exception occurred. No return type is declared, so the result is an Object. Every
    ''' field is parsed as Val(Mid(line, start, 11)). Val drops blanks and stops at the first
    ''' non-numeric character, so a blank column reads as 0. CInt then rounds half to even, so 2.5
    ''' becomes 2.
    ''' </summary>
    Public Function OpenFileAs_pir(ByVal OpenFileName As String)
        Dim bIn As String
        Dim i, j, k, num As Integer
        ' pr6 and pr9 are filled further down as start-slot and slot-count pairs that map each
        ' file group onto the nine To_Kju and Sh_Kju slots.
        Dim pr6(5) As Integer
        Dim pr9(5) As Integer
        Dim Jnp As Double
        Dim horoJ(2) As Double
        Dim KBNp As Integer

        ' These locals hold the single bottom-bar record of the front side (index 0) and the rear
        ' side (index 1). They are read from every file, but they are used only after the stream
        ' closes, and only for files at version 11108 or below.
        Dim p(1) As Integer
        Dim q(1) As Integer
        Dim pk(1) As Double
        Dim qk(1) As Double
        Dim pc(1) As Double
        Dim qc(1) As Double
        Dim zmns(1) As Integer
        Dim zmnse(1) As Double
        Dim zmnk(1) As Integer
        Dim zmnke(1) As Double

        ' num stays 0 until the reader has been created, so the handler can tell a failure to open
        ' apart from a failure while parsing.
        num = 0
        OpenFileAs_pir = 0
        Try
            ' Using disposes the reader even when parsing throws; the Catch block sits outside it.
            Using sIn As New System.IO.StreamReader(OpenFileName, System.Text.Encoding.GetEncoding("Shift-JIS"))
                '*** メインデータ ***
                num = 1
                bIn = sIn.ReadLine
                ' The first line holds the version number of the program that wrote the file.
                ' CHK_SYS_VER is shared state, and later tests against it decide which optional
                ' lines are read.
                CHK_SYS_VER = CInt(Val(bIn))                               'プログラムバージョンＮｏ．

                ' A file written by a newer program is refused before any shared data is touched.
                ' The routine returns 0, the same value as a successful load, after showing the
                ' message.
                If SysVer.SYS_VER_NUM < CHK_SYS_VER Then
                    Call AS_MSG("開こうとしているファイルは" & vbCr _
                    & "現在使用しているシステムのバージョンよりも新しいバージョンで作成されたものです。" & vbCr _
                    & "本システムを最新版にしてから開いて下さい", MsgBoxStyle.Critical, "ファイルエラー", Nothing)
                    sIn.Close()
                    OpenFileAs_pir = 0
                    Exit Function
                End If

                ' Kj_Nm and sw_Kj are cleared here because they are refilled only when the version
                ' is above 12206. Older files leave them empty and 0.
                For k = 0 To 3
                    For j = 0 To 6
                        Blgdata.Kj_Nm(k, j) = ""
                    Next
                Next
                Blgdata.sw_Kj = 0

                ' Row 0 of these switch arrays is refilled further down, but row 1 is not, so row
                ' 1 keeps the 0 set here.
                For j = 0 To 1
                    For k = 0 To 1
                        Blgdata.GPw.SW_hsn(j, k) = 0
                        Blgdata.GPw.hsn_ps(j, k) = 0
                        Blgdata.GPw.StKn_b(j, k) = 0
                    Next k

                Next

                bIn = sIn.ReadLine
                ' The group name is stored as the whole raw line, not as a column.
                Blgdata.G_Name = bIn                                        'GROUP 名の読み込み
                bIn = sIn.ReadLine
                ' Left(bIn, 11) takes the same first column as Mid(bIn, 1, 11) does elsewhere.
                Blgdata.Kihon.S_Syurui = CInt(Val(Microsoft.VisualBasic.Left(bIn, 11)))                       'Syurui_mode
                bIn = sIn.ReadLine
                Blgdata.Kihon.S_Keijo = CInt(Val(Microsoft.VisualBasic.Left(bIn, 11)))                       'Keijo_mode
                ' This line is read and discarded so the following lines stay aligned.
                bIn = sIn.ReadLine  '追加**********************************************************************************
                bIn = sIn.ReadLine
                Blgdata.Kihon.S_Sekkei = CInt(Val(Microsoft.VisualBasic.Left(bIn, 11)))                       '設計方法
                bIn = sIn.ReadLine                                          '追加B=0, H=1, H+B=2
                Blgdata.Kihon.S_Hoko = CInt(Val(Microsoft.VisualBasic.Left(bIn, 11)))
                For i = 0 To 3
                    Blgdata.Kihon.sw_Cal(i) = 0
                Next
                ' Exactly one of the four calculation switches is set: the one indexed by S_Hoko.
                ' A value outside 0 to 3 throws, and the whole load then returns 1.
                Blgdata.Kihon.sw_Cal(Blgdata.Kihon.S_Hoko) = 1
                bIn = sIn.ReadLine                                          'Fck
                Blgdata.Kihon.Fck = Val(Mid(bIn, 1, 11))                    'Fck
                ' These material constants are not stored in the file. They are fixed on every
                ' load and overwrite any earlier values.
                Blgdata.Kihon.Fyk = 345.0                                   'Fyk
                Blgdata.Kihon.Fuk = 490.0                                   'Fuk
                Blgdata.Kihon.Sgs = 176.0                                   'Sgs
                Blgdata.Kihon.Std_Fuk = 350.0
                Blgdata.Kihon.Fck_Chk = 24.0
                For i = 0 To 3
                    ' All four entries get the same two values, taken from columns 2 and 3 of the
                    ' Fck line.
                    Blgdata.Kihon.sw_gHk(i) = CInt(Val(Mid(bIn, 12, 11)))   'switch
                    Blgdata.Kihon.gKt_Hk(i) = CInt(Val(Mid(bIn, 23, 11)))   '基礎材面種類
                Next
                bIn = sIn.ReadLine
                Blgdata.Kihon.Eck = Val(Mid(bIn, 1, 11))

                ' EpF and Wlim are also fixed constants rather than file values.
                Blgdata.Gnk.EpF = 0.0
                Blgdata.Gnk.Wlim = 0.0035

                bIn = sIn.ReadLine
                Blgdata.Gnk.GanmaM(0, 0) = Val(Mid(bIn, 1, 11))
                For i = 0 To 7
                    bIn = sIn.ReadLine
                    Blgdata.Gnk.GanmaF(i, 0) = Val(Mid(bIn, 1, 11))
                    Blgdata.Gnk.GanmaF(i, 1) = Val(Mid(bIn, 12, 11))
                    Blgdata.Gnk.GanmaF(i, 2) = 1.0
                Next
                ' After the loop above, i is 8. So this sets the three entries of GanmaF row 8 to
                ' 1.0, the row just past the eight read from the file.
                For j = 0 To 2
                    Blgdata.Gnk.GanmaF(i, j) = 1.0
                Next

                bIn = sIn.ReadLine
                For i = 0 To 3
                    ' The four values come from consecutive columns of one line. For i = 2 the
                    ' start is 1 + 2 * 11 = 23.
                    Blgdata.Gnk.GanmaI(i) = Val(Mid(bIn, 1 + i * 11, 11))
                Next
                For i = 0 To 3                                              '基礎値取得
                    bIn = sIn.ReadLine
                    Blgdata.Cal.swKuiT(i) = CInt(Val(Mid(bIn, 1, 11)))      '基本用途区分
                    Blgdata.Gnk.GnmaBK(i) = Val(Mid(bIn, 12, 11))           '端栄数
                Next
                ' These standard factors and the whole GanmaB table are fixed values and are not
                ' read from the file.
                Blgdata.Gnk.GnmB_Std = 1.3
                Blgdata.Gnk.GnmM_Std = 1.0
                Blgdata.Gnk.GnmA_Std = 1.0

                Blgdata.Gnk.GanmaB(0, 0) = 1.1
                Blgdata.Gnk.GanmaB(0, 1) = 1.1
                Blgdata.Gnk.GanmaB(0, 2) = 1.0
                Blgdata.Gnk.GanmaB(1, 0) = 1.3
                Blgdata.Gnk.GanmaB(1, 1) = 1.3
                Blgdata.Gnk.GanmaB(1, 2) = 1.0

                ' When S_Sekkei is 0, the four swKuiT values just read are replaced by the fixed
                ' pattern 1, 0, 0, 1.
                If Blgdata.Kihon.S_Sekkei = 0 Then
                    Blgdata.Cal.swKuiT(0) = 1
                    Blgdata.Cal.swKuiT(1) = 0
                    Blgdata.Cal.swKuiT(2) = 0
                    Blgdata.Cal.swKuiT(3) = 1
                End If

                bIn = sIn.ReadLine
                ' Each of the six lines after the skipped header gives one value, written to
                ' column i of all four k rows. Column 6 is then zeroed for every row.
                For i = 0 To 5                                              '杭パターン読込
                    bIn = sIn.ReadLine
                    For k = 0 To 3                                          '2009/1/6
                        Blgdata.Kihon.Pattern(k, i) = CInt(Val(Mid(bIn, 1, 11)))
                    Next k
                Next i
                For k = 0 To 3
                    Blgdata.Kihon.Pattern(k, 6) = 0
                Next

                ' The first of these lines is a header that is skipped; the plan dimensions follow
                ' one per line.
                bIn = sIn.ReadLine
                bIn = sIn.ReadLine                                      'アスワン
                Blgdata.Kihon.B_Length = Val(Mid(bIn, 1, 11))           '短辺寸法
                bIn = sIn.ReadLine
                Blgdata.Kihon.B_Width = Val(Mid(bIn, 1, 11))            '長辺寸法
                bIn = sIn.ReadLine
                Blgdata.Kihon.Jobu_Up = Val(Mid(bIn, 1, 11))            '杭頭部上端
                bIn = sIn.ReadLine
                Blgdata.Kihon.Jobu_Dw = Val(Mid(bIn, 1, 11))            '杭頭部下端
                bIn = sIn.ReadLine
                Blgdata.Kihon.W_Width = Val(Mid(bIn, 1, 11))            '杭間隔
                bIn = sIn.ReadLine
                Blgdata.Kihon.W_Cnd = CInt(Val(Mid(bIn, 1, 11)))        '配置条件
                bIn = sIn.ReadLine
                Blgdata.Kihon.W_JA(0) = CInt(Val(Mid(bIn, 1, 11)))      '杭間数（基礎幅）
                bIn = sIn.ReadLine                                      '２００８年３月２５日追加
                Blgdata.Kihon.W_JA(1) = CInt(Val(Mid(bIn, 1, 11)))      '杭間数２軸（基礎幅２）
                ' Suishin_HK, W_WKj and W_Stg are forced to 0, and the line read before W_WKj is
                ' discarded.
                Blgdata.Kihon.Suishin_HK = 0                                            '２００８年３月２５日追加
                bIn = sIn.ReadLine                                      '2009.5.14
                Blgdata.Kihon.F_Suishin = Val(Mid(bIn, 1, 11))          '杭控厚み前段
                bIn = sIn.ReadLine
                Blgdata.Kihon.B_Suishin = Val(Mid(bIn, 1, 11))          '杭控厚み後段
                bIn = sIn.ReadLine
                Blgdata.Kihon.KobaiPos(0) = Val(Mid(bIn, 1, 11))        '杭控中心間隔
                bIn = sIn.ReadLine
                Blgdata.Kihon.KobaiPos(1) = Val(Mid(bIn, 1, 11))        '杭控中心間隔
                bIn = sIn.ReadLine
                Blgdata.Kihon.W_WKj = 0                                 '２００８年３月２５日追加
                Blgdata.Kihon.W_Stg = 0
                bIn = sIn.ReadLine
                Blgdata.Kihon.KuiCount(0) = CInt(Val(Mid(bIn, 1, 11)))  '全体杭数
                bIn = sIn.ReadLine
                Blgdata.Kihon.KuiCount(1) = CInt(Val(Mid(bIn, 1, 11)))  '全体杭数
                ' OpenFileAs_KuiPos reads from the same stream, so it must run at exactly this
                ' point. The lines it consumes never reach this routine.
                OpenFileAs_KuiPos(sIn, 1)                               '杭配置データを取得
                bIn = sIn.ReadLine
                Blgdata.Kihon.UkehariPos = CInt(Val(Mid(bIn, 1, 11)))   '受筋配置
                bIn = sIn.ReadLine
                ' Keta, Saika and Jnp share one line. Column 1 gives Keta, column 2 is copied to
                ' all four Saika entries, and column 3 goes to Jnp. The RC branch later uses Jnp
                ' as the width of each Hr layer.
                Blgdata.Cal.Keta = CInt(Val(Mid(bIn, 1, 11)))           '端栄数桁数

                For i = 0 To 3
                    Blgdata.Saika(i) = CInt(Val(Mid(bIn, 12, 11)))            '端栄数整数部
                Next
                Jnp = Val(Mid(bIn, 23, 11))                             '杭芯位置（端栄数）
                For i = 0 To 1
                    Blgdata.Kihon.HoH(i) = 0
                    Blgdata.Kihon.HoT(i) = 0
                Next
                i = 0
                bIn = sIn.ReadLine
                ' HoH(0) and HoT(0) come from column 1 of their lines. Columns 2 and 3 are parsed
                ' into j and dropped. Column 4 goes to Num(1) here and to Num(0) below, and entry
                ' 1 of HoH and HoT keeps the 0 set just above.
                Blgdata.Kihon.HoH(i) = CInt(Val(Mid(bIn, 1, 11)))         '鉄筋形状記号
                j = CInt(Val(Mid(bIn, 12, 11)))
                j = CInt(Val(Mid(bIn, 23, 11)))
                Blgdata.Num(1) = CInt(Val(Mid(bIn, 34, 11)))
                bIn = sIn.ReadLine                                      '追加
                bIn = sIn.ReadLine
                Blgdata.Kihon.HoT(i) = CInt(Val(Mid(bIn, 1, 11)))         '鉄筋形状記号
                j = CInt(Val(Mid(bIn, 12, 11)))
                j = CInt(Val(Mid(bIn, 23, 11)))
                Blgdata.Num(0) = CInt(Val(Mid(bIn, 34, 11)))


                '杭径ーームの読込
                bIn = sIn.ReadLine      '追加
                bIn = sIn.ReadLine
                ' Only index 1 of these three KuiSun arrays is loaded here, after one skipped
                ' header line.
                Blgdata.KuiSun.Denki_Ritsu(1) = Val(Mid(bIn, 1, 11))            '電機比
                bIn = sIn.ReadLine
                Blgdata.KuiSun.Taiyo_Nensu(1) = Val(Mid(bIn, 1, 11))            '耐用年数
                bIn = sIn.ReadLine
                Blgdata.KuiSun.Denki_Nensu(1) = Val(Mid(bIn, 1, 11))            '電気年数

                bIn = sIn.ReadLine

                '杭配置情報読み込み
                For k = 1 To Blgdata.Kihon.KuiCount(1)
                    bIn = sIn.ReadLine
                    bIn = sIn.ReadLine

                    For i = 1 To Blgdata.Kihon.KuiCount(0)
                        Pile(i).KRow(k).Fsk(1).Np = CInt(Val(Mid(bIn, 1, 11)))
                        Pile(i).KRow(k).Fsk(0).Np = 0
                    Next

                    For j = 0 To Pile(1).KRow(k).Fsk(1).Np - 1
                        bIn = sIn.ReadLine
                        For i = 1 To Blgdata.Kihon.KuiCount(0)
                            Pile(i).KRow(k).Fsk(1).LvHe(j) = Val(Mid(bIn, 1, 11))
                            Pile(i).KRow(k).Fsk(1).DVal(j) = Val(Mid(bIn, 12, 11))
                            Pile(i).KRow(k).Fsk(1).Bosk(j) = CInt(Val(Mid(bIn, 23, 11)))
                            Pile(i).KRow(k).Fsk(1).LvSW(j) = CInt(Val(Mid(bIn, 34, 11)))

                            ' A stored height of exactly 99909 is treated as a marker and turned
                            ' into switch 1 with a height of 0.
                            If Pile(i).KRow(k).Fsk(1).LvHe(j) = 99909 Then '2020年1月30日追加
                                Pile(i).KRow(k).Fsk(1).LvSW(j) = 1
                                Pile(i).KRow(k).Fsk(1).LvHe(j) = 0
                            End If
                        Next i
                    Next j
                Next k
                ' Bunbo is read from the single line that follows all the row blocks.
                bIn = sIn.ReadLine                                      '分母
                Blgdata.Kihon.Bunbo = Val(Mid(bIn, 1, 11))              '分母

                '2016/04/06 常時自動計算Ｈ用に
                bIn = sIn.ReadLine
                ' k is reused here as the ground-data switch. It picks one of two layouts below,
                ' and they differ in line count.
                k = CInt(Val(Mid(bIn, 1, 11)))    '地盤データ取得を有効(1)or無効（0）にする
                Blgdata.Cal.sw_Jsn_gk = k
                '2016/12/22　地盤面切り替えない
                For i = 0 To 3
                    Blgdata.Cal.sw_Jsn(i) = 0
                Next i

                ' With the switch at 0, one line holds one value, which is used for all four
                ' directions.
                If k = 0 Then
                    bIn = sIn.ReadLine      '地盤面断面性能
                    For i = 0 To 3
                        Blgdata.Cal.JsnGyko(i) = Val(Mid(bIn, 1, 11))
                    Next
                Else
                    ' With any other switch value, three lines give three values that are stored
                    ' per direction, and their product becomes the stored coefficient. For 2.0,
                    ' 3.0 and 0.5 the product is 3.0.
                    bIn = sIn.ReadLine      'GL~G1までの吹き抜けの高さ
                    horoJ(0) = Val(Mid(bIn, 1, 11))
                    bIn = sIn.ReadLine      '地盤幅
                    horoJ(1) = Val(Mid(bIn, 1, 11))
                    bIn = sIn.ReadLine      '地盤面積
                    horoJ(2) = Val(Mid(bIn, 1, 11))
                    For i = 0 To 3    '横方向
                        Blgdata.Cal.Jsn_H11(i, 0) = horoJ(0)   '高さ
                        Blgdata.Cal.Jsn_H11(i, 1) = horoJ(1)   '幅
                        Blgdata.Cal.Jsn_H11(i, 2) = horoJ(2)    '面積
                        Blgdata.Cal.JsnGyko(i) = horoJ(0) * horoJ(1) * horoJ(2)    '断面係数
                    Next

                End If

                ' S_Syurui 0 reads the PC block below, and any other value reads the RC block. The
                ' two blocks have different line counts, so this choice must match what wrote the
                ' file.
                If Blgdata.Kihon.S_Syurui = 0 Then                      '単杭構造
                    Blgdata.Jobuko.PC.sw_Uke = 0
                    Blgdata.Jobuko.PC.Hr.np = 0                         'RCの場合　根入れ鉄筋をリセット

                    bIn = sIn.ReadLine                                  '受梁本数
                    For i = 0 To 6
                        bIn = sIn.ReadLine
                        Blgdata.Jobuko.PC.Ukehari.a(i) = Val(Mid(bIn, 1, 11))
                    Next
                    bIn = sIn.ReadLine                                  'アスワン
                    ' One line holds the count Np, UkeDan and a third value that is held in KBNp.
                    Blgdata.Jobuko.PC.Ukehari.Np = CInt(Val(Mid(bIn, 1, 11)))
                    Blgdata.Jobuko.PC.UkeDan = CInt(Val(Mid(bIn, 12, 11)))
                    ' KBNp is not stored yet. It is copied into p1 and p2 of every Horo entry read
                    ' below.
                    KBNp = CInt(Val(Mid(bIn, 23, 11)))

                    ' Dn is resized so that indexes 1 to Np can be used. Index 0 is not filled
                    ' here, and Preserve keeps any entries that already existed.
                    ReDim Preserve Blgdata.Jobuko.PC.Ukehari.Dn(Blgdata.Jobuko.PC.Ukehari.Np)

                    For i = 1 To Blgdata.Jobuko.PC.Ukehari.Np            'アスワン
                        bIn = sIn.ReadLine
                        Blgdata.Jobuko.PC.Ukehari.Dn(i).a = Val(Mid(bIn, 1, 11))
                        Blgdata.Jobuko.PC.Ukehari.Dn(i).b = Val(Mid(bIn, 12, 11))
                        ' c is half of a, so a = 600 gives c = 300.
                        Blgdata.Jobuko.PC.Ukehari.Dn(i).c = Blgdata.Jobuko.PC.Ukehari.Dn(i).a / 2
                    Next
                    bIn = sIn.ReadLine
                    Blgdata.Jobuko.PC.U_Gnma = Val(Mid(bIn, 1, 11))     '２００８年３月２５日追加
                    ' Of the lines from here up to the H_Gnma line, only the one holding HoroNum
                    ' is parsed. The rest are read only to stay in step.
                    bIn = sIn.ReadLine                                  '幅止め筋
                    bIn = sIn.ReadLine                                  '幅止め筋段数
                    Blgdata.HoroNum = CInt(Val(Mid(bIn, 1, 11)))
                    bIn = sIn.ReadLine
                    bIn = sIn.ReadLine
                    bIn = sIn.ReadLine
                    bIn = sIn.ReadLine
                    ' One line holds three PC values in columns 1 to 3.
                    Blgdata.Jobuko.PC.H_Gnma = Val(Mid(bIn, 1, 11))     '２００８年３月２５日追加
                    Blgdata.Jobuko.PC.WM_Hba = Val(Mid(bIn, 12, 11))    '２００８年３月２５日追加
                    Blgdata.Jobuko.PC.HoroKJ = Val(Mid(bIn, 23, 11))    '２００８年３月２５日追加
                    bIn = sIn.ReadLine
                    Blgdata.Jobuko.PC.HDanse = Val(Mid(bIn, 1, 11))     '２００８年３月２５日追加
                    bIn = sIn.ReadLine
                    Blgdata.Jobuko.PC.HoroCnt = CInt(Val(Mid(bIn, 1, 11)))

                    bIn = sIn.ReadLine
                    ' HNum sits in column 1. Columns 2 and 3 are written to all four SW_NK and
                    ' sw_KuiNum entries.
                    Blgdata.HNum = CInt(Val(Mid(bIn, 1, 11)))           '幅止め筋段数
                    For i = 0 To 3
                        Blgdata.Cal.SW_NK(i) = CInt(Val(Mid(bIn, 12, 11)))
                        Blgdata.Cal.sw_KuiNum(i) = CInt(Val(Mid(bIn, 23, 11)))
                    Next

                    ' Horo gets indexes 0 to HNum, and entries 1 to HNum are filled. Each entry
                    ' goes through Init(0) before its lines are parsed. With HNum = 0, no entry
                    ' lines are read.
                    ReDim Preserve Blgdata.Horo(Blgdata.HNum)

                    For i = 1 To Blgdata.HNum                           '幅止め筋
                        Blgdata.Horo(i).Init(0)
                        ' Each entry starts with a skipped header line, followed by one value per
                        ' line.
                        bIn = sIn.ReadLine
                        bIn = sIn.ReadLine
                        Blgdata.Horo(i).GL = Val(Mid(bIn, 1, 11))
                        bIn = sIn.ReadLine
                        Blgdata.Horo(i).SL = Val(Mid(bIn, 1, 11))
                        bIn = sIn.ReadLine
                        Blgdata.Horo(i).KS = Val(Mid(bIn, 1, 11))

                        bIn = sIn.ReadLine
                        Blgdata.Horo(i).L(0) = Val(Mid(bIn, 1, 11))
                        bIn = sIn.ReadLine
                        Blgdata.Horo(i).L(1) = Val(Mid(bIn, 1, 11))

                        bIn = sIn.ReadLine
                        Blgdata.Horo(i).P(0) = Val(Mid(bIn, 1, 11))
                        bIn = sIn.ReadLine
                        Blgdata.Horo(i).P(1) = Val(Mid(bIn, 1, 11))
                        ' The next line is always consumed. Its two columns are parsed into Q only
                        ' when the file version is 12201 or more; older files get Q set to 0.
                        bIn = sIn.ReadLine
                        If CHK_SYS_VER >= 12201 Then
                            Blgdata.Horo(i).Q(0) = Val(Mid(bIn, 1, 11))
                            Blgdata.Horo(i).Q(1) = Val(Mid(bIn, 12, 11))
                        Else
                            Blgdata.Horo(i).Q(0) = 0
                            Blgdata.Horo(i).Q(1) = 0
                        End If

                        ' If Ny is still 0, it is derived from SL: SL = 12 gives 3, and SL = 8
                        ' gives 2.
                        If Blgdata.Horo(i).Ny = 0 Then
                            If Blgdata.Horo(i).SL >= 10 Then
                                Blgdata.Horo(i).Ny = 3
                            Else
                                Blgdata.Horo(i).Ny = 2
                            End If
                        End If
                        Blgdata.Horo(i).p1 = KBNp
                        Blgdata.Horo(i).p2 = KBNp
                    Next i
                    bIn = sIn.ReadLine
                    ' The closing lines of the PC block hold one value each, except for skipped
                    ' headers.
                    Blgdata.Jobuko.PC.K_Gnma = Val(Mid(bIn, 1, 11))     '２００８年３月２５日追加
                    bIn = sIn.ReadLine
                    Blgdata.Jobuko.PC.KDanse = Val(Mid(bIn, 1, 11))     '２００８年３月２５日追加
                    bIn = sIn.ReadLine                                  '合成主筋配置
                    bIn = sIn.ReadLine
                    Blgdata.Jobuko.PC.Pos = CInt(Val(Mid(bIn, 1, 11)))

                    ' These are two groups of three lines each: a skipped header, then Haba_d and
                    ' then Pattern, for Tifuku(0) and Tifuku(1).
                    For i = 0 To 1
                        bIn = sIn.ReadLine
                        bIn = sIn.ReadLine
                        Blgdata.Jobuko.PC.Tifuku(i).Haba_d = Val(Mid(bIn, 1, 11))       'パターン用幅止め筋本数
                        bIn = sIn.ReadLine
                        Blgdata.Jobuko.PC.Tifuku(i).Pattern = CInt(Val(Mid(bIn, 1, 11))) 'パターン用選択パターン
                    Next

                    bIn = sIn.ReadLine                                  '合成主筋配置
                    Blgdata.Jobuko.PC.HosoAtsu = Val(Mid(bIn, 1, 11))
                    ' These two switches are not in the file and are always set to 0 and 1 in the
                    ' PC branch.
                    Blgdata.Jobuko.PC.sw_Rn_Hs(0) = 0
                    Blgdata.Jobuko.PC.sw_Rn_Hs(1) = 1
                    bIn = sIn.ReadLine
                    Blgdata.Jobuko.PC.T_Gnma = Val(Mid(bIn, 1, 11))     '２００８年３月２５日追加
                    bIn = sIn.ReadLine
                    Blgdata.Jobuko.PC.Hoso_Gnma = Val(Mid(bIn, 1, 11))     '２００８年３月２５日追加
                Else
                    ' In the RC branch, for i = 0 and 1, the count and every Pos and Sig pair go
                    ' to both Jijyu(i) and Jijyu(i + 2). Entries 2 and 3 therefore mirror entries
                    ' 0 and 1.
                    For i = 0 To 1
                        bIn = sIn.ReadLine
                        bIn = sIn.ReadLine
                        Blgdata.Jobuko.RC.Jijyu(i + 0).Ns = CInt(Val(Mid(bIn, 1, 11)))
                        Blgdata.Jobuko.RC.Jijyu(i + 2).Ns = CInt(Val(Mid(bIn, 1, 11)))
                        For j = 0 To Blgdata.Jobuko.RC.Jijyu(i).Ns - 1
                            bIn = sIn.ReadLine
                            Blgdata.Jobuko.RC.Jijyu(i + 0).Pos(j) = Val(Mid(bIn, 1, 11))
                            Blgdata.Jobuko.RC.Jijyu(i + 2).Pos(j) = Val(Mid(bIn, 1, 11))
                            Blgdata.Jobuko.RC.Jijyu(i + 0).Sig(j) = Val(Mid(bIn, 12, 11))
                            Blgdata.Jobuko.RC.Jijyu(i + 2).Sig(j) = Val(Mid(bIn, 12, 11))
                        Next j
                        ' From version 12300 each group carries an extra counted list. Its count
                        ' is read into k, and that many lines are skipped without being stored.
                        If CHK_SYS_VER >= 12300 Then
                            bIn = sIn.ReadLine
                            k = CInt(Val(Mid(bIn, 1, 11)))
                            For j = 0 To k - 1
                                bIn = sIn.ReadLine
                            Next
                        End If
                    Next i
                    bIn = sIn.ReadLine                                  '小梁せい
                    Blgdata.Jobuko.RC.Epron = Val(Mid(bIn, 1, 11))
                    ' The Epron line also holds two switches, which are copied to all four entries
                    ' of SW_NK and sw_KuiNum.
                    For j = 0 To 3
                        Blgdata.Cal.SW_NK(j) = CInt(Val(Mid(bIn, 12, 11)))
                        Blgdata.Cal.sw_KuiNum(j) = CInt(Val(Mid(bIn, 23, 11)))
                    Next
                    bIn = sIn.ReadLine                                  'フーチング
                    bIn = sIn.ReadLine                                      'フーチング
                    For j = 0 To 3
                        ' One HosoAtsu value is used for all four Hr entries, and B_Atsu is set
                        ' equal to it.
                        Blgdata.Jobuko.RC.Hr(j).HosoAtsu = Val(Mid(bIn, 1, 11))
                    Next
                    For j = 0 To 3
                        Blgdata.Jobuko.RC.Hr(j).B_Atsu = Blgdata.Jobuko.RC.Hr(j).HosoAtsu
                    Next
                    ' Each Hr gets a single layer whose height is what remains of the head zone.
                    ' With Jobu_Up 1500, Jobu_Dw 200 and HosoAtsu 100, the height is 1200. The
                    ' layer's width is Jnp.
                    For j = 0 To 3
                        Blgdata.Jobuko.RC.Hr(j).np = 1
                        Blgdata.Jobuko.RC.Hr(j).L(0) = 0
                        Blgdata.Jobuko.RC.Hr(j).H(0) = Blgdata.Kihon.Jobu_Up - Blgdata.Kihon.Jobu_Dw - Blgdata.Jobuko.RC.Hr(j).HosoAtsu
                        Blgdata.Jobuko.RC.Hr(j).B(0) = Jnp
                    Next

                End If
                ' These shared copies of the plan dimensions are refreshed from the values read
                ' above.
                length = Blgdata.Kihon.B_Length
                BWidth = Blgdata.Kihon.B_Width
                W_Wide = Blgdata.Kihon.W_Width

                bIn = sIn.ReadLine
                Blgdata.Kihon.W_Atsu = Val(Mid(bIn, 1, 11))             'Kihon_data
                bIn = sIn.ReadLine
                Blgdata.Kihon.W_Jiju = Val(Mid(bIn, 1, 11))             'Kihon_data
                bIn = sIn.ReadLine
                Blgdata.Kihon.WHAtsu = Val(Mid(bIn, 1, 11))             '２００８年３月２５日追加
                bIn = sIn.ReadLine
                Blgdata.Kihon.WHJiju = Val(Mid(bIn, 1, 11))             '２００８年３月２５日追加
                bIn = sIn.ReadLine
                Blgdata.Kihon.WEpron = Val(Mid(bIn, 1, 11))             'Kihon_data
                ' After a skipped header comes one line with the type, the extra-length flag and
                ' two head spacings. The four fields set after it are fixed and not read.
                bIn = sIn.ReadLine                                      '杭諸元
                bIn = sIn.ReadLine
                Blgdata.KuiSun.KuiTop = CInt(Val(Mid(bIn, 1, 11)))      '型式
                Blgdata.KuiSun.KuiUme = CInt(Val(Mid(bIn, 12, 11)))     '増打ち
                Blgdata.KuiSun.kyH(0) = Val(Mid(bIn, 23, 11))           '杭頭部上端間隔
                Blgdata.KuiSun.kyH(1) = Val(Mid(bIn, 34, 11))           '杭頭部下端間隔
                Blgdata.KuiSun.KuiTob = 0
                Blgdata.KuiSun.KuiHky = 0
                Blgdata.KuiSun.SltCal = 0
                Blgdata.KuiSun.sw_Ume = 1
                bIn = sIn.ReadLine
                Blgdata.KuiSun.KuiCut = CInt(Val(Mid(bIn, 1, 11)))      '胴部切断
                Blgdata.KuiSun.Dmn_kt = CInt(Val(Mid(bIn, 12, 11)))     '胴部拡大
                Blgdata.KuiSun.sw_Neire = CInt(Val(Mid(bIn, 23, 11)))   '根入れ長さ
                Blgdata.KuiSun.X_Neire(0) = Val(Mid(bIn, 34, 11))
                Blgdata.KuiSun.sw_VFP = 0
                Blgdata.KuiSun.sw_VKK = 0
                ' A zero first embedment value becomes 3. The second value is not read from the
                ' file; it becomes 2 only if it is still 0 at this point.
                If Blgdata.KuiSun.X_Neire(0) = 0 Then
                    Blgdata.KuiSun.X_Neire(0) = 3
                End If
                If Blgdata.KuiSun.X_Neire(1) = 0 Then
                    Blgdata.KuiSun.X_Neire(1) = 2
                End If
                bIn = sIn.ReadLine
                ' The three flags come from columns 1 to 3, and the two fields after them are
                ' fixed at 0.
                Blgdata.KuiSun.Zakutu = CInt(Val(Mid(bIn, 1, 11)))      '座屈止め管
                Blgdata.KuiSun.Ork_st = CInt(Val(Mid(bIn, 12, 11)))     '切削口金具
                Blgdata.KuiSun.Dmn_pt = CInt(Val(Mid(bIn, 23, 11)))     '胴拡部補強
                Blgdata.KuiSun.Zkt_Bt = 0                               '座屈止め管荷重選択
                Blgdata.KuiSun.sw_Lyz = 0                               'PcP透過データ
                ' Ork_st is forced to 1 only for a file whose version is exactly 1000.
                If CHK_SYS_VER = 1000 Then                              'Ver.10.0で設定された切削口金具は外す
                    Blgdata.KuiSun.Ork_st = 1                           'Ver.10.0で設定された切削口金具の３DV透過データがおかしいための処置
                End If
                Blgdata.KuiSun.sw_OrkDsp = 0
                ' Files older than version 12301 always get Dmn_pt 0, whatever column 3 held.
                If CHK_SYS_VER < 12301 Then                              'Ver.12.2までは胴拡の有効範囲が元々１（胴部切断、胴部拡大、胴拡合成）
                    Blgdata.KuiSun.Dmn_pt = 0
                End If
                bIn = sIn.ReadLine
                bIn = sIn.ReadLine
                ' JijuSW is read after one skipped line. The three drawing flags after it are
                ' always set to 1.
                Blgdata.KuiSun.JijuSW = CInt(Val(Mid(bIn, 1, 11)))      '0.7倍精算モード
                Blgdata.KuiSun.sw_FLM_BZ(0) = 1                         'フランジ（前段）0:標準 1:別図
                Blgdata.KuiSun.sw_FLM_BZ(1) = 1                         'フランジ（後段）0:標準 1:別図
                Blgdata.KuiSun.sw_SIJ_BZ = 1


                ' Pile data comes in one of three layouts. From version 11303, every pile i and
                ' row j has its own block, which also carries Toshcy, sw_JCl, P_Jiju and m_dEss.
                ' Older files have one block per row or one per pile, chosen by S_Syurui and
                ' UkehariPos, and that block is copied to the other entries. When none of the
                ' conditions holds, no pile lines are read here.
                If CHK_SYS_VER >= 11303 Then                            'ブロック単位が杭ごと２０１９．４月
                    For i = 1 To Blgdata.Kihon.KuiCount(0)
                        For j = 1 To Blgdata.Kihon.KuiCount(1)          '杭
                            bIn = sIn.ReadLine
                            bIn = sIn.ReadLine
                            Pile(i).KRow(j).Kui.kui(0) = CInt(Val(Mid(bIn, 1, 11)))  '上部種類
                            bIn = sIn.ReadLine
                            Pile(i).KRow(j).Kui.kui(1) = CInt(Val(Mid(bIn, 1, 11)))  '下部種類
                            bIn = sIn.ReadLine
                            Pile(i).KRow(j).Kui.length = Val(Mid(bIn, 1, 11))       '全長
                            bIn = sIn.ReadLine
                            Pile(i).KRow(j).Tob.Ume_Len = Val(Mid(bIn, 1, 11))      '有効殻長
                            Pile(i).KRow(j).Kui.Toshcy = Val(Mid(bIn, 12, 11))  '頭部長さ
                            bIn = sIn.ReadLine
                            Pile(i).KRow(j).Kui.Keisya = Val(Mid(bIn, 1, 11))  '傾斜
                            bIn = sIn.ReadLine
                            Pile(i).KRow(j).Kui.Kuikei = Val(Mid(bIn, 1, 11)) '杭径
                            Pile(i).KRow(j).Kui.sw_JCl = CInt(Val(Mid(bIn, 12, 11)))  '自重切り捨て
                            Pile(i).KRow(j).Kui.P_Jiju = Val(Mid(bIn, 23, 11))          'P点自重軸力
                            Pile(i).KRow(j).Kui.m_dEss = Val(Mid(bIn, 34, 11))          '文献Ｍ自重
                            bIn = sIn.ReadLine
                            Pile(i).KRow(j).Kui.Atsusa(0) = Val(Mid(bIn, 1, 11))     '板厚
                            bIn = sIn.ReadLine
                            Pile(i).KRow(j).Kui.Atsusa(1) = Val(Mid(bIn, 1, 11))     '板厚
                            bIn = sIn.ReadLine
                            Pile(i).KRow(j).Tob.OshiAtsu = Val(Microsoft.VisualBasic.Left(bIn, 11))                '頭部=押込板厚
                            bIn = sIn.ReadLine
                            Pile(i).KRow(j).Tob.HikiAtsu = Val(Microsoft.VisualBasic.Left(bIn, 11))                '頭部=引抜き板厚
                            bIn = sIn.ReadLine
                            Pile(i).KRow(j).Kui.HenkaPos = Val(Mid(bIn, 1, 11))   '板厚変化位置
                            '引張り
                            bIn = sIn.ReadLine
                            ' A yield value of 0 defaults to 100.0; the other two layouts do the
                            ' same.
                            Pile(i).KRow(j).Kui.Teigen = Val(Microsoft.VisualBasic.Left(bIn, 11))     '引張り降伏応力度
                            If Pile(i).KRow(j).Kui.Teigen = 0 Then
                                Pile(i).KRow(j).Kui.Teigen = 100.0
                            End If
                            bIn = sIn.ReadLine                              '追加
                            Pile(i).KRow(j).Tob.TekkinOshi = Val(Microsoft.VisualBasic.Left(bIn, 11))              '帯筋量押し込み
                            bIn = sIn.ReadLine
                            Pile(i).KRow(j).Tob.TekkinHiki = Val(Microsoft.VisualBasic.Left(bIn, 11))              '帯筋量引抜き
                            bIn = sIn.ReadLine
                            Pile(i).KRow(j).Tob.Entan(1, 0) = Val(Mid(bIn, 1, 11))  '円
                            Pile(i).KRow(j).Tob.Entan(1, 1) = Val(Mid(bIn, 12, 11))
                            bIn = sIn.ReadLine
                            Pile(i).KRow(j).Tob.Entan(0, 0) = Val(Mid(bIn, 1, 11))   '楕円
                            Pile(i).KRow(j).Tob.Entan(0, 1) = Val(Mid(bIn, 12, 11))
                            bIn = sIn.ReadLine
                            Pile(i).KRow(j).Kui.Ktlog = CInt(Val(Mid(bIn, 1, 11)))
                            ' A positive Ktlog means three more lines follow. They are skipped so
                            ' the next block starts aligned.
                            If Pile(i).KRow(j).Kui.Ktlog > 0 Then
                                bIn = sIn.ReadLine
                                bIn = sIn.ReadLine
                                bIn = sIn.ReadLine
                            End If                        '２．１０ＪＩＪＵ
                            ' W_Jiju is set to 77.0 only in this per-pile layout. The other two
                            ' layouts leave it as it was.
                            Pile(i).KRow(j).Kui.W_Jiju = 77.0
                        Next
                    Next

                ElseIf Blgdata.Kihon.S_Syurui = 1 Or (Blgdata.Kihon.S_Syurui = 0 And Blgdata.Kihon.UkehariPos = 1) Then  '単杭矩形
                    ' Rows are read into pile 0, which serves as a template, and are then copied
                    ' to piles 1 to KuiCount(0).
                    i = 0
                    For j = 1 To Blgdata.Kihon.KuiCount(1)              '杭
                        bIn = sIn.ReadLine
                        bIn = sIn.ReadLine
                        Pile(i).KRow(j).Kui.kui(0) = CInt(Val(Mid(bIn, 1, 11)))  '上部種類
                        bIn = sIn.ReadLine
                        Pile(i).KRow(j).Kui.kui(1) = CInt(Val(Mid(bIn, 1, 11)))  '下部種類
                        bIn = sIn.ReadLine
                        Pile(i).KRow(j).Kui.length = Val(Mid(bIn, 1, 11))       '全長
                        bIn = sIn.ReadLine
                        Pile(i).KRow(j).Tob.Ume_Len = Val(Mid(bIn, 1, 11))           '有効殻長
                        bIn = sIn.ReadLine
                        Pile(i).KRow(j).Kui.Keisya = Val(Mid(bIn, 1, 11))            '傾斜
                        bIn = sIn.ReadLine
                        Pile(i).KRow(j).Kui.Kuikei = Val(Mid(bIn, 1, 11))           '杭径
                        bIn = sIn.ReadLine
                        Pile(i).KRow(j).Kui.Atsusa(0) = Val(Mid(bIn, 1, 11))     '板厚
                        bIn = sIn.ReadLine
                        Pile(i).KRow(j).Kui.Atsusa(1) = Val(Mid(bIn, 1, 11))     '板厚
                        bIn = sIn.ReadLine
                        Pile(i).KRow(j).Tob.OshiAtsu = Val(Microsoft.VisualBasic.Left(bIn, 11))             '頭部=押込板厚
                        bIn = sIn.ReadLine
                        Pile(i).KRow(j).Tob.HikiAtsu = Val(Microsoft.VisualBasic.Left(bIn, 11))             '頭部=引抜き板厚
                        bIn = sIn.ReadLine
                        Pile(i).KRow(j).Kui.HenkaPos = Val(Mid(bIn, 1, 11))      '板厚変化位置
                        '引張り
                        bIn = sIn.ReadLine
                        Pile(i).KRow(j).Kui.Teigen = Val(Microsoft.VisualBasic.Left(bIn, 11))     '引張り降伏応力度
                        If Pile(i).KRow(j).Kui.Teigen = 0 Then
                            Pile(i).KRow(j).Kui.Teigen = 100.0
                        End If
                        bIn = sIn.ReadLine                              '追加
                        Pile(i).KRow(j).Tob.TekkinOshi = Val(Microsoft.VisualBasic.Left(bIn, 11))           '帯筋量押し込み
                        bIn = sIn.ReadLine
                        Pile(i).KRow(j).Tob.TekkinHiki = Val(Microsoft.VisualBasic.Left(bIn, 11))           '帯筋量引抜き
                        bIn = sIn.ReadLine
                        Pile(i).KRow(j).Tob.Entan(1, 0) = Val(Mid(bIn, 1, 11))
                        Pile(i).KRow(j).Tob.Entan(1, 1) = Val(Mid(bIn, 12, 11))
                        bIn = sIn.ReadLine
                        Pile(i).KRow(j).Tob.Entan(0, 0) = Val(Mid(bIn, 1, 11))
                        Pile(i).KRow(j).Tob.Entan(0, 1) = Val(Mid(bIn, 12, 11))
                        bIn = sIn.ReadLine
                        Pile(i).KRow(j).Kui.Ktlog = CInt(Val(Mid(bIn, 1, 11)))
                        If Pile(i).KRow(j).Kui.Ktlog > 0 Then
                            bIn = sIn.ReadLine
                            bIn = sIn.ReadLine
                            bIn = sIn.ReadLine
                        End If
                        '２．１０ＪＩＪＵ
                    Next j
                    '残りのブロックにも杭情報をコピー
                    For i = 1 To Blgdata.Kihon.KuiCount(0)
                        For j = 1 To Blgdata.Kihon.KuiCount(1)          '杭
                            ' Array members are copied with Clone so that each pile gets its own
                            ' array rather than a reference to the template's array.
                            Pile(i).KRow(j).Kui.kui = Pile(0).KRow(j).Kui.kui.Clone
                            Pile(i).KRow(j).Kui.length = Pile(0).KRow(j).Kui.length
                            Pile(i).KRow(j).Tob.Ume_Len = Pile(0).KRow(j).Tob.Ume_Len
                            Pile(i).KRow(j).Kui.Keisya = Pile(0).KRow(j).Kui.Keisya
                            Pile(i).KRow(j).Kui.Kuikei = Pile(0).KRow(j).Kui.Kuikei
                            Pile(i).KRow(j).Kui.Atsusa = Pile(0).KRow(j).Kui.Atsusa.Clone
                            Pile(i).KRow(j).Tob.OshiAtsu = Pile(0).KRow(j).Tob.OshiAtsu
                            Pile(i).KRow(j).Tob.HikiAtsu = Pile(0).KRow(j).Tob.HikiAtsu
                            Pile(i).KRow(j).Kui.HenkaPos = Pile(0).KRow(j).Kui.HenkaPos
                            Pile(i).KRow(j).Kui.Teigen = Pile(0).KRow(j).Kui.Teigen
                            Pile(i).KRow(j).Tob.TekkinOshi = Pile(0).KRow(j).Tob.TekkinOshi
                            Pile(i).KRow(j).Tob.TekkinHiki = Pile(0).KRow(j).Tob.TekkinHiki
                            Pile(i).KRow(j).Kui.Ktlog = Pile(0).KRow(j).Kui.Ktlog
                            Pile(i).KRow(j).Tob.Entan = Pile(0).KRow(j).Tob.Entan.Clone
                        Next
                    Next

                ElseIf Blgdata.Kihon.S_Syurui = 0 And Blgdata.Kihon.UkehariPos = 0 Then       '単杭矩形配置２軸

                    ' Each pile's single block is stored in row 0 of that pile, then copied to
                    ' rows 1 to KuiCount(1) of the same pile.
                    k = 0   '全単杭ブロックのデータ書き込み

                    For i = 1 To Blgdata.Kihon.KuiCount(0)
                        bIn = sIn.ReadLine      '[003]
                        bIn = sIn.ReadLine      '杭上部種類
                        Pile(i).KRow(k).Kui.kui(0) = CInt(Val(Mid(bIn, 1, 11)))    '上部種類
                        bIn = sIn.ReadLine      '杭下部種類
                        Pile(i).KRow(k).Kui.kui(1) = CInt(Val(Mid(bIn, 1, 11)))     '下部種類
                        bIn = sIn.ReadLine      '杭長さ
                        Pile(i).KRow(k).Kui.length = Val(Mid(bIn, 1, 11))           '全長
                        bIn = sIn.ReadLine      '有効殻長
                        Pile(i).KRow(k).Tob.Ume_Len = Val(Mid(bIn, 1, 11))          '有効殻長
                        bIn = sIn.ReadLine      '杭の傾き
                        Pile(i).KRow(k).Kui.Keisya = Val(Mid(bIn, 1, 11))           '傾斜
                        bIn = sIn.ReadLine      '杭径
                        Pile(i).KRow(k).Kui.Kuikei = Val(Mid(bIn, 1, 11))           '杭径
                        bIn = sIn.ReadLine      '杭上部板厚
                        Pile(i).KRow(k).Kui.Atsusa(0) = Val(Mid(bIn, 1, 11))        '板厚
                        bIn = sIn.ReadLine      '杭下部板厚
                        Pile(i).KRow(k).Kui.Atsusa(1) = Val(Mid(bIn, 1, 11))        '板厚
                        bIn = sIn.ReadLine      '杭頭部押込る時の板厚
                        Pile(i).KRow(k).Tob.OshiAtsu = Val(Microsoft.VisualBasic.Left(bIn, 11))                '頭部=押込板厚
                        bIn = sIn.ReadLine      '杭頭部引きぬく時の板厚
                        Pile(i).KRow(k).Tob.HikiAtsu = Val(Microsoft.VisualBasic.Left(bIn, 11))                '頭部=引抜き板厚
                        bIn = sIn.ReadLine      '板厚が変わる位置
                        Pile(i).KRow(k).Kui.HenkaPos = Val(Mid(bIn, 1, 11))         '板厚変化位置
                        '引張り
                        bIn = sIn.ReadLine      '引っ張りに関する降伏度
                        Pile(i).KRow(k).Kui.Teigen = Val(Microsoft.VisualBasic.Left(bIn, 11))   '引張り降伏応力度
                        If Pile(i).KRow(k).Kui.Teigen = 0 Then
                            Pile(i).KRow(k).Kui.Teigen = 100.0
                        End If
                        bIn = sIn.ReadLine      '杭頭部押し込む時の長さ
                        Pile(i).KRow(k).Tob.TekkinOshi = Val(Microsoft.VisualBasic.Left(bIn, 11))           '帯筋量押し込み
                        bIn = sIn.ReadLine      '杭頭部引き抜く時の長さ
                        Pile(i).KRow(k).Tob.TekkinHiki = Val(Microsoft.VisualBasic.Left(bIn, 11))           '帯筋量引抜き
                        bIn = sIn.ReadLine
                        Pile(i).KRow(k).Tob.Entan(1, 0) = Val(Mid(bIn, 1, 11))         '円
                        Pile(i).KRow(k).Tob.Entan(1, 1) = Val(Mid(bIn, 12, 11))         '円
                        bIn = sIn.ReadLine
                        Pile(i).KRow(k).Tob.Entan(0, 0) = Val(Mid(bIn, 1, 11))         '楕円
                        Pile(i).KRow(k).Tob.Entan(0, 1) = Val(Mid(bIn, 12, 11))         '楕円
                        bIn = sIn.ReadLine
                        Pile(i).KRow(k).Kui.Ktlog = CInt(Val(Mid(bIn, 1, 11)))
                        If Pile(i).KRow(k).Kui.Ktlog > 0 Then
                            bIn = sIn.ReadLine
                            bIn = sIn.ReadLine
                            bIn = sIn.ReadLine
                        End If
                        '２．１０ＪＩＪＵ
                    Next

                    For i = 1 To Blgdata.Kihon.KuiCount(0)
                        For j = 1 To Blgdata.Kihon.KuiCount(1)          '杭
                            Pile(i).KRow(j).Kui.kui = Pile(i).KRow(0).Kui.kui.Clone
                            Pile(i).KRow(j).Kui.length = Pile(i).KRow(0).Kui.length
                            Pile(i).KRow(j).Tob.Ume_Len = Pile(i).KRow(0).Tob.Ume_Len
                            Pile(i).KRow(j).Kui.Keisya = Pile(i).KRow(0).Kui.Keisya
                            Pile(i).KRow(j).Kui.Kuikei = Pile(i).KRow(0).Kui.Kuikei
                            Pile(i).KRow(j).Kui.Atsusa = Pile(i).KRow(0).Kui.Atsusa.Clone
                            Pile(i).KRow(j).Tob.OshiAtsu = Pile(i).KRow(0).Tob.OshiAtsu
                            Pile(i).KRow(j).Tob.HikiAtsu = Pile(i).KRow(0).Tob.HikiAtsu
                            Pile(i).KRow(j).Kui.HenkaPos = Pile(i).KRow(0).Kui.HenkaPos
                            Pile(i).KRow(j).Kui.Teigen = Pile(i).KRow(0).Kui.Teigen
                            Pile(i).KRow(j).Tob.TekkinOshi = Pile(i).KRow(0).Tob.TekkinOshi
                            Pile(i).KRow(j).Tob.TekkinHiki = Pile(i).KRow(0).Tob.TekkinHiki
                            Pile(i).KRow(j).Kui.Ktlog = Pile(i).KRow(0).Kui.Ktlog
                            Pile(i).KRow(j).Tob.Entan = Pile(i).KRow(0).Tob.Entan.Clone
                        Next
                    Next

                End If
                '2019年７月5日追加
                For i = 1 To Blgdata.Kihon.KuiCount(0)
                    For j = 1 To Blgdata.Kihon.KuiCount(1)          '杭

                        Pile(i).KRow(j).Kui.sw_JCl = 0  '2019年７月５日追加
                        Pile(i).KRow(j).Kui.P_Jiju = 0  '2019年７月5日追加
                        Pile(i).KRow(j).Kui.Jtn_N = 0    '2019年7月2日追加

                    Next
                Next

                '断面性能読込
                bIn = sIn.ReadLine
                bIn = sIn.ReadLine
                Blgdata.Cal.SijiHan(0) = CInt(Val(Mid(bIn, 1, 11)))      '地盤面位置 1 フーチング上部 2 基礎筋上部 RCの場合は、地盤面下の付着長を留意
                bIn = sIn.ReadLine
                Blgdata.Cal.SijiHan(1) = CInt(Val(Mid(bIn, 1, 11)))           '芯間距離
                bIn = sIn.ReadLine
                Blgdata.Cal.SekoHoHo = CInt(Val(Mid(bIn, 1, 11)))           'せん断照座計算方法
                bIn = sIn.ReadLine
                Blgdata.Cal.Naka_Cal = CInt(Val(Mid(bIn, 1, 11)))           '塑性一体解析
                bIn = sIn.ReadLine
                Blgdata.Cal.NakaHoHo = CInt(Val(Mid(bIn, 1, 11)))           '塑性一体解析の計算方法
                Blgdata.Cal.sw_smsl = 0
                Blgdata.KuiSun.KuiBne = 0    '2015/02/20
                '基礎梁の偏心対応追加
                Blgdata.Cal.Naka2019 = 0
                ' Shear data follows the same three layouts as the pile blocks. Each block starts
                ' with a skipped header, and SekoHoHo then picks the array and the line count. A
                ' value of 0 or 3 reads three lines into p, 1 reads five lines into q, and 2 reads
                ' two lines into r. Any other value reads no data lines.
                If CHK_SYS_VER >= 11303 Then                            'ブロック単位が杭ごと２０１９．４月

                    ' Here j runs over piles and i over rows, so the file is still read pile by
                    ' pile, as in the pile layout.
                    For j = 1 To Blgdata.Kihon.KuiCount(0)
                        For i = 1 To Blgdata.Kihon.KuiCount(1)
                            bIn = sIn.ReadLine
                            If Blgdata.Cal.SekoHoHo = 0 Or Blgdata.Cal.SekoHoHo = 3 Then            'せん断　規格・露出の場合
                                For k = 0 To 2
                                    bIn = sIn.ReadLine
                                    Pile(j).KRow(i).Seko.p(k) = Val(Mid(bIn, 1, 11))                'せん断照査データ
                                Next
                            ElseIf Blgdata.Cal.SekoHoHo = 1 Then                            'せん断　本会
                                For k = 0 To 4
                                    bIn = sIn.ReadLine
                                    Pile(j).KRow(i).Seko.q(k) = Val(Mid(bIn, 1, 11))                'せん断照査データ
                                Next
                            ElseIf Blgdata.Cal.SekoHoHo = 2 Then
                                For k = 0 To 1
                                    bIn = sIn.ReadLine
                                    Pile(j).KRow(i).Seko.r(k) = Val(Mid(bIn, 1, 11))                'せん断照査データ
                                Next
                            End If

                        Next i

                    Next j
                ElseIf Blgdata.Kihon.S_Syurui = 1 Or (Blgdata.Kihon.S_Syurui = 0 And Blgdata.Kihon.UkehariPos = 1) Then  '単杭矩形
                    i = 0
                    For j = 1 To Blgdata.Kihon.KuiCount(1)
                        bIn = sIn.ReadLine

                        If Blgdata.Cal.SekoHoHo = 0 Or Blgdata.Cal.SekoHoHo = 3 Then            'せん断　規格・露出の場合
                            For k = 0 To 2
                                bIn = sIn.ReadLine
                                Pile(i).KRow(j).Seko.p(k) = Val(Mid(bIn, 1, 11))                'せん断照査データ
                            Next
                        ElseIf Blgdata.Cal.SekoHoHo = 1 Then                            'せん断　本会
                            For k = 0 To 4
                                bIn = sIn.ReadLine
                                Pile(i).KRow(j).Seko.q(k) = Val(Mid(bIn, 1, 11))                'せん断照査データ
                            Next
                        ElseIf Blgdata.Cal.SekoHoHo = 2 Then
                            For k = 0 To 1
                                bIn = sIn.ReadLine
                                Pile(i).KRow(j).Seko.r(k) = Val(Mid(bIn, 1, 11))                'せん断照査データ
                            Next
                        End If

                    Next j
                    ' All three arrays are cloned from the template whatever method was used, so
                    ' arrays left unread are copied too.
                    For j = 1 To Blgdata.Kihon.KuiCount(0)
                        For i = 1 To Blgdata.Kihon.KuiCount(1)
                            Pile(j).KRow(i).Seko.p = Pile(0).KRow(i).Seko.p.Clone
                            Pile(j).KRow(i).Seko.q = Pile(0).KRow(i).Seko.q.Clone
                            Pile(j).KRow(i).Seko.r = Pile(0).KRow(i).Seko.r.Clone
                        Next i
                    Next j
                ElseIf Blgdata.Kihon.S_Syurui = 0 And Blgdata.Kihon.UkehariPos = 0 Then       '単杭矩形配置２軸
                    ' i is 0, so each pile's block goes into its row 0. It is then cloned to rows
                    ' 1 to KuiCount(1).
                    i = 0
                    For j = 1 To Blgdata.Kihon.KuiCount(0)
                        bIn = sIn.ReadLine
                        If Blgdata.Cal.SekoHoHo = 0 Or Blgdata.Cal.SekoHoHo = 3 Then            'せん断　規格・露出の場合
                            For k = 0 To 2
                                bIn = sIn.ReadLine
                                Pile(j).KRow(i).Seko.p(k) = Val(Mid(bIn, 1, 11))                'せん断照査データ
                            Next
                        ElseIf Blgdata.Cal.SekoHoHo = 1 Then                            'せん断　本会
                            For k = 0 To 4
                                bIn = sIn.ReadLine
                                Pile(j).KRow(i).Seko.q(k) = Val(Mid(bIn, 1, 11))                'せん断照査データ
                            Next
                        ElseIf Blgdata.Cal.SekoHoHo = 2 Then
                            For k = 0 To 1
                                bIn = sIn.ReadLine
                                Pile(j).KRow(i).Seko.r(k) = Val(Mid(bIn, 1, 11))                'せん断照査データ
                            Next
                        End If
                    Next j

                    For j = 1 To Blgdata.Kihon.KuiCount(0)
                        For i = 1 To Blgdata.Kihon.KuiCount(1)
                            Pile(j).KRow(i).Seko.p = Pile(j).KRow(0).Seko.p.Clone
                            Pile(j).KRow(i).Seko.q = Pile(j).KRow(0).Seko.q.Clone
                            Pile(j).KRow(i).Seko.r = Pile(j).KRow(0).Seko.r.Clone
                        Next i
                    Next j
                End If
                '鉄筋設計用基本データ
                bIn = sIn.ReadLine
                bIn = sIn.ReadLine
                Blgdata.Cal.Syumen = CInt(Val(Mid(bIn, 1, 11)))              '断面性能1 中実断面 2 杭の断面　大径杭
                Blgdata.Cal.sw_Nd_Pil = 0
                Blgdata.Cal.sw_CalBane = 0
                Blgdata.Cal.sw_N2_ccl = 0
                bIn = sIn.ReadLine
                Blgdata.Kihon.alf(0) = Val(Mid(bIn, 1, 11))            '軸方向筋のピッチ
                bIn = sIn.ReadLine
                Blgdata.Kihon.alf(1) = Val(Mid(bIn, 1, 11))            '軸方向筋のピッチ
                'ユニット単位杭ごとの独自拘束筋

                For i = 1 To Blgdata.Kihon.KuiCount(0)
                    For j = 1 To Blgdata.Kihon.KuiCount(1)          '杭
                        bIn = sIn.ReadLine

                        bIn = sIn.ReadLine
                        Pile(i).KRow(j).Doso.Np = CInt(Val(Mid(bIn, 1, 11)))   'ユニット単位の独自拘束筋本数
                        bIn = sIn.ReadLine
                        For k = 1 To Pile(i).KRow(j).Doso.Np
                            bIn = sIn.ReadLine
                            Pile(i).KRow(j).Doso.Hyoko(k) = Val(Mid(bIn, 1, 11))     '表示の有無

                            bIn = sIn.ReadLine
                            Pile(i).KRow(j).Doso.C0(k) = Val(Mid(bIn, 1, 11))        '中立軸からの位置
                            bIn = sIn.ReadLine
                            Pile(i).KRow(j).Doso.kz(k) = Val(Mid(bIn, 1, 11))        '断面性能用　枚数
                            bIn = sIn.ReadLine
                            Pile(i).KRow(j).Doso.CKjun(k) = Val(Mid(bIn, 1, 11))     '中立軸位置記号
                            bIn = sIn.ReadLine
                            Pile(i).KRow(j).Doso.SijiSW(k) = CInt(Val(Mid(bIn, 1, 11)))        '指示CMax捜査SW
                            bIn = sIn.ReadLine
                            Pile(i).KRow(j).Doso.khCal(k) = CInt(Val(Mid(bIn, 1, 11)))        '拘束筋の配筋A軸仕様
                            bIn = sIn.ReadLine
                            Pile(i).KRow(j).Doso.N0(k) = Val(Mid(bIn, 1, 11))        '中心鉄筋根数
                            bIn = sIn.ReadLine
                            Pile(i).KRow(j).Doso.KH(k) = Val(Mid(bIn, 1, 15))        '強度
                            bIn = sIn.ReadLine
                            Pile(i).KRow(j).Doso.E0(k) = Val(Mid(bIn, 1, 15))        'ヤング係数
                        Next k
                    Next j
                Next i

                '抗員若しくは梁幅のみ　基礎梁部
                bIn = sIn.ReadLine              '地中梁部
                ' After two skipped lines, Wm is read. The next line gives one Hm value used for
                ' all four entries, plus two switches that are also copied to all four.
                bIn = sIn.ReadLine              '地中梁用
                bIn = sIn.ReadLine              '地中梁上部幅
                Blgdata.GPw.Wm = Val(Mid(bIn, 1, 11))

                bIn = sIn.ReadLine              '地中梁上部幅
                For j = 0 To 3
                    Blgdata.GPw.Hm(j) = Val(Mid(bIn, 1, 11))                   '地中梁上部
                Next
                For j = 0 To 3
                    Blgdata.GPw.sw_YCl(j) = CInt(Val(Mid(bIn, 12, 11)))                   '地中梁上部
                    Blgdata.GPw.sw_yKT(j) = CInt(Val(Mid(bIn, 23, 11)))                   '地中梁上部
                Next

                bIn = sIn.ReadLine              '杭員
                bIn = sIn.ReadLine              '杭員
                ' Two lines share the same five-column layout. The first fills Kenin(0) and column
                ' 0 of the four setting arrays. The second fills Setgn(0) and column 1.
                Blgdata.GPw.Kenin(0) = Val(Mid(bIn, 1, 11))                '杭員

                '2009/5/11
                Blgdata.GPw.Set_Jo(0, 0) = CInt(Val(Mid(bIn, 12, 11)))     'セットモード　0：無し 1:新しい方法　2：本会方式
                Blgdata.GPw.SW_hsn(0, 0) = CInt(Val(Mid(bIn, 23, 11)))     '捨てコンの有無　0:無 1：有
                Blgdata.GPw.StKn_b(0, 0) = Val(Mid(bIn, 34, 11))           '捨てコン強度
                Blgdata.GPw.hsn_ps(0, 0) = Val(Mid(bIn, 45, 11))           '捨てコン位置

                bIn = sIn.ReadLine              '杭員
                Blgdata.GPw.Setgn(0) = Val(Mid(bIn, 1, 11))                '杭員

                Blgdata.GPw.Set_Jo(0, 1) = CInt(Val(Mid(bIn, 12, 11)))     'セットモード　0：無し 1:新しい方法　2：本会方式
                Blgdata.GPw.SW_hsn(0, 1) = CInt(Val(Mid(bIn, 23, 11)))     '捨てコンの有無　0:無 1：有
                Blgdata.GPw.StKn_b(0, 1) = Val(Mid(bIn, 34, 11))           '捨てコン強度
                Blgdata.GPw.hsn_ps(0, 1) = Val(Mid(bIn, 45, 11))           '捨てコン位置
                ' For version 11301 or below, Set_Jo(0, 0) is forced to 1 whatever the file held.
                If CHK_SYS_VER <= 11301 Then                       'バージョンの若い場合
                    Blgdata.GPw.Set_Jo(0, 0) = 1                'セットモード　0：無し 1:新しい方法　2：本会方式
                End If

                ' The six lines of the old front bottom-bar record are always consumed, even
                ' though the values are used only for old files.
                bIn = sIn.ReadLine                                              '最下段主筋有無
                p(0) = CInt(Val(Mid(bIn, 1, 11)))
                bIn = sIn.ReadLine
                ' The level is turned into a zero-based index: 1 becomes 0, and 0 becomes -1,
                ' which later means there is no entry.
                zmns(0) = CInt(Val(Mid(bIn, 1, 11)) - 1)
                zmnse(0) = Val(Mid(bIn, 1, 11))
                bIn = sIn.ReadLine
                pk(0) = Val(Mid(bIn, 1, 11))
                pc(0) = Val(Mid(bIn, 12, 11))
                bIn = sIn.ReadLine
                q(0) = CInt(Val(Mid(bIn, 1, 11)))
                bIn = sIn.ReadLine
                zmnk(0) = CInt(Val(Mid(bIn, 1, 11)) - 1)
                zmnke(0) = Val(Mid(bIn, 12, 11))
                bIn = sIn.ReadLine
                qk(0) = Val(Mid(bIn, 1, 11))
                qc(0) = Val(Mid(bIn, 12, 11))
                ' pr6 holds the first slot and pr9 the number of slots for each of six file
                ' groups. The groups cover slot 0, slots 1-2, 3-4 and 5-6, then slot 7 and slot 8,
                ' so together they fill slots 0 to 8.
                pr6(0) = 0
                pr9(0) = 1
                pr6(1) = 1
                pr9(1) = 2
                pr6(2) = 3
                pr9(2) = 2
                pr6(3) = 5
                pr9(3) = 2
                pr6(4) = 7
                pr9(4) = 1
                pr6(5) = 8
                pr9(5) = 1


                ' Each front group has a skipped header and a stiffness line that applies to every
                ' slot of the group. Then come a stress line and two more lines, the second of
                ' which holds GPNum, followed by GPNum detail lines.
                For i = 0 To 5                                          '2
                    bIn = sIn.ReadLine
                    bIn = sIn.ReadLine                                  '杭剛性
                    For j = 0 To pr9(i) - 1
                        Blgdata.GPw.To_Kju(0, pr6(i) + j).GPNum = 1
                        Blgdata.GPw.To_Kju(0, pr6(i) + j).Pos(0) = 0.0
                        Blgdata.GPw.To_Kju(0, pr6(i) + j).Kaju(0) = Val(Mid(bIn, 1, 11))
                        ' sw_Mtt and sw_Mts come from the same column, as do lmmMtt and lmmMts.
                        ' lmmMtj copies lmmMtt.
                        Blgdata.GPw.sw_Mtt(0, pr6(i) + j) = CInt(Val(Mid(bIn, 12, 11)))
                        Blgdata.GPw.lmmMtt(0, pr6(i) + j) = Val(Mid(bIn, 23, 11))
                        Blgdata.GPw.sw_Mts(0, pr6(i) + j) = CInt(Val(Mid(bIn, 12, 11)))
                        Blgdata.GPw.lmmMts(0, pr6(i) + j) = Val(Mid(bIn, 23, 11))
                        Blgdata.GPw.sw_Frk(0, pr6(i) + j) = 0
                        Blgdata.GPw.lmmMtj(0, pr6(i) + j) = Blgdata.GPw.lmmMtt(0, pr6(i) + j)
                    Next j
                    '預り応力
                    bIn = sIn.ReadLine                                  '預り応力
                    For j = 0 To pr9(i) - 1
                        Blgdata.GPw.Yoatsu(0, pr6(i) + j) = Val(Mid(bIn, 1, 11))
                    Next j
                    bIn = sIn.ReadLine
                    bIn = sIn.ReadLine
                    '前杭　追加鉄筋
                    For j = 0 To pr9(i) - 1
                        Blgdata.GPw.Sh_Kju(0, pr6(i) + j).GPNum = CInt(Val(Mid(bIn, 1, 11)))
                    Next j

                    ' The number of detail lines is taken from the group's first slot. Every slot
                    ' in the group received the same GPNum just above.
                    For k = 0 To Blgdata.GPw.Sh_Kju(0, pr6(i)).GPNum - 1
                        bIn = sIn.ReadLine                       ' 最初の基礎
                        '前杭　追加鉄筋
                        For j = 0 To pr9(i) - 1
                            Blgdata.GPw.Sh_Kju(0, pr6(i) + j).Pos(k) = Val(Mid(bIn, 1, 11))
                            Blgdata.GPw.Sh_Kju(0, pr6(i) + j).Kaju(k) = Val(Mid(bIn, 12, 11))
                            ' (-1) ^ j flips the sign for the second slot of a pair. A value of
                            ' 12.5 is stored as 12.5 in slot 3 and -12.5 in slot 4.
                            Blgdata.GPw.Sh_Kju(0, pr6(i) + j).HKju(k) = Val(Mid(bIn, 23, 11)) * (-1) ^ j
                            Blgdata.GPw.Sh_Kju(0, pr6(i) + j).MKju(k) = Val(Mid(bIn, 34, 11)) * (-1) ^ j
                            Blgdata.GPw.Sh_Kju(0, pr6(i) + j).Crne(k) = CInt(Val(Mid(bIn, 45, 11)))
                            Blgdata.GPw.Sh_Kju(0, pr6(i) + j).Crjt(k) = CInt(Val(Mid(bIn, 56, 11)))
                        Next j
                    Next k
                Next i

                '後杭断面性能
                bIn = sIn.ReadLine
                bIn = sIn.ReadLine                                              '最下段主筋有無
                p(1) = CInt(Val(Mid(bIn, 1, 11)))
                bIn = sIn.ReadLine
                zmns(1) = CInt(Val(Mid(bIn, 1, 11)) - 1)
                zmnse(1) = Val(Mid(bIn, 1, 11))
                bIn = sIn.ReadLine
                pk(1) = Val(Mid(bIn, 1, 11))
                pc(1) = Val(Mid(bIn, 12, 11))
                bIn = sIn.ReadLine
                q(1) = CInt(Val(Mid(bIn, 1, 11)))
                bIn = sIn.ReadLine
                zmnk(1) = CInt(Val(Mid(bIn, 1, 11)) - 1)
                zmnke(1) = Val(Mid(bIn, 12, 11))
                bIn = sIn.ReadLine
                qk(1) = Val(Mid(bIn, 1, 11))
                qc(1) = Val(Mid(bIn, 12, 11))
                ' The rear side uses the same layout but only the first four groups. Slots 0 to 6
                ' of index 1 are filled, and slots 7 and 8 are not touched.
                For i = 0 To 3                                          '2
                    bIn = sIn.ReadLine
                    bIn = sIn.ReadLine                                  '杭剛性

                    For j = 0 To pr9(i) - 1
                        Blgdata.GPw.To_Kju(1, pr6(i) + j).GPNum = 1
                        Blgdata.GPw.To_Kju(1, pr6(i) + j).Pos(0) = 0.0
                        Blgdata.GPw.To_Kju(1, pr6(i) + j).Kaju(0) = Val(Mid(bIn, 1, 11))
                        Blgdata.GPw.sw_Mtt(1, pr6(i) + j) = CInt(Val(Mid(bIn, 12, 11)))
                        Blgdata.GPw.lmmMtt(1, pr6(i) + j) = Val(Mid(bIn, 23, 11))
                        Blgdata.GPw.sw_Mts(1, pr6(i) + j) = CInt(Val(Mid(bIn, 12, 11)))
                        Blgdata.GPw.lmmMts(1, pr6(i) + j) = Val(Mid(bIn, 23, 11))
                        Blgdata.GPw.sw_Frk(1, pr6(i) + j) = 0
                        Blgdata.GPw.lmmMtj(1, pr6(i) + j) = Blgdata.GPw.lmmMtt(1, pr6(i) + j)
                    Next j

                    '預り応力
                    bIn = sIn.ReadLine                                  '預り応力
                    For j = 0 To pr9(i) - 1
                        Blgdata.GPw.Yoatsu(1, pr6(i) + j) = Val(Mid(bIn, 1, 11))
                    Next j
                    bIn = sIn.ReadLine
                    bIn = sIn.ReadLine
                    '後杭    追加鉄筋
                    For j = 0 To pr9(i) - 1
                        Blgdata.GPw.Sh_Kju(1, pr6(i) + j).GPNum = CInt(Val(Mid(bIn, 1, 11)))
                    Next j
                    For k = 0 To Blgdata.GPw.Sh_Kju(1, pr6(i)).GPNum - 1
                        bIn = sIn.ReadLine                       ' 最初の基礎
                        '後杭    追加鉄筋
                        For j = 0 To pr9(i) - 1
                            Blgdata.GPw.Sh_Kju(1, pr6(i) + j).Pos(k) = Val(Mid(bIn, 1, 11))
                            Blgdata.GPw.Sh_Kju(1, pr6(i) + j).Kaju(k) = Val(Mid(bIn, 12, 11))
                            Blgdata.GPw.Sh_Kju(1, pr6(i) + j).HKju(k) = Val(Mid(bIn, 23, 11)) * (-1) ^ j
                            Blgdata.GPw.Sh_Kju(1, pr6(i) + j).MKju(k) = Val(Mid(bIn, 34, 11)) * (-1) ^ j
                            Blgdata.GPw.Sh_Kju(1, pr6(i) + j).Crne(k) = CInt(Val(Mid(bIn, 45, 11)))
                            Blgdata.GPw.Sh_Kju(1, pr6(i) + j).Crjt(k) = CInt(Val(Mid(bIn, 56, 11)))
                        Next j
                    Next k
                Next i

                ' From version 11000, a header line is followed by one stiffness value per line.
                ' S_Hoko other than 0 reads KNHH values into KSHH, and S_Hoko 0 reads KNHT values
                ' into KSHT. Both counts are taken from Blgdata.Cal as it stands; this routine
                ' does not set them.
                If CHK_SYS_VER >= 11000 Then
                    bIn = sIn.ReadLine              'KSHH地中梁ｾｯﾄ物の硬さ
                    If Blgdata.Kihon.S_Hoko <> 0 Then

                        For i = 0 To Blgdata.Cal.KNHH - 1
                            bIn = sIn.ReadLine              'KSHH地中梁ｾｯﾄ物の硬さ
                            Blgdata.Cal.KSHH(0, i) = Val(Mid(bIn, 1, 11))
                        Next

                    Else

                        For i = 0 To Blgdata.Cal.KNHT - 1
                            bIn = sIn.ReadLine              'KSHT地中梁ｾｯﾄ物の硬さ
                            Blgdata.Cal.KSHT(0, i) = Val(Mid(bIn, 1, 11))
                        Next

                    End If
                End If

                '幅止め筋
                bIn = sIn.ReadLine              'yHH
                bIn = sIn.ReadLine              'yHH
                Blgdata.GPw.yHH = CInt(Val(Mid(bIn, 1, 11)))
                ' Each value is written to both rows of PYhh, and PYht below is handled the same
                ' way. A count of 0 reads no lines.
                For i = 0 To Blgdata.GPw.yHH - 1
                    bIn = sIn.ReadLine
                    Blgdata.GPw.PYhh(0, i) = Val(Mid(bIn, 1, 11))          'PYhh
                    Blgdata.GPw.PYhh(1, i) = Val(Mid(bIn, 1, 11))
                Next
                bIn = sIn.ReadLine              'yHT
                Blgdata.GPw.yHT = CInt(Val(Mid(bIn, 1, 11)))
                For i = 0 To Blgdata.GPw.yHT - 1
                    bIn = sIn.ReadLine
                    Blgdata.GPw.PYht(0, i) = Val(Mid(bIn, 1, 11))          'PYht
                    Blgdata.GPw.PYht(1, i) = Val(Mid(bIn, 1, 11))
                Next

                ' Only files newer than version 12206 carry this block. Each of its seven lines is
                ' kept as raw text and copied to all four columns of Kj_Nm.
                If CHK_SYS_VER > 12206 Then
                    bIn = sIn.ReadLine
                    Blgdata.sw_Kj = CInt(Val(Mid(bIn, 1, 11)))   'B&Sの場合の重量算定パターンの種類　０：情報なし 1:自動入力 2:立ち上がり面積単価x断面積x比重7.85・・・旧
                    For i = 0 To 6
                        bIn = sIn.ReadLine
                        For j = 0 To 3
                            Blgdata.Kj_Nm(j, i) = bIn       '情報の種類
                        Next
                    Next
                End If

                ' The stream is closed before the legacy conversion, which uses only the locals
                ' read earlier.
                sIn.Close()

                ' Files at version 11108 or below held one bottom-bar record per side, and it is
                ' moved into Sh_Kju here. Front zmns values go to slots 3 and 4, and front zmnk
                ' values go to slots 5 and 6, with the second slot of each pair negated. Rear
                ' values go to the same slots of index 1. A negative index, which comes from a
                ' level of 0, skips that record.
                If CHK_SYS_VER <= 11108 Then
                    '旧データ
                    '主筋設定に格納

                    If zmns(0) >= 0 Then
                        Blgdata.GPw.Sh_Kju(0, 3).Crne(zmns(0)) = 1
                        Blgdata.GPw.Sh_Kju(0, 3).Crjt(zmns(0)) = p(0)
                        Blgdata.GPw.Sh_Kju(0, 3).HKju(zmns(0)) = pk(0)
                        Blgdata.GPw.Sh_Kju(0, 3).MKju(zmns(0)) = pc(0)
                        Blgdata.GPw.Sh_Kju(0, 4).Crne(zmns(0)) = 1
                        Blgdata.GPw.Sh_Kju(0, 4).Crjt(zmns(0)) = p(0)
                        Blgdata.GPw.Sh_Kju(0, 4).HKju(zmns(0)) = pk(0) * (-1)
                        Blgdata.GPw.Sh_Kju(0, 4).MKju(zmns(0)) = pc(0) * (-1)
                    End If

                    If zmnk(0) >= 0 Then
                        Blgdata.GPw.Sh_Kju(0, 5).Crne(zmnk(0)) = 1
                        Blgdata.GPw.Sh_Kju(0, 5).Crjt(zmnk(0)) = q(0)
                        Blgdata.GPw.Sh_Kju(0, 5).HKju(zmnk(0)) = qk(0)
                        Blgdata.GPw.Sh_Kju(0, 5).MKju(zmnk(0)) = qc(0)
                        Blgdata.GPw.Sh_Kju(0, 6).Crne(zmnk(0)) = 1
                        Blgdata.GPw.Sh_Kju(0, 6).Crjt(zmnk(0)) = q(0)
                        Blgdata.GPw.Sh_Kju(0, 6).HKju(zmnk(0)) = qk(0) * (-1)
                        Blgdata.GPw.Sh_Kju(0, 6).MKju(zmnk(0)) = qc(0) * (-1)
                    End If

                    If zmns(1) >= 0 Then
                        Blgdata.GPw.Sh_Kju(1, 3).Crne(zmns(1)) = 1
                        Blgdata.GPw.Sh_Kju(1, 3).Crjt(zmns(1)) = p(1)
                        Blgdata.GPw.Sh_Kju(1, 3).HKju(zmns(1)) = pk(1)
                        Blgdata.GPw.Sh_Kju(1, 3).MKju(zmns(1)) = pc(1)
                        Blgdata.GPw.Sh_Kju(1, 4).Crne(zmns(1)) = 1
                        Blgdata.GPw.Sh_Kju(1, 4).Crjt(zmns(1)) = p(1)
                        Blgdata.GPw.Sh_Kju(1, 4).HKju(zmns(1)) = pk(1) * (-1)
                        Blgdata.GPw.Sh_Kju(1, 4).MKju(zmns(1)) = pc(1) * (-1)
                    End If

                    If zmnk(1) >= 0 Then
                        Blgdata.GPw.Sh_Kju(1, 5).Crne(zmnk(1)) = 1
                        Blgdata.GPw.Sh_Kju(1, 5).Crjt(zmnk(1)) = q(1)
                        Blgdata.GPw.Sh_Kju(1, 5).HKju(zmnk(1)) = qk(1)
                        Blgdata.GPw.Sh_Kju(1, 5).MKju(zmnk(1)) = qc(1)
                        Blgdata.GPw.Sh_Kju(1, 6).Crne(zmnk(1)) = 1
                        Blgdata.GPw.Sh_Kju(1, 6).Crjt(zmnk(1)) = q(1)
                        Blgdata.GPw.Sh_Kju(1, 6).HKju(zmnk(1)) = qk(1) * (-1)
                        Blgdata.GPw.Sh_Kju(1, 6).MKju(zmnk(1)) = qc(1) * (-1)
                    End If
                End If

                ' These follow-up calls run only if the whole file parsed without throwing. The
                ' two dirty flags are then cleared, so the data just loaded counts as unmodified.
                Call Blgdata.Gnk.Chk_Ganma()
                Call Copy_KuiData()
                Call Copy_Blgdata(Blgdata, Chk_Blg)
                FState.Dirty = 0
                Dirty_state = 0
            End Using

        Catch ex As Exception
            ' A message is shown only when the failure happened before the reader existed. A
            ' failure while parsing returns 1 with no message, and by then Blgdata may hold a mix
            ' of new and earlier values.
            If num = 0 Then

                Call AS_MSG("ファイルが見つかりません", MsgBoxStyle.OkOnly, "エラー", Nothing)
            End If
            OpenFileAs_pir = 1
            Exit Function
        End Try

        ' Reached only after the Using block finished normally.
        OpenFileAs_pir = 0
    End Function
#End Region

End Module
