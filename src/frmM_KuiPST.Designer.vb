<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmM_KuiPST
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
        Me.Tab_C003 = New System.Windows.Forms.TabControl()
        Me.Tab_P300 = New System.Windows.Forms.TabPage()
        Me.Chk_gm0300 = New System.Windows.Forms.CheckBox()
        Me.Pnl_gm0300 = New System.Windows.Forms.Panel()
        Me.Cmb_gm0300 = New System.Windows.Forms.ComboBox()
        Me.GridofPSTList = New AEC_GRID()
        Me.Pic_gm0300 = New System.Windows.Forms.PictureBox()
        Me.Tab_P301 = New System.Windows.Forms.TabPage()
        Me.GridofPSTList_fv = New AEC_GRID()
        Me.GridofFsk30 = New AEC_GRID()
        Me.Tab_C003.SuspendLayout()
        Me.Tab_P300.SuspendLayout()
        Me.Pnl_gm0300.SuspendLayout()
        CType(Me.GridofPSTList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_gm0300, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab_P301.SuspendLayout()
        CType(Me.GridofPSTList_fv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridofFsk30, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Tab_C003
        '
        Me.Tab_C003.Controls.Add(Me.Tab_P300)
        Me.Tab_C003.Controls.Add(Me.Tab_P301)
        Me.Tab_C003.ItemSize = New System.Drawing.Size(160, 24)
        Me.Tab_C003.Location = New System.Drawing.Point(0, 0)
        Me.Tab_C003.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_C003.Name = "Tab_C003"
        Me.Tab_C003.SelectedIndex = 0
        Me.Tab_C003.Size = New System.Drawing.Size(944, 566)
        Me.Tab_C003.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C003.TabIndex = 0
        '
        'Tab_P300
        '
        Me.Tab_P300.Controls.Add(Me.Chk_gm0300)
        Me.Tab_P300.Controls.Add(Me.Pnl_gm0300)
        Me.Tab_P300.Controls.Add(Me.GridofPSTList)
        Me.Tab_P300.Controls.Add(Me.Pic_gm0300)
        Me.Tab_P300.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P300.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P300.Name = "Tab_P300"
        Me.Tab_P300.Padding = New System.Windows.Forms.Padding(4)
        Me.Tab_P300.Size = New System.Drawing.Size(936, 534)
        Me.Tab_P300.TabIndex = 0
        Me.Tab_P300.Text = "ストラット部"
        Me.Tab_P300.UseVisualStyleBackColor = True
        '
        'Chk_gm0300
        '
        Me.Chk_gm0300.Location = New System.Drawing.Point(6, 8)
        Me.Chk_gm0300.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_gm0300.Name = "Chk_gm0300"
        Me.Chk_gm0300.Size = New System.Drawing.Size(188, 20)
        Me.Chk_gm0300.TabIndex = 0
        Me.Chk_gm0300.Text = "法線平行方向毎に設定"
        Me.Chk_gm0300.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Chk_gm0300.UseVisualStyleBackColor = True
        '
        'Pnl_gm0300
        '
        Me.Pnl_gm0300.Controls.Add(Me.Cmb_gm0300)
        Me.Pnl_gm0300.Location = New System.Drawing.Point(200, 4)
        Me.Pnl_gm0300.Name = "Pnl_gm0300"
        Me.Pnl_gm0300.Size = New System.Drawing.Size(260, 30)
        Me.Pnl_gm0300.TabIndex = 1
        '
        'Cmb_gm0300
        '
        Me.Cmb_gm0300.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0300.FormattingEnabled = True
        Me.Cmb_gm0300.Location = New System.Drawing.Point(3, 3)
        Me.Cmb_gm0300.Name = "Cmb_gm0300"
        Me.Cmb_gm0300.Size = New System.Drawing.Size(250, 23)
        Me.Cmb_gm0300.TabIndex = 0
        '
        'GridofPSTList
        '
        Me.GridofPSTList.AEC_Cell_Col_Flg = True
        Me.GridofPSTList.AEC_Cell_EditFlg = True
        Me.GridofPSTList.AEC_Cell_MAX_Value = 0.0R
        Me.GridofPSTList.AEC_Cell_MIN_Value = 0.0R
        Me.GridofPSTList.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofPSTList.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofPSTList.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofPSTList.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofPSTList.AEC_EnterFlg = False
        Me.GridofPSTList.AEC_GridName = ""
        Me.GridofPSTList.AEC_Gyo_CFlg = False
        Me.GridofPSTList.AEC_Gyo_Nmax = 0
        Me.GridofPSTList.AEC_HelpMsgCtl = Nothing
        Me.GridofPSTList.AEC_HelpMsgFlag = False
        Me.GridofPSTList.Aec_Img_Click_Flg = True
        Me.GridofPSTList.AEC_Img_Enb_Change = 0
        Me.GridofPSTList.AEC_KeyCmdDelFlg = False
        Me.GridofPSTList.AEC_LeaveEv_Flg = 0
        Me.GridofPSTList.AEC_LineMenuFlag = False
        Me.GridofPSTList.AEC_LineNoFlag = False
        Me.GridofPSTList.AEC_ReadOnly_Flg = False
        Me.GridofPSTList.AEC_RowCount = 0
        Me.GridofPSTList.AEC_SelectCellColor_Flg = False
        Me.GridofPSTList.AEC_Txt_Enb_Change = 0
        Me.GridofPSTList.AllowUserToAddRows = False
        Me.GridofPSTList.AllowUserToDeleteRows = False
        Me.GridofPSTList.AllowUserToResizeColumns = False
        Me.GridofPSTList.AllowUserToResizeRows = False
        Me.GridofPSTList.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        Me.GridofPSTList.Location = New System.Drawing.Point(4, 40)
        Me.GridofPSTList.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofPSTList.Name = "GridofPSTList"
        Me.GridofPSTList.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofPSTList.RowTemplate.Height = 18
        Me.GridofPSTList.ShowCellToolTips = False
        Me.GridofPSTList.Size = New System.Drawing.Size(923, 290)
        Me.GridofPSTList.TabIndex = 2
        '
        'Pic_gm0300
        '
        Me.Pic_gm0300.BackColor = System.Drawing.Color.Black
        Me.Pic_gm0300.Location = New System.Drawing.Point(4, 340)
        Me.Pic_gm0300.Name = "Pic_gm0300"
        Me.Pic_gm0300.Size = New System.Drawing.Size(400, 186)
        Me.Pic_gm0300.TabIndex = 3
        Me.Pic_gm0300.TabStop = False
        '
        'Tab_P301
        '
        Me.Tab_P301.Controls.Add(Me.GridofPSTList_fv)
        Me.Tab_P301.Controls.Add(Me.GridofFsk30)
        Me.Tab_P301.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P301.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_P301.Name = "Tab_P301"
        Me.Tab_P301.Padding = New System.Windows.Forms.Padding(4)
        Me.Tab_P301.Size = New System.Drawing.Size(936, 534)
        Me.Tab_P301.TabIndex = 1
        Me.Tab_P301.Text = "腐食(補剛部)"
        Me.Tab_P301.UseVisualStyleBackColor = True
        '
        'GridofPSTList_fv
        '
        Me.GridofPSTList_fv.AEC_Cell_Col_Flg = True
        Me.GridofPSTList_fv.AEC_Cell_EditFlg = True
        Me.GridofPSTList_fv.AEC_Cell_MAX_Value = 0.0R
        Me.GridofPSTList_fv.AEC_Cell_MIN_Value = 0.0R
        Me.GridofPSTList_fv.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofPSTList_fv.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofPSTList_fv.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofPSTList_fv.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofPSTList_fv.AEC_EnterFlg = False
        Me.GridofPSTList_fv.AEC_GridName = ""
        Me.GridofPSTList_fv.AEC_Gyo_CFlg = False
        Me.GridofPSTList_fv.AEC_Gyo_Nmax = 0
        Me.GridofPSTList_fv.AEC_HelpMsgCtl = Nothing
        Me.GridofPSTList_fv.AEC_HelpMsgFlag = False
        Me.GridofPSTList_fv.Aec_Img_Click_Flg = True
        Me.GridofPSTList_fv.AEC_Img_Enb_Change = 0
        Me.GridofPSTList_fv.AEC_KeyCmdDelFlg = False
        Me.GridofPSTList_fv.AEC_LeaveEv_Flg = 0
        Me.GridofPSTList_fv.AEC_LineMenuFlag = False
        Me.GridofPSTList_fv.AEC_LineNoFlag = False
        Me.GridofPSTList_fv.AEC_ReadOnly_Flg = False
        Me.GridofPSTList_fv.AEC_RowCount = 0
        Me.GridofPSTList_fv.AEC_SelectCellColor_Flg = False
        Me.GridofPSTList_fv.AEC_Txt_Enb_Change = 0
        Me.GridofPSTList_fv.AllowUserToAddRows = False
        Me.GridofPSTList_fv.AllowUserToDeleteRows = False
        Me.GridofPSTList_fv.AllowUserToResizeColumns = False
        Me.GridofPSTList_fv.AllowUserToResizeRows = False
        Me.GridofPSTList_fv.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        Me.GridofPSTList_fv.Location = New System.Drawing.Point(4, 8)
        Me.GridofPSTList_fv.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofPSTList_fv.Name = "GridofPSTList_fv"
        Me.GridofPSTList_fv.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofPSTList_fv.RowTemplate.Height = 18
        Me.GridofPSTList_fv.ShowCellToolTips = False
        Me.GridofPSTList_fv.Size = New System.Drawing.Size(300, 518)
        Me.GridofPSTList_fv.TabIndex = 0
        '
        'GridofFsk30
        '
        Me.GridofFsk30.AEC_Cell_Col_Flg = True
        Me.GridofFsk30.AEC_Cell_EditFlg = True
        Me.GridofFsk30.AEC_Cell_MAX_Value = 0.0R
        Me.GridofFsk30.AEC_Cell_MIN_Value = 0.0R
        Me.GridofFsk30.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofFsk30.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofFsk30.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofFsk30.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofFsk30.AEC_EnterFlg = False
        Me.GridofFsk30.AEC_GridName = ""
        Me.GridofFsk30.AEC_Gyo_CFlg = False
        Me.GridofFsk30.AEC_Gyo_Nmax = 0
        Me.GridofFsk30.AEC_HelpMsgCtl = Nothing
        Me.GridofFsk30.AEC_HelpMsgFlag = False
        Me.GridofFsk30.Aec_Img_Click_Flg = True
        Me.GridofFsk30.AEC_Img_Enb_Change = 0
        Me.GridofFsk30.AEC_KeyCmdDelFlg = False
        Me.GridofFsk30.AEC_LeaveEv_Flg = 0
        Me.GridofFsk30.AEC_LineMenuFlag = False
        Me.GridofFsk30.AEC_LineNoFlag = False
        Me.GridofFsk30.AEC_ReadOnly_Flg = False
        Me.GridofFsk30.AEC_RowCount = 0
        Me.GridofFsk30.AEC_SelectCellColor_Flg = False
        Me.GridofFsk30.AEC_Txt_Enb_Change = 0
        Me.GridofFsk30.AllowUserToAddRows = False
        Me.GridofFsk30.AllowUserToDeleteRows = False
        Me.GridofFsk30.AllowUserToResizeColumns = False
        Me.GridofFsk30.AllowUserToResizeRows = False
        Me.GridofFsk30.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        Me.GridofFsk30.Location = New System.Drawing.Point(320, 8)
        Me.GridofFsk30.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofFsk30.Name = "GridofFsk30"
        Me.GridofFsk30.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofFsk30.RowTemplate.Height = 18
        Me.GridofFsk30.ShowCellToolTips = False
        Me.GridofFsk30.Size = New System.Drawing.Size(560, 145)
        Me.GridofFsk30.TabIndex = 1
        '
        'frmM_KuiPST
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(960, 600)
        Me.Controls.Add(Me.Tab_C003)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmM_KuiPST"
        Me.Text = "frmM_KuiPST"
        Me.Tab_C003.ResumeLayout(False)
        Me.Tab_P300.ResumeLayout(False)
        Me.Pnl_gm0300.ResumeLayout(False)
        CType(Me.GridofPSTList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_gm0300, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_P301.ResumeLayout(False)
        CType(Me.GridofPSTList_fv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridofFsk30, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Tab_C003 As System.Windows.Forms.TabControl
    Friend WithEvents Tab_P300 As System.Windows.Forms.TabPage
    Friend WithEvents Chk_gm0300 As System.Windows.Forms.CheckBox
    Friend WithEvents Pnl_gm0300 As System.Windows.Forms.Panel
    Friend WithEvents Cmb_gm0300 As System.Windows.Forms.ComboBox
    Friend WithEvents GridofPSTList As AEC_GRID
    Friend WithEvents Pic_gm0300 As System.Windows.Forms.PictureBox
    Friend WithEvents Tab_P301 As System.Windows.Forms.TabPage
    Friend WithEvents GridofPSTList_fv As AEC_GRID
    Friend WithEvents GridofFsk30 As AEC_GRID
End Class
