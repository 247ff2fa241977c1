' Shows and edits the user preferences kept in a SQL Server Compact database, and shares them with
' the rest of the program through shared variables such as X_Pref_Us, X_Lang_Value and X_Color. On
' load, Legge_Prefer reads IMPOST_GEN into X_Pref_Us, sets the radio buttons and check boxes, and
' copies the values into X_New_Pref. Images are then assigned, and Legge_Pos moves the window to
' the position stored in POS_FORM. Crea_Sql writes each query into the X_Sql slot matching its
' number, and the callers run it on the single connection X_Con_Dbg. The check box and radio
' handlers write straight into the shared flags, and the form closes only after X_Esci has been
' set.
Imports System.Data.SqlServerCe
Public Class Frm_Pref
    ''' <summary>
    ''' One connection serves every query on this form. Each caller opens it only when it is closed,
    ''' and FormClosed disposes it.
    ''' </summary>
    Dim X_Con_Dbg As New SqlCeConnection("Data Source=|DataDirectory|\Sysarex_Att.sdf;Password=YOUR_DB_PASSWORD")
    ''' <summary>
    ''' Close guard. FormClosing cancels every close while this is False, so the title-bar button
    ''' and Alt+F4 do nothing until Btn_Exit_Click sets it.
    ''' </summary>
    Dim X_Esci As Boolean = False
    ''' <summary>
    ''' X_Pos_Form_X and X_Pos_Form_Y hold the window position read from POS_FORM and written back
    ''' to it.
    ''' </summary>
    Dim X_Pos_Form_X As Integer
    Dim X_Pos_Form_Y As Integer
    Dim X_Form_Pos_X As Integer
    Dim X_Form_Pos_Y As Integer
    ''' <summary>
    ''' Key of this form's row in POS_FORM. Crea_Sql cases 10 and 11 filter on it.
    ''' </summary>
    Dim X_Form_Num As Integer = 3
    Dim X_Cmd As SqlCeCommand
    ''' <summary>
    ''' Working copy of the preferences, with indices 0 to 15, filled element by element at the end
    ''' of Legge_Prefer.
    ''' </summary>
    Dim X_New_Pref(15) As String

    Private Sub Frm_Pref_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        X_Con_Dbg.Dispose()
        Me.Dispose()
    End Sub

    Private Sub Frm_Pref_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If X_Esci = False Then
            e.Cancel = True
        End If
    End Sub

    Private Sub Frm_Pref_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
    End Sub

    Private Sub Frm_Pref_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Legge_Prefer()
        Call Assegna_Img()
        Call Assegna_Stringhe()
        Call Legge_Pos()
    End Sub

    Private Sub Frm_Pref_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged

    End Sub

    ''' <summary>
    ''' When X_Color is on, fills the whole form with a vertical gradient from yellow at the top to
    ''' orange at the bottom. Otherwise the default background stays.
    ''' </summary>
    Private Sub Frm_Pref_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        If X_Color = True Then
            Dim X_Col_Uno As Color = Color.Yellow
            Dim X_Col_Due As Color = Color.Orange
            Dim X_Linear_Grad_Brush As New Drawing2D.LinearGradientBrush(New Point(0, 0), New Point(0, Me.Height), X_Col_Uno, X_Col_Due)
            e.Graphics.FillRectangle(X_Linear_Grad_Brush, 0, 0, Me.Width, Me.Height)
            X_Linear_Grad_Brush.Dispose()
        End If
    End Sub

    Private Sub Frm_Pref_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.SizeChanged
        ' The gradient is stretched to Me.Height, so a resize must trigger a full repaint, or the
        ' old gradient would remain.
        Me.Invalidate()
    End Sub

    ''' <summary>
    ''' Writes the SQL for the given number into X_Sql at the same index. Cases 1 and 2, and any
    ''' number not listed, leave X_Sql untouched. For example, X_Form_Num 3 at position 120,80 gives
    ''' case 11 as "UPDATE POS_FORM SET POS_X = 120, POS_Y = 80 WHERE NUM_FORM = 3 ".
    ''' </summary>
    Private Sub Crea_Sql(ByVal X_Sc As Integer)
        Select Case X_Sc
            Case 0
                X_Sql(0) = "SELECT * FROM IMPOST_GEN"
            Case 1
            Case 2
            Case 10
                X_Sql(10) = "SELECT * FROM POS_FORM "
                X_Sql(10) += "WHERE NUM_FORM = " & X_Form_Num
            Case 11
                X_Sql(11) = "UPDATE POS_FORM SET "
                X_Sql(11) += "POS_X = " & X_Pos_Form_X & ", "
                X_Sql(11) += "POS_Y = " & X_Pos_Form_Y & " "
                X_Sql(11) += "WHERE NUM_FORM = " & X_Form_Num & " "
        End Select
    End Sub

    Private Sub Assegna_Img()
        Pic_Flag_Qso.Image = My.Resources.Resources._248
        Btn_Exit.Image = My.Resources.Resources.Exit_07
        Btn_Clear.Image = My.Resources.Resources.del_01
        Btn_Save.Image = My.Resources.Resources.Save_01
    End Sub

    ''' <summary>
    ''' Picks the flag image for the language code. A code other than 0, 1000, 2000, 3000 or 4000
    ''' keeps the current image.
    ''' </summary>
    Private Sub Assegna_Flag()
        Select Case X_Lang_Value
            Case 0
                Pic_Flag_Att.Image = My.Resources.Resources._248
            Case 1000
                Pic_Flag_Att.Image = My.Resources.Resources._223
            Case 2000
                Pic_Flag_Att.Image = My.Resources.Resources._227
            Case 3000
                Pic_Flag_Att.Image = My.Resources.Resources._281
            Case 4000
                Pic_Flag_Att.Image = My.Resources.Resources._209
        End Select
    End Sub

    Private Sub Assegna_Stringhe()
    End Sub

    Private Sub Legge_Pos()
        Dim X_Read As SqlCeDataReader
        Dim X_Ok_Query As Boolean = True

        Call Crea_Sql(10)
        X_Cmd = New SqlCeCommand(X_Sql(10), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        X_Read = X_Cmd.ExecuteReader

        ' If several rows match, the last one wins. If none match, the fields keep their earlier
        ' values, which are 0 on first load, so the form moves to 0,0.
        While X_Read.Read
            ' A DBNull becomes an empty string through ToString, and converting that to Integer
            ' throws.
            X_Pos_Form_X = CType(X_Read.Item("POS_X").ToString, Integer)
            X_Pos_Form_Y = CType(X_Read.Item("POS_Y").ToString, Integer)
        End While
        X_Read.Close()

        Me.Location = New Point(X_Pos_Form_X, X_Pos_Form_Y)
    End Sub

    ''' <summary>
    ''' Stores the current X_Pos_Form_X and X_Pos_Form_Y in this form's POS_FORM row. The connection
    ''' is left open afterwards.
    ''' </summary>
    Private Sub Salva_Pos()
        Call Crea_Sql(11)
        X_Cmd = New SqlCeCommand(X_Sql(11), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        X_Cmd.ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' Reads every IMPOST_GEN row, and the last row read wins. A flag counts as on only when its
    ''' text is exactly "Y", so an empty or any other value means off.
    ''' </summary>
    Private Sub Legge_Prefer()
        Dim X_Read As SqlCeDataReader
        Dim X_Pref_Idx As Integer

        Call Crea_Sql(0)
        X_Cmd = New SqlCeCommand(X_Sql(0), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        X_Read = X_Cmd.ExecuteReader
        While X_Read.Read
            X_Pref_Us(0) = CType(X_Read.Item("LANGUAGE_VALUE").ToString, String)
            X_Pref_Us(1) = CType(X_Read.Item("COLOR").ToString, String)
            X_Pref_Us(2) = CType(X_Read.Item("RST_SSB").ToString, String)
            X_Pref_Us(3) = CType(X_Read.Item("RST_DIG").ToString, String)
            X_Pref_Us(4) = CType(X_Read.Item("BAND_PREF").ToString, String)
            X_Pref_Us(5) = CType(X_Read.Item("MODE_PREF").ToString, String)
            X_Pref_Us(6) = CType(X_Read.Item("SUGG_NOMI_SN").ToString, String)
            X_Pref_Us(7) = CType(X_Read.Item("CALL_SUGG").ToString, String)
            X_Pref_Us(8) = CType(X_Read.Item("VEDI_QSO").ToString, String)
            X_Pref_Us(9) = CType(X_Read.Item("AW_COMMENT").ToString, String)
            X_Pref_Us(10) = CType(X_Read.Item("BACK_AUTO").ToString, String)
        End While
        X_Read.Close()

        ' CInt throws if LANGUAGE_VALUE is empty or not numeric.
        X_Lang_Value = CInt(X_Pref_Us(0))
        ' Setting Checked raises that button's CheckedChanged handler only when the state changes.
        ' Assegna_Flag is called again below so the flag is also right when the button was already
        ' checked.
        Select Case X_Lang_Value
            Case 0
                Rdb_Ita.Checked = True
            Case 1000
                Rdb_Eng.Checked = True
            Case 2000
                Rdb_Fra.Checked = True
            Case 3000
                Rdb_Esp.Checked = True
            Case 4000
                Rdb_Ted.Checked = True
        End Select
        Call Assegna_Flag()
        ' Setting chk_Color.Checked fires chk_Color_CheckedChanged, which repaints only if the
        ' state actually changed.
        If X_Pref_Us(1) = "Y" Then
            X_Color = True
            chk_Color.Checked = True
        Else
            X_Color = False
            chk_Color.Checked = False
        End If
        If X_Pref_Us(6) = "Y" Then
            X_Sugg_Ope = True
            chk_Nomi_El.Checked = True
        Else
            X_Sugg_Ope = False
            chk_Nomi_El.Checked = False
        End If
        If X_Pref_Us(7) = "Y" Then
            X_Sugg_Call = True
            Chk_Call.Checked = True
        Else
            X_Sugg_Call = False
            Chk_Call.Checked = False
        End If
        If X_Pref_Us(8) = "Y" Then
            X_View_Qso = True
            Chk_Qso.Checked = True
        Else
            X_View_Qso = False
            Chk_Qso.Checked = False
        End If
        If X_Pref_Us(10) = "Y" Then
            X_Back_Auto = True
            Chk_Back.Checked = True
        Else
            X_Back_Auto = False
            Chk_Back.Checked = False
        End If
        ' X_Pref_Us must have at least 16 elements. Indices 11 to 15 are not read above, so they
        ' copy whatever X_Pref_Us already held.
        For X_Pref_Idx = 0 To 15
            X_New_Pref(X_Pref_Idx) = X_Pref_Us(X_Pref_Idx)
        Next
    End Sub

    Private Sub Salva_Pref()
    End Sub

    ''' <summary>
    ''' Resets the shared X_Error and X_Err_Num. Btn_Save_Click tests X_Error right after this call.
    ''' </summary>
    Private Sub Control_Err()
        X_Error = False
        X_Err_Num = 0
    End Sub

    Private Sub Btn_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Exit.Click
        X_Esci = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Routing the close through Btn_Exit_Click sets X_Esci, so FormClosing lets the close go
    ''' through. X_Backup is set before that.
    ''' </summary>
    Private Sub Btn_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Save.Click
        Call Control_Err()
        If X_Error = True Then
            Exit Sub
        End If
        Call Salva_Pref()
        X_Backup = True
        Call Btn_Exit_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Reloads from the database. Because the handlers wrote changes straight into the shared
    ''' flags, this also undoes them in memory, not only on screen.
    ''' </summary>
    Private Sub Btn_Clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Clear.Click
        Call Legge_Prefer()
    End Sub

    ''' <summary>
    ''' CheckedChanged fires both for the button that loses the check and the one that gains it. The
    ''' Checked test lets only the newly selected button act. Language codes step by 1000 from 0.
    ''' </summary>
    Private Sub Rdb_Ita_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rdb_Ita.CheckedChanged
        If Rdb_Ita.Checked = True Then
            X_Lang_Value = 0
            Call Assegna_Flag()
            Call Assegna_Stringhe()
        End If
    End Sub

    Private Sub Rdb_Eng_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rdb_Eng.CheckedChanged
        If Rdb_Eng.Checked = True Then
            X_Lang_Value = 1000
            Call Assegna_Flag()
            Call Assegna_Stringhe()
        End If
    End Sub

    Private Sub Rdb_Fra_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rdb_Fra.CheckedChanged
        If Rdb_Fra.Checked = True Then
            X_Lang_Value = 2000
            Call Assegna_Flag()
            Call Assegna_Stringhe()
        End If
    End Sub

    Private Sub Rdb_Esp_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rdb_Esp.CheckedChanged
        If Rdb_Esp.Checked = True Then
            X_Lang_Value = 3000
            Call Assegna_Flag()
            Call Assegna_Stringhe()
        End If
    End Sub

    Private Sub Rdb_Ted_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rdb_Ted.CheckedChanged
        If Rdb_Ted.Checked = True Then
            X_Lang_Value = 4000
            Call Assegna_Flag()
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the box into the shared flag at once, so other forms reading X_Sugg_Call see the
    ''' change before any save.
    ''' </summary>
    Private Sub Chk_Call_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_Call.CheckedChanged
        If Chk_Call.Checked = True Then
            X_Sugg_Call = True
        Else
            X_Sugg_Call = False
        End If
    End Sub

    ''' <summary>
    ''' Refresh repaints at once, so the gradient appears or disappears as soon as the box is
    ''' toggled.
    ''' </summary>
    Private Sub chk_Color_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_Color.CheckedChanged
        If chk_Color.Checked = True Then
            X_Color = True
            Me.Refresh()
        Else
            X_Color = False
            Me.Refresh()
        End If
    End Sub

    Private Sub Chk_Qso_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_Qso.CheckedChanged
        If Chk_Qso.Checked = True Then
            X_View_Qso = True
        Else
            X_View_Qso = False
        End If
    End Sub

    Private Sub chk_Nomi_El_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_Nomi_El.CheckedChanged
        If chk_Nomi_El.Checked = True Then
            X_Sugg_Ope = True
        Else
            X_Sugg_Ope = False
        End If
    End Sub

    ''' <summary>
    ''' Like the other check boxes, this writes the shared flag immediately; Btn_Clear_Click
    ''' restores it from the database.
    ''' </summary>
    Private Sub Chk_Back_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_Back.CheckedChanged
        If Chk_Back.Checked = True Then
            X_Back_Auto = True
        Else
            X_Back_Auto = False
        End If
    End Sub

    Private Sub cmb_Ban_P_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_Ban_P.SelectedIndexChanged

    End Sub
End Class
