Module Mod_Azi
    Dim X_Calc As Double = 0.0#
    Const X_Pi As Double = 3.14159265358979

    ''' <summary>
    ''' Bearing from the point in the last two arguments to the point in the first two, in whole
    ''' degrees. The destination comes first in the argument list.
    ''' </summary>
    Public Function Azimut(ByVal X_lat2 As Object, ByVal X_lon2 As Object, ByVal X_lat1 As Object,
                           ByVal X_lon1 As Object) As Double
        ' Funzione che determina l'azimut, documentata nel sito
        ' delle spiegazioni sulle funzioni di MICROSOFT. (Excel)
        ' Modificata da me, i nomi delle variabili.
        ' La funzione molto semplicemente è in questo modo:
        ' =ATN2((COS(ASIN(SEN(DIFF*6.28/360))*6.28/360*COS(FIRST2))*SEN(LAT2));
        '   (COS(FIRST1)*SEN(FIRST2)-SEN(FIRST1)*COS(FIRST2)*COS(ASIN(SEN(DIFF*6.28/360)))))*360/6.28)

        Dim X_f As Double = 0.0#
        Dim X_x As Double = 0.0#
        Dim X_y As Double = 0.0#
        '
        X_lat1 = 6.28 * (X_lat1 / 360)
        X_lon1 = 6.28 * (X_lon1 / 360)
        X_lat2 = 6.28 * (X_lat2 / 360)
        X_lon2 = 6.28 * (X_lon2 / 360)
        '
        X_y = Math.Cos(X_lat2) * Math.Sin(X_lon2 - X_lon1)
        X_x = Math.Cos(X_lat1) * Math.Sin(X_lat2) - Math.Sin(X_lat1) * Math.Cos(X_lat2) * Math.Cos(X_lon2 - X_lon1)
        X_f = Math.Atan2(X_y, X_x)
        X_f = X_f * (360.0# / 6.28)
        If X_f < 0.0# Then
            X_f = 360.0# + X_f
        End If
        Azimut = X_f

        ' Math.Round rounds halves to even, so 12.5 becomes 12 and 13.5 becomes 14.
        Azimut = Math.Round(Azimut)

        Return Azimut
    End Function

    ''' <summary>
    ''' Both branches replace the Atan2 value. With x = y = 0 the division gives NaN.
    ''' </summary>
    Private Function Arco_Tan(ByVal y, ByVal x)
        Arco_Tan = Math.Atan2(y, x)
        If y >= 0 Then Arco_Tan = Math.Acos(x / Math.Sqrt(x ^ 2 + y ^ 2))
        If y < 0 Then Arco_Tan = -Math.Acos(x / Math.Sqrt(x ^ 2 + y ^ 2))
    End Function

End Module
