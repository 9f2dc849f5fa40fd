<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKTKj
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmKTKj))
        Me.Lbl_gm = New System.Windows.Forms.Label()
        Me.Bt_OK = New System.Windows.Forms.Button()
        Me.Bt_Cancel = New System.Windows.Forms.Button()
        Me.Lbl_gm00 = New System.Windows.Forms.Label()
        Me.Txt_gm00 = New System.Windows.Forms.TextBox()
        Me.Lbl_gm01 = New System.Windows.Forms.Label()
        Me.Txt_gm01 = New System.Windows.Forms.TextBox()
        Me.GridofTKj = New BRIRITRO.GARDENIA_GRID()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Gpb_gm00 = New System.Windows.Forms.GroupBox()
        Me.Chk_gm01 = New System.Windows.Forms.CheckBox()
        Me.Chk_gm00 = New System.Windows.Forms.CheckBox()
        CType(Me.GridofTKj, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gpb_gm00.SuspendLayout()
        Me.SuspendLayout()
        '
        'Lbl_gm
        '
        Me.Lbl_gm.AutoSize = True
        Me.Lbl_gm.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm.Location = New System.Drawing.Point(17, 6)
        Me.Lbl_gm.Name = "Lbl_gm"
        Me.Lbl_gm.Size = New System.Drawing.Size(48, 15)
        Me.Lbl_gm.TabIndex = 22
        Me.Lbl_gm.Text = "Label1"
        '
        'Bt_OK
        '
        Me.Bt_OK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Bt_OK.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_OK.Location = New System.Drawing.Point(3, 610)
        Me.Bt_OK.Name = "Bt_OK"
        Me.Bt_OK.Size = New System.Drawing.Size(110, 33)
        Me.Bt_OK.TabIndex = 3
        Me.Bt_OK.Text = "OK"
        Me.Bt_OK.UseVisualStyleBackColor = True
        '
        'Bt_Cancel
        '
        Me.Bt_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Bt_Cancel.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Cancel.Location = New System.Drawing.Point(113, 610)
        Me.Bt_Cancel.Name = "Bt_Cancel"
        Me.Bt_Cancel.Size = New System.Drawing.Size(110, 33)
        Me.Bt_Cancel.TabIndex = 4
        Me.Bt_Cancel.Text = "キャンセル"
        Me.Bt_Cancel.UseVisualStyleBackColor = True
        '
        'Lbl_gm00
        '
        Me.Lbl_gm00.AutoSize = True
        Me.Lbl_gm00.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm00.Location = New System.Drawing.Point(10, 555)
        Me.Lbl_gm00.Name = "Lbl_gm00"
        Me.Lbl_gm00.Size = New System.Drawing.Size(107, 15)
        Me.Lbl_gm00.TabIndex = 24
        Me.Lbl_gm00.Text = "法線平行方向１"
        '
        'Txt_gm00
        '
        Me.Txt_gm00.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm00.Location = New System.Drawing.Point(138, 551)
        Me.Txt_gm00.Name = "Txt_gm00"
        Me.Txt_gm00.Size = New System.Drawing.Size(76, 22)
        Me.Txt_gm00.TabIndex = 1
        Me.Txt_gm00.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_gm01
        '
        Me.Lbl_gm01.AutoSize = True
        Me.Lbl_gm01.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm01.Location = New System.Drawing.Point(10, 583)
        Me.Lbl_gm01.Name = "Lbl_gm01"
        Me.Lbl_gm01.Size = New System.Drawing.Size(107, 15)
        Me.Lbl_gm01.TabIndex = 26
        Me.Lbl_gm01.Text = "法線平行方向１"
        '
        'Txt_gm01
        '
        Me.Txt_gm01.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm01.Location = New System.Drawing.Point(138, 578)
        Me.Txt_gm01.Name = "Txt_gm01"
        Me.Txt_gm01.Size = New System.Drawing.Size(76, 22)
        Me.Txt_gm01.TabIndex = 2
        Me.Txt_gm01.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GridofTKj
        '
        Me.GridofTKj.GARDENIA_Cell_Col_Flg = True
        Me.GridofTKj.GARDENIA_Cell_EditFlg = True
        Me.GridofTKj.GARDENIA_Cell_MAX_Value = 0.0R
        Me.GridofTKj.GARDENIA_Cell_MIN_Value = 0.0R
        Me.GridofTKj.GARDENIA_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofTKj.GARDENIA_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofTKj.GARDENIA_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofTKj.GARDENIA_CellPst_ReadOnlyFlg = False
        Me.GridofTKj.GARDENIA_EnterFlg = False
        Me.GridofTKj.GARDENIA_GridName = ""
        Me.GridofTKj.GARDENIA_Gyo_CFlg = False
        Me.GridofTKj.GARDENIA_Gyo_Nmax = 0
        Me.GridofTKj.GARDENIA_HelpMsgCtl = Nothing
        Me.GridofTKj.GARDENIA_HelpMsgFlag = False
        Me.GridofTKj.Gardenia_Img_Click_Flg = True
        Me.GridofTKj.GARDENIA_Img_Enb_Change = 0
        Me.GridofTKj.GARDENIA_KeyCmdDelFlg = False
        Me.GridofTKj.GARDENIA_LeaveEv_Flg = BRIRITRO.GRID_LEAVE.None
        Me.GridofTKj.GARDENIA_LineMenuFlag = False
        Me.GridofTKj.GARDENIA_LineNoFlag = False
        Me.GridofTKj.GARDENIA_ReadOnly_Flg = False
        Me.GridofTKj.GARDENIA_RowCount = 0
        Me.GridofTKj.GARDENIA_SelectCellColor_Flg = False
        Me.GridofTKj.GARDENIA_Txt_Enb_Change = 0
        Me.GridofTKj.AllowUserToAddRows = False
        Me.GridofTKj.AllowUserToDeleteRows = False
        Me.GridofTKj.AllowUserToResizeColumns = False
        Me.GridofTKj.AllowUserToResizeRows = False
        Me.GridofTKj.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofTKj.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GridofTKj.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridofTKj.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofTKj.DefaultCellStyle = DataGridViewCellStyle2
        Me.GridofTKj.Location = New System.Drawing.Point(14, 27)
        Me.GridofTKj.Name = "GridofTKj"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofTKj.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.GridofTKj.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofTKj.RowTemplate.Height = 18
        Me.GridofTKj.ShowCellToolTips = False
        Me.GridofTKj.Size = New System.Drawing.Size(201, 445)
        Me.GridofTKj.TabIndex = 0
        '
        'Column1
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle4
        Me.Column1.HeaderText = "Column1"
        Me.Column1.Name = "Column1"
        Me.Column1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Gpb_gm00
        '
        Me.Gpb_gm00.Controls.Add(Me.Chk_gm01)
        Me.Gpb_gm00.Controls.Add(Me.Chk_gm00)
        Me.Gpb_gm00.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gpb_gm00.Location = New System.Drawing.Point(2, 476)
        Me.Gpb_gm00.Name = "Gpb_gm00"
        Me.Gpb_gm00.Size = New System.Drawing.Size(224, 69)
        Me.Gpb_gm00.TabIndex = 27
        Me.Gpb_gm00.TabStop = False
        Me.Gpb_gm00.Text = "荷重の作用"
        '
        'Chk_gm01
        '
        Me.Chk_gm01.AutoSize = True
        Me.Chk_gm01.Location = New System.Drawing.Point(57, 43)
        Me.Chk_gm01.Name = "Chk_gm01"
        Me.Chk_gm01.Size = New System.Drawing.Size(71, 19)
        Me.Chk_gm01.TabIndex = 1
        Me.Chk_gm01.Text = "地震力"
        Me.Chk_gm01.UseVisualStyleBackColor = True
        '
        'Chk_gm00
        '
        Me.Chk_gm00.AutoSize = True
        Me.Chk_gm00.Location = New System.Drawing.Point(57, 18)
        Me.Chk_gm00.Name = "Chk_gm00"
        Me.Chk_gm00.Size = New System.Drawing.Size(86, 19)
        Me.Chk_gm00.TabIndex = 0
        Me.Chk_gm00.Text = "永久荷重"
        Me.Chk_gm00.UseVisualStyleBackColor = True
        '
        'frmKTKj
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(229, 647)
        Me.ControlBox = False
        Me.Controls.Add(Me.Gpb_gm00)
        Me.Controls.Add(Me.Lbl_gm01)
        Me.Controls.Add(Me.Txt_gm01)
        Me.Controls.Add(Me.Lbl_gm00)
        Me.Controls.Add(Me.Txt_gm00)
        Me.Controls.Add(Me.Lbl_gm)
        Me.Controls.Add(Me.Bt_OK)
        Me.Controls.Add(Me.Bt_Cancel)
        Me.Controls.Add(Me.GridofTKj)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmKTKj"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "支点部－集中荷重"
        CType(Me.GridofTKj, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gpb_gm00.ResumeLayout(False)
        Me.Gpb_gm00.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Lbl_gm As System.Windows.Forms.Label
    Friend WithEvents Bt_OK As System.Windows.Forms.Button
    Friend WithEvents Bt_Cancel As System.Windows.Forms.Button
    Friend WithEvents GridofTKj As BRIRITRO.GARDENIA_GRID
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Lbl_gm00 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm00 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm01 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm01 As System.Windows.Forms.TextBox
    Friend WithEvents Gpb_gm00 As System.Windows.Forms.GroupBox
    Friend WithEvents Chk_gm01 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_gm00 As System.Windows.Forms.CheckBox
End Class
