' Part of the log-edit form that loads one QSO record, checks the edited values and writes them
' back to a SQL Server Compact database through the shared command X_Cmd_C and the connections
' X_Con_Dbg and X_Con_DbB. Carica_Valori fills X_Old_Mod and copies it into X_New_Mod, so
' Controllo_Modif can later compare the two arrays index by index and append a change note before
' Salva_Mod runs the update. The Controllo_ routines only set shared flags such as X_Error,
' X_Err_Num and X_Dupe, leaving the caller to decide what to do. The rest drives the hour, minute
' and second picker grids and filters keystrokes in the call, frequency and date fields.
Imports System.Data.SqlServerCe
Imports System.Resources

Partial Public Class Frm_Mod_Log
    Inherits System.Windows.Forms.Form

    Private Sub Carica_Valori()
        ' Crea_Sql fills X_Sql(0), which must be ready before the command is built from it.
        Call Crea_Sql(0)

        X_Cmd_C = New SqlCeCommand(X_Sql(0), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        Dim MyReader_Mod = X_Cmd_C.ExecuteReader
        ' Each row overwrites the same slots, so if the query returns several rows the last one
        ' wins; with no rows both arrays keep their earlier contents.
        Do While MyReader_Mod.Read
            X_Old_Mod(0) = MyReader_Mod("LOG_QSO_CALL").ToString   'Chiamata
            X_Old_Mod(1) = MyReader_Mod("LOG_QSO_OPER").ToString   'Operatore
            X_Old_Mod(2) = MyReader_Mod("LOG_QSO_GEN").ToString   'Generazione
            X_Old_Mod(3) = MyReader_Mod("LOG_DATE").ToString  'Data QSo
            X_Old_Mod(4) = MyReader_Mod("LOG_MODE").ToString    'Mode QSO
            X_Old_Mod(5) = MyReader_Mod("LOG_BAND").ToString   'Band QSO
            X_Old_Mod(6) = MyReader_Mod("LOG_CLASS").ToString   'Classe chiamata
            X_Old_Mod(7) = MyReader_Mod("LOG_QSO_PROG").ToString   'Progressivo QSO
            X_Old_Mod(8) = MyReader_Mod("LOG_QSO_LOCAT").ToString   'Locator Call
            X_Old_Mod(9) = MyReader_Mod("LOG_QSO_JOLLY").ToString    'Chiamate jolly
            X_Old_Mod(10) = MyReader_Mod("LOG_QSO_SPECIAL_DAY").ToString     'Flag Speciale
            X_Old_Mod(11) = MyReader_Mod("LOG_COUNTRY_QSO").ToString     'Pais nome QSO
            X_Old_Mod(12) = MyReader_Mod("LOG_QSO_QRG").ToString     'Qrg x Int. HKV
            X_Old_Mod(13) = MyReader_Mod("LOG_QSO_NOTE").ToString     'Note QSO
            X_Old_Mod(14) = MyReader_Mod("LOG_QSO_FLAG").ToString     'Flag Bandiera Gen. Cod.
            X_Old_Mod(15) = MyReader_Mod("LOG_DAY_CODE").ToString     '15 Codice Giorno.
            X_Old_Mod(16) = MyReader_Mod("LOG_T_IN").ToString     'Ora di inizio.
            X_Old_Mod(17) = MyReader_Mod("LOG_QSO_ANN").ToString     'Qso Annullato
            X_Old_Mod(18) = MyReader_Mod("LOG_QSO_QTH").ToString     'QTH.
            X_Old_Mod(19) = MyReader_Mod("LOG_STATE").ToString     'Stato.
            X_Old_Mod(20) = MyReader_Mod("LOG_CITY").ToString     'Città X Gd4Z.
            X_Old_Mod(21) = MyReader_Mod("LOG_QSO_POINT").ToString     'Punti Base.
            X_Old_Mod(22) = MyReader_Mod("NOTE_MOD").ToString     'Note Modifiche.
            X_Old_Mod(23) = MyReader_Mod("LOG_QSO_EMA").ToString     'Ema Selezionato.
            X_Old_Mod(24) = MyReader_Mod("LOG_CQ_ZONE").ToString     'Zona CQ.
            X_Old_Mod(25) = MyReader_Mod("LOG_ITU_ZONE").ToString     'Zona ITU.
            X_Old_Mod(26) = MyReader_Mod("LOG_COD_DXCC").ToString     'Cod. DXCC.
            X_Old_Mod(27) = MyReader_Mod("LOG_QSO_PV_RE_SIG").ToString     'Rapporto .
            X_Old_Mod(28) = MyReader_Mod("LOG_QSO_EMA").ToString     'Rapporto.
            X_Old_Mod(29) = MyReader_Mod("LOG_T_COD_IN").ToString     'Tipo Time Code In.
            X_Old_Mod(30) = MyReader_Mod("LOG_T_COD_OU").ToString     'Tipo Time Out.
            X_Old_Mod(31) = MyReader_Mod("LOG_QRB").ToString     'Distanza.
            X_Old_Mod(32) = MyReader_Mod("LOG_QSO_COMM").ToString     'Commenti QSO.

            ' The edit copy starts equal to the stored copy, so Controllo_Modif reports no change
            ' until the form writes new values into X_New_Mod.
            For i As Integer = 0 To 32
                X_New_Mod(i) = X_Old_Mod(i)
            Next

        Loop
        X_Con_Dbg.Close()
    End Sub

    Private Sub Show_Nomi()

        Dim sql As String = "SELECT NOME,GEN_COD" _
                                 & " FROM TAB_OPE WHERE NOME LIKE @Nome ORDER BY NOME"

        X_Cmd_C = New SqlCeCommand(sql, X_Con_Dbg)
        ' The typed name is trimmed and gets a trailing %, so LIKE matches every operator whose
        ' name starts with it; the value travels as a parameter and is not spliced into the SQL.
        X_Cmd_C.Parameters.AddWithValue("@Nome", Trim(txt_Oper.Text) & "%")

        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If

        Dim adapten1 As New SqlCeDataAdapter(X_Cmd_C)
        Dim DS As New DataSet
        adapten1.Fill(DS, "MyTable")
        Dgv_Name.DataSource = DS.Tables("MyTable").DefaultView

        With Dgv_Name
            .ColumnHeadersDefaultCellStyle.Font = New Font("Arial", 8, FontStyle.Bold)
            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            ' Column 0 is NOME and column 1 is GEN_COD, following the order of the SELECT list.
            .Columns(0).HeaderText = "Name"
            .Columns(0).Width = 170
            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(0).DefaultCellStyle.Font = New Font("Arial", 8, FontStyle.Bold)
            .Columns(0).DefaultCellStyle.ForeColor = Color.Blue

            .Columns(1).HeaderText = "Gen."
            .Columns(1).Width = 50
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        End With

        X_Con_Dbg.Close()

        If Dgv_Name.Rows.Count > 0 Then
            ' No row stays selected, so opening the list does not pick a name on its own.
            Dgv_Name.ClearSelection()
        End If

    End Sub

    Public Sub Colora_Dgv_H()
        ' The hour label is passed through Str and Trim and then padded to two digits, so a label
        ' "7" becomes "07" and can match the grid's text.
        Dim X_Ric As String = Trim(Str(Lbl_H_L.Text))
        If X_Ric.Length = 1 Then
            X_Ric = "0" & X_Ric
        End If
        ' The hour grid is 2 columns by 12 rows, 24 cells; every cell is reset to white and
        ' regular first, so only the cell matching the current hour stays highlighted.
        For c As Integer = 0 To 1
            'Colora_Dgv_H.
            For r As Integer = 0 To 11
                Dgv_Time_H.Rows(r).Cells(c).Style.BackColor = Color.White
                Dgv_Time_H.Rows(r).Cells(c).Style.Font = New Font(Dgv_Time_H.Font, FontStyle.Regular)

                If Dgv_Time_H(c, r).Value.ToString = X_Ric Then
                    Dgv_Time_H.Rows(r).Cells(c).Style.BackColor = Color.PaleTurquoise
                    Dgv_Time_H.Rows(r).Cells(c).Style.Font = New Font(Dgv_Time_H.Font, FontStyle.Bold)
                End If
            Next
        Next
    End Sub

    Public Sub Colora_Dgv_M()
        ' The minute label is padded to two digits, e.g. "5" becomes "05", to match the grid text.
        Dim X_Ric As String = Trim(Lbl_M_L.Text)
        If X_Ric.Length = 1 Then
            X_Ric = "0" & X_Ric

        End If
        ' 5 columns by 12 rows gives the 60 minute cells; each is reset before the match is
        ' marked.
        For c As Integer = 0 To 4
            For r As Integer = 0 To 11
                Dgv_Time_M.Rows(r).Cells(c).Style.BackColor = Color.White
                Dgv_Time_M.Rows(r).Cells(c).Style.Font = New Font(Dgv_Time_M.Font, FontStyle.Regular)

                If Dgv_Time_M(c, r).Value.ToString = X_Ric Then
                    Dgv_Time_M.Rows(r).Cells(c).Style.BackColor = Color.PaleTurquoise
                    Dgv_Time_M.Rows(r).Cells(c).Style.Font = New Font(Dgv_Time_M.Font, FontStyle.Bold)
                End If
            Next
        Next

    End Sub

    Public Sub Colora_Dgv_S()
        ' The second label is padded to two digits in the same way as the minutes.
        Dim X_Ric As String = Trim(Lbl_S_L.Text)
        If X_Ric.Length = 1 Then
            X_Ric = "0" & X_Ric
        End If
        ' 5 columns by 12 rows gives the 60 second cells, reset and then highlighted on a match.
        For c As Integer = 0 To 4
            For r As Integer = 0 To 11
                Dgv_Time_S.Rows(r).Cells(c).Style.BackColor = Color.White
                Dgv_Time_S.Rows(r).Cells(c).Style.Font = New Font(Dgv_Time_S.Font, FontStyle.Regular)

                If Dgv_Time_S(c, r).Value.ToString = X_Ric Then
                    Dgv_Time_S.Rows(r).Cells(c).Style.BackColor = Color.PaleTurquoise
                    Dgv_Time_S.Rows(r).Cells(c).Style.Font = New Font(Dgv_Time_S.Font, FontStyle.Bold)
                End If
            Next
        Next

    End Sub

    Private Sub Legge_Hunters(ByVal X_Sc As Integer)

        ' X_First is set before any lookup runs, whichever source is chosen.
        X_First = True

        ' Case 3, and any value outside 0 to 2, runs no lookup.
        Select Case X_Sc
            Case 0 'Query su tabella locale
                Call Legge_Call_col()
            Case 1 'Query su Qrz
                Call Legge_Qrz()
            Case 2 'Query su HAmQth
                Call Legge_HAmQth()
            Case 3 'Query su CallBook.

        End Select

    End Sub

    Private Sub Legge_Call_col()

        ' X_Error stays True unless the query returns at least one row.
        X_Error = True

        'Legge Call_Col.

        Call Crea_Sql(1)

        ' This lookup uses the X_Con_DbB connection, not the log connection X_Con_Dbg.
        X_Cmd_C = New SqlCeCommand(X_Sql(1), X_Con_DbB)
        If X_Con_DbB.State = ConnectionState.Closed Then
            X_Con_DbB.Open()
        End If
        Dim MyReader_XX_2 = X_Cmd_C.ExecuteReader
        ' Each row overwrites the same fields and X_Flag, so the last row returned is what the
        ' form shows.
        Do While MyReader_XX_2.Read
            txt_Oper.Text = MyReader_XX_2("OPER").ToString 'Operatore
            txt_FM.Text = MyReader_XX_2("GEN_MF").ToString 'Generazione M/Fissa
            txt_Qth.Text = MyReader_XX_2("INDIR").ToString 'QTH 
            Cmb_Coun.Text = MyReader_XX_2("COUNTRY").ToString 'Country Name 
            X_Flag = MyReader_XX_2("FLAG_COD").ToString
            Txt_Locat.Text = MyReader_XX_2("LOCATOR").ToString 'Locator
            Txt_City.Text = MyReader_XX_2("CITY").ToString 'Città
            Txt_Sta.Text = MyReader_XX_2("STATE").ToString 'Stata

            X_Error = False

        Loop
        MyReader_XX_2.Close()
        X_Con_DbB.Close()

        ' An empty flag code falls back to the resource name "_248", so the image lookup is always
        ' done with a non-empty name.
        If X_Flag = "" Then X_Flag = "_248"
        Pic_Qso.Image = My.Resources.Resources.ResourceManager.GetObject(X_Flag)

    End Sub

    Private Sub Legge_Qrz()

        ' PerformClick raises Click only on a button that can be selected, so the button is
        ' enabled first.
        btn_Qrz.Enabled = True
        Call btn_Qrz.PerformClick()

    End Sub

    Private Sub Legge_HAmQth()

        ' Enabled first for the same reason as btn_Qrz, so PerformClick actually runs the handler.
        btn_Ham.Enabled = True
        Call btn_Ham.PerformClick()

    End Sub

    Private Sub Controllo_Log()
        'Controlla doppioni.
        X_Error = False
        X_Dupe = False

        'Controllo se Il Qso Esiste.

        Call Crea_Sql(9)

        X_Cmd_C = New SqlCeCommand(X_Sql(9), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        Dim MyReader_X_9 = X_Cmd_C.ExecuteReader
        ' Any row returned by X_Sql(9) marks the QSO as a duplicate; with several rows
        ' X_Log_Num_Err keeps the progressive of the last one.
        Do While MyReader_X_9.Read

            X_Error = True
            X_Err_Num = 1
            ' CInt raises an error if LOG_QSO_PROG comes back empty or non-numeric.
            X_Log_Num_Err = CInt(MyReader_X_9("LOG_QSO_PROG").ToString) 'Progressivo
            X_Dupe = True
        Loop
        MyReader_X_9.Close()
        X_Con_Dbg.Close()

    End Sub

    Private Sub Controllo_DaTime()
        X_Error = False
        X_Err_Num = 0

        'Controllo se time-qso corrente sia dopo del precedente.

        Dim sql As String = ""

        Dim X_Dat(5) As String

        'Max giorno.

        sql = "SELECT MAX(LOG_DAY_CODE) AS X_Dat FROM LOG_ATT "
        ' Finds the highest day code among the log's QSOs that are not cancelled, leaving out the
        ' record being edited (ID_Q taken from Lbl_Id).
        sql &= "WHERE LOG_QSO_ANN = 'N' AND LOG_NUM = " & X_Log_Num_Use & " AND LOG_NUM = " & X_Log_Num_Use & " AND LOG_QSO_YEAR = @YEAR AND ID_Q <> " & CInt(Lbl_Id.Text) & ""

        X_Cmd_C = New SqlCeCommand(sql, X_Con_Dbg)
        X_Cmd_C.Parameters.AddWithValue("@YEAR", X_Year_Use)

        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        Dim MyReader_Max = X_Cmd_C.ExecuteReader
        Do While MyReader_Max.Read
            X_Dat(1) = MyReader_Max("X_Dat").ToString 'Giorno Max Log .

        Loop
        MyReader_Max.Close()

        ' With no other QSO, MAX returns NULL and ToString gives "", so the day of the form is
        ' used and the day check below passes.
        If X_Dat(1) = "" Then
            X_Dat(1) = Lbl_Y_Day.Text 'Giorno corrente.
        End If

        X_Dat(3) = Lbl_H_L.Text & Lbl_M_L.Text & Lbl_S_L.Text

        'Max ora del giorno.

        sql = "SELECT MAX(LOG_T_IN) AS X_Tim FROM LOG_ATT "
        sql &= "WHERE LOG_QSO_ANN = 'N' "
        sql &= "AND LOG_NUM = " & X_Log_Num_Use & " "
        sql &= "AND LOG_QSO_YEAR = " & X_Year_Use & " "
        ' The latest start time is looked up only for the day found above, so the time check
        ' compares against that day alone.
        sql &= "AND LOG_DAY_CODE = " & CInt(X_Dat(1)) & " "
        sql &= "AND ID_Q <> @ID "

        X_Cmd_C = New SqlCeCommand(sql, X_Con_Dbg)
        X_Cmd_C.Parameters.AddWithValue("@ID", CInt(Lbl_Id.Text))

        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        Dim MyReader_X_Tim = X_Cmd_C.ExecuteReader
        Do While MyReader_X_Tim.Read
            X_Dat(2) = MyReader_X_Tim("X_Tim").ToString 'Ora Max giorno Log .

        Loop
        MyReader_X_Tim.Close()
        X_Con_Dbg.Close()

        ' When that day has no other QSO, the entered time stands in, so the hour and minute
        ' checks compare equal and set no error.
        If X_Dat(2) = "" Then
            X_Dat(2) = Lbl_H_L.Text & Lbl_M_L.Text & Lbl_S_L.Text  'Ora corrente.
        End If

        ' Stored times may contain colons; removing them gives HHMMSS so Substring(0,2) is the
        ' hour and Substring(2,2) the minute, e.g. "14:05:30" becomes "140530".
        X_Dat(2) = Replace(X_Dat(2), ":", "", 1, , CompareMethod.Binary)

        ' CDate reads the picker text with the current culture, and DayOfYear turns it into the
        ' same day number used for LOG_DAY_CODE.
        Dim X_Date_Col As Date = CDate(Dtp_Data_M.Text)

        Dim X_Day_Col As Integer = X_Date_Col.DayOfYear

        Dim X_Val_dat As Integer = CInt(X_Day_Col.ToString)

        ' Example: stored maximum day 74 and picked day 73 gives X_Err_Num 1; picked day 75 gives
        ' no error whatever the time.
        If X_Val_dat < CDbl(X_Dat(1)) Then
            'Se giorno Minore di X_Dat(1) errore.
            X_Error = True
            X_Err_Num = 1
        ElseIf X_Val_dat = CDbl(X_Dat(1)) Then
            'Controlla ora
            Dim X_Oraz(2) As Integer

            X_Oraz(0) = CInt(Lbl_H_L.Text)
            X_Oraz(1) = CInt(Lbl_M_L.Text)
            X_Oraz(2) = CInt(Lbl_S_L.Text)

            ' On the same day, an hour before the stored hour gives X_Err_Num 2; e.g. stored
            ' "140530" and entered 13 fails.
            If X_Oraz(0) < CInt(X_Dat(2).Substring(0, 2)) Then 'ora in ora
                X_Error = True
                X_Err_Num = 2
            Else
                ' Minutes are compared only when the entered hour equals the stored maximum
                ' hour.
                If X_Oraz(0) = CInt(X_Dat(2).Substring(0, 2)) Then

                    ' Same day and hour: an earlier minute gives X_Err_Num 3, e.g. stored "140530"
                    ' and entered 14:04; seconds take no part.
                    If X_Oraz(1) < CInt(X_Dat(2).Substring(2, 2)) Then
                        X_Error = True
                        X_Err_Num = 3
                        Exit Sub
                    End If
                End If
            End If
        End If

    End Sub

    Private Sub Controllo_Attiv()
        X_Error = False

        'Controllo se Attività è presente in Tab_Att.
        Call Crea_Sql(12)

        X_Cmd_C = New SqlCeCommand(X_Sql(12), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        Dim MyReader_X_6 = X_Cmd_C.ExecuteReader
        ' Any row returned by X_Sql(12) sets X_Error; no rows leaves it False.
        Do While MyReader_X_6.Read
            X_Error = True
        Loop
        MyReader_X_6.Close()
        X_Con_Dbg.Close()
    End Sub

    Private Sub Controllo_Operatore()

        'Controlla associativa Nome operatore .

        'Controllo se NOme Operatore corrisponde al codice.

        txt_FM.Text = ""

        'Controlla associativa Nome operatore.

        'Controllo se Nome Operatore corrisponde al codice.

        Call Crea_Sql(7)

        ' txt_FM was cleared above, so when the name has no match it stays empty; with several
        ' rows the last GEN_COD wins.
        X_Cmd_C = New SqlCeCommand(X_Sql(7), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        Dim MyReader_X_Op = X_Cmd_C.ExecuteReader
        Do While MyReader_X_Op.Read
            txt_FM.Text = MyReader_X_Op("GEN_COD").ToString 'Codice Generazione corretta.
        Loop
        MyReader_X_Op.Close()
        X_Con_Dbg.Close()

    End Sub

    Private Sub Controllo_Modif()

        X_Sav = False
        Dim X_Mod_Num As String = ""

        ' Indexes 0 to 32 are compared; 32 is the comment (LOG_QSO_COMM).
        For i As Integer = 0 To 32

            ' Each changed index adds a piece of the form X_Mod_Na(i) & ":" & new & "-" & old &
            ' ">", e.g. slot 4 changed from SSB to CW adds X_Mod_Na(4) & ":CW-SSB>".
            If X_New_Mod(i) <> X_Old_Mod(i) Then
                X_Sav = True
                X_Mod_Num = X_Mod_Num & X_Mod_Na(i) & ":" & X_New_Mod(i) & "-" & X_Old_Mod(i) & ">"

            End If

        Next

        If X_Sav = True Then
            ' The note is appended after the existing notes with the UTC date and time, so earlier
            ' change notes are kept.
            X_New_Mod(22) = X_New_Mod(22) & "Nm " & X_Data_Utc & "-" & X_Time_Utc & "-" & X_Mod_Num
            ' Over 500 characters the note is cut to 485 and ">UL_MOD_NR" (10 characters) is
            ' added, giving 495 characters.
            If X_New_Mod(22).Length > 500 Then X_New_Mod(22) = X_New_Mod(22).Substring(0, 485) & ">UL_MOD_NR"
        End If

    End Sub

    Private Sub Salva_Mod()

        Call Crea_Sql(3)

        X_Cmd_C = New SqlCeCommand(X_Sql(3), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        ' ExecuteNonQuery runs whatever update Crea_Sql(3) built, so the values it reads must
        ' already be set.
        X_Cmd_C.ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' The activator points of the chosen mode go to lbl_Pun_Hu. A mode not listed, or no
    ''' TAB_PUNTI row, leaves the label as it was.
    ''' </summary>
    Private Sub Carica_Point()
        Call Crea_Sql(14)
        X_Cmd_C = New SqlCeCommand(X_Sql(14), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        Dim MyReader_Pun = X_Cmd_C.ExecuteReader
        Do While MyReader_Pun.Read
            ' SSB reads POINT_AT_F, CW reads POINT_AT_C and the listed digital modes read
            ' POINT_AT_D; e.g. "FT8" takes POINT_AT_D. With several rows the last one sets the
            ' label.
            Select Case Trim(cmb_Mod.Text)
                Case "SSB"
                    lbl_Pun_Hu.Text = MyReader_Pun("POINT_AT_F").ToString
                Case "CW"
                    lbl_Pun_Hu.Text = MyReader_Pun("POINT_AT_C").ToString
                Case "RTTY", "PSK31", "PSK64", "PSK125", "FT4", "FT8"
                    lbl_Pun_Hu.Text = MyReader_Pun("POINT_AT_D").ToString
            End Select
        Loop
        MyReader_Pun.Close()
    End Sub

    Private Sub Calcola_Score()

        Call Crea_Sql(20)

        X_Cmd_C = New SqlCeCommand(X_Sql(20), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        Dim MyReader_Tot = X_Cmd_C.ExecuteReader
        Do While MyReader_Tot.Read

            ' The score label shows the X_Tot column; with no rows it keeps its earlier text.
            Lbl_Scor.Text = MyReader_Tot("X_Tot").ToString

        Loop
        MyReader_Tot.Close()
        X_Con_Dbg.Close()
    End Sub

    Private Sub Dgv_Time_S_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Dgv_Time_S.LostFocus
        ' Losing focus hides the picker grid and shows the time panel again, which closes the
        ' picker even when nothing was clicked.
        Dgv_Time_S.Visible = False
        Pan_Time_C.Visible = True
    End Sub

    Private Sub Dgv_Time_S_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Dgv_Time_S.CellClick
        ' The clicked cell's text becomes the seconds label, then the grid closes and the panel
        ' returns.
        Dim x_col As String = Dgv_Time_S.CurrentCell.Value.ToString
        Dgv_Time_S.Visible = False
        Lbl_S_L.Text = x_col
        Pan_Time_C.Visible = True
    End Sub

    Private Sub Dgv_Time_S_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Dgv_Time_S.CellContentClick

    End Sub

    Private Sub Dgv_Time_M_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Dgv_Time_M.LostFocus
        Dgv_Time_M.Visible = False
        Pan_Time_C.Visible = True
    End Sub

    Private Sub Dgv_Time_M_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Dgv_Time_M.CellClick
        ' The clicked cell's text becomes the minutes label before the grid closes.
        Dim x_col As String = Dgv_Time_M.CurrentCell.Value.ToString
        Dgv_Time_M.Visible = False
        Lbl_M_L.Text = x_col
        Pan_Time_C.Visible = True
    End Sub

    Private Sub Dgv_Time_M_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Dgv_Time_M.CellContentClick

    End Sub

    Private Sub Dgv_Time_H_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Dgv_Time_H.LostFocus
        Dgv_Time_H.Visible = False
        Pan_Time_C.Visible = True
    End Sub

    Private Sub Dgv_Time_H_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Dgv_Time_H.CellClick
        ' The clicked cell's text becomes the hours label before the grid closes.
        Dim x_col As String = Dgv_Time_H.CurrentCell.Value.ToString
        Dgv_Time_H.Visible = False
        Lbl_H_L.Text = x_col.ToString
        Pan_Time_C.Visible = True
    End Sub

    Private Sub Dgv_Time_H_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Dgv_Time_H.CellContentClick

    End Sub

    Private Sub Lbl_H_L_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lbl_H_L.Click
        Dgv_Time_H.ClearSelection()
        ' Coloring before showing marks the current hour; focusing the grid lets its LostFocus
        ' handler close it later.
        Call Colora_Dgv_H()
        Dgv_Time_H.Visible = True
        Pan_Time_C.Visible = False
        Dgv_Time_H.Focus()
    End Sub

    Private Sub Lbl_M_L_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lbl_M_L.Click
        ' Same steps as the hour label: mark the current minute, show the grid, hide the panel and
        ' focus it.
        Call Colora_Dgv_M()
        Dgv_Time_M.ClearSelection()
        Dgv_Time_M.Visible = True
        Pan_Time_C.Visible = False
        Dgv_Time_M.Focus()
    End Sub

    Private Sub Lbl_S_L_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lbl_S_L.Click
        ' Same steps for seconds: mark the current value, show the grid and give it focus.
        Call Colora_Dgv_S()
        Dgv_Time_S.ClearSelection()
        Dgv_Time_S.Visible = True
        Pan_Time_C.Visible = False
        Dgv_Time_S.Focus()
    End Sub

    Private Sub Dtp_Data_M_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Dtp_Data_M.KeyPress
        'controllo carattere
        e.KeyChar = UCase(e.KeyChar)
        Dim letter As Short = Asc(e.KeyChar)
        ' Every key is turned into Chr(0), so typing never changes the date and only the picker
        ' sets it.
        letter = 0
        e.KeyChar = Chr(letter)
    End Sub

    Private Sub Dtp_Data_M_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Dtp_Data_M.ValueChanged
        Dim X_Date As Date = CDate(Dtp_Data_M.Text)
        Lbl_Y_Day.Text = X_Date.DayOfYear.ToString
        ' The day of year goes both to the label and to X_Day_Num, e.g. the 1st of February gives
        ' 32.
        X_Day_Num = X_Date.DayOfYear
        ' The year is read from characters 6 to 9 of the text, so the picker text must carry a
        ' four-digit year at that offset, as in a dd/MM/yyyy layout.
        If Dtp_Data_M.Text <> "" Then X_Year_Log = CInt(Dtp_Data_M.Text.Substring(6, 4))

        txt_Rice.Focus()

    End Sub

    Private Sub txt_Rice_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_Rice.KeyPress
        'controllo carattere
        e.KeyChar = UCase(e.KeyChar)
        Dim letter As Short = Asc(e.KeyChar)

        ' A 0 is refused as the first character of the call.
        If e.KeyChar = "0" And txt_Rice.TextLength = 0 Then
            letter = 0
            e.KeyChar = Chr(letter)
            Exit Sub
        End If

        ' Enter with at least 3 characters runs btn_Fin_Click; with fewer it falls into the final
        ' Else below and is dropped.
        If letter = 13 And txt_Rice.TextLength > 2 Then 'invio
            letter = 0
            e.KeyChar = Chr(letter)
            btn_Fin_Click(sender, e)
        ElseIf letter = 8 Then 'BkSp
            e.KeyChar = Chr(letter)
        Else
            ' A backslash is treated as a slash.
            If letter = 92 Then letter = 47 'BackSlash

            ' A slash is taken only after at least one character; once X_Str_Num reaches 2 more
            ' slashes are refused, and a slash right after another slash is dropped while still
            ' counted.
            If letter = 47 And txt_Rice.TextLength > 0 Then
                'Barra trova
                If X_Str_Num = 2 Then
                    letter = 0
                    e.KeyChar = Chr(letter)
                Else
                    X_Str_Num += 1
                    If X_Last_Char = "/" Then letter = 0
                    e.KeyChar = Chr(letter)
                End If

            ElseIf letter > 47 And letter < 58 Then
                'numero trova
                e.KeyChar = Chr(letter)
            ElseIf letter > 64 And letter < 91 Then
                'lettera trova
                e.KeyChar = Chr(letter)

            Else
                ' Anything that is not a digit, A to Z, slash or backspace is turned into Chr(0);
                ' letters were already upper-cased above.
                letter = 0
                e.KeyChar = Chr(letter)
            End If
        End If

    End Sub

    Private Sub txt_Rice_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Rice.TextChanged

        If txt_Rice.TextLength > 0 Then

            Dim X_Rice_Val As String = Trim(txt_Rice.Text)
            Dim Idx_Last As Integer

            ' X_Last_Char keeps the last typed character so the KeyPress handler can refuse a
            ' second slash in a row.
            If X_Rice_Val.Length <= 1 Then
                X_Last_Char = Trim(txt_Rice.Text)
            Else
                Idx_Last = X_Rice_Val.Length - 1
                X_Last_Char = X_Rice_Val.Substring(Idx_Last, 1) 'Rileva Ultimo Carattere.
            End If

            ' After Mod_Strok.Control_Strok runs, X_Stroke decides whether the call is split on
            ' "/" or stored whole.
            Call Mod_Strok.Control_Strok(txt_Rice.Text)

            If X_Stroke = True Then

                X_Call_R = Split(X_Rice_Val, "/")

            Else

                ' Only slot 0 is rewritten here; later slots of X_Call_R keep what an earlier
                ' split left.
                X_Call_R(0) = Trim(txt_Rice.Text)
            End If

            If X_Sugg_Call = True Then
                ' With suggestions on, the suggestion form gets the whole text for stroke count 0
                ' and the part after the first slash for counts 1 and 2, e.g. "EA/ABC" sends
                ' "ABC".
                Select Case X_Stroke_Num
                    Case 0
                        Frm_Call_Sugg.Txt_Ric.Text = txt_Rice.Text
                    Case 1
                        Frm_Call_Sugg.Txt_Ric.Text = X_Call_R(1)
                    Case 2
                        Frm_Call_Sugg.Txt_Ric.Text = X_Call_R(1)
                End Select
                ' Activate brings this form back to the front after the suggestion form is
                ' updated.
                Activate()
            End If
        Else
            X_Last_Char = ""
        End If

    End Sub

    Private Sub Txt_Qrg_K_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Qrg_K.KeyPress

        'controllo carattere
        e.KeyChar = UCase(e.KeyChar)
        Dim letter As Short = Asc(e.KeyChar)

        ' Enter moves focus to the mode box instead of being typed.
        If letter = 13 Then
            letter = 0
            cmb_Mod.Focus()
        Else
            If Txt_Qrg_K.ReadOnly = False Then
                ' Backspace is taken only when there is text to delete.
                If letter = 8 And Txt_Qrg_K.TextLength > 0 Then
                    e.KeyChar = Chr(letter)
                    Exit Sub
                End If

                ' A dot becomes a comma, but only after at least one character, e.g. "14" then "."
                ' gives "14,".
                If letter = 46 And Txt_Qrg_K.TextLength > 0 Then letter = 44

                If letter = 44 And Txt_Qrg_K.TextLength > 0 Then
                    ' A comma right after another comma is refused, so the frequency never holds
                    ' ",,".
                    If Txt_Qrg_K.Text.Substring(Txt_Qrg_K.TextLength - 1, 1) = "," Then
                        letter = 0
                        e.KeyChar = Chr(letter)
                        Exit Sub
                    End If
                    e.KeyChar = Chr(letter)
                    Exit Sub
                End If

                If letter > 47 And letter < 58 Then
                    e.KeyChar = Chr(letter)
                    Exit Sub
                End If
            End If

            ' Digits, a comma and backspace have returned above; every other key, and every key
            ' while the box is read-only, is turned into Chr(0).
            letter = 0
            e.KeyChar = Chr(letter)

        End If
    End Sub

    Private Sub Txt_Qrg_K_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_Qrg_K.TextChanged

    End Sub

    Private Sub txt_Oper_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Oper.GotFocus
        ' The name suggestion grid opens only when at least two characters are typed and
        ' X_Sugg_Ope is on.
        If txt_Oper.TextLength > 1 Then
            If X_Sugg_Ope = True Then Dgv_Name.Visible = True
        End If

    End Sub

End Class
