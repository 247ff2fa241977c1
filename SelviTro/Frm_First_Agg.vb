Imports System.IO
Imports System.Net
Imports Microsoft.VisualBasic
Imports System.Data.DataTable
Imports System.Data
Imports System.Data.Sql
Imports System.Resources.ResourceManager
Imports System.Globalization.CultureInfo
Imports System.Data.SqlServerCe
Imports System.ComponentModel
Imports System.IO.Path
Imports img_Gen.Diskclass
Imports img_Gen.XAppRo
Imports Ionic.Zip

''' <summary>
''' Runs a one-time yearly update inside a form that counts down and closes itself. Load reads
''' settings from the Sysarex_Att database and checks internet access. Offline, it shows a message
''' and counts down with Tim_Clo, then ends the whole application. Online, Tim_Rit downloads a
''' remote file named from the settings and X_Year, then Tim_Rit_1 runs Agg_Gen, which reads the
''' local copy line by line and runs tagged SQL lines against one of two databases. Agg_Gen then
''' stores X_Year in TAB_AGG and starts the countdown. The user can close the form only once X_Esci
''' has been set.
''' </summary>
Public Class Frm_First_Agg
#Region "Variabili"
    ''' <summary>
    ''' Holds the settings read at load, receives SQL from NO_STR lines and gets the final TAB_AGG
    ''' year update.
    ''' </summary>
    Private X_Con_Dbg As New SqlCeConnection("Data Source=|DataDirectory|\Sysarex_Att.sdf;Password=YOUR_DB_PASSWORD")
    ''' <summary>
    ''' Receives SQL from NO_STB lines only.
    ''' </summary>
    Private X_Con_Dbb As New SqlCeConnection("Data Source=|DataDirectory|\Book_1.sdf;Password=YOUR_DB_PASSWORD")
    ''' <summary>
    ''' FormClosing cancels every close until this is True, so only the countdown end or btn_Esci
    ''' can close the form.
    ''' </summary>
    Private X_Esci As Boolean = False
    Private X_Pos_Form_X, X_Pos_Form_Y As Integer
    Private X_Form_Pos_X, X_Form_Pos_Y As Integer
    Private X_Form_Num As Integer = 24
    Private X_Cmd As SqlCeCommand
    ''' <summary>
    ''' Seconds left in the closing countdown, also used as the progress bar value while counting
    ''' down.
    ''' </summary>
    Private X_Tic_Cl As Integer = 6
    ''' <summary>
    ''' Set only on the offline path, so the countdown end calls End instead of just closing the
    ''' form.
    ''' </summary>
    Private X_Err_Int As Boolean = False
    ''' <summary>
    ''' Filled by Carica_Imp from WEB_AGG, PER_DOWN and AGG_FI_YE: the remote base URL, the local
    ''' folder and the update file's base name.
    ''' </summary>
    Private X_Per_D As String
    Private X_Per_S As String
    Private X_Per_N As String
    Private X_Read As StreamReader
    Private X_Line As String()

