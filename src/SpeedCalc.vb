' Works out navigation and engine figures for a route held in a DataGridView whose rows are
' waypoints with "Way Point", "LAT", "LON", "decLAT", "decLON" and "TTL DTG" columns. Get_DtG_DWP
' chooses the next waypoint: first by a row that both latitude and longitude bracket, then by
' course, then by the last index found, unless ManualSetNextWP makes it use the caller's index.
' Positions travel as degree-minute strings such as "45° 30' N", which Convert_Point_ToDec turns
' into signed decimal degrees, and element 1 of each GetCourceAndDist result is read as the
' distance. The remaining functions turn distance, speed and zone offsets in hours into TTG and
' ETA, and relate RPM, propeller pitch divided by 1852 and slip percent to speed.
Imports System.Math

Module SpeedCalc
    ''' <summary>
    ''' When True, Get_DtG_DWP skips every search and uses its nextWPInd argument, so LastIndex is
    ''' not updated.
    ''' </summary>
    Public ManualSetNextWP As Boolean = False
    Public Structure ResultDTG_DWP
        Dim DtG As String
        Dim NextWP_Index As Integer
        Dim nextWPname As String
        Dim DWP As String
        Dim NextWP_Color As Color
        Dim NextWPTool As String
        Dim Success As Boolean
    End Structure

    ''' <summary>
    ''' Shared by every call of Get_DtG_DWP, and that function returns this same value.
    ''' </summary>
    Dim res As ResultDTG_DWP
    ''' <summary>
    ''' DWP is the distance to the chosen row, and DtG adds that row's "TTL DTG" and subtracts the
    ''' "TTL DTG" of the row selected in Form2.cbWPs. With DWP 4.2, chosen row 30 and selected row
    ''' 10, DtG is 4.2 + 30 - 10 = 24.2.
    ''' </summary>
    Public Function Get_DtG_DWP(ByVal Root As DataGridView, ByVal LAT As String, ByVal LON As String, ByVal COG As Decimal, Optional nextWPInd As Integer = 0) As ResultDTG_DWP
        Try
            ' Static, so the index survives between calls and serves as the fallback when both
            ' searches give -1.
            Static LastIndex As Integer = -1
            Dim NextWPIndex As Integer = -1
            ' Each call starts empty, so a failed one reports no figures of an earlier position.
            res = New ResultDTG_DWP

            Dim dResult() As String
            Dim thisRow As DataGridViewRow

            res.Success = True
            If ManualSetNextWP = False Then
                NextWPIndex = GetNextWPByCoordinates(Root, LAT, LON)
                ' GetPointsXY only returns indexes from 1 upward, so any hit from the coordinate
                ' test passes this check.
                If NextWPIndex > 0 Then
                    res.NextWPTool = "Next point-by LAT and LON"
                    res.NextWP_Color = Color.Green
                Else
                    NextWPIndex = GetNextWpByCource(Root, LAT, LON, COG)
                    If NextWPIndex > -1 Then
                        res.NextWPTool = "Next point-by Course"
                        res.NextWP_Color = Color.Blue
                    End If
                End If

                If NextWPIndex > -1 Then
                    LastIndex = NextWPIndex
                Else
                    ' When no index was ever found, NextWPIndex stays -1, Rows(-1) below throws,
                    ' and the Catch reports Success = False.
                    If LastIndex > -1 Then
                        NextWPIndex = LastIndex
                        res.NextWPTool = "Next point-by Last known"
                        res.NextWP_Color = Color.Red
                    End If
                End If
            Else
                NextWPIndex = nextWPInd

                res.NextWPTool = "Manual mode"
                res.NextWP_Color = Color.Black
            End If

            res.NextWP_Index = NextWPIndex

            ' A manual index outside the grid also throws here and ends in the Catch.
            thisRow = Root.Rows(NextWPIndex)

            res.nextWPname = thisRow.Cells.Item("Way Point").Value

            dResult = GetCourceAndDist(LAT, LON, thisRow.Cells.Item("LAT").Value, thisRow.Cells.Item("Lon").Value, 3)

            res.DWP = dResult(1)
            ' The row used for the subtraction comes from the form's combo box, so DtG depends on
            ' what the user has selected there.
            res.DtG = CDec(dResult(1)) + CDec(thisRow.Cells("TTL DTG").Value) - CDec(Root.Rows(Form2.cbWPs.SelectedIndex).Cells("TTL DTG").Value)
            thisRow = Nothing
            Return res
        Catch ex As Exception
            res.Success = False
            Return res
        End Try
    End Function
    ''' <summary>
    ''' Gives a row only when exactly one leg of the route straddles the latitude and exactly one
    ''' straddles the longitude, and both legs end at the same row. With decLAT 10, 11, 12 and a
    ''' latitude of 11.5, the latitude hit is row 2, and the longitude must also give row 2.
    ''' </summary>
    Public Function GetNextWPByCoordinates(ByVal Root As DataGridView, ByVal LAT As String, ByVal LON As String) As Integer
        Dim decLAT As Decimal = Convert_Point_ToDec(LAT), decLON As Decimal = Convert_Point_ToDec(LON)
        Dim iLAT, iLON As Integer

        iLAT = GetPointsXY(Root, decLAT, "decLAT")
        iLON = GetPointsXY(Root, decLON, "decLON")

        If iLAT = -1 Or iLON = -1 Then
            Return -1
        ElseIf iLAT = iLON Then
            Return iLAT
        Else
            Return -1
        End If
    End Function
    ''' <summary>
    ''' Walks consecutive row pairs and counts the legs whose column values lie strictly on both
    ''' sides of XY, in either direction. It returns the later row of the single matching leg. A
    ''' value equal to a waypoint's matches nothing, and a route that crosses XY twice gives -1.
    ''' </summary>
    Public Function GetPointsXY(ByVal Root As DataGridView, ByVal XY As Decimal, ByVal sCol As String) As Integer
        Dim PointsBetweenX() As Integer = {}
        Dim PointsBetweenXintervals() As Decimal = {}
        Dim i As Integer

        With Root
            For i = 1 To .RowCount - 1
                If .Item(sCol, i).Value > XY And .Item(sCol, i - 1).Value < XY Then
                    ReDim Preserve PointsBetweenXintervals(UBound(PointsBetweenXintervals) + 1)
                    PointsBetweenXintervals(UBound(PointsBetweenXintervals)) = .Item(sCol, i).Value - XY
                    ReDim Preserve PointsBetweenX(UBound(PointsBetweenX) + 1)
                    PointsBetweenX(UBound(PointsBetweenX)) = i
                End If

                If .Item(sCol, i).Value < XY And .Item(sCol, i - 1).Value > XY Then
                    ReDim Preserve PointsBetweenXintervals(UBound(PointsBetweenXintervals) + 1)
                    PointsBetweenXintervals(UBound(PointsBetweenXintervals)) = XY - .Item(sCol, i).Value
                    ReDim Preserve PointsBetweenX(UBound(PointsBetweenX) + 1)
                    PointsBetweenX(UBound(PointsBetweenX)) = i
                End If
            Next
        End With

        ' No crossing and several crossings both give -1, so callers cannot tell them apart.
        If UBound(PointsBetweenX) = -1 Then
            Return -1
        ElseIf PointsBetweenX.Length = 1 Then
            Return PointsBetweenX(0)
        Else
            Return -1
        End If
    End Function
    ''' <summary>
    ''' Projects a point 0.1 degree ahead on the current course and marks, for the previous, nearest
    ''' and next waypoints, whether the distance grows (1) or shrinks (0) between now and that
    ''' point. The bits form a binary code that picks the row the vessel is closing on. Any
    ''' exception yields -1, which sends Get_DtG_DWP to LastIndex.
    ''' </summary>
    Public Function GetNextWpByCource(ByVal Root As DataGridView, ByVal LAT As String, ByVal LON As String, ByVal actCourse As Decimal) As Integer
        Dim myindex As Integer
        Try
            Dim T_lonDec, T_latDec As Decimal
            Dim distPrevAhead, distNextNow, distNearNow, distPrevNow, distNearAhead, distNextAhead As Double
            Dim myLat, myLon, nextLat, nextLon, prevLat, prevLon As String
            Dim nextGrows, nearGrows, prevGrows As String

            myindex = GetNearWP(Root, LAT, LON)

            ' At the first and last rows the neighbour index is clamped to the row itself, which
            ' the two-bit cases below detect.
            Dim prevP As Integer = myindex - 1
            If myindex = 0 Then prevP = myindex

            Dim nexP As Integer = myindex + 1
            If myindex = Root.RowCount - 1 Then nexP = myindex


            prevLat = Root.Item("LAT", prevP).Value
            prevLon = Root.Item("LON", prevP).Value
            myLat = Root.Item("LAT", myindex).Value
            myLon = Root.Item("LON", myindex).Value
            nextLat = Root.Item("LAT", nexP).Value
            nextLon = Root.Item("LON", nexP).Value

            Dim dResult() As String = {"", ""}

            dResult = GetCourceAndDist(LAT, LON, myLat, myLon, 5)
            distNearNow = dResult(1)
            dResult = GetCourceAndDist(LAT, LON, prevLat, prevLon, 5)
            distPrevNow = dResult(1)
            dResult = GetCourceAndDist(LAT, LON, nextLat, nextLon, 5)
            distNextNow = dResult(1)

            T_latDec = Convert_Point_ToDec(LAT, 7)
            T_lonDec = Convert_Point_ToDec(LON, 7)

            ' The 0.1 is in degrees, not a distance unit, and the strings returned are compared
            ' against the current position using the same rounding of 5.
            Dim c = GetCoordinatesByCourse(T_latDec, T_lonDec, actCourse, 0.1, 9)
            dResult = GetCourceAndDist(c(0), c(1), prevLat, prevLon, 5)
            distPrevAhead = dResult(1)
            dResult = GetCourceAndDist(c(0), c(1), myLat, myLon, 5)
            distNearAhead = dResult(1)
            dResult = GetCourceAndDist(c(0), c(1), nextLat, nextLon, 5)
            distNextAhead = dResult(1)

            prevGrows = "0"
            If distPrevAhead - distPrevNow > 0 Then prevGrows = "1"
            nearGrows = "0"
            If distNearAhead - distNearNow > 0 Then nearGrows = "1"
            nextGrows = "0"
            If distNextAhead - distNextNow > 0 Then nextGrows = "1"
            ' At the first row the bits are nearest-grows then next-grows. Only code 2 (moving
            ' away from the first row, closing on the second) moves on. A one-row route always
            ' returns here.
            If prevP = myindex Then
                Dim binary As Int64
                binary = Convert.ToInt64(nearGrows & nextGrows, 2)
                If binary <= 3 And binary >= 0 Then
                    Select Case binary
                        Case 0, 1, 3
                            Return myindex
                        Case 2
                            Return nexP
                    End Select
                End If
            End If
            ' At the last row the bits are previous-grows then nearest-grows. Code 2 (moving away
            ' from the previous, closing on the last) keeps the last row; code 1 (closing on the
            ' previous, moving away from the last) returns the previous row.
            If myindex = nexP Then
                Dim binary As Int64
                binary = Convert.ToInt64(prevGrows & nearGrows, 2)
                If binary <= 3 And binary >= 0 Then
                    Select Case binary
                        Case 0, 2, 3
                            Return myindex
                        Case 1
                            Return prevP
                    End Select
                End If
            End If

            ' The bits are previous, nearest, next. Code 3 (011) closes only on the previous row
            ' and returns it. Codes 2, 6 and 7 move on, including when all three distances grow.
            ' Every code whose nearest bit is 0 keeps the nearest row.
            Dim bin As Int64
            bin = Convert.ToInt64(prevGrows & nearGrows & nextGrows, 2)
            If bin <= 7 And bin >= 0 Then
                Select Case bin
                    Case 0, 1, 4, 5
                        Return myindex
                    Case 3
                        Return prevP
                    Case 2, 6, 7
                        Return nexP
                End Select
            End If

            Return -1

        Catch ex As Exception
            Return -1
        End Try
    End Function

    ''' <summary>
    ''' Linear scan over all rows, so on equal distances the earlier row wins. An empty grid makes
    ''' Rows(0) throw, and with no Try here the exception reaches the caller.
    ''' </summary>
    Public Function GetNearWP(ByVal myRoot As DataGridView, ByVal Lat As String, ByVal Lon As String) As Integer
        Dim dResult() As String, dist As Decimal, Minind As Integer, minDist As Decimal
        dResult = GetCourceAndDist(Lat, Lon, myRoot.Rows(0).Cells.Item("LAT").Value, myRoot.Rows(0).Cells.Item("LON").Value, 3)
        dist = dResult(1)
        minDist = dist
        Minind = 0

        For i As Integer = 1 To myRoot.Rows.Count - 1
            With myRoot.Rows(i)
                dResult = GetCourceAndDist(Lat, Lon, .Cells.Item("LAT").Value, .Cells.Item("LON").Value, 3)
                dist = dResult(1)
                If dist < minDist Then
                    minDist = dist
                    Minind = i
                End If
            End With
        Next

        Return Minind

    End Function
    ''' <summary>
    ''' Offsets the position on a flat grid, with Dist in degrees added as Dist·sin(course) to
    ''' longitude and Dist·cos(course) to latitude, without scaling by latitude. Course 90 and Dist
    ''' 0.1 from 20 E gives longitude 20.1, which is written as 20 degrees and 6 minutes E.
    ''' </summary>
    Public Function GetCoordinatesByCourse(ByVal dLat As Decimal, ByVal dLon As Decimal, ByVal Course As Decimal, Optional ByVal Dist As Decimal = 0.005, Optional ByVal m_round As Integer = 9) As String()
        Dim minutes, fraction As Decimal
        Dim minutesLon, fractionLon As Decimal
        Dim Course_, DecLon, DecLat As Decimal
        Dim sLon, sLat As String
        Dim intDeg, intDegLon As Integer
        Dim dResult() As String = {"", ""}
        Try
            Course_ = (PI * Course) / 180
            DecLon = dLon + (Dist * Sin(Course_))
            ' Past the 180 degree meridian the longitude goes on from the other side: 180.05 E is 179.95 W.
            If Decimal.Compare(Abs(DecLon), 180) >= 0 Then DecLon = DecLon - Sign(DecLon) * 360
            ' Degrees and minutes are formatted from the magnitude and the hemisphere letter comes
            ' from the sign, so -0.5 becomes 0 degrees 30 minutes W.
            intDegLon = Abs(Truncate(DecLon))
            fractionLon = Abs(DecLon) - intDegLon
            minutesLon = Round(fractionLon * 60, m_round)
            sLon = CStr(intDegLon) & "° " & CStr(minutesLon) & "'"
            If Decimal.Compare(DecLon, 0) >= 0 Then
                sLon = sLon & " E"
            Else
                sLon = sLon & " W"
            End If

            DecLat = dLat + (Dist * Cos(Course_))
            intDeg = Abs(Truncate(DecLat))
            fraction = Abs(DecLat) - intDeg
            minutes = Round(fraction * 60, m_round)
            sLat = CStr(intDeg) & "° " & CStr(minutes) & "'"
            If Decimal.Compare(DecLat, 0) >= 0 Then
                sLat = sLat & " N"
            Else
                sLat = sLat & " S"
            End If

            dResult(0) = sLat
            dResult(1) = sLon

            Return dResult
        Catch ex As Exception
            Return dResult
        End Try
    End Function

    ''' <summary>
    ''' Splits "DD° MM.m' H" at the degree sign and the apostrophe, adds minutes/60 rounded to
    ''' mRound places, and negates for S or W. "45° 30' S" gives -45.5. The return type is Object:
    ''' an unknown last letter or a parse error returns the string "False" instead of a number.
    ''' </summary>
    Public Function Convert_Point_ToDec(ByVal Circle_Point As String, Optional ByVal mRound As Integer = 5)
        Dim str() As String
        Dim mnts() As String
        Dim Lat, mntsDec As Decimal, latdir As String

        Try
            str = Split(Circle_Point, "°", -1, CompareMethod.Binary)

            Lat = CDec(str(0))

            mnts = Split(str(1), "'", -1, CompareMethod.Binary)

            ' The minutes text is divided as a number before CDec, and rounding happens before the
            ' degrees are added.
            mntsDec = Round(CDec(mnts(0) / 60), mRound)
            latdir = Right(Circle_Point, 1)

            Select Case latdir
                Case "N", "E"
                    Return Lat + mntsDec
                Case "S", "W"
                    Return (Lat + mntsDec) * -1
                Case Else
                    Return "False"
            End Select
        Catch ex As Exception
            Return "False"
        End Try
    End Function
    ''' <summary>
    ''' Drops the last five characters before parsing with the current culture. Empty or unparsable
    ''' text gives the fixed default date instead of an error.
    ''' </summary>
    Public Function GetUtcFrom_String(ByVal sDateTime As String) As DateTime
        Try
            If sDateTime <> "" Then
                sDateTime = Left(sDateTime, Len(sDateTime) - 5)
                Return System.DateTime.Parse(sDateTime)
            Else
                Return #1/1/2000 1:00:00 AM#
            End If
        Catch ex As FormatException
            Return #1/1/2000 1:00:00 AM#
        End Try

    End Function
    ''' <summary>
    ''' Returns the standard zone name and the current UTC offset in hours as text, such as "5.5".
    ''' The offset is taken for the present moment, so it includes any daylight saving in force now.
    ''' On failure it returns "" and "0".
    ''' </summary>
    Public Function GetTimeZone() As String()
        Try
            Dim myZone As System.TimeZone = System.TimeZone.CurrentTimeZone
            Dim timeZoneSettings(1) As String
            timeZoneSettings(0) = myZone.StandardName
            timeZoneSettings(1) = myZone.GetUtcOffset(System.DateTime.Now).TotalHours.ToString
            Return timeZoneSettings
        Catch ex As Exception
            Dim M(1) As String
            M(0) = ""
            M(1) = "0"

            Return M
        End Try
    End Function
    Public Structure ResultTTG
        Dim TTG_HM, TTG_DHM As String
        Dim TTL_Hrs As Decimal
    End Structure

    ''' <summary>
    ''' TTG_DHM uses the absolute duration, while TTL_Hrs keeps the sign. 150.4 minutes rounds to
    ''' 150, giving 2.5 hours and "2 h.  30 m.". An arrival before departure gives "Negative TTG".
    ''' </summary>
    Public Function Get_TTG(ByVal depTime As DateTime, ByVal arrTime As DateTime) As ResultTTG
        Dim myresult As New ResultTTG
        Try
            Dim resTimeSpan As System.TimeSpan = arrTime.Subtract(depTime)
            myresult.TTG_DHM = resTimeSpan.Duration.Days & " days, " & resTimeSpan.Duration.Hours & " Hrs, " & resTimeSpan.Duration.Minutes & " min"

            Dim mn As Integer = CInt(Math.Round(resTimeSpan.TotalMinutes))
            myresult.TTL_Hrs = Math.Round(mn / 60, 2)

            If myresult.TTL_Hrs >= 0 Then
                Dim tsmn As TimeSpan = New TimeSpan(0, mn, 0)
                myresult.TTG_HM = Math.Truncate(tsmn.TotalHours) & " h.  " & tsmn.Minutes & " m."
            Else
                myresult.TTG_HM = "Negative TTG"
            End If

            Return myresult

        Catch ex As Exception
            Return myresult
        End Try
    End Function
    Public Structure ResultSpeed
        Dim Speed As String
        Dim SpeedExactly As String
    End Structure
    ''' <summary>
    ''' Speed is distance divided by hours, rounded to 1 and to 5 places. "0" or "n.a." returns both
    ''' fields as Nothing. A zero timeHrs makes the Decimal division throw, and nothing here catches
    ''' it.
    ''' </summary>
    Public Function GetSpeed(ByVal Distance As String, ByVal timeHrs As Decimal) As ResultSpeed
        Dim myresult As New ResultSpeed

        If Not IsDBNull(Distance) Then
            If Distance = "0" Or Distance = "n.a." Then Return myresult
            Dim nDist As Decimal = CDec(Distance)
            myresult.Speed = Math.Round(nDist / timeHrs, 1)
            myresult.SpeedExactly = Math.Round(nDist / timeHrs, 5)
        End If

        Return myresult
    End Function

    Public Structure Result_ETA_TTG
        Dim ETA_Local As DateTime
        Dim TTG_HM, TTG_DHM, TTG_Hrs As String
        Dim ETA_UTC As DateTime
        Dim cColor As Color
    End Structure

    ''' <summary>
    ''' Travel minutes are Distance/Speed·60, rounded. For 25 at speed 10 that is 150 minutes: "2 h.
    ''' 30 m.", "2.5 Hrs", and ETA_UTC 150 minutes after departure. A zero distance returns an empty
    ''' result. A zero speed returns a result whose only field set is the Yellow colour.
    ''' </summary>
    Public Function Get_ETA_TTG(ByVal Distance As Double, ByVal Speed As Decimal, ByVal dep_UTC As DateTime, ByVal ArrTimeZone As String) As Result_ETA_TTG
        Dim myresult As New Result_ETA_TTG

        If Not IsDBNull(Distance) Then
            If Distance = 0 Then Return myresult
            If Speed = 0 Then
                myresult.cColor = Color.Yellow
                Return myresult
            Else
                myresult.cColor = Color.FromName("Control")
            End If

            Dim mm As Decimal = Math.Round((CDec(Distance) / Speed) * 60)
            Dim strH As String = Math.Truncate(Math.Round(mm / 60, 2))
            Dim strM As String = Math.Round(mm - 60 * Math.Truncate(mm / 60))

            myresult.TTG_HM = strH & " h.  " & strM & " m."
            myresult.TTG_Hrs = Math.Round(mm / 60, 2) & " Hrs"

            myresult.ETA_UTC = dep_UTC.AddMinutes(mm)

            ' The zone is hours as text, so "5.5" shifts ETA_Local by 330 minutes.
            Dim iZone As Integer = CInt(60 * CDec(ArrTimeZone))
            myresult.ETA_Local = myresult.ETA_UTC.AddMinutes(iZone)

            Dim resTimeSpan As System.TimeSpan = myresult.ETA_UTC.Subtract(dep_UTC)
            myresult.TTG_DHM = resTimeSpan.Duration.Days & " days, " & resTimeSpan.Duration.Hours & " Hrs, " & resTimeSpan.Duration.Minutes & " min"

            Return myresult
        Else
            Return myresult
        End If

    End Function

    ''' <summary>
    ''' With UL "UTC" the offset is subtracted, converting local time to UTC; any other UL adds it.
    ''' 12:00 with zone "3" gives 09:00 for "UTC" and 15:00 otherwise. On a parse failure the
    ''' unshifted time is returned in its default text form.
    ''' </summary>
    Public Function Get_UTC_LOC(ByVal myTime As Date, ByVal TimeZone As String, Optional ByVal UL As String = "UTC") As String
        If TimeZone = "" Then TimeZone = "0"
        Dim mydateTime As String = myTime
        Dim incr As Integer = 1
        If UL = "UTC" Then incr = -1
        Try
            Dim iMinutes As Integer = CInt(60 * CDec(TimeZone) * incr)
            Dim time_ As Date = myTime.AddMinutes(iMinutes)
            mydateTime = Format(time_, "dd MMM  yyyy   HH:mm")

            Return mydateTime
        Catch ex As Exception
            mydateTime = myTime
            Return mydateTime
        End Try
    End Function
    ''' <summary>
    ''' Speed in knots is RPM·60·(pitch/1852)·(1 − slip/100). Pitch 5 at 100 RPM gives 16.2 knots
    ''' with no slip and about 14.58 knots at 10 percent slip.
    ''' </summary>
    Public Function GetSpeed(ByVal dRPM As Decimal, ByVal sPitch As String, ByVal dSlip As Decimal, ByVal Round As Integer) As Decimal
        Try
            Dim n As Double = sPitch / 1852
            Dim dSlip_x As Decimal = 1 - dSlip / 100

            Dim speed As Decimal = dRPM * (dSlip_x * n * 60)
            ' Results above the form's speed maximum are replaced by that maximum.
            If Decimal.Compare(speed, Form2.Speed_in_calc.Maximum) > 0 Then speed = Form2.Speed_in_calc.Maximum

            Return Math.Round(speed, Round)
        Catch ex As Exception
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' Slip percent is (engine speed − Speed)/engine speed·100, where engine speed is
    ''' pitch/1852·RPM·60. It is clamped to ±100 and rounded to 1 place. Pitch 5, 100 RPM and 14.58
    ''' knots give 10.0.
    ''' </summary>
    Public Function GetSlip_1(ByVal Pitch As String, ByVal RPM As String, ByVal Speed As String) As Decimal
        Try
            Dim slip As Double
            If Pitch = "" Or RPM = "" Then Return ""

            Dim n As Double = CDbl(Pitch) / 1852
            Dim rpm_ As Double = CDbl(RPM) * 60
            Dim knt As Decimal = CDec(Speed)

            Dim PitchesPerHour As Double = n * rpm_
            slip = ((PitchesPerHour - knt) / PitchesPerHour) * 100
            If slip > 100 Then Return 100
            If slip < -100 Then Return -100

            Return Math.Round(slip, 1)
        Catch ex As Exception
            Return 0
        End Try
    End Function

    Public Structure Result_RPM
        Dim iRPM, iRPMx10 As Decimal
        Dim cColor As Color
    End Structure

    ''' <summary>
    ''' Inverts the speed formula. The slip factor is taken as an absolute value, so slip above 100
    ''' percent still gives a positive RPM. Results above 120 are clamped to 120 and those below 0
    ''' to 0, both marked Yellow. An exception returns the default structure.
    ''' </summary>
    Public Function GetRPM(ByVal Speed As Decimal, ByVal slip As Decimal, ByVal Pitch As String) As Result_RPM
        Dim myres As New Result_RPM
        Try
            Dim pitch_ As Double = Pitch / 1852
            Dim Slip_ As Double = 1 - slip / 100
            If Slip_ < 0 Then
                Slip_ = Slip_ * -1
            End If

            Dim rpm_ As Double = Speed / (Slip_ * pitch_ * 60)

            myres.iRPM = Math.Round(rpm_, 1)
            ' Kept at ten times iRPM, and the clamps below set both fields together.
            myres.iRPMx10 = myres.iRPM * 10
            myres.cColor = Color.FromName("Control")

            Select Case myres.iRPM
                Case Is > 120
                    myres.iRPM = 120
                    myres.iRPMx10 = 1200
                    myres.cColor = Color.Yellow
                Case Is < 0
                    myres.iRPM = 0
                    myres.iRPMx10 = 0
                    myres.cColor = Color.Yellow
            End Select

            Return myres
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Engine distance is TotalRPM·pitch/1852, and slip is (engine − NavDist)/engine·100. With
    ''' TotalRPM 370400, pitch 5 and NavDist 950, engine distance is 1000 and slip is "5%". Element
    ''' 0 holds the slip and elements 1 and 2 hold labelled engine distances. A failure leaves every
    ''' element not yet set as "".
    ''' </summary>
    Public Function GetSlip_average(ByVal NavDist As String, ByVal TotalRPM As String, ByVal Pitch As String) As String()
        Dim result() As String = {"", "", ""}
        Try
            Dim n As Double = CDbl(TotalRPM) * (Pitch / 1852)

            result(1) = "Eng. dist. " & Format(Math.Round(n, 1), "")
            result(2) = "Engine distance = " & Format(Math.Round(n, 4), "")
            Dim slip_1 As Double = ((n - CDbl(NavDist)) * 100) / n
            result(0) = Format(Math.Round(slip_1, 2), "") & "%"

            Return result
        Catch ex As Exception
            Return result
        End Try

    End Function
End Module
