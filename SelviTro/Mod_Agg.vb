' Reads the TAB_AGG table of the attached SQL CE database and publishes two shared values.
' X_Agg_Num joins the AGG_LOG and AGG_BOOK fields, and X_Agg_First holds AGG_FIRST_YEAR. The
' export header later reads X_Agg_Num.
Imports System.Data.SqlServerCe

Module Mod_Agg
    Dim X_Con_Dbg As New SqlCeConnection("Data Source=|DataDirectory|\Sysarex_Att.sdf;Password=YOUR_DB_PASSWORD")
    Dim X_Cmd As SqlCeCommand
    Dim X_Agg(10) As String

    Public Sub Legge_Agg()
        Dim X_sSql As String
        Dim X_dr As SqlCeDataReader

        X_sSql = "SELECT * FROM TAB_AGG"

        X_Cmd = New SqlCeCommand(X_sSql, X_Con_Dbg)

        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If

        X_dr = X_Cmd.ExecuteReader()

        ' If several rows match, the last row read wins. With an empty table on the first call,
        ' the slots stay Nothing, so X_Agg_Num becomes "-".
        While X_dr.Read()
            X_Agg(0) = X_dr("AGG_LOG").ToString()
            X_Agg(1) = X_dr("AGG_L_YEA").ToString()
            X_Agg(2) = X_dr("AGG_BOOK").ToString()
            X_Agg(3) = X_dr("AGG_B_YEA").ToString()
            X_Agg(4) = X_dr("AGG_MAN").ToString()
            X_Agg(5) = X_dr("AGG_M_YEA").ToString()
            X_Agg(6) = X_dr("AGG_FIRST_YEAR").ToString()

        End While
        X_dr.Close()
        X_Cmd.Dispose()

        X_Agg_Num = X_Agg(0) & "-" & X_Agg(2)
        X_Agg_First = X_Agg(6)

    End Sub
End Module
