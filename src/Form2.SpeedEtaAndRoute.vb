Imports Speed.SpeedCalc
Imports System.IO
Imports System.IO.Ports

Partial Public Class Form2
    Inherits System.Windows.Forms.Form

    ' ########## ECDIS plan ##################
    ' ########## ETA and TTG ################
    ' ########## RouteDS ########################

    ''' <summary>
    ''' The flag is True only while dtpDep is set here, so dtpDep's change handling can tell this
    ''' assignment from a user edit.
    ''' </summary>
    Private Sub lnkNow_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkNow.LinkClicked
        DateTimeFrom_GPSAIS = True                                                                             ' check dep DateTime from ECDIS valueChaged ot from GB361 AIS data 
        Try
            Dim timeNow As DateTime = DateTime.UtcNow
            lblDepUTC.Text = Format(timeNow, "dd MMM  yyyy   HH:mm") & " (UTC)"
            ' Local time is UTC plus the zone offset in hours. For example, 10:00 UTC with +3 gives
            ' 13:00. A non-numeric zone throws, and the flag is still cleared.
            dtpDep.Value = timeNow.AddHours(tbTZDep.Text)
        Finally
            DateTimeFrom_GPSAIS = False                                                                            ' check dep DateTime from ECDIS valueChaged ot from GB361 AIS data 
        End Try

    End Sub

    Private Sub nmSlip_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nmSlip.ValueChanged
        ' Calculate RPM after change nmSlip.Value

        Dim GetRPM_Back As New SpeedCalc.Result_RPM

        If IsNumeric(lblReqSpeed.Text) Then
            GetRPM_Back = GetRPM(CDec(lblReqSpeed.Text), nmSlip.Value, tbPropellerPitch.Text)
            lblReqRPM.Text = GetRPM_Back.iRPM
            lblReqRPM.BackColor = GetRPM_Back.cColor
        End If

        ' Cleared before Speed_in_calc is set below, so that its ValueChanged moves the track bar
        ' to the RPM for the new slip.
        RPM_Scroll = False                                                                                    ' lock from calculation RPM if Speed was changed after Scroll by user

        If lblDevice.Text = "..." Then
            Speed_in_calc.Value = GetSpeed(trackRPM.Value / 10, tbPropellerPitch.Text, nmSlip.Value, 1)       ' RPM recalculate
        End If
    End Sub

    Private Sub lblReqSpeed_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblReqSpeed.TextChanged

        If IsNumeric(lblReqSpeed.Text) Then
            Dim GetRPM_Back As SpeedCalc.Result_RPM = GetRPM(CDec(lblReqSpeed.Text), nmSlip.Value, tbPropellerPitch.Text)
            lblReqRPM.Text = Format(GetRPM_Back.iRPM, "00.0")
            lblReqRPM.BackColor = GetRPM_Back.cColor
        End If

    End Sub

    Public Sub SET_ReqSpeed_TTG(ByVal sDistance As String, ByVal sDepUTC As String, ByVal sArrUTC As String)

        ' TTG is shown even when no distance is known. Only the speed part needs tbDist.
        Dim result As SpeedCalc.ResultTTG = Get_TTG(GetUtcFrom_String(lblDepUTC.Text), GetUtcFrom_String(lblArrUTC.Text)) ' Calculate TTG ang TTL
        lblTTG_SPSE.Text = result.TTG_HM                                                                                        ' shows TTG in HH:mm (int) to Controll interface 
        ToolTip1.SetToolTip(lblTTG_SPSE, result.TTL_Hrs & " Hrs")                                                               ' shows TTL in Hrs (int) to ToolTip

        If tbDist.Text = "" Or tbDist.Text = "n.a." Then Exit Sub
        Dim result2 As SpeedCalc.ResultSpeed = GetSpeed(tbDist.Text, result.TTL_Hrs)                                            ' Calculate Speed by Dist and TTL
        lblReqSpeed.Text = result2.Speed
        lblSpeedExSE.Text = result2.SpeedExactly

    End Sub

    Public Sub Set_ETA_TTG(ByVal Dist As String, ByVal sDepUTC As String, _
                                ByVal Speed As String, ByVal DepTimeZone As String)
        ' Any failure leaves the ETA and TTG labels showing their previous values.
        On Error Resume Next
        ' Calculate ETA and TTG by distance (str), departure point timezone (Integer), 
        '  Speed (str) from DepUTC (str), Destination Arrival Timezone (Integer)
        If tbDist.Text = "" Or tbDist.Text = "n.a." Then Exit Sub                                                                       ' If at least one of input values = "n.a or = "" Then exit sub

        Dim DepUTC As DateTime = GetUtcFrom_String(sDepUTC)                                                                             ' Convert date in string format to date in date format

        Dim TimeResult As SpeedCalc.Result_ETA_TTG = Get_ETA_TTG(Dist, Speed, DepUTC, DepTimeZone)                                      ' Calculate ETA and TTG by distance, Speed, departure point UTC, Timezone

        lblETA.Text = Format(TimeResult.ETA_Local, "dd MMM yy   HH:mm")                                                                 ' Outup ETA in string format dd.mm.yy HH:MM
        lblETA.BackColor = TimeResult.cColor                                                                                            ' Outup Background color in lblETA box to warns Master, if ETA is day-night or tomorrow and after BadTime ( >JTWCtime)
        lblETA_UTC.Text = Format(TimeResult.ETA_UTC, "dd MMM yy   HH:mm") & " (UTC)"                                                    ' Outup ETA_UTC in string format dd.mm.yy HH:MM (UTC)
        lblTTG.Text = TimeResult.TTG_HM                                                                                                 ' Outup TTG in string format 
        ToolTip1.SetToolTip(lblTTG, TimeResult.TTG_Hrs)

    End Sub


    ''' <summary>
    ''' RPM_Scroll is True only after the user drags the track bar. It decides which control drives
    ''' the other: the track bar sets the speed, or the speed sets the track bar. Without it, the
    ''' two handlers would keep resetting each other.
    ''' </summary>
    Private Sub trackRPM_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trackRPM.Scroll
        RPM_Scroll = True                                                                                     ' allaw RPM_value_Changed
    End Sub

    ''' <summary>
    ''' ETA is always recalculated first. The RPM step is skipped when the change came from the
    ''' track bar, so the track bar is not moved back to a rounded value.
    ''' </summary>
    Private Sub Speed_in_calc_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Speed_in_calc.ValueChanged
        Set_ETA_TTG(tbDist.Text, lblDepUTC.Text, Speed_in_calc.Value, tbTZArr.Text)                           ' ETA calculation for user recomended speed
        If RPM_Scroll = True Then Exit Sub                                                                    ' exit if RPM was initiated by user 
        Dim GetRPM_Back As SpeedCalc.Result_RPM = GetRPM(Speed_in_calc.Value, nmSlip.Value, tbPropellerPitch.Text)                        ' atomatically change Target RPM 
        ' TrackBar values are RPM x 10, so 82.5 rpm is 825. Assigning a value outside the track
        ' bar's Minimum..Maximum throws.
        trackRPM.Value = Convert.ToInt32(GetRPM_Back.iRPMx10)                                                 ' and move pointer of TrackBar
        lblRPM.BackColor = GetRPM_Back.cColor
    End Sub

    ''' <summary>
    ''' Touching the speed box in any way hands control back to speed-driven RPM.
    ''' </summary>
    Private Sub Speed_in_calc_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Speed_in_calc.GotFocus
        RPM_Scroll = False
    End Sub

    Private Sub Speed_in_calc_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Speed_in_calc.KeyDown
        RPM_Scroll = False
    End Sub

    Private Sub Speed_in_calc_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Speed_in_calc.MouseWheel
        RPM_Scroll = False
    End Sub

    ''' <summary>
    ''' Only a user scroll pushes a new speed. When the value was set from a speed, RPM_Scroll is
    ''' False, so the speed is not recalculated from it.
    ''' </summary>
    Private Sub trackRPM_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trackRPM.ValueChanged
        ToolTip1.SetToolTip(trackRPM, (trackRPM.Value / 10))
        lblRPM.Text = Format(trackRPM.Value / 10, "0.0")
        If RPM_Scroll = True Then Speed_in_calc.Value = GetSpeed(trackRPM.Value / 10, tbPropellerPitch.Text, nmSlip.Value, 1)                 ' if RPM was moved manualy
    End Sub

    Private Sub lblSOG_ETA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblSOG_ETA.Click
        ' The required RPM text is scaled to track bar units, so "82.5" becomes 825. This runs
        ' before RPM_Scroll is cleared, so a speed set from it is overwritten on the next lines.
        trackRPM.Value = (lblReqRPM.Text * 10)
        RPM_Scroll = False
        ' The speed is capped at the box's Maximum (50), because a NumericUpDown throws when it is
        ' given a value above its Maximum.
        If CDec(lblReqSpeed.Text) > Speed_in_calc.Maximum Then
            Speed_in_calc.Value = Speed_in_calc.Maximum
        Else
            Speed_in_calc.Value = lblReqSpeed.Text
        End If
    End Sub

    Private Sub lblMaxRPM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblMaxRPM.Click
        ' One step is 0.1 rpm. Stepping past the track bar range throws.
        trackRPM.Value += 1
    End Sub

    Private Sub lblMinRPM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblMinRPM.Click
        trackRPM.Value -= 1
    End Sub

    Private Sub cbWPs_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbWPs.TextChanged
        ' Calculates Distance to go to point after point selected corr. to selected WP (distance not calculated on route course)

        If cbWPs.Items.Count = 0 Then Exit Sub

        ' DataView.Find matches against the view's sort key, WPsys, padded as the import writes
        ' it, and returns -1 when nothing matches. In that case tbDist keeps its old value.
        Dim ItemIndex_Item As Integer = viewDG.Find(CStr(cbWPs.SelectedIndex).PadLeft(3, "0"))                                                  ' Find Selected Item Index in tblroot  
        Dim tblRoot As DataTable = RouteDS.Tables("tblRoot")
        ' Subtracts the selected row's TTL DTG from row 0's total, which gives the along-route
        ' distance from the first WP to the selected one. For example, a total of 120 and a
        ' selected row of 45 give 75.
        If ItemIndex_Item > -1 Then tbDist.Text = Math.Round(CDbl(tblRoot.Rows(0)("TTL DTG")) - CDbl(tblRoot.Rows(ItemIndex_Item)("TTL DTG")), 3)            ' Calculates Distance to go to point after point 
                                                                                                                         ' selected corr. to selected WP)
        tblRoot = Nothing

        Dim DtG_DWP As SpeedCalc.ResultDTG_DWP
        ' The COG text without its unit: "234.5°" gives 234.5. An empty or non-numeric COG leaves
        ' the labels at their previous values.
        Dim sCOG As String = lblCOG.Text.TrimEnd("°"c)
        If Not IsNumeric(sCOG) Then Exit Sub
        ' From here on, any error skips to the next statement.
        On Error Resume Next
        Dim iCOG As Decimal = sCOG
        DtG_DWP = Get_DtG_DWP(dgrRoute, lblLatitude.Text, lblLongitude.Text, iCOG, cbNextWP.SelectedIndex)               'calculate Distance To Go and Distance To NextWP 
        cbNextWP.SelectedIndex = DtG_DWP.NextWP_Index
        cbNextWP.ForeColor = DtG_DWP.NextWP_Color
        ToolTip1.SetToolTip(cbNextWP, DtG_DWP.NextWPTool)

        lblRemainDist.Text = DtG_DWP.DtG
        lblDistToNextWP.Text = DtG_DWP.DWP
    End Sub

    ''' <summary>
    ''' SelectionChangeCommitted fires only for a user pick, not when SelectedIndex is set in code.
    ''' The automatic update in cbWPs_TextChanged therefore never switches the mode to manual.
    ''' </summary>
    Private Sub cbNextWP_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbNextWP.SelectionChangeCommitted
        ' Change the logic of chenging WPs index automaticly, the program will refuse updatig the WPs automaticly during the navigation and offer to verify manualy 
        ManualSetNextWP = True
        lblToWP.BackColor = System.Drawing.Color.Yellow
        ToolTip1.SetToolTip(cbNextWP, "Manual")
    End Sub

    Private Sub lblToWP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblToWP.Click
        ' restore  Auto logic of changing WPs index 
        If ManualSetNextWP = True Then
            ManualSetNextWP = False
            lblToWP.BackColor = System.Drawing.Color.White
            ToolTip1.SetToolTip(cbNextWP, "Auto")
        End If
    End Sub

    ''' <summary>
    ''' Every remaining-distance update also resets departure to the current time, so ETA is counted
    ''' from now.
    ''' </summary>
    Private Sub lblRemainDist_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblRemainDist.TextChanged
        tbDist.Text = lblRemainDist.Text
        dtpDep.Value = Date.Now
        lblDepUTC.Text = Format(DateTime.UtcNow, "dd MMM  yyyy   HH:mm") & " UTC"

    End Sub

