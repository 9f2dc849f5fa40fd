' Lets the user set, for each span of the direction chosen by TKJ_Index, whether a slab exists on
' the left and on the right. The constructor builds a fixed 21-row, two-column check grid; Load
' titles the form and copies the Blgdata flags into it, OK copies the checks back before closing,
' and Cancel closes without writing anything.
Option Strict Off
Option Explicit On

Public Class frmSbnExt

	'20150522<
	Public Sub New()
		' この呼び出しは Windows フォーム デザイナで必要です。
		InitializeComponent()

		' InitializeComponent() 呼び出しの後で初期化を追加します。
		Set_Grid_Sbn(GridofSbn)

	End Sub
	'20150522>


	Private Sub Set_Grid_Sbn(ByVal Grid As AEC_GRID)

		' Width and height start from the header sizes and grow by every column and row, giving
		' 100+2×75=250 by 24+21×21=465 pixels.
		Dim Col, no_width, data_width, data_height As Integer

		'ヘッダーのテキストが表示される列の幅を調整できないようにする
		Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
		Grid.ColumnHeadersHeight = 24
		Grid.RowHeadersWidth = 100
		Grid.BorderStyle = BorderStyle.None

		data_width = CInt(Grid.RowHeadersWidth)
		data_height = CInt(Grid.ColumnHeadersHeight)

		'グリッドのタブ機能をON
		Grid.StandardTab = True
		'セル選択をセルに
		Grid.SelectionMode = DataGridViewSelectionMode.CellSelect

		Grid.Set_GridofRowCount_ImgAll(2, ImageList1.Images(0))

		Grid.RowCount = 21

		Grid.Columns(0).HeaderCell.Value = "左側"
		Grid.Columns(1).HeaderCell.Value = "右側"

		For Col = 0 To Grid.ColumnCount - 1
			Grid.Img_Val_False(Col) = ImageList1.Images(0)
			Grid.Img_Val_True(Col) = ImageList1.Images(1)
			Grid.Img_Enb_False(Col) = ImageList1.Images(0)
		Next


		For Col = 0 To Grid.RowCount - 1
			Grid.Rows(Col).Height = 21
			Grid.Rows(Col).HeaderCell.Value = "スパン" & StrTool.ValToStr(Col + 1, "#0", 2)
		Next

		data_height += Grid.Rows(0).Height * 21

		For Col = 0 To Grid.Columns.Count - 1
			Grid.Columns(Col).Width = 75
			data_width = data_width + Grid.Columns(Col).Width
		Next

		Grid.Width = data_width
		Grid.Height = data_height

		Try

			' Selecting the first cell and then clearing the selection leaves no cell highlighted;
			' any exception here is ignored.
			Grid.CurrentCell = Grid(0, 0)
			Grid.CurrentCell.Selected = False
			Grid.CurrentRow.Selected = False
		Catch ex As Exception
		End Try

	End Sub

	Private Sub Get_Grid_Sbn_Data(ByVal Grid As AEC_GRID)

		Dim Ri, Col As Integer

		' Rows 0 to Num inclusive are written, so Num+1 spans; a checked box stores 0 and an
		' unchecked box stores 1.
		For Ri = 0 To Blgdata.Num(TKJ_Index)
			For Col = 0 To 1
				If Col = 0 Then
					If Grid.GetChecked(Ri, Col) Then
						Blgdata.JBK.RC(TKJ_Index).SBswL(Ri) = 0
					Else
						Blgdata.JBK.RC(TKJ_Index).SBswL(Ri) = 1
					End If
				Else
					If Grid.GetChecked(Ri, Col) Then
						Blgdata.JBK.RC(TKJ_Index).SBswR(Ri) = 0
					Else
						Blgdata.JBK.RC(TKJ_Index).SBswR(Ri) = 1
					End If
				End If
			Next
		Next

	End Sub

	''' <summary>
	''' Get_Grid_Sbn_Data の逆: スパン 0～Num の左右の床版の有無を表示する（SBsw が 0 ならチェック）。
	''' Num を超える行は入力できない。
	''' </summary>
	Private Sub Set_Grid_Sbn_Data(ByVal Grid As AEC_GRID)

		Dim Ri As Integer

		For Ri = 0 To Grid.RowCount - 1
			If Ri <= Blgdata.Num(TKJ_Index) Then
				Grid.Rows(Ri).Cells(0).Value = (Blgdata.JBK.RC(TKJ_Index).SBswL(Ri) = 0)
				Grid.Rows(Ri).Cells(1).Value = (Blgdata.JBK.RC(TKJ_Index).SBswR(Ri) = 0)
			Else
				Grid.Rows(Ri).Cells(0).Value = False
				Grid.Rows(Ri).Cells(1).Value = False
			End If
			' Rows past Num are unchecked and locked, so only the rows that Get_Grid_Sbn_Data
			' writes back can be edited.
			Grid.Rows(Ri).ReadOnly = (Ri > Blgdata.Num(TKJ_Index))
		Next

	End Sub

	Private Sub frmSbnExt_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

		' Indices 0 and 1 label parallel directions, 2 and 3 perpendicular ones; any other value
		' leaves the label unchanged.
		Select Case TKJ_Index
			Case 0
				Lbl_gm.Text = "法線平行方向１"
			Case 1
				Lbl_gm.Text = "法線平行方向２"
			Case 2
				Lbl_gm.Text = "法線直角方向１"
			Case 3
				Lbl_gm.Text = "法線直角方向２"
		End Select

		Call Set_Grid_Sbn_Data(GridofSbn)

	End Sub

	Private Sub Bt_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_OK.Click

		Call Get_Grid_Sbn_Data(GridofSbn)

		Me.Close()

	End Sub

	Private Sub Bt_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_Cancel.Click

		Me.Close()

	End Sub
End Class
