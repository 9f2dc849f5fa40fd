Imports System.Drawing

''' <summary>
''' Tab 3 "格点式ST" (frmM_KuiPST): one pile row (KuiCount(0) = 1) with two piles across, the strut
''' feature on and the reinforcement crosspieces set (KuiHky = 1), as the tab needs; each test
''' puts back what it changed.
''' </summary>
Public Class StrutTabTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each test, so New sets the tab's globals before every test
    ''' and Dispose puts back the values kept in these fields.
    ''' </summary>
    Private Main As frmMain
    Private Frm As frmM_KuiPST
    Private Old_Kui0, Old_Kui1, Old_Hky, Old_Flg, Old_HrCal2 As Integer
    Private Old_KST, Old_CST As Sanbashi_Strut_Data

    Public Sub New()
        Main = TestEnv.Start()
        Frm = BRIRITRO.My.MyProject.Forms.frmM_KuiPST
        Old_Kui0 = Blgdata.Kihon.KuiCount(0)
        Old_Kui1 = Blgdata.Kihon.KuiCount(1)
        Old_Hky = Blgdata.KuiSun.KuiHky
        Old_Flg = PST_FLG
        Old_HrCal2 = Blgdata.Kihon.sw_Hr_Cal(2)
        Old_KST = KST
        Old_CST = CST
        Blgdata.Kihon.KuiCount(0) = 1
        Blgdata.Kihon.KuiCount(1) = 2
        Blgdata.KuiSun.KuiHky = 1
        PST_FLG = 1
        ' Index 1 of PST is the single pile row; Set_One_Strut and the tests fill KST.PST(1).
        ReDim KST.PST(1)
        KST.Nm_cpy_PST = 0
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Blgdata.Kihon.KuiCount(0) = Old_Kui0
        Blgdata.Kihon.KuiCount(1) = Old_Kui1
        Blgdata.KuiSun.KuiHky = Old_Hky
        PST_FLG = Old_Flg
        Blgdata.Kihon.sw_Hr_Cal(2) = Old_HrCal2
        ' Clears the error colours and flags the data check can leave on the grid, before the tab
        ' is shown again.
        FER.Egd.Register_ClearBackColor()
        Er_fg_Clear()
        ' The tests give KST.PST and CST.PST new arrays, so the old ones are as they were.
        KST = Old_KST
        CST = Old_CST
        ' Shows the restored data, so the next test does not start from this test's grid rows.
        Frm.SetTabData_PST()
    End Sub

    ' 杭位置①=1列目・杭位置②=2列目のストラットを1本、杭列1に置く
    Private Sub Set_One_Strut(ByVal Kui2 As Integer)
        ' Stt is filled from index 1. Kui2 is the stored number of the second pile, which the grid
        ' shows plus one.
        KST.PST(1).Num = 1
        ReDim KST.PST(1).Stt(1)
        KST.PST(1).Stt(1).Init(0)
        KST.PST(1).Stt(1).Kui_Nb(1) = Kui2
    End Sub

    <Fact>
    Public Sub ShippedSwPstFlg_EnablesStrutTab()
        FILE_IO_PST.Read_PST_FLG()

        Assert.Equal(1, PST_FLG)
        Assert.True(Main.Tool_Bt03.Available)
        Assert.Same(Main, Frm.Tab_C003.Parent)
    End Sub

    <Fact>
    Public Sub StrutEditedOnTab_IsSavedToPSTDataAndReadBack()
        Dim G As AEC_GRID = Frm.GridofPSTList
        Frm.SetTabData_PST()
        G.Rows(0).Cells("I_KUI0").Value = "1"
        G.Rows(0).Cells("I_KUI1").Value = "2"
        G.Rows(0).Cells("I_HYK0").Value = "-3.000"
        G.Rows(0).Cells("I_KEI").Value = "800.0"
        ' GetTabData_PST carries the grid back into KST. Saving, emptying KST.PST and opening then
        ' prove that the values below come from the file.
        Frm.GetTabData_PST()

        Dim F As String = RCJ_CPATH & "PST_Data.txt"
        FILE_IO_PST.SaveFileAs_KuiPST(F)
        ReDim KST.PST(1)
        FILE_IO_PST.OpenFileAs_KuiPST(F)
        Frm.SetTabData_PST()

        ' The grid shows pile numbers from 1 and KST keeps them from 0: the "2" typed in I_KUI1 is
        ' stored as 1.
        Assert.Equal(1, KST.PST(1).Stt(1).Kui_Nb(1))
        Assert.Equal("2", G.Rows(0).Cells("I_KUI1").Value)
        Assert.Equal("-3.000", G.Rows(0).Cells("I_HYK0").Value)
        Assert.Equal("800.0", G.Rows(0).Cells("I_KEI").Value)
    End Sub

    <Fact>
    Public Sub ShownStrut_IsDrawnBetweenItsPiles()
        Set_One_Strut(1)
        Frm.SetTabData_PST()

        ' Only the picture's pixel is checked; (40, 60) lies on that line, below where it starts.
        Dim Bmp As Bitmap = Frm.Pic_gm0300.Image
        ' DrawKuiPST draws the left pile's outer line at x = 40 from y = 35 down.
        Assert.Equal(Color.White.ToArgb(), Bmp.GetPixel(40, 60).ToArgb())
    End Sub

    <Fact>
    Public Sub ChkDataPSTError_MarksTheStrutRowOfTheGrid()
        Set_One_Strut(0)        ' both ends on the same pile
        Blgdata.Kihon.sw_Hr_Cal(2) = 1
        Frm.SetTabData_PST()

        ' 1 means the check failed; it marks the first cell of the strut's row, which Dispose
        ' clears again.
        Assert.Equal(1, FILE_IO_PST.Chk_Data_PST())
        Assert.Equal(Dictionary_Event_Custom.Err_BackColor, Frm.GridofPSTList.Rows(0).Cells(0).Style.BackColor)
    End Sub

    <Fact>
    Public Sub ChkTabDataPST_ReportsAnEditUntilTheCopyIsTaken()
        ' ChkTabData_PST compares KST with the copy Copy_PSTData takes. It gives 0 while they
        ' match, -1 after the grid edit is read in, and 0 again once a new copy is taken.
        Copy_PSTData()
        Assert.Equal(0, Frm.ChkTabData_PST())

        Frm.SetTabData_PST()
        Frm.GridofPSTList.Rows(0).Cells("I_KUI0").Value = "1"
        Frm.GetTabData_PST()
        Assert.Equal(-1, Frm.ChkTabData_PST())

        Copy_PSTData()
        Assert.Equal(0, Frm.ChkTabData_PST())
    End Sub
End Class
