' Recalculates two consumption grids on the form whenever engine, fuel or slip inputs change. For
' each grid, power is first derived from each row's RPM through CalcActPower, and consumption is
' then computed per row from the fuel type and that actual power through CalcCons, then multiplied
' by the row's period and summed by SetTotal or SetTotal_2. The handlers always run the power pass
' before the consumption pass, because consumption reads the actual-power cells that the power
' pass writes. Only the second grid corrects power for propeller slip, using the pitch box and the
' trbSlipRef trackbar. FindMyObject and GetValue locate and interpolate between neighbouring
' entries of a sorted array.
Partial Public Class Form2
    Inherits System.Windows.Forms.Form

    Public Delegate Sub SetTextCallback(ByVal text As String)

    ''' <summary>
    ''' Every position and motion field is held as a String, so numeric use needs a conversion
    ''' first.
    ''' </summary>
    Structure VDM
        Public MMSI As String
        Public VesselName As String
        Public SOG As String
        Public COG As String
        Public LAT As String
        Public LON As String
    End Structure

    ''' <summary>
    ''' MCR affects both grids, so both are rebuilt, each with power before consumption.
    ''' </summary>
    Private Sub tbMCR_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbMCR.TextChanged
        CalculateAllRowsPower()
        CalculateAllRowsCons()

        CalculateAllRowsPower_2()
        CalculateAllRowsCons_2()
    End Sub
    Private Sub nmMaxRPM_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nmMaxRPM.ValueChanged
        CalculateAllRowsPower()
        CalculateAllRowsCons()

        CalculateAllRowsPower_2()
        CalculateAllRowsCons_2()
    End Sub
    ''' <summary>
    ''' In this grid Act_power is a plain copy of Power, with no slip correction.
    ''' </summary>
    Public Sub CalculateAllRowsPower()
        With dgrConsump
            '==Power==
            Dim cell1 As DataGridViewCell
            ' A failing statement, such as a non-numeric RPM, is skipped and the loop carries on,
            ' so that row's cells keep their old values.
            On Error Resume Next
            For i = 0 To .Rows.Count - 1
                cell1 = .Rows(i).Cells("Power")
                cell1.Value = CalcActPower(.Rows(i).Cells("RPM").Value, 1)
                '-------Calculating Power2----------

                Dim cell As DataGridViewCell = .Rows(i).Cells("Act_power")
                cell.Value = cell1.Value
            Next
        End With
    End Sub
    ''' <summary>
    ''' If the pitch is not numeric, a message is shown and no row changes. Any other error ends the
    ''' loop silently through the empty Catch, so later rows stay stale.
    ''' </summary>
    Public Sub CalculateAllRowsPower_2()
        Try
            With dgrConsum_2
                '==Power_2==
                Dim dActPower As Decimal
                Dim dSlip As Decimal
                Dim dSlipCorr As Decimal

                If Not IsNumeric(tbPropellerPitch.Text) Then
                    MsgBox("Type Propeller pitch value", MsgBoxStyle.Information)
                    Exit Sub
                End If

                Dim dMCR As Double
                Dim dPower As Decimal
                Dim dPowerPrc As Decimal
                Dim dSpeed As Decimal
                Dim dRPM As Decimal

                For i = 0 To .Rows.Count - 1
                    dSpeed = .Rows(i).Cells("colSpeed").Value
                    dRPM = .Rows(i).Cells("colRPM").Value

                    dSlip = SpeedCalc.GetSlip_1(tbPropellerPitch.Text, dRPM, dSpeed)
                    ' The trackbar stores the reference slip in tenths of a percent. For slip 5
                    ' and a trackbar at 30, the correction is (5 - 3) / 100 = 0.02.
                    dSlipCorr = (dSlip - trbSlipRef.Value / 10) / 100

                    .Rows(i).Cells("colSpeed").ToolTipText = "Slip=" & dSlip & "%"

                    dPower = CalcActPower(dRPM, 1)

                    .Rows(i).Cells("colPower_2").Value = CStr(dPower)
                    dMCR = My.Settings.MCR
                    ' This is the share of MCR as a percentage with one decimal, e.g. 6000 / 12000
                    ' * 100 = 50.0.
                    dPowerPrc = Math.Round(dPower / dMCR * 100, 1)
                    .Rows(i).Cells("colPower_2").ToolTipText = "P= " & dPowerPrc & "%"

                    ' Actual power is power * (1 + slip correction), rounded to a whole number.
                    ' For example, 6000 with 0.02 gives 6120, and a negative correction lowers it.
                    dActPower = Math.Round(dPower + dPower * dSlipCorr)
                    Dim dPowerPrc_Act As Decimal = Math.Round(dActPower / dMCR * 100, 1)
                    .Rows(i).Cells("colActPower_2").Value = CStr(dActPower)
                    .Rows(i).Cells("colActPower_2").ToolTipText = "Slip corr.=" & dSlipCorr & vbCrLf & "P= " & dPowerPrc_Act & "%"

                Next
            End With
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' The loop stops one row short of the last row and has no error handler. A non-numeric FO,
    ''' power, consumption or period cell therefore raises to the calling handler.
    ''' </summary>
    Public Sub CalculateAllRowsCons()
        With dgrConsump
            '==Cons==
            For i = 0 To .Rows.Count - 2
                .Rows(i).Cells("Cons_mt_Hr").Value = CalcCons(.Rows(i).Cells("FO").Value, .Rows(i).Cells("Act_power").Value)
                ' The period total is consumption per hour times TimePeriod, and it is stored as
                ' text.
                .Rows(i).Cells("Total_Cons").Value = CStr(CDec(.Rows(i).Cells("Cons_mt_Hr").Value) * CDbl(.Rows(i).Cells("TimePeriod").Value))
            Next
        End With

        ' Totals are refreshed only after every row has been recomputed.
        SetTotal()
    End Sub
    ''' <summary>
    ''' Unlike the first grid, this loop includes the last row, and errors only skip the offending
    ''' statement.
    ''' </summary>
    Public Sub CalculateAllRowsCons_2()
        With dgrConsum_2
            '==Cons2==
            On Error Resume Next

            For i = 0 To .Rows.Count - 1
                .Rows(i).Cells("colConsHr_2").Value = CalcCons(.Rows(i).Cells("colFO_2").Value, .Rows(i).Cells("colActPower_2").Value)
                .Rows(i).Cells("colConsPeriod_2").Value = CDec(.Rows(i).Cells("colConsHr_2").Value) * .Rows(i).Cells("colPeriod_2").Value
            Next
        End With
        SetTotal_2()
    End Sub

    ''' <summary>
    ''' This and each following LostFocus handler rerun only the consumption passes, so the power
    ''' cells are left as they are.
    ''' </summary>
    Private Sub tbNetSpecEn_1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbNetSpecEn_1.LostFocus
        CalculateAllRowsCons()
        CalculateAllRowsCons_2()
    End Sub
    Private Sub tbSfoc_1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbSfoc_1.LostFocus
        CalculateAllRowsCons()
        CalculateAllRowsCons_2()
    End Sub
    Private Sub tbNetSpecEn_3_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbNetSpecEn_3.LostFocus
        CalculateAllRowsCons()
        CalculateAllRowsCons_2()
    End Sub
    Private Sub tbSfoc_3_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbSfoc_3.LostFocus
        CalculateAllRowsCons()
        CalculateAllRowsCons_2()
    End Sub
    Private Sub tbNetSpecEn_2_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbNetSpecEn_2.LostFocus
        CalculateAllRowsCons()
        CalculateAllRowsCons_2()
    End Sub
    Private Sub tbSfoc_2_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbSfoc_2.LostFocus
        CalculateAllRowsCons()
        CalculateAllRowsCons_2()
    End Sub
    Private Sub tbNetSpecEn_4_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbNetSpecEn_4.LostFocus
        CalculateAllRowsCons()
        CalculateAllRowsCons_2()
    End Sub
    Private Sub tbSfoc_4_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbSfoc_4.LostFocus
        CalculateAllRowsCons()
        CalculateAllRowsCons_2()
    End Sub
    Private Sub tbNetSpecEn_5_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbNetSpecEn_5.LostFocus
        CalculateAllRowsCons()
        CalculateAllRowsCons_2()
    End Sub
    Private Sub tbSfoc_5_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbSfoc_5.LostFocus
        CalculateAllRowsCons()
        CalculateAllRowsCons_2()
    End Sub
    ''' <summary>
    ''' A trackbar value of 25 shows as 2.5. Only the second grid uses slip, so only it is
    ''' recomputed.
    ''' </summary>
    Private Sub trbSlipRef_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles trbSlipRef.Scroll
        lblSlipRef.Text = trbSlipRef.Value / 10
        CalculateAllRowsPower_2()
        CalculateAllRowsCons_2()

    End Sub
    Private Sub dgrConsump_EditingControlShowing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgrConsump.EditingControlShowing

    End Sub

    ''' <summary>
    ''' Only GroupBoxes directly inside tbSubSett are opened, and a message is shown for each
    ''' TextBox or NumericUpDown in them. Controls nested deeper are not visited.
    ''' </summary>
    Private Sub tbSubSett_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        For Each oCtrl In tbSubSett.Controls
            Dim sType As String = TypeName(oCtrl)
            Select Case sType
                Case "GroupBox"
                    Dim oGroupCtrl As GroupBox = oCtrl
                    For Each oGroupCtrl1 In oGroupCtrl.Controls
                        If TypeOf oGroupCtrl1 Is TextBox Then
                            MsgBox(oGroupCtrl1.ToString)
                        End If
                        If TypeOf oGroupCtrl1 Is NumericUpDown Then
                            MsgBox(oGroupCtrl1.ToString)
                        End If
                    Next
            End Select
        Next

    End Sub

    ''' <summary>
    ''' Only the power pass reruns here, so consumption cells keep their previous values until a
    ''' consumption pass runs.
    ''' </summary>
    Private Sub chkDraftCorr_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CalculateAllRowsPower_2()
    End Sub

    Private Sub tbDraft_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CalculateAllRowsPower_2()
    End Sub

    ''' <summary>
    ''' Array.BinarySearch needs myArr sorted ascending. An exact hit returns that index plus addInd
    ''' twice. Otherwise the two indices that bracket the value are returned, e.g. 25 in {10,20,30}
    ''' gives {1,2}. A value outside the array, or any exception, gives {-1,-1}.
    ''' </summary>
    Function FindMyObject(ByVal myArr As Array, ByVal myObject As Object, Optional ByVal addInd As Integer = 0, Optional ByVal reverse As Boolean = False) As Integer()
        Dim resIndex As Integer
        Dim startIndex, endIndex As Integer
        Dim myUpper As Integer
        FindMyObject = {-1, -1}
        Try
            resIndex = Array.BinarySearch(myArr, myObject)
            myUpper = Not resIndex
            If resIndex < 0 Then
                ' Before the first item in the collection. 
                If ((Not resIndex) > myArr.GetUpperBound(0)) Then
                    Return {-1, -1}
                End If
                ' An insertion point at the lower bound means the value is smaller than the first
                ' element, so there is no lower neighbour.
                If (Not resIndex) = myArr.GetLowerBound(0) Then
                    Return {-1, -1}
                End If
                startIndex = (Not resIndex) - 1 + addInd
                endIndex = (Not resIndex) + addInd
                If reverse Then
                    ' Reverse mirrors the pair against the upper bound, e.g. upper 2 and pair
                    ' {1,2} become {2,3}.
                    startIndex = myArr.GetUpperBound(0) - startIndex + 1
                    endIndex = myArr.GetUpperBound(0) - endIndex + 3
                End If

                Return {startIndex, endIndex}
            Else
                If reverse Then

                    ' An exact hit is mirrored as upper bound minus index, e.g. index 0 of three
                    ' elements becomes 2 plus addInd.
                    Dim myResRev As Integer = myArr.GetUpperBound(0) - resIndex + addInd
                    Return {myResRev, myResRev}
                Else
                    Return {resIndex + addInd, resIndex + addInd}
                End If

            End If
        Catch ex As Exception
            Return {-1, -1}
        End Try
    End Function
    ''' <summary>
    ''' This is straight-line interpolation between (minX,minY) and (maxX,maxY). For example, 25
    ''' between (0,10) and (100,20) gives 12.5. The endpoints are returned directly without any
    ''' arithmetic.
    ''' </summary>
    Function GetValue(ByVal minX As Double, ByVal maxX As Double, ByVal minY As Double, ByVal maxY As Double, ByVal myX As Double) As Double
        If myX = minX Then
            Return minY
        End If
        If myX = maxX Then
            Return maxY
        End If

        Return ((maxY - minY) * (myX - minX) / (maxX - minX) + minY)
    End Function
    ''' <summary>
    ''' Every path returns 1, so the correction factor is always neutral whatever the speed.
    ''' </summary>
    Function GetPowerCorr(ByVal Speed As Decimal) As Decimal
        Try
            Return 1
        Catch ex As Exception
            Return 1
        End Try

    End Function

    Private Sub PictureBox3_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox3.Click

    End Sub
End Class
