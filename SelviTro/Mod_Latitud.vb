''' <summary>
''' Turns a six-character code into latitude text stored in X_Latitud. The second character picks a
''' ten-degree band from -90 (A) to 80 (R), and the fourth, a digit, adds whole degrees. The sixth
''' letter picks a minutes value, and 1.15 is added to it. That sum is split at the decimal
''' separator into the minutes and seconds parts of the text.
''' </summary>
Module Mod_Latitud
	Public Sub Latitud(ByVal X_Sc As String)
		Dim LatID1 As String							'variabile latitudine
		Dim LatID2 As String							'variabile latitudine
		Dim LatID3 As String							'variabile latitudine
		Dim LatID4 As String							'variabile latitudine
		Dim LatID5 As String							'variabile latitudine
		Dim LatID6 As String							'variabile latitudine
		Dim Var1 As Boolean = False						'variabile latitudine
		Dim X_Nord As Boolean = False					'latitudine Nord
		Dim X_Mi() As String							'variabili millisecondi latitudine
		Dim X_Lat(3) As Double							'array latitudine

    ' X_Sc must hold at least six characters or Substring throws; only the second, fourth and
    ' sixth are used below.
    LatID1 = X_Sc.Substring(0, 1)
    LatID2 = X_Sc.Substring(1, 1)
    LatID3 = X_Sc.Substring(2, 1)
    LatID4 = X_Sc.Substring(3, 1)
    LatID5 = X_Sc.Substring(4, 1)
    LatID6 = X_Sc.Substring(5, 1)
    ' A letter outside A–R leaves X_Lat(1) at 0.0, the array's default value.
    Select Case LatID2
      Case "A"
        X_Lat(1) = -90.0
      Case "B"
        X_Lat(1) = -80.0
      Case "C"
        X_Lat(1) = -70.0
      Case "D"
        X_Lat(1) = -60.0
      Case "E"
        X_Lat(1) = -50.0
      Case "F"
        X_Lat(1) = -40.0
      Case "G"
        X_Lat(1) = -30.0
      Case "H"
        X_Lat(1) = -20.0
      Case "I"
        X_Lat(1) = -10.0
      Case "J"
        X_Lat(1) = 0.0
      Case "K"
        X_Lat(1) = 10.0
      Case "L"
        X_Lat(1) = 20.0
      Case "M"
        X_Lat(1) = 30.0
      Case "N"
        X_Lat(1) = 40.0
      Case "O"
        X_Lat(1) = 50.0
      Case "P"
        X_Lat(1) = 60.0
      Case "Q"
        X_Lat(1) = 70.0
      Case "R"
        X_Lat(1) = 80.0
    End Select

    ' CDbl needs a digit here; a non-numeric character throws.
    X_Lat(3) = CDbl(LatID4) * 1.0

    'Latitudine
    Select Case LatID6
      Case "A"
        X_Lat(2) = 0.0
      Case "B"
        X_Lat(2) = 2.3
      Case "C"
        X_Lat(2) = 5.0
      Case "D"
        X_Lat(2) = 7.3
      Case "E"
        X_Lat(2) = 10.0
      Case "F"
        X_Lat(2) = 12.3
      Case "G"
        X_Lat(2) = 15.0
      Case "H"
        X_Lat(2) = 17.3
      Case "I"
        X_Lat(2) = 20.0
      Case "J"
        X_Lat(2) = 22.3
      Case "K"
        X_Lat(2) = 25.0
      Case "L"
        X_Lat(2) = 27.3
      Case "M"
        X_Lat(2) = 30.0
      Case "N"
        X_Lat(2) = 32.3
      Case "O"
        X_Lat(2) = 35.0
      Case "P"
        X_Lat(2) = 37.3
      Case "Q"
        X_Lat(2) = 40.0
      Case "R"
        X_Lat(2) = 42.3
      Case "S"
        X_Lat(2) = 45.0
      Case "T"
        X_Lat(2) = 47.3
      Case "U"
        X_Lat(2) = 50.0
      Case "V"
        X_Lat(2) = 52.3
      Case "W"
        X_Lat(2) = 55.0
      Case "X"
        X_Lat(2) = 57.3
    End Select

    X_Lat(0) = X_Lat(1) + X_Lat(3)
    X_Lat(2) = X_Lat(2) + 1.15

    Select Case LatID2
      Case "A", "B", "C", "D", "E", "F", "G", "H", "I", "J"
        X_Nord = True
      Case Else
        X_Nord = False
    End Select

    ' CStr and the split use the same current culture, so the separator matches. Example: "JN45EK"
    ' gives 40 + 5 = 45 degrees and 25.0 + 1.15 = 26.15, split into "26" and "15", so X_Latitud
    ' becomes "45°26'15''".
    X_Mi = Split(CStr(X_Lat(2)), System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
    ' A one-digit fractional part is padded with a zero to make two digits.
    If X_Mi(1).Length = 1 Then X_Mi(1) = X_Mi(1) & "0"

    X_Latitud = CStr(X_Lat(0)) & "°" & X_Mi(0) & "'" & X_Mi(1) & "''"
	End Sub
End Module
