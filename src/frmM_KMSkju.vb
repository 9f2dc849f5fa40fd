' Declares the controls and control arrays that a Windows Forms window uses, as one part of a
' partial form class. The individual controls are Friend WithEvents fields, so handlers written
' with Handles clauses elsewhere in the class follow each field when it is reassigned. Beside them
' are unsized arrays of grids, group boxes, text boxes and labels with one, two or three
' dimensions, and each array stays Nothing until something dimensions or assigns it. Option Strict
' Off allows late binding and implicit narrowing conversions throughout the class.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmM_KMSkju
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend limits access to this assembly. WithEvents makes Visual Basic wrap the field in a
    ''' property, so a Handles clause that names the field is moved from the old control to the new
    ''' one whenever the field is set.
    ''' </summary>
    Friend WithEvents Lbl_gm09110 As System.Windows.Forms.Label
    Friend WithEvents Label801 As System.Windows.Forms.Label
    Friend WithEvents Label802 As System.Windows.Forms.Label
    Friend WithEvents Label807 As System.Windows.Forms.Label
    Friend WithEvents Label809 As System.Windows.Forms.Label
    Friend WithEvents Label810 As System.Windows.Forms.Label
    Friend WithEvents Label811 As System.Windows.Forms.Label
    Friend WithEvents Label813 As System.Windows.Forms.Label
    Friend WithEvents Label829 As System.Windows.Forms.Label
    Friend WithEvents Panel19 As System.Windows.Forms.Panel
    Friend WithEvents Label355 As System.Windows.Forms.Label
    Friend WithEvents Label357 As System.Windows.Forms.Label
    Friend WithEvents Label358 As System.Windows.Forms.Label
    Friend WithEvents Label638 As System.Windows.Forms.Label
    Friend WithEvents Label639 As System.Windows.Forms.Label
    Friend WithEvents Label798 As System.Windows.Forms.Label
    ''' <summary>
    ''' Shares the AEC_GRID type with the GridofCombi_FB and GridofCombi_Hr arrays below. Like every
    ''' control field here, it is Nothing until it is assigned.
    ''' </summary>
    Friend WithEvents GridofCombi_Hr01 As AEC_GRID
    Friend WithEvents Gpb_gm0910 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
    Friend WithEvents Label657 As System.Windows.Forms.Label
    Friend WithEvents Btn_gmH000 As System.Windows.Forms.Button
    Friend WithEvents Btn_gmH001 As System.Windows.Forms.Button
    Friend WithEvents Btn_gmH002 As System.Windows.Forms.Button
    Friend WithEvents Btn_gmH006 As System.Windows.Forms.Button
    Friend WithEvents Btn_gmH003 As System.Windows.Forms.Button
    Friend WithEvents Btn_gmH005 As System.Windows.Forms.Button
    Friend WithEvents Btn_gmH004 As System.Windows.Forms.Button
    Friend WithEvents Panel20 As System.Windows.Forms.Panel
    Friend WithEvents Label450 As System.Windows.Forms.Label
    Friend WithEvents Label454 As System.Windows.Forms.Label
    Friend WithEvents Label453 As System.Windows.Forms.Label
    Friend WithEvents Label452 As System.Windows.Forms.Label
    Friend WithEvents Label451 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm09021 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm09011 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm09020 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm09010 As System.Windows.Forms.Label
    Friend WithEvents Label447 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm0902 As System.Windows.Forms.Label
    Friend WithEvents Label446 As System.Windows.Forms.Label
    Friend WithEvents Label444 As System.Windows.Forms.Label
    Friend WithEvents Label445 As System.Windows.Forms.Label
    Friend WithEvents Label441 As System.Windows.Forms.Label
    Friend WithEvents Label437 As System.Windows.Forms.Label
    Friend WithEvents Label436 As System.Windows.Forms.Label
    Friend WithEvents Panel18 As System.Windows.Forms.Panel
    Friend WithEvents Label343 As System.Windows.Forms.Label
    Friend WithEvents Label354 As System.Windows.Forms.Label
    Friend WithEvents Label349 As System.Windows.Forms.Label
    Friend WithEvents Label353 As System.Windows.Forms.Label
    Friend WithEvents Label350 As System.Windows.Forms.Label
    Friend WithEvents Label352 As System.Windows.Forms.Label
    Friend WithEvents Label351 As System.Windows.Forms.Label
    Friend WithEvents GridofCombi_Hr00 As AEC_GRID
    ''' <summary>
    ''' Declaring the text boxes and group box that follow does not place them on this page.
    ''' Placement depends on which Controls collection they are added to.
    ''' </summary>
    Friend WithEvents Tab_P092 As System.Windows.Forms.TabPage
    Friend WithEvents Lbl_gm0920 As System.Windows.Forms.Label
    Friend WithEvents Bt_Help092 As System.Windows.Forms.Button
    Friend WithEvents GroupBox116 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_Dm0913 As System.Windows.Forms.TextBox
    Friend WithEvents Label469 As System.Windows.Forms.Label
    Friend WithEvents Txt_Dm0912 As System.Windows.Forms.TextBox
    Friend WithEvents Label471 As System.Windows.Forms.Label
    Friend WithEvents Txt_Dm0911 As System.Windows.Forms.TextBox
    Friend WithEvents Label490 As System.Windows.Forms.Label
    Friend WithEvents Txt_Dm0910 As System.Windows.Forms.TextBox
    Friend WithEvents Label491 As System.Windows.Forms.Label
    Friend WithEvents Gpb_gm0921 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel41 As System.Windows.Forms.Panel
    Friend WithEvents Label662 As System.Windows.Forms.Label
    Friend WithEvents Btn_gmH110 As System.Windows.Forms.Button
    Friend WithEvents Btn_gmH300 As System.Windows.Forms.Button
    Friend WithEvents Btn_gmH301 As System.Windows.Forms.Button
    Friend WithEvents Btn_gmH302 As System.Windows.Forms.Button
    Friend WithEvents Btn_gmH306 As System.Windows.Forms.Button
    Friend WithEvents Btn_gmH303 As System.Windows.Forms.Button
    Friend WithEvents Btn_gmH305 As System.Windows.Forms.Button
    Friend WithEvents Btn_gmH304 As System.Windows.Forms.Button
    Friend WithEvents Panel37 As System.Windows.Forms.Panel
    Friend WithEvents Lbl_gm0908 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm09027 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm09017 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm09026 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm09016 As System.Windows.Forms.Label
    Friend WithEvents Label320 As System.Windows.Forms.Label
    Friend WithEvents Label321 As System.Windows.Forms.Label
    Friend WithEvents Label324 As System.Windows.Forms.Label
    Friend WithEvents Label325 As System.Windows.Forms.Label
    Friend WithEvents Label326 As System.Windows.Forms.Label
    Friend WithEvents Label327 As System.Windows.Forms.Label
    Friend WithEvents Label328 As System.Windows.Forms.Label
    Friend WithEvents Label329 As System.Windows.Forms.Label
    Friend WithEvents Label331 As System.Windows.Forms.Label
    Friend WithEvents Label332 As System.Windows.Forms.Label
    Friend WithEvents Label333 As System.Windows.Forms.Label
    Friend WithEvents Label334 As System.Windows.Forms.Label
    Friend WithEvents Label337 As System.Windows.Forms.Label
    Friend WithEvents Label338 As System.Windows.Forms.Label
    Friend WithEvents Panel26 As System.Windows.Forms.Panel
    Friend WithEvents Label425 As System.Windows.Forms.Label
    Friend WithEvents Label426 As System.Windows.Forms.Label
    Friend WithEvents Label427 As System.Windows.Forms.Label
    Friend WithEvents Label428 As System.Windows.Forms.Label
    Friend WithEvents Label429 As System.Windows.Forms.Label
    Friend WithEvents Label430 As System.Windows.Forms.Label
    Friend WithEvents Label431 As System.Windows.Forms.Label
    Friend WithEvents GridofCombi_Hr30 As AEC_GRID
    ''' <summary>
    ''' ILst, further down, is a separate private field of the same type. The two fields refer to
    ''' the same list only if code assigns one to the other.
    ''' </summary>
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList

    ''' <summary>
    ''' Dim at class level declares a private field. The empty parentheses give the array no bounds,
    ''' so indexing it before a ReDim or an assignment throws a NullReferenceException.
    ''' </summary>
    Dim GridofCombi_FB() As AEC_GRID

    ''' <summary>
    ''' The comma fixes the rank at two. ReDim can later change the bounds but never the number of
    ''' dimensions, so every access needs two indexes.
    ''' </summary>
    Dim GridofCombi_Hr(,) As AEC_GRID

    ''' <summary>
    ''' The elements are plain references without WithEvents, so events of controls reached through
    ''' this array need AddHandler rather than a Handles clause.
    ''' </summary>
    Dim Gpb_gm09(,) As GroupBox

    ''' <summary>
    ''' ReDim Preserve on this two-dimensional array may resize only the last dimension, and it
    ''' keeps the existing references in the slots that remain.
    ''' </summary>
    Dim Txt_gm09(,) As TextBox

    ''' <summary>
    ''' This is Public, unlike the other arrays, so code outside the class can read or replace it.
    ''' </summary>
    Public Lbl_gmHr2() As Label
    Dim Lbl_gm09A(,) As Label
    ''' <summary>
    ''' This is the only rank-three array here. After ReDim Lbl_gm09B(1, 2, 3) it holds 2 × 3 × 4 =
    ''' 24 label slots, each Nothing until a Label is stored in it.
    ''' </summary>
    Dim Lbl_gm09B(,,) As Label

    Dim ILst As ImageList

    ''' <summary>
    ''' This is a plain public field, not a WithEvents one. Assigning a ToolStripStatusLabel to it
    ''' neither adds the label to a status strip nor connects any Handles clause.
    ''' </summary>
    Public ToolStripStatusLabel1 As ToolStripStatusLabel

End Class
