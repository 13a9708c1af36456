Option Strict On
Imports System.Math

Partial Public Class Form2
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeConsumptionDistanceLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form2))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        '
        'lblReciveData
        '
        Me.lblReciveData.Location = New System.Drawing.Point(364, 15)
        Me.lblReciveData.Name = "lblReciveData"
        Me.lblReciveData.Size = New System.Drawing.Size(16, 16)
        Me.lblReciveData.TabIndex = 110
        Me.ToolTip1.SetToolTip(Me.lblReciveData, "Recieve data indicator")
        '
        'tbConsum
        '
        Me.tbConsum.Controls.Add(Me.tbSubConsum)
        Me.tbConsum.Location = New System.Drawing.Point(4, 29)
        Me.tbConsum.Name = "tbConsum"
        Me.tbConsum.Padding = New System.Windows.Forms.Padding(3)
        Me.tbConsum.Size = New System.Drawing.Size(709, 418)
        Me.tbConsum.TabIndex = 10
        Me.tbConsum.Text = "Consum"
        Me.tbConsum.UseVisualStyleBackColor = True
        '
        'tbSubConsum
        '
        Me.tbSubConsum.Controls.Add(Me.tbSubSett)
        Me.tbSubConsum.Controls.Add(Me.tbSubMetod1)
        Me.tbSubConsum.Controls.Add(Me.tbExpected_2)
        Me.tbSubConsum.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbSubConsum.Location = New System.Drawing.Point(3, 3)
        Me.tbSubConsum.Name = "tbSubConsum"
        Me.tbSubConsum.SelectedIndex = 0
        Me.tbSubConsum.Size = New System.Drawing.Size(703, 412)
        Me.tbSubConsum.TabIndex = 0
        '
        'tbSubSett
        '
        Me.tbSubSett.Controls.Add(Me.GroupBox2)
        Me.tbSubSett.Controls.Add(Me.cbOther)
        Me.tbSubSett.Controls.Add(Me.gbLNG)
        Me.tbSubSett.Controls.Add(Me.gbMGO)
        Me.tbSubSett.Controls.Add(Me.gbLFO)
        Me.tbSubSett.Controls.Add(Me.gbULSFO)
        Me.tbSubSett.Controls.Add(Me.gbEngine)
        Me.tbSubSett.Location = New System.Drawing.Point(4, 29)
        Me.tbSubSett.Name = "tbSubSett"
        Me.tbSubSett.Padding = New System.Windows.Forms.Padding(3)
        Me.tbSubSett.Size = New System.Drawing.Size(695, 379)
        Me.tbSubSett.TabIndex = 0
        Me.tbSubSett.Text = "Main Settings"
        Me.tbSubSett.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.trbSlipRef)
        Me.GroupBox2.Controls.Add(Me.lblSlipRef)
        Me.GroupBox2.Location = New System.Drawing.Point(543, 15)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(138, 166)
        Me.GroupBox2.TabIndex = 20
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Slip Reference:"
        '
        'trbSlipRef
        '
        Me.trbSlipRef.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.trbSlipRef.Location = New System.Drawing.Point(75, 23)
        Me.trbSlipRef.Maximum = 150
        Me.trbSlipRef.Minimum = 10
        Me.trbSlipRef.Name = "trbSlipRef"
        Me.trbSlipRef.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.trbSlipRef.Size = New System.Drawing.Size(56, 137)
        Me.trbSlipRef.TabIndex = 18
        Me.trbSlipRef.TickStyle = System.Windows.Forms.TickStyle.TopLeft
        Me.trbSlipRef.Value = 85
        '
        'lblSlipRef
        '
        Me.lblSlipRef.AutoSize = True
        Me.lblSlipRef.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblSlipRef.Location = New System.Drawing.Point(28, 72)
        Me.lblSlipRef.Name = "lblSlipRef"
        Me.lblSlipRef.Size = New System.Drawing.Size(0, 20)
        Me.lblSlipRef.TabIndex = 17
        Me.lblSlipRef.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbOther
        '
        Me.cbOther.BackColor = System.Drawing.Color.Snow
        Me.cbOther.Controls.Add(Me.Label81)
        Me.cbOther.Controls.Add(Me.Label74)
        Me.cbOther.Controls.Add(Me.Label75)
        Me.cbOther.Controls.Add(Me.tbNetSpecEn_5)
        Me.cbOther.Controls.Add(Me.tbSfoc_5)
        Me.cbOther.Controls.Add(Me.Label76)
        Me.cbOther.Location = New System.Drawing.Point(278, 251)
        Me.cbOther.Name = "cbOther"
        Me.cbOther.Size = New System.Drawing.Size(255, 111)
        Me.cbOther.TabIndex = 16
        Me.cbOther.TabStop = False
        Me.cbOther.Text = "Other"
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(188, 76)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(43, 20)
        Me.Label81.TabIndex = 12
        Me.Label81.Text = "g/kw"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(55, 76)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(55, 20)
        Me.Label74.TabIndex = 10
        Me.Label74.Text = "SFOC"
        '
        'Label75
        '
        Me.Label75.Location = New System.Drawing.Point(4, 23)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(109, 48)
        Me.Label75.TabIndex = 5
        Me.Label75.Text = "Net Specific Energy"
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tbNetSpecEn_5
        '
        Me.tbNetSpecEn_5.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "NetSpecEn_5", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.tbNetSpecEn_5.Location = New System.Drawing.Point(119, 34)
        Me.tbNetSpecEn_5.Name = "tbNetSpecEn_5"
        Me.tbNetSpecEn_5.Size = New System.Drawing.Size(64, 27)
        Me.tbNetSpecEn_5.TabIndex = 6
        Me.tbNetSpecEn_5.Text = My.MySettings.Default.NetSpecEn_5
        Me.tbNetSpecEn_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbSfoc_5
        '
        Me.tbSfoc_5.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "SFOC_5", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.tbSfoc_5.Location = New System.Drawing.Point(119, 73)
        Me.tbSfoc_5.Name = "tbSfoc_5"
        Me.tbSfoc_5.Size = New System.Drawing.Size(64, 27)
        Me.tbSfoc_5.TabIndex = 9
        Me.tbSfoc_5.Text = My.MySettings.Default.SFOC_5
        Me.tbSfoc_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(188, 37)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(49, 20)
        Me.Label76.TabIndex = 7
        Me.Label76.Text = "Mj/kg"
        '
        'gbLNG
        '
        Me.gbLNG.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.gbLNG.Controls.Add(Me.Label80)
        Me.gbLNG.Controls.Add(Me.Label73)
        Me.gbLNG.Controls.Add(Me.Label71)
        Me.gbLNG.Controls.Add(Me.tbNetSpecEn_4)
        Me.gbLNG.Controls.Add(Me.tbSfoc_4)
        Me.gbLNG.Controls.Add(Me.Label72)
        Me.gbLNG.Location = New System.Drawing.Point(278, 134)
        Me.gbLNG.Name = "gbLNG"
        Me.gbLNG.Size = New System.Drawing.Size(255, 111)
        Me.gbLNG.TabIndex = 15
        Me.gbLNG.TabStop = False
        Me.gbLNG.Text = "LNG"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(188, 76)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(43, 20)
        Me.Label80.TabIndex = 12
        Me.Label80.Text = "g/kw"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(55, 76)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(55, 20)
        Me.Label73.TabIndex = 10
        Me.Label73.Text = "SFOC"
        '
        'Label71
        '
        Me.Label71.Location = New System.Drawing.Point(4, 23)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(109, 48)
        Me.Label71.TabIndex = 5
        Me.Label71.Text = "Net Specific Energy"
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tbNetSpecEn_4
        '
        Me.tbNetSpecEn_4.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "NetSpecEn_4", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.tbNetSpecEn_4.Location = New System.Drawing.Point(119, 34)
        Me.tbNetSpecEn_4.Name = "tbNetSpecEn_4"
        Me.tbNetSpecEn_4.Size = New System.Drawing.Size(64, 27)
        Me.tbNetSpecEn_4.TabIndex = 6
        Me.tbNetSpecEn_4.Text = My.MySettings.Default.NetSpecEn_4
        Me.tbNetSpecEn_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbSfoc_4
        '
        Me.tbSfoc_4.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "Sfoc_4", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.tbSfoc_4.Location = New System.Drawing.Point(119, 73)
        Me.tbSfoc_4.Name = "tbSfoc_4"
        Me.tbSfoc_4.Size = New System.Drawing.Size(64, 27)
        Me.tbSfoc_4.TabIndex = 9
        Me.tbSfoc_4.Text = My.MySettings.Default.Sfoc_4
        Me.tbSfoc_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(188, 37)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(49, 20)
        Me.Label72.TabIndex = 7
        Me.Label72.Text = "Mj/kg"
        '
        'gbMGO
        '
        Me.gbMGO.BackColor = System.Drawing.Color.Honeydew
        Me.gbMGO.Controls.Add(Me.Label79)
        Me.gbMGO.Controls.Add(Me.Label70)
        Me.gbMGO.Controls.Add(Me.Label68)
        Me.gbMGO.Controls.Add(Me.tbNetSpecEn_3)
        Me.gbMGO.Controls.Add(Me.tbSfoc_3)
        Me.gbMGO.Controls.Add(Me.Label69)
        Me.gbMGO.Location = New System.Drawing.Point(278, 15)
        Me.gbMGO.Name = "gbMGO"
        Me.gbMGO.Size = New System.Drawing.Size(255, 111)
        Me.gbMGO.TabIndex = 14
        Me.gbMGO.TabStop = False
        Me.gbMGO.Text = "M.G.O."
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(189, 77)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(43, 20)
        Me.Label79.TabIndex = 12
        Me.Label79.Text = "g/kw"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(54, 77)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(55, 20)
        Me.Label70.TabIndex = 10
        Me.Label70.Text = "SFOC"
        '
        'Label68
        '
        Me.Label68.Location = New System.Drawing.Point(5, 23)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(109, 48)
        Me.Label68.TabIndex = 5
        Me.Label68.Text = "Net Specific Energy"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tbNetSpecEn_3
        '
        Me.tbNetSpecEn_3.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "NetSpecEn_3", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.tbNetSpecEn_3.Location = New System.Drawing.Point(120, 34)
        Me.tbNetSpecEn_3.Name = "tbNetSpecEn_3"
        Me.tbNetSpecEn_3.Size = New System.Drawing.Size(65, 27)
        Me.tbNetSpecEn_3.TabIndex = 6
        Me.tbNetSpecEn_3.Text = My.MySettings.Default.NetSpecEn_3
        Me.tbNetSpecEn_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbSfoc_3
        '
        Me.tbSfoc_3.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "Sfoc_3", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.tbSfoc_3.Location = New System.Drawing.Point(120, 74)
        Me.tbSfoc_3.Name = "tbSfoc_3"
        Me.tbSfoc_3.Size = New System.Drawing.Size(65, 27)
        Me.tbSfoc_3.TabIndex = 9
        Me.tbSfoc_3.Text = My.MySettings.Default.Sfoc_3
        Me.tbSfoc_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(189, 37)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(49, 20)
        Me.Label69.TabIndex = 7
        Me.Label69.Text = "Mj/kg"
        '
        'gbLFO
        '
        Me.gbLFO.BackColor = System.Drawing.Color.Tan
        Me.gbLFO.Controls.Add(Me.Label77)
        Me.gbLFO.Controls.Add(Me.Label67)
        Me.gbLFO.Controls.Add(Me.Label65)
        Me.gbLFO.Controls.Add(Me.tbNetSpecEn_1)
        Me.gbLFO.Controls.Add(Me.tbSfoc_1)
        Me.gbLFO.Controls.Add(Me.Label66)
        Me.gbLFO.Location = New System.Drawing.Point(11, 132)
        Me.gbLFO.Name = "gbLFO"
        Me.gbLFO.Size = New System.Drawing.Size(255, 111)
        Me.gbLFO.TabIndex = 13
        Me.gbLFO.TabStop = False
        Me.gbLFO.Text = "L.F.O."
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(191, 76)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(43, 20)
        Me.Label77.TabIndex = 11
        Me.Label77.Text = "g/kw"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(57, 76)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(55, 20)
        Me.Label67.TabIndex = 10
        Me.Label67.Text = "SFOC"
        '
        'Label65
        '
        Me.Label65.Location = New System.Drawing.Point(7, 23)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(109, 48)
        Me.Label65.TabIndex = 5
        Me.Label65.Text = "Net Specific Energy"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tbNetSpecEn_1
        '
        Me.tbNetSpecEn_1.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "NetSpecEn_1", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.tbNetSpecEn_1.Location = New System.Drawing.Point(122, 34)
        Me.tbNetSpecEn_1.Name = "tbNetSpecEn_1"
        Me.tbNetSpecEn_1.Size = New System.Drawing.Size(64, 27)
        Me.tbNetSpecEn_1.TabIndex = 6
        Me.tbNetSpecEn_1.Text = My.MySettings.Default.NetSpecEn_1
        Me.tbNetSpecEn_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbSfoc_1
        '
        Me.tbSfoc_1.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "SFOC_1", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.tbSfoc_1.Location = New System.Drawing.Point(122, 73)
        Me.tbSfoc_1.Name = "tbSfoc_1"
        Me.tbSfoc_1.Size = New System.Drawing.Size(64, 27)
        Me.tbSfoc_1.TabIndex = 9
        Me.tbSfoc_1.Text = My.MySettings.Default.SFOC_1
        Me.tbSfoc_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(191, 37)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(49, 20)
        Me.Label66.TabIndex = 7
        Me.Label66.Text = "Mj/kg"
        '
        'gbULSFO
        '
        Me.gbULSFO.BackColor = System.Drawing.Color.Wheat
        Me.gbULSFO.Controls.Add(Me.Label78)
        Me.gbULSFO.Controls.Add(Me.Label46)
        Me.gbULSFO.Controls.Add(Me.tbNetSpecEn_2)
        Me.gbULSFO.Controls.Add(Me.tbSfoc_2)
        Me.gbULSFO.Controls.Add(Me.Label61)
        Me.gbULSFO.Controls.Add(Me.Label64)
        Me.gbULSFO.Location = New System.Drawing.Point(9, 249)
        Me.gbULSFO.Name = "gbULSFO"
        Me.gbULSFO.Size = New System.Drawing.Size(255, 111)
        Me.gbULSFO.TabIndex = 12
        Me.gbULSFO.TabStop = False
        Me.gbULSFO.Text = "U.L.S.F.O."
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(194, 77)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(43, 20)
        Me.Label78.TabIndex = 12
        Me.Label78.Text = "g/kw"
        '
        'Label46
        '
        Me.Label46.Location = New System.Drawing.Point(5, 23)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(109, 48)
        Me.Label46.TabIndex = 5
        Me.Label46.Text = "Net Specific Energy"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tbNetSpecEn_2
        '
        Me.tbNetSpecEn_2.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "NetSpecEn_2", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.tbNetSpecEn_2.Location = New System.Drawing.Point(120, 34)
        Me.tbNetSpecEn_2.Name = "tbNetSpecEn_2"
        Me.tbNetSpecEn_2.Size = New System.Drawing.Size(68, 27)
        Me.tbNetSpecEn_2.TabIndex = 6
        Me.tbNetSpecEn_2.Text = My.MySettings.Default.NetSpecEn_2
        Me.tbNetSpecEn_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbSfoc_2
        '
        Me.tbSfoc_2.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "SFOC_2", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.tbSfoc_2.Location = New System.Drawing.Point(120, 74)
        Me.tbSfoc_2.Name = "tbSfoc_2"
        Me.tbSfoc_2.Size = New System.Drawing.Size(68, 27)
        Me.tbSfoc_2.TabIndex = 9
        Me.tbSfoc_2.Text = My.MySettings.Default.SFOC_2
        Me.tbSfoc_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(194, 37)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(49, 20)
        Me.Label61.TabIndex = 7
        Me.Label61.Text = "Mj/kg"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(54, 77)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(55, 20)
        Me.Label64.TabIndex = 8
        Me.Label64.Text = "SFOC"
        '
        'gbEngine
        '
        Me.gbEngine.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gbEngine.Controls.Add(Me.nmMaxRPM)
        Me.gbEngine.Controls.Add(Me.Label7)
        Me.gbEngine.Controls.Add(Me.Label11)
        Me.gbEngine.Controls.Add(Me.tbMCR)
        Me.gbEngine.Controls.Add(Me.Label33)
        Me.gbEngine.Location = New System.Drawing.Point(11, 15)
        Me.gbEngine.Name = "gbEngine"
        Me.gbEngine.Size = New System.Drawing.Size(255, 111)
        Me.gbEngine.TabIndex = 11
        Me.gbEngine.TabStop = False
        Me.gbEngine.Text = "Engine"
        '
        'nmMaxRPM
        '
        Me.nmMaxRPM.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "MaxRPM", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.nmMaxRPM.DecimalPlaces = 1
        Me.nmMaxRPM.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nmMaxRPM.Location = New System.Drawing.Point(94, 65)
        Me.nmMaxRPM.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.nmMaxRPM.Name = "nmMaxRPM"
        Me.nmMaxRPM.Size = New System.Drawing.Size(74, 27)
        Me.nmMaxRPM.TabIndex = 10
        Me.nmMaxRPM.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nmMaxRPM.Value = My.MySettings.Default.MaxRPM
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(2, 34)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(47, 20)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "MCR"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(2, 67)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(86, 20)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "RPM max."
        '
        'tbMCR
        '
        Me.tbMCR.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "MCR", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.tbMCR.Location = New System.Drawing.Point(94, 31)
        Me.tbMCR.Name = "tbMCR"
        Me.tbMCR.Size = New System.Drawing.Size(74, 27)
        Me.tbMCR.TabIndex = 2
        Me.tbMCR.Text = My.MySettings.Default.MCR
        Me.tbMCR.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(173, 34)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(36, 20)
        Me.Label33.TabIndex = 4
        Me.Label33.Text = "KW"
        '
        'tbSubMetod1
        '
        Me.tbSubMetod1.Controls.Add(Me.SplitContainer3)
        Me.tbSubMetod1.Location = New System.Drawing.Point(4, 29)
        Me.tbSubMetod1.Name = "tbSubMetod1"
        Me.tbSubMetod1.Padding = New System.Windows.Forms.Padding(3)
        Me.tbSubMetod1.Size = New System.Drawing.Size(695, 379)
        Me.tbSubMetod1.TabIndex = 1
        Me.tbSubMetod1.Text = "By RPM"
        Me.tbSubMetod1.UseVisualStyleBackColor = True
        '
        'SplitContainer3
        '
        Me.SplitContainer3.BackColor = System.Drawing.Color.Blue
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer3.Name = "SplitContainer3"
        Me.SplitContainer3.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.dgrConsump)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.dgrTotalCons)
        Me.SplitContainer3.Panel2.Controls.Add(Me.lblTotalComs)
        Me.SplitContainer3.Size = New System.Drawing.Size(689, 373)
        Me.SplitContainer3.SplitterDistance = 202
        Me.SplitContainer3.TabIndex = 1
        '
        'dgrConsump
        '
        Me.dgrConsump.AllowUserToOrderColumns = True
        Me.dgrConsump.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgrConsump.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgrConsump.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgrConsump.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.FO, Me.RPM, Me.Power, Me.Act_power, Me.Cons_mt_Hr, Me.TimePeriod, Me.Total_Cons})
        Me.dgrConsump.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgrConsump.Location = New System.Drawing.Point(0, 0)
        Me.dgrConsump.Name = "dgrConsump"
        Me.dgrConsump.RowTemplate.Height = 24
        Me.dgrConsump.Size = New System.Drawing.Size(689, 202)
        Me.dgrConsump.TabIndex = 0
        '
        'FO
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.FO.DefaultCellStyle = DataGridViewCellStyle2
        Me.FO.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.ComboBox
        Me.FO.HeaderText = "F.O."
        Me.FO.Items.AddRange(New Object() {"L.F.O.", "U.L.S.F.O.", "M.G.O.", "LNG", "Other"})
        Me.FO.Name = "FO"
        Me.FO.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.FO.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'RPM
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.RPM.DefaultCellStyle = DataGridViewCellStyle3
        Me.RPM.FillWeight = 83.60004!
        Me.RPM.HeaderText = "RPM"
        Me.RPM.Name = "RPM"
        Me.RPM.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Power
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Power.DefaultCellStyle = DataGridViewCellStyle4
        Me.Power.FillWeight = 113.4193!
        Me.Power.HeaderText = "P [KW]"
        Me.Power.Name = "Power"
        Me.Power.ReadOnly = True
        Me.Power.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Act_power
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Act_power.DefaultCellStyle = DataGridViewCellStyle5
        Me.Act_power.HeaderText = "Actual P [KW]"
        Me.Act_power.Name = "Act_power"
        '
        'Cons_mt_Hr
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Cons_mt_Hr.DefaultCellStyle = DataGridViewCellStyle6
        Me.Cons_mt_Hr.FillWeight = 113.4193!
        Me.Cons_mt_Hr.HeaderText = "Consumption [mt/hr]"
        Me.Cons_mt_Hr.Name = "Cons_mt_Hr"
        Me.Cons_mt_Hr.ReadOnly = True
        Me.Cons_mt_Hr.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'TimePeriod
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.White
        Me.TimePeriod.DefaultCellStyle = DataGridViewCellStyle7
        Me.TimePeriod.FillWeight = 76.14214!
        Me.TimePeriod.HeaderText = "Period [Hrs]"
        Me.TimePeriod.Name = "TimePeriod"
        Me.TimePeriod.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Total_Cons
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Total_Cons.DefaultCellStyle = DataGridViewCellStyle8
        Me.Total_Cons.FillWeight = 113.4193!
        Me.Total_Cons.HeaderText = "Total Cons. [mt]"
        Me.Total_Cons.Name = "Total_Cons"
        Me.Total_Cons.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'dgrTotalCons
        '
        Me.dgrTotalCons.AllowUserToDeleteRows = False
        Me.dgrTotalCons.AllowUserToOrderColumns = True
        Me.dgrTotalCons.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Sunken
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgrTotalCons.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.dgrTotalCons.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgrTotalCons.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.FO_Total, Me.TotalCons})
        Me.dgrTotalCons.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgrTotalCons.Location = New System.Drawing.Point(0, 25)
        Me.dgrTotalCons.Name = "dgrTotalCons"
        Me.dgrTotalCons.ReadOnly = True
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgrTotalCons.RowsDefaultCellStyle = DataGridViewCellStyle10
        Me.dgrTotalCons.RowTemplate.Height = 24
        Me.dgrTotalCons.Size = New System.Drawing.Size(689, 142)
        Me.dgrTotalCons.TabIndex = 1
        '
        'FO_Total
        '
        Me.FO_Total.HeaderText = "F.O."
        Me.FO_Total.Name = "FO_Total"
        Me.FO_Total.ReadOnly = True
        '
        'TotalCons
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TotalCons.DefaultCellStyle = DataGridViewCellStyle11
        Me.TotalCons.HeaderText = "Total Consumption [mt]"
        Me.TotalCons.Name = "TotalCons"
        Me.TotalCons.ReadOnly = True
        Me.TotalCons.Width = 220
        '
        'lblTotalComs
        '
        Me.lblTotalComs.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblTotalComs.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTotalComs.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblTotalComs.Location = New System.Drawing.Point(0, 0)
        Me.lblTotalComs.Name = "lblTotalComs"
        Me.lblTotalComs.Size = New System.Drawing.Size(689, 25)
        Me.lblTotalComs.TabIndex = 0
        Me.lblTotalComs.Text = "Trip Expected consumption:"
        '
        'tbExpected_2
        '
        Me.tbExpected_2.Controls.Add(Me.SplitContainer4)
        Me.tbExpected_2.Location = New System.Drawing.Point(4, 29)
        Me.tbExpected_2.Name = "tbExpected_2"
        Me.tbExpected_2.Padding = New System.Windows.Forms.Padding(3)
        Me.tbExpected_2.Size = New System.Drawing.Size(695, 379)
        Me.tbExpected_2.TabIndex = 2
        Me.tbExpected_2.Text = "By Speed"
        Me.tbExpected_2.UseVisualStyleBackColor = True
        '
        'SplitContainer4
        '
        Me.SplitContainer4.BackColor = System.Drawing.SystemColors.HotTrack
        Me.SplitContainer4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer4.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer4.Name = "SplitContainer4"
        Me.SplitContainer4.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer4.Panel1
        '
        Me.SplitContainer4.Panel1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.SplitContainer4.Panel1.Controls.Add(Me.dgrConsum_2)
        '
        'SplitContainer4.Panel2
        '
        Me.SplitContainer4.Panel2.BackColor = System.Drawing.Color.Lime
        Me.SplitContainer4.Panel2.Controls.Add(Me.dgrTotalCons_2)
        Me.SplitContainer4.Panel2.Controls.Add(Me.Label82)
        Me.SplitContainer4.Size = New System.Drawing.Size(689, 373)
        Me.SplitContainer4.SplitterDistance = 185
        Me.SplitContainer4.TabIndex = 2
        '
        'dgrConsum_2
        '
        Me.dgrConsum_2.AllowUserToOrderColumns = True
        Me.dgrConsum_2.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgrConsum_2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.dgrConsum_2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgrConsum_2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colFO_2, Me.colSpeed, Me.colRPM, Me.colPower_2, Me.colActPower_2, Me.colConsHr_2, Me.colPeriod_2, Me.colConsPeriod_2})
        Me.dgrConsum_2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgrConsum_2.Location = New System.Drawing.Point(0, 0)
        Me.dgrConsum_2.Name = "dgrConsum_2"
        Me.dgrConsum_2.RowTemplate.Height = 24
        Me.dgrConsum_2.Size = New System.Drawing.Size(689, 185)
        Me.dgrConsum_2.TabIndex = 1
        '
        'colFO_2
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.colFO_2.DefaultCellStyle = DataGridViewCellStyle13
        Me.colFO_2.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.ComboBox
        Me.colFO_2.FillWeight = 62.32671!
        Me.colFO_2.HeaderText = "F.O."
        Me.colFO_2.Items.AddRange(New Object() {"L.F.O.", "U.L.S.F.O.", "M.G.O.", "LNG", "Other"})
        Me.colFO_2.Name = "colFO_2"
        Me.colFO_2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'colSpeed
        '
        Me.colSpeed.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colSpeed.DefaultCellStyle = DataGridViewCellStyle14
        Me.colSpeed.FillWeight = 52.10515!
        Me.colSpeed.HeaderText = "Speed [kn]"
        Me.colSpeed.Name = "colSpeed"
        Me.colSpeed.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colSpeed.Width = 85
        '
        'colRPM
        '
        Me.colRPM.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colRPM.DefaultCellStyle = DataGridViewCellStyle15
        Me.colRPM.FillWeight = 148.397!
        Me.colRPM.HeaderText = "R.P.M."
        Me.colRPM.Name = "colRPM"
        Me.colRPM.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colRPM.Width = 64
        '
        'colPower_2
        '
        Me.colPower_2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.colPower_2.DefaultCellStyle = DataGridViewCellStyle16
        Me.colPower_2.FillWeight = 70.69052!
        Me.colPower_2.HeaderText = "P [KW]"
        Me.colPower_2.Name = "colPower_2"
        Me.colPower_2.ReadOnly = True
        Me.colPower_2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'colActPower_2
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.colActPower_2.DefaultCellStyle = DataGridViewCellStyle17
        Me.colActPower_2.FillWeight = 62.32671!
        Me.colActPower_2.HeaderText = "Corrected P [KW]"
        Me.colActPower_2.Name = "colActPower_2"
        Me.colActPower_2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'colConsHr_2
        '
        Me.colConsHr_2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.colConsHr_2.DefaultCellStyle = DataGridViewCellStyle18
        Me.colConsHr_2.FillWeight = 70.69052!
        Me.colConsHr_2.HeaderText = "Cons. [mt/hr]"
        Me.colConsHr_2.MinimumWidth = 65
        Me.colConsHr_2.Name = "colConsHr_2"
        Me.colConsHr_2.ReadOnly = True
        Me.colConsHr_2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colConsHr_2.Width = 65
        '
        'colPeriod_2
        '
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.White
        Me.colPeriod_2.DefaultCellStyle = DataGridViewCellStyle19
        Me.colPeriod_2.FillWeight = 47.45689!
        Me.colPeriod_2.HeaderText = "Period [Hrs]"
        Me.colPeriod_2.Name = "colPeriod_2"
        Me.colPeriod_2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'colConsPeriod_2
        '
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.colConsPeriod_2.DefaultCellStyle = DataGridViewCellStyle20
        Me.colConsPeriod_2.FillWeight = 70.69052!
        Me.colConsPeriod_2.HeaderText = "Total Cons. [mt]"
        Me.colConsPeriod_2.Name = "colConsPeriod_2"
        Me.colConsPeriod_2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'dgrTotalCons_2
        '
        Me.dgrTotalCons_2.AllowUserToDeleteRows = False
        Me.dgrTotalCons_2.AllowUserToOrderColumns = True
        Me.dgrTotalCons_2.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Sunken
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle21.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle21.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle21.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgrTotalCons_2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle21
        Me.dgrTotalCons_2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgrTotalCons_2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.FO_Total_2, Me.TotalCons_2})
        Me.dgrTotalCons_2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgrTotalCons_2.Location = New System.Drawing.Point(0, 25)
        Me.dgrTotalCons_2.Name = "dgrTotalCons_2"
        Me.dgrTotalCons_2.ReadOnly = True
        DataGridViewCellStyle22.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgrTotalCons_2.RowsDefaultCellStyle = DataGridViewCellStyle22
        Me.dgrTotalCons_2.RowTemplate.Height = 24
        Me.dgrTotalCons_2.Size = New System.Drawing.Size(689, 159)
        Me.dgrTotalCons_2.TabIndex = 2
        '
        'FO_Total_2
        '
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.FO_Total_2.DefaultCellStyle = DataGridViewCellStyle23
        Me.FO_Total_2.HeaderText = "F.O."
        Me.FO_Total_2.Name = "FO_Total_2"
        Me.FO_Total_2.ReadOnly = True
        '
        'TotalCons_2
        '
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle24.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TotalCons_2.DefaultCellStyle = DataGridViewCellStyle24
        Me.TotalCons_2.HeaderText = "Total Consumption [mt]"
        Me.TotalCons_2.Name = "TotalCons_2"
        Me.TotalCons_2.ReadOnly = True
        Me.TotalCons_2.Width = 220
        '
        'Label82
        '
        Me.Label82.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label82.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label82.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label82.Location = New System.Drawing.Point(0, 0)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(689, 25)
        Me.Label82.TabIndex = 3
        Me.Label82.Text = "Trip Expected consumption:"
        '
        'tpDistance
        '
        Me.tpDistance.AutoScroll = True
        Me.tpDistance.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.tpDistance.Controls.Add(Me.lnkNextPoint)
        Me.tpDistance.Controls.Add(Me.Button1)
        Me.tpDistance.Controls.Add(Me.gbDistNM)
        Me.tpDistance.Controls.Add(Me.gbCourse)
        Me.tpDistance.Controls.Add(Me.gbEndPoint)
        Me.tpDistance.Controls.Add(Me.gbStartPoint)
        Me.tpDistance.Location = New System.Drawing.Point(4, 29)
        Me.tpDistance.Name = "tpDistance"
        Me.tpDistance.Padding = New System.Windows.Forms.Padding(3)
        Me.tpDistance.Size = New System.Drawing.Size(709, 418)
        Me.tpDistance.TabIndex = 5
        Me.tpDistance.Text = " Course/Dist. "
        '
        'lnkNextPoint
        '
        Me.lnkNextPoint.AutoSize = True
        Me.lnkNextPoint.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lnkNextPoint.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lnkNextPoint.Location = New System.Drawing.Point(369, 347)
        Me.lnkNextPoint.Name = "lnkNextPoint"
        Me.lnkNextPoint.Size = New System.Drawing.Size(76, 18)
        Me.lnkNextPoint.TabIndex = 11
        Me.lnkNextPoint.TabStop = True
        Me.lnkNextPoint.Text = "Next Point"
        '
        'Button1
        '
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(415, 171)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(30, 30)
        Me.Button1.TabIndex = 10
        Me.Button1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Button1, "Change direction")
        Me.Button1.UseVisualStyleBackColor = True
        '
        'gbDistNM
        '
        Me.gbDistNM.Controls.Add(Me.lblDistanceNM_Distance)
        Me.gbDistNM.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.gbDistNM.Location = New System.Drawing.Point(504, 193)
        Me.gbDistNM.Name = "gbDistNM"
        Me.gbDistNM.Size = New System.Drawing.Size(172, 67)
        Me.gbDistNM.TabIndex = 6
        Me.gbDistNM.TabStop = False
        Me.gbDistNM.Text = "Distance [nm]"
        '
        'lblDistanceNM_Distance
        '
        Me.lblDistanceNM_Distance.AutoSize = True
        Me.lblDistanceNM_Distance.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblDistanceNM_Distance.ForeColor = System.Drawing.Color.Green
        Me.lblDistanceNM_Distance.Location = New System.Drawing.Point(14, 28)
        Me.lblDistanceNM_Distance.Name = "lblDistanceNM_Distance"
        Me.lblDistanceNM_Distance.Size = New System.Drawing.Size(45, 32)
        Me.lblDistanceNM_Distance.TabIndex = 4
        Me.lblDistanceNM_Distance.Text = "---"
        Me.lblDistanceNM_Distance.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblDistanceNM_Distance, "Click to send distance to Speed/ETA tab")
        '
        'gbCourse
        '
        Me.gbCourse.Controls.Add(Me.Label31)
        Me.gbCourse.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.gbCourse.Location = New System.Drawing.Point(504, 105)
        Me.gbCourse.Name = "gbCourse"
        Me.gbCourse.Size = New System.Drawing.Size(172, 67)
        Me.gbCourse.TabIndex = 5
        Me.gbCourse.TabStop = False
        Me.gbCourse.Text = "Course:"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label31.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Label31.Location = New System.Drawing.Point(14, 28)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(0, 32)
        Me.Label31.TabIndex = 3
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'gbEndPoint
        '
        Me.gbEndPoint.Controls.Add(Me.Label35)
        Me.gbEndPoint.Controls.Add(Me.Label29)
        Me.gbEndPoint.Controls.Add(Me.MaskedTextBox3)
        Me.gbEndPoint.Controls.Add(Me.Label30)
        Me.gbEndPoint.Controls.Add(Me.MaskedTextBox4)
        Me.gbEndPoint.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.gbEndPoint.Location = New System.Drawing.Point(25, 203)
        Me.gbEndPoint.Name = "gbEndPoint"
        Me.gbEndPoint.Size = New System.Drawing.Size(420, 126)
        Me.gbEndPoint.TabIndex = 2
        Me.gbEndPoint.TabStop = False
        Me.gbEndPoint.Text = "End Point"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label35.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label35.Location = New System.Drawing.Point(18, 98)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(322, 17)
        Me.Label35.TabIndex = 12
        Me.Label35.Text = "Example:12°34.567'N                      123°45.678'W"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label29.Location = New System.Drawing.Point(249, 28)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(87, 20)
        Me.Label29.TabIndex = 3
        Me.Label29.Text = "Longtitude"
        '
        'MaskedTextBox3
        '
        Me.MaskedTextBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.MaskedTextBox3.Location = New System.Drawing.Point(239, 51)
        Me.MaskedTextBox3.Mask = "aaa°aa.aaa'>L"
        Me.MaskedTextBox3.Name = "MaskedTextBox3"
        Me.MaskedTextBox3.Size = New System.Drawing.Size(155, 34)
        Me.MaskedTextBox3.TabIndex = 2
        Me.MaskedTextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.MaskedTextBox3, "Example:123°45.67'W")
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label30.Location = New System.Drawing.Point(33, 28)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(69, 20)
        Me.Label30.TabIndex = 1
        Me.Label30.Text = "Latitude"
        '
        'MaskedTextBox4
        '
        Me.MaskedTextBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.MaskedTextBox4.Location = New System.Drawing.Point(32, 51)
        Me.MaskedTextBox4.Mask = "aa°aa.aaa'>L"
        Me.MaskedTextBox4.Name = "MaskedTextBox4"
        Me.MaskedTextBox4.Size = New System.Drawing.Size(162, 34)
    End Sub

End Class
