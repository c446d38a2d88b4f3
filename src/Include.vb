' Defines the module-wide input model and its shared state: value-type structures for basic
' dimensions, superstructure (上部工) data, pile settings, Ganma factor tables, coefficient sets,
' waveform data and tsunami data, all gathered in Wellerex_Data, of which Blgdata and Chk_Blg are
' two Public instances. Every array member starts as Nothing, so the Init chain
' (Init_Include_Data, then Wellerex_Data.Init, then each nested Init) must run before anything
' indexes them; Jobuko.PC.Horo is sized separately by Set_Horo_Array. HoroData turns PC dimension
' slots and PCK coordinates into section properties, first through Set_Horo_PCK_Sunpo_Data and
' then Cal_HoroShgn. Er_fg is a list that grows by appending, and two functions with Windows API
' names open files through xdg-open.
Imports AS_MSGBOX.MDL_ASMSG
Imports System.Drawing
Imports System.IO.Compression
Imports AECLicense2
Imports System.Reflection


Module Include
    ''' <summary>
    ''' 杭の方向（HH:法線平行方向　HT:法線直角方向）
    ''' </summary>
    Enum Define
        HH = 0
        HT = 1
    End Enum
    ''' <summary>
    ''' Setting Er_fg to Nothing, rather than to an empty array, is what makes the next Set_Er_fg
    ''' start again at index 0.
    ''' </summary>
    Sub Er_fg_Clear()
        Er_fg = Nothing
    End Sub
    ''' <summary>
    ''' Appends one entry holding a tab index and a name to the module-wide Er_fg list, growing it
    ''' by exactly one slot per call and keeping every earlier entry.
    ''' </summary>
    Sub Set_Er_fg(p As Integer, mj As String)
        Dim n As Integer = 0
        If IsNothing(Er_fg) Then
            n = 0
        Else
            n = Er_fg.Length
        End If
        ' ReDim takes an upper bound, so bound n adds exactly one element. Example: after
        ' Er_fg_Clear the first call finds Nothing, uses n = 0 and gets a one-element array; a
        ' second call reads Length 1, writes at index 1, and Preserve keeps index 0.
        ReDim Preserve Er_fg(n)
        Er_fg(n).ErTabIdx = p
        Er_fg(n).ErPsName = mj
    End Sub
    '----------------------------------------------------------
    ' 入力データ　初期化
    '----------------------------------------------------------
    Sub Init_Include_Data()

        ' Resets the module-wide input state. Blgdata and Chk_Blg are rebuilt below through
        ' Wellerex_Data.Init, which allocates every nested array afresh, so any array reference
        ' taken from them before this call no longer sees their data afterwards.
        sw_KntPos = 0                     '基本計算波力　ダイアログ有り
        File_Moshiki_Flg = False          'モデル図モジョールフラグ
        Kui_P(0) = 0 : Kui_P(1) = 0
        Dim i As Integer
        ' The loop bound comes from kuiNum alone, so Kui_Mj, KuH_Mj and KuHNum are indexed over
        ' the same range and must be at least as long; the name slots become empty strings and
        ' both number slots -1.
        For i = 0 To kuiNum.Length - 1
            Kui_Mj(i) = "" : KuH_Mj(i) = ""
            kuiNum(i) = -1 : KuHNum(i) = -1
        Next
        SelPtnB = -1
        length = 0 : BWidth = 0

        T_RealP = 1 : Y_RealP = 1
        T_PrevP = 1 : Y_PrevP = 1

        ' Blgdata and Chk_Blg each get their own new arrays here, so afterwards they share no
        ' array storage even if one had earlier been assigned from the other.
        Blgdata.Init()
        Chk_Blg.Init()

        KST.Init()
        CST.Init()

        ST_Nm = 0 : STNF = 0
        ' HoroCstmNm = 0 empties the range HoroNumber to HoroNumber + HoroCstmNm - 1 that
        ' PCData.Set_Horo_Name scans, so after a reset no earlier custom names are counted when a
        ' suffix is chosen.
        HoroCstmNm = 0

    End Sub

    '==========================================================================
    '構造体　参照
    '==========================================================================

    ' ***************************************************************************
    ' 一般構造体
    ' ***************************************************************************
    ' =========================================================================
    '　 棧橋の基本諸元を設定する
    ' =========================================================================
    Structure KihonData
        ''' <summary>
        ''' Every array member is Nothing until Init runs, and indexing one before that raises an
        ''' exception; Wellerex_Data.Init calls this Init for its Kihon field.
        ''' </summary>
        Dim S_Syurui As Integer
        Dim S_Keijo As Integer
        Dim S_Calcu As Integer
        Dim Pattern(,) As Integer
        Dim S_Hoko As Integer
        Dim sw_Cal() As Integer
        Dim S_Sekkei As Integer
        Dim B_Length As Double
        Dim B_Width As Double
        Dim W_JA() As Integer
        Dim Jobu_Up As Double
        Dim Jobu_Dw As Double
        Dim W_Width As Double
        Dim W_Cnd As Integer
        Dim W_WKj As Integer
        Dim W_Stg As Integer
        Dim F_Suishin As Double
        Dim B_Suishin As Double
        Dim KobaiPos() As Double
        Dim Suishin_HK As Integer
        Dim KuiCount() As Integer
        Dim T_Kui() As Double
        Dim Y_Kui() As Double
        Dim UkehariPos As Integer
        Dim HoH() As Integer
        Dim HoH_Moji() As String
        Dim HoT() As Integer
        Dim HoT_Moji() As String
        Dim Fck As Double
        Dim Eck As Double
        Dim Fyk As Double
        Dim Fuk As Double
        Dim Sgs As Double
        Dim Std_Fuk As Double
        Dim Fck_Chk As Double
        Dim Bunbo As Double
        Dim alf() As Double
        Dim sw_gHk() As Integer
        Dim gKt_Hk() As Integer
        Dim W_Atsu As Double
        Dim W_Jiju As Double
        Dim WHAtsu As Double
        Dim WHJiju As Double
        Dim WEpron As Double
        Dim sw_BKS As Integer
        Dim S_Choi As Double
        Sub Init()
            ' Pattern is 4 × 7, the same shape as Wellerex_Data.Kj_Nm.
            ReDim Pattern(3, 6)
            ' ReDim takes upper bounds, so the arrays given (1) get two slots and sw_Cal, sw_gHk
            ' and gKt_Hk get four; scalar fields not assigned below keep whatever value they
            ' already had.
            ReDim KuiCount(1)
            ReDim KobaiPos(1)
            ReDim W_JA(1)
            ReDim HoH(1)
            ReDim HoT(1)
            ReDim HoH_Moji(1)
            ReDim HoT_Moji(1)
            ReDim sw_Cal(3)
            ReDim alf(1)
            ReDim sw_gHk(3)
            ReDim gKt_Hk(3)
            S_Sekkei = 0
            S_Hoko = 0
            S_Choi = 0
            sw_BKS = 0
        End Sub
    End Structure
    ' --------------------------------------------------------
    ' 上部工外力
    ' --------------------------------------------------------
    Structure JobukoData
        ''' <summary>
        ''' Init only delegates to PC and RC; HosoJiju and HosoAtsu are not reset by it.
        ''' </summary>
        Dim HosoJiju As Double
        Dim HosoAtsu As Double
        Dim PC As PCData
        Dim RC As RCData
        Sub Init()
            PC.Init()
            RC.Init()
        End Sub
    End Structure
    ' --------------------------------------------------------
    ' ＲＣ上部工、外力（RC上部工の表計算）
    ' --------------------------------------------------------
    Structure RCData
        ''' <summary>
        ''' Init allocates four Jijyu and four Hr entries (indices 0 to 3) and initialises each one,
        ''' so their inner arrays exist before anything indexes into them; Epron is left unchanged.
        ''' </summary>
        Dim Jijyu() As JijyuData
        Dim Hr() As Hari_Data
        Dim Epron As Double
        Sub Init()
            ReDim Jijyu(3)
            ReDim Hr(3)
            For i As Integer = 0 To 3
                Hr(i).Init()
                Jijyu(i).Init()
            Next
        End Sub
    End Structure
    Structure JijyuData
        ''' <summary>
        ''' Init sets Ns to 0 and gives Pos and Sig 51 slots each (0 to 50), cleared by the ReDim.
        ''' </summary>
        Dim Ns As Integer
        Dim Pos() As Double
        Dim Sig() As Double
        Sub Init()
            Ns = 0
            ReDim Pos(50)
            ReDim Sig(50)
        End Sub
    End Structure
    Structure Hari_Data
        ''' <summary>
        ''' Init allocates 201 slots (0 to 200) for each of B, L and H and leaves np, B_Atsu and
        ''' HosoAtsu as they were.
        ''' </summary>
        Dim np As Integer
        Dim L() As Double
        Dim B() As Double
        Dim H() As Double
        Dim B_Atsu As Double
        Dim HosoAtsu As Double
        Sub Init()
            ReDim B(200)
            ReDim L(200)
            ReDim H(200)
        End Sub
    End Structure
    ' --------------------------------------------------------
    ' PC上部工、外力（分割荷重を含む）
    ' --------------------------------------------------------
    Structure PCData
        ''' <summary>
        ''' Horo is not allocated by Init; Wellerex_Data.Set_Horo_Array sizes and initialises it,
        ''' and Set_Horo_Name and Copy_HoroData index into it, so that call has to come first.
        ''' </summary>
        Dim Hr As Hari_Data
        Dim Horo() As HoroData
        Dim Horo_T As HoroData
        Dim sw_Uke As Integer
        Dim sw_Hro As Integer
        Dim sw_Hrs As Integer
        Dim Ukehari As UkehariData
        Dim HDanse As Double
        Dim KDanse As Double
        Dim Tifuku() As TifukuData
        Dim HosoAtsu As Double
        Dim HoroName As String
        Dim HoroCnt As Integer
        Dim UkeDan As Integer
        Dim U_Gnma As Double
        Dim H_Gnma As Double
        Dim K_Gnma As Double
        Dim T_Gnma As Double
        Dim Hoso_Gnma As Double
        Dim sw_Rn_Hs() As Integer
        Dim CS_Gnma As Double
        Dim CS_sw() As Integer
        Dim CS_Ps() As Double
        Dim CS_b As Double
        Dim CS_h As Double
        Dim Pos As Integer
        Dim PC_K As Integer
        Dim WM_Hba As Double
        Dim HoroKJ As Double
        Dim sw_PCh_hk As Integer
        Dim sw_UkeHri() As Integer '１,2:補強部による  3:位置指定によるが、自動
        Dim sw_PC_hnj() As Integer
        Dim Rin() As TKju_PC_Data
        Sub Init()
            ' Init allocates the nested Ukehari, Hr and Horo_T arrays, two-slot Tifuku, Rin and
            ' switch arrays, and four-slot CS_sw and CS_Ps; sw_Uke, sw_Hrs, Pos, PC_K and several
            ' other scalars are not touched.
            Ukehari.Init()
            Hr.Init()
            ReDim Tifuku(1)
            ReDim Rin(1)
            ReDim sw_PC_hnj(1)
            ReDim sw_UkeHri(1)
            ReDim sw_Rn_Hs(1)
            Horo_T.Init()
            sw_PC_hnj(1) = 0
            sw_Hro = 0
            U_Gnma = 0
            H_Gnma = 0
            K_Gnma = 0
            T_Gnma = 0
            Hoso_Gnma = 0
            sw_Rn_Hs(0) = 0 : sw_Rn_Hs(1) = 0
            WM_Hba = 0
            UkeDan = 0
            HoroCnt = 0
            HDanse = 0 : KDanse = 0
            HoroKJ = 0
            HosoAtsu = 0
            ReDim CS_sw(3)
            ReDim CS_Ps(3)
        End Sub
        ''' <summary>
        ''' Gives Horo(n) the base name of Horo(m) with a new "(k)" suffix one higher than any
        ''' suffix already used by a custom entry with the same base. It works through the
        ''' module-level Moji, which it overwrites with that base name.
        ''' </summary>
        Sub Set_Horo_Name(m As Integer, n As Integer)
            Moji = Horo(m).Name
            Dim i As Integer, nn As Integer, n1 As Integer
            Dim sn As Integer

            ' When the name ends in ")", the backward scan stops at the last "(" and keeps only
            ' the text before it, so "A(2)" yields base "A" with n1 = 1; a name without the
            ' closing bracket is used whole, with n1 equal to its length.
            If Mid(Moji, Len(Moji), 1) = ")" Then
                nn = 0
                For i = Len(Moji) - 1 To 1 Step -1
                    If Mid(Moji, i, 1) = "(" Then
                        n1 = i - 1
                        Exit For
                    Else
                        nn += 1
                    End If
                Next
                Moji = Mid(Moji, 1, n1)
            Else
                n1 = Len(Moji)
            End If
            sn = 0
            nn += 1
            ' Only the custom entries HoroNumber through HoroNumber + HoroCstmNm - 1 are searched;
            ' with HoroCstmNm = 0 the loop does not run, sn stays 0 and the new suffix is (1).
            For k As Integer = HoroNumber To HoroNumber + HoroCstmNm - 1
                If Moji = Mid(Horo(k).Name, 1, n1) Then
                    If Mid(Horo(k).Name, Len(Horo(k).Name), 1) = ")" Then
                        ' Val reads the text between "(" and the closing ")". Example: base "A",
                        ' n1 = 1 and entry "A(3)" give Mid(name, 3, 4 - 1 - 2 = 1) = "3", so sn
                        ' becomes 3 and Horo(n) is named "A(4)".
                        i = CInt(Val(Mid(Horo(k).Name, n1 + 2, Len(Horo(k).Name) - 1 - (n1 + 1))))
                        If i > sn Then sn = i
                    End If
                End If
            Next
            Horo(n).Name = Moji & "(" & sn + 1 & ")"
        End Sub
        ''' <summary>
        ''' Copies Horo(m) into Horo(n) field by field and marks the copy with sw_Edt = 1. Horo(n)
        ''' must already have its arrays from HoroData.Init, because the loops write into Aa, PC and
        ''' the rest by index instead of replacing them; since values are copied one by one, the two
        ''' entries share no array storage afterwards.
        ''' </summary>
        Sub Copy_HoroData(m As Integer, n As Integer)
            Horo(n).Name = Horo(m).Name
            Horo(n).sw_Edt = 1
            Horo(n).PCKzi = Horo(m).PCKzi
            Horo(n).PCKei = Horo(m).PCKei
            Horo(n).PCKed = Horo(m).PCKed

            For i As Integer = 0 To 1
                Horo(n).Aa(i) = Horo(m).Aa(i)
                Horo(n).yu(i) = Horo(m).yu(i)
                Horo(n).yl(i) = Horo(m).yl(i)
                Horo(n).ep(i) = Horo(m).ep(i)
                Horo(n).Ii(i) = Horo(m).Ii(i)
                Horo(n).wu(i) = Horo(m).wu(i)
                Horo(n).wl(i) = Horo(m).wl(i)
                Horo(n).wp(i) = Horo(m).wp(i)
            Next
            For i As Integer = 0 To 32
                Horo(n).PC(i) = Horo(m).PC(i)
            Next
            Horo(n).Np = Horo(m).Np
            ' Set_PCK(Np) resizes the destination PCK to Np + 1 slots before the first Np entries
            ' are copied across.
            Horo(n).Set_PCK(Horo(m).Np)
            For i As Integer = 0 To Horo(n).Np - 1
                Horo(n).PCK(i).X = Horo(m).PCK(i).X
                Horo(n).PCK(i).Y = Horo(m).PCK(i).Y
                Horo(n).PCK(i).Kei = Horo(m).PCK(i).Kei
                Horo(n).PCK(i).Aps = Horo(m).PCK(i).Aps
            Next
        End Sub
    End Structure
    ''' <summary>
    ''' One section shape: PC holds dimension slots by index, PCK the entries with position and
    ''' area, and the two-slot result arrays receive index 0 and index 1 from Cal_HoroShgn.
    ''' </summary>
    Structure HoroData
        Dim Name As String
        Dim Aa() As Double
        Dim yu() As Double
        Dim yl() As Double
        Dim ep() As Double
        Dim Ii() As Double
        Dim wu() As Double
        Dim wl() As Double
        Dim wp() As Double
        Dim PC() As Double
        Dim Np As Integer
        Dim PCK() As PCKozai_Data
        Dim sw_Edt As Integer
        Dim PCKzi As Integer
        Dim PCKei As Integer
        Dim PCKed As Double
        ''' <summary>
        ''' ReDim Preserve keeps values already present and creates the arrays when they are
        ''' Nothing, so calling Init again on a filled entry resizes without clearing; PC gets 33
        ''' slots (0 to 32).
        ''' </summary>
        Sub Init()
            ReDim Preserve Aa(1)
            ReDim Preserve yu(1)
            ReDim Preserve yl(1)
            ReDim Preserve ep(1)
            ReDim Preserve Ii(1)
            ReDim Preserve wu(1)
            ReDim Preserve wl(1)
            ReDim Preserve wp(1)
            ReDim Preserve PC(32)
        End Sub
        ''' <summary>
        ''' Bound n gives n + 1 slots, one more than the Np entries the loops read; Preserve keeps
        ''' existing entries whether the count grows or shrinks.
        ''' </summary>
        Sub Set_PCK(n As Integer)
            ReDim Preserve PCK(n)
        End Sub
        ''' <summary>
        ''' Derives PC dimension slots from the PCK coordinates, treating X as a distance from the
        ''' centre line (widths are 2 × X) and Y as a height compared with the total height in
        ''' PC(7). It reads PC(0), PC(4), PC(5), PC(7) and PC(17) and writes PC(1), 2, 3, 6, 8, 9,
        ''' 13 and 18 to 21; Copy and Cal_HoroShgn run it first.
        ''' </summary>
        Sub Set_Horo_PCK_Sunpo_Data()
            Dim i As Integer
            Dim mx As Double = 0, my As Double = 0, x As Double, ty As Double
            For i = 0 To Np - 1
                ' mx restarts when a strictly higher Y is met and then takes the widest X among the
                ' tendons in the top row.
                If PCK(i).Y > my Then
                    my = PCK(i).Y
                    mx = PCK(i).X
                ElseIf PCK(i).Y = my Then
                    If PCK(i).X > mx Then mx = PCK(i).X
                End If
            Next
            ' Example: entries (3,40), (6,40), (0,10), (4,10), (8,10) with PC(0) = 30 give a top
            ' row at Y = 40 with mx = 6, so PC(1) = 12 and PC(2) = (30 - 12)/2 = 9.
            PC(1) = mx * 2
            PC(2) = (PC(0) - PC(1)) / 2
            ty = my
            mx = 0 : my = 1000 : x = 1000
            ' Finds the lowest Y starting from 1000, so a Y must be below 1000 to be picked up;
            ' the mx and x from this pass are reset before the next loop uses them.
            For i = 0 To Np - 1
                If PCK(i).Y < my Then
                    my = PCK(i).Y
                    If PCK(i).X > mx Then mx = PCK(i).X
                    If PCK(i).X < x And PCK(i).X <> 0 Then x = PCK(i).X
                End If
            Next
            mx = 0 : x = 1000
            ' Within the bottom row, mx is the widest X and x the smallest non-zero X, so an entry
            ' on the centre line (X = 0) never sets x. In the example the bottom row Y = 10 gives
            ' mx = 8 and x = 4, so with PC(4) = 2, PC(6) = (30 - 16)/2 + 2 = 9, PC(8) = 4 and
            ' PC(9) = 8.
            For i = 0 To Np - 1
                If PCK(i).Y = my Then
                    my = PCK(i).Y
                    If PCK(i).X > mx Then mx = PCK(i).X
                    If PCK(i).X < x And PCK(i).X <> 0 Then x = PCK(i).X
                End If
            Next
            PC(6) = (PC(0) - mx * 2) / 2 + PC(4)
            PC(8) = mx - x
            PC(9) = x * 2

            ' With PC(7) = 50 in the example, PC(18) = 50 - 40 = 10 above the top row, PC(20) = 10
            ' below the bottom row and PC(19) = 30 between the rows, so the three always add up to
            ' PC(7).
            PC(18) = PC(7) - ty
            PC(20) = my
            PC(19) = PC(7) - PC(18) - PC(20)
            PC(21) = 0

            PC(11) = PC(11)
            PC(12) = PC(12)
            PC(14) = PC(14)
            PC(15) = PC(15)
            PC(16) = PC(16)
            PC(17) = PC(17)

            ' PC(3) is the height left after PC(4) and PC(5), and PC(13) half the width left after
            ' PC(17); both come from stored slots, not from the PCK entries.
            PC(3) = PC(7) - PC(4) - PC(5)
            PC(13) = (PC(0) - PC(17)) / 2
        End Sub
        ''' <summary>
        ''' Copies another HoroData into this one. The parameter is a structure passed ByVal, but
        ''' its arrays are references, so Set_Horo_PCK_Sunpo_Data writes the derived slots into the
        ''' source's own PC array. This entry must already have a PC array, because dt snapshots it
        ''' first. With sw = 0 PC and all result arrays are replaced by clones; otherwise they stay
        ''' as they were. With psw ≠ 0 slots 11, 12 and 14 to 17 are restored from dt.
        ''' </summary>
        Sub Copy(Horo As HoroData, sw As Integer, psw As Integer)
            Dim dt(32) As Double
            Me.Name = Horo.Name
            Me.Np = Horo.Np
            dt = PC.Clone
            Horo.Set_Horo_PCK_Sunpo_Data()
            Me.PCKzi = Horo.PCKzi
            Me.PCKei = Horo.PCKei
            Me.PCKed = Horo.PCKed

            If sw = 0 Then
                Me.Aa = Horo.Aa.Clone
                Me.yu = Horo.yu.Clone
                Me.yl = Horo.yl.Clone
                Me.ep = Horo.ep.Clone
                Me.Ii = Horo.Ii.Clone
                Me.wu = Horo.wu.Clone
                Me.wl = Horo.wl.Clone
                Me.wp = Horo.wp.Clone
                Me.PC = Horo.PC.Clone
            End If

            If psw <> 0 Then
                PC(11) = dt(11)
                PC(12) = dt(12)
                PC(14) = dt(14)
                PC(15) = dt(15)
                PC(16) = dt(16)
                PC(17) = dt(17)
            End If

            ' Set_PCK allocates an array that the Clone on the next line replaces, so PCK ends up
            ' with exactly as many slots as the source's PCK array and shares no storage with it.
            Me.Set_PCK(Horo.Np)
            Me.PCK = Horo.PCK.Clone
        End Sub
        ''' <summary>
        ''' Computes area, centroid height and second moment of the section described by PC, first
        ''' from eight rectangles and triangles (index 0 of Aa, yu, yl, ep, Ii, wu, wl, wp) and then
        ''' with nx times each PCK area added (index 1). Set_Horo_PCK_Sunpo_Data runs first so the
        ''' derived slots are current, and each Aps is refreshed from its Kei through Gaibu_Input
        ''' before the sums.
        ''' </summary>
        Sub Cal_HoroShgn(Ess As Double)
            Set_Horo_PCK_Sunpo_Data()
            ' Works on a local copy of slots 0 to 31; the changes to PC(16), PC(23) and PC(24)
            ' below stay in this copy, so Me.PC keeps its stored values.
            Dim PC(32) As Double
            Dim Sw(8) As Double, Hk(8) As Double
            Dim Yt(8) As Double, Tm(8) As Double, Im(8) As Double
            For a = 0 To 31
                PC(a) = Me.PC(a)
            Next

            For a = 0 To Np - 1
                Me.PCK(a).Aps = Gaibu_Input.Set_Horo_PCK_Aps_Data(Me.PCK(a).Kei)
            Next

            ' PC(23) is the sum of PC(12), PC(14) and PC(15); when it is positive PC(24) is the
            ' height left over after the other parts, otherwise PC(24) is 0 and parts 8
            ' contributes nothing.
            PC(23) = PC(12) + PC(14) + PC(15)
            If PC(23) > 0 Then
                '王冠に斜面がある場合
                PC(24) = PC(7) - PC(16) - PC(4) - PC(5) - PC(23)
            Else
                PC(24) = 0
            End If
            If PC(16) = 0 Then
                '全体の寸法が所得できていない
                PC(16) = PC(7) - PC(4) - PC(5)
            End If

            ' Each of the eight parts gets area Sw, centroid height Hk measured from the bottom
            ' and own second moment Im: bh³/12 for a rectangle and bh³/36 per triangle, doubled
            ' where the part is a pair of triangles on both sides.
            Sw(1) = PC(0) * PC(16) : Hk(1) = PC(16) / 2 : Im(1) = PC(0) * (PC(16) ^ 3) / 12
            Sw(2) = PC(15) * PC(15) : Hk(2) = PC(16) + PC(15) / 3 : Im(2) = 2 * PC(15) * (PC(15) ^ 3) / 36
            Sw(3) = (PC(0) - PC(17)) * PC(23) : Hk(3) = PC(16) + PC(23) / 2 : Im(3) = (PC(0) - PC(17)) * (PC(23) ^ 3) / 12
            Sw(4) = PC(12) * PC(17) / 2 : Hk(4) = PC(23) + PC(16) - PC(12) / 3 : Im(4) = PC(17) * (PC(12) ^ 3) / 36
            Sw(5) = PC(0) * PC(4) : Hk(5) = PC(23) + PC(16) + PC(24) + PC(4) / 2 : Im(5) = PC(0) * (PC(4) ^ 3) / 12
            Sw(6) = PC(4) * PC(4) : Hk(6) = PC(23) + PC(16) + PC(24) + PC(4) * 2 / 3 : Im(6) = 2 * PC(4) * (PC(4) ^ 3) / 36
            Sw(7) = PC(5) * (PC(0) + 2 * PC(4)) : Hk(7) = PC(7) - PC(5) / 2 : Im(7) = (PC(0) + 2 * PC(4)) * (PC(5) ^ 3) / 12
            Sw(8) = PC(0) * PC(24) : Hk(8) = PC(16) + PC(23) + PC(24) / 2 : Im(8) = PC(0) * (PC(24) ^ 3) / 12

            Sw(0) = 0 : Hk(0) = 0 : Im(0) = 0 : Yt(0) = 0 : Tm(0) = 0
            For a = 1 To 8
                ' Areas are divided by 100, heights by 10 and moments by 10,000, the same 1/10
                ' length scale applied to each power. Yt is the first moment A·y and Tm the second
                ' moment A·y² about the bottom; slot 0 collects the totals.
                Sw(a) = Sw(a) / 100 : Hk(a) = Hk(a) / 10 : Im(a) = Im(a) / 10000
                Yt(a) = Sw(a) * Hk(a) : Tm(a) = Yt(a) * Hk(a)

                Sw(0) += Sw(a)
                Im(0) += Im(a)
                Yt(0) += Yt(a) : Tm(0) += Tm(a)
            Next
            ' The centroid is Σ(A·y)/ΣA and I1 follows the parallel-axis rule Σ(A·y²) + ΣI0 -
            ' A·ȳ², with ȳ passed through Marume.rnd455 at 3 digits. Example: one 10 × 10
            ' rectangle after scaling gives A = 100, ȳ = 5, Tm = 2500 and I0 = 833.3, so I1 = 2500
            ' + 833.3 - 2500 = 833.3.
            Hk(0) = Yt(0) / Sw(0)
            Dim I1 As Double = Tm(0) + Im(0) - Sw(0) * (Marume.rnd455(Hk(0), 3)) ^ 2

            'SWL
            Dim Hk1 = Hk(0)
            Dim SWL As Double
            ' SWL is the centroid height minus the full height, so it and Tp1 = I1/SWL are
            ' negative whenever the centroid lies below the top.
            SWL = Hk1 - PC(7) / 10

            Dim h0 = 0.0, s0 = 0.0
            Dim h As Double

            ' Hk2 is the Aps-weighted mean of h = Hk1 - (PC(7) - Y)/10 over the PCK entries; an
            ' entry with X = 0 counts once and any other twice, matching the 2 × X widths used in
            ' Set_Horo_PCK_Sunpo_Data.
            For a = 0 To Np - 1
                h = PC(7) - PCK(a).Y : h = Hk1 - h / 10
                If PCK(a).X = 0 Then
                    h0 += PCK(a).Aps / 100 : s0 += (PCK(a).Aps / 100) * h
                Else
                    h0 += 2 * PCK(a).Aps / 100 : s0 += 2 * PCK(a).Aps / 100 * h
                End If
            Next
            Dim Hk2 = s0 / h0

            Dim U1 As Double
            Dim Sw1 As Double
            Dim Tp1 As Double, Tp2 As Double
            ' Section moduli are the inertia divided by each height: Sw1 by the centroid height,
            ' Tp1 by SWL and Tp2 by Hk2; each division uses the values before they are rounded on
            ' the next two lines.
            U1 = Marume.rnd455(Sw(0), 0) : Sw1 = Marume.rnd455(I1 / Hk1, 0) : Tp1 = Marume.rnd455(I1 / SWL, 0) : Tp2 = Marume.rnd455(I1 / Hk2, 0)
            I1 = Marume.rnd455(I1, 0)
            Hk1 = Marume.rnd455(Hk1, 1) : SWL = Marume.rnd455(SWL, 1) : Hk2 = Marume.rnd455(Hk2, 1)

            'HHWL
            If Ess = 0 Then Ess = 33
            Dim nx As Double = 200 / Ess - 1
            nx = Marume.rnd455(nx, 3)
            ' This pass adds to the totals Sw(0), Yt(0) and Tm(0) left by the first section loop,
            ' and Im(0) is reused unchanged, so it must run after that loop; each PCK entry
            ' contributes nx·Aps/100, doubled when X ≠ 0, at h = (PC(7) - Y)/10.
            For a = 0 To Np - 1
                h = PC(7) - PCK(a).Y
                h /= 10
                If PCK(a).X = 0 Then
                    Sw(0) += nx * PCK(a).Aps / 100 : Yt(0) += nx * PCK(a).Aps / 100 * h : Tm(0) += nx * PCK(a).Aps / 100 * h * h
                Else
                    Sw(0) += 2 * nx * PCK(a).Aps / 100 : Yt(0) += 2 * nx * PCK(a).Aps / 100 * h : Tm(0) += 2 * nx * PCK(a).Aps / 100 * h * h
                End If
            Next
            ' The index-1 values repeat the index-0 steps on the enlarged totals: centroid Hk3,
            ' parallel-axis inertia I2, SWL2 as centroid minus full height, the Aps-weighted Hk4,
            ' and the three moduli.
            Hk(0) = Yt(0) / Sw(0)
            Dim I2 As Double = Tm(0) + Im(0) - Sw(0) * (Marume.rnd455(Hk(0), 3) ^ 2)
            Dim Hk3 As Double = Hk(0)
            Dim SWL2 As Double = Hk3 - PC(7) / 10

            h0 = 0.0 : s0 = 0.0
            For a = 0 To Np - 1
                h = PC(7) - PCK(a).Y
                h = Hk3 - h / 10
                If PCK(a).X = 0 Then
                    h0 += PCK(a).Aps / 100 : s0 += (PCK(a).Aps / 100) * h
                Else
                    h0 += 2 * PCK(a).Aps / 100 : s0 += 2 * PCK(a).Aps / 100 * h
                End If
            Next
            Dim Hk4 As Double = s0 / h0
            Dim U2 As Double = Marume.rnd455(Sw(0), 0)
            I2 = Marume.rnd455(I2, 0)
            Dim Sw2 As Double = Marume.rnd455(I2 / Hk3, 0)
            Dim Tp3 As Double = Marume.rnd455(I2 / SWL2, 0)
            Dim Tp4 As Double = Marume.rnd455(I2 / Hk4, 0)
            Hk3 = Marume.rnd455(Hk3, 1) : SWL2 = Marume.rnd455(SWL2, 1) : Hk4 = Marume.rnd455(Hk4, 1)
            ' Index 0 receives the results without the added area and index 1 those with it; Aa
            ' and the other result arrays must exist from Init before this point.
            Me.Aa(0) = U1
            Me.yu(0) = Hk1
            Me.yl(0) = SWL
            Me.ep(0) = Hk2
            Me.Ii(0) = I1
            Me.wu(0) = Sw1
            Me.wl(0) = Tp1
            Me.wp(0) = Tp2
            Me.Aa(1) = U2
            Me.yu(1) = Hk3
            Me.yl(1) = SWL2
            Me.ep(1) = Hk4
            Me.Ii(1) = I2
            Me.wu(1) = Sw2
            Me.wl(1) = Tp3
            Me.wp(1) = Tp4

        End Sub
    End Structure
    Structure GridofHoroLen
        Dim SL As Double
        Dim GL As Double
        Dim KS As Double
        Dim Ny As Integer
        Dim p1 As Integer
        Dim p2 As Integer
        Dim L() As Double
        Dim P() As Double
        Dim Q() As Double
        Dim R() As Double
        ''' <summary>
        ''' sw = 0 clears p1, p2, Ny, GL and KS and replaces L, P, Q and R with new two-slot arrays
        ''' of zeros; any other sw keeps their first two values while trimming or growing each to
        ''' two slots. SL is not reset in either case.
        ''' </summary>
        Sub Init(ByVal sw As Integer)
            If sw = 0 Then
                p1 = 0 : p2 = 0
                Ny = 0
                GL = 0 : KS = 0
                Ny = 0
                ReDim L(1)
                ReDim P(1)
                ReDim Q(1)
                ReDim R(1)
            Else
                ReDim Preserve L(1)
                ReDim Preserve P(1)
                ReDim Preserve Q(1)
                ReDim Preserve R(1)
            End If
        End Sub
    End Structure
    Structure UkehariData
        Dim Np As Integer
        Dim Dn() As UkeLenData
        Dim tsw() As Integer
        Dim d() As Double
        Dim e() As Double
        Dim a() As Double
        ''' <summary>
        ''' Init gives a seven slots and tsw, d and e two each; Dn is not allocated here and stays
        ''' Nothing after Init.
        ''' </summary>
        Sub Init()
            ReDim a(6)
            ReDim tsw(1)
            ReDim d(1)
            ReDim e(1)
        End Sub
    End Structure
    ' ***************************************************************************
    ' 構造　金属　土質構造体
    ' ***************************************************************************
    ' ---------------------------------------------------------------------------
    '　河川関係
    ' ---------------------------------------------------------------------------
    '　杭基礎の設計
    ' ---------------------------------------------------------------------------
    '　斜杭集計用
    ' ---------------------------------------------------------------------------
    Structure KuiSunpo
        Dim KuiTop As Integer
        Dim KuiTbp As Integer
        Dim KuiCut As Integer
        Dim sw_Ume As Integer
        Dim JijuSW As Integer
        Dim sw_KJj_BZ As Integer
        Dim KuiUme As Integer
        Dim KuiTob As Integer
        Dim KuiBne As Integer
        Dim KuiHky As Integer
        Dim Zakutu As Integer
        Dim sw_Lyz As Integer
        Dim Zkt_Bt As Integer
        Dim sw_Tbp As Integer
        Dim SltCal As Integer
        Dim Ork_st As Integer '          1:主塔PC-斜,2:控え杭基礎:被覆
        Dim sw_OrkDsp As Integer
        Dim Dmn_kt As Integer 'PCの方向:0-X,1-Y
        Dim Dmn_pt As Integer
        Dim sw_Neire As Integer
        Dim sw_TgtNr As Integer
        Dim X_Neire() As Double
        Dim sw_VFP As Integer
        Dim sw_VKK As Integer
        Dim sw_KvAc As Integer
        Dim kyH() As Double
        Dim sw_FLM_BZ() As Integer
        Dim sw_KEI_BZ As Integer
        Dim sw_Bet_BZ As Integer
        Dim sw_SIJ_BZ As Integer
        Dim sw_FSK_BZ As Integer
        Dim Taiyo_Nensu() As Double
        Dim Denki_Nensu() As Double
        Dim Denki_Ritsu() As Double
        Dim KuiAny As Integer
        ''' <summary>
        ''' Init allocates the six two-slot arrays and zeroes a subset of the switches, with
        ''' sw_SIJ_BZ starting at 1; KuiCut, sw_Ume, Zakutu, Ork_st, Dmn_kt and the other unlisted
        ''' fields keep their previous values.
        ''' </summary>
        Sub Init()
            ReDim Taiyo_Nensu(1)
            ReDim Denki_Nensu(1)
            ReDim Denki_Ritsu(1)
            ReDim X_Neire(1)
            ReDim kyH(1)
            ReDim sw_FLM_BZ(1)
            KuiTop = 0
            KuiTbp = 0
            sw_Tbp = 0
            JijuSW = 0
            KuiUme = 0
            KuiTob = 0
            KuiBne = 0
            KuiHky = 0
            SltCal = 0
            sw_KvAc = 0
            sw_KEI_BZ = 0
            sw_FSK_BZ = 0
            sw_SIJ_BZ = 1
            KuiAny = 0
            sw_KJj_BZ = 0
            sw_Bet_BZ = 0
            sw_TgtNr = 0
        End Sub
    End Structure
    '==========================================================================
    '　杭許容応力等計算用構造体
    '==========================================================================
    Structure GairyokuData
        Dim yHH As Integer
        Dim yHT As Integer
        Dim PYhh(,) As Double
        Dim PYht(,) As Double
        Dim Sh_Kju(,) As ShuChuKajuData
        Dim To_Kju(,) As ToHenKajuData
        Dim Yoatsu(,) As Double
        Dim sw_Frk(,) As Integer
        Dim sw_Mtt(,) As Integer
        Dim lmmMtt(,) As Double
        Dim lmmMtj(,) As Double
        Dim sw_Mts(,) As Integer
        Dim lmmMts(,) As Double
        Dim sw_yKT() As Integer
        Dim Setgn() As Double
        Dim Kenin() As Double
        Dim FKaju As Double
        Dim Wm As Double
        Dim Hm() As Double
        Dim sw_yat As Integer
        Dim sw_YCl() As Integer
        Dim Set_Jo(,) As Integer
        Dim SW_hsn(,) As Integer
        Dim StKn_b(,) As Double
        Dim hsn_ps(,) As Double
        Dim StKn_h(,) As Double
        Dim jsn_cl() As Integer
        ''' <summary>
        ''' Init sizes PYhh and PYht 4 × 22 and the load grids 4 × 11, then initialises every grid
        ''' cell. Each ShuChuKajuData cell allocates 51-slot arrays and calls TKData.Init(TKMAX) on
        ''' TK entries 0 to 49, so one call builds 4 × 11 × 50 = 2,200 TKData values, each with
        ''' three arrays of TKMAX + 1 = 101 doubles.
        ''' </summary>
        Sub Init()
            ReDim PYhh(3, 21)
            ReDim PYht(3, 21)
            ReDim Kenin(1)
            ReDim Setgn(1)
            ReDim Hm(3)
            Wm = 0
            ReDim Sh_Kju(3, 10)
            ReDim To_Kju(3, 10)
            ReDim Yoatsu(3, 10)
            ReDim sw_Mtt(3, 10)
            ReDim sw_Mts(3, 10)
            ReDim lmmMtt(3, 10)
            ReDim lmmMts(3, 10)
            ReDim lmmMtj(3, 10)
            ReDim sw_Frk(3, 10)
            ReDim sw_yKT(3)
            ReDim sw_YCl(3)
            ReDim Set_Jo(1, 1)
            ReDim SW_hsn(1, 1)
            ReDim StKn_b(1, 1)
            ReDim StKn_h(1, 1)
            ReDim hsn_ps(1, 1)
            ReDim jsn_cl(1)
            For i As Integer = 0 To 3
                For j As Integer = 0 To 10
                    Sh_Kju(i, j).Init()
                    Yoatsu(i, j) = 0.0
                    To_Kju(i, j).Init()
                    sw_Mtt(i, j) = 0
                    lmmMtt(i, j) = 0.0
                    lmmMtj(i, j) = 0.0
                    sw_Mts(i, j) = 0
                    lmmMts(i, j) = 0.0
                Next
            Next
        End Sub
    End Structure
    ' --------------------------------------------------------
    '　上載等変分布荷重格納構造体
    ' --------------------------------------------------------
    Structure ToHenKajuData
        Dim GPNum As Integer
        Dim Pos() As Double
        Dim Kaju() As Double
        ''' <summary>
        ''' Init gives Pos and Kaju 21 slots each; GPNum is not reset.
        ''' </summary>
        Sub Init()
            ReDim Pos(20)
            ReDim Kaju(20)
        End Sub
    End Structure
    ' --------------------------------------------------------
    '　上載荷重集中荷重格納構造体
    ' --------------------------------------------------------
    Structure ShuChuKajuData
        Dim GPNum As Integer
        Dim Pos() As Double
        Dim Kaju() As Double
        Dim HKju() As Double
        Dim MKju() As Double
        Dim Crne() As Integer
        Dim Crjt() As Integer
        Dim TK() As TKData
        Sub Init()
            ReDim Pos(50)
            ReDim Kaju(50)
            ReDim HKju(50)
            ReDim MKju(50)
            ReDim Crne(50)
            ReDim Crjt(50)
            ReDim TK(50)
            For k As Integer = 0 To 49
                ' TKMAX is read at this moment, so changing it later does not resize TK arrays
                ' that already exist.
                TK(k).Init(TKMAX)
            Next
        End Sub
    End Structure
    ' --------------------------------------------------------
    '　計算条件構造体
    ' --------------------------------------------------------
    Structure Cal_Joken_Data
        Dim KNHH As Integer
        Dim KSHH(,) As Double 'PC_HH:0:断面積,1:断面係数,2:断面二次モーメント
        Dim KNHT As Integer
        Dim KSHT(,) As Double 'PC_HT:0:断面積,1:断面係数,2:断面二次モーメント
        Dim sw_Jsn_gk As Integer
        Dim sw_Jsn() As Integer '0:設定無し,1:PC_HH,2:PC_HT
        Dim JsnGyko() As Double
        Dim Jsn_H11(,) As Double
        Dim Jsn2007() As Double
        Dim SW_NK() As Integer
        Dim sw_KuiNum() As Integer '杭組み合わせ
        Dim SekoHoHo As Integer
        Dim NakaHoHo As Integer
        Dim Naka_Cal As Integer
        Dim Naka2019 As Integer
        Dim sw_UKokn As Integer
        Dim sw_CalBane As Integer
        Dim sw_Nd_Pil As Integer
        Dim Syumen As Integer '応力集計の方向	0:全て,1:正面/背面,2:側面
        Dim SijiHan() As Integer
        Dim sw_N2_ccl As Integer
        Dim swKuiT() As Integer
        Dim swWrms() As Integer
        Dim sw_smsl As Integer
        Dim sw_Ks_Cal As Integer
        Dim sw_Cskd As Integer
        Dim jg_Cskd As Double
        Dim sw_GmKT As Integer
        Dim jg_GmKT As Double
        Dim Keta As Integer
        Dim sw_JKsw As Integer
        Dim sw_Jkkmsw As Integer
        Dim sw_As As Integer
        Dim sw_Zs As Integer '0:UR(土圧),1:ZS
        ''' <summary>
        ''' Init allocates the switch arrays (four slots each, two for SijiHan, 4 × 3 for Jsn_H11)
        ''' and sets the scalar defaults.
        ''' </summary>
        Sub Init()
            ReDim sw_KuiNum(3)
            ReDim SW_NK(3)
            ReDim SijiHan(1)
            ReDim sw_Jsn(3)			'０：設定無し　１：PC(HH),2:PC(HT)
            ReDim JsnGyko(3)
            ReDim Jsn_H11(3, 2)
            ReDim Jsn2007(3)
            ReDim swKuiT(3)
            ReDim swWrms(3)
            Syumen = 1
            sw_Cskd = 0 : jg_Cskd = 6
            sw_GmKT = 0 : jg_GmKT = 1.3
            KNHH = 0 : KNHT = 0
            SekoHoHo = 0 : NakaHoHo = 0 : Naka_Cal = 0 : sw_UKokn = 0
            ' This line runs after the defaults above, so Syumen, sw_Cskd and jg_Cskd end at 0
            ' while jg_GmKT keeps 1.3.
            Syumen = 0 : sw_Cskd = 0 : jg_Cskd = 0
            Keta = 0 : sw_JKsw = 0
            sw_As = 0 : sw_Zs = 0 : sw_smsl = 0
        End Sub
    End Structure
    '==========================================================================
    '　限界状態設計法用構造体
    '==========================================================================
    ' --------------------------------------------------------
    '　構造体　全データ格納用
    ' --------------------------------------------------------
    Structure Genk_Data
        Dim GanmaF(,) As Double
        Dim GanmaM(,) As Double
        Dim GanmaI() As Double
        Dim GanmaB(,) As Double
        Dim GnmaBK() As Double
        Dim GnmA_Std As Double
        Dim GnmB_Std As Double
        Dim GnmM_Std As Double
        Dim sw_Wlim As Integer
        Dim Wlim As Double
        Dim EpF As Double
        Dim TKsg As Double
        Dim mdK2 As Double
        Dim SW_CAL As Integer
        Dim W_C As Double
        Dim Ganmacb As Double
        Dim Betae As Double
        Dim Ganmae As Double
        Dim Cb_C As Double
        Dim Cb_Ck() As Double
        Dim Clim As Double
        Dim C0 As Double
        Dim D0 As Double
        Dim SW_DKCAL As Integer
        Dim SW_DDCAL As Integer
        Dim Dk As Double
        Dim Kk_a As Double
        Dim Ganmasp As Double
        Dim SW_Ckval As Integer
        Dim Ganmacl As Double
        ''' <summary>
        ''' Init sets every GanmaF and GanmaI entry and all of GanmaM to 1.0, then GanmaM(0, 0) to
        ''' 1.3; GanmaB and the three _Std values stay 0 until Chk_Ganma fills them, and GnmaBK
        ''' stays 0.
        ''' </summary>
        Sub Init()
            ReDim GanmaF(8, 2)
            ReDim GanmaM(1, 1)
            ReDim GanmaB(1, 2)
            ReDim GnmaBK(3)
            ReDim GanmaI(4)
            Dim i As Integer, j As Integer
            For i = 0 To 8
                For j = 0 To 2
                    GanmaF(i, j) = 1.0
                Next
            Next
            For i = 0 To 4
                GanmaI(i) = 1.0
            Next
            For i = 0 To 1
                For j = 0 To 1
                    GanmaM(i, j) = 1.0
                Next
            Next
            GanmaM(0, 0) = 1.3
            ReDim Cb_Ck(4)
            Cb_C = 0
        End Sub
        ''' <summary>
        ''' Replaces only entries equal to 0 with a default, so any non-zero factor is left alone.
        ''' For GanmaF the default depends on column b and row group a: column 0 gives 1.1, 1.0 or
        ''' 1.2 for rows 0–2, 3/7/8 and 4–6; column 1 gives 0.9, 1 or 0.8 for the same groups;
        ''' column 2 gives 1. Example: GanmaF(5, 1) = 0 becomes 0.8.
        ''' </summary>
        Sub Chk_Ganma()
            For a = 0 To 8
                For b = 0 To 2
                    If GanmaF(a, b) = 0 Then
                        Select Case b
                            Case 0
                                Select Case a
                                    Case 0, 1, 2
                                        GanmaF(a, b) = 1.1
                                    Case 3, 7, 8
                                        GanmaF(a, b) = 1.0
                                    Case 4, 5, 6
                                        GanmaF(a, b) = 1.2
                                End Select
                            Case 1
                                Select Case a
                                    Case 0, 1, 2
                                        GanmaF(a, b) = 0.9
                                    Case 3, 7, 8
                                        GanmaF(a, b) = 1
                                    Case 4, 5, 6
                                        GanmaF(a, b) = 0.8
                                End Select
                            Case 2
                                GanmaF(a, b) = 1
                        End Select
                    End If
                Next
            Next

            ' GanmaB defaults: row 0 gets 1.1 in columns 0 and 1, row 1 gets 1.3, and column 2
            ' gets 1.0 in both rows. A second run of Chk_Ganma changes nothing further, since no
            ' filled entry is 0 any more.
            For a = 0 To 1
                For b = 0 To 2
                    If GanmaB(a, b) = 0 Then
                        Select Case a
                            Case 0
                                Select Case b
                                    Case 0, 1
                                        GanmaB(a, b) = 1.1
                                    Case 2
                                        GanmaB(a, b) = 1.0
                                End Select
                            Case 1
                                Select Case b
                                    Case 0, 1
                                        GanmaB(a, b) = 1.3
                                    Case 2
                                        GanmaB(a, b) = 1.0
                                End Select
                        End Select
                    End If
                Next
            Next

            For a = 0 To 4
                If GanmaI(a) = 0 Then
                    GanmaI(a) = 1.0
                End If
            Next

            If GanmaM(0, 0) = 0 Then
                GanmaM(0, 0) = 1.3
            End If
            If GanmaM(0, 1) = 0 Then
                GanmaM(0, 1) = 1
            End If
            If GanmaM(1, 0) = 0 Then
                GanmaM(1, 0) = 1
            End If
            If GanmaM(1, 1) = 0 Then
                GanmaM(1, 1) = 1
            End If
            If GnmA_Std = 0 Then
                GnmA_Std = 1
            End If
            If GnmB_Std = 0 Then
                GnmB_Std = 1.3
            End If
            If GnmM_Std = 0 Then
                GnmM_Std = 1
            End If
        End Sub
    End Structure
    ' --------------------------------------------------------
    '　２００７年度資料（道路橋示方書）
    '　構造体
    ' --------------------------------------------------------
    Structure B_Ks_2007
        Dim BeT() As Double
        Dim Pft() As Double
        Dim Gko() As Double
        Dim GKh() As Double
        Dim GPk() As Double
        Dim Gqk() As Double
        Dim Gak() As Double
        Dim Ako() As Double
        Dim AKh() As Double
        Dim APk() As Double
        Dim Mko() As Double
        Dim MKh() As Double
        Dim MPk() As Double
        Dim Vko() As Double
        Dim VKh() As Double
        Dim VPk() As Double
        Dim GPs() As Double
        Dim Gc0() As Double
        Dim Gn0() As Double
        Dim Gh1() As Double
        Dim Gh2() As Double
        Dim Ga1() As Double
        Dim Ga2() As Double
        Dim Ga3() As Double
        Dim Ga4() As Double
        ''' <summary>
        ''' Init gives each of the 25 arrays three slots (0 to 2).
        ''' </summary>
        Sub Init()
            ReDim BeT(2)
            ReDim Pft(2)
            ReDim Gko(2)
            ReDim GKh(2)
            ReDim GPk(2)
            ReDim Gqk(2)
            ReDim Gak(2)
            ReDim Ako(2)
            ReDim AKh(2)
            ReDim APk(2)
            ReDim Mko(2)
            ReDim MKh(2)
            ReDim MPk(2)
            ReDim Vko(2)
            ReDim VKh(2)
            ReDim VPk(2)
            ReDim GPs(2)
            ReDim Gc0(2)
            ReDim Gn0(2)
            ReDim Gh1(2)
            ReDim Gh2(2)
            ReDim Ga1(2)
            ReDim Ga2(2)
            ReDim Ga3(2)
            ReDim Ga4(2)
        End Sub
    End Structure
    Structure B_Ks_data_2007
        Dim Gn() As B_Ks_2007
        ''' <summary>
        ''' Init makes Gn two entries and initialises both, so Gn(0) and Gn(1) each carry their own
        ''' 25 three-slot arrays.
        ''' </summary>
        Sub Init()
            ReDim Gn(1)
            Gn(0).Init()
            Gn(1).Init()
        End Sub
    End Structure
    ' --------------------------------------------------------
    '　２００７年度資料（道路橋示方書）
    '　構造体、船舶_重心位置
    ' --------------------------------------------------------
    Structure D_Ks_2007
        Dim Gsc() As Double
        Sub Init()
            ReDim Gsc(2)
        End Sub
    End Structure
    ' --------------------------------------------------------
    '　２０１８年度資料（道路橋示方書）
    ' --------------------------------------------------------
    Structure B_Ks_2018
        Dim GS As Double
        Dim GR As Double
        Dim mG As Double
        ''' <summary>
        ''' The structure holds only Doubles, so a plain assignment already copies it completely;
        ''' Copy does the same field by field.
        ''' </summary>
        Sub Copy(ByVal mBK As B_Ks_2018)
            GS = mBK.GS
            GR = mBK.GR
            mG = mBK.mG
        End Sub
    End Structure
    '==========================================================================
    '　衝撃・振動計算用構造体　波形、時間、重錘重量、落下高さ
    '==========================================================================
    Structure Spc_Data
        Dim np As Integer						 '波形　データー数
        Dim Tim() As Double						 '波形　時間
        Dim Gal() As Double						 '波形　加速度
        Dim Gensui As Double
        Dim Time_I As Double
        Dim max_Ag As Double
        Dim K_Chymn As Integer
        Dim J_Chymn As Integer
        Dim sw_Khx2 As Integer
        Dim sw_CSnd As Integer '　画面変更、音があるか	2006.1.31
        Dim Cal_Sp As Integer
        Dim Cal_Fp As Integer
        Dim jPtn() As Integer
        Dim kPtn() As Integer
        Dim hPtn() As Integer
        Dim tPtn() As Integer
        Dim DrtH() As Double
        Dim jsnH() As Double
        Dim mdKr() As Double
        Dim mdWr() As Double
        Dim mdTs() As Double
        Dim mdGl() As Double
        Dim mdkh() As Double
        Dim Cmb_Fpc As Integer
        Dim CmbFpc2 As Integer
        Dim GalData As Double
        Dim SndData As Double
        Dim TimData As Double
        ''' <summary>
        ''' Tim and Gal get 10,001 slots and the eight per-pattern arrays 24 slots (0 to 23); every
        ''' jPtn slot is set to -1, while kPtn, hPtn and tPtn stay unallocated.
        ''' </summary>
        Sub Init()
            ReDim Tim(10000)
            ReDim Gal(10000)
            ReDim jPtn(23)
            ReDim DrtH(23)
            ReDim jsnH(23)
            ReDim mdKr(23)
            ReDim mdWr(23)
            ReDim mdTs(23)
            ReDim mdGl(23)
            ReDim mdkh(23)
            For j As Integer = 0 To jPtn.Length - 1
                jPtn(j) = -1
            Next
            K_Chymn = 1
            J_Chymn = 0
            sw_Khx2 = 0
            TimData = 0
        End Sub
        ''' <summary>
        ''' Arrays are cloned rather than assigned, because assigning an array field of a structure
        ''' copies only the reference and the two Spc_Data values would then share storage. The
        ''' source must have every cloned array allocated, since Clone is called on each.
        ''' </summary>
        Sub Copy(c_Spc As Spc_Data)
            np = c_Spc.np
            Tim = c_Spc.Tim.Clone
            Gal = c_Spc.Gal.Clone
            Gensui = c_Spc.Gensui
            Time_I = c_Spc.Time_I
            max_Ag = c_Spc.max_Ag
            Cal_Sp = c_Spc.Cal_Sp
            Cal_Fp = c_Spc.Cal_Fp
            J_Chymn = c_Spc.J_Chymn
            sw_Khx2 = c_Spc.sw_Khx2
            sw_CSnd = c_Spc.sw_CSnd
            jPtn = c_Spc.jPtn.Clone
            DrtH = c_Spc.DrtH.Clone
            jsnH = c_Spc.jsnH.Clone
            mdKr = c_Spc.mdKr.Clone
            mdWr = c_Spc.mdWr.Clone
            mdTs = c_Spc.mdTs.Clone
            mdGl = c_Spc.mdGl.Clone
            mdkh = c_Spc.mdkh.Clone
            Cmb_Fpc = c_Spc.Cmb_Fpc
            CmbFpc2 = c_Spc.CmbFpc2

            GalData = c_Spc.GalData		' インプット画面：加速度
            SndData = c_Spc.SndData		'　インプット画面：打撃音
            TimData = c_Spc.TimData		'　インプット画面：音の時間
        End Sub
    End Structure
    '==========================================================================
    '　桟橋　総合データー構造体
    '==========================================================================
    Structure Wellerex_Data
        ''' <summary>
        ''' Top-level record of all input; Blgdata and Chk_Blg are two instances. Being a structure,
        ''' assigning one Wellerex_Data to another copies the scalars but leaves every array,
        ''' including those inside nested structures, shared between the two.
        ''' </summary>
        Dim G_Name As String
        Dim sw_Kj As Integer
        Dim Kj_Nm(,) As String
        Dim BK_Nm() As String
        Dim Kihon As KihonData
        Dim BK() As B_Ks_data_2007
        Dim KK() As B_Ks_2007
        Dim MK() As D_Ks_2007
        Dim BK2018() As B_Ks_2018
        Dim Spc() As Spc_Data
        Dim Num() As Integer
        Dim KuiSun As KuiSunpo
        Dim Model As Integer	 '　モデル図ダイアログ
        Dim Kt_Num As Integer
        Dim Kt_Kui() As KtlogKuiSunData
        Dim Jobuko As JobukoData
        Dim Horo() As GridofHoroLen
        Dim HoroNum As Integer
        Dim HNum As Integer			 'ＨＯＲＯ使用モデルの設定
        Dim GPw As GairyokuData
        Dim Cal As Cal_Joken_Data
        Dim Gnk As Genk_Data
        Dim Saika() As Integer
        Dim PC_Num As Integer
        Dim PC_Kzi() As KtlogPCkozaiData
        Dim sw_cpy_Kui() As Integer
        Dim sw_cpy_Fsk() As Integer
        Dim sw_cpy_Dos() As Integer
        Dim sw_cpy_Gyk() As Integer
        Dim sw_cpy_Cal() As Integer
        Dim Nm_cpy_Kui() As Integer
        Dim Nm_cpy_Fsk() As Integer
        Dim Nm_cpy_Dos() As Integer
        Dim Nm_cpy_Gyk() As Integer
        Dim Nm_cpy_Cal() As Integer
        ''' <summary>
        ''' Init cascades: it calls Init on Kihon, KuiSun, Jobuko, GPw, Cal and Gnk, on every BK,
        ''' KK, MK and Spc entry and on the single Horo entry (with sw = 0), so afterwards all those
        ''' nested arrays exist. Jobuko.PC.Horo is the exception and needs Set_Horo_Array.
        ''' </summary>
        Sub Init()
            ReDim Kj_Nm(3, 6)
            ReDim BK_Nm(2)
            ReDim Saika(3)
            ReDim sw_cpy_Kui(1)
            ReDim Nm_cpy_Kui(1)
            ReDim sw_cpy_Dos(1)
            ReDim Nm_cpy_Dos(1)
            ReDim sw_cpy_Fsk(3)
            ReDim Nm_cpy_Fsk(3)
            ReDim sw_cpy_Gyk(3)
            ReDim Nm_cpy_Gyk(3)
            ReDim sw_cpy_Cal(1)
            ReDim Nm_cpy_Cal(1)
            ' All sw_cpy_ switches start at 1, while the matching Nm_cpy_ arrays stay at the 0
            ' that ReDim leaves.
            sw_cpy_Kui(0) = 1
            sw_cpy_Kui(1) = 1
            sw_cpy_Fsk(0) = 1
            sw_cpy_Fsk(1) = 1
            sw_cpy_Fsk(2) = 1
            sw_cpy_Fsk(3) = 1
            sw_cpy_Dos(0) = 1
            sw_cpy_Dos(1) = 1
            sw_cpy_Gyk(0) = 1
            sw_cpy_Gyk(1) = 1
            sw_cpy_Gyk(2) = 1
            sw_cpy_Gyk(3) = 1
            sw_cpy_Cal(0) = 1
            sw_cpy_Cal(1) = 1
            Kihon.Init()
            KuiSun.Init()
            ReDim Num(3)
            Jobuko.Init()
            ReDim Horo(0)
            Horo(0).Init(0)
            HoroNum = 0
            HNum = 0
            GPw.Init()
            Cal.Init()
            Gnk.Init()

            ReDim BK(2)
            ReDim KK(2)
            ReDim MK(1)
            For j As Integer = 0 To BK.Length - 1
                BK(j).Init()
            Next
            For j As Integer = 0 To KK.Length - 1
                KK(j).Init()
            Next
            For j As Integer = 0 To MK.Length - 1
                MK(j).Init()
            Next
            ' BK2018 gets 15 entries without any Init call, which B_Ks_2018 does not need since it
            ' has no arrays.
            ReDim BK2018(14)

            ReDim Spc(3)
            For i As Integer = 0 To 3
                Spc(i).Init()
            Next
        End Sub
        '==========================================================================
        Sub Set_Horo_Array(n As Integer)
            ReDim Preserve Jobuko.PC.Horo(n)
            For i As Integer = 0 To n
                Jobuko.PC.Horo(i).Init()
            Next
        End Sub

    End Structure
    '-----------------------------------------------------------------------
    ' ***************************************************************************
    ' 津波関連
    ' ***************************************************************************
    Structure TKData				'津波計算関連
        Dim sw_TK_Ptn As Integer	'津波パターン 1,2,3 or 4
        Dim sw_EK_Ptn As Integer	'津波・地震慣性力合力作用パターン -1,0,1,2
        Dim sw_EK_Cal As Integer
        Dim TK_leng As Double
        Dim Sk_Ds As Integer
        Dim R_Wrms As Double
        Dim Ns As Integer
        Dim DDx() As Double
        Dim Dph() As Double
        Dim Dpv() As Double
        ''' <summary>
        ''' Arrays get n + 1 slots, all zero; sw_EK_Cal is the one field this Init leaves unchanged.
        ''' </summary>
        Sub Init(n As Integer)
            Ns = 0										'データー数		
            sw_TK_Ptn = 0									'津波パターン 1,2,3 or 4
            sw_EK_Ptn = 0									'津波・地震慣性力合力作用パターン -1,0,1,2
            TK_leng = 0
            R_Wrms = 0									'戻り波の状態
            Sk_Ds = 0
            ReDim DDx(n)
            ReDim Dph(n)
            ReDim Dpv(n)
            For k As Integer = 0 To n
                DDx(k) = 0
                Dph(k) = 0
                Dpv(k) = 0
            Next
        End Sub
        ''' <summary>
        ''' Copies every field and clones the three arrays, so the copy's arrays take the source's
        ''' size and share no storage with it; TKC must have its arrays allocated.
        ''' </summary>
        Sub Copy(TKC As TKData)
            sw_TK_Ptn = TKC.sw_TK_Ptn
            sw_EK_Ptn = TKC.sw_EK_Ptn
            sw_EK_Cal = TKC.sw_EK_Cal
            TK_leng = TKC.TK_leng
            Sk_Ds = TKC.Sk_Ds					'		津波計算用　衝撃面直下
            R_Wrms = TKC.R_Wrms				'		津波計算用　戻り波の状態
            Ns = TKC.Ns 						'データー数		
            DDx = TKC.DDx.Clone
            Dpv = TKC.Dpv.Clone
            Dph = TKC.Dph.Clone
        End Sub
    End Structure
    '-----------------------------------------------------------------------
    Public TKMAX As Integer = 100
    ''' <summary>
    ''' Two slots, both cleared by Init_Include_Data.
    ''' </summary>
    Public Kui_P(1) As Integer
    Public g_VerCheckFlag As Boolean
    Public SAVEDATA As Boolean = False
    Public SAVEDATA_Pil As Boolean = False
    Public SAVEDATA_Hro As Boolean = False
    Public SAVE_DTG(3) As Boolean
    Public SAVE_DTG_Pil(1) As Boolean
    Public Cmb_KB(1) As Integer
    Public GNum(3) As Integer
    ''' <summary>
    ''' HoroNumber and HoroCstmNm bound the custom range that Set_Horo_Name scans: entries
    ''' HoroNumber through HoroNumber + HoroCstmNm - 1 of PCData.Horo.
    ''' </summary>
    Public HoroNumber As Integer
    Public HoroCstmNm As Integer
    Public Tab_Sel_Index(8) As Integer
    '*************************************************************************************************************
    Public Blgdata As Wellerex_Data
    Public Chk_Blg As Wellerex_Data
    ''' <summary>
    ''' Horo_C starts with all arrays Nothing; HoroData.Init has to run before Copy or any indexing,
    ''' because Copy clones its current PC first.
    ''' </summary>
    Public Horo_C As HoroData
    Public Horo_Index As Integer
    Public PreKuiNum As Integer
    '*************************************************************************************************************
    Public length As Double, BWidth As Double
    Public cLength As Double, cWidth As Double
    Public W_Wide As Double			 '　水位と杭位置の距離（上載荷重計算時）
    Public Syurui As Integer
    Public Uk_Pos As Integer	   'モデル図出力　上空,後ろ側
    Public PrevT As Integer, PrevY As Integer
    Public T_Pos() As Double, Y_Pos() As Double
    Public T_Prev() As Double, Y_Prev() As Double
    Public T_RealP As Integer, Y_RealP As Integer, T_PrevP As Integer, Y_PrevP As Integer	' 2006/8/1
    Public B_Prev As Boolean
    ''' <summary>
    ''' Module-wide scratch string; Set_Horo_Name overwrites it with the base name it computes, so a
    ''' value stored here does not survive that call.
    ''' </summary>
    Public Moji As String
    '---------------------------------------------------------------
    Public UKEPOS As Boolean
    Public PIR_PATH As String
    Public PIR_FPath As String
    Public PIR_FTitle As String
    Public PIR_SPath As String
    Public PIR_STTLE As String
    Public PIR_CPATH As String

    Public PIR_BPATH As String
    Public PIR_BTitle As String

    Public PIR_CALT As String
    Public PIR_CALP As String

    Public SelPtnB As Integer

    Public frmMainName As String

    Public CmbSW As Integer
    Public CbGSW As Integer

    Public Longes As Single
    Public MD_TXT_SEL_FLG As Boolean
    Public File_Moshiki_Flg As Boolean

    Public HGyo As Integer
    Public HRet As Integer
    Public ChkHoroNumber As Integer
    Public S_K_Index As Integer
    Public S_R_Index As Integer
    Public sw_Snd_Sp As Integer

    Public Msg As String
    Public Title As String

    Public Errs As Integer, ErrIndex As Integer
    Public ErNumber As Integer
    Public ErMsgMoji As String
    Public ErMsgMjDt As String
    Public ErMsgTitl As String
    Public ErMsgPath As String
    Public FHN As Integer
    ''' <summary>
    ''' Nothing means no entries; Set_Er_fg grows it one slot per call and Er_fg_Clear resets it to
    ''' Nothing.
    ''' </summary>
    Public Er_fg() As Error_Event_Custom
    Public sw_KntPos As Integer

    ''' <summary>
    ''' TK has no initialiser here, so its arrays are Nothing until TKData.Init is called on it.
    ''' </summary>
    Public TK As TKData
    Public PIR_TKDT As String
    Public TK_Index As Integer
    Public TK_Joken As Integer
    Public TK_nsw As Integer

    Public cSpc As Spc_Data

    Public pir_newName As String
    Public PIR_TKFD As String
    Public PIR_PrvTL As String
    Public PIR_PrvFD As String
    Public frmBKDsp_Flg As Integer
    Public frmMSK_Flg As Integer
    Public frmErr_Flg As Integer
    Public KUITGTFLG As Integer
    Public KUI_S_FLG As Integer
    Public KUIANYFLG As Integer
    Public EKNCALFLG As Integer
    Public FLG_DrawHoroLngth As Integer = 0
    Public MJ_cskn As String
    Public moFnt As Font
    Public Base_BackColor As Color
    Public ECD As New Dictionary_Event_Custom
    Public Err_Dsp_Flg As Integer
    Public EGD As New Dictionary_Event_CGrid
    Public ZIP_SW As Integer = 0

    '-----------------------------------------------------------------------
    Public Const PROCESS_QUERY_INFORMATION = &H400
    ''' <summary>
    ''' kernel32 declarations for process handles; PROCESS_QUERY_INFORMATION (&amp;H400) is the
    ''' access right a handle from OpenProcess needs before GetExitCodeProcess can read that
    ''' process's exit code.
    ''' </summary>
    Declare Function OpenProcess Lib "kernel32" (ByVal dwDesiredAccess As Long, ByVal bInheritHandle As Long, ByVal dwProcessId As Long) As Long
    Declare Function GetExitCodeProcess Lib "kernel32" (ByVal hProcess As Long, ByRef lpExitCode As Long) As Long

    ''' <summary>user32 の GetDesktopWindow の代わり: 親にするデスクトップのウィンドウはないので 0。</summary>
    Public Function GetDesktopWindow() As Integer
        Return 0
    End Function
    ''' <summary>
    ''' shell32 の ShellExecute の代わり: ファイルや URL を関連付けのプログラム xdg-open（Debian の
    ''' xdg-utils）で開く。起動できれば 33、できなければ 31（SE_ERR_NOASSOC）を返す。
    ''' </summary>
    Public Function ShellExecute(ByVal hWnd As Integer, ByVal lpOperation As String, ByVal lpFile As String, ByVal lpParameters As String, ByVal lpDirectory As String, ByVal nShowCmd As Integer) As Integer
        ' Only lpFile is used, wrapped in double quotes and passed to xdg-open as one argument. 33
        ' is returned as soon as the process starts, whatever xdg-open then does with the file, so
        ' a caller testing for a value above 32 sees success; 31 comes only when Process.Start
        ' itself throws, for example when xdg-open cannot be found.
        Try
            Process.Start("xdg-open", """" & lpFile & """")
        Catch ex As Exception
            Return 31
        End Try
        Return 33
    End Function

    ''' <summary>
    ''' One entry of Er_fg, written by Set_Er_fg: the tab index and the name passed with it.
    ''' </summary>
    Public Structure Error_Event_Custom
        Dim ErTabIdx As Integer
        Dim ErPsName As String
    End Structure
    ''' <summary>
    ''' This and the following Public structures have no Init, so their array fields stay Nothing
    ''' until assigned.
    ''' </summary>
    Public Structure KtlogKuiSunData
        Dim Ns As Integer
        Dim Kuikei As Double
        Dim Atsu() As Double
        Dim a() As Double
        Dim Im() As Double
        Dim z() As Double
        Dim r() As Double
    End Structure
    Public Structure KtlogPCkozaiData
        Dim Ns As Integer
        Dim Name As String
        Dim Kei() As Double
        Dim Aps() As Double
    End Structure
    ''' <summary>
    ''' One PCK entry: X is a distance from the centre line, with X = 0 counted once and any other X
    ''' twice in Cal_HoroShgn; Y is a height compared against PC(7); Aps is an area that
    ''' Cal_HoroShgn refreshes from Kei before use.
    ''' </summary>
    Public Structure PCKozai_Data
        Dim Kei As Double
        Dim Aps As Double
        Dim X As Double
        Dim Y As Double
    End Structure
    Public Structure TKju_PC_Data
        Dim Sykt As Double
        Dim KTkn As Double
        Dim Tfk1 As Double
        Dim Tfk2 As Double
        Dim Hoso As Double
    End Structure
    Public Structure TifukuData
        Dim Hantei As Integer
        Dim Haba_u As Double
        Dim Haba_d As Double
        Dim HosoAtsu As Double
        Dim Pattern As Integer
    End Structure
    Public Structure UkeLenData
        Dim a As Double
        Dim b As Double
        Dim c As Double
    End Structure
End Module
