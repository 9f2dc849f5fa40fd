<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBJkj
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
        Me.Pic_gm = New System.Windows.Forms.PictureBox()
        Me.Lbl_gm = New System.Windows.Forms.Label()
        Me.GridofBJKj = New GARDENIA_GRID()
        Me.Bt_OK = New System.Windows.Forms.Button()
        Me.Bt_Cancel = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        CType(Me.Pic_gm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridofBJKj, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Pic_gm
        '
        Me.Pic_gm.BackColor = System.Drawing.Color.Black
        Me.Pic_gm.Location = New System.Drawing.Point(5, 30)
        Me.Pic_gm.Margin = New System.Windows.Forms.Padding(4)
        Me.Pic_gm.Name = "Pic_gm"
        Me.Pic_gm.Size = New System.Drawing.Size(667, 209)
        Me.Pic_gm.TabIndex = 40
        Me.Pic_gm.TabStop = False
        '
        'Lbl_gm
        '
        Me.Lbl_gm.AutoSize = True
        Me.Lbl_gm.Location = New System.Drawing.Point(8, 6)
        Me.Lbl_gm.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm.Name = "Lbl_gm"
        Me.Lbl_gm.Size = New System.Drawing.Size(48, 15)
        Me.Lbl_gm.TabIndex = 41
        Me.Lbl_gm.Text = "Label1"
        '
        'GridofBJKj
        '
        Me.GridofBJKj.GARDENIA_Cell_Col_Flg = True
        Me.GridofBJKj.GARDENIA_Cell_EditFlg = True
        Me.GridofBJKj.GARDENIA_Cell_MAX_Value = 0R
        Me.GridofBJKj.GARDENIA_Cell_MIN_Value = 0R
        Me.GridofBJKj.GARDENIA_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofBJKj.GARDENIA_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofBJKj.GARDENIA_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofBJKj.GARDENIA_CellPst_ReadOnlyFlg = False
        Me.GridofBJKj.GARDENIA_EnterFlg = False
        Me.GridofBJKj.GARDENIA_GridName = ""
        Me.GridofBJKj.GARDENIA_Gyo_CFlg = False
        Me.GridofBJKj.GARDENIA_Gyo_Nmax = 0
        Me.GridofBJKj.GARDENIA_HelpMsgCtl = Nothing
        Me.GridofBJKj.GARDENIA_HelpMsgFlag = False
        Me.GridofBJKj.Gardenia_Img_Click_Flg = True
        Me.GridofBJKj.GARDENIA_Img_Enb_Change = CType(0, Byte)
        Me.GridofBJKj.GARDENIA_KeyCmdDelFlg = False
        Me.GridofBJKj.GARDENIA_LeaveEv_Flg = 0
        Me.GridofBJKj.GARDENIA_LineMenuFlag = False
        Me.GridofBJKj.GARDENIA_LineNoFlag = False
        Me.GridofBJKj.GARDENIA_ReadOnly_Flg = False
        Me.GridofBJKj.GARDENIA_RowCount = 0
        Me.GridofBJKj.GARDENIA_SelectCellColor_Flg = False
        Me.GridofBJKj.GARDENIA_Txt_Enb_Change = CType(0, Byte)
        Me.GridofBJKj.AllowUserToAddRows = False
        Me.GridofBJKj.AllowUserToDeleteRows = False
        Me.GridofBJKj.AllowUserToResizeColumns = False
        Me.GridofBJKj.AllowUserToResizeRows = False
        Me.GridofBJKj.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofBJKj.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GridofBJKj.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofBJKj.DefaultCellStyle = DataGridViewCellStyle2
        Me.GridofBJKj.Location = New System.Drawing.Point(679, 5)
        Me.GridofBJKj.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofBJKj.Name = "GridofBJKj"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofBJKj.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.GridofBJKj.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofBJKj.RowTemplate.Height = 18
        Me.GridofBJKj.ShowCellToolTips = False
        Me.GridofBJKj.Size = New System.Drawing.Size(200, 234)
        Me.GridofBJKj.TabIndex = 42
        '
        'Bt_OK
        '
        Me.Bt_OK.Location = New System.Drawing.Point(640, 243)
        Me.Bt_OK.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_OK.Name = "Bt_OK"
        Me.Bt_OK.Size = New System.Drawing.Size(120, 30)
        Me.Bt_OK.TabIndex = 43
        Me.Bt_OK.Text = "OK"
        Me.Bt_OK.UseVisualStyleBackColor = True
        '
        'Bt_Cancel
        '
        Me.Bt_Cancel.Location = New System.Drawing.Point(760, 243)
        Me.Bt_Cancel.Margin = New System.Windows.Forms.Padding(4)
        Me.Bt_Cancel.Name = "Bt_Cancel"
        Me.Bt_Cancel.Size = New System.Drawing.Size(120, 30)
        Me.Bt_Cancel.TabIndex = 44
        Me.Bt_Cancel.Text = "キャンセル"
        Me.Bt_Cancel.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(8, 247)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(362, 15)
        Me.Label1.TabIndex = 45
        Me.Label1.Text = "※水色で指定した範囲の箇所にのみ上載荷重を載荷します"
        '
        'frmBJkj
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(887, 277)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Bt_OK)
        Me.Controls.Add(Me.Bt_Cancel)
        Me.Controls.Add(Me.GridofBJKj)
        Me.Controls.Add(Me.Lbl_gm)
        Me.Controls.Add(Me.Pic_gm)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmBJkj"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "部分載荷の設定"
        CType(Me.Pic_gm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridofBJKj, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Pic_gm As System.Windows.Forms.PictureBox
    Friend WithEvents Lbl_gm As System.Windows.Forms.Label
    Friend WithEvents GridofBJKj As GARDENIA_GRID
    Friend WithEvents Bt_OK As Button
    Friend WithEvents Bt_Cancel As Button
    Friend WithEvents Label1 As Label
End Class
