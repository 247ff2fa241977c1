''' <summary>
''' Counts the slashes in a string into X_Stroke and X_Stroke_Num, and splits the string on them
''' into X_Call_R. With no slash, the whole string goes into X_Call_R(0), which must already exist.
''' </summary>
Module Mod_Strok

    Public Sub Control_Strok(ByVal X_Sc As String)
        Dim X_Num_Str As Integer = 0
        Dim X_Strok = ""
        X_Stroke = False
        For X_Pos As Integer = 0 To X_Sc.Length - 1
            X_Strok = X_Sc.Substring(X_Pos, 1)
            If X_Strok = "/" Then
                X_Num_Str += 1
                X_Stroke = True
            End If
        Next
        If X_Stroke Then
            X_Stroke_Num = X_Num_Str
            X_Call_R = Split(X_Sc, "/")
            For X_J As Integer = 0 To UBound(X_Call_R)
            Next
        Else
            X_Stroke_Num = 0
            X_Call_R(0) = X_Sc
        End If
    End Sub

End Module
