' Prints the QSO log of the selected log from a SQL Server Compact database in one of three
' layouts, with an optional preview and a closing summary page. On load the form restores its
' saved position, counts the log's QSOs to get the page count and gathers the summary figures. The
' radio buttons pick the layout and recount the pages. Each PrintPage handler fetches one QSO per
' printed row through Legge_Qso, which builds its query with Crea_sSQL and leaves the fields in
' X_str. After the last data page the handler sets X_Fine_Doc, so its next call draws the summary
' from X_str(30) onward, X_SlinB and X_Sline. Crea_sSQL writes into the slot of the shared X_Sql
' array that matches its argument, and each caller then runs that slot on the single connection
' X_Con_Dbg, opening it when it is closed.
Imports System.Data.SqlServerCe

Public Class Frm_Pr_Log

   ''' <summary>
   ''' One connection serves every query in the form. Each method opens it only when its state is
   ''' Closed, and some methods close it again after reading. ADO.NET expands |DataDirectory| to the
   ''' application's data directory. FormClosed disposes the connection after saving the position.
   ''' </summary>
   Dim X_Con_Dbg As New SqlCeConnection("Data Source=|DataDirectory|\Sysarex_Att.sdf;Password=YOUR_DB_PASSWORD")

   ''' <summary>
   ''' Only the exit button sets this to True. While it is False, FormClosing cancels every other
   ''' close request.
   ''' </summary>
   Dim X_Esci As Boolean = False

   ''' <summary>
   ''' Window position as read from or written to POS_FORM. LocationChanged keeps it current, so
   ''' Salva_Pos stores the last place the form was moved to.
   ''' </summary>
   Private X_Pos_Form_X As Integer
   Private X_Pos_Form_Y As Integer

   Dim X_Form_Pos_X As Integer
   Dim X_Form_Pos_Y As Integer
   ''' <summary>
   ''' Key of this form's row in the POS_FORM table, used by both the position read (query 10) and
   ''' the position update (query 11).
   ''' </summary>
   Dim X_Form_Num As Integer = 7

   ''' <summary>
   ''' A new command is built for every query, so parameters added for one query never carry over to
   ''' the next.
   ''' </summary>
   Dim X_Cmd As SqlCeCommand

   Dim X_Log_Cer As String = ""
   ''' <summary>
   ''' Mirrors chb_Ante: True while preview mode is selected.
   ''' </summary>
   Dim X_Ante As Boolean

   ''' <summary>
   ''' Layout chosen by the radio buttons: 0 is complete landscape, 1 is normal portrait, 2 is
   ''' minimal two-column portrait. It picks the branch in Conta_Qso, Legge_Qso and both button
   ''' handlers.
   ''' </summary>
   Dim X_Scelta As Integer
   ''' <summary>
   ''' Progressive number of the QSO that query 0 fetches. Legge_Qso sets it before calling
   ''' Crea_sSQL(0).
   ''' </summary>
   Dim X_Prog_cerc As Integer
   ''' <summary>
   ''' QSO count from query 1, set by Conta_Qso. Legge_Qso treats any progressive above it as past
   ''' the end of the log.
   ''' </summary>
   Dim X_Tot_Rec As Integer
   ''' <summary>
   ''' Records per printed page, used by Conta_Qso for the page count. It stays 0 until a layout
   ''' radio button is checked.
   ''' </summary>
   Dim X_Page_Rec As Integer = 0
   Dim X_Pag_Num As Integer = 1
   Dim X_Dual As Boolean
   Dim X_Line As Integer = 0
   ''' <summary>
   ''' Rows drawn per data page by each PrintPage loop. In the minimal layout it is also the gap
   ''' between the records in the left and right columns.
   ''' </summary>
   Dim X_Lin_Pag As Integer = 48
   ''' <summary>
   ''' The alignments are set at the start of each PrintPage handler, before any centred or
   ''' right-aligned string is drawn.
   ''' </summary>
   Dim X_cent As New StringFormat
   Dim X_Left As New StringFormat
   Dim X_Right As New StringFormat
   ''' <summary>
   ''' Set True by Legge_Qso when it is asked for a progressive beyond X_Tot_Rec.
   ''' </summary>
   Dim X_Fine_Log As Boolean
   ''' <summary>
   ''' When True, the next PrintPage call draws the summary page instead of QSO rows. The data-page
   ''' branch sets it after the last data page, and the summary branch clears it.
   ''' </summary>
   Dim X_Fine_Doc As Boolean = False
   ''' <summary>
   ''' Captions for the printed headers and the summary page, filled by Assegna_Stringhe. Indexes 0
   ''' to 27 are used.
   ''' </summary>
   Dim X_String_Print(30) As String
   Dim X_error As Boolean
   Dim Font1 As New Font("Arial Black", 18)
   Dim Font2 As New Font("Arial", 18, FontStyle.Bold)
   Dim Font3 As New Font("Arial", 12, FontStyle.Bold)
   Dim Font4 As New Font("Arial", 11, FontStyle.Bold)
   Dim Font5 As New Font("Arial", 12)
   Dim Font6 As New Font("Arial", 9)
   Dim Font7 As New Font("Arial", 10, FontStyle.Bold)
   Dim Font8 As New Font("Arial", 9)
   ''' <summary>
   ''' Mode summary: up to six rows, with the mode name in column 0 and its QSO count in column 1.
   ''' Legge_Dati_Log fills it from query 7.
   ''' </summary>
   Dim X_Sline(5, 1) As String
   ''' <summary>
   ''' Band summary in the same shape as X_Sline, filled from query 4.
   ''' </summary>
   Dim X_SlinB(5, 1) As String
   ''' <summary>
   ''' Shared field buffer. Slots 0 to 18 hold the current record or records from Legge_Qso. Slots
   ''' 30 to 44 hold the log header and totals from Legge_Dati_Log for the summary page.
   ''' </summary>
   Dim X_str(50) As String
   Dim X_Parz As Double


   ''' <summary>
   ''' Salva_Pos uses the connection, so it must run before the connection is disposed.
   ''' </summary>
   Private Sub Frm_Pr_Log_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

      Salva_Pos()
      X_Con_Dbg.Dispose()
      Me.Dispose()

   End Sub

   ''' <summary>
   ''' Only the exit button sets X_Esci, so any other close request, such as the title-bar button,
   ''' is cancelled here.
   ''' </summary>
   Private Sub Frm_Pr_Log_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

      If X_Esci = False Then e.Cancel = True
   End Sub

   Private Sub Frm_Pr_Log_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown


   End Sub

   ''' <summary>
   ''' The order matters. The position is restored first, and the QSO count decides whether printing
   ''' is disabled. The captions in X_String_Print and the summary data must both be ready before
   ''' any PrintPage handler runs.
   ''' </summary>
   Private Sub Frm_Pr_Log_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
      lbl_Log.Text = X_Log_Name_Use

      Legge_Pos()
      Stampanti_Inst()
      Conta_Qso()
      ' Conta_Qso sets X_error when the count is below 1. With an empty log every print control is
      ' disabled and both counters show zero.
      If X_error = True Then
         Btn_Ante.Enabled = False
         btn_Print.Enabled = False
         rdb_Print00.Enabled = False
         rdb_Print01.Enabled = False
         rdb_Print02.Enabled = False
         lbl_Avvi_Ex.Text = "Nessun Qso presente nel Log Selezionato nessuna stampa possibile"

         lbl_Qso.Text = "0"
         lbl_Page.Text = "0"
      End If
      ' Assegna_Stringhe does not touch lbl_Avvi_Ex, so the empty-log warning set just above
      ' survives.
      Assegna_Stringhe()
      Assegna_Img()
      Legge_Dati_Log()
   End Sub

   ''' <summary>
   ''' Keeps the position that Salva_Pos saves, and the shared X_Agg_Pos pair, in step with the
   ''' window. It also runs when Legge_Pos assigns Me.Location.
   ''' </summary>
   Private Sub Frm_Pr_Log_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
      X_Pos_Form_X = Me.Location.X
      X_Pos_Form_Y = Me.Location.Y
      X_Form_Pos_X = X_Pos_Form_X
      X_Form_Pos_Y = X_Pos_Form_Y
      X_Agg_Pos_X = Me.Location.X
      X_Agg_Pos_Y = Me.Location.Y

   End Sub


   ''' <summary>
   ''' When the shared X_Color flag is set, draws a vertical yellow-to-orange gradient over the
   ''' form's full width and height. The brush is disposed after each paint.
   ''' </summary>
   Private Sub Frm_Pr_Log_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
      If X_Color = True Then
         Dim c1 As Color = Color.Yellow
         Dim c2 As Color = Color.Orange
         Dim br As New _
             System.Drawing.Drawing2D.LinearGradientBrush( _
                 New Point(0, 0), _
                 New Point(0, Me.Height), _
                 c1, c2)
         e.Graphics.FillRectangle(br, 0, 0, Me.Width, Me.Height)
         br.Dispose()
      End If
   End Sub

   ''' <summary>
   ''' Forces a repaint so the gradient, which spans the form height, is redrawn at the new size.
   ''' </summary>
   Private Sub Frm_Pr_Log_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
      Me.Invalidate()
   End Sub

   Private Sub Crea_sSQL(ByVal X_Sc As Integer)
      ' Log type 0 reads LOG_HUN and any other value reads LOG_ATT. Only queries 4 to 9 use this;
      ' queries 0 and 1 pick the table per case and leave their slot unchanged for a type other
      ' than 0 or 1.
      Dim X_Tab As String = If(X_Log_Tipe = 0, "LOG_HUN", "LOG_ATT")

      Select Case X_Sc
         Case 0

            Select Case X_Log_Tipe
               Case 0
                  ' Fetches one QSO by its progressive number in the selected log and year. If no
                  ' row carries that number, the reader returns nothing and the caller's cleared
                  ' slots stay empty.
                  X_Sql(0) = "SELECT * FROM LOG_HUN" & " WHERE LOG_CALL_USE = @CallUse AND LOG_QSO_YEAR = " & X_Year & " AND LOG_NUM = " & X_Log_Num_Use & " AND LOG_QSO_PROG = " & X_Prog_cerc & " ORDER BY LOG_QSO_PROG"
               Case 1
                  X_Sql(0) = "SELECT * FROM LOG_ATT" & " WHERE LOG_CALL_USE = @CallUse AND LOG_QSO_YEAR = " & X_Year & " AND LOG_NUM = " & X_Log_Num_Use & " AND LOG_QSO_PROG = " & X_Prog_cerc & " ORDER BY LOG_QSO_PROG"
               Case 2
            End Select

         Case 1
            Select Case X_Log_Tipe
               Case 0
                  ' Counts every QSO of the log and year, cancelled ones included. Conta_Qso turns
                  ' this count into the page count.
                  X_Sql(1) = "SELECT COUNT(*) AS X_Tot FROM LOG_HUN "
                  X_Sql(1) += "WHERE LOG_CALL_USE = @CallUse "
                  X_Sql(1) += "AND LOG_NUM = " & X_Log_Num_Use & " "
                  X_Sql(1) += "AND LOG_QSO_YEAR = " & X_Year & " "

               Case 1
                  X_Sql(1) = "SELECT COUNT(*) AS X_Tot FROM LOG_ATT "
                  X_Sql(1) += "WHERE LOG_CALL_USE = @CallUse "
                  X_Sql(1) += "AND LOG_NUM = " & X_Log_Num_Use & " "
                  X_Sql(1) += "AND LOG_QSO_YEAR = " & X_Year & " "
            End Select

         Case 2
            ' Header data of the log marked in use. It is not filtered by callsign, year or log
            ' number.
            X_Sql(2) = "SELECT * FROM ELEN_LOG WHERE LOG_IN_USO = 'Y'"

         Case 3
         Case 4
            ' The band, mode, country and callsign queries read the log type's table and count only
            ' QSOs with LOG_QSO_ANN = 'N'.
            X_Sql(4) = "SELECT LOG_BAND, COUNT(LOG_BAND) AS X_TOT FROM " & X_Tab & " "
            X_Sql(4) += "WHERE LOG_CALL_USE = @CallUse "
            X_Sql(4) += "AND LOG_NUM = " & X_Log_Num_Use & " "
            X_Sql(4) += "AND LOG_QSO_ANN = 'N' "
            X_Sql(4) += "AND LOG_QSO_YEAR = " & X_Year & " "
            X_Sql(4) += "GROUP BY LOG_BAND"
         Case 5
            ' Number of cancelled QSOs (LOG_QSO_ANN = 'Y'), printed in red on the summary page.
            X_Sql(5) = "SELECT COUNT(*) AS X_ANN FROM " & X_Tab & " "
            X_Sql(5) += "WHERE LOG_CALL_USE = @CallUse "
            X_Sql(5) += "AND LOG_NUM = " & X_Log_Num_Use & " "
            X_Sql(5) += "AND LOG_QSO_ANN = 'Y' "
            X_Sql(5) += "AND LOG_QSO_YEAR = " & X_Year & " "

         Case 6
            ' Number of valid QSOs (LOG_QSO_ANN = 'N'). Queries 5 and 6 together add up to the
            ' total of query 1 only when every row holds 'Y' or 'N'.
            X_Sql(6) = "SELECT COUNT(*) AS X_VAL FROM " & X_Tab & " "
            X_Sql(6) += "WHERE LOG_CALL_USE = @CallUse "
            X_Sql(6) += "AND LOG_NUM = " & X_Log_Num_Use & " "
            X_Sql(6) += "AND LOG_QSO_ANN = 'N' "
            X_Sql(6) += "AND LOG_QSO_YEAR = " & X_Year & " "

         Case 7
            X_Sql(7) = "SELECT LOG_MODE, COUNT(LOG_MODE) AS X_TOT FROM " & X_Tab & " "
            X_Sql(7) += "WHERE LOG_CALL_USE = @CallUse "
            X_Sql(7) += "AND LOG_NUM = " & X_Log_Num_Use & " "
            X_Sql(7) += "AND LOG_QSO_ANN = 'N' "
            X_Sql(7) += "AND LOG_QSO_YEAR = " & X_Year & " "
            X_Sql(7) += "GROUP BY LOG_MODE"

         Case 8
            ' Distinct countries of valid QSOs, skipping empty country fields. Legge_Dati_Log
            ' counts the rows returned.
            X_Sql(8) = "SELECT DISTINCT LOG_COUNTRY_QSO FROM " & X_Tab & " WHERE LOG_CALL_USE = @CallUse "
            X_Sql(8) += "AND LOG_QSO_YEAR = " & X_Year & " "
            X_Sql(8) += "AND LOG_NUM = " & X_Log_Num_Use & " "
            X_Sql(8) += "AND LOG_QSO_ANN = 'N' "
            X_Sql(8) += "AND LOG_COUNTRY_QSO <> ''"

         Case 9
            ' Distinct worked callsigns of valid QSOs, counted the same way as the countries.
            X_Sql(9) = "SELECT DISTINCT LOG_QSO_CALL FROM " & X_Tab & " WHERE LOG_CALL_USE = @CallUse "
            X_Sql(9) += "AND LOG_QSO_YEAR = " & X_Year & " "
            X_Sql(9) += "AND LOG_NUM = " & X_Log_Num_Use & " "
            X_Sql(9) += "AND LOG_QSO_ANN = 'N' "
         Case 10
            ' Stored window position for this form's number.
            X_Sql(10) = "SELECT * FROM POS_FORM "
            X_Sql(10) += "WHERE NUM_FORM = " & X_Form_Num

         Case 11
            ' Writes the current position and the form name back to this form's row. An UPDATE
            ' changes nothing when no row has that number, so the position is then not stored.
            X_Sql(11) = "UPDATE POS_FORM SET "
            X_Sql(11) += "POS_X = " & X_Pos_Form_X & ", "
            X_Sql(11) += "POS_Y = " & X_Pos_Form_Y & ", "
            X_Sql(11) += "FORM_NAME = '" & Me.Name & "' "
            X_Sql(11) += "WHERE NUM_FORM = " & X_Form_Num & " "
      End Select

   End Sub

   ''' <summary>
   ''' Reads the saved position and moves the window there. With several matching rows the last one
   ''' read wins. With no row, the current values of X_Pos_Form_X and X_Pos_Form_Y are applied
   ''' unchanged.
   ''' </summary>
   Private Sub Legge_Pos()
      Dim Row As SqlCeDataReader
      Dim X_Ok As Boolean = True

      Crea_sSQL(10)
      X_Cmd = New SqlCeCommand(X_Sql(10), X_Con_Dbg)
      If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()
      Row = X_Cmd.ExecuteReader
      While Row.Read
         ' ToString gives the column value as text, and the assignment converts it implicitly to
         ' Integer.
         X_Pos_Form_X = Row.Item("POS_X").ToString
         X_Pos_Form_Y = Row.Item("POS_Y").ToString

      End While
      Row.Close()
      ' Assigning Location raises LocationChanged, which copies the same values into the other
      ' position fields.
      Me.Location = New Point(X_Pos_Form_X, X_Pos_Form_Y)
   End Sub

   ''' <summary>
   ''' Runs query 11 when the form closes. The connection is reopened if an earlier method closed
   ''' it.
   ''' </summary>
   Private Sub Salva_Pos()

      Crea_sSQL(11)
      X_Cmd = New SqlCeCommand(X_Sql(11), X_Con_Dbg)
      If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()
      X_Cmd.ExecuteNonQuery()

   End Sub

   ''' <summary>
   ''' Loads the button and picture images from the project resources. The preview and print buttons
   ''' share one image because only one of them is visible at a time.
   ''' </summary>
   Private Sub Assegna_Img()
      Btn_Ante.Image = My.Resources.Print_28
      btn_Print.Image = My.Resources.Print_28
      btn_Exi.Image = My.Resources.Exit_07
      Pic_Pr.Image = My.Resources.Print_05
   End Sub


   ''' <summary>
   ''' Fills the form captions and the printed labels in X_String_Print. Slots 2 to 4 come from
   ''' resources whose key number is offset by the shared X_Lang_Value. Str of a positive number
   ''' starts with a space, which Trim removes, so with X_Lang_Value 0 slot 2 reads the resource
   ''' named String102.
   ''' </summary>
   Private Sub Assegna_Stringhe()
      Me.Text() = "Stampe Log"
      lbl_Tit_Ex.Text = "Stampe Log"
      rdb_Print00.Text = "Stampa Completa"
      rdb_Print01.Text = "Stampa Normale"
      rdb_Print02.Text = "Stampa Minima"

      X_String_Print(0) = "Estratto Log "
      X_String_Print(1) = "Call"
      X_String_Print(2) = My.Resources.ResourceManager.GetString("String" & Trim(Str(102 + X_Lang_Value)))
      X_String_Print(3) = My.Resources.ResourceManager.GetString("String" & Trim(Str(77 + X_Lang_Value)))
      X_String_Print(4) = My.Resources.ResourceManager.GetString("String" & Trim(Str(76 + X_Lang_Value)))
      X_String_Print(5) = "Pagina"
      X_String_Print(6) = "Riepilogo"

      X_String_Print(7) = "Qso Annullati"

      X_String_Print(8) = "Qso Validi"

      X_String_Print(9) = "Callsign"
      X_String_Print(10) = "Totale"
      X_String_Print(11) = "Questa Stampa NON va inviata al Contest Manager"

      X_String_Print(12) = "Se non su sua esplicita richiesta"
      X_String_Print(13) = "Responsabile"
      X_String_Print(14) = "Stampa in colore Nero = Qso Valido"

      X_String_Print(15) = "Stampa in colore Rosso = Qso Annullato"

      X_String_Print(16) = "Stampa in Colore Blue = Qso Valido Lady"

      X_String_Print(17) = "Numero  :"
      X_String_Print(18) = "Data-Time"
      X_String_Print(19) = "Score  :"

      X_String_Print(20) = "St. Speciale :"

      X_String_Print(21) = "Operatore  :"

      X_String_Print(22) = "Call Responsabile"

      X_String_Print(23) = "Callsign Collegati"
      X_String_Print(24) = "Nome del Log"
      X_String_Print(25) = "Settore"
      X_String_Print(26) = "Banda"
      X_String_Print(27) = "Mode"
   End Sub


   ''' <summary>
   ''' Shows the default printer's name. A new PageSettings starts with the default printer's
   ''' settings, and the installed printer whose name matches is written to lbl_Printer. If none
   ''' matches, the label keeps its existing text.
   ''' </summary>
   Private Sub Stampanti_Inst()
      Dim PgSettings As New Printing.PageSettings
      Dim StampantiInstallate As Printing.PrinterSettings.StringCollection = Printing.PrinterSettings.InstalledPrinters
      Dim X_Stamp As String
      Dim X_N As Integer

      For X_N = 0 To StampantiInstallate.Count - 1
         X_Stamp = StampantiInstallate(X_N)
         If StampantiInstallate(X_N) = PgSettings.PrinterSettings.PrinterName Then
            lbl_Printer.Text = StampantiInstallate(X_N)
         End If
      Next
   End Sub

   ''' <summary>
   ''' Gathers the summary-page data once, at load. The log header from ELEN_LOG goes into X_str(30)
   ''' to X_str(40), the band and mode breakdowns into X_SlinB and X_Sline, and four counts into
   ''' X_str(41) to X_str(44). Slots 30 to 50 are cleared first, so a value with no row prints
   ''' blank. Each reader is opened on the shared connection in turn.
   ''' </summary>
   Private Sub Legge_Dati_Log()
      Dim X_N As Integer
      Dim X_Y As Integer

      Dim Row As SqlCeDataReader
      Dim Row1 As SqlCeDataReader
      Dim Row2 As SqlCeDataReader
      Dim Row3 As SqlCeDataReader
      Dim Row4 As SqlCeDataReader
      Dim Row5 As SqlCeDataReader
      Dim Row6 As SqlCeDataReader

      For X_N = 30 To 50
         X_str(X_N) = ""
      Next

      Crea_sSQL(2)
      X_Cmd = New SqlCeCommand(X_Sql(2), X_Con_Dbg)
      If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()
      Row = X_Cmd.ExecuteReader


      ' If several logs are marked in use, the fields of the last row read are kept.
      While Row.Read
         X_str(30) = Row.Item("CALL_LOG").ToString
         X_str(31) = Row.Item("OPER_LOG").ToString
         X_str(32) = Row.Item("CALL_RESP").ToString
         X_str(33) = Row.Item("OPER_RES").ToString
         X_str(34) = Row.Item("CHECK_LOG").ToString
         X_str(35) = Row.Item("LOG_CLASS_TIP").ToString
         X_str(36) = Row.Item("LOG_CLASS_DESC").ToString
         X_str(37) = Row.Item("LOG_SCORE").ToString
         X_str(38) = Row.Item("LOG_COUNTRY").ToString
         X_str(39) = Row.Item("LOG_NAME").ToString
         X_str(40) = Row.Item("STAZ_SPEC").ToString

      End While

      ' Clears all six band slots, so a band from an earlier call never shows when fewer than six
      ' groups come back.
      For X_Y = 0 To 5

         X_SlinB(X_Y, 1) = ""
         X_SlinB(X_Y, 0) = ""

      Next


      X_N = 0
      Crea_sSQL(4)
      X_Cmd = New SqlCeCommand(X_Sql(4), X_Con_Dbg)
      ' Queries 4 to 9 all filter on the callsign passed as @CallUse, taken from the shared
      ' X_Call_Use.
      X_Cmd.Parameters.AddWithValue("@CallUse", X_Call_Use)
      If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()
      Row1 = X_Cmd.ExecuteReader


      ' X_SlinB holds six bands in rows 0 to 5, the six slots of the summary page; further band
      ' groups are not read.
      While X_N < 6 AndAlso Row1.Read
         X_SlinB(X_N, 0) = Row1.Item("LOG_BAND").ToString
         X_SlinB(X_N, 1) = Row1.Item("X_TOT").ToString
         X_N += 1
      End While


      Crea_sSQL(5)
      X_Cmd = New SqlCeCommand(X_Sql(5), X_Con_Dbg)
      X_Cmd.Parameters.AddWithValue("@CallUse", X_Call_Use)
      If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()
      Row2 = X_Cmd.ExecuteReader


      ' A COUNT query returns a single row, so this loop runs once.
      While Row2.Read
         X_str(41) = Row2.Item("X_ANN").ToString

      End While

      Crea_sSQL(6)
      X_Cmd = New SqlCeCommand(X_Sql(6), X_Con_Dbg)
      X_Cmd.Parameters.AddWithValue("@CallUse", X_Call_Use)
      If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()
      Row4 = X_Cmd.ExecuteReader


      While Row4.Read
         X_str(42) = Row4.Item("X_VAL").ToString

      End While

      ' Modes get the same clearing and the same six-row cap as bands, for the same six slots on
      ' the summary page.
      For X_Y = 0 To 5

         X_Sline(X_Y, 1) = ""
         X_Sline(X_Y, 0) = ""

      Next
      X_N = 0
      Crea_sSQL(7)
      X_Cmd = New SqlCeCommand(X_Sql(7), X_Con_Dbg)
      X_Cmd.Parameters.AddWithValue("@CallUse", X_Call_Use)
      If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()
      Row3 = X_Cmd.ExecuteReader


      While X_N < 6 AndAlso Row3.Read
         X_Sline(X_N, 0) = Row3.Item("LOG_MODE").ToString
         X_Sline(X_N, 1) = Row3.Item("X_TOT").ToString
         X_N += 1
      End While

      Crea_sSQL(8)
      X_Cmd = New SqlCeCommand(X_Sql(8), X_Con_Dbg)
      X_Cmd.Parameters.AddWithValue("@CallUse", X_Call_Use)
      If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()
      Row5 = X_Cmd.ExecuteReader
      ' DISTINCT returns one row per country, so counting the rows gives the number of different
      ' countries. For example, three rows store "3" in X_str(43) through implicit conversion.
      X_N = 0

      While Row5.Read
         X_N += 1
      End While
      X_str(43) = X_N

      Crea_sSQL(9)
      X_Cmd = New SqlCeCommand(X_Sql(9), X_Con_Dbg)
      X_Cmd.Parameters.AddWithValue("@CallUse", X_Call_Use)
      If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()
      Row6 = X_Cmd.ExecuteReader
      ' Counted the same way as the countries, giving the number of different callsigns worked.
      X_N = 0

      While Row6.Read
         X_N += 1


      End While
      X_str(44) = X_N
   End Sub

   ''' <summary>
   ''' Counts the log's QSOs and shows the number of pages for the current layout, including the
   ''' final summary page. It closes the connection after reading. A count below 1 sets X_error and
   ''' leaves the page label unchanged.
   ''' </summary>
   Private Sub Conta_Qso()
      Dim Row As SqlCeDataReader

      Dim X_Pag_Ese As Integer = 0
      Crea_sSQL(1)
      X_Cmd = New SqlCeCommand(X_Sql(1), X_Con_Dbg)
      X_Cmd.Parameters.AddWithValue("@CallUse", X_Call_Use)
      If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()
      Row = X_Cmd.ExecuteReader

      While Row.Read
         ' The count arrives as text and is converted implicitly to Integer for X_Tot_Rec.
         X_Tot_Rec = Row.Item("X_Tot").ToString
         lbl_Qso.Text = Row.Item("X_Tot").ToString
      End While
      ' Closed here, so the readers that run later during Load reopen it through their
      ' Closed-state check.
      X_Con_Dbg.Close()
      If X_Tot_Rec < 1 Then
         X_error = True
      Else
         Select Case X_Scelta
            Case 0
               ' Fewer records than fit on one page: one data page plus the summary page gives 2.
               If X_Tot_Rec < X_Page_Rec Then
                  lbl_Page.Text = "2"
               Else

                  ' The / operator returns a Double, and assigning it to an Integer rounds to the
                  ' nearest whole number, with ties going to the even one. The next lines turn
                  ' this into a ceiling. With 75 QSOs and 30 per page, 2.5 rounds to 2, and since
                  ' 60 < 75 it rises to 3. With 80 QSOs, 2.67 rounds to 3, and 90 is not below 80,
                  ' so it stays 3.
                  X_Pag_Ese = X_Tot_Rec / X_Page_Rec
                  X_Pag_Ese = Int(X_Pag_Ese)
                  If X_Page_Rec * X_Pag_Ese < X_Tot_Rec Then X_Pag_Ese = X_Pag_Ese + 1
                  ' The extra page is the summary page that follows the QSO pages, so 75 QSOs give
                  ' lbl_Page = 4.
                  X_Pag_Ese = X_Pag_Ese + 1
                  lbl_Page.Text = Trim(Str(X_Pag_Ese))
               End If
            Case 1
               If X_Tot_Rec < X_Page_Rec Then
                  lbl_Page.Text = "2"
                  ' X_Pag_Num is set only in this layout and holds the same total as lbl_Page.
                  X_Pag_Num = 1
               Else
                  X_Pag_Ese = X_Tot_Rec / X_Page_Rec
                  X_Pag_Ese = Int(X_Pag_Ese)
                  If X_Page_Rec * X_Pag_Ese < X_Tot_Rec Then X_Pag_Ese = X_Pag_Ese + 1
                  X_Pag_Ese = X_Pag_Ese + 1
                  X_Pag_Num = X_Pag_Ese
                  lbl_Page.Text = Trim(Str(X_Pag_Ese))
               End If

            Case 2
               ' In the minimal layout each page holds two columns, so one page carries twice
               ' X_Page_Rec: 96 records with the 48 set by its radio button. With 200 QSOs, 2.08
               ' rounds to 2, 192 < 200 raises it to 3, and the summary page makes 4.
               Dim X_Page_X_Dual As Integer
               X_Page_X_Dual = X_Page_Rec * 2
               If X_Tot_Rec < X_Page_X_Dual Then
                  lbl_Page.Text = "2"
               Else

                  X_Pag_Ese = X_Tot_Rec / X_Page_X_Dual
                  X_Pag_Ese = Int(X_Pag_Ese)
                  If X_Pag_Ese < 1 Then X_Pag_Ese = 1
                  If X_Page_X_Dual * X_Pag_Ese < X_Tot_Rec Then X_Pag_Ese = X_Pag_Ese + 1
                  X_Pag_Ese = X_Pag_Ese + 1
                  lbl_Page.Text = Trim(Str(X_Pag_Ese))
               End If
         End Select
      End If
   End Sub

   ''' <summary>
   ''' This is the only path that lets FormClosing accept the close.
   ''' </summary>
   Private Sub btn_Exi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Exi.Click

      X_Esci = True
      Me.Close()
   End Sub

   ''' <summary>
   ''' Recounts first, so lbl_Page, which the PrintPage handlers compare against, matches the
   ''' current data and layout. The chosen layout's document is given to the print dialog and
   ''' printed only if the user confirms.
   ''' </summary>
   Private Sub btn_Print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Print.Click
      Conta_Qso()
      Dim X_Res As DialogResult
      Select Case X_Scelta
         Case 0
            ' The complete layout's columns reach x = 1112, so the page is set to landscape before
            ' the dialog opens.
            print_Dc.DefaultPageSettings.Landscape = True
            prd_Log.Document = print_Dc
            X_Res = prd_Log.ShowDialog
            If X_Res = Windows.Forms.DialogResult.OK Then
               prd_Log.Document.Print()
            Else
               Exit Sub
            End If

         Case 1
            prd_Log.Document = print_Dn
            X_Res = prd_Log.ShowDialog
            If X_Res = Windows.Forms.DialogResult.OK Then
               prd_Log.Document.Print()
            Else
            End If

         Case 2
            prd_Log.Document = print_Dm
            X_Res = prd_Log.ShowDialog
            If X_Res = Windows.Forms.DialogResult.OK Then
               prd_Log.Document.Print()
            Else
            End If

      End Select

   End Sub

   ''' <summary>
   ''' Preview path: the same recount and document choice as printing, shown in the preview dialog
   ''' instead. Unchecking chb_Ante afterwards switches the form back to the print button through
   ''' its CheckedChanged handler.
   ''' </summary>
   Private Sub Btn_Ante_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Ante.Click

      Conta_Qso()

      Select Case X_Scelta
         Case 0
            print_Dc.DefaultPageSettings.Landscape = True
            print_PD.Document = print_Dc
            print_PD.ShowDialog()

         Case 1
            print_PD.Document = print_Dn
            print_PD.ShowDialog()
         Case 2
            print_PD.Document = print_Dm
            print_PD.ShowDialog()
      End Select
      chb_Ante.Checked = False
   End Sub

   ''' <summary>
   ''' Shows only one of the two action buttons: preview when checked, print otherwise.
   ''' </summary>
   Private Sub chb_Ante_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chb_Ante.CheckedChanged
      If chb_Ante.Checked = True Then
         X_Ante = True
         Btn_Ante.Visible = True
         btn_Print.Visible = False
      Else
         X_Ante = False
         Btn_Ante.Visible = False
         btn_Print.Visible = True
      End If
   End Sub

   ''' <summary>
   ''' Each layout button stores the layout number, the records and rows per page and the two-column
   ''' flag, then recounts so lbl_Page matches the new layout. The minimal layout keeps 48 rows, and
   ''' each of its pages covers 96 records.
   ''' </summary>
   Private Sub rdb_Print02_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdb_Print02.CheckedChanged

      If rdb_Print02.Checked = True Then
         lbl_Avvi_Ex.Text = "Stampa del Log ridotta al minimo su due Colonne" & vbCr & "Stampa in Verticale"
         X_Scelta = 2
         X_Page_Rec = 48
         X_Lin_Pag = 48
         X_Dual = True
         Conta_Qso()
      End If

   End Sub

   ''' <summary>
   ''' The normal layout prints one QSO per row, 48 rows per portrait page.
   ''' </summary>
   Private Sub rdb_Print01_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdb_Print01.CheckedChanged
      If rdb_Print01.Checked = True Then
         lbl_Avvi_Ex.Text = "Stampa del Log con i dati importanti del Qso." & vbCr & "Stampa in Verticale"
         X_Scelta = 1
         X_Page_Rec = 48
         X_Lin_Pag = 48
         X_Dual = False
         Conta_Qso()
      End If

   End Sub

   ''' <summary>
   ''' The complete layout prints 30 rows per landscape page, so a page holds fewer records than in
   ''' the other layouts.
   ''' </summary>
   Private Sub rdb_Print00_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdb_Print00.CheckedChanged

      If rdb_Print00.Checked = True Then
         lbl_Avvi_Ex.Text = "Stampa completa del Log" & vbCr & "Stampa in Orrizzontale"
         X_Scelta = 0
         X_Page_Rec = 30
         X_Lin_Pag = 30
         X_Dual = False
         Conta_Qso()

      End If
   End Sub

   ''' <summary>
   ''' Loads the record or records for printed position X_r into X_str. The branch is chosen by
   ''' X_Scelta, which must match the document being printed. Slots 0 to 15 are cleared first, so a
   ''' position past the end leaves them empty and sets X_Fine_Log; slots 16 to 18 are not cleared
   ''' here. The progressive queried is X_r in every layout, and each branch closes the connection
   ''' after reading.
   ''' </summary>
   Private Sub Legge_Qso(ByVal X_p As Integer, ByVal X_r As Integer, ByVal X_Sc As Integer)
      Dim X_N As Integer
      Dim Row As SqlCeDataReader
      Dim Row4 As SqlCeDataReader
      Dim Row5 As SqlCeDataReader
      Dim Row8 As SqlCeDataReader

      For X_N = 0 To 15
         X_str(X_N) = ""

      Next

      Select Case X_Scelta

         Case 0
            Select Case X_p
               Case 0
                  X_Prog_cerc = X_r
               Case 1
                  X_Prog_cerc = X_r + X_Lin_Pag
               Case Is > 1
                  X_Prog_cerc = (X_r + X_Lin_Pag) * X_p
            End Select
            X_Prog_cerc = X_r
            If X_Prog_cerc <= X_Tot_Rec Then
               Crea_sSQL(0)
               X_Cmd = New SqlCeCommand(X_Sql(0), X_Con_Dbg)
               X_Cmd.Parameters.AddWithValue("@CallUse", X_Call_Use)
               If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()
               Row = X_Cmd.ExecuteReader

               While Row.Read
                  ' The complete layout uses its own slot order: slot 7 is the date, slot 8 the
                  ' start time, slot 13 the frequency, slot 16 the day code and slot 18 the QTH,
                  ' postcode and city joined by spaces. The normal layout instead puts the locator
                  ' in 7, the date in 8 and the time in 9.
                  X_str(0) = Row.Item("LOG_QSO_PROG").ToString
                  X_str(1) = Row.Item("LOG_QSO_CALL").ToString
                  X_str(2) = Row.Item("LOG_QSO_OPER").ToString
                  X_str(3) = Row.Item("LOG_QSO_GEN").ToString
                  X_str(4) = Row.Item("LOG_BAND").ToString
                  X_str(5) = Row.Item("LOG_MODE").ToString
                  X_str(6) = Row.Item("LOG_COUNTRY_QSO").ToString
                  X_str(7) = Row.Item("LOG_DATE").ToString
                  X_str(8) = Row.Item("LOG_T_IN").ToString
                  X_str(9) = Row.Item("LOG_QSO_RST_TX").ToString
                  X_str(10) = Row.Item("LOG_QSO_LOCAT").ToString
                  X_str(11) = Row.Item("LOG_QSO_POINT").ToString
                  X_str(12) = Row.Item("LOG_QSO_ANN").ToString
                  X_str(13) = Row.Item("LOG_QSO_QRG").ToString
                  X_str(14) = Row.Item("LOG_QSO_POINT").ToString
                  X_str(15) = Row.Item("LOG_CLASS").ToString
                  X_str(16) = Row.Item("LOG_DAY_CODE").ToString
                  X_str(17) = Row.Item("LOG_CODE_CLASS").ToString
                  X_str(18) = Row.Item("LOG_QSO_QTH").ToString & " " & Row.Item("LOG_QSO_CAP").ToString & " " & Row.Item("LOG_CITY").ToString

               End While
               X_Con_Dbg.Close()
               ' Keeps the first five characters of the start time, so a value like 14:35:20
               ' prints as 14:35.
               X_str(8) = X_str(8).Substring(0, 5)
            Else
               X_Fine_Log = True
            End If

         Case 1
            Select Case X_p
               Case 0
                  X_Prog_cerc = X_r
               Case 1
                  X_Prog_cerc = X_r + X_Lin_Pag
               Case Is > 1
                  X_Prog_cerc = (X_r + X_Lin_Pag) * X_p
            End Select

            X_Prog_cerc = X_r
            If X_Prog_cerc <= X_Tot_Rec Then
               Crea_sSQL(0)
               X_Cmd = New SqlCeCommand(X_Sql(0), X_Con_Dbg)
               X_Cmd.Parameters.AddWithValue("@CallUse", X_Call_Use)
               If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()
               Row4 = X_Cmd.ExecuteReader

               While Row4.Read
                  ' The normal layout's slots: 0 to 6 as in the complete layout, then locator in
                  ' 7, date in 8, start time in 9, cancelled flag in 12 and LOG_QSO_PROG_SEND in
                  ' 14.
                  X_str(0) = Row4.Item("LOG_QSO_PROG").ToString
                  X_str(1) = Row4.Item("LOG_QSO_CALL").ToString
                  X_str(2) = Row4.Item("LOG_QSO_OPER").ToString
                  X_str(3) = Row4.Item("LOG_QSO_GEN").ToString
                  X_str(4) = Row4.Item("LOG_BAND").ToString
                  X_str(5) = Row4.Item("LOG_MODE").ToString
                  X_str(6) = Row4.Item("LOG_COUNTRY_QSO").ToString
                  X_str(7) = Row4.Item("LOG_QSO_LOCAT").ToString
                  X_str(8) = Row4.Item("LOG_DATE").ToString
                  X_str(9) = Row4.Item("LOG_T_IN").ToString
                  X_str(12) = Row4.Item("LOG_QSO_ANN").ToString
                  X_str(14) = Row4.Item("LOG_QSO_PROG_SEND").ToString


               End While
               X_Con_Dbg.Close()

            Else
               X_Fine_Log = True
            End If

         Case 2
            ' Minimal layout: the left column gets the record at X_r (slots 0 to 3, 12 and 14),
            ' and the right column gets the record X_Lin_Pag positions later (slots 6 to 9, 13 and
            ' 15). With 48 rows, row 1 of the first page pairs records 1 and 49.
            X_Prog_cerc = X_r
            If X_Prog_cerc <= X_Tot_Rec Then
               Crea_sSQL(0)
               X_Cmd = New SqlCeCommand(X_Sql(0), X_Con_Dbg)
               X_Cmd.Parameters.AddWithValue("@CallUse", X_Call_Use)
               If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()
               Row5 = X_Cmd.ExecuteReader

               While Row5.Read
                  X_str(0) = Row5.Item("LOG_QSO_PROG").ToString
                  X_str(1) = Row5.Item("LOG_QSO_CALL").ToString
                  X_str(2) = Row5.Item("LOG_QSO_OPER").ToString
                  X_str(3) = Row5.Item("LOG_QSO_GEN").ToString
                  X_str(12) = Row5.Item("LOG_QSO_ANN").ToString
                  X_str(14) = Row5.Item("LOG_QSO_PROG_SEND").ToString

               End While
               X_Con_Dbg.Close()
               ' The right-column record is X_Lin_Pag positions later. If that passes the end,
               ' only the left column is filled and X_Fine_Log is set.
               X_Prog_cerc = X_Prog_cerc + X_Lin_Pag


               If X_Prog_cerc <= X_Tot_Rec Then
                  Crea_sSQL(0)
                  X_Cmd = New SqlCeCommand(X_Sql(0), X_Con_Dbg)
                  X_Cmd.Parameters.AddWithValue("@CallUse", X_Call_Use)
                  If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()
                  Row8 = X_Cmd.ExecuteReader

                  While Row8.Read
                     X_str(6) = Row8.Item("LOG_QSO_PROG").ToString
                     X_str(7) = Row8.Item("LOG_QSO_CALL").ToString
                     X_str(8) = Row8.Item("LOG_QSO_OPER").ToString
                     X_str(9) = Row8.Item("LOG_QSO_GEN").ToString

                     X_str(13) = Row8.Item("LOG_QSO_ANN").ToString
                     X_str(15) = Row8.Item("LOG_QSO_PROG_SEND").ToString
                  End While
                  X_Con_Dbg.Close()
               Else
                  X_Fine_Log = True
               End If
            End If
      End Select
   End Sub

   ''' <summary>
   ''' Draws one page of the complete layout per call. The static counters keep the last printed QSO
   ''' and page number across calls within a job. The summary branch resets them to 0, together with
   ''' X_Fine_Doc, so the next print or preview starts again at record 1.
   ''' </summary>
   Private Sub print_Dc_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles print_Dc.PrintPage
      Static X_Qso_Pr As Integer
      Static X_Page_Pr As Integer

      X_cent.Alignment = StringAlignment.Center
      X_Left.Alignment = StringAlignment.Near
      X_Right.Alignment = StringAlignment.Far

      Dim X_A As Integer
      Dim X_J As Integer
      Dim X_Inc As Double = 0
      print_Dc.DefaultPageSettings.Landscape = True

      ' The crest image is loaded from the application folder on every page, and Image.FromFile
      ' throws if the file is absent.
      e.Graphics.DrawImage(Image.FromFile(IO.Path.Combine(Application.StartupPath, "Stemma_2.png")), 50, 25, 90, 120)

      e.Graphics.DrawString("LOG By " & X_Call_Use, Font2, Brushes.Blue, 572, 50, X_cent)
      e.Graphics.DrawString(X_String_Print(0) & " Sysarex Award " & X_Year, Font2, Brushes.Red, 572, 80, X_cent)

      e.Graphics.DrawImage(Image.FromFile(IO.Path.Combine(Application.StartupPath, "Stemma_2.png")), 1040, 25, 90, 120)

      ' Summary page: labels from X_String_Print with the values gathered by Legge_Dati_Log. Bands
      ' and modes fill six fixed slots, 65 units apart from x = 250, so the third band lands at
      ' 250 + 2 × 65 = 380. An empty slot prints as a single space.
      If X_Fine_Doc = True Then
         e.Graphics.DrawString(X_String_Print(6), Font2, Brushes.Black, 512, 110)

         e.Graphics.DrawRectangle(Pens.Blue, 62, 150, 1050, 400)

         e.Graphics.DrawString(X_String_Print(9), Font3, Brushes.Black, 70, 160)
         e.Graphics.DrawString(X_str(30), Font4, Brushes.Blue, 250, 160)
         e.Graphics.DrawString(X_str(31), Font4, Brushes.Blue, 320, 160)

         e.Graphics.DrawString(X_String_Print(20), Font3, Brushes.Black, 70, 185)
         e.Graphics.DrawString(X_str(40), Font4, Brushes.Red, 250, 185)

         e.Graphics.DrawString(X_String_Print(22), Font3, Brushes.Black, 70, 210)
         e.Graphics.DrawString(X_str(32), Font4, Brushes.Blue, 250, 210)
         e.Graphics.DrawString(X_str(33), Font4, Brushes.Blue, 320, 210)

         e.Graphics.DrawString(X_String_Print(24), Font3, Brushes.Black, 70, 235)
         e.Graphics.DrawString(X_str(39), Font4, Brushes.Blue, 250, 235)

         e.Graphics.DrawString(X_String_Print(8), Font3, Brushes.Black, 70, 260)
         e.Graphics.DrawString(X_str(42), Font4, Brushes.Blue, 250, 260)

         e.Graphics.DrawString(X_String_Print(7), Font3, Brushes.Black, 70, 285)
         e.Graphics.DrawString(X_str(41), Font4, Brushes.Red, 250, 285)

         e.Graphics.DrawString("Country Coll.", Font3, Brushes.Black, 70, 310)
         e.Graphics.DrawString(X_str(43), Font4, Brushes.Blue, 250, 310)

         e.Graphics.DrawString(X_String_Print(23), Font3, Brushes.Black, 70, 335)
         e.Graphics.DrawString(X_str(44), Font4, Brushes.Blue, 250, 335)

         e.Graphics.DrawString(X_String_Print(25), Font3, Brushes.Black, 70, 360)
         e.Graphics.DrawString(X_str(35), Font4, Brushes.Blue, 250, 360)
         e.Graphics.DrawString(X_str(36), Font4, Brushes.Blue, 320, 360)

         e.Graphics.DrawString(X_String_Print(26) & "/n", Font3, Brushes.Black, 70, 385)
         e.Graphics.DrawString(X_SlinB(0, 0) & " " & X_SlinB(0, 1), Font4, Brushes.Blue, 250, 385)
         e.Graphics.DrawString(X_SlinB(1, 0) & " " & X_SlinB(1, 1), Font4, Brushes.Blue, 315, 385)
         e.Graphics.DrawString(X_SlinB(2, 0) & " " & X_SlinB(2, 1), Font4, Brushes.Blue, 380, 385)
         e.Graphics.DrawString(X_SlinB(3, 0) & " " & X_SlinB(3, 1), Font4, Brushes.Blue, 445, 385)
         e.Graphics.DrawString(X_SlinB(4, 0) & " " & X_SlinB(4, 1), Font4, Brushes.Blue, 510, 385)
         e.Graphics.DrawString(X_SlinB(5, 0) & " " & X_SlinB(5, 1), Font4, Brushes.Blue, 575, 385)

         e.Graphics.DrawString(X_String_Print(27) & "/n", Font3, Brushes.Black, 70, 410)
         e.Graphics.DrawString(X_Sline(0, 0) & " " & X_Sline(0, 1), Font4, Brushes.Blue, 250, 410)
         e.Graphics.DrawString(X_Sline(1, 0) & " " & X_Sline(1, 1), Font4, Brushes.Blue, 315, 410)
         e.Graphics.DrawString(X_Sline(2, 0) & " " & X_Sline(2, 1), Font4, Brushes.Blue, 380, 410)
         e.Graphics.DrawString(X_Sline(3, 0) & " " & X_Sline(3, 1), Font4, Brushes.Blue, 445, 410)
         e.Graphics.DrawString(X_Sline(4, 0) & " " & X_Sline(4, 1), Font4, Brushes.Blue, 510, 410)
         e.Graphics.DrawString(X_Sline(5, 0) & " " & X_Sline(5, 1), Font4, Brushes.Blue, 575, 410)

         e.Graphics.DrawString(X_String_Print(19), Font3, Brushes.Black, 70, 435)
         e.Graphics.DrawString(X_str(37), Font4, Brushes.Red, 250, 435)

         e.Graphics.DrawString(X_String_Print(14), Font3, Brushes.Black, 70, 470)

         e.Graphics.DrawString(X_String_Print(15), Font3, Brushes.Red, 70, 495)

         e.Graphics.DrawString(X_String_Print(16), Font3, Brushes.Blue, 70, 520)

         e.Graphics.DrawString(X_String_Print(11), Font2, Brushes.Red, 409, 590, X_cent)
         e.Graphics.DrawString(X_String_Print(12), Font2, Brushes.Red, 409, 620, X_cent)

         ' The summary page is the last one. Setting HasMorePages to False ends the job, and all
         ' per-job state is reset.
         X_Page_Pr += 1
         e.Graphics.DrawString(X_String_Print(5) & " n." & X_Page_Pr, Font6, Brushes.Black, 650, 1100)

         e.HasMorePages = False
         X_Page_Pr = 0
         X_Qso_Pr = 0
         X_Fine_Doc = False
      Else

         ' Data page: a 1050 × 600 grid with a header row, then X_Lin_Pag rows 19 units apart
         ' starting at y = 177. With 30 rows the last row is drawn at 177 + 29 × 19 = 728, inside
         ' the box that ends at 750.
         e.Graphics.DrawRectangle(Pens.Blue, 62, 150, 1050, 600)
         e.Graphics.DrawLine(Pens.Blue, 92, 150, 92, 750)
         e.Graphics.DrawLine(Pens.Blue, 158, 150, 158, 750)
         e.Graphics.DrawLine(Pens.Blue, 250, 150, 250, 750)
         e.Graphics.DrawLine(Pens.Blue, 285, 150, 285, 750)
         e.Graphics.DrawLine(Pens.Blue, 362, 150, 362, 750)
         e.Graphics.DrawLine(Pens.Blue, 416, 150, 416, 750)
         e.Graphics.DrawLine(Pens.Blue, 464, 150, 464, 750)
         e.Graphics.DrawLine(Pens.Blue, 562, 150, 562, 750)
         e.Graphics.DrawLine(Pens.Blue, 592, 150, 592, 750)
         e.Graphics.DrawLine(Pens.Blue, 652, 150, 652, 750)
         e.Graphics.DrawLine(Pens.Blue, 700, 150, 700, 750)
         e.Graphics.DrawLine(Pens.Blue, 716, 150, 716, 750)

         e.Graphics.DrawLine(Pens.Blue, 1050, 150, 1050, 750)
         e.Graphics.DrawLine(Pens.Blue, 1090, 150, 1090, 750)

         e.Graphics.DrawString("P.i", Font3, Brushes.Black, 65, 155)
         e.Graphics.DrawString(X_String_Print(1), Font4, Brushes.Black, 99, 155)
         e.Graphics.DrawString(X_String_Print(2), Font4, Brushes.Black, 165, 155)
         e.Graphics.DrawString("Gn", Font4, Brushes.Black, 252, 155)
         e.Graphics.DrawString("Country", Font4, Brushes.Black, 292, 155)
         e.Graphics.DrawString(X_String_Print(26), Font4, Brushes.Black, 363, 155)
         e.Graphics.DrawString(X_String_Print(27), Font4, Brushes.Black, 420, 155)
         e.Graphics.DrawString(X_String_Print(18), Font4, Brushes.Black, 476, 155)
         e.Graphics.DrawString("Rst", Font4, Brushes.Black, 563, 155)
         e.Graphics.DrawString("Locator", Font4, Brushes.Black, 593, 155)
         e.Graphics.DrawString("Qrg", Font4, Brushes.Black, 659, 155)
         e.Graphics.DrawString("P", Font4, Brushes.Black, 702, 155)
         e.Graphics.DrawString("Qth", Font4, Brushes.Black, 852, 155)

         e.Graphics.DrawString("D", Font4, Brushes.Black, 1092, 155)
         e.Graphics.DrawString("Day", Font4, Brushes.Black, 1055, 155)
         ' Each row asks Legge_Qso for the next progressive. Past the end the fields are empty and
         ' the row gets only its rule line.
         For X_J = 1 To X_Lin_Pag
            X_Qso_Pr = X_Qso_Pr + 1
            Call Legge_Qso(1, X_Qso_Pr, 0)
            ' An empty LOG_QSO_GEN value is treated as "O", which selects black. Any other value
            ' prints a valid QSO in blue.
            If X_str(3) = "" Then X_str(3) = "O"
            X_A = 177 + X_Inc
            ' The colour follows the legend on the summary page: valid ('N') in black or blue,
            ' cancelled ('Y') in red. Any other flag, including the empty one past the end, draws
            ' no text.
            If X_str(12) = "N" Then

               If X_str(3) = "O" Then

                  e.Graphics.DrawString(X_str(0), Font7, Brushes.Black, 77, 177 + X_Inc, X_cent)

                  e.Graphics.DrawString(X_str(1), Font8, Brushes.Black, 95, 177 + X_Inc)
                  e.Graphics.DrawString(X_str(2), Font8, Brushes.Black, 159, 177 + X_Inc)
                  e.Graphics.DrawString(X_str(3), Font8, Brushes.Black, 258, 177 + X_Inc)
                  e.Graphics.DrawString(X_str(6), Font8, Brushes.Black, 292, 177 + X_Inc)
                  e.Graphics.DrawString(X_str(4), Font8, Brushes.Black, 369, 177 + X_Inc)
                  e.Graphics.DrawString(X_str(5), Font8, Brushes.Black, 422, 177 + X_Inc)
                  e.Graphics.DrawString(X_str(7) & " " & X_str(8), Font8, Brushes.Black, 465, 177 + X_Inc)
                  e.Graphics.DrawString(X_str(9), Font8, Brushes.Black, 575, 177 + X_Inc, X_cent)
                  e.Graphics.DrawString(X_str(10), Font8, Brushes.Black, 593, 177 + X_Inc)
                  e.Graphics.DrawString(X_str(13), Font8, Brushes.Black, 652, 177 + X_Inc)
                  e.Graphics.DrawString(X_str(11), Font8, Brushes.Black, 702, 177 + X_Inc)
                  e.Graphics.DrawString(X_str(18), Font8, Brushes.Black, 718, 177 + X_Inc)

                  e.Graphics.DrawString(X_str(16), Font8, Brushes.Black, 1061, 177 + X_Inc)
                  e.Graphics.DrawString(X_str(12), Font8, Brushes.Black, 1094, 177 + X_Inc)

               Else

                  e.Graphics.DrawString(X_str(0), Font7, Brushes.Blue, 77, 177 + X_Inc, X_cent)

                  e.Graphics.DrawString(X_str(1), Font8, Brushes.Blue, 95, 177 + X_Inc)
                  e.Graphics.DrawString(X_str(2), Font8, Brushes.Blue, 159, 177 + X_Inc)
                  e.Graphics.DrawString(X_str(3), Font8, Brushes.Blue, 258, 177 + X_Inc)
                  e.Graphics.DrawString(X_str(6), Font8, Brushes.Blue, 292, 177 + X_Inc)
                  e.Graphics.DrawString(X_str(4), Font8, Brushes.Blue, 369, 177 + X_Inc)
                  e.Graphics.DrawString(X_str(5), Font8, Brushes.Blue, 422, 177 + X_Inc)
                  e.Graphics.DrawString(X_str(7) & " " & X_str(8), Font8, Brushes.Blue, 465, 177 + X_Inc)
                  e.Graphics.DrawString(X_str(9), Font8, Brushes.Blue, 575, 177 + X_Inc, X_cent)
                  e.Graphics.DrawString(X_str(10), Font8, Brushes.Blue, 593, 177 + X_Inc)
                  e.Graphics.DrawString(X_str(13), Font8, Brushes.Blue, 652, 177 + X_Inc)
                  e.Graphics.DrawString(X_str(11), Font8, Brushes.Blue, 702, 177 + X_Inc)
                  e.Graphics.DrawString(X_str(18), Font8, Brushes.Blue, 718, 177 + X_Inc)

                  e.Graphics.DrawString(X_str(16), Font8, Brushes.Blue, 1061, 177 + X_Inc)
                  e.Graphics.DrawString(X_str(12), Font8, Brushes.Blue, 1094, 177 + X_Inc)


               End If

            End If


            If X_str(12) = "Y" Then
               e.Graphics.DrawString(X_str(0), Font7, Brushes.Red, 77, 177 + X_Inc, X_cent)

               e.Graphics.DrawString(X_str(1), Font8, Brushes.Red, 95, 177 + X_Inc)
               e.Graphics.DrawString(X_str(2), Font8, Brushes.Red, 159, 177 + X_Inc)
               e.Graphics.DrawString(X_str(3), Font8, Brushes.Red, 258, 177 + X_Inc)
               e.Graphics.DrawString(X_str(6), Font8, Brushes.Red, 292, 177 + X_Inc)
               e.Graphics.DrawString(X_str(4), Font8, Brushes.Red, 369, 177 + X_Inc)
               e.Graphics.DrawString(X_str(5), Font8, Brushes.Red, 422, 177 + X_Inc)
               e.Graphics.DrawString(X_str(7) & " " & X_str(8), Font8, Brushes.Red, 465, 177 + X_Inc)
               e.Graphics.DrawString(X_str(9), Font8, Brushes.Red, 575, 177 + X_Inc, X_cent)
               e.Graphics.DrawString(X_str(10), Font8, Brushes.Red, 593, 177 + X_Inc)
               e.Graphics.DrawString(X_str(13), Font8, Brushes.Red, 652, 177 + X_Inc)
               e.Graphics.DrawString(X_str(11), Font8, Brushes.Red, 702, 177 + X_Inc)
               e.Graphics.DrawString(X_str(18), Font8, Brushes.Red, 718, 177 + X_Inc)

               e.Graphics.DrawString(X_str(16), Font8, Brushes.Red, 1061, 177 + X_Inc)
               e.Graphics.DrawString(X_str(12), Font8, Brushes.Red, 1094, 177 + X_Inc)

            End If


            ' The rule is drawn at the row's top edge, X_A, which is computed before X_Inc grows.
            e.Graphics.DrawLine(Pens.Blue, 62, X_A, 1112, X_A)
            X_Inc += 19
         Next

         X_Page_Pr += 1
         e.Graphics.DrawString(X_String_Print(5) & " n." & X_Page_Pr, Font6, Brushes.Black, 650, 1100)
         ' lbl_Page counts the data pages plus the summary page, so data pages continue until
         ' X_Page_Pr reaches that total minus one. That page sets X_Fine_Doc and still asks for
         ' one more page, which becomes the summary. With lbl_Page = 4, pages 1 and 2 continue,
         ' page 3 switches and page 4 is the summary.
         If X_Page_Pr < CInt(lbl_Page.Text) - 1 Then
            e.HasMorePages = True

         Else
            X_Fine_Doc = True
            e.HasMorePages = True

         End If
      End If
   End Sub

   ''' <summary>
   ''' Draws one page of the normal portrait layout. It follows the same page cycle and
   ''' static-counter reset as print_Dc_PrintPage, with 48 rows and its own column set.
   ''' </summary>
   Private Sub print_Dn_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles print_Dn.PrintPage
      Static X_Qso_Pt As Integer
      Static X_Page_Pt As Integer

      Dim X_A As Integer
      Dim X_J As Integer
      Dim X_Inc As Double = 0
      X_cent.Alignment = StringAlignment.Center
      X_Left.Alignment = StringAlignment.Near
      X_Right.Alignment = StringAlignment.Far
      print_Dn.DefaultPageSettings.Landscape = False
      e.Graphics.DrawImage(Image.FromFile(IO.Path.Combine(Application.StartupPath, "Stemma_2.png")), 50, 25, 90, 120)

      e.Graphics.DrawString("LOG By " & X_Call_Use, Font2, Brushes.Blue, 392, 50, X_cent)
      e.Graphics.DrawString(X_String_Print(0) & "Sysarex Award " & X_Year, Font2, Brushes.Red, 392, 75, X_cent)
      e.Graphics.DrawImage(Image.FromFile(IO.Path.Combine(Application.StartupPath, "Stemma_2.png")), 675, 25, 90, 120)

      If X_Fine_Doc = True Then
         e.Graphics.DrawString(X_String_Print(6), Font2, Brushes.Black, 340, 120)

         e.Graphics.DrawRectangle(Pens.Blue, 62, 150, 700, 400)
         e.Graphics.DrawString(X_String_Print(9), Font3, Brushes.Black, 70, 160)
         e.Graphics.DrawString(X_str(30), Font4, Brushes.Blue, 250, 160)
         e.Graphics.DrawString(X_str(31), Font4, Brushes.Blue, 320, 160)

         e.Graphics.DrawString(X_String_Print(20), Font3, Brushes.Black, 70, 185)
         e.Graphics.DrawString(X_str(40), Font4, Brushes.Red, 250, 185)

         e.Graphics.DrawString(X_String_Print(22), Font3, Brushes.Black, 70, 210)
         e.Graphics.DrawString(X_str(32), Font4, Brushes.Blue, 250, 210)
         e.Graphics.DrawString(X_str(33), Font4, Brushes.Blue, 320, 210)

         e.Graphics.DrawString(X_String_Print(24), Font3, Brushes.Black, 70, 235)
         e.Graphics.DrawString(X_str(39), Font4, Brushes.Blue, 250, 235)

         e.Graphics.DrawString(X_String_Print(8), Font3, Brushes.Black, 70, 260)
         e.Graphics.DrawString(X_str(42), Font4, Brushes.Blue, 250, 260)

         e.Graphics.DrawString(X_String_Print(7), Font3, Brushes.Black, 70, 285)
         e.Graphics.DrawString(X_str(41), Font4, Brushes.Red, 250, 285)

         e.Graphics.DrawString("Country Coll.", Font3, Brushes.Black, 70, 310)
         e.Graphics.DrawString(X_str(43), Font4, Brushes.Blue, 250, 310)

         e.Graphics.DrawString(X_String_Print(23), Font3, Brushes.Black, 70, 335)
         e.Graphics.DrawString(X_str(44), Font4, Brushes.Blue, 250, 335)

         e.Graphics.DrawString(X_String_Print(25), Font3, Brushes.Black, 70, 360)
         e.Graphics.DrawString(X_str(35), Font4, Brushes.Blue, 250, 360)
         e.Graphics.DrawString(X_str(36), Font4, Brushes.Blue, 320, 360)

         e.Graphics.DrawString(X_String_Print(26) & "/n", Font3, Brushes.Black, 70, 385)
         e.Graphics.DrawString(X_SlinB(0, 0) & " " & X_SlinB(0, 1), Font4, Brushes.Blue, 250, 385)
         e.Graphics.DrawString(X_SlinB(1, 0) & " " & X_SlinB(1, 1), Font4, Brushes.Blue, 315, 385)
         e.Graphics.DrawString(X_SlinB(2, 0) & " " & X_SlinB(2, 1), Font4, Brushes.Blue, 380, 385)
         e.Graphics.DrawString(X_SlinB(3, 0) & " " & X_SlinB(3, 1), Font4, Brushes.Blue, 445, 385)
         e.Graphics.DrawString(X_SlinB(4, 0) & " " & X_SlinB(4, 1), Font4, Brushes.Blue, 510, 385)
         e.Graphics.DrawString(X_SlinB(5, 0) & " " & X_SlinB(5, 1), Font4, Brushes.Blue, 575, 385)

         e.Graphics.DrawString(X_String_Print(27) & "/n", Font3, Brushes.Black, 70, 410)
         e.Graphics.DrawString(X_Sline(0, 0) & " " & X_Sline(0, 1), Font4, Brushes.Blue, 250, 410)
         e.Graphics.DrawString(X_Sline(1, 0) & " " & X_Sline(1, 1), Font4, Brushes.Blue, 315, 410)
         e.Graphics.DrawString(X_Sline(2, 0) & " " & X_Sline(2, 1), Font4, Brushes.Blue, 380, 410)
         e.Graphics.DrawString(X_Sline(3, 0) & " " & X_Sline(3, 1), Font4, Brushes.Blue, 445, 410)
         e.Graphics.DrawString(X_Sline(4, 0) & " " & X_Sline(4, 1), Font4, Brushes.Blue, 510, 410)
         e.Graphics.DrawString(X_Sline(5, 0) & " " & X_Sline(5, 1), Font4, Brushes.Blue, 575, 410)

         e.Graphics.DrawString(X_String_Print(19), Font3, Brushes.Black, 70, 435)
         e.Graphics.DrawString(X_str(37), Font4, Brushes.Red, 250, 435)

         e.Graphics.DrawString(X_String_Print(14), Font3, Brushes.Black, 70, 470)

         e.Graphics.DrawString(X_String_Print(15), Font3, Brushes.Red, 70, 495)

         e.Graphics.DrawString(X_String_Print(16), Font3, Brushes.Blue, 70, 520)

         e.Graphics.DrawString(X_String_Print(11), Font2, Brushes.Red, 409, 590, X_cent)
         e.Graphics.DrawString(X_String_Print(12), Font2, Brushes.Red, 409, 620, X_cent)

         X_Page_Pt += 1
         e.Graphics.DrawString(X_String_Print(5) & " n." & X_Page_Pt, Font6, Brushes.Black, 650, 1100)

         e.HasMorePages = False
         X_Page_Pt = 0
         X_Qso_Pt = 0
         X_Fine_Doc = False

      Else

         ' 48 rows starting at y = 177 end at 177 + 47 × 19 = 1070, inside the box that ends at
         ' 1088.
         e.Graphics.DrawRectangle(Pens.Blue, 62, 150, 700, 938)
         e.Graphics.DrawLine(Pens.Blue, 100, 150, 100, 1088)
         e.Graphics.DrawLine(Pens.Blue, 192, 150, 192, 1088)

         e.Graphics.DrawLine(Pens.Blue, 322, 150, 322, 1088)
         e.Graphics.DrawLine(Pens.Blue, 352, 150, 352, 1088)
         e.Graphics.DrawLine(Pens.Blue, 409, 150, 409, 1088)
         e.Graphics.DrawLine(Pens.Blue, 463, 150, 463, 1088)
         e.Graphics.DrawLine(Pens.Blue, 550, 150, 550, 1088)
         e.Graphics.DrawLine(Pens.Blue, 620, 150, 620, 1088)
         e.Graphics.DrawLine(Pens.Blue, 738, 150, 738, 1088)

         e.Graphics.DrawString("P.i", Font3, Brushes.Black, 70, 155)
         e.Graphics.DrawString(X_String_Print(1), Font3, Brushes.Black, 124, 155)
         e.Graphics.DrawString(X_String_Print(2), Font3, Brushes.Black, 204, 155)
         e.Graphics.DrawString("G.", Font3, Brushes.Black, 324, 155)
         e.Graphics.DrawString(X_String_Print(3), Font3, Brushes.Black, 353, 155)
         e.Graphics.DrawString(X_String_Print(4), Font3, Brushes.Black, 410, 155)
         e.Graphics.DrawString("Country", Font3, Brushes.Black, 475, 155)
         e.Graphics.DrawString("Locator", Font3, Brushes.Black, 555, 155)
         e.Graphics.DrawString(X_String_Print(18), Font3, Brushes.Black, 636, 155)
         e.Graphics.DrawString("D", Font3, Brushes.Black, 739, 155)

         For X_J = 1 To X_Lin_Pag
            ' The static counter gives the progressive for each row, continuing from the previous
            ' page.
            X_Qso_Pt += 1
            Call Legge_Qso(1, X_Qso_Pt, 0)
            ' Only a row that was read gets the default gender; a row past the last QSO stays empty.
            If X_str(3) = "" And X_str(0) <> "" Then X_str(3) = "O"
            ' Only a non-empty start time is cut to its first five characters, so empty rows past
            ' the end are left as they are.
            If X_str(9) <> "" Then
               X_str(9) = X_str(9).Substring(0, 5)
            End If
            X_A = 177 + X_Inc

            ' Three colour cases. A valid QSO with "O" prints in black. A valid QSO with "Y"
            ' prints in blue, with the larger font on its first six fields. A cancelled QSO prints
            ' in red. Date and time stay black in every case, and a valid row with any other
            ' LOG_QSO_GEN value draws no text.
            If X_str(3) = "O" And X_str(12) = "N" Then
               e.Graphics.DrawString(X_str(0), Font4, Brushes.Black, 82, 177 + X_Inc, X_Right)

               e.Graphics.DrawString(X_str(1), Font6, Brushes.Black, 105, 177 + X_Inc)
               e.Graphics.DrawString(X_str(2), Font6, Brushes.Black, 200, 177 + X_Inc)
               e.Graphics.DrawString(X_str(3), Font6, Brushes.Black, 328, 177 + X_Inc)
               e.Graphics.DrawString(X_str(4), Font6, Brushes.Black, 362, 177 + X_Inc)
               e.Graphics.DrawString(X_str(5), Font6, Brushes.Black, 413, 177 + X_Inc)
               e.Graphics.DrawString(X_str(6), Font6, Brushes.Black, 465, 177 + X_Inc)
               e.Graphics.DrawString(X_str(7), Font6, Brushes.Black, 556, 177 + X_Inc)
               e.Graphics.DrawString(X_str(8), Font6, Brushes.Black, 623, 177 + X_Inc)
               e.Graphics.DrawString(X_str(9), Font6, Brushes.Black, 696, 177 + X_Inc)
               e.Graphics.DrawString(X_str(12), Font6, Brushes.Black, 741, 177 + X_Inc)
            End If


            If X_str(3) = "Y" And X_str(12) = "N" Then
               e.Graphics.DrawString(X_str(0), Font4, Brushes.Blue, 82, 177 + X_Inc, X_Right)

               e.Graphics.DrawString(X_str(1), Font4, Brushes.Blue, 105, 177 + X_Inc)
               e.Graphics.DrawString(X_str(2), Font4, Brushes.Blue, 200, 177 + X_Inc)
               e.Graphics.DrawString(X_str(3), Font4, Brushes.Blue, 328, 177 + X_Inc)
               e.Graphics.DrawString(X_str(4), Font4, Brushes.Blue, 362, 177 + X_Inc)
               e.Graphics.DrawString(X_str(5), Font4, Brushes.Blue, 413, 177 + X_Inc)
               e.Graphics.DrawString(X_str(6), Font6, Brushes.Blue, 465, 177 + X_Inc)
               e.Graphics.DrawString(X_str(7), Font6, Brushes.Blue, 556, 177 + X_Inc)
               e.Graphics.DrawString(X_str(8), Font6, Brushes.Black, 623, 177 + X_Inc)
               e.Graphics.DrawString(X_str(9), Font6, Brushes.Black, 696, 177 + X_Inc)
               e.Graphics.DrawString(X_str(12), Font4, Brushes.Blue, 741, 177 + X_Inc)
            End If

            If X_str(12) = "Y" Then
               e.Graphics.DrawString(X_str(0), Font4, Brushes.Red, 82, 177 + X_Inc, X_Right)
               e.Graphics.DrawString(X_str(1), Font4, Brushes.Red, 105, 177 + X_Inc)
               e.Graphics.DrawString(X_str(2), Font4, Brushes.Red, 200, 177 + X_Inc)
               e.Graphics.DrawString(X_str(3), Font4, Brushes.Red, 328, 177 + X_Inc)
               e.Graphics.DrawString(X_str(4), Font4, Brushes.Red, 362, 177 + X_Inc)
               e.Graphics.DrawString(X_str(5), Font4, Brushes.Red, 413, 177 + X_Inc)
               e.Graphics.DrawString(X_str(6), Font6, Brushes.Red, 465, 177 + X_Inc)
               e.Graphics.DrawString(X_str(7), Font6, Brushes.Red, 556, 177 + X_Inc)
               e.Graphics.DrawString(X_str(8), Font6, Brushes.Black, 623, 177 + X_Inc)
               e.Graphics.DrawString(X_str(9), Font6, Brushes.Black, 696, 177 + X_Inc)
               e.Graphics.DrawString(X_str(12), Font4, Brushes.Red, 741, 177 + X_Inc)
            End If

            e.Graphics.DrawLine(Pens.Blue, 62, X_A, 762, X_A)
            X_Inc += 19
         Next

         X_Page_Pt += 1
         e.Graphics.DrawString(X_String_Print(5) & " n." & X_Page_Pt, Font6, Brushes.Black, 650, 1100)
         ' The same end test as the complete layout: the page numbered lbl_Page minus one switches
         ' to the summary, which is requested as one more page.
         If X_Page_Pt < CInt(lbl_Page.Text) - 1 Then
            e.HasMorePages = True

         Else
            X_Fine_Doc = True
            e.HasMorePages = True

         End If
      End If
   End Sub

   ''' <summary>
   ''' Draws one page of the minimal layout. Each row shows two QSOs side by side: the left one from
   ''' position X_Qso_Pm and the right one X_Lin_Pag positions later, both loaded by Legge_Qso. The
   ''' page cycle and reset match the other two handlers.
   ''' </summary>
   Private Sub print_Dm_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles print_Dm.PrintPage
      Static X_Qso_Pm As Integer
      Static X_Page_Pm As Integer

      Dim X_N As Integer
      Dim X_A As Integer
      Dim X_J As Integer
      ' Each branch below sets HasMorePages again, so this initial value never reaches the caller.
      e.HasMorePages = False
      Dim X_Inc As Double = 0
      X_cent.Alignment = StringAlignment.Center
      X_Left.Alignment = StringAlignment.Near
      X_Right.Alignment = StringAlignment.Far
      print_Dn.DefaultPageSettings.Landscape = False
      e.Graphics.DrawImage(Image.FromFile(IO.Path.Combine(Application.StartupPath, "Stemma_2.png")), 50, 25, 90, 120)

      e.Graphics.DrawString("LOG By " & X_Call_Use, Font2, Brushes.Blue, 392, 50, X_cent)
      e.Graphics.DrawString(X_String_Print(0) & "Sysarex Award " & X_Year, Font2, Brushes.Red, 392, 75, X_cent)
      e.Graphics.DrawImage(Image.FromFile(IO.Path.Combine(Application.StartupPath, "Stemma_2.png")), 675, 25, 90, 120)

      If X_Fine_Doc = True Then
         e.Graphics.DrawString(X_String_Print(6) & ":", Font2, Brushes.Black, 340, 120)

         e.Graphics.DrawRectangle(Pens.Blue, 62, 150, 700, 400)
         e.Graphics.DrawString(X_String_Print(9), Font3, Brushes.Black, 70, 160)

         e.Graphics.DrawString(X_str(30), Font4, Brushes.Blue, 250, 160)
         e.Graphics.DrawString(X_str(31), Font4, Brushes.Blue, 320, 160)

         e.Graphics.DrawString(X_String_Print(20), Font3, Brushes.Black, 70, 185)
         e.Graphics.DrawString(X_str(40), Font4, Brushes.Red, 250, 185)

         e.Graphics.DrawString(X_String_Print(22), Font3, Brushes.Black, 70, 210)
         e.Graphics.DrawString(X_str(32), Font4, Brushes.Blue, 250, 210)
         e.Graphics.DrawString(X_str(33), Font4, Brushes.Blue, 320, 210)

         e.Graphics.DrawString(X_String_Print(24), Font3, Brushes.Black, 70, 235)
         e.Graphics.DrawString(X_str(39), Font4, Brushes.Blue, 250, 235)

         e.Graphics.DrawString(X_String_Print(8), Font3, Brushes.Black, 70, 260)
         e.Graphics.DrawString(X_str(42), Font4, Brushes.Blue, 250, 260)

         e.Graphics.DrawString(X_String_Print(7), Font3, Brushes.Black, 70, 285)
         e.Graphics.DrawString(X_str(41), Font4, Brushes.Red, 250, 285)

         e.Graphics.DrawString("Country Coll.", Font3, Brushes.Black, 70, 310)
         e.Graphics.DrawString(X_str(43), Font4, Brushes.Blue, 250, 310)

         e.Graphics.DrawString(X_String_Print(23), Font3, Brushes.Black, 70, 335)
         e.Graphics.DrawString(X_str(44), Font4, Brushes.Blue, 250, 335)

         e.Graphics.DrawString(X_String_Print(25), Font3, Brushes.Black, 70, 360)
         e.Graphics.DrawString(X_str(35), Font4, Brushes.Blue, 250, 360)
         e.Graphics.DrawString(X_str(36), Font4, Brushes.Blue, 320, 360)

         e.Graphics.DrawString(X_String_Print(26) & "/n", Font3, Brushes.Black, 70, 385)
         e.Graphics.DrawString(X_SlinB(0, 0) & " " & X_SlinB(0, 1), Font4, Brushes.Blue, 250, 385)
         e.Graphics.DrawString(X_SlinB(1, 0) & " " & X_SlinB(1, 1), Font4, Brushes.Blue, 315, 385)
         e.Graphics.DrawString(X_SlinB(2, 0) & " " & X_SlinB(2, 1), Font4, Brushes.Blue, 380, 385)
         e.Graphics.DrawString(X_SlinB(3, 0) & " " & X_SlinB(3, 1), Font4, Brushes.Blue, 445, 385)
         e.Graphics.DrawString(X_SlinB(4, 0) & " " & X_SlinB(4, 1), Font4, Brushes.Blue, 510, 385)
         e.Graphics.DrawString(X_SlinB(5, 0) & " " & X_SlinB(5, 1), Font4, Brushes.Blue, 575, 385)

         e.Graphics.DrawString(X_String_Print(27) & "/n", Font3, Brushes.Black, 70, 410)
         e.Graphics.DrawString(X_Sline(0, 0) & " " & X_Sline(0, 1), Font4, Brushes.Blue, 250, 410)
         e.Graphics.DrawString(X_Sline(1, 0) & " " & X_Sline(1, 1), Font4, Brushes.Blue, 315, 410)
         e.Graphics.DrawString(X_Sline(2, 0) & " " & X_Sline(2, 1), Font4, Brushes.Blue, 380, 410)
         e.Graphics.DrawString(X_Sline(3, 0) & " " & X_Sline(3, 1), Font4, Brushes.Blue, 445, 410)
         e.Graphics.DrawString(X_Sline(4, 0) & " " & X_Sline(4, 1), Font4, Brushes.Blue, 510, 410)
         e.Graphics.DrawString(X_Sline(5, 0) & " " & X_Sline(5, 1), Font4, Brushes.Blue, 575, 410)

         e.Graphics.DrawString(X_String_Print(19), Font3, Brushes.Black, 70, 435)
         e.Graphics.DrawString(X_str(37), Font4, Brushes.Red, 250, 435)

         e.Graphics.DrawString(X_String_Print(14), Font3, Brushes.Black, 70, 470)

         e.Graphics.DrawString(X_String_Print(15), Font3, Brushes.Red, 70, 495)

         e.Graphics.DrawString(X_String_Print(16), Font3, Brushes.Blue, 70, 520)


         e.Graphics.DrawString(X_String_Print(11), Font2, Brushes.Red, 409, 590, X_cent)
         e.Graphics.DrawString(X_String_Print(12), Font2, Brushes.Red, 409, 620, X_cent)
         X_Page_Pm = X_Page_Pm + 1

         e.Graphics.DrawString(X_String_Print(5) & " n." & X_Page_Pm, Font6, Brushes.Black, 650, 1100)
         e.HasMorePages = False
         X_Page_Pm = 0
         X_Qso_Pm = 0
         X_Fine_Doc = False
      Else

         ' Ten vertical lines split the box into two column groups: the left record up to x = 485
         ' and the right record from x = 485 to the edge.
         e.Graphics.DrawRectangle(Pens.Blue, 62, 150, 728, 938)
         e.Graphics.DrawLine(Pens.Blue, 100, 150, 100, 1088)
         e.Graphics.DrawLine(Pens.Blue, 192, 150, 192, 1088)

         e.Graphics.DrawLine(Pens.Blue, 322, 150, 322, 1088)
         e.Graphics.DrawLine(Pens.Blue, 352, 150, 352, 1088)
         e.Graphics.DrawLine(Pens.Blue, 382, 150, 382, 1088)
         e.Graphics.DrawLine(Pens.Blue, 485, 150, 485, 1088)
         e.Graphics.DrawLine(Pens.Blue, 520, 150, 520, 1088)
         e.Graphics.DrawLine(Pens.Blue, 605, 150, 605, 1088)
         e.Graphics.DrawLine(Pens.Blue, 735, 150, 735, 1088)
         e.Graphics.DrawLine(Pens.Blue, 760, 150, 760, 1088)
         e.Graphics.DrawString("P.i", Font3, Brushes.Black, 70, 155)
         e.Graphics.DrawString(X_String_Print(1), Font3, Brushes.Black, 124, 155)
         e.Graphics.DrawString(X_String_Print(2), Font3, Brushes.Black, 204, 155)
         e.Graphics.DrawString("G.", Font3, Brushes.Black, 324, 155)
         e.Graphics.DrawString("D", Font3, Brushes.Black, 362, 155)
         e.Graphics.DrawString("P.i", Font3, Brushes.Black, 490, 155)
         e.Graphics.DrawString(X_String_Print(1), Font3, Brushes.Black, 530, 155)
         e.Graphics.DrawString(X_String_Print(2), Font3, Brushes.Black, 623, 155)
         e.Graphics.DrawString("G.", Font3, Brushes.Black, 740, 155)
         e.Graphics.DrawString("D", Font3, Brushes.Black, 765, 155)

         For X_J = 1 To X_Lin_Pag
            X_Qso_Pm = X_Qso_Pm + 1
            Call Legge_Qso(1, X_Qso_Pm, 0)
            X_A = 177 + X_Inc
            ' The default "O" applies to the left record only when a row was read. The right
            ' record's LOG_QSO_GEN in X_str(9) gets no default, so an empty value there prints in
            ' blue.
            If X_str(3) = "" And X_str(0) <> "" Then X_str(3) = "O"
            ' Left column: flag 'N' gives black for "O" and blue for anything else. Any other flag
            ' takes the red branch, including the empty flag past the end, which then draws only
            ' empty strings.
            If X_str(12) = "N" Then
               If X_str(3) = "O" Then

                  e.Graphics.DrawString(X_str(0), Font6, Brushes.Black, 77, 177 + X_Inc, X_cent)

                  e.Graphics.DrawString(X_str(1), Font6, Brushes.Black, 105, 177 + X_Inc)
                  e.Graphics.DrawString(X_str(2), Font6, Brushes.Black, 200, 177 + X_Inc)
                  e.Graphics.DrawString(X_str(3), Font6, Brushes.Black, 328, 177 + X_Inc)
                  e.Graphics.DrawString(X_str(12), Font6, Brushes.Black, 362, 177 + X_Inc)


               Else
                  e.Graphics.DrawString(X_str(0), Font6, Brushes.Blue, 77, 177 + X_Inc, X_cent)

                  e.Graphics.DrawString(X_str(1), Font6, Brushes.Blue, 105, 177 + X_Inc)
                  e.Graphics.DrawString(X_str(2), Font6, Brushes.Blue, 200, 177 + X_Inc)
                  e.Graphics.DrawString(X_str(3), Font6, Brushes.Blue, 328, 177 + X_Inc)
                  e.Graphics.DrawString(X_str(12), Font6, Brushes.Blue, 362, 177 + X_Inc)


               End If
            Else
               e.Graphics.DrawString(X_str(0), Font6, Brushes.Red, 77, 177 + X_Inc, X_cent)

               e.Graphics.DrawString(X_str(1), Font6, Brushes.Red, 105, 177 + X_Inc)
               e.Graphics.DrawString(X_str(2), Font6, Brushes.Red, 200, 177 + X_Inc)
               e.Graphics.DrawString(X_str(3), Font6, Brushes.Red, 328, 177 + X_Inc)
               e.Graphics.DrawString(X_str(12), Font6, Brushes.Red, 365, 177 + X_Inc)


            End If

            ' Right column, with the same rules applied to slots 13 and 9. When the right record
            ' is past the end, its empty flag also takes the red branch with empty strings.
            If X_str(13) = "N" Then

               If X_str(9) = "O" Then

                  e.Graphics.DrawString(X_str(6), Font6, Brushes.Black, 504, 177 + X_Inc, X_cent)

                  e.Graphics.DrawString(X_str(7), Font6, Brushes.Black, 525, 177 + X_Inc)
                  e.Graphics.DrawString(X_str(8), Font6, Brushes.Black, 610, 177 + X_Inc)
                  e.Graphics.DrawString(X_str(9), Font6, Brushes.Black, 740, 177 + X_Inc)
                  e.Graphics.DrawString(X_str(13), Font6, Brushes.Black, 766, 177 + X_Inc)

               Else
                  e.Graphics.DrawString(X_str(6), Font6, Brushes.Blue, 504, 177 + X_Inc, X_cent)

                  e.Graphics.DrawString(X_str(7), Font6, Brushes.Blue, 525, 177 + X_Inc)
                  e.Graphics.DrawString(X_str(8), Font6, Brushes.Blue, 610, 177 + X_Inc)
                  e.Graphics.DrawString(X_str(9), Font6, Brushes.Blue, 740, 177 + X_Inc)
                  e.Graphics.DrawString(X_str(13), Font6, Brushes.Blue, 766, 177 + X_Inc)

               End If
            Else
               e.Graphics.DrawString(X_str(6), Font6, Brushes.Red, 504, 177 + X_Inc, X_cent)

               e.Graphics.DrawString(X_str(7), Font6, Brushes.Red, 525, 177 + X_Inc)
               e.Graphics.DrawString(X_str(8), Font6, Brushes.Red, 610, 177 + X_Inc)
               e.Graphics.DrawString(X_str(9), Font6, Brushes.Red, 740, 177 + X_Inc)
               e.Graphics.DrawString(X_str(13), Font6, Brushes.Red, 766, 177 + X_Inc)

            End If
            e.Graphics.DrawLine(Pens.Black, 62, X_A, 791, X_A)
            X_Inc += 19
         Next
         ' The right column's records are printed too, so the next page starts after them.
         X_Qso_Pm = X_Qso_Pm + X_Lin_Pag

         X_Page_Pm = X_Page_Pm + 1
         e.Graphics.DrawString(X_String_Print(5) & " n." & X_Page_Pm, Font6, Brushes.Black, 650, 1100)
         ' With 200 QSOs lbl_Page is 4. Page 1 covers records 1 to 96 and page 2 covers 97 to 192.
         ' Page 3 covers 193 to 200 and switches to the summary, which is page 4.
         If X_Page_Pm < CInt(lbl_Page.Text) - 1 Then


            e.HasMorePages = True


         Else
            X_Fine_Doc = True
            e.HasMorePages = True


         End If
      End If
   End Sub

   Private Sub print_PD_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles print_PD.Load

   End Sub
End Class
