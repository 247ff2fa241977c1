''' <summary>
''' Reads the non-cancelled contacts in LOG_ATT through one shared connection. It highlights the
''' earliest and latest logged hour or minute on the log form's grids, checks whether the active log
''' already holds a later day code, and converts hh:mm:ss text to seconds. Each query method reuses
''' the module's command field and opens the connection only when it is closed. The connection is
''' left open for the next call.
''' </summary>
Module Mod_Time_Qso
    Dim X_SSql As String
    Dim X_Cmd_C As SqlServerCe.SqlCeCommand

    Dim X_Con_Dbg As New SqlServerCe.SqlCeConnection("Data Source=|DataDirectory|\Sysarex_Att.sdf;Password=YOUR_DB_PASSWORD")

    ''' <summary>
    ''' X_Sc picks the grid: 1 for hours, 2 for minutes, and 3 does nothing. X_Da is the day code
    ''' that filters both the MIN and the MAX query. Times are expected as hh:mm:ss text with
    ''' two-digit fields.
    ''' </summary>
    Public Sub Controllo_Qso_Time(ByVal X_Sc As Integer, ByVal X_Da As Integer)

        '<Mod_Time_Qso.Controllo_Qso_Time(Ore e Minuti, Giorno)>

        X_SSql = "SELECT MIN(LOG_T_IN) AS X_Tmin" & _
            " FROM LOG_ATT WHERE LOG_QSO_ANN = 'N' AND LOG_DAY_CODE = @Day_Code"

        X_Cmd_C = New SqlServerCe.SqlCeCommand(X_SSql, X_Con_Dbg)
        X_Cmd_C.Parameters.AddWithValue("@Day_Code", X_Da)
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        Dim LeggoRec As SqlServerCe.SqlCeDataReader
        ' These defaults matter when a day has no matching rows. The aggregate then still returns
        ' one row holding NULL, which ToString turns into an empty string, and that case is
        ' handled after both reads.
        Dim X_T_In As String = "00:00:00"
        Dim X_T_Out As String = "23:59:59"
        Dim X_Val As Integer

        LeggoRec = X_Cmd_C.ExecuteReader 'LEGGO I DATI
        Do While LeggoRec.Read 'CICLO DI LETTURA
            X_T_In = LeggoRec("X_Tmin").ToString

        Loop
        LeggoRec.Close()
        X_Cmd_C.Dispose()

        X_SSql = "SELECT MAX(LOG_T_IN) AS X_Tmax" & _
                " FROM LOG_ATT WHERE LOG_QSO_ANN = 'N' AND LOG_DAY_CODE = @Day_Code"

        X_Cmd_C = New SqlServerCe.SqlCeCommand(X_SSql, X_Con_Dbg)
        X_Cmd_C.Parameters.AddWithValue("@Day_Code", X_Da)
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        Dim LeggoRec_H As SqlServerCe.SqlCeDataReader

        LeggoRec_H = X_Cmd_C.ExecuteReader 'LEGGO I DATI
        Do While LeggoRec_H.Read 'CICLO DI LETTURA
            X_T_Out = LeggoRec_H("X_Tmax").ToString
        Loop
        LeggoRec_H.Close()
        X_Cmd_C.Dispose()

        ' Empty results fall back to the whole day, so the two ends are highlighted at 00 and 23,
        ' or at 00 and 59 for minutes.
        If X_T_In = "" Then
            X_T_In = "00:00:00"
        End If

        If X_T_Out = "" Then
            X_T_Out = "23:59:59"
        End If

        Select Case X_Sc

            Case 1

                ' This keeps the hour part, so "08:15:30" gives "08".
                X_T_In = X_T_In.Substring(0, 2)
                X_T_Out = X_T_Out.Substring(0, 2)

                ' The order of these checks matters. If start, end and the Lbl_H_L text are all
                ' "10", start becomes "00", the equality check then fails, and the label check
                ' sets end to "23".
                If X_T_In.ToString = Frm_Mod_Log.Lbl_H_L.Text Then
                    X_T_In = "00"
                End If

                If X_T_In = X_T_Out Then
                    X_T_Out = "23"
                End If

                If X_T_Out.ToString = Frm_Mod_Log.Lbl_H_L.Text Then
                    X_T_Out = "23"
                End If

                ' All 24 hour cells, 2 columns by 12 rows, are reset to white before marking, so
                ' highlights from an earlier call do not persist.
                For I As Integer = 0 To 1
                    For A As Integer = 0 To 11
                        Frm_Mod_Log.Dgv_Time_H.Rows(A).Cells(I).Style.BackColor = Color.White
                    Next
                Next

                For I As Integer = 0 To 1
                    For A As Integer = 0 To 11
                        ' Cells are matched by their displayed text, so a grid value must be a
                        ' two-digit string like "08" to be highlighted.
                        If Frm_Mod_Log.Dgv_Time_H(I, A).Value.ToString = X_T_In Then
                            Frm_Mod_Log.Dgv_Time_H.Rows(A).Cells(I).Style.BackColor = Color.Orange
                        End If
                    Next
                Next

                For I As Integer = 0 To 1
                    For A As Integer = 0 To 11
                        If Frm_Mod_Log.Dgv_Time_H(I, A).Value.ToString = X_T_Out Then
                            Frm_Mod_Log.Dgv_Time_H.Rows(A).Cells(I).Style.BackColor = Color.Orange
                        End If
                    Next
                Next


            Case 2

                ' This keeps the minute part, so "08:15:30" gives "15".
                X_T_In = X_T_In.Substring(3, 2)
                X_T_Out = X_T_Out.Substring(3, 2)

                If X_T_In.ToString = Frm_Mod_Log.Lbl_M_L.Text Then
                    X_T_In = "00"
                End If

                If X_T_In = X_T_Out Then
                    X_T_Out = "59"
                End If

                If X_T_Out.ToString = Frm_Mod_Log.Lbl_M_L.Text Then
                    X_T_Out = "59"
                End If

                ' The minute grid has 60 cells, 5 columns by 12 rows, and all are reset before
                ' marking.
                For I As Integer = 0 To 4
                    For A As Integer = 0 To 11
                        Frm_Mod_Log.Dgv_Time_M.Rows(A).Cells(I).Style.BackColor = Color.White
                    Next
                Next
                For I As Integer = 0 To 4
                    For A As Integer = 0 To 11
                        If X_Sc = 2 Then
                            If Frm_Mod_Log.Dgv_Time_M(I, A).Value.ToString = X_T_In Then
                                Frm_Mod_Log.Dgv_Time_M.Rows(A).Cells(I).Style.BackColor = Color.Orange
                            End If
                        End If

                    Next

                Next

                For I As Integer = 0 To 4
                    For A As Integer = 0 To 11
                        If X_Sc = 2 Then
                            If Frm_Mod_Log.Dgv_Time_M(I, A).Value.ToString = X_T_Out Then
                                Frm_Mod_Log.Dgv_Time_M.Rows(A).Cells(I).Style.BackColor = Color.Orange
                            End If
                        End If
                    Next
                Next

            Case 3

        End Select


    End Sub

    Public Function Controllo_Day(ByVal X_Sc As Integer) As Boolean
        Dim X_Day As Integer = 0
        ' Finds the largest day code among the non-cancelled contacts of the active log number and
        ' year held in Mod_Variabili.
        X_SSql = "SELECT MAX(LOG_DAY_CODE) AS X_Dmax" & _
            " FROM LOG_ATT WHERE LOG_QSO_ANN = 'N'" & _
            " AND LOG_NUM = @Log_Num AND LOG_QSO_YEAR = @Qso_Year"

        X_Cmd_C = New SqlServerCe.SqlCeCommand(X_SSql, X_Con_Dbg)
        X_Cmd_C.Parameters.AddWithValue("@Log_Num", X_Log_Num_Use)
        X_Cmd_C.Parameters.AddWithValue("@Qso_Year", X_Year_Use)
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If

        Dim LeggoRec_D As SqlServerCe.SqlCeDataReader
        LeggoRec_D = X_Cmd_C.ExecuteReader 'LEGGO I DATI
        Do While LeggoRec_D.Read 'CICLO DI LETTURA

            ' The value is NULL when the log has no contacts, and X_Day then stays 0.
            If Not LeggoRec_D("X_Dmax").ToString = "" Then
                X_Day = CInt(LeggoRec_D("X_Dmax").ToString)
            End If

        Loop
        LeggoRec_D.Close()
        X_Cmd_C.Dispose()
        ' Returns True only when a day later than X_Sc exists. A max of 5 with X_Sc 3 gives True,
        ' while a max of 3 gives False.
        If X_Day > X_Sc Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Converts "hh:mm:ss" to seconds since midnight. Fewer than three parts, or non-numeric text,
    ''' makes it throw.
    ''' </summary>
    Public Function Code_Time(ByVal X_Sc As String) As Integer

        '<Mod_Time_Qso.Code_Time(Hhmmss)>

        Dim X_Orario() As String = Split(X_Sc, ":")
        ' For "01:02:03", 1*60+2 gives 62 minutes, then 62*60+3 gives 3723 seconds.
        Dim X_Tot As Long = (CInt(X_Orario(0)) * 60) + CInt(X_Orario(1))
        X_Tot = X_Tot * 60 + CInt(X_Orario(2))
        Return X_Tot
    End Function

End Module
