''' <summary>
''' Converts latitude and longitude given as degrees, minutes and seconds text into decimal degrees
''' and stores them in the shared X_Latit_D and X_Longi_D. Choice 1 is the only conversion; any
''' other choice leaves both values unchanged.
''' </summary>
Module Mod_Grad_D

    Public Sub Convert(ByVal X_Sc As Integer, ByVal X_Lon As String, ByVal X_Lat As String)
        ' Modulo per la conversione dei dati di Latidudine e Longitudine 
        ' contenuti all'interno della Tabella ELEN_HUB 

        ' Input
        ' X_Sc            = scelta      
        ' X_Lon           = Longitudine 
        ' X_Lat           = Latitudine  

        ' Output
        ' X_Latit_D, Longi
        '                 = valori da restituire.

        ' Scelta 1


        Dim X_Val As Double = 0.0#
        Dim X_Ris As Double = 0.0#
        Dim X_Tes As String = ""
        Dim X_Sid As Double = 0.0#
        Dim X_Min As Double = 0.0#
        Dim X_Arr() As String
        Dim X_Arro() As String

        Select Case X_Sc

            Case 1
                ' Turns every degree sign and apostrophe into ">" and collapses ">>". For example,
                ' 45°30'15'' becomes "45>30>15>", which splits into "45", "30", "15" and "".
                X_Lat = Replace(X_Lat, "°", ">")
                X_Lat = Replace(X_Lat, "'", ">")
                X_Lat = Replace(X_Lat, ">>", ">")
                X_Lon = Replace(X_Lon, "°", ">")
                X_Lon = Replace(X_Lon, "'", ">")
                X_Lon = Replace(X_Lon, ">>", ">")

                ' The input needs at least two separators. "45°" alone leaves no index 2, and the
                ' split throws.
                X_Arr = Split(X_Lat, ">")
                ' Val reads only leading digits and uses "." as the decimal point. For 45>30>15,
                ' the result is 45 + 30/60 + 15/3600 = 45.504166….
                X_Ris = Val(X_Arr(1)) / 60.0#
                X_Sid = Val(X_Arr(2)) / 3600.0#
                X_Ris = X_Ris + X_Sid
                X_Ris = Val(X_Arr(0)) + X_Ris
                ' Double.ToString formats with the current culture, so in an Italian locale the
                ' decimal separator is a comma.
                X_Latit_D = X_Ris.ToString

                X_Arro = Split(X_Lon, ">")
                X_Val = Val(X_Arro(1)) / 60.0#
                X_Min = Val(X_Arro(2)) / 3600.0#
                X_Val = X_Val + X_Min
                X_Val = Val(X_Arro(0)) + X_Val
                X_Longi_D = X_Val.ToString

            Case 2

        End Select
    End Sub
End Module
