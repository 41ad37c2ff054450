Partial Class frmCustomerSearch
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
<System.Diagnostics.DebuggerStepThrough()> _
Private Sub InitializeComponentPart5()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridStateSumm.RowHeadersDefaultCellStyle = DataGridViewCellStyle17
        Me.GridStateSumm.RowHeadersVisible = False
        Me.GridStateSumm.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GridStateSumm.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridStateSumm.Size = New System.Drawing.Size(525, 438)
        Me.GridStateSumm.TabIndex = 20
        Me.GridStateSumm.TabStop = False
        Me.btnServicesStatus.BackColor = System.Drawing.Color.White
        Me.btnServicesStatus.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnServicesStatus.FlatAppearance.BorderSize = 3
        Me.btnServicesStatus.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.btnServicesStatus.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnServicesStatus.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnServicesStatus.ForeColor = System.Drawing.Color.Purple
        Me.btnServicesStatus.Location = New System.Drawing.Point(1278, 895)
        Me.btnServicesStatus.Name = "btnServicesStatus"
        Me.btnServicesStatus.Size = New System.Drawing.Size(141, 24)
        Me.btnServicesStatus.TabIndex = 59
        Me.btnServicesStatus.TabStop = False
        Me.btnServicesStatus.Text = "Services Status"
        Me.btnServicesStatus.UseVisualStyleBackColor = False
        Me.gbServicesStatus.Controls.Add(Me.lblRows)
        Me.gbServicesStatus.Controls.Add(Me.lblInputValue)
        Me.gbServicesStatus.Controls.Add(Me.btnGbEInvClose)
        Me.gbServicesStatus.Controls.Add(Me.btnEInvMonthlyCount)
        Me.gbServicesStatus.Controls.Add(Me.btnPendEInvoice)
        Me.gbServicesStatus.Controls.Add(Me.GridServiceCount)
        Me.gbServicesStatus.Location = New System.Drawing.Point(1690, 5)
        Me.gbServicesStatus.Name = "gbServicesStatus"
        Me.gbServicesStatus.Size = New System.Drawing.Size(126, 93)
        Me.gbServicesStatus.TabIndex = 60
        Me.gbServicesStatus.TabStop = False
        Me.gbServicesStatus.Visible = False
        Me.lblRows.Font = New System.Drawing.Font("Monotype Corsiva", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRows.ForeColor = System.Drawing.Color.Maroon
        Me.lblRows.Location = New System.Drawing.Point(434, 864)
        Me.lblRows.Name = "lblRows"
        Me.lblRows.Size = New System.Drawing.Size(97, 26)
        Me.lblRows.TabIndex = 80
        Me.lblRows.Text = "Rows: 00000"
        Me.lblRows.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblInputValue.Font = New System.Drawing.Font("Monotype Corsiva", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInputValue.ForeColor = System.Drawing.Color.Maroon
        Me.lblInputValue.Location = New System.Drawing.Point(534, 864)
        Me.lblInputValue.Name = "lblInputValue"
        Me.lblInputValue.Size = New System.Drawing.Size(95, 26)
        Me.lblInputValue.TabIndex = 79
        Me.lblInputValue.Text = "Input"
        Me.lblInputValue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnGbEInvClose.BackColor = System.Drawing.Color.White
        Me.btnGbEInvClose.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnGbEInvClose.FlatAppearance.BorderSize = 3
        Me.btnGbEInvClose.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.btnGbEInvClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnGbEInvClose.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGbEInvClose.ForeColor = System.Drawing.Color.Purple
        Me.btnGbEInvClose.Location = New System.Drawing.Point(564, 890)
        Me.btnGbEInvClose.Name = "btnGbEInvClose"
        Me.btnGbEInvClose.Size = New System.Drawing.Size(65, 26)
        Me.btnGbEInvClose.TabIndex = 78
        Me.btnGbEInvClose.TabStop = False
        Me.btnGbEInvClose.Text = "Close"
        Me.btnGbEInvClose.UseVisualStyleBackColor = False
        Me.btnEInvMonthlyCount.BackColor = System.Drawing.Color.White
        Me.btnEInvMonthlyCount.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnEInvMonthlyCount.FlatAppearance.BorderSize = 3
        Me.btnEInvMonthlyCount.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.btnEInvMonthlyCount.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnEInvMonthlyCount.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEInvMonthlyCount.ForeColor = System.Drawing.Color.Purple
        Me.btnEInvMonthlyCount.Location = New System.Drawing.Point(143, 865)
        Me.btnEInvMonthlyCount.Name = "btnEInvMonthlyCount"
        Me.btnEInvMonthlyCount.Size = New System.Drawing.Size(165, 26)
        Me.btnEInvMonthlyCount.TabIndex = 76
        Me.btnEInvMonthlyCount.TabStop = False
        Me.btnEInvMonthlyCount.Text = "eInv. Monthly Count"
        Me.btnEInvMonthlyCount.UseVisualStyleBackColor = False
        Me.btnPendEInvoice.BackColor = System.Drawing.Color.White
        Me.btnPendEInvoice.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnPendEInvoice.FlatAppearance.BorderSize = 3
        Me.btnPendEInvoice.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.btnPendEInvoice.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnPendEInvoice.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPendEInvoice.ForeColor = System.Drawing.Color.Purple
        Me.btnPendEInvoice.Location = New System.Drawing.Point(1, 865)
        Me.btnPendEInvoice.Name = "btnPendEInvoice"
        Me.btnPendEInvoice.Size = New System.Drawing.Size(143, 26)
        Me.btnPendEInvoice.TabIndex = 61
        Me.btnPendEInvoice.TabStop = False
        Me.btnPendEInvoice.Text = "Pending eInvoice"
        Me.btnPendEInvoice.UseVisualStyleBackColor = False
        Me.lblEmailCount.Font = New System.Drawing.Font("Verdana", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmailCount.ForeColor = System.Drawing.Color.Maroon
        Me.lblEmailCount.Location = New System.Drawing.Point(738, 731)
        Me.lblEmailCount.Name = "lblEmailCount"
        Me.lblEmailCount.Size = New System.Drawing.Size(72, 21)
        Me.lblEmailCount.TabIndex = 61
        Me.lblEmailCount.Text = "emCnt"
        Me.lblEmailCount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.Linen
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(1924, 976)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblEmailCount)
        Me.Controls.Add(Me.gbServicesStatus)
        Me.Controls.Add(Me.btnServicesStatus)
        Me.Controls.Add(Me.lblStepHigh)
        Me.Controls.Add(Me.gbAliasName)
        Me.Controls.Add(Me.gbServices)
        Me.Controls.Add(Me.gbGroupName)
        Me.Controls.Add(Me.lblGroupName)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.btnEdit)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.lblWarrantyCtr)
        Me.Controls.Add(Me.lblAPCode)
        Me.Controls.Add(Me.lblBasicAMC)
        Me.Controls.Add(Me.gbServicesCount)
        Me.Controls.Add(Me.lblAlias)
        Me.Controls.Add(Me.lblCallFor)
        Me.Controls.Add(Me.gbOtherDetails)
        Me.Controls.Add(Me.lblCustMaxUser)
        Me.Controls.Add(Me.gbChkInv)
        Me.Controls.Add(Me.gbCallBackOn)
        Me.Controls.Add(Me.gbSubUnit)
        Me.Controls.Add(Me.btnCallReport)
        Me.Controls.Add(Me.btnEsMember)
        Me.Controls.Add(Me.cmdcustReceipt)
        Me.Controls.Add(Me.btnNoteBook)
        Me.Controls.Add(Me.txtrefrence)
        Me.Controls.Add(Me.BtnExportToExcel)
        Me.Controls.Add(Me.lblCount)
        Me.Controls.Add(Me.btnMaxUser)
        Me.Controls.Add(Me.cmbMaxUser)
        Me.Controls.Add(Me.btnSuperPW)
        Me.Controls.Add(Me.Btntree)
        Me.Controls.Add(Me.BtnSu)
        Me.Controls.Add(Me.lblinvname)
        Me.Controls.Add(Me.BtnMu)
        Me.Controls.Add(Me.lblSale)
        Me.Controls.Add(Me.btnSerialServices)
        Me.Controls.Add(Me.btnSerialName)
        Me.Controls.Add(Me.gbSearch)
        Me.Controls.Add(Me.gbFilters)
        Me.Controls.Add(Me.btnDueList)
        Me.Controls.Add(Me.btnReceipt)
        Me.Controls.Add(Me.btnSale)
        Me.Controls.Add(Me.gbContact)
        Me.Controls.Add(Me.btnLedger)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnSerialAmc)
        Me.Controls.Add(Me.txtSearch)
        Me.Controls.Add(Me.lblMainUnit)
        Me.Controls.Add(Me.lblCalls)
        Me.Controls.Add(Me.lblInactiveDate)
        Me.Controls.Add(Me.lblCode)
        Me.Controls.Add(Me.lblSQLVersion)
        Me.Controls.Add(Me.lblsca)
        Me.Controls.Add(Me.lblAlterCode)
        Me.Controls.Add(Me.lblEsVersion)
        Me.Controls.Add(Me.lblsql)
        Me.Controls.Add(Me.btnNameChange)
        Me.Controls.Add(Me.btnActivate)
        Me.Controls.Add(Me.lblActiveDate)
        Me.Controls.Add(Me.Grid)
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Name = "frmCustomerSearch"
        Me.Text = "Customer Search"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.gbSuDetails.ResumeLayout(False)
        Me.gbSuDetails.PerformLayout()
        CType(Me.GridSU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.gbContact.ResumeLayout(False)
        CType(Me.GridContact, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbFilters.ResumeLayout(False)
        Me.gbSearch.ResumeLayout(False)
        Me.gbSearch.PerformLayout()
        Me.gbSubUnit.ResumeLayout(False)
        Me.gbSubUnit.PerformLayout()
        CType(Me.GridSuDet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbChkInv.ResumeLayout(False)
        CType(Me.GridInvName, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbCallBackOn.ResumeLayout(False)
        CType(Me.GridCallBackOn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridServices, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbServices.ResumeLayout(False)
        Me.gbOtherDetails.ResumeLayout(False)
        Me.gbOtherDetails.PerformLayout()
        CType(Me.GridRenewalCount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridServiceCount, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbServicesCount.ResumeLayout(False)
        Me.gbServicesCount.PerformLayout()
        CType(Me.GridEInvCount, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbGroupName.ResumeLayout(False)
        CType(Me.GridGroupName, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbAliasName.ResumeLayout(False)
        CType(Me.GridCustList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbNewTotal.ResumeLayout(False)
        Me.gbNewTotal.PerformLayout()
        Me.gbInactiveTotal.ResumeLayout(False)
        Me.gbInactiveTotal.PerformLayout()
        CType(Me.GridNewCustSumm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridNewTypeSumm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridAliasName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridInactiveTypeSumm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridIncGroupSum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridNewGroupSumm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridAreaSumm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridStateSumm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbServicesStatus.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
