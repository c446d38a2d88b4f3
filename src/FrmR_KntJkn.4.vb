' Builds and fills the form's result grids: one with a row per pile whose m_ipJKN is 0 and check
' columns 0 to 10, and one with a single column and a row per H_Cnt entry. The sizing methods set
' widths and heights, cap the visible rows and write row headers; the data methods get a count per
' cell from small helpers and pass it to Set_Grid_Rslt_Cell_Disp. Header and data passes walk
' piles in the same order with the same filter, so row d's header names the pile whose cells are
' in row d. Changing the reinforcement combo recomputes that case and refills the grid, and
' double-clicking a cell opens the matching detail tab.
Option Strict Off
Option Explicit On
Partial Public Class FrmR_KntJkn
	Inherits System.Windows.Forms.Form
#Region " 結果グリッド "

	''' <summary>
	''' Every column gets width 60 and every row height 21, but the control shows at most 8 rows.
	''' With 10 rows and a 23-pixel column header the height is 23 + 8*21 = 191, 17 is added to the
	''' width, and 191 is returned. RowCount must already cover every pile that passes the filter,
	''' since each one writes the next row's header.
	''' </summary>
	Private Function Set_Grid_Rslt_Height(ByVal Grid As AEC_GRID, ByVal sw As Integer) As Single
		Dim i As Integer '行縦
		Dim j As Integer '端縦
		Dim sp As Single '幅の合計用
		Dim sg As Single '高さの合計用
		Dim c As Integer
		Dim d As Integer

		sp = Grid.RowHeadersWidth
		sg = Grid.ColumnHeadersHeight

		Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

		'セルの幅を設定
		For i = 0 To Grid.Columns.Count - 1
			Grid.Columns(i).Width = 60
			Grid.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
			sp = sp + Grid.Columns(i).Width
		Next

		'行数を0個にした場合、最初の列にセレクタの幅を足し算すればセルの幅となる
		d = Grid.RowCount
		If d >= 8 Then
			d = 8
			sp = sp + 17
		End If
		For i = 0 To Grid.RowCount - 1
			Grid.Rows(i).Height = 21
		Next

		'セルの高さを設定
		For i = 0 To d - 1
			sg = sg + Grid.Rows(i).Height
		Next

		'グリッドの幅と高さを計算して設定
		Grid.Width = sp
		Grid.Height = sg

		'行ヘッダー部の設定
		d = 0
		' Group i runs from 0 to K_Jfk inclusive and the flat pile index is i*K_Cnt + j, so with
		' K_Cnt = 5 group 1 pile 2 is Pil(7).
		For i = 0 To FILE_IO_RT.kek(sw).K_Jfk
			For j = 0 To FILE_IO_RT.kek(sw).K_Cnt - 1
				c = i * FILE_IO_RT.kek(sw).K_Cnt + j
				If FILE_IO_RT.kek(sw).Pil(c).m_ipJKN = 0 Then
					' With one group (K_Jfk = 0) the group prefix is left out; otherwise the
					' 1-based group number comes before the 3-digit pile number.
					If FILE_IO_RT.kek(sw).K_Jfk = 0 Then
						Grid.Rows(d).HeaderCell.Value = "杭" & StrTool.ValToStr(j + 1, "0", 3) & " 列"
					Else
						Grid.Rows(d).HeaderCell.Value = "重複" & StrTool.ValToStr(i + 1, "0", 1) & "  杭" & StrTool.ValToStr(j + 1, "0", 3) & "列"
					End If
					d = d + 1
				End If

			Next
		Next
		Set_Grid_Rslt_Height = sg

	End Function

	''' <summary>
	''' v advances only for piles that pass the m_ipJKN = 0 filter, matching the header rows. A
	''' check that is switched off gets -1 and shows ─.
	''' </summary>
	Private Sub Set_Grid_Rslt_Data(ByVal Grid As AEC_GRID, ByVal sw As Integer)
		Dim i As Integer
		Dim j As Integer
		Dim v As Integer
		Dim k As Integer
		Dim w As Integer
		Dim dsp As Integer

		v = 0
		For i = 0 To FILE_IO_RT.kek(sw).K_Jfk
			For j = 0 To FILE_IO_RT.kek(sw).K_Cnt - 1
				k = i * FILE_IO_RT.kek(sw).K_Cnt + j
				If FILE_IO_RT.kek(sw).Pil(k).m_ipJKN = 0 Then
					'縁端からの距離の設定
					dsp = Set_Grid_Rslt_Data_Ork(sw, k)
					w = 0
					Call Set_Grid_Rslt_Cell_Disp(Grid, v, w, dsp)

					'杭建込位置の設定
					dsp = Set_Grid_Rslt_Data_Sij(sw, k)
					w = 1
					Call Set_Grid_Rslt_Cell_Disp(Grid, v, w, dsp)

					'主桁連結部の設定
					w = 2
					dsp = -1
					' Column 2 is evaluated only when Symen is nonzero and the pile's i_fv is 0;
					' otherwise it stays -1.
					If FILE_IO_RT.kek(sw).Symen <> 0 Then
						If FILE_IO_RT.kek(sw).Pil(k).i_fv = 0 Then
							dsp = Set_Grid_Rslt_Data_Fsm(sw, k)
							Call Set_Grid_Rslt_Cell_Disp(Grid, v, w, dsp)
						Else
							Call Set_Grid_Rslt_Cell_Disp(Grid, v, w, dsp)
						End If
					Else
						Call Set_Grid_Rslt_Cell_Disp(Grid, v, w, dsp)
					End If

					'中立軸の設定
					dsp = Set_Grid_Rslt_Data_Nre(sw, k)
					w = 3
					Call Set_Grid_Rslt_Cell_Disp(Grid, v, w, dsp)

					'床版の応力度の設定 (Aタイプ)
					w = 4
					dsp = -1
					If FILE_IO_RT.kek(sw).sw_KT(0) <> 0 Then
						dsp = Set_Grid_Rslt_Data_KuT(sw, k, 0)
						Call Set_Grid_Rslt_Cell_Disp(Grid, v, w, dsp)
					Else
						Call Set_Grid_Rslt_Cell_Disp(Grid, v, w, dsp)
					End If

					'床版の応力度の設定 (Bタイプ)
					w = 5
					dsp = -1
					If FILE_IO_RT.kek(sw).sw_KT(0) <> 0 Then
						dsp = Set_Grid_Rslt_Data_KuT(sw, k, 4)
						Call Set_Grid_Rslt_Cell_Disp(Grid, v, w, dsp)
					Else
						Call Set_Grid_Rslt_Cell_Disp(Grid, v, w, dsp)
					End If

					'鋼桁材片持ち部の応力度の設定
					w = 6
					dsp = -1
					If FILE_IO_RT.kek(sw).sw_KT(1) <> 0 Then
						dsp = Set_Grid_Rslt_Data_KuT(sw, k, 1)
						Call Set_Grid_Rslt_Cell_Disp(Grid, v, w, dsp)
					Else
						Call Set_Grid_Rslt_Cell_Disp(Grid, v, w, dsp)
					End If

					'鋼桁材補剛材間の応力の設定
					w = 7
					dsp = -1
					If FILE_IO_RT.kek(sw).sw_KT(2) <> 0 Then
						dsp = Set_Grid_Rslt_Data_KuT(sw, k, 2)
						Call Set_Grid_Rslt_Cell_Disp(Grid, v, w, dsp)
					Else
						Call Set_Grid_Rslt_Cell_Disp(Grid, v, w, dsp)
					End If

					'コンクリート床版に関する橋軸方向の応力度の設定
					w = 8
					dsp = -1
					If FILE_IO_RT.kek(sw).sw_KT(3) <> 0 Then
						dsp = Set_Grid_Rslt_Data_KuT(sw, k, 3)
						Call Set_Grid_Rslt_Cell_Disp(Grid, v, w, dsp)
					Else
						Call Set_Grid_Rslt_Cell_Disp(Grid, v, w, dsp)
					End If

					'補剛材（縦方向）の合成応力度の設定
					w = 9
					dsp = -1
					' Hokyo picks between columns 9 and 10: 1 evaluates column 9 with the method
					' chosen by Sekkei, 2 evaluates column 10, and any other value leaves both at
					' ─.
					If FILE_IO_RT.kek(sw).Pil(k).Hokyo = 1 Then
						If Cal_Hky.HKhn(sw).Sekkei = 0 Then
							'許容応力度設計法
							dsp = Set_Grid_Rslt_Data_Hkc_Kyy(sw, k)
						Else
							'限界状態設計法
							dsp = Set_Grid_Rslt_Data_Hkc_Gnk(sw, k)
						End If
						Call Set_Grid_Rslt_Cell_Disp(Grid, v, w, dsp)
					Else
						Call Set_Grid_Rslt_Cell_Disp(Grid, v, w, dsp)
					End If

					'水平補剛材（水平補剛材段数分）
					w = 10
					dsp = -1
					If FILE_IO_RT.kek(sw).Pil(k).Hokyo = 2 Then
						dsp = Set_Grid_Rslt_Data_Hks(sw, k)
						Call Set_Grid_Rslt_Cell_Disp(Grid, v, w, dsp)
					Else
						Call Set_Grid_Rslt_Cell_Disp(Grid, v, w, dsp)
					End If
					v = v + 1
				End If
			Next
		Next
		For i = 0 To Grid.RowCount - 1
			For j = 0 To Grid.ColumnCount - 1
				Grid.Rows(i).Cells(j).ReadOnly = True
			Next
		Next
	End Sub

	''' <summary>
	''' A count of 0 shows ○ on blue, a positive count shows × on tomato, and a negative value shows
	''' ─ on white; the double-click handler tests for that ─ text.
	''' </summary>
	Private Sub Set_Grid_Rslt_Cell_Disp(ByVal Grid As AEC_GRID, ByVal i As Integer, ByVal j As Integer, ByVal sw As Integer)
		If sw = 0 Then
			Grid.Rows(i).Cells(j).Value = "○"
			Grid.Rows(i).Cells(j).Style.ForeColor = Color.White
			Grid.Rows(i).Cells(j).Style.BackColor = Color.DeepSkyBlue
		ElseIf sw > 0 Then
			Grid.Rows(i).Cells(j).Value = "×"
			Grid.Rows(i).Cells(j).Style.ForeColor = Color.White
			Grid.Rows(i).Cells(j).Style.BackColor = Color.Tomato
		Else
			Grid.Rows(i).Cells(j).Value = "─"
			Grid.Rows(i).Cells(j).Style.ForeColor = Color.Black
			Grid.Rows(i).Cells(j).Style.BackColor = Color.White
		End If
	End Sub

	''' <summary>
	''' Counts nonzero hn_o flags over k_Num entries, as Sij and Hks do with hn_s and hn_h. The
	''' count is never negative, so these cells show ○ or × but never ─.
	''' </summary>
	Private Function Set_Grid_Rslt_Data_Ork(ByVal sw As Integer, ByVal m As Integer) As Integer
		Dim i As Integer
		Set_Grid_Rslt_Data_Ork = 0
		For i = 0 To FILE_IO_RT.kek(sw).k_Num - 1
			If FILE_IO_RT.kek(sw).Pil(m).hn_o(i) <> 0 Then Set_Grid_Rslt_Data_Ork = Set_Grid_Rslt_Data_Ork + 1
		Next
	End Function

	Private Function Set_Grid_Rslt_Data_Sij(ByVal sw As Integer, ByVal m As Integer) As Integer
		Dim i As Integer
		Set_Grid_Rslt_Data_Sij = 0

		For i = 0 To FILE_IO_RT.kek(sw).k_Num - 1
			If FILE_IO_RT.kek(sw).Pil(m).hn_s(i) <> 0 Then Set_Grid_Rslt_Data_Sij = Set_Grid_Rslt_Data_Sij + 1
		Next
	End Function

	Private Function Set_Grid_Rslt_Data_Fsm(ByVal sw As Integer, ByVal m As Integer) As Integer

		Set_Grid_Rslt_Data_Fsm = 0
		If FILE_IO_RT.kek(sw).Pil(m).hn_f <> 0 Then Set_Grid_Rslt_Data_Fsm = Set_Grid_Rslt_Data_Fsm + 1
	End Function

	Private Function Set_Grid_Rslt_Data_Nre(ByVal sw As Integer, ByVal m As Integer) As Integer

		Set_Grid_Rslt_Data_Nre = 0
		If FILE_IO_RT.kek(sw).Pil(m).hn_n <> 0 Then Set_Grid_Rslt_Data_Nre = Set_Grid_Rslt_Data_Nre + 1
	End Function

	''' <summary>
	''' Starts at -1 and becomes 0 once any entry of case n was computed, so a case with nothing
	''' computed shows ─. The entry range is k_Num when Sekki is 0, else k_Ptn. With k = 3, swKT =
	''' 1,0,1 and hn_k = 0,0,1 the result is 1, shown as ×.
	''' </summary>
	Private Function Set_Grid_Rslt_Data_KuT(ByVal sw As Integer, ByVal m As Integer, ByVal n As Integer) As Integer
		Dim j As Integer
		Dim k As Integer
		Set_Grid_Rslt_Data_KuT = -1
		If FILE_IO_RT.kek(sw).Sekki = 0 Then
			k = FILE_IO_RT.kek(sw).k_Num
		Else
			k = FILE_IO_RT.kek(sw).k_Ptn
		End If

		For j = 0 To k - 1
			If FILE_IO_RT.kek(sw).Pil(m).swKT(j, n) <> 0 Then
				Set_Grid_Rslt_Data_KuT = 0
			End If
		Next
		For j = 0 To k - 1
			If FILE_IO_RT.kek(sw).Pil(m).swKT(j, n) <> 0 Then		'計算をしている
				If FILE_IO_RT.kek(sw).Pil(m).hn_k(j, n) <> 0 Then	'結果がOK
					Set_Grid_Rslt_Data_KuT = Set_Grid_Rslt_Data_KuT + 1
				End If
			End If
		Next
	End Function

	Private Function Set_Grid_Rslt_Data_Hks(ByVal sw As Integer, ByVal m As Integer) As Integer
		Dim i As Integer
		Set_Grid_Rslt_Data_Hks = 0
		For i = 0 To FILE_IO_RT.kek(sw).k_Num - 1
			If FILE_IO_RT.kek(sw).Pil(m).hn_h(i) <> 0 Then Set_Grid_Rslt_Data_Hks = Set_Grid_Rslt_Data_Hks + 1
		Next
	End Function

	''' <summary>
	''' For each entry of pile m, counts exceeded allowable-stress limits and writes a 0/1 flag into
	''' that entry's hnt in Cal_Hky, so each call also changes the shared calculation data. hnx has
	''' 14 slots, so k_Num must not exceed 14.
	''' </summary>
	Private Function Set_Grid_Rslt_Data_Hkc_Kyy(ByVal sw As Integer, ByVal m As Integer) As Integer

		Dim l As Integer
		Dim i As Integer
		Dim f As Double

		Dim hnx(13) As Integer

		Set_Grid_Rslt_Data_Hkc_Kyy = 0

		For i = 0 To FILE_IO_RT.kek(sw).k_Num - 1
			hnx(i) = 0
			f = 1
			' A nonzero jsw raises every limit of the entry by half: with Sgc = 120 and Sgcl = 100
			' the entry passes at f = 1.5 (limit 150) but adds 1 at f = 1.
			If Cal_Hky.HKhn(sw).Pil(m).Hky(i).jsw <> 0 Then f = 1.5
			If Cal_Hky.HKhn(sw).Pil(m).Hky(i).Kyy.csw = 0 Then
				If Cal_Hky.HKhn(sw).Pil(m).Hky(i).Kyy.Sgc > Cal_Hky.HKhn(sw).Pil(m).Hky(i).Kyy.Sgcl * f Then
					hnx(i) = 1
					Set_Grid_Rslt_Data_Hkc_Kyy = Set_Grid_Rslt_Data_Hkc_Kyy + 1
				End If
				If Cal_Hky.HKhn(sw).Pil(m).Hky(i).Kyy.Sgs > Cal_Hky.HKhn(sw).Sgsa * f Then
					hnx(i) = 1
					Set_Grid_Rslt_Data_Hkc_Kyy = Set_Grid_Rslt_Data_Hkc_Kyy + 1
				End If
			Else
				If Math.Abs(Cal_Hky.HKhn(sw).Pil(m).Hky(i).md_eg) > Cal_Hky.HKhn(sw).Pil(m).Mrr * f Then
					hnx(i) = 1
					Set_Grid_Rslt_Data_Hkc_Kyy = Set_Grid_Rslt_Data_Hkc_Kyy + 1
				End If
			End If
			' One entry can add up to four to the returned count, while its hnt flag stays 1.
			For l = 0 To 1
				If Cal_Hky.HKhn(sw).Pil(m).Hky(i).Kyy.Num_std(l) > Cal_Hky.HKhn(sw).Pil(m).STDNum(l) Then
					hnx(i) = 1
					Set_Grid_Rslt_Data_Hkc_Kyy = Set_Grid_Rslt_Data_Hkc_Kyy + 1
				End If
			Next
			Cal_Hky.HKhn(sw).Pil(m).Hky(i).hnt = hnx(i)
		Next
	End Function

	''' <summary>
	''' Limit-state counterpart of Hkc_Kyy: giMdMud and giWWlim fail when above 1, the Num_std
	''' checks are the same, and hnt is written back under the same 14-slot bound.
	''' </summary>
	Private Function Set_Grid_Rslt_Data_Hkc_Gnk(ByVal sw As Integer, ByVal m As Integer) As Integer

		Dim l As Integer
		Dim i As Integer

		Dim hnx(13) As Integer

		Set_Grid_Rslt_Data_Hkc_Gnk = 0

		For i = 0 To FILE_IO_RT.kek(sw).k_Num - 1
			If Cal_Hky.HKhn(sw).Pil(m).Hky(i).Gnk.giMdMud > 1 Then		'[1.1.1] 曲げモーメント
				hnx(i) = 1
				Set_Grid_Rslt_Data_Hkc_Gnk = Set_Grid_Rslt_Data_Hkc_Gnk + 1
			End If
			If Cal_Hky.HKhn(sw).Pil(m).Hky(i).Gnk.giWWlim > 1 Then		'[1.1.2] 三軸応力度（たわみ）
				hnx(i) = 1
				Set_Grid_Rslt_Data_Hkc_Gnk = Set_Grid_Rslt_Data_Hkc_Gnk + 1
			End If
			For l = 0 To 1
				If Cal_Hky.HKhn(sw).Pil(m).Hky(i).Gnk.Num_std(l) > Cal_Hky.HKhn(sw).Pil(m).STDNum(l) Then
					hnx(i) = 1
					Set_Grid_Rslt_Data_Hkc_Gnk = Set_Grid_Rslt_Data_Hkc_Gnk + 1
				End If
			Next
			Cal_Hky.HKhn(sw).Pil(m).Hky(i).hnt = hnx(i)
		Next
	End Function

	Private Sub Set_Grid_Rslt_PST(ByVal Grid As AEC_GRID, ByVal sw As Integer)
		'フォント設定
		Dim Fnt As New Font("ＭＳ ゴシック", 11)
		'=================================================================================================
		'	グリッドの設定
		'=================================================================================================
		Grid.Set_GridofRowCount_TxtAll(1)
		Grid.RowCount = FILE_IO_RT.kek(sw).H_Cnt

		'枠を消す
		Grid.BorderStyle = BorderStyle.None
		'コラムヘッダーを非表示
		Grid.ColumnHeadersVisible = False
		'行ヘッダー幅
		Grid.RowHeadersWidth = 165
		'行の自動追加禁止
		Grid.AllowUserToAddRows = False
		'行削除禁止
		Grid.AllowUserToDeleteRows = False
		'行ヘッダーでの行リサイズ禁止
		Grid.AllowUserToResizeRows = False
		'ヘッダーでの列リサイズ禁止
		Grid.AllowUserToResizeColumns = False
		'ヘッダーの高さ変更禁止
		Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
		'セル内文字表示位置
		Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
		Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

		Grid.RowHeadersDefaultCellStyle.Font = Fnt

	End Sub

	''' <summary>
	''' Same scheme as Set_Grid_Rslt_Height but with 88-pixel columns and at most 6 visible rows.
	''' The height starts at 2 because column headers are hidden, so 10 rows give 2 + 6*21 = 128 and
	''' 17 more width.
	''' </summary>
	Private Sub Set_Grid_Rslt_PST_Height(ByVal Grid As AEC_GRID, ByVal sw As Integer)
		Dim i As Integer '行縦
		Dim sp As Single '幅の合計用
		Dim sg As Single '高さの合計用
		Dim c As Integer

		sp = Grid.RowHeadersWidth
		sg = 2

		'セルの幅を設定
		For i = 0 To Grid.Columns.Count - 1
			Grid.Columns(i).Width = 88
			Grid.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
			sp = sp + Grid.Columns(i).Width
		Next

		'行数を0個にした場合、最初の列にセレクタの幅を足し算すればセルの幅となる
		c = Grid.RowCount
		If c >= 6 Then
			c = 6
			sp = sp + 17
		End If
		For i = 0 To Grid.RowCount - 1
			Grid.Rows(i).Height = 21
		Next

		'セルの高さを設定
		For i = 0 To c - 1
			sg = sg + Grid.Rows(i).Height
		Next

		'グリッドの幅と高さを計算して設定
		Grid.Width = sp
		Grid.Height = sg

		For i = 0 To Grid.RowCount - 1
			Grid.Rows(i).HeaderCell.Value = "補剛部" & StrTool.ValToStr(i + 1, "0", 3)
		Next

	End Sub

	''' <summary>
	''' Only column 0 is filled (k stays 0), from the count of nonzero hn_o flags of each Hog entry.
	''' </summary>
	Private Sub Set_Grid_Rslt_PST_Data(ByVal Grid As AEC_GRID, ByVal sw As Integer)
		Dim k As Integer
		Dim i As Integer
		Dim j As Integer

		k = 0
		For i = 0 To FILE_IO_RT.kek(sw).H_Cnt - 1
			j = Set_Grid_Rslt_PST_Data_Ork(sw, i)
			Call Set_Grid_Rslt_Cell_Disp(Grid, i, k, j)
		Next

		For i = 0 To Grid.RowCount - 1
			For j = 0 To Grid.ColumnCount - 1
				Grid.Rows(i).Cells(j).ReadOnly = True
			Next
		Next

	End Sub

	''' <summary>
	''' With no As clause this returns Object; the count becomes an Integer again when assigned to
	''' j.
	''' </summary>
	Private Function Set_Grid_Rslt_PST_Data_Ork(ByVal sw As Integer, ByVal m As Integer)
		Dim i As Integer
		Set_Grid_Rslt_PST_Data_Ork = 0
		For i = 0 To FILE_IO_RT.kek(sw).k_Num - 1
			If FILE_IO_RT.kek(sw).Hog(m).hn_o(i) <> 0 Then Set_Grid_Rslt_PST_Data_Ork = Set_Grid_Rslt_PST_Data_Ork + 1
		Next
	End Function

	''' <summary>
	''' Does nothing while P_sw is 0. If sw_Hky is 1 for the pile picked in Cmb_gmLst(4), reruns the
	''' calculation for the entry picked here. Then it refreshes the detail data and refills the
	''' whole result grid, so column 9 and the hnt flags follow the new results.
	''' </summary>
	Private Sub Cmb_hk000_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb_hk000.SelectedIndexChanged
		If P_sw = 0 Then Exit Sub
		Dim ct As ComboBox = sender
		Dim swx As Integer
		' The group number is the direction of this page.
		swx = m_Index

		If Cal_Hky.HKhn(swx).Pil(Cmb_gmLst(4).SelectedIndex).sw_Hky = 1 Then
			If Cal_Hky.HKhn(swx).Sekkei = 0 Then
				'許容応力度設計法
				Call Cal_Hky.HKhn(swx).Cal_CKuiHky_Kyoy(Cmb_gmLst(4).SelectedIndex, ct.SelectedIndex) '状態設定
			Else
				'限界状態設計法
				Call Cal_Hky.HKhn(swx).Cal_CKuiHky_Genk(Cmb_gmLst(4).SelectedIndex, ct.SelectedIndex) '状態設定
			End If
		End If
		Call Set_Result_Data_HkC(swx, Cn(4).p(FILE_IO_RT.kek(swx).kNumber(4)), FILE_IO_RT.kek(swx).pNumber(4), 4)

		Call Set_Grid_Rslt_Data(GridofRslt00, swx)
	End Sub

	''' <summary>
	''' The cell comes from CurrentCell, not the event arguments. Columns 0, 1 and 10 open tab 0,
	''' column 2 tab 3, column 3 tab 2, columns 4 to 8 tab 1 and column 9 tab 4, each setting that
	''' tab's list to the grid row index.
	''' </summary>
	Private Sub GridofRslt_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridofRslt00.CellDoubleClick
		Dim Gd As AEC_GRID = sender
		Dim i As Integer
		Dim j As Integer

		i = Gd.CurrentCell.RowIndex
		j = Gd.CurrentCell.ColumnIndex
		' Any exception while switching the tab or setting the list index is caught and discarded.
		Try
			If i >= 0 And j >= 0 Then
				If Not (Gd.Rows(i).Cells(j).Value = "─") Then
					Select Case j
						Case 0, 1
							Tab_C000.SelectedTab = Tab_PRslt(0)
							Cmb_gmLst(0).SelectedIndex = i
						Case 2
							Tab_C000.SelectedTab = Tab_PRslt(3)
							Cmb_gmLst(3).SelectedIndex = i
						Case 3
							Tab_C000.SelectedTab = Tab_PRslt(2)
							Cmb_gmLst(2).SelectedIndex = i
						Case 4, 5, 6, 7, 8
							Tab_C000.SelectedTab = Tab_PRslt(1)
							Cmb_gmLst(1).SelectedIndex = i
						Case 9
							Tab_C000.SelectedTab = Tab_PRslt(4)
							Cmb_gmLst(4).SelectedIndex = i
						Case 10
							Tab_C000.SelectedTab = Tab_PRslt(0)
							Cmb_gmLst(0).SelectedIndex = i

					End Select
				End If
			End If
		Catch ex As Exception
		End Try
	End Sub

#End Region
End Class
