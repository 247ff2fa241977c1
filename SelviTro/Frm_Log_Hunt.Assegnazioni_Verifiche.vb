Imports System.Data.SqlServerCe
Partial Public Class Frm_Log_Hunt
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every caption is looked up the same way: the key is "String" plus X_Lang_Value plus a fixed
    ''' offset, so one X_Lang_Value moves all texts together to another block of resource strings.
    ''' Some offsets are reused, such as 6 for both exit controls and 219 for two status labels.
    ''' </summary>
    Private Sub Assegna_Stringhe()
        ' X_Test_Len(0) is built once and shown in lbl_Ti_H, while the window title reuses offset
        ' 208 and adds X_Agg_Num after offset 162.
        X_Test_Len(0) = "Log by : " & X_Call_Use & " " & X_Ope_Use & " " & My.Resources.ResourceManager.GetString("String" & Trim(Str(X_Lang_Value + 208)))
        Text = "Log " & My.Resources.ResourceManager.GetString("String" & Trim(Str(X_Lang_Value + 208))) & " " & My.Resources.ResourceManager.GetString("String" & Trim(Str(X_Lang_Value + 162))) & " " & X_Agg_Num
        lbl_Ti_H.Text = X_Test_Len(0)
        lbl_Avv_Hu.Text = My.Resources.ResourceManager.GetString("String" & Trim(Str(X_Lang_Value + 50)))
        lbl_Ba.Text = My.Resources.ResourceManager.GetString("String" & Trim(Str(X_Lang_Value + 77)))
        lbl_Mo.Text = My.Resources.ResourceManager.GetString("String" & Trim(Str(X_Lang_Value + 76)))
        lbl_Ti_pun.Text = My.Resources.ResourceManager.GetString("String" & Trim(Str(X_Lang_Value + 220)))
        lbl_No.Text = My.Resources.ResourceManager.GetString("String" & Trim(Str(X_Lang_Value + 43)))
        lbl_Com_Tit_Hu.Text = My.Resources.ResourceManager.GetString("String" & Trim(Str(X_Lang_Value + 75)))
        Lbl_D.Text = My.Resources.ResourceManager.GetString("String" & Trim(Str(X_Lang_Value + 222)))
        lbl_Prog_Hu.Text = My.Resources.ResourceManager.GetString("String" & Trim(Str(X_Lang_Value + 34)))
        lbl_Op.Text = My.Resources.ResourceManager.GetString("String" & Trim(Str(X_Lang_Value + 102)))
        Btn_Ann.Text = My.Resources.ResourceManager.GetString("String" & Trim(Str(X_Lang_Value + 135)))
        btn_Del_Hu.Text = My.Resources.ResourceManager.GetString("String" & Trim(Str(X_Lang_Value + 72)))
        btn_Sav_Hu.Text = My.Resources.ResourceManager.GetString("String" & Trim(Str(X_Lang_Value + 16)))
        btn_Exit_Hu.Text = My.Resources.ResourceManager.GetString("String" & Trim(Str(X_Lang_Value + 6)))
        btn_Modif_Hu.Text = My.Resources.ResourceManager.GetString("String" & Trim(Str(X_Lang_Value + 73)))
        tsm_Uti.Text = My.Resources.ResourceManager.GetString("String" & Trim(Str(X_Lang_Value + 10)))
        Tsm_Sugg_Call.Text = My.Resources.ResourceManager.GetString("String" & Trim(Str(X_Lang_Value + 213)))
        Tsm_Agg.Text = My.Resources.ResourceManager.GetString("String" & Trim(Str(X_Lang_Value + 9)))
        Tsm_Rules.Text = My.Resources.ResourceManager.GetString("String" & Trim(Str(X_Lang_Value + 225)))
        tsm_Guida.Text = My.Resources.ResourceManager.GetString("String" & Trim(Str(X_Lang_Value + 224)))
        tsm_Guida_Ind.Text = My.Resources.ResourceManager.GetString("String" & Trim(Str(X_Lang_Value + 362)))
        tsm_Esci.Text = My.Resources.ResourceManager.GetString("String" & Trim(Str(X_Lang_Value + 6)))
        ' DoEvents lets pending window messages, such as repaints for the controls set above, be
        ' processed before the status strip texts are assigned.
        Application.DoEvents()
        Sts_Sp_01.Text = My.Resources.ResourceManager.GetString("String" & Trim(Str(X_Lang_Value + 219)))
        Sts_Qrg.Text = My.Resources.ResourceManager.GetString("String" & Trim(Str(X_Lang_Value + 361)))
        Sts_Tcl.Text = My.Resources.ResourceManager.GetString("String" & Trim(Str(X_Lang_Value + 219)))
    End Sub
    ''' <summary>
    ''' Builds the row to save in X_Log_Ins. All 36 slots, 0 to 35, start as "", so any slot a
    ''' branch leaves unset is saved empty. Slot 23 is unset in both branches, and 27 to 30 are
    ''' unset in the second.
    ''' </summary>
    Private Sub Assegna_Value()
        For A = 0 To 35
            X_Log_Ins(A) = ""
        Next
        ' With X_Ins_Null the row holds fixed placeholder values ("Del", "XXX", "JNxxxx" and so
        ' on) plus the date, time, comment and Lbl_Pro number, and slot 25 is "Y" instead of "N".
        If X_Ins_Null = True Then
            ' Caso QSO senza Secondo Operatore
            X_Log_Ins(0) = Lbl_Pro.Text
            X_Log_Ins(1) = "Del"
            X_Log_Ins(2) = "Del"
            X_Log_Ins(3) = "O"
            X_Log_Ins(4) = "Del"
            ' In this branch slot 7 stays "" when X_Tim_Am is True, because only the False path
            ' fills it with X_Time_Utc.
            If X_Tim_Am = True Then
                X_Log_Ins(5) = X_Data_Utc
                X_Log_Ins(6) = X_Time_Utc
            Else
                X_Log_Ins(5) = dtp_Data.Text
                X_Log_Ins(6) = X_Time_In
                X_Log_Ins(7) = X_Time_Utc
            End If
            X_Log_Ins(8) = "000"
            X_Log_Ins(9) = "XXX"
            X_Log_Ins(10) = X_Cod_Use
            X_Log_Ins(11) = "0.000"
            X_Log_Ins(12) = txt_Comm_Hu.Text
            X_Log_Ins(13) = "Del"
            X_Log_Ins(14) = "N"
            X_Log_Ins(15) = "0"
            X_Log_Ins(16) = "_248"
            X_Log_Ins(17) = "JNxxxx"
            X_Log_Ins(18) = "N"
            X_Log_Ins(19) = "000"
            X_Log_Ins(20) = "Del"
            X_Log_Ins(21) = "Del"
            X_Log_Ins(22) = " "
            ' Characters 6 to 9 of the date text are taken as the year, which fits text laid out
            ' as dd/MM/yyyy. Shorter text makes Substring throw, and CInt throws if those
            ' characters are not digits.
            X_Year_Log = CInt(dtp_Data.Text.Substring(6, 4))
            Dim V_Dat As Date
            V_Dat = CDate(dtp_Data.Text)
            ' CDate parses the same text with the current culture, and the day number within the
            ' year, 1 to 366, is stored as text.
            X_Log_Ins(24) = V_Dat.DayOfYear.ToString
            X_Log_Ins(25) = "Y"
            X_Log_Ins(26) = "0"
        Else
            X_Log_Ins(0) = Lbl_Pro.Text
            X_Log_Ins(1) = txt_Cerc_Hu.Text
            ' Se Operatore Nullo metto OM
            If txt_Ope_Hu.TextLength = 0 Then
                ' An empty operator box is filled with resource string 209 and gender "O" before
                ' the values are copied, so the form shows the substitute too.
                txt_Ope_Hu.Text = My.Resources.ResourceManager.GetString("String" & Trim(Str(X_Lang_Value + 209)))
                txt_Oy_Hu.Text = "O"
            End If
            X_Log_Ins(2) = txt_Ope_Hu.Text
            X_Log_Ins(3) = txt_Oy_Hu.Text
            X_Log_Ins(4) = Txt_Qth.Text
            ' Here the test runs the other way from the X_Ins_Null branch. With X_Tim_Am False the
            ' time is built from the three labels, so "09", "45" and "30" give "09:45:30", and
            ' slot 7 stays "".
            If X_Tim_Am = False Then
                X_Log_Ins(5) = Trim(dtp_Data.Text)
                X_Log_Ins(6) = Trim(Lbl_H_L.Text & ":" & Lbl_M_L.Text & ":" & Lbl_S_L.Text)
            Else
                X_Log_Ins(5) = dtp_Data.Text
                X_Log_Ins(6) = X_Time_In
                X_Log_Ins(7) = X_Time_Utc
            End If
            X_Log_Ins(8) = Trim(cmb_Band_Hu.Text)
            X_Log_Ins(9) = Trim(cmb_Mod_Hu.Text)
            X_Log_Ins(10) = X_Cod_Use
            ' The frequency is the MHz box and the kHz box joined with a dot, so "14" and "200"
            ' give "14.200".
            X_Log_Ins(11) = Cmb_Mhz.Text & "." & Txt_Qrg_K.Text
            X_Log_Ins(12) = txt_Comm_Hu.Text
            X_Log_Ins(13) = Trim(Txt_Cou_Hu.Text)
            If X_Jolly = True Then
                X_Log_Ins(14) = "Y"
            Else
                X_Log_Ins(14) = "N"
            End If
            X_Log_Ins(15) = Trim(lbl_Pun_Hu.Text)
            X_Log_Ins(16) = Trim(Txt_Fl.Text)
            X_Log_Ins(17) = Trim(Txt_Loc_Hu.Text)
            ' Special_Day runs only when X_Spec_Day is set, just before slot 18 is marked "Y".
            If X_Spec_Day = True Then
                Special_Day(X_Year)
                X_Log_Ins(18) = "Y"
            Else
                X_Log_Ins(18) = "N"
            End If
            ' SSB, AM and FM take X_Pref_Us(2). Every other mode, including an empty box, takes
            ' X_Pref_Us(3).
            Select Case X_Log_Ins(9)
                Case "SSB", "AM", "FM"
                    X_Log_Ins(19) = X_Pref_Us(2)
                Case Else
                    X_Log_Ins(19) = X_Pref_Us(3)
            End Select
            X_Log_Ins(20) = Trim(Txt_Stat.Text)
            X_Log_Ins(21) = Trim(Txt_Cit.Text)
            X_Log_Ins(22) = Trim(Txt_Note.Text)
            X_Year_Log = CInt(dtp_Data.Text.Substring(6, 4))
            Dim V_Dat As Date
            V_Dat = CDate(dtp_Data.Text)
            X_Log_Ins(24) = V_Dat.DayOfYear.ToString
            X_Log_Ins(25) = "N"
            X_Log_Ins(26) = Trim(txt_Prog_ric_Hu.Text)
            X_Log_Ins(31) = ""
            X_Log_Ins(32) = ""
            X_Log_Ins(33) = Lbl_Cap.Text
            X_Log_Ins(34) = Lbl_Ema.Text
            X_Log_Ins(35) = lbl_Avv_Hu.Text
            ' Rimpiazza runs only in this branch and only after all slots are set, so the
            ' placeholders of the X_Ins_Null branch are stored exactly as written.
            Rimpiazza()
        End If
    End Sub
    ''' <summary>
    ''' Fills Cmb_Mhz and Txt_Qrg_K from the band row returned by the Crea_Sql(13) query. If several
    ''' rows come back, the last row's values win, and X_Qrg_Let(9) is never filled.
    ''' </summary>
    Private Sub Assegna_Band()
        ' Assegna Banda Hunter
        Dim X_Qrg_Let(10) As String
        Crea_Sql(13)
        X_Cmd = New SqlCeCommand(X_Sql(13), X_Con_Dbl)
        If X_Con_Dbl.State = ConnectionState.Closed Then X_Con_Dbl.Open()
        Dim X_Reader As SqlCeDataReader
        X_Reader = X_Cmd.ExecuteReader
        While X_Reader.Read
            X_Qrg_Let(0) = X_Reader("BAND_MHZ").ToString
            X_Qrg_Let(1) = X_Reader("CW_FREQ").ToString
            X_Qrg_Let(2) = X_Reader("SSB_FREQ").ToString
            X_Qrg_Let(3) = X_Reader("AM_FREQ").ToString
            X_Qrg_Let(4) = X_Reader("FM_FREQ").ToString
            X_Qrg_Let(5) = X_Reader("RTTY_FREQ").ToString
            X_Qrg_Let(6) = X_Reader("PSK_FREQ").ToString
            X_Qrg_Let(7) = X_Reader("FT4_FREQ").ToString
            X_Qrg_Let(8) = X_Reader("FT8_FREQ").ToString
            X_Qrg_Let(10) = X_Reader("MHZ_END").ToString
            X_Qrg_In = X_Reader("BAND_INI").ToString
            X_Qrg_End = X_Reader("BAND_OUT").ToString
        End While
        X_Reader.Close()
        ' The MHz list runs from BAND_MHZ to MHZ_END. It is a single item when the two are equal,
        ' includes both ends when the start is 28, and otherwise leaves the end out. So 28 and 29
        ' give "28" and "29", but 14 and 15 give only "14"; CInt throws if either value is not
        ' numeric.
        Cmb_Mhz.Items.Clear()
        Dim A1, A3, A4 As Integer
        ' 22/10/2015 ----------------------------
        If X_Qrg_Let(0) = X_Qrg_Let(10) Then
            Cmb_Mhz.Items.Add(X_Qrg_Let(0))
        Else
            If CInt(X_Qrg_Let(0)) = 28 Then
                A3 = CInt(X_Qrg_Let(0))
                A4 = CInt(X_Qrg_Let(10))
                For A1 = A3 To A4
                    Cmb_Mhz.Items.Add(A1.ToString)
                Next
            Else
                A3 = CInt(X_Qrg_Let(0))
                A4 = CInt(X_Qrg_Let(10)) - 1
                For A1 = A3 To A4
                    Cmb_Mhz.Items.Add(A1.ToString)
                Next
            End If
        End If
        ' The box shows the start MHz whatever list was built.
        Cmb_Mhz.Text = X_Qrg_Let(0)
        Sts_Q_Val.Text = X_Qrg_In & " - " & X_Qrg_End
        '---------Assegnazione Frequenza in KHz-----------------------
        Select Case Trim(cmb_Mod_Hu.Text)
            ' A mode not listed in this Select leaves Txt_Qrg_K with its previous text.
            Case "SSB"
                Txt_Qrg_K.Text = X_Qrg_Let(2)
            Case "AM"
                Txt_Qrg_K.Text = X_Qrg_Let(3)
            Case "FM"
                Txt_Qrg_K.Text = X_Qrg_Let(4)
            Case "CW"
                Txt_Qrg_K.Text = X_Qrg_Let(1)
            Case "RTTY"
                Txt_Qrg_K.Text = X_Qrg_Let(5)
            ' All three PSK modes share the PSK_FREQ value.
            Case "PSK31"
                Txt_Qrg_K.Text = X_Qrg_Let(6)
            Case "PSK64"
                Txt_Qrg_K.Text = X_Qrg_Let(6)
            Case "PSK125"
                Txt_Qrg_K.Text = X_Qrg_Let(6)
            Case "FT4"
                Txt_Qrg_K.Text = X_Qrg_Let(7)
            Case "FT8"
                Txt_Qrg_K.Text = X_Qrg_Let(8)
        End Select
    End Sub
    ''' <summary>
    ''' With X_Sc 1, the saved row in X_Row_Old is copied back into the form fields. With 2, the
    ''' activator for the current callsign is looked up and the row Id is passed to Frm_Mod_Log_Hu.
    ''' Any other value only sets the flag picture.
    ''' </summary>
    Private Sub Assegna_Old(ByVal X_Sc As Integer)
        ' Riassegna Qso cancellato dalla tabella e Assegna Realo in caso Modifica
        Select Case X_Sc
            Case 1
                Lbl_Pro.Text = X_Row_Old(0)
                txt_Cerc_Hu.Text = X_Row_Old(1)
                txt_Ope_Hu.Text = X_Row_Old(2)
                txt_Oy_Hu.Text = X_Row_Old(3)
                dtp_Data.Text = X_Row_Old(4)
                ' X_Row_Old(5) must have at least eight characters laid out as "HH:MM:SS";
                ' "09:45:30" gives "09", "45" and "30".
                Lbl_H_L.Text = X_Row_Old(5).Substring(0, 2)
                Lbl_M_L.Text = X_Row_Old(5).Substring(3, 2)
                Lbl_S_L.Text = X_Row_Old(5).Substring(6, 2)
                cmb_Band_Hu.Text = X_Row_Old(6)
                cmb_Mod_Hu.Text = X_Row_Old(7)
                Txt_Loc_Hu.Text = X_Row_Old(9)
                txt_Comm_Hu.Text = X_Row_Old(10)
                lbl_Pun_Hu.Text = X_Row_Old(13)
                lbl_ann_Hu.Text = X_Row_Old(14)
                Txt_Fl.Text = X_Row_Old(15)
                Dim Stringa1 As String()
                ' Only the part after the first dot goes to Txt_Qrg_K, so "14.200" gives "200". A
                ' value with no dot makes Stringa1(1) throw.
                Stringa1 = Split(X_Row_Old(16), ".")
                Txt_Qrg_K.Text = Stringa1(1)
                Txt_Note.Text = X_Row_Old(17)
                Txt_Qth.Text = X_Row_Old(18)
                ' X_Row_Old indexes do not follow X_Log_Ins; here the Id is read from 26 and the
                ' country from 20.
                Lbl_Id.Text = X_Row_Old(26)
                Txt_Cou_Hu.Text = X_Row_Old(20)
                Txt_Stat.Text = X_Row_Old(21)
                Txt_Cit.Text = X_Row_Old(22)
                txt_Prog_ric_Hu.Text = X_Row_Old(25)
            Case 2
                Control_Strok(txt_Cerc_Hu.Text)
                Dim X_Parti As String()
                X_Parti = Split(txt_Cerc_Hu.Text, "/")
                ' With no slash the whole trimmed call is used, with one slash the part before it,
                ' and with two the middle part, so "AB/CD1/P" gives "CD1".
                Select Case X_Stroke_Num
                    Case 0
                        X_Rice = Trim(txt_Cerc_Hu.Text)
                    Case 1
                        X_Rice = X_Parti(0)
                    Case 2
                        X_Rice = X_Parti(1)
                End Select
                Legge_Attiv()
                ' ---- cambiato assegnazione a Mod_Log ---
                Frm_Mod_Log_Hu.Lbl_Id.Text = X_Row_Old(26)
                ' Exit Sub skips the flag picture, which only case 1 and other X_Sc values reach.
                Exit Sub
        End Select
        ' The picture is the resource whose name is the flag code held in X_Row_Old(15).
        Pic_Hu.Image = My.Resources.ResourceManager.GetObject(X_Row_Old(15))
    End Sub
    ''' <summary>
    ''' Normalizes slots 0 to 25 of X_Log_Ins only; slots 26 to 35 are left as they are.
    ''' </summary>
    Private Sub Rimpiazza()
        ' Order matters. A vowel followed by an apostrophe becomes the accented vowel first, so
        ' "E' vero" becomes "È vero" before the space rules below can touch that apostrophe.
        For A = 0 To 25
            X_Log_Ins(A) = Replace(X_Log_Ins(A), "i'", "ì")
            X_Log_Ins(A) = Replace(X_Log_Ins(A), "e'", "è")
            X_Log_Ins(A) = Replace(X_Log_Ins(A), "o'", "ò")
            X_Log_Ins(A) = Replace(X_Log_Ins(A), "u'", "ù")
            X_Log_Ins(A) = Replace(X_Log_Ins(A), "a'", "à")
            X_Log_Ins(A) = Replace(X_Log_Ins(A), "I'", "Ì")
            X_Log_Ins(A) = Replace(X_Log_Ins(A), "E'", "È")
            X_Log_Ins(A) = Replace(X_Log_Ins(A), "O'", "Ò")
            X_Log_Ins(A) = Replace(X_Log_Ins(A), "U'", "Ù")
            X_Log_Ins(A) = Replace(X_Log_Ins(A), "A'", "À")
            ' The three-character pattern runs before the two-character ones, so "L ' ora", "L'
            ' ora" and "L 'ora" all end as "L'ora".
            X_Log_Ins(A) = Replace(X_Log_Ins(A), " ' ", "'")
            X_Log_Ins(A) = Replace(X_Log_Ins(A), "' ", "'")
            X_Log_Ins(A) = Replace(X_Log_Ins(A), " '", "'")
            ' Replace makes a single pass, so four spaces become two, not one.
            X_Log_Ins(A) = Replace(X_Log_Ins(A), "  ", " ")
        Next
    End Sub
    ''' <summary>
    ''' Checks the progressive number only when X_Code_Prog_Use is "Y". An empty box gives code 2
    ''' and stops. Otherwise a value of 0 gives code 1, except in FT8, where zero is accepted; CInt
    ''' throws on text that is not a number.
    ''' </summary>
    Private Sub Controllo_Errori_Qso()
        ' -----------------------------------------------------------
        X_Err_Num = 0
        X_Error = False

        If X_Code_Prog_Use = "Y" Then
            If txt_Prog_ric_Hu.TextLength() = 0 Then
                X_Error = True
                X_Err_Num = 2
                Exit Sub
            End If
            ' controllo che l'ultimo II operatore non sia uguale a zero
            If cmb_Mod_Hu.Text <> "FT8" Then
                If CInt(txt_Prog_ric_Hu.Text) = 0 Then
                    X_Error = True
                    X_Err_Num = 1
                Else
                End If
            Else
            End If
        Else
        End If
    End Sub
    ''' <summary>
    ''' Any row returned by the Crea_Sql(9) query marks a duplicate: X_Error and X_Dupe are set with
    ''' code 1, and X_Log_Num_Err holds LOG_QSO_PROG of the last row read. With no rows X_Err_Num
    ''' keeps its previous value, so it means something only when X_Error is True.
    ''' </summary>
    Public Sub Controllo_Log()
        X_Error = False
        X_Dupe = False
        Crea_Sql(9)
        ' Controllo se su tabella dei Log vi è stato già un log identico
        X_Cmd_C = New SqlCeCommand(X_Sql(9), X_Con_Dbl)
        If X_Con_Dbl.State = ConnectionState.Closed Then X_Con_Dbl.Open()
        Dim X_Reader As SqlCeDataReader
        X_Reader = X_Cmd_C.ExecuteReader
        While X_Reader.Read
            X_Error = True
            X_Err_Num = 1
            X_Log_Num_Err = CInt(X_Reader("LOG_QSO_PROG").ToString)
            X_Dupe = True
        End While
        X_Reader.Close()
    End Sub
    ''' <summary>
    ''' Matches PREF_ID exactly against the given text, passed as a parameter, with Nothing sent as
    ''' "". The last matching row fills country and state, and with no match both boxes keep their
    ''' text.
    ''' </summary>
    Private Sub Legge_Country(ByVal X_Ri As String)
        ' Legge Paese da Tabella DXCC x Hunter
        Dim X_Reader As SqlCeDataReader
        Dim X_Sql_He_DXCC As String = "SELECT * FROM TAB_DXCC WHERE PREF_ID = @PREF_ID"
        X_Cmd = New SqlCeCommand(X_Sql_He_DXCC, X_Con_Dbl)
        X_Cmd.Parameters.AddWithValue("@PREF_ID", If(X_Ri, ""))
        If X_Con_Dbl.State = ConnectionState.Closed Then X_Con_Dbl.Open()
        X_Reader = X_Cmd.ExecuteReader
        While X_Reader.Read
            Txt_Cou_Hu.Text = X_Reader("NAME").ToString
            Txt_Stat.Text = X_Reader("STATE").ToString
        End While
        X_Reader.Close()
        X_Cmd.Dispose()
    End Sub
    ''' <summary>
    ''' X_Error is set True before the query and cleared for each row read, so it stays True only
    ''' when the Crea_Sql(1) query returns nothing. The last row's values fill the form, and X_At_Ok
    ''' is only ever set True here.
    ''' </summary>
    Public Sub Legge_Attiv()
        ' recupera dati da Tabella Anagrafica Attivatori
        X_Error = True
        Crea_Sql(1)
        X_Cmd = New SqlCeCommand(X_Sql(1), X_Con_Dbl)
        If X_Con_Dbl.State = ConnectionState.Closed Then X_Con_Dbl.Open()
        Dim X_Reader As SqlCeDataReader
        X_Reader = X_Cmd.ExecuteReader
        While X_Reader.Read
            txt_Oy_Hu.Text = X_Reader("GEN_MF").ToString
            txt_Ope_Hu.Text = X_Reader("OPER").ToString
            Txt_Cou_Hu.Text = X_Reader("COUNTRY").ToString
            Txt_Fl.Text = X_Reader("FLAG_CODE").ToString
            X_Flag = X_Reader("FLAG_CODE").ToString
            Txt_Stat.Text = X_Reader("STATE").ToString
            Txt_Loc_Hu.Text = X_Reader("LOCATOR").ToString
            Lbl_Ema.Text = X_Reader("EMAIL_ATT").ToString
            Lbl_Cap.Text = X_Reader("CAP").ToString
            Txt_Cit.Text = X_Reader("CITY").ToString
            Txt_Qth.Text = X_Reader("INDIR").ToString
            Txt_Pv_Re.Text = X_Reader("PROV_SIG").ToString
            Lbl_Prg_YN.Text = X_Reader("CODE_PROG").ToString
            X_Code_Prog_Use = X_Reader("CODE_PROG").ToString
            Lbl_Cod_St.Text = X_Reader("CODE_ATTIV").ToString
            ' CInt throws if CODE_ATTIV is not numeric.
            X_Cod_Point = CInt(X_Reader("CODE_ATTIV").ToString)
            X_Error = False
            X_At_Ok = True
        End While
        X_Reader.Close()
        ' With no row, X_Code_Prog_Use keeps whatever an earlier lookup left. "N" forces the
        ' progressive to "0" and disables its box, and Controllo_Errori_Qso checks nothing unless
        ' the value is "Y".
        If X_Code_Prog_Use = "N" Then
            txt_Prog_ric_Hu.Text = "0"
            txt_Prog_ric_Hu.Enabled = False
        End If
    End Sub
End Class
