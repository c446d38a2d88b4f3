' 外部プログラム PirEffect.exe（クレーン荷重の影響線計算）のスタンドイン。
' 本体（frmTKList）が PIR_PATH でファイル名だけで起動する（引数なし・カレントフォルダ = PIR_PATH）。
' 読む : CAL_DATA（3行目 = 結果番号 d）、EKN_DATA（3行目 = 荷重番号 II、4行目 = 状態番号 JJ）、
'        TK_Data.csv（車輪の位置と荷重、最終行の1番目 = 検討位置）、PIR_WIN.CAL（杭間隔）
' 書く : cs_ek<d><II><JJ>.csw（設計荷重と載荷位置表）、fb_sss<s><d>.csw（sw_EK_Cal≠0 のとき cj_sss、s = 0:鉛直 1:水平）
' 計算方法：検討位置の杭を支点とする左右の単純梁（端部は片持ち）の支点反力の影響線に車輪列を載せる。
Imports System.Globalization

Friend Module PirEffect
    Private ReadOnly Enc As Text.Encoding = Text.Encoding.GetEncoding("Shift-JIS")

    Sub Main()
        Dim d As Integer = CInt(Val(File.ReadAllLines("CAL_DATA", Enc)(2)))
        Dim ek() As String = File.ReadAllLines("EKN_DATA", Enc)
        Dim tk() As String = File.ReadAllLines("TK_Data.csv", Enc)
        Dim cal() As String = File.ReadAllLines("PIR_WIN.CAL", Enc)

        '支点（杭）位置：法線直角方向の検討は法線平行方向の杭間隔、法線平行方向の検討は法線直角方向の杭間隔の欄（本体は端からの位置を書く）
        Dim sp As New List(Of Double)
        Dim p As Integer = Array.FindIndex(cal, Function(s) s.EndsWith(If(d >= 2, "$法線平行方向の杭間隔", "$法線直角方向の杭間隔"))) + 1
        Do While Not cal(p).Contains("$")
            sp.Add(Val(cal(p)))
            p += 1
        Loop
        Dim np As Integer = sp.Count - 1
        Dim x(np) As Double                         'x(0..np-1) = 支点、x(np) = 全長
        For q As Integer = 0 To np
            x(q) = sp(q)
        Next q

        '車輪列 th(VH + 2·Rp)：Rp = 1 は向きを反転
        Dim ln As Double = Val(Mid(tk(1), 1, 11)), ns As Integer = Math.Min(CInt(Val(Mid(tk(1), 23, 11))), 51)
        Dim eks As Integer = CInt(Val(Mid(tk(0), 34, 11)))
        Dim ps As Integer = Math.Max(0, Math.Min(np - 1, CInt(Val(Mid(tk(2 + CInt(Val(Mid(tk(1), 23, 11)))), 1, 11)))))
        Dim tx(3, ns - 1) As Double, tp(3, ns - 1) As Double
        For w As Integer = 0 To ns - 1
            For vh As Integer = 0 To 1
                tx(vh, w) = Val(Mid(tk(2 + w), 1, 11))
                tp(vh, w) = Val(Mid(tk(2 + w), 12 + 11 * vh, 11))
                tx(vh + 2, w) = ln - Val(Mid(tk(1 + ns - w), 1, 11))
                tp(vh + 2, w) = Val(Mid(tk(1 + ns - w), 12 + 11 * vh, 11))
            Next vh
        Next w

        '載荷位置：各車輪を支点上に置く
        Dim qp As New List(Of Double), rp As New List(Of Integer)
        For r As Integer = 0 To 1
            For w As Integer = 0 To ns - 1
                If qp.Count < 50 Then qp.Add(x(ps) - tx(2 * r, w)) : rp.Add(r)
            Next w
        Next r

        Dim o As New List(Of String) From {Cs(ln, eks)}
        For t As Integer = 0 To 3
            o.Add(CStr(ns))
            For w As Integer = 0 To ns - 1
                o.Add(Cs(tx(t, w), tp(t, w)))
            Next w
        Next t
        For vh As Integer = 0 To 1
            Dim tot(qp.Count - 1) As Double
            Dim blk As New List(Of String)
            For sf As Integer = 0 To 1
                blk.Add("1")
                blk.Add(Cs(qp.Count, Rng(x, ps, sf, 1) - Rng(x, ps, sf, 0)))
                For l As Integer = 0 To qp.Count - 1
                    Dim t As Integer = vh + 2 * rp(l)
                    blk.Add(Cs(ns, qp(l), rp(l)))
                    For w As Integer = 0 To ns - 1
                        '支点上の車輪は左側の部材にだけ数える
                        Dim e As Double = If(sf = 1 And qp(l) + tx(t, w) = x(ps), 0, Eik(x, ps, sf, qp(l) + tx(t, w)))
                        blk.Add(Cs(qp(l) + tx(t, w), e, e * tp(t, w)))
                        tot(l) += e * tp(t, w)
                    Next w
                Next l
            Next sf
            o.Add(Cs(If(tot.Length > 0, tot.Max(), 0)))
            o.AddRange(blk)
        Next vh
        File.WriteAllLines("cs_ek" & d & CInt(Val(ek(2))).ToString("00") & CInt(Val(ek(3))).ToString("00") & ".csw", o, Enc)

        '影響線図：支点ごとに左右の部材
        For s As Integer = 0 To 1
            o = New List(Of String) From {CStr(2 * np)}
            For q As Integer = 0 To np - 1
                For sf As Integer = 0 To 1
                    Dim lo As Double = Rng(x, q, sf, 0), hi As Double = Rng(x, q, sf, 1)
                    o.Add(Cs(x(q), 6))
                    o.Add(Cs(0, 0)) : o.Add(Cs(lo, 0)) : o.Add(Cs(lo, Eik(x, q, sf, lo)))
                    o.Add(Cs(hi, Eik(x, q, sf, hi))) : o.Add(Cs(hi, 0)) : o.Add(Cs(x(np), 0))
                Next sf
            Next q
            File.WriteAllLines(If(eks = 0, "fb_sss", "cj_sss") & s & d & ".csw", o, Enc)
        Next s
    End Sub

    ''' <summary>支点 q の左（sf=0）・右（sf=1）部材の始点（e=0）・終点（e=1）</summary>
    Private Function Rng(ByVal x() As Double, ByVal q As Integer, ByVal sf As Integer, ByVal e As Integer) As Double
        Dim n As Integer = q + sf + e - 1
        Return If(n < 0, 0, x(n))
    End Function

    ''' <summary>支点 q の反力の影響線値（部材 sf 上の位置 xx）。端部の片持ちは 1。</summary>
    Private Function Eik(ByVal x() As Double, ByVal q As Integer, ByVal sf As Integer, ByVal xx As Double) As Double
        Dim lo As Double = Rng(x, q, sf, 0), hi As Double = Rng(x, q, sf, 1)
        If xx < lo Or xx > hi Or hi <= lo Then Return 0
        If (sf = 0 And q = 0) Or (sf = 1 And q = x.Length - 2) Then Return 1
        Return If(sf = 0, xx - lo, hi - xx) / (hi - lo)
    End Function

    ''' <summary>カンマ区切り1行</summary>
    Private Function Cs(ParamArray v() As Double) As String
        Return String.Join(",", v.Select(Function(a) a.ToString("0.######", CultureInfo.InvariantCulture)))
    End Function
End Module
