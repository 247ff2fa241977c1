Imports System.Data
Imports System.Data.SqlServerCe.SqlCeDataReader
Imports System.Data.SqlServerCe.SqlCeException
Imports System.Data.SqlServerCe.SqlCeCommand
Imports System.Data.SqlServerCe.SqlCeConnection
Public Class Frm_Send_Log
    Dim X_Con_Dbg As New System.Data.SqlServerCe.SqlCeConnection("Data Source=|DataDirectory|\Sysarex_Att.sdf;Password=<password>")
    Dim X_Esci As Boolean = False                       ' Variabile Di Gestione per la Chiusura dal Pannello Impostazioni
    ''' <summary>
    ''' This is the key of this form's row in POS_FORM, used to both read and write the position.
    ''' </summary>
    Dim X_Form_Num As Integer = 16                       ' Variabile che rappresenta il Numero del Form da Trattare
    Dim X_Pos_Form_X, X_Pos_Form_Y As Integer           ' Variabili per memorizzare la Posizione Corrente del Frame
    Dim X_Form_Pos_X, X_Form_Pos_Y As Integer           ' Form Letta Dal File Pos_Form Posizione X Del Form
    Dim X_Cmd As data.SqlServerCe.SqlCeCommand          ' Variabile Generica che identifica il Commando Sql
    Dim X_Percorso As String                            ' Percorso Log Da Inviare
    ''' <summary>
    ''' Set when the form is created. Btn_Find_Per and Btn_Clea refresh it afterwards.
    ''' </summary>
    Dim X_Log_Send As String = X_Log_Name_Use           ' Log Scelto Da Inviare
    Dim X_Avvi_2 As String                              ' Dichiarazione stringa di salvataggio Messaggio Fisso
