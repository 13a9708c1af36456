''' <summary>
''' Computes the course and distance from one position to another, each given as text.
''' GetCourceAndDist converts the four coordinates to decimal degrees, derives the latitude
''' difference, the wrapped longitude difference, the departure and each latitude's meridional
''' parts, then calls the helpers in order. The course angle comes before the distance because
''' Get_Dist depends on it. The result is a two-element array of true course text and distance text;
''' if any step throws, both are empty strings.
''' </summary>
Module mdlCalcCourceAndDist
    Function GetCourceAndDist(ByVal sLAT_1 As String, ByVal sLONG_1 As String, ByVal sLAT_2 As String, ByVal sLONG_2 As String, Optional ByVal myRound As Integer = 3) As String()
        'Return(Cource, Distance)

        Dim lat_1, long_1, lat_2, lon_2 As Decimal
        Dim decCourse As Decimal
        Dim decDistance As Decimal
        Dim strSign As String
        Dim decLatMean, decLatDiff, decLongDif, decDep, merid_Part_1, merid_part_2, mp_diff As Decimal
        Dim strDecCourse As String

        Dim MyRes(1) As String
        MyRes(0) = ""
        MyRes(1) = ""
        Try
            lat_1 = SpeedCalc.Convert_Point_ToDec(sLAT_1, 5)
            long_1 = SpeedCalc.Convert_Point_ToDec(sLONG_1, 5)
            lat_2 = SpeedCalc.Convert_Point_ToDec(sLAT_2, 5)
            lon_2 = SpeedCalc.Convert_Point_ToDec(sLONG_2, 5)
            decLatMean = (lat_1 + lat_2) / 2
            decLatDiff = (lat_2 - lat_1)
            decLongDif = Get_LONG_Diff(long_1, lon_2)
            decDep = Get_DEP(decLongDif, decLatMean)
            merid_Part_1 = Get_MERID_PARTS(lat_1)
            merid_part_2 = Get_MERID_PARTS(lat_2)
            ' Start minus end is the opposite sign to decLatDiff, which is harmless because
            ' GET_Course keeps only the size of the angle.
            mp_diff = (merid_Part_1 - merid_part_2)

            decCourse = GET_Course(mp_diff, decLongDif)
            strSign = Get_Sign(decLatDiff, decLongDif, decCourse)
            decDistance = Get_Dist(decCourse, decDep, decLatDiff)

            ' The course is rounded to one decimal before it is turned into a 0–360 bearing.
            strDecCourse = Math.Round(decCourse, 1)
            MyRes(0) = Get_TRUE_Course(strSign, strDecCourse)
            ' Str puts a leading space before a non-negative number, and this distance is never
            ' negative.
            MyRes(1) = Str(Math.Round(decDistance, myRound))
            Return MyRes
        Catch ex As Exception
            MyRes(0) = ""
            MyRes(1) = ""
            Return MyRes
        End Try

    End Function
    ''' <summary>
    ''' Turns an angle of 0–90 from north or south toward east or west into a 0–360 bearing. For
    ''' example, SW 30 gives 210.0 and NW 30 gives 330.0.
    ''' </summary>
    Function Get_TRUE_Course(ByVal sign As String, ByVal dCourse As Decimal) As String
        Try
            Select Case sign
                Case "SE"
                    Return Format(180 - dCourse, "#00.0")
                Case "SW"
                    Return Format(180 + dCourse, "#00.0")
                Case "NE"
                    Return Format(dCourse, "#00.0")
                Case "NW"
                    Return Format(360 - dCourse, "#00.0")
                Case Else
                    Return "Err"
            End Select
        Catch ex As Exception
            Return "Err"
        End Try
    End Function
    Function Get_LONG_Diff(ByVal declong1 As Decimal, ByVal decLong2 As Decimal) As Decimal
        Get_LONG_Diff = 0
        ' Wraps across the 180° meridian so the shorter way round is used. For example, going from
        ' 170 to -170 gives -340, and adding 360 gives +20, which is east.
        If (Math.Abs(decLong2 - declong1) < 180) Then
            Get_LONG_Diff = decLong2 - declong1
        ElseIf (decLong2 - declong1 > 0) Then
            Get_LONG_Diff = decLong2 - declong1 - 360
        ElseIf (decLong2 - declong1 < 0) Then
            Get_LONG_Diff = decLong2 - declong1 + 360
        End If
    End Function
    Function Get_DEP(ByVal dLong_Diff As Decimal, ByVal dLat_Mean As Decimal) As Decimal
        Try
            Dim dDepGr As Double

            dDepGr = CDbl(dLong_Diff) * Math.Cos(Math.PI * CDbl(dLat_Mean) / 180)

            Return CDec(dDepGr)
        Catch ex As Exception
            Return 0
        End Try
    End Function
    Function Get_MERID_PARTS(ByVal dLat As Decimal) As Decimal
        Try
            Dim sngLat_1, sngLat_1M As Double
            sngLat_1 = Math.PI * CDbl(dLat) / 180
            sngLat_1M = Math.PI * CDbl(45 + dLat / 2) / 180

            Dim res As Double = 7915.704468 * Math.Log10(Math.Tan(sngLat_1M)) - 23.0133633 * Math.Sin(sngLat_1) - 0.051353 * Math.Sin(sngLat_1) ^ 3 - 0.000206 * Math.Sin(sngLat_1) ^ 5
            Return CDec(res)
        Catch ex As Exception
            Return 0
        End Try
    End Function
    Function GET_Course(ByVal dMerid_Part_Diff As Decimal, ByVal dLong_Diff As Decimal) As Decimal
        Try
            ' Equal meridional parts mean the same latitude, so the course is due east or west.
            ' Returning here also avoids dividing by zero.
            If dMerid_Part_Diff = 0 Then
                Return 90
            End If
            Dim dDepGr As Double
            dDepGr = Math.Atan(CDbl(dLong_Diff * 60 / dMerid_Part_Diff))
            ' Atan gives -90..90, and Abs keeps 0..90. The quadrant comes separately from
            ' Get_Sign.
            dDepGr = Math.Abs(dDepGr * (180 / Math.PI))

            Return CDec(dDepGr)
        Catch ex As Exception
            Return 0
        End Try
    End Function
    Function Get_Sign(ByVal dLatDiff As Decimal, ByVal dLongDif As Decimal, ByVal dCourse As Decimal) As String
        Dim sign1, sign2 As String
        sign1 = "N"
        sign2 = "E"

        ' A zero difference counts as N or E.
        If dLatDiff < 0 Then sign1 = "S"
        If dLongDif < 0 Then sign2 = "W"

        Return sign1 + sign2
    End Function
    Function Get_Dist(ByVal dCourse As Decimal, ByVal dDep As Decimal, ByVal dLatDiff As Decimal) As Decimal
        Try
            Dim dDistance As Decimal
            ' At 90 the cosine below would be zero, so the distance is built from departure and
            ' latitude difference instead. Multiplying by 60 turns degrees into minutes.
            If dCourse = 90 Or dCourse = 270 Then
                dDistance = Math.Sqrt(dDep ^ 2 + dLatDiff ^ 2) * 60

            Else
                ' For example, a latitude difference of 1° on course 60 gives 60 / 0.5 = 120.
                dDistance = Math.Abs(CDec(dLatDiff * 60) / Math.Cos(CDec(Math.PI * CDbl(dCourse) / 180)))
            End If
            Return dDistance
        Catch ex As Exception
            Return 0
        End Try
    End Function
End Module
