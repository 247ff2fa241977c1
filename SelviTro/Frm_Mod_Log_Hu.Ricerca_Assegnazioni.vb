' Runs the station search for this form, fills the band and frequency fields, and moves one record
' between the shared arrays X_Old_Mod and X_New_Mod and the controls. btn_Fin_Click chains
' Legge_Attiv, Carica_Punti and Controllo_Log, and reads the X_Error and X_Dupe flags they leave
' behind to decide whether saving is allowed. Assegna_Band and Assegna_Old_Val read the SQL CE
' database through the shared connection X_Con_Dbg and command X_Cmd_C, using query text that
' Crea_Sql puts into X_Sql. Assegna_Old_Val loads controls from X_Old_Mod, Assegna_New_Value
' writes them back into X_New_Mod at the same indexes, and X_Mod_Na names each index. UI text
' comes from resource keys built from a base number plus X_Lang_Value.
Imports System.Data.SqlServerCe
Partial Public Class Frm_Mod_Log_Hu
    Inherits System.Windows.Forms.Form

    Private Sub btn_Fin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Fin.Click
        ' A search shorter than three characters is ignored silently, and the warning label and
        ' controls stay as they were.
        If txt_Rice.TextLength < 3 Then Exit Sub
        lbl_Avvisa.Text = ""
        lbl_Avvisa.BackColor = Color.White
        lbl_Avvisa.ForeColor = Color.Blue
        ' Splitting on "/" lets a call with a suffix be searched by either part: "ABC/P" gives
        ' {"ABC", "P"}, and text without a slash gives a one-element array.
        Dim Stringa_Temp() As String = Split(txt_Rice.Text, "/")

        ' X_Stroke_Num picks the search key: 0 uses the whole trimmed text, 1 the part before the
        ' slash and 2 the part after it. Any other value leaves X_Rice as it was.
        Select Case X_Stroke_Num
            Case 0
                X_Rice = Trim(txt_Rice.Text)
            Case 1
                X_Rice = Stringa_Temp(0)
            Case 2
                X_Rice = Stringa_Temp(1)
        End Select

        ' Everything below runs only when X_At_Ok is 0, and a successful search sets it back to 0.
        If X_At_Ok = 0 Then

            Legge_Attiv()


            ' Carica_Punti runs here even when the first lookup has set X_Error, and it runs again
            ' after the retry below.
            Carica_Punti()

            ' When the first lookup sets X_Error and X_Stroke_Num is 1, the lookup is run again
            ' with the part after the slash; a station found then goes on to the duplicate check.
            If X_Error = True Then
                If X_Stroke_Num = 1 Then
                    X_Rice = Stringa_Temp(1)
                End If
                Legge_Attiv()
                If X_Error = True Then
                    Dim Messaggio As String
                    ' Key example: with X_Lang_Value 0 this gives "String299". Str puts a leading
                    ' space before a positive number, and Trim removes it.
                    Messaggio = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(299 + X_Lang_Value)))

                    lbl_Avvisa.BackColor = Color.Yellow
                    lbl_Avvisa.ForeColor = Color.Red
                    lbl_Avvisa.Text = Messaggio
                    lbl_Avvisa.Visible = True
                    ' Leaving here does not change the save button and keeps the search box as it
                    ' was, so another key can be tried.
                    Exit Sub
                End If
                Carica_Punti()
            Else
                Carica_Punti()
            End If
            ' The duplicate result is read through X_Dupe, and X_Log_Num_Err is appended to the
            ' warning text.
            Controllo_Log()
            If X_Dupe = True Then
                btn_Sav.Enabled = False
                lbl_Avvisa.BackColor = Color.Yellow
                lbl_Avvisa.ForeColor = Color.Red
                ' The resource strings at offsets 110 and 111 are joined by a carriage return, and
                ' the number in X_Log_Num_Err follows after a space.
                lbl_Avvisa.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(110 + X_Lang_Value))) & Chr(13) & My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(111 + X_Lang_Value))) & " " & X_Log_Num_Err
                lbl_Avvisa.Visible = True
                ' On a duplicate, search and save are both disabled, so only the clear button,
                ' which gets focus, leads on.
                txt_Rice.Enabled = False
                btn_Fin.Enabled = False
                btn_Clea.Focus()
            Else
                ' "Y" colours the label red and any other value colours it black. Focus goes to
                ' save only for "N" and goes to the progressive field for every other value, "Y"
                ' included.
                If X_Code_Prog_Use = "Y" Then
                    lbl_Prog_Hu.ForeColor = Color.Red
                Else
                    lbl_Prog_Hu.ForeColor = Color.Black
                End If
                btn_Sav.Enabled = True
                btn_Fin.Enabled = False
                txt_Rice.Enabled = False
                ' The comment box is prefilled from X_Pref_Us(9) each time a search succeeds.
                Txt_Comm.Text = X_Pref_Us(9)
                Txt_Note.ReadOnly = False
                txt_Prog_ric_Hu.ReadOnly = False
                X_At_Ok = 0
                If X_Code_Prog_Use = "N" Then
                    btn_Sav.Focus()
                Else
                    txt_Prog_ric_Hu.Focus()
                End If
            End If
        End If
    End Sub

    Private Sub Assegna_Img()
        Me.btn_fine.Image = My.Resources.Resources.Exit_07
        Me.btn_Clea.Image = My.Resources.Resources.del_01
        Me.btn_Sav.Image = My.Resources.Resources.Save_01
        Me.btn_Fin.Image = My.Resources.Resources.Find_01
    End Sub
    ''' <summary>
    ''' Each caption is looked up as "String" plus a base number plus X_Lang_Value, so base 50 with
    ''' X_Lang_Value 0 gives "String50". ResourceManager.GetString returns Nothing for an unknown
    ''' key.
    ''' </summary>
    Private Sub Assegna_Stringhe()
        lbl_Avvisa.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(50 + X_Lang_Value)))
        lbl_Prog_Hu.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(34 + X_Lang_Value)))
        lbl_Band.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(77 + X_Lang_Value)))
        lbl_Mod.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(76 + X_Lang_Value)))
        Lbl_Com.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(75 + X_Lang_Value)))
        lbl_P.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(220 + X_Lang_Value)))
        Lbl_Ci.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(86 + X_Lang_Value)))
        Lbl_St.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(221 + X_Lang_Value)))
        lbl_Ope.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(102 + X_Lang_Value)))
        Lbl_N.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(43 + X_Lang_Value)))
        btn_Clea.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(29 + X_Lang_Value)))
        btn_fine.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(6 + X_Lang_Value)))
        Lbl_Tip_Class.Text = X_Cod_Use
    End Sub

    Private Sub Assegna_Band()
        Dim Ric As SqlCeDataReader
        ' Slots 0 to 8 and slot 10 hold one band row, and slot 9 is not filled.
        Dim Band_Riga(10) As String
        Dim Conta As Integer

        Crea_Sql(13)
        X_Cmd_C = New SqlCeCommand(X_Sql(13), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        Ric = X_Cmd_C.ExecuteReader
        ' Each row overwrites the same slots and X_Qrg_In/X_Qrg_End, so when there are several
        ' rows only the last row's values are used below.
        Do While Ric.Read
            Band_Riga(0) = Ric.Item("BAND_MHZ").ToString
            Band_Riga(1) = Ric.Item("CW_FREQ").ToString
            Band_Riga(2) = Ric.Item("SSB_FREQ").ToString
            Band_Riga(3) = Ric.Item("AM_FREQ").ToString
            Band_Riga(4) = Ric.Item("FM_FREQ").ToString
            Band_Riga(5) = Ric.Item("RTTY_FREQ").ToString
            Band_Riga(6) = Ric.Item("PSK_FREQ").ToString
            Band_Riga(7) = Ric.Item("FT4_FREQ").ToString
            Band_Riga(8) = Ric.Item("FT8_FREQ").ToString
            Band_Riga(10) = Ric.Item("MHZ_END").ToString
            X_Qrg_In = Ric.Item("BAND_INI").ToString
            X_Qrg_End = Ric.Item("BAND_OUT").ToString

        Loop
        Ric.Close()

        Cmb_Mhz.Items.Clear()
        ' There is one entry when start and end MHz match. When the start is 28 the list runs from
        ' start to end inclusive, and otherwise it runs to end minus one. So 28 to 29 lists 28 and
        ' 29, while 14 to 15 lists only 14.
        If Band_Riga(0) = Band_Riga(10) Then
            Cmb_Mhz.Items.Add(Band_Riga(0))
        Else
            If CInt(Band_Riga(0)) = 28 Then
                For Conta = CInt(Band_Riga(0)) To CInt(Band_Riga(10))
                    Cmb_Mhz.Items.Add(Conta.ToString)
                Next
            Else
                For Conta = CInt(Band_Riga(0)) To CInt(Band_Riga(10)) - 1
                    Cmb_Mhz.Items.Add(Conta.ToString)
                Next
            End If
        End If

        ' The selected MHz defaults to the band start, and the status bar of Frm_Log_Hunt shows
        ' the band limits as "start - end".
        Cmb_Mhz.Text = Band_Riga(0)
        My.Forms.Frm_Log_Hunt.Sts_Q_Val.Text = X_Qrg_In & " - " & X_Qrg_End

        ' The kHz field takes the default frequency column for the mode. PSK31, PSK64 and PSK125
        ' all use PSK_FREQ, and a mode not listed leaves Txt_Qrg_K unchanged.
        Select Case Trim(cmb_Mod_Hu.Text)
            Case "SSB"
                Txt_Qrg_K.Text = Band_Riga(2)
            Case "AM"
                Txt_Qrg_K.Text = Band_Riga(3)
            Case "FM"
                Txt_Qrg_K.Text = Band_Riga(4)
            Case "CW"
                Txt_Qrg_K.Text = Band_Riga(1)
            Case "RTTY"
                Txt_Qrg_K.Text = Band_Riga(5)
            Case "PSK31"
                Txt_Qrg_K.Text = Band_Riga(6)
            Case "PSK64"
                Txt_Qrg_K.Text = Band_Riga(6)
            Case "PSK125"
                Txt_Qrg_K.Text = Band_Riga(6)
            Case "FT4"
                Txt_Qrg_K.Text = Band_Riga(7)
            Case "FT8"
                Txt_Qrg_K.Text = Band_Riga(8)
        End Select
    End Sub

    Private Sub Assegna_Old_Val()
        Dim Stringa_Temp() As String
        Dim Prefix_Ok As Integer
        Dim Ric_Dxb_Name As SqlCeDataReader
        ' The list is filled again below, so a reload neither doubles it nor picks a country.
        Cmb_Coun.Items.Clear()
        'mod-2020-11
        lbl_Pro.Text = X_Old_Mod(7)
        'fine mod
        Lbl_Call.Text = X_Old_Mod(0)
        txt_Oper.Text = X_Old_Mod(1)
        txt_FM.Text = X_Old_Mod(2)
        txt_Prog_ric_Hu.Text = X_Old_Mod(32)

        Dtp_Data_M.Text = X_Old_Mod(3)
        ' Field 16 is read as a fixed HH:MM:SS layout, so "14:05:33" gives 14, 05 and 33. A string
        ' shorter than eight characters throws from Substring.
        Lbl_H_L.Text = X_Old_Mod(16).Substring(0, 2)
        Lbl_M_L.Text = X_Old_Mod(16).Substring(3, 2)
        Lbl_S_L.Text = X_Old_Mod(16).Substring(6, 2)
        cmb_Banda.Text = X_Old_Mod(5)
        cmb_Mod_Hu.Text = X_Old_Mod(4)
        Txt_Locat.Text = X_Old_Mod(8)
        Txt_Annul.Text = X_Old_Mod(17)
        ' X_Riprist is True only when field 17 is exactly "Y", so "y" or "Y " count as False.
        If X_Old_Mod(17) = "Y" Then
            X_Riprist = True
        Else
            X_Riprist = False
        End If
        Lbl_Flag.Text = X_Old_Mod(14)
        ' Field 12 holds MHz and kHz joined by a dot. "14.074" fills 14 and 074, and
        ' Assegna_New_Value joins them back.
        Stringa_Temp = Split(X_Old_Mod(12), ".")

        Cmb_Mhz.Text = Stringa_Temp(0)
        Txt_Qrg_K.Text = Stringa_Temp(1)

        Txt_Note.Text = X_Old_Mod(13)
        txt_Qth.Text = X_Old_Mod(18)
        Lbl_Sp_Day.Text = X_Old_Mod(10)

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
        ' An empty score is replaced by 0, so Lbl_Scor shows "0".
        If X_Score_Log = "" Then
            X_Score_Log = 0
        End If
        Lbl_Scor.Text = Trim(Str(X_Score_Log))
        ' The picture is the resource named by the flag text in field 14. GetObject returns
        ' Nothing for an unknown name, which leaves the picture empty.
        Pic_Qso.Image = My.Resources.Resources.ResourceManager.GetObject(X_Old_Mod(14))
        Dim Long_Call As Integer
        Dim Conta_K As Integer
        Long_Call = X_Old_Mod(0).Length
        Conta_K = 0
        ' The progressive field stays editable unless X_Code_Prog_Use is exactly "N".
        If X_Code_Prog_Use = "N" Then
            txt_Prog_ric_Hu.Enabled = False
        Else
            txt_Prog_ric_Hu.Enabled = True
        End If
        ' Tries the prefixes of the callsign from the whole call down to its first character and
        ' stops at the first one that returns rows. A 5-character call tries lengths 5, 4, 3, 2
        ' and 1, while an empty call skips the loop.
        For Prefix_Ok = Long_Call To 1 Step -1
            X_Prefix = X_Old_Mod(0).Substring(0, Prefix_Ok)

            ' X_Prefix is set for each length before Crea_Sql(17) builds the query text that the
            ' command below runs.
            Crea_Sql(17)


            X_Cmd_C = New SqlCeCommand(X_Sql(17), X_Con_Dbg)
            If X_Con_Dbg.State = ConnectionState.Closed Then
                X_Con_Dbg.Open()
            End If
            Ric_Dxb_Name = X_Cmd_C.ExecuteReader
            Do While Ric_Dxb_Name.Read
                ' Conta_K counts the country names added, so the first prefix length that yields
                ' any row ends the loop.
                Conta_K = Conta_K + 1
                Cmb_Coun.Items.Add(Ric_Dxb_Name.Item("NAME").ToString)

            Loop
            ' The connection is closed after each prefix and reopened on the next pass by the
            ' state check above.
            X_Con_Dbg.Close()
            If Conta_K > 0 Then
                Exit For
            End If

        Next

    End Sub


    ''' <summary>
    ''' Field indexes mirror Assegna_Old_Val, so each control goes back to the slot it was read
    ''' from. MHz "14" and kHz "074" become "14.074", and the three time labels become "14:05:33".
    ''' </summary>
    Private Sub Assegna_New_Value()
        lbl_Pro.Text = X_Old_Mod(7)
        X_New_Mod(0) = Trim(Lbl_Call.Text)
        X_New_Mod(1) = Trim(txt_Oper.Text)
        X_New_Mod(2) = Trim(txt_FM.Text)
        X_New_Mod(3) = Trim(Dtp_Data_M.Text)
        X_New_Mod(5) = Trim(cmb_Banda.Text)
        X_New_Mod(4) = Trim(cmb_Mod_Hu.Text)
        X_New_Mod(8) = Trim(Txt_Locat.Text)
        X_New_Mod(11) = Trim(Cmb_Coun.Text)
        X_New_Mod(12) = Trim(Cmb_Mhz.Text & "." & Txt_Qrg_K.Text)
        X_New_Mod(13) = Trim(Txt_Note.Text)
        X_New_Mod(14) = Trim(Lbl_Flag.Text)
        X_New_Mod(15) = Trim(Lbl_Y_Day.Text)
        X_New_Mod(16) = Trim(Lbl_H_L.Text & ":" & Lbl_M_L.Text & ":" & Lbl_S_L.Text)
        X_New_Mod(17) = Trim(Txt_Annul.Text)
        ' X_Riprist is taken again from the old field 17 and not from Txt_Annul, so editing that
        ' box does not change it here.
        If X_Old_Mod(17) = "Y" Then
            X_Riprist = True
        Else
            X_Riprist = False
        End If
        X_New_Mod(18) = Trim(txt_Qth.Text)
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
        ' Slots 6, 7, 9, 10, 27 and 28 are not written, so they keep whatever X_New_Mod already
        ' held.
        X_New_Mod(32) = Trim(txt_Prog_ric_Hu.Text)

        Pic_Qso.Image = My.Resources.Resources.ResourceManager.GetObject(X_Old_Mod(14))

        ' X_Mod_Na gives a name to each index shared by X_Old_Mod and X_New_Mod. Slots 6, 7, 22,
        ' 27 and 28 get empty names.
        X_Mod_Na(0) = "Call"
        X_Mod_Na(1) = "Ope"
        X_Mod_Na(2) = "Gen"
        X_Mod_Na(3) = "Data"
        X_Mod_Na(4) = "Mode"
        X_Mod_Na(5) = "Banda"
        X_Mod_Na(6) = ""
        X_Mod_Na(7) = ""
        X_Mod_Na(8) = "Locat"
        X_Mod_Na(9) = "Jolly"
        X_Mod_Na(10) = "Spday"
        X_Mod_Na(11) = "country"
        X_Mod_Na(12) = "Qrg"
        X_Mod_Na(13) = "note"
        X_Mod_Na(14) = "Flag"
        X_Mod_Na(15) = "Day n"
        X_Mod_Na(16) = "ora"
        X_Mod_Na(17) = "Annul"
        X_Mod_Na(18) = "Qth"
        X_Mod_Na(19) = "Stato"
        X_Mod_Na(20) = "City"
        X_Mod_Na(21) = "Point"
        X_Mod_Na(22) = ""
        X_Mod_Na(23) = "Email"
        X_Mod_Na(24) = "Cq"
        X_Mod_Na(25) = "Itu"
        X_Mod_Na(26) = "Dxcc"
        X_Mod_Na(27) = ""
        X_Mod_Na(28) = ""
        X_Mod_Na(29) = "Tcodin"
        X_Mod_Na(30) = "Tcodou"
        X_Mod_Na(31) = "Qrb"
        X_Mod_Na(32) = "Prog-Ric"
    End Sub

End Class
