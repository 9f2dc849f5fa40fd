' Declares the controls and private working state of a Windows Forms form as one part of a partial
' class, so other parts of the class can use these fields by name.
Option Strict On
Option Explicit On
Imports VB = Microsoft.VisualBasic


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmM_OthGykB
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents lets code in the same assembly reach these controls and lets methods
    ''' handle their events through Handles clauses.
    ''' </summary>
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Lbl_nm0616 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Lbl_nm0617 As System.Windows.Forms.Label
    Friend WithEvents Lbl_nm0619 As System.Windows.Forms.Label
    Friend WithEvents Btn_gm0603 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0602 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0601 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0600 As System.Windows.Forms.Button

    Public P_Index As Integer    ' 0 から始まる

    ''' <summary>
    ''' Both grid arrays are declared without a size, so they stay Nothing until ReDim or an
    ''' assignment gives them elements.
    ''' </summary>
    Private GridofDMN() As AEC_GRID     ' 梁GRID
    Private GridofDKJ() As AEC_GRID      '基礎 0 連担面積 1,2 水平・垂直

    ''' <summary>
    ''' These control arrays start as Nothing and must be filled before any element is indexed.
    ''' </summary>
    Private Txt_gp06() As TextBox   ' 位置 Txt035 - Txt037 - Txt039
    Private Txt_KN06() As TextBox   ' 開口 種類 Txt0040
    Private Opt_Gyk() As RadioButton  ' 補強依頼 Opt007
    Private Chk_Gyk() As CheckBox     ' 断面欠損による構造補強
    Private Gpb_Gyk() As GroupBox     ' 断面欠損による構造補強 表示

    Private Moji As String
    Private CmbN As Integer    ' Grid用 選択項目 0 から始まる
    '--------------------------------------------------------
    ' 2019/01/09  Draw_DKJ(基礎伏図)用変数を追加
    Private DDK As Draw_DKJ           ' 基礎伏図クラス

    Private Pic_gm As System.Windows.Forms.PictureBox
    Private Pic_bm As System.Drawing.Graphics
    ''' <summary>
    ''' As an Integer field, this flag starts at 0 until code sets it.
    ''' </summary>
    Private Cmb_Flg As Integer

    ' 20210621
    Private sw_JBK_PIN As Integer

End Class
