' Docks the pile position table form and the schematic form against the edges of the main form, on
' the side chosen for each by its option group, and places the error form on a side that neither
' of them uses. frmDsp_Show positions the two docked forms and lines the schematic up after the
' pile table when both share a side. It then always calls frmErr_Show. frmErr_Show works out the
' first free side from the same side options and moves the error form there only when
' Include.frmErr_Flg is nonzero. The Move handler reruns this placement so the docked forms follow
' the main form.
Option Explicit On
Imports AS_MSGBOX.MSGBOX_PLUS

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "表示コントロール変数定義"
#End Region

    'Windows フォーム デザイナーで必要です。

    '****************************************************************************************************
    '*Fuctionモジュール名：Sub  frmDsp_Show()                                                           *
    '*機能………表示項目のうち　「杭位置表」「模式図」を表示する                                         *
    '*                                                                                                  *
    '*入力値……なし                                                                                     *
    '*                                                                                                  *
    '*出力値……なし                                                                                     *
    '*                                                                                                  *
    '*備考 ：VB版　「frmMain_Load」より移行                                                             *
    '*作成日：2018/08/28                                                                                *
    '****************************************************************************************************
    Public Sub frmDsp_Show(Optional ByVal showBKDsp As Boolean = True, Optional ByVal showMSK As Boolean = True)
        '  ***************   変数定義   ***************************************************
        Dim Dsp_DtH(3) As Integer    '表示要素　高さ
        Dim Dsp_DtW(3) As Integer     '表示要素　幅
        '*******************************************************************************

        '表示処理 （杭位置表　モーダルレス対応）
        '  ###################################  杭位置表　###################################
        If showBKDsp AndAlso MenuItem_Dsp_KuiPos.Checked = True Then
            ' Only the first checked option in the ElseIf chain takes effect. Dsp_DtH is indexed
            ' by side (0 top, 1 bottom, 2 left, 3 right) and records how far the pile table
            ' reaches along that edge: its width for top or bottom, its height for left or right.
            ' Entries for unused sides stay 0.
            frmBKDsp.Show()
            ' 杭位置表の表示（上）
            If Dsp_KuiPos_Dt(0).Checked = True Then
                ' Top placement subtracts the docked form's own height so its bottom edge meets
                ' the main form's top edge; left placement subtracts its width in the same way.
                frmBKDsp.SetDesktopLocation(Me.Location.X, Me.Location.Y - frmBKDsp.Height)
                ' For example, a 300-wide pile table docked on top gives Dsp_DtH(0) = 300, so a
                ' schematic also on top starts at Me.Location.X + 300, beside it rather than over
                ' it.
                Dsp_DtH(0) = frmBKDsp.Width
            ' 杭位置表の表示（下）
            ElseIf Dsp_KuiPos_Dt(1).Checked = True Then
                frmBKDsp.SetDesktopLocation(Me.Location.X, Me.Location.Y + Me.Height)
                Dsp_DtH(1) = frmBKDsp.Width
            ' 杭位置表の表示（左）
            ElseIf Dsp_KuiPos_Dt(2).Checked = True Then
                frmBKDsp.SetDesktopLocation(Me.Location.X - frmBKDsp.Width, Me.Location.Y)
                Dsp_DtH(2) = frmBKDsp.Height
            ' 杭位置表の表示（右）
            ElseIf Dsp_KuiPos_Dt(3).Checked = True Then
                frmBKDsp.SetDesktopLocation(Me.Location.X + Me.Width, Me.Location.Y)
                Dsp_DtH(3) = frmBKDsp.Height
            End If
        End If

        '  ###################################  模式図　###################################
        If showMSK AndAlso MenuItem_Dsp_Moshiki.Checked = True Then
            frmMSK.Show()
            ' Both Kui_P(0) and Kui_P(1) must be positive before the schematic's combo data is
            ' loaded and its panel enabled. Otherwise the picture is cleared to black and the
            ' panel is disabled.
            If Kui_P(0) > 0 And Kui_P(1) > 0 Then                '複数孔設定後
                File_Moshiki_Flg = True
                Call frmMSK.Set_Cmb_Msk_Data()
                frmMSK.Pnl_gm.Enabled = True
            Else
                frmMSK.Pic_bm.Clear(Color.Black)
                frmMSK.Pnl_gm.Enabled = False
            End If

            ' 模式図の表示（上）
            If Dsp_Mosiki_Dt(0).Checked = True Then
                ' The offset Dsp_DtH of this side is nonzero only when the pile table was shown on
                ' the same side during this call.
                frmMSK.SetDesktopLocation(Me.Location.X + Dsp_DtH(0), Me.Location.Y - frmMSK.Height)
                Dsp_DtW(0) = frmMSK.Width
            ' 模式図の表示（下）
            ElseIf Dsp_Mosiki_Dt(1).Checked = True Then
                frmMSK.SetDesktopLocation(Me.Location.X + Dsp_DtH(1), Me.Location.Y + Me.Height)
                Dsp_DtW(1) = frmMSK.Width
            ' 模式図の表示（左）
            ElseIf Dsp_Mosiki_Dt(2).Checked = True Then
                frmMSK.SetDesktopLocation(Me.Location.X - frmMSK.Width, Me.Location.Y + Dsp_DtH(2))
                Dsp_DtW(2) = frmMSK.Height
            ' 模式図の表示（右）
            ElseIf Dsp_Mosiki_Dt(3).Checked = True Then
                frmMSK.SetDesktopLocation(Me.Location.X + Me.Width, Me.Location.Y + Dsp_DtH(3))
                Dsp_DtW(3) = frmMSK.Height
            End If
        End If
        '  ###################################  エラーチェック　###################################
        frmErr_Show()
        ' Focus is handed back to the main form after the Show calls on the other forms.
        Me.Focus()
    End Sub

    Public Sub frmErr_Show()
        Dim You_Flg As Integer
        Dim Dsp_Flg(3) As Integer     '表示要素　Flg

        For I = 0 To 3
            Dsp_Flg(I) = 0                          '表示要素　Flg
        Next

        '--------  ###################################  杭位置表　Flg設定  ---------------------------
        If Dsp_KuiPos_Dt(0).Checked = True Then
            ' Dsp_Flg marks each side claimed by either docked form, read from the side options
            ' alone, whether or not those forms are shown.
            Dsp_Flg(0) = 1               ' 杭位置表の表示（上）
        ElseIf Dsp_KuiPos_Dt(1).Checked = True Then
            Dsp_Flg(1) = 1               ' 杭位置表の表示（下）
        ElseIf Dsp_KuiPos_Dt(2).Checked = True Then
            Dsp_Flg(2) = 1              ' 杭位置表の表示（左）
        ElseIf Dsp_KuiPos_Dt(3).Checked = True Then
            Dsp_Flg(3) = 1                ' 杭位置表の表示（右）
        End If

        ' ################################### 模式図　Flg設定  ###################################
        If Dsp_Mosiki_Dt(0).Checked = True Then
            Dsp_Flg(0) = 1                ' 模式図の表示（上）
        ElseIf Dsp_Mosiki_Dt(1).Checked = True Then
            Dsp_Flg(1) = 1              ' 模式図の表示（下）
        ElseIf Dsp_Mosiki_Dt(2).Checked = True Then
            Dsp_Flg(2) = 1               ' 模式図の表示（左）
        ElseIf Dsp_Mosiki_Dt(3).Checked = True Then
            Dsp_Flg(3) = 1               ' 模式図の表示（右）
        End If

        ' Each group marks at most one side, so at least two entries stay 0 and the loop always
        ' finds one; the lowest free index wins. Pile table on top and schematic on the left give
        ' flags 1,0,1,0, so You_Flg is 1 and the error form goes below.
        For I = 0 To 3
            If Dsp_Flg(I) = 0 Then
                You_Flg = I
                Exit For
            End If
        Next

        '  ###################################  エラーチェック　###################################
        If Include.frmErr_Flg = 0 Then Exit Sub

        ' Reached only when Include.frmErr_Flg is nonzero. The error form is aligned with the main
        ' form's corner, with no offset, because no docked form uses the chosen side.
        Select Case You_Flg
            Case 0          '  上に配置
                frmError.SetDesktopLocation(Me.Location.X, Me.Location.Y - frmError.Height)
            Case 1          '  下に配置
                frmError.SetDesktopLocation(Me.Location.X, Me.Location.Y + Me.Height)
            Case 2          '  左に配置
                frmError.SetDesktopLocation(Me.Location.X - frmError.Width, Me.Location.Y)
            Case 3          '  右に配置
                frmError.SetDesktopLocation(Me.Location.X + Me.Width, Me.Location.Y)
        End Select
    End Sub
#Region "Form  Event"
    '-------------------------------------------------------------------------------
    '　機能：Form  Move
    '　引数：なし
    '　戻値：なし
    '　備考：
    '-------------------------------------------------------------------------------
    Private Sub frmMain_Move(sender As Object, e As EventArgs) Handles Me.Move
        ' The pile table path runs only while Sel_TabC_Index is not negative. Each frmDsp_Show
        ' call already ends by repositioning the error form.
        If (MenuItem_Dsp_KuiPos.Checked = True) And (Sel_TabC_Index >= 0) Then frmDsp_Show()
        If MenuItem_Dsp_Moshiki.Checked = True Then frmDsp_Show()
        If Include.frmErr_Flg <> 0 Then frmErr_Show()
    End Sub

#End Region

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base Dispose runs even if disposing the component
        ' container throws. The container is disposed only on explicit disposal, when disposing is
        ' True.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
