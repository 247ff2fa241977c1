' Drives the callsign search on the logging form. Keystrokes in txt_Rice are filtered to uppercase
' letters, digits and slashes, and every text change refreshes the X_Call_R parts. btn_Fin_Click
' then looks those parts up with Legge_Hunters and runs Controllo_Log and Controllo_Attiv to
' decide whether the contact can be saved or must be inserted as new. The steps share form-wide
' state (X_Stroke_Num, X_Call_R, X_Error, X_Err_Num) that one step sets and the next reads, so
' txt_Rice_TextChanged has to run before the search. Other handlers open the hour, minute and
' second picker grids, read a band flag from the SQL CE database when the mode changes, and fill
' the log and operator-name grids.
Imports System.Data.SqlServerCe
Partial Public Class Frm_Log_Att
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the lookup for the callsign in txt_Rice using the X_Call_R parts and X_Stroke_Num left
    ''' by txt_Rice_TextChanged. X_Error is the flag shared with Legge_Hunters, Controllo_Log and
    ''' Controllo_Attiv; True means the last step failed, and it is read straight after each call.
    ''' The method ends at the first failing stage: a call that is not found leads to the insert
    ''' button, and a failed log or activity check leaves saving disabled.
    ''' </summary>
    Public Sub btn_Fin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Fin.Click

        ' controllo per iniziare ricerca

        If txt_Rice.TextLength() < 2 Then
            ' Fewer than two characters does nothing; the Enter path in txt_Rice_KeyPress needs at
            ' least three.
            Exit Sub
        End If

        ' The time picker grids are hidden so a new search starts with none of them open.
        Dgv_Time_H.Visible = False
        Dgv_Time_M.Visible = False
        Dgv_Time_S.Visible = False

        lbl_Avvisa.BackColor = Color.White
        lbl_Avvisa.ForeColor = Color.Blue

        ' Text lookup keys are built as "String" plus a number offset by X_Lang_Value. Str puts a
        ' leading space before a positive number, so Trim is needed: with X_Lang_Value 0 the key
        ' is "String50".
        lbl_Avvisa.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(50 + X_Lang_Value)))

        ' Clears the fields left from the previous search before the lookups run.
        X_Rice_Call = ""
        txt_Oper.Text = ""
        txt_FM.Text = ""
        txt_Qth.Text = ""
        Txt_Locat.Text = ""

        ' Modify is offered by default; it is swapped for Insert only when no lookup finds the
        ' call.
        Btn_Insert.Visible = False
        Btn_Modi.Visible = True

        ' prende il time utc insert

        X_Time_In = X_Time_Utc

        ' Lbl_Tcod_In shows Code_Time's numeric code for the insert time taken just above.
        Lbl_Tcod_In.Text = Trim(Str(Code_Time(X_Time_In)))

        ' Blanks all 36 entries of X_QH_Str, indexes 0 to 35.
        For nr As Integer = 0 To 35
            X_QH_Str(nr) = ""
        Next

        ' Tries the X_Call_R parts with Legge_Hunters indexes 0, 1 and 2 in a fixed order, and the
        ' chain stops at the first call that leaves X_Error False. Legge_Hunters takes only an
        ' index, so X_Rice_Call is assigned before each group of calls.
        Select Case X_Stroke_Num

            Case 0
                X_Rice_Call = X_Call_R(0)
                Lbl_Call.Text = X_Rice_Call
                Legge_Hunters(0)
                If X_Error = True Then 'prova con quello invertito = base
                    Legge_Hunters(1)
                Else 'metti dupe per solo base al max
                    ' X_Call_Book is set only when index 0 finds the call; a hit at index 1 or 2
                    ' leaves it unchanged.
                    X_Call_Book = True
                End If
                If X_Error = True Then
                    Legge_Hunters(2)
                End If

            ' Two-part entry: X_Call_R(0) is tried with index 0 only; if that fails, X_Call_R(1)
            ' is tried with indexes 0, 1 and 2. The block after that runs the same three calls on
            ' X_Call_R(1) again while X_Error stays True.
            Case 1

                X_Rice_Call = X_Call_R(0)
                Lbl_Call.Text = X_Rice_Call
                Legge_Hunters(0) 'call prefisso
                If X_Error = True Then
                    X_Rice_Call = X_Call_R(1) 'call base
                    Lbl_Call.Text = X_Rice_Call
                    Legge_Hunters(0)
                End If
                If X_Error = True Then
                    Legge_Hunters(1)
                End If
                If X_Error = True Then
                    Legge_Hunters(2)
                End If
                'se non ci fossero solo combinato
                If X_Error = True Then
                    X_Rice_Call = X_Call_R(1) 'call base
                    Lbl_Call.Text = X_Rice_Call
                    Legge_Hunters(0)
                End If
                If X_Error = True Then
                    Legge_Hunters(1)
                End If
                If X_Error = True Then
                    Legge_Hunters(2)
                End If

                'tutte e tre 
            Case 2

                ' Three-part entry: the middle part X_Call_R(1) is tried first, then X_Call_R(0),
                ' then X_Call_R(2), each with indexes 0, 1 and 2. Lbl_Call is written only on a
                ' hit, so if nothing is found it keeps its earlier text.
                X_Rice_Call = X_Call_R(1) 'call base solo combo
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
                    X_Rice_Call = X_Call_R(0) 'call prefisso solo combo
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
                ' Each part is looked up only while no earlier part was found, so the first part
                ' found decides X_Error and stays in Lbl_Call.
                If X_Error = True Then
                    X_Rice_Call = X_Call_R(2) 'call base/prefisso solo combo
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

        ' controllo se sta uscendo da Qrb 

        If txt_FM.TextLength() = 0 Then
            ' An empty txt_FM after the lookups is made editable with the khaki entry colour; a
            ' filled one is locked.
            txt_FM.ReadOnly = False
            txt_FM.BackColor = Color.Khaki
        Else
            txt_FM.ReadOnly = True
            txt_FM.BackColor = Color.White
        End If

        ' When both this contact's locator and X_Locat_Use have six characters, they are copied
        ' into Frm_Qrb and its Btn_Coor_Click handler is run directly, reusing this click's sender
        ' and arguments.
        If Txt_Locat.TextLength() = 6 Then
            If X_Locat_Use.Length = 6 Then
                Frm_Qrb.Txt_Loc_1.Text = X_Locat_Use
                Frm_Qrb.Txt_Loc_2.Text = Txt_Locat.Text
                Call Frm_Qrb.Btn_Coor_Click(sender, e)
            End If
        End If

        ' X_Error still True means no lookup found the call. The search box and search button are
        ' disabled and the insert button gets focus, so the user goes on by inserting a new record
        ' rather than modifying one.
        If X_Error = True Then

            txt_Rice.Enabled = True

            Dim Mex_text As String = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(295 + X_Lang_Value))) & vbCr & My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(344 + X_Lang_Value)))


            lbl_Avvisa.Text = Mex_text
            btn_Fin.Enabled = False
            txt_Rice.Enabled = False
            Btn_Modi.Visible = False
            Btn_Insert.Visible = True

            Btn_Insert.Focus()
            Exit Sub

        Else
            X_Error = False
        End If

        ' eseguo controlli logici

        Controllo_Log()

        ' Controllo_Log reports through X_Error and X_Err_Num, and only codes 1 and 2 stop the
        ' method. Any other code leaves save disabled but goes on to the activity check, which can
        ' enable btn_Sav again.
        If X_Error = True Then

            btn_Sav.Enabled = False

            Select Case X_Err_Num

                Case 1  'log_num
                    lbl_Avvisa.BackColor = Color.Yellow
                    lbl_Avvisa.ForeColor = Color.Red
                    ' Code 1 shows two message lines followed by X_Log_Num_Err, disables the log
                    ' grid and moves focus to the clear button.
                    lbl_Avvisa.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(110 + X_Lang_Value))) & vbCr & My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(111 + X_Lang_Value))) & " " & X_Log_Num_Err

                    btn_Sav.Enabled = False
                    Dgv_Log_A.Enabled = False
                    btn_Clea.Focus()
                    Exit Sub

                Case 2 'Prg_ynm
                    lbl_Avvisa.BackColor = Color.Yellow
                    lbl_Avvisa.ForeColor = Color.Red
                    lbl_Avvisa.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(111 + X_Lang_Value)))
                    btn_Sav.Enabled = False
                    Exit Sub

            End Select
        End If

        ' ricerca attiv call
        ' metodo per la gestione dell'array strok

        Select Case X_Stroke_Num
            ' Each part is written to Lbl_Call before Controllo_Attiv runs, and later parts are
            ' checked only while X_Error stays False, so when a check fails Lbl_Call shows the
            ' part that failed.
            Case 0 ' uno solo ricevuto
                Lbl_Call.Text = X_Call_R(0)
                Controllo_Attiv()

            Case 1     'doppio primo 

                Lbl_Call.Text = X_Call_R(0)
                Controllo_Attiv()
                If X_Error = False Then
                    Lbl_Call.Text = X_Call_R(1)
                    Controllo_Attiv()

                End If

            Case 2  'triplo 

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

        ' A failed activity check disables saving and searching and sends focus to btn_Clea.
        ' Otherwise save is enabled and the note field and the Qrz and Ham buttons become usable.
        If X_Error = True Then

            txt_Rice.Enabled = True
            lbl_Avvisa.BackColor = Color.Yellow
            lbl_Avvisa.ForeColor = Color.Red
            lbl_Avvisa.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(346 + X_Lang_Value)))
            btn_Sav.Enabled = False
            btn_Fin.Enabled = False
            txt_Rice.Enabled = False
            btn_Clea.Focus()
            Exit Sub

        Else

            btn_Sav.Enabled = True

        End If

        btn_Sav.Focus()
        Txt_Note.ReadOnly = False
        Txt_Note.BackColor = Color.Khaki
        btn_Qrz.Enabled = True
        btn_Ham.Enabled = True
        btn_Sav.Focus()

    End Sub

    ''' <summary>
    ''' Opens the hour picker: the label's value is kept in X_Val_H, the time panel is hidden, and
    ''' the hour grid is shown at a fixed position, recoloured by Colora_Dgv_H with no row selected.
    ''' </summary>
    Private Sub Lbl_H_L_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lbl_H_L.Click
        X_Val_H = Lbl_H_L.Text
        Pan_Time_C.Visible = False
        Dgv_Time_H.Location = New Point(540, 289)
        Dgv_Time_H.ClearSelection()
        Colora_Dgv_H()
        Dgv_Time_H.Visible = True
        Dgv_Time_H.Focus()

    End Sub

    ''' <summary>
    ''' Same steps as the hour picker, for minutes, using X_Val_M and Colora_Dgv_M.
    ''' </summary>
    Private Sub Lbl_M_L_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lbl_M_L.Click
        X_Val_M = Lbl_M_L.Text
        Pan_Time_C.Visible = False
        Dgv_Time_M.Location = New Point(540, 289)

        Dgv_Time_M.ClearSelection()
        Colora_Dgv_M()
        Dgv_Time_M.Visible = True
        Dgv_Time_M.Focus()

    End Sub

    Private Sub Lbl_S_L_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lbl_S_L.TextChanged

    End Sub

    ''' <summary>
    ''' The seconds picker opens only when X_Tim_Aut is False; otherwise the click does nothing.
    ''' </summary>
    Private Sub Lbl_S_L_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lbl_S_L.Click
        If X_Tim_Aut = False Then
            X_Val_S = Lbl_S_L.Text
            Pan_Time_C.Visible = False
            Dgv_Time_S.Location = New Point(540, 289)
            Dgv_Time_S.ClearSelection()
            Colora_Dgv_S()
            Dgv_Time_S.Visible = True
            Dgv_Time_S.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Puts the caret after the last character with nothing selected, so typing appends instead of
    ''' replacing the text.
    ''' </summary>
    Private Sub txt_Rice_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Rice.GotFocus
        txt_Rice.SelectionLength = 0
        txt_Rice.SelectionStart = txt_Rice.TextLength
    End Sub

    ''' <summary>
    ''' Filters each keystroke: letters are upper-cased, a key is dropped by setting KeyChar to
    ''' Chr(0), and only A-Z, 0-9, backspace and slash reach the box, while Enter starts the search.
    ''' For example, "a" becomes "A" (code 65) and passes, but "-" (code 45) is dropped.
    ''' </summary>
    Private Sub txt_Rice_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_Rice.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        Dim T_B As Int16 = Asc(e.KeyChar)

        ' A zero is not accepted as the first character.
        If e.KeyChar = "0" And txt_Rice.TextLength = 0 Then
            T_B = 0
            e.KeyChar = Chr(T_B)
            Exit Sub
        End If

        ' Enter starts the search only with three or more characters, one more than btn_Fin_Click
        ' itself needs, and the Enter key itself is consumed.
        If T_B = 13 And txt_Rice.TextLength > 2 Then 'invia
            T_B = 0
            e.KeyChar = Chr(T_B)
            btn_Fin_Click(sender, e)
            Exit Sub
        End If
        If T_B = 8 Then
            e.KeyChar = Chr(T_B)
            Exit Sub
        End If

        ' A backslash is treated as a slash, so either one separates callsign parts.
        If T_B = 92 Then 'backslash
            T_B = 47
        End If

        ' A slash as the first character falls through to the final drop. X_Str_Num counts slashes
        ' and blocks any once it reaches 2. A slash straight after another is dropped but still
        ' counted: with "AB/" entered and X_Str_Num at 1, another "/" raises it to 2 and is
        ' discarded, and after that no slash is accepted.
        If T_B = 47 And txt_Rice.TextLength > 0 Then

            If X_Str_Num = 2 Then
                T_B = 0
                e.KeyChar = Chr(T_B)
                Exit Sub
            End If

            X_Str_Num = X_Str_Num + 1

            If X_Last_Char = "/" Then
                T_B = 0
            End If

            e.KeyChar = Chr(T_B)
            Exit Sub

        End If

        ' Codes 48 to 57 are the digits 0-9, and the range 65 to 90 below is A-Z.
        If (T_B > 47 And T_B < 58) Then

            e.KeyChar = Chr(T_B)
            Exit Sub

        End If

        If (T_B > 64 And T_B < 91) Then

            e.KeyChar = Chr(T_B)
            Exit Sub

        End If

        ' Everything else is dropped, including Enter when the text has fewer than three
        ' characters.
        T_B = 0
        e.KeyChar = Chr(T_B)

    End Sub

    Private Sub txt_Rice_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Rice.LostFocus

    End Sub

    ''' <summary>
    ''' Recomputes the shared call parts on every text change, before any search. X_Last_Char
    ''' becomes the last character of the trimmed text, which the key filter reads to spot a double
    ''' slash. X_Stroke, checked after Control_Strok runs, decides between splitting the text and
    ''' keeping it as a single part.
    ''' </summary>
    Private Sub txt_Rice_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_Rice.TextChanged
        Dim X_Val_Str As String
        Dim X_Last As Integer

        If txt_Rice.TextLength > 0 Then
            X_Val_Str = Trim(txt_Rice.Text)
            If X_Val_Str.Length <= 1 Then
                X_Last_Char = Trim(txt_Rice.Text)
            Else
                X_Last = X_Val_Str.Length - 1
                X_Last_Char = X_Val_Str.Substring(X_Last, 1)
            End If

            Control_Strok(txt_Rice.Text)

            If X_Stroke = True Then
                ' Splitting on "/" replaces the whole array, so "AB/CD12" gives X_Call_R(0) "AB"
                ' and X_Call_R(1) "CD12". Without a slash only element 0 is overwritten, and any
                ' other elements keep the values from earlier text.
                X_Call_R = Split(X_Val_Str, "/")
            Else
                X_Call_R(0) = Trim(txt_Rice.Text)
            End If

            ' With suggestions on, Frm_Call_Sugg receives the whole text for a single part, or the
            ' second part X_Call_R(1) for two or three parts. Activate then brings this form back
            ' to the front.
            If X_Sugg_Call = True Then

                ' Sfrutta la stessa sub del locatore
                Select Case X_Stroke_Num
                    Case 0
                        Frm_Call_Sugg.Txt_Ric.Text = txt_Rice.Text
                    Case 1
                        Frm_Call_Sugg.Txt_Ric.Text = X_Call_R(1)
                    Case 2
                        Frm_Call_Sugg.Txt_Ric.Text = X_Call_R(1)
                End Select

                Activate()

            End If

        Else
            ' Empty text resets X_Last_Char, so the next slash check sees no previous slash.
            X_Last_Char = ""
        End If

        'cerca il country

        If X_Stroke = False Then
            ' The country lookup runs only for text without a slash, and it uses the untrimmed
            ' text.
            Legge_Country(txt_Rice.Text)
        End If
        txt_Rice.Focus()

    End Sub

    ''' <summary>
    ''' Enter moves focus to the search box, and every other key is discarded, so nothing can be
    ''' typed into the combo.
    ''' </summary>
    Private Sub cmb_Mod_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmb_Mod.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        Dim T_B As Int16 = Asc(e.KeyChar)
        If T_B = 13 Then
            T_B = 0
            txt_Rice.Focus()
        Else
            T_B = 0
            e.KeyChar = Chr(T_B)
        End If
    End Sub

    ''' <summary>
    ''' On a mode change the time panel is shown again and the hour and minute grids are hidden. The
    ''' band-points query built by Crea_Sql(2) is then read, and if several rows come back the last
    ''' PRG_YNM value wins.
    ''' </summary>
    Private Sub cmb_Mod_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_Mod.SelectedIndexChanged
        Dim X_Pun_Sta As String = ""
        Pan_Time_C.Visible = True
        Dgv_Time_H.Visible = False
        Dgv_Time_M.Visible = False
        Crea_Sql(2) 'punt bande

        X_Cmd = New SqlCeCommand(X_Sql(2), X_Con_Dbg)
        ' The connection is opened only if it is closed, and it is closed again after reading
        ' whatever its state was before.
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        Dim dr As SqlCeDataReader
        dr = X_Cmd.ExecuteReader
        While dr.Read
            X_Pun_Sta = dr("PRG_YNM").ToString

        End While
        dr.Close()
        X_Con_Dbg.Close()

        ' "N" turns lbl_Pro yellow and "Y" turns it white; no row, or any other value, leaves its
        ' colour unchanged.
        Select Case X_Pun_Sta
            Case "N"
                lbl_Pro.BackColor = Color.Yellow
            Case "Y"
                lbl_Pro.BackColor = Color.White
        End Select

        'controllo se da ins land va diretto ins

        If X_Dupe = True Then
            ' X_Dupe is cleared before btn_Fin_Click runs, so each set flag triggers only one
            ' search; the handler then goes on with the points and band steps.
            X_Dupe = False
            btn_Fin_Click(sender, e)
        End If

        ' Carica_Punti runs only when X_First is False, while cmb_Banda_SelectedIndexChanged below
        ' always runs.
        If X_First = False Then

            ' diconto 
            Carica_Punti()

        End If

        cmb_Banda_SelectedIndexChanged(sender, e)

        txt_Rice.Focus()
    End Sub

    ''' <summary>
    ''' Reloads the log grid from the query built by Crea_Sql(0), then recolours the rows,
    ''' recomputes the score and recounts the contacts. The query must return at least 25 columns,
    ''' because columns 0 to 24 are styled by index and a missing index throws.
    ''' </summary>
    Private Sub Show_Log()

        ' mostro la griglia 
        Crea_Sql(0) 'log

        X_Cmd = New SqlCeCommand(X_Sql(0), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        Dim DA As New SqlCeDataAdapter(X_Cmd)

        Dim DS As New DataSet

        DA.Fill(DS, "MyTable")

        ' The grid binds to the DataSet's default view, and the connection is closed only after
        ' the styling below.
        Dgv_Log_A.DataSource = DS.Tables("MyTable").DefaultView

        ' The first column, "Pr.", stays in view when the grid scrolls sideways.
        Dgv_Log_A.Columns(0).Frozen = True

        With Me.Dgv_Log_A

            .ColumnHeadersDefaultCellStyle.Font = New Font("Arial", 8, FontStyle.Bold)
            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .DefaultCellStyle.Font = New Font("Arial", 8, FontStyle.Italic)

            .Columns(0).HeaderText = "Pr."
            .Columns(0).Width = 40
            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(0).DefaultCellStyle.Font = New Font("Arial", 8, FontStyle.Bold)
            .Columns(0).DefaultCellStyle.ForeColor = Color.Blue

            .Columns(1).HeaderText = "Call"
            .Columns(1).Width = 80
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            .Columns(2).HeaderText = "Operator"
            .Columns(2).Width = 110
            .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

            .Columns(3).HeaderText = "Gen"
            .Columns(3).Width = 40
            .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(4).HeaderText = "Date"
            .Columns(4).Width = 62
            .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(5).HeaderText = "Time"
            .Columns(5).Width = 54
            .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(6).HeaderText = "Band"
            .Columns(6).Width = 35
            .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(7).HeaderText = "Mod"
            .Columns(7).Width = 40
            .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(8).HeaderText = "Rst"
            .Columns(8).Width = 30
            .Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(9).HeaderText = "Locator"
            .Columns(9).Width = 80
            .Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(10).HeaderText = "Comment"
            .Columns(10).Width = 250
            .Columns(10).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(11).HeaderText = "Anno"
            .Columns(11).Width = 50
            .Columns(11).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(12).HeaderText = "Jolly"
            .Columns(12).Width = 40
            .Columns(12).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            ' Columns 12 and 20 stay in the bound data but are hidden from view.
            .Columns(12).Visible = False

            .Columns(13).HeaderText = "Point"
            .Columns(13).Width = 40
            .Columns(13).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(14).HeaderText = "Ann"
            .Columns(14).Width = 40
            .Columns(14).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(15).HeaderText = "Flag"
            .Columns(15).Width = 40
            .Columns(15).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(16).HeaderText = "Qrg"
            .Columns(16).Width = 40
            .Columns(16).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(17).HeaderText = "Note"
            .Columns(17).Width = 350
            .Columns(17).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(18).HeaderText = "Qth"
            .Columns(18).Width = 250
            .Columns(18).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(19).HeaderText = "Id"
            .Columns(19).Width = 40
            .Columns(19).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(20).HeaderText = "Spd"
            .Columns(20).Width = 40
            .Columns(20).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(20).Visible = False

            .Columns(21).HeaderText = "Country"
            .Columns(21).Width = 140
            .Columns(21).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(22).HeaderText = "State"
            .Columns(22).Width = 140
            .Columns(22).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(23).HeaderText = "City"
            .Columns(23).Width = 140
            .Columns(23).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter


            .Columns(24).HeaderText = "Day"
            .Columns(24).Width = 50
            .Columns(24).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        End With

        X_Con_Dbg.Close()


        ' Lbl_Coll gets the row count. Setting CurrentCell to the last row scrolls it into view,
        ' and clearing the selection afterwards leaves no row highlighted.
        If Dgv_Log_A.Rows.Count > 0 Then
            Lbl_Coll.Text = Dgv_Log_A.RowCount.ToString()
            Dgv_Log_A.CurrentCell = Dgv_Log_A(0, Dgv_Log_A.RowCount - 1)
            Dgv_Log_A.CurrentRow.Selected = True
            Dgv_Log_A.ClearSelection()
        End If

        Colora_Data_Log()
        Calcola_Score()

        ' X_Vedi_Qso chooses the argument passed to Conta_Qso: 2 when True, 1 otherwise.
        If X_Vedi_Qso = True Then
            Conta_Qso(2)
        Else
            Conta_Qso(1)
        End If

    End Sub

    ''' <summary>
    ''' Rows whose column 14 ("Ann") holds "Y" are coloured yellow and all others white, so every
    ''' pass sets each row's colour again instead of keeping the old one.
    ''' </summary>
    Private Sub Colora_Data_Log()

        For X_Row As Integer = 0 To (Dgv_Log_A.RowCount - 1)

            If Dgv_Log_A.Item(14, X_Row).Value = "Y" Then
                Dgv_Log_A.Rows(X_Row).DefaultCellStyle.BackColor = Color.Yellow
            Else
                Dgv_Log_A.Rows(X_Row).DefaultCellStyle.BackColor = Color.White
            End If

        Next

    End Sub

    ''' <summary>
    ''' Lists operators whose name starts with the trimmed text of txt_Oper: "MAR" becomes the
    ''' pattern "MAR%", and an empty box gives "%", which matches every non-null name.
    ''' </summary>
    Private Sub Show_Nomi()

        ' mostro la griglia 
        Dim X_Nomi_S As String = "SELECT NOME,GEN_COD,LANG_VAL FROM TAB_OPE WHERE NOME LIKE @nome" _
            & " ORDER BY NOME"

        X_Cmd_C = New SqlCeCommand(X_Nomi_S, X_Con_Dbg)
        X_Cmd_C.Parameters.AddWithValue("@nome", Trim(txt_Oper.Text) & "%")
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        Dim DA As New SqlCeDataAdapter(X_Cmd_C)

        Dim DS As New DataSet

        DA.Fill(DS, "MyTable")

        Dgv_Nomi.DataSource = DS.Tables("MyTable").DefaultView


        With Me.Dgv_Nomi

            .ColumnHeadersDefaultCellStyle.Font = New Font("Arial", 8, FontStyle.Bold)
            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(0).HeaderText = "Name"
            .Columns(0).Width = 150
            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(0).DefaultCellStyle.Font = New Font("Arial", 8, FontStyle.Bold)
            .Columns(0).DefaultCellStyle.ForeColor = Color.Blue

            .Columns(1).HeaderText = "Gen."
            .Columns(1).Width = 40
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(2).HeaderText = "L.v."
            .Columns(2).Width = 40
            .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        End With


        X_Con_Dbg.Close()


        ' The bound grid is left with no row preselected.
        If Dgv_Nomi.Rows.Count > 0 Then

            Dgv_Nomi.ClearSelection()

        End If

    End Sub

    Private Sub txt_Oper_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Oper.GotFocus
    End Sub


End Class
