' Wires the form's numbered text boxes, option buttons and combo boxes into indexed arrays so
' other code can reach them by row and column, and gives each text box in those arrays the shared
' font Include.moFnt. Set_Control_Gnk does this in one pass: it sizes each array with ReDim, fills
' it from controls in ascending number order, then loops over it to set the font, so each fill has
' to finish before its font loop. It also can set a check-on color on five grids, passes each grid
' to its own setup routine, and fills two combo boxes through Set_mrm_Cmb.
Partial Public Class frmM_GnkJkn
    Inherits System.Windows.Forms.Form

    Private Sub FrmM_GnkJkn_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' A nonzero sw applies Grid_On_BkColor to the five grids, and zero leaves their current value
    ''' alone; everything else runs the same either way.
    ''' </summary>
    Public Sub Set_Control_Gnk(ByVal sw As Integer, ByVal Grid_On_BkColor As Color)
        Dim i, j As Integer

        ' ReDim bounds are upper indices, so Txt_Gf is 14 rows by 4 columns and Txt_Gm is 2 by 3.
        ' ReDim without Preserve drops earlier contents, so a second call rebuilds every mapping
        ' from scratch.
        ReDim Txt_Gf(13, 3)
        ReDim Txt_Gb(2, 3)
        ReDim Txt_Gm(1, 2)
        ReDim Txt_Gi(6)

        '課税取引金額Ｆ
        i = 0
        ' Column j of row i holds Txt_gm(0800 + 4*i + j); for example, row 13 column 3 is 0800 +
        ' 52 + 3 = 0855.
        Txt_Gf(i, 0) = Txt_gm0800 : Txt_Gf(i, 1) = Txt_gm0801 : Txt_Gf(i, 2) = Txt_gm0802 : Txt_Gf(i, 3) = Txt_gm0803
        i = i + 1
        Txt_Gf(i, 0) = Txt_gm0804 : Txt_Gf(i, 1) = Txt_gm0805 : Txt_Gf(i, 2) = Txt_gm0806 : Txt_Gf(i, 3) = Txt_gm0807
        i = i + 1
        Txt_Gf(i, 0) = Txt_gm0808 : Txt_Gf(i, 1) = Txt_gm0809 : Txt_Gf(i, 2) = Txt_gm0810 : Txt_Gf(i, 3) = Txt_gm0811
        i = i + 1
        Txt_Gf(i, 0) = Txt_gm0812 : Txt_Gf(i, 1) = Txt_gm0813 : Txt_Gf(i, 2) = Txt_gm0814 : Txt_Gf(i, 3) = Txt_gm0815
        i = i + 1
        Txt_Gf(i, 0) = Txt_gm0816 : Txt_Gf(i, 1) = Txt_gm0817 : Txt_Gf(i, 2) = Txt_gm0818 : Txt_Gf(i, 3) = Txt_gm0819
        i = i + 1
        Txt_Gf(i, 0) = Txt_gm0820 : Txt_Gf(i, 1) = Txt_gm0821 : Txt_Gf(i, 2) = Txt_gm0822 : Txt_Gf(i, 3) = Txt_gm0823
        i = i + 1
        Txt_Gf(i, 0) = Txt_gm0824 : Txt_Gf(i, 1) = Txt_gm0825 : Txt_Gf(i, 2) = Txt_gm0826 : Txt_Gf(i, 3) = Txt_gm0827
        i = i + 1
        Txt_Gf(i, 0) = Txt_gm0828 : Txt_Gf(i, 1) = Txt_gm0829 : Txt_Gf(i, 2) = Txt_gm0830 : Txt_Gf(i, 3) = Txt_gm0831
        i = i + 1
        Txt_Gf(i, 0) = Txt_gm0832 : Txt_Gf(i, 1) = Txt_gm0833 : Txt_Gf(i, 2) = Txt_gm0834 : Txt_Gf(i, 3) = Txt_gm0835
        i = i + 1
        Txt_Gf(i, 0) = Txt_gm0836 : Txt_Gf(i, 1) = Txt_gm0837 : Txt_Gf(i, 2) = Txt_gm0838 : Txt_Gf(i, 3) = Txt_gm0839
        i = i + 1
        Txt_Gf(i, 0) = Txt_gm0840 : Txt_Gf(i, 1) = Txt_gm0841 : Txt_Gf(i, 2) = Txt_gm0842 : Txt_Gf(i, 3) = Txt_gm0843
        i = i + 1
        Txt_Gf(i, 0) = Txt_gm0844 : Txt_Gf(i, 1) = Txt_gm0845 : Txt_Gf(i, 2) = Txt_gm0846 : Txt_Gf(i, 3) = Txt_gm0847
        i = i + 1
        Txt_Gf(i, 0) = Txt_gm0848 : Txt_Gf(i, 1) = Txt_gm0849 : Txt_Gf(i, 2) = Txt_gm0850 : Txt_Gf(i, 3) = Txt_gm0851
        i = i + 1
        Txt_Gf(i, 0) = Txt_gm0852 : Txt_Gf(i, 1) = Txt_gm0853 : Txt_Gf(i, 2) = Txt_gm0854 : Txt_Gf(i, 3) = Txt_gm0855

        ' These bounds must match the ReDim above, because any slot left unassigned is Nothing and
        ' setting its Font would throw.
        For i = 0 To 13
            For j = 0 To 3
                Txt_Gf(i, j).Font = Include.moFnt

            Next j
        Next i


        'その他Ｂ
        i = 0
        ' This uses the same four-column pattern starting at 0860, so row 2 column 3 is 0860 + 8 +
        ' 3 = 0871.
        Txt_Gb(i, 0) = Txt_gm0860 : Txt_Gb(i, 1) = Txt_gm0861 : Txt_Gb(i, 2) = Txt_gm0862 : Txt_Gb(i, 3) = Txt_gm0863
        i = i + 1
        Txt_Gb(i, 0) = Txt_gm0864 : Txt_Gb(i, 1) = Txt_gm0865 : Txt_Gb(i, 2) = Txt_gm0866 : Txt_Gb(i, 3) = Txt_gm0867
        i = i + 1
        Txt_Gb(i, 0) = Txt_gm0868 : Txt_Gb(i, 1) = Txt_gm0869 : Txt_Gb(i, 2) = Txt_gm0870 : Txt_Gb(i, 3) = Txt_gm0871

        For i = 0 To 2
            For j = 0 To 3
                Txt_Gb(i, j).Font = Include.moFnt
            Next j
        Next i

        '中間納付
        i = 0
        ' The rows are three wide: column j of row i is Txt_gm(0872 + 3*i + j), so row 1 column 2
        ' is 0877.
        Txt_Gm(i, 0) = Txt_gm0872 : Txt_Gm(i, 1) = Txt_gm0873 : Txt_Gm(i, 2) = Txt_gm0874
        i = i + 1
        Txt_Gm(i, 0) = Txt_gm0875 : Txt_Gm(i, 1) = Txt_gm0876 : Txt_Gm(i, 2) = Txt_gm0877

        For i = 0 To 1
            For j = 0 To 2
                Txt_Gm(i, j).Font = Include.moFnt
            Next j
        Next i

        ' The seven controls 0878 to 0884 go to indexes 0 to 6, which matches the ReDim of
        ' Txt_Gi(6).
        Txt_Gi(0) = Txt_gm0878
        Txt_Gi(1) = Txt_gm0879
        Txt_Gi(2) = Txt_gm0880
        Txt_Gi(3) = Txt_gm0881
        Txt_Gi(4) = Txt_gm0882
        Txt_Gi(5) = Txt_gm0883
        Txt_Gi(6) = Txt_gm0884

        For i = 0 To 6
            Txt_Gi(i).Font = Include.moFnt
        Next i

        ' The color is assigned before the Set_Grid_Gnk_* calls below, so any use of it inside
        ' them sees the new value.
        If (sw <> 0) Then
            GridofGnkEg_Fb.GARDENIA_CellColorCheckOn = Grid_On_BkColor
            GridofGnkEg_Hr.GARDENIA_CellColorCheckOn = Grid_On_BkColor
            GridofGnkSg.GARDENIA_CellColorCheckOn = Grid_On_BkColor
            GridofGnkTg.GARDENIA_CellColorCheckOn = Grid_On_BkColor
            GridofGnkHg.GARDENIA_CellColorCheckOn = Grid_On_BkColor
        End If
        Set_Grid_Gnk_Eg_Fb(GridofGnkEg_Fb)
        Set_Grid_Gnk_Eg_Hr(GridofGnkEg_Hr)
        Set_Grid_Gnk_Sg(GridofGnkSg)
        Set_Grid_Gnk_Tg(GridofGnkTg)
        Set_Grid_Gnk_Hg(GridofGnkHg)

        ' Row r holds the pair Opt_gm(0922 + 2*r) and Opt_gm(0923 + 2*r), so row 2 is 0926 and
        ' 0927.
        ReDim Opt_gmHR(2, 1)
        Opt_gmHR(0, 0) = Opt_gm0922
        Opt_gmHR(0, 1) = Opt_gm0923
        Opt_gmHR(1, 0) = Opt_gm0924
        Opt_gmHR(1, 1) = Opt_gm0925
        Opt_gmHR(2, 0) = Opt_gm0926
        Opt_gmHR(2, 1) = Opt_gm0927

        ' This gives 50 slots, 0 to 49. Each Txt_gm09nn lands at index nn, so Txt_gm0949 is at
        ' index 49.
        ReDim Txt_gm11(49)
        i = 0
        Txt_gm11(i) = Txt_gm0900
        i = i + 1
        Txt_gm11(i) = Txt_gm0901
        i = i + 1
        Txt_gm11(i) = Txt_gm0902
        i = i + 1
        Txt_gm11(i) = Txt_gm0903
        i = i + 1
        Txt_gm11(i) = Txt_gm0904
        i = i + 1
        Txt_gm11(i) = Txt_gm0905
        i = i + 1
        Txt_gm11(i) = Txt_gm0906
        i = i + 1
        Txt_gm11(i) = Txt_gm0907
        i = i + 1
        Txt_gm11(i) = Txt_gm0908
        i = i + 1
        Txt_gm11(i) = Txt_gm0909
        i = i + 1
        Txt_gm11(i) = Txt_gm0910
        i = i + 1
        Txt_gm11(i) = Txt_gm0911
        i = i + 1
        Txt_gm11(i) = Txt_gm0912
        i = i + 1
        Txt_gm11(i) = Txt_gm0913
        i = i + 1
        Txt_gm11(i) = Txt_gm0914
        i = i + 1
        Txt_gm11(i) = Txt_gm0915
        i = i + 1
        Txt_gm11(i) = Txt_gm0916
        i = i + 1
        Txt_gm11(i) = Txt_gm0917
        i = i + 1
        Txt_gm11(i) = Txt_gm0918
        i = i + 1
        Txt_gm11(i) = Txt_gm0919
        i = i + 1
        Txt_gm11(i) = Txt_gm0920
        i = i + 1
        Txt_gm11(i) = Txt_gm0921
        i = i + 1
        Txt_gm11(i) = Txt_gm0922
        i = i + 1
        Txt_gm11(i) = Txt_gm0923
        i = i + 1
        Txt_gm11(i) = Txt_gm0924
        i = i + 1
        Txt_gm11(i) = Txt_gm0925
        i = i + 1
        Txt_gm11(i) = Txt_gm0926
        i = i + 1
        Txt_gm11(i) = Txt_gm0927
        i = i + 1
        Txt_gm11(i) = Txt_gm0928
        i = i + 1
        Txt_gm11(i) = Txt_gm0929
        i = i + 1
        Txt_gm11(i) = Txt_gm0930
        i = i + 1
        Txt_gm11(i) = Txt_gm0931
        i = i + 1
        Txt_gm11(i) = Txt_gm0932
        i = i + 1
        Txt_gm11(i) = Txt_gm0933
        i = i + 1
        Txt_gm11(i) = Txt_gm0934
        i = i + 1
        Txt_gm11(i) = Txt_gm0935
        i = i + 1
        Txt_gm11(i) = Txt_gm0936
        i = i + 1
        Txt_gm11(i) = Txt_gm0937
        i = i + 1
        Txt_gm11(i) = Txt_gm0938
        i = i + 1
        Txt_gm11(i) = Txt_gm0939
        i = i + 1
        Txt_gm11(i) = Txt_gm0940
        i = i + 1
        Txt_gm11(i) = Txt_gm0941
        i = i + 1
        Txt_gm11(i) = Txt_gm0942
        i = i + 1
        Txt_gm11(i) = Txt_gm0943
        i = i + 1
        Txt_gm11(i) = Txt_gm0944
        i = i + 1
        Txt_gm11(i) = Txt_gm0945
        i = i + 1
        Txt_gm11(i) = Txt_gm0946
        i = i + 1
        Txt_gm11(i) = Txt_gm0947
        i = i + 1
        Txt_gm11(i) = Txt_gm0948
        i = i + 1
        Txt_gm11(i) = Txt_gm0949

        ' The bound is taken from the array itself (50 - 1 = 49), so the loop follows the ReDim
        ' above if that size changes.
        Dim Max = Txt_gm11.Length - 1
        For i = 0 To Max
            Txt_gm11(i).Font = Include.moFnt
        Next i

        ' Both combo boxes get the same seven-item list.
        Call Set_mrm_Cmb(Cmb_gm1100)
        Call Set_mrm_Cmb(Cmb_gm1101)

    End Sub

    ''' <summary>
    ''' Clearing first stops repeated calls from adding the items twice. Item index k reads (6 - k)
    ''' 桁, so index 0 is "6 桁" and index 6 is "0 桁", and a selected index converts to a digit count
    ''' as 6 minus the index.
    ''' </summary>
    Private Sub Set_mrm_Cmb(ByVal Cmb As ComboBox)
        Cmb.Items.Clear()

        Cmb.Items.Add("6 桁")
        Cmb.Items.Add("5 桁")
        Cmb.Items.Add("4 桁")
        Cmb.Items.Add("3 桁")
        Cmb.Items.Add("2 桁")
        Cmb.Items.Add("1 桁")
        Cmb.Items.Add("0 桁")

    End Sub

End Class