#Region "tbData txtChanged"

    Private Sub picActETA_form_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picActETA_form.Click
        ETA_Calc.Show()
        ETA_Calc.Refresh()
        Me.Refresh()
        Me.Hide()
        Me.WindowState = FormWindowState.Minimized
    End Sub

    ''' <summary>
    ''' An empty message clears the error marker.
    ''' </summary>
    Public Sub ErrMessage(ByVal ctrlErr As Control, ByVal textErr As String)
        If IsNumeric(ctrlErr.Text) = True Then                                                                ' if text value is numeric no error message
            ErrorProvider1.SetError(ctrlErr, String.Empty)
        Else
            ErrorProvider1.SetError(ctrlErr, "The " & textErr & " value must be a numeric")                   ' if text value is not numeric error message
        End If
    End Sub

    Private Sub tbRPM_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbRPM.TextChanged
        ErrMessage(tbRPM, "R.P.M.")
        ' The error marker is set before errors are suppressed. A failed slip calculation keeps
        ' the last shown slip.
        On Error Resume Next
        lblCalcSlip.Text = Format(GetSlip_1(tbPropellerPitch.Text, tbRPM.Text, tbSpeed.Text), "0.0")
    End Sub

    Private Sub tbSpeed_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbSpeed.TextChanged
        ErrMessage(tbSpeed, "speed")
        On Error Resume Next
        lblCalcSlip.Text = Format(GetSlip_1(tbPropellerPitch.Text, tbRPM.Text, tbSpeed.Text), "0.0")
    End Sub

    Private Sub tbNavDist_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbNavDist.TextChanged
        ErrMessage(tbNavDist, "")
        CalcSlipEngDist()
    End Sub

    Private Sub tbTotal_RPM_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbTotal_RPM.TextChanged
        ErrMessage(tbTotal_RPM, "")
        CalcSlipEngDist()
    End Sub

    Public Sub CalcSlipEngDist()
        ' GetSlip_average must return at least three items: slip, engine distance and the tool tip
        ' text.
        Dim aryResult() As String = GetSlip_average(tbNavDist.Text, tbTotal_RPM.Text, tbPropellerPitch.Text)
        lblSlip_2.Text = aryResult(0)
        lblEngDist.Text = aryResult(1)
        ToolTip1.SetToolTip(lblEngDist, aryResult(2))
    End Sub

    Private Sub lblSlip_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblSlip_2.Click
        ' Drops the last character of the slip text, such as a trailing unit sign, before
        ' converting it. For example, "7.3%" becomes 7.3.
        Dim dec As Double = Microsoft.VisualBasic.Left(lblSlip_2.Text, Len(lblSlip_2.Text) - 1)
        nmSlip.Value = Math.Round(dec, 1)
    End Sub

#End Region

    ''' <summary>
    ''' Returns "" on cancel or on failure, and callers test for "". With RestoreDirectory False,
    ''' the process working directory can move to the folder the user picked.
    ''' </summary>
    Public Function OpenFile(ByVal Filt As String, ByVal Title As String, ByVal InitDir As String) As String
        ' To open selected file dialog 
        ' Filt - file mask
        ' Title - title for dialog window
        ' InitDir - Initial dir
        ' On success - string with file complete path

        Dim dlgOpen As New OpenFileDialog

        Try

            With dlgOpen                                                                                      ' Dialog properties
                .CheckFileExists = True
                .CheckPathExists = True
                .DefaultExt = "xml"
                .DereferenceLinks = False
                .Filter = Filt
                .Multiselect = False
                .RestoreDirectory = False
                .InitialDirectory = InitDir
                .ReadOnlyChecked = False
                .Title = Title
                .ValidateNames = True

                If .ShowDialog = Windows.Forms.DialogResult.OK Then
                    OpenFile = .FileName
                Else
                    OpenFile = ""
                End If
            End With

        Catch ex As Exception
            OpenFile = ""
            MsgBox(ex.Message & vbCr & vbCr & _
                   "Module: mdlDialogs" & vbCr & "Fuction: OpenFile", MsgBoxStyle.Exclamation, "Open file")
        End Try
    End Function

    Private Sub btnImportFromECDIS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImportFromECDIS.Click
        Try

            Dim CSVfilename As String = OpenFile("Passage plan (*.csv)|*.csv|All files (*.*)|*.*", "Select a Passage Plan to open.", "")
            If CSVfilename <> "" Then
                ' Open CSV file
                Dim planText As String = ""
                Dim objReader As StreamReader = System.IO.File.OpenText(CSVfilename)
                Try
                    planText = objReader.ReadToEnd
                Finally
                    If Not objReader Is Nothing Then objReader.Dispose()
                End Try
                rtbECDIS_Plan.Text = planText

                Dim planLines() As String = Split(planText, vbNewLine)                                                    ' file bend to array , every EOL
                Dim waypointText As String = ""
                For i0 As Integer = 4 To UBound(planLines) - 1                                                       ' array bend test to String, beginning from 5t EOL
                    If i0 <> UBound(planLines) - 1 Then                                                              ' recover EOL in text
                        waypointText = waypointText & planLines(i0) & vbNewLine
                    Else
                        waypointText = waypointText & planLines(i0)
                    End If
                Next i0

                Dim aryRoute() As String = Split(waypointText, vbNewLine)                                             ' waypoint lines, for WPsystem recognise routes and distances
                RouteDS.Clear()
                ' Clone copies the table schema only, with no rows, so each import starts from an
                ' empty tblRoot. RouteDS must already exist for the Clear above.
                RouteDS = DataSet1.Clone()                                                                          ' Download tblRoot table in RouteDS.tables(tblRoot)
                Dim headerFields() As String = Split(planLines(2), ",")
                tbFromTo.Text = Microsoft.VisualBasic.Right(headerFields(0), Len(headerFields(0)) - 3)                  ' in tbFromTo.Text get value from headerFields position(0), without its first 3 symbols
                cbWPs.Items.Clear()                                                                                 ' clear cbWPs combobox
                cbNextWP.Items.Clear()
                For i As Integer = 0 To UBound(aryRoute)                                                           ' loop from WP=1 till end of aryRoute (waypoints)
                    ' Each row needs at least 11 fields: the name, then latitude as degrees,
                    ' minutes and hemisphere, then longitude the same way, and field 10 as the leg
                    ' distance. A shorter row throws, and the outer Catch reports it while keeping
                    ' the rows added so far.
                    Dim wpFields() As String = Split(aryRoute(i), ",")                                         ' variable parameters array from the waypoint lines (1 row for every WP) in String.Array format
                    Dim tblRoot As DataTable = RouteDS.Tables("tblRoot")                                            ' create datatable tblRoot as copy of DataSource.tables("tblRoot")

                    tblRoot.Rows.Add()                                                                              ' add rows to datatable
                    tblRoot.Rows(i)("Way Point") = wpFields(0)                                                  ' add value to column "Way Point"
                    cbWPs.Items.Add(wpFields(0))                                                                ' add value to Items from cbWPs ComboBox 
                    cbNextWP.Items.Add(wpFields(0))
                    tblRoot.Rows(i)("LAT") = wpFields(1) & "° " & wpFields(2) & "' " & wpFields(3)      ' add value to column "LAT"
                    tblRoot.Rows(i)("LON") = wpFields(4) & "° " & wpFields(5) & "' " & wpFields(6)      ' add value to column "LON"

                    tblRoot.Rows(i)("decLAT") = Convert_Point_ToDec(tblRoot.Rows(i)("LAT"), 5)                      ' convert string format LAT in decimal format 
                    tblRoot.Rows(i)("decLON") = Convert_Point_ToDec(tblRoot.Rows(i)("LON"), 5)                      ' convert string format LON in decimal format 
                    ' Field 10 of row i is the leg that arrives at WP i, so it is stored on the
                    ' previous row as its distance to the next WP.
                    If i > 0 Then
                        tblRoot.Rows(i - 1)(6) = Format(CDbl(wpFields(10)), "0.0")
                    End If
                    ' Zero-padded so that the text sort matches route order up to 999 waypoints.
                    ' "010" sorts after "009", but an unpadded "10" would sort before "9".
                    tblRoot.Rows(i)("WPsys") = CStr(i).PadLeft(3, "0")
                    tblRoot = Nothing
                Next i

                viewDG = RouteDS.Tables("tblRoot").DefaultView
                source1.DataSource = viewDG
                dgrRoute.DataSource = Nothing
                ' Setting the source to Nothing first makes the grid rebuild its columns for the
                ' new table.
                dgrRoute.DataSource = source1
                source1.MoveFirst()
                viewDG.Sort = "WPsys ASC"                                                                           ' turn sorting in datagridview columns
                FillUp_Course_Dist()                                                                                ' Calculate  Course to Way Point and Distance TO Way Point
                ArrangeDGr()                                                                                        ' rearrange datagridview: heading, sort, size etc 
                ' Selecting index 0 and then the last index makes the last selection a real
                ' change, so TextChanged fires even if the last item was selected before.
                If cbWPs.Items.Count > 0 Then
                    cbWPs.SelectedIndex = 0
                    cbWPs.SelectedIndex = cbWPs.Items.Count - 1
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Course and leg distance go on the row where the leg starts, so the last row gets none. TTL
    ''' DTG counts down from the total. For example, legs of 10, 20 and 30 give 60, 50, 30 and 0.
    ''' </summary>
    Public Sub FillUp_Course_Dist()
        ' Fill Up "Course" and "Distance to next WP" columns in Dgr
        With dgrRoute
            If .Rows.Count > 2 Then
                Dim dblTmp As Decimal
                Dim declenTMP As Decimal
                For i As Integer = 1 To .Rows.Count - 1
                    Dim CourceAndDist() As String = GetCourceAndDist(.Rows(i - 1).Cells(1).Value, .Rows(i - 1).Cells(2).Value, .Rows(i).Cells(1).Value, .Rows(i).Cells(2).Value, 5)
                    .Rows(i - 1).Cells("Course").Value = CourceAndDist(0)
                    declenTMP = CDec(CourceAndDist(1))                                                                                          ' Dist separated from StringArray(1)
                    .Rows(i - 1).Cells("Distance to next WP").Value = CStr(Math.Round(declenTMP, 3))                                            ' Fill Dist 
                    dblTmp = dblTmp + declenTMP
                Next
                .Rows(0).Cells("TTL DTG").Value = CStr(Math.Round(dblTmp, 3))                                                                ' Fill first WP with TotalDist (Distance to GO)
                For I As Integer = 1 To .Rows.Count - 1
                    Dim TotalDist As Decimal = .Rows(I - 1).Cells("TTL DTG").Value                                                              ' Get Total dist
                    Dim Dist As Decimal = .Rows(I - 1).Cells("Distance to next WP").Value                                                       ' Get dist
                    .Rows(I).Cells("TTL DTG").Value = CStr(Math.Round(TotalDist - Dist, 3))                                                     ' Calculate TotalDist (Distance to GO)
                Next
            End If
        End With
    End Sub


    Public Sub ArrangeDGr()
        ' rearrange datagridview: heading, sort, size

        With dgrRoute
            .Columns(0).Width = 55
            .Columns(1).Width = 100
            .Columns(2).Width = 100
            .Columns(3).DefaultCellStyle.ForeColor = System.Drawing.Color.Blue
            .Columns(4).DefaultCellStyle.ForeColor = System.Drawing.Color.Blue
            .Columns(5).DefaultCellStyle.ForeColor = System.Drawing.Color.Blue
            ' hide unused columns
            .Columns("decLAT").Visible = False
            .Columns("decLON").Visible = False
            .Columns("X").Visible = False
            .Columns("Y").Visible = False
            .Columns("WPsys").Visible = False
            ' columns sorting change mode
            For i As Integer = 0 To .Columns.Count - 1
                ' Fixes the grid in route order. FillUp_Course_Dist pairs each row with the next
                ' one by index.
                .Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
            Next
        End With

    End Sub


  
    ' COM Initialize
    Public Sub InitGPS()

        ' A new port is created on every call, and the handlers are attached to that new instance.
        ' DefaultData reads this port's defaults, so the port must exist before DefaultData is
        ' called.
        SerialPort1 = New SerialPort
        cbPortNames.Items.Clear()
        portNames = System.IO.Ports.SerialPort.GetPortNames

        cbPortNames.Items.AddRange(portNames)
        ' With no COM ports present, the settings group is disabled.
        If cbPortNames.Items.Count < 1 Then
            gbPortSettings.Enabled = False
        Else
            cbPortNames.SelectedIndex = 0
            gbPortSettings.Enabled = True
        End If

        DefaultData()

        ' --- COM recognitions
        AddHandler SerialPort1.Disposed, AddressOf Port_Disposed
        ' SerialPort raises DataReceived on a thread-pool thread, so this handler must marshal any
        ' UI update to the form's thread.
        AddHandler SerialPort1.DataReceived, AddressOf DataReceivedHandler
        AddHandler SerialPort1.ErrorReceived, AddressOf ErrorRecieved

    End Sub

    Public Sub DefaultData()
        ' Add COM port set to array, get its values to cbBoudRate,  tbDataBits, cbStopBits, cbParity comboboxes
        ' COM initiolization 
        ' initialize Bound Rate Options

        cbBoudRate.Text = 38400 ' user may need to change this value 

        ' initialize DataBits Options          
        tbDataBits.Text = SerialPort1.DataBits

        ' initialize Parity Options
        cbParity.Items.Clear()
        For Each str As String In [Enum].GetNames(GetType(Parity))
            cbParity.Items.Add(str)
        Next
        ' The initial selections are the defaults of a new SerialPort: 8 data bits, parity None,
        ' stop bits One and handshake None.
        cbParity.Text = SerialPort1.Parity.ToString

        ' initialize StopBits Options
        cbStopBits.Items.Clear()
        ' The list includes StopBits.None, which SerialPort refuses when it is assigned.
        For Each str As String In [Enum].GetNames(GetType(StopBits))
            cbStopBits.Items.Add(str)
        Next
        cbStopBits.Text = SerialPort1.StopBits.ToString

        ' initialize Handshake Options
        cbHandsShake.Items.Clear()
        For Each str As String In [Enum].GetNames(GetType(Handshake))
            cbHandsShake.Items.Add(str)
        Next
        cbHandsShake.Text = SerialPort1.Handshake.ToString

    End Sub

    ''' <summary>
    ''' Validates an NMEA sentence by XOR-ing every character between the leading '$' and the '*',
    ''' then comparing the result as two upper-case hex digits with the text after '*'. For example,
    ''' data "AB" gives 65 Xor 66 = 3, which must match "03". When the checkbox is unchecked, every
    ''' sentence passes.
    ''' </summary>
    Public Function CheckSum(ByVal sentence As String) As Boolean
        ' CheckSum Funtion
        Dim calculatedSum As Integer
        Dim sentenceData As String
        Dim sentenceCheckSum() As String

        If chkCheckSum.CheckState = CheckState.Unchecked Then
            Return True
        End If

        sentenceCheckSum = Split(sentence, "*")
        ' A sentence with no '*', an empty one included, has no checksum to compare.
        If sentenceCheckSum.Length < 2 Then Return False
        ' Drops only the first character, the '$' or '!' start marker, so the XOR covers just the
        ' data.
        sentenceData = Microsoft.VisualBasic.Right(sentenceCheckSum(0), sentenceCheckSum(0).Length - 1)

        calculatedSum = 0
        For Each aChar As Char In sentenceData
            calculatedSum = Microsoft.VisualBasic.Asc(aChar) Xor calculatedSum
        Next

        ' Compare the calculated checksum with the one in the NMEA sentence
        If Microsoft.VisualBasic.Hex(calculatedSum).PadLeft(2, "0"c) <> sentenceCheckSum(1) Then
            Return False
        Else
            Return True
        End If
    End Function

End Class
