' 外部プログラム PirMatrix.exe（解析・照査エンジン）のスタンドイン。
' 本体が PIR_PATH でファイル名だけで起動する（引数なし・カレントフォルダ = PIR_PATH）。
' 読む : CAL_DATA（3行目 = 結果番号 i）、PIR_MDL<i>（PirCreateData.exe が書いた検討杭列のモデル）
' 書く : CAL_FLG.DAT（0:正常 2:計算エラー）、通常計算（$計算の種類 = 0）では kekka<i>.dat と HKY_KG<i>.csv
' 計算方法：鉛直力・水平力は杭に等分し、杭の横抵抗は Chang の式（杭頭固定・突出杭）、
' 支持力は Meyerhof の式（港湾基準の簡易式）で求める。
Imports System.Globalization

Friend Module PirMatrix
    Private ReadOnly Enc As Text.Encoding = Text.Encoding.GetEncoding("Shift-JIS")
    Private ReadOnly IC As CultureInfo = CultureInfo.InvariantCulture

    Sub Main()
        Dim i As Integer = CInt(Val(File.ReadAllLines("CAL_DATA", Enc)(2)))
        Dim flg As Integer
        Try
            flg = Cal_Run(i)
        Catch ex As Exception
            Console.Error.WriteLine(ex.Message)
            flg = 2
        End Try
        File.WriteAllText("CAL_FLG.DAT", flg & Environment.NewLine, Enc)
    End Sub

    ''' <summary>PIR_MDL の1行を数値の配列に</summary>
    Private Function Nums(ByVal s As String) As Double()
        Return s.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries).Select(Function(x) Double.Parse(x, IC)).ToArray()
    End Function

    ''' <summary>右詰め固定幅（整数）</summary>
    Private Function I_(ByVal v As Integer, ByVal w As Integer) As String
        Return CStr(v).PadLeft(w)
    End Function

    ''' <summary>右詰め固定幅（小数3桁）</summary>
    Private Function D_(ByVal v As Double, ByVal w As Integer) As String
        Return v.ToString("0.000", IC).PadLeft(w)
    End Function

    ''' <summary>カンマ区切り1行</summary>
    Private Function C_(ParamArray v() As Double) As String
        Return String.Join(",", v.Select(Function(x) x.ToString("0.######", IC)))
    End Function

    ''' <summary>結果番号 i の計算。戻り値は CAL_FLG.DAT の値。</summary>
    Private Function Cal_Run(ByVal i As Integer) As Integer
        Dim M() As String = File.ReadAllLines("PIR_MDL" & i, Enc)
        Dim h1() As Double = Nums(M(0))
        If h1(0) <> 0 Then Return 0                 '影響線計算：結果ファイルは PirEffect.exe が作る
        Dim sek As Integer = CInt(h1(1)), jfk As Integer = CInt(h1(2)), cnt As Integer = CInt(h1(3))
        Dim knt() As Double = Nums(M(1)), ptn() As Double = Nums(M(2)), V() As Double = Nums(M(3)), H() As Double = Nums(M(4))
        Dim mt() As Double = Nums(M(5)), gf() As Double = Nums(M(6))
        Dim np As Integer = cnt * (jfk + 1)
        Dim pl(np - 1)() As Double, npr As Integer = 0
        For n As Integer = 0 To np - 1
            pl(n) = Nums(M(7 + n))
            If pl(n)(0) = 0 Then npr += 1
        Next n
        If npr = 0 Then Return 2
        Dim hc As Integer = CInt(Val(M(7 + np)))
        Dim gi As Double = If(gf(4) > 0, gf(4), 1.0), gms As Double = If(gf(1) > 0, gf(1), 1.0)

        '杭ごと・状態ごとの断面力と応力度
        Dim sg(np - 1, 13) As Double, ta(np - 1, 13) As Double, sb(np - 1, 13) As Double, mo(np - 1, 13) As Double
        Dim dx(np - 1, 13) As Double, bt(np - 1) As Double, dmx(13) As Double
        Dim nn(13) As Double, hh(13) As Double
        For j As Integer = 0 To 13
            nn(j) = V(j) / npr
            hh(j) = Math.Abs(H(j)) / npr
        Next j
        For n As Integer = 0 To np - 1
            Dim r() As Double = pl(n)
            If r(0) <> 0 Then Continue For
            Dim dm As Double = r(2) / 1000.0, A As Double = r(5) / 10000.0, Im As Double = r(6) / 100000000.0
            Dim EI As Double = r(4) * 1000000.0 * Im, Z As Double = Im / (dm / 2)
            bt(n) = (r(9) * dm / (4 * EI)) ^ 0.25        'β = (kh·D / 4EI)^(1/4)
            If Double.IsNaN(bt(n)) Or Double.IsInfinity(bt(n)) Or bt(n) <= 0 Then Return 2
            Dim bh As Double = 1 + bt(n) * r(7)          '1 + βh
            For j As Integer = 0 To 13
                mo(n, j) = hh(j) * bh / (2 * bt(n))                              '杭頭モーメント
                dx(n, j) = hh(j) * (bh ^ 3 + 2) / (12 * EI * bt(n) ^ 3) * 1000.0 '杭頭変位（mm）
                sb(n, j) = mo(n, j) / Z / 1000.0
                sg(n, j) = Math.Abs(nn(j)) / A / 1000.0 + sb(n, j)
                ta(n, j) = 2 * hh(j) / A / 1000.0
                dmx(j) = Math.Max(dmx(j), dx(n, j))
            Next j
        Next n

        Using sw As New StreamWriter("kekka" & i & ".dat", False, Enc)
            sw.WriteLine(String.Concat(knt.Select(Function(x) I_(CInt(x), 5))))
            sw.WriteLine(String.Concat(ptn.Select(Function(x) I_(CInt(x), 5))))
            sw.WriteLine(I_(jfk, 11) & I_(cnt, 11))
            sw.WriteLine(I_(0, 11) & D_(3.0, 11) & I_(0, 11))       '根入れ長の照査は βL ≧ 3
            sw.WriteLine(I_(sek, 11))
            Dim skt() As Integer = If(sek >= 2, {1, 1, 1, 1, 0}, {1, 1, 0, 0, 0})
            sw.WriteLine(String.Concat(skt.Select(Function(x) I_(x, 11))))
            For n As Integer = 0 To np - 1
                Dim r() As Double = pl(n)
                sw.WriteLine(I_(CInt(r(0)), 15))
                If r(0) <> 0 Then Continue For
                Dim dm As Double = r(2) / 1000.0, A As Double = r(5) / 10000.0, Z As Double = r(6) / 100000000.0 / (dm / 2)
                Dim fy As Double = {235.0, 315.0, 355.0, 450.0}(CInt(Math.Max(0, Math.Min(3, r(1)))))
                Dim fyd As Double = fy / gms
                Dim Lr As Double = 3 / bt(n)
                '支持力 Ru = 300·N·Ap + 2·N̄·As（kN）
                Dim Rs As Double = 2 * r(11) * Math.PI * dm * r(8), Ru As Double = 300 * r(10) * Math.PI * dm ^ 2 / 4 + Rs
                Dim sa(13) As Double, ra(13) As Double
                sw.WriteLine(I_(If(r(12) = 1, 1, 0), 11))
                For j As Integer = 0 To 13
                    Dim ss As Boolean = (j \ 2 = 1 Or j \ 2 = 3)         'レベル1地震動を含む状態
                    sa(j) = fy / 1.7 * If(ss, 1.5, 1.0)
                    ra(j) = If(nn(j) >= 0, Ru, Rs) / If(ss, 1.5, 2.5)
                    If ptn(j) <= 0 Then Continue For
                    Dim rt As Double = sg(n, j) / sa(j)
                    sw.WriteLine(I_(If(rt > 1, 1, 0), 15) & I_(If(nn(j) >= 0, 0, 1), 15) & D_(rt, 15) & D_(1.0, 15) & D_(dx(n, j), 15))
                    sw.WriteLine(I_(If(Math.Abs(nn(j)) > ra(j), 1, 0), 15) & I_(If(nn(j) >= 0, 0, 1), 15) & D_(ra(j), 15) & D_(Math.Abs(nn(j)), 15) & D_(Math.Abs(nn(j)) / ra(j), 15))
                Next j
                sw.WriteLine(I_(0, 11) & I_(1, 11) & I_(0, 11))            '連結部の照査なし
                sw.WriteLine(D_(0, 11) & D_(Ru, 11) & D_(Ru / 2.5, 11) & D_(Rs / 2.5, 11))
                sw.WriteLine(I_(If(r(8) < Lr, 1, 0), 11) & D_(r(8), 11) & D_(Lr, 11) & D_(3.0, 11))
                If sek = 0 Then
                    sw.WriteLine(D_(r(8), 11))
                    For j As Integer = 0 To 13
                        If ptn(j) <= 0 Then Continue For
                        Dim tx As Double = sa(j) / Math.Sqrt(3)
                        sw.WriteLine(I_(If(sg(n, j) > sa(j) Or ta(n, j) > tx, 1, 0), 11) & I_(If(r(8) < Lr, 1, 0), 11) & I_(0, 11) & I_(0, 11) & I_(0, 11))
                        sw.WriteLine(D_(sa(j), 11) & D_(tx, 11))
                        sw.WriteLine(I_(If(nn(j) >= 0, 0, 1), 11) & D_(sg(n, j), 11) & D_(ta(n, j), 11) & D_(sb(n, j), 11) & D_(ta(n, j), 11))
                        sw.WriteLine(D_(Lr, 11) & D_(Lr, 11))
                    Next j
                Else
                    If sek = 1 Then sw.WriteLine(D_(r(8), 11) & D_(fyd, 11))
                    For s As Integer = 0 To 6
                        If knt(s) <= 0 Then Continue For
                        '工程内で不利な方の状態
                        Dim j As Integer = If(ptn(2 * s + 1) > 0 AndAlso (ptn(2 * s) <= 0 OrElse sg(n, 2 * s + 1) > sg(n, 2 * s)), 2 * s + 1, 2 * s)
                        Dim g() As Double = {gi * sg(n, j) / fyd, gi * Math.Abs(nn(j)) / 1000.0 / (fyd * A), gi * mo(n, j) / 1000.0 / (fyd * Z), gi * hh(j) / 1000.0 / (fyd / Math.Sqrt(3) * A / 2)}
                        sw.WriteLine(String.Concat(skt.Select(Function(x) I_(x, 11))))
                        If sek = 1 Then
                            sw.WriteLine(I_(If(g(0) > 1, 1, 0), 11) & I_(If(r(8) < Lr, 1, 0), 11) & I_(0, 11) & I_(0, 11) & I_(0, 11))
                            sw.WriteLine(D_(g(0), 11) & D_(0, 11))
                            sw.WriteLine(D_(Lr, 11) & D_(Lr, 11))
                            sw.WriteLine(D_(0, 11) & D_(0, 11) & D_(0, 11) & D_(0, 11))   'この照査は行わない
                        Else
                            sw.WriteLine(String.Concat(g.Select(Function(x) I_(If(x > 1, 1, 0), 11))) & I_(0, 11))
                            sw.WriteLine(D_(g(0), 11) & D_(0, 11))
                            sw.WriteLine(D_(g(1), 11) & D_(g(2), 11) & D_(g(3), 11))
                        End If
                    Next s
                End If
            Next n
            '補剛部：杭1本分の水平力を軸力として負担
            sw.WriteLine(I_(hc, 11))
            For n As Integer = 0 To hc - 1
                Dim r() As Double = Nums(M(8 + np + n))
                Dim As_ As Double = Math.PI / 4 * (r(0) ^ 2 - (r(0) - 2 * r(1)) ^ 2)
                Dim fa As Double = {235.0, 315.0, 355.0, 450.0}(CInt(Math.Max(0, Math.Min(3, r(2))))) / 1.7
                For j As Integer = 0 To 13
                    If ptn(j) <= 0 Then Continue For
                    Dim rt As Double = hh(j) * 1000.0 / As_ / (fa * If(j \ 2 = 1 Or j \ 2 = 3, 1.5, 1.0))
                    sw.WriteLine(I_(If(rt > 1, 1, 0), 15) & I_(0, 15) & D_(rt, 15) & D_(1.0, 15) & D_(dmx(j), 15))
                Next j
            Next n
        End Using

        '杭頭補強（コンクリート巻立て）の計算用断面力
        Using sw As New StreamWriter("HKY_KG" & i & ".csv", False, Enc)
            Dim gc0 As Double = If(gf(0) > 0, gf(0), 1.0), gc1 As Double = If(gf(2) > 0, gf(2), 1.0), gs1 As Double = If(gf(3) > 0, gf(3), 1.0)
            sw.WriteLine(C_(sek, jfk, cnt))
            sw.WriteLine(C_(ptn))
            sw.WriteLine(C_(mt(0), mt(1), mt(2), mt(0) / gc0, mt(0) / gc1, mt(1) / gms, mt(1) / gs1))
            sw.WriteLine(C_(mt(0) / 60.0, mt(0) / 3.0, mt(3)))                     'τa ≒ σck/60, σca = σck/3, σsa
            sw.WriteLine(C_(mt(4), mt(5), mt(6)))
            sw.WriteLine(C_(gf(15), gf(16), gf(17)))
            sw.WriteLine(C_(gf(9), gf(10), gf(11)))
            sw.WriteLine(C_(gf(12), gf(13), gf(14)))
            sw.WriteLine(C_(gf(4), gf(5), gf(6), gf(7), gf(8)))
            sw.WriteLine(C_(gf(0), gf(2), gf(1), gf(3)))
            For n As Integer = 0 To np - 1
                Dim r() As Double = pl(n)
                sw.WriteLine(C_(r(0)))
                If r(0) <> 0 Then Continue For
                sw.WriteLine(C_(If(r(12) = 1, 1, 0)))
                If r(12) <> 1 Then Continue For
                sw.WriteLine(C_(r(2) / 1000.0, r(3) / 1000.0))
                sw.WriteLine(C_(r(16) / 1000.0, r(14), r(15), If(r(17) > 0, 200.0 / r(17), 1.0)))
                sw.WriteLine(C_(r(22), r(18), r(23), r(19), r(20), r(21)))
                sw.WriteLine(C_(r(24), r(25), r(24) * r(25)))
                sw.WriteLine(C_(r(26), r(27), r(26) * r(27)))
                Dim z As Double = r(13) - r(15)                                 '杭頭から巻立て下端まで
                For j As Integer = 0 To 13
                    If ptn(j) <= 0 Then Continue For
                    Dim js As Integer = If(j \ 2 = 1 Or j \ 2 = 3, 1, 0)
                    Dim me_ As Double = Math.Abs(mo(n, j) - hh(j) * z)
                    sw.WriteLine(C_(js, js))
                    sw.WriteLine(C_(nn(j), hh(j), me_))
                    sw.WriteLine(C_(nn(j), hh(j), mo(n, j)))
                    sw.WriteLine(C_(nn(j), hh(j), mo(n, j)))
                    sw.WriteLine(C_(dx(n, j)))
                    sw.WriteLine(C_(nn(j), hh(j), me_))
                    sw.WriteLine(C_(dx(n, j)))
                Next j
            Next n
        End Using
        Return 0
    End Function
End Module
