''' <summary>The Consum, Course/Dist., Average, Date and Timer tabs of Form2.</summary>
Public Class ToolsTests
    ''' <summary>
    ''' The shared main form; each test clears or sets the state it reads, since earlier tests leave
    ''' theirs behind.
    ''' </summary>
    Private ReadOnly f As Speed.Form2 = MainForm

    ''' <summary>
    ''' Setting a cell's Value from code raises no CellEndEdit, so this raises it as leaving the
    ''' cell would, and the row is recomputed as after a user edit.
    ''' </summary>
    Private Shared Sub EndEdit(ByVal grid As DataGridView, ByVal col As Integer, ByVal row As Integer)
        Raise(grid, "OnCellEndEdit", New DataGridViewCellEventArgs(col, row))
    End Sub

    ''' <summary>
    ''' Joins the first two cells of each real row as name=value, skipping the grid's empty new row,
    ''' so a totals grid compares as one string such as L.F.O.=41.28;M.G.O.=20.4.
    ''' </summary>
    Private Shared Function Totals(ByVal grid As DataGridView) As String
        Return String.Join(";", grid.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(Function(r) r.Cells(0).Value & "=" & r.Cells(1).Value))
    End Function

    <Fact>
    Public Sub ConsumptionTablesGivePowerRatesPeriodTotalsAndSlipCorrection()
        Run(Sub()
                f.TabControl.SelectedTab = f.tpSpeed_ETA
                ' The slip on the Expected tab is worked out from this pitch on Speed/ETA.
                f.tbPropellerPitch.Text = "4.63"
                f.TabControl.SelectedTab = f.tbConsum
                ' Both grids are emptied, as earlier rows on the shared form would change the
                ' totals.
                f.dgrConsump.Rows.Clear()
                f.dgrConsum_2.Rows.Clear()
                f.tbSubConsum.SelectedTab = f.tbSubSett
                f.nmMaxRPM.Value = 100
                f.tbSfoc_1.Text = "170" : f.tbNetSpecEn_1.Text = "42.705"
                f.tbSfoc_3.Text = "170" : f.tbNetSpecEn_3.Text = "42.705"
                f.tbMCR.Text = "10000"

                f.tbSubConsum.SelectedTab = f.tbSubMetod1
                f.dgrConsump.Rows.Add("L.F.O.", "80", Nothing, Nothing, Nothing, "24")
                ' Column 1 is the RPM here; its end edit fills power, rate and total for the row.
                EndEdit(f.dgrConsump, 1, 0)
                f.dgrConsump.Rows.Add("M.G.O.", "100", Nothing, Nothing, Nothing, "12")
                EndEdit(f.dgrConsump, 1, 1)
                f.dgrConsump.Rows.Add("L.F.O.", "100", Nothing, Nothing, Nothing, "12")
                EndEdit(f.dgrConsump, 1, 2)
                Dim row As DataGridViewRow = f.dgrConsump.Rows(0)
                ' Power is MCR x (RPM / MaxRPM)^3; t/h is power x SFOC / net specific energy.
                Assert.Equal("5120", row.Cells("Power").Value)
                Assert.Equal("0.87", row.Cells("Cons_mt_Hr").Value)
                Assert.Equal("20.88", row.Cells("Total_Cons").Value)
                ' Totals group by fuel name: each 100 rpm row burns 10000 kW x 170 g/kWh = 1.7
                ' t/h, 20.4 t in 12 h, so L.F.O. is 20.88 + 20.4 = 41.28.
                Assert.Equal("L.F.O.=41.28;M.G.O.=20.4", Totals(f.dgrTotalCons))

                ' Expected: 80 rpm is 12 kn by pitch, so 10.8 kn is 10 % slip, 5 % above the
                ' reference, and the power is raised by 5 %.
                f.tbSubConsum.SelectedTab = f.tbExpected_2
                ' The slip reference bar is in tenths of a percent: 50 shows as 5.
                f.trbSlipRef.Value = 50
                Raise(f.trbSlipRef, "OnScroll", EventArgs.Empty)
                Assert.Equal("5", f.lblSlipRef.Text)
                f.dgrConsum_2.Rows.Add("L.F.O.", "10.8", "80", Nothing, Nothing, Nothing, "24")
                ' In this grid column 1 is the speed and column 2 the RPM.
                EndEdit(f.dgrConsum_2, 2, 0)
                row = f.dgrConsum_2.Rows(0)
                Assert.Equal("Slip=10%", row.Cells("colSpeed").ToolTipText)
                Assert.Equal("5120", row.Cells("colPower_2").Value)
                ' 5120 x 1.05 = 5376 kW.
                Assert.Equal("5376", row.Cells("colActPower_2").Value)
                Assert.Equal("0.91", row.Cells("colConsHr_2").Value)
                ' Again the rounded hourly rate: 0.91 x 24 = 21.84.
                Assert.Equal("L.F.O.=21.84", Totals(f.dgrTotalCons_2))
            End Sub)
    End Sub

    <Fact>
    Public Sub CourseAndDistanceBetweenTwoPositionsSwapAndNextPoint()
        Run(Sub()
                f.TabControl.SelectedTab = f.tpDistance
                f.MaskedTextBox1.Text = "59°30.000'N"
                f.MaskedTextBox2.Text = "024°40.000'E"
                f.MaskedTextBox4.Text = "59°40.000'N"
                f.MaskedTextBox3.Text = "024°50.000'E"
                Assert.Equal(Color.Blue, f.MaskedTextBox3.ForeColor)
                ' Between 59°30'N 024°40'E and 59°40'N 024°50'E the course is 26.9° and the
                ' distance 11.213 nm; the distance label keeps a leading space.
                Assert.Equal("26.9", f.Label31.Text)
                Assert.Equal(" 11.213", f.lblDistanceNM_Distance.Text)
                f.Button1.PerformClick()
                ' The swap reverses the leg, so the course turns by 180° and the old start becomes
                ' the end.
                Assert.Equal("206.9", f.Label31.Text)
                Assert.Equal("59°30.000'N", f.MaskedTextBox4.Text)
                ' The distance is copied to Distance to go on Speed/ETA.
                Click(f.lblDistanceNM_Distance)
                ' The label text is copied as it stands, leading space included.
                Assert.Equal(" 11.213", f.tbDist.Text)
                ' Next point: the end becomes the start, and a new end is awaited.
                Raise(f.lnkNextPoint, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(f.lnkNextPoint.Links(0)))
                ' After the swap the end was 59°30'N, so that position is now the start.
                Assert.Equal("59°30.000'N", f.MaskedTextBox1.Text)
                Assert.Equal("", f.Label31.Text)
                Assert.False(f.lnkNextPoint.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub WeightedAverageInsertResultRowAndSaveReload()
        Run(Sub()
                Dim g As DataGridView = NewAverage(f)
                g.Rows(0).Cells(0).Value = "2" : g.Rows(0).Cells(1).Value = "10"
                EndEdit(g, 1, 0)
                f.btnInsert.PerformClick()
                Assert.Equal(3, g.Rows.Count)
                g.Rows(1).Cells(0).Value = "6" : g.Rows(1).Cells(1).Value = "14"
                EndEdit(g, 1, 1)
                ' Column 0 is summed, the others weighted by column 0: 2/8 x 10 + 6/8 x 14.
                Assert.Equal("8", g.Rows(2).Cells(0).Value)
                Assert.Equal("13", g.Rows(2).Cells(1).Value)
                f.SaveToolStripButton.PerformClick()
                ' The in-memory table is emptied so that InitAv can only get the rows back from
                ' the saved file.
                f.dsAverage.Tables(0).Rows.Clear()
                f.InitAv()
                Assert.Equal(3, g.Rows.Count)
                Assert.Equal("6", g.Rows(1).Cells(0).Value)
                Assert.Equal("13", g.Rows(2).Cells(1).Value)
                ' Opening the tab draws the result row grey and blue.
                Raise(f.TabControl, "OnClick", EventArgs.Empty)
                Assert.Equal(Color.LightGray, g.Rows(2).DefaultCellStyle.BackColor)
                Assert.Equal(Color.Blue, g.Rows(2).DefaultCellStyle.ForeColor)
            End Sub)
    End Sub

    <Fact>
    Public Sub DatePlusOrMinusPeriodAndDifferenceOfTwoDates()
        Run(Sub()
                f.TabControl.SelectedTab = f.tpDate
                f.tbDplTmonth.Text = "1" : f.tbDplTDays.Text = "0" : f.tbDplTHrs.Text = "2"
                f.tbDplTmin.Text = "30" : f.tbDplTsec.Text = "0"
                ' The sign button toggles between plus and minus, so it is pressed only when it
                ' shows minus, to start from plus.
                If f.btnSign.Text = "-" Then f.btnSign.PerformClick()
                f.dtmDatePlusTime.Value = #1/31/2026 10:00:00 AM#
                ' Months go in last and stop at the month's end.
                Assert.Equal(#2/28/2026 12:30:00 PM#.ToString(), f.lblResultDT.Text)
                f.btnSign.PerformClick()
                ' Minus: 10:00 less 2 h 30 min is 07:30, and a month back from the 31st lands on
                ' the 31st of the month before.
                Assert.Equal(#12/31/2025 7:30:00 AM#.ToString(), f.lblResultDT.Text)

                f.dtmDate2.Value = #8/25/2021 6:30:00 AM#
                f.dtmDate1.Value = #5/10/2023 8:00:00 AM#
                Assert.Equal("1 year, 8 months, 16 days", f.lblYMd_Result.Text)
                Assert.Equal("623 days, 1 Hrs, 30 min ", f.lblDmD_Result.Text)
                ' 623 x 24 + 1.5 = 14953.5 hours, shown with a thousands separator and two
                ' decimals.
                Assert.Equal("14,953.50", f.lblTotalHrs.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub CountdownPlayPauseStopAndRepeat()
        Run(Sub()
                f.TabControl.SelectedTab = f.tbTimer
                f.chkRepeat.Checked = False
                Click(f.picStopReset)
                f.UDHours.Value = 0 : f.UDMinutes.Value = 0 : f.UDSeconds.Value = 2
                Assert.Equal("00:00:02", f.lblRemainTime.Text)
                Click(f.picPlay)
                Assert.True(f.Timer2.Enabled)
                Assert.False(f.UDSeconds.Enabled)
                ' Ticks are raised directly, so the test does not wait on the timer's interval.
                Raise(f.Timer2, "OnTick", EventArgs.Empty)
                Assert.Equal("00:00:01", f.lblRemainTime.Text)
                Click(f.picPause)
                Assert.False(f.Timer2.Enabled)
                ' Play resumes from the time shown, and the last second ends the countdown.
                Click(f.picPlay)
                Raise(f.Timer2, "OnTick", EventArgs.Empty)
                Assert.Equal("00:00:00", f.lblRemainTime.Text)
                Assert.False(f.Timer2.Enabled)
                Assert.True(f.lblEnd.Visible)
                Assert.True(f.UDSeconds.Enabled)
                ' With repeat, the end starts the next round at once.
                f.chkRepeat.Checked = True
                ' Play after the end starts again from the 2 s in the spin boxes: the second tick
                ' reaches zero and restarts the round, and the third counts it down to 1 s.
                Click(f.picPlay)
                Raise(f.Timer2, "OnTick", EventArgs.Empty)
                Raise(f.Timer2, "OnTick", EventArgs.Empty)
                Assert.True(f.Timer2.Enabled)
                Raise(f.Timer2, "OnTick", EventArgs.Empty)
                Assert.Equal("00:00:01", f.lblRemainTime.Text)
                Click(f.picStopReset)
                Assert.False(f.Timer2.Enabled)
                Assert.Equal("00:00:02", f.lblRemainTime.Text)
                ' Repeat is turned off again for later tests on the shared form.
                f.chkRepeat.Checked = False
            End Sub)
    End Sub

    <Fact>
    Public Sub StopwatchStartStopFinishLapsAndImpulse()
        Run(Sub()
                f.TabControl.SelectedTab = f.tbTimer
                ' Stop the watch if it runs, press Finish if Start is locked, then press Finish
                ' once more, so the lap list starts empty whatever earlier tests left.
                If f.btnStartWatch.Text = "Stop" Then f.btnStartWatch.PerformClick()
                If Not f.btnStartWatch.Enabled Then f.btnFinish.PerformClick()
                f.btnFinish.PerformClick()
                Dim laps As ListView = f.ListView1
                ' Start and stop without finishing logs one numbered row.
                f.btnStartWatch.PerformClick()
                Assert.Equal("Stop", f.btnStartWatch.Text)
                Assert.True(f.Timer1.Enabled)
                Raise(f.Timer1, "OnTick", EventArgs.Empty)
                ' The first tick writes the elapsed time as hh:mm:ss.fff, still under ten seconds.
                Assert.Matches("^00:00:0\d\.\d{3}$", f.RichTextBox1.Text)
                f.btnStartWatch.PerformClick()
                Assert.False(f.Timer1.Enabled)
                Assert.Equal(1, laps.Items.Count)
                Assert.Equal("Reset", f.btnFinish.Text)
                ' Reset, then two finish laps; the second shows its time from the first.
                f.btnFinish.PerformClick()
                Assert.Equal(0, laps.Items.Count)
                f.btnStartWatch.PerformClick()
                ' Timer1 is stopped so its ticks cannot overwrite the times written into the box
                ' by hand, which the finish laps then read.
                f.Timer1.Stop()
                f.RichTextBox1.Text = "00:00:01.000"
                f.btnFinish.PerformClick()
                f.RichTextBox1.Text = "00:01:02.500"
                f.btnFinish.PerformClick()
                Assert.Equal("Finish 3", f.btnFinish.Text)
                ' The second lap's gap is 62.5 s - 1 s = 61 s 500 ms.
                Assert.Equal("+61s 500ms", laps.Items(1).SubItems(2).Text)
                ' Stopping after finish laps locks the start until reset.
                f.btnStartWatch.PerformClick()
                Assert.False(f.btnStartWatch.Enabled)
                f.btnFinish.PerformClick()
                Assert.True(f.btnStartWatch.Enabled)
                ' Impulse (its button is hidden in the designer): start and stop log one row and
                ' lock Finish meanwhile.
                Click(f.btnStartStop_Impulse)
                Assert.False(f.btnFinish.Enabled)
                Assert.True(f.Timer1.Enabled)
                Click(f.btnStartStop_Impulse)
                Assert.True(f.btnFinish.Enabled)
                Assert.Equal(1, laps.Items.Count)
                ' The list was reset above, so the impulse row is numbered 1.
                Assert.Equal("1", laps.Items(0).Text)
                f.btnStartWatch.Enabled = True
            End Sub)
    End Sub
End Class
