' Backs several tabs of Form2: a list that logs the time text shown in RichTextBox1, an editable
' weighted-average grid saved as XML, two fuel-consumption grids with per-fuel totals, and the
' window's expand and tray-icon handling. The average grid is a view over dsAverage, whose first
' table is read from and written to FullPath together with its schema. Its last row holds results,
' so editing, deleting and inserting all steer around it, and CalcAv rewrites it after each
' change. The consumption grids turn RPM into power with CalcActPower and power into tonnes per
' hour with CalcCons, then multiply by a time period; SetTotal or SetTotal_2 then rebuild the
' per-fuel sums from scratch. Expand records whether the form height currently includes the extra
' band that the picture handlers add and remove.
Imports System.IO
Imports System.Math
Partial Public Class Form2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' While FlagStart is set, each click appends a numbered row with the current time text.
    ''' Otherwise the click resets the list and the display for a new run.
    ''' </summary>
    Private Sub btnFinish_Click(sender As System.Object, e As System.EventArgs) Handles btnFinish.Click
        If FlagStart Then

            With ListView1
                FlagFinish = True
                .Items.Add(CStr(.Items.Count + 1))
                .Items(.Items.Count - 1).SubItems.Add(RichTextBox1.Text)
                If .Items.Count > 1 Then
                    Dim T1, T2 As Date
                    Dim Diff As TimeSpan
                    ' Every gap is measured from the first row, not from the previous one, so the
                    ' figures are cumulative. CDate throws if either cell's text is not a readable
                    ' time.
                    T1 = CDate(.Items(0).SubItems(1).Text)
                    T2 = CDate(.Items(.Items.Count - 1).SubItems(1).Text)
                    Diff = T2.Subtract(T1)
                    ' The custom format spreads the rounded millisecond count over its digit
                    ' placeholders around the literal characters. A gap of 61234 ms therefore
                    ' shows as "+61s 234ms", and seconds are never carried into minutes.
                    .Items(.Items.Count - 1).SubItems.Add(Format(Math.Round(Diff.TotalMilliseconds, 2), "+#0s ##0ms"))
                End If
                NumItems += 1
                ' The caption shows the number the next row will get.
                btnFinish.Text = "Finish " & CStr(.Items.Count + 1)
                .Items(.Items.Count - 1).EnsureVisible()
            End With
        Else
            ListView1.Items.Clear()
            FlagFinish = False
            With RichTextBox1
                .Text = "00:00:00.000"
                ' Characters 9 to 11 of "00:00:00.000" are the three millisecond digits, so only
                ' they get the smaller font.
                .Select(9, 3)
                RichTextBox1.SelectionFont = New Font(FontFamily.GenericSansSerif, 10.0!, FontStyle.Regular)
                btnStartWatch.Enabled = True
                NumItems = 1
            End With
        End If
    End Sub

    ''' <summary>
    ''' The button's own caption is the state: the Select Case acts only on the two exact captions.
    ''' Stopping logs a row numbered NumItems, not by the list's count.
    ''' </summary>
    Private Sub btnStartStop_Impulse_Click(sender As System.Object, ByVal e As EventArgs) Handles btnStartStop_Impulse.Click
        btnStartWatch.Enabled = False
        Select Case btnStartStop_Impulse.Text
            Case "Start Impulse"
                btnStartStop_Impulse.Text = "Stop Impulse"
                RichTextBox1.Text = "00:00:00.000"
                btnFinish.Enabled = False
                Timer1.Start()
            Case "Stop Impulse"
                Timer1.Stop()
                btnStartStop_Impulse.Text = "Start Impulse"
                btnFinish.Enabled = True
                With ListView1
                    .Items.Add(CStr(NumItems))
                    .Items(.Items.Count - 1).SubItems.Add(RichTextBox1.Text)
                End With
        End Select
    End Sub
    ''' <summary>
    ''' Ensures the average file exists and that the table has at least one data row plus the result
    ''' row, then binds the grid.
    ''' </summary>
    Public Sub InitAv()
        If Not File.Exists(FullPath) Then
            ' With no file yet, the save handler writes the current, possibly empty, dataset so a
            ' file exists for later loads.
            SaveToolStripButton.PerformClick()
        Else
            dsAverage.Clear()
            ' Using closes the file even when ReadXml throws.
            Using s As New FileStream(FullPath, FileMode.Open)
                dsAverage.ReadXml(s, XmlReadMode.ReadSchema)
            End Using
            dsAverage.AcceptChanges()
        End If

        dvAverage = dsAverage.Tables(0).DefaultView
        dgAverage.Columns.Clear()
        BindingSource1.DataSource = dvAverage
        ' Two blank rows give one data row plus the trailing row that CalcAv and NewFormatDG treat
        ' as the result row. They are saved at once so the file matches the grid.
        If dsAverage.Tables(0).Rows.Count = 0 Then
            dsAverage.Tables(0).Rows.Add()
            dsAverage.Tables(0).Rows.Add()
            SaveToolStripButton.PerformClick()
        End If
        LoadAverage()
    End Sub
    ''' <summary>
    ''' Rebinding through Nothing makes the grid regenerate its columns from the table. Any error is
    ''' swallowed and leaves the grid as it was.
    ''' </summary>
    Public Sub LoadAverage()
        Try
            dvAverage = dsAverage.Tables(0).DefaultView
            ' With no sort, view order equals table order, which keeps the result row last and
            ' lets InsertRow's table index match the grid position.
            dvAverage.Sort = ""
            BindingSource1.DataSource = dvAverage
            dgAverage.DataSource = Nothing
            dgAverage.DataSource = BindingSource1
            BindingSource1.MoveFirst()
            For i As Integer = 0 To dgAverage.Columns.Count - 1
                ' Disabling column sorting stops users from moving the result row away from the
                ' bottom.
                dgAverage.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
            Next
        Catch ex As Exception

        End Try
    End Sub

    Private Sub SaveToolStripButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveToolStripButton.Click
        ' EndEdit commits a cell that is still being edited, so that value is included in the
        ' write.
        dgAverage.EndEdit()
        With dsAverage
            .AcceptChanges()
            ' The schema is written so that ReadXml with ReadSchema in InitAv can rebuild the
            ' columns and their types.
            .WriteXml(FullPath, XmlWriteMode.WriteSchema)
        End With
        NewFormatDG()
    End Sub
    ''' <summary>
    ''' Colours the last data row plainly and the result row grey with blue text. On Error Resume
    ''' Next skips the lines whose index falls below zero when the grid has fewer than two rows.
    ''' </summary>
    Public Sub NewFormatDG()
        With dgAverage
            On Error Resume Next
            .Rows(.Rows.Count - 2).DefaultCellStyle.BackColor = Color.White
            .Rows(.Rows.Count - 2).DefaultCellStyle.ForeColor = Color.Black
            .Rows(.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightGray
            .Rows(.Rows.Count - 1).DefaultCellStyle.ForeColor = Color.Blue
        End With
    End Sub
    ''' <summary>
    ''' Column 0 holds weights, and every other column gets a weighted mean written into the last
    ''' row. Weights 2 and 3 (sum 5) against values 10 and 20 give 2/5*10 + 3/5*20 = 16. Column 0's
    ''' result cell gets the sum of the weights.
    ''' </summary>
    Public Sub CalcAv()
        Dim Sum As Single = 0
        Dim SumByRPM As Single
        Dim i, j As Integer
        With dgAverage
            ' The loop bound Count - 2 leaves out the result row itself.
            For i = 0 To .Rows.Count - 2
                If Not IsDBNull(.Rows(i).Cells(0).Value) AndAlso IsNumeric(.Rows(i).Cells(0).Value) Then
                    Sum += CSng(.Rows(i).Cells(0).Value)
                End If
            Next
            ' The results are stored as text, so any code reading them back must convert them.
            .Rows(.Rows.Count - 1).Cells(0).Value = CStr(Sum)
            SumByRPM = 0.0F
            For j = 1 To .Columns.Count - 1
                For i = 0 To .Rows.Count - 2
                    ' One blank or non-numeric cell in a column, or a blank or non-numeric column 0,
                    ' sets that column's result to 0 rather than averaging the rest.
                    If Not IsDBNull(.Rows(i).Cells(0).Value) AndAlso IsNumeric(.Rows(i).Cells(0).Value) AndAlso Not IsDBNull(.Rows(i).Cells(j).Value) AndAlso IsNumeric(.Rows(i).Cells(j).Value) Then
                        SumByRPM += CSng(.Rows(i).Cells(0).Value / Sum) * CSng(.Rows(i).Cells(j).Value)
                    Else
                        SumByRPM = 0
                        Exit For
                    End If
                Next
                .Rows(.Rows.Count - 1).Cells(j).Value = CStr(SumByRPM)
                ' Resetting the total is needed because it carries over between columns.
                SumByRPM = 0.0F
            Next
        End With

    End Sub
    Private Sub dgAverage_CellBeginEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles dgAverage.CellBeginEdit
        ' Blocks typing into the result row, whose values CalcAv would overwrite anyway.
        If e.RowIndex = dgAverage.Rows.Count - 1 Then e.Cancel = True
    End Sub
    Private Sub dgAverage_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgAverage.CellEndEdit
        CalcAv()
    End Sub
    ''' <summary>
    ''' Inserts a blank table row directly after InsRow. Pending edits are committed and accepted
    ''' first, so the insert starts from an unchanged table.
    ''' </summary>
    Public Sub InsertRow(ByVal InsRow As Integer)
        Dim t As DataTable = dsAverage.Tables(0)
        Dim myDataRow As DataRow
        dgAverage.EndEdit()
        dsAverage.AcceptChanges()
        myDataRow = t.NewRow()
        dsAverage.Tables(0).Rows.InsertAt(myDataRow, InsRow + 1)
        ' After the insert the former last data row may no longer be second to last, so the
        ' colours are reapplied.
        NewFormatDG()
    End Sub
    Private Sub dgAverage_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgAverage.RowEnter
        ' RIndex holds the current row for the key and insert handlers.
        RIndex = e.RowIndex
    End Sub

    Private Sub dgAverage_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgAverage.KeyDown
        ' Pressing Enter on the result row adds a data row above it instead.
        If (RIndex = dgAverage.Rows.Count - 1) AndAlso e.KeyCode = Keys.Enter Then
            btnInsert.PerformClick()
        End If
    End Sub

    Private Sub dgAverage_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgAverage.KeyUp
        ' Keys.Next is the Page Down key, so both Insert and Page Down add a row.
        If e.KeyCode = Keys.Insert Or e.KeyCode = Keys.Next Then
            btnInsert.PerformClick()
        End If
    End Sub

    Private Sub btnInsert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInsert.Click
        Dim MoveEnd As Boolean = False
        With dgAverage
            ' From the result row, the insert point moves back one row so the new row lands above
            ' the results. For example, with data rows 0 to 2 and the result at 3, the new row
            ' goes in at 3 and the result moves to 4.
            If RIndex = .Rows.Count - 1 And .Rows.Count > 1 Then
                RIndex = .Rows.Count - 2
                MoveEnd = True
            End If
            InsertRow(RIndex)
            CalcAv()
            For i As Integer = 0 To .Rows.Count - 1
                .Rows(i).Selected = False

            Next
            ' This moves the grid's current row forward, onto the row just inserted when the
            ' insert followed the current row.
            BindingSource1.MoveNext()
            ' MoveEnd overrides that move, since the current row was the result row.
            If MoveEnd Then BindingSource1.Position = .Rows.Count - 3
        End With
    End Sub


    Private Sub dgAverage_UserDeletingRow(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowCancelEventArgs) Handles dgAverage.UserDeletingRow
        ' The result row can never be deleted by the user, which keeps CalcAv's last-row target in
        ' place.
        If e.Row.Index >= dgAverage.Rows.Count - 1 Then e.Cancel = True
    End Sub

    Private Sub dgAverage_UserDeletedRow(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles dgAverage.UserDeletedRow
        CalcAv()
    End Sub

    ''' <summary>
    ''' Copies the selected cells with their header text. Any clipboard failure is ignored and
    ''' leaves the clipboard cleared.
    ''' </summary>
    Private Sub CopyToolStripButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CopyToolStripButton.Click
        Try
            Clipboard.Clear()
            With dgAverage
                If .GetCellCount(DataGridViewElementStates.Selected) > 0 Then
                    .ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
                    If Not .GetClipboardContent() Is Nothing Then
                        Clipboard.SetDataObject(.GetClipboardContent())
                    End If
                End If
            End With
        Catch ex As Exception

        End Try
    End Sub
    Private Sub TabControl_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl.Click
        ' The colours of dgAverage are reapplied each time its tab is opened.
        If TabControl.SelectedTab Is tbAverage Then
            NewFormatDG()
            dgAverage.Focus()
        End If


        ' Any tab click collapses the extra band if it is open, using the same amount the expand
        ' handlers added.
        If Expand Then
            Height -= gbPassSlip.Height * 1.15

            Expand = False
            pictNotExp.Visible = False
            pictExpand.Visible = True
        End If
        ' Only these two tab names change dgShipsList; other tabs leave its visibility as it was.
        Select Case TabControl.TabPages(TabControl.SelectedIndex).Name
            Case "tpSpeed_ETA"
                dgShipsList.Visible = False
            Case "tbpGPS"
                dgShipsList.Visible = True

        End Select
    End Sub

    Private Sub pictExpand_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pictExpand.Click
        ' The form's integer Height takes the rounded product; a band 200 pixels high adds 230
        ' pixels. The collapse handlers subtract the same amount.
        Height += gbPassSlip.Height * 1.15
        pictNotExp.Visible = True
        pictExpand.Visible = False
        Expand = True
    End Sub

    Private Sub pictNotExp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pictNotExp.Click
        Height -= gbPassSlip.Height * 1.15
        pictNotExp.Visible = False
        pictExpand.Visible = True
        Expand = False
    End Sub


    Private Sub tsmExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The tray menu's open item and the tray icon's double-click both restore the window to normal
    ''' size.
    ''' </summary>
    Private Sub tsmOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmOpen.Click
        Me.Show()
        WindowState = FormWindowState.Normal
    End Sub
    Private Sub NotifyIcon1_BalloonTipShown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NotifyIcon1.BalloonTipShown
        MsgBox("Shown")
    End Sub

    Private Sub NotifyIcon1_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseDoubleClick
        Me.Show()
        WindowState = FormWindowState.Normal
    End Sub

    Private Sub SetBalloonTip()
        NotifyIcon1.BalloonTipTitle = "Balloon Tip Title"
        NotifyIcon1.BalloonTipText = "Balloon Tip Text."
        NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
    End Sub

    Private Sub picShowList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picShowList.Click
        ' These two handlers change the height and the flag without swapping the expand pictures.
        Height += gbPassSlip.Height * 1.15
        Expand = True
    End Sub

    Private Sub picHideList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picHideList.Click
        Height -= gbPassSlip.Height * 1.15

        Expand = False
    End Sub

    ''' <summary>
    ''' Mirrors InitAv for dsPowerCorr at FullPathCons. Here the two starter rows are added after
    ''' the write, so they stay in memory until a later save, and any error leaves the table as it
    ''' was.
    ''' </summary>
    Public Sub InitPowerCorr()
        Try
            If Not File.Exists(FullPathCons) Then
                With dsPowerCorr
                    .AcceptChanges()
                    .WriteXml(FullPathCons, XmlWriteMode.WriteSchema)
                End With
            Else
                dsPowerCorr.Clear()
                Using s As New FileStream(FullPathCons, FileMode.Open)
                    dsPowerCorr.ReadXml(s, XmlReadMode.ReadSchema)
                End Using
                dsPowerCorr.AcceptChanges()
            End If
            If dsPowerCorr.Tables(0).Rows.Count = 0 Then
                dsPowerCorr.Tables(0).Rows.Add()
                dsPowerCorr.Tables(0).Rows.Add()
            End If
            LoadPowerCorr()
        Catch ex As Exception

        End Try
    End Sub

    Public Sub LoadPowerCorr()
        Try
            BindingSource1.MoveFirst()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub SaveToolStripButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        With dsPowerCorr
            .AcceptChanges()
            .WriteXml(FullPathCons, XmlWriteMode.WriteSchema)
        End With
    End Sub

    Private Sub tbSubConsum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbSubConsum.Click
    End Sub

    ''' <summary>
    ''' Scales MCR by the cube of RPM / MaxRPM, times DraftCorr, rounded to one decimal. With MCR
    ''' 10000, MaxRPM 100 and RPM 80 the result is 10000*512000/1000000 = 5120.0.
    ''' </summary>
    Public Function CalcActPower(ByVal RPM As Decimal, Optional ByVal DraftCorr As Decimal = 1) As Decimal
        Try
            CalcActPower = CDec(Math.Round(CDbl(My.Settings.MCR) * (CDbl(RPM) ^ 3) / System.Convert.ToDouble(My.Settings.MaxRPM) ^ 3 * CDbl(DraftCorr), 1))
        Catch ex As Exception
            ' Any failure gives 0. This includes settings that are not numeric, and a MaxRPM of
            ' zero, whose infinite or NaN quotient CDec cannot convert.
            CalcActPower = 0
        End Try
    End Function


    ''' <summary>
    ''' Recomputes one consumption row after an edit. Any conversion failure, such as a blank period
    ''' or RPM, exits silently and leaves the later cells unchanged.
    ''' </summary>
    Private Sub dgrConsump_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgrConsump.CellEndEdit
        Try
            Dim rowT As DataGridViewRow = dgrConsump.Rows(e.RowIndex)
            Dim t As Decimal = CDec(CDbl(rowT.Cells("TimePeriod").Value))
            Dim RPM As Decimal = CDec(rowT.Cells("RPM").Value)
            ' Only edits in the first two columns recalculate power, and they overwrite Act_power
            ' with it. Edits in later columns keep whatever Act_power holds, so a manually entered
            ' power survives.
            If e.ColumnIndex <= 1 Then
                rowT.Cells("Power").Value = CStr(CalcActPower(RPM))
                rowT.Cells("Act_power").Value = rowT.Cells("Power").Value
            End If
            rowT.Cells("Cons_mt_Hr").Value = CalcCons(CStr(rowT.Cells("FO").Value), CDbl(rowT.Cells("Act_power").Value))
            ' When CalcCons returns an empty string, CDec throws here, and neither the total nor
            ' the summary is updated.
            rowT.Cells("Total_Cons").Value = CStr(CDec(rowT.Cells("Cons_mt_Hr").Value) * t)
            SetTotal()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub dgrConsump_RowsRemoved(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles dgrConsump.RowsRemoved
        SetTotal()
    End Sub
    ''' <summary>
    ''' Rebuilds the per-fuel summary from nothing on every call. Rows whose fuel names match
    ''' exactly are added together: L.F.O. 2.5, M.G.O. 1.0 and L.F.O. 3.0 give L.F.O. 5.5 and M.G.O.
    ''' 1.0. A row whose total cannot convert stops the rebuild there.
    ''' </summary>
    Public Sub SetTotal()
        Try
            With dgrTotalCons
                .Rows.Clear()
                Dim FltStr As String
                Dim FTotalCons As Decimal
                Dim found As Boolean
                For i As Integer = 0 To dgrConsump.Rows.Count - 2
                    found = False
                    FltStr = CStr(dgrConsump.Rows(i).Cells("FO").Value)
                    FTotalCons = CDec(dgrConsump.Rows(i).Cells("Total_Cons").Value)
                    ' Fuel names of two characters or fewer, or none, are not totalled.
                    If Len(FltStr) > 2 Then

                        ' The trailing row of the summary grid has no fuel text, so it never
                        ' matches a name longer than two characters.
                        For j As Integer = 0 To dgrTotalCons.Rows.Count - 1
                            Dim R_FO_Str = CStr(.Rows(j).Cells("FO_Total").Value)
                            If R_FO_Str = FltStr Then
                                .Rows(j).Cells("TotalCons").Value = CStr(CDec(.Rows(j).Cells("TotalCons").Value) + FTotalCons)
                                found = True
                                Exit For
                            End If
                        Next
                        If Not found Then
                            .Rows.Add()
                            ' Index Count - 2 targets the row just added, which the code expects
                            ' to sit above one trailing row.
                            .Rows(dgrTotalCons.Rows.Count - 2).Cells("FO_Total").Value = FltStr
                            .Rows(dgrTotalCons.Rows.Count - 2).Cells("TotalCons").Value = dgrConsump.Rows(i).Cells("Total_Cons").Value
                        End If
                    End If

                Next
            End With
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' An unrecognised or blank fuel name falls back to the first set of settings, the one used for
    ''' L.F.O.
    ''' </summary>
    Public Function CalcCons(ByVal FO As String, ByVal ActPower As Double) As String
        Try
            Dim SpecEnerg As String = My.Settings.NetSpecEn_1
            Dim SFOC As String = My.Settings.SFOC_1
            Select Case FO
                Case "L.F.O."
                    SpecEnerg = My.Settings.NetSpecEn_1
                    SFOC = My.Settings.SFOC_1
                Case "U.L.S.F.O."
                    SpecEnerg = My.Settings.NetSpecEn_2
                    SFOC = My.Settings.SFOC_2
                Case "M.G.O."
                    SpecEnerg = My.Settings.NetSpecEn_3
                    SFOC = My.Settings.Sfoc_3
                Case "LNG"
                    SpecEnerg = My.Settings.NetSpecEn_4
                    SFOC = My.Settings.Sfoc_4
                Case "Other"
                    SpecEnerg = My.Settings.NetSpecEn_5
                    SFOC = My.Settings.SFOC_5
            End Select
            Dim CurrConsum As Double
            ' Tonnes per hour = power * SFOC * 42.705 / (specific energy * 1e6), rounded to two
            ' decimals. Power 5000, SFOC 170 and energy 40 give 36299250 / 40000000 = 0.91.
            CurrConsum = ActPower * CDbl(SFOC) * 42.705
            Dim NetSpec As Double
            NetSpec = CDbl(SpecEnerg) * 1000000
            Dim TotalConsum_Mt As Double
            TotalConsum_Mt = Math.Round((CurrConsum / NetSpec), 2)
            CalcCons = CStr(TotalConsum_Mt)
        Catch ex As Exception
            ' Returning an empty string instead of a number makes the callers' later CDec fail, so
            ' they stop silently too.
            CalcCons = ""
        End Try
    End Function

    Private Sub dgrConsum_2_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgrConsum_2.CellEndEdit
        Calculate_2(e.RowIndex, e.ColumnIndex)
    End Sub
    ''' <summary>
    ''' Like the first consumption grid, but the power is corrected for slip against the reference
    ''' set on trbSlipRef. The period, speed and RPM are converted before the pitch check, so a
    ''' blank one of these exits silently before the pitch message can appear.
    ''' </summary>
    Public Sub Calculate_2(ByVal Rind As Integer, ByVal Cind As Integer)
        Try
            Dim rowT As DataGridViewRow = dgrConsum_2.Rows(Rind)
            Dim Time As Decimal = CDec(rowT.Cells("colPeriod_2").Value)
            Dim Spd, RPM As Decimal
            Spd = CDec(rowT.Cells("colSpeed").Value)
            RPM = CDec(rowT.Cells("colRPM").Value)
            Dim ResSpd As New SpeedCalc.Result_RPM
            If Not IsNumeric(tbPropellerPitch.Text) Then
                MsgBox("Type Propeller pitch value", MsgBoxStyle.Information)
                Exit Sub
            End If
            Dim Slip As Decimal = SpeedCalc.GetSlip_1(tbPropellerPitch.Text, CStr(RPM), CStr(Spd))
            ' The track bar counts tenths of a percent. With a slip of 5% and the bar at 30
            ' (3.0%), SlipCorr = (5 - 3) / 100 = 0.02.
            Dim SlipCorr As Decimal = CDec((CDbl(Slip) - (trbSlipRef.Value / 10)) / 100)
            rowT.Cells("colSpeed").ToolTipText = "Slip=" & CStr(Slip) & "%"
            Dim ActPower As Decimal
            Dim slipCorrPower As Decimal
            ' Edits in the first three columns recalculate both powers. Later columns keep the
            ' existing corrected power, though the slip tooltip is refreshed either way.
            If Cind <= 2 Then
                ActPower = CalcActPower(RPM)
                rowT.Cells("colPower_2").Value = CStr(ActPower)
                Dim MCR As Double = CDbl(My.Settings.MCR)
                Dim PowerPerc As Decimal = CDec(Math.Round(CDbl(ActPower) / MCR * 100, 1))
                rowT.Cells("colPower_2").ToolTipText = "P= " & CStr(PowerPerc) & "%"
                ' With a power of 5120 and SlipCorr 0.02, this gives 5120 + 102.4, rounded to
                ' 5222.
                slipCorrPower = CDec(Math.Round(ActPower + (ActPower * SlipCorr)))
                Dim slipCorrPowerPerc As Decimal = CDec(Math.Round(CDbl(slipCorrPower) / MCR * 100, 1))
                rowT.Cells("colActPower_2").Value = CStr(slipCorrPower)
                rowT.Cells("colActPower_2").ToolTipText = "Slip corr.=" & CStr(Math.Round(SlipCorr, 5)) & vbCrLf & "P= " & CStr(slipCorrPowerPerc) & "%"
            End If
            rowT.Cells("colConsHr_2").Value = CalcCons(CStr(rowT.Cells("colFO_2").Value), CDbl(rowT.Cells("colActPower_2").Value))
            rowT.Cells("colConsPeriod_2").Value = CStr(CDec(rowT.Cells("colConsHr_2").Value) * Time)
            SetTotal_2()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub dgrConsum_2_RowsRemoved(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles dgrConsum_2.RowsRemoved
        SetTotal_2()
    End Sub
    ''' <summary>
    ''' Same rebuild as SetTotal, applied to the second consumption grid and its summary columns.
    ''' </summary>
    Public Sub SetTotal_2()
        Try
            With dgrTotalCons_2
                .Rows.Clear()
                Dim FltStr As String
                Dim FTotalCons As Decimal
                Dim found As Boolean
                For i As Integer = 0 To dgrConsum_2.Rows.Count - 2
                    found = False
                    FltStr = CStr(dgrConsum_2.Rows(i).Cells("colFO_2").Value)
                    FTotalCons = CDec(dgrConsum_2.Rows(i).Cells("colConsPeriod_2").Value)
                    If Len(FltStr) > 2 Then

                        For j As Integer = 0 To dgrTotalCons_2.Rows.Count - 1
                            Dim R_FO_Str = CStr(.Rows(j).Cells("FO_Total_2").Value)
                            If R_FO_Str = FltStr Then
                                .Rows(j).Cells("TotalCons_2").Value = CStr(CDec(.Rows(j).Cells("TotalCons_2").Value) + FTotalCons)
                                found = True
                                Exit For
                            End If
                        Next
                        If Not found Then
                            .Rows.Add()
                            .Rows(dgrTotalCons_2.Rows.Count - 2).Cells("FO_Total_2").Value = FltStr
                            .Rows(dgrTotalCons_2.Rows.Count - 2).Cells("TotalCons_2").Value = dgrConsum_2.Rows(i).Cells("colConsPeriod_2").Value
                        End If
                    End If

                Next
            End With
        Catch ex As Exception

        End Try
    End Sub


End Class
