Imports System.IO.Ports
Imports System.Reflection

''' <summary>
''' The receiver's stand-in (stubs/gps-device.sh) on /dev/ttyUSB7, fed line by line, with the port
''' opened on the GPS/AIS tab as a user opens it. Opening a pseudo-terminal needs
''' stubs/bin/libptyioctl.so preloaded into the test process (see README).
''' </summary>
Public Class Device
    Implements IDisposable
    ''' <summary>
    ''' The device node that the script creates. The constructor waits for this file to exist, then
    ''' picks this same name from the form's port list.
    ''' </summary>
    Public Const PortName As String = "/dev/ttyUSB7"
    ''' <summary>
    ''' MainForm is the same window that the other test classes use, so any setting a test changes
    ''' here is still in place for the tests that run after it.
    ''' </summary>
    Public ReadOnly Form As Speed.Form2 = MainForm
    Public ReadOnly Port As SerialPort
    ''' <summary>
    ''' The bash process behind the port. Feed writes sentences to its standard input, and Dispose
    ''' closes that input so the script can end.
    ''' </summary>
    Private ReadOnly script As Process

    Public Sub New()
        ' Without the preload the pseudo-terminal cannot be opened, so the fixture fails at once
        ' with this message instead of timing out later.
        If Not If(Environment.GetEnvironmentVariable("LD_PRELOAD"), "").Contains("libptyioctl") Then
            Throw New InvalidOperationException("run the tests with LD_PRELOAD=stubs/bin/libptyioctl.so, as the README says")
        End If
        ' The script path is quoted so that a repository path containing spaces reaches bash as
        ' one argument. The dash and the port name follow it.
        Dim start As New ProcessStartInfo("bash", """" & IO.Path.Combine(RepoRoot, "stubs", "gps-device.sh") & """ - " & PortName)
        start.UseShellExecute = False
        start.RedirectStandardInput = True
        start.EnvironmentVariables("GPS_PACE") = "0"
        script = Process.Start(start)
        ' The script creates the port node itself, so no UI step starts until the file is there.
        WaitUntil(Function() IO.File.Exists(PortName), PortName & " was not made")
        ' The steps follow a user's order: select the GPS/AIS tab, press the mouse on the port
        ' list, choose the port, then click the open/close button.
        Post(Sub()
                 Form.TabControl.SelectedTab = Form.tbpGPS
                 Raise(Form.cbPortNames, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))
                 Form.cbPortNames.SelectedItem = PortName
                 Form.cmdOpenClosePort.PerformClick()
             End Sub)
        ' Success is read from the status text the form writes, so a port that fails to open shows
        ' up as this timeout message.
        WaitUntil(Function() Form.lblOpenInfo.Text = PortName & " is open.", PortName & " did not open")
        ' The private field SerialPort1 is read by reflection. This gives the same port object the
        ' form reads from, which Feed then watches and signals.
        Port = CType(GetType(Speed.Form2).GetField("SerialPort1", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Form), SerialPort)
    End Sub

    ''' <summary>Sends the lines as the receiver does, then raises DataReceived as the stand-in does.</summary>
    Public Sub Feed(ByVal ParamArray lines() As String)
        For Each line As String In lines
            script.StandardInput.WriteLine(line)
        Next
        script.StandardInput.Flush()
        ' Each line counts two bytes more than its text, as for a CR LF ending. The wait therefore
        ' ends only when whole sentences are buffered.
        Dim total As Integer = lines.Sum(Function(l) l.Length + 2)
        WaitUntil(Function() Port.BytesToRead >= total, "the sentences did not reach " & PortName)
        ' The event is raised here directly, so the form parses the buffer at once instead of
        ' waiting for a poll.
        SerialLauncher.Launcher.DataReceived(Port)
    End Sub

    ''' <summary>Closes the port as a user does.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Closing follows the same path as opening: select the tab, then click once, which closes
        ' the port the constructor opened.
        Run(Sub()
                Form.TabControl.SelectedTab = Form.tbpGPS
                Form.cmdOpenClosePort.PerformClick()
            End Sub)
        ' Closing the input ends the script's stream of lines. WaitForExit allows five seconds and
        ' returns without throwing if the script is still running.
        script.StandardInput.Close()
        script.WaitForExit(5000)
    End Sub
End Class

''' <summary>
''' Through IClassFixture, xUnit builds one Device for the whole class and passes it to each test's
''' constructor. Every test therefore shares one open port and one form.
''' </summary>
Public Class GpsTests
    Implements IClassFixture(Of Device)
    Private ReadOnly device As Device
    Private ReadOnly f As Speed.Form2

    Public Sub New(ByVal device As Device)
        Me.device = device
        f = device.Form
    End Sub

    ''' <summary>
    ''' The file is read once for the class, and tests pick sentences by index: 0 to 2 are GPS, 3 to
    ''' 6 own-ship AIS, 7 to 10 other ships, and 11 has a bad checksum.
    ''' </summary>
    Private Shared ReadOnly Sample As String() = IO.File.ReadAllLines(IO.Path.Combine(RepoRoot, "stubs", "sample.nmea"))

    <Fact>
    Public Sub NmeaSentencesGivePositionSpeedCourseDateAndUtc()
        ' The three GPS sentences go in one feed, so all the labels below are filled before the
        ' checks run.
        device.Feed(Sample(0), Sample(1), Sample(2))
        Run(Sub()
                Assert.Equal("GPS", f.lblDevice.Text)
                Assert.Equal("59° 45.000' N", f.lblLatitude.Text)
                Assert.Equal("024° 52.500' E", f.lblLongitude.Text)
                Assert.Equal("10.5 kn", f.lblSOG.Text)
                Assert.Equal("014.2°", f.lblCOG.Text)
                Assert.Equal("15-12-26", f.lblDate.Text)
                Assert.Equal("59° 45.020' N", f.lblLatitudeE.Text)
                Assert.Equal("024° 52.510' E", f.lblLongitudeE.Text)
                Assert.Equal("10:30:47.00 UTC", f.lblActUTC.Text)
                Assert.Equal("SOG (GPS)", f.lblSOG_Actual.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub OwnShipAisGivesMmsiStatusRotHeadingDateAndName()
        device.Feed(Sample(3), Sample(4), Sample(5), Sample(6))
        Run(Sub()
                Assert.Equal("AIS", f.lblDevice.Text)
                Assert.Equal("273123456", f.lblMMSI.Text)
                Assert.Equal("Under way using engine", f.lblNavStatus.Text)
                Assert.Equal("Right 2°/min", f.lblROT.Text)
                Assert.Equal("15°", f.lblHDG.Text)
                Assert.Equal("DGPS", f.lblPosAcc.Text)
                Assert.Equal("10.5 kn", f.lblSOG.Text)
                Assert.Equal("014.2°", f.lblCOG.Text)
                Assert.Equal("59° 45.000' N", f.lblLatitude.Text)
                Assert.Equal("024° 52.500' E", f.lblLongitude.Text)
                Assert.Equal("2026-12-15", f.lblDate.Text)
                Assert.Equal("10:30:45", f.lbl_UTC.Text)
                Assert.Equal("BALTIC TRADER", f.lblVesselName.Text)
                Assert.Equal("HELSINKI", f.lblDest.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub ClosePortClosesItAtOnceAndOpenPortOpensItAgain()
        ' The second click opens the port again, so the other tests sharing the fixture still find
        ' it open, whatever order they run in.
        Run(Sub()
                f.TabControl.SelectedTab = f.tbpGPS
                f.cmdOpenClosePort.PerformClick()
                Assert.Equal("Serial Port is closed", f.lblOpenInfo.Text)
                Assert.False(device.Port.IsOpen)
                f.cmdOpenClosePort.PerformClick()
                Assert.True(device.Port.IsOpen)
            End Sub)
    End Sub

    <Fact>
    Public Sub WrongChecksumTurnsTheCheckBoxRed()
        ' Sentence 11 fails its checksum and turns the box red. The valid sentence fed after it
        ' sets the box back to white, so no later test sees red left over.
        device.Feed(Sample(11))
        Run(Sub() Assert.Equal(Color.Red, f.chkCheckSum.BackColor))
        device.Feed(Sample(3))
        Run(Sub() Assert.Equal(Color.White, f.chkCheckSum.BackColor))
    End Sub

    <Fact>
    Public Sub OtherShipsFillTheShipsList()
        ' Earlier tests may already have added ships to the shared form, so the list is cleared
        ' first to keep the expected rows exact.
        Run(Sub() f.dgShipsList.Rows.Clear())
        device.Feed(Sample(7), Sample(8), Sample(9), Sample(10))
        ' A later position report keeps the name that it does not carry.
        device.Feed(Sample(7))
        Run(Sub()
                Dim rows = f.dgShipsList.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(Function(r) String.Join("|", r.Cells.Cast(Of DataGridViewCell)().Select(Function(c) CStr(c.Value)))).ToArray()
                ' Each row joins its cells as MMSI, name, course and speed. The second ship has no
                ' name yet and shows 000.0° and 0.
                Assert.Equal(New String() {"230987000|NORDIC STAR|045.0°|8.7", "276555000||000.0°|0"}, rows)
            End Sub)
    End Sub

    <Fact>
    Public Sub RouteLoadedGivesDistanceToGoNextWaypointAndEta()
        ' The route is loaded onto the shared form before any position arrives.
        ImportRoute(f)
        ' The time is taken before the feed so the ETA can be bounded on both sides.
        Dim before As Date = Date.UtcNow
        device.Feed(Sample(0))
        Run(Sub()
                Assert.Equal("WP3", f.cbNextWP.Text)
                Assert.Equal(Color.Green, f.cbNextWP.ForeColor)
                Assert.Equal(" 5.156", f.lblDistToNextWP.Text)
                ' Distance to go: to WP3, then WP3's TTL DTG to the last waypoint.
                Assert.Equal("20.231", f.lblRemainDist.Text)
                Assert.Equal("20.231", f.tbDist.Text)
                ' 20.231 nautical miles at 10.5 kn takes 1.9268 h, about 6936 s, which is 1 h 55 m
                ' 36 s.
                Assert.Equal("1 h. 55 m. 36 s.", f.lblTimeToDest.Text)
                Dim eta As Date = Date.ParseExact(f.lbl_Act_ETA.Text, "dd MMM yy  HH:mm", Nothing)
                ' The ETA shows whole minutes only, so it can be up to 60 s before the exact time.
                ' The bounds are the feed time and now, each plus 6936 s.
                Assert.InRange(eta, before.AddSeconds(6936 - 60), Date.UtcNow.AddSeconds(6936))
                ' The compact ETA window gets the same figures.
                Dim compact As Speed.ETA_Calc = Speed.My.MyProject.Forms.ETA_Calc
                Assert.Equal("WP3", compact.lblWP.Text)
                Assert.Equal("20.231", compact.lblRemainDist.Text)
                Assert.Equal(f.lbl_Act_ETA.Text, compact.lblCalc_ETA.Text)
                ' A waypoint picked by the user (manual mode) is a good result too.
                Raise(f.cbNextWP, "OnSelectionChangeCommitted", EventArgs.Empty)
                ' After the commit, the route result is computed from the shown position with COG
                ' 14.2 and three decimals. It names WP4, one past the automatic WP3.
                Dim manual As Speed.SpeedCalc.ResultDTG_DWP = Speed.SpeedCalc.Get_DtG_DWP(f.dgrRoute, f.lblLatitude.Text, f.lblLongitude.Text, 14.2D, 3)
                Click(f.lblToWP)
                Assert.True(manual.Success)
                Assert.Equal("WP4", manual.nextWPname)
                ' With no course known, another chosen waypoint leaves the figures as they are.
                f.lblCOG.Text = ""
                f.cbWPs.SelectedIndex = 2
                Assert.Equal("20.231", f.lblRemainDist.Text)
            End Sub)
    End Sub
End Class

''' <summary>The decoding rules under the GPS/AIS tab.</summary>
Public Class GpsRuleTests
    ''' <summary>
    ''' This is the same main form the GPS tests use, so the checksum box is put back to checked at
    ''' the end of the checksum test.
    ''' </summary>
    Private ReadOnly f As Speed.Form2 = MainForm

    ''' <summary>
    ''' Masking with 2^width − 1 gives the two's-complement pattern of a negative value in width
    ''' bits. For example, Bits(-19, 8) is 237, which is "11101101".
    ''' </summary>
    Private Shared Function Bits(ByVal value As Integer, ByVal width As Integer) As String
        Return Convert.ToString(value And ((1 << width) - 1), 2).PadLeft(width, "0"c)
    End Function

    <Fact>
    Public Sub LonLatSignAndNotAvailable()
        Run(Sub()
                ' Positions count 600000 units per degree: −20100000 / 600000 = −33.5, printed as
                ' 33° 30.000' S. Latitude takes 27 bits and longitude 28.
                Assert.Equal("33° 30.000' S", f.GetLonLat(0, Bits(-20100000, 27)))
                Assert.Equal("070° 15.000' W", f.GetLonLat(1, Bits(-42150000, 28)))
                ' 91° of latitude and 181° of longitude are out of range, and each gives "N.A.".
                Assert.Equal("N.A.", f.GetLonLat(0, Bits(91 * 600000, 27)))
                Assert.Equal("N.A.", f.GetLonLat(1, Bits(181 * 600000, 28)))
            End Sub)
    End Sub

    <Fact>
    Public Sub RotDirectionZeroAndNotAvailable()
        Run(Sub()
                Assert.Equal("0°/min", f.GetROT("00000000"))
                ' The sign of the 8-bit value picks Left or Right, and −128 means no rate is
                ' available.
                Assert.Equal("Left 2°/min", f.GetROT(Bits(-19, 8)))
                Assert.Equal("n.a.", f.GetROT(Bits(-128, 8)))
            End Sub)
    End Sub

    <Fact>
    Public Sub SixBitCharactersAndText()
        Run(Sub()
                ' Each character maps to its ASCII code minus 48, and codes above 40 lose 8 more.
                ' So "1" is 1, "W" is 87 − 48 = 39, and "w" is 119 − 56 = 63.
                Assert.Equal("000001", f.ConvertChar("1"c))
                Assert.Equal("100111", f.ConvertChar("W"c))
                Assert.Equal("111111", f.ConvertChar("w"c))
                ' "AB" and two spaces; a part group at the end is left out.
                Assert.Equal("AB", f.Get_XX_ASCII("000001000010100000100000" & "0001", 28))
                ' The groups 35, 45 and 39 are characters at those same ASCII codes: "#", "-" and
                ' "'".
                Assert.Equal("#-'", f.Get_XX_ASCII("100011101101100111", 18))
                ' Text cut short ends at its last whole character.
                Assert.Equal("A", f.Get_XX_ASCII("000001" & "1000", 120))
            End Sub)
    End Sub

    <Fact>
    Public Sub ChecksumComparesXorAndCanBeSwitchedOff()
        Run(Sub()
                f.chkCheckSum.Checked = True
                ' The two hex digits after "*" must equal the XOR of the characters between "$"
                ' and "*". Here "A" 0x41 XOR "B" 0x42 is 0x03. A sentence with no "*", or an empty
                ' one, fails.
                Assert.True(f.CheckSum("$AB*03"))
                Assert.False(f.CheckSum("$AB*04"))
                Assert.False(f.CheckSum("$AB"))
                Assert.False(f.CheckSum(""))
                ' With the box unchecked, even a wrong checksum passes.
                f.chkCheckSum.Checked = False
                Assert.True(f.CheckSum("$AB*04"))
                f.chkCheckSum.Checked = True
            End Sub)
    End Sub
End Class
