<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPYat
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

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle54 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle55 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle56 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle57 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle58 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle59 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle60 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle61 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle62 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle63 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle64 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle65 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle66 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle67 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle68 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle69 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPYat))
        Me.Bt_OK = New System.Windows.Forms.Button()
        Me.Bt_Cancel = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GridofPYat02 = New BRIRITRO.GARDENIA_GRID()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GridofPYat01 = New BRIRITRO.GARDENIA_GRID()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GridofPYat00 = New BRIRITRO.GARDENIA_GRID()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GridofPYat03 = New BRIRITRO.GARDENIA_GRID()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.GridofPYat02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridofPYat01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridofPYat00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridofPYat03, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Bt_OK
        '
        Me.Bt_OK.Location = New System.Drawing.Point(536, 518)
        Me.Bt_OK.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_OK.Name = "Bt_OK"
        Me.Bt_OK.Size = New System.Drawing.Size(120, 30)
        Me.Bt_OK.TabIndex = 4
        Me.Bt_OK.Text = "OK"
        Me.Bt_OK.UseVisualStyleBackColor = True
        '
        'Bt_Cancel
        '
        Me.Bt_Cancel.Location = New System.Drawing.Point(660, 518)
        Me.Bt_Cancel.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Cancel.Name = "Bt_Cancel"
        Me.Bt_Cancel.Size = New System.Drawing.Size(120, 30)
        Me.Bt_Cancel.TabIndex = 5
        Me.Bt_Cancel.Text = "キャンセル"
        Me.Bt_Cancel.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 8)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(107, 15)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "法線平行方向１"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(202, 8)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(107, 15)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "法線平行方向２"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(398, 8)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(107, 15)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "法施直角方向１"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(594, 8)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(107, 15)
        Me.Label4.TabIndex = 19
        Me.Label4.Text = "法線直角方向２"
        '
        'GridofPYat02
        '
        Me.GridofPYat02.GARDENIA_Cell_Col_Flg = True
        Me.GridofPYat02.GARDENIA_Cell_EditFlg = True
        Me.GridofPYat02.GARDENIA_Cell_MAX_Value = 0
        Me.GridofPYat02.GARDENIA_Cell_MIN_Value = 0
        Me.GridofPYat02.GARDENIA_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofPYat02.GARDENIA_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofPYat02.GARDENIA_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofPYat02.GARDENIA_CellPst_ReadOnlyFlg = False
        Me.GridofPYat02.GARDENIA_EnterFlg = False
        Me.GridofPYat02.GARDENIA_GridName = ""
        Me.GridofPYat02.GARDENIA_Gyo_CFlg = False
        Me.GridofPYat02.GARDENIA_Gyo_Nmax = 0
        Me.GridofPYat02.GARDENIA_HelpMsgCtl = Nothing
        Me.GridofPYat02.GARDENIA_HelpMsgFlag = False
        Me.GridofPYat02.Gardenia_Img_Click_Flg = True
        Me.GridofPYat02.GARDENIA_Img_Enb_Change = 0
        Me.GridofPYat02.GARDENIA_KeyCmdDelFlg = False
        Me.GridofPYat02.GARDENIA_LeaveEv_Flg = 0
        Me.GridofPYat02.GARDENIA_LineMenuFlag = False
        Me.GridofPYat02.GARDENIA_LineNoFlag = False
        Me.GridofPYat02.GARDENIA_ReadOnly_Flg = False
        Me.GridofPYat02.GARDENIA_RowCount = 0
        Me.GridofPYat02.GARDENIA_SelectCellColor_Flg = False
        Me.GridofPYat02.GARDENIA_Txt_Enb_Change = 0
        Me.GridofPYat02.AllowUserToAddRows = False
        Me.GridofPYat02.AllowUserToDeleteRows = False
        Me.GridofPYat02.AllowUserToResizeColumns = False
        Me.GridofPYat02.AllowUserToResizeRows = False
        Me.GridofPYat02.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle54.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle54.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle54.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle54.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle54.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle54.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle54.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofPYat02.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle54
        Me.GridofPYat02.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridofPYat02.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn2})
        DataGridViewCellStyle55.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle55.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle55.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle55.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle55.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle55.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle55.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofPYat02.DefaultCellStyle = DataGridViewCellStyle55
        Me.GridofPYat02.Location = New System.Drawing.Point(401, 27)
        Me.GridofPYat02.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofPYat02.Name = "GridofPYat02"
        DataGridViewCellStyle56.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle56.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle56.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle56.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle56.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle56.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle56.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofPYat02.RowHeadersDefaultCellStyle = DataGridViewCellStyle56
        Me.GridofPYat02.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofPYat02.RowTemplate.Height = 21
        Me.GridofPYat02.ShowCellToolTips = False
        Me.GridofPYat02.Size = New System.Drawing.Size(191, 487)
        Me.GridofPYat02.TabIndex = 2
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle57.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle57
        Me.DataGridViewTextBoxColumn2.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'GridofPYat01
        '
        Me.GridofPYat01.GARDENIA_Cell_Col_Flg = True
        Me.GridofPYat01.GARDENIA_Cell_EditFlg = True
        Me.GridofPYat01.GARDENIA_Cell_MAX_Value = 0
        Me.GridofPYat01.GARDENIA_Cell_MIN_Value = 0
        Me.GridofPYat01.GARDENIA_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofPYat01.GARDENIA_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofPYat01.GARDENIA_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofPYat01.GARDENIA_CellPst_ReadOnlyFlg = False
        Me.GridofPYat01.GARDENIA_EnterFlg = False
        Me.GridofPYat01.GARDENIA_GridName = ""
        Me.GridofPYat01.GARDENIA_Gyo_CFlg = False
        Me.GridofPYat01.GARDENIA_Gyo_Nmax = 0
        Me.GridofPYat01.GARDENIA_HelpMsgCtl = Nothing
        Me.GridofPYat01.GARDENIA_HelpMsgFlag = False
        Me.GridofPYat01.Gardenia_Img_Click_Flg = True
        Me.GridofPYat01.GARDENIA_Img_Enb_Change = 0
        Me.GridofPYat01.GARDENIA_KeyCmdDelFlg = False
        Me.GridofPYat01.GARDENIA_LeaveEv_Flg = 0
        Me.GridofPYat01.GARDENIA_LineMenuFlag = False
        Me.GridofPYat01.GARDENIA_LineNoFlag = False
        Me.GridofPYat01.GARDENIA_ReadOnly_Flg = False
        Me.GridofPYat01.GARDENIA_RowCount = 0
        Me.GridofPYat01.GARDENIA_SelectCellColor_Flg = False
        Me.GridofPYat01.GARDENIA_Txt_Enb_Change = 0
        Me.GridofPYat01.AllowUserToAddRows = False
        Me.GridofPYat01.AllowUserToDeleteRows = False
        Me.GridofPYat01.AllowUserToResizeColumns = False
        Me.GridofPYat01.AllowUserToResizeRows = False
        Me.GridofPYat01.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle58.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle58.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle58.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle58.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle58.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle58.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle58.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofPYat01.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle58
        Me.GridofPYat01.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridofPYat01.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1})
        DataGridViewCellStyle59.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle59.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle59.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle59.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle59.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle59.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle59.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofPYat01.DefaultCellStyle = DataGridViewCellStyle59
        Me.GridofPYat01.Location = New System.Drawing.Point(205, 27)
        Me.GridofPYat01.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofPYat01.Name = "GridofPYat01"
        DataGridViewCellStyle60.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle60.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle60.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle60.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle60.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle60.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle60.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofPYat01.RowHeadersDefaultCellStyle = DataGridViewCellStyle60
        Me.GridofPYat01.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofPYat01.RowTemplate.Height = 21
        Me.GridofPYat01.ShowCellToolTips = False
        Me.GridofPYat01.Size = New System.Drawing.Size(191, 487)
        Me.GridofPYat01.TabIndex = 1
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle61.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle61
        Me.DataGridViewTextBoxColumn1.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'GridofPYat00
        '
        Me.GridofPYat00.GARDENIA_Cell_Col_Flg = True
        Me.GridofPYat00.GARDENIA_Cell_EditFlg = True
        Me.GridofPYat00.GARDENIA_Cell_MAX_Value = 0
        Me.GridofPYat00.GARDENIA_Cell_MIN_Value = 0
        Me.GridofPYat00.GARDENIA_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofPYat00.GARDENIA_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofPYat00.GARDENIA_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofPYat00.GARDENIA_CellPst_ReadOnlyFlg = False
        Me.GridofPYat00.GARDENIA_EnterFlg = False
        Me.GridofPYat00.GARDENIA_GridName = ""
        Me.GridofPYat00.GARDENIA_Gyo_CFlg = False
        Me.GridofPYat00.GARDENIA_Gyo_Nmax = 0
        Me.GridofPYat00.GARDENIA_HelpMsgCtl = Nothing
        Me.GridofPYat00.GARDENIA_HelpMsgFlag = False
        Me.GridofPYat00.Gardenia_Img_Click_Flg = True
        Me.GridofPYat00.GARDENIA_Img_Enb_Change = 0
        Me.GridofPYat00.GARDENIA_KeyCmdDelFlg = False
        Me.GridofPYat00.GARDENIA_LeaveEv_Flg = 0
        Me.GridofPYat00.GARDENIA_LineMenuFlag = False
        Me.GridofPYat00.GARDENIA_LineNoFlag = False
        Me.GridofPYat00.GARDENIA_ReadOnly_Flg = False
        Me.GridofPYat00.GARDENIA_RowCount = 0
        Me.GridofPYat00.GARDENIA_SelectCellColor_Flg = False
        Me.GridofPYat00.GARDENIA_Txt_Enb_Change = 0
        Me.GridofPYat00.AllowUserToAddRows = False
        Me.GridofPYat00.AllowUserToDeleteRows = False
        Me.GridofPYat00.AllowUserToResizeColumns = False
        Me.GridofPYat00.AllowUserToResizeRows = False
        Me.GridofPYat00.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle62.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle62.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle62.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle62.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle62.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle62.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle62.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofPYat00.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle62
        Me.GridofPYat00.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridofPYat00.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        DataGridViewCellStyle63.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle63.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle63.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle63.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle63.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle63.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle63.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofPYat00.DefaultCellStyle = DataGridViewCellStyle63
        Me.GridofPYat00.Location = New System.Drawing.Point(9, 27)
        Me.GridofPYat00.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofPYat00.Name = "GridofPYat00"
        DataGridViewCellStyle64.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle64.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle64.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle64.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle64.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle64.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle64.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofPYat00.RowHeadersDefaultCellStyle = DataGridViewCellStyle64
        Me.GridofPYat00.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofPYat00.RowTemplate.Height = 21
        Me.GridofPYat00.ShowCellToolTips = False
        Me.GridofPYat00.Size = New System.Drawing.Size(191, 487)
        Me.GridofPYat00.TabIndex = 0
        '
        'Column1
        '
        DataGridViewCellStyle65.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle65
        Me.Column1.HeaderText = "Column1"
        Me.Column1.Name = "Column1"
        Me.Column1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'GridofPYat03
        '
        Me.GridofPYat03.GARDENIA_Cell_Col_Flg = True
        Me.GridofPYat03.GARDENIA_Cell_EditFlg = True
        Me.GridofPYat03.GARDENIA_Cell_MAX_Value = 0
        Me.GridofPYat03.GARDENIA_Cell_MIN_Value = 0
        Me.GridofPYat03.GARDENIA_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofPYat03.GARDENIA_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofPYat03.GARDENIA_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofPYat03.GARDENIA_CellPst_ReadOnlyFlg = False
        Me.GridofPYat03.GARDENIA_EnterFlg = False
        Me.GridofPYat03.GARDENIA_GridName = ""
        Me.GridofPYat03.GARDENIA_Gyo_CFlg = False
        Me.GridofPYat03.GARDENIA_Gyo_Nmax = 0
        Me.GridofPYat03.GARDENIA_HelpMsgCtl = Nothing
        Me.GridofPYat03.GARDENIA_HelpMsgFlag = False
        Me.GridofPYat03.Gardenia_Img_Click_Flg = True
        Me.GridofPYat03.GARDENIA_Img_Enb_Change = 0
        Me.GridofPYat03.GARDENIA_KeyCmdDelFlg = False
        Me.GridofPYat03.GARDENIA_LeaveEv_Flg = 0
        Me.GridofPYat03.GARDENIA_LineMenuFlag = False
        Me.GridofPYat03.GARDENIA_LineNoFlag = False
        Me.GridofPYat03.GARDENIA_ReadOnly_Flg = False
        Me.GridofPYat03.GARDENIA_RowCount = 0
        Me.GridofPYat03.GARDENIA_SelectCellColor_Flg = False
        Me.GridofPYat03.GARDENIA_Txt_Enb_Change = 0
        Me.GridofPYat03.AllowUserToAddRows = False
        Me.GridofPYat03.AllowUserToDeleteRows = False
        Me.GridofPYat03.AllowUserToResizeColumns = False
        Me.GridofPYat03.AllowUserToResizeRows = False
        Me.GridofPYat03.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle66.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle66.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle66.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle66.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle66.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle66.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle66.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofPYat03.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle66
        Me.GridofPYat03.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridofPYat03.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn3})
        DataGridViewCellStyle67.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle67.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle67.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle67.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle67.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle67.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle67.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofPYat03.DefaultCellStyle = DataGridViewCellStyle67
        Me.GridofPYat03.Location = New System.Drawing.Point(597, 27)
        Me.GridofPYat03.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofPYat03.Name = "GridofPYat03"
        DataGridViewCellStyle68.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle68.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle68.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle68.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle68.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle68.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle68.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofPYat03.RowHeadersDefaultCellStyle = DataGridViewCellStyle68
        Me.GridofPYat03.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofPYat03.RowTemplate.Height = 21
        Me.GridofPYat03.ShowCellToolTips = False
        Me.GridofPYat03.Size = New System.Drawing.Size(191, 487)
        Me.GridofPYat03.TabIndex = 3
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle69.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle69
        Me.DataGridViewTextBoxColumn3.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'frmPYat
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(797, 551)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GridofPYat02)
        Me.Controls.Add(Me.GridofPYat01)
        Me.Controls.Add(Me.Bt_OK)
        Me.Controls.Add(Me.Bt_Cancel)
        Me.Controls.Add(Me.GridofPYat00)
        Me.Controls.Add(Me.GridofPYat03)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPYat"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "揚圧力係数"
        CType(Me.GridofPYat02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridofPYat01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridofPYat00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridofPYat03, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents GridofPYat00 As BRIRITRO.GARDENIA_GRID
    Friend WithEvents Bt_OK As System.Windows.Forms.Button
    Friend WithEvents Bt_Cancel As System.Windows.Forms.Button
    Friend WithEvents GridofPYat01 As BRIRITRO.GARDENIA_GRID
    Friend WithEvents GridofPYat02 As BRIRITRO.GARDENIA_GRID
    Friend WithEvents GridofPYat03 As BRIRITRO.GARDENIA_GRID
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
