' Handles Form2's frameless window (close, minimize, dragging by a picture-box strip, about box),
' its start-up and shutdown, and its departure and arrival time zones. Load restores the saved RPM
' and speed, and FormClosing writes them back. Each time-zone box accepts -12 to 14. The pickers
' rewrite the UTC labels, and those labels' TextChanged handlers rerun the required-speed and ETA
' calculations, so the labels are the recalculation trigger. SetRetAdv runs after either zone
' changes and shows the westward retard and eastward advance between the two zones.
Partial Public Class Form2
    Inherits System.Windows.Forms.Form

#Region "Form2 handles"
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnMinimize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMinimize.Click
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
    End Sub

    Private Sub Form2_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Persist the trackbar RPM and ETA speed so the next Form2_Load can restore them.
        My.Settings.myRPM = trackRPM.Value
        My.Settings.ETA_Speed = Speed_in_calc.Value
        e.Cancel = False
        ' Stop the timer before disposing it so no tick arrives during shutdown.
        Timer2.Stop()
        Timer2.Dispose()
    End Sub

    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any failing step is skipped and loading continues, for example a non-numeric tbTZDep on
        ' the next line but one.
        On Error Resume Next
        Dim utcDateTime As DateTime = DateTime.UtcNow
        lblDepUTC.Text = Format(utcDateTime, "dd MMM  yyyy   HH:mm") & " (UTC)"
        ' The zone text converts implicitly to hours, so "3" sets the departure picker to UTC now
        ' plus three hours.
        dtpDep.Value = utcDateTime.AddHours(tbTZDep.Text)
        timerUtcNow.Start()
        ' RPM_Scroll is held False while saved values are restored and is set True only after
        ' Speed_in_calc is restored below.
        RPM_Scroll = False
        trackRPM.Value = My.Settings.myRPM
        timeZ.SetZoneList()
        Me.Text = "Speed ver: " + Application.ProductVersion

        ' Rebuilt from its parts so the value carries whole seconds with no fraction.
        Dim nowDateTime As New DateTime(Year(Date.Now()), Month(Date.Now()), DateAndTime.Day(Date.Now()), Hour(DateTime.Now()), Minute(DateTime.Now), Second(DateTime.Now()))
        dtpDep.CustomFormat = "dd  MMM  yyyy   HH:mm"
        dtpArr.CustomFormat = "dd  MMM  yyyy   HH:mm"
        dtmDatePlusTime.CustomFormat = "dd MMM  yyyy   HH:mm:ss"
        dtmDate1.CustomFormat = "dd  MMM  yyyy   HH:mm"
        dtmDate2.CustomFormat = "dd  MMM  yyyy   HH:mm"

        dtmDatePlusTime.Value = DateTime.Now
        dtmDate1.Value = nowDateTime
        dtmDate2.Value = nowDateTime

        With RichTextBox1
            .Text = "00:00:00.000"
            ' Characters 9 to 11 are the "000" milliseconds, so the font set next applies only to
            ' that part.
            .Select(9, 3)
        End With

        RichTextBox1.SelectionFont = New System.Drawing.Font(FontFamily.GenericSansSerif, 10, FontStyle.Regular)
        ToolTip1.SetToolTip(MaskedTextBox1, "Example:12°34.56'N")
        ToolTip1.SetToolTip(lnkNow, "Set UTC Date and Time from PC")
        ToolTip1.SetToolTip(nmSlip, "Supposed slip")
        ToolTip1.SetToolTip(cbNextWP, "Auto")

        lblArrUTC.Text = SpeedCalc.Get_UTC_LOC(dtpArr.Value, tbTZArr.Text, "UTC") & " (UTC)"
        ' The trackbar stores tenths, so a value of 25 displays as 2.5.
        lblSlipRef.Text = trbSlipRef.Value / 10
        Call InitAv()
        Call SetRetAdv()
        Call InitGPS()
        Speed_in_calc.Value = My.Settings.ETA_Speed
        RPM_Scroll = True
        Call InitPowerCorr()
    End Sub
#End Region

