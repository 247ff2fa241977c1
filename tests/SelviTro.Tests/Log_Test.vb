Imports System.Reflection
Imports Xunit

''' <summary>
''' QSO entry and modification in the activator and hunter logs, run through the forms as the
''' program opens them, on a scratch copy of the databases.
''' </summary>
Public Class Log_Test

#Region "Aiuti"
    ' The program's default instances, as its own code reaches them.
    Private Shared ReadOnly Property Frm_Log_Hunt As Frm_Log_Hunt
        Get
            ' My.Forms hands back the same default instance the program's own code uses, and a
            ' fresh one once that instance is disposed. State set through one property is
            ' therefore seen by every form that reads the default instance, and a reference kept
            ' across a close is not the instance the property returns afterwards.
            Return SelviTro.My.MyProject.Forms.Frm_Log_Hunt
        End Get
    End Property
    Private Shared ReadOnly Property Frm_Log_Att As Frm_Log_Att
        Get
            Return SelviTro.My.MyProject.Forms.Frm_Log_Att
        End Get
    End Property
    Private Shared ReadOnly Property Frm_Mod_Log_Hu As Frm_Mod_Log_Hu
        Get
            Return SelviTro.My.MyProject.Forms.Frm_Mod_Log_Hu
        End Get
    End Property
    Private Shared ReadOnly Property Frm_Mod_Log As Frm_Mod_Log
        Get
            Return SelviTro.My.MyProject.Forms.Frm_Mod_Log
        End Get
    End Property
    Private Shared ReadOnly Property Frm_Main As Frm_Main
        Get
            Return SelviTro.My.MyProject.Forms.Frm_Main
        End Get
    End Property
    Private Shared ReadOnly Property Frm_Qrb As Frm_Qrb
        Get
            Return SelviTro.My.MyProject.Forms.Frm_Qrb
        End Get
    End Property
    Private Shared ReadOnly Property Frm_Call_Sugg As Frm_Call_Sugg
        Get
            Return SelviTro.My.MyProject.Forms.Frm_Call_Sugg
        End Get
    End Property
    Private Shared ReadOnly Property Frm_Log_Mod As Frm_Log_Mod
        Get
            Return SelviTro.My.MyProject.Forms.Frm_Log_Mod
        End Get
    End Property

    ''' <summary>Raises a control's protected On... event method, as a key or a click would.</summary>
    Private Shared Sub Evento(X_Ctl As Object, X_Nome As String, X_Arg As EventArgs)
        ' The method is looked up by name among non-public instance methods, with one parameter of
        ' exactly X_Arg's runtime type. For "OnKeyPress" the argument must therefore be a
        ' KeyPressEventArgs itself. Invoking the protected On... method raises the event to every
        ' attached handler, just as the control would, without needing focus or a real message.
        X_Ctl.GetType.GetMethod(X_Nome, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {X_Arg.GetType}, Nothing).Invoke(X_Ctl, {X_Arg})
    End Sub

    ''' <summary>Presses one key in a control: KeyPress, then the character lands if the handler let it.</summary>
    Private Shared Sub Tasto(X_Box As TextBox, X_Car As Char)
        ' The same args object is handed to the handler and read back afterwards, so a handler
        ' that sets Handled or rewrites KeyChar decides what lands in the box.
        Dim X_Arg As New KeyPressEventArgs(X_Car)
        Evento(X_Box, "OnKeyPress", X_Arg)
        ' Only codes above 31 are appended, so Enter (13) or Backspace (8) reach the handler but
        ' never the text. AppendText always writes at the end, whatever the caret position, which
        ' is why callers clear a box before typing into it.
        If AscW(X_Arg.KeyChar) > 31 And Not X_Arg.Handled Then X_Box.AppendText(X_Arg.KeyChar)
    End Sub

    Private Shared Sub Digita(X_Box As TextBox, X_Testo As String)
        ' One character at a time, so each key filter sees the text built so far. For "1A2" the
        ' filter judges "A" with "1" already in the box.
        For Each X_Car As Char In X_Testo
            Tasto(X_Box, X_Car)
        Next
    End Sub

    ''' <summary>A function key on a form (KeyPreview sends it there first).</summary>
    Private Shared Sub Tasto_F(X_Frm As Form, X_Key As Keys)
        ' Raised on the form itself, not on the focused control, so the result does not depend on
        ' which control holds focus.
        Evento(X_Frm, "OnKeyDown", New KeyEventArgs(X_Key))
    End Sub

    ''' <summary>Clicks a grid row, as the user does to pick a logged contact.</summary>
    Private Shared Sub Clic_Riga(X_Dgv As DataGridView, X_Riga As Integer)
        ' CurrentCell is set first so that a handler reading the grid's current row finds the
        ' clicked one; the event args then name column 1 of the same row. The grid needs a column
        ' 1 and at least X_Riga + 1 rows.
        X_Dgv.CurrentCell = X_Dgv(1, X_Riga)
        Evento(X_Dgv, "OnCellClick", New DataGridViewCellEventArgs(1, X_Riga))
    End Sub

    ''' <summary>
    ''' Runs X_Apri, which opens a modal form, and X_Azione inside that form's message loop. If
    ''' X_Azione fails the form is closed through its exit button and the failure raised here.
    ''' </summary>
    Private Shared Sub Nel_Dialogo(X_Apri As Action, X_Azione As Action)
        Dim X_Err As Exception = Nothing
        ' A Tick event means a Windows Forms timer, which fires on the UI thread inside the modal
        ' loop that ShowDialog starts. This lets X_Azione run while X_Apri is still blocked.
        Dim X_Tim As New Timer With {.Interval = 300}
        AddHandler X_Tim.Tick, Sub()
                                   ' Stopped before anything else, so the action runs only once
                                   ' even if further message loops start inside it.
                                   X_Tim.Stop()
                                   Try
                                       X_Azione()
                                   Catch ex As Exception
                                       X_Err = ex
                                   End Try
                                   ' The list is copied first because closing a form changes
                                   ' Application.OpenForms while it is being walked. Modal forms
                                   ' are closed whether the action passed or failed; otherwise
                                   ' ShowDialog never returns and the test hangs.
                                   For Each X_Frm As Form In Application.OpenForms.Cast(Of Form).ToList
                                       If X_Frm.Modal AndAlso Not X_Frm.IsDisposed Then Chiudi_Form(X_Frm)
                                   Next
                               End Sub
        X_Tim.Start()
        X_Apri()
        ' The original failure, including an assertion failure, travels as InnerException; the
        ' prefix marks it as raised inside the dialog.
        If X_Err IsNot Nothing Then Throw New Exception("In the dialog: " & X_Err.Message, X_Err)
    End Sub

    ''' <summary>
    ''' A scratch database holding one log in use of the given type (0 hunter, 1 activator) for
    ''' IQ1TST, class FO, the bands 20M and 40M, SSB and CW, and the activator IK0ABC; then the
    ''' program reads the log in use as Frm_Main does before opening it.
    ''' </summary>
    Private Shared Sub Prepara(X_Tipe As Integer, Optional X_Cart As String = "N", Optional X_Ope_Att As String = "ROSSI")
        Nuove_Istanze()
        ' The returned directory becomes X_Per_Logs below, so files the program writes, such as
        ' the Cabrillo log, land beside the scratch copy.
        Dim X_Dir As String = Nuovo_Db()
        Dim X_Anno As Integer = Date.UtcNow.Year
        ' Every existing log is taken out of use, so the row inserted next is the only one with
        ' 'Y'. The queries WHERE LOG_IN_USO = 'Y' in the tests rely on that single row.
        Esegui("UPDATE ELEN_LOG SET LOG_IN_USO = 'N'")
        ' Both contact tables start empty, so assertions that read LOG_HUN or LOG_ATT without a
        ' WHERE see only the contacts a test writes.
        Esegui("DELETE FROM LOG_HUN")
        Esegui("DELETE FROM LOG_ATT")
        ' LOG_PROG starts at 1, the serial for the next contact: one hunter save takes it to 2.
        ' CALL_LOG IQ1TST, OPER_LOG MARIO and LOG_NUM 7 are the pieces of the Cabrillo name
        ' IQ1TST_MARIO_7_CA.cab read later. X_Cart fills LOG_CART, which the null-contact test
        ' sets to 'Y'.
        Esegui("INSERT INTO ELEN_LOG (LOG_IN_USO,CALL_LOG,CALL_RESP,OPER_LOG,OPER_RES,LOG_COD_TIP,LOG_NUM,LOG_YEAR,LOG_CART,LOG_GEN," &
               "LOG_PROG,LOG_SCORE,LOG_CLASS_TIP,LOG_CLASS_DESC,LOG_NAME,CODE_POINT,LOG_COUNTRY,LOG_FLAG,PROG_YN,LOG_RES_GEN,CODE_PROG," &
               "STAZ_SPEC,CHECK_LOG,LOG_CLASS_CODE,BAND_PREF,MODE_PREF,EMAIL,LOCATOR_USE,EMAIL_RESP,LOG_TIPE) VALUES " &
               "('Y','IQ1TST','I1RES','MARIO','MARIO'," & X_Tipe & ",7," & X_Anno & ",'" & X_Cart & "','O',1,0,'Fissa','Stazione fissa'," &
               "'Prova',0,'Italy','_248','Y','O','Y','N','N','FO','20M','SSB','','JN45AA','','" & X_Tipe & "')")
        Esegui("DELETE FROM TAB_BAND")
        ' 20M spans 14000 to 14350 kHz. Its SSB_FREQ 250 is why a new SSB contact shows 14.250.
        Esegui("INSERT INTO TAB_BAND (BANDA,BAND_MHZ,MHZ_END,BAND_INI,BAND_OUT,CW_FREQ,SSB_FREQ,AM_FREQ,FM_FREQ,RTTY_FREQ,PSK_FREQ,FT4_FREQ,FT8_FREQ,ABI_BAND) " &
               "VALUES ('20M',14,14,'14000','14350','025','250','250','250','080','070','080','074','Y')")
        ' 40M has BAND_MHZ 7 and CW_FREQ 025. After a move to 40M in CW, the modify form shows 7
        ' in the MHz box and the contact is stored as 7.025.
        Esegui("INSERT INTO TAB_BAND (BANDA,BAND_MHZ,MHZ_END,BAND_INI,BAND_OUT,CW_FREQ,SSB_FREQ,AM_FREQ,FM_FREQ,RTTY_FREQ,PSK_FREQ,FT4_FREQ,FT8_FREQ,ABI_BAND) " &
               "VALUES ('40M',7,7,'7000','7200','025','150','150','150','040','035','047','074','Y')")
        Esegui("DELETE FROM TAB_MODE")
        ' Both modes belong to class FO, the LOG_CLASS_CODE of the log above; ORDINE puts SSB
        ' before CW.
        Esegui("INSERT INTO TAB_MODE (MODE,COD_CLASS,ABI_GEN,PRG_YNM,ORDINE) VALUES ('SSB','FO','Y','Y',1)")
        Esegui("INSERT INTO TAB_MODE (MODE,COD_CLASS,ABI_GEN,PRG_YNM,ORDINE) VALUES ('CW','FO','Y','Y',2)")
        Esegui("DELETE FROM TAB_PUNTI")
        ' Activator points sit only in the CODE_ST 0 row: the tests expect 1 for SSB and 2 for CW,
        ' its POINT_AT_F and POINT_AT_C. Hunter points with IK0ABC, whose CODE_ATTIV is 2, sit
        ' only in the CODE_ST 2 row: 5 for SSB and 7 for CW.
        Esegui("INSERT INTO TAB_PUNTI (CODE_ST,ABIL,POINT_AT_F,POINT_AT_C,POINT_AT_D,POINT_HU_F,POINT_HU_C,POINT_HU_D) VALUES (0,'Y',1,2,3,0,0,0)")
        Esegui("INSERT INTO TAB_PUNTI (CODE_ST,ABIL,POINT_AT_F,POINT_AT_C,POINT_AT_D,POINT_HU_F,POINT_HU_C,POINT_HU_D) VALUES (2,'Y',0,0,0,5,7,9)")
        Esegui("DELETE FROM DIR_ATT")
        ' Apostrophes are doubled only to build this SQL literal. The apostrophe test then checks
        ' that the program stores "D'ANGELO" with a single apostrophe.
        Esegui("INSERT INTO DIR_ATT (CALL,OPER,GEN_MF,CODE_ATTIV,CODE_PROG,LOCATOR,COUNTRY,ABIL_ATT,FLAG_CODE,EMAIL_ATT,STATE,CAP,CITY,INDIR,PROV_SIG) " &
               "VALUES ('IK0ABC','" & X_Ope_Att.Replace("'", "''") & "','O',2,'Y','JN61AA','Italy','Y','_248','','Lazio','00100','Roma','Via Roma 1','RM')")
        ' These shared values are set before Legge_Log_In_Uso reads the log. The trailing
        ' backslash lets file names be appended directly to X_Per_Logs.
        X_Year = X_Anno
        X_Per_Logs = X_Dir & "\"
        ' Call suggestions stay off. The two suggestion tests switch them on themselves and reset
        ' them in Finally.
        X_Sugg_Call = False
        Frm_Main.Legge_Log_In_Uso()
    End Sub

    ''' <summary>Opens the hunter log, finds IK0ABC (or X_Call) by call and Enter, types serial 12 and saves.</summary>
    Private Shared Sub Qso_Hunter(Optional X_Call As String = "IK0ABC")
        ' The form is shown only the first time, so a second call reuses the open form and
        ' whatever it holds, such as a band picked between calls.
        If Not Frm_Log_Hunt.Visible Then Frm_Log_Hunt.Show() : Attendi(200)
        ' Cleared because Tasto only appends and the box may still hold the previous call.
        Frm_Log_Hunt.txt_Cerc_Hu.Text = ""
        Digita(Frm_Log_Hunt.txt_Cerc_Hu, X_Call)
        ' Enter is not appended (its code is under 32), so only the search in the KeyPress handler
        ' runs.
        Tasto(Frm_Log_Hunt.txt_Cerc_Hu, ChrW(13))
        Frm_Log_Hunt.txt_Prog_ric_Hu.Text = ""
        Digita(Frm_Log_Hunt.txt_Prog_ric_Hu, "12")
        Frm_Log_Hunt.btn_Sav_Hu.PerformClick()
    End Sub

    ''' <summary>A stored activator contact of today, 20M, with its own call, serial and mode.</summary>
    Private Shared Sub Qso_Attivatore(X_Call As String, X_Prog As Integer, X_Modo As String)
        ' The same "dd/MM/yyyy" format is used in the assertions, so stored and expected dates are
        ' built alike.
        Dim X_Oggi As String = Date.UtcNow.ToString("dd/MM/yyyy")
        ' The serial is written as the last digit of the seconds, e.g. 3 gives '00:00:03', so it
        ' keeps the HH:MM:SS shape only for serials 0 to 9. LOG_QSO_POINT 1 and comment 'Ciao' are
        ' the values the modify tests read back.
        Esegui("INSERT INTO LOG_ATT (LOG_QSO_CALL,LOG_QSO_OPER,LOG_QSO_QTH,LOG_QSO_GEN,LOG_DATE,LOG_T_IN,LOG_T_OU,LOG_BAND,LOG_MODE,LOG_CLASS,LOG_QSO_PROG,LOG_NUM," &
               "LOG_TYPE,LOG_QSO_COMM,LOG_QSO_LOCAT,LOG_QSO_JOLLY,LOG_QSO_SPECIAL_DAY,LOG_QSO_ANN,LOG_QSO_POINT,LOG_CALL_USE,LOG_COUNTRY_QSO,LOG_QSO_QRG," &
               "LOG_QSO_NOTE,LOG_QSO_FLAG,LOG_QSO_YEAR,LOG_CODE_CLASS,LOG_DAY_CODE,LOG_STATE,LOG_CITY,NOTE_MOD,LOG_QRB,LOG_CQ_ZONE,LOG_ITU_ZONE,LOG_COD_DXCC," &
               "LOG_T_COD_IN,LOG_T_COD_OU) VALUES ('" & X_Call & "','BIANCHI','Via Po','O','" & X_Oggi & "','00:00:0" & X_Prog & "','00:00:0" & X_Prog & "','20M','" & X_Modo & "','Stazione fissa'," & X_Prog & ",7," &
               "'1','Ciao','JN45AA','N','N','N',1,'IQ1TST','Italy','14.250','','_248'," & Date.UtcNow.Year & ",'FO'," & Date.UtcNow.DayOfYear &
               ",'Piemonte','Torino','',12,'15','28',248,1,1)")
    End Sub

    ''' <summary>
    ''' An activator log of X_Qso QSOs of 1 point each, a minute apart, open with row X_Riga picked.
    ''' </summary>
    Private Shared Sub Log_Attivatore_Aperto(X_Qso As Integer, X_Riga As Integer)
        Prepara(1)
        For X_P As Integer = 1 To X_Qso
            Qso_Attivatore("I1AB" & X_P, X_P, "SSB")
        Next
        ' Start times become a minute apart in serial order: serial 4 gives '00:0' || 4 || ':00' =
        ' '00:04:00'. The shape holds for up to nine contacts.
        Esegui("UPDATE LOG_ATT SET LOG_T_IN = '00:0' || LOG_QSO_PROG || ':00'")
        ' With six contacts this sets the next serial to 7 and the score to 6, one point per
        ' stored contact.
        Esegui("UPDATE ELEN_LOG SET LOG_PROG = @P0, LOG_SCORE = @P1 WHERE LOG_IN_USO = 'Y'", X_Qso + 1, X_Qso)
        ' Read again because ELEN_LOG changed after Prepara's own read.
        Frm_Main.Legge_Log_In_Uso()
        Frm_Log_Att.Show() : Attendi(200)
        Clic_Riga(Frm_Log_Att.Dgv_Log_A, X_Riga)
    End Sub

    ''' <summary>Closes a form through its own exit button, the only way its FormClosing lets it go.</summary>
    Private Shared Sub Chiudi_Form(X_Frm As Form)
        Const X_Bf As BindingFlags = BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance
        Dim X_Fine As MethodInfo = Nothing
        ' The names are tried in order and the first one found is used, since each form names its
        ' exit handler differently.
        For Each X_Nome As String In {"btn_Exit_Hu_Click", "btn_fine_Click", "Btn_Close_Click", "Btn_Exi_Click"}
            If X_Fine Is Nothing Then X_Fine = X_Frm.GetType.GetMethod(X_Nome, X_Bf)
        Next
        ' The handler gets the form as sender and empty args. A form with none of these names
        ' falls back to Close.
        If X_Fine IsNot Nothing Then X_Fine.Invoke(X_Frm, {X_Frm, EventArgs.Empty}) Else X_Frm.Close()
    End Sub

    Private Shared Sub Chiudi()
        ' Copied to a list because closing alters OpenForms. Hidden and already disposed forms are
        ' skipped.
        For Each X_Frm As Form In Application.OpenForms.Cast(Of Form).ToList
            If Not X_Frm.IsDisposed AndAlso X_Frm.Visible Then Chiudi_Form(X_Frm)
        Next
        Attendi(100)
        ' Runs at the end of every test that calls Chiudi and again at the start of Prepara.
        Nuove_Istanze()
    End Sub

#End Region

#Region "Lavori"
    <Fact>
    Public Sub Hunter_Qso_Trovato_Con_Invio_Qrg_Fuori_Banda_Rifiutato_E_Salvato()
        Prepara(0)
        Try
            Frm_Log_Hunt.Show() : Attendi(200)
            ' Lower case on purpose: the search must still find IK0ABC. Operator ROSSI then comes
            ' from the DIR_ATT row written by Prepara.
            Digita(Frm_Log_Hunt.txt_Cerc_Hu, "ik0abc")
            Tasto(Frm_Log_Hunt.txt_Cerc_Hu, ChrW(13))
            Assert.Equal("ROSSI", Frm_Log_Hunt.txt_Ope_Hu.Text)
            Assert.True(Frm_Log_Hunt.btn_Sav_Hu.Enabled)

            ' 14.900 lies above the 20M band (14000-14350).
            Frm_Log_Hunt.Txt_Qrg_K.Text = "900"
            ' LostFocus is raised directly, so the frequency check runs without moving focus.
            Evento(Frm_Log_Hunt.Txt_Qrg_K, "OnLostFocus", EventArgs.Empty)
            Assert.Equal(Color.Yellow, Frm_Log_Hunt.lbl_Avv_Hu.BackColor)
            Frm_Log_Hunt.Txt_Qrg_K.Text = ""
            ' Typed key by key so the box's filter applies. The expected "025" means the "x" is
            ' kept out and the remaining "25" is brought to three digits.
            Digita(Frm_Log_Hunt.Txt_Qrg_K, "2x5")
            Evento(Frm_Log_Hunt.Txt_Qrg_K, "OnLostFocus", EventArgs.Empty)
            Assert.Equal("025", Frm_Log_Hunt.Txt_Qrg_K.Text)
            Assert.Equal(Color.White, Frm_Log_Hunt.lbl_Avv_Hu.BackColor)

            Frm_Log_Hunt.txt_Prog_ric_Hu.Text = ""
            ' The serial box lets only the digits through, so "1A2" must become "12".
            Digita(Frm_Log_Hunt.txt_Prog_ric_Hu, "1A2")
            Assert.Equal("12", Frm_Log_Hunt.txt_Prog_ric_Hu.Text)
            Frm_Log_Hunt.btn_Sav_Hu.PerformClick()

            ' 14.025 joins MHz 14 with kHz 025. 12 is the serial typed above, and 5 is POINT_HU_F
            ' of the CODE_ST 2 row for an SSB contact with IK0ABC.
            Assert.Equal("IK0ABC|ROSSI|14.025|12|5", Valore("SELECT LOG_QSO_CALL || '|' || LOG_QSO_OPER || '|' || LOG_QSO_QRG || '|' || LOG_QSO_PROG_SEND || '|' || LOG_QSO_POINT FROM LOG_HUN"))
            Assert.Equal("2", Valore("SELECT LOG_PROG FROM ELEN_LOG WHERE LOG_IN_USO = 'Y'"))
        Finally
            Chiudi()
        End Try
    End Sub

    <Fact>
    Public Sub Hunter_Apostrofo_Salvato_Una_Volta()
        Prepara(0, X_Ope_Att:="D'ANGELO")
        Try
            Qso_Hunter()
            Assert.Equal("D'ANGELO", Valore("SELECT LOG_QSO_OPER FROM LOG_HUN"))
        Finally
            Chiudi()
        End Try
    End Sub

    <Fact>
    Public Sub Hunter_Chiamata_Portatile_Salvata()
        Prepara(0)
        Try
            ' The F/ prefix must be kept in the stored call and must not change the points: still
            ' 5, as for plain IK0ABC.
            Qso_Hunter("F/IK0ABC")
            Assert.Equal("F/IK0ABC|5", Valore("SELECT LOG_QSO_CALL || '|' || LOG_QSO_POINT FROM LOG_HUN"))
        Finally
            Chiudi()
        End Try
    End Sub

    <Fact>
    Public Sub Modifica_Hunter_Mostra_Qso_Cambia_Modo_Punti_E_Salva()
        Prepara(0)
        Try
            Qso_Hunter()
            ' Row 0 is the only contact, the one just saved.
            Clic_Riga(Frm_Log_Hunt.Dgv_Log_H, 0)
            ' The log form shows the picked contact's country and state in their own boxes.
            Assert.Equal("Italy|Lazio", Frm_Log_Hunt.Txt_Cou_Hu.Text & "|" & Frm_Log_Hunt.Txt_Stat.Text)
            Dim X_Visto As String = ""
            ' The values are read inside the dialog while its form is open, because after it
            ' closes the default instance may already be disposed.
            Nel_Dialogo(Sub() Frm_Log_Hunt.btn_Modif_Hu.PerformClick(),
                        Sub()
                            ' The test relies on btn_Modif_Hu showing the default instance of
                            ' Frm_Mod_Log_Hu.
                            Dim F As Frm_Mod_Log_Hu = Frm_Mod_Log_Hu
                            X_Visto = F.Lbl_Call.Text & "|" & F.txt_Oper.Text & "|" & F.cmb_Banda.Text & "|" & F.cmb_Mod_Hu.Text & "|" &
                                      F.Cmb_Mhz.Text & "." & F.Txt_Qrg_K.Text & "|" & F.txt_Prog_ric_Hu.Text & "|" & F.lbl_Pun_Hu.Text
                            F.cmb_Mod_Hu.SelectedItem = "CW"
                            ' CW takes the contact to POINT_HU_C, 7. The score label still shows
                            ' the stored 5 until the save.
                            Assert.Equal("7", F.lbl_Pun_Hu.Text)
                            Assert.Equal("5", F.Lbl_Scor.Text)
                            F.cmb_Banda.SelectedItem = "40M"
                            Assert.Equal("7", F.Cmb_Mhz.Text)
                            F.btn_Sav.PerformClick()
                        End Sub)
            Assert.Equal("IK0ABC|ROSSI|20M|SSB|14.250|12|5", X_Visto)
            ' After the save, LOG_QSO_POINT holds 7 and the frequency 7.025 pairs 40M's BAND_MHZ
            ' with its CW_FREQ.
            Assert.Equal("CW|40M|7|7.025", Valore("SELECT LOG_MODE || '|' || LOG_BAND || '|' || LOG_QSO_POINT || '|' || LOG_QSO_QRG FROM LOG_HUN"))
            ' The serial stays 2, so a modification uses no new serial. The score becomes 7,
            ' replacing the contact's old 5 rather than adding to it.
            Assert.Equal("2|7", Valore("SELECT LOG_PROG || '|' || LOG_SCORE FROM ELEN_LOG WHERE LOG_IN_USO = 'Y'"))
        Finally
            Chiudi()
        End Try
    End Sub

    <Fact>
    Public Sub Modifica_Hunter_Ora_E_Data_Salvate_Progressivo_Invariato()
        Prepara(0)
        Try
            Qso_Hunter()
            Clic_Riga(Frm_Log_Hunt.Dgv_Log_H, 0)
            ' Yesterday in UTC. Asserting LOG_DAY_CODE as its DayOfYear checks that the day code
            ' is recomputed from the new date.
            Dim X_Giorno As Date = Date.UtcNow.Date.AddDays(-1)
            Nel_Dialogo(Sub() Frm_Log_Hunt.btn_Modif_Hu.PerformClick(),
                        Sub()
                            Dim F As Frm_Mod_Log_Hu = Frm_Mod_Log_Hu
                            F.Dtp_Data_M.Value = X_Giorno
                            F.Lbl_H_L.Text = "00"
                            F.Lbl_M_L.Text = "01"
                            F.Lbl_S_L.Text = "02"
                            F.btn_Sav.PerformClick()
                        End Sub)
            Assert.Equal("00:01:02|" & X_Giorno.ToString("dd/MM/yyyy") & "|" & X_Giorno.DayOfYear,
                         Valore("SELECT LOG_T_IN || '|' || LOG_DATE || '|' || LOG_DAY_CODE FROM LOG_HUN"))
            ' The next serial shown is still 2, and the next contact saved must really take it.
            Assert.Equal("2", Frm_Log_Hunt.Lbl_Pro.Text)
            Qso_Hunter()
            Assert.Equal("1,2", Valore("SELECT GROUP_CONCAT(LOG_QSO_PROG) FROM LOG_HUN"))
        Finally
            Chiudi()
        End Try
    End Sub

    <Fact>
    Public Sub Modifica_Attivatore_Mostra_Qso_Cambia_Modo_Punti_E_Salva()
        ' Activator log. Its single contact gets serial 1, and LOG_PROG is moved past it before
        ' the log is read again.
        Prepara(1)
        Qso_Attivatore("I1ABC", 1, "SSB")
        Esegui("UPDATE ELEN_LOG SET LOG_PROG = 2 WHERE LOG_IN_USO = 'Y'")
        Frm_Main.Legge_Log_In_Uso()
        Try
            Frm_Log_Att.Show() : Attendi(200)
            Clic_Riga(Frm_Log_Att.Dgv_Log_A, 0)
            Dim X_Visto As String = ""
            Nel_Dialogo(Sub() Frm_Log_Att.Btn_Modi.PerformClick(),
                        Sub()
                            Dim F As Frm_Mod_Log = Frm_Mod_Log
                            ' An extra wait inside the dialog before its fields are read.
                            Attendi(200)
                            ' Expected "000001": the three time labels are joined from '00:00:01',
                            ' the time Qso_Attivatore gives serial 1.
                            X_Visto = F.Lbl_Call.Text & "|" & F.txt_Oper.Text & "|" & F.cmb_Banda.Text & "|" & F.cmb_Mod.Text & "|" &
                                      F.Lbl_Mh.Text & "." & F.Txt_Qrg_K.Text & "|" & F.txt_Comm.Text & "|" & F.lbl_Pun_Hu.Text & "|" &
                                      F.Lbl_H_L.Text & F.Lbl_M_L.Text & F.Lbl_S_L.Text & "|" & F.Cmb_Coun.Text
                            F.cmb_Mod.SelectedItem = "CW"
                            ' Activator CW scores POINT_AT_C of the CODE_ST 0 row, 2. The score
                            ' label keeps the stored 1 until the save.
                            Assert.Equal("2", F.lbl_Pun_Hu.Text)
                            Assert.Equal("1", F.Lbl_Scor.Text)
                            F.txt_Comm.Text = "Grazie"
                            F.btn_Sav.PerformClick()
                        End Sub)
            Assert.Equal("I1ABC|BIANCHI|20M|SSB|14.250|Ciao|1|000001|Italy", X_Visto)
            Assert.Equal("CW|2|Grazie", Valore("SELECT LOG_MODE || '|' || LOG_QSO_POINT || '|' || LOG_QSO_COMM FROM LOG_ATT"))
            ' NOTE_MOD must record the new comment followed by the old one.
            Assert.Contains("Commento:Grazie-Ciao>", Valore("SELECT NOTE_MOD FROM LOG_ATT"))
        Finally
            Chiudi()
        End Try
    End Sub

    <Fact>
    Public Sub Attivatore_Qso_Nullo_Salvato_E_Il_Successivo_Normale()
        ' X_Cart "Y" marks the log as a paper log, which the comment below relies on for the
        ' operator-set time.
        Prepara(1, X_Cart:="Y")
        ' The hunted station I1ABC goes into DIR_HUNT through Esegui_In with "Book_1", not into
        ' the scratch log's own tables.
        Esegui_In("Book_1", "INSERT INTO DIR_HUNT (CALL,OPER,GEN_MF,INDIR,COUNTRY,FLAG_COD,LOCATOR,CITY,STATE,ANNUL,SECTOR) VALUES " &
                  "('I1ABC','BIANCHI','O','Via Po','Italy','_248','JN45AA','Torino','Piemonte','N','Cac')")
        Try
            Frm_Log_Att.Show() : Attendi(200)
            Tasto_F(Frm_Log_Att, Keys.F6)
            Tasto_F(Frm_Log_Att, Keys.F9)
            ' F6 then F9 must store a contact with call "Del", mode "XXX", LOG_QSO_ANN 'Y' and 0
            ' points.
            Assert.Equal("Del|XXX|Y|0", Valore("SELECT LOG_QSO_CALL || '|' || LOG_MODE || '|' || LOG_QSO_ANN || '|' || LOG_QSO_POINT FROM LOG_ATT"))
            Digita(Frm_Log_Att.txt_Rice, "I1ABC")
            Tasto(Frm_Log_Att.txt_Rice, ChrW(13))
            ' In a paper log the operator sets the time; it must not precede the null contact.
            Frm_Log_Att.Lbl_H_L.Text = "23"
            Tasto_F(Frm_Log_Att, Keys.F9)
            ' The contact after it takes serial 2 and is a normal SSB contact worth 1 point.
            Assert.Equal("I1ABC|SSB|N|1", Valore("SELECT LOG_QSO_CALL || '|' || LOG_MODE || '|' || LOG_QSO_ANN || '|' || LOG_QSO_POINT FROM LOG_ATT WHERE LOG_QSO_PROG = 2"))
        Finally
            Chiudi()
        End Try
    End Sub

    <Fact>
    Public Sub Attivatore_Chiamata_Con_Prefisso_E_Suffisso_Trovata_Nel_Log_E_Nella_Modifica()
        Prepara(1)
        Esegui_In("Book_1", "INSERT INTO DIR_HUNT (CALL,OPER,GEN_MF,INDIR,COUNTRY,FLAG_COD,LOCATOR,CITY,STATE,ANNUL,SECTOR) VALUES " &
                  "('I1ABC','BIANCHI','O','Via Po','Italy','_248','JN45AA','Torino','Piemonte','N','Cac')")
        Qso_Attivatore("I1XYZ", 1, "SSB")
        Esegui("UPDATE ELEN_LOG SET LOG_PROG = 2 WHERE LOG_IN_USO = 'Y'")
        Frm_Main.Legge_Log_In_Uso()
        Try
            Frm_Log_Att.Show() : Attendi(200)
            ' Both a prefix and a suffix, in lower case, around the stored call I1ABC.
            Digita(Frm_Log_Att.txt_Rice, "f/i1abc/p")
            Tasto(Frm_Log_Att.txt_Rice, ChrW(13))
            ' Found by search: the operator is filled in and Btn_Insert, expected hidden, is read
            ' before Clear empties the form.
            Dim X_Visto As String = Frm_Log_Att.txt_Oper.Text & "|" & Frm_Log_Att.Btn_Insert.Visible
            Frm_Log_Att.btn_Clea.PerformClick()
            ' Row 0 is I1XYZ, the only stored contact, so the modify form opens on a different
            ' call than the one searched.
            Clic_Riga(Frm_Log_Att.Dgv_Log_A, 0)
            Nel_Dialogo(Sub() Frm_Log_Att.Btn_Modi.PerformClick(),
                        Sub()
                            Digita(Frm_Mod_Log.txt_Rice, "f/i1abc/p")
                            Tasto(Frm_Mod_Log.txt_Rice, ChrW(13))
                            X_Visto &= "|" & Frm_Mod_Log.txt_Oper.Text & "|" & Frm_Mod_Log.btn_Sav.Enabled
                        End Sub)
            Assert.Equal("BIANCHI|False|BIANCHI|True", X_Visto)
        Finally
            Chiudi()
        End Try
    End Sub

    <Fact>
    Public Sub Rilevamento_Da_JN45_A_Ovest_Circa_270()
        Frm_Qrb.Txt_Loc_1.Text = "JN45AA"
        Frm_Qrb.Txt_Loc_2.Text = "JN25AA"
        ' The handler is called directly, with no sender.
        Frm_Qrb.Btn_Coor_Click(Nothing, EventArgs.Empty)
        ' JN45AA is at 8°E 45°N and JN25AA at 4°E 45°N, because the square digit steps 2° of
        ' longitude. West along the same parallel, the great-circle start bearing lies a little
        ' above 270, inside 265 to 285.
        Assert.InRange(CDbl(Frm_Qrb.Lbl_Azi.Text), 265, 285)
        ' Frm_Qrb was never shown, so Chiudi is not needed; only the fresh-instance step runs.
        Nuove_Istanze()
    End Sub
#End Region

#Region "Regole"
    <Fact>
    Public Sub Azimut_Nei_Quattro_Punti_Cardinali()
        ' Destination first, then the origin at 45N 8E.
        Assert.InRange(Azimut(45, 2, 45, 8), 265, 285)
        ' 45°N 14°E lies east of the origin, so the bearing is a little under 90, inside 75 to 95.
        Assert.InRange(Azimut(45, 14, 45, 8), 75, 95)
        ' Same longitude, so due north gives exactly 0 and due south (40°N) exactly 180.
        Assert.Equal(0, Azimut(50, 8, 45, 8))
        Assert.Equal(180, Azimut(40, 8, 45, 8))
    End Sub

    <Fact>
    Public Sub Longitudine_Porta_Il_Grado_Da_60_Minuti()
        ' The fifth letter steps 5 minutes from A; L is 55' + 2'30'' and X 115' + 2'30''.
        Longit("JN45LL")
        ' Longit leaves its result in X_Longitu, which is read after each call.
        Assert.Equal("8°57'30''", X_Longitu)
        Longit("JN45XX")
        ' X steps 23 × 5' = 115'; with 2'30'' that makes 117'30''. Sixty minutes carry into the
        ' degree, so 8° becomes 9°57'30''.
        Assert.Equal("9°57'30''", X_Longitu)
        Longit("JN45AA")
        Assert.Equal("8°2'30''", X_Longitu)
    End Sub

    <Fact>
    Public Sub Hunter_Ricerca_Filtra_I_Tasti_Della_Chiamata()
        Prepara(0)
        Try
            Frm_Log_Hunt.Show() : Attendi(200)
            ' Leading zero, a slash first, symbols, a double slash and a third slash are refused.
            Digita(Frm_Log_Hunt.txt_Cerc_Hu, "0/f-//ik0abc/p/x")
            ' What is kept: F, one slash, IK0ABC, a second slash, then P and X.
            Assert.Equal("F/IK0ABC/PX", Frm_Log_Hunt.txt_Cerc_Hu.Text)
            ' A call pasted with a space after it is found as typed.
            Frm_Log_Hunt.txt_Cerc_Hu.Text = "IK0ABC "
            Tasto(Frm_Log_Hunt.txt_Cerc_Hu, ChrW(13))
            Assert.Equal("ROSSI", Frm_Log_Hunt.txt_Ope_Hu.Text)
        Finally
            Chiudi()
        End Try
    End Sub

    <Fact>
    Public Sub Hunter_Qrg_Sotto_E_Sopra_La_Banda()
        Prepara(0)
        Try
            Frm_Log_Hunt.Show() : Attendi(200)
            ' 13 MHz with 999 kHz is 13.999, under 20M's 14000: error number 1.
            Frm_Log_Hunt.Cmb_Mhz.Text = "13"
            Frm_Log_Hunt.Txt_Qrg_K.Text = "999"
            Evento(Frm_Log_Hunt.Txt_Qrg_K, "OnLostFocus", EventArgs.Empty)
            Assert.Equal(1, X_Err_Num)
            Frm_Log_Hunt.Cmb_Mhz.Text = "14"
            ' 14.351 is above BAND_OUT 14350: error number 2.
            Frm_Log_Hunt.Txt_Qrg_K.Text = "351"
            Evento(Frm_Log_Hunt.Txt_Qrg_K, "OnLostFocus", EventArgs.Empty)
            Assert.Equal(2, X_Err_Num)
            ' 14.350 equals BAND_OUT, so the upper edge is accepted.
            Frm_Log_Hunt.Txt_Qrg_K.Text = "350"
            Evento(Frm_Log_Hunt.Txt_Qrg_K, "OnLostFocus", EventArgs.Empty)
            Assert.False(X_Error)
        Finally
            Chiudi()
        End Try
    End Sub

    <Fact>
    Public Sub Hunter_Annullo_Scrive_Il_Punteggio()
        Prepara(0)
        Try
            Qso_Hunter()
            ' A different band, so the second contact with the same call is not a duplicate.
            ' Qso_Hunter reuses the open form, so 40M is kept.
            Frm_Log_Hunt.cmb_Band_Hu.SelectedItem = "40M"
            Qso_Hunter()
            ' Each contact scores 5 in SSB, so two make 10.
            Assert.Equal("10", Valore("SELECT LOG_SCORE FROM ELEN_LOG WHERE LOG_IN_USO = 'Y'"))
            Clic_Riga(Frm_Log_Hunt.Dgv_Log_H, 0)
            Frm_Log_Hunt.Btn_Ann.PerformClick()
            Frm_Log_Hunt.btn_Sav_Hu.PerformClick()
            Assert.Equal("Y", Valore("SELECT LOG_QSO_ANN FROM LOG_HUN WHERE LOG_QSO_PROG = 1"))
            ' The cancelled contact's 5 points come off the score: 10 − 5 = 5.
            Assert.Equal("5", Valore("SELECT LOG_SCORE FROM ELEN_LOG WHERE LOG_IN_USO = 'Y'"))
        Finally
            Chiudi()
        End Try
    End Sub

    <Fact>
    Public Sub Attivatore_Cancella_Ultimo_Scrive_Il_Punteggio_Dopo()
        Prepara(1)
        Dim X_Oggi As String = Date.UtcNow.ToString("dd/MM/yyyy")
        For X_I As Integer = 1 To 2
            ' Two contacts with serials 1 and 2, worth 2 and 4 points (X_I * 2).
            Esegui("INSERT INTO LOG_ATT (LOG_QSO_CALL,LOG_DATE,LOG_T_IN,LOG_BAND,LOG_MODE,LOG_QSO_PROG,LOG_NUM,LOG_QSO_ANN,LOG_QSO_POINT,LOG_CALL_USE," &
                   "LOG_QSO_QRG,LOG_QSO_FLAG,LOG_QSO_YEAR,LOG_CODE_CLASS,LOG_DAY_CODE) VALUES ('I1AB" & X_I & "','" & X_Oggi & "','00:00:0" & X_I &
                   "','20M','SSB'," & X_I & ",7,'N'," & X_I * 2 & ",'IQ1TST','14.250','_248'," & Date.UtcNow.Year & ",'FO'," & Date.UtcNow.DayOfYear & ")")
        Next
        ' Next serial 3 and score 6, consistent with the two contacts.
        Esegui("UPDATE ELEN_LOG SET LOG_PROG = 3, LOG_SCORE = 6 WHERE LOG_IN_USO = 'Y'")
        Frm_Main.Legge_Log_In_Uso()
        Try
            Frm_Log_Att.Show() : Attendi(200)
            Clic_Riga(Frm_Log_Att.Dgv_Log_A, 1)
            Frm_Log_Att.Btn_Del_Last.PerformClick()
            Frm_Log_Att.btn_Sav.PerformClick()
            ' "2|2" means the contact with serial 2 was removed: the next serial goes from 3 to 2
            ' and its 4 points come off 6.
            Assert.Equal("2|2", Valore("SELECT LOG_PROG || '|' || LOG_SCORE FROM ELEN_LOG WHERE LOG_IN_USO = 'Y'"))
        Finally
            Chiudi()
        End Try
    End Sub

    <Fact>
    Public Sub Modifica_Hunter_Ricerca_Sconosciuta_E_Doppione()
        Prepara(0)
        Try
            Qso_Hunter()
            ' A second IK0ABC contact on 40M, to be the duplicate of the first moved to 40M.
            Esegui("INSERT INTO LOG_HUN (LOG_QSO_CALL,LOG_DATE,LOG_T_IN,LOG_BAND,LOG_MODE,LOG_CLASS,LOG_QSO_PROG,LOG_NUM,LOG_QSO_ANN,LOG_CALL_USE,LOG_QSO_YEAR) " &
                   "SELECT LOG_QSO_CALL,LOG_DATE,LOG_T_IN,'40M',LOG_MODE,LOG_CLASS,9,LOG_NUM,'N',LOG_CALL_USE,LOG_QSO_YEAR FROM LOG_HUN")
            Clic_Riga(Frm_Log_Hunt.Dgv_Log_H, 0)
            Dim X_Visto As New List(Of String)
            Nel_Dialogo(Sub() Frm_Log_Hunt.btn_Modif_Hu.PerformClick(),
                        Sub()
                            Dim F As Frm_Mod_Log_Hu = Frm_Mod_Log_Hu
                            ' The stored call found again is no duplicate of its own contact.
                            Digita(F.txt_Rice, "ik0abc")
                            Tasto(F.txt_Rice, ChrW(13))
                            ' "True|False": the saved contact's own call is accepted, and the
                            ' search box is closed after the find.
                            X_Visto.Add(F.btn_Sav.Enabled & "|" & F.txt_Rice.Enabled)
                            ' An unknown call is refused, and the search box stays open.
                            F.btn_Clea.PerformClick()
                            Digita(F.txt_Rice, "IZ9ZZZ")
                            Tasto(F.txt_Rice, ChrW(13))
                            X_Visto.Add(F.lbl_Avvisa.BackColor.Name & "|" & F.txt_Rice.Enabled)
                            ' After a duplicate, Clear lets a new search run.
                            F.btn_Clea.PerformClick()
                            F.cmb_Banda.SelectedItem = "40M"
                            Digita(F.txt_Rice, "IK0ABC")
                            Tasto(F.txt_Rice, ChrW(13))
                            ' "False|False": with 40M picked, IK0ABC matches serial 9, so saving
                            ' is refused and the search box stays closed until Clear.
                            X_Visto.Add(F.btn_Sav.Enabled & "|" & F.txt_Rice.Enabled)
                            F.btn_Clea.PerformClick()
                            Digita(F.txt_Rice, "IZ9ZZZ")
                            Tasto(F.txt_Rice, ChrW(13))
                            ' Still "Yellow|True": after the duplicate, Clear has reopened the
                            ' search, and the unknown call is flagged again.
                            X_Visto.Add(F.lbl_Avvisa.BackColor.Name & "|" & F.txt_Rice.Enabled)
                        End Sub)
            Assert.Equal({"True|False", "Yellow|True", "False|False", "Yellow|True"}, X_Visto.ToArray)
        Finally
            Chiudi()
        End Try
    End Sub

    <Fact>
    Public Sub Modifica_Attivatore_Doppione_Rifiutato()
        Prepara(1)
        Qso_Attivatore("I1ABC", 1, "SSB")
        Qso_Attivatore("I1ABC", 2, "CW")
        Esegui("UPDATE ELEN_LOG SET LOG_PROG = 3 WHERE LOG_IN_USO = 'Y'")
        Frm_Main.Legge_Log_In_Uso()
        Try
            Frm_Log_Att.Show() : Attendi(200)
            ' Row 1 is the CW contact, serial 2.
            Clic_Riga(Frm_Log_Att.Dgv_Log_A, 1)
            Dim X_Salva As Boolean = True
            Nel_Dialogo(Sub() Frm_Log_Att.Btn_Modi.PerformClick(),
                        Sub()
                            ' SSB would make it the same contact as serial 1.
                            Frm_Mod_Log.cmb_Mod.SelectedItem = "SSB"
                            Frm_Mod_Log.btn_Sav.PerformClick()
                            ' Read after the click: a refused duplicate leaves the save button
                            ' disabled.
                            X_Salva = Frm_Mod_Log.btn_Sav.Enabled
                        End Sub)
            Assert.False(X_Salva)
            ' The stored mode of serial 2 is still CW, so nothing was written.
            Assert.Equal("CW", Valore("SELECT LOG_MODE FROM LOG_ATT WHERE LOG_QSO_PROG = 2"))
        Finally
            Chiudi()
        End Try
    End Sub

    <Fact>
    Public Sub Modifica_Attivatore_Del_Primo_Di_Sei_Qso_Salvata_Punteggio_Invariato()
        Log_Attivatore_Aperto(6, 0)
        Try
            Nel_Dialogo(Sub() Frm_Log_Att.Btn_Modi.PerformClick(),
                        Sub()
                            Frm_Mod_Log.cmb_Banda.SelectedItem = "40M"
                            Frm_Mod_Log.btn_Sav.PerformClick()
                        End Sub)
            Assert.Equal("40M", Valore("SELECT LOG_BAND FROM LOG_ATT WHERE LOG_QSO_PROG = 1"))
            ' 40M SSB is still worth 1 point, so the score of six one-point contacts stays 6.
            Assert.Equal("6", Valore("SELECT LOG_SCORE FROM ELEN_LOG WHERE LOG_IN_USO = 'Y'"))
        Finally
            Chiudi()
        End Try
    End Sub

    <Fact>
    Public Sub Attivatore_Annullo_Del_Secondo_Di_Sei_Qso_Lascia_Il_Cabrillo_Completo()
        Log_Attivatore_Aperto(6, 1)
        Try
            Frm_Log_Att.Btn_Ann.PerformClick()
            Frm_Log_Att.btn_Sav.PerformClick()
            ' The name follows ELEN_LOG's CALL_LOG, OPER_LOG and LOG_NUM from Prepara: IQ1TST,
            ' MARIO and 7.
            Dim X_Cab() As String = IO.File.ReadAllLines(X_Per_Logs & "IQ1TST_MARIO_7_CA.cab")
            ' All six contacts, the cancelled one included, must still appear as QSO: lines.
            Assert.Equal(6, X_Cab.Count(Function(X_R) X_R.StartsWith("QSO:")))
            ' Assert.Contains over the lines compares whole elements, so one line must be exactly
            ' "END-OF-LOG:".
            Assert.Contains("END-OF-LOG:", X_Cab)
        Finally
            Chiudi()
        End Try
    End Sub

    <Fact>
    Public Sub Attivatore_Menu_File_Esci_Chiude_Il_Log()
        Prepara(1)
        Try
            Frm_Log_Att.Show() : Attendi(200)
            ' Kept before the close, because afterwards Frm_Log_Att would return a new instance
            ' rather than the disposed one.
            Dim X_Frm As Form = Frm_Log_Att
            Frm_Log_Att.tsm_Esci.PerformClick()
            Attendi(100)
            Assert.True(X_Frm.IsDisposed)
        Finally
            Chiudi()
        End Try
    End Sub

    <Fact>
    Public Sub Hunter_Menu_Info_Apre_Le_Informazioni()
        Prepara(0)
        Try
            Frm_Log_Hunt.Show() : Attendi(200)
            Dim X_Vista As Boolean = False
            Nel_Dialogo(Sub() Frm_Log_Hunt.tsm_Inf.PerformClick(),
                        Sub() X_Vista = SelviTro.My.MyProject.Forms.Frm_Info.Visible)
            Assert.True(X_Vista)
        Finally
            Chiudi()
        End Try
    End Sub

    <Fact>
    Public Sub Inserimento_Nominativo_Pulisci_Svuota_Quanto_Scritto()
        Prepara(1)
        Dim X_Visto As String = ""
        ' Shown directly with ShowDialog; this test does not use Chiudi.
        Nel_Dialogo(Sub() SelviTro.My.MyProject.Forms.Frm_Ins_Log.ShowDialog(),
                    Sub()
                        Dim F As Frm_Ins_Log = SelviTro.My.MyProject.Forms.Frm_Ins_Log
                        F.Txt_Call.Text = "I1ABC"
                        F.txt_Oper.Text = "BIANCHI" : F.txt_FM.Text = "O" : F.txt_Qth.Text = "Via Po"
                        F.Txt_Locat.Text = "JN45AA" : F.Txt_Ema.Text = "a@b.it"
                        F.btn_Clea.PerformClick()
                        X_Visto = F.Txt_Call.Text & "|" & F.txt_Oper.Text & F.txt_FM.Text & F.txt_Qth.Text & F.Txt_Locat.Text & F.Txt_Ema.Text
                    End Sub)
        ' Runs right after the dialog, since there is no Finally here.
        Nuove_Istanze()
        ' Clear must empty every field but the call.
        Assert.Equal("I1ABC|", X_Visto)
    End Sub

    <Fact>
    Public Sub Suggerimento_Nel_Log_Attivatore_Dai_Primi_Nominativi_Del_Book()
        Prepara(1)
        Try
            X_Sugg_Call = True
            Frm_Log_Att.Show() : Attendi(300)
            Frm_Log_Att.txt_Rice.Text = ""
            Digita(Frm_Log_Att.txt_Rice, "IK")
            ' Waits before reading the suggestion grid.
            Attendi(700)
            ' Only IK4BBB of Book_1's stations starts with IK; at most 50 rows come back.
            Assert.Equal(1, Frm_Call_Sugg.Dgv_Call.RowCount)
            Clic_Riga(Frm_Call_Sugg.Dgv_Call, 0)
            Assert.Equal("IK4BBB", Frm_Log_Att.txt_Rice.Text)
        Finally
            Chiudi()
            ' Reset after Chiudi, in Finally, so a failure does not leave suggestions on for later
            ' tests.
            X_Sugg_Call = False
        End Try
    End Sub

    <Fact>
    Public Sub Suggerimento_Con_Barra_Va_Al_Log_Hunter()
        Prepara(0)
        Try
            X_Sugg_Call = True
            Frm_Log_Hunt.Show() : Attendi(300)
            ' Typed with its prefix. The suggestion picked must give back the full call with F/
            ' still in front.
            Digita(Frm_Log_Hunt.txt_Cerc_Hu, "F/IK0")
            Attendi(700)
            Clic_Riga(Frm_Call_Sugg.Dgv_Call, 0)
            Assert.Equal("F/IK0ABC", Frm_Log_Hunt.txt_Cerc_Hu.Text)
        Finally
            Chiudi()
            X_Sugg_Call = False
        End Try
    End Sub

    <Fact>
    Public Sub Intestazione_Log_Nuova_Classe_Salva_Descrizione_E_Codice()
        Prepara(1)
        Esegui("DELETE FROM TAB_CLASS_MODE")
        Esegui("INSERT INTO TAB_CLASS_MODE (MODE_CL,DESC_CL,COD_CLASS,PRG_YNM,LANG_VAL,ABIL_CLASS) VALUES ('Fissa','Stazione fissa','FO','Y',0,'Y')")
        Esegui("INSERT INTO TAB_CLASS_MODE (MODE_CL,DESC_CL,COD_CLASS,PRG_YNM,LANG_VAL,ABIL_CLASS) VALUES ('Mobile','Stazione mobile','MB','Y',0,'Y')")
        Try
            ' The in-use log's ID is placed in the form before it is shown.
            Frm_Log_Mod.Lbl_Id_L.Text = Valore("SELECT ID_L FROM ELEN_LOG WHERE LOG_IN_USO = 'Y'")
            Frm_Log_Mod.Show() : Attendi(200)
            Frm_Log_Mod.Cmb_Tip_Cl.SelectedItem = "Mobile"
            Frm_Log_Mod.Btn_Save.PerformClick()
            ' Picking "Mobile" must write its description and its code MB from TAB_CLASS_MODE, not
            ' just the class name.
            Assert.Equal("Mobile|Stazione mobile|MB", Valore("SELECT LOG_CLASS_TIP || '|' || LOG_CLASS_DESC || '|' || LOG_CLASS_CODE FROM ELEN_LOG WHERE LOG_IN_USO = 'Y'"))
            ' The shared class code used by the program follows the saved log.
            Assert.Equal("MB", X_Cod_Use)
        Finally
            Chiudi()
        End Try
    End Sub
#End Region

End Class
