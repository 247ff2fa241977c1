' Event handlers for the log edit form: keystroke filters on the input fields, band and country
' selection, row selection in the log grid, and the menu and timer events. Pressing Enter in a
' field moves focus along fixed chains: txt_Oper to txt_FM to Cmb_Coun, Dtp_Data_L or cmb_Banda to
' Txt_Qrg_K, and Txt_Qrg_K to cmb_Mod. Band and country lookups build a query with Crea_Sql, run
' it through the shared X_Cmd on X_Con_Dbg, and copy the values of the last row read into controls
' and module fields. Selecting a log row saves its cells into X_Row_Old and X_Row_New and sets
' which edit and annul buttons are available. State passes between handlers through the X_ fields,
' for example X_Last_Char, X_Sugg_Ope, X_Error and X_Dupe.
Option Explicit On

Imports System.Data.SqlServerCe


Partial Public Class Frm_Log_Att
    Inherits System.Windows.Forms.Form

    '-------------------------------------------------------------------
    '  Progetto :  Log
    '  Modulo   :  Frm_Log_Att.vb
    '  Funz.ne  :   Gestione dei log 
    '               Modifica il log
    '               Gestione Annullamento
    '               Tasto Annulla
    '-------------------------------------------------------------------

    '*****************************************************
    '       EVENTI
    '*****************************************************

    Private Sub txt_Oper_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_Oper.KeyPress
        ' Every key is uppercased first, so the checks below only need to handle uppercase codes;
        ' a key is discarded by setting e.KeyChar to Chr(0).
        Dim kcode As Short
        e.KeyChar = UCase(e.KeyChar)
        kcode = Asc(e.KeyChar)
        'pulisce testo inserito in sinistra
        If kcode = 8 And txt_Oper.TextLength > 0 Then
            ' Backspace on non-empty text only clears kcode and leaves e.KeyChar untouched, so the
            ' deletion goes through; on empty text it falls through to the final Else and is
            ' discarded.
            kcode = 0
        ElseIf kcode = 13 And txt_Oper.TextLength > 1 Then
            kcode = 0
            ' Enter moves on to txt_FM only once at least two characters are present; with fewer
            ' it is discarded by the final Else.
            txt_FM.Focus()
        ElseIf kcode = 32 And txt_Oper.TextLength > 0 Then
            'nega - spazio finale
            If txt_Oper.Text.Substring(txt_Oper.TextLength - 1, 1) = " " Then
                ' Rejects a space that would follow another space, so runs of spaces cannot be
                ' typed; a leading space is discarded by the final Else because TextLength is 0.
                kcode = 0
                e.KeyChar = Chr(kcode)
                Exit Sub
            Else
                ' A space after a non-space character is accepted as typed.
                e.KeyChar = Chr(kcode)
                Exit Sub
            End If
            'Impone determinati caratteri per S_Call
        ElseIf kcode = 204 And kcode <> Asc(X_Last_Char) Then
            ' Each of these seven specific codes is accepted only when it differs from
            ' X_Last_Char, the last character of the current text, so the same one cannot be typed
            ' twice in a row.
            e.KeyChar = Chr(kcode)
        ElseIf kcode = 217 And kcode <> Asc(X_Last_Char) Then
            e.KeyChar = Chr(kcode)
        ElseIf kcode = 192 And kcode <> Asc(X_Last_Char) Then
            e.KeyChar = Chr(kcode)
        ElseIf kcode = 210 And kcode <> Asc(X_Last_Char) Then
            e.KeyChar = Chr(kcode)
        ElseIf kcode = 200 And kcode <> Asc(X_Last_Char) Then
            e.KeyChar = Chr(kcode)
        ElseIf kcode = 201 And kcode <> Asc(X_Last_Char) Then
            e.KeyChar = Chr(kcode)
        ElseIf kcode = 199 And kcode <> Asc(X_Last_Char) Then
            e.KeyChar = Chr(kcode)
            'solo lettere
        ElseIf kcode > 64 And kcode < 91 Then
            'imposta il valore
            e.KeyChar = Chr(kcode)
        Else
            ' Anything that is not a letter A–Z (codes 65–90) or one of the cases above is
            ' dropped.
            kcode = 0
            e.KeyChar = Chr(kcode)
        End If
    End Sub
    Private Sub txt_Oper_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Oper.LostFocus
        ' Hiding the suggestion grid is left to Tim_Rit's tick instead of being done here, so
        ' Dgv_Nomi stays visible until the timer fires and a click on it can still reach
        ' Dgv_Nomi_CellClick.
        Tim_Rit.Enabled = True
    End Sub
    Private Sub txt_Oper_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Oper.TextChanged
        If Not txt_Oper.ReadOnly Then
            ' The name suggestion grid is shown below the field and refilled by Show_Nomi on every
            ' text change, but only while suggestions are enabled through X_Sugg_Ope.
            If txt_Oper.TextLength > 0 And X_Sugg_Ope = True Then
                Dgv_Nomi.Location = New System.Drawing.Point(12, 375)
                Dgv_Nomi.Visible = True
                'Funzione degli OPE
                Show_Nomi()
            End If
            If txt_Oper.TextLength > 0 Then
                ' Keeps the last typed character for the repeat check in txt_Oper_KeyPress.
                X_Last_Char = txt_Oper.Text.Substring(txt_Oper.TextLength - 1, 1)
            End If
        End If
    End Sub

    '****************************************************************************************************************
    '        MAIN  MENU
    '****************************************************************************************************************
    Private Sub tsm_Esci_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsm_Esci.Click
        ' Exit from the menu reuses the form's end button handler.
        btn_fine_Click(sender, e)
    End Sub
    Private Sub Tsm_Back_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tsm_Back.Click
        Frm_Back.ShowDialog()
    End Sub
    Private Sub Tsm_Sugg_Call_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tsm_Sugg_Call.Click
        'chiude
        If Tsm_Sugg_Call.Checked Then
            ' Each click flips X_Sugg_Call and the menu check mark together, so the two stay in
            ' step.
            X_Sugg_Call = False
            Tsm_Sugg_Call.Checked = False
        Else
            X_Sugg_Call = True
            Tsm_Sugg_Call.Checked = True
        End If
        'flash
        If X_Sugg_Call Then
            ' With suggestions on, the log grid is narrowed from 688 to 527 pixels wide to make
            ' room for Frm_Call_Sugg; Activate afterwards returns focus to this form after the
            ' other form is shown.
            Dgv_Log_A.Size = New System.Drawing.Size(527, 173)

            Frm_Call_Sugg.Visible = True
            'prende il focus
            Activate()
        Else
            Frm_Call_Sugg.Visible = False
            Dgv_Log_A.Size = New System.Drawing.Size(688, 173)
        End If
    End Sub
    '*****************************************************
    '                        Log Datagrid
    '****************************************************
    Private Sub Dgv_Log_A_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Dgv_Log_A.CellClick
        Dim n_off As Integer
        Dim i As Integer

        ' An empty grid has no CurrentRow, so the handler stops before any state is reset.
        If Dgv_Log_A.RowCount < 1 Then Exit Sub
        ' Clears the delete, annul and modify modes left over from a previous selection.
        X_Delete = False
        X_Annulla = False
        X_Modif = False
        lbl_Avvisa.BackColor = Color.White
        lbl_Avvisa.ForeColor = Color.Blue
        lbl_Avvisa.Text = "Avvisi"

        'salva 
        n_off = Dgv_Log_A.ColumnCount - 1
        ' X_Row_Old and X_Row_New must have at least ColumnCount elements; both start as the same
        ' copy of the row, so later edits can be compared with the original.
        For i = 0 To n_off
            X_Row_Old(i) = Dgv_Log_A.CurrentRow.Cells(i).Value.ToString
            X_Row_New(i) = Dgv_Log_A.CurrentRow.Cells(i).Value.ToString
        Next
        'annullamento tim automatico
        X_Tim_Aut = False
        Call Assegna_Old(1)
        'Verifica annullamento
        If X_Row_Old(1) = "Del" Then
            lbl_Avvisa.BackColor = Color.Yellow
            ' Column 1 holding "Del" marks a row that is already annulled, so annulling it again
            ' is blocked and a warning is shown; the message key is 286 plus the language offset.
            lbl_Avvisa.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(286 + X_Lang_Value)))  '"Riga annullata  ANNULLA non valido!"
            Btn_Ann.Enabled = False
        Else
            lbl_Avvisa.Text = ""
            lbl_Avvisa.BackColor = Color.White
            Btn_Ann.Enabled = True
            'Log giusta
            'blocca manovre
            btn_Fin.Enabled = False
            ' For a valid row, editing and viewing are enabled while the end button, date,
            ' country, band, mode and received fields are locked.
            Btn_Modi.Enabled = True
            btn_Vedi_Q.Enabled = True
            btn_Date_A.Enabled = False
            Cmb_Coun.Enabled = False
            cmb_Banda.Enabled = False
            cmb_Mod.Enabled = False
            txt_Rice.Enabled = False
            'assegna colore icoa annulla
            If X_Row_Old(0) = Dgv_Log_A.RowCount Then
                ' Column 0 is compared with RowCount, so the row whose number equals the row count
                ' (for example "12" in a 12-row grid) counts as the last one and gets the
                ' delete-last button instead of the annul button.
                Btn_Del_Last.Visible = True
                Btn_Ann.Visible = False
            Else
                Btn_Del_Last.Visible = False
                ' For any other row, annul is enabled only when column 14 is "N", and the
                ' Tim_Log_W timer is started; the timer is not started for the last row.
                Btn_Ann.Visible = True
                'chiario annullmento
                If X_Row_Old(14) = "N" Then
                    Btn_Ann.Enabled = True
                Else
                    Btn_Ann.Enabled = False
                End If
                'inizializza timer utilizzo gird 
                Tim_Log_W.Enabled = True
            End If
        End If
    End Sub
    Private Sub Dgv_Log_A_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Dgv_Log_A.CellContentClick
    End Sub
    '****************************************************************************************
    '      Parte non visibile, routine passaggio informazione
    '****************************************************************************************
    Private Sub Dgv_Nomi_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Dgv_Nomi.CellClick
        'variabile per inserimento operatore
        Dim x_temp(2) As String
        Dim i As Integer
        ' The first two cells of the chosen suggestion fill the operator and txt_FM fields, and
        ' the grid is then hidden.
        If Dgv_Nomi.RowCount > 0 Then
            For i = 0 To 1
                x_temp(i) = Dgv_Nomi.CurrentRow.Cells(i).Value.ToString
            Next
            'Toglie tutto
            txt_Oper.Text = x_temp(0)
            txt_FM.Text = x_temp(1)
            Dgv_Nomi.Visible = False
        End If
        'Qusto metodo pulisce correttamente!
        Dgv_Nomi.ClearSelection()
    End Sub
    Private Sub Dgv_Nomi_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Dgv_Nomi.CellContentClick
    End Sub

    Private Sub Dgv_Nomi_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Dgv_Nomi.LostFocus
    End Sub

    '****************************************************************************************
    '                      Parte bottoni                                            
    '****************************************************************************************
    Private Sub Btn_Insert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Insert.Click
        'abilita lettera
        Btn_Insert.Visible = False
        ' Insert mode swaps the insert button for the modify button and passes the current call to
        ' the insert form.
        Btn_Modi.Visible = True

        X_Insert = True
        Frm_Ins_Log.Txt_Call.Text = Lbl_Call.Text
        ' blocca paes 
        Cmb_Coun.Enabled = False

        ' ShowDialog blocks until Frm_Ins_Log closes, so btn_Fin_Click runs only after the insert
        ' dialog has finished.
        Frm_Ins_Log.ShowDialog()
        'Verifica applica
        btn_Fin_Click(sender, e)
    End Sub
    '****************************************************************************************
    '                      Parte Basso                                         
    '****************************************************************************************
    Private Sub cmb_Banda_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmb_Banda.KeyDown
    End Sub
    Private Sub cmb_Banda_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmb_Banda.KeyPress
        Dim kcode As Short
        ' Typing in the band combo is blocked: Enter only moves focus to the QRG field and every
        ' other key is discarded, so a band can be chosen only from the list.
        e.KeyChar = UCase(e.KeyChar)
        kcode = Asc(e.KeyChar)
        'invio
        If kcode = 13 Then
            kcode = 0
            Txt_Qrg_K.Focus()
        Else
            'valori disabilitati
            kcode = 0
            e.KeyChar = Chr(kcode)
        End If
    End Sub
    Private Sub cmb_Banda_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_Banda.SelectedIndexChanged
        'Pannello delle banda
        Pan_Time_C.Visible = True
        ' Hides both time grids behind the band panel before the new band's data is loaded.
        Dgv_Time_H.Visible = False
        Dgv_Time_M.Visible = False

        'genera punti
        Assegna_Band()
        'controlla se solo una manovra
        If X_Dupe Then
            ' X_Dupe is cleared before btn_Fin_Click is called, so the end action runs once per
            ' set flag.
            X_Dupe = False
            btn_Fin_Click(sender, e)
        End If

        ' Carica_Punti runs after Assegna_Band and only when X_First is not set.
        If Not X_First Then
            'funzione punto band
            Carica_Punti()
        End If
        txt_Rice.Focus()
    End Sub

    ''funzione freq e punti
    Private Sub Assegna_Band()
        ' Fills the MHz combo, the QRG range in the status bar and the default kHz for the current
        ' mode from the band query built by Crea_Sql(13).
        Dim x As Integer         'variabile x sub routine Mhz
        Dim X_Temp(10) As String
        Dim X_Reader As SqlCeDataReader

        'allocazione
        Crea_Sql(13)
        'assegna istruzione

        X_Cmd = New SqlCeCommand(X_Sql(13), X_Con_Dbg)

        ' The shared connection is opened only if it is closed and is left open afterwards for the
        ' other lookups.
        If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()
        X_Reader = X_Cmd.ExecuteReader
        ' If the query returns several rows, each overwrites the previous values, so the last row
        ' read wins.
        While X_Reader.Read()
            'inserisce prima banda
            X_Temp(0) = X_Reader.Item("BAND_MHZ").ToString
            X_Temp(1) = X_Reader.Item("CW_FREQ").ToString
            X_Temp(2) = X_Reader.Item("SSB_FREQ").ToString
            X_Temp(3) = X_Reader.Item("AM_FREQ").ToString
            X_Temp(4) = X_Reader.Item("FM_FREQ").ToString
            X_Temp(5) = X_Reader.Item("RTTY_FREQ").ToString
            X_Temp(6) = X_Reader.Item("PSK_FREQ").ToString
            X_Temp(7) = X_Reader.Item("FT4_FREQ").ToString
            X_Temp(8) = X_Reader.Item("FT8_FREQ").ToString

            'backup banda
            X_Temp(10) = X_Reader.Item("MHZ_END").ToString
            ' The band start and end go into module fields as well as the status bar text, so
            ' other routines can read them.
            X_Qrg_In = X_Reader.Item("BAND_INI").ToString  '"145.000-145.499"
            X_Qrg_End = X_Reader.Item("BAND_OUT").ToString  '"145.000-145.499"
        End While
        X_Reader.Close()
        X_Cmd.Dispose()
        'immissione Mhz in qrg
        Cmb_Mhz.Items.Clear()
        ' When the start and end MHz match, a single entry is listed.
        If X_Temp(0) = X_Temp(10) Then
            Cmb_Mhz.Items.Add(X_Temp(0))
        Else
            'doppi
            If CInt(X_Temp(0)) = 28 Then
                ' Only for a band starting at 28 is the end value included: a start of 28 and an
                ' end of 29 lists 28 and 29.
                For x = CInt(X_Temp(0)) To CInt(X_Temp(10))
                    Cmb_Mhz.Items.Add(x.ToString)
                Next
            Else
                ' For every other band the end value is excluded: a start of 50 and an end of 54
                ' lists 50, 51, 52 and 53.
                For x = CInt(X_Temp(0)) To CInt(X_Temp(10)) - 1
                    Cmb_Mhz.Items.Add(x.ToString)
                Next
            End If

        End If
        ' The combo text is set to the band's first MHz whatever the list holds.
        Cmb_Mhz.Text = X_Temp(0)
        Sts_Q_Val.Text = X_Qrg_In & " - " & X_Qrg_End

        'assegnazoine qrg
        Select Case Trim(cmb_Mod.Text)
            ' The default kHz depends on the mode text; all three PSK variants share PSK_FREQ, and
            ' any unlisted mode leaves Txt_Qrg_K as it was.
            Case "SSB"
                Txt_Qrg_K.Text = X_Temp(2)
            Case "AM"
                Txt_Qrg_K.Text = X_Temp(3)
            Case "FM"
                Txt_Qrg_K.Text = X_Temp(4)
            Case "CW"
                Txt_Qrg_K.Text = X_Temp(1)
            Case "RTTY"
                Txt_Qrg_K.Text = X_Temp(5)
            Case "PSK31"
                Txt_Qrg_K.Text = X_Temp(6)
            Case "PSK64"
                Txt_Qrg_K.Text = X_Temp(6)
            Case "PSK125"
                Txt_Qrg_K.Text = X_Temp(6)
            Case "FT4"
                Txt_Qrg_K.Text = X_Temp(7)
            Case "FT8"
                Txt_Qrg_K.Text = X_Temp(8)
        End Select
    End Sub
    Private Sub Txt_Qrg_K_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_Qrg_K.GotFocus
        'posiziona alla fine
        Txt_Qrg_K.SelectionStart = Txt_Qrg_K.TextLength
    End Sub
    Private Sub Txt_Qrg_K_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Qrg_K.KeyPress
        Dim kcode As Short

        e.KeyChar = UCase(e.KeyChar)
        kcode = Asc(e.KeyChar)
        ' Enter is handled first, so it always moves focus to the mode combo, even when the field
        ' is ReadOnly.
        If kcode = 13 Then
            kcode = 0
            cmb_Mod.Focus()
        Else
            ' When the field is ReadOnly, every key except Enter reaches the reset below and is
            ' dropped.
            If Not Txt_Qrg_K.ReadOnly Then
                'cancella testo inserito
                If kcode = 8 And Txt_Qrg_K.TextLength > 0 Then
                    'cancella under stroke
                    e.KeyChar = Chr(kcode)
                    Exit Sub
                    'Inserisce treatino
                ElseIf kcode = 13 And Txt_Qrg_K.TextLength > 0 Then
                    'cancella under stroke
                    e.KeyChar = Chr(kcode)
                    'vai al prossimo
                    cmb_Mod.Focus()
                    Exit Sub
                    'solo numeri
                ElseIf kcode > 47 And kcode < 58 Then
                    'imposta il valore
                    e.KeyChar = Chr(kcode)
                    ' Only digits (codes 48–57) and backspace on non-empty text are let through.
                    Exit Sub
                End If
            End If
            'cancella azzera tasto premuto
            kcode = 0
            e.KeyChar = Chr(kcode)
        End If
    End Sub
    Private Sub Txt_Qrg_K_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_Qrg_K.LostFocus
        ' Pads the kHz part to three digits: empty becomes "000", "5" becomes "005" and "45"
        ' becomes "045"; four or more digits are left unchanged.
        Select Case Txt_Qrg_K.TextLength
            Case 0
                Txt_Qrg_K.Text = "000"
            Case 1
                Txt_Qrg_K.Text = "00" & Trim(Txt_Qrg_K.Text)
            Case 2
                Txt_Qrg_K.Text = "0" & Trim(Txt_Qrg_K.Text)
        End Select

        'verifica frequenza presente nella banda
        Controllo_Qrg()

        ' The padding above fires TextChanged, which resets the warning label, so validation has
        ' to come after it or its error message would be overwritten; with no error the label
        ' keeps the in-progress text.
        If X_Error Then
            'messaggio 
            lbl_Avvisa.BackColor = Color.Yellow
            lbl_Avvisa.ForeColor = Color.Red

            ' Controllo_Qrg sets X_Error and X_Err_Num: 1 for a QRG outside the band and 2 for an
            ' incorrect QRG; any other number leaves the label text unchanged.
            Select Case X_Err_Num
                Case 1
                    lbl_Avvisa.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(338 + X_Lang_Value)))  '"QRG non appartiene alla banda!"
                Case 2
                    lbl_Avvisa.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(339 + X_Lang_Value)))  '"QRG non corretto!"
            End Select
        End If
    End Sub
    Private Sub Txt_Qrg_K_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_Qrg_K.TextChanged
        ' Any edit of the QRG resets the warning label to the blue in-progress message.
        lbl_Avvisa.BackColor = Color.White
        lbl_Avvisa.ForeColor = Color.Blue
        lbl_Avvisa.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(50 + X_Lang_Value))) '"Immissione ancora in corso"
    End Sub
    Private Sub Dtp_Data_L_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Dtp_Data_L.KeyPress
        Dim kcode As Short
        e.KeyChar = UCase(e.KeyChar)
        kcode = Asc(e.KeyChar)
        ' The date picker accepts no typed characters; Enter only moves on to the QRG field.
        If kcode = 13 Then
            kcode = 0
            Txt_Qrg_K.Focus()
        Else
            kcode = 0
            e.KeyChar = Chr(kcode)
        End If
    End Sub
    Private Sub Dtp_Data_L_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Dtp_Data_L.ValueChanged
        Dim X_Dt As DateTime
        Dim i As Integer

        ' Text shorter than 5 characters is treated as not yet a full date and ignored.
        If Dtp_Data_L.Text.Length < 5 Then Exit Sub
        ' The picker text is converted implicitly to DateTime, and its DayOfYear (1–366) is what
        ' Controllo_Day checks.
        X_Dt = Dtp_Data_L.Text
        i = X_Dt.DayOfYear

        If Dgv_Log_A.RowCount > 0 Then
            ' The day is checked only when the log already has rows; Controllo_Day returning False
            ' accepts the date and shows its day number.
            If Controllo_Day(i) = False Then
                Lbl_Day.Text = X_Dt.DayOfYear.ToString
                lbl_Avvisa.ForeColor = Color.Blue
                lbl_Avvisa.BackColor = Color.White
                lbl_Avvisa.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(50 + X_Lang_Value))) '"Immissione ancora in corso"

                'memorizza anno fine log
                X_Year_Log = CInt(Dtp_Data_L.Text.Substring(6, 4))
                ' The year is taken from characters 6–9 of the picker text, so the display format
                ' must put a four-digit year there. DoEvents flushes pending messages before
                ' Tim_Rit3 later moves focus to txt_Rice.
                Application.DoEvents()
                Tim_Rit3.Enabled = True
            Else
                ' A rejected day keeps focus on the date picker and shows the "day not in log"
                ' error, key 345 plus the language offset.
                lbl_Avvisa.BackColor = Color.Yellow
                lbl_Avvisa.ForeColor = Color.Red
                lbl_Avvisa.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(345 + X_Lang_Value))) '"Giorno non riportato nel log - Errore"
                Dtp_Data_L.Focus()

            End If
        End If
    End Sub
    Private Sub Cmb_Coun_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmb_Coun.Click
    End Sub
    Private Sub Cmb_Coun_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Cmb_Coun.KeyDown
    End Sub
    Private Sub Cmb_Coun_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cmb_Coun.KeyPress

    End Sub
    Private Sub Cmb_Coun_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Cmb_Coun.MouseClick

    End Sub
    Private Sub Cmb_Coun_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmb_Coun.SelectedIndexChanged
        Dim X_Reader As SqlCeDataReader
        Dim X_Temp As String

        ' Country lookup through the same shared command and connection pattern as Assegna_Band,
        ' using query 16.
        Crea_Sql(16)
        X_Cmd = New SqlCeCommand(X_Sql(16), X_Con_Dbg)

        If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()
        X_Reader = X_Cmd.ExecuteReader

        ' X_Temp starts from the previous flag, so if no row is found the earlier flag and country
        ' data stay in place.
        X_Temp = X_Coun_Dat(5)

        ' Each row read overwrites X_Coun_Dat, so with several matches the last row's values are
        ' used.
        While X_Reader.Read()
            'continente
            X_Coun_Dat(0) = X_Reader.Item("NAME").ToString
            X_Coun_Dat(1) = X_Reader.Item("IT_DEF").ToString
            X_Coun_Dat(2) = X_Reader.Item("CQ_DEF").ToString
            X_Coun_Dat(3) = X_Reader.Item("CONTIN").ToString
            X_Coun_Dat(4) = X_Reader.Item("CON_DES").ToString
            X_Coun_Dat(5) = X_Reader.Item("FLAG").ToString
            X_Coun_Dat(6) = X_Reader.Item("STATE").ToString

            X_Temp = X_Reader.Item("FLAG").ToString
            Txt_Stat.Text = X_Reader.Item("STATE").ToString
        End While
        X_Reader.Close()
        X_Cmd.Dispose()
        'modifica 2019 variabile X_Coun_Dat(5) restituiva aaf ora restituisce AFR 
        Lbl_Flag.Text = X_Temp
        'riporta tutti i dati
        Frm_Ins_Log.Txt_State.Text = X_Coun_Dat(6)
        ' Copies the state, country name and flag into Frm_Ins_Log so the insert dialog matches
        ' this form.
        Frm_Ins_Log.Cmb_Country.Text = X_Coun_Dat(0)
        Frm_Ins_Log.Txt_Flag.Text = X_Coun_Dat(5)
        'Stampa la bandiera
        Pic_Flag_Qso.Image = My.Resources.Resources.ResourceManager.GetObject(X_Temp)

        ' The flag picture is looked up in the resources by the FLAG value;
        ' ResourceManager.GetObject returns Nothing for a name it does not hold, which leaves the
        ' picture empty.
        Frm_Ins_Log.Pic_Flag_Qso.Image = My.Resources.Resources.ResourceManager.GetObject(X_Temp)
    End Sub
    Private Sub Lbl_Data_L_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub Lbl_Data_L_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub Txt_Annul_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_Annul.TextChanged
        ' A value of exactly "Y" turns the field red; any other text, including lowercase "y",
        ' turns it white.
        If Txt_Annul.Text = "Y" Then
            Txt_Annul.BackColor = Color.Red
        Else
            Txt_Annul.BackColor = Color.White
        End If
    End Sub
    Private Sub Lbl_Day_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lbl_Day.Click
    End Sub
    Private Sub Lbl_Day_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lbl_Day.TextChanged
    End Sub
    Private Sub txt_FM_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_FM.KeyDown
        ' Delete, Escape and Backspace are suppressed at KeyDown, so the field cannot be erased
        ' from the keyboard.
        Select Case e.KeyCode
            Case Keys.Delete
                e.SuppressKeyPress = True
            Case Keys.Escape
                e.SuppressKeyPress = True
            Case Keys.Back
                e.SuppressKeyPress = True
        End Select
    End Sub
    Private Sub txt_FM_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_FM.KeyPress
        Dim kcode As Short
        e.KeyChar = UCase(e.KeyChar)
        kcode = Asc(e.KeyChar)
        ' Enter moves on to the country combo only when a value is already present.
        If kcode = 13 And txt_FM.TextLength > 0 Then
            kcode = 0
            Cmb_Coun.Focus()
        ElseIf kcode = 79 Or kcode = 89 Then
            ' Only O or Y is accepted (lowercase is uppercased above); the old text is cleared
            ' first, so after the keystroke the field holds just that one letter.
            txt_FM.Text = ""
            e.KeyChar = Chr(kcode)
            Exit Sub
        Else
            kcode = 0
            e.KeyChar = Chr(kcode)
        End If
    End Sub
    Private Sub txt_FM_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_FM.TextChanged

    End Sub

    '****************************************************************************************
    '                      TIMIER
    '****************************************************************************************
    Private Sub Tim_Rit_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tim_Rit.Tick
        ' One-shot timer: it switches itself off and then hides the name suggestions once txt_Oper
        ' has lost focus.
        Tim_Rit.Enabled = False
        Dgv_Nomi.Visible = False
    End Sub
    Private Sub tim_A_Ham_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tim_A_Ham.Tick
    End Sub
    Private Sub tim_A_Qrz_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tim_A_Qrz.Tick
    End Sub
    Private Sub Tim_Rit1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tim_Rit1.Tick
    End Sub
    Private Sub Tim_Rit2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tim_Rit2.Tick
    End Sub
    Private Sub Tim_Rit3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tim_Rit3.Tick
        ' One-shot timer that gives focus to txt_Rice after an accepted date change.
        Tim_Rit3.Enabled = False
        txt_Rice.Focus()
    End Sub
    '****************************************************************************************
    '     HELP MENU
    '****************************************************************************************
    Private Sub tsm_Guida_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tsm_Guida.Click
        'apre help
        If X_Lang_Value = 0 Then
            'ITA
            Call Apre_CHM("Log.htm", Me)
        Else
            ' Help pages are opened only for language value 0; any other language does nothing.
            Exit Sub 'non fa nulla
        End If
    End Sub
    Private Sub Tsm_Guida_Ind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tsm_Guida_Ind.Click
        ' The index page follows the same rule and opens only when X_Lang_Value is 0.
        If X_Lang_Value = 0 Then
            Call Apre_CHM("Indice.htm", Me)
        Else
            Exit Sub 'non fa nulla
        End If
    End Sub
    Private Sub tsm_Inf_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsm_Inf.Click
        ' Info is shown modally, so this form waits until it closes.
        Frm_Info.ShowDialog()
    End Sub
    Private Sub Tsm_Regol_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tsm_Regol.Click
        ' The rules page also opens only when X_Lang_Value is 0.
        If X_Lang_Value = 0 Then
            'ITA
            Call Apre_CHM("RegolamentoAttivatori.htm", Me)
        Else
            Exit Sub 'non fa nulla
        End If

    End Sub
End Class
