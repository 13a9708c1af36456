Partial Class Form2
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeSpeedEtaRouteGpsLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form2))
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.lblArrUTC.Size = New System.Drawing.Size(104, 17)
        Me.lblArrUTC.TabIndex = 105
        Me.lblArrUTC.Text = "Arr Time (UTC)"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label39.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label39.Location = New System.Drawing.Point(63, 199)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(134, 18)
        Me.Label39.TabIndex = 25
        Me.Label39.Text = "Arr. Date/Time (LT)"
        '
        'lblDepUTC
        '
        Me.lblDepUTC.AutoSize = True
        Me.lblDepUTC.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblDepUTC.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblDepUTC.Location = New System.Drawing.Point(13, 178)
        Me.lblDepUTC.Name = "lblDepUTC"
        Me.lblDepUTC.Size = New System.Drawing.Size(106, 17)
        Me.lblDepUTC.TabIndex = 104
        Me.lblDepUTC.Text = "Dep time (UTC)"
        '
        'lnkNow
        '
        Me.lnkNow.AutoSize = True
        Me.lnkNow.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lnkNow.Location = New System.Drawing.Point(281, 128)
        Me.lnkNow.Name = "lnkNow"
        Me.lnkNow.Size = New System.Drawing.Size(35, 17)
        Me.lnkNow.TabIndex = 103
        Me.lnkNow.TabStop = True
        Me.lnkNow.Text = "Now"
        '
        'gbReqSpeedAndRPM
        '
        Me.gbReqSpeedAndRPM.BackColor = System.Drawing.Color.Transparent
        Me.gbReqSpeedAndRPM.Controls.Add(Me.lblReqRPM)
        Me.gbReqSpeedAndRPM.Controls.Add(Me.Label9)
        Me.gbReqSpeedAndRPM.Controls.Add(Me.Label5)
        Me.gbReqSpeedAndRPM.Controls.Add(Me.pictNotExp)
        Me.gbReqSpeedAndRPM.Controls.Add(Me.lblSpeedExSE)
        Me.gbReqSpeedAndRPM.Controls.Add(Me.pictExpand)
        Me.gbReqSpeedAndRPM.Controls.Add(Me.lblReqSpeed)
        Me.gbReqSpeedAndRPM.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.gbReqSpeedAndRPM.ForeColor = System.Drawing.Color.Blue
        Me.gbReqSpeedAndRPM.Location = New System.Drawing.Point(8, 315)
        Me.gbReqSpeedAndRPM.Name = "gbReqSpeedAndRPM"
        Me.gbReqSpeedAndRPM.Size = New System.Drawing.Size(313, 96)
        Me.gbReqSpeedAndRPM.TabIndex = 51
        Me.gbReqSpeedAndRPM.TabStop = False
        Me.gbReqSpeedAndRPM.Text = "Required Speed && RPM"
        '
        'lblReqRPM
        '
        Me.lblReqRPM.AutoSize = True
        Me.lblReqRPM.BackColor = System.Drawing.SystemColors.Control
        Me.lblReqRPM.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblReqRPM.ForeColor = System.Drawing.Color.Green
        Me.lblReqRPM.Location = New System.Drawing.Point(238, 33)
        Me.lblReqRPM.Name = "lblReqRPM"
        Me.lblReqRPM.Size = New System.Drawing.Size(58, 29)
        Me.lblReqRPM.TabIndex = 7
        Me.lblReqRPM.Text = "0.00"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(13, 36)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(66, 24)
        Me.Label9.TabIndex = 100
        Me.Label9.Text = "Speed"
        Me.ToolTip1.SetToolTip(Me.Label9, "Sped=Distance / TTG")
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(171, 36)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(66, 24)
        Me.Label5.TabIndex = 100
        Me.Label5.Text = "R.P.M."
        Me.ToolTip1.SetToolTip(Me.Label5, "RPM=Spped/(Slip*Pitch[nm]*60)")
        '
        'pictNotExp
        '
        Me.pictNotExp.BackgroundImage = CType(resources.GetObject("pictNotExp.BackgroundImage"), System.Drawing.Image)
        Me.pictNotExp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pictNotExp.Location = New System.Drawing.Point(3, 65)
        Me.pictNotExp.Name = "pictNotExp"
        Me.pictNotExp.Size = New System.Drawing.Size(29, 29)
        Me.pictNotExp.TabIndex = 108
        Me.pictNotExp.TabStop = False
        Me.ToolTip1.SetToolTip(Me.pictNotExp, "Hide")
        Me.pictNotExp.Visible = False
        '
        'lblSpeedExSE
        '
        Me.lblSpeedExSE.AutoSize = True
        Me.lblSpeedExSE.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lblSpeedExSE.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblSpeedExSE.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.lblSpeedExSE.Location = New System.Drawing.Point(83, 67)
        Me.lblSpeedExSE.Name = "lblSpeedExSE"
        Me.lblSpeedExSE.Size = New System.Drawing.Size(0, 17)
        Me.lblSpeedExSE.TabIndex = 40
        '
        'pictExpand
        '
        Me.pictExpand.BackgroundImage = CType(resources.GetObject("pictExpand.BackgroundImage"), System.Drawing.Image)
        Me.pictExpand.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pictExpand.Location = New System.Drawing.Point(2, 65)
        Me.pictExpand.Name = "pictExpand"
        Me.pictExpand.Size = New System.Drawing.Size(29, 29)
        Me.pictExpand.TabIndex = 107
        Me.pictExpand.TabStop = False
        Me.ToolTip1.SetToolTip(Me.pictExpand, "Show more options")
        '
        'lblReqSpeed
        '
        Me.lblReqSpeed.AutoSize = True
        Me.lblReqSpeed.BackColor = System.Drawing.SystemColors.Control
        Me.lblReqSpeed.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblReqSpeed.ForeColor = System.Drawing.Color.Green
        Me.lblReqSpeed.Location = New System.Drawing.Point(82, 33)
        Me.lblReqSpeed.Name = "lblReqSpeed"
        Me.lblReqSpeed.Size = New System.Drawing.Size(58, 29)
        Me.lblReqSpeed.TabIndex = 39
        Me.lblReqSpeed.Text = "00.0"
        Me.lblReqSpeed.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'gbCalcETA
        '
        Me.gbCalcETA.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.gbCalcETA.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.gbCalcETA.Controls.Add(Me.Speed_in_calc)
        Me.gbCalcETA.Controls.Add(Me.lblSOG_ETA)
        Me.gbCalcETA.Controls.Add(Me.lblMinRPM)
        Me.gbCalcETA.Controls.Add(Me.lblMaxRPM)
        Me.gbCalcETA.Controls.Add(Me.lblRPM)
        Me.gbCalcETA.Controls.Add(Me.trackRPM)
        Me.gbCalcETA.Controls.Add(Me.lblETA_UTC)
        Me.gbCalcETA.Controls.Add(Me.Label48)
        Me.gbCalcETA.Controls.Add(Me.Label51)
        Me.gbCalcETA.Controls.Add(Me.lblETA)
        Me.gbCalcETA.Controls.Add(Me.Label10)
        Me.gbCalcETA.Controls.Add(Me.lblTTG)
        Me.gbCalcETA.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.gbCalcETA.ForeColor = System.Drawing.Color.Blue
        Me.gbCalcETA.Location = New System.Drawing.Point(327, 6)
        Me.gbCalcETA.Name = "gbCalcETA"
        Me.gbCalcETA.Size = New System.Drawing.Size(372, 172)
        Me.gbCalcETA.TabIndex = 52
        Me.gbCalcETA.TabStop = False
        Me.gbCalcETA.Text = "Calculated ETA:"
        '
        'Speed_in_calc
        '
        Me.Speed_in_calc.DecimalPlaces = 1
        Me.Speed_in_calc.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Speed_in_calc.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Speed_in_calc.Location = New System.Drawing.Point(69, 26)
        Me.Speed_in_calc.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.Speed_in_calc.Name = "Speed_in_calc"
        Me.Speed_in_calc.Size = New System.Drawing.Size(80, 28)
        Me.Speed_in_calc.TabIndex = 123
        Me.Speed_in_calc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.trackRPM.Maximum = 1200
        Me.Speed_in_calc.Value = New Decimal(New Integer() {150, 0, 0, 65536})
        '
        'lblSOG_ETA
        '
        Me.lblSOG_ETA.AutoSize = True
        Me.lblSOG_ETA.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblSOG_ETA.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblSOG_ETA.Location = New System.Drawing.Point(14, 31)
        Me.lblSOG_ETA.Name = "lblSOG_ETA"
        Me.lblSOG_ETA.Size = New System.Drawing.Size(54, 18)
        Me.lblSOG_ETA.TabIndex = 122
        Me.lblSOG_ETA.Text = "Speed:"
        '
        'lblMinRPM
        '
        Me.lblMinRPM.BackColor = System.Drawing.SystemColors.Control
        Me.lblMinRPM.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblMinRPM.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblMinRPM.Location = New System.Drawing.Point(334, 140)
        Me.lblMinRPM.Name = "lblMinRPM"
        Me.lblMinRPM.Size = New System.Drawing.Size(32, 17)
        Me.lblMinRPM.TabIndex = 113
        Me.lblMinRPM.Text = "0"
        Me.lblMinRPM.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMaxRPM
        '
        Me.lblMaxRPM.AutoSize = True
        Me.lblMaxRPM.BackColor = System.Drawing.SystemColors.Control
        Me.lblMaxRPM.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblMaxRPM.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblMaxRPM.Location = New System.Drawing.Point(331, 37)
        Me.lblMaxRPM.Name = "lblMaxRPM"
        Me.lblMaxRPM.Size = New System.Drawing.Size(32, 17)
        Me.lblMaxRPM.TabIndex = 112
        Me.lblMaxRPM.Text = "120"
        '
        'lblRPM
        '
        Me.lblRPM.AutoSize = True
        Me.lblRPM.BackColor = System.Drawing.SystemColors.Control
        Me.lblRPM.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblRPM.ForeColor = System.Drawing.Color.Green
        Me.lblRPM.Location = New System.Drawing.Point(293, 19)
        Me.lblRPM.Name = "lblRPM"
        Me.lblRPM.Size = New System.Drawing.Size(16, 18)
        Me.lblRPM.TabIndex = 111
        Me.lblRPM.Text = "0"
        Me.lblRPM.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblRPM, "RPM order")
        '
        'trackRPM
        '
        Me.trackRPM.AutoSize = False
        Me.trackRPM.BackColor = System.Drawing.Color.White
        Me.trackRPM.LargeChange = 1
        Me.trackRPM.Location = New System.Drawing.Point(296, 37)
        Me.trackRPM.Name = "trackRPM"
        Me.trackRPM.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.trackRPM.Size = New System.Drawing.Size(41, 125)
        Me.trackRPM.TabIndex = 108
        Me.trackRPM.TickStyle = System.Windows.Forms.TickStyle.TopLeft
        Me.trackRPM.Value = 700
        '
        'lblETA_UTC
        '
        Me.lblETA_UTC.AutoSize = True
        Me.lblETA_UTC.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblETA_UTC.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.lblETA_UTC.Location = New System.Drawing.Point(73, 141)
        Me.lblETA_UTC.Name = "lblETA_UTC"
        Me.lblETA_UTC.Size = New System.Drawing.Size(0, 17)
        Me.lblETA_UTC.TabIndex = 106
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label48.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label48.Location = New System.Drawing.Point(16, 70)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(53, 24)
        Me.Label48.TabIndex = 100
        Me.Label48.Text = "TTG:"
        Me.ToolTip1.SetToolTip(Me.Label48, "TTG=Distance/Speed")
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label51.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label51.Location = New System.Drawing.Point(15, 117)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(53, 24)
        Me.Label51.TabIndex = 100
        Me.Label51.Text = "ETA:"
        Me.ToolTip1.SetToolTip(Me.Label51, "ETA(LT)=DepTime(UTC)+TTG" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'lblETA
        '
        Me.lblETA.AutoSize = True
        Me.lblETA.BackColor = System.Drawing.SystemColors.Control
        Me.lblETA.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblETA.ForeColor = System.Drawing.Color.Green
        Me.lblETA.Location = New System.Drawing.Point(74, 112)
        Me.lblETA.Name = "lblETA"
        Me.lblETA.Size = New System.Drawing.Size(0, 29)
        Me.lblETA.TabIndex = 44
        Me.lblETA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lblETA, "Expexted time of arrival")
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(334, 65)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(20, 59)
        Me.Label10.TabIndex = 100
        Me.Label10.Text = "RPM"
        '
        'lblTTG
        '
        Me.lblTTG.AutoSize = True
        Me.lblTTG.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lblTTG.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblTTG.ForeColor = System.Drawing.Color.Green
        Me.lblTTG.Location = New System.Drawing.Point(75, 65)
        Me.lblTTG.Name = "lblTTG"
        Me.lblTTG.Size = New System.Drawing.Size(0, 29)
        Me.lblTTG.TabIndex = 42
        Me.lblTTG.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lblTTG, "Running Hours")
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label38.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label38.Location = New System.Drawing.Point(63, 125)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(142, 18)
        Me.Label38.TabIndex = 48
        Me.Label38.Text = "Dep. Date/Time (LT)"
        '
        'dtpDep
        '
        Me.dtpDep.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.dtpDep.CustomFormat = """dd MMM  yyyy"" + ""   "" + ""HH:mm"""
        Me.dtpDep.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.dtpDep.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDep.Location = New System.Drawing.Point(60, 146)
        Me.dtpDep.Name = "dtpDep"
        Me.dtpDep.Size = New System.Drawing.Size(256, 28)
        Me.dtpDep.TabIndex = 1
        Me.dtpDep.Value = New Date(2019, 4, 1, 0, 0, 0, 0)
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label32.Location = New System.Drawing.Point(15, 89)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(104, 18)
        Me.Label32.TabIndex = 41
        Me.Label32.Text = "Distance to go"
        Me.ToolTip1.SetToolTip(Me.Label32, "Distance to go in Nautical Miles")
        '
        'tbDist
        '
        Me.tbDist.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.tbDist.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "Distance", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.tbDist.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.tbDist.ForeColor = System.Drawing.SystemColors.InfoText
        Me.tbDist.Location = New System.Drawing.Point(122, 83)
        Me.tbDist.Name = "tbDist"
        Me.tbDist.Size = New System.Drawing.Size(102, 28)
        Me.tbDist.TabIndex = 0
        Me.tbDist.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.tbDist, "Distance to go in Nautical Miles")
        '
        'tbRoot
        '
        Me.tbRoot.Controls.Add(Me.SplitContainer1)
        Me.tbRoot.Location = New System.Drawing.Point(4, 29)
        Me.tbRoot.Name = "tbRoot"
        Me.tbRoot.Padding = New System.Windows.Forms.Padding(3)
        Me.tbRoot.Size = New System.Drawing.Size(709, 418)
        Me.tbRoot.TabIndex = 9
        Me.tbRoot.Text = " Route"
        Me.tbRoot.UseVisualStyleBackColor = True
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Panel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.dgrRoute)
        Me.SplitContainer1.Panel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.SplitContainer1.Size = New System.Drawing.Size(703, 412)
        Me.SplitContainer1.SplitterDistance = 155
        Me.SplitContainer1.TabIndex = 2
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.tbFromTo)
        Me.SplitContainer2.Panel1.Controls.Add(Me.btnImportFromECDIS)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.rtbECDIS_Plan)
        Me.SplitContainer2.Size = New System.Drawing.Size(703, 155)
        Me.SplitContainer2.SplitterDistance = 231
        Me.SplitContainer2.TabIndex = 4
        '
        'tbFromTo
        '
        Me.tbFromTo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbFromTo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.tbFromTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.tbFromTo.Location = New System.Drawing.Point(0, 78)
        Me.tbFromTo.Multiline = True
        Me.tbFromTo.Name = "tbFromTo"
        Me.tbFromTo.Size = New System.Drawing.Size(231, 77)
        Me.tbFromTo.TabIndex = 3
        Me.tbFromTo.Text = "From-To"
        Me.tbFromTo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnImportFromECDIS
        '
        Me.btnImportFromECDIS.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnImportFromECDIS.Location = New System.Drawing.Point(0, 0)
        Me.btnImportFromECDIS.Name = "btnImportFromECDIS"
        Me.btnImportFromECDIS.Size = New System.Drawing.Size(231, 51)
        Me.btnImportFromECDIS.TabIndex = 1
        Me.btnImportFromECDIS.Text = "Import Route from" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "JRC ECDIS (*.csv)"
        Me.btnImportFromECDIS.UseVisualStyleBackColor = True
        '
        'rtbECDIS_Plan
        '
        Me.rtbECDIS_Plan.BackColor = System.Drawing.SystemColors.Info
        Me.rtbECDIS_Plan.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.rtbECDIS_Plan.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbECDIS_Plan.Location = New System.Drawing.Point(0, 0)
        Me.rtbECDIS_Plan.Name = "rtbECDIS_Plan"
        Me.rtbECDIS_Plan.ReadOnly = True
        Me.rtbECDIS_Plan.Size = New System.Drawing.Size(468, 155)
        Me.rtbECDIS_Plan.TabIndex = 3
        Me.rtbECDIS_Plan.Text = ""
        Me.rtbECDIS_Plan.WordWrap = False
        '
        'dgrRoute
        '
        Me.dgrRoute.AllowUserToAddRows = False
        Me.dgrRoute.AllowUserToDeleteRows = False
        DataGridViewCellStyle27.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dgrRoute.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle27
        Me.dgrRoute.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle28.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle28.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle28.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle28.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle28.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle28.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgrRoute.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle28
        Me.dgrRoute.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle29.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle29.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle29.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle29.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle29.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle29.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgrRoute.DefaultCellStyle = DataGridViewCellStyle29
        Me.dgrRoute.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgrRoute.Location = New System.Drawing.Point(0, 0)
        Me.dgrRoute.Name = "dgrRoute"
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle30.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle30.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle30.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle30.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle30.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle30.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgrRoute.RowHeadersDefaultCellStyle = DataGridViewCellStyle30
        Me.dgrRoute.RowHeadersVisible = False
        Me.dgrRoute.RowTemplate.Height = 24
        Me.dgrRoute.Size = New System.Drawing.Size(703, 253)
        Me.dgrRoute.TabIndex = 0
        '
        'tbpGPS
        '
        Me.tbpGPS.BackColor = System.Drawing.Color.White
        Me.tbpGPS.Controls.Add(Me.ListBox1)
        Me.tbpGPS.Controls.Add(Me.picHideList)
        Me.tbpGPS.Controls.Add(Me.picShowList)
        Me.tbpGPS.Controls.Add(Me.chkCheckSum)
        Me.tbpGPS.Controls.Add(Me.Label34)
        Me.tbpGPS.Controls.Add(Me.gbGPSData)
        Me.tbpGPS.Controls.Add(Me.lblOpenInfo)
        Me.tbpGPS.Controls.Add(Me.gbPortSettings)
        Me.tbpGPS.Controls.Add(Me.cbPortNames)
        Me.tbpGPS.Controls.Add(Me.Label57)
        Me.tbpGPS.Controls.Add(Me.cmdOpenClosePort)
        Me.tbpGPS.Controls.Add(Me.lbl_UTC)
        Me.tbpGPS.Controls.Add(Me.lblDate)
        Me.tbpGPS.Controls.Add(Me.lblDevice)
        Me.tbpGPS.Controls.Add(Me.lblReciveData)
        Me.tbpGPS.Location = New System.Drawing.Point(4, 29)
        Me.tbpGPS.Name = "tbpGPS"
        Me.tbpGPS.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpGPS.Size = New System.Drawing.Size(709, 418)
        Me.tbpGPS.TabIndex = 8
        Me.tbpGPS.Text = " GPS/AIS "
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 20
        Me.ListBox1.Location = New System.Drawing.Point(17, 38)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(74, 24)
        Me.ListBox1.TabIndex = 116
        Me.ListBox1.Visible = False
        '
        'picHideList
        '
        Me.picHideList.BackgroundImage = CType(resources.GetObject("picHideList.BackgroundImage"), System.Drawing.Image)
        Me.picHideList.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picHideList.Location = New System.Drawing.Point(51, 384)
        Me.picHideList.Name = "picHideList"
        Me.picHideList.Size = New System.Drawing.Size(29, 29)
        Me.picHideList.TabIndex = 115
        Me.picHideList.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picHideList, "Hide Recieved Data list")
        '
        'picShowList
        '
        Me.picShowList.BackgroundImage = CType(resources.GetObject("picShowList.BackgroundImage"), System.Drawing.Image)
        Me.picShowList.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picShowList.Location = New System.Drawing.Point(6, 384)
        Me.picShowList.Name = "picShowList"
        Me.picShowList.Size = New System.Drawing.Size(29, 29)
        Me.picShowList.TabIndex = 114
        Me.picShowList.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picShowList, "Show Recieved data list")
        '
        'chkCheckSum
        '
        Me.chkCheckSum.AutoSize = True
        Me.chkCheckSum.BackColor = System.Drawing.Color.Transparent
        Me.chkCheckSum.Checked = True
        Me.chkCheckSum.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCheckSum.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.chkCheckSum.Location = New System.Drawing.Point(14, 353)
        Me.chkCheckSum.Name = "chkCheckSum"
        Me.chkCheckSum.Size = New System.Drawing.Size(144, 21)
        Me.chkCheckSum.TabIndex = 113
        Me.chkCheckSum.Text = "Control Checksum"
        Me.chkCheckSum.UseVisualStyleBackColor = False
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label34.Location = New System.Drawing.Point(325, 38)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(0, 17)
        Me.Label34.TabIndex = 104
        '
        'gbGPSData
        '
        Me.gbGPSData.Controls.Add(Me.lblDest)
        Me.gbGPSData.Controls.Add(Me.lblVesselName)
        Me.gbGPSData.Controls.Add(Me.Label36)
        Me.gbGPSData.Controls.Add(Me.lblMMSI)
        Me.gbGPSData.Controls.Add(Me.lblHDG)
        Me.gbGPSData.Controls.Add(Me.lblROT)
        Me.gbGPSData.Controls.Add(Me.lblCOG)
        Me.gbGPSData.Controls.Add(Me.lblSOG)
        Me.gbGPSData.Controls.Add(Me.lblLongitude)
        Me.gbGPSData.Controls.Add(Me.lblLatitude)
        Me.gbGPSData.Controls.Add(Me.lblHDGE)
        Me.gbGPSData.Controls.Add(Me.lblROTE)
        Me.gbGPSData.Controls.Add(Me.lblMMSIE)
        Me.gbGPSData.Controls.Add(Me.lblPosAcc)
        Me.gbGPSData.Controls.Add(Me.lblNavStatus)
        Me.gbGPSData.Controls.Add(Me.lblCOGE)
        Me.gbGPSData.Controls.Add(Me.lblLatitudeE)
        Me.gbGPSData.Controls.Add(Me.lblSOGE)
        Me.gbGPSData.Controls.Add(Me.lblLongitudeE)
        Me.gbGPSData.Location = New System.Drawing.Point(360, 38)
        Me.gbGPSData.Name = "gbGPSData"
        Me.gbGPSData.Size = New System.Drawing.Size(330, 373)
        Me.gbGPSData.TabIndex = 112
        Me.gbGPSData.TabStop = False
        '
        'lblDest
        '
        Me.lblDest.AutoSize = True
        Me.lblDest.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblDest.Location = New System.Drawing.Point(103, 346)
        Me.lblDest.Name = "lblDest"
        Me.lblDest.Size = New System.Drawing.Size(60, 17)
        Me.lblDest.TabIndex = 126
        Me.lblDest.Text = "............."
        '
        'lblVesselName
        '
        Me.lblVesselName.AutoSize = True
        Me.lblVesselName.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblVesselName.Location = New System.Drawing.Point(14, 17)
        Me.lblVesselName.Name = "lblVesselName"
        Me.lblVesselName.Size = New System.Drawing.Size(28, 17)
        Me.lblVesselName.TabIndex = 102
        Me.lblVesselName.Text = "....."
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label36.Location = New System.Drawing.Point(6, 346)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(83, 17)
        Me.Label36.TabIndex = 125
        Me.Label36.Text = "Destination:"
        '
        'lblMMSI
        '
        Me.lblMMSI.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblMMSI.Location = New System.Drawing.Point(106, 287)
        Me.lblMMSI.Name = "lblMMSI"
        Me.lblMMSI.Size = New System.Drawing.Size(205, 20)
        Me.lblMMSI.TabIndex = 124
        Me.lblMMSI.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblHDG
        '
        Me.lblHDG.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblHDG.Font = New System.Drawing.Font("Arial Rounded MT Bold", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHDG.Location = New System.Drawing.Point(106, 247)
        Me.lblHDG.Name = "lblHDG"
        Me.lblHDG.Size = New System.Drawing.Size(205, 28)
        Me.lblHDG.TabIndex = 123
        Me.lblHDG.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblROT
        '
        Me.lblROT.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblROT.Font = New System.Drawing.Font("Arial Rounded MT Bold", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblROT.Location = New System.Drawing.Point(106, 207)
        Me.lblROT.Name = "lblROT"
        Me.lblROT.Size = New System.Drawing.Size(205, 28)
        Me.lblROT.TabIndex = 122
        Me.lblROT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCOG
        '
        Me.lblCOG.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblCOG.Font = New System.Drawing.Font("Arial Rounded MT Bold", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCOG.Location = New System.Drawing.Point(106, 167)
        Me.lblCOG.Name = "lblCOG"
        Me.lblCOG.Size = New System.Drawing.Size(205, 28)
        Me.lblCOG.TabIndex = 121
        Me.lblCOG.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSOG
        '
        Me.lblSOG.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblSOG.Font = New System.Drawing.Font("Arial Rounded MT Bold", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSOG.Location = New System.Drawing.Point(106, 127)
        Me.lblSOG.Name = "lblSOG"
        Me.lblSOG.Size = New System.Drawing.Size(205, 28)
        Me.lblSOG.TabIndex = 120
        Me.lblSOG.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLongitude
        '
        Me.lblLongitude.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblLongitude.Font = New System.Drawing.Font("Arial Rounded MT Bold", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLongitude.Location = New System.Drawing.Point(106, 87)
        Me.lblLongitude.Name = "lblLongitude"
        Me.lblLongitude.Size = New System.Drawing.Size(205, 28)
        Me.lblLongitude.TabIndex = 119
        Me.lblLongitude.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLatitude
        '
        Me.lblLatitude.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblLatitude.Font = New System.Drawing.Font("Arial Rounded MT Bold", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLatitude.Location = New System.Drawing.Point(106, 47)
        Me.lblLatitude.Name = "lblLatitude"
        Me.lblLatitude.Size = New System.Drawing.Size(205, 28)
        Me.lblLatitude.TabIndex = 118
        Me.lblLatitude.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblHDGE
        '
        Me.lblHDGE.AutoSize = True
        Me.lblHDGE.Font = New System.Drawing.Font("Arial Rounded MT Bold", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHDGE.Location = New System.Drawing.Point(9, 247)
        Me.lblHDGE.Name = "lblHDGE"
        Me.lblHDGE.Size = New System.Drawing.Size(75, 28)
        Me.lblHDGE.TabIndex = 117
        Me.lblHDGE.Text = "HDG:"
        '
        'lblROTE
        '
        Me.lblROTE.AutoSize = True
        Me.lblROTE.Font = New System.Drawing.Font("Arial Rounded MT Bold", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblROTE.Location = New System.Drawing.Point(9, 207)
        Me.lblROTE.Name = "lblROTE"
        Me.lblROTE.Size = New System.Drawing.Size(71, 28)
        Me.lblROTE.TabIndex = 116
        Me.lblROTE.Text = "ROT:"
        '
        'lblMMSIE
        '
        Me.lblMMSIE.AutoSize = True
        Me.lblMMSIE.Location = New System.Drawing.Point(10, 287)
        Me.lblMMSIE.Name = "lblMMSIE"
        Me.lblMMSIE.Size = New System.Drawing.Size(52, 20)
        Me.lblMMSIE.TabIndex = 115
        Me.lblMMSIE.Text = "MMSI"
        '
        'lblPosAcc
        '
        Me.lblPosAcc.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPosAcc.AutoSize = True
        Me.lblPosAcc.BackColor = System.Drawing.Color.PaleGreen
        Me.lblPosAcc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPosAcc.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblPosAcc.Location = New System.Drawing.Point(269, 346)
        Me.lblPosAcc.Name = "lblPosAcc"
        Me.lblPosAcc.Size = New System.Drawing.Size(42, 19)
        Me.lblPosAcc.TabIndex = 114
        Me.lblPosAcc.Text = "........"
        Me.lblPosAcc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.lblPosAcc, "Position Accuracy")
        '
        'lblNavStatus
        '
        Me.lblNavStatus.AutoSize = True
        Me.lblNavStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblNavStatus.Location = New System.Drawing.Point(6, 320)
        Me.lblNavStatus.Name = "lblNavStatus"
        Me.lblNavStatus.Size = New System.Drawing.Size(85, 17)
        Me.lblNavStatus.TabIndex = 113
        Me.lblNavStatus.Text = "Nav. Status:"
        '
        'lblCOGE
        '
        Me.lblCOGE.AutoSize = True
        Me.lblCOGE.BackColor = System.Drawing.Color.White
        Me.lblCOGE.Font = New System.Drawing.Font("Arial Rounded MT Bold", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCOGE.Location = New System.Drawing.Point(9, 167)
        Me.lblCOGE.Name = "lblCOGE"
        Me.lblCOGE.Size = New System.Drawing.Size(76, 28)
        Me.lblCOGE.TabIndex = 111
        Me.lblCOGE.Text = "COG:"
        Me.lblCOGE.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblLatitudeE
        '
        Me.lblLatitudeE.AutoSize = True
        Me.lblLatitudeE.BackColor = System.Drawing.Color.White
        Me.lblLatitudeE.Font = New System.Drawing.Font("Arial Rounded MT Bold", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLatitudeE.Location = New System.Drawing.Point(9, 47)
        Me.lblLatitudeE.Name = "lblLatitudeE"
        Me.lblLatitudeE.Size = New System.Drawing.Size(66, 28)
        Me.lblLatitudeE.TabIndex = 21
        Me.lblLatitudeE.Text = "LAT:"
        Me.lblLatitudeE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSOGE
        '
        Me.lblSOGE.AutoSize = True
        Me.lblSOGE.BackColor = System.Drawing.Color.White
        Me.lblSOGE.Font = New System.Drawing.Font("Arial Rounded MT Bold", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSOGE.Location = New System.Drawing.Point(9, 127)
        Me.lblSOGE.Name = "lblSOGE"
        Me.lblSOGE.Size = New System.Drawing.Size(74, 28)
        Me.lblSOGE.TabIndex = 24
        Me.lblSOGE.Text = "SOG:"
        Me.lblSOGE.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblLongitudeE
        '
        Me.lblLongitudeE.AutoSize = True
        Me.lblLongitudeE.BackColor = System.Drawing.Color.White
        Me.lblLongitudeE.Font = New System.Drawing.Font("Arial Rounded MT Bold", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLongitudeE.Location = New System.Drawing.Point(9, 87)
        Me.lblLongitudeE.Name = "lblLongitudeE"
        Me.lblLongitudeE.Size = New System.Drawing.Size(71, 28)
        Me.lblLongitudeE.TabIndex = 22
        Me.lblLongitudeE.Text = "LON:"
        Me.lblLongitudeE.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblOpenInfo
        '
        Me.lblOpenInfo.AutoSize = True
        Me.lblOpenInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblOpenInfo.Location = New System.Drawing.Point(210, 41)
        Me.lblOpenInfo.Name = "lblOpenInfo"
        Me.lblOpenInfo.Size = New System.Drawing.Size(133, 17)
        Me.lblOpenInfo.TabIndex = 19
        Me.lblOpenInfo.Text = "Serial Port is closed"
        '
        'gbPortSettings
        '
        Me.gbPortSettings.Controls.Add(Me.Label25)
        Me.gbPortSettings.Controls.Add(Me.Label49)
        Me.gbPortSettings.Controls.Add(Me.tbReadTimeOut)
        Me.gbPortSettings.Controls.Add(Me.Label52)
        Me.gbPortSettings.Controls.Add(Me.cbHandsShake)
        Me.gbPortSettings.Controls.Add(Me.Label53)
        Me.gbPortSettings.Controls.Add(Me.cbStopBits)
        Me.gbPortSettings.Controls.Add(Me.Label54)
        Me.gbPortSettings.Controls.Add(Me.Label55)
        Me.gbPortSettings.Controls.Add(Me.cbParity)
        Me.gbPortSettings.Controls.Add(Me.Label56)
        Me.gbPortSettings.Controls.Add(Me.cbBoudRate)
        Me.gbPortSettings.Controls.Add(Me.tbDataBits)
        Me.gbPortSettings.Enabled = False
        Me.gbPortSettings.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.gbPortSettings.Location = New System.Drawing.Point(14, 73)
        Me.gbPortSettings.Name = "gbPortSettings"
        Me.gbPortSettings.Size = New System.Drawing.Size(332, 256)
        Me.gbPortSettings.TabIndex = 18
        Me.gbPortSettings.TabStop = False
        Me.gbPortSettings.Text = "Port Settings:"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(14, 142)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(69, 17)
        Me.Label25.TabIndex = 18
        Me.Label25.Text = "Data Bits:"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(238, 223)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(26, 17)
        Me.Label49.TabIndex = 17
        Me.Label49.Text = "ms"
        '
        'tbReadTimeOut
        '
        Me.tbReadTimeOut.BackColor = System.Drawing.Color.Gainsboro
        Me.tbReadTimeOut.Location = New System.Drawing.Point(154, 220)
        Me.tbReadTimeOut.Name = "tbReadTimeOut"
        Me.tbReadTimeOut.Size = New System.Drawing.Size(79, 22)
        Me.tbReadTimeOut.TabIndex = 16
        Me.tbReadTimeOut.Text = "1000"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(14, 223)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(105, 17)
        Me.Label52.TabIndex = 15
        Me.Label52.Text = "Read Time out:"
        '
        'cbHandsShake
        '
        Me.cbHandsShake.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbHandsShake.FormattingEnabled = True
        Me.cbHandsShake.Location = New System.Drawing.Point(154, 177)
        Me.cbHandsShake.Name = "cbHandsShake"
        Me.cbHandsShake.Size = New System.Drawing.Size(157, 24)
        Me.cbHandsShake.TabIndex = 14
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(14, 180)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(97, 17)
        Me.Label53.TabIndex = 13
        Me.Label53.Text = "Hands Shake:"
        '
        'cbStopBits
        '
        Me.cbStopBits.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbStopBits.FormattingEnabled = True
        Me.cbStopBits.Location = New System.Drawing.Point(154, 98)
        Me.cbStopBits.Name = "cbStopBits"
        Me.cbStopBits.Size = New System.Drawing.Size(111, 24)
        Me.cbStopBits.TabIndex = 12
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(14, 101)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(67, 17)
        Me.Label54.TabIndex = 11
        Me.Label54.Text = "Stop bits:"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(14, 63)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(48, 17)
        Me.Label55.TabIndex = 10
        Me.Label55.Text = "Parity:"
        '
        'cbParity
        '
        Me.cbParity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbParity.FormattingEnabled = True
        Me.cbParity.Location = New System.Drawing.Point(154, 60)
        Me.cbParity.Name = "cbParity"
        Me.cbParity.Size = New System.Drawing.Size(111, 24)
        Me.cbParity.TabIndex = 9
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(14, 25)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(110, 17)
        Me.Label56.TabIndex = 8
        Me.Label56.Text = "Bits per second:"
        '
        'cbBoudRate
        '
        Me.cbBoudRate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbBoudRate.FormattingEnabled = True
        Me.cbBoudRate.Items.AddRange(New Object() {"300", "600", "1200", "1800", "2400", "4800", "9600", "14400", "19200", "38400", "57600"})
        Me.cbBoudRate.Location = New System.Drawing.Point(154, 22)
        Me.cbBoudRate.Name = "cbBoudRate"
        Me.cbBoudRate.Size = New System.Drawing.Size(111, 24)
        Me.cbBoudRate.TabIndex = 2
        '
        'tbDataBits
        '
        Me.tbDataBits.BackColor = System.Drawing.Color.Gainsboro
        Me.tbDataBits.Location = New System.Drawing.Point(154, 139)
        Me.tbDataBits.Name = "tbDataBits"
        Me.tbDataBits.Size = New System.Drawing.Size(79, 22)
        Me.tbDataBits.TabIndex = 19
        Me.tbDataBits.Text = "8"
        '
        'cbPortNames
        '
        Me.cbPortNames.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPortNames.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.cbPortNames.FormattingEnabled = True
        Me.cbPortNames.Location = New System.Drawing.Point(213, 10)
        Me.cbPortNames.Name = "cbPortNames"
        Me.cbPortNames.Size = New System.Drawing.Size(111, 24)
        Me.cbPortNames.TabIndex = 16
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label57.Location = New System.Drawing.Point(73, 13)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(127, 17)
        Me.Label57.TabIndex = 17
        Me.Label57.Text = "COM Port Number:"
        '
        'cmdOpenClosePort
        '
        Me.cmdOpenClosePort.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.cmdOpenClosePort.Location = New System.Drawing.Point(187, 346)
        Me.cmdOpenClosePort.Name = "cmdOpenClosePort"
        Me.cmdOpenClosePort.Size = New System.Drawing.Size(159, 28)
        Me.cmdOpenClosePort.TabIndex = 1
        Me.cmdOpenClosePort.Text = "Open port..."
        Me.cmdOpenClosePort.UseVisualStyleBackColor = True
        '
        'lbl_UTC
        '
        Me.lbl_UTC.AutoSize = True
        Me.lbl_UTC.Location = New System.Drawing.Point(585, 15)
        Me.lbl_UTC.Name = "lbl_UTC"
        Me.lbl_UTC.Size = New System.Drawing.Size(0, 20)
        Me.lbl_UTC.TabIndex = 26
        '
        'lblDate
        '
        Me.lblDate.AutoSize = True
        Me.lblDate.Location = New System.Drawing.Point(449, 12)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(50, 20)
        Me.lblDate.TabIndex = 112
        Me.lblDate.Text = "Date:"
        '
        'lblDevice
        '
        Me.lblDevice.AutoSize = True
        Me.lblDevice.BackColor = System.Drawing.Color.PaleGreen
        Me.lblDevice.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblDevice.Location = New System.Drawing.Point(388, 15)
        Me.lblDevice.Name = "lblDevice"
        Me.lblDevice.Size = New System.Drawing.Size(20, 17)
        Me.lblDevice.TabIndex = 25
        Me.lblDevice.Text = "..."
        Me.ToolTip1.SetToolTip(Me.lblDevice, "Connected Device")
        '
        'lblReciveData
        '
        Me.lblReciveData.BackColor = System.Drawing.SystemColors.Menu
    End Sub

End Class
