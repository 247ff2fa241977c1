' Fills the form's captions from localized resources, builds a contact record from the entry
' fields, reloads those fields from a stored row, and fills the mode, band and country lists from
' the database. Every localized text comes from a resource key made of "String" plus a base number
' plus X_Lang_Value, so one offset switches the whole set. Assegna_Value writes the shared array
' X_Log_Ins and, for a normal contact, ends by calling Rimpiazza. Assegna_Flag and Carica_Cmb
' reuse X_Cmd and X_Con_Dbg, open the connection only when it is closed, and leave it open
' afterwards.
Imports System.Data.SqlServerCe
Partial Public Class Frm_Log_Att
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets the window title, labels, buttons, status items and menu items. Str turns a positive
    ''' number into text with a leading blank, so Trim is needed: with X_Lang_Value 0, Str(44) gives
    ''' " 44" and the key becomes "String44".
    ''' </summary>
    Private Sub Assegna_Stringhe()
        Dim X_Tit_Agg As String
        ' The title is two resource strings followed by X_Agg_Num, all joined by single spaces.
        X_Tit_Agg = "Log " & My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(44 + X_Lang_Value))) & " " & My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(162 + X_Lang_Value))) & " " & X_Agg_Num
        Me.Text = X_Tit_Agg
        lbl_Titolo.Text = "Log by : " & X_Call_Use & " " & X_Ope_Use & " " & My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(44 + X_Lang_Value)))
        ' The first status item shows a different resource text depending on X_Log_Cart_Use.
        If X_Log_Cart_Use = True Then
            Sts_Sp_01.Text = "Log " & My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(194 + X_Lang_Value)))
        Else
            Sts_Sp_01.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(363 + X_Lang_Value)))
        End If

        Sts_Tcl.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(219 + X_Lang_Value)))
        lbl_Avvisa.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(50 + X_Lang_Value)))
        lbl_Prg.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(34 + X_Lang_Value)))
        lbl_P.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(220 + X_Lang_Value)))
        lbl_Band.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(77 + X_Lang_Value)))
        lbl_Mod.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(76 + X_Lang_Value)))
        lbl_Ope.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(102 + X_Lang_Value)))
        Lbl_Cit.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(86 + X_Lang_Value)))
        Lbl_St.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(221 + X_Lang_Value)))
        Lbl_Not.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(43 + X_Lang_Value)))
        lbl_Time.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(223 + X_Lang_Value)))
        Lbl_D.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(222 + X_Lang_Value)))
        Lbl_Com.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(75 + X_Lang_Value)))
        lbl_Avvisa.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(50 + X_Lang_Value)))
        Btn_Ann.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(135 + X_Lang_Value)))
        Btn_Insert.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(52 + X_Lang_Value)))
        Btn_Modi.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(73 + X_Lang_Value)))
        btn_Clea.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(29 + X_Lang_Value)))
        Btn_Del_Last.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(72 + X_Lang_Value)))
        btn_fine.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(6 + X_Lang_Value)))
        btn_Sav.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(16 + X_Lang_Value)))
        tsm_Uti.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(10 + X_Lang_Value)))
        Tsm_Sugg_Call.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(213 + X_Lang_Value)))
        Tsm_Guida.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(224 + X_Lang_Value)))
        Tsm_Regol.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(225 + X_Lang_Value)))
        tsm_Esci.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(6 + X_Lang_Value)))

    End Sub
    ''' <summary>
    ''' X_Flag starts as "I" on every call and changes only when the callsign box holds 1 to 3
    ''' characters. In that case the flag picture is chosen from the query result.
    ''' </summary>
    Private Sub Assegna_Flag()
        Dim X_Sw_N As Boolean
        Dim Nu_Re As Int32
        X_Flag = "I"
        Dim Flags(10) As String
        ' Both sides are always evaluated because And does not short-circuit. "IK1" (length 3)
        ' passes, while "IK1ABC" (length 6) and an empty box do not.
        X_Sw_N = txt_Rice.TextLength > 0 And txt_Rice.TextLength < 4
        If X_Sw_N = True Then
            X_Flag = Trim(txt_Rice.Text)
            Dim X_Reader As SqlCeDataReader
            Dim i As Int32

            ' Crea_Sql(7) must run before the command is built, so that X_Sql(7) holds the text to
            ' execute.
            Crea_Sql(7)
            X_Cmd = New SqlCeCommand(X_Sql(7), X_Con_Dbg)
            If X_Con_Dbg.State = ConnectionState.Closed Then
                X_Con_Dbg.Open()
            End If
            X_Reader = X_Cmd.ExecuteReader
            i = 0
            ' Each returned FLAG value goes into the next slot of Flags, which has slots 0 to 10,
            ' and i ends as the row count.
            Do While X_Reader.Read
                Flags(i) = X_Reader("FLAG").ToString
                i += 1
            Loop
            X_Reader.Close()
            ' With no match, the resource name "_248" is used in place of a flag name.
            If i = 0 Then
                Flags(0) = "_248"
            End If
            ' When two or more rows match, the prefix is ambiguous, so the _248 image is shown.
            ' Exactly one row shows the resource named by that row's flag.
            If i > 1 Then
                Pic_Flag_Qso.Image = My.Resources.Resources._248
            Else
                Pic_Flag_Qso.Image = My.Resources.Resources.ResourceManager.GetObject(Flags(0))
            End If

        End If

        ' InStr is 1-based and returns 0 when there is no backslash. "AB\C" gives 3, and that
        ' number is written into the comment box.
        X_Cer_Call = Trim(txt_Rice.Text)

        Nu_Re = 0
        Nu_Re = InStr(X_Cer_Call, "\")
        txt_Comm.Text = Nu_Re.ToString
    End Sub
    ''' <summary>
    ''' Clears slots 0 to 50 of X_Log_Ins and 0 to 15 of X_Agg_Book so that nothing from the
    ''' previous record carries over. Slots the placeholder branch does not set, such as 39, 40, 42
    ''' to 44, 47 and 48, therefore stay empty.
    ''' </summary>
    Private Sub Assegna_Value()

        For i = 0 To 50
            X_Log_Ins(i) = ""
        Next
        For i = 0 To 15
            X_Agg_Book(i) = ""
        Next

        ' The placeholder record fills the same index layout as a normal contact, with "Del" and
        ' "XXX" in the station fields, and leaves by Exit Sub, so Rimpiazza never runs for it.
        If X_Ins_Null = True Then
            X_Log_Ins(0) = lbl_Pro.Text
            X_Log_Ins(1) = "Del"
            X_Log_Ins(2) = "Del"
            X_Log_Ins(3) = "O"
            X_Log_Ins(4) = "Del"
            ' In UTC mode, the placeholder leaves slot 7 empty. Otherwise slots 6 and 7 hold the
            ' entry time and the UTC time.
            If X_Tim_Am = True Then
                X_Log_Ins(5) = X_Data_Utc
                X_Log_Ins(6) = X_Time_Utc
            Else
                X_Log_Ins(5) = Dtp_Data_L.Text
                X_Log_Ins(6) = X_Time_In
                X_Log_Ins(7) = X_Time_Utc
            End If
            X_Log_Ins(8) = "000"
            X_Log_Ins(9) = "XXX"
            X_Log_Ins(10) = X_Cod_U_Desc
            X_Log_Ins(11) = X_Log_Num_Use.ToString
            X_Log_Ins(12) = "1"
            X_Log_Ins(13) = txt_Comm.Text
            X_Log_Ins(14) = "JNxxxx"
            X_Log_Ins(15) = "N"
            X_Log_Ins(16) = "N"
            X_Log_Ins(17) = "Y"
            X_Log_Ins(18) = "0"
            X_Log_Ins(19) = X_Call_Use
            X_Log_Ins(20) = X_Ope_Use
            X_Log_Ins(21) = X_Gen_Use
            X_Log_Ins(22) = X_Country_Use
            X_Log_Ins(23) = "Del"
            X_Log_Ins(24) = "0.000"
            X_Log_Ins(25) = " "
            X_Log_Ins(26) = "_248"
            X_Log_Ins(27) = X_Prog_Send
            ' The date text is expected in dd/MM/yyyy form, so characters 6 to 9 are the
            ' four-digit year.
            X_Log_Ins(28) = Dtp_Data_L.Text.Substring(6, 4)
            X_Log_Ins(29) = X_Call_Resp
            X_Log_Ins(30) = X_Ope_Resp
            X_Log_Ins(31) = X_Gen_Resp
            X_Log_Ins(32) = "000"
            X_Log_Ins(33) = "000"
            X_Log_Ins(34) = X_Cod_Use
            ' The date text is parsed with the current culture, and DayOfYear gives a number from
            ' 1 to 366.
            X_Log_Ins(35) = (CType(Dtp_Data_L.Text, Date)).DayOfYear.ToString
            X_Log_Ins(36) = "Del"
            X_Log_Ins(37) = "Del"
            X_Log_Ins(38) = "X"
            X_Log_Ins(41) = "0"
            X_Log_Ins(45) = X_Locat_Use
            X_Log_Ins(46) = "0"
            X_Log_Ins(49) = Lbl_Tcod_In.Text
            X_Log_Ins(50) = Lbl_Tcod_Ou.Text
            ' The log year is taken from the same four characters already stored in slot 28.
            X_Year_Log = CType(X_Log_Ins(28), Int32)
            Exit Sub
        End If

        ' An empty operator name is replaced by a resource text and the FM field is set to "O", so
        ' slots 2 and 3 are never blank.
        If txt_Oper.TextLength = 0 Then
            txt_Oper.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(209 + X_Lang_Value)))
            txt_FM.Text = "O"
        End If
        X_Log_Ins(1) = txt_Rice.Text
        X_Log_Ins(2) = txt_Oper.Text
        X_Log_Ins(4) = txt_Qth.Text
        X_Log_Ins(3) = txt_FM.Text
        If X_Tim_Am = True Then
            X_Log_Ins(5) = Trim(Dtp_Data_L.Text)
            ' The time is built from the hour, minute and second labels. Slot 7 repeats the hour
            ' and minute with the seconds forced to 59, so labels 14, 05 and 30 give "14:05:30"
            ' and "14:05:59".
            X_Log_Ins(6) = Trim(Lbl_H_L.Text & ":" & Lbl_M_L.Text & ":" & Lbl_S_L.Text)
            X_Log_Ins(7) = Trim(Lbl_H_L.Text & ":" & Lbl_M_L.Text & ":" & "59")
        Else
            X_Log_Ins(5) = Dtp_Data_L.Text
            X_Log_Ins(6) = X_Time_In
            X_Log_Ins(7) = X_Time_Utc
        End If

        X_Log_Ins(8) = Trim(cmb_Banda.Text)
        X_Log_Ins(9) = Trim(cmb_Mod.Text)
        X_Log_Ins(10) = X_Cod_U_Desc
        X_Log_Ins(0) = lbl_Pro.Text
        X_Log_Ins(11) = X_Log_Num_Use.ToString
        X_Log_Ins(12) = "1"
        X_Log_Ins(13) = txt_Comm.Text
        X_Log_Ins(14) = Trim(Txt_Locat.Text)
        ' Slot 15 records X_Jolly as "Y" or "N".
        If X_Jolly = True Then
            X_Log_Ins(15) = "Y"
        Else
            X_Log_Ins(15) = "N"
        End If
        X_Log_Ins(16) = "N"
        X_Log_Ins(17) = "N"
        X_Log_Ins(18) = Trim(lbl_Pun.Text)
        X_Log_Ins(19) = X_Call_Use
        X_Log_Ins(20) = X_Ope_Use
        X_Log_Ins(21) = X_Gen_Use
        X_Log_Ins(22) = X_Country_Use
        X_Log_Ins(23) = Trim(Cmb_Coun.Text)
        ' Frequency is stored as MHz and kHz joined by a dot: "14" and "250" give "14.250".
        ' Assegna_Old splits it back at the same dot.
        X_Log_Ins(24) = Cmb_Mhz.Text & "." & Txt_Qrg_K.Text
        X_Log_Ins(25) = Trim(Txt_Note.Text)
        X_Log_Ins(26) = Trim(Lbl_Flag.Text)
        X_Log_Ins(27) = X_Prog_Send
        X_Log_Ins(28) = Dtp_Data_L.Text.Substring(6, 4)
        X_Log_Ins(29) = X_Call_Resp
        X_Log_Ins(30) = X_Ope_Resp
        X_Log_Ins(31) = X_Gen_Resp
        Dim X_Switch As Int32
        ' For SSB, AM and FM, both slots 32 and 33 take X_Imp_Data(0); every other mode takes
        ' X_Imp_Data(1).
        Select Case X_Log_Ins(9)
            Case "SSB", "AM"
                X_Switch = 1
            Case "FM"
                X_Switch = 1
            Case Else
                X_Switch = 0
        End Select
        If X_Switch = 1 Then
            X_Log_Ins(32) = X_Imp_Data(0)
            X_Log_Ins(33) = X_Imp_Data(0)
        Else
            X_Log_Ins(32) = X_Imp_Data(1)
            X_Log_Ins(33) = X_Imp_Data(1)
        End If
        X_Log_Ins(34) = X_Cod_Use
        X_Log_Ins(35) = (CType(Dtp_Data_L.Text, Date)).DayOfYear.ToString
        X_Log_Ins(36) = Trim(Txt_Stat.Text)
        X_Log_Ins(37) = Trim(Txt_Cit.Text)
        X_Log_Ins(38) = "X"
        X_Log_Ins(39) = Lbl_Cap.Text
        ' Slot 40 is derived from the callsign in slot 1 by Cal_Prefix.
        X_Log_Ins(40) = Cal_Prefix(X_Log_Ins(1))
        X_Log_Ins(41) = Lbl_Region.Text
        X_Log_Ins(42) = Lbl_Qrb.Text
        X_Log_Ins(43) = Lbl_Cqz.Text
        X_Log_Ins(44) = Lbl_Itz.Text
        X_Log_Ins(45) = X_Locat_Use
        X_Log_Ins(46) = Lbl_Dxcc_Cod.Text
        X_Log_Ins(47) = Lbl_Pvs.Text
        X_Log_Ins(48) = Lbl_Ema.Text
        X_Log_Ins(49) = Lbl_Tcod_In.Text
        X_Log_Ins(50) = Lbl_Tcod_Ou.Text
        ' CType throws if the four year characters are not numeric.
        X_Year_Log = CType(Dtp_Data_L.Text.Substring(6, 4), Int32)
        ' Rimpiazza runs only after all slots are filled, and only for a normal contact.
        Rimpiazza()
    End Sub
    ''' <summary>
    ''' With X_Sc equal to 1, the stored row is copied into the entry controls and the flag image is
    ''' set. With 2, only Lbl_Id on Frm_Mod_Log is set, and the method returns before the image
    ''' step. Any other value skips the Select and only sets the image.
    ''' </summary>
    Private Sub Assegna_Old(ByVal X_Sc As Int32)
        Dim X_Oper() As String
        Select Case X_Sc
            Case 1
                lbl_Pro.Text = X_Row_Old(0)
                txt_Rice.Text = X_Row_Old(1)
                txt_Oper.Text = X_Row_Old(2)
                txt_FM.Text = X_Row_Old(3)
                Dtp_Data_L.Text = X_Row_Old(4)
                ' Slot 5 is cut at fixed positions 0, 3 and 6, so it must be in hh:mm:ss form.
                Lbl_H_L.Text = X_Row_Old(5).Substring(0, 2)
                Lbl_M_L.Text = X_Row_Old(5).Substring(3, 2)
                Lbl_S_L.Text = X_Row_Old(5).Substring(6, 2)
                cmb_Banda.Text = X_Row_Old(6)
                cmb_Mod.Text = X_Row_Old(7)
                Cmb_Mhz.Text = X_Row_Old(8)
                Txt_Locat.Text = X_Row_Old(9)
                txt_Comm.Text = X_Row_Old(10)
                lbl_Pun.Text = X_Row_Old(13)
                Txt_Annul.Text = X_Row_Old(14)
                Lbl_Flag.Text = X_Row_Old(15)
                ' Slot 16 holds the "MHz.kHz" text written by Assegna_Value. "14.250" becomes "14"
                ' and "250", replacing the MHz value set from slot 8.
                X_Oper = Split(X_Row_Old(16), ".")
                Cmb_Mhz.Text = X_Oper(0)
                Txt_Qrg_K.Text = X_Oper(1)
                Txt_Note.Text = X_Row_Old(17)
                txt_Qth.Text = X_Row_Old(18)
                Lbl_Id.Text = X_Row_Old(19)
                If X_Row_Old(20) = "Y" Then
                Else
                End If
                Cmb_Coun.Text = X_Row_Old(21)
                Txt_Stat.Text = X_Row_Old(22)
                Txt_Cit.Text = X_Row_Old(23)
                Lbl_Day.Text = X_Row_Old(24)
            Case 2
                Frm_Mod_Log.Lbl_Id.Text = X_Row_Old(19)
                Exit Sub
        End Select
        ' The flag picture is the resource whose name is stored in slot 15.
        Pic_Flag_Qso.Image = My.Resources.Resources.ResourceManager.GetObject(X_Row_Old(15))
    End Sub
    ''' <summary>
    ''' Empties the mode and band lists and presets their text to the user preferences X_Pref_Us(5)
    ''' and X_Pref_Us(4). DoEvents lets the form repaint before the queries run.
    ''' </summary>
    Private Sub Carica_Cmb()
        Dim X_Reader As SqlCeDataReader
        Dim X_Reader_B As SqlCeDataReader
        Dim X_Reader_M As SqlCeDataReader

        cmb_Mod.Items.Clear()
        cmb_Mod.Text = X_Pref_Us(5)

        cmb_Banda.Items.Clear()
        cmb_Banda.Text = X_Pref_Us(4)
        System.Windows.Forms.Application.DoEvents()

        ' The three queries run in order: modes, then bands, then countries. Each reader is closed
        ' before the next command runs on the same connection.
        Crea_Sql(5)
        X_Cmd = New SqlCeCommand(X_Sql(5), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        X_Reader_M = X_Cmd.ExecuteReader
        Do While X_Reader_M.Read
            cmb_Mod.Items.Add(X_Reader_M("MODE").ToString)
        Loop
        X_Reader_M.Close()
        Crea_Sql(6)
        X_Cmd = New SqlCeCommand(X_Sql(6), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        X_Reader_B = X_Cmd.ExecuteReader
        Do While X_Reader_B.Read
            cmb_Banda.Items.Add(X_Reader_B("BANDA").ToString)
        Loop
        X_Reader_B.Close()
        Crea_Sql(17)
        X_Cmd = New SqlCeCommand(X_Sql(17), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        X_Reader = X_Cmd.ExecuteReader
        Do While X_Reader.Read
            ' Country names are appended to the items already in Cmb_Coun, because that list is
            ' not cleared here.
            Cmb_Coun.Items.Add(X_Reader("NAME").ToString)
        Loop
        X_Reader.Close()

    End Sub
End Class