#Region "Sub's"
    ''' <summary>
    ''' A left press on the title strip starts the drag; any other button opens the about box.
    ''' </summary>
    Private Sub PictureBox3_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox3.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            FormMove = True
            ' The press point in screen coordinates; the form keeps this distance to the pointer.
            Dim pressPoint As Point = PictureBox3.PointToScreen(e.Location)
            ' With the form at (100,50) and a press at screen (130,60), the offset is (-30,-10); a
            ' later pointer position of (200,100) puts the form at (170,90).
            mouseOffset = New Point(Me.Location.X - pressPoint.X, Me.Location.Y - pressPoint.Y)
            Me.PictureBox3.Cursor = Cursors.SizeAll
        Else
            AboutBox1.ShowDialog()
        End If
    End Sub

    Private Sub PictureBox3_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox3.MouseMove
        ' Moves only between a left press and the release, which clears FormMove.
        If Not FormMove Then Exit Sub
        Dim newFormLocation As Point = Control.MousePosition
        newFormLocation.Offset(mouseOffset.X, mouseOffset.Y)
        Me.Location = newFormLocation
    End Sub

    Private Sub PictureBox3_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox3.MouseUp
        FormMove = False
        Me.PictureBox3.Cursor = Cursors.Default
    End Sub

    Private Sub gbReqSpeedAndRPM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gbReqSpeedAndRPM.Click
        ' Each group box click flips the tooltip style between balloon and rectangle.
        ToolTip1.IsBalloon = Not ToolTip1.IsBalloon
    End Sub

    Private Sub gbCalcETA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gbCalcETA.Click
        ToolTip1.IsBalloon = Not ToolTip1.IsBalloon
    End Sub

    Private Sub gbStartPoint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gbStartPoint.Click
        ToolTip1.IsBalloon = Not ToolTip1.IsBalloon
    End Sub

    Private Sub gbEndPoint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gbEndPoint.Click
        ToolTip1.IsBalloon = Not ToolTip1.IsBalloon
    End Sub

    Private Sub timerUtcNow_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timerUtcNow.Tick
        ' Shows local PC time and UTC side by side, refreshed on each tick.
        Label63.Text = "PC time: " & Format(Date.Now, "HH:mm:ss") & "      " & Format(Date.UtcNow, "HH:mm:ss") & " (UTC)"
    End Sub

    Private Sub tbDist_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbDist.TextChanged
        Call ErrMessage(tbDist, "distance")
        ' A distance change recomputes both the required speed and the ETA from the current UTC
        ' labels.
        Call SET_ReqSpeed_TTG(tbDist.Text, lblDepUTC.Text, lblArrUTC.Text)
        Call Set_ETA_TTG(tbDist.Text, lblDepUTC.Text, Speed_in_calc.Value, tbTZArr.Text)
    End Sub

    Private Sub tbPropellerPitch_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbPropellerPitch.TextChanged
        Call ErrMessage(tbPropellerPitch, "")
        ' Both texts must be numeric before they are passed as numbers; otherwise the RPM and slip
        ' labels keep their old values.
        If IsNumeric(tbPropellerPitch.Text) And IsNumeric(lblReqSpeed.Text) Then
            Dim RPM_Res As SpeedCalc.Result_RPM = SpeedCalc.GetRPM(lblReqSpeed.Text, nmSlip.Value, tbPropellerPitch.Text)
            lblReqRPM.Text = RPM_Res.iRPM
            lblReqRPM.BackColor = RPM_Res.cColor
            ' Slip is computed from pitch, observed RPM and speed, and shown with one decimal.
            lblCalcSlip.Text = Format(SpeedCalc.GetSlip_1(tbPropellerPitch.Text, tbRPM.Text, tbSpeed.Text), "0.0")
            CalcSlipEngDist()
        End If
    End Sub

    Private Sub tbTZDep_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbTZDep.MouseDoubleClick
        TimeZonesForm.ShowDialog()
        ' An empty myZone means no zone was chosen in the dialog, so the box keeps its value.
        If timeZ.myZone <> "" Then tbTZDep.Text = timeZ.myZone
    End Sub

    Private Sub tbTZDep_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbTZDep.TextChanged
        Dim str As String = tbTZDep.Text
        ' OrElse keeps CDbl from running on non-numeric text; the range is inclusive, so "14" is
        ' accepted and "-13" is flagged.
        If Not IsNumeric(str) OrElse Not (CDbl(str) >= -12 And CDbl(str) <= 14) Then
            ErrorProvider1.SetError(tbTZDep, "Time zone value must be from " & "'-12' to '14'")
        Else
            ErrorProvider1.SetError(tbTZDep, String.Empty)
            ' A valid zone resets departure to the current UTC time plus the offset, replacing any
            ' picked time; the picker's change handler then updates lblDepUTC.
            dtpDep.Value = DateTime.UtcNow.AddHours(str)
        End If
        ' Runs even for an invalid zone, which blanks the retard and advance labels.
        Call SetRetAdv()
    End Sub

    Sub SetRetAdv()
        Dim dDiff, aDiff As Decimal
        ' Colours and tooltips are reset on each call so a day-skip hint from an earlier pair of
        ' zones does not linger.
        Me.lblRetard.ForeColor = Color.FromName("ControlDark")
        Me.lblAdvanc.ForeColor = Color.FromName("ControlDark")
        ToolTip1.SetToolTip(lblRetard, "")
        ToolTip1.SetToolTip(lblAdvanc, "")
        If IsNumeric(tbTZDep.Text) And IsNumeric(tbTZArr.Text) Then
            ' A negative difference wraps by 24; departure +3 and arrival -5 give a retard of 8
            ' and an advance of -8 + 24 = 16 flagged as a day repeat.
            dDiff = CDec(tbTZDep.Text) - CDec(tbTZArr.Text)
            If dDiff < 0 Then
                dDiff += 24
                ToolTip1.SetToolTip(lblRetard, "1 day skip")
                Me.lblRetard.ForeColor = Color.DarkSeaGreen
            End If
            lblRetard.Text = "W-Retard:   " & dDiff
            aDiff = CDec(tbTZArr.Text) - CDec(tbTZDep.Text)
            If aDiff < 0 Then
                aDiff += 24
                ToolTip1.SetToolTip(lblAdvanc, "1 day repeat")
                Me.lblAdvanc.ForeColor = Color.DarkSeaGreen
            End If
            lblAdvanc.Text = "E-Advance: " & aDiff
        Else
            lblRetard.Text = ""
            lblAdvanc.Text = ""
        End If
    End Sub

    Private Sub tbTZArr_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbTZArr.DoubleClick
        TimeZonesForm.ShowDialog()
        If timeZ.myZone <> "" Then tbTZArr.Text = timeZ.myZone
    End Sub

    Private Sub tbTZArr_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbTZArr.TextChanged
        Dim str As String = tbTZArr.Text
        If Not IsNumeric(str) OrElse Not (CDbl(str) >= -12 And CDbl(str) <= 14) Then
            ErrorProvider1.SetError(tbTZArr, "Time zone value must be from " & "'-12' to '14'")
        Else
            ErrorProvider1.SetError(tbTZArr, String.Empty)
            lblArrUTC.Text = SpeedCalc.Get_UTC_LOC(dtpArr.Value, tbTZArr.Text, "UTC") & " (UTC)"
        End If
        Call SetRetAdv()
    End Sub

    Private Sub dtpDep_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpDep.ValueChanged
        ' While DateTimeFrom_GPSAIS is set, the picker is left unrounded and lblDepUTC is not
        ' rewritten.
        If DateTimeFrom_GPSAIS Then Exit Sub
        ' Drops the seconds, so 10:15:42 becomes 10:15:00; the handler run that this assignment
        ' can cause finds zero seconds and leaves the value as is.
        dtpDep.Value = dtpDep.Value.AddSeconds(0 - dtpDep.Value.Second)
        lblDepUTC.Text = SpeedCalc.Get_UTC_LOC(dtpDep.Value, tbTZDep.Text, "UTC") & " (UTC)"
    End Sub

    Private Sub lblDepUTC_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblDepUTC.TextChanged
        ' Any departure change, from the picker or the zone, reaches the speed and ETA
        ' calculations through this label.
        Call SET_ReqSpeed_TTG(tbDist.Text, lblDepUTC.Text, lblArrUTC.Text)
        Call Set_ETA_TTG(tbDist.Text, lblDepUTC.Text, Speed_in_calc.Value, tbTZArr.Text)
    End Sub

    Private Sub dtpArr_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpArr.ValueChanged
        ' Rounds arrival down to the whole minute, the same as the departure picker.
        dtpArr.Value = dtpArr.Value.AddSeconds(0 - dtpArr.Value.Second)
        lblArrUTC.Text = SpeedCalc.Get_UTC_LOC(dtpArr.Value, tbTZArr.Text, "UTC") & " (UTC)"
    End Sub

    Private Sub lblArrUTC_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblArrUTC.TextChanged
        ' Arrival changes feed the same two calculations as departure changes.
        Call SET_ReqSpeed_TTG(tbDist.Text, lblDepUTC.Text, lblArrUTC.Text)
        Call Set_ETA_TTG(tbDist.Text, lblDepUTC.Text, Speed_in_calc.Value, tbTZArr.Text)
    End Sub

#End Region


End Class
