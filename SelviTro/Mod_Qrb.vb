''' <summary>
''' Computes the great-circle distance between two points with the haversine formula and its own
''' ArcSin, then scales the central angle by a fixed earth radius in kilometres or miles.
''' </summary>
Module Mod_Qrb
    Dim X_L1 As String
    Dim X_L2 As String
    Private Const C_RADIUS_EARTH_KM As Double = 6370.97327862
    Private Const C_RADIUS_EARTH_MI As Double = 3958.73926185
    Private Const C_PI As Double = 3.14159265358979

    Public Function GreatCircleDistance(ByVal Latitude1 As Double, ByVal Longitude1 As Double, ByVal Latitude2 As Double, ByVal Longitude2 As Double, ByVal ValuesAsDecimalDegrees As Boolean, ByVal ResultAsMiles As Boolean) As Double
        Dim X_Distance As Double
        Dim X_Lat1 As Double
        Dim X_Lat2 As Double
        Dim X_Lon1 As Double
        Dim X_Lon2 As Double
        Dim X_Factor As Long
        ' Decimal-degree input is used as given; otherwise every coordinate is multiplied by 24
        ' before the conversion to radians.
        If ValuesAsDecimalDegrees Then
            X_Factor = 1
        Else
            X_Factor = 24
        End If
        X_Lat1 = Latitude1 * X_Factor
        X_Lon1 = Longitude1 * X_Factor
        X_Lat2 = Latitude2 * X_Factor
        X_Lon2 = Longitude2 * X_Factor
        X_Lat1 = X_Lat1 / 180 * C_PI
        X_Lat2 = X_Lat2 / 180 * C_PI
        X_Lon1 = X_Lon1 / 180 * C_PI
        X_Lon2 = X_Lon2 / 180 * C_PI
        X_Distance = 2 * ArcSin(Math.Sqrt((Math.Sin((X_Lat1 - X_Lat2) / 2)) ^ 2 + Math.Cos(X_Lat1) * Math.Cos(X_Lat2) * (Math.Sin((X_Lon1 - X_Lon2) / 2)) ^ 2))
        If ResultAsMiles Then
            Return X_Distance * C_RADIUS_EARTH_MI
        Else
            Return X_Distance * C_RADIUS_EARTH_KM
        End If
    End Function

    Public Function ArcSin(ByVal X As Double) As Double
        ' Computes atan(x / sqrt(1 - x²)); at x = 1 the Double division gives infinity, and Atan
        ' of that returns π/2.
        Return Math.Atan(X / Math.Sqrt(-X * X + 1))
    End Function

End Module
