Imports System.Drawing
Imports System.Reflection

''' <summary>
''' The grid control (AEC_GRID / GARDENIA_GRID) and the error highlighting of the data checks
''' (Dictionary_Event_Custom / Dictionary_Event_CGrid).
''' </summary>
Public Class GridTests

    ' A grid on a shown form, as the input tabs and dialogs have it.
    Private Function New_Grid(ByVal Cols As Integer, ByVal Rows As Integer, ByRef f As Form) As GARDENIA_GRID
        f = New Form
        Dim Grid As New GARDENIA_GRID
        Grid.AllowUserToAddRows = False
        f.Controls.Add(Grid)
        f.Show()
        Grid.Set_GridofRowCount_TxtAll(Cols)
        Grid.RowCount = Rows
        Return Grid
    End Function

    Private Sub Edit(ByVal Grid As AEC_GRID, ByVal c As Integer, ByVal r As Integer, ByVal s As String)
        Grid.CurrentCell = Grid(c, r)
        Grid.BeginEdit(False)
        Grid.EditingControl.Text = s
        Grid.EndEdit()
    End Sub

    <Fact>
    Public Sub EditedNumbersTakeTheColumnOrCellFormat()
        Dim f As Form = Nothing
        Dim Grid As GARDENIA_GRID = New_Grid(2, 3, f)
        Grid.Set_KetaMoji(0, "##0.000", True)
        Grid.Set_KetaMoji(1, 2, "#0.0", True)
        Grid(0, 1).Value = "2.000"
        Grid.Set_GridofCellEditData()

        Edit(Grid, 0, 0, "1.5")
        Assert.Equal("1.500", Grid(0, 0).Value)
        Edit(Grid, 1, 2, "3")
        Assert.Equal("3.0", Grid(1, 2).Value)
        ' Not a number in a number cell: the recorded value comes back.
        Edit(Grid, 0, 1, "abc")
        Assert.Equal("2.000", Grid(0, 1).Value)
        f.Close()
    End Sub

    <Fact>
    Public Sub EnteringACellShowsItsHelpTextInTheStatusBar()
        Dim f As Form = Nothing
        Dim Grid As GARDENIA_GRID = New_Grid(2, 3, f)
        Dim Lbl As New ToolStripStatusLabel
        Grid.set_AEC_HelpMsgTxt(0, 0, "列0")
        Grid.AEC_HelpMsgTxt(1, 2) = "セル(1,2)"
        Grid.GARDENIA_HelpMsgCtl = Lbl
        Grid.GARDENIA_HelpMsgFlag = True

        Grid.CurrentCell = Grid(0, 2)
        Assert.Equal("列0", Lbl.Text)
        Grid.CurrentCell = Grid(1, 2)
        Assert.Equal("セル(1,2)", Lbl.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub ClickingACheckCellTurnsItOnBeforeTheFormSeesTheClick()
        Dim f As Form = Nothing
        Dim Grid As GARDENIA_GRID = New_Grid(1, 1, f)
        Dim OffImg As New Bitmap(8, 8), OnImg As New Bitmap(8, 8)
        Grid.Set_GridofRowCount_ImgAll(2, OffImg)
        Grid.RowCount = 2
        For c As Integer = 0 To 1
            Grid.Img_Val_False(c) = OffImg : Grid.Img_Val_True(c) = OnImg : Grid.Img_Enb_False(c) = OffImg
        Next
        Grid(0, 1).ReadOnly = True
        Dim Seen As Object = Nothing
        AddHandler Grid.CellClick, Sub(s, e) Seen = Grid(e.ColumnIndex, e.RowIndex).Value

        Dim Click As MethodInfo = GetType(DataGridView).GetMethod("OnCellClick", BindingFlags.NonPublic Or BindingFlags.Instance)
        Click.Invoke(Grid, New Object() {New DataGridViewCellEventArgs(1, 0)})
        Assert.Equal(True, Seen)
        Assert.True(Grid.GetChecked(0, 1))
        Assert.True(Grid.Img_Val(0, 1))
        Assert.Same(OnImg, Grid(1, 0).FormattedValue)
        ' A read-only check cell does not change.
        Click.Invoke(Grid, New Object() {New DataGridViewCellEventArgs(0, 1)})
        Assert.False(Grid.GetChecked(1, 0))
        ' "1" and "True" from code both mean checked.
        Grid.Set_CellTVal(0, 0, "1")
        Assert.True(Grid.Img_Val(0, 0))
        f.Close()
    End Sub

    <Fact>
    Public Sub RowNumbersFollowTheDataRowCount()
        Dim f As Form = Nothing
        Dim Grid As GARDENIA_GRID = New_Grid(2, 5, f)
        Grid.AEC_LineNoFlag = True
        Grid(0, 0).Value = "1" : Grid(0, 1).Value = "2"
        Grid.GARDENIA_RowCount = 2
        Assert.Equal("2", Grid.Rows(1).HeaderCell.Value)
        Assert.Equal("", Grid.Rows(2).HeaderCell.Value)
        ' Typing below the data makes the rows up to it data rows.
        Edit(Grid, 1, 3, "x")
        Assert.Equal(4, Grid.AEC_RowCount)
        Assert.Equal("4", Grid.Rows(3).HeaderCell.Value)
        f.Close()
    End Sub

    <Fact>
    Public Sub FailingCheckMarksTheControlAndTheUserEditClearsIt()
        Dim Main As frmMain = TestEnv.Start()
        Dim Old0 As Integer = Blgdata.Kihon.KPtn(0), Old1 As Integer = Blgdata.Kihon.KPtn(1)
        Dim Org As Color = Main.Gpb_gm0001.BackColor
        Dim Chk As Boolean = Main.Chk_gm0000.Checked
        Try
            ' Neither slab nor beam design chosen: the first check marks "上部工の検討".
            Blgdata.Kihon.KPtn(0) = 0 : Blgdata.Kihon.KPtn(1) = 0
            Assert.Equal(1, Chk_Data())
            Assert.NotEqual(Org, Main.Gpb_gm0001.BackColor)

            ' The user clicks a check box inside the marked group.
            GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Main.Chk_gm0000, New Object() {EventArgs.Empty})
            Assert.Equal(Org, Main.Gpb_gm0001.BackColor)
        Finally
            Main.Chk_gm0000.Checked = Chk
            Blgdata.Kihon.KPtn(0) = Old0 : Blgdata.Kihon.KPtn(1) = Old1
            FER.Ecd.Register_ClearBackColor()
        End Try
    End Sub

    <Fact>
    Public Sub FailingCheckMarksTheGridCellOfItsDataSetUntilANewProject()
        TestEnv.Start()
        Dim Grid As AEC_GRID = BRIRITRO.My.MyProject.Forms.frmM_OthGyk.GridofTKList
        Dim Org As Color = Grid(0, 0).Style.BackColor
        Dim TK As New TKData
        TK.Init()
        TK.Name = "T-1" : TK.Sers = 1 : TK.STTK = 0
        Try
            ' Moving load 1 without rated load: its name cell (row 0, column "名称") is marked.
            Grid.Dsp_Grid_IdxC = 0 : Grid.Dsp_Grid_IdxR = 0
            Assert.Equal(1, Chk_Data_TK_Hg(TK, 1))
            Dim Err As Color = Grid(0, 0).Style.BackColor
            Assert.NotEqual(Org, Err)
            Assert.Equal(Org, Grid(1, 0).Style.BackColor)

            ' Refilled with another data set the mark goes, and comes back with this one.
            Grid.Dsp_Grid_IdxC = 1 : Grid.HighlightGridErrorBackColor()
            Assert.Equal(Org, Grid(0, 0).Style.BackColor)
            Grid.Dsp_Grid_IdxC = 0 : Grid.HighlightGridErrorBackColor()
            Assert.Equal(Err, Grid(0, 0).Style.BackColor)

            ' A new project clears the marks (Set_FileOpen_Form).
            FER.Egd.Register_ClearBackColor()
            Assert.Equal(Org, Grid(0, 0).Style.BackColor)
            Grid.HighlightGridErrorBackColor()
            Assert.Equal(Org, Grid(0, 0).Style.BackColor)
        Finally
            FER.Egd.Register_ClearBackColor()
        End Try
    End Sub
End Class
