' Builds the SQL text used by a form that edits one logged contact in a SQL Server Compact
' database, loads the form's mode and band lists and the contact's stored values, and fills and
' colours the hour, minute and second grids. Crea_Sql writes the statement for a case number into
' the shared X_Sql array at that same index, and callers then run it through X_Cmd_C on the shared
' X_Con_Dbg connection. Carica_Valori copies the stored row into X_Old_Mod and X_New_Mod. Crea_Sql
' case 7 then writes only the columns whose X_Sav flag is True, taking their values from
' X_New_Mod. Carica_Dgv must add the grid rows before the colouring routine indexes them.
Imports System.Data.SqlServerCe

Partial Public Class Frm_Mod_Log_Hu
    Inherits System.Windows.Forms.Form

#Region "CREA SQL"
    ''' <summary>
    ''' Each case writes only X_Sql at the index equal to X_Sc, so a caller reads X_Sql(X_Sc) after
    ''' the call; case numbers without a branch (10, 11, 15, 18, above 21) leave the array as it
    ''' was.
    ''' </summary>
    Private Sub Crea_Sql(ByVal X_Sc As Integer)
        Select Case X_Sc

            Case 0                      'CARICA VALORI LOG DA MODIFICARE

                ' CInt turns the label text into a number before it goes into the SQL, and throws
                ' InvalidCastException if the label does not hold a number.
                X_Sql(0) = "SELECT * FROM LOG_HUN WHERE ID_Q = " & CInt(Lbl_Id.Text)

            Case 1

                X_Sql(1) = "SELECT * FROM DIR_HUNT WHERE CALL = '" & Sql_Txt(X_Rice_Call) & "'"

            Case 2

                X_Sql(2) = "SELECT * FROM TAB_MODE WHERE MODE = '" & Sql_Txt(Trim(cmb_Mod_Hu.Text)) & "'"

            Case 3

                ' Only rows enabled with ABIL_ATT = 'Y' are returned, so a disabled entry for the
                ' same call is not found.
                X_Sql(3) = "SELECT * FROM DIR_ATT WHERE CALL = '" & Sql_Txt(X_Rice) & "' AND ABIL_ATT = 'Y'"

            Case 4      'AGGIORNA LOG ELEN_LOG

                ' The numeric values are concatenated without quotes, and only the log flagged as
                ' in use that also matches both the number and the year is updated.
                X_Sql(4) = "UPDATE ELEN_LOG SET "
                X_Sql(4) = X_Sql(4) & "LOG_PROG = " & X_Prog_Use & ", "
                X_Sql(4) = X_Sql(4) & "LOG_SCORE = " & CInt(Lbl_Scor.Text) & " "

                X_Sql(4) = X_Sql(4) & "WHERE LOG_IN_USO = 'Y' "
                X_Sql(4) = X_Sql(4) & "AND LOG_NUM = " & X_Log_Num_Use & " "
                X_Sql(4) = X_Sql(4) & "AND LOG_YEAR = " & X_Year_Use

            Case 5      'AGGIORNA LABEL PROG SENT CONC

                X_Sql(5) = "SELECT * FROM TAB_MODE WHERE COD_CLASS = '" & Sql_Txt(X_Cod_Use) & "' AND ABI_GEN = 'Y'" '(Per Concorso)

            Case 6

                X_Sql(6) = "SELECT * FROM TAB_BAND WHERE ABI_BAND = 'Y' ORDER BY BAND_MHZ"

            Case 7

                X_Sql(7) = "UPDATE LOG_HUN SET "
                ' Each flagged column adds "COLUMN = value, " with a trailing comma. The NOTE_MOD
                ' clause is always appended last without a comma, so the SET list stays valid even
                ' when no flag is True. Indexes 6, 7, 9, 10, 27 and 28 are never written by this
                ' case.
                If X_Sav(0) = True Then X_Sql(7) = X_Sql(7) & "LOG_QSO_CALL = '" & Sql_Txt(X_New_Mod(0)) & "', "
                If X_Sav(1) = True Then X_Sql(7) = X_Sql(7) & "LOG_QSO_OPER = '" & Sql_Txt(X_New_Mod(1)) & "', "
                If X_Sav(2) = True Then X_Sql(7) = X_Sql(7) & "LOG_QSO_GEN = '" & Sql_Txt(X_New_Mod(2)) & "', "
                If X_Sav(3) = True Then X_Sql(7) = X_Sql(7) & "LOG_DATE = '" & Sql_Txt(X_New_Mod(3)) & "', "
                If X_Sav(4) = True Then X_Sql(7) = X_Sql(7) & "LOG_MODE = '" & Sql_Txt(X_New_Mod(4)) & "', "

                If X_Sav(5) = True Then X_Sql(7) = X_Sql(7) & "LOG_BAND = '" & Sql_Txt(X_New_Mod(5)) & "', "

                If X_Sav(8) = True Then X_Sql(7) = X_Sql(7) & "LOG_QSO_LOCAT = '" & Sql_Txt(X_New_Mod(8)) & "', "

                If X_Sav(11) = True Then X_Sql(7) = X_Sql(7) & "LOG_COUNTRY_QSO = '" & Sql_Txt(X_New_Mod(11)) & "', "

                If X_Sav(12) = True Then X_Sql(7) = X_Sql(7) & "LOG_QSO_QRG = '" & Sql_Txt(X_New_Mod(12)) & "', "

                If X_Sav(13) = True Then X_Sql(7) = X_Sql(7) & "LOG_QSO_NOTE = '" & Sql_Txt(X_New_Mod(13)) & "', "

                If X_Sav(14) = True Then X_Sql(7) = X_Sql(7) & "LOG_QSO_FLAG = '" & Sql_Txt(X_New_Mod(14)) & "', "

                ' Numeric columns go through CInt and are written unquoted. A non-numeric value
                ' throws at this point and leaves X_Sql(7) only partly built.
                If X_Sav(15) = True Then X_Sql(7) = X_Sql(7) & "LOG_DAY_CODE = " & CInt(X_New_Mod(15)) & ", "

                If X_Sav(16) = True Then X_Sql(7) = X_Sql(7) & "LOG_T_IN = '" & Sql_Txt(X_New_Mod(16)) & "', "

                If X_Sav(17) = True Then X_Sql(7) = X_Sql(7) & "LOG_QSO_ANN = '" & Sql_Txt(X_New_Mod(17)) & "', "

                If X_Sav(18) = True Then X_Sql(7) = X_Sql(7) & "LOG_QSO_QTH = '" & Sql_Txt(X_New_Mod(18)) & "', "

                If X_Sav(19) = True Then X_Sql(7) = X_Sql(7) & "LOG_STATE = '" & Sql_Txt(X_New_Mod(19)) & "', "

                If X_Sav(20) = True Then X_Sql(7) = X_Sql(7) & "LOG_CITY = '" & Sql_Txt(X_New_Mod(20)) & "', "

                If X_Sav(21) = True Then X_Sql(7) = X_Sql(7) & "LOG_QSO_POINT = " & CInt(X_New_Mod(21)) & ", "

                If X_Sav(23) = True Then X_Sql(7) = X_Sql(7) & "LOG_QSO_EMA = '" & Sql_Txt(X_New_Mod(23)) & "', "

                If X_Sav(24) = True Then X_Sql(7) = X_Sql(7) & "LOG_CQ_ZONE = " & CInt(X_New_Mod(24)) & ", "

                If X_Sav(25) = True Then X_Sql(7) = X_Sql(7) & "LOG_ITU_ZONE = " & CInt(X_New_Mod(25)) & ", "


                If X_Sav(26) = True Then X_Sql(7) = X_Sql(7) & "LOG_COD_DXCC = " & CInt(X_New_Mod(26)) & ", "

                If X_Sav(29) = True Then X_Sql(7) = X_Sql(7) & "LOG_T_COD_IN = " & CInt(X_New_Mod(29)) & ", "
                If X_Sav(30) = True Then X_Sql(7) = X_Sql(7) & "LOG_T_COD_OU = " & CInt(X_New_Mod(30)) & ", "
                If X_Sav(31) = True Then X_Sql(7) = X_Sql(7) & "LOG_QRB = '" & Sql_Txt(X_New_Mod(31)) & "', "
                If X_Sav(32) = True Then X_Sql(7) = X_Sql(7) & "LOG_QSO_PROG_SEND = " & CInt(X_New_Mod(32)) & ", "

                ' A note longer than 500 characters is cut to 498 and given "..", so it is exactly
                ' 500 long; for example 620 characters become 500. The change is made in
                ' X_New_Mod(22) itself. The length is checked before quotes are doubled, so
                ' doubled quotes do not count toward it.
                If X_New_Mod(22).Length > 500 Then
                    X_New_Mod(22) = X_New_Mod(22).Substring(0, 498) & ".."
                End If

                X_Sql(7) = X_Sql(7) & "NOTE_MOD = '" & Sql_Txt(X_New_Mod(22)) & "' "

                ' The row is matched by its ID and also by log number and contact year, so an ID
                ' under another log or year is not updated.
                X_Sql(7) = X_Sql(7) & "WHERE ID_Q = " & CInt(Lbl_Id.Text) & " "
                X_Sql(7) = X_Sql(7) & "AND LOG_NUM = " & X_Log_Num_Use & " "
                X_Sql(7) = X_Sql(7) & "AND LOG_QSO_YEAR = " & X_Year_Use

            Case 8

                X_Sql(8) = "SELECT * FROM LOG_ATT WHERE LOG_QSO_ANN = 'N' AND LOG_NUM = " & X_Log_Num_Use & " "
                ' Subtraction binds tighter than &, so the number is computed first; a label of
                ' "15" gives LOG_QSO_PROG = 14, the contact before the current one.
                X_Sql(8) = X_Sql(8) & "AND LOG_QSO_PROG = " & CInt(lbl_Pro.Text) - 1

            Case 9

                Select Case X_Class_Code


                    Case "FO", "C1", "MA", "D1", "MB"

                    Case Else

                End Select

                ' Finds other non-cancelled contacts in the same log with the same call, date,
                ' band, mode and class. The date is compared as the picker's text, so it matches
                ' only if that text equals the stored LOG_DATE string. Unlike case 19, no year
                ' filter is added here.
                X_Sql(9) = "SELECT * FROM LOG_ATT "
                X_Sql(9) = X_Sql(9) & "WHERE LOG_QSO_ANN = 'N' "
                X_Sql(9) = X_Sql(9) & "AND LOG_QSO_CALL = '" & Sql_Txt(Trim(Lbl_Call.Text)) & "' "
                X_Sql(9) = X_Sql(9) & "AND LOG_DATE = '" & Sql_Txt(Dtp_Data_M.Text) & "' "
                X_Sql(9) = X_Sql(9) & "AND LOG_BAND = '" & Sql_Txt(cmb_Banda.Text) & "' "
                X_Sql(9) = X_Sql(9) & "AND LOG_MODE = '" & Sql_Txt(cmb_Mod_Hu.Text) & "' "
                X_Sql(9) = X_Sql(9) & "AND LOG_CLASS = '" & Sql_Txt(X_Cod_Use) & "' "
                X_Sql(9) = X_Sql(9) & "AND ID_Q <> " & CInt(Lbl_Id.Text) & " "
                X_Sql(9) = X_Sql(9) & "AND LOG_NUM = " & X_Log_Num_Use & " "

            Case 12     'SE IN DIR ATTENUATORI

                X_Sql(12) = "SELECT * FROM DIR_ATT WHERE CALL = '" & Sql_Txt(Trim(Lbl_Call.Text)) & "'"

            Case 13     'CERCA BANDA

                X_Sql(13) = "SELECT * FROM TAB_BAND WHERE BANDA = '" & Sql_Txt(Trim(cmb_Banda.Text)) & "'"

            Case 14     'CERCA PUNTEGGIO

                ' X_Cod_Point is inserted unquoted as a number.
                X_Sql(14) = " SELECT * FROM TAB_PUNTI WHERE ABIL = 'Y' AND CODE_ST = " & X_Cod_Point

            Case 16    'CERCA COUNTRY

                X_Sql(16) = "SELECT * FROM TAB_DXCC WHERE NAME = '" & Sql_Txt(Trim(Cmb_Coun.Text)) & "' "

            Case 17     'CERCA PREFISSI IN COUNTRY

                ' Returns each country name once, alphabetically, for the prefix in X_Prefix,
                ' skipping rows marked as cancelled.
                X_Sql(17) = "SELECT DISTINCT NAME FROM TAB_DXCC WHERE CANCELLATO = 'N' "
                X_Sql(17) = X_Sql(17) & "AND PREF_ID = '" & Sql_Txt(X_Prefix) & "' "
                X_Sql(17) = X_Sql(17) & "ORDER BY NAME"

            Case 19     'SE C.ATTIVITA CERCA SE STESSO

                X_Sql(19) = "SELECT * FROM LOG_HUN "
                X_Sql(19) = X_Sql(19) & "WHERE LOG_QSO_ANN = 'N' "
                X_Sql(19) = X_Sql(19) & "AND LOG_QSO_CALL = '" & Sql_Txt(Trim(txt_Rice.Text)) & "' "
                X_Sql(19) = X_Sql(19) & "AND LOG_DATE = '" & Sql_Txt(Dtp_Data_M.Text) & "' "
                X_Sql(19) = X_Sql(19) & "AND LOG_BAND = '" & Sql_Txt(cmb_Banda.Text) & "' "
                X_Sql(19) = X_Sql(19) & "AND LOG_MODE = '" & Sql_Txt(cmb_Mod_Hu.Text) & "' "
                X_Sql(19) = X_Sql(19) & "AND LOG_CLASS = '" & Sql_Txt(X_Cod_Use) & "' "
                ' This case filters on X_Year, while cases 4, 7 and 20 use X_Year_Use.
                X_Sql(19) = X_Sql(19) & "AND LOG_QSO_YEAR = " & X_Year & " "
                ' The contact being changed is left out, so it is no duplicate of itself.
                X_Sql(19) = X_Sql(19) & "AND ID_Q <> " & CInt(Lbl_Id.Text) & " "
                X_Sql(19) = X_Sql(19) & "AND LOG_NUM = " & X_Log_Num_Use & " "

            Case 20    'SOMMA PUNTEGGIO

                ' When no row matches, SUM yields NULL rather than 0, so the X_Tot column the
                ' reader gets holds DBNull.
                X_Sql(20) = "SELECT SUM(LOG_QSO_POINT) AS X_Tot FROM LOG_ATT WHERE LOG_QSO_ANN = 'N' "
                X_Sql(20) = X_Sql(20) & "AND LOG_NUM = " & X_Log_Num_Use & " "
                X_Sql(20) = X_Sql(20) & "AND LOG_QSO_YEAR = " & X_Year_Use


            Case 21

                X_Sql(21) = "SELECT * FROM TAB_POINT WHERE BAND_US = '" & Sql_Txt(Trim(cmb_Banda.Text)) & "' "


                ' Str puts a leading space before a non-negative number and Trim removes it, so 3
                ' becomes " 3" and then "3" before it is compared with the text column SECTOR.
                X_Sql(21) = X_Sql(21) & "AND SECTOR = '" & Trim(Str(X_Pun_Cod_Use)) & "'"


        End Select


    End Sub

    ''' <summary>
    ''' Returns an empty string for Nothing; otherwise each single quote is doubled so the value
    ''' stays inside its SQL literal, e.g. O'NEIL becomes O''NEIL. Numbers built with CInt do not
    ''' pass through here.
    ''' </summary>
    Private Function Sql_Txt(ByVal X_Val As String) As String
        If X_Val Is Nothing Then Return String.Empty
        Return X_Val.Replace("'", "''")
    End Function
