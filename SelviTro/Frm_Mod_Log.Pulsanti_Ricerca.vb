' Handles the buttons of the log-edit form. A callsign search must succeed before saving is
' enabled, the save writes the edited contact, and operator lookups on QRZ.com and HAMQth fill the
' form fields. The handlers share module-level state instead of passing values. X_Error and
' X_Err_Num carry the outcome of each check routine, X_Rice_Call holds the callsign under test,
' and X_Call_R with X_Stroke_Num holds the callsign parts. btn_Fin_Click runs the lookups, the log
' check and the activity check in that order and enables btn_Sav only when all pass, so a failure
' in any later step disables saving again. Localized text comes from resource keys built as
' "String" plus a number offset by X_Lang_Value.
Imports System.Data.SqlServerCe
Imports VB = Microsoft.VisualBasic
Partial Public Class Frm_Mod_Log
    Inherits System.Windows.Forms.Form

#Region "Dichiarazioni"
#End Region
    ''' <summary>
    ''' Validates again before writing, because the fields may have changed since the search enabled
    ''' this button: new values, modification check, log check, then save, backup export, file
    ''' updates, and finally the clear and exit handlers run as if clicked.
    ''' </summary>
    Private Sub btn_Sav_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Sav.Click
        ' Reset first so that the test below sees only an error raised by Assegna_New_Value.
        X_Error = False
        Assegna_New_Value() ' Assegna Variabili Call
        If X_Error = True Then ' Controllo se ci sono stati errori nei numeri che indicano delle stringhe non valide
            lbl_Avvisa.BackColor = Color.Yellow
            lbl_Avvisa.ForeColor = Color.Red
            ' Codes 1 to 3 reject a time earlier than a contact already in the log; any other code
            ' still disables saving and exits, showing the warning colours with the previous text.
            Select Case X_Err_Num
                Case 1
                    lbl_Avvisa.Text = "Data antecedente ad un Qso già inserito"
                Case 2
                    lbl_Avvisa.Text = "Ora antecedente ad un Qso già inserito"
                Case 3
                    lbl_Avvisa.Text = "Minuti antecedenti ad un Qso già inserito"
            End Select
            ' Disabling save forces the user to run the search again before another attempt.
            btn_Sav.Enabled = False
            Exit Sub
        End If

        ' Controllo_Modif reports through X_Sav; when it is False the save is dropped without any
        ' message.
        Controllo_Modif()
        If X_Sav = False Then
            Exit Sub
        End If

        Controllo_Log()
        If X_Error = True Then
            Select Case X_Err_Num
                Case 1
                    lbl_Avvisa.BackColor = Color.Yellow
                    lbl_Avvisa.ForeColor = Color.Red
                    ' Key example: with X_Lang_Value 0 the keys are String347 and String348. Str
                    ' puts a leading space before a positive number, which Trim removes. The two
                    ' texts are joined by a carriage return and followed by X_Log_Num_Err.
                    lbl_Avvisa.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(347 + X_Lang_Value))) + Chr(13) + My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(348 + X_Lang_Value))) + X_Log_Num_Err
                    btn_Sav.Enabled = False
                    Exit Sub
                Case 2
                    lbl_Avvisa.BackColor = Color.Yellow
                    lbl_Avvisa.ForeColor = Color.Red
                    lbl_Avvisa.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(345 + X_Lang_Value)))
                    btn_Sav.Enabled = False
                    Exit Sub
            End Select
        End If
        Salva_Mod() ' Salva variabili Log
        ' Called through the default form instance with argument 2, before the log files are
        ' rewritten.
        Frm_Exp_Log.Esporta_Cabrillo(2) ' Forza il salvataggio Backup
        Scrive_Int(X_Per_Logs, "log") ' Aggiorna file DatLog.dat
        Scrive_Qso(X_Per_Logs, "log") ' Aggiorna file DatLog.dat
        ' X_Backup is set only after the export and both file writes have returned.
        X_Backup = True
        ' The handlers are invoked directly with the same sender and arguments, so the form is
        ' cleared and then closed just as by the buttons.
        btn_Clea_Click(sender, e)
        btn_fine_Click(sender, e)
    End Sub
    
    ''' <summary>
    ''' Searches the entered callsign part by part, then checks the log and the activity of each
    ''' part. btn_Sav ends enabled only when a lookup matched and neither check set X_Error.
    ''' </summary>
    Public Sub btn_Fin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Fin.Click
        ' Input shorter than two characters is ignored without any message.
        If txt_Rice.TextLength < 2 Then
            Exit Sub
        End If
        lbl_Avvisa.BackColor = Color.White
        lbl_Avvisa.ForeColor = Color.Blue
        lbl_Avvisa.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(50 + X_Lang_Value))) '#Analizzo Call - Prego attendere."
        X_Rice_Call = ""
        ' X_Stroke_Num selects which entries of X_Call_R are tried: 0 uses only part 0, 1 uses
        ' parts 0 and 1, 2 uses parts 0 to 2. After the first call, each further Legge_Hunters
        ' call runs only while X_Error is still True, and for a part the arguments are tried in
        ' the order 0, 1, 2.
        Select Case X_Stroke_Num
            Case 0
                X_Rice_Call = X_Call_R(0)
                ' In cases 0 and 1 Lbl_Call is written before the lookup, so after a total failure
                ' it shows the last part tried.
                Lbl_Call.Text = X_Rice_Call
                Legge_Hunters(0)
                If X_Error = True Then
                    Legge_Hunters(1)
                End If
                If X_Error = True Then
                    Legge_Hunters(2)
                End If
            Case 1
                ' Part 0 is tried only with argument 0; once that fails, part 1 is tried with 0, 1
                ' and 2.
                X_Rice_Call = X_Call_R(0)
                Lbl_Call.Text = X_Rice_Call
                Legge_Hunters(0)
                If X_Error = True Then
                    X_Rice_Call = X_Call_R(1)
                    Lbl_Call.Text = X_Rice_Call
                    Legge_Hunters(0)
                End If
                If X_Error = True Then
                    Legge_Hunters(1)
                End If
                If X_Error = True Then
                    Legge_Hunters(2)
                End If
                If X_Error = True Then
                    X_Rice_Call = X_Call_R(1)
                    Lbl_Call.Text = X_Rice_Call
                    Legge_Hunters(0)
                End If
                If X_Error = True Then
                    Legge_Hunters(1)
                End If
                If X_Error = True Then
                    Legge_Hunters(2)
                End If
            Case 2
                ' Here Lbl_Call is written only after a lookup clears X_Error, so a failed search
                ' leaves the label unchanged.
                X_Rice_Call = X_Call_R(1)
                Legge_Hunters(0)
                If X_Error = True Then
                    Legge_Hunters(1)
                Else
                    Lbl_Call.Text = X_Rice_Call
                End If
                If X_Error = True Then
                    Legge_Hunters(2)
                Else
                    Lbl_Call.Text = X_Rice_Call
                End If
                If X_Error = True Then
                    X_Rice_Call = X_Call_R(0)
                    Legge_Hunters(0)
                    If X_Error = True Then
                        Legge_Hunters(1)
                    Else
                        Lbl_Call.Text = X_Rice_Call
                    End If
                    If X_Error = True Then
                        Legge_Hunters(2)
                    Else
                        Lbl_Call.Text = X_Rice_Call
                    End If
                End If
                ' Each part is searched only while no earlier part has matched, so the first
                ' match decides the result tested after the Select and leaves its callsign in
                ' Lbl_Call. Case 2 searches the parts in the order 1, 0, 2.
                If X_Error = True Then
                    X_Rice_Call = X_Call_R(2)
                    Legge_Hunters(0)
                    If X_Error = True Then
                        Legge_Hunters(1)
                    Else
                        Lbl_Call.Text = X_Rice_Call
                    End If
                    If X_Error = True Then
                        Legge_Hunters(2)
                    Else
                        Lbl_Call.Text = X_Rice_Call
                    End If
                End If
        End Select
        ' X_Error still True means no part matched with any argument, so the input is enabled
        ' again for a new search.
        If X_Error = True Then
            txt_Rice.Enabled = True
            lbl_Avvisa.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(184 + X_Lang_Value))) & " - " & My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(323 + X_Lang_Value)))
            txt_Rice.Focus()
            btn_Sav.Enabled = False
        Else
            ' Controllo_Log is reached only after a match. Its error is turned into the dupe
            ' state: X_Error is reset, X_Dupe is set, and X_Err_Num is shown after the message.
            Controllo_Log()
            If X_Error = True Then
                X_Error = False
                X_Dupe = True
                lbl_Avvisa.ForeColor = Color.Red
                lbl_Avvisa.BackColor = Color.Yellow
                lbl_Avvisa.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(110 + X_Lang_Value))) + Chr(13) + My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(111 + X_Lang_Value))) + " " + X_Err_Num.ToString '"Duplicate Numeric. "
                btn_Sav.Enabled = False
            Else
                ' Each part is checked with Controllo_Attiv in the order 0, 1, 2, stopping at the
                ' first that sets X_Error. Lbl_Call is set to each part before its check, so it
                ' names the part that failed, or the last part on success.
                Select Case X_Stroke_Num
                    Case 0
                        Lbl_Call.Text = X_Call_R(0)
                        Controllo_Attiv()
                    Case 1
                        Lbl_Call.Text = X_Call_R(0)
                        Controllo_Attiv()
                        If X_Error = False Then
                            Lbl_Call.Text = X_Call_R(1)
                            Controllo_Attiv()
                        End If
                    Case 2
                        Lbl_Call.Text = X_Call_R(0)
                        Controllo_Attiv()
                        If X_Error = False Then
                            Lbl_Call.Text = X_Call_R(1)
                            Controllo_Attiv()
                        End If
                        If X_Error = False Then
                            Lbl_Call.Text = X_Call_R(2)
                            Controllo_Attiv()
                        End If
                End Select
                If X_Error = True Then
                    txt_Rice.Enabled = True
                    lbl_Avvisa.BackColor = Color.Yellow
                    lbl_Avvisa.ForeColor = Color.Red
                    lbl_Avvisa.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(347 + X_Lang_Value)))
                    btn_Sav.Enabled = False
                    txt_Rice.Focus()
                Else ' Se non è attiva o duplicata può procedere al salvataggio.
                    btn_Sav.Enabled = True
                    btn_Sav.Focus()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Looks up the callsign shown in Lbl_Call on QRZ.com, logging in first when not online, and
    ''' copies the results into the form. The operator name is then matched in TAB_OPE to fill
    ''' txt_FM.
    ''' </summary>
    Private Sub btn_Qrz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Qrz.Click
        If Lbl_Call.Text.Length < 1 Then
            Exit Sub
        End If
        X_Rice_Call = Lbl_Call.Text
        ' Tim_Rit1 is stopped during the lookup and restarted after the database read below.
        X_First = True
        QRZ_Data = New DataSet("Q_Data")
        Tim_Rit1.Enabled = False
        If X_Qrz_is_Online = True Then ' Se Abilitato il login inizializza chiamata
            Qrz.Legge_Call_Q(X_Rice_Call) ' Inizializza lettura chiamata.
        Else
            Login_Qrz()
            If X_Qrz_is_Online = False Then
                lbl_Avvisa.ForeColor = Color.Red
                lbl_Avvisa.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(70 + X_Lang_Value))) ' "QRZ.COM Not Available."
                Exit Sub
            End If
            ' The login time is stored in X_Qrz_Sc and tim_A_Qrz is started; the lime button marks
            ' the open session.
            X_Qrz_Sc = X_Time_Code
            tim_A_Qrz.Enabled = True
            btn_Qrz.BackColor = Color.Lime
            Qrz.Legge_Call_Q(X_Rice_Call) ' Inizializza lettura chiamata.
        End If
        ' Results are read back from X_QH_Str after Legge_Call_Q returns; for QRZ only index 1
        ' goes into txt_Oper and index 7 into Cmb_Coun.
        txt_Oper.Text = X_QH_Str(1)
        Cmb_Coun.Text = X_QH_Str(7)
        Dim X_Sql_Adat As String = "SELECT NOME,GEN_COD,LANG_VAL FROM TAB_OPE WHERE NOME LIKE @Nome "
        X_Cmd_C = New SqlCeCommand(X_Sql_Adat, X_Con_Dbg)
        ' If() substitutes an empty string when the entry is Nothing; with no wildcard in the
        ' name, LIKE behaves as an exact match.
        X_Cmd_C.Parameters.AddWithValue("@Nome", If(X_QH_Str(1), ""))
        ' The shared connection is opened only when closed and is left open afterwards.
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        Dim X_Read_Beac As SqlCeDataReader = X_Cmd_C.ExecuteReader
        ' Every returned row overwrites txt_FM, so the last match wins, and no row leaves the
        ' field unchanged.
        While X_Read_Beac.Read
            txt_FM.Text = X_Read_Beac("GEN_COD").ToString
        End While
        X_Read_Beac.Close()
        X_Cmd_C.Dispose()
        Tim_Rit1.Enabled = True
        ' On failure Tim_Rit2 is started and the search stays enabled; on success the search
        ' button and input are disabled and focus moves to save.
        If X_Err_Qrz = True Then
            lbl_Avvisa.ForeColor = Color.Red
            lbl_Avvisa.Text = X_Err_St_Qrz
            Tim_Rit2.Enabled = True
        Else
            lbl_Avvisa.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(349 + X_Lang_Value))) & " QRZ.com"
            X_Regis_Call = True ' Serve per indicare che è stata regisitrata una Call e non un Prefix.
            btn_Fin.Enabled = False
            txt_Rice.Enabled = False
            btn_Sav.Focus()
            X_First = False
        End If
    End Sub

    ''' <summary>
    ''' Follows the same flow as the QRZ handler but against HAMQth, with the service address taken
    ''' from X_Imp_Data(11). It copies more fields: index 0 to txt_Oper, 2 and 3 joined by a space
    ''' to txt_Qth, and 4 to 8 and 14 into Txt_City, Lbl_Cap, Txt_Locat, Cmb_Coun, Txt_Ema_M and
    ''' Txt_Note.
    ''' </summary>
    Private Sub btn_Ham_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Ham.Click
        If Lbl_Call.Text.Length < 1 Then
            Exit Sub
        End If
        X_Rice_Call = Lbl_Call.Text
        X_First = True
        X_H_Url = X_Imp_Data(11)
        HAMQ_Data = New DataSet("H_Data")
        Tim_Rit1.Enabled = False
        If X_HamQ_is_Online = True Then ' Se Abilitato il login inizializza chiamata
            HamQ.Legge_Call_H(X_Rice_Call)  ' Inizializza lettura chiamata.
        Else
            Login_HamQ()
            If X_HamQ_is_Online = False Then
                lbl_Avvisa.ForeColor = Color.Red
                lbl_Avvisa.Text = My.Resources.ResourceManager.GetString("String" & Trim(Str(119 + X_Lang_Value))) ' "HAMQth Not Available."
                Exit Sub
            End If
            X_Ham_Sc = X_Time_Code
            tim_A_Ham.Enabled = True
            btn_Ham.BackColor = Color.Lime
            ' DoEvents lets the form repaint the lime button before the lookup starts.
            System.Windows.Forms.Application.DoEvents()
            HamQ.Legge_Call_H(X_Rice_Call)  ' Inizializza lettura chiamata.
        End If
        txt_Oper.Text = X_QH_Str(0)
        txt_Qth.Text = X_QH_Str(2) & " " & X_QH_Str(3)
        Txt_City.Text = X_QH_Str(4)
        Lbl_Cap.Text = X_QH_Str(5)
        Txt_Locat.Text = X_QH_Str(6)
        Cmb_Coun.Text = X_QH_Str(7)
        Txt_Ema_M.Text = X_QH_Str(8)
        Txt_Note.Text = X_QH_Str(14)
        Dim X_Sql_Adat As String = "SELECT NOME,GEN_COD,LANG_VAL FROM TAB_OPE WHERE NOME LIKE @Nome "
        X_Cmd_C = New SqlCeCommand(X_Sql_Adat, X_Con_Dbg)
        X_Cmd_C.Parameters.AddWithValue("@Nome", If(X_QH_Str(0), ""))
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        Dim X_Read_Beac As SqlCeDataReader = X_Cmd_C.ExecuteReader
        While X_Read_Beac.Read
            txt_FM.Text = X_Read_Beac("GEN_COD").ToString
        End While
        X_Read_Beac.Close()
        X_Cmd_C.Dispose()
        If X_Err_HamQ = True Then
            lbl_Avvisa.ForeColor = Color.Red
            lbl_Avvisa.Text = X_Err_St_HamQ
            Tim_Rit2.Enabled = True
        Else
            lbl_Avvisa.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(349 + X_Lang_Value))) & " HAMQth.com "
            X_Regis_Call = True ' Serve per indicare è stata regisitrata una Call e non un Prefix.
            btn_Fin.Enabled = False
            txt_Rice.Enabled = False
            ' Unlike in the QRZ handler, Tim_Rit1 is restarted only on this success path.
            Tim_Rit1.Enabled = True
            btn_Sav.Focus()
            X_First = False
        End If
    End Sub


    ''' <summary>
    ''' Loads the button and picture images from the project resources.
    ''' </summary>
    Private Sub Assegna_Img()
        btn_fine.Image = My.Resources.Resources.Exit_07
        btn_Clea.Image = My.Resources.Resources.del_01
        btn_Sav.Image = My.Resources.Resources.Save_01

        btn_Fin.Image = My.Resources.Resources.Find_01
        Pic_J.Image = My.Resources.Resources.jolly_06
        Pic_Spday.Image = My.Resources.Resources.Stemma_1
    End Sub
    ''' <summary>
    ''' Every key uses the same base-plus-X_Lang_Value scheme, so the one offset moves all labels to
    ''' the same language block.
    ''' </summary>
    Private Sub Assegna_Stringhe() ' Assegna al FORM le stringe nella lingua corretta
        lbl_Avvisa.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(50 + X_Lang_Value))) '#Analizzo Call - Prego attendere."
        lbl_Prg.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(34 + X_Lang_Value))) '"Program Log Sysarex/Att/Sota"
        lbl_Band.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(77 + X_Lang_Value))) '"Band"
        lbl_Mod.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(76 + X_Lang_Value))) '"Mode"
        Lbl_Com.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(75 + X_Lang_Value))) '"Comment"
        Lbl_Ci.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(86 + X_Lang_Value))) '"City"
        Lbl_St.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(221 + X_Lang_Value))) '"Status"
        lbl_Ope.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(102 + X_Lang_Value))) '"Operator"
        Lbl_N.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(43 + X_Lang_Value))) '"Number"
        lbl_P.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(220 + X_Lang_Value))) '"Prefix"
        btn_Sav.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(16 + X_Lang_Value))) '"Save"
        btn_Clea.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(29 + X_Lang_Value))) '"Clear"
        btn_fine.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(6 + X_Lang_Value))) '"Exit"
    End Sub

    Public Sub Special_Day(ByVal X_Sc As Integer)
    End Sub
End Class
