Module Mod_Data

    Public Sub Scrive_Dat_Ini()
        ' Modulo per scrivere il File delle variabili utente,
        ' PER ORA NON USATO

        Dim X_Ln As Integer = 0
        Dim X_Ln_N As Integer = 0
        Dim X_Data(5) As String
        Dim X_Path As String = Application.StartupPath & "\Data.ini"
        Dim ooo As System.IO.StreamWriter

        ' **** NOTA AL PROGRAMMA ****
        ' Indice:
        '   0 = Lingua ;
        ' Inoltre non sono utilizzate le posizioni dalla 1 alla X_Ln
        ' Settaggi Provvisorii.

        ' Riempimento Array Dati log: 
        ' Questi devono essere -SEMPRE- Allineati con il Modulo 
        ' -Mod_Variabili- il numero delle colonne del Database 

        X_Data(0) = X_Lang_Value.ToString

        X_Data(1) = ""
        X_Data(2) = ""
        X_Data(3) = ""

        ' Only entry 0 is written while X_Ln is 0. Raising it writes entries 1 to 3 as blank
        ' lines.
        X_Ln = 0


        ' Scrittura File Utente

        ooo = System.IO.File.CreateText(X_Path)
        For X_Ln_N = 0 To X_Ln
            ooo.WriteLine(X_Data(X_Ln_N))
        Next
        ooo.Close()

    End Sub

End Module
