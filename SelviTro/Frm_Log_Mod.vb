' Edits one existing ELEN_LOG row in a local SQL Server Compact database. On load the form
' restores its window position from POS_FORM, fills the class, band and mode lists, reads the row
' into X_Log_Old and shows it in the controls. Save copies the controls into X_Log_New and
' compares the two copies. Only if something differs does it run a parameterized UPDATE, then a
' timer counts down and closes the form. Both arrays keep one slot per column, and the UPDATE
' placeholders and its parameter list address those slots by index. One connection and one command
' field serve every query, and FormClosing blocks closing unless the exit button path has set the
' exit flag.
Imports System.Data.SqlServerCe
Imports SelviTro.My.Resources

Public Class Frm_Log_Mod

    ''' <summary>
    ''' Every query in the form shares this connection. Each method opens it only if it is closed,
    ''' and FormClosed disposes it after the window position is written.
    ''' </summary>
    Private X_Con_Dbg As New SqlCeConnection("Data Source=|DataDirectory|\Sysarex_Att.sdf;Password=<password>")
    ''' <summary>
    ''' FormClosing checks this flag. Only btn_fine_Click sets it, so the exit button and the
    ''' countdown that calls it are the only ways the window closes.
    ''' </summary>
    Private X_Esci As Boolean = False
    Private X_Pos_Form_X As Integer
    Private X_Pos_Form_Y As Integer
    Private X_Form_Pos_X As Integer
    Private X_Form_Pos_Y As Integer
    ''' <summary>
    ''' Key of this form's row in POS_FORM, used both to read and to update the window position.
    ''' </summary>
    Private X_Form_Num As Integer = 4
    ''' <summary>
    ''' Shared command object, rebuilt by each query method before use.
    ''' </summary>
    Private X_Cmd As SqlCeCommand
    Private X_Log_Cer As String = ""
    Private X_Resp_Cer As String = ""
    Private X_Name_Log As String
    Private X_Val As Integer = 0

    ''' <summary>
    ''' Old and New use the same slot for each column (0 is LOG_NAME, 4 is CALL_RESP, 22 is
    ''' LOG_CLASS_CODE and so on). The loader, the control mapping, the comparison and the UPDATE
    ''' parameter list must all agree on these indexes.
    ''' </summary>
    Private X_Log_Old(25) As String
    Private X_Log_New(25) As String

    ''' <summary>
    ''' Class code of the record. It starts as "_" and is replaced by the stored code in Carica_Dati
    ''' and by the class picked in the class list.
    ''' </summary>
    Private X_Cod_Cl As String = "_"

    ''' <summary>
    ''' Result of Controll_Save; Btn_Save_Click writes only when it is True.
    ''' </summary>
    Private X_Save As Boolean = False

    ''' <summary>
    ''' Ticks left before the form closes itself after a save. Each Tim_Close tick shows the value
    ''' and then subtracts one.
    ''' </summary>
    Private X_Clos As Integer = 10

    ''' <summary>
    ''' This runs only after FormClosing allowed the close, so the position stored here is the last
    ''' one LocationChanged recorded.
    ''' </summary>
    Private Sub Frm_Log_Mod_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Salva_Pos()
        X_Con_Dbg.Dispose()
        Me.Dispose()
    End Sub

    Private Sub Frm_Log_Mod_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Any close not started through btn_fine_Click is cancelled, including the title-bar close
        ' box.
        If Not X_Esci Then e.Cancel = True
    End Sub

    Private Sub Frm_Log_Mod_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case e.Shift And Windows.Forms.Keys.F1
                Mod_Help.Apre_CHM("Introduzione.htm", Me)
            Case Windows.Forms.Keys.F1
                Mod_Help.Apre_CHM("CreaLog.htm", Me)
            Case Windows.Forms.Keys.F2
                ' F2 and Escape both reload the stored record, which drops any unsaved edits.
                btn_Clea_Click(sender, e)
            Case Windows.Forms.Keys.F3
            Case Windows.Forms.Keys.F4
            Case Windows.Forms.Keys.F5
            Case Windows.Forms.Keys.F6
            Case Windows.Forms.Keys.F7
            Case Windows.Forms.Keys.F8
            Case Windows.Forms.Keys.F9
            Case Windows.Forms.Keys.F10
            Case Windows.Forms.Keys.F11
            Case Windows.Forms.Keys.F12

            Case Windows.Forms.Keys.Escape
                btn_Clea_Click(sender, e)
            Case Windows.Forms.Keys.Back
        End Select
    End Sub

    ''' <summary>
    ''' Order matters. Assegna_Stringhe puts a prompt into the class list, and Carica_Dati later
    ''' overwrites it with the stored class; the three lists are filled before the record is shown.
    ''' </summary>
    Private Sub Frm_Log_Mod_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Legge_Pos()
        Assegna_Img()
        Assegna_Stringhe()

        Carica_Cmb()
        Carica_Cmb_BA()
        Carica_Cmb_Mo()

        ' Lets pending window messages, such as painting, be handled before the record is read.
        Application.DoEvents()

        Carica_Dati()
    End Sub

    ''' <summary>
    ''' Keeps both pairs of position fields and X_Agg_Pos_X/Y in step with the window. Salva_Pos
    ''' uses X_Pos_Form_X and X_Pos_Form_Y when the form closes.
    ''' </summary>
    Private Sub Frm_Log_Mod_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
        X_Pos_Form_X = Me.Location.X
        X_Pos_Form_Y = Me.Location.Y
        X_Form_Pos_X = X_Pos_Form_X
        X_Form_Pos_Y = X_Pos_Form_Y
        X_Agg_Pos_X = Me.Location.X
        X_Agg_Pos_Y = Me.Location.Y
    End Sub

    Private Sub Frm_Log_Mod_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' The gradient runs from yellow at y = 0 to red at the form's height and covers the whole
        ' form. The brush is disposed after each paint.
        If X_Color Then
            Dim pt1 As Point = New Point(0, 0)
            Dim pt2 As Point = New Point(0, Me.Height)
            Dim c1 As Color = Color.Yellow
            Dim c2 As Color = Color.Red
            Dim linGrBrush As New Drawing2D.LinearGradientBrush(pt1, pt2, c1, c2)
            e.Graphics.FillRectangle(linGrBrush, 0, 0, Me.Width, Me.Height)
            linGrBrush.Dispose()
        End If

    End Sub

    Private Sub Frm_Log_Mod_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        ' Forces a repaint so the gradient stretches over the new height.
        Me.Invalidate()
    End Sub

    Private Sub btn_fine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_fine.Click

        X_Esci = True
        Me.Close()

    End Sub

    Private Sub btn_Clea_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Clea.Click

        ' Every control is refilled from a fresh X_Log_Old, so any edits on screen are discarded.
        Carica_Dati()
    End Sub

    Private Sub Btn_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Save.Click

        ' Controllo_Errori resets X_Error and X_Err_Num to their cleared values before the check.
        Controllo_Errori()
        If X_Error Then
            Select Case X_Err_Num
                Case 1
                Case 2
                Case 3
                Case 4
            End Select
            Exit Sub
        End If
        ' Assegna_New must run before Controll_Save, because the comparison uses the values just
        ' captured. If nothing changed, the method returns without writing and without any notice.
        Assegna_New()
        Controll_Save()
        If Not X_Save Then Exit Sub

        Crea_Sql(5)
        X_Cmd = New SqlCeCommand(X_Sql(5), X_Con_Dbg)
        ' These indexes match the @P placeholders built by Crea_Sql(5) one for one. Slots 1, 2, 3,
        ' 7 and 13 are compared but never written, so a change there triggers the update yet
        ' leaves those columns as stored. A new column needs both a placeholder there and its
        ' index here.
        Dim X_Par_Idx() As Integer = {0, 4, 5, 6, 8, 9, 10, 11, 12, 14, 15, 16, 17, 18, 19, 20, 21, 22}
        For Each X_I As Integer In X_Par_Idx
            X_Cmd.Parameters.AddWithValue("@P" & X_I, X_Log_New(X_I))
        Next
        If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()
        X_Cmd.ExecuteNonQuery()

        ' This is reached only after ExecuteNonQuery returns, so an update that throws leaves
        ' X_Backup, Frm_Main and the timer untouched.
        X_Backup = True

        Frm_Main.Legge_Log_In_Uso()

        ' Starts the close countdown; the form stays open until Tim_Close has run down X_Clos.
        Tim_Close.Enabled = True

    End Sub

    Private Sub Btn_Back_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Back.Click
        Frm_Back.ShowDialog()
    End Sub

    Private Sub btn_Find_R_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Find_R.Click
    End Sub

    Private Sub Cmb_Tip_Cl_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cmb_Tip_Cl.KeyPress
        ' Every key is replaced by Chr(0), so a class can only be picked from the list, never
        ' typed.
        Dim b As Short = Asc(e.KeyChar)
        b = 0
        e.KeyChar = Chr(b)

    End Sub

    Private Sub Cmb_Tip_Cl_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb_Tip_Cl.SelectedIndexChanged
        ' The chosen class brings its description, code and serial flag from TAB_CLASS_MODE.
        Crea_Sql(3)
        ' The trimmed class text is passed as a parameter. If several rows match, the last one
        ' read wins; if none match, the labels and X_Cod_Cl keep their previous values.
        X_Cmd = New SqlCeCommand(X_Sql(3), X_Con_Dbg)
        X_Cmd.Parameters.AddWithValue("@MODE_CL", Trim(Cmb_Tip_Cl.Text))
        If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()
        Dim X_Read As SqlCeDataReader = X_Cmd.ExecuteReader()
        While X_Read.Read()
            Lbl_Sect_Desc.Text = X_Read("DESC_CL").ToString
            X_Cod_Cl = X_Read("COD_CLASS").ToString
            Lbl_Prg_yn.Text = X_Read("PRG_YNM").ToString
        End While
    End Sub

    Private Sub cmb_Band_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmb_Band.KeyPress
        Dim b As Short = Asc(e.KeyChar)
        ' Enter moves focus to Chb_Cart, and every key is then swallowed, so the band comes only
        ' from the list.
        If b = 13 Then Chb_Cart.Focus()
        b = 0
        e.KeyChar = Chr(b)
    End Sub

    Private Sub cmb_Band_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_Band.SelectedIndexChanged

    End Sub

    Private Sub cmb_Mod_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmb_Mod.KeyPress
        Dim b As Short = Asc(e.KeyChar)
        ' Enter moves on to cmb_Band. This is part of the Enter chain cmb_Mod, cmb_Band, Chb_Cart,
        ' Chb_Check, Txt_Not_L, and typed keys are discarded.
        If b = 13 Then cmb_Band.Focus()

        b = 0
        e.KeyChar = Chr(b)

    End Sub

    Private Sub cmb_Mod_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_Mod.SelectedIndexChanged

    End Sub


    Private Sub Chb_Check_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Chb_Check.KeyPress
        Dim b As Short = Asc(e.KeyChar)
        If b = 13 Then Txt_Not_L.Focus()
        ' Space always sets the box to checked rather than toggling it, then moves to the notes
        ' box. Enter moves on without changing it.
        If b = 32 Then
            Chb_Check.Checked = True
            Txt_Not_L.Focus()

        End If
        b = 0
        e.KeyChar = Chr(b)
    End Sub


    Private Sub Chb_Check_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chb_Check.CheckedChanged
        ' Red marks a checked box and khaki an unchecked one; khaki is also the colour of editable
        ' reply fields in Txt_Sts_TextChanged.
        If Chb_Check.Checked Then
            Chb_Check.BackColor = Color.Red
        Else
            Chb_Check.BackColor = Color.Khaki
        End If

    End Sub

    Private Sub Chb_Cart_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Chb_Cart.KeyPress
        Dim b As Short = Asc(e.KeyChar)
        If b = 13 Then Chb_Check.Focus()
        ' Space forces Checked to True and moves to Chb_Check; Enter moves on without changing the
        ' box.
        If b = 32 Then
            Chb_Cart.Checked = True
            Chb_Check.Focus()
        End If

        b = 0
        e.KeyChar = Chr(b)

    End Sub

    Private Sub Chb_Cart_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chb_Cart.CheckedChanged
        If Chb_Cart.Checked Then
            Chb_Cart.BackColor = Color.Red
        Else
            Chb_Cart.BackColor = Color.Khaki
        End If

    End Sub

#Region "Procedure "

#Region "Procedure Form"

    Private Sub Legge_Pos()
        Dim X_Fst As Boolean = True

        Crea_Sql(10)
        X_Cmd = New SqlCeCommand(X_Sql(10), X_Con_Dbg)

        If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()

        Dim X_Read As SqlCeDataReader = X_Cmd.ExecuteReader()

        ' If POS_FORM has no row for X_Form_Num, both fields keep 0 and the window opens at (0,
        ' 0). If there are several rows, the last one read is used, and the column text is
        ' converted to Integer implicitly.
        While X_Read.Read()

            X_Pos_Form_X = X_Read("POS_X").ToString
            X_Pos_Form_Y = X_Read("POS_Y").ToString
        End While
        X_Read.Close()

        ' Setting Location raises LocationChanged, which copies the position into the other
        ' position fields.
        Me.Location = New Point(X_Pos_Form_X, X_Pos_Form_Y)

    End Sub

    Private Sub Salva_Pos()
        ' The UPDATE captures X_Pos_Form_X and X_Pos_Form_Y when Crea_Sql builds it, so it is
        ' built here at close time. If there is no matching POS_FORM row, no row is updated.
        Crea_Sql(11)
        X_Cmd = New SqlCeCommand(X_Sql(11), X_Con_Dbg)

        If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()

        X_Cmd.ExecuteNonQuery()

    End Sub

    Private Sub Assegna_Img()
        btn_fine.Image = Exit_07
        btn_Clea.Image = del_01
        Btn_Save.Image = Save_01
        btn_Find_R.Image = Find_04
        Btn_Back.Image = Backup_01
    End Sub

    Private Sub Assegna_Stringhe()

        ' Resource keys are "String" plus an offset added to X_Lang_Value. Str puts a leading
        ' space before positive numbers and Trim removes it, so offset 268 with X_Lang_Value 0
        ' gives the key "String268".
        Me.Text = My.Resources.ResourceManager.GetString("String" & Trim(Str(268 + X_Lang_Value)))
        lbl_Titolo.Text = My.Resources.ResourceManager.GetString("String" & Trim(Str(268 + X_Lang_Value)))

        ' Two resource strings joined by a carriage return make a two-line notice. Tim_Close_Tick
        ' later replaces it with the countdown text.
        lbl_Avv_B.Text = My.Resources.ResourceManager.GetString("String" & Trim(Str(269 + X_Lang_Value))) & Chr(13) & My.Resources.ResourceManager.GetString("String" & Trim(Str(270 + X_Lang_Value)))
        Lbl_Ope_L.Text = My.Resources.ResourceManager.GetString("String" & Trim(Str(102 + X_Lang_Value)))
        Lbl_Ope_R.Text = My.Resources.ResourceManager.GetString("String" & Trim(Str(102 + X_Lang_Value)))
        Lbl_Name_Log.Text = My.Resources.ResourceManager.GetString("String" & Trim(Str(45 + X_Lang_Value)))
        Lbl_Des_L.Text = My.Resources.ResourceManager.GetString("String" & Trim(Str(193 + X_Lang_Value)))

        btn_fine.Text = My.Resources.ResourceManager.GetString("String" & Trim(Str(6 + X_Lang_Value)))
        btn_Clea.Text = My.Resources.ResourceManager.GetString("String" & Trim(Str(29 + X_Lang_Value)))
        Btn_Save.Text = My.Resources.ResourceManager.GetString("String" & Trim(Str(16 + X_Lang_Value)))
        Chb_Cart.Text = My.Resources.ResourceManager.GetString("String" & Trim(Str(194 + X_Lang_Value)))

        Cmb_Tip_Cl.Text = My.Resources.ResourceManager.GetString("String" & Trim(Str(48 + X_Lang_Value)))

    End Sub


    ''' <summary>
    ''' Each case writes its own slot of X_Sql and reads fields and labels at build time, so a
    ''' statement must be rebuilt after any value it uses changes. Cases with no body leave their
    ''' slot untouched.
    ''' </summary>
    Private Sub Crea_Sql(ByVal X_Sc As Integer)
        Select Case X_Sc
            Case 0
                ' Lbl_Id_L must hold whole-number text before this runs, because CInt throws on
                ' non-numeric text.
                X_Sql(0) = "SELECT * FROM ELEN_LOG WHERE ID_L = " & CInt(Lbl_Id_L.Text)
            Case 1
            Case 2

                ' X_Val is 0 and is never changed in this class, so only rows with LANG_VAL 0 are
                ' listed.
                X_Sql(2) = "SELECT * FROM TAB_CLASS_MODE WHERE LANG_VAL = " & X_Val

            Case 3
                X_Sql(3) = "SELECT * FROM TAB_CLASS_MODE WHERE LANG_VAL = " & X_Val & " AND MODE_CL = @MODE_CL"
            Case 4
            Case 5
                ' Builds a SET list of 18 columns. Each @P placeholder here has a matching index
                ' in Btn_Save_Click, which supplies the value from the same slot of X_Log_New.
                X_Sql(5) = "UPDATE ELEN_LOG SET "

                X_Sql(5) = X_Sql(5) & "LOG_NAME = @P0,"
                X_Sql(5) = X_Sql(5) & "CALL_RESP = @P4,"
                X_Sql(5) = X_Sql(5) & "OPER_RES = @P5,"
                X_Sql(5) = X_Sql(5) & "LOG_RES_GEN = @P6,"

                X_Sql(5) = X_Sql(5) & "LOG_CLASS_TIP = @P8,"
                X_Sql(5) = X_Sql(5) & "LOG_CLASS_DESC = @P9,"
                X_Sql(5) = X_Sql(5) & "LOG_CLASS_CODE = @P22,"
                X_Sql(5) = X_Sql(5) & "LOG_COUNTRY = @P10,"
                X_Sql(5) = X_Sql(5) & "NOTE_LOG = @P11,"
                X_Sql(5) = X_Sql(5) & "STAZ_SPEC = @P12,"
                X_Sql(5) = X_Sql(5) & "LOG_FLAG = @P14,"
                X_Sql(5) = X_Sql(5) & "LOG_CART = @P15,"
                X_Sql(5) = X_Sql(5) & "CHECK_LOG = @P16,"
                X_Sql(5) = X_Sql(5) & "BAND_PREF = @P17,"
                X_Sql(5) = X_Sql(5) & "MODE_PREF = @P18,"
                X_Sql(5) = X_Sql(5) & "EMAIL = @P19,"
                X_Sql(5) = X_Sql(5) & "LOCATOR_USE = @P20,"
                X_Sql(5) = X_Sql(5) & "EMAIL_RESP = @P21 "


                ' The WHERE clause reads Lbl_Id_L again, so the updated row is the one Carica_Dati
                ' loaded as long as the label has not changed.
                X_Sql(5) = X_Sql(5) & "WHERE ID_L = " & CInt(Lbl_Id_L.Text)

            Case 6
            Case 7
            Case 8
                ' Only bands whose ABI_BAND is 'Y' are offered, sorted by BANDA in descending
                ' order.
                X_Sql(8) = "SELECT * FROM TAB_BAND WHERE ABI_BAND = 'Y' ORDER BY BANDA DESC"
            Case 9
                ' The mode list is loaded at Load, before Carica_Dati reads X_Cod_Cl, so it is
                ' always the COD_CLASS '_' set.
                X_Sql(9) = "SELECT * FROM TAB_MODE WHERE COD_CLASS = '" & X_Cod_Cl & "' ORDER BY MODE DESC"
            Case 10
                ' X_Form_Num is fixed at 4, so this read and the update in case 11 always address
                ' the same row.
                X_Sql(10) = "SELECT * FROM POS_FORM "
                X_Sql(10) = X_Sql(10) & "WHERE NUM_FORM = " & X_Form_Num

            Case 11

                X_Sql(11) = "UPDATE POS_FORM SET "
                ' The position values go into the statement as integers, and FORM_NAME is
                ' refreshed from Me.Name on every close.
                X_Sql(11) = X_Sql(11) & "POS_X = " & X_Pos_Form_X & ", "
                X_Sql(11) = X_Sql(11) & "POS_Y = " & X_Pos_Form_Y & ", "
                X_Sql(11) = X_Sql(11) & "FORM_NAME = '" & Me.Name & "' "
                X_Sql(11) = X_Sql(11) & "WHERE NUM_FORM = " & X_Form_Num & " "

            Case 12
        End Select
    End Sub


#End Region

    Private Sub Carica_Cmb()
        Crea_Sql(2)
        ' The list is cleared before filling, so calling a loader again replaces its items instead
        ' of appending them.
        Cmb_Tip_Cl.Items.Clear()
        X_Cmd = New SqlCeCommand(X_Sql(2), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()
        Dim X_Read As SqlCeDataReader = X_Cmd.ExecuteReader()
        While X_Read.Read()
            Cmb_Tip_Cl.Items.Add(X_Read("MODE_CL").ToString)
        End While
    End Sub

    Private Sub Carica_Cmb_BA()
        Crea_Sql(8)
        cmb_Band.Items.Clear()
        X_Cmd = New SqlCeCommand(X_Sql(8), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()
        Dim X_Read As SqlCeDataReader = X_Cmd.ExecuteReader()
        While X_Read.Read()
            cmb_Band.Items.Add(X_Read("BANDA").ToString)
        End While
    End Sub

    Private Sub Carica_Cmb_Mo()
        Crea_Sql(9)
        cmb_Mod.Items.Clear()
        X_Cmd = New SqlCeCommand(X_Sql(9), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()
        Dim X_Read As SqlCeDataReader = X_Cmd.ExecuteReader()
        While X_Read.Read()
            cmb_Mod.Items.Add(X_Read("MODE").ToString)
        End While
    End Sub

    Private Sub Carica_Dati()
        ' Clearing every slot first means a missing row leaves every field empty instead of
        ' keeping values from an earlier load. Slot 7 and slots 23 to 25 are never read from the
        ' row.
        For X_J As Integer = 0 To 25
            X_Log_Old(X_J) = ""
        Next

        Crea_Sql(0)

        X_Cmd = New SqlCeCommand(X_Sql(0), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()
        Dim X_Read As SqlCeDataReader = X_Cmd.ExecuteReader()
        ' If several rows matched the ID, the values of the last row read would remain.
        While X_Read.Read()
            X_Log_Old(0) = X_Read("LOG_NAME").ToString
            X_Log_Old(1) = X_Read("CALL_LOG").ToString
            X_Log_Old(2) = X_Read("OPER_LOG").ToString
            X_Log_Old(3) = X_Read("LOG_GEN").ToString
            X_Log_Old(4) = X_Read("CALL_RESP").ToString
            X_Log_Old(5) = X_Read("OPER_RES").ToString
            X_Log_Old(6) = X_Read("LOG_RES_GEN").ToString

            X_Log_Old(8) = X_Read("LOG_CLASS_TIP").ToString
            X_Log_Old(9) = X_Read("LOG_CLASS_DESC").ToString
            X_Log_Old(10) = X_Read("LOG_COUNTRY").ToString
            X_Log_Old(11) = X_Read("NOTE_LOG").ToString
            X_Log_Old(12) = X_Read("STAZ_SPEC").ToString
            X_Log_Old(13) = X_Read("PROG_YN").ToString
            X_Log_Old(14) = X_Read("LOG_FLAG").ToString
            X_Log_Old(15) = X_Read("LOG_CART").ToString
            X_Log_Old(16) = X_Read("CHECK_LOG").ToString
            X_Log_Old(17) = X_Read("BAND_PREF").ToString
            X_Log_Old(18) = X_Read("MODE_PREF").ToString
            X_Log_Old(19) = X_Read("EMAIL").ToString
            X_Log_Old(20) = X_Read("LOCATOR_USE").ToString
            X_Log_Old(21) = X_Read("EMAIL_RESP").ToString
            X_Log_Old(22) = X_Read("LOG_CLASS_CODE").ToString
        End While
        ' Restores the class code from the record, so Assegna_New writes back the stored code
        ' unless a class is picked from the list.
        X_Cod_Cl = X_Log_Old(22)

        Assegna_Dati()

    End Sub

    ''' <summary>
    ''' Only slots 0 to 18 are copied here. Assegna_New rewrites every slot from 0 to 22 before any
    ''' comparison. A flag stored as anything other than "Y" loads unchecked and is saved back as
    ''' "N". For example, an empty LOG_CART becomes "N", which alone counts as a change.
    ''' </summary>
    Private Sub Assegna_Dati()
        For X_J As Integer = 0 To 18
            X_Log_New(X_J) = X_Log_Old(X_J)
        Next

        Lbl_Lo_Na.Text = X_Log_Old(0)
        Lbl_Call_L.Text = X_Log_Old(1)
        Lbl_Log_Ope.Text = X_Log_Old(2)
        Lbl_Log_Gen.Text = X_Log_Old(3)
        txt_Log_Cer.Text = X_Log_Old(4)
        Txt_Name_R.Text = X_Log_Old(5)
        Txt_Gen_R.Text = X_Log_Old(6)
        Cmb_Tip_Cl.Text = X_Log_Old(8)
        Lbl_Sect_Desc.Text = X_Log_Old(9)
        Cmb_Coun.Text = X_Log_Old(10)
        Txt_Not_L.Text = X_Log_Old(11)
        Lbl_Prg_yn.Text = X_Log_Old(13)
        Lbl_Cod_Fl.Text = X_Log_Old(14)

        If X_Log_Old(15) = "Y" Then
            Chb_Cart.Checked = True
        Else
            Chb_Cart.Checked = False
        End If
        If X_Log_Old(16) = "Y" Then
            Chb_Check.Checked = True
        Else
            Chb_Check.Checked = False
        End If

        cmb_Band.Text = X_Log_Old(17)
        cmb_Mod.Text = X_Log_Old(18)
        ' When the text differs, setting Txt_Sts raises Txt_Sts_TextChanged, which enables or
        ' disables the reply fields to match the stored value.
        Txt_Sts.Text = X_Log_Old(12)

        Txt_Ema.Text = X_Log_Old(19)
        Txt_Locat.Text = X_Log_Old(20)
        Txt_Ema_Re.Text = X_Log_Old(21)

    End Sub

    Private Sub Controllo_Errori()
        X_Error = False
        X_Err_Num = 0
    End Sub

    ''' <summary>
    ''' A save happens when any slot from 0 to 22 differs, and the comparison is case-sensitive. New
    ''' values are trimmed but old ones are not, so a stored "AB " against an edited "AB" counts as
    ''' a change.
    ''' </summary>
    Private Sub Controll_Save()

        X_Save = False

        For X_J As Integer = 0 To 22
            If Not X_Log_Old(X_J) = X_Log_New(X_J) Then
                X_Save = True
                Exit For
            End If
        Next

    End Sub

    Private Sub Assegna_New()
        ' Labels are captured as well, so slots 0 to 3, 9, 13 and 14 change only when other code
        ' rewrites those labels. For example, picking a class rewrites Lbl_Sect_Desc and
        ' Lbl_Prg_yn.
        X_Log_New(0) = Trim(Lbl_Lo_Na.Text)
        X_Log_New(1) = Trim(Lbl_Call_L.Text)
        X_Log_New(2) = Trim(Lbl_Log_Ope.Text)
        X_Log_New(3) = Trim(Lbl_Log_Gen.Text)
        X_Log_New(4) = Trim(txt_Log_Cer.Text)
        X_Log_New(5) = Trim(Txt_Name_R.Text)
        X_Log_New(6) = Trim(Txt_Gen_R.Text)
        X_Log_New(7) = Trim(Txt_Ema_Re.Text)
        X_Log_New(8) = Trim(Cmb_Tip_Cl.Text)
        X_Log_New(9) = Trim(Lbl_Sect_Desc.Text)
        X_Log_New(10) = Trim(Cmb_Coun.Text)
        X_Log_New(11) = Trim(Txt_Not_L.Text)
        X_Log_New(12) = Trim(Txt_Sts.Text)
        X_Log_New(13) = Trim(Lbl_Prg_yn.Text)
        X_Log_New(14) = Trim(Lbl_Cod_Fl.Text)

        ' Check boxes are stored as "Y" or "N" and never as empty.
        If Chb_Cart.Checked Then
            X_Log_New(15) = "Y"
        Else
            X_Log_New(15) = "N"
        End If
        If Chb_Check.Checked Then
            X_Log_New(16) = "Y"
        Else
            X_Log_New(16) = "N"
        End If

        X_Log_New(17) = Trim(cmb_Band.Text)
        X_Log_New(18) = Trim(cmb_Mod.Text)
        X_Log_New(19) = Trim(Txt_Ema.Text)
        X_Log_New(20) = Trim(Txt_Locat.Text)
        X_Log_New(22) = Trim(X_Cod_Cl)

        ' When Txt_Sts holds "N" and no reply address is typed, the main address is reused. For
        ' example, Txt_Sts "N", Txt_Ema "x" and an empty Txt_Ema_Re give slot 21 the value "x". In
        ' every other case, including "Y", slot 21 takes Txt_Ema_Re even when it is empty.
        If Txt_Sts.Text = "N" And Txt_Ema_Re.TextLength = 0 Then
            X_Log_New(21) = Trim(Txt_Ema.Text)
        Else
            X_Log_New(21) = Trim(Txt_Ema_Re.Text)
        End If


    End Sub

#End Region

    Private Sub txt_Log_Cer_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_Log_Cer.KeyPress
        ' Keys are uppercased first, so the range checks below see letters of either case as 65 to
        ' 90.
        e.KeyChar = UCase(e.KeyChar)
        Dim b As Short = Asc(e.KeyChar)
        ' Backspace passes only when there is text to delete.
        If b = 8 And txt_Log_Cer.TextLength > 0 Then
            e.KeyChar = Chr(b)
            Exit Sub
        End If
        ' Enter with five or more characters runs the find button's handler. With shorter text,
        ' Enter falls through and is discarded.
        If b = 13 And txt_Log_Cer.TextLength > 4 Then
            btn_Find_R_Click(sender, e)
            Exit Sub
        End If
        ' Only letters A to Z and digits 0 to 9 are kept. For example, "k" becomes "K" (75) and is
        ' kept, while "-" (45) is replaced by the null character and dropped.
        If b > 64 And b < 91 Then e.KeyChar = Chr(b) : Exit Sub
        If b > 47 And b < 58 Then e.KeyChar = Chr(b) : Exit Sub
        e.KeyChar = vbNullChar
    End Sub

    Private Sub txt_Log_Cer_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_Log_Cer.TextChanged

    End Sub

    Private Sub Txt_Name_R_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Name_R.KeyPress

    End Sub

    Private Sub Txt_Name_R_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_Name_R.TextChanged

    End Sub

    Private Sub Txt_Gen_R_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Gen_R.KeyPress

    End Sub

    Private Sub Txt_Gen_R_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_Gen_R.TextChanged

    End Sub

    Private Sub Txt_Ema_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Ema_Re.KeyPress

    End Sub

    Private Sub Txt_Ema_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_Ema_Re.TextChanged

    End Sub

    Private Sub Cmb_Coun_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cmb_Coun.KeyPress

    End Sub

    Private Sub Cmb_Coun_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb_Coun.SelectedIndexChanged

    End Sub

    Private Sub Txt_Sts_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Sts.KeyPress
        ' Uppercasing makes "y" and "n" count as Y (89) and N (78).
        e.KeyChar = UCase(e.KeyChar)
        Dim b As Short = Asc(e.KeyChar)
        ' Enter moves on to cmb_Mod only once a value is present.
        If b = 13 And Txt_Sts.TextLength > 0 Then cmb_Mod.Focus() : Exit Sub
        ' The box is cleared before the key goes through, so it always holds a single letter. With
        ' "Y" in the box, typing "n" leaves just "N". Every other key, backspace included, is
        ' discarded.
        If b = 89 Or b = 78 Then
            Txt_Sts.Text = ""
            e.KeyChar = Chr(b)
        Else
            e.KeyChar = vbNullChar
        End If

    End Sub

    Private Sub Txt_Sts_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_Sts.TextChanged
        ' "N" disables the three reply fields and the find button, turns the fields white and
        ' moves focus to Txt_Ema_Re. Any other text, including empty, re-enables them in khaki and
        ' focuses txt_Log_Cer.
        If Txt_Sts.Text = "N" Then
            txt_Log_Cer.Enabled = False
            Txt_Name_R.Enabled = False
            Txt_Gen_R.Enabled = False
            txt_Log_Cer.BackColor = Color.White
            Txt_Name_R.BackColor = Color.White
            Txt_Gen_R.BackColor = Color.White
            btn_Find_R.Enabled = False
            Txt_Ema_Re.Focus()
        Else
            txt_Log_Cer.Enabled = True
            Txt_Name_R.Enabled = True
            Txt_Gen_R.Enabled = True
            txt_Log_Cer.BackColor = Color.Khaki
            Txt_Name_R.BackColor = Color.Khaki
            Txt_Gen_R.BackColor = Color.Khaki
            btn_Find_R.Enabled = True
            txt_Log_Cer.Focus()
        End If


    End Sub

    Private Sub Txt_Not_L_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Not_L.KeyPress

    End Sub

    Private Sub Txt_Not_L_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_Not_L.TextChanged

    End Sub

    Private Sub Tim_Close_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tim_Close.Tick
        ' The count is shown before it is decremented, so starting from 10 the text reads 10, 9
        ' and so on down to 1.
        lbl_Avv_B.Text = My.Resources.ResourceManager.GetString("String" & Trim(Str(81 + X_Lang_Value))) & Chr(13) & My.Resources.ResourceManager.GetString("String" & Trim(Str(165 + X_Lang_Value))) & Str(X_Clos) & " " & My.Resources.ResourceManager.GetString("String" & Trim(Str(100 + X_Lang_Value)))
        X_Clos = X_Clos - 1
        ' On the tick that brings X_Clos to 0 (the tenth from the start value), the timer stops
        ' and btn_fine_Click closes the form through the X_Esci path, which also saves the
        ' position.
        If X_Clos = 0 Then
            Tim_Close.Enabled = False
            btn_fine_Click(sender, e)
        End If

    End Sub

    Private Sub Txt_Locat_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Locat.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        Dim b As Short = Asc(e.KeyChar)
        ' Enter moves on only when all six characters are present. Focus goes to txt_Log_Cer when
        ' the reply fields are enabled, otherwise to Txt_Ema_Re.
        If b = 13 And Txt_Locat.TextLength > 5 Then
            If txt_Log_Cer.Enabled Then
                txt_Log_Cer.Focus()
            Else
                Txt_Ema_Re.Focus()
            End If
            Exit Sub
        End If

        If b = 8 And Txt_Locat.TextLength > 0 Then
            e.KeyChar = Chr(b)
            Exit Sub
        End If

        ' The allowed character depends on the current length, not on the caret position: letters
        ' for the first two positions, digits for the next two and letters for the last two. So
        ' "AB12CD" is accepted one character at a time. At six or more characters, every key
        ' except backspace and Enter is dropped.
        Select Case Txt_Locat.TextLength
            Case 0, 1
                If b > 64 And b < 91 Then e.KeyChar = Chr(b) : Exit Sub
            Case 2, 3
                If b > 47 And b < 58 Then e.KeyChar = Chr(b) : Exit Sub
            Case 4, 5
                If b > 64 And b < 91 Then e.KeyChar = Chr(b) : Exit Sub
        End Select
        e.KeyChar = vbNullChar
    End Sub

    Private Sub Txt_Locat_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_Locat.TextChanged

    End Sub


    Private Sub Txt_Ema_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_Ema.TextChanged

    End Sub
End Class
