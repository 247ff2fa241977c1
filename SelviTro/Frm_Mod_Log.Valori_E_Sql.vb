' Loads a stored log contact into an edit form, reads the edited values back, and builds the SQL
' text that looks up, checks and updates contacts. Assegna_Old_Val copies the slots of X_Old_Mod
' into the controls, and Assegna_New_Value writes the same slots of X_New_Mod back from those
' controls. Crea_Sql(n) only writes the text of query n into X_Sql(n), so every caller runs it
' just before wrapping X_Sql(n) in a command. The readers all share X_Cmd_C and the X_Con_Dbg
' connection. That connection is opened only when it is closed, and each reader is closed before
' the next command runs.
Imports System.Data.SqlServerCe

Partial Public Class Frm_Mod_Log
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Puts the stored contact (X_Old_Mod) into the controls, slot for slot as Assegna_New_Value
    ''' reads them back, then lists the countries of the call's prefix in Cmb_Coun.
    ''' </summary>
    Private Sub Assegna_Old_Val()
        ' Slot 12 must contain a dot, because the second part of the split is read
        ' unconditionally.
        Dim Stringa_Temp() As String
        Dim Ric_Dxb_Name As SqlCeDataReader
        ' The list is cleared first so the count test at the end of the prefix loop sees only
        ' countries found by this lookup.
        Cmb_Coun.Items.Clear()
        lbl_Pro.Text = X_Old_Mod(7)
        Lbl_Call.Text = X_Old_Mod(0)
        txt_Oper.Text = X_Old_Mod(1)
        txt_FM.Text = X_Old_Mod(2)
        Dtp_Data_M.Text = X_Old_Mod(3)
        ' Index 16 is read as "HH:MM:SS".
        Lbl_H_L.Text = X_Old_Mod(16).Substring(0, 2)
        Lbl_M_L.Text = X_Old_Mod(16).Substring(3, 2)
        Lbl_S_L.Text = X_Old_Mod(16).Substring(6, 2)
        cmb_Banda.Text = X_Old_Mod(5)
        cmb_Mod.Text = X_Old_Mod(4)
        Txt_Locat.Text = X_Old_Mod(8)
        ' Only an exact "Y" checks the box; "y", "N" or an empty string leave it unchecked.
        chk_Jol.Checked = (X_Old_Mod(9) = "Y")
        Lbl_Sp_Day.Text = X_Old_Mod(10)
        Txt_Annul.Text = X_Old_Mod(17)
        ' X_Riprist records whether the stored contact was already marked "Y" in the cancel slot,
        ' before the user can edit Txt_Annul.
        X_Riprist = (X_Old_Mod(17) = "Y")
        Lbl_Flag.Text = X_Old_Mod(14)
        ' "14.025" gives 14 and 025, which Assegna_New_Value joins back with the dot.
        Stringa_Temp = Split(X_Old_Mod(12), ".")
        Lbl_Mh.Text = Stringa_Temp(0)
        Txt_Qrg_K.Text = Stringa_Temp(1)
        Txt_Note.Text = X_Old_Mod(13)
        txt_Qth.Text = X_Old_Mod(18)
        Lbl_Y_Day.Text = X_Old_Mod(15)
        Cmb_Coun.Text = X_Old_Mod(11)
        Txt_Sta.Text = X_Old_Mod(19)
        Txt_City.Text = X_Old_Mod(20)
        lbl_Pun_Hu.Text = X_Old_Mod(21)
        Lbl_Modi.Text = X_Old_Mod(22)
        Txt_Ema_M.Text = X_Old_Mod(23)
        Txt_Zon_Cq.Text = X_Old_Mod(24)
        Txt_Zon_Itu.Text = X_Old_Mod(25)
        Lbl_Dxcc_M.Text = X_Old_Mod(26)
        Lbl_Cod_Tin.Text = X_Old_Mod(29)
        Lbl_Code_Tou.Text = X_Old_Mod(30)
        Lbl_Qrb_M.Text = X_Old_Mod(31)
        txt_Comm.Text = X_Old_Mod(32)
        ' The flag text in slot 14 is used as a resource key; GetObject returns Nothing for an
        ' unknown key, which leaves the picture empty.
        Pic_Qso.Image = My.Resources.Resources.ResourceManager.GetObject(X_Old_Mod(14))
        ' The prefixes of the call are tried from the whole call down to its first character, and
        ' the first one that names a country fills the list.
        For Prefix_Ok As Integer = X_Old_Mod(0).Length To 1 Step -1
            ' For a call such as "IK2ABC" the tries are "IK2ABC", "IK2AB", "IK2A", "IK2", "IK",
            ' "I"; an empty call skips the loop and leaves the list empty.
            X_Prefix = X_Old_Mod(0).Substring(0, Prefix_Ok)
            ' Crea_Sql(17) reads the shared X_Prefix, so X_Prefix must be set before this call.
            Call Crea_Sql(17)
            X_Cmd_C = New SqlCeCommand(X_Sql(17), X_Con_Dbg)
            ' The connection is opened only if closed and is left open afterwards for the other
            ' lookups.
            If X_Con_Dbg.State = ConnectionState.Closed Then
                X_Con_Dbg.Open()
            End If
            Ric_Dxb_Name = X_Cmd_C.ExecuteReader
            Do While Ric_Dxb_Name.Read
                Cmb_Coun.Items.Add(Ric_Dxb_Name("NAME").ToString)
            Loop
            ' The reader is closed before the next, shorter prefix runs a new command on the same
            ' connection.
            Ric_Dxb_Name.Close()
            If Cmb_Coun.Items.Count > 0 Then Exit For
        Next
    End Sub

    ''' <summary>
    ''' Copies the controls into X_New_Mod slot for slot as Assegna_Old_Val fills them, and names
    ''' each slot in X_Mod_Na. Slots 6, 7, 27 and 28 of X_New_Mod are not written here. Crea_Sql(3)
    ''' reads X_New_Mod, so this must run first.
    ''' </summary>
    Private Sub Assegna_New_Value()

        X_New_Mod(0) = Trim(Lbl_Call.Text)
        ' An empty operator field gets a localized default and the gender field gets "O"; with
        ' X_Lang_Value 0 the key is "String209", the Trim dropping the leading space Str puts
        ' before positive numbers.
        If txt_Oper.TextLength = 0 Then
            txt_Oper.Text = My.Resources.Resources.ResourceManager.GetString("String" + Trim(Str(209 + X_Lang_Value)))
            txt_FM.Text = "O"
        End If
        X_New_Mod(1) = Trim(txt_Oper.Text)
        X_New_Mod(2) = Trim(txt_FM.Text)
        X_New_Mod(3) = Trim(Dtp_Data_M.Text)
        X_New_Mod(5) = Trim(cmb_Banda.Text)
        X_New_Mod(4) = Trim(cmb_Mod.Text)
        X_New_Mod(8) = Trim(Txt_Locat.Text)
        If chk_Jol.Checked = True Then
            X_New_Mod(9) = "Y"
        Else
            X_New_Mod(9) = "N"
        End If
        X_New_Mod(10) = Trim(Lbl_Sp_Day.Text)
        X_New_Mod(17) = Trim(Txt_Annul.Text)
        X_New_Mod(14) = Trim(Lbl_Flag.Text)
        ' The MHz and kHz parts are joined back, for example 14 and 025 give "14.025"; two empty
        ' fields give ".".
        X_New_Mod(12) = Trim(Lbl_Mh.Text) & "." & Trim(Txt_Qrg_K.Text)
        X_New_Mod(13) = Trim(Txt_Note.Text)
        ' The time parts are joined without Trim, in the "HH:MM:SS" layout that Assegna_Old_Val
        ' takes apart by position.
        X_New_Mod(16) = Lbl_H_L.Text & ":" & Lbl_M_L.Text & ":" & Lbl_S_L.Text
        X_New_Mod(18) = Trim(txt_Qth.Text)
        X_New_Mod(15) = Trim(Lbl_Y_Day.Text)
        X_New_Mod(11) = Trim(Cmb_Coun.Text)
        X_New_Mod(19) = Trim(Txt_Sta.Text)
        X_New_Mod(20) = Trim(Txt_City.Text)
        X_New_Mod(21) = Trim(lbl_Pun_Hu.Text)
        X_New_Mod(22) = Trim(Lbl_Modi.Text)
        X_New_Mod(23) = Trim(Txt_Ema_M.Text)
        X_New_Mod(24) = Trim(Txt_Zon_Cq.Text)
        X_New_Mod(25) = Trim(Txt_Zon_Itu.Text)
        X_New_Mod(26) = Trim(Lbl_Dxcc_M.Text)
        X_New_Mod(29) = Trim(Lbl_Cod_Tin.Text)
        X_New_Mod(30) = Trim(Lbl_Code_Tou.Text)
        X_New_Mod(31) = Trim(Lbl_Qrb_M.Text)
        X_New_Mod(32) = Trim(txt_Comm.Text)
        ' The names follow the same slot numbers as X_New_Mod; slots 6, 7, 22, 27 and 28 get an
        ' empty name.
        X_Mod_Na(0) = "Call"       ' Call
        X_Mod_Na(1) = "Ope"        ' Ope
        X_Mod_Na(2) = "Gen"        ' Gen
        X_Mod_Na(3) = "Data"       ' Data
        X_Mod_Na(4) = "Mode"       ' Mode
        X_Mod_Na(5) = "Banda"      ' Banda
        X_Mod_Na(6) = ""
        X_Mod_Na(7) = ""
        X_Mod_Na(8) = "Locat"      ' Locat
        X_Mod_Na(9) = "Jolly"      ' Jolly
        X_Mod_Na(10) = "Spday"     ' Spday
        X_Mod_Na(11) = "country"   ' country
        X_Mod_Na(12) = "Qrg"       ' Qrg
        X_Mod_Na(13) = "note"      ' note
        X_Mod_Na(14) = "Flag"      ' Flag
        X_Mod_Na(15) = "Day n"     ' Day n
        X_Mod_Na(16) = "ora"       ' ora
        X_Mod_Na(17) = "Annul"     ' Annul
        X_Mod_Na(18) = "Qth"       ' Qth
        X_Mod_Na(19) = "Stato"     ' Stato
        X_Mod_Na(20) = "City"      ' City
        X_Mod_Na(21) = "Point"     ' Point
        X_Mod_Na(22) = ""          ' Note_Mod
        X_Mod_Na(23) = "Email"     ' Email
        X_Mod_Na(24) = "Cq"        ' Cq
        X_Mod_Na(25) = "Itu"       ' Itu
        X_Mod_Na(26) = "Dxcc"      ' Dxcc
        X_Mod_Na(27) = ""
        X_Mod_Na(28) = ""
        X_Mod_Na(29) = "Tcodin"    ' Tcodin
        X_Mod_Na(30) = "Tcodou"    ' Tcodou
        X_Mod_Na(31) = "Qrb"       ' Qrb
        X_Mod_Na(32) = "Commento"  ' Commento

    End Sub

    ''' <summary>
    ''' Each case writes only its own X_Sql slot, and a number with no case leaves X_Sql untouched.
    ''' Text values have single quotes doubled, so O'Brien becomes O''Brien. Numeric values go
    ''' through CInt, which throws InvalidCastException on text that is not a number.
    ''' </summary>
    Private Sub Crea_Sql(ByVal X_Sc As Integer)

        Select Case X_Sc
            'Cerca QSO su LOG_ATT
            Case 0
                ' Lbl_Id must hold a number, or CInt throws before any SQL exists.
                X_Sql(0) = "SELECT * FROM LOG_ATT WHERE ID_Q = " & CInt(Lbl_Id.Text)
                'Cerca Nominativo su DIR_HUNT
            Case 1
                X_Sql(1) = "SELECT * FROM DIR_HUNT WHERE CALL = '" & Replace(X_Rice_Call, "'", "''") & "'"
                'Cerca Modo su TAB_MODE
            Case 2
                X_Sql(2) = "SELECT * FROM TAB_MODE WHERE MODE = '" & Replace(Trim(cmb_Mod.Text), "'", "''") & "'"
                'Aggiorna su LOG_ATT
            Case 3
                ' The values come from X_New_Mod, so Assegna_New_Value must run first. Slots 15,
                ' 21, 26, 29, 30 and 31 must convert to integers.
                X_Sql(3) = "UPDATE LOG_ATT SET "
                X_Sql(3) = X_Sql(3) & "LOG_QSO_CALL = '" & Replace(X_New_Mod(0), "'", "''") & "',"
                X_Sql(3) = X_Sql(3) & "LOG_QSO_OPER = '" & Replace(X_New_Mod(1), "'", "''") & "',"
                X_Sql(3) = X_Sql(3) & "LOG_QSO_QTH = '" & Replace(X_New_Mod(18), "'", "''") & "',"
                X_Sql(3) = X_Sql(3) & "LOG_QSO_GEN = '" & Replace(X_New_Mod(2), "'", "''") & "',"
                X_Sql(3) = X_Sql(3) & "LOG_DATE = '" & Replace(X_New_Mod(3), "'", "''") & "',"
                ' LOG_T_IN and LOG_T_OU both take the single time in slot 16.
                X_Sql(3) = X_Sql(3) & "LOG_T_IN = '" & Replace(X_New_Mod(16), "'", "''") & "',"
                X_Sql(3) = X_Sql(3) & "LOG_T_OU = '" & Replace(X_New_Mod(16), "'", "''") & "',"
                X_Sql(3) = X_Sql(3) & "LOG_BAND = '" & Replace(X_New_Mod(5), "'", "''") & "',"
                X_Sql(3) = X_Sql(3) & "LOG_MODE = '" & Replace(X_New_Mod(4), "'", "''") & "',"
                X_Sql(3) = X_Sql(3) & "LOG_QSO_LOCAT = '" & Replace(X_New_Mod(8), "'", "''") & "',"
                X_Sql(3) = X_Sql(3) & "LOG_QSO_JOLLY = '" & Replace(X_New_Mod(9), "'", "''") & "',"
                X_Sql(3) = X_Sql(3) & "LOG_QSO_SPECIAL_DAY = '" & Replace(X_New_Mod(10), "'", "''") & "',"
                X_Sql(3) = X_Sql(3) & "LOG_QSO_ANN = '" & Replace(X_New_Mod(17), "'", "''") & "',"
                X_Sql(3) = X_Sql(3) & "LOG_COUNTRY_QSO = '" & Replace(X_New_Mod(11), "'", "''") & "',"
                X_Sql(3) = X_Sql(3) & "LOG_QSO_QRG = '" & Replace(X_New_Mod(12), "'", "''") & "',"
                X_Sql(3) = X_Sql(3) & "LOG_QSO_NOTE = '" & Replace(X_New_Mod(13), "'", "''") & "',"
                X_Sql(3) = X_Sql(3) & "LOG_QSO_COMM = '" & Replace(X_New_Mod(32), "'", "''") & "',"
                X_Sql(3) = X_Sql(3) & "LOG_QSO_FLAG = '" & Replace(X_New_Mod(14), "'", "''") & "',"
                X_Sql(3) = X_Sql(3) & "LOG_DAY_CODE = " & CInt(X_New_Mod(15)) & ","
                X_Sql(3) = X_Sql(3) & "LOG_STATE = '" & Replace(X_New_Mod(19), "'", "''") & "',"
                X_Sql(3) = X_Sql(3) & "LOG_CITY = '" & Replace(X_New_Mod(20), "'", "''") & "',"
                X_Sql(3) = X_Sql(3) & "LOG_QSO_POINT = " & CInt(X_New_Mod(21)) & ","
                X_Sql(3) = X_Sql(3) & "NOTE_MOD = '" & Replace(X_New_Mod(22), "'", "''") & "',"
                X_Sql(3) = X_Sql(3) & "LOG_QSO_EMA = '" & Replace(X_New_Mod(23), "'", "''") & "',"
                X_Sql(3) = X_Sql(3) & "LOG_CQ_ZONE = '" & Replace(X_New_Mod(24), "'", "''") & "',"
                X_Sql(3) = X_Sql(3) & "LOG_ITU_ZONE = '" & Replace(X_New_Mod(25), "'", "''") & "',"
                X_Sql(3) = X_Sql(3) & "LOG_COD_DXCC = " & CInt(X_New_Mod(26)) & ","
                X_Sql(3) = X_Sql(3) & "LOG_T_COD_IN = " & CInt(X_New_Mod(29)) & ","
                X_Sql(3) = X_Sql(3) & "LOG_T_COD_OU = " & CInt(X_New_Mod(30)) & ","
                X_Sql(3) = X_Sql(3) & "LOG_QRB = " & CInt(X_New_Mod(31)) & " "
                X_Sql(3) = X_Sql(3) & "WHERE ID_Q = " & CInt(Lbl_Id.Text)
                'Aggiorna su elen_log
            Case 4
                X_Sql(4) = "UPDATE ELEN_LOG SET "
                ' X_Prog_Use, X_Log_Num_Use and X_Year_Use are joined without quotes, as numbers.
                X_Sql(4) = X_Sql(4) & "LOG_PROG = " & X_Prog_Use & ", "
                X_Sql(4) = X_Sql(4) & "LOG_SCORE = " & CInt(Lbl_Scor.Text) & " "
                X_Sql(4) = X_Sql(4) & "WHERE LOG_IN_USO = 'Y' "
                X_Sql(4) = X_Sql(4) & "AND LOG_NUM = " & X_Log_Num_Use & " "
                X_Sql(4) = X_Sql(4) & "AND LOG_YEAR = " & X_Year_Use
            Case 5
                'Carica Mode su TAB_MODE
                X_Sql(5) = "SELECT * FROM TAB_MODE WHERE COD_CLASS = '" & Replace(X_Cod_Use, "'", "''") & "' AND ABI_GEN = 'Y'"
            Case 6
                'Carica Banda su TAB_BAND
                X_Sql(6) = "SELECT * FROM TAB_BAND WHERE ABI_BAND = 'Y' ORDER BY BAND_MHZ"
                'Cerca Operatore su TAB_OPE
            Case 7
                X_Sql(7) = "SELECT * FROM TAB_OPE WHERE NOME = '" & Replace(Trim(txt_Oper.Text), "'", "''") & "'"
            Case 8
                X_Sql(8) = "SELECT * FROM LOG_ATT WHERE LOG_QSO_ANN = 'N' AND LOG_NUM = " & X_Log_Num_Use & " "
                ' The subtraction binds tighter than &, so a progressive of "15" selects
                ' LOG_QSO_PROG = 14, the contact before this one.
                X_Sql(8) = X_Sql(8) & "AND LOG_QSO_PROG = " & CInt(lbl_Pro.Text) - 1
            Case 9
                Select Case X_Class_Code
                    Case "FO"
                    Case "C1", "MA"
                    Case "D1", "MB"
                End Select
                ' Case 9 finds other non-cancelled contacts in the same log with the same call,
                ' date text, band, mode and class. ID_Q <> excludes the contact being edited.
                X_Sql(9) = "SELECT * FROM LOG_ATT "
                X_Sql(9) = X_Sql(9) & "WHERE LOG_QSO_ANN = 'N' "
                X_Sql(9) = X_Sql(9) & "AND LOG_QSO_CALL = '" & Replace(Trim(Lbl_Call.Text), "'", "''") & "' "
                X_Sql(9) = X_Sql(9) & "AND LOG_DATE = '" & Replace(Dtp_Data_M.Text, "'", "''") & "' "
                X_Sql(9) = X_Sql(9) & "AND LOG_BAND = '" & Replace(cmb_Banda.Text, "'", "''") & "' "
                X_Sql(9) = X_Sql(9) & "AND LOG_MODE = '" & Replace(cmb_Mod.Text, "'", "''") & "' "
                X_Sql(9) = X_Sql(9) & "AND LOG_CODE_CLASS = '" & Replace(X_Cod_Use, "'", "''") & "' "
                X_Sql(9) = X_Sql(9) & "AND ID_Q <> " & CInt(Lbl_Id.Text) & " "
                X_Sql(9) = X_Sql(9) & "AND LOG_NUM = " & X_Log_Num_Use & " "
            Case 12
                'Cerca nominativo su Dir_att
                X_Sql(12) = "SELECT * FROM DIR_ATT WHERE CALL = '" & Replace(Trim(Lbl_Call.Text), "'", "''") & "'"
            Case 13
                'Cerca punti su banda
                X_Sql(13) = "SELECT * FROM TAB_BAND WHERE BANDA = '" & Replace(Trim(cmb_Banda.Text), "'", "''") & "'"
            Case 14
                'Cerca punti su TAB_PUNTI: the activator log reads row 0, as Frm_Log_Att does
                X_Sql(14) = "SELECT * FROM TAB_PUNTI WHERE ABIL = 'Y' AND CODE_ST = 0"
            Case 16
                X_Sql(16) = "SELECT * FROM TAB_DXCC WHERE NAME = '" & Replace(Trim(Cmb_Coun.Text), "'", "''") & "' "
            Case 17
                ' The names are distinct and sorted; no match for X_Prefix returns no rows, which
                ' makes Assegna_Old_Val try a shorter prefix.
                X_Sql(17) = "SELECT DISTINCT NAME FROM TAB_DXCC WHERE CANCELLATO = 'N' "
                X_Sql(17) = X_Sql(17) & "AND PREF_ID = '" & Replace(X_Prefix, "'", "''") & "' "
                X_Sql(17) = X_Sql(17) & "ORDER BY NAME"
            Case 20
                ' SUM over no matching rows returns NULL rather than 0.
                X_Sql(20) = "SELECT SUM(LOG_QSO_POINT) AS X_Tot FROM LOG_ATT WHERE LOG_QSO_ANN = 'N' "
                X_Sql(20) = X_Sql(20) & "AND LOG_NUM = " & X_Log_Num_Use & " "
                X_Sql(20) = X_Sql(20) & "AND LOG_QSO_YEAR = " & X_Year_Use
            Case 21
                X_Sql(21) = "SELECT * FROM TAB_POINT WHERE BAND_US = '" & Replace(Trim(cmb_Banda.Text), "'", "''") & "' "
                ' Str puts a leading space before a positive number, so Trim is needed; for
                ' example 3 becomes " 3" and then "3".
                X_Sql(21) = X_Sql(21) & "AND SECTOR = '" & Trim(Str(X_Pun_Cod_Use)) & "'"
        End Select

    End Sub

    ''' <summary>
    ''' Fills the mode list with the enabled modes of class X_Cod_Use, then the band list with the
    ''' enabled bands in BAND_MHZ order. Each list is cleared before it is filled.
    ''' </summary>
    Private Sub Carica_Cmb()
        Dim X_Rec_Tab_Mode As SqlCeDataReader
        Dim X_Rec_Tab_Band As SqlCeDataReader

        cmb_Mod.Items.Clear()
        Crea_Sql(5)
        X_Cmd_C = New SqlCeCommand(X_Sql(5), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        X_Rec_Tab_Mode = X_Cmd_C.ExecuteReader
        While X_Rec_Tab_Mode.Read
            cmb_Mod.Items.Add(((X_Rec_Tab_Mode("MODE")).ToString))
        End While
        ' The mode reader is closed before the band command reuses X_Cmd_C and the connection.
        X_Rec_Tab_Mode.Close()
        cmb_Banda.Items.Clear()
        Crea_Sql(6)
        X_Cmd_C = New SqlCeCommand(X_Sql(6), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        X_Rec_Tab_Band = X_Cmd_C.ExecuteReader
        While X_Rec_Tab_Band.Read
            cmb_Banda.Items.Add(((X_Rec_Tab_Band("BANDA")).ToString))
        End While
        X_Rec_Tab_Band.Close()

    End Sub

    Private Sub Carica_Cmb_Country()
    End Sub

    ''' <summary>
    ''' Fills the hour, minute and second pickers. In the hour grid, row r holds r and r+12, which
    ''' covers 00 to 23. In the minute and second grids, row r and column c hold r+12c; for example,
    ''' row 3 and column 2 give 27.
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

        ' The selection is cleared so no hour, minute or second is shown as chosen before the
        ' Colora_Dgv calls run on the finished rows.
        Dgv_Time_H.ClearSelection()
        Dgv_Time_M.ClearSelection()
        Dgv_Time_S.ClearSelection()

        Colora_Dgv_H()
        Colora_Dgv_M()
        Colora_Dgv_S()

    End Sub

End Class
