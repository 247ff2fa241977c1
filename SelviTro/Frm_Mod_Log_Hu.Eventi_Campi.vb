' Filters keyboard input and drives the field order for a log-entry form. Each KeyPress handler
' uppercases the key with UCase and then lets it through, moves focus to the next field on Enter,
' or overwrites it with Chr(0), which is how a key is rejected throughout. The mode, band and
' country selections run SQL that Crea_Sql(n) builds into X_Sql(n) against X_Con_Dbg. The mode and
' band handlers then call Carica_Point before Calcola_Score, but only while X_First is False.
' Clicking the hour, minute or second label swaps Pan_Time_C for a grid, and a cell click writes
' the value back and restores the panel. The call-sign box keeps X_Last_Char, X_Str_Num and
' X_Call_R up to date for btn_Fin_Click and Frm_Call_Sugg.
Imports System.Data.SqlServerCe
Partial Public Class Frm_Mod_Log_Hu
    Inherits System.Windows.Forms.Form

    Private Sub Txt_Qrg_K_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Qrg_K.KeyPress
        ' Uppercasing first lets the code checks below compare against capital letters only, so
        ' 'y' arrives as 'Y' (89).
        e.KeyChar = UCase(e.KeyChar)
        Dim X_Val As Short = Asc(e.KeyChar)
        If X_Val = 13 Then
            X_Val = 0
            cmb_Mod_Hu.Focus()
            Exit Sub
        End If
        ' While the box is editable, only backspace (when there is text to delete) and the digits
        ' with codes 48 to 57 get through. In read-only mode every key except Enter falls to
        ' Chr(0).
        If Txt_Qrg_K.ReadOnly = False Then
            If X_Val = 8 And Txt_Qrg_K.TextLength > 0 Then
                e.KeyChar = Chr(X_Val)
                Exit Sub
            End If
            If X_Val = 13 And Txt_Qrg_K.TextLength > 0 Then
                e.KeyChar = Chr(X_Val)
                cmb_Mod_Hu.Focus()
                Exit Sub
            End If
            If X_Val > 47 And X_Val < 58 Then
                e.KeyChar = Chr(X_Val)
                Exit Sub
            End If
        End If
        X_Val = 0
        e.KeyChar = Chr(X_Val)
    End Sub

    Private Sub Txt_Qrg_K_TextChanged(sender As System.Object, e As System.EventArgs) Handles Txt_Qrg_K.TextChanged


    End Sub

    ''' <summary>
    ''' Every key becomes Chr(0), so the mode can only be changed by picking from the list.
    ''' </summary>
    Private Sub cmb_Mod_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmb_Mod_Hu.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        Dim X_Val As Short = Asc(e.KeyChar)

        X_Val = 0
        e.KeyChar = Chr(X_Val)
    End Sub

    ''' <summary>
    ''' Runs query 2 and reads PRG_YNM into X_Val_Crx_Prg. If several rows come back, the last one
    ''' read wins.
    ''' </summary>
    Private Sub cmb_Mod_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_Mod_Hu.SelectedIndexChanged

        Dim X_Reader As SqlCeDataReader
        Dim X_Val_Crx_Prg As String = ""


        Crea_Sql(2)
        X_Cmd_C = New SqlCeCommand(X_Sql(2), X_Con_Dbg)
        ' The connection is opened only when closed and is left open afterwards for the other
        ' handlers that share it.
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        X_Reader = X_Cmd_C.ExecuteReader
        Do While X_Reader.Read = True
            X_Val_Crx_Prg = X_Reader.Item("PRG_YNM").ToString
        Loop
        X_Reader.Close()
        X_Cmd_C.Dispose()
        ' "N" gives lbl_Pro a yellow background and "Y" a white one. Any other value, including
        ' the empty string left when no row is read, keeps the current colour.
        Select Case X_Val_Crx_Prg
            Case "N"
                lbl_Pro.BackColor = Color.Yellow
            Case "Y"
                lbl_Pro.BackColor = Color.White
        End Select

        If X_First = False Then
            Carica_Point()
            Calcola_Score()
        End If
    End Sub

    ''' <summary>
    ''' Enter moves to txt_Oper only when the box has text. After UCase, only N (78) and Y (89) are
    ''' accepted and every other key is rejected.
    ''' </summary>
    Private Sub Txt_Annul_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Annul.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        Dim X_Val As Short = Asc(e.KeyChar)
        If X_Val = 13 And Txt_Annul.TextLength > 0 Then
            X_Val = 0
            txt_Oper.Focus()
            Exit Sub
        End If
        If X_Val = 78 Or X_Val = 89 Then
            ' Clearing the text before the key is inserted keeps the field at one letter. It also
            ' raises TextChanged once with an empty string, which runs the reset branch before the
            ' new letter arrives.
            Txt_Annul.Text = ""
            e.KeyChar = Chr(X_Val)
            Exit Sub
        End If
        X_Val = 0
        e.KeyChar = Chr(X_Val)
    End Sub

    ''' <summary>
    ''' Only the exact text "Y" switches to the warning state and sets X_Riprist. Anything else,
    ''' including "N" and empty, restores the normal colours and message.
    ''' </summary>
    Private Sub Txt_Annul_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_Annul.TextChanged
        If Txt_Annul.Text = "Y" Then
            Txt_Annul.BackColor = Color.Red
            lbl_Avvisa.ForeColor = Color.Red
            lbl_Avvisa.BackColor = Color.Yellow
            ' The resource name is built by offsetting from X_Lang_Value. With X_Lang_Value 100,
            ' Str(167) returns " 167" with a leading sign space, and Trim turns it into
            ' "String167".
            lbl_Avvisa.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(67 + X_Lang_Value)))
            X_Riprist = True
        Else
            Txt_Annul.BackColor = Color.PowderBlue
            lbl_Avvisa.ForeColor = Color.Blue
            lbl_Avvisa.BackColor = Color.White
            lbl_Avvisa.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(50 + X_Lang_Value)))
            X_Riprist = False

        End If
    End Sub

    ''' <summary>
    ''' Every key is turned into Chr(0).
    ''' </summary>
    Private Sub txt_Oper_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_Oper.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        Dim X_Val As Short = Asc(e.KeyChar)

        X_Val = 0
        e.KeyChar = Chr(X_Val)
    End Sub

    Private Sub txt_Oper_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_Oper.TextChanged


    End Sub

    ''' <summary>
    ''' O (79) and Y (89) replace the current text with the new letter.
    ''' </summary>
    Private Sub txt_FM_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_FM.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        Dim X_Val As Short = Asc(e.KeyChar)

        If X_Val = 79 Or X_Val = 89 Then
            txt_FM.Text = ""
            e.KeyChar = Chr(X_Val)
            Exit Sub
        End If
        ' Enter with text goes to the date picker when it is enabled, otherwise to txt_Qth. Enter
        ' then falls through and is rejected like any other key.
        If X_Val = 13 And txt_FM.TextLength > 0 Then
            If Dtp_Data_M.Enabled Then
                Dtp_Data_M.Focus()
            Else
                txt_Qth.Focus()
            End If
        End If
        X_Val = 0
        e.KeyChar = Chr(X_Val)
    End Sub

    Private Sub txt_FM_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_FM.TextChanged



    End Sub

    ''' <summary>
    ''' When X_Tim_Aut is False, the label's current hour goes into X_Val_H and the time panel gives
    ''' way to Dgv_Time_H. Dgv_Time_H_CellClick later writes the chosen value back and shows the
    ''' panel again.
    ''' </summary>
    Private Sub Lbl_H_L_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lbl_H_L.Click

        If X_Tim_Aut = False Then
            X_Val_H = Lbl_H_L.Text
            Pan_Time_C.Visible = False
            Colora_Dgv_H()
            Dgv_Time_H.Visible = True
            Dgv_Time_H.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Works like the hour label, using X_Val_M and Dgv_Time_M.
    ''' </summary>
    Private Sub Lbl_M_L_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lbl_M_L.Click
        If X_Tim_Aut = False Then
            X_Val_M = Lbl_M_L.Text
            Pan_Time_C.Visible = False
            Colora_Dgv_M()
            Dgv_Time_M.Visible = True
            Dgv_Time_M.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Works like the hour label, using X_Val_S and Dgv_Time_S.
    ''' </summary>
    Private Sub Lbl_S_L_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lbl_S_L.Click
        If X_Tim_Aut = False Then
            X_Val_S = Lbl_S_L.Text
            Pan_Time_C.Visible = False
            Colora_Dgv_S()
            Dgv_Time_S.Visible = True
            Dgv_Time_S.Focus()
        End If

    End Sub

    Private Sub txt_Qth_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_Qth.KeyPress


    End Sub

    Private Sub txt_Qth_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_Qth.TextChanged


    End Sub

    Private Sub Txt_Locat_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Locat.KeyPress


    End Sub

    Private Sub Txt_Locat_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_Locat.TextChanged


    End Sub


    ''' <summary>
    ''' Enter moves to the frequency box and every other key is rejected, so the country can only be
    ''' chosen from the list.
    ''' </summary>
    Private Sub Cmb_Coun_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cmb_Coun.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        Dim X_Val As Short = Asc(e.KeyChar)
        If X_Val = 13 Then
            X_Val = 0
            Txt_Qrg_K.Focus()
            Exit Sub
        End If

        X_Val = 0
        e.KeyChar = Chr(X_Val)
    End Sub

    ''' <summary>
    ''' Runs query 16 and loads the country's name, zones, continent, description, flag and state
    ''' into the seven slots of X_Coun_Dat.
    ''' </summary>
    Private Sub Cmb_Coun_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb_Coun.SelectedIndexChanged
        Dim X_Reader As SqlCeDataReader
        Dim X_Tip As String
        Crea_Sql(16)
        X_Cmd_C = New SqlCeCommand(X_Sql(16), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        X_Reader = X_Cmd_C.ExecuteReader
        ' With no row read, X_Coun_Dat keeps the previous country's values.
        While X_Reader.Read()
            ' If more than one row is returned, each row overwrites the slots, so the last row
            ' read wins.
            X_Coun_Dat(0) = X_Reader("NAME").ToString
            X_Coun_Dat(1) = X_Reader("IT_DEF").ToString
            X_Coun_Dat(2) = X_Reader("CQ_DEF").ToString
            X_Coun_Dat(3) = X_Reader("CONTIN").ToString
            X_Coun_Dat(4) = X_Reader("CON_DES").ToString
            X_Coun_Dat(5) = X_Reader("FLAG").ToString
            X_Coun_Dat(6) = X_Reader("STATE").ToString
        End While
        X_Reader.Close()
        ' The FLAG value is used both as label text and as a resource name. GetObject returns
        ' Nothing for a name it does not hold, which leaves Pic_Qso without an image.
        X_Tip = X_Coun_Dat(5)
        Txt_Sta.Text = X_Coun_Dat(6)
        Lbl_Flag.Text = X_Tip
        Pic_Qso.Image = My.Resources.Resources.ResourceManager.GetObject(X_Tip)
        btn_Sav.Focus()
    End Sub

    Private Sub Txt_Note_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Note.KeyPress


    End Sub

    Private Sub Txt_Note_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_Note.TextChanged


    End Sub

    Private Sub Txt_City_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_City.KeyPress


    End Sub

    Private Sub Txt_City_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_City.TextChanged


    End Sub

    ''' <summary>
    ''' Accepts digits only, with no leading zero. Typing "0", "5", "0" gives "50" because the first
    ''' zero is dropped. Backspace is passed only when there is text, and Enter with text moves on
    ''' to Txt_Zon_Itu.
    ''' </summary>
    Private Sub Txt_Zon_Cq_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Zon_Cq.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        Dim X_Val As Short = Asc(e.KeyChar)
        If e.KeyChar = "0" And Txt_Zon_Cq.TextLength = 0 Then
            X_Val = 0
            e.KeyChar = Chr(X_Val)
            Exit Sub
        End If
        If X_Val = 13 And Txt_Zon_Cq.TextLength > 0 Then
            X_Val = 0
            e.KeyChar = Chr(X_Val)
            Txt_Zon_Itu.Focus()
            Exit Sub
        End If
        If X_Val = 8 And Txt_Zon_Cq.TextLength > 0 Then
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

    Private Sub Txt_Zon_Cq_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_Zon_Cq.TextChanged


    End Sub

    ''' <summary>
    ''' Same rules as the CQ zone box, except that Enter moves on to Txt_Ema_M.
    ''' </summary>
    Private Sub Txt_Zon_Itu_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Zon_Itu.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        Dim X_Val As Short = Asc(e.KeyChar)
        If e.KeyChar = "0" And Txt_Zon_Itu.TextLength = 0 Then
            X_Val = 0
            e.KeyChar = Chr(X_Val)
            Exit Sub
        End If
        If X_Val = 13 And Txt_Zon_Itu.TextLength > 0 Then
            X_Val = 0
            e.KeyChar = Chr(X_Val)
            Txt_Ema_M.Focus()
            Exit Sub
        End If
        If X_Val = 8 And Txt_Zon_Itu.TextLength > 0 Then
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

    Private Sub Txt_Zon_Itu_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_Zon_Itu.TextChanged


    End Sub

    Private Sub Txt_Ema_M_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Ema_M.KeyPress


    End Sub

    Private Sub Txt_Ema_M_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_Ema_M.TextChanged

    End Sub



    ''' <summary>
    ''' Every key is rejected, so the date can only be changed through the picker itself.
    ''' </summary>
    Private Sub Dtp_Data_M_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Dtp_Data_M.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        Dim X_Val As Short = Asc(e.KeyChar)

        X_Val = 0
        e.KeyChar = Chr(X_Val)
    End Sub

    Private Sub Dtp_Data_M_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Dtp_Data_M.ValueChanged
        ' The day code and year follow the new date; the text is laid out as dd/MM/yyyy.
        Dim X_Date As Date = CDate(Dtp_Data_M.Text)
        ' DayOfYear counts from 1, so day 10 of the second month gives 31 + 10 = 41. The same
        ' number goes to the label and to X_Day_Num.
        Lbl_Y_Day.Text = X_Date.DayOfYear.ToString
        X_Day_Num = X_Date.DayOfYear
        ' Substring(6, 4) takes characters 7 to 10, which in the dd/MM/yyyy layout are the four
        ' year digits.
        If Dtp_Data_M.Text <> "" Then X_Year_Log = CInt(Dtp_Data_M.Text.Substring(6, 4))
        txt_Rice.Focus()
    End Sub




    ''' <summary>
    ''' Same digit-only rules as the zone boxes, with Enter moving on to Txt_Zon_Cq.
    ''' </summary>
    Private Sub txt_Prog_ric_Hu_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_Prog_ric_Hu.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        Dim X_Val As Short = Asc(e.KeyChar)
        If e.KeyChar = "0" And txt_Prog_ric_Hu.TextLength = 0 Then
            X_Val = 0
            e.KeyChar = Chr(X_Val)
            Exit Sub
        End If
        If X_Val = 13 And txt_Prog_ric_Hu.TextLength > 0 Then
            X_Val = 0
            e.KeyChar = Chr(X_Val)
            Txt_Zon_Cq.Focus()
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

    ''' <summary>
    ''' Copies the clicked cell's value into X_Val_H and the hour label, hides the grid and shows
    ''' the time panel again. X_Index is read but not used afterwards.
    ''' </summary>
    Private Sub Dgv_Time_H_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Dgv_Time_H.CellClick
        Dim X_Index As Integer = Dgv_Time_H.CurrentCell.ColumnIndex

        X_Val_H = Dgv_Time_H.CurrentCell.Value
        Dgv_Time_H.Visible = False
        Lbl_H_L.Text = X_Val_H
        Pan_Time_C.Visible = True

    End Sub

    Private Sub Dgv_Time_H_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Dgv_Time_H.CellContentClick

    End Sub

    ''' <summary>
    ''' Works like the hour grid, writing the value to X_Val_S and Lbl_S_L.
    ''' </summary>
    Private Sub Dgv_Time_S_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Dgv_Time_S.CellClick
        X_Val_S = Dgv_Time_S.CurrentCell.Value
        Dgv_Time_S.Visible = False
        Lbl_S_L.Text = X_Val_S
        Pan_Time_C.Visible = True

    End Sub

    Private Sub Dgv_Time_S_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Dgv_Time_S.CellContentClick

    End Sub

    ''' <summary>
    ''' Works like the hour grid, writing the value to X_Val_M and Lbl_M_L.
    ''' </summary>
    Private Sub Dgv_Time_M_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Dgv_Time_M.CellClick
        X_Val_M = Dgv_Time_M.CurrentCell.Value
        Dgv_Time_M.Visible = False
        Lbl_M_L.Text = X_Val_M
        Pan_Time_C.Visible = True

    End Sub

    Private Sub Dgv_Time_M_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Dgv_Time_M.CellContentClick

    End Sub

    ''' <summary>
    ''' Typed keys are dropped; Enter moves on to the frequency.
    ''' </summary>
    Private Sub cmb_Banda_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmb_Banda.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        Dim X_Val As Short = Asc(e.KeyChar)
        If X_Val = 13 Then
            Txt_Qrg_K.Focus()
        End If
        X_Val = 0
        e.KeyChar = Chr(X_Val)
    End Sub

    ''' <summary>
    ''' Assegna_Band runs before the points and score are recalculated, so those calls see the newly
    ''' assigned band.
    ''' </summary>
    Private Sub cmb_Banda_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_Banda.SelectedIndexChanged
        Assegna_Band()
        ' Points and score are recalculated only while X_First is False, as in the mode handler.
        If X_First = False Then
            Carica_Point()
            Calcola_Score()
        End If
        Txt_Qrg_K.Focus()
    End Sub

    Private Sub txt_Rice_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_Rice.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        Dim X_Val As Short = Asc(e.KeyChar)
        ' A leading zero is dropped.
        If e.KeyChar = "0" And txt_Rice.TextLength = 0 Then
            X_Val = 0
            e.KeyChar = Chr(X_Val)
            Exit Sub
        End If
        ' Enter runs the search with more than two characters.
        If X_Val = 13 And txt_Rice.TextLength > 2 Then
            X_Val = 0
            e.KeyChar = Chr(X_Val)
            ' The search gets this handler's own sender and KeyPress arguments.
            btn_Fin_Click(sender, e)
            Exit Sub
        End If
        ' Unlike the other numeric fields, backspace is passed even when the box is empty.
        If X_Val = 8 Then
            e.KeyChar = Chr(X_Val)
            Exit Sub
        End If
        ' A backslash (92) is treated as a slash (47), so both keys go through the same stroke
        ' rules.
        If X_Val = 92 Then X_Val = 47
        ' A slash is taken only after the first character, at most twice and never twice in a
        ' row.
        If X_Val = 47 And txt_Rice.TextLength > 0 Then
            ' X_Str_Num counts the slashes accepted so far. X_Last_Char comes from
            ' txt_Rice_TextChanged, so it reflects the text as it was before this key.
            If X_Str_Num = 2 Then
                X_Val = 0
            Else
                If X_Last_Char = "/" Then X_Val = 0 Else X_Str_Num += 1
            End If
            e.KeyChar = Chr(X_Val)
            Exit Sub
        End If
        ' After UCase, only the digits 48 to 57 and the capital letters 65 to 90 pass. For
        ' example, 'i' becomes 'I' (73) and is accepted, while '-' is rejected.
        If (X_Val > 47 And X_Val < 58) Or (X_Val > 64 And X_Val < 91) Then
            e.KeyChar = Chr(X_Val)
            Exit Sub
        End If
        X_Val = 0
        e.KeyChar = Chr(X_Val)
    End Sub

    ''' <summary>
    ''' Runs after each change to keep the last character and the split call sign current for the
    ''' next KeyPress and for the search.
    ''' </summary>
    Private Sub txt_Rice_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_Rice.TextChanged
        If txt_Rice.TextLength > 0 Then
            Dim X_Rice_Val As String = Trim(txt_Rice.Text)
            X_Last_Char = Microsoft.VisualBasic.Right(X_Rice_Val, 1)
            ' Control_Strok sets X_Stroke and X_Stroke_Num, which btn_Fin_Click reads.
            Call Mod_Strok.Control_Strok(txt_Rice.Text)
            If X_Stroke = True Then
                ' When Control_Strok reports a stroke, "AB/CD" splits into "AB" and "CD". With
                ' X_Stroke_Num 1 or 2, the suggestion box is then given "CD".
                X_Call_R = Split(X_Rice_Val, "/")
            Else
                ' Only element 0 is overwritten here, so any later elements of X_Call_R keep the
                ' values they held before.
                X_Call_R(0) = X_Rice_Val
            End If
            If X_Sugg_Call = True Then
                Select Case X_Stroke_Num
                    Case 0
                        Frm_Call_Sugg.Txt_Ric.Text = txt_Rice.Text
                    Case 1, 2
                        Frm_Call_Sugg.Txt_Ric.Text = X_Call_R(1)
                End Select
                ' Activate brings this form back to the front after the suggestion form's text has
                ' been updated.
                Activate()
            End If
        Else
            ' Clearing X_Last_Char on empty text stops the next KeyPress from seeing the last
            ' character of earlier text.
            X_Last_Char = ""
        End If
    End Sub
End Class
