' Edits the shear reinforcement bar diameter of member iCmb_HR through a drop-down placed over a
' grid, then recalculates and refreshes the page. A double-click, or a digit or space typed into
' the first grid, saves the current cell in HGyo and HRet and opens the matching combo. Enter or
' leaving the combo stores the value in HTK.Kei and reruns the calculations.
Option Strict Off
Option Explicit On

Imports System.Math
Imports VB = Microsoft.VisualBasic

Partial Public Class frmR_Hr_Page
	Inherits System.Windows.Forms.Form

	''ページ番号

	''単独梁計算タブのINDEX    2014/04/23

	''表示グリッド

	'' 2014/04/23

	'****************************************************************
	'　　共役スパン　ＨＲ計算
	'****************************************************************
	Private Sub Set_Cal_Kyoy_Hr(ByVal n As Integer)

		Dim ss As Integer
		Dim Land, Lund As Integer

		' The edit mode picks which span indices are recalculated: mode 0 takes 0 to jbNum(2)-1,
		' mode 1 only the side of jbNum(0) holding iCmb_HR, and mode 2 only iCmb_HR. Example:
		' jbNum(0)=3, jbNum(2)=7, iCmb_HR=4 in mode 1 gives 3 to 6.
		Select Case Cal_Common_RT.Khn.sw_EDT_HR
			Case 0
				Land = 0
				Lund = FILE_IO_HR.Hek(n).jbNum(2)
			Case 1
				If iCmb_HR < FILE_IO_HR.Hek(n).jbNum(0) Then
					Land = 0
					Lund = FILE_IO_HR.Hek(n).jbNum(0)
				Else
					Land = FILE_IO_HR.Hek(n).jbNum(0)
					Lund = FILE_IO_HR.Hek(n).jbNum(2)
				End If
			Case 2
				ss = iCmb_HR
				Cal_Kyoy_Hr_Dt(ss, HRet, n)
				GoTo EXIT_SUBx
		End Select

		For ss = Land To Lund - 1
			Cal_Kyoy_Hr_Dt(ss, HRet, n)
		Next

EXIT_SUBx:

		'0405:追加 上段縦横比のデータグリッドセット（フォーカスは元あったセルを維持）
		Set_Grid_TK_Data_Hr(GridofTK_Hr(1), n)
		Set_Grid_TK_Data_Hr_Hky(GridofTK_HrH(1), n)

		'0407:追加 下段共役スパン比とC30データグリッドセット（フォーカスは元あったセルを維持）
		For ss = 0 To GridofKyy_Hr.Length - 1
			Set_Grid_Ky_Hr_Data(GridofKyy_Hr(ss), ss, n)
		Next

	End Sub

	''AKS-14042202 追加
	Private Sub GridofTK_HrH_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) _
	Handles GridofTK_HrH000.CellDoubleClick, GridofTK_HrH100.CellDoubleClick
		Call Set_Cmb_EHK(sender)
	End Sub

	Private Sub GridofTK_HrH000_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles GridofTK_HrH000.KeyPress
		If (((e.KeyChar >= "0"c) And (e.KeyChar <= "9"c)) Or (e.KeyChar = " "c)) Then
			Call Set_Cmb_EHK(sender)
		End If
	End Sub

	Private Sub Set_Cmb_EHK(ByVal sender As System.Object)
		Dim Col, i, ss As Integer
		Dim s As String
		Dim ix, iy As Single
		Dim Grid As AEC_GRID

		Grid = CType(sender, AEC_GRID)
		' The 13th character of the grid name selects the combo: GridofTK_HrH000 gives 0,
		' GridofTK_HrH100 gives 1.
		Col = Val(Mid(Grid.Name, 13, 1))

		i = m_Index

		' Kept in form fields so the Leave handler and Set_Cal_Kyoy_Hr can use this cell after the
		' combo closes.
		HGyo = Grid.CurrentCell.RowIndex
		HRet = Grid.CurrentCell.ColumnIndex
		s = CStr(Grid.CurrentCell.Value)
		ix = Grid.Left
		iy = Grid.Top

		If FILE_IO_HR.Hek(i).jb(iCmb_HR).HTK.Pich = 0# Or FILE_IO_HR.Hek(i).jb(iCmb_HR).HTK.Cple = 0# Then
			Call AS_MSG_BOX.AS_MSG("せん断補強筋の配筋間隔・組数が設定されておりません", MsgBoxStyle.OkOnly, "エラー", Nothing)
			Exit Sub
		End If
		For ss = 0 To Cmb_EHK(Col).Items.Count - 1
			If Val(s) = Val(Cmb_EHK(Col).Items(ss)) Then

				Exit For
			End If
		Next ss

		' With no matching item the loop ends with ss at Count, so the last item is shown.
		If ss >= Cmb_EHK(Col).Items.Count Then
			ss = Cmb_EHK(Col).Items.Count - 1

		End If

		Cmb_EHK(Col).Text = Cmb_EHK(Col).Items(ss)
		Cmb_EHK(Col).Left = CInt(ix)
		Cmb_EHK(Col).Top = CInt(iy)

		Cmb_EHK(Col).Width = Grid.Columns(HRet).Width
		Cmb_EHK(Col).Visible = True

		Cmb_EHK(Col).Focus()

	End Sub

	Private Sub Cmb_EdH_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
	Handles Cmb_EdH010.KeyPress, Cmb_EdH110.KeyPress
		Dim Col As Integer
		Dim Cmb_E As AEC_ComboBox

		Cmb_E = CType(sender, AEC_ComboBox)
		' The 8th character gives 0 for Cmb_EdH010 and 1 for Cmb_EdH110; moving focus to that grid
		' raises Leave, which commits the value.
		Col = Val(Mid(Cmb_E.Name, 8, 1))

		Select Case e.KeyChar
			Case ChrW(Keys.Enter)
				Cmb_E.Visible = False
				GridofTK_HrH(Col).Focus()
		End Select
	End Sub

	Private Sub Cmb_EdH010_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb_EdH010.Leave, Cmb_EdH110.Leave
		Dim Max, Idx, Col As Integer
		Dim j, i As Integer
		Dim Cmb_E As AEC_ComboBox

		Cmb_E = CType(sender, AEC_ComboBox)
		Col = Val(Mid(Cmb_E.Name, 8, 1))

		i = m_Index
		j = CInt(((HGyo - 1) / 2))

		Cmb_E.Visible = False
		' なし is stored as diameter 0.
		If Cmb_E.Text = "なし" Then
			FILE_IO_HR.Hek(i).jb(iCmb_HR).HTK.Kei = 0.0#
		Else
			FILE_IO_HR.Hek(i).jb(iCmb_HR).HTK.Kei = Val(Cmb_E.Text)
		End If

		''再計算
		Set_Cal_Shgn_Hr(i)
		' Set_Cal_Shgn_Hr always runs first; column 0 continues with Set_Cal_Genk_Hr, column 1
		' with the conjugate span calculation.
		If Col = 0 Then
			Set_Cal_Genk_Hr(i)
		Else
			Set_Cal_Kyoy_Hr(i)
		End If

		'20180517＞
		If FILE_IO_CK.Dlg_RT_Flg <> 0 Then	'縦断 or 単断
			frmRTList.Set_Rslt_Data_HR(i)
		End If
		'<20180517
	End Sub

End Class
