' Checks circular piles that carry a ring of bars against several load patterns, either picking
' the first bar-table index that passes or evaluating a fixed one. Cal_KuiHky fills the module
' tables i_kei and d_kei, then hands data set HKhn(sw) to one of two drivers chosen by Sekkei.
' Each driver walks the piles, sets their geometry, computes the per-pattern Std ratios once, and
' then runs the calculation and its pass test for each table index in turn. The Kyoy path solves
' for an angle from Cal_er using bisection helpers, then gets moments and stresses from closed
' forms. The Genk path integrates the section in strips (CoNc) and bar points (RbAr, or a closed
' form for a ring) inside nested bisections on depth and curvature. All results are written back
' through array elements into HKhn(sw).Pil(k).Hky(i).
Option Explicit On
Module Cal_Hky
    ''' <summary>
    ''' HKhn holds four independent data sets addressed by sw (0 to 3). Every driver works only on
    ''' HKhn(sw). Set_Std_Kyd_Gnk reads material values straight from HKhn(sw), so the sw it
    ''' receives must be the set that owns the pile.
    ''' </summary>
    Public HKhn(3) As Hky_Shgn_Data
    ''' <summary>
    ''' i_kei and d_kei are parallel tables filled by Set_Kei. A table index p (0 to 9) selects one
    ''' integer size and its decimal counterpart: i_kei feeds the cover c and fai, and d_kei feeds
    ''' the bar area.
    ''' </summary>
    Public i_kei() As Integer
    Public d_kei() As Double
    ''' <summary>
    ''' Rebuilds both tables from scratch on every call, which is why Cal_KuiHky calls it before any
    ''' calculation. The entries are listed in ascending order, so the drivers' search from p = 0
    ''' upward tries the smallest size first.
    ''' </summary>
    Public Sub Set_Kei()

        ReDim i_kei(9)
        ReDim d_kei(9)
        Dim c_cnt As Integer
        c_cnt = 0

        i_kei(c_cnt) = 13 : d_kei(c_cnt) = 12.7 : c_cnt += 1
        i_kei(c_cnt) = 16 : d_kei(c_cnt) = 15.9 : c_cnt += 1
        i_kei(c_cnt) = 19 : d_kei(c_cnt) = 19.1 : c_cnt += 1
        i_kei(c_cnt) = 22 : d_kei(c_cnt) = 22.2 : c_cnt += 1
        i_kei(c_cnt) = 25 : d_kei(c_cnt) = 25.4 : c_cnt += 1
        i_kei(c_cnt) = 29 : d_kei(c_cnt) = 28.6 : c_cnt += 1
        i_kei(c_cnt) = 32 : d_kei(c_cnt) = 31.8 : c_cnt += 1
        i_kei(c_cnt) = 35 : d_kei(c_cnt) = 34.9 : c_cnt += 1
        i_kei(c_cnt) = 38 : d_kei(c_cnt) = 38.1 : c_cnt += 1
        i_kei(c_cnt) = 41 : d_kei(c_cnt) = 41.3 : c_cnt += 1

    End Sub

    'コンクリートの断面力
    Public Sub CoNc(Nb As Double, R As Double, R0 As Double, e As Double, Xb As Double,
                    Xk1 As Double, Ecy As Double, Ecu As Double, Fcd As Double, ByRef Sum1 As Double, ByRef Sum2 As Double)

        Dim N As Integer
        Dim dB As Double
        Dim Bp As Double
        Dim R2 As Double
        Dim R02 As Double
        Dim Y As Double
        Dim Eg As Double
        Dim SgCo As Double

        ' Splits the compressed depth Xb below the top fibre (y = R) into Nb equal strips and
        ' evaluates each at its mid-height Y. Strain is linear: zero at y = R − Xb and Ecu at the
        ' top. Stress follows a parabola up to Ecy and stays at Xk1·Fcd beyond it. Sum1 is the
        ' resultant and Sum2 its moment about y = e. Xb must not exceed 2R, or Y falls below −R
        ' and the square root receives a negative argument.
        dB = Xb / Nb
        R2 = R * R
        R02 = R0 * R0
        Sum1 = 0.0
        Sum2 = 0.0

        For N = 1 To Nb
            Y = R - Xb + (N - 0.5) * dB
            ' Example: with Xb = 0.4 and Ecu = 0.0035, a strip 0.1 below the top has Y − R + Xb =
            ' 0.3, giving strain 0.0035·0.3/0.4 = 0.002625.
            Eg = Ecu / Xb * (Y - R + Xb)

            If Eg = 0.0 Or Eg < Ecy Then
                ' Example: Eg = Ecy/2 gives (1/2)(2 − 1/2) = 0.75, so the strip carries
                ' 0.75·Xk1·Fcd. At Eg = Ecy both branches give Xk1·Fcd, so the stress curve is
                ' continuous.
                SgCo = Xk1 * Fcd * Eg / Ecy * (2 - Eg / Ecy)
            Else
                SgCo = xk1 * Fcd
            End If
            ' Width is the outer-circle chord minus the inner-circle chord while the strip crosses
            ' the hole of radius R0; outside the hole the full outer chord counts.
            If Math.Abs(Y) <= R0 Then
                BP = 2 * (Math.Sqrt(R2 - Y * Y) - Math.Sqrt(R02 - Y * Y)) * dB
            Else
                BP = 2 * Math.Sqrt(R2 - Y * Y) * dB
            End If
            Sum1 = Sum1 + SgCo * Bp
            Sum2 = Sum2 + SgCo * (Y - e) * Bp
        Next
    End Sub

    'アスファルトの断面力
    Public Sub RbAr(Ns As Double, R As Double, Rs As Double, e As Double, Xb As Double,
                    Ecu As Double, Es As Double, Ey As Double, Fyd As Double, Ass As Double, ByRef Sum1 As Double, ByRef Sum2 As Double)

        Dim N As Integer
        Dim dAs As Double
        Dim Ats As Double
        Dim Ys As Double
        Dim EK1 As Double
        Dim Eg As Double
        Dim SgS As Double

        ' Lumps the area Ass into Ns equal points at angles (N − 0.5)·2π/Ns on a circle of radius
        ' Rs. Each point takes the strain of the same linear profile as CoNc, EK1 per unit height
        ' above the neutral axis. Its stress is elastic, Es·Eg, clipped to ±Fyd once |Eg| passes
        ' Ey. Sum1 and Sum2 use CoNc's sign convention and moment line, so callers add the two
        ' results directly.
        dAs = Ass / Ns
        ats = 2 * Math.PI / Ns
        EK1 = Ecu / Xb
        Sum1 = 0.0
        Sum2 = 0.0

        For N = 1 To Ns
            Ys = Rs * Math.Sin((N - 0.5) * Ats)
            Ys = Rs * Math.Sin((N - 0.5) * Ats)
            Eg = EK1 * (Ys - R + Xb)
            ' Example with Ey = 0.0017: Eg = −0.003 gives −Fyd, Eg = 0.001 gives Es·0.001, and Eg
            ' = 0.004 gives Fyd.
            If Eg <= -Ey Then
                SgS = -Fyd
            ElseIf Eg <= Ey Then
                SgS = Es * Eg
            Else
                SgS = Fyd
            End If
            Sum1 = Sum1 + SgS * dAs
            Sum2 = Sum2 + SgS * (Ys - e) * dAs
        Next
    End Sub

    'コンクリートの断面力
    Public Sub CoNc(Nb As Double, R As Double, R0 As Double, e As Double, Xb As Double, Xk1 As Double,
                    Eo As Double, Ecy As Double, Ecu As Double, Fcd As Double, ByRef Sum1 As Double, ByRef Sum2 As Double)

        Dim N As Integer
        Dim dB As Double
        Dim Bp As Double
        Dim R2 As Double
        Dim R02 As Double
        Dim Y As Double
        Dim Eg As Double

        ' Uses the same strip layout, width and moment arm as the strain-limited overload. Here
        ' the strain is Eo times the height above the neutral axis with no ceiling, and the strain
        ' itself is summed as the stress. Sum1 and Sum2 are therefore linear in Eo, which lets
        ' Cal_CKuiHky_Genk_sg bisect on Eo.
        dB = Xb / Nb
        R2 = R * R
        R02 = R0 * R0
        Sum1 = 0.0
        Sum2 = 0.0


        For N = 1 To Nb
            Y = R - Xb + (N - 0.5) * dB
            Eg = Eo * (Y - R + Xb)

            If Math.Abs(Y) <= R0 Then
                BP = 2 * (Math.Sqrt(R2 - Y * Y) - Math.Sqrt(R02 - Y * Y)) * dB
            Else
                BP = 2 * Math.Sqrt(R2 - Y * Y) * dB
            End If
            Sum1 = Sum1 + Eg * Bp
            Sum2 = Sum2 + Eg * (Y - e) * Bp
        Next
    End Sub


    'アスファルトの断面力
    Public Sub RbAr(Ns As Double, R As Double, Rs As Double, e As Double, Xb As Double, Ecu As Double,
                    Es As Double, Eo As Double, Ey As Double, Fyd As Double, Ass As Double, ByRef Sum1 As Double, ByRef Sum2 As Double)

        Dim N As Integer
        Dim dAs As Double
        Dim Ats As Double
        Dim Ys As Double
        Dim Eg As Double
        Dim SgS As Double
        Dim Ek1 As Double

        dAs = Ass / Ns
        ats = 2 * Math.PI / Ns
        Ek1 = Ecu / Xb
        Sum1 = 0.0
        Sum2 = 0.0

        For N = 1 To 100
            Ys = Rs * Math.Sin((N - 0.5) * Ats)
            Eg = Eo * (Ys - R + Xb)
            If Eg <= -Ey Then
                SgS = -Fyd
            ElseIf Eg <= Ey Then
                SgS = Es * Eg
            Else
                SgS = Fyd
            End If
            Sum1 = Sum1 + SgS * dAs
            Sum2 = Sum2 + SgS * (Ys - e) * dAs
        Next
    End Sub

    ''' <summary>
    ''' Closed form in the angle alh. The numerator π(1 + n·p) − alh + ½·sin 2alh is divided by
    ''' (rc/r + cos alh) and scaled by tc·r²·Sgca. Cal_CKuiHky_Kyoy evaluates it at the zero of
    ''' Cal_er, with r = Rt, rc = Rc and tc = Atsu.
    ''' </summary>
    Private Function Cal_Mrc(r As Double, ByVal rc As Double, ByVal tc As Double, ByVal n As Double, ByVal p As Double, ByVal alh As Double, ByVal Sgca As Double)
        Return (Math.PI * (1 + n * p) - alh + 0.5 * Math.Sin(2 * alh)) / (rc / r + Math.Cos(alh)) * tc * r * r * Sgca
    End Function 'Mrc

    '下鋼板の鋼管がうけもつモーメント
    Private Function Cal_Mrs(r As Double, ByVal rc As Double, ByVal tc As Double, ByVal n As Double, ByVal p As Double, ByVal alh As Double, ByVal Sgsa As Double)
        ' Uses the same numerator as Cal_Mrc, but divides by (1 − cos alh) and by n and scales by
        ' Sgsa. The caller keeps the smaller of the two results as Mrr.
        Return (Math.PI * (1 + n * p) - alh + 0.5 * Math.Sin(2 * alh)) / (1 - Math.Cos(alh)) * tc * r * r * Sgsa / n
    End Function 'Mrsi

    ''' <summary>
    ''' Finds alpha with Cal_er(alpha) = er without a starting bracket. It walks up from 0 in steps
    ''' of dalp until the residual changes sign with both samples below 1 in magnitude. That second
    ''' test rejects sign changes with a large residual on either side, such as where Cal_er's
    ''' denominator changes sign. With no such step below 100 it returns 100, which the caller reads
    ''' as failure. Otherwise it bisects the step until the residual is under 1e-7 or 1000 halvings
    ''' have run.
    ''' </summary>
    Private Function Cal_AlphT(ByVal n As Double, ByVal p As Double, ByVal er As Double) As Double
        Dim ia As Integer
        Dim alpha0 As Double
        Dim alpha1 As Double
        Dim f0 As Double
        Dim f1 As Double
        Dim Dif As Double
        Dim cnt1 As Integer
        Dim if0 As Integer
        Dim if1 As Integer
        Dim dalp As Double

        ia = -1
        dalp = 6.28318530717958E-05
        alpha0 = 0.0
        f0 = Cal_er(n, p, alpha0) - er
        ' if0 and if1 flag the residual's sign: 0 for positive, 1 for zero or negative.
        If f0 > 0.0 Then if0 = 0 Else if0 = 1

        Do
            alpha1 = alpha0 + dalp
            f1 = Cal_er(n, p, alpha1) - er
            f1 = Cal_er(n, p, alpha1) - er
            If f1 > 0.0 Then if1 = 0 Else if1 = 1
            If if0 <> if1 And Math.Abs(f0) < 1 And Math.Abs(f1) < 1 Then
                ia = 1
                Exit Do

            End If
            alpha0 = alpha1
            f0 = f1
            if0 = if1
        Loop Until alpha0 > 100.0
        If ia < 0 Then
            Cal_AlphT = 100.0
            Exit Function
        End If

        ' Recomputes the flags at both ends of the bracketing step. Each midpoint then replaces
        ' whichever end shares its flag, so a sign change stays inside the bracket.
        If ia > 0 Then
            f0 = Cal_er(n, p, alpha0) - er
            If f0 > 0.0 Then if0 = 0 Else if0 = 1
            f1 = Cal_er(n, p, alpha1) - er
            If f1 > 0.0 Then if1 = 0 Else if1 = 1
            Dif = 1.0E+04
            cnt1 = 0
            Do
                Cal_AlphT = (alpha0 + alpha1) / 2
                Dif = Cal_er(n, p, Cal_AlphT) - er
                If Dif > 0.0 Then
                    ia = 0
                Else
                    ia = 1
                End If
                If ia = if0 Then
                    alpha0 = Cal_AlphT
                Else
                    alpha1 = Cal_AlphT
                End If
                cnt1 = cnt1 + 1
                If cnt1 > 1000 Then Exit Do
            Loop Until Math.Abs(Dif) < 0.0000001
        End If
    End Function

    ''' <summary>
    ''' Tries [0, alh] as a bracket first. If the residual differs in sign at the two ends, it
    ''' bisects until |Cal_er − er| &lt; 1e-7. If the signs match, or the bisection runs past 1000
    ''' halvings, the fallback below runs.
    ''' </summary>
    Private Function Cal_AlphT(ByVal n As Double, ByVal p As Double, ByVal alh As Double, ByVal er As Double) As Double
        Dim ia As Integer
        Dim alpha0 As Double
        Dim alpha1 As Double
        Dim Dif As Double
        Dim alm As Double
        Dim cnt1 As Integer
        Dim if0 As Integer
        Dim if1 As Integer

        alpha0 = 0.0
        alpha1 = alh

        If CDbl(Cal_er(n, p, alpha0) - er) > 0.0 Then
            if0 = 0
        Else
            if0 = 1
        End If
        If CDbl(Cal_er(n, p, alpha1) - er) > 0.0 Then
            if1 = 0
        Else
            if1 = 1
        End If

        Dif = 1.0E+04
        ' No sign change on [0, alh]: alh moves up by 0.01 and cnt1 is forced above 1000, so the
        ' fallback search starts just past the original bound.
        If if0 = if1 Then
            alh = alh + 0.01#
            cnt1 = 10000
        Else
            cnt1 = 0
            Do
                alm = (alpha0 + alpha1) / 2
                Dif = Cal_er(n, p, alm) - er
                If Dif > 0.0 Then
                    ia = 0
                Else
                    ia = 1
                End If
                If ia = if0 Then
                    alpha0 = alm
                Else
                    alpha1 = alm
                End If
                cnt1 = cnt1 + 1
                If cnt1 > 1000 Then Exit Do
            Loop Until Math.Abs(Dif) < 0.0000001
        End If

        ' Marches from alh in steps of 0.01 until the residual changes sign, then bisects between
        ' alh and that point. If this bisection also passes 1000 halvings the result is 1000.
        ' Cal_CKuiHky_Kyoy treats any result of 100 or more as failure and retries with the
        ' scanning overload.
        If cnt1 > 1000 Then
            Dif = 1.0E+04
            alpha0 = alh
            If CDbl(Cal_er(n, p, alpha0) - er) > 0.0 Then
                if0 = 0
            Else
                if0 = 1
            End If
            ia = if0
            alm = alh

            Do Until ia <> if0
                alm = alm + 0.01#
                Dif = Cal_er(n, p, alm) - er
                If Dif > 0.0 Then
                    ia = 0
                Else
                    ia = 1
                End If
                alpha1 = alm
            Loop
            cnt1 = 0
            Do Until Math.Abs(Dif) < 0.0000001
                alm = (alpha0 + alpha1) / 2
                Dif = Cal_er(n, p, alm) - er
                If Dif > 0.0 Then
                    ia = 0
                Else
                    ia = 1
                End If
                If ia = if0 Then
                    alpha0 = alm
                Else
                    alpha1 = alm
                End If
                cnt1 = cnt1 + 1
                If cnt1 > 1000 Then
                    alm = 1000.0#
                    Exit Do
                End If
            Loop
        End If
        Cal_AlphT = alm
    End Function

    ''' <summary>
    ''' Locates the zero of Cal_er on [0, π]. Cal_er(0) = 0.5 for any n and p, and Cal_er(π) = −0.5
    ''' whenever n·p is non-zero, so in that case the interval holds a sign change. The bisection
    ''' keeps the half whose lower end shares the sign found at 0.
    ''' </summary>
    Private Function Cal_Alph0(n As Double, ByVal p As Double) As Double
        Dim res As Integer
        Dim alp0 As Double
        Dim alph0 As Double
        Dim alp1 As Integer
        Dim alph1 As Double
        Dim alp2 As Double

        alph0 = 0.0
        alph1 = Math.PI
        If CDbl(Cal_er(n, p, alph0)) > 0.0 Then
            res = 0
        Else
            res = 1
        End If
        alp0 = Cal_er(n, p, alph1)

        alp2 = (alph0 + alph1) / 2
        Do Until Math.Abs(alp2 - alph0) < 0.000001 And res = alp1

            If CDbl(Cal_er(n, p, alp2)) > 0.0 Then
                alp1 = 0
            Else
                alp1 = 1
            End If
            If alp1 = res Then
                alph0 = alp2
            Else
                alph1 = alp2
            End If
            alp2 = (alph0 + alph1) / 2
        Loop
        ' Rounding to six decimals can land just past the zero. Stepping back by 1e-6 until Cal_er
        ' is positive again places the returned angle on the same side as 0.
        alp2 = Math.Round(alp2, 6)
        If CDbl(Cal_er(n, p, alp2)) > 0.0 Then
            alp1 = 0
        Else
            alp1 = 1
        End If
        Do While alp1 <> res
            alp2 = alp2 - 0.000001

            If CDbl(Cal_er(n, p, alp2)) > 0.0 Then
                alp1 = 0
            Else
                alp1 = 1
            End If
        Loop

        Cal_Alph0 = alp2
    End Function

    ''' <summary>
    ''' The value every Cal_AlphT overload and Cal_Alph0 invert. The callers compare it with er =
    ''' |M/N| / Rt. For example, at alh = 0 the sine terms vanish and cos is 1, so the result is
    ''' 0.5.
    ''' </summary>
    Private Function Cal_er(n As Double, p As Double, alh As Double)

        Cal_er = 0.5 * (Math.Sin(alh) * Math.Cos(alh) + Math.PI * (1 + n * p) - alh) / (Math.Sin(alh) + (Math.PI * (1 + n * p) - alh) * Math.Cos(alh))
    End Function

    Private Function Cal_er_kks(ByVal n As Double, ByVal p As Double, ByVal r As Double, ByVal r0 As Double, ByVal ri As Double, ByVal rs As Double, ByVal alh As Double)

        Cal_er_kks = 0.75 * (alh * (r0 ^ 2 + ri ^ 2) - (2 * r ^ 2 + r0 * ri) * Math.Sin(2 * alh) + 6 * Math.PI * n * p * rs ^ 2) / ((4 * r ^ 2 - r0 * ri) * Math.Sin(alh) - 3 * r ^ 2 * (alh + n * Math.PI * p) * Math.Cos(alh))
    End Function
    ''' <summary>
    ''' Holds one load pattern of one pile. The _eg pair drives both the Kyoy stresses and Genk_eg,
    ''' the _sg pair drives Genk_sg, and the two-entry _std arrays drive the Std checks. jsw selects
    ''' Gb_a and the 1.5 threshold factor; ksw selects Gi_a.
    ''' </summary>
    Public Structure Kui_Hky_CalData
        Public jsw As Integer 'Step1　鬼板計算条件
        Public ksw As Integer 'Step2　構造条件
        Public md_eg As Double 'モーメント 
        Public sd_eg As Double
        Public vd_eg As Double
        Public md_sg As Double
        Public sd_sg As Double
        Public vd_sg As Double
        Public md_std() As Double
        Public sd_std() As Double
        Public vd_std() As Double
        Public hnt As Integer
        Public Kyy As Kyoy_Data
        ''' <summary>
        ''' Must run before any Std calculation: md_std, sd_std, vd_std and both Num_std arrays
        ''' start unallocated, and the Std loops write indices 0 and 1.
        ''' </summary>
        Public Sub Init()
            ReDim md_std(1)
            ReDim sd_std(1)
            ReDim vd_std(1)
            ReDim Kyy.Num_std(1)
            ReDim Gnk.Num_std(1)
        End Sub
        Public Structure Kyoy_Data
            Public Sgcl As Double 'コンクリートの限界応力度
            Public ee As Double  'e0
            Public er As Double  ''er
            ''' <summary>
            ''' Angle from Cal_AlphT; it equals the pile's AlpMgn when csw is 1.
            ''' </summary>
            Public Alph As Double
            ''' <summary>
            ''' 0 when vd_eg &gt; 0 and the stresses below are computed. 1 when they are zeroed and
            ''' the pattern is judged by |md_eg| against Mrr instead.
            ''' </summary>
            Public csw As Integer
            Public Sgm As Double
            Public Sgc As Double
            Public Sgs As Double
            Public Num_std() As Double
        End Structure
        Public Gnk As Genk_Data
        Public Structure Genk_Data
            Public ee As Double  'e0
            Public xeg As Double '中立軸位置
            Public Nu As Double '軸方向力
            Public Mu As Double
            ''' <summary>
            ''' Mud = Mu / Gb_a(jsw), and giMdMud = Gi_a(ksw)·|md_eg| / Mud. A ratio above 1 fails
            ''' Hnt_CKuiHky_Genk.
            ''' </summary>
            Public Mud As Double
            Public giMdMud As Double
            ''' <summary>
            ''' xsg is the neutral-axis depth from Genk_sg. Sgse is the stress taken from the
            ''' curvature at the farthest bar point.
            ''' </summary>
            Public xsg As Double
            Public Sgse As Double
            Public w As Double
            Public wlim As Double
            ''' <summary>
            ''' Gi_a(4)·w / wlim; a value above 1 also fails Hnt_CKuiHky_Genk.
            ''' </summary>
            Public giWWlim As Double
            Public Num_std() As Double
        End Structure
    End Structure

    ''' <summary>
    ''' Holds one pile. Cal_CkuiHky_Shgn_Kyoy fills Rc, Rt, Rp, Rr, Acs and Aks, which both the Kyoy
    ''' and Genk calculations read. Ass, Pww and TKK change with each table index p tried. Hky needs
    ''' at least n_ptn entries, one per load pattern.
    ''' </summary>
    Public Structure Kui_Hky_Data
        Public m_ipJKN As Integer         '継手本数
        Public sw_Hky As Integer          '断面適用判定スイッチ　[0：適用外、1：適用]
        Public dKei As Double
        Public dAts As Double
        Public Atsu As Double
        Public Hyoko_u As Double
        Public Hyoko_d As Double
        Public Ess As Double
        Public sw_TK As Integer
        ''' <summary>
        ''' Number of bar points: multiplies the single-bar area and divides the circumference 2π·Rt
        ''' to give the spacing cs.
        ''' </summary>
        Public TK_Num As Integer
        ''' <summary>
        ''' Index into i_kei and d_kei. The drivers read it as the fixed index when sw_TK is
        ''' non-zero, and the calculations overwrite it with the p being tried.
        ''' </summary>
        Public TKK As Integer
        ''' <summary>
        ''' Rt = Rc − Yk_Kbr/1000, and the cover c is Yk_Kbr minus half of i_kei(p).
        ''' </summary>
        Public Yk_Kbr As Double

        Public Std_jk As Double
        Public Std_tk As Double
        Public Std_kd As Double
        Public Stdksd As Double
        Public STDDan() As Integer
        Public STDHon() As Integer
        Public STDNum() As Integer

        Public Rc As Double
        Public Rt As Double
        Public Rp As Double
        Public Rr As Double
        Public Ass As Double
        Public Acs As Double
        Public Aks As Double
        Public Pww As Double
        Public AlpMgn As Double
        Public Mrc As Double
        Public Mrs As Double
        Public Mrr As Double

        '付着摩擦
        Public k1 As Double
        Public k2 As Double
        Public k3 As Double
        Public c As Double
        Public cs As Double
        Public fai As Double
        Public Ast As Double
        Public hsds As Double
        ''' <summary>
        ''' Qyd is the smaller of Qyd1 and Qyd2, set by Set_Std_Kyd_Gnk.
        ''' </summary>
        Public Qyd As Double
        Public Qyd1 As Double
        Public Qyd2 As Double
        Public Hky() As Kui_Hky_CalData
        Public Sub Init()
            ReDim STDDan(1)
            ReDim STDHon(1)
            ReDim STDNum(1)
        End Sub
        ''' <summary>
        ''' Interpolates twice. For each of six rows, Uki is taken linearly in Fck between the
        ''' columns Ck(0..3), held at the end column outside that range. Std_kd is then interpolated
        ''' in Std_jk between neighbouring rows of Rc_d and scaled by k_red, and Stdksd = Std_kd /
        ''' 3.
        ''' </summary>
        Public Sub Set_Std_Kyd_kyy(ByVal Fck As Double)

            Dim i As Integer
            Dim Ugen(5, 3) As Double
            Dim Ck(3) As Double
            Dim Rc_d(5) As Double
            Dim Tc_max(5) As Double

            Ck(0) = 17.7
            Ck(1) = 26.6
            Ck(2) = 35.5
            Ck(3) = 44.4

            Rc_d(0) = 25.0
            Rc_d(1) = 25.0
            Rc_d(2) = 19.0
            Rc_d(3) = 19.0
            Rc_d(4) = 16.0
            Rc_d(5) = 13.0

            Tc_max(0) = 100.0
            Tc_max(1) = 100.0
            Tc_max(2) = 100.0
            Tc_max(3) = 75.0
            Tc_max(4) = 75.0
            Tc_max(5) = 65.0

            Ugen(0, 0) = 142
            Ugen(1, 0) = 114
            Ugen(2, 0) = 92
            Ugen(3, 0) = 80
            Ugen(4, 0) = 67
            Ugen(5, 0) = 43

            Ugen(0, 1) = 157
            Ugen(1, 1) = 129
            Ugen(2, 1) = 102
            Ugen(3, 1) = 89
            Ugen(4, 1) = 76
            Ugen(5, 1) = 48

            Ugen(0, 2) = 172
            Ugen(1, 2) = 142
            Ugen(2, 2) = 111
            Ugen(3, 2) = 98
            Ugen(4, 2) = 84
            Ugen(5, 2) = 53

            Ugen(0, 3) = 187
            Ugen(1, 3) = 156
            Ugen(2, 3) = 121
            Ugen(3, 3) = 107
            Ugen(4, 3) = 92
            Ugen(5, 3) = 58

            Dim Uki(5) As Double

            ' Example: Fck = 22.15 lies halfway between 17.7 and 26.6, so Uki(0) = 142 + (157 −
            ' 142)·0.5 = 149.5.
            If Fck <= Ck(0) Then
                For i = 0 To 5
                    Uki(i) = Ugen(i, 0)
                Next i

            ElseIf Fck <= Ck(1) Then
                For i = 0 To 5
                    Uki(i) = Ugen(i, 0) + (Ugen(i, 1) - Ugen(i, 0)) * (Fck - Ck(0)) / (Ck(1) - Ck(0))
                Next i

            ElseIf Fck <= Ck(2) Then
                For i = 0 To 5
                    Uki(i) = Ugen(i, 1) + (Ugen(i, 2) - Ugen(i, 1)) * (Fck - Ck(1)) / (Ck(2) - Ck(1))
                Next i

            ElseIf Fck <= Ck(3) Then
                For i = 0 To 5
                    Uki(i) = Ugen(i, 2) + (Ugen(i, 3) - Ugen(i, 2)) * (Fck - Ck(2)) / (Ck(3) - Ck(2))
                Next i

            Else
                For i = 0 To 5
                    Uki(i) = Ugen(i, 3)
                Next i
            End If

            Dim k_red As Double
            ' The branches run from the largest Rc_d downward. Example with Fck ≤ 17.7: Std_jk =
            ' 22 falls in the branch above 19, giving 92 + (114 − 92)·(22 − 19)/(25 − 19) = 103.
            ' With Std_tk = 50, k_red = 0.5, so Std_kd = 51.5 and Stdksd ≈ 17.17.
            If ((Std_jk >= Rc_d(0))) Then
                If Std_tk >= Tc_max(0) Then
                    k_red = 1 '短辺の長さによる押しブシンの低減係数
                Else
                    k_red = Std_tk / Tc_max(0)
                End If
                Std_kd = Uki(0) * k_red
            ElseIf (Std_jk >= Rc_d(1)) Then
                If Std_tk >= Tc_max(0) Then
                    k_red = 1
                Else
                    k_red = Std_tk / Tc_max(1)
                End If
                Std_kd = (Uki(1) + (Uki(0) - Uki(1)) * (Std_jk - Rc_d(1)) / (Rc_d(0) - Rc_d(1))) * k_red
            ElseIf Std_jk > Rc_d(2) Then

                If Std_tk >= Tc_max(0) Then
                    k_red = 1
                Else
                    k_red = Std_tk / Tc_max(1)
                End If
                Std_kd = (Uki(2) + (Uki(1) - Uki(2)) * (Std_jk - Rc_d(2)) / (Rc_d(1) - Rc_d(2))) * k_red
            ElseIf Std_jk = Rc_d(3) Or Math.Abs(Std_jk - Rc_d(3)) < 0.000001 Then
                If Std_tk >= Tc_max(3) Then
                    Std_kd = Uki(3) + (Uki(2) - Uki(3)) * (Math.Min(Std_tk, Tc_max(2)) - Tc_max(3)) / (Tc_max(2) - Tc_max(3))
                Else
                    k_red = Std_tk / Tc_max(3)
                    Std_kd = Uki(3) * k_red
                End If
            ElseIf (Std_jk >= Rc_d(4)) Then
                If Std_tk >= Tc_max(3) Then
                    k_red = 1
                Else
                    k_red = Std_tk / Tc_max(4)
                End If
                Std_kd = (Uki(4) + (Uki(3) - Uki(4)) * (Std_jk - Rc_d(4)) / (Rc_d(3) - Rc_d(4))) * k_red
            ElseIf (Std_jk >= Rc_d(5)) Then
                If Std_tk >= Tc_max(5) Then
                    k_red = 1
                Else
                    k_red = Std_tk / Tc_max(5)
                End If
                Std_kd = (Uki(5) + (Uki(4) - Uki(5)) * (Std_jk - Rc_d(5)) / (Rc_d(4) - Rc_d(5))) * k_red
            Else
                If Std_tk >= Tc_max(5) Then
                    k_red = 1
                Else
                    k_red = Std_tk / Tc_max(5)
                End If
                Std_kd = Uki(5) * k_red
            End If
            Stdksd = Std_kd / 3.0
        End Sub
        Public Sub Set_Std_Kyd_Gnk(ByVal sw As Integer)
            ' The ratio is capped at 4.
            hsds = Std_tk / Std_jk
            If hsds > 4.0 Then
                hsds = 4.0
            End If
            ' Ast is rounded to one decimal before both capacities use it. Example: Std_jk = 19
            ' and Std_tk = 100 give hsds = 5.26, which is held at 4, and Ast = round(19²/4·π, 1) =
            ' 283.5.
            Ast = System.Math.Round(Std_jk * Std_jk / 4.0 * Math.PI, 1)
            Qyd1 = (31.0 * Ast * Math.Sqrt(hsds * HKhn(sw).Fck / HKhn(sw).Gc_s) + 10000.0) / HKhn(sw).Gb_s / 1000.0
            Qyd2 = (1.0 * Ast * HKhn(sw).Std_Fuk) / HKhn(sw).Gb_s / 1000.0
            If Qyd1 < Qyd2 Then
                Qyd = Qyd1
            Else
                Qyd = Qyd2
            End If
        End Sub
    End Structure

    ''' <summary>
    ''' Holds one design data set. Init sizes ptn, the factor arrays and the two-entry strength
    ''' arrays. Gb_a covers indices 0..2 for jsw, and Gi_a covers 0..4 for ksw plus the fixed index
    ''' 4 used in the crack check. Index 0 of m_dFcd and m_dFyd feeds Genk_eg; index 1 feeds Genk_sg
    ''' and k2. Pil is addressed by k = i·K_Cnt + j.
    ''' </summary>
    Public Structure Hky_Shgn_Data
        Public SWC As Integer
        Public n_ptn As Integer
        Public K_Jfk As Integer
        Public K_Cnt As Integer
        Public ptn() As Integer
        Public Sekkei As Integer              '設計法(0:許容応力度法  1:限界状態設計法)
        Public Gm_c() As Double
        Public Gm_s() As Double
        Public Gb_a() As Double          'γ Bar    安全係数
        Public Gb_b() As Double
        Public Gi_a() As Double
        Public Ga_s As Double           '部材係数
        Public Gb_s As Double           '部材係数
        Public Gc_s As Double           '部材係数


        Public Taua As Double
        ''' <summary>
        ''' Sgca and Sgsa are multiplied by 1000 before entering the moment formulas. They are
        ''' compared directly against Sgcl, Sgc and Sgs, whose stress formulas divide by 1000.
        ''' </summary>
        Public Sgca As Double
        Public Sgsa As Double
        Public Fck As Double
        Public Fyk As Double
        Public Fuk As Double
        Public m_dFyd() As Double
        Public m_dFcd() As Double
        Public Std_Fuk As Double
        Public Epsf As Double
        Public Wlim As Double
        Public sw_C_kei As Integer      '桁数チェック用
        Public Pil() As Kui_Hky_Data               '杭情報
        Public Sub Init()
            ReDim ptn(13)
            ReDim Gm_c(1)
            ReDim Gm_s(1)
            ReDim Gb_a(2) 'γ Bar    安全係数
            ReDim Gb_b(2)
            ReDim Gi_a(4)

            ReDim Me.m_dFyd(1)
            ReDim Me.m_dFcd(1)
        End Sub

        '***************************************************************************
        Public Sub Cal_CkuiHky_Shgn_Kyoy(ByVal kn As Integer)
            '***************************************************************************
            Pil(kn).Rc = Pil(kn).dKei / 2.0 + Pil(kn).Atsu
            ' Derives radii and annulus areas from dKei, Atsu, dAts and Yk_Kbr. Example: dKei =
            ' 1.0, Atsu = 0.2 and Yk_Kbr = 100 give Rc = 0.7, Rt = 0.6, Rp = 0.5, Rr = 0.6 and Acs
            ' = π(1.4² − 1.0²)/4 ≈ 0.754.
            Pil(kn).Rt = Pil(kn).Rc - Pil(kn).Yk_Kbr / 1000.0
            Pil(kn).Rp = Pil(kn).dKei / 2.0
            Pil(kn).Rr = (Pil(kn).Rc + Pil(kn).Rp) / 2.0
            Pil(kn).Acs = Math.Pow(Pil(kn).dKei + 2 * Pil(kn).Atsu, 2) / 4 * Math.PI - Math.Pow(Pil(kn).dKei, 2) / 4 * Math.PI
            ' Aks is a ring of width dAts just inside dKei. It enters only the reduced limit Sgcl
            ' in Cal_CKuiHky_Kyoy.
            Pil(kn).Aks = Math.Pow(Pil(kn).dKei, 2) / 4 * Math.PI - Math.Pow(Pil(kn).dKei - 2.0 * Pil(kn).dAts, 2) / 4 * Math.PI
        End Sub
        '******************************************************************
        Public Sub Cal_CkuiHky_Shgn_Genk(kn As Integer)
            '******************************************************************
            Pil(kn).k1 = 1.0
            ' Example: m_dFcd(1) = 30 gives k2 = 15/50 + 0.7 = 1.00. k1 and k3 are fixed at 1, and
            ' all three multiply the crack width w.
            Pil(kn).k2 = Math.Round(15.0 / (Me.m_dFcd(1) + 20.0) + 0.7, 2)
            Pil(kn).k3 = 1.0
        End Sub
        '***************************************************************************
        Public Sub Cal_CKuiHky_Kyoy(ByVal kn As Integer, ByVal p As Integer)
            '***************************************************************************
            Dim i As Integer
            ' For table index p, sets the bar area and ratio Pww, finds AlpMgn (the zero of
            ' Cal_er), and derives Mrc, Mrs and their minimum Mrr. Each pattern with positive
            ' vd_eg then gets its own angle for er = |M/N| / Rt, and from it the stresses Sgm, Sgc
            ' and Sgs in closed form. n is fixed at 15 throughout.
            Dim n As Double
            Dim Pw As Double
            Dim Alm As Double
            Dim er As Double
            Dim alph(1) As Double
            Dim Alpht As Double
            n = 15.0
            Pil(kn).TKK = p
            Pil(kn).Ass = d_kei(p) * d_kei(p) / 4 / 1000000.0 * Math.PI * Pil(kn).TK_Num
            Pil(kn).Pww = Pil(kn).Ass / Pil(kn).Acs
            Pw = Pil(kn).Pww

            Pil(kn).AlpMgn = Cal_Alph0(n, Pw)
            Alm = Pil(kn).AlpMgn

            Pil(kn).Mrc = Cal_Mrc(Pil(kn).Rt, Pil(kn).Rc, Pil(kn).Atsu, n, Math.Round(Pw, 6), Math.Round(Alm, 3), Sgca * 1000.0)
            Pil(kn).Mrs = Cal_Mrs(Pil(kn).Rt, Pil(kn).Rc, Pil(kn).Atsu, n, Math.Round(Pw, 6), Math.Round(Alm, 3), Sgsa * 1000.0)
            If Pil(kn).Mrc < Pil(kn).Mrs Then
                Pil(kn).Mrr = Pil(kn).Mrc
            Else
                Pil(kn).Mrr = Pil(kn).Mrs
            End If

            For i = 0 To n_ptn - 1
                Pil(kn).Hky(i).Kyy.Sgcl = Sgca * (1.0 - 4.0 * Pil(kn).Aks / ((Pil(kn).dKei + 2.0 * Pil(kn).Atsu) ^ 2))

                If Pil(kn).Hky(i).vd_eg > 0.0 Then
                    Pil(kn).Hky(i).Kyy.csw = 0
                    Pil(kn).Hky(i).Kyy.ee = System.Math.Round(Math.Abs(Pil(kn).Hky(i).md_eg) / Pil(kn).Hky(i).vd_eg, 8)
                    Pil(kn).Hky(i).Kyy.er = Pil(kn).Hky(i).Kyy.ee / Pil(kn).Rt
                    er = Pil(kn).Hky(i).Kyy.er

                    alph(0) = Cal_AlphT(n, Pw, Alm, er)
                    alph(1) = Cal_AlphT(n, Pw, er)
                    ' The bracketed solver starts from AlpMgn. A result of 100 or more marks
                    ' failure (1000 from its own fallback), and the scanning solver is used
                    ' instead.
                    Pil(kn).Hky(i).Kyy.Alph = Cal_AlphT(n, Pw, Alm, er)
                    If Pil(kn).Hky(i).Kyy.Alph >= 100.0 Then
                        Pil(kn).Hky(i).Kyy.Alph = Cal_AlphT(n, Pw, er)
                    End If
                    Alpht = Pil(kn).Hky(i).Kyy.Alph
                    Pil(kn).Hky(i).Kyy.Sgm = Pil(kn).Hky(i).vd_eg / Pil(kn).Acs * (Math.PI * (1.0 + Math.Cos(Alpht))) _
                        / (Math.Sin(Alpht) + (Math.PI * (1.0 + n * Pw) - Alpht) * Math.Cos(Alpht)) / 1000.0
                    Pil(kn).Hky(i).Kyy.Sgc = (Pil(kn).Rc / Pil(kn).Rt + Math.Cos(Alpht)) / (1 + Math.Cos(Alpht)) * Pil(kn).Hky(i).Kyy.Sgm
                    Pil(kn).Hky(i).Kyy.Sgs = (1.0 - Math.Cos(Alpht)) / (1.0 + Math.Cos(Alpht)) * Pil(kn).Hky(i).Kyy.Sgm * n
                    ' Only magnitudes are kept, so Hnt_CKuiHky_Kyoy can compare them with positive
                    ' limits.
                    Pil(kn).Hky(i).Kyy.Sgc = Math.Abs(Pil(kn).Hky(i).Kyy.Sgc)
                    Pil(kn).Hky(i).Kyy.Sgs = Math.Abs(Pil(kn).Hky(i).Kyy.Sgs)

                Else
                    ' Zero or negative vd_eg skips the angle solve; Hnt_CKuiHky_Kyoy then checks
                    ' |md_eg| against Mrr.
                    Pil(kn).Hky(i).Kyy.csw = 1
                    Pil(kn).Hky(i).Kyy.ee = 0.0
                    Pil(kn).Hky(i).Kyy.er = 0.0
                    Pil(kn).Hky(i).Kyy.Sgm = 0.0
                    Pil(kn).Hky(i).Kyy.Sgc = 0.0
                    Pil(kn).Hky(i).Kyy.Sgs = 0.0
                    Pil(kn).Hky(i).Kyy.Alph = Pil(kn).AlpMgn
                End If
            Next i
        End Sub

        '*******************************************************************************
        Public Function Hnt_CKuiHky_Kyoy(ByVal kn As Integer, ByVal p As Integer) As Integer
            '*******************************************************************************
            Dim i As Integer
            ' Returns 1 if any load pattern exceeds its limit, otherwise 0, and checks every
            ' pattern. Limits are multiplied by 1.5 when jsw is non-zero. Example: with Sgcl = 8
            ' and jsw = 1, Sgc can reach 12 before failing.
            Dim Hntpls As Double
            Dim hnt As Integer
            For i = 0 To n_ptn - 1
                Hntpls = 1.0
                If Pil(kn).Hky(i).jsw <> 0 Then
                    Hntpls = 1.5
                End If
                If Pil(kn).Hky(i).vd_eg > 0.0 Then
                    If Pil(kn).Hky(i).Kyy.Sgc > Hntpls * Pil(kn).Hky(i).Kyy.Sgcl Then
                        hnt = 1
                    End If
                    If Pil(kn).Hky(i).Kyy.Sgs > Hntpls * Sgsa Then
                        hnt = 1
                    End If
                Else
                    If Math.Abs(Pil(kn).Hky(i).md_eg) > Hntpls * Pil(kn).Mrr Then
                        hnt = 1
                    End If
                End If
            Next i
            Hnt_CKuiHky_Kyoy = hnt
        End Function

        '*********************************************************************
        Public Sub Cal_CKuiHky_Std_Kyoy(ByVal kn As Integer)
            '*******************************************************************
            Dim i As Integer
            ' Refreshes Std_kd and Stdksd from Fck. Then, for both entries of each pattern, it
            ' divides |V| + 2|M|/Rp by Stdksd and rounds with rnd455 at 6. The result does not
            ' depend on p, so the drivers call it once per pile, after the geometry that sets Rp.
            Dim j As Integer

            Pil(kn).Set_Std_Kyd_kyy(Fck)

            For i = 0 To n_ptn - 1

                For j = 0 To 1

                    Pil(kn).Hky(i).Kyy.Num_std(j) = (Math.Abs(Pil(kn).Hky(i).vd_std(j)) + 2.0 * Math.Abs(Pil(kn).Hky(i).md_std(j)) / (Pil(kn).Rp)) / Pil(kn).Stdksd
                    Pil(kn).Hky(i).Kyy.Num_std(j) = rnd455(Pil(kn).Hky(i).Kyy.Num_std(j), 6.0)

                Next j
            Next i

        End Sub

        '***************************************************************************************
        Public Sub Cal_CKuiHky_Genk(ByVal kn As Integer, ByVal p As Integer)
            '***************************************************************************************
            Pil(kn).TKK = p
            ' For table index p, sets the bar area, cover c, spacing cs and size fai, then runs
            ' both checks for every pattern. Example: Yk_Kbr = 100 and i_kei(0) = 13 give c =
            ' 93.5; Rt = 0.6 with TK_Num = 20 gives cs = round(2π·0.6/20·1000, 1) = 188.5.
            Pil(kn).Ass = d_kei(p) * d_kei(p) / 4 / 1000000.0 * Math.PI * Pil(kn).TK_Num
            Pil(kn).c = Pil(kn).Yk_Kbr - i_kei(p) / 2.0
            Pil(kn).cs = System.Math.Round((2 * Math.PI * Pil(kn).Rt / Pil(kn).TK_Num * 1000.0), 1)
            Pil(kn).fai = i_kei(p)
            Pil(kn).Pww = Pil(kn).Ass / Pil(kn).Acs

            Dim i As Integer

            For i = 0 To n_ptn - 1

                Cal_CKuiHky_Genk_eg(kn, i)

                Cal_CKuiHky_Genk_sg(kn, i)

            Next i

        End Sub
        '***********************************************************************************
        Public Sub Cal_CKuiHky_Genk_eg(ByVal i As Integer, ByVal j As Integer)
            '***********************************************************************************
            Dim jsw As Integer
            ' Capacity check for pattern j of pile i. The top-fibre strain is held at epsiu, and
            ' bisection on depth balances concrete strips (CoNc) plus bar points (RbAr) about the
            ' load line. The resultant and moment become Nu and Mu. Mu is divided by Gb_a(jsw) and
            ' compared with Gi_a(ksw)·|md_eg|.
            Dim ksw As Integer
            With Pil(i).Hky(j)
                jsw = Pil(i).Hky(j).jsw
                ksw = Pil(i).Hky(j).ksw


            End With

            Dim Nc As Double
            Dim Ns As Double
            Dim e As Double
            Dim r As Double
            Dim r0 As Double
            Dim ri As Double
            Dim fc_d As Double
            Dim Es As Double
            Dim Ey As Double
            Dim fs_d As Double
            Dim Ast As Double
            Dim Xb_max As Double
            Dim x0_min As Double
            Dim x As Double
            Dim sum As Double
            Dim epsiu As Double

            Ns = 100.0
            Nc = 100.0
            ' Es and epsiu are fixed here. Ey, the strain beyond which RbAr's stress stops
            ' growing, follows from fs_d/Es.
            Es = 2.0E+08

            epsiu = 0.0035

            r = Pil(i).Rc
            r0 = Pil(i).Rp
            ri = Pil(i).Rt
            ' e = |M/N|. With no axial force, e is 0 and the depth comes from force balance.
            If Pil(i).Hky(j).vd_eg = 0.0 Then
                e = 0.0
            Else
                e = System.Math.Abs(Pil(i).Hky(j).md_eg / Pil(i).Hky(j).vd_eg)
            End If
            Pil(i).Hky(j).Gnk.ee = System.Math.Round(e, 8)

            ' Design strengths come from index 0 of the two arrays and are scaled by 1000 before
            ' use as stresses.
            fc_d = Me.m_dFcd(0) * 1000.0
            fs_d = Me.m_dFyd(0) * 1000.0
            Ast = Pil(i).Ass

            Ey = fs_d / Es
            ' The depth is capped at the full outer diameter 2·Rc, the deepest value CoNc accepts.
            Xb_max = Pil(i).Rc * 2.0

            Dim Sum1 As Double
            Dim Sum2 As Double
            Dim Sum3 As Double
            Dim Sum4 As Double
            x0_min = 0

            ' Bisects the neutral-axis depth x in (0, 2·Rc) until the moment about the load line
            ' vanishes, or the axial force when there is none. A positive sum moves x deeper.
            While Not Math.Abs(x0_min - Xb_max) < 0.0000001
                x = (x0_min + Xb_max) / 2.0
                Call CoNc(Nc, r, r0, e, x, 0.85, 0.002, epsiu, fc_d, Sum1, Sum2)
                Call RbAr(Ns, r, ri, e, x, epsiu, Es, Ey, fs_d, Ast, Sum3, Sum4)
                sum = Sum2 + Sum4
                If Pil(i).Hky(j).vd_eg = 0.0 Then sum = -(Sum1 + Sum3)
                If sum > 0 Then
                    x0_min = x
                ElseIf sum < 0 Then
                    Xb_max = x
                Else
                    Exit While
                End If
            End While
            ' x is the last midpoint tried, within 1e-7 of the balancing depth.
            Pil(i).Hky(j).Gnk.xeg = x

            ' Nu is the axial capacity at eccentricity e. Mu = Nu·e, or the moment about the
            ' centre when there is no axial force.
            Pil(i).Hky(j).Gnk.Nu = Sum1 + Sum3
            Pil(i).Hky(j).Gnk.Mu = Math.Abs(Pil(i).Hky(j).Gnk.Nu * e)
            If Pil(i).Hky(j).vd_eg = 0.0 Then Pil(i).Hky(j).Gnk.Mu = Math.Abs(Sum2 + Sum4)
            Pil(i).Hky(j).Gnk.Mud = Pil(i).Hky(j).Gnk.Mu / Gb_a(jsw)
            Pil(i).Hky(j).Gnk.giMdMud = Gi_a(ksw) * Math.Abs(Pil(i).Hky(j).md_eg) / Pil(i).Hky(j).Gnk.Mud

        End Sub
        '***********************************************************************************
        Public Sub Cal_CKuiHky_Genk_sg(ByVal i As Integer, ByVal j As Integer)
            '2)せん断力に対する照査
            '***********************************************************************************
            Dim Nc As Double
            ' Crack-width check using the _sg forces. It uses the Eo overload of CoNc and treats
            ' the bars as a thin ring of radius ri whose force and moment have closed forms.
            ' Nested bisections find the curvature Eo and depth xc that reproduce the applied
            ' force, or the applied moment when there is no axial force. The strain at the
            ' farthest bar point then gives Sgse and the width w, which giWWlim compares with
            ' wlim.
            Dim e As Double
            Dim r As Double
            Dim r0 As Double
            Dim ri As Double
            Dim fc_d As Double
            Dim fs_d As Double
            Dim x0_min As Double
            Dim Xb_max As Double
            Dim Ast As Double
            Dim xeg As Double
            Dim xk2 As Double
            Dim sum As Double
            Dim Nu As Double
            Dim Mu As Double
            Dim xc As Double
            Dim Eo As Double
            Dim ecu As Double
            Dim Es As Double
            Dim Kv As Double
            Dim Kb As Double
            Dim kc As Double
            Dim c As Double
            Dim cs As Double
            Dim fai As Double

            Nc = 100.0
            ecu = 0.0035
            fc_d = Me.m_dFcd(1) * 1000.0
            fs_d = Me.m_dFyd(1) * 1000.0
            Ast = Pil(i).Ass

            r = Pil(i).Rc
            r0 = Pil(i).Rp
            ri = Pil(i).Rt

            ' e = |M/N|, or 0 with no axial force.
            If Pil(i).Hky(j).vd_sg = 0.0 Then
                e = 0.0
            Else
                e = System.Math.Abs(Pil(i).Hky(j).md_sg / Pil(i).Hky(j).vd_sg)
            End If

            Dim Sum1 As Double
            Dim Sum2 As Double
            Dim Sum3 As Double
            Dim Sum4 As Double
            ' In the outer loop x0_min serves as the upper bound, starting at 1e5, and Xb_max as
            ' the lower bound, starting at 0. A positive mismatch lowers x0_min.
            x0_min = 1.0E+05

            Xb_max = 0.0
            Eo = (x0_min + Xb_max) / 2.0
            ' Es is 2e8 divided by Ess, so Ess scales the bar terms relative to the concrete
            ' terms, whose stress is the bare strain.
            Es = 200000000.0 / Pil(i).Ess
            ' Outer bisection on curvature Eo over (0, 1e5), with a tolerance of 1e-4 relative to
            ' Eo. It stops when the section force Nu matches |vd_sg|, or with no axial force when
            ' the moment about the centre matches |md_sg|.
            Do Until (Math.Abs((x0_min - Xb_max) / Eo)) < 0.0001
                xeg = 0.0
                xk2 = Pil(i).Rc * 2.0
                ' Inner bisection on the neutral-axis depth xc in (0, 2·Rc) for moment balance
                ' about the load line at the current Eo, or force balance with no axial force.
                Do Until Math.Abs(xeg - xk2) < 0.0000001
                    xc = (xeg + xk2) / 2.0
                    Call CoNc(Nc, r, r0, e, xc, 0.85, Eo, 0.002, ecu, fc_d, Sum3, Sum2)
                    ' Ring force: a bar point at height Ys has strain Eo(Ys − r + xc). The Ys
                    ' terms cancel around the ring, leaving Es·Ast times the strain at the centre,
                    ' Eo(xc − r).
                    Sum1 = Es * Ast * Eo * (xc - r)

                    ' Ring moment about y = e: around a ring of radius ri the mean of Ys is 0 and
                    ' the mean of Ys² is ri²/2. So Σ Es·Eo(Ys − r + xc)(Ys − e)·dA reduces to
                    ' Es·Ast·Eo(ri²/2 + (r − xc)·e).
                    Sum4 = Es * Ast * Eo * (0.5 * ri * ri + (r - xc) * e)

                    sum = Sum2 + Sum4
                    If Pil(i).Hky(j).vd_sg = 0.0 Then sum = -(Sum1 + Sum3)
                    If sum > 0 Then
                        xeg = xc
                    ElseIf sum < 0 Then
                        xk2 = xc
                    Else
                        Exit Do
                    End If
                Loop
                ' Nu here is the mismatch between the section force and |vd_sg|, not a capacity.
                ' Its sign picks which half of the Eo interval to keep.
                Nu = Sum3 + Sum1 - Math.Abs(Pil(i).Hky(j).vd_sg)
                If Pil(i).Hky(j).vd_sg = 0.0 Then Nu = Sum2 + Sum4 - Math.Abs(Pil(i).Hky(j).md_sg)
                If Nu > 0.0 Then
                    x0_min = Eo
                ElseIf Nu < 0.0 Then
                    Xb_max = Eo
                Else
                    Exit Do
                End If
                Eo = (x0_min + Xb_max) / 2.0
            Loop

            ' The ring point at y = −ri has strain Eo(−ri − r + xc). Mu takes its magnitude times
            ' Es and scales it by 0.001, so Mu holds that bar's stress rather than a moment.
            Mu = Es * Eo * (ri + r - xc)
            Mu = Mu * 0.001

            Pil(i).Hky(j).Gnk.xsg = xc
            Pil(i).Hky(j).Gnk.Sgse = Mu
            Kv = Pil(i).k1
            Kb = Pil(i).k2
            kc = Pil(i).k3
            c = Pil(i).c
            cs = Pil(i).cs
            fai = Pil(i).fai


            Dim w As Double

            ' Example with k1 = k2 = k3 = 1, c = 93.5, cs = 188.5 and fai = 13: 1.1·(374 +
            ' 0.7·175.5) ≈ 546.5, multiplied by Mu/200000 + Epsf.
            w = 1.1 * Kv * Kb * kc * (4.0 * c + 0.7 * (cs - fai)) * (Mu / 200000.0 + Epsf)
            Pil(i).Hky(j).Gnk.w = w
            Pil(i).Hky(j).Gnk.wlim = Math.Round(Wlim * c, 3)
            Pil(i).Hky(j).Gnk.giWWlim = Gi_a(4) * Pil(i).Hky(j).Gnk.w / Pil(i).Hky(j).Gnk.wlim

        End Sub


        '*******************************************************************************
        Public Function Hnt_CKuiHky_Genk(ByVal i As Integer, ByVal j As Integer) As Integer
            '*******************************************************************************
            Dim k As Integer

            ' Returns 1 at the first pattern whose moment ratio or crack-width ratio exceeds 1,
            ' otherwise 0. Both ratios must come from a Cal_CKuiHky_Genk run for the same p.
            For k = 0 To n_ptn - 1
                If Pil(i).Hky(k).Gnk.giMdMud > 1.0 Then
                    Hnt_CKuiHky_Genk = 1
                    Exit Function
                End If
                If Pil(i).Hky(k).Gnk.giWWlim > 1.0 Then
                    Hnt_CKuiHky_Genk = 1
                    Exit Function
                End If
            Next k
            Hnt_CKuiHky_Genk = 0

        End Function
        '*********************************************************************
        Public Sub Cal_CKuiHky_Std_Genk(ByVal kn As Integer, ByVal sw As Integer)
            '*******************************************************************

            Pil(kn).Set_Std_Kyd_Gnk(sw)

            ' For both entries of each pattern, computes Ga_s·(|V| + 2|M|/Rp) / Qyd and rounds
            ' with rnd455 at 6. Qyd comes from the Set_Std_Kyd_Gnk call just above, so it reflects
            ' the factors of HKhn(sw).
            Dim i As Integer
            Dim j As Integer

            For i = 0 To n_ptn - 1
                For j = 0 To 1
                    Pil(kn).Hky(i).Gnk.Num_std(j) = Ga_s * (Math.Abs(Pil(kn).Hky(i).vd_std(j)) + 2.0 * Math.Abs(Pil(kn).Hky(i).md_std(j)) / (Pil(kn).Rp)) / Pil(kn).Qyd
                    Pil(kn).Hky(i).Gnk.Num_std(j) = rnd455(Pil(kn).Hky(i).Gnk.Num_std(j), 6.0)
                Next j
            Next i
        End Sub
    End Structure

    '******************************************************************************************
    Public Sub Cal_KuiHky(ByVal sw As Integer)
        '******************************************************************************************

        Set_Kei()

        ' Set_Kei must run first because both branches read i_kei and d_kei. Sekkei 0 takes the
        ' Kyoy path; any other value takes the Genk path.
        If HKhn(sw).Sekkei = 0 Then
            Cal_CHky_Kyoy(sw)
        Else
            Cal_Hky_CGenk(sw)
        End If
    End Sub
    ''' <summary>
    ''' Visits piles k = i·K_Cnt + j for i from 0 to K_Jfk inclusive and j below K_Cnt, so Pil needs
    ''' (K_Jfk + 1)·K_Cnt entries. Only piles with sw_Hky = 1 are computed.
    ''' </summary>
    Public Sub Cal_CHky_Kyoy(ByVal sw As Integer)
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim p As Integer
        Dim topp As Integer
        Dim botm As Integer
        For i = 0 To HKhn(sw).K_Jfk
            For j = 0 To HKhn(sw).K_Cnt - 1
                topp = 0
                botm = 9
                k = i * HKhn(sw).K_Cnt + j
                If HKhn(sw).Pil(k).sw_Hky = 1 Then
                    ' With sw_TK = 0, indices 0 to 9 are tried in order, and the loop stops at the
                    ' first one Hnt_CKuiHky_Kyoy accepts. TKK and the stored results stay at that
                    ' index, or at 9 if none passes. A non-zero sw_TK computes only the stored TKK
                    ' and does not judge it.
                    If HKhn(sw).Pil(k).sw_TK = 0 Then
                        topp = 0
                        botm = 9
                    Else
                        topp = HKhn(sw).Pil(k).TKK
                        botm = topp
                    End If
                    ' Geometry must come first: the Std and stress calculations read Rp, Rc, Rt,
                    ' Acs and Aks.
                    HKhn(sw).Cal_CkuiHky_Shgn_Kyoy(k)

                    HKhn(sw).Cal_CKuiHky_Std_Kyoy(k)

                    For p = topp To botm
                        HKhn(sw).Cal_CKuiHky_Kyoy(k, p)
                        If HKhn(sw).Pil(k).sw_TK = 0 Then
                            If HKhn(sw).Hnt_CKuiHky_Kyoy(k, p) = 0 Then Exit For
                        End If
                    Next p

                End If
            Next j
        Next i
    End Sub
    ''' <summary>
    ''' Walks the piles and searches table indices exactly as Cal_CHky_Kyoy does, but runs the Genk
    ''' calculation with Hnt_CKuiHky_Genk as the pass test.
    ''' </summary>
    Public Sub Cal_Hky_CGenk(ByVal sw As Integer)
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim p As Integer
        Dim topp As Integer
        Dim botm As Integer
        For i = 0 To HKhn(sw).K_Jfk
            For j = 0 To HKhn(sw).K_Cnt - 1
                topp = 0
                botm = 9
                k = i * HKhn(sw).K_Cnt + j
                If HKhn(sw).Pil(k).sw_Hky = 1 Then
                    If HKhn(sw).Pil(k).sw_TK = 0 Then
                        topp = 0
                        botm = 9
                    Else
                        topp = HKhn(sw).Pil(k).TKK
                        botm = topp
                    End If
                    HKhn(sw).Cal_CkuiHky_Shgn_Kyoy(k)
                    ' Sets k1 to k3, which Cal_CKuiHky_Genk_sg reads for the crack width.
                    HKhn(sw).Cal_CkuiHky_Shgn_Genk(k)

                    HKhn(sw).Cal_CKuiHky_Std_Genk(k, sw)

                    For p = topp To botm
                        HKhn(sw).Cal_CKuiHky_Genk(k, p)
                        If HKhn(sw).Pil(k).sw_TK = 0 Then
                            If HKhn(sw).Hnt_CKuiHky_Genk(k, p) = 0 Then Exit For
                        End If
                    Next p

                End If
            Next j
        Next i
    End Sub

    ''' <summary>
    ''' Rounds B in place, and A via rnd455 at p. If the rounded A and B differ by 0.001 or more, A
    ''' takes its rounded value. Otherwise A is set 0.001 above or below its rounded value, on the
    ''' side where the unrounded A lay, and keeps the rounded value when rounding left it unchanged.
    ''' </summary>
    Public Sub Set_PdKetaMarume(ByRef A As Double, ByRef B As Double, ByVal p As Double)
        Dim tmp As Double
        tmp = A
        B = rnd455(B, p)
        tmp = rnd455(tmp, p)
        If Math.Abs(B - tmp) >= 0.001 Then
            A = tmp
        Else
            If A - tmp > 0.0 Then
                A = tmp + 0.001
            ElseIf A - tmp < 0.0 Then
                A = tmp - 0.001
            Else
                If A - tmp = 0.0 Then
                    A = tmp
                End If
            End If
        End If
    End Sub

End Module
