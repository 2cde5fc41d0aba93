Imports System.Math
Module Module1

    Const pi As Double = 3.141592653589793
    ''' <summary>
    ''' Uses the spherical law of cosines. The arc in degrees times 60 times 1.1515 gives statute
    ''' miles. Unit "K" converts to kilometres, "N" to nautical miles, and anything else stays in
    ''' miles.
    ''' </summary>
    Function zdistance(ByVal lat1, ByVal lon1, _
 ByVal lat2, ByVal lon2, ByVal unit)
        Dim theta, dist
        theta = lon1 - lon2
        dist = Math.Sin(deg2rad(lat1)) * Math.Sin(deg2rad(lat2)) + Math.Cos(deg2rad(lat1)) * Math.Cos(deg2rad(lat2)) * Math.Cos(deg2rad(theta))
        dist = acos(dist)
        dist = rad2deg(dist)
        dist = dist * 60 * 1.1515
        Select Case UCase(unit)
            Case "K"
                dist = dist * 1.609344
            Case "N"
                dist = dist * 0.8684
        End Select
        Return dist
    End Function
    ''' <summary>
    ''' Clamping protects against rounding just beyond ±1. For exactly 1, ret stays Nothing, which
    ''' later arithmetic treats as 0, so identical points give distance 0.
    ''' </summary>
    Function acos(ByVal rad)
        Dim ret
        If rad > 1 Then rad = 1
        If rad < -1 Then rad = -1
        If Math.Abs(rad) <> 1 Then
            ret = pi / 2 - Math.Atan(rad / Math.Sqrt(1 - rad * rad))
        ElseIf rad = -1 Then
            ret = pi
        End If
        Return ret
    End Function
    Function deg2rad(ByVal deg)
        Dim ret As Double
        ret = (deg * pi) / 180
        Return ret
    End Function
    Function rad2deg(ByVal rad)
        Dim ret As Double
        ret = (rad * 180) / pi
        Return ret
    End Function
End Module
