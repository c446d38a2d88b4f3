' Holds module-wide arrays and counters shared across the program, plus the value-type records
' that together make up one pile's input data. Each record has an Init(sw): sw = 0 allocates fresh
' fixed-size arrays and clears its scalars, and any other value re-dimensions the same arrays with
' Preserve so their contents survive. Pile_Shgn_Data nests these records, and Set_Pile_Array
' initialises all of them in one call. Its Copy_ methods each copy one group of fields and Clone
' every array they assign, so the copied arrays are not shared between records. Set_Pile_Array has
' to run on the target before Copy_Pile_FskData or Copy_Pil_GPwData, since those index into Fsk
' and GK. With Option Strict Off, the Object that Clone returns is assigned to typed arrays
' without a cast.
Option Strict Off
Option Explicit On
Module Include_Pile
    '杭データ定義

    '--------------------------------------------------------------
    '   基礎データ入力      杭配置 各杭ごとのデータ
    Public Pile() As PileData, PKui() As Pile_Shgn_Data
    '--------------------------------------------------------------
    ' 杭応力照査用配列
    Public CKui() As PileData
    ' 畳込みフラグ ------------------------
    Public DmnNum As Integer ''杭ﾃｰﾌﾞﾙのｵﾌｾｯﾄ位置を考慮した畳込み有無判定フラグ
    Public Pil_Tab As String ''テーブル文字
    Public Pil_Ret As Integer
    Public CpLst() As Integer
    Public Cmb_gmk As Integer
    Public Das() As KPos_List ''杭の位置決め変数
    '-----------------------------------
    Public HoHP() As KentoPos '杭曲げの照査平面図用変数
    Public HoTP() As KentoPos '杭引き抜きの照査平面図用変数
    Public zkHoHP() As KentoPos '杭曲げの照査平面図用変数杭１本専用
    Public zkHoTP() As KentoPos '杭引き抜きの照査平面図用変数杭１本専用
    ''' <summary>
    ''' A bound of 8 gives nine slots, indices 0 to 8, in each of these arrays.
    ''' </summary>
    Public KuHNum(8) As Integer, kuiNum(8) As Integer ''一方向(縦横別)の杭のタイプ数 行,列
    ''' <summary>
    ''' In VB.NET the As String clause covers both names, so KuH_Mj is also a String array and not
    ''' an Object array.
    ''' </summary>
    Public KuH_Mj(8), Kui_Mj(8) As String ''行,列の名前(A1など)
    Public GKNm(1) As Integer ''ｼﾞｬｯｷﾝｸﾞの杭ﾀｲﾌﾟ数
    Public K_Moji(1) As String ''ｼﾞｬｯｷﾝｸﾞの杭ﾀｲﾌﾟ

    Structure Fusyoku
        Dim Np As Integer '本数
        Dim StLv() As Double, LvMj() As String, LvHe() As Double, LvSW() As Integer
        Dim DVal() As Double, Bosk() As Integer, FkSr() As Double, X() As Double, Y() As Double
        ' StLv:長さ　LvHe：高さ　LvSw:剛体指定フラグ
        ' X,Y       :杭中心座標
        Sub Init(ByVal sw As Integer)
            ' With sw = 0, Np is reset and every array is replaced by a new zeroed array with
            ' indices 0 to 8. Otherwise Np is left alone and each array is resized to the same
            ' bound with its first nine values kept; a longer array would be cut to nine.
            If sw = 0 Then
                Np = 0
                ReDim StLv(8)
                ReDim LvMj(8)
                ReDim LvHe(8)
                ReDim LvSW(8)
                ReDim DVal(8)
                ReDim Bosk(8)
                ReDim FkSr(8)
                ReDim X(8)
                ReDim Y(8)
            Else
                ReDim Preserve StLv(8)
                ReDim Preserve LvMj(8)
                ReDim Preserve LvHe(8)
                ReDim Preserve LvSW(8)
                ReDim Preserve DVal(8)
                ReDim Preserve Bosk(8)
                ReDim Preserve FkSr(8)
                ReDim Preserve X(8)
                ReDim Preserve Y(8)
            End If
        End Sub
        ''' <summary>
        ''' mFsk arrives by value, but its arrays are still references, so each one is Clone'd to
        ''' give this record its own storage. Np is a plain Integer and copies directly. Called as
        ''' Fsk(i).Copy on an array element, the change lands in that element.
        ''' </summary>
        Sub Copy(ByVal mFsk As Fusyoku)
            Np = mFsk.Np
            Bosk = mFsk.Bosk.Clone()
            DVal = mFsk.DVal.Clone()
            LvHe = mFsk.LvHe.Clone()
            LvSW = mFsk.LvSW.Clone()
            LvMj = mFsk.LvMj.Clone()
        End Sub
    End Structure

    '** 杭１本データ
    Structure KuiSun
        ''' <summary>
        ''' The # suffix types length, Keisya and Kuikei as Double, and the % suffix on later names
        ''' such as Ktlog, sw_JCl, Tgtsw, Tgt_N and KuiTbp types them as Integer.
        ''' </summary>
        Dim Kuisyu() As String, kui() As Integer, length#, Keisya#, Kuikei#
        Dim Atsusa() As Double
        Dim HenkaPos#, Teigen#, Toshcy#
        Dim m_dEss As Double
        Dim W_Jiju#, Ktlog%, sw_JCl%
        Dim P_Jiju#, J_Jiju# 'J_Jiju:先端支持力度
        Dim Jtn_N As Integer, JtnHyoko() As Double, Jtn_Hnti() As Integer
        Dim m_dEjt#, Tgtsw%, Tgt_N%
        Dim Tgt_Hyok() As Double, Tgt_Kuik() As Double, Tgt_Atsu() As Double, Tgt_Kuis() As Integer, Tgt_Tegn() As Double
        Dim KuiTbp%
        Structure kakushi_Data
            ''' <summary>
            ''' m_iH and m_in are Integer, and m_dD and m_dt are Double. Init touches none of them
            ''' on either branch.
            ''' </summary>
            Dim m_iH%, m_in%
            Dim m_dD#, m_dt#
            Dim m_dHyoko() As Double
            Dim Kui_s() As Integer
            Dim m_dAs() As Double, m_dIs() As Double, m_dI2() As Double, m_dTgn() As Double
            Sub Init(ByVal n%, ByVal sw As Integer)
                If sw = 0 Then
                    ' Each name in a ReDim list gets the same bound n, so the Init(10, sw) call
                    ' made by KuiSun gives eleven slots, indices 0 to 10, in all six arrays.
                    ReDim Kui_s(n), m_dHyoko(n), m_dAs(n)
                    ReDim m_dIs(n), m_dI2(n), m_dTgn(n)
                Else
                    ReDim Preserve Kui_s(n), m_dHyoko(n), m_dAs(n)
                    ReDim Preserve m_dIs(n), m_dI2(n), m_dTgn(n)
                End If
            End Sub
        End Structure
        Dim KKS As kakushi_Data
        Sub Init(ByVal sw As Integer)
            ' Teigen is set to 100 on both branches, so re-initialising with a nonzero sw still
            ' overwrites any Teigen value set earlier.
            Teigen = 100.0#
            ' KKS is re-dimensioned to bound 10 on every call, and sw is passed on so its arrays
            ' follow the same fresh-or-preserve choice as this record's.
            KKS.Init(10, sw)
            If sw = 0 Then
                ' Kuisyu, kui and Atsusa get two slots (0 and 1), JtnHyoko and Jtn_Hnti get 21,
                ' and each Tgt_ array gets 11.
                ReDim Kuisyu(1), kui(1)
                ReDim Atsusa(1)
                length = 0#
                Keisya = 0#
                Kuikei = 0#
                HenkaPos = 0#
                m_dEss = 0.0#
                W_Jiju = 0#
                Ktlog = 0
                P_Jiju = 0#
                J_Jiju = 0#
                Jtn_N = 0
                m_dEjt = 0#
                KuiTbp = 0
                Tgtsw = 0
                Tgt_N = 0
                ReDim JtnHyoko(20), Jtn_Hnti(20)
                ReDim Tgt_Hyok(10)
                ReDim Tgt_Kuik(10)
                ReDim Tgt_Atsu(10)
                ReDim Tgt_Kuis(10)
                ReDim Tgt_Tegn(10)
            Else
                ' Preserve keeps existing values up to these fixed bounds. The scalar fields
                ' cleared on the other branch are left untouched here.
                ReDim Preserve Kuisyu(1), kui(1)
                ReDim Preserve Atsusa(1)
                ReDim Preserve JtnHyoko(20), Jtn_Hnti(20)
                ReDim Preserve Tgt_Hyok(10)
                ReDim Preserve Tgt_Kuik(10)
                ReDim Preserve Tgt_Atsu(10)
                ReDim Preserve Tgt_Kuis(10)
                ReDim Preserve Tgt_Tegn(10)
            End If
        End Sub
    End Structure
    '**
    Structure KuiTob '杭頭部
        ''' <summary>
        ''' Every name with a # suffix is a Double.
        ''' </summary>
        Dim Ume_Len#, OshiAtsu#, HikiAtsu#, TekkinOshi#
        Dim TekkinHiki As Double, Tekkin_h As Double, Takasa_y As Double, A_sendan As Double, Entan(,) As Double
        Dim Rib%, Rib_L#, Rib_B#, Rib_t#, Rib_N%
        Sub Init(ByVal sw As Integer)
            If sw = 0 Then
                Ume_Len = 0.0#
                OshiAtsu = 0.0#
                HikiAtsu = 0.0#
                TekkinOshi = 0.0#
                TekkinHiki = 0.0#
                Tekkin_h = 0.0#
                Takasa_y = 0.0#
                A_sendan = 0.0#
                Rib = 0
                Rib_L = 0.0#
                Rib_B = 0.0#
                Rib_t = 0.0#
                Rib_N = 0
                ' Entan becomes a 2×2 array with indices (0..1, 0..1).
                ReDim Entan(1, 1)
            Else
                ' ReDim Preserve may change only the last dimension of a multi-dimensional array.
                ' Once Entan exists, this call therefore works only while its first bound is
                ' already 1.
                ReDim Preserve Entan(1, 1)
            End If
        End Sub
    End Structure
    Structure Hokyo
        Dim sw_Hokyo%
        Dim Hyoko() As Double, HHyk_SW As Integer
        ''' <summary>
        ''' Atsu_C and YkKb are Double and TK_Num is Integer; the same suffix rule applies to the
        ''' names on the next lines.
        ''' </summary>
        Dim Atsu_C#, TK_Num%, YkKb#
        Dim Std_j#, Std_h#, W_C#, sw_TK%, Tekkn%
        Dim TKDan() As Integer, TKHon() As Integer   '鉄筋断面
        Dim Tb_Up() As Double, Tb_Dw() As Double     'ﾁｭｰﾌﾞ寸法
        Dim Slt_N() As Integer, Slt_L() As Double, Slt_B() As Double
        Dim Atsu_S#, Kzi%, Yst_nd#
        Dim YstTgn As Double, m_dEss As Double, H_Jiju As Double
        Dim sw_Kei_S As Integer, KuiKei_S As Double
        Sub Init(ByVal sw As Integer)
            If sw = 0 Then
                sw_Hokyo = 0
                Atsu_C = 0.0#
                Atsu_S = 0.0#
                m_dEss = 0.0#
                H_Jiju = 0.0#
                TK_Num = 0
                YkKb = 0.0#
                Std_j = 0.0#
                Std_h = 0.0#
                W_C = 0.0#
                sw_TK = 0
                Tekkn = 0
                Kzi = 0
                Yst_nd = 0.0#
                YstTgn = 0#
                sw_Kei_S = 0
                KuiKei_S = 0.0#
                HHyk_SW = 0
                ' Every array in this record gets two slots, indices 0 and 1.
                ReDim Hyoko(1)
                ReDim TKDan(1), TKHon(1)
                ReDim Tb_Up(1), Tb_Dw(1)
                ReDim Slt_N(1), Slt_L(1), Slt_B(1)
            Else
                ReDim Preserve Hyoko(1)
                ReDim Preserve TKDan(1), TKHon(1)
                ReDim Preserve Tb_Up(1), Tb_Dw(1)
                ReDim Preserve Slt_N(1), Slt_L(1), Slt_B(1)
            End If
        End Sub
    End Structure
    Structure KuiSeko '杭施工部
        Dim p() As Double, q() As Double, r() As Double, s() As Double
        Sub Init(ByVal sw As Integer)
            If sw = 0 Then
                ' The bounds differ per array: p and r get indices 0 to 2, q gets 0 to 4, and s
                ' gets 0 and 1.
                ReDim p(2), q(4), r(2), s(1)
            Else
                ReDim Preserve p(2), q(4), r(2), s(1)
            End If
        End Sub
    End Structure
    Structure Doshitsu '杭地中部
        Dim Np%
        Dim Hyoko() As Double, C0() As Double, kz() As Double, CKjun() As Double
        Dim SijiSW() As Integer, khCal() As Integer, N0() As Double, KH() As Double, E0() As Double
        Dim Syumen As Integer, Gnm() As Double, fai() As Double, Dlt() As Double
        Sub Init(ByVal sw As Integer)
            If sw = 0 Then
                Np = 0
                ReDim Hyoko(20)
                ReDim C0(20), kz(20), CKjun(20)
                ReDim SijiSW(20), khCal(20)
                ' Every array gets 21 slots, indices 0 to 20. Np is cleared only on this branch,
                ' and Syumen is not cleared on either branch.
                ReDim KH(20), N0(20), Gnm(20), E0(20), fai(20), Dlt(20)
            Else
                ReDim Preserve Hyoko(20)
                ReDim Preserve C0(20), kz(20), CKjun(20)
                ReDim Preserve SijiSW(20), khCal(20)
                ReDim Preserve KH(20), N0(20), Gnm(20), E0(20), fai(20), Dlt(20)
            End If
        End Sub
    End Structure
    Structure Kui_Gairyk_Data
        ''' <summary>
        ''' Init on either branch leaves np as it is.
        ''' </summary>
        Dim np As Integer
        Dim si() As Integer, sj() As Integer
        Dim xi() As Double, xj() As Double
        Dim qi() As Double, qj() As Double
        Sub Init(ByVal sw As Integer)
            If sw = 0 Then
                ' Each of the six arrays gets indices 0 to 20.
                ReDim xi(20), xj(20)
                ReDim qi(20), qj(20)
                ReDim si(20), sj(20)
            Else
                ReDim Preserve xi(20), xj(20)
                ReDim Preserve qi(20), qj(20)
                ReDim Preserve si(20), sj(20)
            End If
        End Sub
    End Structure
    Structure Kui_Gairyk_Joken_Data
        ''' <summary>
        ''' Set_Pile_Array sizes GK to indices 0 to 10, and the loop in Copy_Pil_GPwData relies on
        ''' that size.
        ''' </summary>
        Dim GK() As Kui_Gairyk_Data
        '***************************************************************************************
        Sub Copy_Pil_GPwData(ByVal Gyk As Kui_Gairyk_Joken_Data)
            Dim i%
            ' The range is fixed at 0 to 10, so both this GK and Gyk.GK must exist with at least
            ' eleven elements, or the indexing throws.
            For i = 0 To 10
                Call Copy_Pil_GPw_Knt_Data(Gyk, i)
            Next
        End Sub
        '***************************************************************************************
        Sub Copy_Pil_GPw_Knt_Data(ByVal Gyk As Kui_Gairyk_Joken_Data, ByVal n%)
            ' With GK(n) works on the array element itself, so these assignments update this
            ' record's GK rather than a temporary copy.
            With GK(n)
                .np = Gyk.GK(n).np
                .xi = Gyk.GK(n).xi.Clone()
                .qi = Gyk.GK(n).qi.Clone()
                .si = Gyk.GK(n).si.Clone()
                .xj = Gyk.GK(n).xj.Clone()
                .qj = Gyk.GK(n).qj.Clone()
                .sj = Gyk.GK(n).sj.Clone()
            End With
        End Sub
    End Structure
    ''' <summary>
    ''' This is a value type whose arrays are references, so a plain assignment of one pile to
    ''' another leaves both sharing the same arrays. The Copy_ methods below Clone each array so
    ''' that later edits stay with one pile.
    ''' </summary>
    ''' <summary>
    ''' Set_Pile_Array の指定（None:全項目を初期化して配列を確保）
    ''' </summary>
    Enum Pile_Shgn_Data_Item
        ''' <summary>
        ''' Set_Pile_Array takes a plain Integer, and None's value of 0 selects the sw = 0
        ''' fresh-allocation branch in every Init it calls.
        ''' </summary>
        None = 0
    End Enum
    Structure Pile_Shgn_Data
        ''' <summary>
        ''' The suffixes make Hnt an Integer and X0, Y0 and Z0 Doubles.
        ''' </summary>
        Dim Hnt%, X0#, Y0#, Z0#
        Dim Kui As KuiSun, Hky As Hokyo, Seko As KuiSeko
        Dim Fsk() As Fusyoku
        Dim Doso As Doshitsu
        Dim Tob As KuiTob
        Dim GHH As Kui_Gairyk_Joken_Data, GHT As Kui_Gairyk_Joken_Data
        Sub Set_Pile_Array(ByVal sw As Integer)
            Dim i As Integer
            ' Fsk is always resized with Preserve, whatever sw is. With a nonzero sw, the two
            ' Fusyoku records therefore keep their contents. The array has to exist before Init
            ' can be called on its elements.
            ReDim Preserve Fsk(1)
            Fsk(0).Init(sw) : Fsk(1).Init(sw)
            Kui.Init(sw)
            Hky.Init(sw)
            Tob.Init(sw)
            Seko.Init(sw)
            Doso.Init(sw)
            ' Both GK arrays are resized to indices 0 to 10 before their elements are initialised,
            ' which matches the 0-to-10 loops in the GPw copy methods.
            ReDim Preserve GHH.GK(10), GHT.GK(10)
            For i = 0 To 10
                GHH.GK(i).Init(sw) : GHT.GK(i).Init(sw)
            Next
        End Sub
        '***************************************************************************************
        Sub Copy_Pile_FskData(ByVal mPil As Pile_Shgn_Data)
            ' Copies only Fsk(0) and Fsk(1), so Fsk on both records needs the size that
            ' Set_Pile_Array gives it.
            Dim i%
            For i = 0 To 1
                Fsk(i).Copy(mPil.Fsk(i))
            Next
        End Sub
        '***************************************************************************************
        Sub Copy_Pile_KuiData(ByVal mPil As Pile_Shgn_Data)
            ' Each array is Clone'd so that the two piles do not share it, while the scalar fields
            ' copy by value.
            Kui.Kuisyu = mPil.Kui.Kuisyu.Clone()
            Kui.kui = mPil.Kui.kui.Clone()
            Kui.Atsusa = mPil.Kui.Atsusa.Clone()
            Kui.length = mPil.Kui.length
            Kui.Keisya = mPil.Kui.Keisya
            Kui.Ktlog = mPil.Kui.Ktlog
            Kui.Kuikei = mPil.Kui.Kuikei
            Kui.KuiTbp = mPil.Kui.KuiTbp
            Kui.HenkaPos = mPil.Kui.HenkaPos
            Kui.sw_JCl = mPil.Kui.sw_JCl
            Kui.P_Jiju = mPil.Kui.P_Jiju
            Kui.m_dEss = mPil.Kui.m_dEss
            Kui.m_dEjt = mPil.Kui.m_dEjt
            Kui.W_Jiju = mPil.Kui.W_Jiju
            Kui.J_Jiju = mPil.Kui.J_Jiju
            Kui.Jtn_N = mPil.Kui.Jtn_N
            Kui.JtnHyoko = mPil.Kui.JtnHyoko.Clone()
            Kui.Jtn_Hnti = mPil.Kui.Jtn_Hnti.Clone()
            Kui.Teigen = mPil.Kui.Teigen
            Kui.Toshcy = mPil.Kui.Toshcy
            Kui.Tgtsw = mPil.Kui.Tgtsw
            Kui.Tgt_N = mPil.Kui.Tgt_N
            Kui.Tgt_Hyok = mPil.Kui.Tgt_Hyok.Clone()
            Kui.Tgt_Kuik = mPil.Kui.Tgt_Kuik.Clone()
            Kui.Tgt_Atsu = mPil.Kui.Tgt_Atsu.Clone()
            Kui.Tgt_Kuis = mPil.Kui.Tgt_Kuis.Clone()
            Kui.Tgt_Tegn = mPil.Kui.Tgt_Tegn.Clone()
        End Sub
        '***************************************************************************************
        Sub Copy_Pile_HkyData(ByVal mPil As Pile_Shgn_Data)
            ' With Hky applies these assignments directly to this record's field, not to a copy of
            ' it.
            With Hky
                .sw_Hokyo = mPil.Hky.sw_Hokyo
                .Hyoko = mPil.Hky.Hyoko.Clone()
                .Atsu_C = mPil.Hky.Atsu_C
                .Atsu_S = mPil.Hky.Atsu_S
                .m_dEss = mPil.Hky.m_dEss
                .TK_Num = mPil.Hky.TK_Num
                .YkKb = mPil.Hky.YkKb
                .W_C = mPil.Hky.W_C
                .Std_h = mPil.Hky.Std_h
                .Std_j = mPil.Hky.Std_j
                .sw_TK = mPil.Hky.sw_TK
                .Tekkn = mPil.Hky.Tekkn
                .TKDan = mPil.Hky.TKDan.Clone()
                .TKHon = mPil.Hky.TKHon.Clone()
                .Tb_Up = mPil.Hky.Tb_Up.Clone()
                .Tb_Dw = mPil.Hky.Tb_Dw.Clone()
                .Slt_N = mPil.Hky.Slt_N.Clone()
                .Slt_L = mPil.Hky.Slt_L.Clone()
                .Slt_B = mPil.Hky.Slt_B.Clone()
                .Kzi = mPil.Hky.Kzi
                .Yst_nd = mPil.Hky.Yst_nd
                .YstTgn = mPil.Hky.YstTgn
                .H_Jiju = mPil.Hky.H_Jiju
                .sw_Kei_S = mPil.Hky.sw_Kei_S
                .KuiKei_S = mPil.Hky.KuiKei_S
                .HHyk_SW = mPil.Hky.HHyk_SW
            End With
        End Sub
        '***************************************************************************************
        Sub Copy_Pile_TobData(ByVal mPil As Pile_Shgn_Data)
            Tob.OshiAtsu = mPil.Tob.OshiAtsu
            Tob.HikiAtsu = mPil.Tob.HikiAtsu
            Tob.TekkinOshi = mPil.Tob.TekkinOshi
            Tob.TekkinHiki = mPil.Tob.TekkinHiki
            Tob.Tekkin_h = mPil.Tob.Tekkin_h
            Tob.Takasa_y = mPil.Tob.Takasa_y
            Tob.A_sendan = mPil.Tob.A_sendan
            Tob.Rib = mPil.Tob.Rib
            Tob.Rib_N = mPil.Tob.Rib_N
            Tob.Rib_L = mPil.Tob.Rib_L
            Tob.Rib_B = mPil.Tob.Rib_B
            Tob.Rib_t = mPil.Tob.Rib_t
            Tob.Ume_Len = mPil.Tob.Ume_Len
            ' Clone on a two-dimensional array returns a copy of the same shape, here 2×2.
            Tob.Entan = mPil.Tob.Entan.Clone()
        End Sub
        '***************************************************************************************
        Sub Copy_Pile_SekData(ByVal mPil As Pile_Shgn_Data)
            ' All four arrays are cloned, and each copy keeps the source's bounds.
            Seko.p = mPil.Seko.p.Clone()
            Seko.q = mPil.Seko.q.Clone()
            Seko.r = mPil.Seko.r.Clone()
            Seko.s = mPil.Seko.s.Clone()
        End Sub
        '***************************************************************************************
        Sub Copy_Pile_DsoData(ByVal mPil As Pile_Shgn_Data)
            ' The arrays are cloned one by one, so each copy has its source's length rather than
            ' the 21 slots Init would give.
            With Doso
                .Np = mPil.Doso.Np
                .Hyoko = mPil.Doso.Hyoko.Clone()
                .C0 = mPil.Doso.C0.Clone()
                .CKjun = mPil.Doso.CKjun.Clone()
                .kz = mPil.Doso.kz.Clone()
                .SijiSW = mPil.Doso.SijiSW.Clone()
                .khCal = mPil.Doso.khCal.Clone()
                .N0 = mPil.Doso.N0.Clone()
                .KH = mPil.Doso.KH.Clone()

                .E0 = mPil.Doso.E0.Clone()
            End With
        End Sub
        ''' <summary>
        ''' Delegates to Kui_Gairyk_Joken_Data.Copy_Pil_GPwData for each set, so GHT and GHH are
        ''' copied element by element over indices 0 to 10.
        ''' </summary>
        Sub Copy_Pil_GPwData(ByVal mPil As Pile_Shgn_Data)
            GHT.Copy_Pil_GPwData(mPil.GHT)
            GHH.Copy_Pil_GPwData(mPil.GHH)
        End Sub
    End Structure '** 杭データ
    Structure KPos_List ''杭の位置決め構造体
        Dim Pos As Double, Num As Integer
        Dim PNr() As Integer
        Sub Init()
            ' Only PNr is allocated, with indices 0 to 10; Pos and Num keep their values.
            ReDim PNr(10)
        End Sub
    End Structure

    Structure KentoPos
        Dim Num As Integer '杭の数
        Dim Jufuku As Integer '重複ありかどうか
        '        ～＝0  無
        '        ～＝1  有
    End Structure

    Structure PileData
        ''' <summary>
        ''' Each PileData owns a separate KRow array. This gives Pile and CKui a two-level shape,
        ''' Pile(i).KRow(j), in which every level is ReDim'd on its own.
        ''' </summary>
        Dim KRow() As Pile_Shgn_Data
    End Structure
End Module
