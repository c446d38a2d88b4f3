' Draws a scaled side view of a moving load onto a supplied Graphics surface, then asks the
' picture box to repaint. Draw_TK_H runs the scaling step first. That step stores the horizontal
' world range, the pixels-per-unit scale and the centre point in module fields. The drawing step
' then reads those fields, so the two steps must run in that order. Load positions come from the
' grid's first column, and the public qGyo and qRet fields choose which row and column are
' highlighted.
Option Strict Off
Option Explicit On

Module Draw_TK

    ''' <summary>
    ''' Centre of the picture box client area; Cty is the vertical reference for every line drawn.
    ''' </summary>
    Private Ctx As Single
    Private Cty As Single
    Private xmin As Double
    Private xmax As Double
    Private ymin As Double
    Private ymax As Double
    ''' <summary>
    ''' Pixels per length unit; a position p is drawn at x = (p - xmin) * zscl.
    ''' </summary>
    Private zscl As Double
    Private zxmin As Integer
    Private zxmax As Integer
    Private zymin As Integer
    Private zymax As Integer
    ''' <summary>
    ''' Row index and column index of the grid cell to highlight; read only when Draw_TK_H gets a
    ''' nonzero n.
    ''' </summary>
    Public qGyo As Integer
    Public qRet As Integer


	''' <summary>
	''' A nonzero n adds the highlight chosen by qGyo and qRet on top of the base drawing.
	''' </summary>
	Public Sub Draw_TK_H(ByVal n As Integer, ByVal Pic_bm As System.Drawing.Graphics, ByVal Pic_gm As System.Windows.Forms.PictureBox, ByVal Grid As AEC_GRID, ByVal Txt As System.Windows.Forms.TextBox)
		
		Draw_TK_H_Scal(Pic_gm, Txt)
		Draw_TK_H_Data(n, Pic_bm, Grid, Txt)
		
		Pic_gm.Invalidate()
		
	End Sub
	
	Private Sub Draw_TK_H_Scal(ByVal Pic_gm As System.Windows.Forms.PictureBox, ByVal Txt As System.Windows.Forms.TextBox)
		
		Dim xlng As Integer
		Dim ylng As Integer
		Dim xcnt As Double
		Dim ycnt As Double
		
		Dim zlng As Double
		
		Dim fdata As Double
		
		zxmin = Pic_gm.ClientRectangle.Left
		zxmax = Pic_gm.ClientRectangle.Width
		zymin = Pic_gm.ClientRectangle.Top
		zymax = Pic_gm.ClientRectangle.Height
		
		Ctx = CSng(Pic_gm.ClientRectangle.Width / 2)
		Cty = CSng(Pic_gm.ClientRectangle.Height / 2)
		
		' Val yields 0 for blank or non-numeric text, which gives a range of -2 to 2.
		fdata = Val(Txt.Text)
		
		xmin = -2
		xmax = fdata + 2
		xlng = zxmax - zxmin
		' ylng is an Integer, so a fractional span is rounded: a length of 10.5 gives a span of
		' 14.5, which is stored as 14 (round to even).
		ylng = xmax - xmin
		
		' Example: a 400-pixel-wide box and a length of 10 give a span of 14 and a zscl of about
		' 28.57.
		zscl = xlng / ylng
		
		xcnt = (xmin + xmax) / 2
		ycnt = (ymin + ymax) / 2
		
		' Re-centres the range on the midpoint of the requested span. With an integer span this
		' reproduces -2 and length+2, but after rounding it shifts; for example, a length of 10.5
		' gives an xmin of -1.75.
		xmin = xcnt - xlng / zscl / 2
		xmax = xcnt + xlng / zscl / 2
		
	End Sub
	
	Private Sub Draw_TK_H_Data(ByVal n As Integer, ByVal Pic_bm As System.Drawing.Graphics, ByVal Grid As AEC_GRID, ByVal Txt As System.Windows.Forms.TextBox)
		
		Dim i As Integer
		Dim no As Integer
		Dim x() As Double
		Dim y() As Double
		Dim xx1 As Single
		Dim yy1 As Single
		Dim xx2 As Single
		Dim yy2 As Single
		Dim fp1 As Double
		Dim fp2 As Double
		Dim fMw As Double
		Dim fW As Double
		Dim fDx As Double
		
		' The Using block disposes the three fonts on every exit path, including the early Exit
		' Sub statements.
		Using g_Font1 As New System.Drawing.Font("ＭＳ Ｐゴシック", 14), _
		      g_Font2 As New System.Drawing.Font("ＭＳ Ｐゴシック", 12), _
		      g_Font3 As New System.Drawing.Font("ＭＳ Ｐゴシック", 9)
		
		Pic_bm.Clear(System.Drawing.Color.Black)
		
		'---- データ表示 ----------------------------------
		
		fW = Val(Txt.Text)
		' A zero or non-numeric length leaves only the cleared black background.
		If fW = 0 Then Exit Sub
		
		Moji = "移動荷重"
		Longes = Len(Moji)
		Pic_bm.DrawString(Moji, g_Font1, System.Drawing.Brushes.White, 10, 10)
		
		fMw = fW
		fDx = fMw / 2
		' fDx is half of fW, so fp1 starts at 0, and the bar spans 0 to fW.
		fp1 = fW / 2 - fDx
		
		no = 0
		' Counts rows up to the first blank first-column cell; rows after a blank are ignored.
		For i = 0 To Grid.RowCount - 1
			If Grid.Rows(i).Cells(0).Value = "" Then Exit For
			no = no + 1
		Next
		
		' The arrays hold no+1 elements and data is stored from index 1, leaving index 0 unused.
		ReDim x(no)
		ReDim y(no)
		
		For i = 0 To no - 1
			x(i + 1) = Val(Grid.Rows(i).Cells(0).Value)
			y(i + 1) = Val(Grid.Rows(i).Cells(1).Value)
		Next 
		
		'------------------------------------------------
		
		fp2 = 0 + fp1
		
		fp1 = fMw + fp1
		
		' In the earlier example, position 0 maps to (0+2)*28.57, which is about 57 pixels.
		xx1 = CSng((fp2 - xmin) * zscl)
		xx2 = CSng((fp1 - xmin) * zscl)
		' The bar lies 63 pixels above centre. End ticks rise 10 to 30 pixels above it, and a
		' double-headed dimension line runs at 25 pixels.
		Pic_bm.DrawLine(System.Drawing.Pens.White, xx1, Cty - 63, xx2, Cty - 63)
		
		yy1 = Cty - 63
		yy2 = yy1
		
		Pic_bm.DrawLine(System.Drawing.Pens.White, xx1, yy1 - 10, xx1, yy1 - 30)
		Pic_bm.DrawLine(System.Drawing.Pens.White, xx2, yy2 - 10, xx2, yy2 - 30)
		
		Pic_bm.DrawLine(System.Drawing.Pens.White, xx1, yy1 - 25, xx2, yy2 - 25)
		
		Pic_bm.DrawLine(System.Drawing.Pens.White, xx1, yy1 - 25, xx1 + ay, yy1 - 25 + ax)
		Pic_bm.DrawLine(System.Drawing.Pens.White, xx1, yy1 - 25, xx1 + ay, yy1 - 25 - ax)
		Pic_bm.DrawLine(System.Drawing.Pens.White, xx2, yy2 - 25, xx2 - ay, yy2 - 25 + ax)
		Pic_bm.DrawLine(System.Drawing.Pens.White, xx2, yy2 - 25, xx2 - ay, yy2 - 25 - ax)
		
		Moji = "全長"
		Longes = Len(Moji)
		' Shifts the label left 9 pixels per character to roughly centre it.
		Pic_bm.DrawString(Moji, g_Font2, System.Drawing.Brushes.White, (xx1 + xx2) / 2 - Longes * 9, yy1 - 25 - 18)
		
		For i = 1 To no
			
			' Each row's first-column value is an offset from the bar start. Its arrow runs from
			' the bar down to 117 pixels below centre, with the head at the bottom.
			xx1 = CSng((x(i) + fp2 - xmin) * zscl)
			yy1 = Cty - 63
			xx2 = xx1
			yy2 = Cty + 117
			
			Pic_bm.DrawLine(System.Drawing.Pens.Cyan, xx1, yy1, xx2, yy2)
			Pic_bm.DrawLine(System.Drawing.Pens.Cyan, xx2, yy2, xx2 + ax, yy2 - ay)
			Pic_bm.DrawLine(System.Drawing.Pens.Cyan, xx2, yy2, xx2 - ax, yy2 - ay)
			
		Next 
		
		If n = 0 Then Exit Sub
		
		' qRet picks the highlight, and qGyo must be a valid row index; values other than 0, 1 and
		' 2 add nothing.
		Select Case qRet
			
			Case 0
				
				fp1 = 0 + fp2
				' Here Cells(qRet) is the first column, so the green dimension 63 pixels below
				' centre spans from the bar start to the selected position.
				fp2 = Val(Grid.Rows(qGyo).Cells(qRet).Value) + fp2
				
				xx1 = CSng((fp1 - xmin) * zscl)
				xx2 = CSng((fp2 - xmin) * zscl)
				yy1 = Cty + 63
				yy2 = yy1
				
				Pic_bm.DrawLine(System.Drawing.Pens.LightGreen, xx1, yy1 + 3, xx1, yy1 - 3)
				Pic_bm.DrawLine(System.Drawing.Pens.LightGreen, xx1, yy1, xx2, yy2)
				Pic_bm.DrawLine(System.Drawing.Pens.LightGreen, xx1, yy1, xx1 + ay, yy1 + ax)
				Pic_bm.DrawLine(System.Drawing.Pens.LightGreen, xx1, yy1, xx1 + ay, yy1 - ax)
				Pic_bm.DrawLine(System.Drawing.Pens.LightGreen, xx2, yy2, xx2 - ay, yy2 + ax)
				Pic_bm.DrawLine(System.Drawing.Pens.LightGreen, xx2, yy2, xx2 - ay, yy2 - ax)
				
				Moji = "作用位置"
				Longes = Len(Moji)
				
				Pic_bm.DrawString(Moji, g_Font3, System.Drawing.Brushes.LightGreen, (xx1 + xx2) / 2 - Longes * 9, yy1 - 3 - 12)
				
			Case 1
				
				xx1 = CSng((Val(Grid.Rows(qGyo).Cells(0).Value) + fp2 - xmin) * zscl)
				yy1 = Cty - 63
				xx2 = xx1
				yy2 = Cty + 117
				
				Pic_bm.DrawLine(System.Drawing.Pens.Orange, xx1, yy1, xx2, yy2)
				
				Pic_bm.DrawLine(System.Drawing.Pens.Orange, xx2, yy2, xx2 + ax, yy2 - ay)
				Pic_bm.DrawLine(System.Drawing.Pens.Orange, xx2, yy2, xx2 - ax, yy2 - ay)
				
				Moji = "鉛直力"
				Pic_bm.DrawString(Moji, g_Font3, System.Drawing.Brushes.Orange, xx1 + 3, (yy1 + yy2) / 2 - 6)
				
			Case 2
				
				' Uses the same vertical arrow geometry as case 1; only the colour and the label
				' differ.
				xx1 = CSng((Val(Grid.Rows(qGyo).Cells(0).Value) + fp2 - xmin) * zscl)
				yy1 = Cty - 63
				xx2 = xx1
				yy2 = Cty + 117
				
				Pic_bm.DrawLine(System.Drawing.Pens.Yellow, xx1, yy1, xx2, yy2)
				
				Pic_bm.DrawLine(System.Drawing.Pens.Yellow, xx2, yy2, xx2 + ax, yy2 - ay)
				Pic_bm.DrawLine(System.Drawing.Pens.Yellow, xx2, yy2, xx2 - ax, yy2 - ay)
				
				Moji = "水平力"
				Pic_bm.DrawString(Moji, g_Font3, System.Drawing.Brushes.Yellow, xx1 + 3, (yy1 + yy2) / 2 - 6)
				
		End Select
		
		End Using
		
	End Sub
End Module
