' Manages the logs stored in the ELEN_LOG table of a local SQL Server Compact database. It lists
' the logs of the current year in a grid, shows the selected row's fields in labels, and lets the
' user filter by callsign, mark one log as in use, open an edit dialog, or delete a log together
' with its QSO rows. Every query is built by Crea_Sql into slot N of the shared
' Mod_Variabili.X_Sql array and then run on the single X_Con_Dbg connection, so Crea_Sql must run
' right before each command. The window position is restored from POS_FORM on load and written
' back on close.
Imports System.Data.SqlServerCe
Imports System.Drawing.Drawing2D

Public Class Frm_Gest_Log
    ''' <summary>
    ''' One connection is shared by every method. Each caller opens it only when it finds it closed.
    ''' </summary>
    Dim X_Con_Dbg As New SqlCeConnection("Data Source=|DataDirectory|\Sysarex_Att.sdf;Password=<db-password>")
    ''' <summary>
    ''' FormClosing reads this flag and cancels every close request while it is False. Only
    ''' btn_fine_Click sets it, either when clicked or when called from Tim_Close.
    ''' </summary>
    Dim X_Esci As Boolean = False
    ''' <summary>
    ''' Position written to POS_FORM by Salva_Pos. Legge_Pos and LocationChanged keep it current, so
    ''' the saved value is the last place the form was moved to.
    ''' </summary>
    Dim X_Pos_Form_X As Integer
    Dim X_Pos_Form_Y As Integer
    Dim X_Form_Pos_X As Integer
    Dim X_Form_Pos_Y As Integer
    ''' <summary>
    ''' Key of this form's row in POS_FORM, used by both the read query (case 10) and the update
    ''' query (case 11).
    ''' </summary>
    Dim X_Form_Num As Integer = 6
    Dim X_Cmd As SqlCeCommand
    Dim X_Log_Cer As String = ""
    Dim X_Resp_Cer As String = ""
    Dim X_Name_Log As String
    ''' <summary>
    ''' X_Cer_Log adds the callsign filter to the list query. X_Modif adds ID_L = X_Id so that only
    ''' the edited row comes back. Callers set them just before Show_Log and reset them just after.
    ''' </summary>
    Dim X_Cer_Log As Boolean = False
    Dim X_Modif As Boolean = False
    Dim X_Id As Integer
    ''' <summary>
    ''' Filled with cells 0 to 23 of the current grid row. Each index matches the column order of
    ''' the SELECT in Crea_Sql case 0, so X_Row(8) is LOG_IN_USO and X_Row(23) is ID_L.
    ''' </summary>
    Dim X_Row(25) As String

    ''' <summary>
    ''' The position is saved before the connection is disposed, because Salva_Pos runs its UPDATE
    ''' on that connection and reopens it if Show_Log left it closed.
    ''' </summary>
    Private Sub Frm_Gest_Log_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Salva_Pos()
        X_Con_Dbg.Dispose()
        Me.Dispose()
    End Sub
    Private Sub Frm_Gest_Log_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' Closing through the title bar or Alt+F4 is refused here, so the exit button stays the
        ' only way out.
        If X_Esci = False Then
            e.Cancel = True

        End If

    End Sub
    Private Sub Frm_Gest_Log_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

    End Sub
    ''' <summary>
    ''' Order matters: Show_Log must fill the grid and make the last row current before
    ''' Vedi_Last_Row copies that row into the labels.
    ''' </summary>
    Private Sub Frm_Gest_Log_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Legge_Pos()
        Assegna_Img()
        Assegna_Stringhe()
        Show_Log()
        Vedi_Last_Row()
    End Sub
    ''' <summary>
    ''' Mirrors the position into Mod_Variabili as well, so other forms can read where this one
    ''' stands. It also fires when Legge_Pos sets Me.Location.
    ''' </summary>
    Private Sub Frm_Gest_Log_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
        X_Pos_Form_X = Me.Location.X
        X_Pos_Form_Y = Me.Location.Y
        X_Form_Pos_X = X_Pos_Form_X
        X_Form_Pos_Y = X_Pos_Form_Y
        Mod_Variabili.X_Agg_Pos_X = Me.Location.X
        Mod_Variabili.X_Agg_Pos_Y = Me.Location.Y
    End Sub
    ''' <summary>
    ''' The gradient is drawn only when Mod_Variabili.X_Color is True; otherwise the default
    ''' background shows.
    ''' </summary>
    Private Sub Frm_Gest_Log_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        If Mod_Variabili.X_Color = True Then
            Dim backBrush As New LinearGradientBrush(New Point(0, 0), New Point(0, Me.Height), Color.Yellow, Color.Orange)
            e.Graphics.FillRectangle(backBrush, 0, 0, Me.Width, Me.Height)
            backBrush.Dispose()
        End If
    End Sub
    ''' <summary>
    ''' Invalidating forces a full repaint, so the gradient is stretched to the new height instead
    ''' of painting only the newly exposed strip.
    ''' </summary>
    Private Sub Frm_Gest_Log_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        Me.Invalidate()
    End Sub
    ''' <summary>
    ''' Writes the SQL for case X_Sc into Mod_Variabili.X_Sql(X_Sc). Case numbers with no text leave
    ''' their slot unchanged. Values from labels, fields and Mod_Variabili are inlined into the
    ''' text; only the callsigns go in as parameters.
    ''' </summary>
    Private Sub Crea_Sql(ByVal X_Sc As Integer)
        Select Case X_Sc
            Case 0
                Mod_Variabili.X_Sql(0) = "SELECT CALL_LOG,OPER_LOG,LOG_GEN,LOG_YEAR,LOG_PROG,LOG_SCORE,"
                Mod_Variabili.X_Sql(0) &= "PROG_YN,LOG_NAME,LOG_IN_USO,CALL_RESP,OPER_RES,NOTE_LOG,"
                Mod_Variabili.X_Sql(0) &= "LOG_NUM,CHECK_LOG,LOG_RES_GEN,LOG_CLASS_TIP,LOG_CLASS_DESC,"
                Mod_Variabili.X_Sql(0) &= "LOG_CLASS_CODE,LOG_CART,EMAIL,EMAIL_RESP,LOCATOR_USE,LOG_COD_TIP,ID_L "
                Mod_Variabili.X_Sql(0) &= "FROM ELEN_LOG "
                ' Only logs with LOG_COD_TIP below 3 and LOG_YEAR equal to Mod_Variabili.X_Year
                ' are listed.
                Mod_Variabili.X_Sql(0) &= "WHERE LOG_COD_TIP < 3 AND LOG_YEAR = " & Mod_Variabili.X_Year

                ' The optional filters are appended before ORDER BY. LOG_IN_USO holds 'N' or 'Y'
                ' (see cases 3 and 4), so 'Y' rows sort after 'N' rows. When the in-use log is
                ' listed, it is therefore the last grid row, which Show_Log makes current.
                If X_Cer_Log = True Then
                    Mod_Variabili.X_Sql(0) &= "AND CALL_LOG LIKE @Log_Cer "
                End If

                If X_Modif = True Then
                    Mod_Variabili.X_Sql(0) &= "AND ID_L =" & X_Id & " "
                End If
                Mod_Variabili.X_Sql(0) &= "ORDER BY LOG_IN_USO,CALL_LOG "
            Case 1
                ' Cases 1 and 2 count the in-use and not-in-use logs of Mod_Variabili.X_Year_Use.
                ' Btn_Ok_Click reads the first count by its alias X_ULOG.
                Mod_Variabili.X_Sql(1) = "SELECT COUNT(*) AS X_ULOG FROM ELEN_LOG WHERE LOG_IN_USO = 'Y' "
                Mod_Variabili.X_Sql(1) &= "AND LOG_YEAR = " & Mod_Variabili.X_Year_Use
            Case 2
                Mod_Variabili.X_Sql(2) = "SELECT COUNT(*) AS X_NLOG FROM ELEN_LOG WHERE LOG_IN_USO = 'N' "
                Mod_Variabili.X_Sql(2) &= "AND LOG_YEAR = " & Mod_Variabili.X_Year_Use
            Case 3
                ' Has no WHERE clause, so it clears the flag on every row of every year. Case 4
                ' then sets it on the chosen row, so btn_Sel_Click must run them in this order.
                Mod_Variabili.X_Sql(3) = "UPDATE ELEN_LOG SET LOG_IN_USO = 'N'"
            Case 4
                ' Id and year come from labels filled when a row is selected. CInt needs them to
                ' hold numbers, which is why btn_Sel is enabled only by a row selection.
                Mod_Variabili.X_Sql(4) = "UPDATE ELEN_LOG SET LOG_IN_USO = 'Y' WHERE ID_L = " & CInt(Lbl_Id_L.Text)
                Mod_Variabili.X_Sql(4) &= "AND LOG_YEAR = " & CInt(Lbl_Ye_Log.Text)
            Case 5
                ' The QSOs (LOG_HUN for a hunter log, LOG_ATT otherwise) are removed before the log
                ' row in ELEN_LOG. Both are matched on log number, callsign and the chosen row's year.
                Mod_Variabili.X_Sql(5) = "DELETE " & If(Lbl_Co.Text = "0", "LOG_HUN", "LOG_ATT") & " WHERE LOG_NUM = " & CInt(Lbl_Log_Num.Text) & " AND LOG_CALL_USE = @Call_L "
                Mod_Variabili.X_Sql(5) &= "AND LOG_QSO_YEAR = " & CInt(Lbl_Ye_Log.Text)
            Case 6
                ' The callsign goes in as a parameter while the log number and year are inlined.
                ' Btn_Ok_Click runs this only after case 5 has removed the QSO rows.
                Mod_Variabili.X_Sql(6) = "DELETE ELEN_LOG WHERE LOG_NUM = " & CInt(Lbl_Log_Num.Text) & " AND  CALL_LOG = @Call_L "
                Mod_Variabili.X_Sql(6) &= "AND LOG_YEAR = " & CInt(Lbl_Ye_Log.Text)
            Case 7
            Case 8
            Case 9
            Case 10
                ' Cases 10 and 11 read and update this form's position row, keyed by X_Form_Num,
                ' and store Me.Name with it.
                Mod_Variabili.X_Sql(10) = "SELECT * FROM POS_FORM "
                Mod_Variabili.X_Sql(10) &= "WHERE NUM_FORM = " & X_Form_Num

            Case 11
                Mod_Variabili.X_Sql(11) = "UPDATE POS_FORM SET "
                Mod_Variabili.X_Sql(11) &= "POS_X = " & X_Pos_Form_X & ", "
                Mod_Variabili.X_Sql(11) &= "POS_Y = " & X_Pos_Form_Y & ", "
                Mod_Variabili.X_Sql(11) &= "FORM_NAME = '" & Me.Name & "' "
                Mod_Variabili.X_Sql(11) &= "WHERE NUM_FORM = " & X_Form_Num & " "
        End Select
    End Sub
    ''' <summary>
    ''' If several POS_FORM rows match, the last one read wins. If none match, both fields stay 0
    ''' and the form opens at the screen origin. Setting Me.Location also raises LocationChanged.
    ''' </summary>
    Private Sub Legge_Pos()
        Dim X_Ris_B As Boolean = True
        Dim X_Reader As SqlCeDataReader
        Crea_Sql(10)
        X_Cmd = New SqlCeCommand(Mod_Variabili.X_Sql(10), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        X_Reader = X_Cmd.ExecuteReader()
        Do While X_Reader.Read()
            X_Pos_Form_X = CInt(X_Reader.Item("POS_X").ToString())
            X_Pos_Form_Y = CInt(X_Reader.Item("POS_Y").ToString())
        Loop
        X_Reader.Close()
        Me.Location = New Point(X_Pos_Form_X, X_Pos_Form_Y)
    End Sub
    ''' <summary>
    ''' Only updates an existing row. If no POS_FORM row has NUM_FORM 6, ExecuteNonQuery affects
    ''' nothing and the position is not kept.
    ''' </summary>
    Private Sub Salva_Pos()
        Crea_Sql(11)
        X_Cmd = New SqlCeCommand(Mod_Variabili.X_Sql(11), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        X_Cmd.ExecuteNonQuery()
    End Sub
    ''' <summary>
    ''' Btn_Ok gets an image here but stays hidden until Btn_Delete_Click asks for confirmation.
    ''' </summary>
    Private Sub Assegna_Img()
        btn_fine.Image = My.Resources.Resources.Exit_07
        btn_Clea.Image = My.Resources.Resources.del_01
        btn_Sel.Image = My.Resources.Resources.Spunt_02
        Btn_Modi.Image = My.Resources.Resources.Scrivi_02
        btn_Fin_L.Image = My.Resources.Resources.Find_01
        Btn_Delete.Image = My.Resources.Resources.delete_04
        Btn_Ok.Image = My.Resources.Resources.Empty_0128
    End Sub
    ''' <summary>
    ''' Each resource key is "String" plus a base number plus the language offset. Str puts a
    ''' leading space before positive numbers and Trim removes it, so base 196 with offset 0 gives
    ''' "String196". The same base appears in the other handlers for the same text.
    ''' </summary>
    Private Sub Assegna_Stringhe()
        Me.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(196 + Mod_Variabili.X_Lang_Value)))
        lbl_Titolo.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(196 + Mod_Variabili.X_Lang_Value)))
        lbl_Avv_B.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(50 + Mod_Variabili.X_Lang_Value)))
        Lbl_Ope_L.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(102 + Mod_Variabili.X_Lang_Value)))
        Lbl_Ope_R.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(102 + Mod_Variabili.X_Lang_Value)))
        Lbl_Name_Log.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(45 + Mod_Variabili.X_Lang_Value)))
        Lbl_Y.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(66 + Mod_Variabili.X_Lang_Value)))
        lbl_Log_Cer.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(267 + Mod_Variabili.X_Lang_Value)))
        Lbl_Use.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(97 + Mod_Variabili.X_Lang_Value)))
        Lbl_Sc.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(117 + Mod_Variabili.X_Lang_Value)))
        Lbl_Desc.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(47 + Mod_Variabili.X_Lang_Value)))
        Btn_Delete.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(72 + Mod_Variabili.X_Lang_Value)))
        Btn_Modi.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(73 + Mod_Variabili.X_Lang_Value)))
        btn_Sel.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(48 + Mod_Variabili.X_Lang_Value)))
        btn_Clea.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(29 + Mod_Variabili.X_Lang_Value)))
        btn_fine.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(6 + Mod_Variabili.X_Lang_Value)))
    End Sub
    ''' <summary>
    ''' Setting X_Esci first is what lets FormClosing accept the Close call.
    ''' </summary>
    Private Sub btn_fine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_fine.Click
        X_Esci = True
        Me.Close()
    End Sub
    ''' <summary>
    ''' Returns the form to its initial state: labels blanked, filters cleared, Delete shown but
    ''' disabled, Ok hidden, and Select and Modify disabled. It then reloads the full list.
    ''' Vedi_Last_Row is not called, so the labels stay empty until a row is clicked.
    ''' </summary>
    Private Sub btn_Clea_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Clea.Click
        Dgv_El_Log.ClearSelection()
        lbl_Avv_B.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(50 + Mod_Variabili.X_Lang_Value)))
        lbl_Avv_B.BackColor = Color.White
        lbl_Avv_B.ForeColor = Color.Blue
        Lbl_Call_L.Text = ""
        Lbl_Log_Ope.Text = ""
        Lbl_Log_Name.Text = ""
        Lbl_Ye_Log.Text = ""
        Lbl_Id_L.Text = ""
        Lbl_Sect.Text = ""
        Lbl_Sect_Des.Text = ""
        Lbl_Log_Gen.Text = ""
        Lbl_Log_Gen_R.Text = ""
        Lbl_Call_R.Text = ""
        Lbl_Log_Ope_R.Text = ""
        Lbl_Log_Prg_yn.Text = ""
        Lbl_Log_Prg_N.Text = ""
        Lbl_Log_Score.Text = ""
        Lbl_Ye_Log.Text = ""
        Lbl_Carta.Text = ""
        Lbl_cod.Text = ""
        Lbl_Id_L.Text = ""
        Lbl_Ema.Text = ""
        Lbl_Ema_R.Text = ""
        txt_Log_Cer.Text = ""
        txt_Log_Cer.ReadOnly = False
        btn_Fin_L.Enabled = True
        Btn_Delete.Enabled = False
        Btn_Delete.Visible = True
        Btn_Ok.Visible = False
        Btn_Modi.Enabled = False
        btn_Sel.Enabled = False
        X_Modif = False
        X_Log_Cer = ""
        X_Cer_Log = False
        Show_Log()
    End Sub
    ''' <summary>
    ''' Case 4 reads Lbl_Id_L and Lbl_Ye_Log, so it is built before btn_Clea_Click empties them.
    ''' Frm_Main.Legge_Log_In_Uso runs after both updates so it sees the new in-use row. Tim_Close
    ''' then closes the form on its next tick, after this handler has returned.
    ''' </summary>
    Private Sub btn_Sel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Sel.Click
        btn_Sel.Enabled = False
        Mod_Variabili.X_Backup = True
        Crea_Sql(3)
        X_Cmd = New SqlCeCommand(Mod_Variabili.X_Sql(3), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        X_Cmd.ExecuteNonQuery()
        Crea_Sql(4)
        X_Cmd = New SqlCeCommand(Mod_Variabili.X_Sql(4), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        X_Cmd.ExecuteNonQuery()
        X_Cer_Log = False
        Show_Log()
        Frm_Main.Legge_Log_In_Uso()
        btn_Clea_Click(sender, e)
        Tim_Close.Enabled = True
    End Sub
    ''' <summary>
    ''' The callsign is captured before btn_Clea_Click blanks Lbl_Call_L. The form hides while
    ''' Frm_Log_Mod runs modally with the row's id. Afterwards the list is reloaded filtered by that
    ''' callsign and by X_Id, so only the edited row shows and Vedi_Last_Row refills the labels from
    ''' it.
    ''' </summary>
    Private Sub Btn_Modi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Modi.Click
        Dim X_Call_L As String = Lbl_Call_L.Text
        X_Modif = True
        Frm_Log_Mod.Lbl_Id_L.Text = Lbl_Id_L.Text
        Me.Visible = False
        Frm_Log_Mod.ShowDialog()
        btn_Clea_Click(sender, e)
        Mod_Variabili.X_Agg_Pos_X = Me.Location.X
        Mod_Variabili.X_Agg_Pos_Y = Me.Location.Y
        ' Set again because btn_Clea_Click has just reset X_Modif to False. Without it the reload
        ' would show every row matching the callsign.
        X_Modif = True
        X_Log_Cer = "%" & Trim(X_Call_L) & "%"
        X_Cer_Log = True
        Show_Log()
        X_Cer_Log = False
        X_Modif = False
        X_Log_Cer = ""
        Vedi_Last_Row()
        Me.Visible = True
    End Sub
    ''' <summary>
    ''' First step of a two-step delete: shows the warning and swaps Delete for Ok. Nothing is
    ''' removed until Btn_Ok_Click runs, and btn_Clea_Click cancels by restoring the buttons.
    ''' </summary>
    Private Sub Btn_Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Delete.Click
        Dim X_Avv_B As String = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(266 + Mod_Variabili.X_Lang_Value)))
        lbl_Avv_B.BackColor = Color.Yellow
        lbl_Avv_B.ForeColor = Color.Red
        lbl_Avv_B.Text = X_Avv_B
        Btn_Delete.Enabled = False
        Btn_Delete.Visible = False
        Btn_Ok.Visible = True
        Btn_Modi.Enabled = False
        btn_Sel.Enabled = False
    End Sub
    ''' <summary>
    ''' The filter flags stay on for a single Show_Log call only, so the next reload lists
    ''' everything again unless a caller sets them anew.
    ''' </summary>
    Private Sub btn_Fin_L_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Fin_L.Click
        If txt_Log_Cer.TextLength < 1 Then
            Exit Sub
        End If
        X_Log_Cer = "%" & Trim(txt_Log_Cer.Text) & "%"
        X_Cer_Log = True
        Show_Log()
        X_Cer_Log = False
        X_Log_Cer = ""
    End Sub
    ''' <summary>
    ''' Filters search input. Setting KeyChar to Chr(0) discards the key. A leading '0' is dropped,
    ''' Enter runs the search when text exists, Backspace works only on non-empty text, and '\'
    ''' becomes '/'. '/' is refused as the first character, digits and A–Z pass, and everything else
    ''' is dropped. Typing "ik\p" gives "IK/P".
    ''' </summary>
    Private Sub txt_Log_Cer_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_Log_Cer.KeyPress
        ' Uppercasing first moves lower-case letters into the 65–90 range accepted below.
        e.KeyChar = UCase(e.KeyChar)
        Dim kasc As Short = CShort(Asc(e.KeyChar))
        If e.KeyChar = "0" And txt_Log_Cer.TextLength = 0 Then
            kasc = 0 : e.KeyChar = Chr(kasc)
            Exit Sub
        End If
        If kasc = 13 And txt_Log_Cer.TextLength > 0 Then
            kasc = 0 : e.KeyChar = Chr(kasc)
            btn_Fin_L_Click(sender, e)
            Exit Sub
        End If
        If kasc = 8 And txt_Log_Cer.TextLength > 0 Then
            e.KeyChar = Chr(kasc)
            Exit Sub
        End If
        If kasc = 92 Then
            kasc = 47
        End If
        If kasc = 47 And txt_Log_Cer.TextLength > 0 Then
            e.KeyChar = Chr(kasc)
            Exit Sub
        End If
        If kasc > 47 And kasc < 58 Then
            e.KeyChar = Chr(kasc)
            Exit Sub
        End If
        If kasc > 64 And kasc < 91 Then
            e.KeyChar = Chr(kasc)
            Exit Sub
        End If
        kasc = 0
        e.KeyChar = Chr(kasc)
    End Sub
    Private Sub txt_Log_Cer_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_Log_Cer.TextChanged

    End Sub
    Private Sub Show_Log()
        Crea_Sql(0)
        X_Cmd = New SqlCeCommand(Mod_Variabili.X_Sql(0), X_Con_Dbg)
        If X_Cer_Log = True Then
            X_Cmd.Parameters.AddWithValue("@Log_Cer", X_Log_Cer)
        End If
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        Dim X_Data_Adpter_L As New SqlCeDataAdapter(X_Cmd)
        Dim X_DataSet_L As New DataSet
        X_Data_Adpter_L.Fill(X_DataSet_L, "MyTable")
        ' Columns are formatted by index, so they rely on the column order of the SELECT in
        ' Crea_Sql case 0. Adding or reordering columns there shifts every header and width below.
        Dgv_El_Log.DataSource = X_DataSet_L.Tables("MyTable").DefaultView
        Dgv_El_Log.Columns(0).Frozen = True
        With Dgv_El_Log
            .ColumnHeadersDefaultCellStyle.Font = New Font("Arial", 8, FontStyle.Bold)
            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(0).HeaderText = "Call"
            .Columns(0).Width = 90
            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(0).DefaultCellStyle.Font = New Font("Arial", 8, FontStyle.Bold)
            .Columns(0).DefaultCellStyle.ForeColor = Color.Blue
            .Columns(1).HeaderText = "Name"
            .Columns(1).Width = 120
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(2).HeaderText = "Gen"
            .Columns(2).Width = 40
            .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(3).HeaderText = "Anno"
            .Columns(3).Width = 50
            .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(4).HeaderText = "Pr."
            .Columns(4).Width = 40
            .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(5).HeaderText = "Score"
            .Columns(5).Width = 50
            .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(6).HeaderText = "Pyn"
            .Columns(6).Width = 40
            .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(7).HeaderText = "Name L"
            .Columns(7).Width = 180
            .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(8).HeaderText = "Uso"
            .Columns(8).Width = 40
            .Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(9).HeaderText = "Resp"
            .Columns(9).Width = 90
            .Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(10).HeaderText = "Ope.R"
            .Columns(10).Width = 120
            .Columns(10).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(11).HeaderText = "Note"
            .Columns(11).Width = 320
            .Columns(11).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(12).HeaderText = "Nu"
            .Columns(12).Width = 50
            .Columns(12).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(13).HeaderText = "Chl"
            .Columns(13).Width = 50
            .Columns(13).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(14).HeaderText = "Ge.R"
            .Columns(14).Width = 50
            .Columns(14).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(15).HeaderText = "Class"
            .Columns(15).Width = 80
            .Columns(15).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(16).HeaderText = "Cl Descrizione"
            .Columns(16).Width = 250
            .Columns(16).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(17).HeaderText = "Cl C"
            .Columns(17).Width = 50
            .Columns(17).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(18).HeaderText = "Cart"
            .Columns(18).Width = 50
            .Columns(18).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(19).HeaderText = "Email"
            .Columns(19).Width = 250
            .Columns(19).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(20).HeaderText = "Email R"
            .Columns(20).Width = 250
            .Columns(20).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(21).HeaderText = "Locator"
            .Columns(21).Width = 150
            .Columns(21).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(22).HeaderText = "Tip"
            .Columns(22).Width = 50
            .Columns(22).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(23).HeaderText = "Id"
            .Columns(23).Width = 50
            .Columns(23).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        End With
        ' Show_Log closes the shared connection and FormClosed disposes it. Every other method opens
        ' it on demand and leaves it open.
        X_Con_Dbg.Close()
        ' Lbl_Num_L shows the row count of the reload just made, whether or not a filter was
        ' applied.
        Lbl_Num_L.Text = CStr(Dgv_El_Log.Rows.Count)
        If Dgv_El_Log.Rows.Count > 0 Then
            ' Making column 0 of the last row current sets CurrentRow to that row. ClearSelection
            ' then removes the highlight without moving CurrentRow, which is the row Vedi_Last_Row
            ' reads.
            Dgv_El_Log.CurrentCell = Dgv_El_Log(0, Dgv_El_Log.RowCount - 1)
            Dgv_El_Log.CurrentRow.Selected = True
            Dgv_El_Log.ClearSelection()
        End If
        Colora_Dgv_El()
    End Sub
    ''' <summary>
    ''' Column 8 (LOG_IN_USO) 'Y' paints the whole row lime, and column 13 (CHECK_LOG) 'Y' paints
    ''' only the callsign cell salmon. Column 22 (LOG_COD_TIP) '1' sets Lbl_Tipo, so with several
    ''' such rows the text is simply set again.
    ''' </summary>
    Private Sub Colora_Dgv_El()
        For X_Ind As Integer = 0 To Dgv_El_Log.RowCount - 1
            If Dgv_El_Log(8, X_Ind).Value.ToString = "Y" Then
                Dgv_El_Log.Rows(X_Ind).DefaultCellStyle.BackColor = Color.Lime
            End If
            If Dgv_El_Log(13, X_Ind).Value.ToString = "Y" Then
                Dgv_El_Log.Rows(X_Ind).Cells(0).Style.BackColor = Color.Salmon
            End If
            If Dgv_El_Log(22, X_Ind).Value.ToString = "0" Then

            End If
            If Dgv_El_Log(22, X_Ind).Value.ToString = "1" Then
                Lbl_Tipo.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(44 + Mod_Variabili.X_Lang_Value)))
            End If
        Next
    End Sub
    ''' <summary>
    ''' Copies the current row, the last one after Show_Log, into the labels and enables Modify and
    ''' Delete. Select is enabled only for a row not in use, and this method never disables it.
    ''' </summary>
    Private Sub Vedi_Last_Row()
        If Dgv_El_Log.RowCount < 1 Then
            Exit Sub
        End If
        For X_Ind_Z As Integer = 0 To 23
            X_Row(X_Ind_Z) = Dgv_El_Log.CurrentRow.Cells(X_Ind_Z).Value.ToString
        Next
        If X_Row(8) = "N" Then
            btn_Sel.Enabled = True
        End If
        Btn_Modi.Enabled = True
        Btn_Delete.Enabled = True
        Lbl_Call_L.Text = X_Row(0)
        Lbl_Log_Ope.Text = X_Row(1)
        Lbl_Log_Gen.Text = X_Row(2)
        Lbl_Log_Name.Text = X_Row(7)
        Lbl_Ye_Log.Text = X_Row(3)
        Lbl_Call_R.Text = X_Row(9)
        Lbl_Log_Ope_R.Text = X_Row(10)
        Lbl_Log_Gen_R.Text = X_Row(14)
        Lbl_Log_Prg_yn.Text = X_Row(6)
        Lbl_Log_Prg_N.Text = X_Row(4)
        Lbl_Log_Score.Text = X_Row(5)
        Lbl_Sect.Text = X_Row(15)
        Lbl_Sect_Des.Text = X_Row(16)
        Lbl_cod.Text = X_Row(17)
        Lbl_Carta.Text = X_Row(18)
        Lbl_Ema.Text = X_Row(19)
        Lbl_Ema_R.Text = X_Row(20)
        Lbl_Locat.Text = X_Row(21)
        Lbl_Id_L.Text = X_Row(22)
        Lbl_Co.Text = X_Row(22)
        ' Types 0 and 1 set both the Lbl_Tipo text and Mod_Variabili.X_Log_Tipe. Type 2 changes
        ' neither, so both keep their earlier values.
        Select Case CInt(X_Row(22))
            Case 0
                Lbl_Tipo.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(208 + Mod_Variabili.X_Lang_Value)))
                Mod_Variabili.X_Log_Tipe = 0
            Case 1
                Lbl_Tipo.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(44 + Mod_Variabili.X_Lang_Value)))
                Mod_Variabili.X_Log_Tipe = 1
            Case 2

        End Select
        Lbl_Id_L.Text = X_Row(23)
        ' X_Id is kept so that Btn_Modi_Click's reload can restrict the list to this row through
        ' Crea_Sql case 0.
        X_Id = CInt(X_Row(23))
        Lbl_Log_Num.Text = X_Row(12)
    End Sub
    ''' <summary>
    ''' Same copy as Vedi_Last_Row but for the clicked row. It also disables Select when that log is
    ''' already in use, and it leaves Mod_Variabili.X_Log_Tipe untouched.
    ''' </summary>
    Private Sub Dgv_El_Log_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Dgv_El_Log.CellClick
        If Dgv_El_Log.RowCount < 1 Then
            Exit Sub
        End If
        For X_Ind_Z As Integer = 0 To 23
            X_Row(X_Ind_Z) = Dgv_El_Log.CurrentRow.Cells(X_Ind_Z).Value.ToString
        Next
        If X_Row(8) = "N" Then
            btn_Sel.Enabled = True
        Else
            btn_Sel.Enabled = False
        End If
        Btn_Modi.Enabled = True
        Btn_Delete.Enabled = True
        Lbl_Call_L.Text = X_Row(0)
        Lbl_Log_Ope.Text = X_Row(1)
        Lbl_Log_Gen.Text = X_Row(2)
        Lbl_Log_Name.Text = X_Row(7)
        Lbl_Ye_Log.Text = X_Row(3)
        Lbl_Call_R.Text = X_Row(9)
        Lbl_Log_Ope_R.Text = X_Row(10)
        Lbl_Log_Gen_R.Text = X_Row(14)
        Lbl_Log_Prg_yn.Text = X_Row(6)
        Lbl_Log_Prg_N.Text = X_Row(4)
        Lbl_Log_Score.Text = X_Row(5)
        Lbl_Sect.Text = X_Row(15)
        Lbl_Sect_Des.Text = X_Row(16)
        Lbl_cod.Text = X_Row(17)
        Lbl_Carta.Text = X_Row(18)
        Lbl_Ema.Text = X_Row(19)
        Lbl_Ema_R.Text = X_Row(20)
        Lbl_Locat.Text = X_Row(21)
        Lbl_Co.Text = X_Row(22)
        Select Case CInt(X_Row(22))
            Case 0
                Lbl_Tipo.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(208 + Mod_Variabili.X_Lang_Value)))

            Case 1
                Lbl_Tipo.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(44 + Mod_Variabili.X_Lang_Value)))
            Case 2
        End Select

        Lbl_Id_L.Text = X_Row(23)
        Lbl_Log_Num.Text = X_Row(12)
        X_Id = CInt(X_Row(23))
    End Sub
    Private Sub Dgv_El_Log_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Dgv_El_Log.CellContentClick

    End Sub
    ''' <summary>
    ''' QSO rows are deleted first (case 5), then the log row (case 6), both matched on the callsign
    ''' in Lbl_Call_L. The in-use count for Mod_Variabili.X_Year_Use chooses the message. Zero means
    ''' no in-use log is left for that year, read as the deleted one having been in use.
    ''' </summary>
    Private Sub Btn_Ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Ok.Click
        Btn_Ok.Visible = False
        Btn_Delete.Visible = True
        Crea_Sql(5)
        X_Cmd = New SqlCeCommand(Mod_Variabili.X_Sql(5), X_Con_Dbg)
        X_Cmd.Parameters.AddWithValue("@Call_L", Lbl_Call_L.Text)
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        X_Cmd.ExecuteNonQuery()
        Crea_Sql(6)
        X_Cmd = New SqlCeCommand(Mod_Variabili.X_Sql(6), X_Con_Dbg)
        X_Cmd.Parameters.AddWithValue("@Call_L", Lbl_Call_L.Text)
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        X_Cmd.ExecuteNonQuery()
        Dim X_Data_Reader2 As SqlCeDataReader
        Dim X_Log_N_Use As Integer = 0
        Dim X_N_Log As Integer = 0
        Crea_Sql(1)
        X_Cmd = New SqlCeCommand(Mod_Variabili.X_Sql(1), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        X_Data_Reader2 = X_Cmd.ExecuteReader()
        Do While X_Data_Reader2.Read()
            X_Log_N_Use = CInt(X_Data_Reader2.Item("X_ULOG").ToString())
        Loop
        X_Data_Reader2.Close()
        If X_Log_N_Use = 0 Then
            lbl_Avv_B.Text = "è stato eliminato il Log in uso"
        Else
            lbl_Avv_B.Text = "Il Log è stato Eliminato"
        End If
        ' DoEvents lets the label repaint before Sleep blocks the UI thread for three seconds.
        ' btn_Clea_Click then resets the form and reloads the list.
        Application.DoEvents()
        System.Threading.Thread.Sleep(3000)
        btn_Clea_Click(sender, e)
        Mod_Variabili.X_Backup = True
    End Sub
    ''' <summary>
    ''' Runs once: the timer disables itself before reusing the exit path, so X_Esci is set before
    ''' Close.
    ''' </summary>
    Private Sub Tim_Close_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tim_Close.Tick
        Tim_Close.Enabled = False
        btn_fine_Click(sender, e)
    End Sub
End Class
