' Fills and refreshes parts of the hunt log form: the per-mode points label, the score with its
' minimum-points flag, the mode and band lists, three clock grids and a count label. Each database
' routine follows one pattern: Crea_Sql(n) prepares X_Sql(n), the shared X_Cmd is rebuilt on
' X_Con_Dbl, the connection is opened only if closed, and the reader is drained and closed.
' Carica_Punti chooses its column from cmb_Mod_Hu.Text, which Carica_Cmb fills and presets. The
' Colora_Dgv routines expect the grids built by Carica_Dgv and read X_Ora, X_Minut and X_Second.
Imports System.Data.SqlServerCe 'DATABASE 
Imports OM_Gen_Lang

Partial Public Class Frm_Log_Hunt
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads query 4 and shows one of three point values, picked by the selected mode.
    ''' </summary>
    Private Sub Carica_Punti()
        Dim X_Read_old As SqlCeDataReader
        Dim X_Pun(5) As String
        Crea_Sql(4)
        X_Cmd = New SqlCeCommand(X_Sql(4), X_Con_Dbl)
        If X_Con_Dbl.State = ConnectionState.Closed Then
            X_Con_Dbl.Open()
        End If
        X_Read_old = X_Cmd.ExecuteReader()
        ' Each row overwrites the previous one, so the last row wins; with no rows the slots keep
        ' their initial Nothing.
        While X_Read_old.Read
            X_Pun(0) = X_Read_old("POINT_HU_F").ToString
            X_Pun(1) = X_Read_old("POINT_HU_C").ToString
            X_Pun(2) = X_Read_old("POINT_HU_D").ToString
        End While
        X_Read_old.Close()

        ' SSB takes POINT_HU_F and CW takes POINT_HU_C; RTTY, PSK and FT modes all take
        ' POINT_HU_D. Any other mode leaves the label unchanged.
        Select Case cmb_Mod_Hu.Text
            Case "SSB"
                lbl_Pun_Hu.Text = X_Pun(0)
            Case "CW"
                lbl_Pun_Hu.Text = X_Pun(1)
            Case "RTTY"
                lbl_Pun_Hu.Text = X_Pun(2)

            Case "PSK31"
                lbl_Pun_Hu.Text = X_Pun(2)
            Case "PSK64"
                lbl_Pun_Hu.Text = X_Pun(2)
            Case "PSK125"
                lbl_Pun_Hu.Text = X_Pun(2)

            Case "FT4"
                lbl_Pun_Hu.Text = X_Pun(2)
            Case "FT8"
                lbl_Pun_Hu.Text = X_Pun(2)
        End Select


    End Sub
    ''' <summary>
    ''' Stores the X_TOT result in X_Score_Log and the score label, then flags whether it reaches
    ''' the minimum for the operator's country.
    ''' </summary>
    Public Sub Calcola_Score()
        Dim X_Read_old As SqlCeDataReader
        ' Starts at "0" so an empty result set scores zero.
        Dim X_Tot As String = "0"
        Crea_Sql(12)
        X_Cmd = New SqlCeCommand(X_Sql(12), X_Con_Dbl)
        If X_Con_Dbl.State = ConnectionState.Closed Then
            X_Con_Dbl.Open()
        End If
        X_Read_old = X_Cmd.ExecuteReader()
        While X_Read_old.Read
            X_Tot = X_Read_old("X_TOT").ToString
        End While
        X_Read_old.Close()
        ' An empty string also maps to zero, which covers a DBNull result, since DBNull.ToString
        ' returns "". Any other non-numeric text makes CInt throw.
        If X_Tot = "0" Or X_Tot = "" Then
            X_Score_Log = 0
            lbl_Score_Hu.Text = "0"
        Else
            X_Score_Log = CInt(X_Tot)
            lbl_Score_Hu.Text = X_Tot
        End If
        'QUESTO VALIDO PER CONTEST ITUS ----------------------------------------------
        Select Case X_Country_Use
            ' Italian and Sardinian names compare against X_Min_Point(0) and all other countries
            ' against X_Min_Point(1). The test is >=, so with a minimum of 10 a score of exactly
            ' 10 shows a lime "Y" and 9 shows a red "N".
            Case "Italy", "Italia", "Sardinia", "Sardegna"
                If CInt(lbl_Score_Hu.Text) >= X_Min_Point(0) Then
                    Sts_Sp_03.BackColor = Color.Lime
                    Sts_Sp_03.Text = "Y"
                Else
                    Sts_Sp_03.BackColor = Color.Red
                    Sts_Sp_03.Text = "N"
                End If
            Case Else
                If CInt(lbl_Score_Hu.Text) >= X_Min_Point(1) Then
                    Sts_Sp_03.BackColor = Color.Lime
                    Sts_Sp_03.Text = "Y"
                Else
                    Sts_Sp_03.BackColor = Color.Red
                    Sts_Sp_03.Text = "N"
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Reloads the mode and band lists from queries 5 and 6; clearing first keeps repeated calls
    ''' from duplicating items.
    ''' </summary>
    Private Sub Carica_Cmb()
        Dim Read As SqlCeDataReader
        'Cmb_Mode------------------------------------------------
        cmb_Mod_Hu.Items.Clear()
        Crea_Sql(5)
        X_Cmd = New SqlCeCommand(X_Sql(5), X_Con_Dbl)
        If X_Con_Dbl.State = ConnectionState.Closed Then
            X_Con_Dbl.Open()
        End If
        Read = X_Cmd.ExecuteReader()
        While Read.Read()
            cmb_Mod_Hu.Items.Add(Read("MODE").ToString)
        End While
        Read.Close()
        ' Set after the list is filled, from preference slot 5 for mode and slot 4 for band.
        cmb_Mod_Hu.Text = X_Pref_Us(5)
        'Cmb_Band------------------------------------------------
        cmb_Band_Hu.Items.Clear()

        Crea_Sql(6)
        X_Cmd = New SqlCeCommand(X_Sql(6), X_Con_Dbl)
        If X_Con_Dbl.State = ConnectionState.Closed Then
            X_Con_Dbl.Open()
        End If
        Read = X_Cmd.ExecuteReader()
        While Read.Read()
            cmb_Band_Hu.Items.Add(Read("BANDA").ToString)
        End While
        Read.Close()
        cmb_Band_Hu.Text = X_Pref_Us(4)
    End Sub
    ''' <summary>
    ''' Builds the clock grids column-major: row r, column c holds r + 12 * c as two digits. The
    ''' hour grid has 2 columns for 00–23; the minute and second grids have 5 columns for 00–59,
    ''' e.g. row 3, column 2 shows "27". Rows are appended without clearing.
    ''' </summary>
    Private Sub Carica_Dgv()
        Dgv_Time_H.Rows.Add("00", "12")
        Dgv_Time_H.Rows.Add("01", "13")
        Dgv_Time_H.Rows.Add("02", "14")
        Dgv_Time_H.Rows.Add("03", "15")
        Dgv_Time_H.Rows.Add("04", "16")
        Dgv_Time_H.Rows.Add("05", "17")
        Dgv_Time_H.Rows.Add("06", "18")
        Dgv_Time_H.Rows.Add("07", "19")
        Dgv_Time_H.Rows.Add("08", "20")
        Dgv_Time_H.Rows.Add("09", "21")
        Dgv_Time_H.Rows.Add("10", "22")
        Dgv_Time_H.Rows.Add("11", "23")

        Dgv_Time_M.Rows.Add("00", "12", "24", "36", "48")
        Dgv_Time_M.Rows.Add("01", "13", "25", "37", "49")
        Dgv_Time_M.Rows.Add("02", "14", "26", "38", "50")
        Dgv_Time_M.Rows.Add("03", "15", "27", "39", "51")
        Dgv_Time_M.Rows.Add("04", "16", "28", "40", "52")
        Dgv_Time_M.Rows.Add("05", "17", "29", "41", "53")
        Dgv_Time_M.Rows.Add("06", "18", "30", "42", "54")
        Dgv_Time_M.Rows.Add("07", "19", "31", "43", "55")
        Dgv_Time_M.Rows.Add("08", "20", "32", "44", "56")
        Dgv_Time_M.Rows.Add("09", "21", "33", "45", "57")
        Dgv_Time_M.Rows.Add("10", "22", "34", "46", "58")
        Dgv_Time_M.Rows.Add("11", "23", "35", "47", "59")

        Dgv_Time_S.Rows.Add("00", "12", "24", "36", "48")
        Dgv_Time_S.Rows.Add("01", "13", "25", "37", "49")
        Dgv_Time_S.Rows.Add("02", "14", "26", "38", "50")
        Dgv_Time_S.Rows.Add("03", "15", "27", "39", "51")
        Dgv_Time_S.Rows.Add("04", "16", "28", "40", "52")
        Dgv_Time_S.Rows.Add("05", "17", "29", "41", "53")
        Dgv_Time_S.Rows.Add("06", "18", "30", "42", "54")
        Dgv_Time_S.Rows.Add("07", "19", "31", "43", "55")
        Dgv_Time_S.Rows.Add("08", "20", "32", "44", "56")
        Dgv_Time_S.Rows.Add("09", "21", "33", "45", "57")
        Dgv_Time_S.Rows.Add("10", "22", "34", "46", "58")
        Dgv_Time_S.Rows.Add("11", "23", "35", "47", "59")

        ' Removes the default selection so it doesn't hide the cyan highlight set next.
        Dgv_Time_H.ClearSelection()
        Dgv_Time_M.ClearSelection()
        Dgv_Time_S.ClearSelection()

        Colora_Dgv_H()
        Colora_Dgv_M()
        Colora_Dgv_S()

    End Sub
    ''' <summary>
    ''' Paints every hour cell white, then turns cyan the cell whose text equals X_Ora as two
    ''' digits. The loop bounds match the 2×12 shape from Carica_Dgv and must change with it.
    ''' </summary>
    Public Sub Colora_Dgv_H()
        Dim X_Ore As String
        For Col = 0 To 1
            For Rig = 0 To 11
                Dgv_Time_H.Rows(Rig).Cells(Col).Style.BackColor = Color.White
            Next
        Next
        ' Str gives a leading space for non-negative numbers, which Trim removes; 7 becomes "7",
        ' then "07", matching row 7, column 0. An hour outside 0–23 matches no cell.
        X_Ore = Trim(Str(X_Ora))
        If X_Ore.Length = 1 Then X_Ore = "0" + X_Ore

        For Col = 0 To 1
            For Rig = 0 To 11
                ' The grid indexer takes column first, then row.
                If Dgv_Time_H(Col, Rig).Value.ToString = X_Ore Then
                    Dgv_Time_H.Rows(Rig).Cells(Col).Style.BackColor = Color.Cyan
                End If
            Next
        Next


    End Sub
    ''' <summary>
    ''' Same reset-then-highlight pass over the 5×12 minute grid; X_Minut 45 becomes "45", which
    ''' lies in row 9, column 3.
    ''' </summary>
    Public Sub Colora_Dgv_M()
        Dim X_Min As String
        For Col = 0 To 4
            For Rig = 0 To 11
                Dgv_Time_M.Rows(Rig).Cells(Col).Style.BackColor = Color.White
            Next
        Next
        X_Min = Trim(Str(X_Minut))
        If X_Min.Length = 1 Then X_Min = "0" + X_Min

        For Col = 0 To 4
            For Rig = 0 To 11
                If Dgv_Time_M(Col, Rig).Value.ToString = X_Min Then
                    Dgv_Time_M.Rows(Rig).Cells(Col).Style.BackColor = Color.Cyan
                End If
            Next
        Next

    End Sub
    ''' <summary>
    ''' Same pass for seconds; X_Second 5 is padded to "05", which lies in row 5, column 0.
    ''' </summary>
    Public Sub Colora_Dgv_S()
        Dim X_Sec As String
        For Col = 0 To 4
            For Rig = 0 To 11
                Dgv_Time_S.Rows(Rig).Cells(Col).Style.BackColor = Color.White
            Next
        Next
        X_Sec = Trim(Str(X_Second))
        If X_Sec.Length = 1 Then X_Sec = "0" + X_Sec

        For Col = 0 To 4
            For Rig = 0 To 11
                If Dgv_Time_S(Col, Rig).Value.ToString = X_Sec Then
                    Dgv_Time_S.Rows(Rig).Cells(Col).Style.BackColor = Color.Cyan
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' Shows a count in Lbl_Ann: selector 1 runs query 17 and selector 2 runs query 22; any other
    ''' value does nothing. The last row read wins, and no rows leave the label unchanged.
    ''' </summary>
    Private Sub Conta_Qso(X_Sc As Integer)

        Dim X_Read_old As SqlCeDataReader
        Dim X_Read_new As SqlCeDataReader
        Select Case X_Sc
            Case 1
                Crea_Sql(17)
                X_Cmd = New SqlCeCommand(X_Sql(17), X_Con_Dbl)
                If X_Con_Dbl.State = ConnectionState.Closed Then
                    X_Con_Dbl.Open()
                End If
                X_Read_old = X_Cmd.ExecuteReader()
                While X_Read_old.Read
                    Lbl_Ann.Text = X_Read_old("X_Tot").ToString
                End While
                X_Read_old.Close()
            Case 2
                Crea_Sql(22)
                X_Cmd = New SqlCeCommand(X_Sql(22), X_Con_Dbl)
                If X_Con_Dbl.State = ConnectionState.Closed Then
                    X_Con_Dbl.Open()
                End If
                X_Read_new = X_Cmd.ExecuteReader()
                While X_Read_new.Read
                    Lbl_Ann.Text = X_Read_new("X_Tot").ToString
                End While
                X_Read_new.Close()
        End Select

    End Sub
End Class