#Region "Form"
    ''' <summary>
    ''' Runs only after FormClosing has allowed the close. The position comes from the fields that
    ''' LocationChanged keeps up to date.
    ''' </summary>
    Private Sub Frm_Send_Log_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Salva_Pos()
        X_Con_Dbg.Dispose()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Closing is cancelled unless X_Esci is set, and only btn_fine sets it, so the title-bar close
    ''' button does nothing. Keep this flag in step with any new exit path.
    ''' </summary>
    Private Sub Frm_Send_Log_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If X_Esci = False Then                  ' disabilita l'uscita
            e.Cancel = True
        End If
    End Sub

    Private Sub Frm_Send_Log_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Gestione Tastiera
    End Sub

    Private Sub Frm_Send_Log_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Legge_Pos()                                         ' Legge su DB le coordinate dell'ultima esecuzione del frame
        X_Percorso = X_Per_Expo                             ' Percorso di Esportazione
        ' An empty value falls back to the callsign from the settings. A value set earlier is
        ' kept.
        If X_Call_Resp = "" Then X_Call_Resp = X_Call_Use   ' Fa in modo che almeno il Callsign NIL_14 delle impostazioni sia caricati questo è il default
        If X_Ema_Resp_Use = "" Then X_Ema_Resp_Use = X_Ema_Use ' Fa in modo che  l'email delle impostazioni Resp sia caricati questo è il default
        Txt_Call_Resp.Text = X_Call_Resp                    ' Carica Callsign Responsabile dall'ultima o dalle impostazioni
        Txt_Ema_Cab.Text = X_Ema_Resp_Use                   ' Carica email dall'ultima o dalle impostazioni
        Assegna_Stringhe()                                  ' Carica le varie stringhe con gestione multilngua
        Assegna_Img()                                       ' Carica le Immagini dei vari tasti di Comando
        Frm_Main.Legge_Log_In_Uso()                         ' Legge su DBLog_In_Uso il log scelto ed edita il Form Principale
        ' X_Prog_Use below 2 is treated as a log with no contacts, and sending is blocked.
        If X_Prog_Use < 2 Then
            Lbl_Avvi_2.BackColor = Color.Yellow             ' Attivazione Messaggio
            Lbl_Avvi_2.ForeColor = Color.Red                ' Attivazione Messaggio
            ' Str puts a leading space before positive numbers, so Trim is needed to build the
            ' key. For example, with X_Lang_Value 0 the key is "String322".
            Lbl_Avvi_2.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(322 + X_Lang_Value))) & vbCr & My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(323 + X_Lang_Value)))
            Rtb_avv.Enabled = False
            Btn_Web.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' X_Pos_Form_X/Y are what Salva_Pos writes. X_Agg_Pos_X/Y publish the same position for
    ''' Frm_Impostazioni.
    ''' </summary>
    Private Sub Frm_Send_Log_LocationChanged(sender As Object, e As System.EventArgs) Handles Me.LocationChanged
        X_Pos_Form_X = Me.Location.X                      ' Lettura Posizione del Frame X
        X_Pos_Form_Y = Me.Location.Y                      ' Lettura Posizione del Frame Y
        X_Form_Pos_X = X_Pos_Form_X
        X_Form_Pos_Y = X_Pos_Form_Y
        ' Per gestione Frm_Impostazioni Pagina 1
        X_Agg_Pos_X = Me.Location.X                 ' Lettura Posizione del Frame X
        X_Agg_Pos_Y = Me.Location.Y                ' Lettura Posizione del Frame Y
    End Sub

    Private Sub Frm_Send_Log_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        If X_Color = True Then
            ' Parte Demo Colore
            Dim startColor As Color = Color.Yellow         ' Gradiente
            Dim endColor As Color = Color.Red              ' Gradiente
            ' Code for 2 color gradient
            Dim br As System.Drawing.Drawing2D.LinearGradientBrush = New Drawing2D.LinearGradientBrush(New Point(0, 0), New Point(0, Me.Height), startColor, endColor)
            e.Graphics.FillRectangle(br, 0, 0, Me.Width, Me.Height)
            br.Dispose()
            ' Fine DEMO colori
        End If
    End Sub

    ''' <summary>
    ''' Repaints the whole form so the gradient is redrawn at the new size.
    ''' </summary>
    Private Sub Frm_Send_Log_SizeChanged(sender As Object, e As System.EventArgs) Handles Me.SizeChanged
        Me.Invalidate()
    End Sub
#End Region
#Region "Database"
    ''' <summary>
    ''' Fills slot X_Sc of the shared X_Sql array. For X_Log_Tipe 2, and for cases 1, 3 and 4, the
    ''' slot keeps whatever it held before, and case 2 then appends its filters to that older text.
    ''' </summary>
    Private Sub Crea_Sql(ByVal X_Sc As Integer)
        Select Case X_Sc
            Case 0  ' Legge la Quantità dei Qso presenti nella tabella del Log
                Select Case X_Log_Tipe
                    Case 0
                        X_Sql(0) = "SELECT COUNT(*) AS X_Coun  FROM LOG_HUN"
                    Case 1
                        X_Sql(0) = "SELECT COUNT(*) AS X_Coun  FROM LOG_ATT"
                    Case 2
                End Select

            Case 1
            Case 2  ' Carica il Log Corrente su Frm_Main_Log
                Select Case X_Log_Tipe
                    Case 0
                        X_Sql(2) = "SELECT * FROM LOG_HUN WHERE LOG_NUM = " & X_Log_Num_Use & " "
                    Case 1
                        X_Sql(2) = "SELECT * FROM LOG_ATT WHERE LOG_NUM = " & X_Log_Num_Use & " "
                    Case 2
                End Select
                ' Quotes are doubled so a callsign containing an apostrophe stays inside the SQL
                ' literal.
                X_Sql(2) = X_Sql(2) & "AND LOG_CALL_USE = '" & Replace(X_Call_Use, "'", "''") & "' "
                X_Sql(2) = X_Sql(2) & "AND LOG_QSO_YEAR = " & X_Year_Use & " "
                X_Sql(2) = X_Sql(2) & "ORDER BY LOG_QSO_PROG"
            Case 3
            Case 4
            Case 10
                X_Sql(10) = "SELECT * FROM POS_FORM "
                X_Sql(10) = X_Sql(10) & "WHERE NUM_FORM = " & X_Form_Num
            Case 11
                X_Sql(11) = "UPDATE POS_FORM SET "
                X_Sql(11) = X_Sql(11) & "POS_X = " & X_Pos_Form_X & ", "
                X_Sql(11) = X_Sql(11) & "POS_Y = " & X_Pos_Form_Y & ", "
                X_Sql(11) = X_Sql(11) & "FORM_NAME = '" & Me.Name & "' "
                ' This is an UPDATE only. If the row for X_Form_Num is missing, the position is
                ' not saved.
                X_Sql(11) = X_Sql(11) & "WHERE NUM_FORM = " & X_Form_Num & " "
            Case Else

        End Select

    End Sub
    Private Sub Legge_Pos()  ' Legge su DB la Posizione del Form
        Dim Leg_Pos As System.Data.SqlServerCe.SqlCeDataReader
        Dim X_Ok As Boolean = True
        Crea_Sql(10)
        X_Cmd = New System.Data.SqlServerCe.SqlCeCommand(X_Sql(10), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        ' If no POS_FORM row matches, the loop does not run and the form moves to the
        ' X_Pos_Form_X/Y values already held, which start at 0, 0. If several rows match, the last
        ' one wins.
        Leg_Pos = X_Cmd.ExecuteReader()    ' Fa Partire la Query e Carica Leg_Pos
        Do While Leg_Pos.Read
            X_Pos_Form_X = CInt(Leg_Pos("POS_X").ToString)
            X_Pos_Form_Y = CInt(Leg_Pos("POS_Y").ToString)
        Loop
        Leg_Pos.Close()
        Me.Location = New System.Drawing.Point(X_Pos_Form_X, X_Pos_Form_Y)
    End Sub

    Private Sub Salva_Pos()
        Crea_Sql(11)
        X_Cmd = New System.Data.SqlServerCe.SqlCeCommand(X_Sql(11), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        X_Cmd.ExecuteNonQuery()
    End Sub

#End Region
#Region "Stringhe"
    Private Sub Assegna_Stringhe()
        Dim X_Avv_1 As String = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(320 + X_Lang_Value))) & vbCr & My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(321 + X_Lang_Value))) & vbCr & "awards@contest-site.example"
        Me.Text = "Send Log " & X_Log_Name_Use
        Rtb_avv.Text = X_Avv_1
        Allinea_Text(1)
        Allinea_Text(2)
        lbl_Log_Att.Text = X_Log_Name_Use
        Lbl_Av2.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(50 + X_Lang_Value)))
        Btn_Cab_Conf.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(201 + X_Lang_Value)))
        Btn_Find_Per.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(271 + X_Lang_Value)))
        btn_fine.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(6 + X_Lang_Value)))
        Btn_Clea.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(29 + X_Lang_Value)))

    End Sub
    Private Sub Allinea_Text(ByVal x_sc As Integer)
        Select Case x_sc
            Case 1
                Rtb_avv.SelectAll()
                Rtb_avv.SelectionAlignment = HorizontalAlignment.Center
                ' Putting the caret at the end collapses the SelectAll selection, so later typing
                ' does not replace the whole text. Scrolling then shows the last line.
                Rtb_avv.SelectionStart = Rtb_avv.Text.Length
                Rtb_avv.ScrollToCaret()
            Case 2
                Rtb_Avv_2.SelectAll()
                Rtb_Avv_2.SelectionAlignment = HorizontalAlignment.Center
                Rtb_Avv_2.SelectionStart = Rtb_Avv_2.Text.Length
                Rtb_Avv_2.ScrollToCaret()
            Case 3
                Rtb_Comm.SelectAll()
                Rtb_Comm.SelectionAlignment = HorizontalAlignment.Center
                Rtb_Comm.SelectionStart = Rtb_Comm.Text.Length
                Rtb_Comm.ScrollToCaret()
            Case 4
        End Select
    End Sub
#End Region
#Region "immagini"
    Private Sub Assegna_Img()
        btn_fine.Image = My.Resources.Resources.Exit_07
        Btn_Web.Image = My.Resources.Resources.send_9
        Btn_Find_Per.Image = My.Resources.Resources.Agg_02
        Btn_Clea.Image = My.Resources.Resources.del_01
    End Sub
#End Region
#Region "Generali"
    Private Sub Controllo_Log()
        If X_Prog_Use < 2 Then
            Lbl_Avvi_2.ForeColor = Color.Red
            Lbl_Avvi_2.BackColor = Color.Yellow
            Lbl_Avvi_2.Text = "Nessun Qso nel Log in Uso - Impossibile Proseguire"
            Btn_Web.Enabled = False
        End If
        ' Replaces, rather than appends to, any earlier text in Rtb_Avv_2.
        Rtb_Avv_2.Text() = "Inserisci un Commento facoltativo - La Tua Email - Premi Conferma"
        Allinea_Text(2)
        Rtb_Comm.Focus()
    End Sub

#End Region
#Region "Form_Principale"

#End Region
#Region "Pulsanti"
    Private Sub btn_fine_Click(sender As Object, e As System.EventArgs) Handles btn_fine.Click
        X_Esci = True
        Me.Close()
    End Sub

#End Region

    ''' <summary>
    ''' Log changes are blocked while the send panel is open, so the log that is exported is the one
    ''' on screen.
    ''' </summary>
    Private Sub Btn_Web_Click(sender As Object, e As System.EventArgs) Handles Btn_Web.Click
        Pan_01.Visible = False
        Pan_02.Visible = True
        Btn_Web.Enabled = False
        Btn_Find_Per.Enabled = False
        Controllo_Log()
    End Sub


    Private Sub Btn_Cab_Conf_Click(sender As Object, e As System.EventArgs) Handles Btn_Cab_Conf.Click
        ' An empty callsign returns without any message. The box is read-only and is filled only
        ' from X_Call_Resp.
        If Txt_Call_Resp.Text = "" Then Exit Sub
        If Txt_Ema_Cab.Text = "" Then
            Lbl_Avvi_2.Text = "Email mancante"
            Txt_Ema_Cab.Focus()
            Exit Sub
        End If
        If InStr(Txt_Ema_Cab.Text.ToString, "@") = 0 Then
            Lbl_Avvi_2.Text = "Email Errata o incompleta"
            Txt_Ema_Cab.Focus()
            Exit Sub
        End If
        If InStr(Txt_Ema_Cab.Text.ToString, ".") = 0 Then
            Lbl_Avvi_2.Text = "Email Errata o incompleta"
            Txt_Ema_Cab.Focus()
            Exit Sub
        End If
        Rtb_Avv_2.AppendText(Environment.NewLine)
        Rtb_Avv_2.AppendText("Preparazione del Log in Corso - Prego Attendere" & Environment.NewLine)
        Allinea_Text(2)
        ' The export runs on the UI thread, so the form does not respond until it returns.
        Frm_Exp_Log.Txt_Call_Resp.Text = Txt_Call_Resp.Text
        Frm_Exp_Log.Esporta_Cabrillo(1)                     ' 1 Formato Cabrillo Cartella Invio
        Rtb_Avv_2.AppendText(X_File_Cab & " Pronto per L'invio" & Environment.NewLine)
        Rtb_Avv_2.AppendText("Percorso copiato negli appunti" & Environment.NewLine)
        Rtb_Avv_2.AppendText("Apertura pagina Web www.contest-site.example" & Environment.NewLine)
        Allinea_Text(2)

        ' The website opens 3000 ms later, in the Tick handler, so the messages above stay
        ' readable before the browser takes focus.
        Tim_Rit_Web.Enabled = True
    End Sub

    Private Sub Btn_Find_Per_Click(sender As Object, e As System.EventArgs) Handles Btn_Find_Per.Click
        Lbl_Avvi_2.ForeColor = Color.Blue                   ' Disattivazione Messaggio
        Lbl_Avvi_2.BackColor = Color.White                  ' Disattivazione Messaggio
        ' This form is TopMost, so it is hidden while Frm_Gest_Log is shown.
        Me.Visible = False                                  ' Nasconde il Form
        Frm_Gest_Log.ShowDialog()                           ' scegli il log da Caricare
        Me.Visible = True
        lbl_Log_Att.Text = X_Log_Name_Use
        X_Log_Send = X_Log_Name_Use
        ' The contact check is repeated for the newly chosen log.
        If X_Prog_Use < 2 Then
            Lbl_Avvi_2.ForeColor = Color.Red
            Lbl_Avvi_2.BackColor = Color.Yellow
            Lbl_Avvi_2.Text = "Nessun Qso nel Log in Uso - Impossibile Proseguire"
            Btn_Web.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Reloads the log in use and brings back the first panel with Web and Cambia enabled.
    ''' </summary>
    Private Sub Btn_Clea_Click(sender As Object, e As System.EventArgs) Handles Btn_Clea.Click
        Frm_Main.Legge_Log_In_Uso()
        lbl_Log_Att.Text = X_Log_Name_Use
        X_Log_Send = X_Log_Name_Use
        Txt_Call_Resp.Text = X_Call_Resp                    ' Carica Callsign Responsabile dall'ultima o dalle impostazioni
        Txt_Ema_Cab.Text = X_Ema_Resp_Use                   ' Carica email dall'ultima o dalle impostazioni
        Rtb_Comm.Text() = ""
        Rtb_Avv_2.Text() = ""
        Lbl_Avvi_2.Text = ""
        Lbl_Avvi_2.ForeColor = Color.Blue                   ' Disattivazione Messaggio
        Lbl_Avvi_2.BackColor = Color.White                  ' Disattivazione Messaggio
        Assegna_Stringhe()
        Pan_02.Visible = False
        Pan_01.Visible = True
        Btn_Web.Enabled = True
        Btn_Find_Per.Enabled = True
        Controllo_Log()

    End Sub

    Private Sub Btn_Find_Per_MouseEnter(sender As Object, e As System.EventArgs) Handles Btn_Find_Per.MouseEnter
        ' Saves the label text so MouseLeave can put it back. Any text set while the pointer is
        ' over the button is lost on leave.
        X_Avvi_2 = Lbl_Avvi_2.Text
        Lbl_Avvi_2.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(271 + X_Lang_Value))) & " " & My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(287 + X_Lang_Value)))
    End Sub

    Private Sub Btn_Find_Per_MouseLeave(sender As Object, e As System.EventArgs) Handles Btn_Find_Per.MouseLeave
        Lbl_Avvi_2.Text = X_Avvi_2
    End Sub

    ''' <summary>
    ''' Turning the timer off first makes it fire only once. Btn_Clea_Click then resets the panels
    ''' and calls Controllo_Log again, which may disable Btn_Web once more.
    ''' </summary>
    Private Sub Tim_Rit_Web_Tick(sender As Object, e As System.EventArgs) Handles Tim_Rit_Web.Tick
        ' Attende il ritardo del Timer Per Avviare la Pagina Web
        Tim_Rit_Web.Enabled = False
        Try
            Process.Start("https://www.contest-site.example")
        Catch ex As Exception

        End Try
        Btn_Clea_Click(sender, e)
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub Rtb_Comm_TextChanged(sender As System.Object, e As System.EventArgs) Handles Rtb_Comm.TextChanged
        ' The comment is copied to Frm_Exp_Log as it is typed, so the export sees it without being
        ' passed it. Clearing the box clears that copy too.
        If Rtb_Comm.TextLength > 0 Then        ' Se Commento Caricato nell'esportazione cabrillo lo predispone
            Allinea_Text(3)
        End If
        Frm_Exp_Log.Rtb_Comm.Text = Rtb_Comm.Text
    End Sub

   
    Private Sub Txt_Ema_Cab_TextChanged(sender As System.Object, e As System.EventArgs) Handles Txt_Ema_Cab.TextChanged
        ' Only non-empty text is copied to Frm_Exp_Log. Clearing the box leaves the last copied
        ' email there, and the Cabrillo export then uses it.
        If Txt_Ema_Cab.TextLength > 0 Then        ' Se Email Caricata nell'esportazione cabrillo la predispone
            Frm_Exp_Log.Txt_Ema_Cab.Text = Txt_Ema_Cab.Text
        End If
    End Sub

    
End Class
