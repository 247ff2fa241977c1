Module Mod_Caratt

    ''' <summary>
    ''' X_St must be a numeric string, because CInt throws on anything else. The Boolean results
    ''' come back as the text "True" or "False".
    ''' </summary>
    Public Function Control_Char(ByVal X_St As String) As String
        ' Registro/Modulo per il controllo dei caratteri,
        ' non validi da inserire.
        ' Torna -FALSE- carattere valido.
        '  "    "  -TRUE-  "    "  non valido.

        Select Case CInt(X_St)
            Case 32, 33, 35, 36, 38, 39
                Return True
            Case 41, 42, 43, 44, 45, 46, 47
                Return True
            Case 56, 58, 59
                Return True
            Case 60, 62, 63, 64, 69, 95
                Return True
            Case Else
                Return False

        End Select

    End Function
End Module
