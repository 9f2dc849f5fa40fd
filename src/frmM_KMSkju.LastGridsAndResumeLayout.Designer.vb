Partial Class frmM_KMSkju
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()

        Dim DataGridViewCellStyle81 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle82 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle83 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle84 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle85 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle86 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle87 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle88 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle89 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle81.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle81.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle81.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle81.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle81.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle81.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle81.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofCombi_Hr20.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle81
        Me.GridofCombi_Hr20.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle82.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle82.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle82.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle82.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle82.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle82.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle82.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofCombi_Hr20.DefaultCellStyle = DataGridViewCellStyle82
        Me.GridofCombi_Hr20.Location = New System.Drawing.Point(85, 66)
        Me.GridofCombi_Hr20.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofCombi_Hr20.Name = "GridofCombi_Hr20"
        DataGridViewCellStyle83.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle83.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle83.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle83.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle83.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle83.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle83.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofCombi_Hr20.RowHeadersDefaultCellStyle = DataGridViewCellStyle83
        Me.GridofCombi_Hr20.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofCombi_Hr20.RowTemplate.Height = 18
        Me.GridofCombi_Hr20.ShowCellToolTips = False
        Me.GridofCombi_Hr20.Size = New System.Drawing.Size(785, 148)
        Me.GridofCombi_Hr20.TabIndex = 0
        '
        'GridofCombi_Hr31
        '
        Me.GridofCombi_Hr31.AEC_Cell_Col_Flg = True
        Me.GridofCombi_Hr31.AEC_Cell_EditFlg = True
        Me.GridofCombi_Hr31.AEC_Cell_MAX_Value = 0
        Me.GridofCombi_Hr31.AEC_Cell_MIN_Value = 0
        Me.GridofCombi_Hr31.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofCombi_Hr31.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofCombi_Hr31.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofCombi_Hr31.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofCombi_Hr31.AEC_EnterFlg = False
        Me.GridofCombi_Hr31.AEC_GridName = ""
        Me.GridofCombi_Hr31.AEC_Gyo_CFlg = False
        Me.GridofCombi_Hr31.AEC_Gyo_Nmax = 0
        Me.GridofCombi_Hr31.AEC_HelpMsgCtl = Nothing
        Me.GridofCombi_Hr31.AEC_HelpMsgFlag = False
        Me.GridofCombi_Hr31.Aec_Img_Click_Flg = True
        Me.GridofCombi_Hr31.AEC_Img_Enb_Change = 0
        Me.GridofCombi_Hr31.AEC_KeyCmdDelFlg = False
        Me.GridofCombi_Hr31.AEC_LeaveEv_Flg = 0
        Me.GridofCombi_Hr31.AEC_LineMenuFlag = False
        Me.GridofCombi_Hr31.AEC_LineNoFlag = False
        Me.GridofCombi_Hr31.AEC_ReadOnly_Flg = False
        Me.GridofCombi_Hr31.AEC_RowCount = 0
        Me.GridofCombi_Hr31.AEC_SelectCellColor_Flg = False
        Me.GridofCombi_Hr31.AEC_Txt_Enb_Change = 0
        Me.GridofCombi_Hr31.AllowUserToAddRows = False
        Me.GridofCombi_Hr31.AllowUserToDeleteRows = False
        Me.GridofCombi_Hr31.AllowUserToResizeColumns = False
        Me.GridofCombi_Hr31.AllowUserToResizeRows = False
        Me.GridofCombi_Hr31.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle84.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle84.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle84.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle84.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle84.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle84.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle84.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofCombi_Hr31.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle84
        Me.GridofCombi_Hr31.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle85.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle85.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle85.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle85.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle85.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle85.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle85.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofCombi_Hr31.DefaultCellStyle = DataGridViewCellStyle85
        Me.GridofCombi_Hr31.Location = New System.Drawing.Point(85, 66)
        Me.GridofCombi_Hr31.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofCombi_Hr31.Name = "GridofCombi_Hr31"
        DataGridViewCellStyle86.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle86.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle86.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle86.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle86.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle86.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle86.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofCombi_Hr31.RowHeadersDefaultCellStyle = DataGridViewCellStyle86
        Me.GridofCombi_Hr31.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofCombi_Hr31.RowTemplate.Height = 18
        Me.GridofCombi_Hr31.ShowCellToolTips = False
        Me.GridofCombi_Hr31.Size = New System.Drawing.Size(736, 127)
        Me.GridofCombi_Hr31.TabIndex = 0
        '
        'GridofCombi_Hr30
        '
        Me.GridofCombi_Hr30.AEC_Cell_Col_Flg = True
        Me.GridofCombi_Hr30.AEC_Cell_EditFlg = True
        Me.GridofCombi_Hr30.AEC_Cell_MAX_Value = 0
        Me.GridofCombi_Hr30.AEC_Cell_MIN_Value = 0
        Me.GridofCombi_Hr30.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofCombi_Hr30.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofCombi_Hr30.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofCombi_Hr30.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofCombi_Hr30.AEC_EnterFlg = False
        Me.GridofCombi_Hr30.AEC_GridName = ""
        Me.GridofCombi_Hr30.AEC_Gyo_CFlg = False
        Me.GridofCombi_Hr30.AEC_Gyo_Nmax = 0
        Me.GridofCombi_Hr30.AEC_HelpMsgCtl = Nothing
        Me.GridofCombi_Hr30.AEC_HelpMsgFlag = False
        Me.GridofCombi_Hr30.Aec_Img_Click_Flg = True
        Me.GridofCombi_Hr30.AEC_Img_Enb_Change = 0
        Me.GridofCombi_Hr30.AEC_KeyCmdDelFlg = False
        Me.GridofCombi_Hr30.AEC_LeaveEv_Flg = 0
        Me.GridofCombi_Hr30.AEC_LineMenuFlag = False
        Me.GridofCombi_Hr30.AEC_LineNoFlag = False
        Me.GridofCombi_Hr30.AEC_ReadOnly_Flg = False
        Me.GridofCombi_Hr30.AEC_RowCount = 0
        Me.GridofCombi_Hr30.AEC_SelectCellColor_Flg = False
        Me.GridofCombi_Hr30.AEC_Txt_Enb_Change = 0
        Me.GridofCombi_Hr30.AllowUserToAddRows = False
        Me.GridofCombi_Hr30.AllowUserToDeleteRows = False
        Me.GridofCombi_Hr30.AllowUserToResizeColumns = False
        Me.GridofCombi_Hr30.AllowUserToResizeRows = False
        Me.GridofCombi_Hr30.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle87.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle87.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle87.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle87.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle87.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle87.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle87.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofCombi_Hr30.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle87
        Me.GridofCombi_Hr30.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle88.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle88.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle88.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle88.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle88.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle88.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle88.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofCombi_Hr30.DefaultCellStyle = DataGridViewCellStyle88
        Me.GridofCombi_Hr30.Location = New System.Drawing.Point(85, 66)
        Me.GridofCombi_Hr30.Margin = New System.Windows.Forms.Padding(4)
        Me.GridofCombi_Hr30.Name = "GridofCombi_Hr30"
        DataGridViewCellStyle89.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle89.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle89.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle89.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle89.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle89.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle89.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofCombi_Hr30.RowHeadersDefaultCellStyle = DataGridViewCellStyle89
        Me.GridofCombi_Hr30.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofCombi_Hr30.RowTemplate.Height = 18
        Me.GridofCombi_Hr30.ShowCellToolTips = False
        Me.GridofCombi_Hr30.Size = New System.Drawing.Size(785, 148)
        Me.GridofCombi_Hr30.TabIndex = 0
        '
        'frmM_KMSkju
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1067, 939)
        Me.Controls.Add(Me.Tab_C009)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmM_KMSkju"
        Me.Text = "frmM_KMSkju"
        Me.Tab_C009.ResumeLayout(False)
        Me.Tab_P090.ResumeLayout(False)
        Me.Gpb_gm0901.ResumeLayout(False)
        Me.Panel17.ResumeLayout(False)
        Me.Gpb_gm0900.ResumeLayout(False)
        Me.Panel16.ResumeLayout(False)
        Me.Tab_P091.ResumeLayout(False)
        Me.Tab_P091.PerformLayout()
        Me.GroupBox115.ResumeLayout(False)
        Me.GroupBox115.PerformLayout()
        Me.Gpb_gm0911.ResumeLayout(False)
        Me.Panel23.ResumeLayout(False)
        Me.Panel22.ResumeLayout(False)
        Me.Panel19.ResumeLayout(False)
        Me.Gpb_gm0910.ResumeLayout(False)
        Me.Panel21.ResumeLayout(False)
        Me.Panel20.ResumeLayout(False)
        Me.Panel18.ResumeLayout(False)
        Me.Tab_P092.ResumeLayout(False)
        Me.Tab_P092.PerformLayout()
        Me.GroupBox116.ResumeLayout(False)
        Me.GroupBox116.PerformLayout()
        Me.Gpb_gm0921.ResumeLayout(False)
        Me.Panel41.ResumeLayout(False)
        Me.Panel34.ResumeLayout(False)
        Me.Panel28.ResumeLayout(False)
        Me.Gpb_gm0920.ResumeLayout(False)
        Me.Panel39.ResumeLayout(False)
        Me.Panel33.ResumeLayout(False)
        Me.Panel24.ResumeLayout(False)
        Me.Tab_P093.ResumeLayout(False)
        Me.Tab_P093.PerformLayout()
        Me.GroupBox117.ResumeLayout(False)
        Me.GroupBox117.PerformLayout()
        Me.Gpb_gm0931.ResumeLayout(False)
        Me.Panel45.ResumeLayout(False)
        Me.Panel36.ResumeLayout(False)
        Me.Panel29.ResumeLayout(False)
        Me.Gpb_gm0930.ResumeLayout(False)
        Me.Panel42.ResumeLayout(False)
        Me.Panel35.ResumeLayout(False)
        Me.Panel25.ResumeLayout(False)
        Me.Tab_P094.ResumeLayout(False)
        Me.Tab_P094.PerformLayout()
        Me.GroupBox118.ResumeLayout(False)
        Me.GroupBox118.PerformLayout()
        Me.Gpb_gm0941.ResumeLayout(False)
        Me.Panel46.ResumeLayout(False)
        Me.Panel38.ResumeLayout(False)
        Me.Panel32.ResumeLayout(False)
        Me.Gpb_gm0940.ResumeLayout(False)
        Me.Panel43.ResumeLayout(False)
        Me.Panel37.ResumeLayout(False)
        Me.Panel26.ResumeLayout(False)
        CType(Me.GridofCombi_Fb01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridofCombi_Fb00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridofCombi_Hr01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridofCombi_Hr00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridofCombi_Hr11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridofCombi_Hr10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridofCombi_Hr21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridofCombi_Hr20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridofCombi_Hr31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridofCombi_Hr30, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
