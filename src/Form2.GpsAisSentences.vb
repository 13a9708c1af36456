' Parses NMEA text from a serial port into form labels, routing each line by its sentence type.
' GGA, GLL and RMC fill position, time and date, and RMC also feeds the route calculations. AIS
' VDO/VDM sentences are checksum-checked, and their payloads are expanded to bit strings and
' dispatched by message type. Own-ship payloads update the own-ship labels through Msg_123, Msg_4
' and Msg_5_1, while other ships' payloads go to VDM_Data, which adds or updates rows in
' dgShipsList keyed by MMSI. ReceivedText keeps partial text and a held type 5 first fragment in
' static locals between calls, and does its work only on the UI thread. When speed over ground
' exceeds 0.5 kn, SetDataFromGPS_AIS recomputes distance, ETA and suggested speed and copies them
' to ETA_Calc.
Partial Public Class Form2
    Inherits System.Windows.Forms.Form

    Private Sub ReceivedText(ByVal [text] As String)

        ' Serial reads can split a sentence, so text piles up here across calls; for example
        ' "$GPRMC,12" exits early, and the next chunk ending in CR LF completes the line.
        Static DataBuff As String = "" 'Save possible partial data for later execution
        ' Holds the bits of a two-fragment type 5 message's first fragment until fragment 2
        ' arrives; it is emptied once the two are joined.
        Static msg5Fragment1 As String = "" 'Save possible partial data for later execution

        ' Asked of the form, whose handle exists: the hidden ListBox1 never gets one, and Mono
        ' then answers False from the serial thread.
        If Me.InvokeRequired Then
            Dim x As New SetTextCallback(AddressOf ReceivedText)
            ' Re-enters this method on the UI thread. A port that "Close port" closed meanwhile is
            ' closed here too, on the serial thread, once that call returns.
            Me.Invoke(x, [text])
            If closePort = True Then SerialPort1.Close()

        Else

            DataBuff = DataBuff & [text]
            ' Work starts only when the buffer ends in CR LF, which makes every line in it
            ' complete. Stripping that pair keeps Split from giving an empty last element. If a
            ' chunk ends mid-sentence, the complete lines before it also wait.
            If Microsoft.VisualBasic.Right(DataBuff, 2) = vbCrLf Then
                DataBuff = Microsoft.VisualBasic.Left(DataBuff, Len(DataBuff) - 2)
            Else
                Exit Sub
            End If

            Dim DataBuffArr As String() = Split(DataBuff, vbCrLf)
            ' Every line is complete at this point, so nothing is carried over to the next call.
            DataBuff = ""

            ' A malformed line, such as one with too few fields or a non-numeric speed, skips only
            ' the failing statement, so some labels for that line may be updated and others not.
            On Error Resume Next
            For i = 0 To DataBuffArr.Length - 1

                If DataBuffArr(i) <> "" AndAlso DataBuffArr(i).Length >= 3 Then

                    ' The first three characters identify the talker, and an unknown prefix is
                    ' shown as is; for example "$GNRMC" shows "$GN".
                    Select Case Microsoft.VisualBasic.Left(DataBuffArr(i), 3)
                        Case "$GP" : lblDevice.Text = "GPS"
                        Case "$AI", "!AI" : lblDevice.Text = "AIS"
                        Case "$EI" : lblDevice.Text = "EGDIS"
                        Case "$PG" : lblDevice.Text = "Garmin"
                        Case Else : lblDevice.Text = Microsoft.VisualBasic.Left(DataBuffArr(i), 3)

                    End Select


                    Dim DataPacketArr() As String
                    DataPacketArr = Split(DataBuffArr(i), ",")

                    ' Characters 4 to 6 of the first field give the sentence type: "$GPGGA" gives
                    ' "GGA" and "!AIVDM" gives "VDM".
                    Select Case Mid(DataPacketArr(0), 4, 3)
                        Case "GGA"
                            ' Time hhmmss.ss becomes "hh:mm:ss.ss UTC", e.g. "123519.00" gives
                            ' "12:35:19.00 UTC". Latitude uses two degree digits ("4807.038","N"
                            ' gives "48° 07.038' N"), and longitude uses three ("01131.000" gives
                            ' "011° 31.000' E").
                            lbl_UTC.Text = Microsoft.VisualBasic.Left(DataPacketArr(1), 2) & ":" & Mid(DataPacketArr(1), 3, 2) & ":" & Mid(DataPacketArr(1), 5) & " UTC"
                            lblLatitudeE.Text = Microsoft.VisualBasic.Left(DataPacketArr(2), 2) & "° " & Mid(DataPacketArr(2), 3) & "' " & DataPacketArr(3)
                            lblLongitudeE.Text = Microsoft.VisualBasic.Left(DataPacketArr(4), 3) & "° " & Mid(DataPacketArr(4), 4) & "' " & DataPacketArr(5)
                            ' GGA and GLL write only lblLatitudeE/lblLongitudeE; lblLAT/lblLON get
                            ' whatever RMC or Msg_123 last put in lblLatitude/lblLongitude.
                            lblLAT.Text = lblLatitude.Text
                            lblLON.Text = lblLongitude.Text

                        Case "GLL"
                            lblLatitudeE.Text = Microsoft.VisualBasic.Left(DataPacketArr(1), 2) & "° " & Mid(DataPacketArr(1), 3) & "' " & DataPacketArr(2)
                            lblLongitudeE.Text = Microsoft.VisualBasic.Left(DataPacketArr(3), 3) & "° " & Mid(DataPacketArr(3), 4) & "' " & DataPacketArr(4)
                            lbl_UTC.Text = Microsoft.VisualBasic.Left(DataPacketArr(5), 2) & ":" & Mid(DataPacketArr(5), 3, 2) & ":" & Mid(DataPacketArr(5), 5) & " UTC"
                            lblLAT.Text = lblLatitude.Text
                            lblLON.Text = lblLongitude.Text

                        Case "RMC"
                            ' RMC fields 3/4 are latitude, 5/6 longitude, 7 speed in knots, 8
                            ' course and 9 the date ddmmyy, shown as dd-mm-yy ("230394" gives
                            ' "23-03-94").
                            lblLatitude.Text = Microsoft.VisualBasic.Left(DataPacketArr(3), 2) & "° " & Mid(DataPacketArr(3), 3) & "' " & DataPacketArr(4)
                            lblLongitude.Text = Microsoft.VisualBasic.Left(DataPacketArr(5), 3) & "° " & Mid(DataPacketArr(5), 4) & "' " & DataPacketArr(6)
                            lblSOG.Text = DataPacketArr(7) & " kn"
                            lblCOG.Text = DataPacketArr(8) & "°"
                            lblDate.Text = Microsoft.VisualBasic.Left(DataPacketArr(9), 2) & "-" & Mid(DataPacketArr(9), 3, 2) & "-" & Mid(DataPacketArr(9), 5)


                            ' Below the 0.5 kn threshold, e.g. 0.3, route figures are not
                            ' recomputed, which also keeps the ETA division in SetDataFromGPS_AIS
                            ' away from zero speed.
                            If lblDevice.Text <> "..." And CDec(DataPacketArr(7)) > 0.5 Then ' GPS or AIS data
                                SetDataFromGPS_AIS(lblLatitude.Text, lblLongitude.Text, CDec(DataPacketArr(7)), lblDevice.Text, lblCOG.Text)
                            Else
                                lblSOG_Actual.Text = "SOG(...)"
                                ETA_Calc.gbData.Text = "..."
                            End If

                        Case "VDO", "VDM"

                            ' A usable AIS sentence has seven comma fields: tag, fragment count,
                            ' fragment number, message id, channel, payload, and fill bits with
                            ' checksum.
                            If DataPacketArr.Length <> 7 Then Exit Select
                            If CheckSum(DataBuffArr(i)) = False Then
                                chkCheckSum.BackColor = Color.Red
                            Else
                                chkCheckSum.BackColor = Color.White

                                ' Only own-ship (!AIVDO) payloads are decoded here. Other
                                ' ships' sentences go to the ships list.
                                If DataPacketArr(0) <> "!AIVDO" Then VDM_Data(DataPacketArr) : Exit Select

                                Dim payloadBits As String = ""

                                ' Each armoured character becomes six bits, so 28 characters give
                                ' the 168 bits Msg_123 requires.
                                For Each c In DataPacketArr(5)
                                    payloadBits &= ConvertChar(c)
                                Next

                                Dim msgTypeBits As String = Mid(payloadBits, 1, 6)
                                ' Fragment 2 continues the held fragment 1, which gives the type.
                                If DataPacketArr(2) = "2" AndAlso msg5Fragment1 <> "" Then msgTypeBits = Mid(msg5Fragment1, 1, 6)

                                ' The first six bits hold the type; "000101" gives 5.
                                Select Case Convert.ToInt32(msgTypeBits, 2)
                                    Case 1, 2, 3 ' Message type
                                        ' Types 1 to 3 are decoded only when they come in a single
                                        ' fragment.
                                        If DataPacketArr(1) = "1" AndAlso DataPacketArr(2) = "1" Then ' fragment 1 of 1 - This program NOT accept twoo PACKETs messages 
                                            Msg_123(payloadBits)
                                        End If

                                    Case 4 ' Message type
                                        Msg_4(payloadBits)

                                    Case 5 ' Message type
                                        ' Fragment 1 is shown at once, because the name at bits
                                        ' 113 to 232 already fits in it. The held copy lets
                                        ' fragment 2 complete the destination.
                                        If DataPacketArr(1) = "2" AndAlso DataPacketArr(2) = "1" Then ' fragment 1 of 2
                                            msg5Fragment1 = payloadBits
                                            Msg_5_1(payloadBits)
                                        End If

                                        ' Fragment 2 is joined only when a first fragment is held.
                                        ' Msg_5_1 then sees the full bit string, where the
                                        ' destination starting at bit 303 lies.
                                        If DataPacketArr(1) = "2" AndAlso DataPacketArr(2) = "2" Then ' fragment 2 of 2
                                            If msg5Fragment1 <> "" Then
                                                msg5Fragment1 = msg5Fragment1 & payloadBits
                                                Msg_5_1(msg5Fragment1)
                                                msg5Fragment1 = ""
                                            End If
                                        End If

                                End Select
                            End If
                    End Select
                End If

            Next
            ' Runs after every processed batch, so the colour Msg_123 sets for a wrong-length
            ' payload is replaced here.
            lblReciveData.BackColor = Color.WhiteSmoke

        End If

    End Sub
    ''' <summary>
    ''' Decodes another ship's AIS sentence into a VDM and writes it into dgShipsList. Types 1 to 3
    ''' provide MMSI, SOG and COG, type 5 fragment 1 provides MMSI and name, and other types set no
    ''' fields.
    ''' </summary>
    Public Sub VDM_Data(ByVal DataPacket() As String)
        Dim binaryLine As String = ""


        For Each c In DataPacket(5)
            binaryLine &= ConvertChar(c)
        Next

        Dim ship As New VDM
        Dim msgTypeBits As String = Mid(binaryLine, 1, 6)
        Select Case Convert.ToInt32(msgTypeBits, 2)

            Case 1, 2, 3
                If DataPacket(1) = "1" AndAlso DataPacket(2) = "1" Then ' fragment 1 of 1
                    If binaryLine.Length <> 168 Then Exit Sub

                    ' Mid is 1-based, so bits 9 to 38 are the 30-bit MMSI.
                    Dim MMSI_Temp As String = Mid(binaryLine, 9, 30)
                    ship.MMSI = Convert.ToInt32(MMSI_Temp, 2)


                    Dim SOG_Temp As String = Mid(binaryLine, 51, 10)
                    ' SOG is stored in tenths of a knot: binary 0000001111 is 15, giving 1.5.
                    ship.SOG = Convert.ToInt32(SOG_Temp, 2) / 10

                    Dim COG_Temp As String = Mid(binaryLine, 117, 12)
                    ' COG is stored in tenths of a degree: 901 gives "090.1°".
                    ship.COG = Format(Convert.ToInt32(COG_Temp, 2) / 10, "000.0°")

                End If


            Case 5
                If DataPacket(1) = "2" AndAlso DataPacket(2) = "1" Then ' fragment 1 of 2

                    ' The name ends at bit 232 of the first fragment.
                    If binaryLine.Length < 232 Then Exit Sub
                    ship.MMSI = Convert.ToInt32(Mid(binaryLine, 9, 30), 2)
                    Dim VesselName_Temp As String = Mid(binaryLine, 113, 120)
                    ship.VesselName = Get_XX_ASCII(VesselName_Temp, 120)


                End If

        End Select

        Try
            If IsNothing(ship.MMSI) Then Exit Sub

            ' SearchInListD returns the row index of a matching MMSI, or -1.
            Dim IRow As Integer = SearchInListD(dgShipsList, ship.MMSI)

            ' A new ship gets its own row; a later message leaves alone what it does not carry.
            If IRow = -1 Then IRow = dgShipsList.Rows.Add()
            dgShipsList.Item("clMMSI", IRow).Value = ship.MMSI
            If ship.VesselName IsNot Nothing Then dgShipsList.Item("clShipName", IRow).Value = ship.VesselName
            If ship.SOG IsNot Nothing Then dgShipsList.Item("clSOG", IRow).Value = ship.SOG
            If ship.COG IsNot Nothing Then dgShipsList.Item("clCOG", IRow).Value = ship.COG
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Returns the first row whose clMMSI text contains sText, compared without regard to case.
    ''' This is a containment test, not an equality test. It returns -1 for an empty grid, no match,
    ''' or any exception, such as a missing column.
    ''' </summary>
    Public Function SearchInListD(ByVal Loc As DataGridView, ByVal sText As String) As Integer

        If Loc.Rows.Count = 0 Then Return -1

        Dim i As Integer
        Try

            With Loc
                For i = 0 To .Rows.Count - 1
                    If InStr(1, .Rows(i).Cells("clMMSI").Value, sText, vbTextCompare) > 0 Then ' Поиск совпадений по тексту
                        Return i
                    End If
                Next

            End With
            Return -1


        Catch ex As Exception
            Return -1

        End Try
    End Function

    Public Sub Msg_123(ByVal inBits As String)

        ' A position report is 168 bits; any other length marks lblReciveData yellow and decodes
        ' nothing.
        If inBits.Length <> 168 Then

            lblReciveData.BackColor = Color.Yellow
            Exit Sub
        End If


        ''''''''''''''''''''' Msg1
        Dim MMSI_Temp As String = Mid(inBits, 9, 30)
        lblMMSI.Text = Convert.ToInt32(MMSI_Temp, 2)

        Dim NavStatus_Temp As String = Mid(inBits, 39, 4)
        lblNavStatus.Text = NavStatus(Convert.ToInt32(NavStatus_Temp, 2))

        Dim ROT_Temp As String = Mid(inBits, 43, 8)
        lblROT.Text = GetROT(ROT_Temp)
        lblROT_ETA.Text = "ROT: " & lblROT.Text


        Dim SOG_Temp As String = Mid(inBits, 51, 10)
        ' The value is kept as text of the tenths division, e.g. 123 gives "12.3", and CDec parses
        ' it again below.
        Dim SOG_Decim As String = Convert.ToInt32(SOG_Temp, 2) / 10
        lblSOG.Text = SOG_Decim & " kn"

        Dim PosAcc_Temp As String = Mid(inBits, 61, 1)
        If PosAcc_Temp = "0" Then lblPosAcc.Text = "GNSS"
        If PosAcc_Temp = "1" Then lblPosAcc.Text = "DGPS"


        Dim Lon_Temp As String = Mid(inBits, 62, 28)
        ' The 28-bit longitude is passed with 1 and the 27-bit latitude with 0.
        lblLongitude.Text = GetLonLat(1, Lon_Temp)

        Dim Lat_Temp As String = Mid(inBits, 90, 27)
        lblLatitude.Text = GetLonLat(0, Lat_Temp)

        Dim COG_Temp As String = Mid(inBits, 117, 12)
        lblCOG.Text = Format(Convert.ToInt32(COG_Temp, 2) / 10, "000.0°")

        Dim HDG_Temp As String = Mid(inBits, 129, 9)
        ' Heading is in whole degrees, unlike COG.
        lblHDG.Text = Convert.ToInt64(HDG_Temp, 2) & "°"
        lblHDG_Act.Text = "HDG: " & lblHDG.Text

        Dim UTC_MSG_123_Temp As String = Mid(inBits, 138, 6)
        ' Only the second within the minute is carried, e.g. "07 s".
        lbl_UTC.Text = Format(Convert.ToInt32(UTC_MSG_123_Temp, 2), "00") & " s"


        Try
            ' DateTimeFrom_GPSAIS is True only when route figures were recomputed from this
            ' report.
            If lblDevice.Text <> "..." And CDec(SOG_Decim) > 0.5 Then ' GPS or AIS data

                DateTimeFrom_GPSAIS = True
                SetDataFromGPS_AIS(lblLatitude.Text, lblLongitude.Text, CDec(SOG_Decim), lblDevice.Text, lblCOG.Text)
            Else
                DateTimeFrom_GPSAIS = False
                lblSOG_Actual.Text = "SOG(...)"
                ETA_Calc.gbData.Text = "..."
            End If
        Catch ex As Exception
        End Try


    End Sub

    ''' <summary>
    ''' Reads a base station report. Bits 39 to 52 hold the year, 53 to 56 the month, 57 to 61 the
    ''' day, then hour, minute and second at 62, 67 and 73. Parts are not zero-padded, so hour 9,
    ''' minute 5, second 3 gives "9:5:3". A short payload throws partway and leaves partial text.
    ''' </summary>
    Public Sub Msg_4(ByVal inBits As String)
        Dim tDate As String
        Try

            ' Date format 'YYYY-MM-DD
            tDate = Mid(inBits, 39, 14)
            lblDate.Text = Convert.ToInt32(tDate, 2) & "-"

            tDate = Mid(inBits, 53, 4)
            lblDate.Text &= Convert.ToInt32(tDate, 2) & "-"

            tDate = Mid(inBits, 57, 5)
            lblDate.Text &= Convert.ToInt32(tDate, 2)


            ' Time UTC
            tDate = Mid(inBits, 62, 5)
            lbl_UTC.Text = Convert.ToInt32(tDate, 2) & ":"
            tDate = Mid(inBits, 67, 6)
            lbl_UTC.Text &= Convert.ToInt32(tDate, 2)

            tDate = Mid(inBits, 73, 6)
            lbl_UTC.Text &= ":" & Convert.ToInt32(tDate, 2)

        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' The name is at bits 113 to 232 (20 six-bit characters) and the destination at bits 303 to
    ''' 422. Given only fragment 1, the destination is built from whatever whole six-bit groups
    ''' reach past bit 303, and it is replaced when the joined bits arrive. Any error shows "!".
    ''' </summary>
    Public Sub Msg_5_1(ByVal inBits As String)
        Try
            'Get Vessel name
            Dim VNtemp As String = Mid(inBits, 113, 120)
            lblVesselName.Text = Get_XX_ASCII(VNtemp, 120)


            Dim Desttemp As String = Mid(inBits, 303, 120)
            lblDest.Text = Get_XX_ASCII(Desttemp, 120)

        Catch ex As Exception
            lblDest.Text = "!"
        End Try


    End Sub

    ''' <summary>
    ''' Reads the destination from bits 15 to 134 of the bits it is given; on error it shows "!!".
    ''' </summary>
    Public Sub Msg_5_2(ByVal inBits As String)
        Try

            Dim Desttemp As String = Mid(inBits, 15, 120)
            lblDest.Text = Get_XX_ASCII(Desttemp, 120)
        Catch ex As Exception
            lblDest.Text = "!!"
        End Try

    End Sub

    ''' <summary>
    ''' Any exception skips every later step, so ETA_Calc keeps its earlier values.
    ''' </summary>
    Public Sub SetDataFromGPS_AIS(ByVal LAT As String, ByVal LON As String, ByVal SOG As Decimal, ByVal DeviceName As String, ByVal COG As String)
        Try

            ' Take data from GPS or AIS device
            picStart.Visible = Not picStart.Visible

            ' Departure UTC and Time (+TZ)
            Dim curTime As DateTime = Date.UtcNow
            lblDepUTC.Text = Format(curTime, "dd MMM  yyyy   HH:mm") & " (UTC)"
            ' The departure time is now UTC shifted by the tbTZDep hours; "3" gives three hours
            ' later.
            dtpDep.Value = curTime.AddHours(tbTZDep.Text)


            lblSOG_Actual.Text = "SOG (" & DeviceName & ")"
            lblLAT.Text = LAT
            lblLON.Text = LON
            lblSpeedAct.Text = SOG
            lblCOG_Act.Text = "COG: " & COG

            Dim result As SpeedCalc.ResultDTG_DWP

            ' The last character, "°", is dropped before parsing: "090.1°" gives 90.1.
            Dim COG_Temp As Decimal = CDec(Microsoft.VisualBasic.Left(COG, COG.Length - 1))
            result = SpeedCalc.Get_DtG_DWP(dgrRoute, LAT, LON, COG_Temp, cbNextWP.SelectedIndex)
            lblRemainDist.Text = result.DtG
            cbNextWP.SelectedIndex = result.NextWP_Index
            cbNextWP.ForeColor = result.NextWP_Color
            ToolTip1.SetToolTip(cbNextWP, result.NextWPTool)
            lblDistToNextWP.Text = result.DWP

            ' ETA
            Dim ETATemp As New TimeSpan(0, 0, CInt(result.DtG / SOG * 3600))
            lblTimeToDest.Text = Math.Truncate(ETATemp.TotalHours) & " h. " & Math.Truncate(CDec(ETATemp.Minutes)) & " m. " & ETATemp.Seconds & " s."
            ' Current UTC, cut to whole seconds, is the base both for the ETA and for the time
            ' left.
            Dim Act_ETA As New Date(Date.UtcNow.Year, Date.UtcNow.Month, Date.UtcNow.Day, Date.UtcNow.Hour, Date.UtcNow.Minute, Date.UtcNow.Second, 0)
            Dim ActETA_Temp As Date = Act_ETA + ETATemp

            lbl_Act_ETA.Text = Format(ActETA_Temp, "dd MMM yy  HH:mm")

            'Nead TIME
            Dim ArrTime As Date = SpeedCalc.GetUtcFrom_String(lblArrUTC.Text)
            Dim MinBeforeFin As TimeSpan = ArrTime - Act_ETA
            ' Suggested speed is the distance to go divided by the hours until the arrival time in
            ' lblArrUTC: 120 nm with 8 h left gives 15.
            Dim Speed_Temp As Decimal = result.DtG / MinBeforeFin.TotalHours
            lblSuggSpeed.Text = Math.Round(Speed_Temp, 3)

            lblSlipAct.Text = SpeedCalc.GetSlip_1(tbPropellerPitch.Text, lblRPM.Text, SOG)

            ' Set data to ETA_Calc sheet 
            ETA_Calc.gbData.Text = DeviceName
            ETA_Calc.lblLatitude.Text = LAT
            ETA_Calc.lblLongitude.Text = LON
            ETA_Calc.lblSOG.Text = SOG
            ETA_Calc.lblCOG.Text = COG
            ETA_Calc.lblRemainDist.Text = result.DtG
            ETA_Calc.lblDistToNextWP.Text = result.DWP
            ETA_Calc.lblWP.Text = result.nextWPname
            ETA_Calc.lblWP.ForeColor = result.NextWP_Color
            ETA_Calc.lblSuggSpeed.Text = lblSuggSpeed.Text
            ETA_Calc.lblTimeToDest.Text = lblTimeToDest.Text
            ETA_Calc.lblCalc_ETA.Text = lbl_Act_ETA.Text
            ETA_Calc.lblTimeUTC.Text = Format(Date.UtcNow, "dd MMM  yyyy   HH:mm:ss")
            ' Toggling each call makes picStartFalse flash while updates arrive, as picStart does
            ' on this form.
            ETA_Calc.picStartFalse.Visible = Not ETA_Calc.picStartFalse.Visible

        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Turns each six-bit group into a character through ASCII_msg5 and trims trailing spaces. With
    ''' b_len 120, index runs 1, 7, ..., 115, which is 20 groups. On error it returns the characters
    ''' decoded so far.
    ''' </summary>
    Public Function Get_XX_ASCII(ByVal InBits As String, ByVal b_len As Integer) As String
        Dim temp As String = ""
        Try

            Dim i_len As Integer
            i_len = b_len - 5

            Dim index As Integer
            For index = 1 To i_len Step 6
                Dim strTemp As String = Mid(InBits, index, 6)
                ' Bits that end short of a whole group, as a type 5 first fragment does, are no character.
                If Len(strTemp) < 6 Then Exit For
                Dim ASCII_Temp As Decimal = Convert.ToInt32(strTemp, 2)
                temp &= ASCII_msg5(ASCII_Temp, 1)
            Next

            Return temp.TrimEnd(" ")

        Catch ex As Exception
            Return temp

        End Try
    End Function

    ''' <summary>
    ''' AIS armouring: subtract 48, and subtract 8 more above 40, then write six binary digits. '0'
    ''' gives 000000, 'W' (87) gives 39 or 100111, '`' (96) gives 48 and then 40, and 'w' (119)
    ''' gives 63 or 111111.
    ''' </summary>
    Public Function ConvertChar(ByVal S As Char) As String
        Dim point As Integer = Asc(S) - 48

        If point > 40 Then point = point - 8
        Return Convert.ToString(point, 2).PadLeft(6, "0")

    End Function

End Class
