<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ETA_Calc
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ETA_Calc))
        Me.CalcETA = New System.Windows.Forms.GroupBox()
        Me.lblDistToNextWP = New System.Windows.Forms.Label()
        Me.lblWP = New System.Windows.Forms.Label()
        Me.lblToWP = New System.Windows.Forms.Label()
        Me.lblSuggSpeed = New System.Windows.Forms.Label()
        Me.lblCalc_ETA = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.lblTimeToDest = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.lblTimeUTC = New System.Windows.Forms.Label()
        Me.lblRemainDist = New System.Windows.Forms.Label()
        Me.picLeftRight = New System.Windows.Forms.PictureBox()
        Me.picReturn = New System.Windows.Forms.PictureBox()
        Me.picUpDown = New System.Windows.Forms.PictureBox()
        Me.picExit = New System.Windows.Forms.PictureBox()
        Me.picStartFalse = New System.Windows.Forms.PictureBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.gbData = New System.Windows.Forms.GroupBox()
        Me.lblLatitude = New System.Windows.Forms.Label()
        Me.lblCOG = New System.Windows.Forms.Label()
        Me.lblSOG = New System.Windows.Forms.Label()
        Me.lblLongitude = New System.Windows.Forms.Label()
        Me.lblCOGE = New System.Windows.Forms.Label()
        Me.lblLatitudeE = New System.Windows.Forms.Label()
        Me.lblSOGE = New System.Windows.Forms.Label()
        Me.lblLongtitudeE = New System.Windows.Forms.Label()
        Me.CalcETA.SuspendLayout()
        CType(Me.picLeftRight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picReturn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picExit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStartFalse, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbData.SuspendLayout()
        Me.SuspendLayout()
        '
        'CalcETA
        '
        Me.CalcETA.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CalcETA.Controls.Add(Me.lblDistToNextWP)
        Me.CalcETA.Controls.Add(Me.lblWP)
        Me.CalcETA.Controls.Add(Me.lblToWP)
        Me.CalcETA.Controls.Add(Me.lblSuggSpeed)
        Me.CalcETA.Controls.Add(Me.lblCalc_ETA)
        Me.CalcETA.Controls.Add(Me.Label46)
        Me.CalcETA.Controls.Add(Me.Label45)
        Me.CalcETA.Controls.Add(Me.lblTimeToDest)
        Me.CalcETA.Controls.Add(Me.Label37)
        Me.CalcETA.Controls.Add(Me.Label36)
        Me.CalcETA.Controls.Add(Me.lblTimeUTC)
        Me.CalcETA.Controls.Add(Me.lblRemainDist)
        Me.CalcETA.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.CalcETA.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CalcETA.ForeColor = System.Drawing.Color.Blue
        Me.CalcETA.Location = New System.Drawing.Point(2, 209)
        Me.CalcETA.Name = "CalcETA"
        Me.CalcETA.Size = New System.Drawing.Size(295, 177)
        Me.CalcETA.TabIndex = 102
        Me.CalcETA.TabStop = False
        Me.CalcETA.Text = "Actual:"
        '
        'lblDistToNextWP
        '
        Me.lblDistToNextWP.AutoSize = True
        Me.lblDistToNextWP.Location = New System.Drawing.Point(142, 55)
        Me.lblDistToNextWP.Name = "lblDistToNextWP"
        Me.lblDistToNextWP.Size = New System.Drawing.Size(18, 20)
        Me.lblDistToNextWP.TabIndex = 149
        Me.lblDistToNextWP.Text = "0"
        Me.lblDistToNextWP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblWP
        '
        Me.lblWP.AutoSize = True
        Me.lblWP.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblWP.Location = New System.Drawing.Point(94, 55)
        Me.lblWP.Name = "lblWP"
        Me.lblWP.Size = New System.Drawing.Size(39, 20)
        Me.lblWP.TabIndex = 148
        Me.lblWP.Text = "000"
        '
        'lblToWP
        '
        Me.lblToWP.AutoSize = True
        Me.lblToWP.ForeColor = System.Drawing.Color.Blue
        Me.lblToWP.Location = New System.Drawing.Point(18, 55)
        Me.lblToWP.Name = "lblToWP"
        Me.lblToWP.Size = New System.Drawing.Size(75, 20)
        Me.lblToWP.TabIndex = 146
        Me.lblToWP.Text = "Next WP"
        '
        'lblSuggSpeed
        '
        Me.lblSuggSpeed.AutoSize = True
        Me.lblSuggSpeed.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblSuggSpeed.Location = New System.Drawing.Point(142, 138)
        Me.lblSuggSpeed.Name = "lblSuggSpeed"
        Me.lblSuggSpeed.Size = New System.Drawing.Size(27, 20)
        Me.lblSuggSpeed.TabIndex = 121
        Me.lblSuggSpeed.Text = "00"
        '
        'lblCalc_ETA
        '
        Me.lblCalc_ETA.AutoSize = True
        Me.lblCalc_ETA.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblCalc_ETA.ForeColor = System.Drawing.Color.Green
        Me.lblCalc_ETA.Location = New System.Drawing.Point(142, 109)
        Me.lblCalc_ETA.Name = "lblCalc_ETA"
        Me.lblCalc_ETA.Size = New System.Drawing.Size(18, 20)
        Me.lblCalc_ETA.TabIndex = 120
        Me.lblCalc_ETA.Text = "0"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(17, 138)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(108, 20)
        Me.Label46.TabIndex = 119
        Me.Label46.Text = "Sugg. Speed:"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(17, 81)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(107, 20)
        Me.Label45.TabIndex = 118
        Me.Label45.Text = "Time to dest:"
        '
        'lblTimeToDest
        '
        Me.lblTimeToDest.AutoSize = True
        Me.lblTimeToDest.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblTimeToDest.Location = New System.Drawing.Point(142, 81)
        Me.lblTimeToDest.Name = "lblTimeToDest"
        Me.lblTimeToDest.Size = New System.Drawing.Size(18, 20)
        Me.lblTimeToDest.TabIndex = 117
        Me.lblTimeToDest.Text = "0"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(17, 109)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(97, 20)
        Me.Label37.TabIndex = 116
        Me.Label37.Text = "ETA (UTC):"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(17, 28)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(78, 20)
        Me.Label36.TabIndex = 115
        Me.Label36.Text = "DTG[nm]"
        '
        'lblTimeUTC
        '
        Me.lblTimeUTC.AutoSize = True
        Me.lblTimeUTC.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblTimeUTC.ForeColor = System.Drawing.Color.Blue
        Me.lblTimeUTC.Location = New System.Drawing.Point(126, 0)
        Me.lblTimeUTC.Name = "lblTimeUTC"
        Me.lblTimeUTC.Size = New System.Drawing.Size(18, 20)
        Me.lblTimeUTC.TabIndex = 110
        Me.lblTimeUTC.Text = "0"
        Me.lblTimeUTC.Visible = False
        '
        'lblRemainDist
        '
        Me.lblRemainDist.AutoSize = True
        Me.lblRemainDist.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblRemainDist.ForeColor = System.Drawing.Color.Blue
        Me.lblRemainDist.Location = New System.Drawing.Point(142, 28)
        Me.lblRemainDist.Name = "lblRemainDist"
        Me.lblRemainDist.Size = New System.Drawing.Size(18, 20)
        Me.lblRemainDist.TabIndex = 111
        Me.lblRemainDist.Text = "0"
        '
        'picLeftRight
        '
        Me.picLeftRight.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picLeftRight.Image = CType(resources.GetObject("picLeftRight.Image"), System.Drawing.Image)
        Me.picLeftRight.Location = New System.Drawing.Point(169, 5)
        Me.picLeftRight.Name = "picLeftRight"
        Me.picLeftRight.Size = New System.Drawing.Size(16, 16)
        Me.picLeftRight.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLeftRight.TabIndex = 126
        Me.picLeftRight.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picLeftRight, "Left/Right")
        '
        'picReturn
        '
        Me.picReturn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picReturn.Image = CType(resources.GetObject("picReturn.Image"), System.Drawing.Image)
        Me.picReturn.Location = New System.Drawing.Point(237, 5)
        Me.picReturn.Name = "picReturn"
        Me.picReturn.Size = New System.Drawing.Size(16, 16)
        Me.picReturn.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picReturn.TabIndex = 125
        Me.picReturn.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picReturn, "Return to main form")
        '
        'picUpDown
        '
        Me.picUpDown.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picUpDown.Image = CType(resources.GetObject("picUpDown.Image"), System.Drawing.Image)
        Me.picUpDown.Location = New System.Drawing.Point(202, 5)
        Me.picUpDown.Name = "picUpDown"
        Me.picUpDown.Size = New System.Drawing.Size(16, 16)
        Me.picUpDown.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picUpDown.TabIndex = 124
        Me.picUpDown.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picUpDown, "Up/Down")
        '
        'picExit
        '
        Me.picExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picExit.Image = CType(resources.GetObject("picExit.Image"), System.Drawing.Image)
        Me.picExit.Location = New System.Drawing.Point(269, 5)
        Me.picExit.Name = "picExit"
        Me.picExit.Size = New System.Drawing.Size(16, 16)
        Me.picExit.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picExit.TabIndex = 123
        Me.picExit.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picExit, "Move to notification area")
        '
        'picStartFalse
        '
        Me.picStartFalse.BackgroundImage = CType(resources.GetObject("picStartFalse.BackgroundImage"), System.Drawing.Image)
        Me.picStartFalse.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picStartFalse.Location = New System.Drawing.Point(6, 5)
        Me.picStartFalse.Name = "picStartFalse"
        Me.picStartFalse.Size = New System.Drawing.Size(16, 16)
        Me.picStartFalse.TabIndex = 109
        Me.picStartFalse.TabStop = False
        Me.picStartFalse.Visible = False
        '
        'gbData
        '
        Me.gbData.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gbData.Controls.Add(Me.lblLatitude)
        Me.gbData.Controls.Add(Me.lblCOG)
        Me.gbData.Controls.Add(Me.lblSOG)
        Me.gbData.Controls.Add(Me.lblLongitude)
        Me.gbData.Controls.Add(Me.lblCOGE)
        Me.gbData.Controls.Add(Me.lblLatitudeE)
        Me.gbData.Controls.Add(Me.lblSOGE)
        Me.gbData.Controls.Add(Me.lblLongtitudeE)
        Me.gbData.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.gbData.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.gbData.Location = New System.Drawing.Point(2, 29)
        Me.gbData.Name = "gbData"
        Me.gbData.Size = New System.Drawing.Size(295, 180)
        Me.gbData.TabIndex = 103
        Me.gbData.TabStop = False
        Me.gbData.Text = "..."
        '
        'lblLatitude
        '
        Me.lblLatitude.AutoSize = True
        Me.lblLatitude.Font = New System.Drawing.Font("Arial Rounded MT Bold", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLatitude.Location = New System.Drawing.Point(103, 24)
        Me.lblLatitude.Name = "lblLatitude"
        Me.lblLatitude.Size = New System.Drawing.Size(0, 28)
        Me.lblLatitude.TabIndex = 130
        Me.lblLatitude.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCOG
        '
        Me.lblCOG.AutoSize = True
        Me.lblCOG.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.lblCOG.Font = New System.Drawing.Font("Arial Rounded MT Bold", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCOG.Location = New System.Drawing.Point(94, 144)
        Me.lblCOG.Name = "lblCOG"
        Me.lblCOG.Size = New System.Drawing.Size(0, 28)
        Me.lblCOG.TabIndex = 129
        Me.lblCOG.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSOG
        '
        Me.lblSOG.AutoSize = True
        Me.lblSOG.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.lblSOG.Font = New System.Drawing.Font("Arial Rounded MT Bold", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSOG.Location = New System.Drawing.Point(94, 104)
        Me.lblSOG.Name = "lblSOG"
        Me.lblSOG.Size = New System.Drawing.Size(0, 28)
        Me.lblSOG.TabIndex = 128
        Me.lblSOG.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblLongitude
        '
        Me.lblLongitude.AutoSize = True
        Me.lblLongitude.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.lblLongitude.Font = New System.Drawing.Font("Arial Rounded MT Bold", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLongitude.Location = New System.Drawing.Point(94, 64)
        Me.lblLongitude.Name = "lblLongitude"
        Me.lblLongitude.Size = New System.Drawing.Size(0, 28)
        Me.lblLongitude.TabIndex = 127
        Me.lblLongitude.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCOGE
        '
        Me.lblCOGE.AutoSize = True
        Me.lblCOGE.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblCOGE.Font = New System.Drawing.Font("Arial Rounded MT Bold", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCOGE.Location = New System.Drawing.Point(11, 144)
        Me.lblCOGE.Name = "lblCOGE"
        Me.lblCOGE.Size = New System.Drawing.Size(76, 28)
        Me.lblCOGE.TabIndex = 125
        Me.lblCOGE.Text = "COG:"
        Me.lblCOGE.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblLatitudeE
        '
        Me.lblLatitudeE.AutoSize = True
        Me.lblLatitudeE.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblLatitudeE.Font = New System.Drawing.Font("Arial Rounded MT Bold", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLatitudeE.Location = New System.Drawing.Point(11, 24)
        Me.lblLatitudeE.Name = "lblLatitudeE"
        Me.lblLatitudeE.Size = New System.Drawing.Size(66, 28)
        Me.lblLatitudeE.TabIndex = 122
        Me.lblLatitudeE.Text = "LAT:"
        Me.lblLatitudeE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSOGE
        '
        Me.lblSOGE.AutoSize = True
        Me.lblSOGE.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblSOGE.Font = New System.Drawing.Font("Arial Rounded MT Bold", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSOGE.Location = New System.Drawing.Point(11, 104)
        Me.lblSOGE.Name = "lblSOGE"
        Me.lblSOGE.Size = New System.Drawing.Size(74, 28)
        Me.lblSOGE.TabIndex = 124
        Me.lblSOGE.Text = "SOG:"
        Me.lblSOGE.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblLongtitudeE
        '
        Me.lblLongtitudeE.AutoSize = True
        Me.lblLongtitudeE.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblLongtitudeE.Font = New System.Drawing.Font("Arial Rounded MT Bold", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLongtitudeE.Location = New System.Drawing.Point(11, 64)
        Me.lblLongtitudeE.Name = "lblLongtitudeE"
        Me.lblLongtitudeE.Size = New System.Drawing.Size(71, 28)
        Me.lblLongtitudeE.TabIndex = 123
        Me.lblLongtitudeE.Text = "LON:"
        Me.lblLongtitudeE.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ETA_Calc
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(120.0!, 120.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.ClientSize = New System.Drawing.Size(299, 388)
        Me.ControlBox = False
        Me.Controls.Add(Me.gbData)
        Me.Controls.Add(Me.CalcETA)
        Me.Controls.Add(Me.picReturn)
        Me.Controls.Add(Me.picLeftRight)
        Me.Controls.Add(Me.picExit)
        Me.Controls.Add(Me.picUpDown)
        Me.Controls.Add(Me.picStartFalse)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ETA_Calc"
        Me.Padding = New System.Windows.Forms.Padding(2)
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Actual ETA"
        Me.TopMost = True
        Me.CalcETA.ResumeLayout(False)
        Me.CalcETA.PerformLayout()
        CType(Me.picLeftRight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picReturn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picExit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picStartFalse, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbData.ResumeLayout(False)
        Me.gbData.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CalcETA As System.Windows.Forms.GroupBox
    Friend WithEvents lblSuggSpeed As System.Windows.Forms.Label
    Friend WithEvents lblCalc_ETA As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents lblTimeToDest As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents picStartFalse As System.Windows.Forms.PictureBox
    Friend WithEvents lblTimeUTC As System.Windows.Forms.Label
    Friend WithEvents lblRemainDist As System.Windows.Forms.Label
    Friend WithEvents picExit As System.Windows.Forms.PictureBox
    Friend WithEvents picUpDown As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents picReturn As System.Windows.Forms.PictureBox
    Friend WithEvents picLeftRight As System.Windows.Forms.PictureBox
    Friend WithEvents lblToWP As System.Windows.Forms.Label
    Friend WithEvents lblWP As System.Windows.Forms.Label
    Friend WithEvents lblDistToNextWP As System.Windows.Forms.Label
    Friend WithEvents gbData As System.Windows.Forms.GroupBox
    Friend WithEvents lblCOG As System.Windows.Forms.Label
    Friend WithEvents lblSOG As System.Windows.Forms.Label
    Friend WithEvents lblLongitude As System.Windows.Forms.Label
    Friend WithEvents lblCOGE As System.Windows.Forms.Label
    Friend WithEvents lblLatitudeE As System.Windows.Forms.Label
    Friend WithEvents lblSOGE As System.Windows.Forms.Label
    Friend WithEvents lblLongtitudeE As System.Windows.Forms.Label
    Friend WithEvents lblLatitude As System.Windows.Forms.Label
End Class
