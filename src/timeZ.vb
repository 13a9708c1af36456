''' <summary>
''' Fills ListView1 on the default TimeZonesForm instance with one row per system time zone. Each
''' row shows the display name, has the standard name as its tooltip, and adds two offset columns,
''' such as "-3 hours, -30 minutes" and -3.5 for a -3:30 zone. The list stays empty until
''' SetZoneList runs, and each further call adds duplicate rows. myZone receives the pick.
''' </summary>
Module timeZ
Public myZone As String = ""
Sub SetZoneList()
        ' Fill the time zone list with every zone known to the system
        Dim srcZones As System.Collections.ObjectModel.ReadOnlyCollection(Of System.TimeZoneInfo) = System.TimeZoneInfo.GetSystemTimeZones()
        For Each curTimeZone As System.TimeZoneInfo In srcZones
            Dim tspan As TimeSpan = curTimeZone.BaseUtcOffset
            Dim outstring As String = (String.Format("{0} hours, {1} minutes", tspan.Hours, tspan.Minutes))
            Dim zoneList = TimeZonesForm.ListView1
            zoneList.Items.Add(curTimeZone.DisplayName)
            zoneList.Items(zoneList.Items.Count - 1).ToolTipText = curTimeZone.StandardName
            zoneList.Items(zoneList.Items.Count - 1).SubItems.Add(outstring)
            Dim offsetHours As Decimal = CDec(Math.Round(tspan.TotalMinutes / 60, 2))
            zoneList.Items(zoneList.Items.Count - 1).SubItems.Add(CStr(offsetHours))


        Next
    End Sub
End Module
