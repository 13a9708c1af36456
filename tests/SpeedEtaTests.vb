<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>The Speed/ETA and Route tabs of Form2, and the time zone picker.</summary>
Public Class SpeedEtaTests
    ''' <summary>
    ''' Every test in the class works on the one shared main form, so values left by one test stay
    ''' for the next; SetVoyage and each test set the fields they depend on.
    ''' </summary>
    Private ReadOnly f As Speed.Form2 = MainForm

    ''' <summary>Pitch 4.63 m is 0.0025 nm a revolution; zones 3 and 5.</summary>
    Private Sub SetVoyage(ByVal dist As String)
        f.TabControl.SelectedTab = f.tpSpeed_ETA
        f.tbPropellerPitch.Text = "4.63"
        f.nmSlip.Value = 10
        f.tbTZDep.Text = "3"
        f.tbTZArr.Text = "5"
        ' Departure 08:00 in zone 3 is 05:00 UTC and arrival 18:00 in zone 5 is 13:00 UTC, so the
        ' zone is subtracted from local time and the passage takes 8 h.
        f.dtpDep.Value = #3/1/2026 8:00:00 AM#
        f.dtpArr.Value = #3/1/2026 6:00:00 PM#
        f.tbDist.Text = dist
    End Sub

    <Fact>
    Public Sub RequiredSpeedAndRpmFromDistanceTimesAndZones()
        Run(Sub()
                SetVoyage("120")
                Assert.Equal("01 Mar  2026   05:00 (UTC)", f.lblDepUTC.Text)
                Assert.Equal("01 Mar  2026   13:00 (UTC)", f.lblArrUTC.Text)
                Assert.Equal("8 h.  0 m.", f.lblTTG_SPSE.Text)
                ' 120 nm in 8 h gives 15 kn.
                Assert.Equal("15", f.lblReqSpeed.Text)
                ' At 0.0025 nm a revolution, 15 kn is 15 / 60 / 0.0025 = 100 rpm; at 10 % slip the
                ' propeller must turn 100 / 0.9 = 111.1 rpm.
                Assert.Equal("111.1", f.lblReqRPM.Text)
                ' The required RPM follows the supposed slip.
                f.nmSlip.Value = 0
                Assert.Equal("100", f.lblReqRPM.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub EtaFromSpeedAndRpmAndSpeedDriveEachOther()
        Run(Sub()
                SetVoyage("120")
                f.Speed_in_calc.Value = 12
                ' 120 nm at 12 kn is 10 h; 05:00 UTC plus 10 h is 15:00 UTC, shown as 20:00 local
                ' in arrival zone 5.
                Assert.Equal("10 h.  0 m.", f.lblTTG.Text)
                Assert.Equal("01 Mar 26   15:00 (UTC)", f.lblETA_UTC.Text)
                Assert.Equal("01 Mar 26   20:00", f.lblETA.Text)
                ' The speed moves the RPM track bar: 12 kn at 10 % slip is 88.9 rpm.
                Assert.Equal(889, f.trackRPM.Value)
                Assert.Equal("88.9", f.lblRPM.Text)
                ' A user scroll of the track bar sets the speed: 90 rpm gives 12.2 kn.
                Raise(f.trackRPM, "OnScroll", EventArgs.Empty)
                f.trackRPM.Value = 900
                Assert.Equal(12.2D, f.Speed_in_calc.Value)
                ' A click on the required speed copies it and its RPM.
                Click(f.lblSOG_ETA)
                Assert.Equal(15D, f.Speed_in_calc.Value)
                ' 111.1 rpm in tenths.
                Assert.Equal(1111, f.trackRPM.Value)
            End Sub)
    End Sub

    <Fact>
    Public Sub SlipFromPitchRpmAndSpeedAndPassageSlip()
        Run(Sub()
                f.TabControl.SelectedTab = f.tpSpeed_ETA
                f.tbPropellerPitch.Text = "4.63"
                f.tbRPM.Text = "100"
                f.tbSpeed.Text = "13.5"
                ' 100 rpm on the 4.63 m pitch is 15 kn by engine; 13.5 kn made good is (15 - 13.5)
                ' / 15 = 10 % slip.
                Assert.Equal("10.0", f.lblCalcSlip.Text)
                ' 10000 revolutions are 25 nm by engine; 22.5 nm navigated is 10 % slip.
                f.tbTotal_RPM.Text = "10000"
                f.tbNavDist.Text = "22.5"
                Assert.Equal("10%", f.lblSlip_2.Text)
                Assert.Equal("Eng. dist. 25", f.lblEngDist.Text)
                Click(f.lblSlip_2)
                ' The passage slip becomes the supposed slip that the required RPM uses.
                Assert.Equal(10D, f.nmSlip.Value)
            End Sub)
    End Sub

    <Fact>
    Public Sub TimeZonePickerSetsZoneWithRetardAndAdvance()
        Run(Sub()
                f.TabControl.SelectedTab = f.tpSpeed_ETA
                f.tbTZDep.Text = "0"
                f.tbTZArr.Text = "0"
            End Sub)
        ' Posted rather than run, because the double click opens the zone picker modally and Run
        ' would not return until the picker closed.
        Post(Sub() Raise(f.tbTZArr, "OnDoubleClick", EventArgs.Empty))
        Dim zones As Form = WaitForForm("TimeZones")
        Run(Sub()
                Dim list As ListView = CType(zones.Controls("ListView1"), ListView)
                ' The row is found by its third column, the zone offset.
                Dim item As ListViewItem = list.Items.Cast(Of ListViewItem)().First(Function(i) i.SubItems(2).Text = "5.5")
                item.Selected = True
                Click(list)
            End Sub)
        WaitUntil(Function() f.tbTZArr.Text = "5.5", "the arrival zone was not set")
        Run(Sub()
                ' With departure zone 0, going west the clocks go back 24 - 5.5 = 18.5 h with a
                ' day skipped, and going east they go forward 5.5 h.
                Assert.Equal("W-Retard:   18.5", f.lblRetard.Text)
                Assert.Equal("1 day skip", f.ToolTip1.GetToolTip(f.lblRetard))
                Assert.Equal("E-Advance: 5.5", f.lblAdvanc.Text)
                ' Zone 0 is put back for later tests on the shared form.
                f.tbTZArr.Text = "0"
            End Sub)
    End Sub

    <Fact>
    Public Sub RouteImportGivesCourseDistanceAndDistanceToChosenWaypoint()
        ' The import runs on the form thread and returns once four waypoints are listed.
        ImportRoute(f)
        Run(Sub()
                Assert.Equal("Tallinn - Helsinki", f.tbFromTo.Text)
                Dim route As DataGridView = f.dgrRoute
                Assert.Equal("59° 30.000' N", route.Rows(0).Cells("LAT").Value)
                Assert.Equal("024° 40.000' E", route.Rows(0).Cells("LON").Value)
                Assert.Equal("26.9", route.Rows(0).Cells("Course").Value)
                Assert.Equal("11.213", route.Rows(0).Cells("Distance to next WP").Value)
                Dim ttl = route.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells("TTL DTG").Value)).ToArray()
                ' TTL DTG is the distance still to go from each waypoint: 36.601 - 11.213 =
                ' 25.388, down to 0 at the last.
                Assert.Equal(New String() {"36.601", "25.388", "15.075", "0.000"}, ttl)
                ' The import ends with the last waypoint chosen: the whole route.
                Assert.Equal("36.601", f.tbDist.Text)
                f.cbWPs.SelectedIndex = 2
                ' The third waypoint is 36.601 - 15.075 = 21.526 nm from the start.
                Assert.Equal("21.526", f.tbDist.Text)
            End Sub)
    End Sub
End Class
