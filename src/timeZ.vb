Module timeZ
Public myZone As String = ""
Sub SetZoneList()
        ' Fill the time zone list with every zone known to the system
        Dim srcZones As System.Collections.ObjectModel.ReadOnlyCollection(Of System.TimeZoneInfo) = System.TimeZoneInfo.GetSystemTimeZones()
        For Each curTimeZone As System.TimeZoneInfo In srcZones
            ' BaseUtcOffset leaves out daylight saving, so summer offsets are not shown.
            Dim tspan As TimeSpan = curTimeZone.BaseUtcOffset
            Dim outstring As String = (String.Format("{0} hours, {1} minutes", tspan.Hours, tspan.Minutes))
            Dim Z = TimeZonesForm.ListView1
            Z.Items.Add(curTimeZone.DisplayName)
            Z.Items(Z.Items.Count - 1).ToolTipText = curTimeZone.StandardName
            Z.Items(Z.Items.Count - 1).SubItems.Add(outstring)
            ' Decimal hours, e.g. 345 minutes / 60 = 5.75; zones west of UTC give negative hours
            ' and minutes.
            Dim dbl As Decimal = CDec(CStr(Math.Round(tspan.TotalMinutes / 60, 2)))
            Z.Items(Z.Items.Count - 1).SubItems.Add(CStr(dbl))


        Next
    End Sub
End Module
