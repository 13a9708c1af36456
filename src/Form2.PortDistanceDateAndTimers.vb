' Several independent tools share this form. GetLonLat and GetROT turn binary-digit strings into
' position and rate-of-turn text. One button opens and closes SerialPort1 and hands received text
' to ReceivedText. Four masked boxes are checked for a start and an end coordinate, and once all
' four flags hold, GetCourceAndDist fills the result labels. The date tools add offsets to a date
' and measure the gap between two dates. Timer2 drives a countdown through StartTime and EndTime,
' while Timer1 drives a stopwatch from startTicks and FlagStart.
Imports System.Math
Imports System.IO.Ports

Partial Public Class Form2
  Inherits System.Windows.Forms.Form

#Region "Convertors"

  ''' <summary>
  ''' T picks the axis: 0 gives latitude with N/S, 1 gives longitude with E/W. B is a
  ''' two's-complement field of T+27 binary digits in 1/10000 minute (600000 per degree). For
  ''' example, a latitude field worth 27300000 with a leading 0 gives 45.5°, which prints as "45°
  ''' 30.000' N". B must be non-empty, because the first character goes through CInt.
  ''' </summary>
  Function GetLonLat(ByVal T As Integer, ByVal B As String) As String
    Dim L As Integer = CInt(Microsoft.VisualBasic.Left(B, 1))

    Dim d As Decimal = CDec(Convert.ToInt64(B, 2))  'get binary and convert to decimal form
    ' When the leading digit L is 1, subtracting 2^(T+27) turns the raw value into its negative.
    ' Abs then keeps only the magnitude, and the sign survives only as L for the hemisphere
    ' letter.
    d = CDec(d - (2 ^ (T + 27) * L))  'deduct the first sign bit
    Dim DD As Double = Convert.ToDouble(System.Math.Abs(d / 600000))  ' get division to represent conversion  ****
    DD = Math.Round(DD * 60, 3) / 60  ' rounding to 0.001 minute, so 59.9995' carries into the next degree
    Dim WD As Double  ' decimals
    Dim WI As Integer  ' integers
    Dim part1 As String
    Dim D1 As String
    Dim C(,) As String

    WI = CInt(Math.Truncate(DD))  ' taking away decimals
    ' A whole-degree value of 91 for latitude or 181 for longitude marks the position as
    ' unavailable, for example a latitude field worth 54600000.
    If WI = T * 90 + 91 Then
      GetLonLat = "N.A."
      Exit Function
    End If

    ' Longitude degrees are padded to three digits and latitude degrees to two.
    If T = 1 Then
      D1 = Format(WI, "000")
    Else : D1 = Format(WI, "00")
    End If

    WD = Math.Abs(DD - WI)
    WD = Math.Round(WD * 60, 3) ' rounding
    part1 = D1 + "° " + Format(WD, "00.000") + "'"  'degree and minutes
    ReDim C(1, 1)
    C(0, 0) = " N" : C(0, 1) = " S"
    C(1, 0) = " E" : C(1, 1) = " W"

    ' The row of C follows T and the column follows the sign digit L, so negative values get S or
    ' W.
    GetLonLat = part1 & C(T, L)

  End Function

  ''' <summary>
  ''' B is an eight-digit rate field, and the result is the square root of the magnitude over 4.733,
  ''' rounded to one decimal. For example, "00010011" gives 19, sqrt(19/4.733) ≈ 2.0, so "Right
  ''' 2°/min". "11101101" has low bits 109, and 128−109 = 19, so it gives "Left 2°/min".
  ''' </summary>
  Function GetROT(ByVal B As String) As String  ' convert ROT
    Dim SN As Integer
    Dim ud() As String = {"Right", "Left"}
    Dim s As String
    Dim d As Decimal

    ' B is a two's-complement field: the first character is the turn direction (0 gives Right, 1
    ' gives Left), and a left turn's magnitude is 128 less the low 7 bits.
    s = Microsoft.VisualBasic.Right(B, 7)
    d = Convert.ToInt64(s, 2)

    ' -128 (sign bit set, low bits zero) means not available.
    If Convert.ToInt64(B, 2) = 128 Then Return "n.a."
    ' The zero check runs before the sign is applied, so only the all-zero field gives "0°/min".
    ' The all-low-bits-zero field with the sign set was already caught above.
    If d = 0 Then Return "0°/min"

    SN = CInt(Microsoft.VisualBasic.Left(B, 1))
    If SN = 1 Then d = 128 - d
    ' SN indexes ud, so the first digit must be 0 or 1.
    Return ud(SN) & " " & Math.Round(Math.Sqrt(Convert.ToDouble(d) / 4.733), 1) & "°/min"
  End Function

#End Region ' Functions ********************************************************************************************

#Region "Event are used to return various status information to the main Form"

  Public Sub Port_Disposed(sender As Object, e As EventArgs)
  End Sub

  Private Sub DataReceivedHandler(sender As System.Object, e As System.IO.Ports.SerialDataReceivedEventArgs)
    ' The serial thread leaves the label to the form's own thread.
    Me.BeginInvoke(Sub() lblReciveData.BackColor = Color.Green)
    ' ReadExisting returns only what is buffered at this moment, so one call may carry part of a
    ' line or several lines. This handler runs on the serial port's thread.
    ReceivedText(SerialPort1.ReadExisting())
  End Sub

  Public Sub ErrorRecieved(sender As Object, e As SerialErrorReceivedEventArgs)
  End Sub

#End Region ' Event are used to return various status information to the main Form

#Region "Init"

  ''' <summary>
  ''' Resets every position label to its placeholder. It runs before any port change and again after
  ''' a successful open, so no values from an earlier session stay on screen.
  ''' </summary>
  Private Sub ClearBoxes()
    lblVesselName.Text = "....." : lblLatitude.Text = "" : lblLongitude.Text = "" : lblSOG.Text = ""
    lblCOG.Text = "" : lblMMSI.Text = "" : lblROT.Text = "" : lblHDG.Text = ""
    lblNavStatus.Text = "" : lblDest.Text = "....." : lblPosAcc.Text = "...."
    lblSOG_Actual.Text = "Speed:"
  End Sub

#End Region ' Parameter Form *******************************************************************


  Private Sub cmdOpenClosePort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOpenClosePort.Click
    ClearBoxes()

    ' closePort is False while the port is open, so this branch closes it and re-enables the
    ' settings group.
    If closePort = False Then
      closePort = True
      SerialPort1.Close()
      gbPortSettings.Enabled = True
      cmdOpenClosePort.Text = "Open port"
      lblOpenInfo.Text = "Serial Port is closed"
      lblDevice.Text = "..."
      DateTimeFrom_GPSAIS = False
    Else


      Try

        portNames = SerialPort.GetPortNames
        ' Only a name that the system lists right now is accepted. This stops stale names typed or
        ' left in the combo box.
        If Array.IndexOf(portNames, cbPortNames.Text) = -1 Then
          MsgBox("This port is inactive.") : Exit Sub
        End If

        ' PortName cannot be changed on an open SerialPort, so any earlier connection is closed
        ' first.
        If SerialPort1.IsOpen Then SerialPort1.Close() : lblDevice.Text = "..." : Me.Refresh()


        SerialPort1.PortName = cbPortNames.Text
        SerialPort1.BaudRate = CInt(cbBoudRate.Text)
        ' Enum.Parse reads the combo text as an enum member name. Text that does not match throws,
        ' and the Catch below shows the message and leaves the port closed.
        SerialPort1.Parity = CType([System].Enum.Parse(GetType(Parity), cbParity.Text), System.IO.Ports.Parity)
        SerialPort1.StopBits = CType([System].Enum.Parse(GetType(StopBits), cbStopBits.Text), System.IO.Ports.StopBits)
        SerialPort1.Handshake = CType([System].Enum.Parse(GetType(Handshake), cbHandsShake.Text), System.IO.Ports.Handshake)
        SerialPort1.ReadTimeout = CInt(tbReadTimeOut.Text)
        SerialPort1.WriteTimeout = 1000

        SerialPort1.DataBits = CInt(tbDataBits.Text)
        SerialPort1.Open()
        lblOpenInfo.Text = SerialPort1.PortName & " is open."
        cmdOpenClosePort.Text = "Close port"
        gbPortSettings.Enabled = False
        ' The flag flips only after Open succeeds. Any exception above leaves closePort True and
        ' the buttons in their closed state.
        closePort = Not closePort
        ClearBoxes()

      Catch ex As Exception
        MsgBox(ex.Message)
      End Try
    End If
  End Sub

  ''' <summary>
  ''' The list is rebuilt on every mouse press so that newly attached ports appear. After Clear the
  ''' index is −1, so setting it to 0 raises SelectedIndexChanged, which calls DefaultData.
  ''' </summary>
  Private Sub cbPortNames_MouseDown(sender As Object, e As MouseEventArgs) Handles cbPortNames.MouseDown

    cbPortNames.Items.Clear()
    portNames = SerialPort.GetPortNames
    cbPortNames.Items.AddRange(portNames)
    If cbPortNames.Items.Count >= 1 Then
      gbPortSettings.Enabled = True : cbPortNames.SelectedIndex = 0
    Else : gbPortSettings.Enabled = False
    End If

  End Sub

  Private Sub cbPortNames_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbPortNames.SelectedIndexChanged
    gbPortSettings.Enabled = True
    DefaultData()
  End Sub

  Private Sub lblOpenInfo_Click(sender As Object, e As EventArgs) Handles lblOpenInfo.Click
    lblOpenInfo.Text = SerialPort1.PortName
  End Sub

  Private Sub lbl_UTC_TextChanged(sender As Object, e As EventArgs) Handles lbl_UTC.TextChanged
    lblActUTC.Text = lbl_UTC.Text
  End Sub

  ''' <summary>
  ''' Colour shows state: black means the mask is incomplete, red means complete but rejected, blue
  ''' means accepted. The flag is reset first, so an edit that breaks the box also clears the result
  ''' through Completed.
  ''' </summary>
  Private Sub MaskedTextBox1_TextChanged(sender As Object, e As EventArgs) Handles MaskedTextBox1.TextChanged
    start_NS_compl = False
    Dim s() As String

    With MaskedTextBox1
      .ForeColor = Color.Black
      If .MaskCompleted Then
        .ForeColor = Color.Red
        ' Range 89 marks a latitude box and selects N/S in Check_Letter.
        start_NS_compl = CheckCoordinates(.Text, 89)
        If start_NS_compl = True Then .ForeColor = Color.Blue
      End If
    End With

    If Completed() Then
      ' Arguments go in the order start latitude, start longitude, end latitude, end longitude.
      ' This is why MaskedTextBox4 comes before MaskedTextBox3.
      s = GetCourceAndDist(MaskedTextBox1.Text,
                           MaskedTextBox2.Text,
                           MaskedTextBox4.Text,
                           MaskedTextBox3.Text, 3)
      Label31.Text = s(0)
      lblDistanceNM_Distance.Text = s(1)
    End If
  End Sub

  Private Sub MaskedTextBox2_TextChanged(sender As Object, e As EventArgs) Handles MaskedTextBox2.TextChanged
    start_EW_compl = False
    Dim s() As String

    With MaskedTextBox2
      .ForeColor = Color.Black
      If .MaskCompleted Then
        .ForeColor = Color.Red
        ' Range 180 marks a longitude box and selects E/W in Check_Letter.
        start_EW_compl = CheckCoordinates(.Text, 180)
        If start_EW_compl = True Then .ForeColor = Color.Blue
      End If
    End With

    If Completed() Then
      s = GetCourceAndDist(MaskedTextBox1.Text,
                           MaskedTextBox2.Text,
                           MaskedTextBox4.Text,
                           MaskedTextBox3.Text, 3)
      Label31.Text = s(0)
      lblDistanceNM_Distance.Text = s(1)
    End If


  End Sub

  Private Sub MaskedTextBox4_TextChanged(sender As Object, e As EventArgs) Handles MaskedTextBox4.TextChanged
    end_NS_compl = False
    Dim s() As String

    With MaskedTextBox4
      .ForeColor = Color.Black
      If .MaskCompleted Then
        .ForeColor = Color.Red
        end_NS_compl = CheckCoordinates(.Text, 89)
        If end_NS_compl = True Then .ForeColor = Color.Blue
      End If
    End With

    If Completed() Then
      s = GetCourceAndDist(MaskedTextBox1.Text,
                           MaskedTextBox2.Text,
                           MaskedTextBox4.Text,
                           MaskedTextBox3.Text, 3)
      Label31.Text = s(0)
      lblDistanceNM_Distance.Text = s(1)
    End If

  End Sub


  Private Sub MaskedTextBox3_TextChanged(sender As Object, e As EventArgs) Handles MaskedTextBox3.TextChanged
    end_EW_compl = False
    Dim s() As String

    With MaskedTextBox3
      .ForeColor = Color.Black
      If .MaskCompleted Then
        .ForeColor = Color.Red
        end_EW_compl = CheckCoordinates(.Text, 180)
        If end_EW_compl = True Then .ForeColor = Color.Blue
      End If
    End With

    If Completed() Then
      s = GetCourceAndDist(MaskedTextBox1.Text,
                           MaskedTextBox2.Text,
                           MaskedTextBox4.Text,
                           MaskedTextBox3.Text, 3)
      Label31.Text = s(0)
      lblDistanceNM_Distance.Text = s(1)
    End If
  End Sub

  ''' <summary>
  ''' Swaps start and end. Each assignment raises that box's TextChanged, so the flags and results
  ''' are recalculated, and the last assignment sees the final swapped state.
  ''' </summary>
  Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
    Dim t1 As String = MaskedTextBox1.Text
    Dim t2 As String = MaskedTextBox2.Text
    MaskedTextBox1.Text = MaskedTextBox4.Text : MaskedTextBox2.Text = MaskedTextBox3.Text
    MaskedTextBox4.Text = t1 : MaskedTextBox3.Text = t2
  End Sub

  ''' <summary>
  ''' Expects text of the form degrees "°" minutes "." thousandths "'" letter, with spaces ignored.
  ''' For example, "45° 30.500' N" with Range 89 splits into degree 45, minutes 30, dec 500 and
  ''' letter "N", and returns True.
  ''' </summary>
  Function CheckCoordinates(coordinate As String, Range As Integer) As Boolean
    On Error Resume Next
    Dim s() As String
    s = Split(coordinate, "°")

    Dim degree As Integer
    Dim min, letter As String
    Dim minutes As Integer
    Dim dec As Integer
    Dim ss() As String
    Dim sDm() As String

    min = Replace(s(0), " ", "")
    ss = Split(s(1), "'")
    sDm = Split(Replace(ss(0), " ", ""), ".")
    letter = Replace(ss(1), " ", "")

    If IsNumeric(min) And IsNumeric(Replace(ss(0), " ", "")) Then
      degree = CInt(min)
      minutes = CInt(sDm(0))
      dec = CInt(sDm(1))
    Else : Return False
    End If

    ' Latitude accepts degrees 0 to 89 and longitude 0 to 180. Minutes must be at most 59 and the
    ' thousandths at most 999.
    If (degree <= Range And
          minutes <= 59 And
          dec <= 999) = False Then
      Return False
    End If

    ' 180° longitude is valid only as exactly 180° 00.000'.
    If (Range = 180) And degree = 180 Then
      If minutes <> 0 Or dec <> 0 Then Return False
    End If

    Return Check_Letter(letter, Range)

  End Function

  ''' <summary>
  ''' Any range other than 89 is treated as longitude. The letter comparison is case-sensitive.
  ''' </summary>
  Function Check_Letter(lett As String, R As Integer) As Boolean
    If R = 89 Then
      If lett = "N" Or lett = "S" Then Return True
    Else
      If lett = "E" Or lett = "W" Then Return True
    End If
    Return False
  End Function

  ''' <summary>
  ''' Each TextChanged handler updates its own flag before calling this. The result therefore
  ''' reflects all four boxes, and it both enables lnkNextPoint and blanks stale results.
  ''' </summary>
  Function Completed() As Boolean
    Dim rx As Boolean = start_NS_compl And
                        start_EW_compl And
                        end_NS_compl And
                        end_EW_compl

    lnkNextPoint.Enabled = rx
    If Not rx Then Label31.Text = "" : lblDistanceNM_Distance.Text = ""
    Return rx
  End Function


  ''' <summary>
  ''' The end point becomes the new start. Clearing the end boxes drops their flags, so the results
  ''' blank until a new end is entered.
  ''' </summary>
  Private Sub lnkNextPoint_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkNextPoint.LinkClicked
    MaskedTextBox1.Text = MaskedTextBox4.Text : MaskedTextBox4.Text = ""
    MaskedTextBox2.Text = MaskedTextBox3.Text : MaskedTextBox3.Text = ""
  End Sub

  Private Sub lblDistanceNM_Distance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblDistanceNM_Distance.Click
    tbDist.Text = lblDistanceNM_Distance.Text
  End Sub

  Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
    dtmDatePlusTime.Value = Date.Now
  End Sub

  Private Sub dtmDatePlusTime_ValueChanged(sender As Object, e As EventArgs) Handles dtmDatePlusTime.ValueChanged
    CalculateDate()
  End Sub

  Private Sub tbDplTmonth_TextChanged(sender As Object, e As EventArgs) Handles tbDplTmonth.TextChanged
    CalculateDate()
  End Sub

  Private Sub tbDplTDays_TextChanged(sender As Object, e As EventArgs) Handles tbDplTDays.TextChanged
    CalculateDate()
  End Sub

  Private Sub tbDplTHrs_TextChanged(sender As Object, e As EventArgs) Handles tbDplTHrs.TextChanged
    CalculateDate()
  End Sub

  Private Sub tbDplTmin_TextChanged(sender As Object, e As EventArgs) Handles tbDplTmin.TextChanged
    CalculateDate()
  End Sub

  Private Sub tbDplTsec_TextChanged(sender As Object, e As EventArgs) Handles tbDplTsec.TextChanged
    CalculateDate()
  End Sub

  ''' <summary>
  ''' sign multiplies every offset in CalculateDate, so toggling it turns an addition into a
  ''' subtraction.
  ''' </summary>
  Private Sub btnSign_Click(sender As Object, e As EventArgs) Handles btnSign.Click
    sign = sign * -1
    If sign < 0 Then btnSign.Text = "-"
    If sign > 0 Then btnSign.Text = "+"
    CalculateDate()
  End Sub

  ''' <summary>
  ''' Offsets are applied in the order seconds, minutes, hours, days, then months, and this order
  ''' changes results. In a non-leap year, day 30 of month 1 plus 1 day and 1 month gives day 31,
  ''' then month 2 clamped to day 28. Months first would instead give day 28 of month 2 plus 1 day,
  ''' which is day 1 of month 3.
  ''' </summary>
  Sub CalculateDate()

    Try
      ' An empty or non-numeric box makes CDbl throw, and so does a result outside DateTime's
      ' range. Both show "Error...".
      Dim ResultDateTime As DateTime = dtmDatePlusTime.Value.AddSeconds(CDbl(tbDplTsec.Text) * sign)
      ResultDateTime = ResultDateTime.AddMinutes(CDbl(tbDplTmin.Text) * sign)
      ResultDateTime = ResultDateTime.AddHours(CDbl(tbDplTHrs.Text) * sign)
      ResultDateTime = ResultDateTime.AddDays(CDbl(tbDplTDays.Text) * sign)
      'CInt
      ResultDateTime = ResultDateTime.AddMonths(CInt(tbDplTmonth.Text) * sign)
      lblResultDT.Text = ResultDateTime.ToString
    Catch ex As Exception
      lblResultDT.Text = "Error..."
    End Try

  End Sub

