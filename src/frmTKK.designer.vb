<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTKK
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
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTKK))
        Me.GridofTKK = New BRIRITRO.AEC_GRID()
        Me.Gpb_gm = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0001 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0000 = New System.Windows.Forms.RadioButton()
        Me.Bt_OK = New System.Windows.Forms.Button()
        Me.Bt_Cancel = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        CType(Me.GridofTKK, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gpb_gm.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GridofTKK
        '
        Me.GridofTKK.AEC_Cell_Col_Flg = True
        Me.GridofTKK.AEC_Cell_EditFlg = True
        Me.GridofTKK.AEC_Cell_MAX_Value = CType(0, Long)
        Me.GridofTKK.AEC_Cell_MIN_Value = CType(0, Long)
        Me.GridofTKK.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofTKK.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofTKK.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofTKK.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofTKK.AEC_EnterFlg = False
        Me.GridofTKK.AEC_GridName = ""
        Me.GridofTKK.AEC_Gyo_CFlg = False
        Me.GridofTKK.AEC_Gyo_Nmax = CType(0, Long)
        Me.GridofTKK.AEC_HelpMsgCtl = Nothing
        Me.GridofTKK.AEC_HelpMsgFlag = False
        Me.GridofTKK.Aec_Img_Click_Flg = True
        Me.GridofTKK.AEC_Img_Enb_Change = CType(0, Short)
        Me.GridofTKK.AEC_KeyCmdDelFlg = False
        Me.GridofTKK.AEC_LeaveEv_Flg = CType(0, Short)
        Me.GridofTKK.AEC_LineMenuFlag = False
        Me.GridofTKK.AEC_LineNoFlag = False
        Me.GridofTKK.AEC_ReadOnly_Flg = False
        Me.GridofTKK.AEC_RowCount = CType(0, Long)
        Me.GridofTKK.AEC_SelectCellColor_Flg = False
        Me.GridofTKK.AEC_Txt_Enb_Change = CType(0, Short)
        Me.GridofTKK.AllowUserToAddRows = False
        Me.GridofTKK.AllowUserToDeleteRows = False
        Me.GridofTKK.AllowUserToResizeColumns = False
        Me.GridofTKK.AllowUserToResizeRows = False
        Me.GridofTKK.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofTKK.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.GridofTKK.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofTKK.DefaultCellStyle = DataGridViewCellStyle5
        Me.GridofTKK.Location = New System.Drawing.Point(20, 42)
        Me.GridofTKK.Name = "GridofTKK"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofTKK.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.GridofTKK.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofTKK.RowTemplate.Height = 18
        Me.GridofTKK.ShowCellToolTips = False
        Me.GridofTKK.Size = New System.Drawing.Size(140, 209)
        Me.GridofTKK.TabIndex = 0
        '
        'Gpb_gm
        '
        Me.Gpb_gm.Controls.Add(Me.Opt_gm0001)
        Me.Gpb_gm.Controls.Add(Me.Opt_gm0000)
        Me.Gpb_gm.Location = New System.Drawing.Point(12, 263)
        Me.Gpb_gm.Name = "Gpb_gm"
        Me.Gpb_gm.Size = New System.Drawing.Size(161, 65)
        Me.Gpb_gm.TabIndex = 3
        Me.Gpb_gm.TabStop = False
        Me.Gpb_gm.Text = "断面積－桁丸め方法"
        '
        'Opt_gm0001
        '
        Me.Opt_gm0001.AutoSize = True
        Me.Opt_gm0001.Location = New System.Drawing.Point(16, 39)
        Me.Opt_gm0001.Name = "Opt_gm0001"
        Me.Opt_gm0001.Size = New System.Drawing.Size(113, 16)
        Me.Opt_gm0001.TabIndex = 1
        Me.Opt_gm0001.TabStop = True
        Me.Opt_gm0001.Text = "有効数字４桁丸め"
        Me.Opt_gm0001.UseVisualStyleBackColor = True
        '
        'Opt_gm0000
        '
        Me.Opt_gm0000.AutoSize = True
        Me.Opt_gm0000.Location = New System.Drawing.Point(16, 20)
        Me.Opt_gm0000.Name = "Opt_gm0000"
        Me.Opt_gm0000.Size = New System.Drawing.Size(101, 16)
        Me.Opt_gm0000.TabIndex = 0
        Me.Opt_gm0000.TabStop = True
        Me.Opt_gm0000.Text = "小数点３桁丸め"
        Me.Opt_gm0000.UseVisualStyleBackColor = True
        '
        'Bt_OK
        '
        Me.Bt_OK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Bt_OK.Location = New System.Drawing.Point(2, 334)
        Me.Bt_OK.Name = "Bt_OK"
        Me.Bt_OK.Size = New System.Drawing.Size(90, 24)
        Me.Bt_OK.TabIndex = 5
        Me.Bt_OK.Text = "OK"
        Me.Bt_OK.UseVisualStyleBackColor = True
        '
        'Bt_Cancel
        '
        Me.Bt_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Bt_Cancel.Location = New System.Drawing.Point(91, 334)
        Me.Bt_Cancel.Name = "Bt_Cancel"
        Me.Bt_Cancel.Size = New System.Drawing.Size(90, 24)
        Me.Bt_Cancel.TabIndex = 6
        Me.Bt_Cancel.Text = "キャンセル"
        Me.Bt_Cancel.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(20, 14)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(41, 29)
        Me.Panel1.TabIndex = 7
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(5, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 12)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "呼名"
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Location = New System.Drawing.Point(60, 14)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(100, 29)
        Me.Panel2.TabIndex = 8
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(83, 5)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(6, 8)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "2"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(2, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(95, 12)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "公称断面積(mm )"
        '
        'frmTKK
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(185, 361)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Bt_OK)
        Me.Controls.Add(Me.Bt_Cancel)
        Me.Controls.Add(Me.Gpb_gm)
        Me.Controls.Add(Me.GridofTKK)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmTKK"
        Me.Text = "公称断面積－桁丸め方法"
        CType(Me.GridofTKK, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gpb_gm.ResumeLayout(False)
        Me.Gpb_gm.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GridofTKK As BRIRITRO.AEC_GRID
    Friend WithEvents Gpb_gm As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0001 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0000 As System.Windows.Forms.RadioButton
    Friend WithEvents Bt_OK As System.Windows.Forms.Button
    Friend WithEvents Bt_Cancel As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
