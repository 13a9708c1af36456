Partial Class Form2
    Inherits System.Windows.Forms.Form

    'IMPORTANT: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeAverageDateTimerSlipLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form2))
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        '
        'MaskedTextBox4
        '
        Me.MaskedTextBox4.TabIndex = 0
        Me.MaskedTextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.MaskedTextBox4, "Example:12°34.56'N")
        '
        'gbStartPoint
        '
        Me.gbStartPoint.Controls.Add(Me.Label26)
        Me.gbStartPoint.Controls.Add(Me.Label28)
        Me.gbStartPoint.Controls.Add(Me.MaskedTextBox2)
        Me.gbStartPoint.Controls.Add(Me.Label27)
        Me.gbStartPoint.Controls.Add(Me.MaskedTextBox1)
        Me.gbStartPoint.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.gbStartPoint.ForeColor = System.Drawing.SystemColors.ControlText
        Me.gbStartPoint.Location = New System.Drawing.Point(25, 29)
        Me.gbStartPoint.Name = "gbStartPoint"
        Me.gbStartPoint.Size = New System.Drawing.Size(420, 132)
        Me.gbStartPoint.TabIndex = 1
        Me.gbStartPoint.TabStop = False
        Me.gbStartPoint.Text = "Start Point"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label26.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label26.Location = New System.Drawing.Point(29, 101)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(322, 17)
        Me.Label26.TabIndex = 4
        Me.Label26.Text = "Example:10°34.567'N                      123°45.678'W"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label28.Location = New System.Drawing.Point(248, 28)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(87, 20)
        Me.Label28.TabIndex = 3
        Me.Label28.Text = "Longtitude"
        '
        'MaskedTextBox2
        '
        Me.MaskedTextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.MaskedTextBox2.Location = New System.Drawing.Point(239, 51)
        Me.MaskedTextBox2.Mask = "aaa°aa.aaa'>L"
        Me.MaskedTextBox2.Name = "MaskedTextBox2"
        Me.MaskedTextBox2.Size = New System.Drawing.Size(155, 34)
        Me.MaskedTextBox2.TabIndex = 2
        Me.MaskedTextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.MaskedTextBox2, "Example:123°45.67'W")
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label27.Location = New System.Drawing.Point(33, 28)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(69, 20)
        Me.Label27.TabIndex = 1
        Me.Label27.Text = "Latitude"
        '
        'MaskedTextBox1
        '
        Me.MaskedTextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.MaskedTextBox1.Location = New System.Drawing.Point(37, 51)
        Me.MaskedTextBox1.Mask = "aa°aa.aaa'>L"
        Me.MaskedTextBox1.Name = "MaskedTextBox1"
        Me.MaskedTextBox1.Size = New System.Drawing.Size(157, 34)
        Me.MaskedTextBox1.TabIndex = 0
        Me.MaskedTextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.MaskedTextBox1, "Example:12°34.56'N")
        '
        'tbAverage
        '
        Me.tbAverage.Controls.Add(Me.dgAverage)
        Me.tbAverage.Controls.Add(Me.ToolStrip1)
        Me.tbAverage.Location = New System.Drawing.Point(4, 29)
        Me.tbAverage.Name = "tbAverage"
        Me.tbAverage.Padding = New System.Windows.Forms.Padding(3)
        Me.tbAverage.Size = New System.Drawing.Size(709, 418)
        Me.tbAverage.TabIndex = 7
        Me.tbAverage.Text = " Average "
        Me.tbAverage.ToolTipText = "Weighted Aritmetic Mean"
        Me.tbAverage.UseVisualStyleBackColor = True
        '
        'dgAverage
        '
        Me.dgAverage.AllowUserToAddRows = False
        Me.dgAverage.AllowUserToOrderColumns = True
        Me.dgAverage.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgAverage.BackgroundColor = System.Drawing.SystemColors.ButtonHighlight
        Me.dgAverage.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgAverage.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgAverage.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgAverage.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgAverage.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.clmTimePeriod, Me.clmRPM, Me.clmPower, Me.clmP1})
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgAverage.DefaultCellStyle = DataGridViewCellStyle4
        Me.dgAverage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgAverage.GridColor = System.Drawing.SystemColors.GrayText
        Me.dgAverage.Location = New System.Drawing.Point(3, 30)
        Me.dgAverage.Name = "dgAverage"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.dgAverage.RowsDefaultCellStyle = DataGridViewCellStyle5
        Me.dgAverage.RowTemplate.Height = 24
        Me.dgAverage.Size = New System.Drawing.Size(703, 385)
        Me.dgAverage.TabIndex = 0
        '
        'clmTimePeriod
        '
        Me.clmTimePeriod.DividerWidth = 5
        Me.clmTimePeriod.HeaderText = "Veight"
        Me.clmTimePeriod.Name = "clmTimePeriod"
        Me.clmTimePeriod.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'clmRPM
        '
        Me.clmRPM.HeaderText = "Value-1"
        Me.clmRPM.Name = "clmRPM"
        Me.clmRPM.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'clmPower
        '
        Me.clmPower.HeaderText = "Value-2"
        Me.clmPower.Name = "clmPower"
        Me.clmPower.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'clmP1
        '
        Me.clmP1.HeaderText = "Value-3"
        Me.clmP1.Name = "clmP1"
        Me.clmP1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripButton, Me.OpenToolStripButton, Me.SaveToolStripButton, Me.ToolStripSeparator2, Me.PrintToolStripButton, Me.CopyToolStripButton, Me.PasteToolStripButton, Me.toolStripSeparator1, Me.btnInsert, Me.toolStripSeparator, Me.btnDElete, Me.ToolStripLabel1, Me.ToolStripSeparator3})
        Me.ToolStrip1.Location = New System.Drawing.Point(3, 3)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(703, 27)
        Me.ToolStrip1.TabIndex = 3
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'NewToolStripButton
        '
        Me.NewToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.NewToolStripButton.Image = CType(resources.GetObject("NewToolStripButton.Image"), System.Drawing.Image)
        Me.NewToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.NewToolStripButton.Name = "NewToolStripButton"
        Me.NewToolStripButton.Size = New System.Drawing.Size(23, 24)
        Me.NewToolStripButton.Text = "&New"
        Me.NewToolStripButton.Visible = False
        '
        'OpenToolStripButton
        '
        Me.OpenToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.OpenToolStripButton.Image = CType(resources.GetObject("OpenToolStripButton.Image"), System.Drawing.Image)
        Me.OpenToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.OpenToolStripButton.Name = "OpenToolStripButton"
        Me.OpenToolStripButton.Size = New System.Drawing.Size(23, 24)
        Me.OpenToolStripButton.Text = "&Open"
        Me.OpenToolStripButton.Visible = False
        '
        'SaveToolStripButton
        '
        Me.SaveToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SaveToolStripButton.Image = CType(resources.GetObject("SaveToolStripButton.Image"), System.Drawing.Image)
        Me.SaveToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SaveToolStripButton.Name = "SaveToolStripButton"
        Me.SaveToolStripButton.Size = New System.Drawing.Size(23, 24)
        Me.SaveToolStripButton.Text = "&Save"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 27)
        '
        'PrintToolStripButton
        '
        Me.PrintToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PrintToolStripButton.Image = CType(resources.GetObject("PrintToolStripButton.Image"), System.Drawing.Image)
        Me.PrintToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.PrintToolStripButton.Name = "PrintToolStripButton"
        Me.PrintToolStripButton.Size = New System.Drawing.Size(23, 24)
        Me.PrintToolStripButton.Text = "&Print"
        Me.PrintToolStripButton.Visible = False
        '
        'CopyToolStripButton
        '
        Me.CopyToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CopyToolStripButton.Image = CType(resources.GetObject("CopyToolStripButton.Image"), System.Drawing.Image)
        Me.CopyToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CopyToolStripButton.Name = "CopyToolStripButton"
        Me.CopyToolStripButton.Size = New System.Drawing.Size(23, 24)
        Me.CopyToolStripButton.Text = "&Copy"
        '
        'PasteToolStripButton
        '
        Me.PasteToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PasteToolStripButton.Image = CType(resources.GetObject("PasteToolStripButton.Image"), System.Drawing.Image)
        Me.PasteToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.PasteToolStripButton.Name = "PasteToolStripButton"
        Me.PasteToolStripButton.Size = New System.Drawing.Size(23, 24)
        Me.PasteToolStripButton.Text = "&Paste"
        Me.PasteToolStripButton.Visible = False
        '
        'toolStripSeparator1
        '
        Me.toolStripSeparator1.Name = "toolStripSeparator1"
        Me.toolStripSeparator1.Size = New System.Drawing.Size(6, 27)
        '
        'btnInsert
        '
        Me.btnInsert.Image = CType(resources.GetObject("btnInsert.Image"), System.Drawing.Image)
        Me.btnInsert.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnInsert.Name = "btnInsert"
        Me.btnInsert.Padding = New System.Windows.Forms.Padding(50, 0, 0, 0)
        Me.btnInsert.Size = New System.Drawing.Size(156, 24)
        Me.btnInsert.Text = "Add weight"
        '
        'toolStripSeparator
        '
        Me.toolStripSeparator.Name = "toolStripSeparator"
        Me.toolStripSeparator.Size = New System.Drawing.Size(6, 27)
        '
        'btnDElete
        '
        Me.btnDElete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnDElete.Image = CType(resources.GetObject("btnDElete.Image"), System.Drawing.Image)
        Me.btnDElete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnDElete.Name = "btnDElete"
        Me.btnDElete.Padding = New System.Windows.Forms.Padding(50, 0, 0, 0)
        Me.btnDElete.Size = New System.Drawing.Size(70, 24)
        Me.btnDElete.Text = "Delete row"
        Me.btnDElete.Visible = False
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.ToolStripLabel1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ToolStripLabel1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(199, 24)
        Me.ToolStripLabel1.Text = "Weighted Arithmetic Mean"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 27)
        '
        'tpDate
        '
        Me.tpDate.BackColor = System.Drawing.SystemColors.HighlightText
        Me.tpDate.Controls.Add(Me.gbDifferenceDates)
        Me.tpDate.Controls.Add(Me.gbAddOrSubstractDHM)
        Me.tpDate.Location = New System.Drawing.Point(4, 29)
        Me.tpDate.Name = "tpDate"
        Me.tpDate.Padding = New System.Windows.Forms.Padding(4)
        Me.tpDate.Size = New System.Drawing.Size(709, 418)
        Me.tpDate.TabIndex = 3
        Me.tpDate.Text = " Date "
        '
        'gbDifferenceDates
        '
        Me.gbDifferenceDates.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.gbDifferenceDates.Controls.Add(Me.LinkLabel5)
        Me.gbDifferenceDates.Controls.Add(Me.LinkLabel4)
        Me.gbDifferenceDates.Controls.Add(Me.Label24)
        Me.gbDifferenceDates.Controls.Add(Me.Label23)
        Me.gbDifferenceDates.Controls.Add(Me.lblYMd_Result)
        Me.gbDifferenceDates.Controls.Add(Me.TextBox2)
        Me.gbDifferenceDates.Controls.Add(Me.TextBox1)
        Me.gbDifferenceDates.Controls.Add(Me.lblTotalMin)
        Me.gbDifferenceDates.Controls.Add(Me.Label19)
        Me.gbDifferenceDates.Controls.Add(Me.lblTotalDays)
        Me.gbDifferenceDates.Controls.Add(Me.Label17)
        Me.gbDifferenceDates.Controls.Add(Me.lblTotalHrs)
        Me.gbDifferenceDates.Controls.Add(Me.Label15)
        Me.gbDifferenceDates.Controls.Add(Me.lblDmD_Result)
        Me.gbDifferenceDates.Controls.Add(Me.dtmDate2)
        Me.gbDifferenceDates.Controls.Add(Me.dtmDate1)
        Me.gbDifferenceDates.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.gbDifferenceDates.Location = New System.Drawing.Point(350, 7)
        Me.gbDifferenceDates.Name = "gbDifferenceDates"
        Me.gbDifferenceDates.Size = New System.Drawing.Size(348, 355)
        Me.gbDifferenceDates.TabIndex = 2
        Me.gbDifferenceDates.TabStop = False
        Me.gbDifferenceDates.Text = "Difference between dates"
        '
        'LinkLabel5
        '
        Me.LinkLabel5.AutoSize = True
        Me.LinkLabel5.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LinkLabel5.Location = New System.Drawing.Point(268, 117)
        Me.LinkLabel5.Name = "LinkLabel5"
        Me.LinkLabel5.Size = New System.Drawing.Size(35, 17)
        Me.LinkLabel5.TabIndex = 55
        Me.LinkLabel5.TabStop = True
        Me.LinkLabel5.Text = "Now"
        '
        'LinkLabel4
        '
        Me.LinkLabel4.AutoSize = True
        Me.LinkLabel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LinkLabel4.Location = New System.Drawing.Point(268, 34)
        Me.LinkLabel4.Name = "LinkLabel4"
        Me.LinkLabel4.Size = New System.Drawing.Size(35, 17)
        Me.LinkLabel4.TabIndex = 54
        Me.LinkLabel4.TabStop = True
        Me.LinkLabel4.Text = "Now"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(21, 320)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(51, 20)
        Me.Label24.TabIndex = 19
        Me.Label24.Text = "YMD:"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(17, 184)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(92, 20)
        Me.Label23.TabIndex = 18
        Me.Label23.Text = "Difference:"
        '
        'lblYMd_Result
        '
        Me.lblYMd_Result.AutoSize = True
        Me.lblYMd_Result.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblYMd_Result.ForeColor = System.Drawing.Color.Red
        Me.lblYMd_Result.Location = New System.Drawing.Point(78, 320)
        Me.lblYMd_Result.Name = "lblYMd_Result"
        Me.lblYMd_Result.Size = New System.Drawing.Size(18, 20)
        Me.lblYMd_Result.TabIndex = 17
        Me.lblYMd_Result.Text = "0"
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(10, 141)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(47, 17)
        Me.TextBox2.TabIndex = 15
        Me.TextBox2.TabStop = False
        Me.TextBox2.Text = "To"
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(10, 57)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(47, 17)
        Me.TextBox1.TabIndex = 14
        Me.TextBox1.TabStop = False
        Me.TextBox1.Text = "From"
        '
        'lblTotalMin
        '
        Me.lblTotalMin.AutoSize = True
        Me.lblTotalMin.ForeColor = System.Drawing.Color.Red
        Me.lblTotalMin.Location = New System.Drawing.Point(135, 278)
        Me.lblTotalMin.Name = "lblTotalMin"
        Me.lblTotalMin.Size = New System.Drawing.Size(18, 20)
        Me.lblTotalMin.TabIndex = 13
        Me.lblTotalMin.Text = "0"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(17, 278)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(115, 20)
        Me.Label19.TabIndex = 12
        Me.Label19.Text = "Total Minutes:"
        '
        'lblTotalDays
        '
        Me.lblTotalDays.AutoSize = True
        Me.lblTotalDays.ForeColor = System.Drawing.Color.Red
        Me.lblTotalDays.Location = New System.Drawing.Point(135, 222)
        Me.lblTotalDays.Name = "lblTotalDays"
        Me.lblTotalDays.Size = New System.Drawing.Size(18, 20)
        Me.lblTotalDays.TabIndex = 11
        Me.lblTotalDays.Text = "0"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(17, 251)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(102, 20)
        Me.Label17.TabIndex = 10
        Me.Label17.Text = "Total Hours:"
        '
        'lblTotalHrs
        '
        Me.lblTotalHrs.AutoSize = True
        Me.lblTotalHrs.ForeColor = System.Drawing.Color.Red
        Me.lblTotalHrs.Location = New System.Drawing.Point(135, 251)
        Me.lblTotalHrs.Name = "lblTotalHrs"
        Me.lblTotalHrs.Size = New System.Drawing.Size(18, 20)
        Me.lblTotalHrs.TabIndex = 9
        Me.lblTotalHrs.Text = "0"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(17, 222)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(95, 20)
        Me.Label15.TabIndex = 8
        Me.Label15.Text = "Total Days:"
        '
        'lblDmD_Result
        '
        Me.lblDmD_Result.AutoSize = True
        Me.lblDmD_Result.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblDmD_Result.ForeColor = System.Drawing.Color.Red
        Me.lblDmD_Result.Location = New System.Drawing.Point(114, 184)
        Me.lblDmD_Result.Name = "lblDmD_Result"
        Me.lblDmD_Result.Size = New System.Drawing.Size(18, 20)
        Me.lblDmD_Result.TabIndex = 7
        Me.lblDmD_Result.Text = "0"
        '
        'dtmDate2
        '
        Me.dtmDate2.Checked = False
        Me.dtmDate2.CustomFormat = """dd MMM  yyyy"" + ""   "" + ""HH:mm"""
        Me.dtmDate2.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "dtmDate_2", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.dtmDate2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtmDate2.Location = New System.Drawing.Point(66, 138)
        Me.dtmDate2.Name = "dtmDate2"
        Me.dtmDate2.Size = New System.Drawing.Size(237, 27)
        Me.dtmDate2.TabIndex = 1
        Me.dtmDate2.Value = My.MySettings.Default.dtmDate_2
        '
        'dtmDate1
        '
        Me.dtmDate1.Checked = False
        Me.dtmDate1.CustomFormat = """dd MMM  yyyy"" + ""   "" + ""HH:mm"""
        Me.dtmDate1.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "dtmDate_1", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.dtmDate1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtmDate1.Location = New System.Drawing.Point(66, 54)
        Me.dtmDate1.Name = "dtmDate1"
        Me.dtmDate1.Size = New System.Drawing.Size(237, 27)
        Me.dtmDate1.TabIndex = 0
        Me.dtmDate1.Value = My.MySettings.Default.dtmDate_1
        '
        'gbAddOrSubstractDHM
        '
        Me.gbAddOrSubstractDHM.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.gbAddOrSubstractDHM.Controls.Add(Me.LinkLabel1)
        Me.gbAddOrSubstractDHM.Controls.Add(Me.Label2)
        Me.gbAddOrSubstractDHM.Controls.Add(Me.tbDplTmonth)
        Me.gbAddOrSubstractDHM.Controls.Add(Me.Label1)
        Me.gbAddOrSubstractDHM.Controls.Add(Me.tbDplTsec)
        Me.gbAddOrSubstractDHM.Controls.Add(Me.Label22)
        Me.gbAddOrSubstractDHM.Controls.Add(Me.tbDplTDays)
        Me.gbAddOrSubstractDHM.Controls.Add(Me.PictureBox2)
        Me.gbAddOrSubstractDHM.Controls.Add(Me.lblResultDT)
        Me.gbAddOrSubstractDHM.Controls.Add(Me.btnSign)
        Me.gbAddOrSubstractDHM.Controls.Add(Me.Label12)
        Me.gbAddOrSubstractDHM.Controls.Add(Me.tbDplTmin)
        Me.gbAddOrSubstractDHM.Controls.Add(Me.Label8)
        Me.gbAddOrSubstractDHM.Controls.Add(Me.tbDplTHrs)
        Me.gbAddOrSubstractDHM.Controls.Add(Me.dtmDatePlusTime)
        Me.gbAddOrSubstractDHM.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.gbAddOrSubstractDHM.Location = New System.Drawing.Point(8, 7)
        Me.gbAddOrSubstractDHM.Name = "gbAddOrSubstractDHM"
        Me.gbAddOrSubstractDHM.Size = New System.Drawing.Size(331, 355)
        Me.gbAddOrSubstractDHM.TabIndex = 0
        Me.gbAddOrSubstractDHM.TabStop = False
        Me.gbAddOrSubstractDHM.Text = "Add or Subtract  Days, hours..."
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LinkLabel1.Location = New System.Drawing.Point(273, 29)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(35, 17)
        Me.LinkLabel1.TabIndex = 22
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Now"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label2.Location = New System.Drawing.Point(67, 134)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(47, 17)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "Month"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbDplTmonth
        '
        Me.tbDplTmonth.Location = New System.Drawing.Point(67, 157)
        Me.tbDplTmonth.Name = "tbDplTmonth"
        Me.tbDplTmonth.Size = New System.Drawing.Size(43, 27)
        Me.tbDplTmonth.TabIndex = 20
        Me.tbDplTmonth.Text = "0"
        Me.tbDplTmonth.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label1.Location = New System.Drawing.Point(287, 134)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(32, 17)
        Me.Label1.TabIndex = 19
        Me.Label1.Text = "Sec"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbDplTsec
        '
        Me.tbDplTsec.Location = New System.Drawing.Point(281, 157)
        Me.tbDplTsec.Name = "tbDplTsec"
        Me.tbDplTsec.Size = New System.Drawing.Size(43, 27)
        Me.tbDplTsec.TabIndex = 18
        Me.tbDplTsec.Text = "0"
        Me.tbDplTsec.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label22.Location = New System.Drawing.Point(124, 134)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(40, 17)
        Me.Label22.TabIndex = 17
        Me.Label22.Text = "Days"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbDplTDays
        '
        Me.tbDplTDays.Location = New System.Drawing.Point(122, 157)
        Me.tbDplTDays.Name = "tbDplTDays"
        Me.tbDplTDays.Size = New System.Drawing.Size(43, 27)
        Me.tbDplTDays.TabIndex = 2
        Me.tbDplTDays.Text = "0"
        Me.tbDplTDays.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.InitialImage = Nothing
        Me.PictureBox2.Location = New System.Drawing.Point(16, 213)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(41, 34)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 15
        Me.PictureBox2.TabStop = False
        '
        'lblResultDT
        '
        Me.lblResultDT.AutoSize = True
        Me.lblResultDT.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblResultDT.ForeColor = System.Drawing.Color.Red
        Me.lblResultDT.Location = New System.Drawing.Point(70, 213)
        Me.lblResultDT.Name = "lblResultDT"
        Me.lblResultDT.Size = New System.Drawing.Size(27, 25)
        Me.lblResultDT.TabIndex = 14
        Me.lblResultDT.Text = "..."
        '
        'btnSign
        '
        Me.btnSign.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnSign.Location = New System.Drawing.Point(13, 93)
        Me.btnSign.Name = "btnSign"
        Me.btnSign.Size = New System.Drawing.Size(41, 34)
        Me.btnSign.TabIndex = 1
        Me.btnSign.Text = "+"
        Me.btnSign.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.btnSign, "Click to cange a sign")
        Me.btnSign.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label12.Location = New System.Drawing.Point(232, 134)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(30, 17)
        Me.Label12.TabIndex = 11
        Me.Label12.Text = "Min"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbDplTmin
        '
        Me.tbDplTmin.Location = New System.Drawing.Point(228, 157)
        Me.tbDplTmin.Name = "tbDplTmin"
        Me.tbDplTmin.Size = New System.Drawing.Size(43, 27)
        Me.tbDplTmin.TabIndex = 4
        Me.tbDplTmin.Text = "0"
        Me.tbDplTmin.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label8.Location = New System.Drawing.Point(178, 134)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(30, 17)
        Me.Label8.TabIndex = 9
        Me.Label8.Text = "Hrs"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbDplTHrs
        '
        Me.tbDplTHrs.Location = New System.Drawing.Point(175, 157)
        Me.tbDplTHrs.Name = "tbDplTHrs"
        Me.tbDplTHrs.Size = New System.Drawing.Size(43, 27)
        Me.tbDplTHrs.TabIndex = 3
        Me.tbDplTHrs.Text = "0"
        Me.tbDplTHrs.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'dtmDatePlusTime
        '
        Me.dtmDatePlusTime.CustomFormat = """dd MMM  yyyy"" + ""   "" + ""HH:mm"""
        Me.dtmDatePlusTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtmDatePlusTime.Location = New System.Drawing.Point(62, 52)
        Me.dtmDatePlusTime.Name = "dtmDatePlusTime"
        Me.dtmDatePlusTime.Size = New System.Drawing.Size(246, 27)
        Me.dtmDatePlusTime.TabIndex = 0
        '
        'tbTimer
        '
        Me.tbTimer.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.tbTimer.Controls.Add(Me.gbStopWatch)
        Me.tbTimer.Controls.Add(Me.gbTimer)
        Me.tbTimer.Location = New System.Drawing.Point(4, 29)
        Me.tbTimer.Name = "tbTimer"
        Me.tbTimer.Size = New System.Drawing.Size(709, 418)
        Me.tbTimer.TabIndex = 4
        Me.tbTimer.Text = " Timer & Stopwatch "
        '
        'gbStopWatch
        '
        Me.gbStopWatch.Controls.Add(Me.RichTextBox1)
        Me.gbStopWatch.Controls.Add(Me.btnStartStop_Impulse)
        Me.gbStopWatch.Controls.Add(Me.btnFinish)
        Me.gbStopWatch.Controls.Add(Me.ListView1)
        Me.gbStopWatch.Controls.Add(Me.btnStartWatch)
        Me.gbStopWatch.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.gbStopWatch.Location = New System.Drawing.Point(309, 5)
        Me.gbStopWatch.Name = "gbStopWatch"
        Me.gbStopWatch.Size = New System.Drawing.Size(361, 363)
        Me.gbStopWatch.TabIndex = 11
        Me.gbStopWatch.TabStop = False
        Me.gbStopWatch.Text = "Stopwatch"
        '
        'RichTextBox1
        '
        Me.RichTextBox1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.RichTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RichTextBox1.ForeColor = System.Drawing.Color.Gray
        Me.RichTextBox1.Location = New System.Drawing.Point(179, 103)
        Me.RichTextBox1.Multiline = False
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.ReadOnly = True
        Me.RichTextBox1.Size = New System.Drawing.Size(171, 31)
        Me.RichTextBox1.TabIndex = 7
        Me.RichTextBox1.Text = "00.000.000"
        '
        'btnStartStop_Impulse
        '
        Me.btnStartStop_Impulse.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnStartStop_Impulse.Location = New System.Drawing.Point(267, 28)
        Me.btnStartStop_Impulse.Name = "btnStartStop_Impulse"
        Me.btnStartStop_Impulse.Size = New System.Drawing.Size(83, 42)
        Me.btnStartStop_Impulse.TabIndex = 6
        Me.btnStartStop_Impulse.Text = "Start Impulse"
        Me.ToolTip1.SetToolTip(Me.btnStartStop_Impulse, "t1+t2...tn")
        Me.btnStartStop_Impulse.UseVisualStyleBackColor = True
        Me.btnStartStop_Impulse.Visible = False
        '
        'btnFinish
        '
        Me.btnFinish.Location = New System.Drawing.Point(20, 92)
        Me.btnFinish.Name = "btnFinish"
        Me.btnFinish.Size = New System.Drawing.Size(143, 42)
        Me.btnFinish.TabIndex = 4
        Me.btnFinish.Text = "Reset"
        Me.btnFinish.UseVisualStyleBackColor = True
        '
        'ListView1
        '
        Me.ListView1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.ListView1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colNo, Me.colFinish, Me.colDelay})
        Me.ListView1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ListView1.ForeColor = System.Drawing.SystemColors.Highlight
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.Location = New System.Drawing.Point(20, 147)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(316, 211)
        Me.ListView1.TabIndex = 3
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'colNo
        '
        Me.colNo.Text = "№"
        Me.colNo.Width = 40
        '
        'colFinish
        '
        Me.colFinish.Text = "Finish"
        Me.colFinish.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colFinish.Width = 120
        '
        'colDelay
        '
        Me.colDelay.Text = "Delay[ms]"
        Me.colDelay.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colDelay.Width = 120
        '
        'btnStartWatch
        '
        Me.btnStartWatch.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnStartWatch.Location = New System.Drawing.Point(20, 28)
        Me.btnStartWatch.Name = "btnStartWatch"
        Me.btnStartWatch.Size = New System.Drawing.Size(316, 42)
        Me.btnStartWatch.TabIndex = 0
        Me.btnStartWatch.Text = "Start"
        Me.btnStartWatch.UseVisualStyleBackColor = True
        '
        'gbTimer
        '
        Me.gbTimer.Controls.Add(Me.picStopReset)
        Me.gbTimer.Controls.Add(Me.picPause)
        Me.gbTimer.Controls.Add(Me.picPlay)
        Me.gbTimer.Controls.Add(Me.lblRemainTime)
        Me.gbTimer.Controls.Add(Me.chkRepeat)
        Me.gbTimer.Controls.Add(Me.Label21)
        Me.gbTimer.Controls.Add(Me.UDHours)
        Me.gbTimer.Controls.Add(Me.Label20)
        Me.gbTimer.Controls.Add(Me.UDMinutes)
        Me.gbTimer.Controls.Add(Me.Label18)
        Me.gbTimer.Controls.Add(Me.UDSeconds)
        Me.gbTimer.Controls.Add(Me.lblEnd)
        Me.gbTimer.Controls.Add(Me.lblStart)
        Me.gbTimer.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.gbTimer.Location = New System.Drawing.Point(5, 5)
        Me.gbTimer.Name = "gbTimer"
        Me.gbTimer.Size = New System.Drawing.Size(286, 363)
        Me.gbTimer.TabIndex = 10
        Me.gbTimer.TabStop = False
        Me.gbTimer.Text = "Timer"
        '
        'picStopReset
        '
        Me.picStopReset.BackgroundImage = CType(resources.GetObject("picStopReset.BackgroundImage"), System.Drawing.Image)
        Me.picStopReset.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picStopReset.Location = New System.Drawing.Point(170, 137)
        Me.picStopReset.Name = "picStopReset"
        Me.picStopReset.Size = New System.Drawing.Size(24, 24)
        Me.picStopReset.TabIndex = 17
        Me.picStopReset.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picStopReset, "Stop timer")
        '
        'picPause
        '
        Me.picPause.BackgroundImage = CType(resources.GetObject("picPause.BackgroundImage"), System.Drawing.Image)
        Me.picPause.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picPause.Location = New System.Drawing.Point(131, 137)
        Me.picPause.Name = "picPause"
        Me.picPause.Size = New System.Drawing.Size(24, 24)
        Me.picPause.TabIndex = 16
        Me.picPause.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picPause, "Pause")
        '
        'picPlay
        '
        Me.picPlay.BackgroundImage = CType(resources.GetObject("picPlay.BackgroundImage"), System.Drawing.Image)
        Me.picPlay.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picPlay.Location = New System.Drawing.Point(86, 137)
        Me.picPlay.Name = "picPlay"
        Me.picPlay.Size = New System.Drawing.Size(24, 24)
        Me.picPlay.TabIndex = 15
        Me.picPlay.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picPlay, "Start timer")
        '
        'lblRemainTime
        '
        Me.lblRemainTime.Font = New System.Drawing.Font("Lucida Fax", 30.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRemainTime.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblRemainTime.Location = New System.Drawing.Point(6, 176)
        Me.lblRemainTime.Name = "lblRemainTime"
        Me.lblRemainTime.Size = New System.Drawing.Size(271, 132)
        Me.lblRemainTime.TabIndex = 14
        Me.lblRemainTime.Text = "00:00:00"
        Me.lblRemainTime.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkRepeat
        '
        Me.chkRepeat.AutoSize = True
        Me.chkRepeat.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.chkRepeat.Location = New System.Drawing.Point(31, 103)
        Me.chkRepeat.Name = "chkRepeat"
        Me.chkRepeat.Size = New System.Drawing.Size(192, 22)
        Me.chkRepeat.TabIndex = 10
        Me.chkRepeat.Text = "Repeat the same interval"
        Me.chkRepeat.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(187, 28)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(36, 20)
        Me.Label21.TabIndex = 9
        Me.Label21.Text = "sec"
        '
        'UDHours
        '
        Me.UDHours.Location = New System.Drawing.Point(31, 56)
        Me.UDHours.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.UDHours.Name = "UDHours"
        Me.UDHours.Size = New System.Drawing.Size(55, 27)
        Me.UDHours.TabIndex = 1
        Me.UDHours.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(113, 28)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(36, 20)
        Me.Label20.TabIndex = 8
        Me.Label20.Text = "min"
        '
        'UDMinutes
        '
        Me.UDMinutes.Location = New System.Drawing.Point(108, 56)
        Me.UDMinutes.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.UDMinutes.Name = "UDMinutes"
        Me.UDMinutes.Size = New System.Drawing.Size(55, 27)
        Me.UDMinutes.TabIndex = 2
        Me.UDMinutes.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(31, 28)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(42, 20)
        Me.Label18.TabIndex = 7
        Me.Label18.Text = "hour"
        '
        'UDSeconds
        '
        Me.UDSeconds.Location = New System.Drawing.Point(183, 56)
        Me.UDSeconds.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.UDSeconds.Name = "UDSeconds"
        Me.UDSeconds.Size = New System.Drawing.Size(55, 27)
        Me.UDSeconds.TabIndex = 3
        Me.UDSeconds.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblEnd
        '
        Me.lblEnd.AutoSize = True
        Me.lblEnd.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lblEnd.Location = New System.Drawing.Point(31, 330)
        Me.lblEnd.Name = "lblEnd"
        Me.lblEnd.Size = New System.Drawing.Size(0, 20)
        Me.lblEnd.TabIndex = 6
        '
        'lblStart
        '
        Me.lblStart.AutoSize = True
        Me.lblStart.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lblStart.Location = New System.Drawing.Point(30, 310)
        Me.lblStart.Name = "lblStart"
        Me.lblStart.Size = New System.Drawing.Size(0, 20)
        Me.lblStart.TabIndex = 5
        Me.lblStart.Visible = False
        '
        'gbCalcSlip
        '
        Me.gbCalcSlip.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.gbCalcSlip.Controls.Add(Me.lblEngDist)
        Me.gbCalcSlip.Controls.Add(Me.lblSlip_2)
        Me.gbCalcSlip.Controls.Add(Me.Label40)
        Me.gbCalcSlip.Controls.Add(Me.Label42)
        Me.gbCalcSlip.Controls.Add(Me.Label44)
        Me.gbCalcSlip.Controls.Add(Me.Label41)
        Me.gbCalcSlip.Controls.Add(Me.tbTotal_RPM)
        Me.gbCalcSlip.Controls.Add(Me.tbNavDist)
        Me.gbCalcSlip.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.gbCalcSlip.Location = New System.Drawing.Point(339, 507)
        Me.gbCalcSlip.Name = "gbCalcSlip"
        Me.gbCalcSlip.Size = New System.Drawing.Size(356, 100)
        Me.gbCalcSlip.TabIndex = 59
        Me.gbCalcSlip.TabStop = False
        Me.gbCalcSlip.Text = "Average Slip"
        '
        'lblEngDist
        '
        Me.lblEngDist.AutoSize = True
        Me.lblEngDist.BackColor = System.Drawing.SystemColors.Control
        Me.lblEngDist.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblEngDist.Location = New System.Drawing.Point(212, 17)
        Me.lblEngDist.Name = "lblEngDist"
        Me.lblEngDist.Size = New System.Drawing.Size(0, 17)
        Me.lblEngDist.TabIndex = 101
        Me.lblEngDist.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblSlip_2
        '
        Me.lblSlip_2.AutoSize = True
        Me.lblSlip_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblSlip_2.ForeColor = System.Drawing.Color.Blue
        Me.lblSlip_2.Location = New System.Drawing.Point(233, 66)
        Me.lblSlip_2.Name = "lblSlip_2"
        Me.lblSlip_2.Size = New System.Drawing.Size(0, 24)
        Me.lblSlip_2.TabIndex = 1
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(185, 73)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(27, 17)
        Me.Label40.TabIndex = 111
        Me.Label40.Text = "nm"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(10, 74)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(67, 17)
        Me.Label42.TabIndex = 109
        Me.Label42.Text = "Nav. dist."
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label44
        '
        Me.Label44.Location = New System.Drawing.Point(6, 19)
        Me.Label44.Margin = New System.Windows.Forms.Padding(0)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(78, 34)
        Me.Label44.TabIndex = 110
        Me.Label44.Text = "Total RPM"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(221, 46)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(92, 17)
        Me.Label41.TabIndex = 100
        Me.Label41.Text = "Average Slip:"
        '
        'tbTotal_RPM
        '
        Me.tbTotal_RPM.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.tbTotal_RPM.Location = New System.Drawing.Point(90, 20)
        Me.tbTotal_RPM.Name = "tbTotal_RPM"
        Me.tbTotal_RPM.Size = New System.Drawing.Size(91, 28)
        Me.tbTotal_RPM.TabIndex = 9
        Me.tbTotal_RPM.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.tbTotal_RPM, "Total R.P.M.")
        '
        'tbNavDist
        '
        Me.tbNavDist.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbNavDist.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.tbNavDist.Location = New System.Drawing.Point(90, 66)
        Me.tbNavDist.Name = "tbNavDist"
        Me.tbNavDist.Size = New System.Drawing.Size(74, 28)
        Me.tbNavDist.TabIndex = 10
        Me.tbNavDist.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.tbNavDist, "Navigation distance in Nautical miles")
        '
        'gbPassSlip
        '
        Me.gbPassSlip.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.gbPassSlip.Controls.Add(Me.dgShipsList)
        Me.gbPassSlip.Controls.Add(Me.lblCalcSlip)
        Me.gbPassSlip.Controls.Add(Me.Label50)
        Me.gbPassSlip.Controls.Add(Me.Label14)
        Me.gbPassSlip.Controls.Add(Me.Label16)
        Me.gbPassSlip.Controls.Add(Me.tbRPM)
        Me.gbPassSlip.Controls.Add(Me.Label13)
        Me.gbPassSlip.Controls.Add(Me.tbSpeed)
        Me.gbPassSlip.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.gbPassSlip.Location = New System.Drawing.Point(21, 507)
        Me.gbPassSlip.Name = "gbPassSlip"
        Me.gbPassSlip.Size = New System.Drawing.Size(314, 100)
        Me.gbPassSlip.TabIndex = 58
        Me.gbPassSlip.TabStop = False
        Me.gbPassSlip.Text = "Passing Slip:"
        '
    End Sub

End Class