#Region "Calculate number of days, hours, minutes"

  Private Sub LinkLabel4_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel4.LinkClicked
    ' Seconds and milliseconds are zeroed, so a difference measured from these buttons comes out
    ' in whole minutes.
    Dim dt = New DateTime(Date.Now.Year, Date.Now.Month, Date.Now.Day, Date.Now.Hour, Date.Now.Minute, 0, 0)
    dtmDate1.Value = dt
  End Sub

  Private Sub LinkLabel5_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel5.LinkClicked
    Dim dt = New DateTime(Date.Now.Year, Date.Now.Month, Date.Now.Day, Date.Now.Hour, Date.Now.Minute, 0, 0)
    dtmDate2.Value = dt
  End Sub


  Private Sub dtmDate1_ValueChanged(sender As Object, e As EventArgs) Handles dtmDate1.ValueChanged
    ' Duration makes the span positive, so the order of the two pickers does not matter. For
    ' example, a gap of 26.5 hours shows "1 days, 2 Hrs, 30 min" and a TotalHours of 26.50.
    Dim resultTimeSpan = dtmDate1.Value.Subtract(dtmDate2.Value)

    lblYMd_Result.Text = Get_YMd()
    lblDmD_Result.Text = resultTimeSpan.Duration.Days.ToString & " days, " &
                         resultTimeSpan.Duration.Hours.ToString & " Hrs, " &
                         resultTimeSpan.Duration.Minutes.ToString & " min "
    lblTotalDays.Text = Format(Math.Round(resultTimeSpan.Duration.TotalDays, 2), "##,##0.00")
    lblTotalHrs.Text = Format(Math.Round(resultTimeSpan.Duration.TotalHours, 2), "##,##0.00")
    ' Minutes are rounded to two places but the format keeps none.
    lblTotalMin.Text = Format(Math.Round(resultTimeSpan.Duration.TotalMinutes, 2), "##,##0")
  End Sub

  Private Sub dtmDate2_ValueChanged(sender As Object, e As EventArgs) Handles dtmDate2.ValueChanged
    Dim resultTimeSpan = dtmDate1.Value.Subtract(dtmDate2.Value)

    lblDmD_Result.Text = resultTimeSpan.Duration.Days.ToString & " days, " &
                         resultTimeSpan.Duration.Hours.ToString & " Hrs, " &
                         resultTimeSpan.Duration.Minutes.ToString & " min"

    lblTotalDays.Text = Format(Math.Round(resultTimeSpan.Duration.TotalDays, 2), "##,##0.00")
    lblTotalHrs.Text = Format(Math.Round(resultTimeSpan.Duration.TotalHours, 2), "##,##0.00")
    lblTotalMin.Text = Format(Math.Round(resultTimeSpan.Duration.TotalMinutes, 2), "##,##0")

    lblYMd_Result.Text = Get_YMd()
  End Sub

  ''' <summary>
  ''' Builds a calendar difference in years, months and days by subtracting the earlier date from
  ''' the later one field by field, borrowing when a field goes negative. Parts that are zero are
  ''' left out.
  ''' </summary>
  Function Get_YMd() As String
    Dim d1, m1, y1, d2, m2, y2 As Integer
    Dim subTicks As Long
    Dim YearMonths As Integer = 12 '  year = 12 months
    Dim FinalString As String = ""

    With dtmDate1
      y1 = .Value.Year
      m1 = .Value.Month
      d1 = .Value.Day
    End With

    With dtmDate2
      y2 = .Value.Year
      m2 = .Value.Month
      d2 = .Value.Day
    End With

    ' Dates on the same calendar day give "Same dates" even if their times differ.
    If y1 - y2 = 0 And m1 - m2 = 0 And d1 - d2 = 0 Then
      FinalString = "Same dates"
    Else

      'The number of the subTicks is essential
      subTicks = dtmDate1.Value.Ticks - dtmDate2.Value.Ticks

      'The number of the days and months is essential
      Dim daysInMonths As Integer

      Dim days1, months1, years1 As Integer
      Dim days2, months2, years2 As Integer

      ' Whichever date has more ticks becomes the "1" set, so the subtraction below never goes
      ' negative in total.
      If subTicks > 0 Then
        days1 = d1 : months1 = m1 : years1 = y1
        days2 = d2 : months2 = m2 : years2 = y2
      Else
        If subTicks < 0 Then
          days2 = d1 : months2 = m1 : years2 = y1
          days1 = d2 : months1 = m2 : years1 = y2
        End If
      End If

      daysInMonths = 30

      ' The borrowed month length comes from the earlier date's month, with February fixed at 28.
      ' For example, later day 5 of month 3 and earlier day 20 of month 1 borrow 31 days: 36−20 =
      ' 16 days and 2−1 = 1 month, giving "1 month, 16 days".
      Select Case months2
        Case 1, 3, 5, 7, 8, 10, 12 'all months by 31 days
          daysInMonths = 31
        Case 2
          daysInMonths = 28
      End Select

      'The number of the days
      If days1 - days2 < 0 Then
        days1 = days1 + daysInMonths
        months1 = months1 - 1
      End If

      'The number of the months
      If months1 - months2 < 0 Then
        months1 = months1 + YearMonths
        years1 = years1 - 1
      End If

      'Now the result
      'The number of the years
      Dim years As Integer
      Dim yearsString As String = ""
      years = years1 - years2

      Select Case years
        Case 0
        Case 1
          yearsString = CInt(years).ToString & " year, "
        Case Is > 1
          yearsString = CInt(years).ToString & " years, "
      End Select

      'Also the months
      Dim months As Integer
      Dim monthsString As String = ""
      months = months1 - months2

      Select Case months
        Case 0
        Case Is = 1
          monthsString = CInt(months).ToString & " month, "
        Case Is > 1
          monthsString = CInt(months).ToString & " months, "
      End Select

      Dim days As Integer
      Dim daysString As String = ""

      days = days1 - days2
      Select Case days
        Case 0
        Case 1
          daysString = CInt(days).ToString & " day"
        Case Is > 1
          daysString = CInt(days).ToString & " days"
      End Select

      FinalString = yearsString & monthsString & daysString

    End If

    Get_YMd = FinalString
  End Function

#End Region ' Calculate age



#Region "Remain Time Tab Page"

  Private Sub UDSeconds_ValueChanged(sender As Object, e As EventArgs) Handles UDSeconds.ValueChanged
    ' The "c" format gives hh:mm:ss here. All three up-down handlers rebuild the same preview so
    ' the label always shows the full chosen duration.
    Dim ts As TimeSpan = New TimeSpan(Convert.ToInt32(UDHours.Value), Convert.ToInt32(UDMinutes.Value), Convert.ToInt32(UDSeconds.Value))
    lblRemainTime.Text = String.Format("{0:c}", ts)
  End Sub

  Private Sub UDMinutes_ValueChanged(sender As Object, e As EventArgs) Handles UDMinutes.ValueChanged
    Dim ts As TimeSpan = New TimeSpan(Convert.ToInt32(UDHours.Value), Convert.ToInt32(UDMinutes.Value), Convert.ToInt32(UDSeconds.Value))
    lblRemainTime.Text = String.Format("{0:c}", ts)
  End Sub

  Private Sub UDHours_ValueChanged(sender As Object, e As EventArgs) Handles UDHours.ValueChanged
    Dim ts As TimeSpan = New TimeSpan(Convert.ToInt32(UDHours.Value), Convert.ToInt32(UDMinutes.Value), Convert.ToInt32(UDSeconds.Value))
    lblRemainTime.Text = String.Format("{0:c}", ts)
  End Sub

  Private Sub picPlay_Click(sender As Object, e As EventArgs) Handles picPlay.Click
    lblStart.Visible = False
    lblEnd.Visible = False
    ' A zero duration does nothing.
    If UDHours.Value > 0 Or UDMinutes.Value > 0 Or UDSeconds.Value > 0 Then

      StartTime = DateTime.Now
      ' "00:00:00" means the previous run finished, so the duration is reloaded from the up-downs.
      ' Any other text is the time left after a pause and is resumed as-is.
      If lblRemainTime.Text = "00:00:00" Then
        Dim timeSP As TimeSpan = New TimeSpan(Convert.ToInt32(UDHours.Value), Convert.ToInt32(UDMinutes.Value), Convert.ToInt32(UDSeconds.Value))
        lblRemainTime.Text = String.Format("{0:c}", timeSP)
      End If

      Dim ts As TimeSpan = TimeSpan.Parse(lblRemainTime.Text)

      ' EndTime lies a whole number of seconds after StartTime, because the span comes from
      ' whole-second text. This lets the exact equality test in Timer2_Tick be reached.
      EndTime = StartTime + ts
      lblRemainTime.Text = String.Format("{0:c}", ts)
      lblStart.Text = "Start time:" & DateTime.Now.ToString(" HH: mm: ss")
      Timer2.Start()
      lblStart.Visible = True

      UDHours.Enabled = False
      UDMinutes.Enabled = False
      UDSeconds.Enabled = False
      picPlay.Visible = False
      picPause.Visible = True
      picStopReset.Visible = True
    End If
  End Sub

  ''' <summary>
  ''' The remaining time stays on lblRemainTime, and picPlay_Click parses it back to resume.
  ''' </summary>
  Private Sub picPause_Click(sender As Object, e As EventArgs) Handles picPause.Click
    Timer2.Stop()
    picPlay.Visible = True
  End Sub

  Private Sub picStopReset_Click(sender As Object, e As EventArgs) Handles picStopReset.Click
    Timer2.Stop()
    UDHours.Enabled = True
    UDMinutes.Enabled = True
    UDSeconds.Enabled = True
    lblStart.Visible = False
    picPlay.Visible = True
    Dim ts As TimeSpan = New TimeSpan(Convert.ToInt32(UDHours.Value), Convert.ToInt32(UDMinutes.Value), Convert.ToInt32(UDSeconds.Value))
    lblRemainTime.Text = String.Format("{0:c}", ts)
  End Sub


  ''' <summary>
  ''' Time advances by counting ticks, not by reading the clock: each tick moves StartTime one
  ''' second closer to EndTime.
  ''' </summary>
  Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
    Dim difference As TimeSpan = TimeSpan.FromSeconds(1)
    StartTime += difference

    Dim resultDiff As TimeSpan = EndTime.Subtract(StartTime)
    lblRemainTime.Text = String.Format("{0:c}", resultDiff)

    ' Toggling picPlay each tick makes it blink while the countdown runs.
    If picPlay.Visible = True Then
      picPlay.Visible = False
    Else
      picPlay.Visible = True
    End If

    ' Because both times move in whole seconds, they meet exactly at zero.
    If StartTime = EndTime Then
      Timer2.Stop()
      Beep()

      If chkRepeat.Checked = True Then

        ' A repeat restarts from the current time with the duration in the up-downs, not the value
        ' last resumed from the label.
        StartTime = DateTime.Now
        EndTime = StartTime.AddHours(Convert.ToDouble(UDHours.Value))
        EndTime = EndTime.AddMinutes(Convert.ToDouble(UDMinutes.Value))
        EndTime = EndTime.AddSeconds(Convert.ToDouble(UDSeconds.Value))
        lblStart.Text = "Start time:" & DateTime.Now.ToString(" HH: mm: ss")
        Timer2.Start()  ' restart
      Else

        lblEnd.Text = "End time: " & DateTime.Now.ToString(" HH: mm: ss")
        If WindowState = FormWindowState.Minimized Then WindowState = FormWindowState.Normal
        lblEnd.Visible = True
        UDHours.Enabled = True
        UDMinutes.Enabled = True
        UDSeconds.Enabled = True
        picPlay.Visible = True
      End If

    End If

  End Sub
