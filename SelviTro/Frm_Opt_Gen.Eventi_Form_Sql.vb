' Event handlers and helpers for the general-options form. On load it reads the saved position,
' settings and preferences, then fills the combo boxes and assigns images and strings to the
' controls. Every move of the form is copied into shared position fields, which the POS_FORM
' update built by Crea_Sql case 11 writes out. Crea_Sql puts SQL text into the slot of the X_Sql
' array chosen by its argument. Controllo_Save compares the edited preferences in X_New_Pref with
' the loaded ones in X_Pref_Us to decide whether an update is needed and which one. Closing is
' blocked unless X_Esci is set, and the form can paint a yellow-to-orange background.
Partial Public Class Frm_Opt_Gen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Salva_Pos runs first, while the form and X_Con_Dbg are still undisposed.
    ''' </summary>
    Private Sub Frm_Opt_Gen_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Salva_Pos()
        X_Con_Dbg.Dispose()
        Me.Dispose()
    End Sub

    Private Sub Frm_Opt_Gen_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Every close request, including the title-bar button, is cancelled unless X_Esci is
        ' already True, so the exit path must set that flag before calling Close.
        If Not X_Esci Then e.Cancel = True
    End Sub

    Private Sub Frm_Opt_Gen_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

    End Sub

    Private Sub Frm_Opt_Gen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Position, settings and preferences are read before Carica_Cmb, Assegna_Img and
        ' Assegna_Stringhe fill the controls.
        Legge_Pos()
        Legge_Impost()
        Legge_Prefer()
        Carica_Cmb()
        Assegna_Img()
        Assegna_Stringhe()
    End Sub

    Private Sub Frm_Opt_Gen_LocationChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
        ' Each move copies the new top-left corner into three pairs of shared fields; X_Pos_Form_X
        ' and X_Pos_Form_Y are the values used by Crea_Sql case 11.
        X_Pos_Form_X = Me.Location.X
        X_Pos_Form_Y = Me.Location.Y
        X_Form_Pos_X = X_Pos_Form_X
        X_Form_Pos_Y = X_Pos_Form_Y
        X_Agg_Pos_X = Me.Location.X
        X_Agg_Pos_Y = Me.Location.Y
    End Sub
    Private Sub Frm_Opt_Gen_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' The gradient is painted only when X_Color is True.
        If X_Color Then
            Dim Gradient As System.Drawing.Drawing2D.LinearGradientBrush

            ' Costruisce spazzolino-gradiente dall'alto al basso con le sfumature di colore
            Gradient = New System.Drawing.Drawing2D.LinearGradientBrush(New Point(0, 0), New Point(0, Me.Height), Color.Yellow, Color.Orange)

            'Riempe l'Area del Form con il gradiente
            e.Graphics.FillRectangle(Gradient, 0, 0, Me.Width, Me.Height)
            ' A new brush is created on every Paint event, so each one is disposed here.
            Gradient.Dispose()
        End If
    End Sub

    Private Sub Frm_Opt_Gen_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        ' Invalidating on resize forces a full repaint, so the gradient is redrawn against the new
        ' Height.
        Me.Invalidate()
    End Sub

    ''' <summary>
    ''' Writes only X_Sql(X_Sc) and leaves the other slots untouched; values with no matching case,
    ''' such as 1 or 4, leave the array as it was.
    ''' </summary>
    Private Sub Crea_Sql(ByVal X_Sc As Integer)
        Select Case X_Sc

            Case 0
                'Select di Impost_gen
                X_Sql(0) = "SELECT * FROM IMPOST_GEN"
            Case 1

            Case 2
                'Select Banda Abi
                X_Sql(2) = "SELECT * FROM TAB_BAND WHERE ABI_BAND = 'Y' ORDER BY BAND_MHZ"
            Case 3
                'Select Tab_Mode
                X_Sql(3) = "SELECT DISTINCT MODE FROM TAB_MODE WHERE ABI_GEN = 'Y' ORDER BY MODE"
            Case 5
                'Update Preferenze
                X_Sql(5) = "UPDATE IMPOST_GEN SET "
                ' X_Lang_Value goes in without quotes, so it must be numeric text. Each string
                ' value below has its single quotes doubled, so O'Hara becomes 'O''Hara'.
                X_Sql(5) = X_Sql(5) & "LANGUAGE_VALUE = " & X_Lang_Value & ","
                X_Sql(5) = X_Sql(5) & "CALL_SUGG = '" & Replace(X_New_Pref(7), "'", "''") & "',"
                X_Sql(5) = X_Sql(5) & "NAME_SUGG = '" & Replace(X_New_Pref(6), "'", "''") & "',"
                X_Sql(5) = X_Sql(5) & "SUGG_NOMI_SN = '" & Replace(X_New_Pref(6), "'", "''") & "',"
                X_Sql(5) = X_Sql(5) & "VEDI_QSO = '" & Replace(X_New_Pref(8), "'", "''") & "',"
                X_Sql(5) = X_Sql(5) & "BACK_AUTO = '" & Replace(X_New_Pref(10), "'", "''") & "',"
                X_Sql(5) = X_Sql(5) & "COLOR = '" & Replace(X_New_Pref(1), "'", "''") & "',"
                X_Sql(5) = X_Sql(5) & "MODE_PREF = '" & Replace(X_New_Pref(5), "'", "''") & "',"
                X_Sql(5) = X_Sql(5) & "BAND_PREF = '" & Replace(X_New_Pref(4), "'", "''") & "',"
                X_Sql(5) = X_Sql(5) & "RST_SSB = '" & Replace(X_New_Pref(2), "'", "''") & "',"
                X_Sql(5) = X_Sql(5) & "RST_DIG = '" & Replace(X_New_Pref(3), "'", "''") & "',"
                X_Sql(5) = X_Sql(5) & "AW_COMMENT = '" & Replace(X_New_Pref(9), "'", "''") & "' "

            Case 6
                'Update Preferenze 2
                X_Sql(6) = "UPDATE IMPOST_GEN SET "
                ' Uses X_New_Pref indices 11 to 24, except 19, which is the range that
                ' Controllo_Save marks with X_Sav_Num = 2.
                X_Sql(6) = X_Sql(6) & "USE_INTERN = '" & Replace(X_New_Pref(11), "'", "''") & "',"
                X_Sql(6) = X_Sql(6) & "QRZ_YN = '" & Replace(X_New_Pref(12), "'", "''") & "',"
                X_Sql(6) = X_Sql(6) & "QRZ_LOGIN = '" & Replace(X_New_Pref(13), "'", "''") & "',"
                X_Sql(6) = X_Sql(6) & "QRZ_PWD = '" & Replace(X_New_Pref(14), "'", "''") & "',"
                X_Sql(6) = X_Sql(6) & "HAMQTH_YN = '" & Replace(X_New_Pref(15), "'", "''") & "',"
                X_Sql(6) = X_Sql(6) & "HAMQTH_LOGIN = '" & Replace(X_New_Pref(16), "'", "''") & "',"
                X_Sql(6) = X_Sql(6) & "HAMQTH_PWD = '" & Replace(X_New_Pref(17), "'", "''") & "',"
                X_Sql(6) = X_Sql(6) & "PER_BACK = '" & Replace(X_New_Pref(18), "'", "''") & "',"
                X_Sql(6) = X_Sql(6) & "PER_DOWN = '" & Replace(X_New_Pref(22), "'", "''") & "',"
                X_Sql(6) = X_Sql(6) & "PER_EXP = '" & Replace(X_New_Pref(21), "'", "''") & "',"
                X_Sql(6) = X_Sql(6) & "PER_LOG = '" & Replace(X_New_Pref(20), "'", "''") & "',"
                X_Sql(6) = X_Sql(6) & "SUGG_CA_IN = '" & Replace(X_New_Pref(23), "'", "''") & "',"
                X_Sql(6) = X_Sql(6) & "SUGG_NA_IN = '" & Replace(X_New_Pref(24), "'", "''") & "' "

            Case 10
                'Select POS_FORM
                X_Sql(10) = "SELECT * FROM POS_FORM "
                ' X_Form_Num is concatenated without quotes, so NUM_FORM is matched as a number.
                X_Sql(10) = X_Sql(10) & "WHERE NUM_FORM = " & X_Form_Num

            Case 11
                'Update POS_FORM
                X_Sql(11) = "UPDATE POS_FORM SET "
                X_Sql(11) = X_Sql(11) & "POS_X = " & X_Pos_Form_X & ", "
                X_Sql(11) = X_Sql(11) & "POS_Y = " & X_Pos_Form_Y & ", "
                ' FORM_NAME is written from the form's Name on each update, alongside the
                ' coordinates captured by LocationChanged.
                X_Sql(11) = X_Sql(11) & "FORM_NAME = '" & Me.Name & "' "
                X_Sql(11) = X_Sql(11) & "WHERE NUM_FORM = " & X_Form_Num & " "

        End Select
    End Sub

    ''' <summary>
    ''' Compares the two arrays index by index. The first difference sets X_Save to True, with
    ''' X_Sav_Num = 1 for indices 0 to 10 or 2 for indices 11 to 24. If nothing differs, neither
    ''' field is changed.
    ''' </summary>
    Private Sub Controllo_Save()
        For X1 = 0 To 10
            If X_New_Pref(X1) <> X_Pref_Us(X1) Then
                X_Save = True
                X_Sav_Num = 1
                ' Leaving the whole Sub here means indices 11 to 24 are not checked once a change
                ' is found in 0 to 10. For example, changes at 3 and 15 give X_Sav_Num = 1.
                Exit Sub
            End If
        Next

        For X1 = 11 To 24
            If X_New_Pref(X1) <> X_Pref_Us(X1) Then
                X_Save = True
                X_Sav_Num = 2
                Exit For
            End If
        Next
    End Sub

    Private Sub Assegna_Img()
        ' Some buttons share one resource image: Btn_M01 to Btn_M03 use one, and Btn_C01 to
        ' Btn_C04 use another.
        Btn_Exit.Image = My.Resources.Resources.Exit_07
        Btn_Save.Image = My.Resources.Resources.Save_01
        Btn_Clear.Image = My.Resources.Resources.del_01
        Btn_M01.Image = My.Resources.Resources.Scrivi_02
        Btn_M02.Image = My.Resources.Resources.Scrivi_02
        Btn_M03.Image = My.Resources.Resources.Scrivi_02
        Btn_M04.Image = My.Resources.Resources.Scrivi_122
        Btn_C01.Image = My.Resources.Resources.Agg_02
        Btn_C02.Image = My.Resources.Resources.Agg_02
        Btn_C03.Image = My.Resources.Resources.Agg_02
        Btn_C04.Image = My.Resources.Resources.Agg_02
        Pic_Vis_H.Image = My.Resources.Resources.Occhio_04
        Pic_Vis_Q.Image = My.Resources.Resources.Occhio_04
    End Sub

End Class
