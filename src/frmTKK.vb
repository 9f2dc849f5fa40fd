''' <summary>
''' Shows a grid of nominal cross-section areas, one row per entry of Cal_Common_RT.TKK, and lets
''' the user choose between two rounding methods stored in Blgdata.Cal.sw_Cal_As. The constructor
''' lays out a fixed 13-row grid, and Load then checks the option button that matches the stored
''' switch and fills the rows. Each option change recomputes every area from Cal_Common_RT.KTK with
''' the selected method, so the grid previews the choice before it is saved. OK writes 0 or 1 back
''' to the switch and closes, while Cancel closes without writing.
''' </summary>
Public Class frmTKK

    ''' <summary>
    ''' One font instance is shared by the grid and by each cell in column 0.
    ''' </summary>
    Dim obFnt As Object = New Font("ＭＳ ゴシック", 9)

    '公称断面積－桁丸め方法部品の初期処理
    Sub New()
        ' Set_Grid_TKK must run here, after InitializeComponent creates GridofTKK, because Load
        ' and every option change write into the 13 rows it creates.
        MyBase.New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Call Set_Grid_TKK(GridofTKK)
    End Sub

    Private Sub frmTKK_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        '--------------------------------------------
        '   桁丸め方法を変える情報のセット
        '--------------------------------------------
        If Blgdata.Cal.sw_Cal_As = 0 Then
            Opt_gm0000.Checked = True
        Else
            ' Any nonzero switch value lands here, and OK will then store it as 1.
            Opt_gm0001.Checked = True
        End If
        ' If the matching button was already checked, setting Checked raises no CheckedChanged, so
        ' this call makes sure the grid is filled.
        Call Set_Grid_TKK_Data(GridofTKK)
    End Sub

    '----------------------------------------
    '   公称断面積－桁丸め方法処理(Ok)
    '----------------------------------------
    Private Sub Bt_OK_Click(sender As System.Object, e As System.EventArgs) Handles Bt_OK.Click
        '断面積－桁丸めの判定
        If Opt_gm0000.Checked = True Then
            Blgdata.Cal.sw_Cal_As = 0
        Else
            ' Only 0 and 1 are ever written back, whatever value was stored before.
            Blgdata.Cal.sw_Cal_As = 1
        End If
        Me.Close()
    End Sub

    '----------------------------------------
    '   公称断面積－桁丸め方法処理(Cancel)
    '----------------------------------------
    Private Sub Bt_Cancel_Click(sender As System.Object, e As System.EventArgs) Handles Bt_Cancel.Click
        ' Closes without writing sw_Cal_As, so the stored choice is kept.
        Me.Close()
    End Sub

    '************************************************************************************
    '   機能      : グリッドセットに関する処理(公称断面積－桁丸め方法)
    '   返り値    :なし

    Private Sub Set_Grid_TKK(ByVal Grid As AEC_GRID)
        Dim wCount As Integer
        Dim col_Wtmp As Single
        Dim Col_Htmp As Single

        With Grid
            .ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
            .RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .ColumnHeadersHeight = 20
            .RowHeadersWidth = 40
            .BorderStyle = BorderStyle.None
            .ColumnHeadersVisible = False
            col_Wtmp = .RowHeadersWidth + 0
            ' Starting at 1 gives 1 + 13 × 16 = 209, and the width is 40 + 100 = 140, matching the
            ' designer size.
            Col_Htmp = 1
            '************************************************************************************
            .Set_GridofRowCount_TxtAll(1)
            .Font = obFnt
            ' Set_Grid_TKK_Data indexes rows up to UBound(Cal_Common_RT.TKK), so TKK may hold at
            ' most 13 entries.
            .RowCount = 13
            For wCount = 0 To .RowCount - 1
                .Rows(wCount).Height = 16
                Col_Htmp = Col_Htmp + .Rows(wCount).Height
                .Rows(wCount).Cells(0).Style.Font = obFnt
            Next
            .Columns(0).Width = 100
            col_Wtmp = col_Wtmp + .Columns(0).Width
            ' Width and height are the summed header, column and row sizes, so the grid frames its
            ' 13 rows exactly.
            .Width = col_Wtmp
            .Height = Col_Htmp
            Try
                ' Makes cell (0,0) current and then clears its cell and row selection so no row
                ' shows highlighted; any exception here is ignored.
                .CurrentCell = .Item(0, 0)
                .CurrentCell.Selected = False
                .CurrentRow.Selected = False
            Catch ex As Exception
            End Try
        End With
    End Sub

    Private Sub Set_Grid_TKK_Data(ByVal Grid As AEC_GRID)
        Dim wCount As Integer
        Dim wKtk As Double
        ' KTK is read with the same index as TKK, so it needs at least as many entries.
        For wCount = 0 To UBound(Cal_Common_RT.TKK)
            Grid.Rows(wCount).HeaderCell.Value = "D" & ValToStr(Cal_Common_RT.TKK(wCount), "##", 2)
            ' The option button, not sw_Cal_As, picks the method, so the grid shows the unsaved
            ' choice.
            If Opt_gm0000.Checked = True Then
                ' The area is KTK squared / 4 × pi. For example, 10 gives 78.5398…, shown as
                ' 78.540.
                wKtk = rnd455((Cal_Common_RT.KTK(wCount) * Cal_Common_RT.KTK(wCount) / 4 * 3.14159265358979), 3, 0)
                Grid.Rows(wCount).Cells(0).Value = Format(wKtk, "##0.000")
            Else
                wKtk = Mrm_ykk((Cal_Common_RT.KTK(wCount) * Cal_Common_RT.KTK(wCount) / 4 * 3.14159265358979), 4)
                Grid.Rows(wCount).Cells(0).Value = ValToStr_ykk(wKtk, 4, 4)
            End If
        Next
        For wCount = 0 To UBound(Cal_Common_RT.TKK)
            ' Cells are display-only, and values change only through the option buttons.
            Grid.Rows(wCount).Cells(0).ReadOnly = True
        Next
    End Sub

    ''' <summary>
    ''' Both buttons raise this event, so one switch rebuilds the grid twice. It also fires when
    ''' Load sets Checked.
    ''' </summary>
    Private Sub Opt_gm0000_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Opt_gm0001.CheckedChanged, Opt_gm0000.CheckedChanged
        Call Set_Grid_TKK_Data(GridofTKK)
    End Sub
End Class
