''' <summary>
''' Fills X_Vers_Num and X_Vers_Cont from the assembly version. For 1.2.0 build 5 they become "1.2.0
''' Build 5" and 1205.
''' </summary>
Module Mod_Vers

    Public Sub Vers_Num()

        '<Mod_Vers.Vers_Num
        X_Vers_Num = My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.MinorRevision & " Build " & My.Application.Info.Version.Build
        X_Vers_Cont = My.Application.Info.Version.Major & My.Application.Info.Version.Minor & My.Application.Info.Version.MinorRevision & My.Application.Info.Version.Build

    End Sub

End Module
