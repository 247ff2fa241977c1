Imports System.Data.SqlClient
Imports System.Data.SqlServerCe

Partial Public Class Frm_Log_Att
    Inherits System.Windows.Forms.Form

#Region "Creazione Sql Log"
    ''' <summary>
    ''' Crea_Sql only builds SQL text and runs nothing. For selector X_Sc it writes the statement
    ''' into X_Sql(X_Sc), and the caller wraps that slot in a SqlCeCommand, as Assegna_Band does
    ''' with 13 and Cmb_Coun_SelectedIndexChanged does with 16. Form fields and shared variables are
    ''' read at call time, so they must be set before the call. A selector with no case, or case 23,
    ''' leaves the array as it was, so that slot keeps its earlier text.
    ''' </summary>
    Private Sub Crea_Sql(ByVal X_Sc As Integer)
        ' Each case writes only the slot with its own index, so building one statement never
        ' overwrites another.
        Select Case X_Sc
            ' Lists the contacts of the log in use for one year and one station call, in
            ' progressive order. Text values go inside single quotes and numbers go in bare, so
            ' X_Log_Num_Use and X_Year_Use must hold numeric text.
            Case 0
                ' *************************************************************************************
                X_Sql(0) = "SELECT LOG_QSO_PROG,LOG_QSO_CALL,LOG_QSO_OPER,LOG_QSO_GEN,"
                X_Sql(0) = X_Sql(0) + "LOG_DATE,LOG_T_IN,LOG_BAND,LOG_MODE,LOG_QSO_RST_RX,LOG_QSO_LOCAT,"
                X_Sql(0) = X_Sql(0) + "LOG_QSO_COMM,LOG_QSO_YEAR,LOG_QSO_JOLLY,LOG_QSO_POINT,"
                X_Sql(0) = X_Sql(0) + "LOG_QSO_ANN,LOG_QSO_FLAG,LOG_QSO_QRG,LOG_QSO_NOTE,"
                X_Sql(0) = X_Sql(0) + "LOG_QSO_QTH,ID_Q,LOG_QSO_SPECIAL_DAY,LOG_COUNTRY_QSO,"
                X_Sql(0) = X_Sql(0) + "LOG_STATE,LOG_CITY,LOG_DAY_CODE FROM LOG_ATT "
                X_Sql(0) = X_Sql(0) + "WHERE LOG_NUM = " & X_Log_Num_Use & " "
                X_Sql(0) = X_Sql(0) + "AND LOG_QSO_YEAR = " & X_Year_Use & " "
                X_Sql(0) = X_Sql(0) + "AND LOG_CALL_USE = '" & X_Call_Use & "' "
                ' X_Vedi_Qso narrows the list to the call typed in txt_Rice. X_Dupe narrows it to
                ' the single progressive X_Err_Num, and both filters can apply at once.
                If X_Vedi_Qso = True Then
                    X_Sql(0) = X_Sql(0) + "AND LOG_QSO_CALL = '" & txt_Rice.Text & "' "
                End If
                If X_Dupe = True Then
                    X_Sql(0) = X_Sql(0) + "AND LOG_QSO_PROG = " & X_Err_Num & " "
                End If
                ' Every fragment ends in a space, so the pieces join cleanly. For example, with
                ' X_Log_Num_Use = 3 and X_Dupe set with X_Err_Num = 12, the text ends "... LOG_NUM
                ' = 3 AND ... AND LOG_QSO_PROG = 12 ORDER BY LOG_QSO_PROG".
                X_Sql(0) = X_Sql(0) + "ORDER BY LOG_QSO_PROG"
                ' *************************************************************************************
            Case 1
                ' Looks up the directory entry for X_Rice_Call, and matches only when the value is
                ' exactly equal, spaces included.
                X_Sql(1) = "SELECT * FROM DIR_HUNT WHERE CALL = '" & X_Rice_Call & "'"
                ' **********************************************************
                ' SELECT Mode
                ' **********************************************************
            Case 2
                ' Trim removes the combo's surrounding spaces before the match. Case 14 builds the
                ' same text with a leading space.
                X_Sql(2) = "SELECT * FROM TAB_MODE WHERE MODE = '" & Trim(cmb_Mod.Text) & "'"
            Case 3
                ' The insert has 51 columns, and the VALUES list below must keep the same order,
                ' one value per column. X_Log_Ins therefore needs at least 51 slots, 0 to 50, and
                ' each slot is used exactly once.
                X_Sql(3) = "INSERT INTO LOG_ATT ("
                X_Sql(3) = X_Sql(3) + "LOG_QSO_CALL,"
                X_Sql(3) = X_Sql(3) + "LOG_QSO_OPER,"
                X_Sql(3) = X_Sql(3) + "LOG_QSO_QTH,"
                X_Sql(3) = X_Sql(3) + "LOG_QSO_GEN,"
                X_Sql(3) = X_Sql(3) + "LOG_DATE,"
                X_Sql(3) = X_Sql(3) + "LOG_T_IN,"
                X_Sql(3) = X_Sql(3) + "LOG_T_OU,"
                X_Sql(3) = X_Sql(3) + "LOG_BAND,"
                X_Sql(3) = X_Sql(3) + "LOG_MODE,"
                X_Sql(3) = X_Sql(3) + "LOG_CLASS,"
                X_Sql(3) = X_Sql(3) + "LOG_QSO_PROG,"
                X_Sql(3) = X_Sql(3) + "LOG_NUM,"
                X_Sql(3) = X_Sql(3) + "LOG_TYPE,"
                X_Sql(3) = X_Sql(3) + "LOG_QSO_COMM,"
                X_Sql(3) = X_Sql(3) + "LOG_QSO_LOCAT,"
                X_Sql(3) = X_Sql(3) + "LOG_QSO_JOLLY,"
                X_Sql(3) = X_Sql(3) + "LOG_QSO_SPECIAL_DAY,"
                X_Sql(3) = X_Sql(3) + "LOG_QSO_ANN,"
                X_Sql(3) = X_Sql(3) + "LOG_QSO_POINT,"
                X_Sql(3) = X_Sql(3) + "LOG_CALL_USE,"
                X_Sql(3) = X_Sql(3) + "LOG_OPER_USE,"
                X_Sql(3) = X_Sql(3) + "LOG_GEN_USE,"
                X_Sql(3) = X_Sql(3) + "LOG_COUNTRY_USE,"
                X_Sql(3) = X_Sql(3) + "LOG_COUNTRY_QSO,"
                X_Sql(3) = X_Sql(3) + "LOG_QSO_QRG,"
                X_Sql(3) = X_Sql(3) + "LOG_QSO_NOTE,"
                X_Sql(3) = X_Sql(3) + "LOG_QSO_FLAG,"
                X_Sql(3) = X_Sql(3) + "LOG_QSO_PROG_SEND,"
                X_Sql(3) = X_Sql(3) + "LOG_QSO_YEAR,"
                X_Sql(3) = X_Sql(3) + "LOG_CALL_RESP,"
                X_Sql(3) = X_Sql(3) + "LOG_OPE_RESP,"
                X_Sql(3) = X_Sql(3) + "LOG_GEN_RESP,"
                X_Sql(3) = X_Sql(3) + "LOG_QSO_RST_TX,"
                X_Sql(3) = X_Sql(3) + "LOG_QSO_RST_RX,"
                X_Sql(3) = X_Sql(3) + "LOG_CODE_CLASS,"
                X_Sql(3) = X_Sql(3) + "LOG_DAY_CODE,"
                X_Sql(3) = X_Sql(3) + "LOG_STATE,"
                X_Sql(3) = X_Sql(3) + "LOG_CITY,"
                X_Sql(3) = X_Sql(3) + "NOTE_MOD,"
                X_Sql(3) = X_Sql(3) + "LOG_QSO_CAP,"
                X_Sql(3) = X_Sql(3) + "LOG_PREFIX,"
                X_Sql(3) = X_Sql(3) + "LOG_REGION,"
                X_Sql(3) = X_Sql(3) + "LOG_QRB,"
                X_Sql(3) = X_Sql(3) + "LOG_CQ_ZONE,"
                X_Sql(3) = X_Sql(3) + "LOG_ITU_ZONE,"
                X_Sql(3) = X_Sql(3) + "MY_LOCATOR,"
                X_Sql(3) = X_Sql(3) + "LOG_COD_DXCC,"
                X_Sql(3) = X_Sql(3) + "LOG_QSO_PV_RE_SIG,"
                X_Sql(3) = X_Sql(3) + "LOG_QSO_EMA,"
                X_Sql(3) = X_Sql(3) + "LOG_T_COD_IN,"
                X_Sql(3) = X_Sql(3) + "LOG_T_COD_OU"
                X_Sql(3) = X_Sql(3) + ") VALUES ("

                ' The slots do not follow the column order. LOG_QSO_QTH takes slot 4 and
                ' LOG_QSO_GEN takes slot 3. LOG_QSO_PROG and LOG_NUM take slots 0 and 11 (below).
                X_Sql(3) = X_Sql(3) + "'" & X_Log_Ins(1) & "',"
                X_Sql(3) = X_Sql(3) + "'" & X_Log_Ins(2) & "',"
                X_Sql(3) = X_Sql(3) + "'" & X_Log_Ins(4) & "',"
                X_Sql(3) = X_Sql(3) + "'" & X_Log_Ins(3) & "',"
                X_Sql(3) = X_Sql(3) + "'" & X_Log_Ins(5) & "',"
                X_Sql(3) = X_Sql(3) + "'" & X_Log_Ins(6) & "',"
                X_Sql(3) = X_Sql(3) + "'" & X_Log_Ins(7) & "',"
                X_Sql(3) = X_Sql(3) + "'" & X_Log_Ins(8) & "',"
                X_Sql(3) = X_Sql(3) + "'" & X_Log_Ins(9) & "',"
                X_Sql(3) = X_Sql(3) + "'" & X_Log_Ins(10) & "',"
                ' The numeric columns go in unquoted through CInt: slots 0, 11, 18, 28, 35, 41,
                ' 46, 49 and 50. CInt raises an exception on empty or non-numeric text such as ""
                ' or "A1". It rounds fractions to the nearest even number, so "2.5" becomes 2.
                X_Sql(3) = X_Sql(3) & CInt(X_Log_Ins(0)) & ","
                X_Sql(3) = X_Sql(3) & CInt(X_Log_Ins(11)) & ","
                X_Sql(3) = X_Sql(3) + "'" & X_Log_Ins(12) & "',"
                X_Sql(3) = X_Sql(3) + "'" & X_Log_Ins(13) & "',"
                X_Sql(3) = X_Sql(3) + "'" & X_Log_Ins(14) & "',"
                X_Sql(3) = X_Sql(3) + "'" & X_Log_Ins(15) & "',"
                X_Sql(3) = X_Sql(3) + "'" & X_Log_Ins(16) & "',"
                X_Sql(3) = X_Sql(3) + "'" & X_Log_Ins(17) & "',"
                X_Sql(3) = X_Sql(3) & CInt(X_Log_Ins(18)) & ","
                X_Sql(3) = X_Sql(3) + "'" & X_Log_Ins(19) & "',"
                X_Sql(3) = X_Sql(3) + "'" & X_Log_Ins(20) & "',"
                X_Sql(3) = X_Sql(3) + "'" & X_Log_Ins(21) & "',"
                X_Sql(3) = X_Sql(3) + "'" & X_Log_Ins(22) & "',"
                X_Sql(3) = X_Sql(3) + "'" & X_Log_Ins(23) & "',"
                X_Sql(3) = X_Sql(3) + "'" & X_Log_Ins(24) & "',"
                X_Sql(3) = X_Sql(3) + "'" & X_Log_Ins(25) & "',"
                X_Sql(3) = X_Sql(3) + "'" & X_Log_Ins(26) & "',"
                X_Sql(3) = X_Sql(3) + "'" & X_Log_Ins(27) & "',"
                X_Sql(3) = X_Sql(3) & CInt(X_Log_Ins(28)) & ","
                X_Sql(3) = X_Sql(3) + "'" & X_Log_Ins(29) & "',"
                X_Sql(3) = X_Sql(3) + "'" & X_Log_Ins(30) & "',"
                X_Sql(3) = X_Sql(3) + "'" & X_Log_Ins(31) & "',"
                X_Sql(3) = X_Sql(3) + "'" & X_Log_Ins(32) & "',"
                X_Sql(3) = X_Sql(3) + "'" & X_Log_Ins(33) & "',"
                X_Sql(3) = X_Sql(3) + "'" & X_Log_Ins(34) & "',"
                X_Sql(3) = X_Sql(3) & CInt(X_Log_Ins(35)) & ","
                X_Sql(3) = X_Sql(3) + "'" & X_Log_Ins(36) & "',"
                X_Sql(3) = X_Sql(3) + "'" & X_Log_Ins(37) & "',"
                X_Sql(3) = X_Sql(3) + "'" & X_Log_Ins(38) & "',"
                X_Sql(3) = X_Sql(3) + "'" & X_Log_Ins(39) & "',"
                X_Sql(3) = X_Sql(3) + "'" & X_Log_Ins(40) & "',"
                X_Sql(3) = X_Sql(3) & CInt(X_Log_Ins(41)) & ","
                X_Sql(3) = X_Sql(3) + "'" & X_Log_Ins(42) & "',"
                X_Sql(3) = X_Sql(3) + "'" & X_Log_Ins(43) & "',"
                X_Sql(3) = X_Sql(3) + "'" & X_Log_Ins(44) & "',"
                X_Sql(3) = X_Sql(3) + "'" & X_Log_Ins(45) & "',"
                X_Sql(3) = X_Sql(3) & CInt(X_Log_Ins(46)) & ","
                X_Sql(3) = X_Sql(3) + "'" & X_Log_Ins(47) & "',"
                X_Sql(3) = X_Sql(3) + "'" & X_Log_Ins(48) & "',"
                X_Sql(3) = X_Sql(3) & CInt(X_Log_Ins(49)) & ","
                ' The last value closes the parenthesis in place of a comma. Adding a column means
                ' adding its value at the same position.
                X_Sql(3) = X_Sql(3) & CInt(X_Log_Ins(50)) & ")"
            ' X_Cod_Point goes in unquoted, so it must be numeric text. Only rows with ABIL = 'Y'
            ' are returned.
            Case 4
                ' *************************************************************************************
                X_Sql(4) = " SELECT * FROM TAB_PUNTI WHERE ABIL = 'Y' AND CODE_ST = " & X_Cod_Point

                ' *************************************************************************************
                ' Verifica Mode
                ' *************************************************************************************
            Case 5
                ' Returns the modes enabled for the class code X_Cod_Use.
                X_Sql(5) = "SELECT * FROM TAB_MODE WHERE COD_CLASS = '" & X_Cod_Use & "' AND ABI_GEN = 'Y'"
                ' *************************************************************************************
            Case 6
                ' Returns only the enabled bands, ordered by their MHz value.
                X_Sql(6) = "SELECT * FROM TAB_BAND WHERE ABI_BAND = 'Y' ORDER BY BAND_MHZ"
                ' **********************************************************
            Case 7
                ' Matches the DXCC row whose prefix id equals X_Flag.
                X_Sql(7) = "SELECT * FROM TAB_DXCC WHERE PREF_ID = '" & X_Flag & "'"
            Case 8
                ' Stores the current progressive and score on the log row flagged as in use for
                ' this number and year. CInt raises an exception if lbl_Scor does not hold a
                ' number.
                X_Sql(8) = "UPDATE ELEN_LOG SET "
                X_Sql(8) = X_Sql(8) + "LOG_PROG = " & X_Prog_Use & ", "
                X_Sql(8) = X_Sql(8) + "LOG_SCORE = " & CInt(lbl_Scor.Text) & " "
                X_Sql(8) = X_Sql(8) + "WHERE LOG_IN_USO = 'Y' "
                X_Sql(8) = X_Sql(8) + "AND LOG_NUM = " & X_Log_Num_Use & " "
                ' This is the last fragment, so it needs no trailing space.
                X_Sql(8) = X_Sql(8) + "AND LOG_YEAR = " & X_Year_Use
                ' ************************************************************************************************************
            Case 9
                ' Looks for a contact not yet annulled that has the same call, date, band, mode,
                ' class, year, station call and log number. A returned row means that contact
                ' already exists.
                X_Sql(9) = "SELECT * FROM LOG_ATT "
                X_Sql(9) = X_Sql(9) + "WHERE LOG_QSO_ANN = 'N' "
                X_Sql(9) = X_Sql(9) + "AND LOG_QSO_CALL = '" & Trim(txt_Rice.Text) & "' "
                ' The date is compared as the picker's display text. It matches only rows whose
                ' LOG_DATE holds that same text form.
                X_Sql(9) = X_Sql(9) + "AND LOG_DATE = '" & Dtp_Data_L.Text & "' "
                X_Sql(9) = X_Sql(9) + "AND LOG_BAND = '" & cmb_Banda.Text & "' "
                X_Sql(9) = X_Sql(9) + "AND LOG_MODE = '" & cmb_Mod.Text & "' "
                X_Sql(9) = X_Sql(9) + "AND LOG_CODE_CLASS = '" & X_Cod_Use & "' "
                ' X_Year_Log comes from characters 6 to 9 of the picker text, filled in
                ' Dtp_Data_L_ValueChanged. The other queries filter on X_Year_Use instead.
                X_Sql(9) = X_Sql(9) + "AND LOG_QSO_YEAR = " & X_Year_Log & " "
                X_Sql(9) = X_Sql(9) + "AND LOG_CALL_USE = '" & X_Call_Use & "' "
                X_Sql(9) = X_Sql(9) + "AND LOG_NUM = " & X_Log_Num_Use & " "
                ' ************************************************************************************************************
            Case 10
                ' Cases 10 and 11 read and write the same POS_FORM row, keyed by X_Form_Num.
                X_Sql(10) = "SELECT * FROM POS_FORM "
                X_Sql(10) = X_Sql(10) + "WHERE NUM_FORM = " & X_Form_Num
            Case 11
                ' Writes the form's X and Y coordinates and its name into the existing row. If no
                ' row has that number, nothing changes.
                X_Sql(11) = "UPDATE POS_FORM SET "
                X_Sql(11) = X_Sql(11) + "POS_X = " & X_Pos_Form_X & ", "
                X_Sql(11) = X_Sql(11) + "POS_Y = " & X_Pos_Form_Y & ", "
                X_Sql(11) = X_Sql(11) + "FORM_NAME = '" & Me.Name & "' "
                X_Sql(11) = X_Sql(11) + "WHERE NUM_FORM = " & X_Form_Num & " "
                ' *******************************************************
            Case 12
                ' Looks up the DIR_ATT entry for the call shown in Lbl_Call.
                X_Sql(12) = "SELECT * FROM DIR_ATT WHERE CALL = '" & Trim(Lbl_Call.Text) & "'"
                ' *******************************************************
            Case 13
                ' Assegna_Band runs this query and keeps only the last row it reads.
                X_Sql(13) = "SELECT * FROM TAB_BAND WHERE BANDA = '" & Trim(cmb_Banda.Text) & "'"
                ' *******************************************************
            Case 14
                X_Sql(14) = " SELECT * FROM TAB_MODE WHERE MODE = '" & Trim(cmb_Mod.Text) & "'"
            Case 15
                ' Returns the point rows for the band selected in cmb_Banda.
                X_Sql(15) = "SELECT * FROM TAB_POINT WHERE BAND_US = '" & Trim(cmb_Banda.Text) & "'"
            Case 16
                ' Of all the cases, only this one doubles single quotes inside the value, so a
                ' name such as "A'B" becomes 'A''B' in the literal.
                X_Sql(16) = "SELECT * FROM TAB_DXCC WHERE NAME = '" & Trim(Cmb_Coun.Text).Replace("'", "''") & "' "
            Case 17
                ' DISTINCT returns each non-cancelled name once, in alphabetical order.
                X_Sql(17) = "SELECT DISTINCT NAME FROM TAB_DXCC WHERE CANCELLATO = 'N' ORDER BY NAME"
            Case 18
                ' Case 18 removes the row outright. Case 19 keeps it and sets LOG_QSO_ANN to 'Y'.
                ' Both key on the ID_Q in Lbl_Id, and CInt raises an exception on an empty label.
                X_Sql(18) = "DELETE LOG_ATT WHERE ID_Q = " & CInt(Lbl_Id.Text)
            Case 19
                X_Sql(19) = "UPDATE LOG_ATT SET LOG_QSO_ANN = 'Y' WHERE ID_Q = " & CInt(Lbl_Id.Text)
            Case 20
                ' Adds up the points of contacts not annulled. In SQL, SUM over no matching rows
                ' gives NULL rather than 0, so the reader must allow for an empty value.
                X_Sql(20) = "SELECT SUM(LOG_QSO_POINT) AS X_Tot FROM LOG_ATT WHERE LOG_QSO_ANN = 'N' "
                If X_Vedi_Qso = True Then
                    X_Sql(20) = X_Sql(20) + "AND LOG_QSO_CALL = '" & Trim(txt_Rice.Text) & "' "
                End If
                X_Sql(20) = X_Sql(20) + "AND LOG_CALL_USE = '" & X_Call_Use & "' "
                X_Sql(20) = X_Sql(20) + "AND LOG_NUM = " & X_Log_Num_Use & " "
                X_Sql(20) = X_Sql(20) + "AND LOG_QSO_YEAR = " & X_Year_Use
            Case 21
                ' The choice between update and insert rests only on X_Call_Book, and nothing here
                ' checks whether the call is already in DIR_HUNT.
                If X_Call_Book = True Then
                    X_Sql(21) = "UPDATE DIR_HUNT SET "

                    ' Slots are read by their own index here. Slot 31 goes to CAP, while case 3
                    ' puts slot 31 into LOG_GEN_RESP, so the contents of X_Log_Ins at call time
                    ' decide what is written.
                    X_Sql(21) = X_Sql(21) + "OPER = '" & X_Log_Ins(2) & "',"
                    X_Sql(21) = X_Sql(21) + "INDIR = '" & X_Log_Ins(4) & "',"
                    X_Sql(21) = X_Sql(21) + "CAP = '" & X_Log_Ins(31) & "',"
                    X_Sql(21) = X_Sql(21) + "CITY = '" & X_Log_Ins(32) & "',"
                    X_Sql(21) = X_Sql(21) + "PROV_SIG = '" & X_Log_Ins(33) & "',"
                    X_Sql(21) = X_Sql(21) + "COUNTRY = '" & X_Log_Ins(13) & "',"
                    X_Sql(21) = X_Sql(21) + "GEN_MF = '" & X_Log_Ins(3) & "',"
                    X_Sql(21) = X_Sql(21) + "LOCATOR = '" & X_Log_Ins(17) & "',"
                    X_Sql(21) = X_Sql(21) + "EMAIL = '" & X_Log_Ins(34) & "' "
                    ' Every row whose CALL equals slot 1 is updated.
                    X_Sql(21) = X_Sql(21) + "WHERE CALL = '" & X_Log_Ins(1) & "' "
                Else
                    ' *******************************************************
                    X_Sql(21) = "INSERT INTO DIR_HUNT ("
                    X_Sql(21) = X_Sql(21) + "CALL,"
                    X_Sql(21) = X_Sql(21) + "OPER,"
                    X_Sql(21) = X_Sql(21) + "INDIR,"
                    X_Sql(21) = X_Sql(21) + "CAP,"
                    X_Sql(21) = X_Sql(21) + "CITY,"
                    X_Sql(21) = X_Sql(21) + "PROV_SIG,"
                    X_Sql(21) = X_Sql(21) + "COUNTRY,"
                    X_Sql(21) = X_Sql(21) + "GEN_MF,"
                    X_Sql(21) = X_Sql(21) + "LOCATOR,"
                    X_Sql(21) = X_Sql(21) + "CODE_ATTIV,"
                    X_Sql(21) = X_Sql(21) + "ANNUL,"
                    X_Sql(21) = X_Sql(21) + "CODE_AGG,"
                    X_Sql(21) = X_Sql(21) + "FLAG_COD,"
                    X_Sql(21) = X_Sql(21) + "SYSAREX_YN,"
                    X_Sql(21) = X_Sql(21) + "STATE,"
                    X_Sql(21) = X_Sql(21) + "PREFIX,"
                    X_Sql(21) = X_Sql(21) + "EMAIL,"
                    X_Sql(21) = X_Sql(21) + "NOTE,"
                    X_Sql(21) = X_Sql(21) + "SECTOR"
                    X_Sql(21) = X_Sql(21) + ") VALUES ("
                    X_Sql(21) = X_Sql(21) + "'" & X_Log_Ins(1) & "',"
                    X_Sql(21) = X_Sql(21) + "'" & X_Log_Ins(2) & "',"
                    X_Sql(21) = X_Sql(21) + "'" & X_Log_Ins(4) & "',"
                    X_Sql(21) = X_Sql(21) + "'" & X_Log_Ins(31) & "',"
                    X_Sql(21) = X_Sql(21) + "'" & X_Log_Ins(32) & "',"
                    X_Sql(21) = X_Sql(21) + "'" & X_Log_Ins(33) & "',"
                    X_Sql(21) = X_Sql(21) + "'" & X_Log_Ins(13) & "',"
                    X_Sql(21) = X_Sql(21) + "'" & X_Log_Ins(3) & "',"
                    X_Sql(21) = X_Sql(21) + "'" & X_Log_Ins(17) & "',"
                    ' CODE_ATTIV is the only value here written as a bare number.
                    X_Sql(21) = X_Sql(21) & 0 & ","
                    X_Sql(21) = X_Sql(21) + "'N',"
                    X_Sql(21) = X_Sql(21) + "'0',"
                    X_Sql(21) = X_Sql(21) + "'" & X_Log_Ins(16) & "',"
                    X_Sql(21) = X_Sql(21) + "'',"
                    X_Sql(21) = X_Sql(21) + "'" & X_Log_Ins(20) & "',"
                    X_Sql(21) = X_Sql(21) + "'',"
                    X_Sql(21) = X_Sql(21) + "'" & X_Log_Ins(34) & "',"
                    X_Sql(21) = X_Sql(21) + "'" & X_Log_Ins(35) & "',"
                    X_Sql(21) = X_Sql(21) + "'Cac'"
                    X_Sql(21) = X_Sql(21) + ")"
                End If
            ' Unlike cases 20 and 24, this count does not filter on LOG_QSO_ANN, so annulled
            ' contacts are counted too.
            Case 22
                ' verifico se in log_att è già stato fatto il contatto
                X_Sql(22) = "SELECT COUNT(*) AS X_Tot FROM LOG_ATT WHERE LOG_CALL_USE = '" & X_Call_Use & "' "
                ' The call filter follows X_Vedi_Qso in the same way as cases 0, 20 and 24, so the
                ' totals stay comparable.
                If X_Vedi_Qso = True Then
                    X_Sql(22) = X_Sql(22) + "AND LOG_QSO_CALL = '" & Trim(txt_Rice.Text) & "' "
                End If
                X_Sql(22) = X_Sql(22) + "AND LOG_NUM = " & X_Log_Num_Use & " "
                X_Sql(22) = X_Sql(22) + "AND LOG_QSO_YEAR = " & X_Year_Use
            ' Case 23 builds nothing, and X_Sql(23) keeps whatever it held before.
            Case 23
            ' Counts only annulled contacts, with the same filters as case 22. If 22 gives 10 and
            ' 24 gives 3, then 7 rows have LOG_QSO_ANN other than 'Y'.
            Case 24
                ' *************************************************************************************
                ' Totale qso annullati
                ' *************************************************************************************
                X_Sql(24) = "SELECT COUNT(*) AS X_Tot FROM LOG_ATT WHERE LOG_QSO_ANN = 'Y' "
                If X_Vedi_Qso = True Then
                    X_Sql(24) = X_Sql(24) + "AND LOG_QSO_CALL = '" & Trim(txt_Rice.Text) & "' "
                End If
                X_Sql(24) = X_Sql(24) + "AND LOG_CALL_USE = '" & X_Call_Use & "' "
                X_Sql(24) = X_Sql(24) + "AND LOG_NUM = " & X_Log_Num_Use & " "
                ' The year filter closes the statement, so this fragment carries no trailing
                ' space.
                X_Sql(24) = X_Sql(24) + "AND LOG_QSO_YEAR = " & X_Year_Use
                ' *************************************************************************************
        End Select
    End Sub
#End Region

End Class
