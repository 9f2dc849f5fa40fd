'=========================================================================================
'   <gm>群杭, ＲＣ杭計算
'-----------------------------------------------------------------------------------------
Option Explicit On

Imports System.Math
Imports JBKLIB
Imports JBKLIB.Pile_Lib
Imports ykLib
Imports BsSpr

Partial Public Class frmM_CalJkn


	'''<summary>
	'''　table header生成
	'''</summary>
	'''<remarks></remarks>
	Private Sub Set_Grid_TKK(Grid As AEC_GRID)
		' Builds a one-column, 13-row table with the column headers hidden, then sizes the control
		' to exactly the row header plus that column across and the sum of the row heights down,
		' so no scroll bars are needed.
		With Grid
			.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
			.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
			.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

			.ColumnHeadersHeight = 20
			.RowHeadersWidth = 58
			.BorderStyle = System.Windows.Forms.BorderStyle.None
			.ColumnHeadersVisible = False

			Dim ii As Integer
			' Width starts from the row-header width and gets the single column's width added
			' later: 58 + 133 = 191.
			Dim W As Single = .RowHeadersWidth                     '全体幅
			' Height starts at 1 and each of the 13 rows adds 21, giving 1 + 13 × 21 = 274. The
			' hidden column header contributes nothing.
			Dim h As Single = 1                     '全体高さ

			'ヘックステキストテーブルサイズの設定

			.Set_GridofRowCount_TxtAll(1)
			' Indexing Columns(0) depends on the preceding Set_GridofRowCount_TxtAll(1) call
			' having created the column, so these two steps must stay in this order.
			.Columns(0).DefaultCellStyle.Font = moFnt

			'ヘックステキストテーブルの初期条件
			.RowCount = 13
			' Each row's height is set and accumulated in the same pass, so the grid height below
			' always matches the row count and height used here.
			For ii = 0 To .RowCount - 1
				.Rows(ii).Height = 21
				h += .Rows(ii).Height
				.Rows(ii).Cells(0).Style.Font = moFnt
			Next

			.Columns(0).Width = 133
			W += .Columns(0).Width
			' The grid's own Width and Height are taken from the totals, so changing the row
			' count, row height or column width here also resizes the control.
			.Width = CInt(W)                          'グリッドの幅
			.Height = CInt(h)                         'グリッドの高さ

			'初期カラムを表示(0のカラム)
			Try
				' Setting cell (0,0) as current and then clearing cell and row selection leaves
				' the grid with a current position but no visible highlight. Any exception from
				' this step is ignored, so the layout above still stands.
				.CurrentCell = .Item(0, 0)
				.CurrentCell.Selected = False
				.CurrentRow.Selected = False
			Catch ex As Exception

			End Try

		End With
	End Sub

	''' <summary>杭の軸力限界をセット</summary>
	''' <remarks></remarks>
	Private Sub Set_Grid_TKK_Data(Grid As AEC_GRID)
		' Labels each row "D" followed by the formatted TKK value and fills column 0 with KTK(i)²
		' / 4 × π, which is a circle area from the KTK value. The row count comes from TKK.Length.
		' The 13 rows made by Set_Grid_TKK therefore bound TKK's length, and KTK needs at least as
		' many entries as TKK.
		Dim i As Integer
		Dim TKK As Double

		For i = 0 To Cal_Common_RT.TKK.Length - 1
			Grid.Rows(i).HeaderCell.Value = "D" & StrTool.ValToStr(Cal_Common_RT.TKK(i), "##", 1)
		Next

		'下辺
		If Opt_gm0853.Checked Then
			' Opt_gm0853 is the same option that GetTabData_Cal stores as sw_Cal_As = 0. It picks
			' the Rnd455 path with a fixed three-decimal format; otherwise Mrm_ykk and
			' ValToStr_ykk with 4 are used. For KTK = 10 the raw area before rounding is 100 / 4 ×
			' π ≈ 78.5398.
			For i = 0 To Cal_Common_RT.TKK.Length - 1
				TKK = Rnd455(Cal_Common_RT.KTK(i) * Cal_Common_RT.KTK(i) / 4 * 3.14159265358979, 3, 0)

				Grid.Rows(i).Cells(0).Value = Format(TKK, "##0.000")    '下辺入力
			Next
		Else
			For i = 0 To Cal_Common_RT.TKK.Length - 1
				' CDbl on the first factor makes the whole product evaluate in Double, whatever
				' KTK's element type is.
				TKK = Mrm_ykk(CDbl(Cal_Common_RT.KTK(i)) * Cal_Common_RT.KTK(i) / 4 * 3.14159265358979, 4)
				Grid.Rows(i).Cells(0).Value = StrTool.ValToStr_ykk(TKK, 4, 4)    '下辺入力
			Next
		End If

		'変更
		For i = 0 To Cal_Common_RT.TKK.Length - 1
			' These cells hold values derived from KTK, not user input, so they are locked and
			' shaded grey.
			Grid.Rows(i).Cells(0).ReadOnly = True
			Grid.Rows(i).Cells(0).Style.BackColor = Color.LightGray
		Next


	End Sub


	''' <summary>
	''' Copies every control on this tab into Blgdata; SetTabData_Cal is the reverse direction. In
	''' an If/ElseIf chain with no Else, the field keeps its previous value when none of the listed
	''' options is checked. If/Else pairs always write 0 or 1.
	''' </summary>
	Public Sub GetTabData_Cal()
		Dim i As Integer
		' Chk_gm08 needs four elements, indexes 0 to 3, each stored as 0 for unchecked or 1 for
		' checked.
		For i = 0 To 3
			If Chk_gm08(i).Checked = False Then
				Blgdata.Cal.sw_KuiNum(i) = 0
			Else
				Blgdata.Cal.sw_KuiNum(i) = 1
			End If
		Next
		If Opt_gm0800.Checked = True Then
			Blgdata.KuiSun.KuiTop = 0           '内(群杭)
		ElseIf Opt_gm0801.Checked = True Then
			Blgdata.KuiSun.KuiTop = 1           '外1
		ElseIf Opt_gm0802.Checked = True Then
			Blgdata.KuiSun.KuiTop = 2           '外2
		End If

		If Opt_gm0803.Checked = True Then
			Blgdata.KuiSun.JijuSW = 0           '上下動
		ElseIf Opt_gm0804.Checked = True Then
			Blgdata.KuiSun.JijuSW = 1           '地盤反力係数 
		End If

		' Any state other than Opt_gm0860 being checked maps to 1, which SetTabData_Cal shows as
		' Opt_gm0861.
		If Opt_gm0860.Checked Then
			Blgdata.KuiSun.sw_KvAc = 0
		Else
			Blgdata.KuiSun.sw_KvAc = 1
		End If
		If Opt_gm0805.Checked = True Then
			Blgdata.KuiSun.KuiBne = 0           '曲げ
		ElseIf Opt_gm0806.Checked = True Then
			Blgdata.KuiSun.KuiBne = 1           'せん断
		ElseIf Opt_gm0846.Checked = True Then
			Blgdata.KuiSun.KuiBne = 2
		End If

		' Seko_H codes are not sequential: Opt_gm0807 is 0, Opt_gm0808 is 3 and Opt_gm0809 is 1.
		' SetTabData_Cal maps 0 and 3 back and sends every other value to Opt_gm0809, so 1
		' round-trips.
		If Opt_gm0807.Checked = True Then
			Blgdata.KuiSun.Seko_H = 0           '杭からのはみ出し
		ElseIf Opt_gm0808.Checked = True Then
			Blgdata.KuiSun.Seko_H = 3           '固定点
		ElseIf Opt_gm0809.Checked = True Then
			Blgdata.KuiSun.Seko_H = 1           '基礎はり(鉄筋コンク)
		End If

		' Unlike the other chains, this one has a final Else. Naka_H is always written, with 3
		' when none of the three options is checked, matching Opt_gm0859 in SetTabData_Cal.
		If Opt_gm0856.Checked = True Then
			Blgdata.KuiSun.Naka_H = 0           '基礎はり(鉄筋コンク)
		ElseIf Opt_gm0857.Checked = True Then
			Blgdata.KuiSun.Naka_H = 1           '基礎はり(鉄骨)
		ElseIf Opt_gm0858.Checked = True Then
			Blgdata.KuiSun.Naka_H = 2           '基礎はり(鉄骨)
		Else
			Blgdata.KuiSun.Naka_H = 3
		End If

		If Opt_gm0854.Checked Then
			Blgdata.KuiSun.sw_smsl = 0          'すべり
		Else
			Blgdata.KuiSun.sw_smsl = 1          'せん断
		End If

		If Chk_KC80(0).Checked = False Then
			Blgdata.sw_cpy_Cal(0) = 0
		Else
			Blgdata.sw_cpy_Cal(0) = 1
		End If

		' SelectedIndex is -1 when the combo has no selection, and that value is stored unchanged.
		Blgdata.Nm_cpy_Cal(0) = Cmb_gm0800.SelectedIndex

		'設計計算根拠式 8
		If Opt_gm0810.Checked = True Then           '施工後荷重
			Blgdata.Cal.sw_Hr_Dmn = 0
		ElseIf Opt_gm0811.Checked = True Then           '地震時
			Blgdata.Cal.sw_Hr_Dmn = 1
		End If

		If Opt_gm0813.Checked = True Then
			Blgdata.Cal.sw_Hr_GKj = 0
		ElseIf Opt_gm0812.Checked = True Then
			Blgdata.Cal.sw_Hr_GKj = 1
		End If

		If Opt_gm0814.Checked = True Then           '常時
			Blgdata.Cal.sw_EK_Jkj = 0
		ElseIf Opt_gm0815.Checked = True Then           '施工後
			Blgdata.Cal.sw_EK_Jkj = 1
		End If
		If Opt_gm0816.Checked = True Then           '常時
			Blgdata.Cal.sw_EK_Jkp = 0
		ElseIf Opt_gm0817.Checked = True Then           '施工後
			Blgdata.Cal.sw_EK_Jkp = 1
		End If
		If Opt_gm0818.Checked = True Then           '常時
			Blgdata.Cal.sw_EK_Ykj = 0
		ElseIf Opt_gm0819.Checked = True Then           '施工後
			Blgdata.Cal.sw_EK_Ykj = 1
		End If
		If Opt_gm0820.Checked = True Then           '常時
			Blgdata.Cal.sw_EK_Ykp = 0
		ElseIf Opt_gm0821.Checked = True Then           '施工後
			Blgdata.Cal.sw_EK_Ykp = 1
		End If

		' The pile-construction grid is read back here. Its counterpart on load is
		' Set_Grid_KuiSeko_Data in SetTabData_Cal.
		Get_Grid_KuiSeko_Data(GridofKuiSeko)

		If Opt_gm0822.Checked = True Then           '無
			Blgdata.Cal.sw_Cal_TK = 0
		ElseIf Opt_gm0823.Checked = True Then           '有
			Blgdata.Cal.sw_Cal_TK = 1
		End If

		If Opt_gm0824.Checked = True Then           '軸方向
			Blgdata.Cal.sw_EDT_HR = 0
		ElseIf Opt_gm0825.Checked = True Then           '杭横
			Blgdata.Cal.sw_EDT_HR = 1
		ElseIf Opt_gm0826.Checked = True Then           '杭横,杭縦
			Blgdata.Cal.sw_EDT_HR = 2
		End If

		If Opt_gm0827.Checked = True Then
			Blgdata.Cal.Sw_SetPVl = 0               '各caseの断面力を比較
		ElseIf Opt_gm0828.Checked = True Then
			Blgdata.Cal.Sw_SetPVl = 1               '異常時の断面力は1.5で割った値で比較
		End If

		If Opt_gm0847.Checked = True Then
			Blgdata.Cal.Sw_SetSvl = 0               '各caseの断面力を比較
		ElseIf Opt_gm0848.Checked = True Then
			Blgdata.Cal.Sw_SetSvl = 1               '異常時の断面力は1.5で割った値で比較
		End If

		Dim ii As Integer
		' Cmb_TK08 holds four combos: indexes 0 and 1 feed sw_min_TK, and indexes 2 and 3 feed
		' sw_max_TK.
		For ii = 0 To 1
			Blgdata.Cal.sw_min_TK(ii) = Cmb_TK08(ii + 0).SelectedIndex     '最小出力桁数
			Blgdata.Cal.sw_max_TK(ii) = Cmb_TK08(ii + 2).SelectedIndex     '最大出力桁数
		Next

		If Opt_gm0829.Checked = True Then
			Blgdata.Cal.sw_Ne = 0
		Else
			Blgdata.Cal.sw_Ne = 1
		End If

		' Three-way setting: 0, 1, or 2 for any other state, which SetTabData_Cal shows as
		' Opt_gm0833.
		If Opt_gm0831.Checked = True Then           '考慮しない
			Blgdata.Cal.sw_TK_KBR = 0
		ElseIf Opt_gm0832.Checked = True Then           'あり
			Blgdata.Cal.sw_TK_KBR = 1
		Else
			Blgdata.Cal.sw_TK_KBR = 2
		End If
		If Chk_gm0810.Checked = False Then           '曲げモーメントの平均値を使用
			Blgdata.Cal.sw_KBR_mx = 0
		Else           '曲げモーメントの最大値を使用
			Blgdata.Cal.sw_KBR_mx = 1
		End If

		If Opt_gm0834.Checked = True Then
			Blgdata.Cal.sw_Ky_Yat = 0
		Else
			Blgdata.Cal.sw_Ky_Yat = 1
		End If
		If Opt_gm0836.Checked = True Then
			Blgdata.Cal.sw_Ky_Knn = 0
		Else
			Blgdata.Cal.sw_Ky_Knn = 1
		End If
		If Opt_gm0838.Checked = True Then
			Blgdata.Cal.sw_Ky_Sgn = 0
		Else
			Blgdata.Cal.sw_Ky_Sgn = 1
		End If

		If Opt_gm0840.Checked = True Then
			Blgdata.Cal.sw_Keta_TKK = 0  '0.0010
		Else
			Blgdata.Cal.sw_Keta_TKK = 1  '0.001
		End If

		For i = 0 To 3
			If Chk_gmBJ(i).Checked = False Then
				Blgdata.Cal.sw_BbnJkj(i) = 0
			Else
				Blgdata.Cal.sw_BbnJkj(i) = 1
			End If
		Next

		If Opt_gm0842.Checked = True Then
			Blgdata.Cal.sw_Ky_HkS = 0
		Else
			Blgdata.Cal.sw_Ky_HkS = 1
		End If
		If Opt_gm0844.Checked = True Then
			Blgdata.Cal.sw_Ky_Sdn = 0
		Else
			Blgdata.Cal.sw_Ky_Sdn = 1
		End If

		If Opt_gm0862.Checked = True Then
			Blgdata.Cal.sw_KyAHkS = 0
		Else
			Blgdata.Cal.sw_KyAHkS = 1
		End If

		If Opt_gm0864.Checked = True Then
			Blgdata.Cal.sw_Ky_AsS = 0
		Else
			Blgdata.Cal.sw_Ky_AsS = 1
		End If
		'出力設定 24
		If Opt_gm0851.Checked = True Then
			Blgdata.Cal.Keta = 0

		ElseIf Opt_gm0850.Checked = True Then
			Blgdata.Cal.Keta = 1
		End If

		' Five print switches, Chk_gmPt indexes 0 to 4, stored as 0 or 1.
		For i = 0 To 4
			If Chk_gmPt(i).Checked = False Then
				Blgdata.Cal.sw_Prn_Hr(i) = 0
			Else
				Blgdata.Cal.sw_Prn_Hr(i) = 1
			End If
		Next

		Get_Grid_CaseName_Data(GridofCaseName)

		' sw_Cal_As also selects which area formula Set_Grid_TKK_Data uses, since that method
		' tests the same Opt_gm0853 option.
		If Opt_gm0853.Checked = True Then           '下辺
			Blgdata.Cal.sw_Cal_As = 0
		Else           '外径-杭厚
			Blgdata.Cal.sw_Cal_As = 1
		End If


	End Sub

	''' <summary>
	''' Loads Blgdata into the tab's controls. Captions that depend on S_Sekkei are set first; then
	''' options, checkboxes, grids and combos are filled; and last, groups are enabled or hidden
	''' according to the values just loaded.
	''' </summary>
	Public Sub SetTabData_Cal()
		Dim i As Integer

		'ﾀｲﾄﾙ名
		If Blgdata.Kihon.S_Sekkei = 0 Then
			Opt_gm0827.Text = "各caseの断面力を比較"
			Opt_gm0828.Text = "異常時の断面力は1.5で割った値で比較"
		Else
			Opt_gm0827.Text = "各caseの設計用値を比較"
			Opt_gm0828.Text = "各caseの設計用値×部材係数×構造物係数を比較"
		End If
		If Blgdata.Kihon.S_Sekkei = 3 Then                            'RC杭
			Opt_gm0812.Text = "断面破壊・使用性"
			Opt_gm0813.Text = "断面破壊"
		Else                            'RC杭以外
			Opt_gm0812.Text = "終局限界・使用限界"
			Opt_gm0813.Text = "終局限界"
		End If

		For i = 0 To 3
			If Blgdata.Cal.sw_KuiNum(i) = 0 Then
				Chk_gm08(i).Checked = False
			Else
				Chk_gm08(i).Checked = True
			End If
			' A button is enabled only when its checkbox is checked and sw_Hr_Cal(i) is nonzero;
			' CBool turns any nonzero value into True.
			Btn_gm08(i).Enabled = Chk_gm08(i).Checked And CBool(Blgdata.Kihon.sw_Hr_Cal(i))
		Next
		' Any KuiTop other than 0 or 1 selects Opt_gm0802, so GetTabData_Cal writes it back as 2.
		If Blgdata.KuiSun.KuiTop = 0 Then           '内(群杭)
			Opt_gm0800.Checked = True
		ElseIf Blgdata.KuiSun.KuiTop = 1 Then           '外1
			Opt_gm0801.Checked = True
		Else           '外2
			Opt_gm0802.Checked = True
		End If

		If Blgdata.KuiSun.JijuSW = 0 Then
			Opt_gm0803.Checked = True
		Else
			Opt_gm0804.Checked = True
		End If

		If Blgdata.KuiSun.sw_KvAc = 0 Then
			Opt_gm0860.Checked = True
		Else
			Opt_gm0861.Checked = True
		End If

		If Blgdata.KuiSun.KuiBne = 0 Then
			Opt_gm0805.Checked = True
		ElseIf Blgdata.KuiSun.KuiBne = 1 Then
			Opt_gm0806.Checked = True
		Else
			Opt_gm0846.Checked = True
		End If

		If Blgdata.KuiSun.Seko_H = 0 Then
			Opt_gm0807.Checked = True
		ElseIf Blgdata.KuiSun.Seko_H = 3 Then   '固定点
			Opt_gm0808.Checked = True
		Else
			Opt_gm0809.Checked = True
		End If
		If Blgdata.KuiSun.Naka_H = 0 Then           '(S_Kisohari=0:鉄筋ｺﾝｸﾘｰﾄ基礎ばり)
			Opt_gm0856.Checked = True
		ElseIf Blgdata.KuiSun.Naka_H = 1 Then       '(S_Kisohari=1:鉄骨基礎ばり)
			Opt_gm0857.Checked = True
		ElseIf Blgdata.KuiSun.Naka_H = 2 Then       '(S_Kisohari=2:鉄骨基礎ばり)
			Opt_gm0858.Checked = True
		Else
			Opt_gm0859.Checked = True
		End If

		If Blgdata.KuiSun.sw_smsl = 0 Then
			Opt_gm0854.Checked = True
		Else
			Opt_gm0855.Checked = True
		End If

		If Blgdata.sw_cpy_Cal(0) = 0 Then
			Chk_KC80(0).Checked = False
		Else
			Chk_KC80(0).Checked = True
		End If

		' Guards against a stored index beyond the combo's items, falling back to the first entry.
		' For example, 5 items with a stored 7 selects 0. A stored -1 passes the test and clears
		' the selection.
		If Cmb_gm0800.Items.Count > Blgdata.Nm_cpy_Cal(0) Then
			Cmb_gm0800.SelectedIndex = Blgdata.Nm_cpy_Cal(0)                    '繰り返し入力対応 後継データロード時のインデックス外対応
		Else
			Cmb_gm0800.SelectedIndex = 0
		End If

		'設計計算根拠式 8
		If Blgdata.Cal.sw_Hr_Dmn = 0 Then           '施工後荷重
			Opt_gm0810.Checked = True
		Else           '地震時
			Opt_gm0811.Checked = True
		End If

		If Blgdata.Cal.sw_Hr_GKj = 0 Then
			Opt_gm0813.Checked = True
		Else
			Opt_gm0812.Checked = True
		End If

		If Blgdata.Cal.sw_EK_Jkj = 0 Then           '常時
			Opt_gm0814.Checked = True
		Else           '施工後
			Opt_gm0815.Checked = True
		End If
		If Blgdata.Cal.sw_EK_Jkp = 0 Then           '常時
			Opt_gm0816.Checked = True
		Else           '施工後
			Opt_gm0817.Checked = True
		End If
		If Blgdata.Cal.sw_EK_Ykj = 0 Then           '常時
			Opt_gm0818.Checked = True
		Else           '施工後
			Opt_gm0819.Checked = True
		End If
		If Blgdata.Cal.sw_EK_Ykp = 0 Then           '常時
			Opt_gm0820.Checked = True
		Else           '施工後
			Opt_gm0821.Checked = True
		End If

		For i = 0 To 3
			If Blgdata.Cal.sw_BbnJkj(i) = 0 Then
				Chk_gmBJ(i).Checked = False
			Else
				Chk_gmBJ(i).Checked = True
			End If
		Next

		' These enable states read the options set just above, so they must stay after those
		' assignments.
		Gpb_gm0805.Enabled = Opt_gm0811.Checked
		Gpb_gm0806.Enabled = Opt_gm0815.Checked
		Gpb_gm0807.Enabled = Opt_gm0819.Checked
		Set_Grid_KuiSeko_Data(GridofKuiSeko)
		Set_Grid_KuiSeko(GridofKuiSeko, 4, 0, False)

		'杭体の応力度を計算する
		If Blgdata.Cal.sw_Cal_TK = 0 Then           '無
			Opt_gm0822.Checked = True
		Else           '有
			Opt_gm0823.Checked = True
		End If

		'方向
		If Blgdata.Cal.sw_EDT_HR = 0 Then           '軸方向
			Opt_gm0824.Checked = True
		ElseIf Blgdata.Cal.sw_EDT_HR = 1 Then           '杭横
			Opt_gm0825.Checked = True
		Else           '杭横,杭縦
			Opt_gm0826.Checked = True
		End If


		'設計用値の扱い(GOI_TponPV)
		If Blgdata.Cal.Sw_SetPVl = 0 Then
			Opt_gm0827.Checked = True                '各caseの断面力を比較
		ElseIf Blgdata.Cal.Sw_SetPVl = 1 Then
			Opt_gm0828.Checked = True               '異常時の断面力は1.5で割った値で比較
		End If

		If Blgdata.Cal.Sw_SetSvl = 0 Then
			Opt_gm0847.Checked = True                '各caseの断面力を比較
		ElseIf Blgdata.Cal.Sw_SetSvl = 1 Then
			Opt_gm0848.Checked = True               '異常時の断面力は1.5で割った値で比較
		End If

		'コンボに桁数を設定
		Dim ii As Integer
		' The stored min/max values become SelectedIndex directly, so each must be -1 or less than
		' its combo's item count, or the ComboBox throws.
		For ii = 0 To 1           ' TK_MAX
			Cmb_TK08(ii + 0).SelectedIndex = Blgdata.Cal.sw_min_TK(ii)  '最小出力桁数
			Cmb_TK08(ii + 2).SelectedIndex = Blgdata.Cal.sw_max_TK(ii)  '最大出力桁数
		Next

		If Blgdata.Cal.sw_Ne = 0 Then
			Opt_gm0829.Checked = True
		Else
			Opt_gm0830.Checked = True
		End If
		'2015/05/22 RC杭場所打ち時 追加
		If Blgdata.Kihon.S_Sekkei = 0 Then         '杭基礎根拠
			' Gpb_gm0819 is usable only when S_Sekkei is 0.
			Gpb_gm0819.Enabled = True
		Else
			Gpb_gm0819.Enabled = False
		End If
		'RC杭荷重に地震時設定
		If sw_RCBKHR = 0 Then           '地震時
			' With sw_RCBKHR = 0, Gpb_gm0827 is hidden and fixed positions are used: Gpb_gm0803 is
			' 93 high and Gpb_gm0804's top is 309.
			Gpb_gm0827.Visible = False
			Gpb_gm0803.Height = 93
			Gpb_gm0804.Top = 309
		Else           '地震時
			Gpb_gm0827.Visible = True
			' 拡大表示（AutoScale）でも載荷範囲の設定が隠れないよう、配置から決める（100%で 218, 309）
			Gpb_gm0803.Height = Gpb_gm0827.Bottom + 8
			Gpb_gm0804.Top = Gpb_gm0803.Bottom + 6

		End If
		If Blgdata.Cal.sw_TK_KBR = 0 Then           '考慮しない
			Opt_gm0831.Checked = True
		ElseIf Blgdata.Cal.sw_TK_KBR = 1 Then           'あり
			Opt_gm0832.Checked = True
		Else
			Opt_gm0833.Checked = True
		End If
		If Blgdata.Cal.sw_KBR_mx = 0 Then           '曲げモーメントの平均値を使用
			Chk_gm0810.Checked = False
		Else           '曲げモーメントの最大値を使用
			Chk_gm0810.Checked = True
		End If


		' Gpb_gm0821 is enabled only for S_Sekkei = 0.
		Gpb_gm0821.Enabled = (Blgdata.Kihon.S_Sekkei = 0)
		If Blgdata.Cal.sw_Ky_Yat = 0 Then
			Opt_gm0834.Checked = True
		Else
			Opt_gm0835.Checked = True
		End If
		If Blgdata.Cal.sw_Ky_Knn = 0 Then
			Opt_gm0836.Checked = True
		Else
			Opt_gm0837.Checked = True
		End If
		If Blgdata.Cal.sw_Ky_Sgn = 0 Then
			Opt_gm0838.Checked = True
		Else
			Opt_gm0839.Checked = True
		End If

		If Blgdata.Cal.sw_Keta_TKK = 0 Then
			Opt_gm0840.Checked = True          '0.0010
		Else
			Opt_gm0841.Checked = True         '0.001
		End If

		' This only ever hides Gpb_gm0825. Nothing in this method makes it visible again when
		' sw_KyS_HR is nonzero.
		If sw_KyS_HR = 0 Then
			Gpb_gm0825.Visible = False
		End If

		If Blgdata.Cal.sw_Ky_HkS = 0 Then
			Opt_gm0842.Checked = True
		Else
			Opt_gm0843.Checked = True
		End If
		If Blgdata.Cal.sw_Ky_Sdn = 0 Then
			Opt_gm0844.Checked = True
		Else
			Opt_gm0845.Checked = True
		End If

		If Blgdata.Cal.sw_KyAHkS = 0 Then
			Opt_gm0862.Checked = True
		Else
			Opt_gm0863.Checked = True
		End If
		If Blgdata.Cal.sw_Ky_AsS = 0 Then
			Opt_gm0864.Checked = True
		Else
			Opt_gm0865.Checked = True
		End If
		'24
		If Blgdata.Cal.Keta = 0 Then
			Opt_gm0851.Checked = True
		Else
			Opt_gm0850.Checked = True
		End If

		' Case-name grid contents are loaded here. ChkTabData_Cal later compares
		' Blgdata.Cal.CaseName entry by entry.
		Set_Grid_CaseName_Data(GridofCaseName)

		If Blgdata.Cal.sw_Cal_As = 0 Then           '下辺
			Opt_gm0853.Checked = True
		Else           '外径-杭厚
			Opt_gm0852.Checked = True
		End If

		' KPtn(0) = 0 disables Cmb_TK0800, Cmb_TK0802 and their label, which are Cmb_TK08's first
		' min and max combos.
		If Blgdata.Kihon.KPtn(0) = 0 Then
			Cmb_TK0800.Enabled = False
			Cmb_TK0802.Enabled = False
			Lbl_gm0800.Enabled = False
		Else
			Cmb_TK0800.Enabled = True
			Cmb_TK0802.Enabled = True
			Lbl_gm0800.Enabled = True
		End If


		For i = 0 To 4
			If Blgdata.Cal.sw_Prn_Hr(i) = 0 Then
				Chk_gmPt(i).Checked = False
			Else
				Chk_gmPt(i).Checked = True
			End If
		Next

		' KPtn(1) = 0 disables the first tab page, the second min/max combo pair, Gpb_gm0813 and
		' the case-name grid together.
		If Blgdata.Kihon.KPtn(1) = 0 Then
			Tab_C008.TabPages(0).Enabled = False
			Cmb_TK0801.Enabled = False
			Cmb_TK0803.Enabled = False
			Lbl_gm0801.Enabled = False
			Gpb_gm0813.Enabled = False
			GridofCaseName.Enabled = False

		Else
			Tab_C008.TabPages(0).Enabled = True
			Cmb_TK0801.Enabled = True
			Cmb_TK0803.Enabled = True
			Lbl_gm0801.Enabled = True
			Gpb_gm0813.Enabled = True
			GridofCaseName.Enabled = True
		End If
	End Sub
	''' <summary>
	''' Returns 0 when every compared field equals the Chk_Blg snapshot, and -1 otherwise.
	''' sw_KuiNum and Nm_cpy_Cal are not among the compared fields.
	''' </summary>
	Public Function ChkTabData_Cal() As Integer
		' fg only moves from 0 to -1 and there is no early exit, so every comparison runs even
		' after a difference is found.
		Dim fg As Integer = 0
		Dim i, j As Integer

		If Blgdata.KuiSun.KuiTop <> Chk_Blg.KuiSun.KuiTop Then fg = -1            '内(群杭)    '外1   '外2
		If Blgdata.KuiSun.JijuSW <> Chk_Blg.KuiSun.JijuSW Then fg = -1                     '上下動  '地盤反力係数
		If Blgdata.KuiSun.KuiBne <> Chk_Blg.KuiSun.KuiBne Then fg = -1            '曲げ    'せん断
		If Blgdata.KuiSun.Seko_H <> Chk_Blg.KuiSun.Seko_H Then fg = -1            '杭からのはみ出し  '固定点   '基礎はり(〜)
		If Blgdata.KuiSun.Naka_H <> Chk_Blg.KuiSun.Naka_H Then fg = -1            '基礎はり(鉄筋コンク)  '(鉄骨)
		If Blgdata.KuiSun.sw_KvAc <> Chk_Blg.KuiSun.sw_KvAc Then fg = -1
		'設計計算根拠式 8
		If Blgdata.Cal.sw_Hr_Dmn <> Chk_Blg.Cal.sw_Hr_Dmn Then fg = -1        '施工後荷重 '地震時
		If Blgdata.Cal.sw_Hr_GKj <> Chk_Blg.Cal.sw_Hr_GKj Then fg = -1        '終局限界　'使用限界
		If Blgdata.Cal.sw_EK_Jkj <> Chk_Blg.Cal.sw_EK_Jkj Then fg = -1            '常時 '施工後
		If Blgdata.Cal.sw_EK_Jkp <> Chk_Blg.Cal.sw_EK_Jkp Then fg = -1            '常時 '施工後
		If Blgdata.Cal.sw_EK_Ykj <> Chk_Blg.Cal.sw_EK_Ykj Then fg = -1           '常時 '施工後
		If Blgdata.Cal.sw_EK_Ykp <> Chk_Blg.Cal.sw_EK_Ykp Then fg = -1           '常時 '施工後
		If Blgdata.Cal.sw_Cal_TK <> Chk_Blg.Cal.sw_Cal_TK Then fg = -1           '無 '有

		If Blgdata.Cal.sw_EDT_HR <> Chk_Blg.Cal.sw_EDT_HR Then fg = -1               '軸方向    '杭横 '杭横,杭縦
		If Blgdata.Cal.Sw_SetPVl <> Chk_Blg.Cal.Sw_SetPVl Then fg = -1


		If Blgdata.Cal.sw_Ky_Yat <> Chk_Blg.Cal.sw_Ky_Yat Then fg = -1            '杭から
		If Blgdata.Cal.sw_Ky_Knn <> Chk_Blg.Cal.sw_Ky_Knn Then fg = -1            '杭から
		If Blgdata.Cal.sw_Ky_Sgn <> Chk_Blg.Cal.sw_Ky_Sgn Then fg = -1            '杭から
		If Blgdata.Cal.sw_Ky_HkS <> Chk_Blg.Cal.sw_Ky_HkS Then fg = -1           '杭から
		If Blgdata.Cal.sw_Ky_Sdn <> Chk_Blg.Cal.sw_Ky_Sdn Then fg = -1           '杭から
		If Blgdata.KuiSun.sw_smsl <> Chk_Blg.KuiSun.sw_smsl Then fg = -1           '杭から

		If Blgdata.Cal.Sw_SetSvl <> Chk_Blg.Cal.Sw_SetSvl Then fg = -1               '軸方向 '杭横 '杭横,杭縦

		If Blgdata.Cal.sw_KyAHkS <> Chk_Blg.Cal.sw_KyAHkS Then fg = -1         '下辺  '外径−杭厚

		If Blgdata.Cal.sw_Ky_AsS <> Chk_Blg.Cal.sw_Ky_AsS Then fg = -1           '杭から
		i = 0
		If Blgdata.sw_cpy_Cal(i) <> Chk_Blg.sw_cpy_Cal(i) Then fg = -1
		If Blgdata.Cal.sw_Keta_TKK <> Chk_Blg.Cal.sw_Keta_TKK Then fg = -1           '0.0010  '0.001
		If Blgdata.Cal.sw_Ne <> Chk_Blg.Cal.sw_Ne Then fg = -1
		If Blgdata.Cal.sw_TK_KBR <> Chk_Blg.Cal.sw_TK_KBR Then fg = -1                '考慮しない 'あり
		If Blgdata.Cal.sw_KBR_mx <> Chk_Blg.Cal.sw_KBR_mx Then fg = -1            'トグル
		'部分載荷の設定
		For i = 0 To 3
			' VB's Or does not short-circuit, so both the flag and the ns count are compared. The
			' inner loop then walks Blgdata's ns entries, comparing dxi and dxj pairwise.
			If Blgdata.Cal.sw_BbnJkj(i) <> Chk_Blg.Cal.sw_BbnJkj(i) Or Blgdata.Cal.BJKj(i).ns <> Chk_Blg.Cal.BJKj(i).ns Then fg = -1
			For j = 0 To Blgdata.Cal.BJKj(i).ns - 1
				If Blgdata.Cal.BJKj(i).dxi(j) <> Chk_Blg.Cal.BJKj(i).dxi(j) Or Blgdata.Cal.BJKj(i).dxj(j) <> Chk_Blg.Cal.BJKj(i).dxj(j) Then fg = -1
			Next
		Next

		For i = 0 To 1        ' TK_MAX
			If Blgdata.Cal.sw_min_TK(i) <> Chk_Blg.Cal.sw_min_TK(i) Then fg = -1
			If Blgdata.Cal.sw_max_TK(i) <> Chk_Blg.Cal.sw_max_TK(i) Then fg = -1
		Next
		'字数設定
		If Blgdata.Cal.Keta <> Chk_Blg.Cal.Keta Then fg = -1


		'出力設定 07
		For i = 0 To 4
			If Blgdata.Cal.sw_Prn_Hr(i) <> Chk_Blg.Cal.sw_Prn_Hr(i) Then fg = -1
		Next
		' Pile indices are 1-based over KuiCount(0) x KuiCount(1). Only Seko.s(0) is compared, and
		' only while the counts match the snapshot (CKui has the snapshot's size).
		If Blgdata.Kihon.KuiCount(0) = Chk_Blg.Kihon.KuiCount(0) And
			Blgdata.Kihon.KuiCount(1) = Chk_Blg.Kihon.KuiCount(1) Then
			For i = 1 To Blgdata.Kihon.KuiCount(0)
				For j = 1 To Blgdata.Kihon.KuiCount(1)
					Dim ii As Integer
					For ii = 0 To 0
						If Include_Pile.Pile(i).KRow(j).Seko.s(ii) <> Include_Pile.CKui(i).KRow(j).Seko.s(ii) Then
							fg = -1
						End If
					Next
				Next
			Next
		End If

		' Both dimensions' bounds come from Blgdata's CaseName, so Chk_Blg.Cal.CaseName needs at
		' least the same shape.
		For i = 0 To Blgdata.Cal.CaseName.GetUpperBound(0)
			For j = 0 To Blgdata.Cal.CaseName.GetUpperBound(1)
				If Blgdata.Cal.CaseName(i, j) <> Chk_Blg.Cal.CaseName(i, j) Then fg = -1
			Next
		Next


		' sw_Cal_As is compared separately from sw_KyAHkS, although both carry the same trailing
		' comment.
		If Blgdata.Cal.sw_Cal_As <> Chk_Blg.Cal.sw_Cal_As Then fg = -1            '下辺  '外径−杭厚

		Return fg
	End Function

	''' <summary>
	''' Fills the first Cmb_gm80 combo with one entry per KuiCount(0) column, selects the first
	''' entry and copies its text into KuH_Mj(4). For KuiCount(0) = 3 the combo gets three entries
	''' and KuH_Mj(4) holds the first.
	''' </summary>
	Public Sub Set_Cmb_gm_Cal()

		Dim i As Integer

		Dim ii = 0

		' The tab is enabled first so the combo it contains can be filled and selected.
		If Not Tab_C008.Enabled Then Tab_C008.Enabled = True


		Cmb_gm80(ii).Items.Clear()
		For i = 1 To Blgdata.Kihon.KuiCount(0)
			Cmb_gm80(ii).Items.Add("法線平行方向 杭" & StrTool.ValToStr(i, "#0", 4) & "列目")
		Next
		Cmb_gm80(ii).SelectedIndex = 0
		KuH_Mj(ii + 4) = Cmb_gm80(ii).Text
		'非対称杭
		If Cmb_gm0800.Items.Count <= Blgdata.Nm_cpy_Cal(0) Then
			Blgdata.Nm_cpy_Cal(0) = 0
		End If

	End Sub


End Class
