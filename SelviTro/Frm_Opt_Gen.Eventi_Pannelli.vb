' Handles the events of the general options form: switching among three preference panels, picking
' four folders, choosing a language, turning two online lookup services on and off, and filtering
' keys typed into two short code boxes. X_Pan_Vis records which panel the panel buttons last
' showed, and Btn_Clear reads it to decide what to restore. Choices go into X_New_Pref slots and
' shared flags, while X_Pref_Us keeps the stored values that the cancel and default buttons copy
' back into the labels. X_Lang_Value is an offset in steps of 1000 that picks both the flag image
' and the numbered resource strings used for messages.
Imports System.Data.SqlServerCe
Imports Ionic.Zip

Partial Public Class Frm_Opt_Gen
    Inherits System.Windows.Forms.Form

    Private Sub Btn_Clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Clear.Click

        ' Restores only the panel currently shown; any X_Pan_Vis value other than 1, 2 or 3 does
        ' nothing.
        Select Case X_Pan_Vis
            Case 1
                Assegna_Old_Pref_1()
            Case 2
                Assegna_Old_Pref_2()
            Case 3
                ' Each cancel handler puts back its label from X_Pref_Us and swaps its cancel
                ' button for the pick button, so all four folders return to their stored values.
                Btn_C01_Click(sender, e)
                Btn_C02_Click(sender, e)
                Btn_C03_Click(sender, e)
                Btn_C04_Click(sender, e)
                Btn_C01.Visible = False
                Btn_C02.Visible = False
                Btn_C03.Visible = False
                Btn_C04.Visible = False
                Btn_M01.Visible = True
                Btn_M02.Visible = True
                Btn_M03.Visible = True
                Btn_M04.Visible = True
        End Select
    End Sub

    ''' <summary>
    ''' Keeps one panel visible with its button painted Lime, and sets X_Pan_Vis to match so
    ''' Btn_Clear restores the right panel.
    ''' </summary>
    Public Sub Btn_Pan1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Pan1.Click

        Pan_Pref_1.Visible = True
        Pan_Pref_2.Visible = False
        Pan_Pref_3.Visible = False
        Btn_Pan1.BackColor = Color.Lime
        Btn_Pan2.BackColor = Color.White
        Btn_Pan3.BackColor = Color.White
        X_Pan_Vis = 1

    End Sub

    Public Sub Btn_Pan2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Pan2.Click

        Pan_Pref_1.Visible = False
        Pan_Pref_2.Visible = True
        Pan_Pref_3.Visible = False
        Btn_Pan1.BackColor = Color.White
        Btn_Pan2.BackColor = Color.Lime
        Btn_Pan3.BackColor = Color.White
        X_Pan_Vis = 2

    End Sub

    Public Sub Btn_Pan3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Pan3.Click

        Pan_Pref_1.Visible = False
        Pan_Pref_2.Visible = False
        Pan_Pref_3.Visible = True
        Btn_Pan1.BackColor = Color.White
        Btn_Pan2.BackColor = Color.White
        Btn_Pan3.BackColor = Color.Lime
        X_Pan_Vis = 3

    End Sub

    ''' <summary>
    ''' The cancel button is shown before the dialog opens, so the pair is already swapped once a
    ''' folder is chosen. On OK the path gets a trailing backslash in both the label and
    ''' X_New_Pref(20); on cancel Btn_C01_Click undoes the swap. The other three pairs follow the
    ''' same pattern with slots 18 (B), 22 (D) and 21 (Ei).
    ''' </summary>
    Private Sub Btn_M01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_M01.Click

        Btn_C01.Visible = True
        Btn_M01.Visible = False
        If Fdb_Gen.ShowDialog = DialogResult.OK Then
            Lbl_Dir_L.Text = Fdb_Gen.SelectedPath & "\"
            X_New_Pref(20) = Fdb_Gen.SelectedPath & "\"
        Else
            Btn_C01_Click(sender, e)
        End If
    End Sub

    Private Sub Btn_M02_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_M02.Click

        Btn_C02.Visible = True
        Btn_M02.Visible = False
        If Fdb_Gen.ShowDialog = DialogResult.OK Then
            Lbl_Dir_B.Text = Fdb_Gen.SelectedPath & "\"
            X_New_Pref(18) = Fdb_Gen.SelectedPath & "\"
        Else
            Btn_C02_Click(sender, e)
        End If
    End Sub

    Private Sub Btn_M03_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_M03.Click

        Btn_C03.Visible = True
        Btn_M03.Visible = False
        If Fdb_Gen.ShowDialog = DialogResult.OK Then
            Lbl_Dir_D.Text = Fdb_Gen.SelectedPath & "\"
            X_New_Pref(22) = Fdb_Gen.SelectedPath & "\"
        Else
            Btn_C03_Click(sender, e)
        End If
    End Sub

    Private Sub Btn_M04_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_M04.Click

        Btn_C04.Visible = True
        Btn_M04.Visible = False
        If Fdb_Gen.ShowDialog = DialogResult.OK Then
            Lbl_Dir_Ei.Text = Fdb_Gen.SelectedPath & "\"
            X_New_Pref(21) = Fdb_Gen.SelectedPath & "\"
        Else
            Btn_C04_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Swaps the buttons back and shows the stored path X_Pref_Us(20) again; X_New_Pref(20) itself
    ''' is not changed here.
    ''' </summary>
    Private Sub Btn_C01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_C01.Click

        Btn_C01.Visible = False
        Btn_M01.Visible = True
        Lbl_Dir_L.Text = X_Pref_Us(20)

    End Sub

    Private Sub Btn_C02_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_C02.Click

        Btn_C02.Visible = False
        Btn_M02.Visible = True
        Lbl_Dir_B.Text = X_Pref_Us(18)

    End Sub

    Private Sub Btn_C03_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_C03.Click

        Btn_C03.Visible = False
        Btn_M03.Visible = True
        Lbl_Dir_D.Text = X_Pref_Us(22)

    End Sub

    Private Sub Btn_C04_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_C04.Click

        Btn_C04.Visible = False
        Btn_M04.Visible = True
        Lbl_Dir_Ei.Text = X_Pref_Us(21)

    End Sub

    Private Sub Assegna_Flag()

        ' Picks the flag image from the language offset; a value other than the five listed
        ' multiples of 1000 leaves the current image in place.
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

    Private Sub Txt_Pref_D_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Pref_D.KeyPress

    End Sub
    ''' <summary>
    ''' Same pattern as Txt_Pref_F below: each edit updates a trimmed X_New_Pref slot.
    ''' </summary>
    Private Sub Txt_Pref_D_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_Pref_D.TextChanged

        ' Written trimmed into X_New_Pref on every change; X_Pref_Us keeps the stored value that
        ' Controllo_Save compares with.
        X_New_Pref(3) = Trim(Txt_Pref_D.Text)

    End Sub

    Private Sub Txt_Pref_F_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Pref_F.KeyPress

    End Sub
    Private Sub Txt_Pref_F_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_Pref_F.TextChanged

        ' Slot 2 receives the trimmed text, as slot 3 does for Txt_Pref_D.
        X_New_Pref(2) = Trim(Txt_Pref_F.Text)

    End Sub

    Private Sub cmb_Ban_P_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmb_Ban_P.KeyPress

    End Sub

    Private Sub cmb_Ban_P_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_Ban_P.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' X_Int_Use is the master switch for online lookups; turning it off disables both service
    ''' boxes and all their fields.
    ''' </summary>
    Private Sub Chb_Int_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chb_Int.CheckedChanged

        If Chb_Int.Checked Then
            Chb_Qrz_YN.Enabled = True
            Chb_Ham_YN.Enabled = True
            X_Int_Use = True
        Else
            Chb_Qrz_YN.Enabled = False
            Chb_Ham_YN.Enabled = False
            ' Unchecking a service box that was checked also runs its CheckedChanged handler,
            ' which sets X_Qrz_Use or X_Ham_Use to False.
            Chb_Qrz_YN.Checked = False
            Chb_Ham_YN.Checked = False
            txt_Qr_Login.Enabled = False
            txt_Qr_Pwd.Enabled = False
            txt_Hamq_Login.Enabled = False
            txt_Hamq_Pwd.Enabled = False
            Pic_Vis_Q.Enabled = False
            Pic_Vis_H.Enabled = False
            Btn_Test_Q.Enabled = False
            Btn_Test_H.Enabled = False
            X_Int_Use = False
        End If
    End Sub

    Private Sub Chb_Qrz_YN_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chb_Qrz_YN.CheckedChanged

        ' Enables the login, password, reveal and test controls only while the box is checked, and
        ' mirrors the state in X_Qrz_Use.
        If Chb_Qrz_YN.Checked Then
            txt_Qr_Login.Enabled = True
            txt_Qr_Pwd.Enabled = True
            Pic_Vis_Q.Enabled = True
            Btn_Test_Q.Enabled = True
            X_Qrz_Use = True
        Else
            Chb_Qrz_YN.Checked = False
            txt_Qr_Login.Enabled = False
            txt_Qr_Pwd.Enabled = False
            Pic_Vis_Q.Enabled = False
            Btn_Test_Q.Enabled = False
            X_Qrz_Use = False
        End If

    End Sub

    Private Sub Chb_Ham_YN_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chb_Ham_YN.CheckedChanged

        If Chb_Ham_YN.Checked Then
            txt_Hamq_Login.Enabled = True
            txt_Hamq_Pwd.Enabled = True
            Pic_Vis_H.Enabled = True
            Btn_Test_H.Enabled = True
            X_Ham_Use = True
        Else
            Chb_Ham_YN.Checked = False
            txt_Hamq_Login.Enabled = False
            txt_Hamq_Pwd.Enabled = False
            Pic_Vis_H.Enabled = False
            Btn_Test_H.Enabled = False
            X_Ham_Use = False
        End If

    End Sub

    Private Sub Pic_Vis_Q_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pic_Vis_Q.Click

    End Sub
    Private Sub Pic_Vis_H_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pic_Vis_H.Click

    End Sub
    ''' <summary>
    ''' Clears any earlier warning, loads the service URL from X_Imp_Data(10) and starts a fresh
    ''' DataSet before testing the login.
    ''' </summary>
    Private Sub Btn_Test_Q_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Test_Q.Click

        lbl_Opt_Avv.Text = ""

        X_Q_Url = X_Imp_Data(10)
        QRZ_Data = New DataSet("Q_Data")

        ' When a session is already online the button turns Lime without calling Login_Qrz again.
        If X_Qrz_is_Online Then
            Btn_Test_Q.BackColor = Color.Lime
            Exit Sub
        End If

        Login_Qrz()
        If Not X_Qrz_is_Online Then
            lbl_Opt_Avv.ForeColor = Color.Red
            ' The message number is the base 70 plus the language offset, so with X_Lang_Value
            ' 1000 the key is "String1070"; Trim removes the leading space that Str puts before
            ' positive numbers.
            lbl_Opt_Avv.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(70 + X_Lang_Value)))
            Exit Sub
        End If
        ' X_Qrz_Sc is set to the current X_Time_Code only after a successful login.
        X_Qrz_Sc = X_Time_Code
        Btn_Test_Q.BackColor = Color.Lime
    End Sub

    ''' <summary>
    ''' Same flow as the QRZ test, using X_Imp_Data(11), Login_HamQ and message base 119, so with
    ''' X_Lang_Value 4000 the key is "String4119". lbl_Opt_Avv is not cleared first here.
    ''' </summary>
    Private Sub Btn_Test_H_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Test_H.Click

        X_H_Url = X_Imp_Data(11)
        HAMQ_Data = New DataSet("H_Data")

        If X_HamQ_is_Online Then
            Btn_Test_H.BackColor = Color.Lime
            Exit Sub
        End If

        Login_HamQ()
        If Not X_HamQ_is_Online Then
            lbl_Opt_Avv.ForeColor = Color.Red
            lbl_Opt_Avv.Text = My.Resources.ResourceManager.GetString("String" & Trim(Str(119 + X_Lang_Value)))
            Exit Sub
        End If
        X_Ham_Sc = X_Time_Code
        Btn_Test_H.BackColor = Color.Lime
    End Sub

    ''' <summary>
    ''' Shows the password in plain text only while the mouse button is held on the picture; MouseUp
    ''' masks it again with '#'.
    ''' </summary>
    Private Sub Pic_Vis_Q_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Pic_Vis_Q.MouseDown

        txt_Qr_Pwd.PasswordChar = ""

    End Sub
    Private Sub Pic_Vis_Q_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Pic_Vis_Q.MouseUp

        txt_Qr_Pwd.PasswordChar = "#"

    End Sub

    Private Sub Pic_Vis_H_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Pic_Vis_H.MouseDown

        txt_Hamq_Pwd.PasswordChar = ""

    End Sub
    Private Sub Pic_Vis_H_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Pic_Vis_H.MouseUp

        txt_Hamq_Pwd.PasswordChar = "#"

    End Sub

    ''' <summary>
    ''' CheckedChanged fires for the button being cleared as well as the one being checked, so the
    ''' If makes only the newly checked button set the offset and reload the flag and strings.
    ''' Offsets: Ita 0, Eng 1000, Fra 2000, Esp 3000, Ted 4000.
    ''' </summary>
    Private Sub Rdb_Ita_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rdb_Ita.CheckedChanged

        If Rdb_Ita.Checked Then
            X_Lang_Value = 0
            Assegna_Flag()
            Assegna_Stringhe()
        End If

    End Sub

    Private Sub Rdb_Ted_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rdb_Ted.CheckedChanged

        If Rdb_Ted.Checked Then
            X_Lang_Value = 4000
            Assegna_Flag()
            Assegna_Stringhe()
        End If

    End Sub

    Private Sub Rdb_Esp_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rdb_Esp.CheckedChanged

        If Rdb_Esp.Checked Then
            X_Lang_Value = 3000
            Assegna_Flag()
            Assegna_Stringhe()
        End If

    End Sub

    Private Sub Rdb_Fra_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rdb_Fra.CheckedChanged

        If Rdb_Fra.Checked Then
            X_Lang_Value = 2000
            Assegna_Flag()
            Assegna_Stringhe()
        End If

    End Sub

    Private Sub Rdb_Eng_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rdb_Eng.CheckedChanged

        If Rdb_Eng.Checked Then
            X_Lang_Value = 1000
            Assegna_Flag()
            Assegna_Stringhe()
        End If

    End Sub

    ''' <summary>
    ''' Refresh redraws the form right away after the shared X_Color flag changes.
    ''' </summary>
    Private Sub chk_Color_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_Color.CheckedChanged

        If chk_Color.Checked Then
            X_Color = True
        Else
            X_Color = False
        End If
        Me.Refresh()

    End Sub

    ''' <summary>
    ''' Puts all four folder pairs back in pick mode with the stored paths in the labels, then
    ''' raises X_Save.
    ''' </summary>
    Sub Btn_Def_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Def.Click

        Btn_C01.Visible = False
        Btn_C02.Visible = False
        Btn_C03.Visible = False
        Btn_C04.Visible = False
        Btn_M01.Visible = True
        Btn_M02.Visible = True
        Btn_M03.Visible = True
        Btn_M04.Visible = True
        Lbl_Dir_L.Text = X_Pref_Us(20)
        Lbl_Dir_B.Text = X_Pref_Us(18)
        Lbl_Dir_D.Text = X_Pref_Us(22)
        Lbl_Dir_Ei.Text = X_Pref_Us(21)
        X_Save = True
    End Sub

    ''' <summary>
    ''' Accepts up to three characters, each a letter A-Z or a digit 0-9, with letters turned to
    ''' upper case first.
    ''' </summary>
    Private Sub Txt_Ca_In_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Ca_In.KeyPress

        Dim X_Numb As Short

        e.KeyChar = UCase(e.KeyChar)
        X_Numb = Asc(e.KeyChar)

        ' A backspace with text present passes through unchanged; zeroing X_Numb does not touch
        ' e.KeyChar. A backspace on an empty box falls to the Else branch and is dropped.
        If X_Numb = 8 And Txt_Ca_In.TextLength > 0 Then
            X_Numb = 0
        ElseIf X_Numb = 13 And Txt_Ca_In.TextLength > 1 Then
            X_Numb = 0
            Txt_No_In.Focus()
        Else
            ' TextLength does not count a selection, so once three characters are present every
            ' new letter or digit is refused even if it would replace selected text. Example: "AB"
            ' plus 'c' gives "ABC", but "AB1" plus 'x' is refused.
            If Txt_Ca_In.TextLength < 3 Then
                If X_Numb > 64 And X_Numb < 91 Then
                    e.KeyChar = Chr(X_Numb)
                    Exit Sub
                ElseIf X_Numb > 47 And X_Numb < 58 Then
                    e.KeyChar = Chr(X_Numb)
                    Exit Sub
                End If
            End If
            ' Setting KeyChar to Chr(0) keeps the TextBox from inserting the key.
            X_Numb = 0
            e.KeyChar = Chr(X_Numb)
        End If

    End Sub
    Private Sub Txt_Ca_In_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_Ca_In.TextChanged

    End Sub

    ''' <summary>
    ''' Letters only, up to three, upper-cased; digits and other characters are refused.
    ''' </summary>
    Private Sub Txt_No_In_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_No_In.KeyPress

        Dim X_Numb As Short

        e.KeyChar = UCase(e.KeyChar)
        X_Numb = Asc(e.KeyChar)
        ' Letters are tested before the backspace and Enter checks, so an accepted letter leaves
        ' the handler at once.
        If Txt_No_In.TextLength < 3 Then
            If X_Numb > 64 And X_Numb < 91 Then
                e.KeyChar = Chr(X_Numb)
                Exit Sub
            End If
        End If
        If X_Numb = 8 And Txt_No_In.TextLength > 0 Then
            X_Numb = 0
        ElseIf X_Numb = 13 And Txt_No_In.TextLength > 0 Then
            X_Numb = 0
            Me.SelectNextControl(Txt_No_In, True, True, True, True)
        Else
            X_Numb = 0
            e.KeyChar = Chr(X_Numb)
        End If

    End Sub
    Private Sub Txt_No_In_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_No_In.TextChanged

    End Sub

    Private Sub txt_Comm_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_Comm.KeyPress

    End Sub

    Private Sub txt_Comm_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_Comm.TextChanged

    End Sub

    Private Sub txt_Qr_Login_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_Qr_Login.KeyPress

    End Sub
    Private Sub txt_Qr_Login_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_Qr_Login.TextChanged

        ' Trim turns the length into a string, so this works out as TextLength > 0. Clearing the
        ' box leaves X_Qrz_User holding the last non-empty text; the three fields below behave the
        ' same way.
        If Trim(txt_Qr_Login.TextLength) > 0 Then
            X_Qrz_User = txt_Qr_Login.Text
        End If

    End Sub

    Private Sub txt_Qr_Pwd_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_Qr_Pwd.KeyPress

    End Sub
    Private Sub txt_Qr_Pwd_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_Qr_Pwd.TextChanged

        If Trim(txt_Qr_Pwd.TextLength) > 0 Then
            X_Qrz_Pwd = txt_Qr_Pwd.Text
        End If

    End Sub

    Private Sub txt_Hamq_Login_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_Hamq_Login.KeyPress

    End Sub
    Private Sub txt_Hamq_Login_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_Hamq_Login.TextChanged

        If Trim(txt_Hamq_Login.TextLength) > 0 Then
            X_HamQ_User = txt_Hamq_Login.Text
        End If

    End Sub

    Private Sub txt_Hamq_Pwd_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_Hamq_Pwd.KeyPress

    End Sub
    Private Sub txt_Hamq_Pwd_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_Hamq_Pwd.TextChanged

        If Trim(txt_Hamq_Pwd.TextLength) > 0 Then
            X_HamQ_Pwd = txt_Hamq_Pwd.Text
        End If

    End Sub

    Private Sub cmb_Mod_P_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmb_Mod_P.KeyPress

    End Sub

    Private Sub cmb_Mod_P_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_Mod_P.SelectedIndexChanged

    End Sub
End Class
