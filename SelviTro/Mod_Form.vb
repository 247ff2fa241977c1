''' <summary>
''' Returns True if any form in Application.OpenForms has the given Name, otherwise False.
''' </summary>
Module Mod_Form

    Public Function Form_Stato(ByVal X_frm_Name As String) As Boolean
        Dim sr As Form
        For Each sr In Application.OpenForms
            If sr.Name = X_frm_Name Then
                Return True
            End If
        Next
        Return False
    End Function

End Module
