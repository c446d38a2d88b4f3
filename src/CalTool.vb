''' <summary>
''' 作図・位置計算用の幾何計算
''' </summary>
Module CalTool
    ''' <summary>
    ''' CalNode で求めた交点
    ''' </summary>
    Public NodeX As Double
    ''' <summary>
    ''' NodeX and NodeY are shared module state written only when CalNode returns 1, so after a 0
    ''' return they still hold the previous intersection.
    ''' </summary>
    Public NodeY As Double

    ''' <summary>
    ''' 直線 Y=aX+b と 直線 Y=kX+c の交点を X が x1～x2 の範囲で求めます。
    ''' 交点があれば NodeX, NodeY に入れて 1 を、なければ 0 を返します。
    ''' </summary>
    Public Function CalNode(ByVal a As Double, ByVal b As Double, ByVal k As Double, ByVal c As Double, ByVal x1 As Double, ByVal x2 As Double) As Integer
        Dim x As Double
        ' Equal slopes mean the lines are parallel or the same line, so the function returns
        ' before the division below could divide by zero.
        If a = k Then Return 0
        ' Solves aX+b = kX+c for X. Example: a=1, b=0, k=-1, c=2 gives x = 2/2 = 1 and NodeY = 1.
        x = (c - b) / (a - k)
        ' Min and Max let x1 and x2 come in either order, and the range ends count as inside.
        If x < System.Math.Min(x1, x2) Or x > System.Math.Max(x1, x2) Then Return 0
        NodeX = x
        NodeY = a * x + b
        Return 1
    End Function

    ''' <summary>
    ''' 点(x0,y0)→点(x1,y1) の直線に対し、点(x1,y1)から垂直に d だけ離れた点を (xo,yo) に返します。
    ''' d が正なら進行方向の左側、負なら右側です。
    ''' </summary>
    Public Function funCal_vrt(ByVal x0 As Double, ByVal y0 As Double, ByVal x1 As Double, ByVal y1 As Double, ByVal d As Double, ByRef xo As Double, ByRef yo As Double) As Integer
        Dim L As Double = System.Math.Sqrt((x1 - x0) ^ 2 + (y1 - y0) ^ 2)
        ' A zero-length segment has no direction, so the point stays at (x1,y1) and -1 is
        ' returned.
        If L = 0 Then
            xo = x1 : yo = y1
            Return -1
        End If
        ' The offset is d times the unit normal (-dy, dx)/L. Example: (0,0)→(1,0) with d=2 gives
        ' (1,2).
        xo = x1 - d * (y1 - y0) / L
        yo = y1 + d * (x1 - x0) / L
        Return 0
    End Function

    ''' <summary>
    ''' 線分1-2 と 線分3-4 を延長した直線の交点を (xo,yo) に返します。
    ''' 戻り値　-1:平行　0:両線分内　1:線分1-2 の外　2:線分3-4 の外　3:両線分の外
    ''' </summary>
    Public Function funCal_ktn(ByVal x1 As Double, ByVal y1 As Double, ByVal x2 As Double, ByVal y2 As Double, ByVal x3 As Double, ByVal y3 As Double, ByVal x4 As Double, ByVal y4 As Double, ByRef xo As Double, ByRef yo As Double) As Integer
        Const eps As Double = 0.000000001
        Dim det, t, s As Double
        ' det is the cross product of the two direction vectors; near zero means parallel within
        ' eps.
        det = (x2 - x1) * (y4 - y3) - (y2 - y1) * (x4 - x3)
        If System.Math.Abs(det) < eps Then Return -1
        ' t is the position along 1-2 and s the position along 3-4 (0 and 1 are the ends).
        ' Example: (0,0)-(2,0) with (1,-1)-(1,1): det=4, t=0.5, s=0.5, point (1,0), result 0.
        t = ((x3 - x1) * (y4 - y3) - (y3 - y1) * (x4 - x3)) / det
        s = ((x3 - x1) * (y2 - y1) - (y3 - y1) * (x2 - x1)) / det
        xo = x1 + t * (x2 - x1)
        yo = y1 + t * (y2 - y1)
        funCal_ktn = 0
        ' The two out-of-range flags add as bits 1 and 2, giving 3 when the point is outside both;
        ' eps lets endpoints count as inside.
        If t < -eps Or t > 1 + eps Then funCal_ktn += 1
        If s < -eps Or s > 1 + eps Then funCal_ktn += 2
    End Function

    ''' <summary>
    ''' 線分を矩形 (xmin,ymin)-(xmax,ymax) で切り取り、端点を書き換えます（Cohen-Sutherland）。
    ''' 戻り値　0:一部でも矩形内　1:矩形外（描かない）
    ''' </summary>
    Public Function funCal_lsoto(ByRef xs As Double, ByRef ys As Double, ByRef xe As Double, ByRef ye As Double, ByVal xmin As Double, ByVal ymin As Double, ByVal xmax As Double, ByVal ymax As Double) As Integer
        Dim c1, c2, c As Integer
        Dim x, y As Double
        c1 = Area_Code(xs, ys, xmin, ymin, xmax, ymax)
        c2 = Area_Code(xe, ye, xmin, ymin, xmax, ymax)
        Do
            ' Both codes zero means both endpoints are inside, so the clipped line is accepted.
            If (c1 Or c2) = 0 Then Return 0
            ' A shared outside bit means both ends are beyond the same edge, so nothing is drawn.
            If (c1 And c2) <> 0 Then Return 1
            c = If(c1 <> 0, c1, c2)
            If (c And 8) <> 0 Then
                x = xs + (xe - xs) * (ymax - ys) / (ye - ys) : y = ymax
            ElseIf (c And 4) <> 0 Then
                x = xs + (xe - xs) * (ymin - ys) / (ye - ys) : y = ymin
            ElseIf (c And 2) <> 0 Then
                y = ys + (ye - ys) * (xmax - xs) / (xe - xs) : x = xmax
            Else
                y = ys + (ye - ys) * (xmin - xs) / (xe - xs) : x = xmin
            End If
            ' Only the moved endpoint's code is recomputed; each pass puts one endpoint on an
            ' edge, so the loop ends.
            If c = c1 Then
                xs = x : ys = y : c1 = Area_Code(xs, ys, xmin, ymin, xmax, ymax)
            Else
                xe = x : ye = y : c2 = Area_Code(xe, ye, xmin, ymin, xmax, ymax)
            End If
        Loop
    End Function
    ''' <summary>
    ''' Bits: 1 left, 2 right, 4 below, 8 above. The comparisons are strict, so a point on an edge
    ''' gets code 0.
    ''' </summary>
    Private Function Area_Code(ByVal x As Double, ByVal y As Double, ByVal xmin As Double, ByVal ymin As Double, ByVal xmax As Double, ByVal ymax As Double) As Integer
        Area_Code = 0
        If x < xmin Then Area_Code = Area_Code Or 1
        If x > xmax Then Area_Code = Area_Code Or 2
        If y < ymin Then Area_Code = Area_Code Or 4
        If y > ymax Then Area_Code = Area_Code Or 8
    End Function
End Module
