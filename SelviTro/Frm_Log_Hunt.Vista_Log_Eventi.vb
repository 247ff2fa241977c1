' Logs contacts for a hunt: it fills grids from a SQL Server Compact query, mirrors the search
' text into a call-suggestion form and filters what each entry box accepts. Show_Log and
' Show_Log_W run the same query built by Crea_Sql(0) on the shared connection X_Con_Dbl. Each
' binds the result to its own grid, formats 27 columns by position, colours the rows, then
' recounts and rescores. Clicking a row copies it into X_Row_Old and X_Row_New and locks the
' search controls, and a one-shot timer then hides the second grid and calls the Clear button
' handler. Enter moves focus along a fixed chain: operator, generation box, comment, frequency,
' mode, received serial, Save. Most state, such as X_Sugg_Call, X_Last_Char, X_Call_R and
' X_Str_Num, is shared with other parts of the class, so these handlers rely on what that code
' leaves in it.
Imports System.Data.SqlServerCe
Partial Public Class Frm_Log_Hunt
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Keeps the suggestion form, X_Last_Char and X_Call_R in step with the search box on every
    ''' edit, including edits made by code. The KeyPress handler below reads X_Last_Char to refuse
    ''' two slashes in a row, so this must run after each accepted key.
    ''' </summary>
    Private Sub txt_Cerc_Hu_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_Cerc_Hu.TextChanged
        Dim X_Riga As String
        Dim X_Pos_Last As Integer
        ' An emptied box sends "I" to the suggestion form instead of an empty string. Activate
        ' brings this form back to the front after the other form's text is set.
        If txt_Cerc_Hu.TextLength = 0 Then
            If X_Sugg_Call Then
                Frm_Call_Sugg.Txt_Ric.Text = "I"
                Activate()
            End If
        End If
        If txt_Cerc_Hu.TextLength > 0 Then
            X_Riga = Trim(txt_Cerc_Hu.Text)
            ' The last non-blank character is kept. A one-character text is itself that character;
            ' otherwise Substring takes index Length-1, so "IK2" gives "2" and "F/" gives "/".
            If X_Riga.Length <= 1 Then
                X_Last_Char = Trim(txt_Cerc_Hu.Text)
            Else
                X_Pos_Last = X_Riga.Length - 1
                X_Last_Char = X_Riga.Substring(X_Pos_Last, 1)
            End If
            ' Control_Strok runs on the raw text, and the X_Stroke and X_Stroke_Num values read
            ' below are taken after it returns.
            Control_Strok(txt_Cerc_Hu.Text)
            If X_Stroke Then
                ' Split on "/" gives one element per part, so "F/IK2ABC" becomes {"F", "IK2ABC"}
                ' and "F/IK2ABC/P" gives three.
                X_Call_R = Split(X_Riga, "/")
            Else
                ' Without a slash only element 0 is replaced, so any later elements keep what an
                ' earlier Split put there.
                X_Call_R(0) = Trim(txt_Cerc_Hu.Text)
            End If
            If X_Sugg_Call Then
                ' Case 0 sends the whole text. Cases 1 and 2 send the part after the first slash,
                ' so "F/IK2ABC" sends "IK2ABC". Any other value leaves the suggestion text
                ' unchanged.
                Select Case X_Stroke_Num
                    Case 0
                        Frm_Call_Sugg.Txt_Ric.Text = txt_Cerc_Hu.Text
                    Case 1
                        Frm_Call_Sugg.Txt_Ric.Text = X_Call_R(1)
                    Case 2
                        Frm_Call_Sugg.Txt_Ric.Text = X_Call_R(1)
                End Select
                Activate()
            End If
        Else
            X_Last_Char = ""
        End If
        If X_Stroke Then
        End If
        ' Focus goes back to the search box so typing can continue after the suggestion form was
        ' updated.
        txt_Cerc_Hu.Focus()
    End Sub
    ''' <summary>
    ''' A band change always clears X_At_Ok and reruns the Find handler. The two branches differ
    ''' only in that a set X_Dupe is reset first. Carica_Punti runs only while X_First is False.
    ''' </summary>
    Private Sub cmb_Band_Hu_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_Band_Hu.SelectedIndexChanged
        Dim X_Call_Out(10) As String
        Assegna_Band()
        If X_Dupe Then
            X_Dupe = False
            X_At_Ok = False
            btn_Find_Hu_Click(sender, e)
        Else
            X_At_Ok = False
            btn_Find_Hu_Click(sender, e)
        End If
        If Not X_First Then Carica_Punti()
        txt_Cerc_Hu.Focus()
    End Sub
    Private Sub cmb_Mod_Hu_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_Mod_Hu.SelectedIndexChanged
        ' FT8 disables the received serial box and forces it to "0". Any other mode enables it
        ' again and moves focus there, which continues the Enter chain that reached this list from
        ' the frequency box.
        If cmb_Mod_Hu.Text = "FT8" Then
            txt_Prog_ric_Hu.Enabled = False
            txt_Prog_ric_Hu.Text = "0"

        Else
            txt_Prog_ric_Hu.Enabled = True
            txt_Prog_ric_Hu.Focus()
        End If
    End Sub
    ''' <summary>
    ''' The flag text is used as a resource name. ResourceManager.GetObject returns Nothing for a
    ''' name it does not find, which leaves the picture empty. An empty box shows the _248 resource
    ''' instead.
    ''' </summary>
    Private Sub Txt_Fl_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_Fl.TextChanged
        If Txt_Fl.TextLength > 0 Then
            Pic_Hu.Image = My.Resources.Resources.ResourceManager.GetObject(Txt_Fl.Text)
        Else
            Pic_Hu.Image = My.Resources.Resources._248
        End If
    End Sub
    ''' <summary>
    ''' Loads the log into Dgv_Log_H. The connection is opened only if it is closed and is always
    ''' closed at the end, so it ends closed even if it was open on entry. Columns are addressed by
    ''' index, so the query from Crea_Sql(0) must return at least 27 columns in the order given
    ''' below.
    ''' </summary>
    Private Sub Show_Log()
        Crea_Sql(0)
        X_Cmd = New SqlCeCommand(X_Sql(0), X_Con_Dbl)
        If X_Con_Dbl.State = ConnectionState.Closed Then X_Con_Dbl.Open()
        Dim X_Da As New SqlCeDataAdapter(X_Cmd)
        Dim X_Ds As New DataSet
        X_Da.Fill(X_Ds, "MyTable")
        ' The grid shows the table's DefaultView. Freezing column 1 on the next line keeps both
        ' Pr. and Call in view during horizontal scrolling, since a frozen column also fixes every
        ' column to its left.
        Dgv_Log_H.DataSource = X_Ds.Tables("MyTable").DefaultView
        ' Ora formatto le colonne**************************************************'
        Dgv_Log_H.Columns(1).Frozen = True
        With Dgv_Log_H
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

            .Columns(19).HeaderText = "Spd"
            .Columns(19).Width = 40
            .Columns(19).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(20).HeaderText = "Country"
            .Columns(20).Width = 140
            .Columns(20).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(21).HeaderText = "State"
            .Columns(21).Width = 140
            .Columns(21).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(22).HeaderText = "City"
            .Columns(22).Width = 140
            .Columns(22).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(23).HeaderText = "Day"
            .Columns(23).Width = 50
            .Columns(23).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(24).HeaderText = "Qso"
            .Columns(24).Width = 50
            .Columns(24).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(25).HeaderText = "Pr.Rx"
            .Columns(25).Width = 70
            .Columns(25).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(26).HeaderText = "Id"
            .Columns(26).Width = 50
            .Columns(26).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        End With
        X_Con_Dbl.Close()
        ' Making a cell of the last row current scrolls the grid to it. ClearSelection then
        ' removes the highlight, so no row looks chosen until the user clicks one. The label holds
        ' the row count, for example "12" for twelve rows.
        If Dgv_Log_H.Rows.Count > 0 Then
            lbl_Coll_Hu.Text = Dgv_Log_H.RowCount.ToString
            Dgv_Log_H.CurrentCell = Dgv_Log_H(0, Dgv_Log_H.RowCount - 1)
            Dgv_Log_H.CurrentRow.Selected = True
            Dgv_Log_H.ClearSelection()
        End If
        ' Colouring, scoring and counting run even on an empty result. Conta_Qso gets 1 here and 2
        ' in Show_Log_W.
        Colora_Data_Log()
        Calcola_Score()
        Conta_Qso(1)
        ' With fewer than five rows the Ann button is disabled. On an empty grid the label keeps
        ' its earlier text, and that text is what CInt reads.
        If CInt(lbl_Coll_Hu.Text) < 5 Then Btn_Ann.Enabled = False
    End Sub
    ''' <summary>
    ''' Same query, connection handling and column layout as Show_Log, but for Dgv_Log_Hu_W. It uses
    ''' Colora_Data_Log_W and Conta_Qso(2) and counts before scoring. A change to the column layout
    ''' must be made in both routines.
    ''' </summary>
    Private Sub Show_Log_W()
        Crea_Sql(0)
        X_Cmd = New SqlCeCommand(X_Sql(0), X_Con_Dbl)
        If X_Con_Dbl.State = ConnectionState.Closed Then X_Con_Dbl.Open()
        Dim X_Da As New SqlCeDataAdapter(X_Cmd)
        Dim X_Ds As New DataSet
        X_Da.Fill(X_Ds, "MyTable")
        Dgv_Log_Hu_W.DataSource = X_Ds.Tables("MyTable").DefaultView
        ' Ora formatto le colonne**************************************************'
        Dgv_Log_Hu_W.Columns(1).Frozen = True
        With Dgv_Log_Hu_W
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

            .Columns(19).HeaderText = "Spd"
            .Columns(19).Width = 40
            .Columns(19).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(20).HeaderText = "Country"
            .Columns(20).Width = 140
            .Columns(20).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(21).HeaderText = "State"
            .Columns(21).Width = 140
            .Columns(21).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(22).HeaderText = "City"
            .Columns(22).Width = 140
            .Columns(22).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(23).HeaderText = "Day"
            .Columns(23).Width = 50
            .Columns(23).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(24).HeaderText = "Qso"
            .Columns(24).Width = 50
            .Columns(24).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(25).HeaderText = "Pr.Rx"
            .Columns(25).Width = 70
            .Columns(25).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(26).HeaderText = "Id"
            .Columns(26).Width = 50
            .Columns(26).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        End With
        X_Con_Dbl.Close()
        If Dgv_Log_Hu_W.Rows.Count > 0 Then
            lbl_Coll_Hu.Text = Dgv_Log_Hu_W.RowCount.ToString
            Dgv_Log_Hu_W.CurrentCell = Dgv_Log_Hu_W(0, Dgv_Log_Hu_W.RowCount - 1)
            Dgv_Log_Hu_W.CurrentRow.Selected = True
            Dgv_Log_Hu_W.ClearSelection()
        End If
        Colora_Data_Log_W()
        Conta_Qso(2)
        Calcola_Score()
        If CInt(lbl_Coll_Hu.Text) < 5 Then Btn_Ann.Enabled = False
    End Sub
    ''' <summary>
    ''' Rows whose column 14 (Ann) holds "Y" turn yellow. Every other row is set back to white, so
    ''' colours left by an earlier load are cleared.
    ''' </summary>
    Private Sub Colora_Data_Log()
        For X_J As Integer = 0 To Dgv_Log_H.RowCount - 1
            If Dgv_Log_H(14, X_J).Value = "Y" Then
                Dgv_Log_H.Rows(X_J).DefaultCellStyle.BackColor = Color.Yellow
            Else
                Dgv_Log_H.Rows(X_J).DefaultCellStyle.BackColor = Color.White
            End If
        Next
    End Sub
    ''' <summary>
    ''' Same rule as Colora_Data_Log, applied to the second grid.
    ''' </summary>
    Private Sub Colora_Data_Log_W()
        For X_J As Integer = 0 To Dgv_Log_Hu_W.RowCount - 1
            If Dgv_Log_Hu_W(14, X_J).Value = "Y" Then
                Dgv_Log_Hu_W.Rows(X_J).DefaultCellStyle.BackColor = Color.Yellow
            Else
                Dgv_Log_Hu_W.Rows(X_J).DefaultCellStyle.BackColor = Color.White
            End If
        Next
    End Sub
    ''' <summary>
    ''' Puts the form in edit mode for the clicked row. Each cell's value is copied as text into
    ''' both X_Row_Old and X_Row_New, so both arrays need at least ColumnCount elements, 27 for the
    ''' layout above. The current date text is kept in X_Dat_Att and the suggestion grid is disabled
    ''' while editing.
    ''' </summary>
    Private Sub Dgv_Log_H_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Dgv_Log_H.CellClick
        Dim X_I, X_L As Integer
        If Dgv_Log_H.RowCount < 1 Then Exit Sub
        If X_Sugg_Call Then Frm_Call_Sugg.Dgv_Call.Enabled = False
        X_Dat_Att = dtp_Data.Text
        X_L = Dgv_Log_H.ColumnCount - 1
        For X_I = 0 To X_L
            X_Row_Old(X_I) = Dgv_Log_H.CurrentRow.Cells(X_I).Value.ToString
            X_Row_New(X_I) = Dgv_Log_H.CurrentRow.Cells(X_I).Value.ToString
        Next
        X_Tim_Aut = False
        Assegna_Old(1)
        ' A row whose Call column holds "Del" only shows a warning and disables Ann. The edit
        ' controls stay as they were. The message is the resource "String" followed by 286 plus
        ' X_Lang_Value.
        If X_Row_Old(1) = "Del" Then
            lbl_Avv_Hu.BackColor = Color.Yellow
            lbl_Avv_Hu.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(286 + X_Lang_Value)))
            Btn_Ann.Enabled = False
        Else
            ' Search, date, band and mode are locked, and Modify and View are enabled, so no new
            ' search can start while a row is being edited.
            lbl_Avv_Hu.Text = ""
            lbl_Avv_Hu.BackColor = Color.White
            Btn_Ann.Enabled = True
            btn_Find_Hu.Enabled = False
            btn_Modif_Hu.Enabled = True
            btn_Vedi_Hu.Enabled = True
            Btn_Date_H.Enabled = False
            cmb_Band_Hu.Enabled = False
            cmb_Mod_Hu.Enabled = False
            txt_Cerc_Hu.Enabled = False
            ' The Pr. text is compared with the row count, so only the row whose Pr. equals it can
            ' be deleted, for example Pr. "12" in a 12-row grid. That row always keeps Ann
            ' enabled. For any other row, Ann ends enabled only when column 14 holds "N", because
            ' the If below overrides the line just before it.
            If X_Row_Old(0) = Dgv_Log_H.RowCount Then
                btn_Del_Hu.Enabled = True
                Btn_Ann.Enabled = True
            Else
                btn_Del_Hu.Enabled = False
                Btn_Ann.Enabled = True
                If X_Row_Old(14) = "N" Then
                    Btn_Ann.Enabled = True
                Else
                    Btn_Ann.Enabled = False
                End If
            End If
            ' The timer turns itself off on its first tick, so each click triggers at most one
            ' hide-and-clear pass. Focus then moves to Modify.
            Tim_Log_W.Enabled = True
            btn_Modif_Hu.Focus()
        End If

    End Sub

    Private Sub Dgv_Log_H_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Dgv_Log_H.CellContentClick

    End Sub
    ''' <summary>
    ''' Help opens only when X_Lang_Value is 0; for any other value this menu item does nothing.
    ''' </summary>
    Private Sub tsm_Guida_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsm_Guida.Click
        If X_Lang_Value = 0 Then Call Apre_CHM("NuovoQso.htm", Me)
    End Sub
    Private Sub tsm_Inf_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsm_Inf.Click
        Frm_Info.ShowDialog()
    End Sub

    Private Sub Tsm_Back_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tsm_Back.Click
        Frm_Back.ShowDialog()
    End Sub

    Private Sub tsm_Esci_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsm_Esci.Click
        ' The menu item runs the same code as the Exit button.
        btn_Exit_Hu_Click(sender, e)
    End Sub
    ''' <summary>
    ''' Toggles the suggestion feature. The check mark and X_Sugg_Call always end equal. Turning it
    ''' on narrows the grid from 690 to 527 pixels so the suggestion form fits beside it, and
    ''' turning it off restores the width. The height stays 173 in both cases.
    ''' </summary>
    Private Sub Tsm_Sugg_Call_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tsm_Sugg_Call.Click
        If Tsm_Sugg_Call.Checked Then
            X_Sugg_Call = False
            Tsm_Sugg_Call.Checked = False
        Else
            X_Sugg_Call = True
            Tsm_Sugg_Call.Checked = True
        End If
        If X_Sugg_Call Then
            Dgv_Log_H.Size = New Size(527, 173)
            Frm_Call_Sugg.Visible = True
            Activate()
        Else
            Frm_Call_Sugg.Visible = False
            Dgv_Log_H.Size = New Size(690, 173)
        End If
    End Sub
    Private Sub tsm_Guida_Ind_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsm_Guida_Ind.Click
        ' Unlike the help item above, this opens the index whatever X_Lang_Value holds.
        Call Apre_CHM("Indice.htm", Me)
    End Sub

    Private Sub Tsm_Rules_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tsm_Rules.Click
        Call Apre_CHM("RegolamentoHunters.htm", Me)
    End Sub

    ''' <summary>
    ''' Fires once after a row click: it stops itself, hides the second grid, runs the Clear button
    ''' handler and shows the main grid again.
    ''' </summary>
    Private Sub Tim_Log_W_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tim_Log_W.Tick
        Tim_Log_W.Enabled = False
        Dgv_Log_Hu_W.Visible = False
        btn_Clea_Hu_Click(sender, e)
        Dgv_Log_H.Visible = True
    End Sub

    Private Sub dtp_Data_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtp_Data.ValueChanged

    End Sub

    Private Sub lbl_Prog_Hu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_Prog_Hu.Click

    End Sub

    Private Sub Tsm_Agg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tsm_Agg.Click
        Frm_Auto_Agg.ShowDialog()
    End Sub

    Private Sub Txt_Loc_Hu_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Loc_Hu.KeyPress

    End Sub

    Private Sub Txt_Loc_Hu_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_Loc_Hu.TextChanged

    End Sub

    Private Sub txt_Cerc_Hu_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_Cerc_Hu.KeyPress
        ' Letters are upper-cased first, so only codes 65 to 90 need checking. Each branch below
        ' drops a key by replacing it with Chr(0).
        e.KeyChar = UCase(e.KeyChar)
        Dim T_B As Int16 = Asc(e.KeyChar)
        ' A leading zero is dropped.
        If e.KeyChar = "0" And txt_Cerc_Hu.TextLength = 0 Then
            T_B = 0
            e.KeyChar = Chr(T_B)
            Exit Sub
        End If
        ' Enter starts the search with three or more characters, as the Find button does.
        If T_B = 13 And txt_Cerc_Hu.TextLength > 2 Then
            T_B = 0
            e.KeyChar = Chr(T_B)
            btn_Find_Hu_Click(sender, e)
            Exit Sub
        End If
        If T_B = 8 Then
            e.KeyChar = Chr(T_B)
            Exit Sub
        End If
        ' A backslash is turned into a slash before the slash rules run.
        If T_B = 92 Then
            T_B = 47
        End If
        ' A slash is never the first character, at most two are taken and never two in a row.
        If T_B = 47 And txt_Cerc_Hu.TextLength > 0 Then
            ' X_Str_Num counts accepted slashes. After "F/IK2" the count is 1, so one more slash
            ' passes and raises it to 2, and a third is dropped. A slash refused for following
            ' another slash does not raise the count.
            If X_Str_Num = 2 Then
                T_B = 0
                e.KeyChar = Chr(T_B)
                Exit Sub
            End If
            If X_Last_Char = "/" Then
                T_B = 0
            Else
                X_Str_Num = X_Str_Num + 1
            End If
            e.KeyChar = Chr(T_B)
            Exit Sub
        End If
        ' Digits 0 to 9 (48 to 57) and letters A to Z (65 to 90) pass. A slash typed into an empty
        ' box also reaches this check and is dropped, because 47 is outside both ranges.
        If (T_B > 47 And T_B < 58) Or (T_B > 64 And T_B < 91) Then
            e.KeyChar = Chr(T_B)
            Exit Sub
        End If
        T_B = 0
        e.KeyChar = Chr(T_B)
    End Sub

    Private Sub Txt_Qrg_K_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Qrg_K.KeyPress
        Dim kcode As Short
        e.KeyChar = UCase(e.KeyChar)
        kcode = Asc(e.KeyChar)
        ' Enter moves to the mode list. Only digits and Backspace pass, and only while the field
        ' is editable.
        If kcode = 13 Then
            kcode = 0
            cmb_Mod_Hu.Focus()
        Else
            ' Backspace on an empty box and any key while the box is read-only reach the final
            ' lines and are dropped.
            If Not Txt_Qrg_K.ReadOnly Then
                If kcode = 8 And Txt_Qrg_K.TextLength > 0 Then
                    e.KeyChar = Chr(kcode)
                    Exit Sub
                ElseIf kcode > 47 And kcode < 58 Then
                    e.KeyChar = Chr(kcode)
                    Exit Sub
                End If
            End If
            kcode = 0
            e.KeyChar = Chr(kcode)
        End If
    End Sub

    Private Sub Txt_Qrg_K_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_Qrg_K.LostFocus
        ' Pads to three digits before the band check: "" gives "000" and "5" gives "005".
        Select Case Txt_Qrg_K.TextLength
            Case 0
                Txt_Qrg_K.Text = "000"
            Case 1
                Txt_Qrg_K.Text = "00" & Trim(Txt_Qrg_K.Text)
            Case 2
                Txt_Qrg_K.Text = "0" & Trim(Txt_Qrg_K.Text)
        End Select
        ' Controllo_Qrg sets X_Error and X_Err_Num. Only error numbers 1 and 2 change the warning
        ' label, using resources 338 and 339 plus X_Lang_Value. Three or more digits are checked
        ' as typed.
        Controllo_Qrg()
        If X_Error Then
            lbl_Avv_Hu.BackColor = Color.Yellow
            lbl_Avv_Hu.ForeColor = Color.Red
            Select Case X_Err_Num
                Case 1
                    lbl_Avv_Hu.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(338 + X_Lang_Value)))
                Case 2
                    lbl_Avv_Hu.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(339 + X_Lang_Value)))
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Any edit resets the label to the blue-on-white message at resource 50 plus X_Lang_Value.
    ''' This clears a warning left by the last LostFocus as soon as the user types.
    ''' </summary>
    Private Sub Txt_Qrg_K_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_Qrg_K.TextChanged
        lbl_Avv_Hu.BackColor = Color.White
        lbl_Avv_Hu.ForeColor = Color.Blue
        lbl_Avv_Hu.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(50 + X_Lang_Value)))
    End Sub

    Private Sub txt_Prog_ric_Hu_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_Prog_ric_Hu.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        Dim X_Val As Short = Asc(e.KeyChar)
        ' The received serial takes digits only, with no leading zero; Enter moves on to Save.
        If e.KeyChar = "0" And txt_Prog_ric_Hu.TextLength = 0 Then
            X_Val = 0
            e.KeyChar = Chr(X_Val)
            Exit Sub
        End If
        ' Enter on an empty box falls through to the last lines and is dropped, so focus stays
        ' until a serial is typed.
        If X_Val = 13 And txt_Prog_ric_Hu.TextLength > 0 Then
            X_Val = 0
            e.KeyChar = Chr(X_Val)
            btn_Sav_Hu.Focus()
            Exit Sub
        End If
        If X_Val = 8 And txt_Prog_ric_Hu.TextLength > 0 Then
            e.KeyChar = Chr(X_Val)
            Exit Sub
        End If
        If X_Val > 47 And X_Val < 58 Then
            e.KeyChar = Chr(X_Val)
            Exit Sub
        End If
        X_Val = 0
        e.KeyChar = Chr(X_Val)
    End Sub

    Private Sub txt_Prog_ric_Hu_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_Prog_ric_Hu.TextChanged

    End Sub

    Private Sub txt_Ope_Hu_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_Ope_Hu.KeyPress
        Dim kcode As Short
        e.KeyChar = UCase(e.KeyChar)
        kcode = Asc(e.KeyChar)
        ' Letters, single spaces and Backspace pass; Enter moves on to the generation box.
        If kcode = 8 And txt_Ope_Hu.TextLength > 0 Then
            e.KeyChar = Chr(kcode)
        ElseIf kcode = 13 Then
            kcode = 0
            e.KeyChar = Chr(kcode)
            txt_Oy_Hu.Focus()
        ElseIf kcode = 32 And txt_Ope_Hu.TextLength > 0 Then
            If txt_Ope_Hu.Text.Substring(txt_Ope_Hu.TextLength - 1, 1) = " " Then
                kcode = 0
            End If
            e.KeyChar = Chr(kcode)
        ElseIf kcode > 64 And kcode < 91 Then
            e.KeyChar = Chr(kcode)
        Else
            kcode = 0
            e.KeyChar = Chr(kcode)
        End If
    End Sub

    Private Sub txt_Ope_Hu_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_Ope_Hu.TextChanged

    End Sub

    Private Sub txt_Oy_Hu_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_Oy_Hu.KeyPress
        Dim kcode As Short
        e.KeyChar = UCase(e.KeyChar)
        kcode = Asc(e.KeyChar)
        ' Only O or Y, replacing the old letter; Enter moves on to the comment.
        If kcode = 13 Then
            kcode = 0
            e.KeyChar = Chr(kcode)
            txt_Comm_Hu.Focus()
        ElseIf kcode = 79 Or kcode = 89 Then
            ' Clearing the box before the key is inserted leaves one letter, so a box holding "O"
            ' becomes "Y" when y is pressed. A read-only box keeps its text.
            If Not txt_Oy_Hu.ReadOnly Then txt_Oy_Hu.Text = ""
            e.KeyChar = Chr(kcode)
        Else
            kcode = 0
            e.KeyChar = Chr(kcode)
        End If
    End Sub

    Private Sub txt_Oy_Hu_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_Oy_Hu.TextChanged

    End Sub

    Private Sub txt_Comm_Hu_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_Comm_Hu.KeyPress
        ' Enter moves on to the frequency; other keys are typed as they come.
        If Asc(e.KeyChar) = 13 Then
            e.KeyChar = Chr(0)
            Txt_Qrg_K.Focus()
        End If
    End Sub

    Private Sub txt_Comm_Hu_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_Comm_Hu.TextChanged

    End Sub
End Class
