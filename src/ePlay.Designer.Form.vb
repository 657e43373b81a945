Partial Class ePlay
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ePlay))
		Me.TableLayoutPanel21.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15!))
		Me.TableLayoutPanel21.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20!))
		Me.TableLayoutPanel21.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
		Me.TableLayoutPanel21.Controls.Add(Me.lblTVfile, 0, 0)
		Me.TableLayoutPanel21.Controls.Add(Me.cmbTVtit, 1, 2)
		Me.TableLayoutPanel21.Controls.Add(Me.Label38, 1, 1)
		Me.TableLayoutPanel21.Controls.Add(Me.btnTVfind, 3, 1)
		Me.TableLayoutPanel21.Controls.Add(Me.lstEpisodes, 1, 3)
		Me.TableLayoutPanel21.Controls.Add(Me.btnTVskip, 4, 3)
		Me.TableLayoutPanel21.Controls.Add(Me.btnTVokay, 4, 4)
		Me.TableLayoutPanel21.Controls.Add(Me.chkSALL, 4, 2)
		Me.TableLayoutPanel21.Dock = System.Windows.Forms.DockStyle.Fill
		Me.TableLayoutPanel21.Location = New System.Drawing.Point(0, 0)
		Me.TableLayoutPanel21.Name = "TableLayoutPanel21"
		Me.TableLayoutPanel21.RowCount = 5
		Me.TableLayoutPanel21.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
		Me.TableLayoutPanel21.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.0!))
		Me.TableLayoutPanel21.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 13.0!))
		Me.TableLayoutPanel21.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
		Me.TableLayoutPanel21.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 36.0!))
		Me.TableLayoutPanel21.Size = New System.Drawing.Size(492, 308)
		Me.TableLayoutPanel21.TabIndex = 0
		'
		'lblTVfile
		'
		Me.lblTVfile.Anchor = System.Windows.Forms.AnchorStyles.Bottom
		Me.lblTVfile.AutoSize = True
		Me.TableLayoutPanel21.SetColumnSpan(Me.lblTVfile, 6)
		Me.lblTVfile.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblTVfile.Location = New System.Drawing.Point(201, 10)
		Me.lblTVfile.Name = "lblTVfile"
		Me.lblTVfile.Size = New System.Drawing.Size(90, 20)
		Me.lblTVfile.TabIndex = 0
		Me.lblTVfile.Text = "FILENAME"
		'
		'Label38
		'
		Me.Label38.Anchor = System.Windows.Forms.AnchorStyles.Bottom
		Me.Label38.AutoSize = True
		Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label38.Location = New System.Drawing.Point(50, 39)
		Me.Label38.Name = "Label38"
		Me.Label38.Size = New System.Drawing.Size(159, 15)
		Me.Label38.TabIndex = 2
		Me.Label38.Text = "Enter or select the TV Show:"
		'
		'chkSALL
		'
		Me.chkSALL.Anchor = System.Windows.Forms.AnchorStyles.Bottom
		Me.chkSALL.AutoSize = True
		Me.chkSALL.Location = New System.Drawing.Point(386, 74)
		Me.chkSALL.Name = "chkSALL"
		Me.chkSALL.Size = New System.Drawing.Size(60, 17)
		Me.chkSALL.TabIndex = 9
		Me.chkSALL.Text = "Skip all"
		Me.chkSALL.UseVisualStyleBackColor = True
		'
		'TableLayoutPanel9
		'
		Me.TableLayoutPanel9.ColumnCount = 2
		Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
		Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
		Me.TableLayoutPanel9.Controls.Add(Me.lstLocalTor, 0, 0)
		Me.TableLayoutPanel9.Dock = System.Windows.Forms.DockStyle.Fill
		Me.TableLayoutPanel9.Location = New System.Drawing.Point(0, 0)
		Me.TableLayoutPanel9.Name = "TableLayoutPanel9"
		Me.TableLayoutPanel9.RowCount = 2
		Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
		Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
		Me.TableLayoutPanel9.Size = New System.Drawing.Size(200, 100)
		Me.TableLayoutPanel9.TabIndex = 0
		'
		'lstLocalTor
		'
		Me.TableLayoutPanel9.SetColumnSpan(Me.lstLocalTor, 2)
		Me.lstLocalTor.Dock = System.Windows.Forms.DockStyle.Fill
		Me.lstLocalTor.FormattingEnabled = True
		Me.lstLocalTor.Location = New System.Drawing.Point(3, 3)
		Me.lstLocalTor.Name = "lstLocalTor"
		Me.lstLocalTor.Size = New System.Drawing.Size(194, 4)
		Me.lstLocalTor.TabIndex = 0
		'
		'lstSrvrTor
		'
		Me.lstSrvrTor.Dock = System.Windows.Forms.DockStyle.Fill
		Me.lstSrvrTor.FormattingEnabled = True
		Me.lstSrvrTor.Location = New System.Drawing.Point(3, 169)
		Me.lstSrvrTor.Name = "lstSrvrTor"
		Me.lstSrvrTor.Size = New System.Drawing.Size(714, 160)
		Me.lstSrvrTor.TabIndex = 1
		'
		'tabSYS2
		'
		Me.tabSYS2.Location = New System.Drawing.Point(0, 0)
		Me.tabSYS2.Name = "tabSYS2"
		Me.tabSYS2.Size = New System.Drawing.Size(200, 100)
		Me.tabSYS2.TabIndex = 0
		'
		'menHist
		'
		Me.menHist.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GenreToolStripMenuItem1, Me.TypeToolStripMenuItem})
		Me.menHist.Name = "menHist"
		Me.menHist.Size = New System.Drawing.Size(106, 48)
		'
		'GenreToolStripMenuItem1
		'
		Me.GenreToolStripMenuItem1.Name = "GenreToolStripMenuItem1"
		Me.GenreToolStripMenuItem1.Size = New System.Drawing.Size(105, 22)
		Me.GenreToolStripMenuItem1.Text = "Genre"
		'
		'TypeToolStripMenuItem
		'
		Me.TypeToolStripMenuItem.Name = "TypeToolStripMenuItem"
		Me.TypeToolStripMenuItem.Size = New System.Drawing.Size(105, 22)
		Me.TypeToolStripMenuItem.Text = "Type"
		'
		'wmp
		'
		Me.wmp.Dock = System.Windows.Forms.DockStyle.Fill
		Me.wmp.Enabled = True
		Me.wmp.Location = New System.Drawing.Point(0, 0)
		Me.wmp.Margin = New System.Windows.Forms.Padding(0)
		Me.wmp.Name = "wmp"
		Me.wmp.OcxState = CType(resources.GetObject("wmp.OcxState"), System.Windows.Forms.AxHost.State)
		Me.wmp.Size = New System.Drawing.Size(726, 338)
		Me.wmp.TabIndex = 0
		'
		'wmpTitAdd
		'
		Me.TableLayoutPanel8.SetColumnSpan(Me.wmpTitAdd, 2)
		Me.wmpTitAdd.Dock = System.Windows.Forms.DockStyle.Fill
		Me.wmpTitAdd.Enabled = True
		Me.wmpTitAdd.Location = New System.Drawing.Point(29, 33)
		Me.wmpTitAdd.Name = "wmpTitAdd"
		Me.wmpTitAdd.OcxState = CType(resources.GetObject("wmpTitAdd.OcxState"), System.Windows.Forms.AxHost.State)
		Me.wmpTitAdd.Size = New System.Drawing.Size(439, 215)
		Me.wmpTitAdd.TabIndex = 1
		'
		'ePlay
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(734, 414)
		Me.Controls.Add(Me.TableLayoutPanel1)
		Me.Controls.Add(Me.MenuStrip1)
		Me.Controls.Add(Me.pnlTitle)
		Me.Controls.Add(Me.pnlTVtit)
		Me.Controls.Add(Me.pnlAbout)
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.KeyPreview = True
		Me.MainMenuStrip = Me.MenuStrip1
		Me.Name = "ePlay"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "ePlay™"
		Me.MenuStrip1.ResumeLayout(False)
		Me.MenuStrip1.PerformLayout()
		CType(Me.dgvHistory, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.numACS, System.ComponentModel.ISupportInitialize).EndInit()
		Me.TableLayoutPanel1.ResumeLayout(False)
		Me.TableLayoutPanel1.PerformLayout()
		Me.StatusBar.ResumeLayout(False)
		Me.StatusBar.PerformLayout()
		Me.tabs.ResumeLayout(False)
		Me.tabHome.ResumeLayout(False)
		Me.tabMovs.ResumeLayout(False)
		Me.TableLayoutPanel2.ResumeLayout(False)
		Me.TableLayoutPanel2.PerformLayout()
		CType(Me.dgvMovs, System.ComponentModel.ISupportInitialize).EndInit()
		Me.menMovs.ResumeLayout(False)
		Me.tabTV.ResumeLayout(False)
		Me.TableLayoutPanel19.ResumeLayout(False)
		Me.TableLayoutPanel19.PerformLayout()
		CType(Me.dgvTV, System.ComponentModel.ISupportInitialize).EndInit()
		Me.menTV.ResumeLayout(False)
		Me.tabHistory.ResumeLayout(False)
		Me.TableLayoutPanel18.ResumeLayout(False)
		Me.TableLayoutPanel18.PerformLayout()
		Me.tabPlayaz.ResumeLayout(False)
		Me.tabsPlayaz.ResumeLayout(False)
		Me.tabLogin.ResumeLayout(False)
		Me.TableLayoutPanel12.ResumeLayout(False)
		Me.TableLayoutPanel12.PerformLayout()
		Me.tabZhome.ResumeLayout(False)
		Me.menPlayaz.ResumeLayout(False)
		Me.tabZacc.ResumeLayout(False)
		Me.TableLayoutPanel13.ResumeLayout(False)
		Me.TableLayoutPanel13.PerformLayout()
		Me.tabZsets.ResumeLayout(False)
		Me.TableLayoutPanel17.ResumeLayout(False)
		Me.TableLayoutPanel17.PerformLayout()
		Me.tabZcharts.ResumeLayout(False)
		Me.TableLayoutPanel15.ResumeLayout(False)
		Me.TableLayoutPanel15.PerformLayout()
		CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.dgvTop10Mv, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.dgvPlayaz, System.ComponentModel.ISupportInitialize).EndInit()
		Me.tabZsys0.ResumeLayout(False)
		Me.TableLayoutPanel16.ResumeLayout(False)
		CType(Me.dgvSYSmov, System.ComponentModel.ISupportInitialize).EndInit()
		Me.tabZfriends.ResumeLayout(False)
		Me.TableLayoutPanel22.ResumeLayout(False)
		Me.TableLayoutPanel22.PerformLayout()
		CType(Me.dgvFriends, System.ComponentModel.ISupportInitialize).EndInit()
		Me.TableLayoutPanel23.ResumeLayout(False)
		Me.TableLayoutPanel23.PerformLayout()
		CType(Me.dgvPendFrnd, System.ComponentModel.ISupportInitialize).EndInit()
		Me.tabZRmndr.ResumeLayout(False)
		Me.TableLayoutPanel28.ResumeLayout(False)
		Me.TableLayoutPanel29.ResumeLayout(False)
		Me.TableLayoutPanel29.PerformLayout()
		Me.TableLayoutPanel30.ResumeLayout(False)
		Me.TableLayoutPanel30.PerformLayout()
		CType(Me.dgvRemndrs, System.ComponentModel.ISupportInitialize).EndInit()
		Me.tabPlayer.ResumeLayout(False)
		Me.tabReg.ResumeLayout(False)
		Me.TableLayoutPanel11.ResumeLayout(False)
		Me.TableLayoutPanel11.PerformLayout()
		Me.tabDev.ResumeLayout(False)
		Me.tabsDev.ResumeLayout(False)
		Me.TabPage6.ResumeLayout(False)
		Me.TableLayoutPanel26.ResumeLayout(False)
		CType(Me.dgvCentM, System.ComponentModel.ISupportInitialize).EndInit()
		Me.menCntM.ResumeLayout(False)
		CType(Me.dgvCentT, System.ComponentModel.ISupportInitialize).EndInit()
		Me.menCntT.ResumeLayout(False)
		Me.TabPage1.ResumeLayout(False)
		Me.TableLayoutPanel6.ResumeLayout(False)
		Me.TabPage2.ResumeLayout(False)
		Me.TableLayoutPanel20.ResumeLayout(False)
		Me.TabPage3.ResumeLayout(False)
		Me.TableLayoutPanel7.ResumeLayout(False)
		Me.TableLayoutPanel7.PerformLayout()
		Me.TabPage4.ResumeLayout(False)
		Me.TableLayoutPanel24.ResumeLayout(False)
		Me.TabPage5.ResumeLayout(False)
		Me.tabTVPL.ResumeLayout(False)
		Me.TableLayoutPanel33.ResumeLayout(False)
		Me.TableLayoutPanel33.PerformLayout()
		Me.TableLayoutPanel34.ResumeLayout(False)
		Me.pnlAbout.ResumeLayout(False)
		Me.TableLayoutPanel5.ResumeLayout(False)
		Me.TableLayoutPanel5.PerformLayout()
		CType(Me.picAbout, System.ComponentModel.ISupportInitialize).EndInit()
		Me.pnlTitle.ResumeLayout(False)
		Me.TableLayoutPanel8.ResumeLayout(False)
		Me.TableLayoutPanel8.PerformLayout()
		Me.TableLayoutPanel14.ResumeLayout(False)
		Me.TableLayoutPanel14.PerformLayout()
		Me.pnlTVtit.ResumeLayout(False)
		Me.TableLayoutPanel21.ResumeLayout(False)
		Me.TableLayoutPanel21.PerformLayout()
		Me.TableLayoutPanel9.ResumeLayout(False)
		Me.menHist.ResumeLayout(False)
		CType(Me.wmp, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.wmpTitAdd, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub

End Class
