''' <summary>
''' Returns the part of a string up to and including its last ASCII digit, found by scanning
''' backwards, so XY12Z gives XY12; with no digit it returns an empty string.
''' </summary>
Module Mod_Multi

    Public Function Cal_Prefix(ByVal X_Pr As String) As String
        Dim X_Gi_Cal = ""
        Dim X_Indi = Space(0)
        For P_Var As Integer = X_Pr.Length To 1 Step -1

            X_Indi = CStr(Asc(X_Pr.Substring(P_Var - 1, 1)))
            If X_Indi > 47 And X_Indi < 58 Then
                X_Gi_Cal = X_Pr.Substring(0, P_Var)
                Exit For
            End If

        Next P_Var
        Return X_Gi_Cal
    End Function

End Module
