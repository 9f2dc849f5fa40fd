<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMSK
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
        Me.Pnl_gm = New System.Windows.Forms.Panel()
        Me.Lbl_gm00 = New System.Windows.Forms.Label()
        Me.Cmb_Msk = New System.Windows.Forms.ComboBox()
        Me.Pic_gm = New System.Windows.Forms.PictureBox()
        Me.Pnl_gm.SuspendLayout()
        CType(Me.Pic_gm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Pnl_gm
        '
        Me.Pnl_gm.Controls.Add(Me.Lbl_gm00)
        Me.Pnl_gm.Controls.Add(Me.Cmb_Msk)
        Me.Pnl_gm.Location = New System.Drawing.Point(3, 2)
        Me.Pnl_gm.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Pnl_gm.Name = "Pnl_gm"
        Me.Pnl_gm.Size = New System.Drawing.Size(427, 30)
        Me.Pnl_gm.TabIndex = 0
        '
        'Lbl_gm00
        '
        Me.Lbl_gm00.AutoSize = True
        Me.Lbl_gm00.Location = New System.Drawing.Point(4, 7)
        Me.Lbl_gm00.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_gm00.Name = "Lbl_gm00"
        Me.Lbl_gm00.Size = New System.Drawing.Size(75, 15)
        Me.Lbl_gm00.TabIndex = 0
        Me.Lbl_gm00.Text = "表示杭列"
        '
        'Cmb_Msk
        '
        Me.Cmb_Msk.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Msk.FormattingEnabled = True
        Me.Cmb_Msk.Location = New System.Drawing.Point(110, 3)
        Me.Cmb_Msk.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Cmb_Msk.Name = "Cmb_Msk"
        Me.Cmb_Msk.Size = New System.Drawing.Size(256, 23)
        Me.Cmb_Msk.TabIndex = 1
        '
        'Pic_gm
        '
        Me.Pic_gm.BackColor = System.Drawing.Color.Black
        Me.Pic_gm.Location = New System.Drawing.Point(3, 34)
        Me.Pic_gm.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Pic_gm.Name = "Pic_gm"
        Me.Pic_gm.Size = New System.Drawing.Size(427, 484)
        Me.Pic_gm.TabIndex = 22
        Me.Pic_gm.TabStop = False
        '
        'frmMSK
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(433, 521)
        Me.Controls.Add(Me.Pic_gm)
        Me.Controls.Add(Me.Pnl_gm)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMSK"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "検討模式図"
        Me.Pnl_gm.ResumeLayout(False)
        Me.Pnl_gm.PerformLayout()
        CType(Me.Pic_gm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Pnl_gm As System.Windows.Forms.Panel
    Friend WithEvents Lbl_gm00 As System.Windows.Forms.Label
    Friend WithEvents Cmb_Msk As System.Windows.Forms.ComboBox
    Friend WithEvents Pic_gm As System.Windows.Forms.PictureBox
End Class
