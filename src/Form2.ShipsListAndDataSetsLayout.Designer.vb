Partial Class Form2
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeShipsListAndDataSetsLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form2))
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        '
        'dgShipsList
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgShipsList.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgShipsList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgShipsList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.clMMSI, Me.clShipName, Me.clCOG, Me.clSOG})
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgShipsList.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgShipsList.Location = New System.Drawing.Point(111, 18)
        Me.dgShipsList.Name = "dgShipsList"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgShipsList.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.dgShipsList.RowTemplate.Height = 24
        Me.dgShipsList.Size = New System.Drawing.Size(685, 100)
        Me.dgShipsList.TabIndex = 131
        Me.dgShipsList.Visible = False
        '
        'clMMSI
        '
        Me.clMMSI.HeaderText = "MMSI"
        Me.clMMSI.Name = "clMMSI"
        '
        'clShipName
        '
        Me.clShipName.HeaderText = "Ship Name"
        Me.clShipName.Name = "clShipName"
        '
        'clCOG
        '
        Me.clCOG.HeaderText = "COG"
        Me.clCOG.Name = "clCOG"
        '
        'clSOG
        '
        Me.clSOG.HeaderText = "SOG"
        Me.clSOG.Name = "clSOG"
        '
        'lblCalcSlip
        '
        Me.lblCalcSlip.AutoSize = True
        Me.lblCalcSlip.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblCalcSlip.ForeColor = System.Drawing.Color.Blue
        Me.lblCalcSlip.Location = New System.Drawing.Point(202, 46)
        Me.lblCalcSlip.Name = "lblCalcSlip"
        Me.lblCalcSlip.Size = New System.Drawing.Size(0, 24)
        Me.lblCalcSlip.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.lblCalcSlip, "Click to set as Supposed slip")
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(128, 72)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(42, 17)
        Me.Label50.TabIndex = 112
        Me.Label50.Text = "knots"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(13, 26)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(50, 17)
        Me.Label14.TabIndex = 100
        Me.Label14.Text = "R.P.M."
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label16.Location = New System.Drawing.Point(187, 18)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(89, 17)
        Me.Label16.TabIndex = 100
        Me.Label16.Text = "Passing Slip:"
        '
        'tbRPM
        '
        Me.tbRPM.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.tbRPM.Location = New System.Drawing.Point(66, 20)
        Me.tbRPM.Name = "tbRPM"
        Me.tbRPM.Size = New System.Drawing.Size(59, 28)
        Me.tbRPM.TabIndex = 7
        Me.tbRPM.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(10, 74)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(53, 17)
        Me.Label13.TabIndex = 100
        Me.Label13.Text = "Speed:"
        '
        'tbSpeed
        '
        Me.tbSpeed.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.tbSpeed.Location = New System.Drawing.Point(66, 66)
        Me.tbSpeed.Name = "tbSpeed"
        Me.tbSpeed.Size = New System.Drawing.Size(59, 28)
        Me.tbSpeed.TabIndex = 8
        Me.tbSpeed.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.BlinkRate = 500
        Me.ErrorProvider1.ContainerControl = Me
        '
        'PictureBox3
        '
        Me.PictureBox3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.InitialImage = Nothing
        Me.PictureBox3.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(715, 50)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 41
        Me.PictureBox3.TabStop = False
        '
        'Timer2
        '
        Me.Timer2.Interval = 1000
        '
        'Timer1
        '
        Me.Timer1.Interval = 1
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 4000
        Me.ToolTip1.InitialDelay = 300
        Me.ToolTip1.ReshowDelay = 300
        Me.ToolTip1.ShowAlways = True
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.FromArgb(CType(CType(176, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(59, Byte), Integer))
        Me.btnClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnClose.FlatAppearance.BorderSize = 0
        Me.btnClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Red
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnClose.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.btnClose.Location = New System.Drawing.Point(669, 7)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(38, 35)
        Me.btnClose.TabIndex = 129
        Me.btnClose.Text = "X"
        Me.ToolTip1.SetToolTip(Me.btnClose, "Close")
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'btnMinimize
        '
        Me.btnMinimize.BackColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(67, Byte), Integer))
        Me.btnMinimize.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnMinimize.FlatAppearance.BorderSize = 0
        Me.btnMinimize.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(121, Byte), Integer))
        Me.btnMinimize.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMinimize.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnMinimize.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.btnMinimize.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnMinimize.Location = New System.Drawing.Point(631, 7)
        Me.btnMinimize.Name = "btnMinimize"
        Me.btnMinimize.Size = New System.Drawing.Size(38, 35)
        Me.btnMinimize.TabIndex = 130
        Me.btnMinimize.Text = "─"
        Me.ToolTip1.SetToolTip(Me.btnMinimize, "Minimize")
        Me.btnMinimize.UseVisualStyleBackColor = False
        '
        'dsAverage
        '
        Me.dsAverage.DataSetName = "NewDataSet"
        Me.dsAverage.Tables.AddRange(New System.Data.DataTable() {Me.tblAverage})
        '
        'tblAverage
        '
        Me.tblAverage.Columns.AddRange(New System.Data.DataColumn() {Me.clmTTime, Me.clm_RPM, Me.clm_Power, Me.clm_P1, Me.clm_P2})
        Me.tblAverage.TableName = "tblAverage"
        '
        'clmTTime
        '
        Me.clmTTime.ColumnName = "Veight"
        '
        'clm_RPM
        '
        Me.clm_RPM.ColumnName = "Value-1"
        '
        'clm_Power
        '
        Me.clm_Power.ColumnName = "Value-2"
        '
        'clm_P1
        '
        Me.clm_P1.ColumnName = "Value-3"
        '
        'clm_P2
        '
        Me.clm_P2.Caption = "P2"
        Me.clm_P2.ColumnName = "Value-4"
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.NotifyIcon1.BalloonTipText = "text"
        Me.NotifyIcon1.BalloonTipTitle = "title"
        Me.NotifyIcon1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "Speed 3"
        Me.NotifyIcon1.Visible = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmOpen, Me.tsmExit})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(174, 52)
        '
        'tsmOpen
        '
        Me.tsmOpen.Name = "tsmOpen"
        Me.tsmOpen.Size = New System.Drawing.Size(173, 24)
        Me.tsmOpen.Text = "Open Window"
        '
        'tsmExit
        '
        Me.tsmExit.Name = "tsmExit"
        Me.tsmExit.Size = New System.Drawing.Size(173, 24)
        Me.tsmExit.Text = "Exit Speed"
        '
        'timerUtcNow
        '
        Me.timerUtcNow.Interval = 200
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "NewDataSet"
        Me.DataSet1.Tables.AddRange(New System.Data.DataTable() {Me.DataTable1})
        '
        'DataTable1
        '
        Me.DataTable1.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn2, Me.DataColumn3, Me.DataColumn4, Me.DataColumn5, Me.DataColumn6, Me.DataColumn7, Me.DataColumn8, Me.DataColumn9, Me.DataColumn10, Me.DataColumn11, Me.DataColumn12})
        Me.DataTable1.TableName = "tblRoot"
        '
        'DataColumn1
        '
        Me.DataColumn1.AllowDBNull = False
        Me.DataColumn1.Caption = "Way Point"
        Me.DataColumn1.ColumnName = "Way Point"
        Me.DataColumn1.DefaultValue = ""
        '
        'DataColumn2
        '
        Me.DataColumn2.AllowDBNull = False
        Me.DataColumn2.Caption = "LAT"
        Me.DataColumn2.ColumnName = "LAT"
        Me.DataColumn2.DefaultValue = ""
        '
        'DataColumn3
        '
        Me.DataColumn3.AllowDBNull = False
        Me.DataColumn3.Caption = "LON"
        Me.DataColumn3.ColumnName = "LON"
        Me.DataColumn3.DefaultValue = ""
        '
        'DataColumn4
        '
        Me.DataColumn4.AllowDBNull = False
        Me.DataColumn4.Caption = "Course"
        Me.DataColumn4.ColumnName = "Course"
        Me.DataColumn4.DefaultValue = ""
        '
        'DataColumn5
        '
        Me.DataColumn5.AllowDBNull = False
        Me.DataColumn5.Caption = "Distance to Next WP"
        Me.DataColumn5.ColumnName = "Distance to Next WP"
        Me.DataColumn5.DefaultValue = ""
        '
        'DataColumn6
        '
        Me.DataColumn6.AllowDBNull = False
        Me.DataColumn6.Caption = "TTL DTG"
        Me.DataColumn6.ColumnName = "TTL DTG"
        Me.DataColumn6.DefaultValue = ""
        '
        'DataColumn7
        '
        Me.DataColumn7.AllowDBNull = False
        Me.DataColumn7.Caption = "Planed Speed"
        Me.DataColumn7.ColumnName = "Planed Speed"
        Me.DataColumn7.DefaultValue = ""
        '
        'DataColumn8
        '
        Me.DataColumn8.AllowDBNull = False
        Me.DataColumn8.Caption = "decLAT"
        Me.DataColumn8.ColumnName = "decLAT"
        Me.DataColumn8.DataType = GetType(Decimal)
        Me.DataColumn8.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn9
        '
        Me.DataColumn9.AllowDBNull = False
        Me.DataColumn9.Caption = "decLON"
        Me.DataColumn9.ColumnName = "decLON"
        Me.DataColumn9.DataType = GetType(Decimal)
        Me.DataColumn9.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn10
        '
        Me.DataColumn10.AllowDBNull = False
        Me.DataColumn10.Caption = "X"
        Me.DataColumn10.ColumnName = "X"
        Me.DataColumn10.DataType = GetType(Decimal)
        Me.DataColumn10.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn11
        '
        Me.DataColumn11.AllowDBNull = False
        Me.DataColumn11.Caption = "Y"
        Me.DataColumn11.ColumnName = "Y"
        Me.DataColumn11.DataType = GetType(Decimal)
        Me.DataColumn11.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'DataColumn12
        '
        Me.DataColumn12.AllowDBNull = False
        Me.DataColumn12.ColumnName = "WPsys"
        Me.DataColumn12.DefaultValue = "000"
        '
        'dsPowerCorr
        '
        Me.dsPowerCorr.DataSetName = "NewDataSet"
        Me.dsPowerCorr.Tables.AddRange(New System.Data.DataTable() {Me.DataTable2})
        '
        'DataTable2
        '
        Me.DataTable2.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn15, Me.DataColumn16, Me.DataColumn18, Me.DataColumn20, Me.DataColumn22, Me.DataColumn24, Me.DataColumn26, Me.DataColumn28, Me.DataColumn13, Me.DataColumn14, Me.DataColumn17, Me.DataColumn19, Me.DataColumn21})
        Me.DataTable2.TableName = "dtPowerCorr"
        '
        'DataColumn15
        '
        Me.DataColumn15.AllowDBNull = False
        Me.DataColumn15.Caption = "Draft/Speed"
        Me.DataColumn15.ColumnName = "Draft/Speed"
        Me.DataColumn15.DefaultValue = ""
        '
        'DataColumn16
        '
        Me.DataColumn16.AllowDBNull = False
        Me.DataColumn16.Caption = "6"
        Me.DataColumn16.ColumnName = "6"
        Me.DataColumn16.DefaultValue = "1"
        '
        'DataColumn18
        '
        Me.DataColumn18.AllowDBNull = False
        Me.DataColumn18.Caption = "8"
        Me.DataColumn18.ColumnName = "8"
        Me.DataColumn18.DefaultValue = "1"
        '
        'DataColumn20
        '
        Me.DataColumn20.AllowDBNull = False
        Me.DataColumn20.Caption = "10"
        Me.DataColumn20.ColumnName = "10"
        Me.DataColumn20.DefaultValue = "1"
        '
        'DataColumn22
        '
        Me.DataColumn22.AllowDBNull = False
        Me.DataColumn22.Caption = "12"
        Me.DataColumn22.ColumnName = "12"
        Me.DataColumn22.DefaultValue = "1"
        '
        'DataColumn24
        '
        Me.DataColumn24.AllowDBNull = False
        Me.DataColumn24.Caption = "14"
        Me.DataColumn24.ColumnName = "14"
        Me.DataColumn24.DefaultValue = "1"
        '
        'DataColumn26
        '
        Me.DataColumn26.AllowDBNull = False
        Me.DataColumn26.Caption = "16"
        Me.DataColumn26.ColumnName = "16"
        Me.DataColumn26.DefaultValue = "1"
        '
        'DataColumn28
        '
        Me.DataColumn28.AllowDBNull = False
        Me.DataColumn28.Caption = "18"
        Me.DataColumn28.ColumnName = "18"
        Me.DataColumn28.DefaultValue = "1"
        '
        'DataColumn13
        '
        Me.DataColumn13.AllowDBNull = False
        Me.DataColumn13.Caption = "20"
        Me.DataColumn13.ColumnName = "20"
        Me.DataColumn13.DefaultValue = "1"
        '
        'DataColumn14
        '
        Me.DataColumn14.AllowDBNull = False
        Me.DataColumn14.Caption = "22"
        Me.DataColumn14.ColumnName = "22"
        Me.DataColumn14.DefaultValue = "1"
        '
        'DataColumn17
        '
        Me.DataColumn17.AllowDBNull = False
        Me.DataColumn17.Caption = "24"
        Me.DataColumn17.ColumnName = "24"
        Me.DataColumn17.DefaultValue = "1"
        '
        'DataColumn19
        '
        Me.DataColumn19.AllowDBNull = False
        Me.DataColumn19.Caption = "26"
        Me.DataColumn19.ColumnName = "26"
        Me.DataColumn19.DefaultValue = "1"
        '
        'DataColumn21
        '
        Me.DataColumn21.AllowDBNull = False
        Me.DataColumn21.Caption = "28"
        Me.DataColumn21.ColumnName = "28"
        Me.DataColumn21.DefaultValue = "1"
        '
        'Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(715, 500)
        Me.Controls.Add(Me.btnMinimize)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.gbCalcSlip)
        Me.Controls.Add(Me.gbPassSlip)
        Me.Controls.Add(Me.PictureBox3)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(100, 0)
        Me.MaximizeBox = False
        Me.Name = "Form2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Speed..."
        Me.TopMost = True
        Me.TabControl.ResumeLayout(False)
        Me.tpSpeed_ETA.ResumeLayout(False)
        Me.tpSpeed_ETA.PerformLayout()
        CType(Me.nmSlip, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.picActETA_form, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picStart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbReqSpeedAndRPM.ResumeLayout(False)
        Me.gbReqSpeedAndRPM.PerformLayout()
        CType(Me.pictNotExp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pictExpand, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbCalcETA.ResumeLayout(False)
        Me.gbCalcETA.PerformLayout()
        CType(Me.Speed_in_calc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trackRPM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbRoot.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.PerformLayout()
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.dgrRoute, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpGPS.ResumeLayout(False)
        Me.tbpGPS.PerformLayout()
        CType(Me.picHideList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picShowList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbGPSData.ResumeLayout(False)
        Me.gbGPSData.PerformLayout()
        Me.gbPortSettings.ResumeLayout(False)
        Me.gbPortSettings.PerformLayout()
        Me.tbConsum.ResumeLayout(False)
        Me.tbSubConsum.ResumeLayout(False)
        Me.tbSubSett.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.trbSlipRef, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cbOther.ResumeLayout(False)
        Me.cbOther.PerformLayout()
        Me.gbLNG.ResumeLayout(False)
        Me.gbLNG.PerformLayout()
        Me.gbMGO.ResumeLayout(False)
        Me.gbMGO.PerformLayout()
        Me.gbLFO.ResumeLayout(False)
        Me.gbLFO.PerformLayout()
        Me.gbULSFO.ResumeLayout(False)
        Me.gbULSFO.PerformLayout()
        Me.gbEngine.ResumeLayout(False)
        Me.gbEngine.PerformLayout()
        CType(Me.nmMaxRPM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbSubMetod1.ResumeLayout(False)
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.ResumeLayout(False)
        CType(Me.dgrConsump, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgrTotalCons, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbExpected_2.ResumeLayout(False)
        Me.SplitContainer4.Panel1.ResumeLayout(False)
        Me.SplitContainer4.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer4.ResumeLayout(False)
        CType(Me.dgrConsum_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgrTotalCons_2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpDistance.ResumeLayout(False)
        Me.tpDistance.PerformLayout()
        Me.gbDistNM.ResumeLayout(False)
        Me.gbDistNM.PerformLayout()
        Me.gbCourse.ResumeLayout(False)
        Me.gbCourse.PerformLayout()
        Me.gbEndPoint.ResumeLayout(False)
        Me.gbEndPoint.PerformLayout()
        Me.gbStartPoint.ResumeLayout(False)
        Me.gbStartPoint.PerformLayout()
        Me.tbAverage.ResumeLayout(False)
        Me.tbAverage.PerformLayout()
        CType(Me.dgAverage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.tpDate.ResumeLayout(False)
        Me.gbDifferenceDates.ResumeLayout(False)
        Me.gbDifferenceDates.PerformLayout()
        Me.gbAddOrSubstractDHM.ResumeLayout(False)
        Me.gbAddOrSubstractDHM.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbTimer.ResumeLayout(False)
        Me.gbStopWatch.ResumeLayout(False)
        Me.gbTimer.ResumeLayout(False)
        Me.gbTimer.PerformLayout()
        CType(Me.picStopReset, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPause, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPlay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UDHours, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UDMinutes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UDSeconds, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbCalcSlip.ResumeLayout(False)
        Me.gbCalcSlip.PerformLayout()
        Me.gbPassSlip.ResumeLayout(False)
        Me.gbPassSlip.PerformLayout()
        CType(Me.dgShipsList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsAverage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblAverage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTable1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsPowerCorr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTable2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
