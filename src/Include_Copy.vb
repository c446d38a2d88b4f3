''' <summary>
''' Copies design data from a source to a target in three groups. Copy_Blgdata copies one
''' Wellerex_Data record into another by calling the section routines below in a fixed order.
''' Copy_KuiData fills the module-level CKui grid from Pile. Copy_PSTData fills CST from KST, but
''' only when PST_FLG is set. Scalars are assigned directly and array-like members are duplicated
''' with Clone or with an element's own Copy method. Several routines depend on bounds that are
''' fixed in the code or read from shared values, such as KuiCount, HNum, HoroNumber and HoroCstmNm,
''' so the source and target arrays must already be at least that large.
''' </summary>
Module Include_Copy
    '#### 杭データのコピー ################################
    Public Sub Copy_KuiData()
        Dim zi As Integer
        Dim ni As Integer

        'コピー用データ配列設定
        ReDim Preserve CKui(0 To Include.Blgdata.Kihon.KuiCount(0))
        For zi = 1 To Include.Blgdata.Kihon.KuiCount(0)
            '　列
            ReDim Preserve CKui(zi).KRow(0 To Include.Blgdata.Kihon.KuiCount(1))
            For ni = 1 To Include.Blgdata.Kihon.KuiCount(1)
                ' Every cell goes through Set_Pile_Array(0) in a complete first pass, before the
                ' second pass copies any data into any cell.
                CKui(zi).KRow(ni).Set_Pile_Array(0)
            Next ni
        Next zi

        '杭諸元データのコピー
        For zi = 1 To Include.Blgdata.Kihon.KuiCount(0)                 'Ｘ方向
            For ni = 1 To Include.Blgdata.Kihon.KuiCount(1)             'Ｙ方向
                ' The source is the Pile cell at the same X and Y index. Each of the seven calls
                ' copies one data group of that cell, so a new group on the cell needs its own
                ' call here.
                CKui(zi).KRow(ni).Copy_Pile_FskData(Pile(zi).KRow(ni))

                CKui(zi).KRow(ni).Copy_Pile_KuiData(Pile(zi).KRow(ni))

                CKui(zi).KRow(ni).Copy_Pile_HkyData(Pile(zi).KRow(ni))

                CKui(zi).KRow(ni).Copy_Pile_SekData(Pile(zi).KRow(ni))

                CKui(zi).KRow(ni).Copy_Pile_DsoData(Pile(zi).KRow(ni))

                CKui(zi).KRow(ni).Copy_Pile_TobData(Pile(zi).KRow(ni))

                With CKui(zi).KRow(ni)
                    .Copy_Pil_GPwData(Pile(zi).KRow(ni))
                End With

            Next ni
        Next zi
    End Sub

    ''' <summary>
    ''' sBlg is ByRef, so the caller sees every assignment made by the section routines. The order
    ''' matters: Copy_Kihon sizes and initializes sBlg.Horo, then Copy_Jobuko re-allocates it and
    ''' fills it, so the Jobuko version is the one that remains. Copy_Doso and Copy_CalJoken fill
    ''' Kihon, KuiSun, GPw and Gnk members that the other routines skip.
    ''' </summary>
    Public Sub Copy_Blgdata(ByVal mBlg As Include.Wellerex_Data, ByRef sBlg As Include.Wellerex_Data)

        '基本諸元
        Copy_Kihon(mBlg.Kihon, sBlg.Kihon, mBlg, sBlg)

        'BK 2007年
        Copy_BKS_2007(mBlg, sBlg)

        'BK 2018年
        Copy_BKS_2018(mBlg, sBlg)

        '杭寸法
        Copy_KuiSun(mBlg, sBlg)

        '上部工
        Copy_Jobuko(mBlg.Jobuko, sBlg.Jobuko, mBlg, sBlg)

        '塔状構造物用の下端寸法
        Copy_Doso(mBlg, sBlg)

        '外力データ
        Copy_GPow(mBlg.GPw, sBlg.GPw)

        '計算条件
        Copy_CalJoken(mBlg, sBlg)

        '設計諸元
        Copy_Genk(mBlg, sBlg)

        'コマンド入力フラグ
        Copy_sw_cpy_FLG(mBlg, sBlg)

    End Sub
    '** コマンドの状態フラグのコピー
    Public Sub Copy_sw_cpy_FLG(ByVal mBlg As Include.Wellerex_Data, ByRef sBlg As Include.Wellerex_Data)
        ' Each flag set is duplicated with Clone rather than assigned, so the two records do not
        ' hold the same reference.
        sBlg.sw_cpy_Kui = mBlg.sw_cpy_Kui.Clone
        sBlg.sw_cpy_Fsk = mBlg.sw_cpy_Fsk.Clone
        sBlg.sw_cpy_Dos = mBlg.sw_cpy_Dos.Clone
        sBlg.sw_cpy_Gyk = mBlg.sw_cpy_Gyk.Clone
        sBlg.sw_cpy_Cal = mBlg.sw_cpy_Cal.Clone
    End Sub
    '**基本諸元のコピー
    Public Sub Copy_Kihon(ByVal mKhn As Include.KihonData, ByRef sKhn As Include.KihonData, ByVal mBlg As Include.Wellerex_Data, ByRef sBlg As Include.Wellerex_Data)
        Dim ni As Integer

        'コメントのコピー
        sBlg.G_Name = mBlg.G_Name

        ' mKhn and sKhn are the Kihon sections of mBlg and sBlg. Bunbo and alf are not copied in
        ' this block; Copy_Doso copies them.
        With sKhn
            .S_Syurui = mKhn.S_Syurui
            .S_Sekkei = mKhn.S_Sekkei
            .UkehariPos = mKhn.UkehariPos
            .Pattern = mKhn.Pattern.Clone
            .B_Length = mKhn.B_Length
            .B_Width = mKhn.B_Width
            .W_JA = mKhn.W_JA.Clone
            .Jobu_Up = mKhn.Jobu_Up
            .Jobu_Dw = mKhn.Jobu_Dw
            .W_Width = mKhn.W_Width
            .W_Cnd = mKhn.W_Cnd
            .W_WKj = mKhn.W_WKj
            .W_Stg = mKhn.W_Stg
            .F_Suishin = mKhn.F_Suishin
            .B_Suishin = mKhn.B_Suishin

            .KobaiPos = mKhn.KobaiPos.Clone
            .KuiCount = mKhn.KuiCount.Clone

            ' The ReDim sizes the target to the source length, but the next line assigns a clone
            ' that replaces that array, so the final length comes from the clone. A Nothing source
            ' raises an exception at .Length. The same pattern repeats down to HoT_Moji.
            ReDim .T_Kui(mKhn.T_Kui.Length - 1)
            .T_Kui = mKhn.T_Kui.Clone
            ReDim .Y_Kui(mKhn.Y_Kui.Length - 1)
            .Y_Kui = mKhn.Y_Kui.Clone
            .S_Hoko = mKhn.S_Hoko
            ReDim .HoH(mKhn.HoH.Length - 1)
            .HoH = mKhn.HoH.Clone
            ReDim .HoH_Moji(mKhn.HoH_Moji.Length - 1)
            .HoH_Moji = mKhn.HoH_Moji.Clone
            ReDim .HoT(mKhn.HoT.Length - 1)
            .HoT = mKhn.HoT.Clone
            ReDim .HoT_Moji(mKhn.HoT_Moji.Length - 1)
            .HoT_Moji = mKhn.HoT_Moji.Clone
            .sw_Cal = mKhn.sw_Cal.Clone
            .W_Atsu = mKhn.W_Atsu
            .W_Jiju = mKhn.W_Jiju
            .WHAtsu = mKhn.WHAtsu
            .WHJiju = mKhn.WHJiju
            .WEpron = mKhn.WEpron
            .W_JA = mKhn.W_JA.Clone
            .sw_gHk = mKhn.sw_gHk.Clone
            .gKt_Hk = mKhn.gKt_Hk.Clone

            .S_Choi = mKhn.S_Choi
            .Fck = mKhn.Fck
            .Eck = mKhn.Eck
            .Fyk = mKhn.Fyk
            .Fuk = mKhn.Fuk
            .Sgs = mKhn.Sgs
            .Std_Fuk = mKhn.Std_Fuk
            .Fck_Chk = mKhn.Fck_Chk

        End With
        ' HNum is copied first because it sets the bound of the Horo re-allocation below.
        sBlg.HNum = mBlg.HNum

        ' Every element from 0 to HNum is run through Init(1), so preserved content is reset as
        ' well. For example, HNum=2 gives three initialized elements. Copy_Jobuko later
        ' re-allocates this array and fills it from mBlg.
        ReDim Preserve sBlg.Horo(0 To mBlg.HNum)
        For ni = 0 To sBlg.HNum
            sBlg.Horo(ni).Init(1)
        Next ni

        sBlg.Num = mBlg.Num.Clone
        sKhn.S_Keijo = mKhn.S_Keijo
        sKhn.sw_BKS = mKhn.sw_BKS

    End Sub
    '**桟橋上部工の上下面計算用BKS
    Public Sub Copy_BKS_2007(ByVal mBlg As Include.Wellerex_Data, ByRef sBlg As Include.Wellerex_Data)
        Dim i As Integer
        Dim j As Integer

        ' The bounds are fixed: BK needs at least three entries, each with a Gn of at least two,
        ' in both records. Each listed member is cloned on its own, so a member added to Gn needs
        ' its own line here.
        For i = 0 To 2
            For j = 0 To 1
                sBlg.BK(i).Gn(j).BeT = mBlg.BK(i).Gn(j).BeT.Clone
                sBlg.BK(i).Gn(j).Pft = mBlg.BK(i).Gn(j).Pft.Clone
                sBlg.BK(i).Gn(j).Gko = mBlg.BK(i).Gn(j).Gko.Clone
                sBlg.BK(i).Gn(j).Ako = mBlg.BK(i).Gn(j).Ako.Clone
                sBlg.BK(i).Gn(j).Mko = mBlg.BK(i).Gn(j).Mko.Clone
                sBlg.BK(i).Gn(j).Vko = mBlg.BK(i).Gn(j).Vko.Clone
                sBlg.BK(i).Gn(j).GKh = mBlg.BK(i).Gn(j).GKh.Clone
                sBlg.BK(i).Gn(j).AKh = mBlg.BK(i).Gn(j).AKh.Clone
                sBlg.BK(i).Gn(j).MKh = mBlg.BK(i).Gn(j).MKh.Clone
                sBlg.BK(i).Gn(j).VKh = mBlg.BK(i).Gn(j).VKh.Clone
                sBlg.BK(i).Gn(j).GPk = mBlg.BK(i).Gn(j).GPk.Clone
                sBlg.BK(i).Gn(j).APk = mBlg.BK(i).Gn(j).APk.Clone
                sBlg.BK(i).Gn(j).MPk = mBlg.BK(i).Gn(j).MPk.Clone
                sBlg.BK(i).Gn(j).VPk = mBlg.BK(i).Gn(j).VPk.Clone
                sBlg.BK(i).Gn(j).Gqk = mBlg.BK(i).Gn(j).Gqk.Clone
                sBlg.BK(i).Gn(j).Gak = mBlg.BK(i).Gn(j).Gak.Clone
                sBlg.BK(i).Gn(j).GPs = mBlg.BK(i).Gn(j).GPs.Clone
                sBlg.BK(i).Gn(j).Gc0 = mBlg.BK(i).Gn(j).Gc0.Clone
                sBlg.BK(i).Gn(j).Gn0 = mBlg.BK(i).Gn(j).Gn0.Clone
                sBlg.BK(i).Gn(j).Gh1 = mBlg.BK(i).Gn(j).Gh1.Clone
                sBlg.BK(i).Gn(j).Gh2 = mBlg.BK(i).Gn(j).Gh2.Clone
                sBlg.BK(i).Gn(j).Ga1 = mBlg.BK(i).Gn(j).Ga1.Clone
                sBlg.BK(i).Gn(j).Ga2 = mBlg.BK(i).Gn(j).Ga2.Clone
                sBlg.BK(i).Gn(j).Ga3 = mBlg.BK(i).Gn(j).Ga3.Clone
                sBlg.BK(i).Gn(j).Ga4 = mBlg.BK(i).Gn(j).Ga4.Clone
            Next j
        Next i

        ' KK is walked over three entries and MK over two, copying only the listed members.
        For i = 0 To 2
            sBlg.KK(i).Gko = mBlg.KK(i).Gko.Clone
            sBlg.KK(i).GKh = mBlg.KK(i).GKh.Clone
            sBlg.KK(i).GPk = mBlg.KK(i).GPk.Clone
            sBlg.KK(i).Gqk = mBlg.KK(i).Gqk.Clone
            sBlg.KK(i).Gak = mBlg.KK(i).Gak.Clone
        Next i

        For i = 0 To 1
            sBlg.MK(i).Gsc = mBlg.MK(i).Gsc.Clone
        Next i
    End Sub
    Public Sub Copy_BKS_2018(ByVal mBlg As Include.Wellerex_Data, ByRef sBlg As Include.Wellerex_Data)
        Dim i As Integer

        ' Fifteen BK2018 entries, 0 through 14, are copied by each entry's own Copy method into
        ' the element already in sBlg. sBlg.BK2018 must therefore hold at least fifteen elements.
        For i = 0 To 14
            sBlg.BK2018(i).Copy(mBlg.BK2018(i))
        Next i
    End Sub
    '**　杭寸法のコピー
    Public Sub Copy_KuiSun(ByVal mblg As Include.Wellerex_Data, ByRef sblg As Include.Wellerex_Data)

        ' Only these KuiSun members are copied here; Copy_CalJoken copies the rest of KuiSun.
        sblg.KuiSun.KuiTob = mblg.KuiSun.KuiTob
        sblg.KuiSun.KuiUme = mblg.KuiSun.KuiUme
        sblg.KuiSun.KuiHky = mblg.KuiSun.KuiHky
        sblg.KuiSun.sw_Ume = mblg.KuiSun.sw_Ume
        sblg.KuiSun.SltCal = mblg.KuiSun.SltCal
        ' 腐食しろ
        sblg.KuiSun.Taiyo_Nensu = mblg.KuiSun.Taiyo_Nensu.Clone
        sblg.KuiSun.Denki_Nensu = mblg.KuiSun.Denki_Nensu.Clone
        sblg.KuiSun.Denki_Ritsu = mblg.KuiSun.Denki_Ritsu.Clone

    End Sub
    '**上部工の高さ寸法　および，寸法情報フラグ
    Public Sub Copy_Jobuko(ByVal mJbk As Include.JobukoData, ByRef sJbk As Include.JobukoData, ByVal mBlg As Include.Wellerex_Data, ByRef sBlg As Include.Wellerex_Data)
        Dim mi As Integer
        Dim ni As Integer

        ' The number of Horo entries comes from the module values HoroNumber and HoroCstmNm, not
        ' from mJbk, and the result is kept in ChkHoroNumber.
        ChkHoroNumber = HoroNumber + HoroCstmNm

        sJbk.PC.sw_Uke = mJbk.PC.sw_Uke

        'パラペット・腹起し（受梁）高さ
        sJbk.PC.Hr.np = mJbk.PC.Hr.np
        sJbk.PC.Hr.L = mJbk.PC.Hr.L.Clone
        sJbk.PC.Hr.H = mJbk.PC.Hr.H.Clone

        '腹起し部材
        sJbk.PC.Ukehari.a = mJbk.PC.Ukehari.a.Clone
        sJbk.PC.Ukehari.Np = mJbk.PC.Ukehari.Np
        ' Dn is sized from the Np value just copied. Np=0 gives the empty range 0 To -1, and the
        ' loop is skipped. Each element's a, b and c are copied one field at a time.
        ReDim sJbk.PC.Ukehari.Dn(0 To sJbk.PC.Ukehari.Np - 1)
        For ni = 0 To sJbk.PC.Ukehari.Np - 1
            sJbk.PC.Ukehari.Dn(ni).a = mJbk.PC.Ukehari.Dn(ni).a
            sJbk.PC.Ukehari.Dn(ni).b = mJbk.PC.Ukehari.Dn(ni).b
            sJbk.PC.Ukehari.Dn(ni).c = mJbk.PC.Ukehari.Dn(ni).c
        Next ni
        sJbk.PC.UkeDan = mJbk.PC.UkeDan
        sJbk.PC.U_Gnma = mJbk.PC.U_Gnma
        sJbk.PC.Ukehari.tsw = mJbk.PC.Ukehari.tsw.Clone
        sJbk.PC.Ukehari.d = mJbk.PC.Ukehari.d.Clone
        sJbk.PC.Ukehari.e = mJbk.PC.Ukehari.e.Clone
        sBlg.HoroNum = mBlg.HoroNum

        ' This ReDim has no Preserve and gives ChkHoroNumber+1 entries, but the loop fills only 0
        ' through ChkHoroNumber-1, so the last entry stays default. For example, HoroNumber=4 and
        ' HoroCstmNm=1 give 0..5 with 0..4 copied. mJbk.PC.Horo must have at least ChkHoroNumber
        ' entries.
        ReDim sJbk.PC.Horo(ChkHoroNumber)
        For mi = 0 To ChkHoroNumber - 1
            ' Init() resets the entry before its fields are set. PCK is then sized from Np, and X,
            ' Y and Kei are copied point by point.
            sJbk.PC.Horo(mi).Init()
            sJbk.PC.Horo(mi).Name = mJbk.PC.Horo(mi).Name
            sJbk.PC.Horo(mi).Np = mJbk.PC.Horo(mi).Np
            ReDim sJbk.PC.Horo(mi).PCK(0 To sJbk.PC.Horo(mi).Np - 1)
            For ni = 0 To sJbk.PC.Horo(mi).Np - 1
                sJbk.PC.Horo(mi).PCK(ni).X = mJbk.PC.Horo(mi).PCK(ni).X
                sJbk.PC.Horo(mi).PCK(ni).Y = mJbk.PC.Horo(mi).PCK(ni).Y
                sJbk.PC.Horo(mi).PCK(ni).Kei = mJbk.PC.Horo(mi).PCK(ni).Kei
            Next ni
            sJbk.PC.Horo(mi).PC = mJbk.PC.Horo(mi).PC.Clone
        Next mi
        sJbk.PC.sw_Hro = mJbk.PC.sw_Hro
        sJbk.PC.Horo_T.PC = mJbk.PC.Horo_T.PC.Clone
        ' The change from zero to one is written into mJbk's own sw_PC_hnj array before it is
        ' cloned. Arrays are reference types, so the caller's source record changes too, even
        ' though mJbk is ByVal. For example, {0,2,0} becomes {1,2,1} in both records.
        For mi = 0 To mJbk.PC.sw_PC_hnj.Length - 1
            If mJbk.PC.sw_PC_hnj(mi) = 0 Then mJbk.PC.sw_PC_hnj(mi) = 1
        Next mi
        sJbk.PC.sw_PC_hnj = mJbk.PC.sw_PC_hnj.Clone
        sJbk.PC.sw_UkeHri = mJbk.PC.sw_UkeHri.Clone
        sJbk.PC.sw_PCh_hk = mJbk.PC.sw_PCh_hk
        sJbk.PC.HoroCnt = mJbk.PC.HoroCnt

        '断面性状データ
        sJbk.PC.WM_Hba = mJbk.PC.WM_Hba
        sJbk.PC.H_Gnma = mJbk.PC.H_Gnma
        sJbk.PC.K_Gnma = mJbk.PC.K_Gnma
        sJbk.PC.HDanse = mJbk.PC.HDanse
        sJbk.PC.KDanse = mJbk.PC.KDanse
        sJbk.PC.HoroKJ = mJbk.PC.HoroKJ

        ' This ReDim has no Preserve, so it discards the array that Copy_Kihon built and
        ' initialized with Init(1). Entries 1..HNum receive p1, p2, Ny, L, P and Q from mBlg, and
        ' index 0 is left at its default.
        ReDim sBlg.Horo(0 To mBlg.HNum)

        For mi = 1 To mBlg.HNum

            sBlg.Horo(mi).p1 = mBlg.Horo(mi).p1
            sBlg.Horo(mi).p2 = mBlg.Horo(mi).p2
            sBlg.Horo(mi).Ny = mBlg.Horo(mi).Ny
            sBlg.Horo(mi).L = mBlg.Horo(mi).L.Clone

            sBlg.Horo(mi).P = mBlg.Horo(mi).P.Clone
            sBlg.Horo(mi).Q = mBlg.Horo(mi).Q.Clone
        Next mi

        sJbk.PC.HosoAtsu = mJbk.PC.HosoAtsu
        sJbk.PC.Hoso_Gnma = mJbk.PC.Hoso_Gnma

        sJbk.PC.T_Gnma = mJbk.PC.T_Gnma

        sJbk.PC.CS_Gnma = mJbk.PC.CS_Gnma
        sJbk.PC.CS_b = mJbk.PC.CS_b
        sJbk.PC.CS_h = mJbk.PC.CS_h
        sJbk.PC.CS_sw = mJbk.PC.CS_sw.Clone
        sJbk.PC.CS_Ps = mJbk.PC.CS_Ps.Clone

        ' Tifuku has a fixed bound of two entries; each entry's three members are copied as
        ' values.
        For mi = 0 To 1
            sJbk.PC.Tifuku(mi).Haba_d = mJbk.PC.Tifuku(mi).Haba_d
            sJbk.PC.Tifuku(mi).Haba_u = mJbk.PC.Tifuku(mi).Haba_u
            sJbk.PC.Tifuku(mi).Pattern = mJbk.PC.Tifuku(mi).Pattern
        Next mi

        sJbk.PC.sw_Rn_Hs = mJbk.PC.sw_Rn_Hs.Clone

        ' Hr and Jijyu in RC are walked together over four entries, so both arrays need at least
        ' four entries on both sides.
        For mi = 0 To 3
            sJbk.RC.Hr(mi).np = mJbk.RC.Hr(mi).np
            sJbk.RC.Hr(mi).B = mJbk.RC.Hr(mi).B.Clone
            sJbk.RC.Hr(mi).H = mJbk.RC.Hr(mi).H.Clone
            sJbk.RC.Hr(mi).HosoAtsu = mJbk.RC.Hr(mi).HosoAtsu
            sJbk.RC.Hr(mi).B_Atsu = mJbk.RC.Hr(mi).B_Atsu
            sJbk.RC.Jijyu(mi).Ns = mJbk.RC.Jijyu(mi).Ns
            sJbk.RC.Jijyu(mi).Pos = mJbk.RC.Jijyu(mi).Pos.Clone
            sJbk.RC.Jijyu(mi).Sig = mJbk.RC.Jijyu(mi).Sig.Clone
        Next mi

        sJbk.RC.Epron = mJbk.RC.Epron

        ' Saika belongs to the record rather than to Jobuko, but this routine copies it.
        sBlg.Saika = mBlg.Saika.Clone

    End Sub

    '**塔状構造物用の下端寸法
    Public Sub Copy_Doso(ByVal mBlg As Wellerex_Data, ByRef sBlg As Wellerex_Data)
        ' These two lines copy the Kihon members that Copy_Kihon leaves out.
        sBlg.Kihon.Bunbo = mBlg.Kihon.Bunbo
        sBlg.Kihon.alf = mBlg.Kihon.alf.Clone
    End Sub
    '**　外力データのコピー
    Public Sub Copy_GPow(ByVal mGpw As GairyokuData, ByRef sGpw As GairyokuData)
        Dim i As Integer
        Dim j As Integer
        Dim ni As Integer

        ' Sh_Kju and To_Kju are treated as a 4 by 11 grid, indexed 0..3 by 0..10, in both records.
        For i = 0 To 3
            For j = 0 To 10
                sGpw.Sh_Kju(i, j).GPNum = mGpw.Sh_Kju(i, j).GPNum
                sGpw.Sh_Kju(i, j).Pos = mGpw.Sh_Kju(i, j).Pos.Clone
                sGpw.Sh_Kju(i, j).Kaju = mGpw.Sh_Kju(i, j).Kaju.Clone
                sGpw.Sh_Kju(i, j).Crne = mGpw.Sh_Kju(i, j).Crne.Clone
                sGpw.Sh_Kju(i, j).Crjt = mGpw.Sh_Kju(i, j).Crjt.Clone
                sGpw.Sh_Kju(i, j).HKju = mGpw.Sh_Kju(i, j).HKju.Clone
                sGpw.Sh_Kju(i, j).MKju = mGpw.Sh_Kju(i, j).MKju.Clone
                ' TK is not resized. The loop copies GPNum entries into the existing TK array of
                ' the target, which must already have at least that many. GPNum=0 copies nothing.
                For ni = 0 To sGpw.Sh_Kju(i, j).GPNum - 1
                    sGpw.Sh_Kju(i, j).TK(ni).Copy(mGpw.Sh_Kju(i, j).TK(ni))
                Next ni

                ' Only GPNum, Pos and Kaju of To_Kju are copied.
                sGpw.To_Kju(i, j).GPNum = mGpw.To_Kju(i, j).GPNum

                sGpw.To_Kju(i, j).Pos = mGpw.To_Kju(i, j).Pos.Clone
                sGpw.To_Kju(i, j).Kaju = mGpw.To_Kju(i, j).Kaju.Clone
            Next j
        Next i

        ' These are the members at the GPw level. Wm is not among them; Copy_CalJoken copies it.
        sGpw.sw_Mtt = mGpw.sw_Mtt.Clone
        sGpw.lmmMtt = mGpw.lmmMtt.Clone
        sGpw.lmmMtj = mGpw.lmmMtj.Clone
        sGpw.sw_Mts = mGpw.sw_Mts.Clone
        sGpw.lmmMts = mGpw.lmmMts.Clone
        sGpw.sw_Frk = mGpw.sw_Frk.Clone
        sGpw.Yoatsu = mGpw.Yoatsu.Clone
        sGpw.sw_YCl = mGpw.sw_YCl.Clone
        sGpw.sw_yKT = mGpw.sw_yKT.Clone
        sGpw.Hm = mGpw.Hm.Clone
        sGpw.SW_hsn = mGpw.SW_hsn.Clone
        sGpw.StKn_b = mGpw.StKn_b.Clone
        sGpw.hsn_ps = mGpw.hsn_ps.Clone
        sGpw.Set_Jo = mGpw.Set_Jo.Clone
        sGpw.jsn_cl = mGpw.jsn_cl.Clone
        sGpw.StKn_h = mGpw.StKn_h.Clone
        sGpw.Kenin = mGpw.Kenin
        sGpw.Setgn = mGpw.Setgn

    End Sub
    '**計算条件　杭データを除く
    Public Sub Copy_CalJoken(ByVal mBlg As Wellerex_Data, ByRef sBlg As Wellerex_Data)
        Dim ni As Integer

        '鉛直寸法情報データ
        sBlg.KuiSun.KuiTop = mBlg.KuiSun.KuiTop
        ' This routine fills the KuiSun members that Copy_KuiSun does not touch, together with Cal
        ' members.
        sBlg.KuiSun.KuiTbp = mBlg.KuiSun.KuiTbp
        sBlg.KuiSun.sw_Tbp = mBlg.KuiSun.sw_Tbp
        sBlg.KuiSun.sw_FLM_BZ = mBlg.KuiSun.sw_FLM_BZ.Clone
        sBlg.KuiSun.sw_KEI_BZ = mBlg.KuiSun.sw_KEI_BZ
        sBlg.KuiSun.JijuSW = mBlg.KuiSun.JijuSW
        sBlg.KuiSun.sw_VFP = mBlg.KuiSun.sw_VFP
        sBlg.KuiSun.sw_VKK = mBlg.KuiSun.sw_VKK
        sBlg.KuiSun.Ork_st = mBlg.KuiSun.Ork_st
        sBlg.KuiSun.Zakutu = mBlg.KuiSun.Zakutu
        sBlg.KuiSun.Zkt_Bt = mBlg.KuiSun.Zkt_Bt

        sBlg.KuiSun.sw_Lyz = mBlg.KuiSun.sw_Lyz
        sBlg.KuiSun.X_Neire = mBlg.KuiSun.X_Neire.Clone
        sBlg.KuiSun.sw_Neire = mBlg.KuiSun.sw_Neire
        sBlg.KuiSun.sw_TgtNr = mBlg.KuiSun.sw_TgtNr

        sBlg.KuiSun.Dmn_kt = mBlg.KuiSun.Dmn_kt
        sBlg.KuiSun.Dmn_pt = mBlg.KuiSun.Dmn_pt

        sBlg.KuiSun.sw_OrkDsp = mBlg.KuiSun.sw_OrkDsp

        sBlg.KuiSun.sw_KJj_BZ = mBlg.KuiSun.sw_KJj_BZ
        sBlg.KuiSun.sw_Bet_BZ = mBlg.KuiSun.sw_Bet_BZ
        sBlg.Cal.sw_Ks_Cal = mBlg.Cal.sw_Ks_Cal
        sBlg.Cal.Syumen = mBlg.Cal.Syumen
        sBlg.Cal.sw_Nd_Pil = mBlg.Cal.sw_Nd_Pil
        sBlg.Cal.sw_CalBane = mBlg.Cal.sw_CalBane
        sBlg.Cal.sw_N2_ccl = mBlg.Cal.sw_N2_ccl

        '***** 設計・照査　コマンド用 ****************
        sBlg.KuiSun.sw_FSK_BZ = mBlg.KuiSun.sw_FSK_BZ
        sBlg.KuiSun.sw_SIJ_BZ = mBlg.KuiSun.sw_SIJ_BZ
        sBlg.Cal.sw_Jsn = mBlg.Cal.sw_Jsn.Clone
        sBlg.Cal.JsnGyko = mBlg.Cal.JsnGyko.Clone
        sBlg.Cal.Jsn_H11 = mBlg.Cal.Jsn_H11.Clone
        sBlg.Cal.Jsn2007 = mBlg.Cal.Jsn2007.Clone
        sBlg.Cal.sw_Jsn_gk = mBlg.Cal.sw_Jsn_gk
        ' Wm belongs to GPw but is copied here rather than in Copy_GPow.
        sBlg.GPw.Wm = mBlg.GPw.Wm
        sBlg.Cal.SW_NK = mBlg.Cal.SW_NK.Clone
        sBlg.Cal.KSHH = mBlg.Cal.KSHH.Clone
        sBlg.Cal.KSHT = mBlg.Cal.KSHT.Clone
        sBlg.Cal.SijiHan = mBlg.Cal.SijiHan.Clone
        sBlg.Cal.sw_UKokn = mBlg.Cal.sw_UKokn
        sBlg.Cal.SekoHoHo = mBlg.Cal.SekoHoHo
        sBlg.Cal.NakaHoHo = mBlg.Cal.NakaHoHo
        sBlg.Cal.Naka2019 = mBlg.Cal.Naka2019
        sBlg.Cal.Naka_Cal = mBlg.Cal.Naka_Cal

        sBlg.KuiSun.KuiBne = mBlg.KuiSun.KuiBne
        sBlg.Cal.sw_smsl = mBlg.Cal.sw_smsl

        sBlg.KuiSun.sw_KvAc = mBlg.KuiSun.sw_KvAc
        sBlg.Cal.Keta = mBlg.Cal.Keta
        sBlg.KuiSun.KuiCut = mBlg.KuiSun.KuiCut
        sBlg.Cal.swKuiT = mBlg.Cal.swKuiT.Clone
        sBlg.Cal.swWrms = mBlg.Cal.swWrms.Clone
        ' GnmaBK belongs to Gnk but is copied here rather than in Copy_Genk.
        sBlg.Gnk.GnmaBK = mBlg.Gnk.GnmaBK.Clone

        sBlg.sw_Kj = mBlg.sw_Kj
        sBlg.Cal.sw_JKsw = mBlg.Cal.sw_JKsw
        sBlg.Kj_Nm = mBlg.Kj_Nm.Clone
        sBlg.Cal.sw_KuiNum = mBlg.Cal.sw_KuiNum.Clone

        sBlg.Cal.sw_Cskd = mBlg.Cal.sw_Cskd
        sBlg.Cal.jg_Cskd = mBlg.Cal.jg_Cskd
        sBlg.Cal.sw_GmKT = mBlg.Cal.sw_GmKT
        sBlg.Cal.jg_GmKT = mBlg.Cal.jg_GmKT

        sBlg.Cal.sw_As = mBlg.Cal.sw_As
        sBlg.Cal.sw_Zs = mBlg.Cal.sw_Zs

        ' Spc has a fixed bound of four entries. Tim and Gal are cloned; every other member,
        ' including TimData, GalData and SndData, is assigned directly.
        For ni = 0 To 3
            sBlg.Spc(ni).Cal_Sp = mBlg.Spc(ni).Cal_Sp
            sBlg.Spc(ni).Cal_Fp = mBlg.Spc(ni).Cal_Fp
            sBlg.Spc(ni).J_Chymn = mBlg.Spc(ni).J_Chymn
            sBlg.Spc(ni).sw_Khx2 = mBlg.Spc(ni).sw_Khx2
            sBlg.Spc(ni).sw_CSnd = mBlg.Spc(ni).sw_CSnd
            sBlg.Spc(ni).Gensui = mBlg.Spc(ni).Gensui
            sBlg.Spc(ni).Time_I = mBlg.Spc(ni).Time_I
            sBlg.Spc(ni).max_Ag = mBlg.Spc(ni).max_Ag
            sBlg.Spc(ni).np = mBlg.Spc(ni).np
            sBlg.Spc(ni).Tim = mBlg.Spc(ni).Tim.Clone
            sBlg.Spc(ni).Gal = mBlg.Spc(ni).Gal.Clone
            sBlg.Spc(ni).TimData = mBlg.Spc(ni).TimData
            sBlg.Spc(ni).GalData = mBlg.Spc(ni).GalData
            sBlg.Spc(ni).SndData = mBlg.Spc(ni).SndData
        Next ni

    End Sub
    '''**設計諸元
    Public Sub Copy_Genk(ByVal mBlg As Wellerex_Data, ByRef sBlg As Wellerex_Data)
        ' Four Gnk arrays are cloned and five scalars are assigned. GnmaBK is handled in
        ' Copy_CalJoken.
        sBlg.Gnk.GanmaB = mBlg.Gnk.GanmaB.Clone
        sBlg.Gnk.GanmaF = mBlg.Gnk.GanmaF.Clone
        sBlg.Gnk.GanmaI = mBlg.Gnk.GanmaI.Clone
        sBlg.Gnk.GanmaM = mBlg.Gnk.GanmaM.Clone
        sBlg.Gnk.GnmB_Std = mBlg.Gnk.GnmB_Std
        sBlg.Gnk.GnmM_Std = mBlg.Gnk.GnmM_Std
        sBlg.Gnk.GnmA_Std = mBlg.Gnk.GnmA_Std
        sBlg.Gnk.EpF = mBlg.Gnk.EpF
        sBlg.Gnk.Wlim = mBlg.Gnk.Wlim
    End Sub

    '********************************************************************************
    '**　部材配置データのコピー
    Public Sub Copy_PSTData()
        Dim zi As Integer
        Dim ni As Integer

        ' When PST_FLG is not set, nothing is copied and CST keeps whatever it held before.
        If PST_FLG Then

            'PST情報のコピー
            CST.Copy(KST)

            ' After CST.Copy(KST), PST is resized with Preserve to the X count read from Blgdata.
            ' KST.PST must reach that index, and index 0 is not touched by the loop.
            ReDim Preserve CST.PST(0 To Blgdata.Kihon.KuiCount(0))

            For zi = 1 To Blgdata.Kihon.KuiCount(0)
                ' Each X row's Stt is sized from KST's Num, and each element gets Init(0) before
                ' Copy. Num=0 gives a single unused element, and the inner loop is skipped.
                ReDim Preserve CST.PST(zi).Stt(0 To KST.PST(zi).Num)
                CST.PST(zi).Num = KST.PST(zi).Num
                For ni = 1 To KST.PST(zi).Num
                    CST.PST(zi).Stt(ni).Init(0)
                    CST.PST(zi).Stt(ni).Copy(KST.PST(zi).Stt(ni))
                Next ni
            Next zi
        End If
    End Sub

End Module
