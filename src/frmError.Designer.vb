<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmError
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
        Me.Lbl_gm00 = New System.Windows.Forms.Label()
        Me.Lbl_gm01 = New System.Windows.Forms.Label()
        Me.Txt_gm00 = New System.Windows.Forms.TextBox()
        Me.Lbl_gm02 = New System.Windows.Forms.Label()
        Me.Lst_Er = New System.Windows.Forms.ListBox()
        Me.Btn_Jump = New System.Windows.Forms.Button()
        Me.Btn_Help = New System.Windows.Forms.Button()
        Me.Btn_Close = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Lbl_gm00
        '
        Me.Lbl_gm00.AutoSize = True
        Me.Lbl_gm00.ForeColor = System.Drawing.Color.Red
        Me.Lbl_gm00.Location = New System.Drawing.Point(8, 4)
        Me.Lbl_gm00.Name = "Lbl_gm00"
        Me.Lbl_gm00.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_gm00.TabIndex = 0
        Me.Lbl_gm00.Text = "エラー"
        '
        'Lbl_gm01
        '
        Me.Lbl_gm01.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm01.Location = New System.Drawing.Point(8, 20)
        Me.Lbl_gm01.Name = "Lbl_gm01"
        Me.Lbl_gm01.Size = New System.Drawing.Size(470, 26)
        Me.Lbl_gm01.TabIndex = 1
        Me.Lbl_gm01.Text = "メッセージ"
        '
        'Txt_gm00
        '
        Me.Txt_gm00.BackColor = System.Drawing.SystemColors.Window
        Me.Txt_gm00.Location = New System.Drawing.Point(8, 48)
        Me.Txt_gm00.Multiline = True
        Me.Txt_gm00.Name = "Txt_gm00"
        Me.Txt_gm00.ReadOnly = True
        Me.Txt_gm00.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Txt_gm00.Size = New System.Drawing.Size(470, 48)
        Me.Txt_gm00.TabIndex = 2
        Me.Txt_gm00.TabStop = False
        '
        'Lbl_gm02
        '
        Me.Lbl_gm02.AutoSize = True
        Me.Lbl_gm02.Location = New System.Drawing.Point(488, 4)
        Me.Lbl_gm02.Name = "Lbl_gm02"
        Me.Lbl_gm02.Size = New System.Drawing.Size(89, 12)
        Me.Lbl_gm02.TabIndex = 3
        Me.Lbl_gm02.Text = "エラーの入力箇所"
        '
        'Lst_Er
        '
        Me.Lst_Er.FormattingEnabled = True
        Me.Lst_Er.ItemHeight = 14
        Me.Lst_Er.Location = New System.Drawing.Point(488, 20)
        Me.Lst_Er.Name = "Lst_Er"
        Me.Lst_Er.Size = New System.Drawing.Size(320, 46)
        Me.Lst_Er.TabIndex = 4
        '
        'Btn_Jump
        '
        Me.Btn_Jump.Location = New System.Drawing.Point(488, 68)
        Me.Btn_Jump.Name = "Btn_Jump"
        Me.Btn_Jump.Size = New System.Drawing.Size(104, 26)
        Me.Btn_Jump.TabIndex = 5
        Me.Btn_Jump.Text = "入力箇所へ移動"
        Me.Btn_Jump.UseVisualStyleBackColor = True
        '
        'Btn_Help
        '
        Me.Btn_Help.Location = New System.Drawing.Point(596, 68)
        Me.Btn_Help.Name = "Btn_Help"
        Me.Btn_Help.Size = New System.Drawing.Size(104, 26)
        Me.Btn_Help.TabIndex = 6
        Me.Btn_Help.Text = "エラーの説明"
        Me.Btn_Help.UseVisualStyleBackColor = True
        '
        'Btn_Close
        '
        Me.Btn_Close.Location = New System.Drawing.Point(704, 68)
        Me.Btn_Close.Name = "Btn_Close"
        Me.Btn_Close.Size = New System.Drawing.Size(104, 26)
        Me.Btn_Close.TabIndex = 7
        Me.Btn_Close.Text = "閉じる"
        Me.Btn_Close.UseVisualStyleBackColor = True
        '
        'frmError
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(816, 100)
        Me.Controls.Add(Me.Btn_Close)
        Me.Controls.Add(Me.Btn_Help)
        Me.Controls.Add(Me.Btn_Jump)
        Me.Controls.Add(Me.Lst_Er)
        Me.Controls.Add(Me.Lbl_gm02)
        Me.Controls.Add(Me.Txt_gm00)
        Me.Controls.Add(Me.Lbl_gm01)
        Me.Controls.Add(Me.Lbl_gm00)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmError"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "エラー一覧"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Lbl_gm00 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm01 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm00 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm02 As System.Windows.Forms.Label
    Friend WithEvents Lst_Er As System.Windows.Forms.ListBox
    Friend WithEvents Btn_Jump As System.Windows.Forms.Button
    Friend WithEvents Btn_Help As System.Windows.Forms.Button
    Friend WithEvents Btn_Close As System.Windows.Forms.Button
End Class
