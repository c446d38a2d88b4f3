' 外部プログラム PirCreateData.exe（解析モデル作成）のスタンドイン。
' 本体が PIR_PATH でファイル名だけで起動する（引数なし・カレントフォルダ = PIR_PATH）。
' 読む : CAL_DATA（3行目 = 結果番号 i）、PIR_WIN.CAL、あれば PIR_KUI.ANY・PIR_KuiPST.pPST
' 書く : CHK_DAT<i>（杭データのチェック結果 6行）、PIR_MDL<i>（PirMatrix.exe へ渡す検討杭列のモデル）
Imports System.Globalization

Friend Module PirCreateData
    Private ReadOnly Enc As Text.Encoding = Text.Encoding.GetEncoding("Shift-JIS")
    Private L() As String
    ''' <summary>鉄筋コンクリートの単位体積重量（kN/m3）</summary>
    Private Const GmRC As Double = 24.5

    Sub Main()
        Dim i As Integer = CInt(Val(File.ReadAllLines("CAL_DATA", Enc)(2)))
        ' 前回の結果が残らないよう先に消す（失敗時は PirMatrix が CAL_FLG=2 を書く）
        File.Delete("CHK_DAT" & i)
        File.Delete("PIR_MDL" & i)
        Try
            L = File.ReadAllLines("PIR_WIN.CAL", Enc)
            Make_Model(i)
        Catch ex As Exception
            Console.Error.WriteLine(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' 結果番号 i（0:平行1 1:平行2 2:直角1 3:直角2）の検討杭列を入力から組み立て、CHK_DAT と PIR_MDL を書く。
    ''' </summary>
    Private Sub Make_Model(ByVal i As Integer)
        Dim k As Integer = {1, 3, 0, 2}(i)          '検討方向スイッチの番号（0:直角1 1:平行1 2:直角2 3:平行2）
        Dim hei As Boolean = (i < 2)                '法線平行方向
        Dim kc0 As Integer = CInt(F(Find("法線平行方向の杭の列数"), 0))
        Dim kc1 As Integer = CInt(F(Find("法線直角方向の杭の列数"), 0))

        '検討位置（杭列番号・重複）
        Dim pk As String = If(hei, "法線平行方向の検討位置", "法線直角方向の検討位置")
        Dim p As Integer = Find(pk)
        If i Mod 2 = 1 Then p = Find(pk, p + 1)
        Dim idx As Integer = CInt(F(p, 1)), jfk As Integer = CInt(F(p, 2))
        Dim cnt As Integer = If(hei, kc0, kc1)

        '検討条件 → 工程 Knt と荷重状態 ptn（→・← の組）
        Dim knt(6) As Integer, ptn(13) As Integer
        Dim pat As Integer = Find("検討条件")
        Dim gHk As Integer = CInt(F(Find("検討する荷重方向の設定"), k)), gKt As Integer = CInt(F(Find("検討する荷重方向"), k))
        For s As Integer = 0 To 6
            knt(s) = CInt(F(pat + 1 + s, k))
            If s = 0 Or s = 4 Or s = 5 Then
                ptn(2 * s) = knt(s)
            Else
                If gHk = 0 Or gKt = 0 Then ptn(2 * s) = knt(s)
                If gHk = 0 Or gKt <> 0 Then ptn(2 * s + 1) = knt(s)
            End If
        Next s

        '上部工自重を検討杭列で負担（桟橋全体を杭列数で等分）
        Dim bl As Double = F(Find("平面形状　延長"), 0), bw As Double = F(Find("平面形状　幅"), 0)
        Dim dw As Double = F(Find("上部工下端高"), 0)
        Dim nfr As Integer = Math.Max(If(hei, kc1, kc0), 1)
        Dim W As Double = GmRC * (F(Find("上部工天端高"), 0) - dw) * bl * bw / nfr
        Dim btr As Double = If(hei, bw, bl) / nfr    '負担幅
        Dim sek As Integer = CInt(F(Find("照査方法"), 0))
        '設計震度：港湾基準（2,3）は1行目、それ以外は3行目（H11）
        Dim js As Integer = Find("設計震度")
        If sek < 2 Then js = Find("設計震度", Find("設計震度", js + 1) + 1)
        Dim khs As Double = F(js, k)

        '他外力（状態ごとの集中荷重・等変分布荷重の合計）
        Dim title() As String = {"他外力（法線直角方向１）", "他外力（法線平行方向１）", "他外力（法線直角方向２）", "他外力（法線平行方向２）"}
        Dim c0() As Integer = {0, 1, 3, 5, 7, 8, 9}
        Dim V(13) As Double, H(13) As Double
        For j As Integer = 0 To 13
            If ptn(j) <= 0 Then Continue For
            Dim s As Integer = j \ 2, dr As Integer = j Mod 2
            Dim n As Integer = Find(title(k))
            For q As Integer = 0 To c0(s) + dr
                n = Find("モーメント荷重", n + 1)
            Next q
            V(j) = W
            Dim pp As Double = Double.NaN, pq As Double
            For n = n + 1 To L.Length - 1
                Dim ky As String = Key(L(n))
                If ky = "モーメント荷重" OrElse ky.StartsWith("他外力") OrElse ky = "杭本数の設定" Then Exit For
                If ky = "作用位置・鉛直力・水平力・モーメント" Then
                    V(j) += F(n, 1)
                    H(j) += F(n, 2)
                ElseIf ky = "作用位置・作用荷重" Then
                    '台形公式で積分し負担幅を掛ける
                    If Not Double.IsNaN(pp) Then V(j) += (F(n, 1) + pq) / 2 * (F(n, 0) - pp) * btr
                    pp = F(n, 0) : pq = F(n, 1)
                End If
            Next n
            If s = 1 Or s = 3 Then H(j) += (1 - 2 * dr) * khs * W          'レベル1地震動：震度法
            If s = 4 Then H(j) += F(Find("牽引力及び牽引時の考え方"), k \ 2)
            If s = 5 Then H(j) += F(Find("接岸力及び接岸時の考え方"), k \ 2)
        Next j

        '杭ブロックの先頭行
        Dim hdr(kc0, kc1) As Integer
        p = Find("杭寸法・補強・土質条件")
        For a As Integer = 1 To kc0
            For b As Integer = 1 To kc1
                p = Find("杭　平", p + 1)
                hdr(a, b) = p
            Next b
        Next a
        Dim any() As String = If(File.Exists("PIR_KUI.ANY"), File.ReadAllLines("PIR_KUI.ANY", Enc), Nothing)

        Dim chk(5) As Integer, det(5) As String
        Dim pil As New List(Of String)
        For jj As Integer = 0 To jfk
            For kk As Integer = 0 To cnt - 1
                Dim a As Integer = If(hei, kk + 1, idx + 1 + jj), b As Integer = If(hei, idx + 1 + jj, kk + 1)
                Dim ca As Integer = Cpy("杭寸法", a)          '杭寸法（任意断面も）を取る行
                If a > kc0 Or b > kc1 OrElse F(Find("杭全長", hdr(ca, b)), 0) <= 0 Then
                    pil.Add("1")                        '杭なし
                    Continue For
                End If
                Dim h0 As Integer = hdr(Cpy("杭補強・補修", a), b), hs As Integer = hdr(ca, b)
                Dim D As Double = F(Find("杭径", hs), 0), t As Double = F(Find("肉厚（接合より上）", hs), 0)
                Dim As0 As Double = Math.PI / 4 * (D ^ 2 - (D - 2 * t) ^ 2) / 100.0        'cm2
                Dim Is0 As Double = Math.PI / 64 * (D ^ 4 - (D - 2 * t) ^ 4) / 10000.0     'cm4
                If any IsNot Nothing Then
                    '任意断面：杭幅と最上段の断面積・断面二次モーメント（面内）
                    Dim sv() As String = L
                    L = any
                    Dim q As Integer = Find("杭　平", 0)
                    For r As Integer = 2 To (ca - 1) * kc1 + b
                        q = Find("杭　平", q + 1)
                    Next r
                    D = F(Find("杭幅(mm)", q), 0)
                    As0 = F(Find("断面積(cm2)", q), 0)
                    Is0 = F(Find("断面二次モーメント－面内(cm4)", q), 0)
                    L = sv
                End If

                '土質条件（第1層上端 = 海底面）
                Dim ds As Integer = Find("土質条件", hdr(Cpy("土質条件－法線平行方向", a), Cpy("土質条件－法線直角方向", b)))
                Dim np As Integer = CInt(F(ds + 1, 0))
                Dim el(np + 1) As Double, nv(np + 1) As Double, kh As Double = 0
                For g As Integer = 1 To np
                    ds = Find("土層標高", ds + 1)
                    el(g) = F(ds, 0)
                    nv(g) = F(Find("N値", ds), 0)
                    If g = 1 Then kh = F(Find("地盤反力係数", ds), 0, 21)
                Next g
                If kh <= 0 And np > 0 Then kh = 1500.0 * nv(1)     'kh = 0.15N（kgf/cm3）
                Dim ume As Double = F(Find("埋め込み長＆突出長", hdr(Cpy("杭頭部", a), b)), 0)
                Dim tip As Double = dw + ume - F(Find("杭全長", hs), 0)
                Dim gl As Double = If(np > 0, el(1), dw)
                '先端の N 値と根入れ区間の平均 N 値（層厚の重み付き）
                Dim ntp As Double = 0, sn As Double = 0, sl As Double = 0
                For g As Integer = 1 To np
                    If el(g) >= tip Then ntp = nv(g)
                    Dim seg As Double = el(g) - Math.Max(If(g < np, el(g + 1), tip), tip)
                    If seg > 0 Then sn += nv(g) * seg : sl += seg
                Next g

                If chk(0) = 0 And D <= 0 Then chk(0) = 2 : det(0) = Det_Str(0, a, b)
                If chk(0) = 0 And (t <= 0 Or 2 * t >= D) And any Is Nothing Then chk(0) = 3 : det(0) = Det_Str(0, a, b)
                If chk(1) = 0 And np = 0 Then chk(1) = 1 : det(1) = Det_Str(0, a, b)
                If chk(1) = 0 And np > 0 And kh <= 0 Then chk(1) = 4 : det(1) = Det_Str(0, a, b)

                pil.Add(Ln(0, F(Find("杭種類（接合より上）", hs), 0), D, t, F(Find("鋼管杭のヤング係数", hs), 0), As0, Is0,
                           Math.Max(dw - gl, 0), gl - tip, kh, ntp, If(sl > 0, sn / sl, 0), F(Find("補強の有無", h0), 0), dw + ume,
                           F(Find("補強位置　上限", h0), 0), F(Find("補強位置　下限", h0), 0), F(Find("版厚　コンクリート", h0), 0),
                           F(Find("補強材のヤング係数", h0), 0), F(Find("鉄筋本数*", h0), 0), F(Find("有効かぶり*", h0), 0),
                           F(Find("スタッド　軸径*", h0), 0), F(Find("スタッド　高さ*", h0), 0), F(Find("鉄筋径の設定*", h0), 0),
                           F(Find("鉄筋径の設定*", h0), 1), F(Find("スタッドの設定*", h0), 0), F(Find("スタッドの設定*", h0), 1),
                           F(Find("スタッドの設定*", h0) + 1, 0), F(Find("スタッドの設定*", h0) + 1, 1)))
            Next kk
        Next jj

        '補剛部（ストラット）：法線直角方向の検討列に設置された部材
        Dim hog As New List(Of String)
        If Not hei And File.Exists("PIR_KuiPST.pPST") Then
            Dim row As Integer = 0, kei As Double = -1
            For Each s As String In File.ReadAllLines("PIR_KuiPST.pPST", Enc)
                Dim ky As String = Key(s)
                If ky = "ストラット部材設置数" Then row += 1
                If row <> idx + 1 Then Continue For
                If ky = "杭径" Then kei = Val(Mid(s, 1, 11))
                If ky = "肉厚" And kei >= 0 Then hog.Add(kei & " " & Val(Mid(s, 1, 11))) : kei = -1
                If ky = "鋼材種類" Then hog(hog.Count - 1) &= " " & Val(Mid(s, 1, 11))
            Next s
        End If

        Using sw As New StreamWriter("CHK_DAT" & i, False, Enc)
            For c As Integer = 0 To 5
                sw.WriteLine(CStr(chk(c)).PadLeft(11) & det(c))
            Next c
        End Using

        '物性・部分係数（杭頭補強の計算用）
        Dim mt As Integer = Find("鉄筋コンクリートの設計基準強度（N/mm2）"), ec As Integer = Find("上部工コンクリートのヤング係数（kN/mm2）")
        Dim m1 As Integer = Find("材料係数"), gi As Integer = Find("構造物係数"), b1 As Integer = Find("部材係数")
        Dim m2 As Integer = Find("材料係数", m1 + 1), b2 As Integer = Find("部材係数", b1 + 1)
        Using sw As New StreamWriter("PIR_MDL" & i, False, Enc)
            sw.WriteLine(Ln(CInt(F(Find("計算の種類"), 0)), sek, jfk, cnt))
            sw.WriteLine(String.Join(" ", knt))
            sw.WriteLine(String.Join(" ", ptn))
            sw.WriteLine(Ln(V))
            sw.WriteLine(Ln(H))
            sw.WriteLine(Ln(F(mt, 0), F(mt, 1), F(mt, 2), F(mt, 3), F(mt, 4), F(ec, 1), F(ec, 2)))
            sw.WriteLine(Ln(F(m1, 0), F(m1, 1), F(m2, 0), F(m2, 1), F(gi, 0), F(gi, 1), F(gi, 2), F(gi, 3), F(gi, 4),
                            F(b1, 0), F(b1, 1), F(b1, 2), F(b2, 0), F(b2, 1), F(b2, 2), F(b2 + 1, 0), F(b2 + 1, 1), F(b2 + 1, 2)))
            For Each s As String In pil
                sw.WriteLine(s)
            Next s
            sw.WriteLine(hog.Count)
            For Each s As String In hog
                sw.WriteLine(s)
            Next s
        End Using
    End Sub

    ''' <summary>CHK_DAT の詳細文字列（項目1桁・行2桁・平行方向列2桁・直角方向列2桁）</summary>
    Private Function Det_Str(ByVal dn As Integer, ByVal a As Integer, ByVal b As Integer) As String
        Return ("0" & dn.ToString("00") & a.ToString("00") & b.ToString("00")).PadLeft(11)
    End Function

    ''' <summary>行のラベル（"$" または "&amp;" の後、半角空白まで）</summary>
    Private Function Key(ByVal s As String) As String
        Dim p As Integer = s.IndexOf("$"c)
        If p < 0 Then p = s.IndexOf("&"c)
        If p < 0 Then Return ""
        Dim t As String = s.Substring(p + 1)
        Dim q As Integer = t.IndexOf(" "c)
        Return If(q < 0, t, t.Substring(0, q))
    End Function

    ''' <summary>コピーのスイッチ k が 0 なら全杭が使う列番号（番号 + 1）、それ以外は n</summary>
    Private Function Cpy(ByVal k As String, ByVal n As Integer) As Integer
        Dim c As Integer = Find(k)
        Return If(F(c, 0) = 0, CInt(F(c, 1)) + 1, n)
    End Function

    ''' <summary>st 行目以降でラベルが k の最初の行（末尾 "*" は前方一致）。見つからなければ例外。</summary>
    Private Function Find(ByVal k As String, Optional ByVal st As Integer = 0) As Integer
        For n As Integer = st To L.Length - 1
            Dim ky As String = Key(L(n))
            If ky = k OrElse (k.EndsWith("*") AndAlso ky.StartsWith(k.TrimEnd("*"c))) Then Return n
        Next n
        Throw New InvalidDataException("PIR_WIN.CAL: $" & k)
    End Function

    ''' <summary>n 行目の c 番目の固定幅（w 桁）数値</summary>
    Private Function F(ByVal n As Integer, ByVal c As Integer, Optional ByVal w As Integer = 11) As Double
        Return Val(Mid(L(n), 1 + c * w, w))
    End Function

    ''' <summary>数値を空白区切りの1行に（インバリアント書式）</summary>
    Private Function Ln(ParamArray v() As Double) As String
        Return String.Join(" ", v.Select(Function(x) x.ToString("R", CultureInfo.InvariantCulture)))
    End Function
End Module
