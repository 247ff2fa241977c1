' Builds SQL text for this form into the shared X_Sql array, one slot per statement number, and
' runs the position statements against the SQL Server Compact connection X_Con_Dbg. Crea_Sql(n)
' must run before slot n is read, so it sees the current X_Log_Tipe, X_Year, X_Val, X_Cod_Cl,
' X_New_Log and control texts. Legge_Pos and Salva_Pos follow that pattern for slots 10 and 11,
' sharing X_Cmd and X_Pos_Form_X/Y. Text values go in as quoted literals with each single quote
' doubled, while numbers are concatenated bare.
Imports System.Data.SqlServerCe
Partial Public Class Frm_Crea_Log
    Inherits System.Windows.Forms.Form

    '-----------------------------------
    Private Sub Crea_Sql(ByVal X_Sc As Integer)

        ' Each case writes only the slot whose index equals X_Sc, so other slots keep their
        ' earlier text; a selector outside 0 to 13 changes nothing. Where a case branches on
        ' X_Log_Tipe, a type of 2 or any unlisted value leaves that slot as it was.
        Select Case X_Sc
            Case 0
                ' Type 0 looks the call up among active DIR_HUNT rows, type 1 among DIR_ATT rows
                ' enabled for the year in X_Year.
                Select Case X_Log_Tipe
                    Case 0 '    HUNT
                        ' Doubling single quotes keeps the value inside the literal: a value O'K
                        ' becomes 'O''K' in the statement.
                        X_Sql(0) = "SELECT * FROM DIR_HUNT " _
                                 & "WHERE ANNUL = 'N' " _
                                 & "AND CALL = '" & Replace(X_Log_Cer, "'", "''") & "'"
                    Case 1 '    ATT
                        ' X_Year is appended without quotes, so it must render as a plain number.
                        X_Sql(0) = "SELECT * FROM DIR_ATT " _
                                 & "WHERE ABIL_ATT = 'Y' " _
                                 & "AND YEAR_ABIL = " & X_Year & " " _
                                 & "AND CALL = '" & Replace(X_Log_Cer, "'", "''") & "'"
                    Case 2
                End Select
            Case 1
                Select Case X_Log_Tipe
                    Case 0
                        ' Same lookup as slot 0 but for X_Resp_Cer; the ATT variant below has no
                        ' ABIL_ATT filter, so a disabled entry for that year still matches.
                        X_Sql(1) = "SELECT * FROM DIR_HUNT " _
                                 & "WHERE ANNUL = 'N' " _
                                 & "AND CALL = '" & Replace(X_Resp_Cer, "'", "''") & "'"
                    Case 1
                        X_Sql(1) = "SELECT * FROM DIR_ATT " _
                                 & "WHERE YEAR_ABIL = " & X_Year & " " _
                                 & "AND CALL = '" & Replace(X_Resp_Cer, "'", "''") & "'"
                    Case 2
                End Select
            Case 2

                ' Lists every enabled class/mode row for the numeric value in X_Val.
                X_Sql(2) = "SELECT * FROM TAB_CLASS_MODE " _
                         & "WHERE LANG_VAL = " & X_Val _
                         & " AND ABIL_CLASS = 'Y'"
            Case 3
                'contollo classe uso

                Select Case X_Log_Tipe
                    ' Type 0 takes the mode from Cmb_Tip_Clh, type 1 from Cmb_Tip_Cl, trimmed
                    ' before quoting.
                    Case 0
                        X_Sql(3) = "SELECT * FROM TAB_CLASS_MODE " _
                                 & "WHERE LANG_VAL = " & X_Val & " " _
                                 & "AND MODE_CL = '" & Replace(Trim(Cmb_Tip_Clh.Text), "'", "''") & "'"
                    Case 1
                        X_Sql(3) = "SELECT * FROM TAB_CLASS_MODE " _
                                 & "WHERE LANG_VAL = " & X_Val & " " _
                                 & "AND MODE_CL = '" & Replace(Trim(Cmb_Tip_Cl.Text), "'", "''") & "'"
                    Case 2
                End Select

            Case 4
                'Cancella tutti log_in_uso
                X_Sql(4) = "UPDATE ELEN_LOG SET LOG_IN_USO = 'N'"
            Case 5
                'insert!!
                X_Sql(5) = "INSERT INTO ELEN_LOG ("
                X_Sql(5) = X_Sql(5) & "LOG_IN_USO,"
                X_Sql(5) = X_Sql(5) & "CALL_LOG,"
                X_Sql(5) = X_Sql(5) & "CALL_RESP,"
                X_Sql(5) = X_Sql(5) & "OPER_LOG,"
                X_Sql(5) = X_Sql(5) & "OPER_RES,"
                X_Sql(5) = X_Sql(5) & "LOG_COD_TIP,"
                X_Sql(5) = X_Sql(5) & "LOG_NUM,"
                X_Sql(5) = X_Sql(5) & "LOG_YEAR,"
                X_Sql(5) = X_Sql(5) & "LOG_CART,"
                X_Sql(5) = X_Sql(5) & "LOG_GEN,"
                X_Sql(5) = X_Sql(5) & "LOG_PROG,"
                X_Sql(5) = X_Sql(5) & "LOG_SCORE,"
                X_Sql(5) = X_Sql(5) & "LOG_CLASS_TIP,"
                X_Sql(5) = X_Sql(5) & "LOG_CLASS_DESC,"
                X_Sql(5) = X_Sql(5) & "LOG_NAME,"
                X_Sql(5) = X_Sql(5) & "LOG_DESC_CALL,"
                X_Sql(5) = X_Sql(5) & "CODE_POINT,"
                X_Sql(5) = X_Sql(5) & "CODE_BAND,"
                X_Sql(5) = X_Sql(5) & "LOG_STROKE,"
                X_Sql(5) = X_Sql(5) & "LOG_COUNTRY,"
                X_Sql(5) = X_Sql(5) & "LOG_FLAG,"
                X_Sql(5) = X_Sql(5) & "PROG_YN,"
                X_Sql(5) = X_Sql(5) & "LOG_RES_GEN,"
                X_Sql(5) = X_Sql(5) & "CODE_PROG,"
                X_Sql(5) = X_Sql(5) & "STAZ_SPEC,"
                X_Sql(5) = X_Sql(5) & "NOTE_LOG,"
                X_Sql(5) = X_Sql(5) & "CHECK_LOG,"
                X_Sql(5) = X_Sql(5) & "LOG_CLASS_CODE,"
                X_Sql(5) = X_Sql(5) & "BAND_PREF,"
                X_Sql(5) = X_Sql(5) & "MODE_PREF,"
                X_Sql(5) = X_Sql(5) & "EMAIL,"
                X_Sql(5) = X_Sql(5) & "LOCATOR_USE,"
                X_Sql(5) = X_Sql(5) & "EMAIL_RESP,"
                X_Sql(5) = X_Sql(5) & "LOG_TIPE"


                X_Sql(5) = X_Sql(5) & ") VALUES ("
                X_Sql(5) = X_Sql(5) & "'" & Replace(X_New_Log(0), "'", "''") & "',"
                X_Sql(5) = X_Sql(5) & "'" & Replace(X_New_Log(1), "'", "''") & "',"
                X_Sql(5) = X_Sql(5) & "'" & Replace(X_New_Log(2), "'", "''") & "',"
                X_Sql(5) = X_Sql(5) & "'" & Replace(X_New_Log(3), "'", "''") & "',"
                X_Sql(5) = X_Sql(5) & "'" & Replace(X_New_Log(4), "'", "''") & "',"
                ' Slots 5, 6, 7, 10, 11, 16 and 17 are written as unquoted integers via CInt,
                ' which throws on non-numeric text and rounds fractions, so "2.5" becomes 2.
                X_Sql(5) = X_Sql(5) & CInt(X_New_Log(5)) & ","
                X_Sql(5) = X_Sql(5) & CInt(X_New_Log(6)) & ","
                X_Sql(5) = X_Sql(5) & CInt(X_New_Log(7)) & ","
                X_Sql(5) = X_Sql(5) & "'" & Replace(X_New_Log(8), "'", "''") & "',"
                X_Sql(5) = X_Sql(5) & "'" & Replace(X_New_Log(9), "'", "''") & "',"
                X_Sql(5) = X_Sql(5) & CInt(X_New_Log(10)) & ","
                X_Sql(5) = X_Sql(5) & CInt(X_New_Log(11)) & ","
                X_Sql(5) = X_Sql(5) & "'" & Replace(X_New_Log(12), "'", "''") & "',"
                X_Sql(5) = X_Sql(5) & "'" & Replace(X_New_Log(13), "'", "''") & "',"
                X_Sql(5) = X_Sql(5) & "'" & Replace(X_New_Log(14), "'", "''") & "',"
                X_Sql(5) = X_Sql(5) & "'" & Replace(X_New_Log(15), "'", "''") & "',"
                X_Sql(5) = X_Sql(5) & CInt(X_New_Log(16)) & ","
                X_Sql(5) = X_Sql(5) & CInt(X_New_Log(17)) & ","
                X_Sql(5) = X_Sql(5) & "'" & Replace(X_New_Log(18), "'", "''") & "',"
                X_Sql(5) = X_Sql(5) & "'" & Replace(X_New_Log(19), "'", "''") & "',"
                X_Sql(5) = X_Sql(5) & "'" & Replace(X_New_Log(20), "'", "''") & "',"
                X_Sql(5) = X_Sql(5) & "'" & Replace(X_New_Log(21), "'", "''") & "',"
                X_Sql(5) = X_Sql(5) & "'" & Replace(X_New_Log(22), "'", "''") & "',"
                X_Sql(5) = X_Sql(5) & "'" & Replace(X_New_Log(23), "'", "''") & "',"
                X_Sql(5) = X_Sql(5) & "'" & Replace(X_New_Log(24), "'", "''") & "',"
                X_Sql(5) = X_Sql(5) & "'" & Replace(X_New_Log(25), "'", "''") & "',"
                X_Sql(5) = X_Sql(5) & "'" & Replace(X_New_Log(26), "'", "''") & "',"
                X_Sql(5) = X_Sql(5) & "'" & Replace(X_New_Log(27), "'", "''") & "',"
                X_Sql(5) = X_Sql(5) & "'" & Replace(X_New_Log(28), "'", "''") & "',"
                X_Sql(5) = X_Sql(5) & "'" & Replace(X_New_Log(29), "'", "''") & "',"
                X_Sql(5) = X_Sql(5) & "'" & Replace(X_New_Log(30), "'", "''") & "',"
                X_Sql(5) = X_Sql(5) & "'" & Replace(X_New_Log(31), "'", "''") & "',"
                X_Sql(5) = X_Sql(5) & "'" & Replace(X_New_Log(32), "'", "''") & "',"

                ' The last value carries no trailing comma, closing the list before the
                ' parenthesis.
                X_Sql(5) = X_Sql(5) & X_Log_Tipe & " "

                X_Sql(5) = X_Sql(5) & ")"

            Case 6
                'Legge tabella log controllo numerazione su anno nuovo
                X_Sql(6) = "SELECT * FROM ELEN_LOG "

                ' The log name filter comes from Lbl_Lo_Nh for type 0 or Lbl_Lo_Na for type 1; the
                ' year and class code conditions are then appended after it.
                Select Case X_Log_Tipe
                    Case 0 '   HUNT
                        X_Sql(6) = X_Sql(6) & " WHERE LOG_NAME = '" _
                                 & Replace(Trim(Lbl_Lo_Nh.Text), "'", "''") & "' "
                    Case 1 '   ATT
                        X_Sql(6) = X_Sql(6) & " WHERE LOG_NAME = '" _
                                 & Replace(Trim(Lbl_Lo_Na.Text), "'", "''") & "' "
                    Case 2

                End Select

                X_Sql(6) = X_Sql(6) & "AND LOG_YEAR =" & X_Year & " "
                X_Sql(6) = X_Sql(6) & "AND LOG_CLASS_CODE = '" & Replace(X_Cod_Cl, "'", "''") & "' "

            Case 7
                'Legge tabella log controllo numero log anno in corso
                X_Sql(7) = "SELECT COUNT(*) AS X_Nume FROM ELEN_LOG"

            Case 8
                'log per filling banda
                X_Sql(8) = "SELECT * FROM TAB_BAND WHERE ABI_BAND = 'Y' ORDER BY BAND_MHZ"
            Case 9
                'legge tabella modalita
                X_Sql(9) = "SELECT * FROM TAB_MODE WHERE COD_CLASS = '" & Replace(X_Cod_Cl, "'", "''") & "' AND ABI_GEN = 'Y' ORDER BY ORDINE"
            Case 10
                '   legge gestione posizionamento form
                X_Sql(10) = "SELECT * FROM POS_FORM "
                X_Sql(10) = X_Sql(10) & "WHERE NUM_FORM = " & X_Form_Num
            Case 11
                '   salva posizione form
                X_Sql(11) = "UPDATE POS_FORM SET "
                X_Sql(11) = X_Sql(11) & "POS_X = " & X_Pos_Form_X & ", "
                X_Sql(11) = X_Sql(11) & "POS_Y = " & X_Pos_Form_Y & ", "
                ' Stores the form's Name with the coordinates for the row matching X_Form_Num.
                X_Sql(11) = X_Sql(11) & "FORM_NAME = '" & Me.Name & "' "
                X_Sql(11) = X_Sql(11) & "WHERE NUM_FORM = " & X_Form_Num & " "
            Case 12
                '   aggiorna tabella impost_gen campo log_new_num
                X_Sql(12) = "UPDATE IMPOST_GEN SET LOG_NEW_NUM = " & CInt(Lbl_Log_Num.Text)

            Case 13
                ' For type 0 this slot runs the same enabled DIR_ATT lookup as slot 0 does for
                ' type 1.
                Select Case X_Log_Tipe
                    Case 0
                        X_Sql(13) = "SELECT * FROM DIR_ATT " _
                                 & "WHERE ABIL_ATT = 'Y' " _
                                 & "AND YEAR_ABIL = " & X_Year & " " _
                                 & "AND CALL = '" & Replace(X_Log_Cer, "'", "''") & "'"
                    Case 1
                End Select


        End Select
    End Sub
    ''' <summary>
    ''' Reads the stored coordinates for X_Form_Num and moves the form there; if several rows match
    ''' the last one read wins, and if none match the previous X_Pos_Form_X/Y values are used
    ''' unchanged.
    ''' </summary>
    Private Sub Legge_Pos()
        Dim X_Reader As SqlCeDataReader
        Dim X_Ok_Pos As Boolean
        'legge posizione form da tabella
        X_Ok_Pos = True

        Crea_Sql(10)
        X_Cmd = New SqlCeCommand(X_Sql(10), X_Con_Dbg)

        ' Opening only when closed avoids an error on a connection that is already open; the
        ' connection is left open afterwards for later commands.
        If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()

        X_Reader = X_Cmd.ExecuteReader

        Do While X_Reader.Read
            ' A NULL column gives an empty string, on which CInt throws, so both columns need
            ' values.
            X_Pos_Form_X = CInt(X_Reader("POS_X").ToString)
            X_Pos_Form_Y = CInt(X_Reader("POS_Y").ToString)
        Loop
        ' Closing the reader frees the connection for the next command run on X_Con_Dbg.
        X_Reader.Close()

        Me.Location = New Point(X_Pos_Form_X, X_Pos_Form_Y)
    End Sub
    ''' <summary>
    ''' Writes X_Pos_Form_X/Y, which the caller must set first; only an existing POS_FORM row is
    ''' updated, so when none matches X_Form_Num nothing is saved and no error is raised.
    ''' </summary>
    Private Sub Salva_Pos()
        'salva posizione form
        Crea_Sql(11)

        X_Cmd = New SqlCeCommand(X_Sql(11), X_Con_Dbg)

        If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()

        X_Cmd.ExecuteNonQuery()
    End Sub
    ''' <summary>
    ''' Assigns embedded resource images to the buttons and crest pictures; btn_Clear and btn_Crea
    ''' share the same image.
    ''' </summary>
    Private Sub Assegna_Img()

        btn_Esci.Image = My.Resources.Resources.Exit_07
        btn_Clear.Image = My.Resources.Resources.del_01
        btn_Crea.Image = My.Resources.Resources.del_01

        btn_Modif.Image = My.Resources.Resources.Scrivi_02
        btn_Find_L.Image = My.Resources.Resources.Find_01
        Btn_Find_R_Hu.Image = My.Resources.Resources.Find_04
        Btn_Find_R_At.Image = My.Resources.Resources.Find_04
        Btn_Ind.Image = My.Resources.Resources.Agg_02

        Pic_St_01.Image = My.Resources.Resources.stemma
        Pic_St_02.Image = My.Resources.Resources.Stemma_1
    End Sub
End Class