#End Region


#Region "StopWatch"

  ''' <summary>
  ''' FlagStart tells whether the watch is running: the first click starts it, and the second stops
  ''' it.
  ''' </summary>
  Private Sub btnStartWatch_Click(sender As Object, e As EventArgs) Handles btnStartWatch.Click
    If FlagStart = False Then
      FlagStart = True

      btnStartWatch.ForeColor = Color.Red
      btnStartWatch.Text = "Stop"
      btnFinish.Text = "Finish 1"

      startTicks = DateTime.Now.Ticks
      Timer1.Start()

    Else
      Timer1.Stop()

      ' While FlagFinish is False, each stop adds a row holding the run number and the time shown.
      If FlagFinish = False Then
        With ListView1
          .Items.Add(NumItems)
          .Items(.Items.Count - 1).SubItems.Add(RichTextBox1.Text)
          .Items(.Items.Count - 1).EnsureVisible()
          NumItems = NumItems + 1
        End With

      Else
        btnStartWatch.Enabled = False
      End If

      FlagStart = False

      btnStartWatch.ForeColor = Color.Black
      btnStartWatch.Text = "Start"
      btnFinish.Text = "Reset"
    End If
  End Sub

  Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
    ' Elapsed time is measured from the clock at each tick, so a late tick does not slow the
    ' watch.
    passTicks = DateTime.Now.Ticks - startTicks
    Dim passTimeSpan As New TimeSpan(passTicks)
    With RichTextBox1
      .Text = Format(passTimeSpan.Hours, "00") & ":" &
              Format(passTimeSpan.Minutes, "00") & ":" &
              Format(passTimeSpan.Seconds, "00") & "." &
              Format(passTimeSpan.Milliseconds, "000")
      ' Characters 9 to 11 of "hh:mm:ss.fff" are the milliseconds, which get their own font.
      .Select(9, 3)
      ' One font serves every tick.
      Static msFont As New Font(FontFamily.GenericSansSerif, 10, FontStyle.Regular)
      .SelectionFont = msFont
    End With
  End Sub

#End Region ' StopWatch

End Class
