' Moves floor-slab settings between the building data in Include.Blgdata.JBK and the controls of
' one form tab, in both directions. Set methods copy stored values into grids, checkboxes, option
' buttons and text boxes, and Get methods read the controls back into the same records. Each slab
' is picked by a combo index (cmb_FB_Nm or cmb_FBeNm) into a Draw_BK draw-data set. The sww value
' of that set's STp entry then chooses which of four collections (HSp, tHH, tHT, FBgk) holds the
' Shoban_Data record. Changing a slab's support option rebuilds both draw-data sets and the slab
' list. The combos must be filled before the index-guarded methods do any work.
Imports System.Math

Partial Public Class frmM_JbkFlr
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Fills the 8-row by 4-column slab grid from one record: block j uses rows 4j to 4j+3 and the
	''' column is i + 2k, so j=1, k=0, i=1 lands in rows 4 to 7 of column 1. Within a block the rows
	''' hold Sykn, Fkkn, YKkb and Pich, and the two numeric rows are written only when sw is 0.
	''' </summary>
	Private Sub Set_Grid_FB_Edit_Base_Data(ByVal Grid As GARDENIA_GRID, ByVal sw As Integer, ByVal FB As Include.Shoban_Data)
		Dim j, k, i As Integer
		For j = 0 To 1
			For k = 0 To 1
				For i = 0 To 1
					' When sw_TKE is 0 the two list rows show dashes instead of list entries.
					If FB.sw_TKE = 0 Then
						Grid.Rows(0 + j * 4).Cells(i + k * 2).Value = "──"
						Grid.Rows(1 + j * 4).Cells(i + k * 2).Value = "──"
					Else
						' Sykn is a 1-based index into the first list, so a value below 1 is
						' replaced by sw_min_TK(0)+1 before the lookup; Fkkn below is 0-based.
						If FB.Sykn(j, k, i) - 1 < 0 Then
							FB.Sykn(j, k, i) = Include.Blgdata.Cal.sw_min_TK(0) + 1
							Grid.Rows(0 + j * 4).Cells(i + k * 2).Value = Cmb_TK30(0).Items(FB.Sykn(j, k, i) - 1)
						Else
							Grid.Rows(0 + j * 4).Cells(i + k * 2).Value = Cmb_TK30(0).Items(FB.Sykn(j, k, i) - 1)
						End If
						Grid.Rows(1 + j * 4).Cells(i + k * 2).Value = Cmb_TK30(1).Items(FB.Fkkn(j, k, i))
					End If
					If sw = 0 Then
						Grid.Rows(2 + j * 4).Cells(i + k * 2).Value = Format(FB.YKkb(j, k, i), "")
						Grid.Rows(3 + j * 4).Cells(i + k * 2).Value = Format(FB.Pich(j, k, i), "")
					End If
				Next i
			Next k
		Next j

		' The two list rows of each block are locked against typing; only the numeric rows stay
		' editable here.
		For j = 0 To 1
			For k = 0 To 1
				For i = 0 To 1
					Grid.Rows(0 + j * 4).Cells(i + k * 2).ReadOnly = True
					Grid.Rows(1 + j * 4).Cells(i + k * 2).ReadOnly = True
				Next
			Next
		Next
	End Sub

	''' <summary>
	''' Routes the grid read to the record chosen by cmb_FB_Nm: sww 0 uses HSp/FBn, 1 uses tHH, 2
	''' uses tHT and 3 uses FBgk; any other sww value or a negative index does nothing.
	''' </summary>
	Private Sub Get_Grid_FB_Edit_Data(ByVal Grid As GARDENIA_GRID, ByVal SBD As Draw_BK.ShoBan_Draw_Data)
		If cmb_FB_Nm >= 0 Then
			If SBD.STp(cmb_FB_Nm).sww = 0 Then
				Get_Grid_FB_Edit_Base_Data(Grid, Include.Blgdata.JBK.HSp(SBD.STp(cmb_FB_Nm).NtNum).FBn(SBD.STp(cmb_FB_Nm).NyNum))
			ElseIf SBD.STp(cmb_FB_Nm).sww = 1 Then
				Get_Grid_FB_Edit_Base_Data(Grid, Include.Blgdata.JBK.tHH(SBD.STp(cmb_FB_Nm).Th_Hk).FBn(SBD.STp(cmb_FB_Nm).ThNum))
			ElseIf SBD.STp(cmb_FB_Nm).sww = 2 Then
				Get_Grid_FB_Edit_Base_Data(Grid, Include.Blgdata.JBK.tHT(SBD.STp(cmb_FB_Nm).Tt_Hk).FBn(SBD.STp(cmb_FB_Nm).TtNum))
			ElseIf SBD.STp(cmb_FB_Nm).sww = 3 Then
				Get_Grid_FB_Edit_Base_Data(Grid, Include.Blgdata.JBK.FBgk(SBD.STp(cmb_FB_Nm).GkNum))
			End If
		End If
	End Sub

	''' <summary>
	''' Reverses Set_Grid_FB_Edit_Base_Data, writing through ByRef into the selected record.
	''' </summary>
	Private Sub Get_Grid_FB_Edit_Base_Data(ByVal Grid As GARDENIA_GRID, ByRef FB As Include.Shoban_Data)
		Dim cn, cm, ck As Integer
		Dim i As Integer
		For cn = 0 To 1
			For cm = 0 To 1
				For ck = 0 To 1
					' With sw_TKE 0 the dashed cells are skipped, leaving Sykn and Fkkn as stored.
					If FB.sw_TKE = 0 Then
					Else
						For i = 0 To Cmb_TK30(0).Items.Count - 1
							If Grid.Rows(0 + cn * 4).Cells(ck + cm * 2).Value = Cmb_TK30(0).Items(i) Then
								' Stored 1-based to match the display side.
								FB.Sykn(cn, cm, ck) = i + 1
								Exit For
							End If
						Next
						' A For loop that runs out without Exit For leaves i equal to Count, so
						' this catches a cell matching no entry and stores 0.
						If i >= Cmb_TK30(0).Items.Count Then
							FB.Sykn(cn, cm, ck) = 0
						End If
						For i = 0 To Cmb_TK30(1).Items.Count - 1
							If Grid.Rows(1 + cn * 4).Cells(ck + cm * 2).Value = Cmb_TK30(1).Items(i) Then
								FB.Fkkn(cn, cm, ck) = i
								Exit For
							End If
						Next
						' Here a missing match also gives 0, the same value as the first entry,
						' since Fkkn is 0-based.
						If i >= Cmb_TK30(1).Items.Count Then
							FB.Fkkn(cn, cm, ck) = 0
						End If
					End If
					' Val returns 0 for empty or non-numeric cells.
					FB.YKkb(cn, cm, ck) = Val(Grid.Rows(2 + cn * 4).Cells(ck + cm * 2).Value)
					FB.Pich(cn, cm, ck) = Val(Grid.Rows(3 + cn * 4).Cells(ck + cm * 2).Value)
				Next
			Next
		Next
	End Sub

	''' <summary>
	''' Fills the slab grid and its switches for the record picked by cmb_FB_Nm; the grid gets sw 0,
	''' so its numeric rows are filled too.
	''' </summary>
	Private Sub Set_FB_Data(ByVal SBD As Draw_BK.ShoBan_Draw_Data)
		If cmb_FB_Nm >= 0 Then
			Set_Grid_FB_Edit_Data(Me.GridofFB_Edit, 0, SBD)

			If SBD.STp(cmb_FB_Nm).sww = 0 Then
				Set_FB_Shgn(Include.Blgdata.JBK.HSp(SBD.STp(cmb_FB_Nm).NtNum).FBn(SBD.STp(cmb_FB_Nm).NyNum))
			ElseIf SBD.STp(cmb_FB_Nm).sww = 1 Then
				Set_FB_Shgn(Include.Blgdata.JBK.tHH(SBD.STp(cmb_FB_Nm).Th_Hk).FBn(SBD.STp(cmb_FB_Nm).ThNum))
			ElseIf SBD.STp(cmb_FB_Nm).sww = 2 Then
				Set_FB_Shgn(Include.Blgdata.JBK.tHT(SBD.STp(cmb_FB_Nm).Tt_Hk).FBn(SBD.STp(cmb_FB_Nm).TtNum))
			ElseIf SBD.STp(cmb_FB_Nm).sww = 3 Then
				Set_FB_Shgn(Include.Blgdata.JBK.FBgk(SBD.STp(cmb_FB_Nm).GkNum))
			End If
		End If
	End Sub

	Private Sub Set_FB_Shgn(ByVal FB As Include.Shoban_Data)
		If FB.sw_TKE = 0 Then
			Me.Chk_gm0200.Checked = False
		Else
			Me.Chk_gm0200.Checked = True
		End If
		If FB.sw_H13 = 0 Then
			Me.Chk_gm0201.Checked = False
		Else
			Me.Chk_gm0201.Checked = True
		End If
		If FB.sw_TKs = 0 Then
			Me.Opt_gm0214.Checked = True
		Else
			Me.Opt_gm0215.Checked = True
		End If
		' Both values are shown with one decimal.
		Me.Txt_gm0213.Text = Format(FB.Hhk, "#0.0")
		Me.Txt_gm0214.Text = Format(FB.Eta, "#0.0")
	End Sub

	Private Sub Get_FB_Data(ByVal SBD As Draw_BK.ShoBan_Draw_Data)
		If cmb_FB_Nm >= 0 Then
			If SBD.STp(cmb_FB_Nm).sww = 0 Then
				Get_FB_Shgn(Include.Blgdata.JBK.HSp(SBD.STp(cmb_FB_Nm).NtNum).FBn(SBD.STp(cmb_FB_Nm).NyNum))
			ElseIf SBD.STp(cmb_FB_Nm).sww = 1 Then
				Get_FB_Shgn(Include.Blgdata.JBK.tHH(SBD.STp(cmb_FB_Nm).Th_Hk).FBn(SBD.STp(cmb_FB_Nm).ThNum))
			ElseIf SBD.STp(cmb_FB_Nm).sww = 2 Then
				Get_FB_Shgn(Include.Blgdata.JBK.tHT(SBD.STp(cmb_FB_Nm).Tt_Hk).FBn(SBD.STp(cmb_FB_Nm).TtNum))
			ElseIf SBD.STp(cmb_FB_Nm).sww = 3 Then
				Get_FB_Shgn(Include.Blgdata.JBK.FBgk(SBD.STp(cmb_FB_Nm).GkNum))
			End If
			' Runs after Get_FB_Shgn, so the sw_TKE just read from Chk_gm0200 decides whether the
			' grid's list rows are parsed. If the box is newly checked while the cells still show
			' dashes, nothing matches and Sykn and Fkkn become 0.
			Get_Grid_FB_Edit_Data(Me.GridofFB_Edit, SBD)
		End If
	End Sub

	Private Sub Get_FB_Shgn(ByRef FB As Include.Shoban_Data)
		If Me.Chk_gm0200.Checked = False Then
			FB.sw_TKE = 0
		Else
			FB.sw_TKE = 1
		End If
		If Me.Chk_gm0201.Checked = False Then
			FB.sw_H13 = 0
		Else
			FB.sw_H13 = 1
		End If

		' Any state other than Opt_gm0214 checked stores 1, mirroring Set_FB_Shgn, which checks
		' Opt_gm0215 for every nonzero sw_TKs.
		If Me.Opt_gm0214.Checked = True Then
			FB.sw_TKs = 0
		Else
			FB.sw_TKs = 1
		End If
		FB.Hhk = Val(Me.Txt_gm0213.Text)
		FB.Eta = Val(Me.Txt_gm0214.Text)
	End Sub

	''' <summary>
	''' Enables the support options allowed for the slab's sww first, then checks the one at Dsw.
	''' </summary>
	Private Sub Set_FB_Edt(ByVal SBD As Draw_BK.ShoBan_Draw_Data)
		If cmb_FBeNm >= 0 Then
			Set_FB_Edt_Enabled(SBD.STp(cmb_FBeNm).sww)
			If SBD.STp(cmb_FBeNm).sww = 0 Then
				Set_FB_Edt_Data(Include.Blgdata.JBK.HSp(SBD.STp(cmb_FBeNm).NtNum).FBn(SBD.STp(cmb_FBeNm).NyNum))
			ElseIf SBD.STp(cmb_FBeNm).sww = 1 Then
				Set_FB_Edt_Data(Include.Blgdata.JBK.tHH(SBD.STp(cmb_FBeNm).Th_Hk).FBn(SBD.STp(cmb_FBeNm).ThNum))
			ElseIf SBD.STp(cmb_FBeNm).sww = 2 Then
				Set_FB_Edt_Data(Include.Blgdata.JBK.tHT(SBD.STp(cmb_FBeNm).Tt_Hk).FBn(SBD.STp(cmb_FBeNm).TtNum))
			ElseIf SBD.STp(cmb_FBeNm).sww = 3 Then
				Set_FB_Edt_Data(Include.Blgdata.JBK.FBgk(SBD.STp(cmb_FBeNm).GkNum))
			End If
		End If
	End Sub

	Private Sub Get_FB_Edt(ByVal SBD As Draw_BK.ShoBan_Draw_Data)
		If cmb_FBeNm >= 0 Then
			If SBD.STp(cmb_FBeNm).sww = 0 Then
				Get_FB_Edt_Data(Include.Blgdata.JBK.HSp(SBD.STp(cmb_FBeNm).NtNum).FBn(SBD.STp(cmb_FBeNm).NyNum))
			ElseIf SBD.STp(cmb_FBeNm).sww = 1 Then
				Get_FB_Edt_Data(Include.Blgdata.JBK.tHH(SBD.STp(cmb_FBeNm).Th_Hk).FBn(SBD.STp(cmb_FBeNm).ThNum))
			ElseIf SBD.STp(cmb_FBeNm).sww = 2 Then
				Get_FB_Edt_Data(Include.Blgdata.JBK.tHT(SBD.STp(cmb_FBeNm).Tt_Hk).FBn(SBD.STp(cmb_FBeNm).TtNum))
			ElseIf SBD.STp(cmb_FBeNm).sww = 3 Then
				Get_FB_Edt_Data(Include.Blgdata.JBK.FBgk(SBD.STp(cmb_FBeNm).GkNum))
			End If
			' After storing, the selected slab is redrawn into Pic_bm(2) and Pic_gm(2), labeled
			' with its combo text.
			Draw_BK.DrawShoBan_Data(Me.Pic_bm(2), Me.Pic_gm(2), cmb_FBeNm, CStr(Me.Cmb_gm0201.Items(cmb_FBeNm)), Draw_BK.FBE)
		End If
	End Sub

	Private Sub Set_FB_Edt_Data(ByVal FB As Include.Shoban_Data)
		' Dsw must be a valid index into Opt_gmFB.
		Opt_gmFB(FB.Dsw).Checked = True
	End Sub

	''' <summary>
	''' Each call re-enables every option and gives options 2 and 3 a shared label, then sww trims
	''' the set. Sww 0 keeps options 0 and 1, sww 1 or 2 keeps options 0 to 2, and sww 3 keeps all
	''' of them and gives options 2 and 3 distinct labels.
	''' </summary>
	Private Sub Set_FB_Edt_Enabled(ByVal sw As Integer)
		Dim i As Integer
		For i = 0 To Opt_gmFB.Length - 1
			Opt_gmFB(i).Enabled = True
		Next

		Opt_gmFB(2).Text = "三辺固定一辺自由版"
		Opt_gmFB(3).Text = "三辺固定一辺自由版"
		If sw = 0 Then
			For i = 2 To Opt_gmFB.Length - 1
				Opt_gmFB(i).Enabled = False
			Next
		ElseIf sw = 1 Or sw = 2 Then
			For i = 3 To Opt_gmFB.Length - 1
				Opt_gmFB(i).Enabled = False
			Next
		ElseIf sw = 3 Then
			Opt_gmFB(2).Text = "三辺固定一辺自由版(法平)"
			Opt_gmFB(3).Text = "三辺固定一辺自由版(法直)"
		End If

	End Sub

	''' <summary>
	''' Derives the span pair from the checked support option and the record's own sww, stores their
	''' ratio in mdR, and rebuilds the draw data when the option changed.
	''' </summary>
	Private Sub Get_FB_Edt_Data(ByRef FB As Include.Shoban_Data)
		Dim ti1, ti2, ti3 As Integer

		' If no option is checked, ti1 ends at Opt_gmFB.Length.
		For ti1 = 0 To Opt_gmFB.Length - 1
			If Opt_gmFB(ti1).Checked = True Then
				Exit For
			End If
		Next

		ti3 = ti1
		' hn3 and hnF stay 0 for sww 0, and for sww 3 unless option 2 or 3 is checked.
		FB.hn3 = 0
		FB.hnF = 0

		If FB.sww = 1 Then
			FB.hn3 = FB.lly
			FB.hnF = FB.llx
		ElseIf FB.sww = 2 Then
			FB.hn3 = FB.llx
			FB.hnF = FB.lly
		ElseIf FB.sww = 3 Then
			If ti1 = 2 Then
				FB.hn3 = FB.lly
				FB.hnF = FB.llx
			ElseIf ti1 = 3 Then
				FB.hn3 = FB.llx
				FB.hnF = FB.lly
			End If
		End If

		' ti2 selects the swapped orientation used by options 1 and 4. It is 1 for sww 2, or for
		' sww 3 with option 1; otherwise it is 0, including for sww 0, since Dim starts it at 0.
		If FB.sww = 1 Then
			ti2 = 0
		ElseIf FB.sww = 2 Then
			ti2 = 1
		ElseIf FB.sww = 3 Then
			ti2 = 0
			If ti3 = 1 Then
				ti2 = 1
			End If
		End If

		' Options 1 and 4 take the full llx/lly pair; all other options take hnF over hn3.
		' Example: sww 2, option 2, llx 4 and lly 3 give ldx 3 and ldy 4, so mdR is 0.75.
		If ti3 = 1 Or ti3 = 4 Then
			If ti2 = 0 Then
				FB.ldx = FB.llx
				FB.ldy = FB.lly
			Else
				FB.ldx = FB.lly
				FB.ldy = FB.llx
			End If
		Else
			FB.ldx = FB.hnF
			FB.ldy = FB.hn3
		End If

		FB.mdR = Round(FB.ldx / FB.ldy, 3)

		' Only 0/0 gives NaN, as with sww 0 and option 0 where both spans are 0; that case is
		' stored as 0.
		If Double.IsNaN(FB.mdR) Then
			FB.mdR = 0
		End If

		' When the support option changes, both draw-data sets are rebuilt (FBE, then FBD) and the
		' slab combo is refilled, with cmb_FB_Nm kept by Set_Cmb_gm_FB.
		If ti1 <> FB.Dsw Then
			FB.Dsw = ti1
			Set_SBD_FB_Data(1)
			Set_SBD_FB_Data(0)
			Set_Cmb_gm_FB(Cmb_gm0200, cmb_FB_Nm, Draw_BK.FBD, 0)
		End If
	End Sub

	''' <summary>
	''' Computes a scale and origin that center the plan in Pic_gm(1), scaling the larger of length
	''' and BWidth+W_Wide to 135 units. Example: length 10, BWidth 8, W_Wide 1 and a 200 by 200
	''' client area give r 13.5, xs 39.25 and ys 32.5. Nothing is built unless length and BWidth are
	''' both positive.
	''' </summary>
	Sub Set_SBD_FB_Data(ByVal sw As Integer)
		Dim xp As Single = (Pic_gm(1).ClientRectangle.Width / 2)
		Dim yp As Single = (Pic_gm(1).ClientRectangle.Height / 2)

		Dim r As Single
		Dim xs As Double
		Dim ys As Double

		If Include.length > 0 And Include.BWidth > 0 Then
			If Include.length > Include.BWidth + Include.W_Wide Then
				r = 135.0# / Include.length
			Else
				r = 135.0# / (Include.BWidth + Include.W_Wide)
			End If

			xs = xp - r * (Include.BWidth + Include.W_Wide) / 2
			ys = yp - r * (Include.length) / 2

			' Sw 0 fills FBD; any other value fills FBE.
			If sw = 0 Then
				Set_Shoban.Set_SBD_Shoban_Data(xs, ys, r, Draw_BK.FBD, sw)
			Else
				Set_Shoban.Set_SBD_Shoban_Data(xs, ys, r, Draw_BK.FBE, sw)
			End If
		End If
	End Sub

	''' <summary>
	''' Refills a slab combo from SBD and updates the ByRef index (cmb_FB_Nm or cmb_FBeNm) that the
	''' guarded methods test.
	''' </summary>
	Private Sub Set_Cmb_gm_FB(ByRef Cmb As System.Windows.Forms.ComboBox, ByRef FB_Num As Integer, ByVal SBD As Draw_BK.ShoBan_Draw_Data, ByVal sw As Integer)
		Dim cn As Integer
		Dim c(2) As Integer
		For cn = 0 To c.Length - 1
			c(cn) = 0
		Next
		If SBD.Np > 0 Then
			If IsNothing(Cmb.Items) Then
				FB_Num = -1
			Else
				' The previous selection is read before the list is cleared. An index past the new
				' count falls back to 0, and no selection stays -1.
				FB_Num = Cmb.SelectedIndex
				If FB_Num > SBD.Np - 1 Then
					FB_Num = 0
				End If
			End If
		Else
			FB_Num = -1
		End If
		' With Np 0 the list is left untouched and the index is -1, so the guarded methods do
		' nothing.
		If SBD.Np > 0 Then
			Cmb.Items.Clear()
			If sw = 0 Then
				For cn = 0 To SBD.Np - 1
					Cmb.Items.Add("床版" + (cn + 1).ToString)
				Next
			Else
				' Labels are numbered separately for sww 0, for sww 1 or 2, and for anything else.
				' Example: sww 0, 1, 3, 0 gives 内部 1, 端部 1, 隅角部 1, 内部 2.
				For cn = 0 To SBD.Np - 1
					If SBD.STp(cn).sww = 0 Then
						c(0) += 1
						Cmb.Items.Add("内部 " + c(0).ToString)
					ElseIf SBD.STp(cn).sww = 1 Or SBD.STp(cn).sww = 2 Then
						c(1) += 1
						Cmb.Items.Add("端部 " + c(1).ToString)
					Else
						c(2) += 1
						Cmb.Items.Add("隅角部 " + c(2).ToString)
					End If
				Next
			End If
			Cmb.Text = CStr(Cmb.Items(0))
		End If
	End Sub

	''' <summary>
	''' Copies the whole tab into Include.Blgdata.JBK, ending with the selected slab's record; the
	''' support option is stored separately by Get_FB_Edt.
	''' </summary>
	Public Sub GetTabData_Jbk()
		Dim i, j, k As Integer

		For i = 0 To 1
			Get_Grid_JBKSun_0_Data(GridofJBK_Sun0(i), i)
			Get_Grid_JBKSun_1_Data(GridofJBK_Sun1(i), i)
			For j = 0 To 1
				For k = 0 To 2
					' SH_Ptn takes the first checked option of the three; if none is checked, the
					' stored value is kept.
					If Opt_gm02(i, j, k).Checked = True Then
						Include.Blgdata.JBK.Snp(i).SH_Ptn(j) = k
						Exit For
					End If
				Next
			Next
		Next
		' Val turns blank or non-numeric text into 0.
		Include.Blgdata.JBK.Jiju = Val(Me.Txt_gm0200.Text)
		Include.Blgdata.JBK.HosoAtsu = Val(Me.Txt_gm0201.Text)
		Include.Blgdata.JBK.HosoJiju = Val(Me.Txt_gm0202.Text)
		Include.Blgdata.JBK.Bn_Atsu = Val(Me.Txt_gm0203.Text)
		Include.Blgdata.JBK.Bn_Atsu_T(0) = Val(Me.Txt_gm0204.Text)
		Include.Blgdata.JBK.Bn_Atsu_T(1) = Val(Me.Txt_gm0205.Text)
		Include.Blgdata.JBK.Bn_Atsu_T(2) = Val(Me.Txt_gm0206.Text)
		Include.Blgdata.JBK.Bn_Atsu_T(3) = Val(Me.Txt_gm0207.Text)
		Include.Blgdata.JBK.W_Atsu = Val(Me.Txt_gm0208.Text)
		Include.Blgdata.JBK.W_Jiju = Val(Me.Txt_gm0209.Text)
		Include.Blgdata.JBK.WHAtsu = Val(Me.Txt_gm0210.Text)
		Include.Blgdata.JBK.WHJiju = Val(Me.Txt_gm0211.Text)
		Include.Blgdata.JBK.WEpron = Val(Me.Txt_gm0212.Text)

		If Me.Opt_gm0212.Checked = True Then
			Include.Blgdata.JBK.sw_FSPN = 0
		Else
			Include.Blgdata.JBK.sw_FSPN = 1
		End If
		If Me.Opt_gm0216.Checked = True Then
			Include.Blgdata.JBK.sw_BXY_3fx = 0
		Else
			Include.Blgdata.JBK.sw_BXY_3fx = 1
		End If

		If Me.Opt_gm0225.Checked = True Then
			Include.Blgdata.JBK.sw_SHr_cal = 0
		Else
			Include.Blgdata.JBK.sw_SHr_cal = 1
		End If

		If Me.Opt_gm0229.Checked = True Then
			Include.Blgdata.JBK.sw_FPt_Cal = 0
		Else
			Include.Blgdata.JBK.sw_FPt_Cal = 1
		End If
		Get_FB_Data(Draw_BK.FBD)
	End Sub

	''' <summary>
	''' Fills the tab from Include.Blgdata.JBK and refills both combos so cmb_FBeNm and cmb_FB_Nm
	''' match the current draw data.
	''' </summary>
	Public Sub SetTabData_Jbk()
		Dim i, j As Integer

		For i = 0 To 1
			Set_Grid_JBKSun_0_Data(GridofJBK_Sun0(i), i)
			Set_Grid_JBKSun_1_Data(GridofJBK_Sun1(i), i)
			For j = 0 To 1
				' SH_Ptn must be 0 to 2 to index Opt_gm02.
				Opt_gm02(i, j, Include.Blgdata.JBK.Snp(i).SH_Ptn(j)).Checked = True
			Next
		Next
		' The group is usable only when W_Width is nonzero.
		If Include.Blgdata.Kihon.W_Width = 0 Then
			Me.Gpb_gm0206.Enabled = False
		Else
			Me.Gpb_gm0206.Enabled = True
		End If
		Me.Txt_gm0200.Text = Format(Include.Blgdata.JBK.Jiju, "##0.0")
		Me.Txt_gm0201.Text = Format(Include.Blgdata.JBK.HosoAtsu, "##0.000")
		Me.Txt_gm0202.Text = Format(Include.Blgdata.JBK.HosoJiju, "##0.0")
		Me.Txt_gm0203.Text = Format(Include.Blgdata.JBK.Bn_Atsu, "##0.000")
		Me.Txt_gm0204.Text = Format(Include.Blgdata.JBK.Bn_Atsu_T(0), "##0.000")
		Me.Txt_gm0205.Text = Format(Include.Blgdata.JBK.Bn_Atsu_T(1), "##0.000")
		Me.Txt_gm0206.Text = Format(Include.Blgdata.JBK.Bn_Atsu_T(2), "##0.000")
		Me.Txt_gm0207.Text = Format(Include.Blgdata.JBK.Bn_Atsu_T(3), "##0.000")
		Me.Txt_gm0208.Text = Format(Include.Blgdata.JBK.W_Atsu, "##0.000")
		Me.Txt_gm0209.Text = Format(Include.Blgdata.JBK.W_Jiju, "##0.0")
		Me.Txt_gm0210.Text = Format(Include.Blgdata.JBK.WHAtsu, "##0.000")
		Me.Txt_gm0211.Text = Format(Include.Blgdata.JBK.WHJiju, "##0.0")
		Me.Txt_gm0212.Text = Format(Include.Blgdata.JBK.WEpron, "##0.000")

		If Include.Blgdata.JBK.sw_FSPN = 0 Then
			Me.Opt_gm0212.Checked = True
		Else
			Me.Opt_gm0213.Checked = True
		End If
		If Include.Blgdata.JBK.sw_BXY_3fx = 0 Then
			Me.Opt_gm0216.Checked = True
		Else
			Me.Opt_gm0217.Checked = True
		End If

		Set_Cmb_gm_FB(Cmb_gm0201, cmb_FBeNm, Draw_BK.FBE, 1)
		Set_Cmb_gm_FB(Cmb_gm0200, cmb_FB_Nm, Draw_BK.FBD, 0)

		If Include.Blgdata.Kihon.KPtn(0) = 0 Then
			Me.Tab_C002.TabPages(1).Enabled = False
		Else
			Me.Tab_C002.TabPages(1).Enabled = True
		End If

		' Opt_gm0227 and Opt_gm0228 are always hidden and disabled here.
		Me.Opt_gm0227.Visible = False
		Me.Opt_gm0227.Enabled = False
		Me.Opt_gm0228.Visible = False
		Me.Opt_gm0228.Enabled = False

		If Include.Blgdata.JBK.sw_SHr_cal = 0 Then
			Me.Opt_gm0225.Checked = True
		Else
			Me.Opt_gm0226.Checked = True
		End If

		If Include.Blgdata.JBK.sw_FPt_Cal = 0 Then
			Me.Opt_gm0229.Checked = True
		Else
			Me.Opt_gm0230.Checked = True
		End If
		' Passes the state of Opt_gm0230 after the sw_FPt_Cal pair has been set.
		Opt_PLt_Cal_Checked(Me.Opt_gm0230.Checked)

	End Sub

End Class
