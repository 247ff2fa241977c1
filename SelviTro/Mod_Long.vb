''' <summary>
''' Turns a six-character code into a longitude text stored in X_Longitu, written as degrees,
''' minutes and a two-digit fraction. The first character picks a 20-degree band starting at -180.
''' The third character, read as a digit, adds two degrees per step. The fifth character adds five
''' minutes per letter, plus a fixed 2.3. Minutes that reach 60 carry into the degrees before the
''' text is built.
''' </summary>
Module Mod_Long

    Public Sub Longit(ByVal X_Sc As String)
        ' X_Sc must hold at least six characters, since each Substring reads a fixed position and
        ' a shorter string throws before anything is written.
        Dim X_C_Unico = X_Sc.Substring(0, 1)
        Dim X_C_Dup_Long = X_Sc.Substring(1, 1)
        Dim X_C_Lung_Dup_Long = X_Sc.Substring(2, 1)
        Dim X_C_Dup_Lat = X_Sc.Substring(3, 1)
        Dim X_C_Lung_Dup_Lat = X_Sc.Substring(4, 1)
        Dim X_C_Mult = X_Sc.Substring(5, 1)
        Dim X_App_S() As String
        Dim X_Neg_East = False
        Dim X_Neg_North = False
        Dim X_App(3) As Double
        ' Only upper-case A to R are matched; any other character leaves X_App(1) at its default
        ' 0, the same as J.
        Select Case X_C_Unico
            Case "A"
                X_App(1) = -180
            Case "B"
                X_App(1) = -160
            Case "C"
                X_App(1) = -140
            Case "D"
                X_App(1) = -120
            Case "E"
                X_App(1) = -100
            Case "F"
                X_App(1) = -80
            Case "G"
                X_App(1) = -60
            Case "H"
                X_App(1) = -40
            Case "I"
                X_App(1) = -20
            Case "J"
                X_App(1) = 0
            Case "K"
                X_App(1) = 20
            Case "L"
                X_App(1) = 40
            Case "M"
                X_App(1) = 60
            Case "N"
                X_App(1) = 80
            Case "O"
                X_App(1) = 100
            Case "P"
                X_App(1) = 120
            Case "Q"
                X_App(1) = 140
            Case "R"
                X_App(1) = 160
        End Select
        ' The character is converted to a number implicitly, so a non-digit throws. With J and 4
        ' the degrees become 0 + 8 = 8.
        X_App(1) = X_App(1) + (X_C_Lung_Dup_Long * 2)

        ' Letters A to X step the minutes by 5, and an unmatched character leaves 0.
        Select Case X_C_Lung_Dup_Lat
            Case "A"
                X_App(2) = 0
            Case "B"
                X_App(2) = 5
            Case "C"
                X_App(2) = 10
            Case "D"
                X_App(2) = 15
            Case "E"
                X_App(2) = 20
            Case "F"
                X_App(2) = 25
            Case "G"
                X_App(2) = 30
            Case "H"
                X_App(2) = 35
            Case "I"
                X_App(2) = 40
            Case "J"
                X_App(2) = 45
            Case "K"
                X_App(2) = 50
            Case "L"
                X_App(2) = 55
            Case "M"
                X_App(2) = 60
            Case "N"
                X_App(2) = 65
            Case "O"
                X_App(2) = 70
            Case "P"
                X_App(2) = 75
            Case "Q"
                X_App(2) = 80
            Case "R"
                X_App(2) = 85
            Case "S"
                X_App(2) = 90
            Case "T"
                X_App(2) = 95
            Case "U"
                X_App(2) = 100
            Case "V"
                X_App(2) = 105
            Case "W"
                X_App(2) = 110
            Case "X"
                X_App(2) = 115

        End Select
        ' With E the minutes become 20 + 2.3 = 22.3. With M they become 62.3, which the carry
        ' below turns into one more degree and 2.3.
        X_App(2) = X_App(2) + 2.3
        ' Values of 60 or more carry one degree and drop by 60.
        If X_App(2) >= 60 Then
            X_App(1) = X_App(1) + 1
            X_App(2) = X_App(2) - 60
        End If
        Select Case X_C_Unico
            Case "A", "B", "C", "D", "E", "F", "G", "H", "I", "J"

        End Select

        If X_Neg_East Then X_Neg_East = False

        ' Splits on the decimal separator of the current culture, which writes X_App(2).
        X_App_S = Split(CStr(X_App(2)), System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
        ' Pads a single fraction digit so that 22.3 splits into 22 and 3, becomes 30, and prints
        ' as 8°22'30''.
        If X_App_S(1).Length = 1 Then X_App_S(1) = X_App_S(1) + "0"

        X_Longitu = X_App(1) & "°" & X_App_S(0) & "'" & X_App_S(1) & "''"
    End Sub

End Module
