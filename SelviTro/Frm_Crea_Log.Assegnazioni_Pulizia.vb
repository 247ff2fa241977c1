' Sets the log-creation form's captions from localized resource strings, builds the record array
' X_New_Log from the form's controls, and handles the exit and clear buttons. The form has two
' parallel sets of controls, one with "At" names and one with "Hu" names. X_Log_Tipe 1 selects the
' "At" set and 0 selects the "Hu" set; for 2, each routine here does nothing type-specific. State
' is shared through the X_ variables, such as X_Lang_Value, X_Log_Tipe, X_New_Log and the X_Cod_
' codes. Clearing ends by calling Assegna_Stringhe, so every caption is written again after a
' reset.
Imports System.Data.SqlServerCe



Partial Public Class Frm_Crea_Log
    Inherits System.Windows.Forms.Form

#Region "Assegna Stringhe su Label e Form"
    ''' <summary>
    ''' Each caption is looked up under the key "String" plus a base number plus X_Lang_Value. With
    ''' X_Lang_Value 0 and base 44 the key is "String44". Trim(Str(...)) is needed because Str puts
    ''' a leading space before non-negative numbers, which would otherwise give "String 44".
    ''' </summary>
    Private Sub Assegna_Stringhe()
        Dim A_Mess As String

        ' A_Mess joins four messages: the first two on one line separated by a space, then one
        ' more on each of the next two lines. The same text is assigned to both lbl_Avv_At and
        ' lbl_Avv_Hu further down.
        A_Mess = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(188 + X_Lang_Value))) + " " +
                 My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(195 + X_Lang_Value))) + Environment.NewLine +
                 My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(189 + X_Lang_Value))) + Environment.NewLine +
                 My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(190 + X_Lang_Value)))

        ' The form title and btn_Esci share base 6, so they always show the same text.
        Me.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(6 + X_Lang_Value)))

        ' The two radio buttons use bases 44 and 208, and the section titles below reuse these
        ' bases after base 187.
        Rdb_Att.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(44 + X_Lang_Value)))
        Rdb_Hun.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(208 + X_Lang_Value)))

        Lbl_Tit_Sc.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(187 + X_Lang_Value)))


        btn_Esci.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(6 + X_Lang_Value)))
        btn_Crea.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(16 + X_Lang_Value)))

        btn_Clear.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(29 + X_Lang_Value)))
        btn_Modif.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(73 + X_Lang_Value)))
        Btn_Ind.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(115 + X_Lang_Value)))

        lbl_Call_L.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(74 + X_Lang_Value)))
        ' Lbl_Nsp0 starts with the same base 74 text as lbl_Call_L and appends the base 285 text
        ' after a space.
        Lbl_Nsp0.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(74 + X_Lang_Value))) + " " +
                        My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(285 + X_Lang_Value)))

        lbl_Avv_Ini.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(284 + X_Lang_Value)))

        lbl_Tit_At.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(187 + X_Lang_Value))) + " " + My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(44 + X_Lang_Value)))

        Lbl_Res_At.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(192 + X_Lang_Value)))

        Lbl_Res_Ope_At.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(102 + X_Lang_Value)))

        Lbl_No_Lo.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(191 + X_Lang_Value)))
        Lbl_Ope_Log.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(102 + X_Lang_Value)))
        ' Lbl_T_Lo and Lbl_Sec_Hu are both built from bases 219 and 117 joined by a space.
        Lbl_T_Lo.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(219 + X_Lang_Value))) + " " + My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(117 + X_Lang_Value)))
        Lbl_Des_L.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(193 + X_Lang_Value)))
        Lbl_Pref_At.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(264 + X_Lang_Value)))

        lbl_Avv_At.Text = A_Mess

        Btn_Camb_At.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(271 + X_Lang_Value)))
        Btn_Mod_R_At.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(277 + X_Lang_Value)))

        Chb_Cart_At.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(194 + X_Lang_Value)))


        ' The "Hu" section mirrors the "At" section, using the same base numbers for the matching
        ' labels.
        Lbl_Tit_Hu.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(187 + X_Lang_Value))) + " " + My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(208 + X_Lang_Value)))
        lbl_Avv_Hu.Text = A_Mess
        Lbl_Res_Log_Hu.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(192 + X_Lang_Value)))
        Lbl_Ope_Res_Hu.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(102 + X_Lang_Value)))

        Btn_Camb_Hu.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(271 + X_Lang_Value)))
        Btn_Mod_R_Hu.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(277 + X_Lang_Value)))

        Lbl_Name_Lat.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(191 + X_Lang_Value)))
        Lbl_Ope_Hu.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(102 + X_Lang_Value)))

        Lbl_Sec_Hu.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(219 + X_Lang_Value))) + " " + My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(117 + X_Lang_Value)))

        Lbl_Sec_Des_Hu.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(193 + X_Lang_Value)))
        Lbl_Pref_Hu.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(264 + X_Lang_Value)))

        Chb_Cart_Hu.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(194 + X_Lang_Value)))

    End Sub
#End Region

#Region "Assegna new"
    ''' <summary>
    ''' Slots 0 to 35 of X_New_Log are first reset to empty strings, so the array needs an upper
    ''' bound of at least 35. Slots 0 to 32 are then filled from the controls of the active log
    ''' type. Slots 33 to 35 always stay empty, and for X_Log_Tipe 2 or any other value the whole
    ''' record stays empty.
    ''' </summary>
    Private Sub Assegna_New()
        Dim index As Integer

        For index = 0 To 35

            X_New_Log(index) = ""

        Next

        ' Both branches use the same slot layout and differ only in which controls they read.
        ' Constants go in slot 0 "Y", 10 "1", 11 "0" and 25 "N". The X_Cod_ codes, X_Str and
        ' X_Log_Us entries fill slots 15 to 19, 23 and 27.
        Select Case X_Log_Tipe

            Case 0
                X_New_Log(0) = "Y"
                ' Slots 1 and 6 come from txt_Find_L and Lbl_Log_Num in both branches.
                X_New_Log(1) = Trim(txt_Find_L.Text)
                X_New_Log(2) = Trim(Txt_Find_R_Hu.Text)
                X_New_Log(3) = Trim(Lbl_Log_Ope_H.Text)
                X_New_Log(4) = Trim(Lbl_Op_Re_Hu.Text)
                ' Slot 5 stores the type number as text, for example "0" here, because Trim drops
                ' the leading space that Str adds.
                X_New_Log(5) = Trim(Str(X_Log_Tipe))
                X_New_Log(6) = Trim(Lbl_Log_Num.Text)
                X_New_Log(7) = Trim(Str(X_Year))
                X_New_Log(8) = X_Cart_Diff_Log
                X_New_Log(9) = Trim(Lbl_Gen_Lh.Text)
                X_New_Log(10) = "1"
                X_New_Log(11) = "0"
                X_New_Log(12) = Trim(Cmb_Tip_Clh.Text)
                X_New_Log(13) = Trim(Lbl_Sect_Desc_H.Text)
                X_New_Log(14) = Trim(Lbl_Lo_Nh.Text)
                ' Slots 8, 15 and 26 are stored untrimmed, while slot 19 trims X_Log_Us(8).
                X_New_Log(15) = X_Log_Us(7)
                X_New_Log(16) = Trim(X_Cod_Po)
                X_New_Log(17) = Trim(X_Cod_Ba)
                X_New_Log(18) = Trim(X_Str)
                X_New_Log(19) = Trim(X_Log_Us(8))
                ' In this branch, slots 20 and 21 read Lbl_Cod_Fl and Lbl_Prg_yn, the same
                ' controls used by case 1.
                X_New_Log(20) = Trim(Lbl_Cod_Fl.Text)
                X_New_Log(21) = Trim(Lbl_Prg_yn.Text)
                X_New_Log(22) = Trim(Lbl_Gen_Re_Hu.Text)
                X_New_Log(23) = Trim(X_Cod_Pr)
                X_New_Log(24) = Trim(Lbl_Sp_Iq_Hu.Text)
                X_New_Log(25) = "N"
                X_New_Log(26) = X_Ceck_Log
                X_New_Log(27) = Trim(X_Cod_Cl)
                X_New_Log(28) = Trim(cmb_Band_Hu.Text)
                X_New_Log(29) = Trim(cmb_Mod_Hu.Text)
                X_New_Log(30) = Trim(Lbl_Ema_Hu.Text)
                X_New_Log(31) = Trim(Txt_Loc_St_Hu.Text)
                X_New_Log(32) = Trim(Lbl_Ema_Re_Hu.Text)

            Case 1

                X_New_Log(0) = "Y"
                X_New_Log(1) = Trim(txt_Find_L.Text)
                X_New_Log(2) = Trim(Txt_Find_R_At.Text)
                X_New_Log(3) = Trim(Lbl_Log_Ope.Text)
                X_New_Log(4) = Trim(Lbl_Op_Re_At.Text)
                X_New_Log(5) = Trim(Str(X_Log_Tipe))
                X_New_Log(6) = Trim(Lbl_Log_Num.Text)
                X_New_Log(7) = Trim(Str(X_Year))
                X_New_Log(8) = X_Cart_Diff_Log
                X_New_Log(9) = Trim(Lbl_Gen_La.Text)
                X_New_Log(10) = "1"
                X_New_Log(11) = "0"
                X_New_Log(12) = Trim(Cmb_Tip_Cl.Text)
                X_New_Log(13) = Trim(Lbl_Sect_Desc.Text)
                X_New_Log(14) = Trim(Lbl_Lo_Na.Text)
                X_New_Log(15) = X_Log_Us(7)
                X_New_Log(16) = Trim(X_Cod_Po)
                X_New_Log(17) = Trim(X_Cod_Ba)
                X_New_Log(18) = Trim(X_Str)
                X_New_Log(19) = Trim(X_Log_Us(8))
                X_New_Log(20) = Trim(Lbl_Cod_Fl.Text)
                X_New_Log(21) = Trim(Lbl_Prg_yn.Text)
                X_New_Log(22) = Trim(Lbl_Gen_Re_At.Text)
                X_New_Log(23) = Trim(X_Cod_Pr)
                X_New_Log(24) = Trim(Lbl_Sp_Iq_At.Text)
                X_New_Log(25) = "N"
                X_New_Log(26) = X_Ceck_Log
                X_New_Log(27) = Trim(X_Cod_Cl)
                X_New_Log(28) = Trim(cmb_Band.Text)
                X_New_Log(29) = Trim(cmb_Mod.Text)
                X_New_Log(30) = Trim(Lbl_Ema_At.Text)
                X_New_Log(31) = Trim(Txt_Loc_St.Text)
                X_New_Log(32) = Trim(Lbl_Ema_Re_At.Text)

            ' Type 2 writes nothing, so the record keeps the empty strings set by the loop.
            Case 2

        End Select
    End Sub
#End Region

    ''' <summary>
    ''' X_Esci is set before Close, so it is already True while the form's closing events run.
    ''' </summary>
    Private Sub btn_Esci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Esci.Click

        X_Esci = True
        Me.Close()

    End Sub

    ''' <summary>
    ''' Returns the form to its pre-search state, with empty fields, the codes reset and only the
    ''' search controls enabled.
    ''' </summary>
    Private Sub btn_Clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Clear.Click
        txt_Find_L.Text = ""
        ' X_Cod_Cl, X_Cod_Ba, X_Cod_Po, X_Cod_Pr and X_Cod_Sp all get "_" rather than an empty
        ' string, and X_Stroke is reset to False.
        X_Cod_Cl = "_"
        X_Cod_Ba = "_"
        X_Cod_Po = "_"
        X_Cod_Pr = "_"
        X_Cod_Sp = "_"
        X_Stroke = False


        ' Only the controls of the active type are reset here. For type 2 nothing changes beyond
        ' the shared steps that follow the Select.
        Select Case X_Log_Tipe

            Case 0
                Lbl_Log_Ope_H.Text = ""
                Lbl_Gen_Lh.Text = ""
                Lbl_Sp_Iq_Hu.Text = "N"
                Lbl_Id_H.Text = ""
                ' The type combo returns to the localized base 48 text, the same default that case
                ' 1 gives Cmb_Tip_Cl.
                Cmb_Tip_Clh.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(48 + X_Lang_Value)))
                Lbl_Sect_Desc_H.Text = ""
                Lbl_Prg_H.Text = ""
                Lbl_Cod_Fl_H.Text = ""
                Lbl_Op_Re_At.Text = ""
                Pic_Flag_Cod_H.Image = My.Resources.Resources.ResourceManager.GetObject("")
                Lbl_Ema_Hu.Text = ""
                Txt_Loc_St_Hu.Text = ""
                ' The band and mode combos get the literal texts "Band" and "Mode", not resource
                ' strings.
                cmb_Band_Hu.Text = "Band"
                cmb_Mod_Hu.Text = "Mode"
                Chb_Cart_Hu.Checked = False
                Chb_Check_Hu.Checked = False
                Txt_Find_R_Hu.Text = ""
                Lbl_Op_Re_Hu.Text = ""
                Lbl_Gen_Re_Hu.Text = ""
                Lbl_Ema_Re_Hu.Text = ""
                ' The warning label goes back to 559 by 86 and to blue text on white. Case 1
                ' restores only the size of lbl_Avv_At.
                lbl_Avv_Hu.Size = New Size(559, 86)
                lbl_Avv_Hu.BackColor = Color.White
                lbl_Avv_Hu.ForeColor = Color.Blue
                ' The response panel is hidden and Btn_Respo is enabled again.
                Pan_Res_H.Visible = False
                Btn_Respo.Enabled = True


            Case 1
                Lbl_Log_Ope.Text = ""
                Lbl_Gen_La.Text = ""
                Lbl_Sp_Iq_At.Text = "N"
                Lbl_Id.Text = ""
                Cmb_Tip_Cl.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(48 + X_Lang_Value)))
                Lbl_Sect_Desc.Text = ""
                Lbl_Prg_yn.Text = ""
                Lbl_Cod_Fl.Text = ""
                Lbl_Op_Re_At.Text = ""
                Pic_Flag_Log.Image = My.Resources.Resources.ResourceManager.GetObject("")
                Lbl_Ema_At.Text = ""
                Txt_Loc_St.Text = ""
                cmb_Band.Text = "Band"
                cmb_Mod.Text = "Mode"
                Chb_Cart_At.Checked = False
                Chb_Check_At.Checked = False
                Txt_Find_R_At.Text = ""
                Lbl_Op_Re_At.Text = ""
                Lbl_Gen_Re_At.Text = ""
                Lbl_Ema_Re_At.Text = ""

                lbl_Avv_At.Size = New Size(559, 86)
                Pan_Res_A.Visible = False
                Btn_Respo.Enabled = True

            Case 2

        End Select

        ' Conta_Log runs after the type-specific reset, and X_Log_Cer is then emptied.
        Conta_Log()

        X_Log_Cer = ""

        ' Create and modify stay disabled and the find buttons are enabled. Both type combos are
        ' disabled whichever type is active.
        btn_Modif.Enabled = False
        btn_Crea.Enabled = False
        btn_Find_L.Enabled = True
        Btn_Find_R_Hu.Enabled = True
        Nome_Log()
        Cmb_Tip_Cl.Enabled = False
        Cmb_Tip_Clh.Enabled = False
        ' Assegna_Stringhe writes every caption again, including A_Mess on both warning labels,
        ' after their sizes were reset above.
        Assegna_Stringhe()
        Pan_Res_H.Enabled = False
        txt_Find_L.Enabled = True
        ' Focus can go to txt_Find_L because it was enabled just before.
        txt_Find_L.Focus()
    End Sub


End Class
