' Filters keystrokes for the note text box and the MHz combo box of Frm_Log_Att, and handles a
' menu item and a one-shot timer. Txt_Note_TextChanged stores the last character of the note in
' the shared field X_Last_Char. Txt_Note_KeyPress reads that field on the next keystroke and
' refuses a symbol that repeats it or that follows a character Control_Char flags. Keys are
' uppercased first, and any key not explicitly allowed is replaced by Chr(0). Enter moves focus
' onward, from the note to btn_Sav and from the combo to Txt_Qrg_K, while the timer disables
' itself and clears the form through btn_Clea_Click with X_Vedi_Qso set to False.
Partial Public Class Frm_Log_Att
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Uppercases the key, then tests it against a chain of cases that each end in Exit Sub, so the
    ''' first matching case decides. A key that matches none reaches the end and is replaced by
    ''' Chr(0). Allowed symbols are compared with X_Last_Char, which is the last character of the
    ''' whole text as kept by Txt_Note_TextChanged, not the character before the caret.
    ''' </summary>
    Private Sub Txt_Note_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Note.KeyPress
        ' UCase runs before any test, so lowercase letters, including accented ones such as ì, are
        ' tested and inserted as their capitals.
        e.KeyChar = UCase(e.KeyChar)
        Dim X_Tast As Int16 = Asc(e.KeyChar)
        ' Backspace passes through unchanged only when there is text. In an empty box it matches
        ' no later case and is blanked at the end.
        If X_Tast = 8 And Txt_Note.TextLength > 0 Then       'Backspace 
            X_Tast = 0
            Exit Sub
        End If
        ' Enter moves focus to the save button once the note has at least two characters. With
        ' fewer, code 13 matches nothing below and is blanked at the end.
        If X_Tast = 13 And Txt_Note.TextLength > 1 Then
            X_Tast = 0
            btn_Sav.Focus()
            Exit Sub
        End If
        ' Each punctuation block below follows the same rule. With a non-empty note, the key is
        ' refused when it equals the last character (for example a second space typed after "AB ")
        ' or when Control_Char returns True for the last character, and it is accepted otherwise.
        ' In an empty note these symbols skip their block and are blanked at the end.
        If X_Tast = 32 And Txt_Note.TextLength > 0 Then
            If X_Tast = Asc(X_Last_Char) Then
                X_Tast = 0
            Else
                If Control_Char(Asc(X_Last_Char)) Then      'Carattere speciale disabilitato
                    X_Tast = 0
                End If
            End If
            e.KeyChar = Chr(X_Tast)
            Exit Sub
        End If

        If X_Tast = 33 And Txt_Note.TextLength > 0 Then       '!
            If X_Tast = Asc(X_Last_Char) Then
                X_Tast = 0
            Else
                If Control_Char(Asc(X_Last_Char)) Then     'Carattere speciale disabilitato
                    X_Tast = 0
                End If
            End If
            e.KeyChar = Chr(X_Tast)
            Exit Sub
        End If
        If X_Tast = 35 And Txt_Note.TextLength > 0 Then       '#
            If X_Tast = Asc(X_Last_Char) Then
                X_Tast = 0
            Else
                If Control_Char(Asc(X_Last_Char)) Then     'Carattere speciale disabilitato
                    X_Tast = 0
                End If
            End If
            e.KeyChar = Chr(X_Tast)
            Exit Sub
        End If
        If X_Tast = 36 And Txt_Note.TextLength > 0 Then       '$
            If X_Tast = Asc(X_Last_Char) Then
                X_Tast = 0
            Else
                If Control_Char(Asc(X_Last_Char)) Then     'Carattere speciale disabilitato
                    X_Tast = 0
                End If
            End If
            e.KeyChar = Chr(X_Tast)
            Exit Sub
        End If
        If X_Tast = 38 And Txt_Note.TextLength > 0 Then       '&
            If X_Tast = Asc(X_Last_Char) Then
                X_Tast = 0
            Else
                If Control_Char(Asc(X_Last_Char)) Then     'Carattere speciale disabilitato
                    X_Tast = 0
                End If
            End If
            e.KeyChar = Chr(X_Tast)
            Exit Sub
        End If
        If X_Tast = 39 And Txt_Note.TextLength > 0 Then       ''
            If X_Tast = Asc(X_Last_Char) Then
                X_Tast = 0
            Else
                If Control_Char(Asc(X_Last_Char)) Then     'Carattere speciale disabilitato
                    X_Tast = 0
                End If
            End If
            e.KeyChar = Chr(X_Tast)
            Exit Sub
        End If
        If X_Tast = 41 And Txt_Note.TextLength > 0 Then       ')
            If X_Tast = Asc(X_Last_Char) Then
                X_Tast = 0
            Else
                If Control_Char(Asc(X_Last_Char)) Then     'Carattere speciale disabilitato
                    X_Tast = 0
                End If
            End If
            e.KeyChar = Chr(X_Tast)
            Exit Sub
        End If
        If X_Tast = 42 And Txt_Note.TextLength > 0 Then       '*
            If X_Tast = Asc(X_Last_Char) Then
                X_Tast = 0
            Else
                If Control_Char(Asc(X_Last_Char)) Then     'Carattere speciale disabilitato
                    X_Tast = 0
                End If
            End If
            e.KeyChar = Chr(X_Tast)
            Exit Sub
        End If
        If X_Tast = 43 And Txt_Note.TextLength > 0 Then       '+
            If X_Tast = Asc(X_Last_Char) Then
                X_Tast = 0
            Else
                If Control_Char(Asc(X_Last_Char)) Then     'Carattere speciale disabilitato
                    X_Tast = 0
                End If
            End If
            e.KeyChar = Chr(X_Tast)
            Exit Sub
        End If
        If X_Tast = 44 And Txt_Note.TextLength > 0 Then       ','
            If X_Tast = Asc(X_Last_Char) Then
                X_Tast = 0
            Else
                If Control_Char(Asc(X_Last_Char)) Then     'Carattere speciale disabilitato
                    X_Tast = 0
                End If
            End If
            e.KeyChar = Chr(X_Tast)
            Exit Sub
        End If
        If X_Tast = 45 And Txt_Note.TextLength > 0 Then       '-
            If X_Tast = Asc(X_Last_Char) Then
                X_Tast = 0
            Else
                If Control_Char(Asc(X_Last_Char)) Then     'Carattere speciale disabilitato
                    X_Tast = 0
                End If
            End If
            e.KeyChar = Chr(X_Tast)
            Exit Sub
        End If
        If X_Tast = 46 And Txt_Note.TextLength > 0 Then       '.
            If X_Tast = Asc(X_Last_Char) Then
                X_Tast = 0
            Else
                If Control_Char(Asc(X_Last_Char)) Then     'Carattere speciale disabilitato
                    X_Tast = 0
                End If
            End If
            e.KeyChar = Chr(X_Tast)
            Exit Sub
        End If
        If X_Tast = 47 And Txt_Note.TextLength > 0 Then       '/
            If X_Tast = Asc(X_Last_Char) Then
                X_Tast = 0
            Else
                If Control_Char(Asc(X_Last_Char)) Then     'Carattere speciale disabilitato
                    X_Tast = 0
                End If
            End If
            e.KeyChar = Chr(X_Tast)
            Exit Sub
        End If
        ' '8' follows the symbol rule when text exists, so "88" cannot be typed. In an empty note
        ' it falls through to the digit range and is accepted.
        If X_Tast = 56 And Txt_Note.TextLength > 0 Then       '8
            If X_Tast = Asc(X_Last_Char) Then
                X_Tast = 0
            Else
                If Control_Char(Asc(X_Last_Char)) Then     'Carattere speciale disabilitato
                    X_Tast = 0
                End If
            End If
            e.KeyChar = Chr(X_Tast)
            Exit Sub
        End If
        If X_Tast = 58 And Txt_Note.TextLength > 0 Then       ':
            If X_Tast = Asc(X_Last_Char) Then
                X_Tast = 0
            Else
                If Control_Char(Asc(X_Last_Char)) Then     'Carattere speciale disabilitato
                    X_Tast = 0
                End If
            End If
            e.KeyChar = Chr(X_Tast)
            Exit Sub
        End If

        ' Unlike the neighbouring blocks, this guard compares the key with the last character
        ' instead of testing the length. A repeated ';' skips the block and is blanked at the end.
        ' A first ';' enters the block even in an empty note, where Control_Char applied to
        ' X_Last_Char decides.
        If X_Tast = 59 And X_Tast <> Asc(X_Last_Char)  Then ';
            If X_Tast = Asc(X_Last_Char) Then
                X_Tast = 0
            Else
                If Control_Char(Asc(X_Last_Char)) Then     'Carattere speciale disabilitato
                    X_Tast = 0
                End If
            End If
            e.KeyChar = Chr(X_Tast)
            Exit Sub
        End If
        If X_Tast = 60 And Txt_Note.TextLength > 0 Then       '<
            If X_Tast = Asc(X_Last_Char) Then
                X_Tast = 0
            Else
                If Control_Char(Asc(X_Last_Char)) Then     'Carattere speciale disabilitato
                    X_Tast = 0
                End If
            End If
            e.KeyChar = Chr(X_Tast)
            Exit Sub
        End If
        If X_Tast = 62 And Txt_Note.TextLength > 0 Then       '>
            If X_Tast = Asc(X_Last_Char) Then
                X_Tast = 0
            Else
                If Control_Char(Asc(X_Last_Char)) Then     'Carattere speciale disabilitato
                    X_Tast = 0
                End If
            End If
            e.KeyChar = Chr(X_Tast)
            Exit Sub
        End If
        ' This uses the same guard as ';'. A repeated '?' is blanked at the end, and otherwise
        ' Control_Char applied to the last character decides.
        If X_Tast = 63 And X_Tast <> Asc(X_Last_Char)  Then '?
            If X_Tast = Asc(X_Last_Char) Then
                X_Tast = 0
            Else
                If Control_Char(Asc(X_Last_Char)) Then     'Carattere speciale disabilitato
                    X_Tast = 0
                End If
            End If
            e.KeyChar = Chr(X_Tast)
            Exit Sub
        End If
        If X_Tast = 64 And Txt_Note.TextLength > 0 Then       '@
            If X_Tast = Asc(X_Last_Char) Then
                X_Tast = 0
            Else
                If Control_Char(Asc(X_Last_Char)) Then     'Carattere speciale disabilitato
                    X_Tast = 0
                End If
            End If
            e.KeyChar = Chr(X_Tast)
            Exit Sub
        End If
        ' 'E' is the only letter held to the symbol rule, so "EE" is refused. In an empty note it
        ' is accepted by the A..Z range below.
        If X_Tast = 69 And Txt_Note.TextLength > 0 Then       'E maiuscola
            If X_Tast = Asc(X_Last_Char) Then
                X_Tast = 0
            Else
                If Control_Char(Asc(X_Last_Char)) Then     'Carattere speciale disabilitato
                    X_Tast = 0
                End If
            End If
            e.KeyChar = Chr(X_Tast)
            Exit Sub
        End If
        If X_Tast = 95 And Txt_Note.TextLength > 0 Then       '_
            If X_Tast = Asc(X_Last_Char) Then
                X_Tast = 0
            Else
                If Control_Char(Asc(X_Last_Char)) Then     'Carattere speciale disabilitato
                    X_Tast = 0
                End If
            End If
            e.KeyChar = Chr(X_Tast)
            Exit Sub
        End If
        ' Accented capitals are accepted unless they repeat the last character, in which case they
        ' fall through to the final blanking. Control_Char is not consulted for them.
        If X_Tast = 204 And X_Tast <> Asc(X_Last_Char)  Then 'Ì Maiuscola accentata 
            e.KeyChar = Chr(X_Tast)
            Exit Sub
        End If
        If X_Tast = 217 And X_Tast <> Asc(X_Last_Char)  Then 'Ù Maiuscola accentata
            e.KeyChar = Chr(X_Tast)
            Exit Sub
        End If

        If X_Tast = 192 And X_Tast <> Asc(X_Last_Char)  Then 'À Maiuscola accentata
            e.KeyChar = Chr(X_Tast)
            Exit Sub
        End If
        If X_Tast = 210 And X_Tast <> Asc(X_Last_Char)  Then 'Ò Maiuscola accentata 
            e.KeyChar = Chr(X_Tast)
            Exit Sub
        End If
        If X_Tast = 200 And X_Tast <> Asc(X_Last_Char)  Then 'È Maiuscola accentata
            e.KeyChar = Chr(X_Tast)
            Exit Sub
        End If
        If X_Tast = 201 And X_Tast <> Asc(X_Last_Char)  Then 'É Maiuscola accentata
            e.KeyChar = Chr(X_Tast)
            Exit Sub
        End If
        If X_Tast = 199 And X_Tast <> Asc(X_Last_Char)  Then 'Ç Maiuscola accentata
            e.KeyChar = Chr(X_Tast)
            Exit Sub
        End If

        ' Digits other than 8 are accepted with no repeat check, so "00" can be typed.
        If X_Tast > 47 And X_Tast < 58 Then                  '0..9 
            e.KeyChar = Chr(X_Tast)
            Exit Sub
        End If

        If X_Tast > 64 And X_Tast < 91 Then           'A..Z Maiuscole
            e.KeyChar = Chr(X_Tast)
            Exit Sub
        End If
        ' Every key not accepted above ends here as Chr(0), including punctuation outside the list
        ' and control keys.
        X_Tast = 0
        e.KeyChar = Chr(X_Tast)
    End Sub
    Private Sub Txt_Note_LostFocus(sender As Object, e As EventArgs) Handles Txt_Note.LostFocus
    End Sub

    ''' <summary>
    ''' Keeps X_Last_Char in step with the text so that the next KeyPress can compare against it.
    ''' </summary>
    Private Sub Txt_Note_TextChanged(sender As Object, e As EventArgs) Handles Txt_Note.TextChanged
        ' While the box is read-only, text changes leave X_Last_Char untouched, so it keeps the
        ' value from the last editable text.
        If Txt_Note.ReadOnly Then Exit Sub
        Dim X_Pos As Integer
        X_Pos = (Txt_Note.TextLength) - 1
        ' An empty note stores "0" rather than an empty string, so Asc(X_Last_Char) in the
        ' KeyPress handler has a character to read.
        If X_Pos < 0 Then
            X_Last_Char = "0"
            Exit Sub
        End If
        ' For example, the text "AB." has length 3, so X_Pos is 2 and X_Last_Char becomes ".".
        X_Last_Char = Txt_Note.Text.Substring(X_Pos, 1)


    End Sub
    ''' <summary>
    ''' Enter moves focus to Txt_Qrg_K. Every other key is replaced by Chr(0), so typing cannot
    ''' change the combo text and values come only from selection.
    ''' </summary>
    Private Sub Cmb_Mhz_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Cmb_Mhz.KeyPress
        e.KeyChar = UCase(e.KeyChar)
        Dim X_Tast As Int16 = Asc(e.KeyChar)
        If X_Tast = 13 Then
            X_Tast = 0
            Txt_Qrg_K.Focus()
            Exit Sub
        End If
        X_Tast = 0
        e.KeyChar = Chr(X_Tast)
        Exit Sub
    End Sub
    Private Sub Cmb_Mhz_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb_Mhz.SelectedIndexChanged
    End Sub
    Private Sub Tsm_Agg_Click(sender As Object, e As EventArgs) Handles Tsm_Agg.Click
        ' Opens Frm_Auto_Agg modally, so this form waits until that one is closed.
        Frm_Auto_Agg.ShowDialog()
    End Sub
    ''' <summary>
    ''' Disabling the timer first makes each tick one-shot, so the clear runs once each time the
    ''' timer is enabled.
    ''' </summary>
    Private Sub Tim_Log_W_Tick(sender As Object, e As EventArgs) Handles Tim_Log_W.Tick
        Tim_Log_W.Enabled = False
        ' The flag is cleared before the clear runs, so btn_Clea_Click and anything it triggers
        ' see X_Vedi_Qso as False.
        X_Vedi_Qso = False          'Non elabora
        ' Calls the button's handler directly and passes the timer as the sender.
        btn_Clea_Click(sender, e)
    End Sub
    Private Sub Txt_Locat_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_Locat.KeyPress

    End Sub
    Private Sub Txt_Locat_TextChanged(sender As Object, e As EventArgs) Handles Txt_Locat.TextChanged

    End Sub
End Class