#End Region

    ''' <summary>
    ''' Streams the HTTP response to Percorso_File in chunks and returns 0 on success or 1 on any
    ''' exception, after an optional message box.
    ''' </summary>
    Public Function IngAC_FILE_DOWNLOAD(ByVal URL_File As String, ByVal Percorso_File As String, ByVal Modalita_Errore As Boolean) As Byte
        'Funzione per il DWN degli aggiornamenti
        'Passaggio di parametri : URL del file e Percorso del file in locale
        Dim rispostaSorgente As HttpWebResponse = Nothing
        Dim streamSorgente As Stream = Nothing
        Dim streamDestinazione As FileStream = Nothing
        Try
            Dim richiestaSorgente As HttpWebRequest
            Dim Byte_Letti As Long
            'Si prepara la richiesta.
            richiestaSorgente = WebRequest.Create(URL_File)
            ' A failed request or a non-success HTTP status throws here, so the method returns 1
            ' before any local file is created.
            rispostaSorgente = richiestaSorgente.GetResponse
            'Si legge la sorgente con uno stream
            streamSorgente = rispostaSorgente.GetResponseStream()
            'Il file verra salvato qui con uno stream in locale
            streamDestinazione = New FileStream(Percorso_File, FileMode.Create)
            Dim byteRead() As Byte
            Dim n As Long = 0
            ' ReDim gives upper bound 8196, so each read takes up to 8197 bytes.
            ReDim byteRead(8196)
            ' Tim_Prb wraps the bar at 80, so the maximum must be 80 for that wrap to happen.
            Prb_Agg.Maximum = 80
            Byte_Letti = streamSorgente.Read(byteRead, 0, byteRead.Length)
            Tim_Prb.Enabled = True
            'Inizio DWL File
            Do While Byte_Letti > 0
                n = n + 1
                ' Pumping messages keeps the form responsive and lets Tim_Prb ticks animate the
                ' bar during this blocking loop.
                Application.DoEvents()
                'scriviamo sullo stream
                streamDestinazione.Write(byteRead, 0, Byte_Letti)
                Byte_Letti = streamSorgente.Read(byteRead, 0, byteRead.Length)
                ' Shows the number of chunks written, not the number of bytes.
                Lbl_byte.Text = CStr(n)
                Application.DoEvents()
            Loop
            Tim_Prb.Enabled = False
            Prb_Agg.Value = 0
            streamSorgente.Close()
            streamDestinazione.Close()
            richiestaSorgente = Nothing
        Catch ex As Exception
            If Modalita_Errore = True Then MsgBox("Error :" & ex.Message)
            Return 1
        Finally
            ' Closes the streams and response on both success and failure, so the file handle is
            ' released before Agg_Gen reopens the file.
            If streamDestinazione IsNot Nothing Then streamDestinazione.Close()
            If streamSorgente IsNot Nothing Then streamSorgente.Close()
            If rispostaSorgente IsNot Nothing Then rispostaSorgente.Close()
        End Try
        Return 0
    End Function

    'Evento FormClosed
    Private Sub Frm_First_Agg_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Sets a shared flag for code outside this form once the form has closed.
        X_Backup = True
        Me.Dispose()
    End Sub
    'Evento FormClosing
    Private Sub Frm_First_Agg_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Blocks the close box and Alt+F4 while the update or countdown is still running.
        If X_Esci = False Then
            e.Cancel = True
        End If
    End Sub
    'Evento HelpButtonClicked
    Private Sub Frm_First_Agg_HelpButtonClicked(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        ' Help opens only for language 0; other languages do nothing.
        If X_Lang_Value = 0 Then
            Apre_CHM("Annuali.htm", Me)
        Else

        End If
    End Sub
    'Evento KeyDown
    Private Sub Frm_First_Agg_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' F1 opens the help index or the annual-update page for language 0. F2 to F12 and Escape
        ' do nothing.
        Select Case e.KeyCode
            Case Is = e.Shift And Keys.F1
                If X_Lang_Value = 0 Then
                    Apre_CHM("Indice.htm", Me)
                Else

                End If
            Case Is = Keys.F1
                If X_Lang_Value = 0 Then
                    Apre_CHM("Annuali.htm", Me)
                Else

                End If
            Case Keys.F2
                Exit Sub
            Case Keys.F3
                Exit Sub
            Case Keys.F4
                Exit Sub
            Case Keys.F5
                Exit Sub
            Case Keys.F6
                Exit Sub
            Case Keys.F7
                Exit Sub
            Case Keys.F8
                Exit Sub
            Case Keys.F10
                Exit Sub
            Case Keys.F11
                Exit Sub
            Case Keys.F12
                Exit Sub
            Case Is = Keys.Escape
        End Select
    End Sub
    'Evento Load
    Private Sub Frm_First_Agg_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Position comes from shared values, so the form opens where other code has placed it.
        Me.Location = New Point(X_Agg_Pos_X, X_Agg_Pos_Y)
        Assegna_Stringhe()
        ' Must run before the internet check because it loads X_Lang_Value and the paths the later
        ' steps use.
        Carica_Imp()
        Mod_Internet.Internet_Test()
        If X_Internet = False Then
            ' Sets the bar's maximum to the countdown length so each Tim_Clo tick can set Value
            ' without going out of range.
            Prb_Agg.Maximum = X_Tic_Cl
            Prb_Agg.Value = X_Tic_Cl
            X_Err_Int = True
            ' The resource key is a base number plus the language offset. With X_Lang_Value 1 this
            ' reads String165.
            Rtb_Agg.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(164 + X_Lang_Value)))
            Rtb_Agg.AppendText(System.Environment.NewLine)
            Rtb_Agg.AppendText(My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(169 + X_Lang_Value))))
            Allinea_Text()
            Tim_Clo.Enabled = True
        Else
            Rtb_Agg.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(236 + X_Lang_Value)))
            Rtb_Agg.AppendText(System.Environment.NewLine)
            Rtb_Agg.AppendText(My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(235 + X_Lang_Value))))
            Allinea_Text()
            ' The download starts from a timer tick so Load can finish and the form can appear
            ' before the blocking download begins.
            Tim_Rit.Enabled = True
        End If
    End Sub
    'Evento LocationChanged
    Private Sub Frm_First_Agg_LocationChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
    End Sub
    'Evento Paint
    Private Sub Frm_First_Agg_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        If X_Color = True Then
            Dim X_Color_1, X_Color_2 As Color
            X_Color_1 = Color.Yellow
            X_Color_2 = Color.Orange
            ' Vertical gradient from yellow at the top to orange at the bottom, covering the whole
            ' client area.
            Dim linGrBrush As New Drawing2D.LinearGradientBrush(New Point(0, 0), New Point(0, Me.Height), X_Color_1, X_Color_2)
            e.Graphics.FillRectangle(linGrBrush, 0, 0, Me.Width, Me.Height)
            linGrBrush.Dispose()
        End If
    End Sub
    'Evento SizeChanged
    Private Sub Frm_First_Agg_SizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        ' Forces a repaint so the gradient is stretched to the new height.
        Invalidate()
    End Sub
    'Proc_Centra Testo
    Private Sub Allinea_Text()
        ' Centers all text, then moves the caret to the end and scrolls so the newest line is
        ' visible.
        Rtb_Agg.SelectAll()
        Rtb_Agg.SelectionAlignment = HorizontalAlignment.Center
        Rtb_Agg.SelectionStart = Rtb_Agg.Text.Length
        Rtb_Agg.ScrollToCaret()
    End Sub
    'Proc Assegnazione Stringhe
    Private Sub Assegna_Stringhe()
        Me.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(167 + X_Lang_Value)))
        lbl_Tit_Agg.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(234 + X_Lang_Value)))
    End Sub
    'Procedura Crea Sql
    Private Sub Crea_Sql(ByVal X_Sc As Integer)
        ' Writes the statement into the shared X_Sql slot matching X_Sc. Values 2 and 3 leave the
        ' array untouched.
        Select Case X_Sc
            Case Is = 0
                X_Sql(0) = "SELECT * FROM IMPOST_GEN"
            Case Is = 1
                ' X_Year is joined into the SQL text as a number.
                X_Sql(1) = "UPDATE TAB_AGG SET AGG_FIRST_YEAR = " & X_Year
            Case Is = 2
            Case Is = 3
        End Select
    End Sub

    'Proc Carica_Imp
    Private Sub Carica_Imp()
        Dim STR_01 As String = ""
        Crea_Sql(0)
        ' Leaves X_Con_Dbg open after reading. Agg_Gen closes it at the end.
        X_Cmd = New SqlCeCommand(X_Sql(0), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        Dim X_Reader As SqlCeDataReader = X_Cmd.ExecuteReader
        ' If IMPOST_GEN has several rows, the last one wins. If it has none, the paths stay unset
        ' and X_Color becomes False.
        Do While X_Reader.Read()
            X_Lang_Value = X_Reader("LANGUAGE_VALUE").ToString()
            STR_01 = X_Reader("COLOR").ToString()
            X_Per_D = X_Reader("WEB_AGG").ToString()
            X_Per_S = X_Reader("PER_DOWN").ToString()
            X_Per_N = X_Reader("AGG_FI_YE").ToString()
        Loop
        X_Reader.Close()
        If STR_01 = "Y" Then
            X_Color = True
        Else
            X_Color = False
        End If
    End Sub
    'Proc_Agg_Gen
    Private Sub Agg_Gen()
        Dim TxtLine As String
        Dim X_Num_Line As Long
        ' Opens the local file that IngAC_FILE_DOWNLOAD just saved to the same path.
        Dim X_Read As StreamReader = My.Computer.FileSystem.OpenTextFileReader(X_Per_S & X_Per_N)
        Try
        While X_Read.EndOfStream <> True
            X_Num_Line = X_Num_Line + 1
            TxtLine = X_Read.ReadLine
            Rtb_Agg.AppendText(TxtLine & System.Environment.NewLine)
            Allinea_Text()
            Aggior_Tab(TxtLine)
            ' The bar still has maximum 80 from the download. It advances one step per line and
            ' wraps to 1 at the maximum.
            Prb_Agg.Value = Prb_Agg.Value + 1
            Lbl_byte.Text = X_Num_Line.ToString
            Application.DoEvents()
            If Prb_Agg.Value = Prb_Agg.Maximum Then
                Prb_Agg.Value = 1
            End If
        End While
        Finally
            X_Read.Close()
        End Try
        Rtb_Agg.AppendText(System.Environment.NewLine)
        Rtb_Agg.AppendText(My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(240 + X_Lang_Value))))
        Rtb_Agg.AppendText(System.Environment.NewLine)
        ' Resets the bar to the countdown range before Tim_Clo starts setting Value to X_Tic_Cl.
        Prb_Agg.Maximum = 6
        Prb_Agg.Value = 6
        btn_Esci.Enabled = True
        Tim_Clo.Enabled = True
        ' Records the processed year in TAB_AGG, then closes both connections that the update
        ' lines may have opened.
        Crea_Sql(1)
        X_Cmd = New SqlCeCommand(X_Sql(1), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()
        X_Cmd.ExecuteNonQuery()
        X_Con_Dbb.Close()
        X_Con_Dbg.Close()
    End Sub
    'Proc_Aggior_Tab
    Private Sub Aggior_Tab(ByVal X_Sc As String)
        Dim X_Sc_B(1) As String
        Dim Res_Str As String = ""
        Dim X_Db_1 As Integer = 0
        ' Splitting with limit 2 cuts only at the first "<". For "NO_STR<DELETE FROM T WHERE A<5"
        ' the tag is "NO_STR" and the SQL is "DELETE FROM T WHERE A<5".
        X_Sc_B = Split(X_Sc, "<", 2)
        Select Case X_Sc_B(0)
            Case Is = "INS_01"
            Case Is = "DEL_01"
                Exit Select
            Case Is = "NO_STR"
                X_Db_1 = 1
                ' A line with no "<" gives one element, so Res_Str stays empty and nothing runs.
                If UBound(X_Sc_B) > 0 Then Res_Str = X_Sc_B(1)
            Case Is = "NO_STB"
                X_Db_1 = 2
                If UBound(X_Sc_B) > 0 Then Res_Str = X_Sc_B(1)
            Case Is = "END_AGG"
                Res_Str = ""
        End Select
        ' Only NO_STR and NO_STB lines that carry text run SQL. Other tags and unknown lines are
        ' only shown.
        If Len(Res_Str) > 0 Then
            Select Case X_Db_1
                Case Is = 1
                    X_Cmd = New SqlCeCommand(Res_Str, X_Con_Dbg)
                    If X_Con_Dbg.State = ConnectionState.Closed Then
                        X_Con_Dbg.Open()
                    End If
                    Try
                        X_Cmd.ExecuteNonQuery()
                    Catch ex As Exception
                        ' A failing statement shows its error, and processing goes on with the
                        ' next line.
                        MsgBox(ex.Message)
                    End Try
                Case Is = 2
                    X_Cmd = New SqlCeCommand(Res_Str, X_Con_Dbb)
                    If X_Con_Dbb.State = ConnectionState.Closed Then
                        X_Con_Dbb.Open()
                    End If
                    Try
                        X_Cmd.ExecuteNonQuery()
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try
            End Select
        End If
    End Sub
    'Evento Timer_tick_Tim_Clo
    Private Sub Tim_Clo_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tim_Clo.Tick
        ' One tick removes one from the counter. From 6 the form closes on the sixth tick.
        X_Tic_Cl -= 1
        lbl_Avv_Ag.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(165 + X_Lang_Value))) & " " & X_Tic_Cl.ToString
        Prb_Agg.Value = X_Tic_Cl
        If X_Tic_Cl = 0 Then
            Tim_Clo.Enabled = False
            X_Esci = True
            ' The offline path ends the whole application here. Otherwise only this form closes.
            If X_Err_Int = True Then
                End
            End If
            Me.Close()
        End If
    End Sub
    'Evento Click del btn_Esci
    Private Sub btn_Esci_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Esci.Click
        ' Stops the countdown so its tick cannot call Close again on a disposed form.
        Tim_Clo.Enabled = False
        X_Esci = True
        Me.Close()
    End Sub
    'Evento Tick_Tim_Rit
    Private Sub Tim_Rit_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tim_Rit.Tick
        ' Disables itself first so the download runs only once.
        Tim_Rit.Enabled = False
        Dim X_Ris_Dw As Integer
        ' With WEB_AGG "u/", AGG_FI_YE "f" and X_Year 5, the remote file is "u/f5.dat". The local
        ' copy is saved as PER_DOWN followed by "f", with no year or extension.
        Dim X_Perc As String = X_Per_D & X_Per_N & X_Year.ToString & ".dat"
        X_Ris_Dw = IngAC_FILE_DOWNLOAD(X_Perc, X_Per_S & X_Per_N, True)
        ' On success, Tim_Rit_1 starts the SQL processing. On failure, the form skips it and only
        ' counts down to close.
        If X_Ris_Dw = 0 Then
            Rtb_Agg.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(247 + X_Lang_Value)))
            Rtb_Agg.AppendText(System.Environment.NewLine)
            Rtb_Agg.AppendText(My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(234 + X_Lang_Value))))
            Allinea_Text()
            Tim_Rit_1.Enabled = True
        Else
            MsgBox("ERROR DOWN File Agg")
            Tim_Prb.Enabled = False
            ' Same range reset as on the offline path, so the countdown values stay within the
            ' bar's limits.
            Prb_Agg.Maximum = X_Tic_Cl
            Prb_Agg.Value = X_Tic_Cl
            btn_Esci.Enabled = True
            Tim_Clo.Enabled = True
        End If

    End Sub
    'Evento Tick_Tim_Prb
    Private Sub Tim_Prb_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tim_Prb.Tick
        Prb_Agg.Value = Prb_Agg.Value + 1
        ' Wraps the bar back to 1 at 80 to keep it moving during a download of unknown length.
        If Prb_Agg.Value = 80 Then
            Prb_Agg.Value = 1
        End If
    End Sub
    'Evento Tick_Tim_Rit_1
    Private Sub Tim_Rit_1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tim_Rit_1.Tick
        ' Disabled first so Agg_Gen runs only once. Its loop pumps messages, so ticks still arrive
        ' while it runs.
        Tim_Rit_1.Enabled = False
        Agg_Gen()
    End Sub
End Class
