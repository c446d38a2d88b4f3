'**********************************************************************************
'   PirERES.exe のスタンドイン
'
'   本物の PirERES.exe（加速度応答スペクトル計算プログラム）の代わり。
'   設計震度の算定画面 frmShindo から、カレントフォルダ (PIR_PATH) で起動される。
'
'   入力：wave.dat（FILE_IO_WV.OpneFile_wav が書く）
'         1 行目  時間間隔 Time_I, 減衰定数 Gensui, 倍率 max_Ag（各 11 桁）
'         2 行目以降  加速度波形（1 行 1 データ、×max_Ag で gal）
'   出力：wave.csj（応答スペクトル）
'         1 行目  点数 np（11 桁）
'         以降 np 行  周期 T (s), 加速度応答 Sa (gal)（各 11 桁, ##0.000）
'
'   計算法：1 自由度系の線形応答を Newmark-β 法（平均加速度法 β=1/4, γ=1/2）で
'           時刻歴計算し、絶対加速度の最大値を Sa とする。減衰定数は wave.dat の
'           Gensui（0 のときは 0.05）。周期は 0.1～10 秒（グラフの範囲）を対数等分。
'**********************************************************************************
Option Explicit On
Imports System.Math

Module PirERES

    Const T_MIN As Double = 0.1         ' 周期の下限 (s)
    Const T_MAX As Double = 10.0        ' 周期の上限 (s)
    Const T_NUM As Integer = 201        ' 周期の点数

    Function Main() As Integer
        Dim dt, h, fac As Double
        Dim ag As New List(Of Double)
        Dim line As String

        Try
            Using sr As New StreamReader("wave.dat")
                line = sr.ReadLine()
                dt = Val(Mid(line, 1, 11))
                h = Val(Mid(line, 12, 11))
                fac = Val(Mid(line, 23, 11))
                Do While sr.Peek() <> -1
                    line = Trim(sr.ReadLine())
                    If line <> "" Then ag.Add(Val(line) * fac)
                Loop
            End Using
        Catch ex As Exception
            Console.Error.WriteLine("PirERES: wave.dat を読めません: " & ex.Message)
            Return 1
        End Try

        If dt <= 0 Or ag.Count = 0 Then
            Console.Error.WriteLine("PirERES: 時間間隔または波形データがありません")
            Return 1
        End If
        If h <= 0 Then h = 0.05

        Using sw As New StreamWriter("wave.csj", False)
            sw.WriteLine(Fmt(T_NUM, "#0"))
            For i As Integer = 0 To T_NUM - 1
                Dim T As Double = T_MIN * (T_MAX / T_MIN) ^ (i / (T_NUM - 1))
                sw.WriteLine(Fmt(T, "##0.000") & Fmt(Sa_Newmark(ag, dt, T, h), "##0.000"))
            Next
        End Using
        Return 0
    End Function

    ''' <summary>
    ''' 周期 T・減衰定数 h の 1 自由度系（質量 1）の最大絶対加速度を Newmark-β 法
    ''' （平均加速度法）の増分形で求める。
    ''' </summary>
    Function Sa_Newmark(ag As List(Of Double), dt As Double, T As Double, h As Double) As Double
        Const beta As Double = 0.25
        Const gam As Double = 0.5
        Dim w As Double = 2 * PI / T
        Dim k As Double = w * w
        Dim c As Double = 2 * h * w
        Dim u As Double = 0, v As Double = 0
        Dim a As Double = -ag(0)                 ' 初期加速度 ü0 = p0 - c·v0 - k·u0
        Dim kh As Double = k + gam / (beta * dt) * c + 1 / (beta * dt * dt)
        Dim ca As Double = 1 / (beta * dt) + gam / beta * c
        Dim cb As Double = 1 / (2 * beta) + dt * (gam / (2 * beta) - 1) * c
        Dim smax As Double = Abs(c * v + k * u)
        Dim du, dv, da As Double

        For i As Integer = 1 To ag.Count - 1
            Dim dp As Double = -(ag(i) - ag(i - 1)) + ca * v + cb * a
            du = dp / kh
            dv = gam / (beta * dt) * du - gam / beta * v + dt * (1 - gam / (2 * beta)) * a
            da = du / (beta * dt * dt) - v / (beta * dt) - a / (2 * beta)
            u += du : v += dv : a += da
            ' 絶対加速度 ü + üg = -(c·v + k·u)
            If Abs(c * v + k * u) > smax Then smax = Abs(c * v + k * u)
        Next
        Return smax
    End Function

    ''' <summary>数値を書式 fmt で 11 桁右詰めにする。</summary>
    Function Fmt(v As Double, f As String) As String
        Return Format(v, f).PadLeft(11)
    End Function

End Module