#End Region

#Region "CARICA VALORI"
    ''' <summary>
    ''' Refills the mode list with the modes enabled for class X_Cod_Use (case 5) and the band list
    ''' with enabled bands ordered by frequency (case 6). The connection is opened only when closed
    ''' and is left open afterwards.
    ''' </summary>
    Private Sub Carica_Cmb()
        Dim X_Rec_Tab_Mode As SqlCeDataReader
        Dim X_Rec_Tab_Band As SqlCeDataReader

        cmb_Mod_Hu.Items.Clear()
        Crea_Sql(5)
        X_Cmd_C = New SqlCeCommand(X_Sql(5), X_Con_Dbg)
        ' Opening only a closed connection lets this run whether or not an earlier step left
        ' X_Con_Dbg open.
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        X_Rec_Tab_Mode = X_Cmd_C.ExecuteReader
        While X_Rec_Tab_Mode.Read
            cmb_Mod_Hu.Items.Add(X_Rec_Tab_Mode("MODE").ToString)
        End While
        ' The mode reader is closed before the band query is run on the same connection.
        X_Rec_Tab_Mode.Close()
        cmb_Banda.Items.Clear()
        Crea_Sql(6)
        X_Cmd_C = New SqlCeCommand(X_Sql(6), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        X_Rec_Tab_Band = X_Cmd_C.ExecuteReader
        While X_Rec_Tab_Band.Read
            cmb_Banda.Items.Add(X_Rec_Tab_Band("BANDA").ToString)
        End While
        X_Rec_Tab_Band.Close()
    End Sub

    ''' <summary>
    ''' Reads the contact whose ID is in Lbl_Id into X_Old_Mod slots 0 to 32. With no matching row
    ''' both arrays keep their previous contents; with several rows the last one read wins.
    ''' </summary>
    Private Sub Carica_Valori()

        Dim X_Dr_C As SqlCeDataReader                  'DR

        Crea_Sql(0)     'LOG DA MODIFICARE

        X_Cmd_C = New SqlCeCommand(X_Sql(0), X_Con_Dbg)

        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If

        X_Dr_C = X_Cmd_C.ExecuteReader

        While X_Dr_C.Read

            X_Old_Mod(0) = X_Dr_C("LOG_QSO_CALL").ToString
            X_Old_Mod(1) = X_Dr_C("LOG_QSO_OPER").ToString
            X_Old_Mod(2) = X_Dr_C("LOG_QSO_GEN").ToString
            X_Old_Mod(3) = X_Dr_C("LOG_DATE").ToString
            X_Old_Mod(4) = X_Dr_C("LOG_MODE").ToString

            X_Old_Mod(5) = X_Dr_C("LOG_BAND").ToString

            X_Old_Mod(6) = X_Dr_C("LOG_CLASS").ToString
            X_Old_Mod(7) = X_Dr_C("LOG_QSO_PROG").ToString
            X_Old_Mod(8) = X_Dr_C("LOG_QSO_LOCAT").ToString
            X_Old_Mod(9) = X_Dr_C("LOG_QSO_JOLLY").ToString
            X_Old_Mod(10) = X_Dr_C("LOG_QSO_SPECIAL_DAY").ToString

            X_Old_Mod(11) = X_Dr_C("LOG_COUNTRY_QSO").ToString
            X_Old_Mod(12) = X_Dr_C("LOG_QSO_QRG").ToString
            X_Old_Mod(13) = X_Dr_C("LOG_QSO_NOTE").ToString
            X_Old_Mod(14) = X_Dr_C("LOG_QSO_FLAG").ToString
            X_Old_Mod(15) = X_Dr_C("LOG_DAY_CODE").ToString
            X_Old_Mod(16) = X_Dr_C("LOG_T_IN").ToString
            X_Old_Mod(17) = X_Dr_C("LOG_QSO_ANN").ToString
            X_Old_Mod(18) = X_Dr_C("LOG_QSO_QTH").ToString
            X_Old_Mod(19) = X_Dr_C("LOG_STATE").ToString

            X_Old_Mod(20) = X_Dr_C("LOG_CITY").ToString

            X_Old_Mod(21) = X_Dr_C("LOG_QSO_POINT").ToString
            X_Old_Mod(22) = X_Dr_C("NOTE_MOD").ToString
            X_Old_Mod(23) = X_Dr_C("LOG_QSO_EMA").ToString
            X_Old_Mod(24) = X_Dr_C("LOG_CQ_ZONE").ToString
            X_Old_Mod(25) = X_Dr_C("LOG_ITU_ZONE").ToString

            X_Old_Mod(26) = X_Dr_C("LOG_COD_DXCC").ToString

            X_Old_Mod(27) = X_Dr_C("LOG_QSO_PV_RE_SIG").ToString
            X_Old_Mod(28) = X_Dr_C("LOG_QSO_EMA").ToString

            X_Old_Mod(29) = X_Dr_C("LOG_T_COD_IN").ToString
            X_Old_Mod(30) = X_Dr_C("LOG_T_COD_OU").ToString
            X_Old_Mod(31) = X_Dr_C("LOG_QRB").ToString
            X_Old_Mod(32) = X_Dr_C("LOG_QSO_PROG_SEND").ToString


            ' X_New_Mod starts as an exact copy of the stored values, index for index, so a field
            ' keeps its old value unless X_New_Mod is changed before case 7 runs.
            For X_I As Integer = 0 To 32
                X_New_Mod(X_I) = X_Old_Mod(X_I)
            Next


        End While

        ' Set after the loop, so slot 35 gets X_Code_Prog_Use even when no row was read;
        ' X_New_Mod(35) is not touched.
        X_Old_Mod(35) = X_Code_Prog_Use

        'CLOSE CONNESSIONE
        X_Con_Dbg.Close()

    End Sub
#End Region

#Region "CARICAMENTO DGV CAMBIO LINGUA"
    ''' <summary>
    ''' The hour grid gets 12 rows of two cells, row r holding r and r+12, which covers 00 to 23.
    ''' The minute and second grids get 12 rows of five cells holding r, r+12, r+24, r+36 and r+48,
    ''' which covers 00 to 59; for example 37 is in row 1, column 3. Rows are appended, so a second
    ''' call adds 12 more to each grid.
    ''' </summary>
    Private Sub Carica_Dgv()              'CARICA DGV

        Dgv_Time_H.Rows.Add(New Object() {"00", "12"})
        Dgv_Time_H.Rows.Add(New Object() {"01", "13"})
        Dgv_Time_H.Rows.Add(New Object() {"02", "14"})
        Dgv_Time_H.Rows.Add(New Object() {"03", "15"})
        Dgv_Time_H.Rows.Add(New Object() {"04", "16"})
        Dgv_Time_H.Rows.Add(New Object() {"05", "17"})
        Dgv_Time_H.Rows.Add(New Object() {"06", "18"})
        Dgv_Time_H.Rows.Add(New Object() {"07", "19"})
        Dgv_Time_H.Rows.Add(New Object() {"08", "20"})
        Dgv_Time_H.Rows.Add(New Object() {"09", "21"})
        Dgv_Time_H.Rows.Add(New Object() {"10", "22"})
        Dgv_Time_H.Rows.Add(New Object() {"11", "23"})

        Dgv_Time_M.Rows.Add(New Object() {"00", "12", "24", "36", "48"})

        Dgv_Time_M.Rows.Add(New Object() {"01", "13", "25", "37", "49"})

        Dgv_Time_M.Rows.Add(New Object() {"02", "14", "26", "38", "50"})
        Dgv_Time_M.Rows.Add(New Object() {"03", "15", "27", "39", "51"})

        Dgv_Time_M.Rows.Add(New Object() {"04", "16", "28", "40", "52"})
        Dgv_Time_M.Rows.Add(New Object() {"05", "17", "29", "41", "53"})

        Dgv_Time_M.Rows.Add(New Object() {"06", "18", "30", "42", "54"})
        Dgv_Time_M.Rows.Add(New Object() {"07", "19", "31", "43", "55"})
        Dgv_Time_M.Rows.Add(New Object() {"08", "20", "32", "44", "56"})
        Dgv_Time_M.Rows.Add(New Object() {"09", "21", "33", "45", "57"})
        Dgv_Time_M.Rows.Add(New Object() {"10", "22", "34", "46", "58"})
        Dgv_Time_M.Rows.Add(New Object() {"11", "23", "35", "47", "59"})

        Dgv_Time_S.Rows.Add(New Object() {"00", "12", "24", "36", "48"})
        Dgv_Time_S.Rows.Add(New Object() {"01", "13", "25", "37", "49"})
        Dgv_Time_S.Rows.Add(New Object() {"02", "14", "26", "38", "50"})
        Dgv_Time_S.Rows.Add(New Object() {"03", "15", "27", "39", "51"})
        Dgv_Time_S.Rows.Add(New Object() {"04", "16", "28", "40", "52"})
        Dgv_Time_S.Rows.Add(New Object() {"05", "17", "29", "41", "53"})
        Dgv_Time_S.Rows.Add(New Object() {"06", "18", "30", "42", "54"})
        Dgv_Time_S.Rows.Add(New Object() {"07", "19", "31", "43", "55"})
        Dgv_Time_S.Rows.Add(New Object() {"08", "20", "32", "44", "56"})
        Dgv_Time_S.Rows.Add(New Object() {"09", "21", "33", "45", "57"})
        Dgv_Time_S.Rows.Add(New Object() {"10", "22", "34", "46", "58"})
        Dgv_Time_S.Rows.Add(New Object() {"11", "23", "35", "47", "59"})

        ' Clearing the default selection leaves the colouring routines' back colours as the only
        ' highlight.
        Dgv_Time_H.ClearSelection()
        Dgv_Time_M.ClearSelection()
        Dgv_Time_S.ClearSelection()


        Colora_Dgv_H()
        Colora_Dgv_M()
        Colora_Dgv_S()

    End Sub
#End Region


#Region "COLORACIONE DGV COLLEGAMENTI"
    ''' <summary>
    ''' First sets all 24 cells (two columns by rows 0 to 11) to white, then colours cyan the cell
    ''' whose text equals X_Ora as two digits. X_Ora 7 gives row 7, column 0; 19 gives row 7, column
    ''' 1. A value outside 0 to 23 colours nothing. The grid needs at least 12 rows, or the indexing
    ''' throws.
    ''' </summary>
    Public Sub Colora_Dgv_H()
        Dim X_Or As String

        For X_I As Integer = 0 To 1

            For X_Y As Integer = 0 To 11

                Dgv_Time_H.Rows.Item(X_Y).Cells(X_I).Style.BackColor = Color.White


            Next

        Next

        'COLORACIONE Dgv
        X_Or = Trim(Str(X_Ora))
        ' The grid text is always two digits, so "7" must become "07" to match.
        If X_Or.Length = 1 Then X_Or = "0" & X_Or

        For X_I As Integer = 0 To 1

            For X_Y As Integer = 0 To 11

                If Dgv_Time_H.Item(X_I, X_Y).Value.ToString = X_Or Then Dgv_Time_H.Rows.Item(X_Y).Cells(X_I).Style.BackColor = Color.Cyan


            Next

        Next

    End Sub

#End Region


End Class
