<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRTList
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Tab_C000 As System.Windows.Forms.TabControl
    Friend WithEvents Tab_P000 As System.Windows.Forms.TabPage
    Friend WithEvents Tab_P001 As System.Windows.Forms.TabPage
    Friend WithEvents Tab_P002 As System.Windows.Forms.TabPage
    Friend WithEvents Tab_P003 As System.Windows.Forms.TabPage
    Friend WithEvents Tab_P004 As System.Windows.Forms.TabPage
    Friend WithEvents GridofRTList000 As AEC_GRID
    Friend WithEvents GridofRTList100 As AEC_GRID
    Friend WithEvents Pnl_gm000 As System.Windows.Forms.Panel
    Friend WithEvents Lbl_gm000 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Pnl_gm100 As System.Windows.Forms.Panel
    Friend WithEvents Panel164 As System.Windows.Forms.Panel
    Friend WithEvents Label754 As System.Windows.Forms.Label
    Friend WithEvents Label757 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm003 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm001 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Pnl_gm001 As System.Windows.Forms.Panel
    Friend WithEvents Lbl_gm103 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm101 As System.Windows.Forms.Label
    Friend WithEvents Panel24 As System.Windows.Forms.Panel
    Friend WithEvents Lbl_gm100 As System.Windows.Forms.Label
    Friend WithEvents GridofRTList001 As AEC_GRID
    Friend WithEvents Pnl_gm101 As System.Windows.Forms.Panel
    Friend WithEvents Panel29 As System.Windows.Forms.Panel
    Friend WithEvents GridofRTList101 As AEC_GRID
    Friend WithEvents Pnl_gm002 As System.Windows.Forms.Panel
    Friend WithEvents Lbl_gm203 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm201 As System.Windows.Forms.Label
    Friend WithEvents Panel42 As System.Windows.Forms.Panel
    Friend WithEvents Lbl_gm200 As System.Windows.Forms.Label
    Friend WithEvents GridofRTList002 As AEC_GRID
    Friend WithEvents Pnl_gm102 As System.Windows.Forms.Panel
    Friend WithEvents Panel47 As System.Windows.Forms.Panel
    Friend WithEvents GridofRTList102 As AEC_GRID
    Friend WithEvents Pnl_gm003 As System.Windows.Forms.Panel
    Friend WithEvents Lbl_gm303 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm301 As System.Windows.Forms.Label
    Friend WithEvents Panel60 As System.Windows.Forms.Panel
    Friend WithEvents Lbl_gm300 As System.Windows.Forms.Label
    Friend WithEvents GridofRTList003 As AEC_GRID
    Friend WithEvents Pnl_gm103 As System.Windows.Forms.Panel
    Friend WithEvents Panel65 As System.Windows.Forms.Panel
    Friend WithEvents GridofRTList103 As AEC_GRID
    Friend WithEvents Pnl_gm004 As System.Windows.Forms.Panel
    Friend WithEvents Lbl_gm403 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm401 As System.Windows.Forms.Label
    Friend WithEvents Panel78 As System.Windows.Forms.Panel
    Friend WithEvents Lbl_gm400 As System.Windows.Forms.Label
    Friend WithEvents GridofRTList004 As AEC_GRID
    Friend WithEvents Pnl_gm104 As System.Windows.Forms.Panel
    Friend WithEvents Panel83 As System.Windows.Forms.Panel
    Friend WithEvents GridofRTList104 As AEC_GRID
    Friend WithEvents Bt_OK As System.Windows.Forms.Button
    Friend WithEvents Lbl_gm002 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm102 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm202 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm302 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm402 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label

    Public Dlg_FLG As Integer           'モードレスダイアログの操作状態フラグ(0:閉じている、1:開いている)
    Private Grid_RTList(,) As AEC_GRID  'グリッドコントロールのアレイ変数（データ入力用）
    Private Pnl_gm(,) As Panel          'パネルのアレイ変数
    Private Tab_Pg() As TabPage         'タブページのアレイ変数
    Private Lbl_gm(,) As Label          'ラベルのアレイ変数
End Class
