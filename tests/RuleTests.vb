Imports Speed

''' <summary>The rules under the jobs: SpeedCalc, mdlCalcCourceAndDist, and Form2's date, average and consumption code.</summary>
Public Class SpeedCalcRuleTests
    <Fact>
    Public Sub TimeToGoRoundsMinutesAndMarksNegative()
        ' 1 h 35 m is 95/60 = 1.583 h, kept as 1.58. Reversed times give the same size with a
        ' minus sign and the text "Negative TTG".
        Dim r As SpeedCalc.ResultTTG = SpeedCalc.Get_TTG(#1/1/2026 10:00:00 AM#, #1/1/2026 11:35:00 AM#)
        Assert.Equal("1 h.  35 m.", r.TTG_HM)
        Assert.Equal(1.58D, r.TTL_Hrs)
        r = SpeedCalc.Get_TTG(#1/1/2026 11:35:00 AM#, #1/1/2026 10:00:00 AM#)
        Assert.Equal("Negative TTG", r.TTG_HM)
        Assert.Equal(-1.58D, r.TTL_Hrs)
    End Sub

    <Fact>
    Public Sub EtaInArrivalZoneAndZeroSpeedMarkedYellow()
        ' 100 nm at 12 kn takes 8.333 h, or 8 h 20 m, so the ETA is 18:20 UTC. Zone "-3.5" puts
        ' local time at 14:50.
        Dim r As SpeedCalc.Result_ETA_TTG = SpeedCalc.Get_ETA_TTG(100, 12, #1/1/2026 10:00:00 AM#, "-3.5")
        Assert.Equal("8 h.  20 m.", r.TTG_HM)
        Assert.Equal("8.33 Hrs", r.TTG_Hrs)
        Assert.Equal(#1/1/2026 6:20:00 PM#, r.ETA_UTC)
        Assert.Equal(#1/1/2026 2:50:00 PM#, r.ETA_Local)
        ' At zero speed there is no time to go: the text stays Nothing and the color is yellow.
        r = SpeedCalc.Get_ETA_TTG(100, 0, #1/1/2026 10:00:00 AM#, "0")
        Assert.Equal(Color.Yellow, r.cColor)
        Assert.Null(r.TTG_HM)
    End Sub

    <Fact>
    Public Sub UtcAndLocalTimeByZone()
        ' The zone is subtracted to get UTC (15:00 − 3 = 12:00) and added with "LOC" (18:00). An
        ' empty zone leaves the time as it is.
        Assert.Equal("01 Jan  2026   12:00", SpeedCalc.Get_UTC_LOC(#1/1/2026 3:00:00 PM#, "3"))
        Assert.Equal("01 Jan  2026   18:00", SpeedCalc.Get_UTC_LOC(#1/1/2026 3:00:00 PM#, "3", "LOC"))
        Assert.Equal("01 Jan  2026   15:00", SpeedCalc.Get_UTC_LOC(#1/1/2026 3:00:00 PM#, ""))
        ' Empty or unparseable text gives the fixed fallback of 1 January 2000, 01:00.
        Assert.Equal(#1/1/2000 1:00:00 AM#, SpeedCalc.GetUtcFrom_String(""))
        Assert.Equal(#1/1/2000 1:00:00 AM#, SpeedCalc.GetUtcFrom_String("no date (UTC)"))
    End Sub

    <Fact>
    Public Sub SpeedRpmAndSlipByPitchWithTheirLimits()
        ' GetSpeed runs inside Run because its limit comes from the speed box on the form.
        Run(Sub()
                ' 100 rpm × 4.63 m × 60 / 1852 is 15 kn, and 10 % slip leaves 13.5 kn.
                Assert.Equal(13.5D, SpeedCalc.GetSpeed(100, "4.63", 10, 1))
                ' Above the speed box's maximum the speed is 50.
                Assert.Equal(50D, SpeedCalc.GetSpeed(1000, "4.63", 0, 1))
            End Sub)
        ' GetRPM inverts that: 13.5 kn at 10 % slip is 100 rpm, and iRPMx10 is ten times it.
        Dim rpm As SpeedCalc.Result_RPM = SpeedCalc.GetRPM(13.5D, 10, "4.63")
        Assert.Equal(100D, rpm.iRPM)
        Assert.Equal(1000D, rpm.iRPMx10)
        ' 30 kn with no slip would need 200 rpm, or 2000 tenfold. The tenfold value stops at 1200
        ' and the color turns yellow.
        rpm = SpeedCalc.GetRPM(30, 0, "4.63")
        Assert.Equal(1200D, rpm.iRPMx10)
        Assert.Equal(Color.Yellow, rpm.cColor)
        ' A slip above 100 % is taken as its positive factor.
        Assert.Equal(100D, SpeedCalc.GetRPM(13.5D, 190, "4.63").iRPM)
        ' Slip compares speed by engine with speed made good: 15 kn against 13.5 is 10 %. At 40 kn
        ' the value is held at −100.
        Assert.Equal(10D, SpeedCalc.GetSlip_1("4.63", "100", "13.5"))
        Assert.Equal(-100D, SpeedCalc.GetSlip_1("4.63", "100", "40"))
        ' An empty pitch gives no slip.
        Assert.Equal(0D, SpeedCalc.GetSlip_1("", "100", "13.5"))
        ' 10000 revolutions of 4.63 m give 25 nm by engine, and 22.5 nm made good is 10 % slip. A
        ' non-numeric distance leaves the first element empty.
        Assert.Equal(New String() {"10%", "Eng. dist. 25", "Engine distance = 25"}, SpeedCalc.GetSlip_average("22.5", "10000", "4.63"))
        Assert.Equal("", SpeedCalc.GetSlip_average("abc", "10000", "4.63")(0))
    End Sub

    <Fact>
    Public Sub PointToDecimalBySignLetter()
        ' The result is degrees plus minutes over 60, negative for S. So 24 + 40/60 rounds to
        ' 24.66667, and an unknown letter returns the string "False".
        Assert.Equal(-12.5D, SpeedCalc.Convert_Point_ToDec("12° 30' S"))
        Assert.Equal(24.66667D, SpeedCalc.Convert_Point_ToDec("024° 40.000' E"))
        Assert.Equal("False", SpeedCalc.Convert_Point_ToDec("12° 30' Q"))
    End Sub

    <Fact>
    Public Sub CourseTowardTheLastWaypointKeepsIt()
        ' With AllowUserToAddRows off, the grid holds only the three waypoints at 0°, 1° and 2°
        ' east on the equator.
        Dim route As New DataGridView With {.AllowUserToAddRows = False}
        route.Columns.Add("LAT", "LAT")
        route.Columns.Add("LON", "LON")
        route.Rows.Add("0° 00.000' N", "000° 00.000' E")
        route.Rows.Add("0° 00.000' N", "001° 00.000' E")
        route.Rows.Add("0° 00.000' N", "002° 00.000' E")
        ' Nearest to the last waypoint, heading east: away from the previous one, toward the last.
        Assert.Equal(2, SpeedCalc.GetNextWpByCource(route, "0° 00.000' N", "001° 48.000' E", 90))
    End Sub
End Class

Public Class CourseAndDistanceRuleTests
    <Fact>
    Public Sub QuadrantsGiveTrueCourse()
        ' 1° north and 1° east of the origin gives about 45°. The other quadrants must then give
        ' 180 − c, 180 + c and 360 − c, formatted the same way.
        Dim ne As String() = GetCourceAndDist("0° 00' N", "000° 00' E", "1° 00' N", "001° 00' E")
        Dim c As Decimal = CDec(ne(0))
        Assert.InRange(c, 44D, 46D)
        Assert.Equal((180 - c).ToString("00.0"), GetCourceAndDist("0° 00' N", "000° 00' E", "1° 00' S", "001° 00' E")(0))
        Assert.Equal((180 + c).ToString("00.0"), GetCourceAndDist("0° 00' N", "000° 00' E", "1° 00' S", "001° 00' W")(0))
        Assert.Equal((360 - c).ToString("00.0"), GetCourceAndDist("0° 00' N", "000° 00' E", "1° 00' N", "001° 00' W")(0))
        ' An unknown quadrant pair gives "Err".
        Assert.Equal("Err", Get_TRUE_Course("XY", 10))
    End Sub

    <Fact>
    Public Sub EastWestCourseAndTheShortWayOver180()
        ' Equal latitudes give course 90, and distance is √(1² + 0²) × 60 = 60, with Str's leading
        ' space.
        Assert.Equal(New String() {"90.0", " 60"}, GetCourceAndDist("0° 00' N", "010° 00' E", "0° 00' N", "011° 00' E"))
        ' 170 E to 170 W is 20 degrees east, not 340 west.
        Dim r As String() = GetCourceAndDist("10° 00' N", "170° 00' E", "10° 00' N", "170° 00' W")
        Assert.Equal("90.0", r(0))
        ' The departure of 20° × cos 10° × 60 is about 1181.8 nm, compared to two decimals after
        ' parsing.
        Assert.Equal(Math.Round(20 * 60 * Math.Cos(Math.PI / 18), 3), CDbl(r(1)), 2)
    End Sub

    <Fact>
    Public Sub InvalidCoordinateGivesEmptyResult()
        ' X is not a hemisphere letter, so a step throws and both strings come back empty.
        Assert.Equal(New String() {"", ""}, GetCourceAndDist("10° 00' X", "010° 00' E", "11° 00' N", "011° 00' E"))
    End Sub
End Class

Public Class FormRuleTests
    Private ReadOnly f As Speed.Form2 = MainForm

    <Fact>
    Public Sub CoordinateBoxesCheckRangeAndLetter()
        Run(Sub()
                ' With a limit of 89, 89°59.999'S passes and 91° fails. E is not a latitude
                ' letter, so it fails too.
                Assert.True(f.CheckCoordinates("89°59.999'S", 89))
                Assert.False(f.CheckCoordinates("91°00.000'N", 89))
                Assert.False(f.CheckCoordinates("45°30.000'E", 89))
                ' At 180 the limit is exact: 180°00.000' passes, one thousandth more fails, and 60
                ' minutes is rejected.
                Assert.True(f.CheckCoordinates("180°00.000'W", 180))
                Assert.False(f.CheckCoordinates("180°00.001'W", 180))
                Assert.False(f.CheckCoordinates("045°60.000'E", 180))
            End Sub)
    End Sub

    <Fact>
    Public Sub DateRulesEmptyFieldSameDatesAndOrder()
        Run(Sub()
                f.TabControl.SelectedTab = f.tpDate
                ' A cleared days box makes the result label show "Error...".
                f.tbDplTDays.Text = ""
                Assert.Equal("Error...", f.lblResultDT.Text)
                f.tbDplTDays.Text = "0"
                ' 08:00 and 23:00 on one day give "Same dates", so the time of day does not count.
                f.dtmDate1.Value = #5/10/2023 8:00:00 AM#
                f.dtmDate2.Value = #5/10/2023 11:00:00 PM#
                Assert.Equal("Same dates", f.Get_YMd())
                ' Either order gives the same span; one day is singular.
                f.dtmDate2.Value = #5/11/2023 8:00:00 AM#
                Assert.Equal("1 day", f.Get_YMd())
                f.dtmDate1.Value = #6/12/2023 8:00:00 AM#
                f.dtmDate2.Value = #5/11/2023 8:00:00 AM#
                ' The span is first taken with the later date first. The dates are then swapped,
                ' and both orders must give "1 month, 1 day".
                Dim later As String = f.Get_YMd()
                f.dtmDate1.Value = #5/11/2023 8:00:00 AM#
                f.dtmDate2.Value = #6/12/2023 8:00:00 AM#
                Assert.Equal("1 month, 1 day", later)
                Assert.Equal(later, f.Get_YMd())
            End Sub)
    End Sub

    <Fact>
    Public Sub AverageColumnWithNonNumericCellIsZeroAndResultRowIsLocked()
        Run(Sub()
                Dim g As DataGridView = NewAverage(f)
                g.Rows(0).Cells(0).Value = "4"
                g.Rows(0).Cells(1).Value = "7"
                g.Rows(0).Cells(2).Value = "x"
                ' With a single input row, the average of column 1 is its own value, 7. The "x" in
                ' column 2 gives 0.
                f.CalcAv()
                Assert.Equal("7", g.Rows(1).Cells(1).Value)
                Assert.Equal("0", g.Rows(1).Cells(2).Value)
                ' A non-numeric column 0 gives 0 as well.
                g.Rows(0).Cells(0).Value = "x"
                f.CalcAv()
                Assert.Equal("0", g.Rows(1).Cells(1).Value)
                Dim edit As New DataGridViewCellCancelEventArgs(1, 1)
                ' The grid's handlers cancel both an edit of the result row and its deletion.
                Raise(g, "OnCellBeginEdit", edit)
                Assert.True(edit.Cancel)
                Dim delete As New DataGridViewRowCancelEventArgs(g.Rows(1))
                Raise(g, "OnUserDeletingRow", delete)
                Assert.True(delete.Cancel)
            End Sub)
    End Sub

    <Fact>
    Public Sub ConsumptionFuelSettingsAndShortNames()
        Run(Sub()
                Dim s As Speed.My.MySettings = Speed.My.MySettings.Default
                ' These are the shared settings, so the values stay for later tests. That is why
                ' SFOC_2 is set back to "0" after the "abc" check.
                s.SFOC_1 = "170" : s.NetSpecEn_1 = "42.705"
                s.SFOC_2 = "abc" : s.NetSpecEn_2 = "42.705"
                ' A fuel not listed takes the first fuel's values; a non-numeric SFOC gives nothing.
                Assert.Equal("1.7", f.CalcCons("Bio", 10000))
                Assert.Equal("", f.CalcCons("U.L.S.F.O.", 10000))
                s.SFOC_2 = "0"
                ' Fuel names of two characters or fewer are not totalled.
                ' So are rows with no fuel chosen yet, and the rows after them still count.
                f.dgrConsump.Rows.Clear()
                f.dgrConsump.Rows.Add("LF", "80", "1", "1", "1", "24", "24")
                f.dgrConsump.Rows.Add(Nothing, "80", "1", "1", "1", "24", "24")
                f.dgrConsump.Rows.Add("Other", "80", "1", "1", "1", "24", "12")
                f.SetTotal()
                ' Of the three rows only "Other" reaches the totals: "LF" is too short and the
                ' middle row has no fuel.
                Assert.Equal(1, f.dgrTotalCons.Rows.Cast(Of DataGridViewRow)().Count(Function(r) Not r.IsNewRow))
                Assert.Equal("Other", f.dgrTotalCons.Rows(0).Cells(0).Value)
                f.dgrConsump.Rows.Clear()
                f.dgrConsum_2.Rows.Clear()
                ' The blank first row is skipped, so the first total row comes from the "Other"
                ' row after it.
                f.dgrConsum_2.Rows.Add()
                Dim other As DataGridViewRow = f.dgrConsum_2.Rows(f.dgrConsum_2.Rows.Add())
                other.Cells("colFO_2").Value = "Other"
                other.Cells("colConsPeriod_2").Value = "12"
                f.SetTotal_2()
                Assert.Equal("Other", f.dgrTotalCons_2.Rows(0).Cells(0).Value)
                f.dgrConsum_2.Rows.Clear()
            End Sub)
    End Sub
End Class
