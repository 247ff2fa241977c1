' Event handlers for the form. On load they fill the date and time labels from the UTC values,
' load the grid, combo and points data, and set up the optional suggestion window and the score.
' Keys are routed to the matching button handlers. Closing is blocked until X_Esci is set, and
' then the position is saved and resources are disposed. The location and size handlers keep
' Frm_Call_Sugg placed, minimized and restored together with this form.
#Region "definizione librerie"
Imports System.Drawing.Drawing2D
#End Region
Partial Public Class Frm_Log_Att
    Inherits System.Windows.Forms.Form

    Private Sub Frm_Log_Att_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        Salva_Pos()
        X_Con_Dbg.Dispose()
        Me.Dispose()

    End Sub
    Private Sub Frm_Log_Att_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' Any code that wants this form to close must set X_Esci to True before calling Close;
        ' otherwise the close is cancelled and the FormClosed cleanup never runs.
        If X_Esci = False Then
            e.Cancel = True
        End If

    End Sub
    Private Sub Frm_Log_Att_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Select Case e.KeyCode
            ' With Shift held, e.Shift is True (-1), and -1 And Keys.F1 gives Keys.F1. So Shift+F1
            ' matches here before the plain F1 case below; help opens only when X_Lang_Value is 0.
            Case e.Shift And Keys.F1
                If X_Lang_Value = 0 Then
                    Apre_CHM("Indice.htm", Me)
                End If

            Case Keys.F1
                If X_Lang_Value = 0 Then
                    Apre_CHM("Log.htm", Me)
                End If

            Case Keys.F2
                btn_Clea_Click(sender, e)

            Case Keys.F3
                If Btn_Insert.Visible = True And Btn_Insert.Enabled = True Then
                    Btn_Insert_Click(sender, e)
                End If
            Case Keys.F4
            Case Keys.F5
            Case Keys.F6
                ' F6 acts only when X_Log_Cart_Use is set. It puts the placeholder "XXX" in the
                ' search box, shows a red-on-yellow warning, enables save and sets X_Ins_Null.
                If X_Log_Cart_Use = True Then
                    txt_Rice.Text = "XXX"
                    lbl_Avvisa.ForeColor = Color.Red
                    lbl_Avvisa.BackColor = Color.Yellow
                    ' Resource keys are offset by X_Lang_Value; with 0 they are "String210" and
                    ' "String211". Trim removes the leading space that Str adds to positive
                    ' numbers.
                    lbl_Avvisa.Text = My.Resources.Resources.ResourceManager.GetString("String" + Trim(Str(210 + X_Lang_Value))) + Environment.NewLine + My.Resources.Resources.ResourceManager.GetString("String" + Trim(Str(211 + X_Lang_Value))) + " - F9"
                    btn_Sav.Enabled = True
                    X_Ins_Null = True
                    ' The contact time is taken now, as a search would take it.
                    X_Time_In = X_Time_Utc
                    Lbl_Tcod_In.Text = Trim(Str(Code_Time(X_Time_In)))
                    btn_Sav.Focus()
                    Exit Sub

                End If
            Case Keys.F7
            Case Keys.F8
            Case Keys.F9

                ' If both buttons are enabled, F9 runs save first, and only then is the finish
                ' button checked.
                If btn_Sav.Enabled = True Then
                    btn_Sav_Click(sender, e)
                End If

                If btn_Fin.Enabled = True Then
                    btn_Fin_Click(sender, e)
                End If
            Case Keys.F10
            Case Keys.F11
            Case Keys.F12
            Case Keys.Escape
                btn_Clea_Click(sender, e)
            Case Keys.None
                MsgBox("OK")
        End Select


    End Sub

    Private Sub Frm_Log_Att_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load


        X_Utc_Now()

        Dtp_Data_L.Text = X_Data_Utc
        ' X_Time_Utc is read by fixed positions, so "14:05:09" gives 14, 05 and 09; this relies on
        ' X_Utc_Now having just refreshed it.
        Lbl_H_L.Text = X_Time_Utc.Substring(0, 2)
        Lbl_M_L.Text = X_Time_Utc.Substring(3, 2)
        Lbl_S_L.Text = X_Time_Utc.Substring(6, 2)
        Dim X_Data_G As Date = X_Data_Utc

        ' DayOfYear counts from 1 January, so 1 February shows 32.
        Lbl_Day.Text = X_Data_G.DayOfYear()

        Carica_Dgv()
        Carica_Cmb()
        Carica_Punti()
        ' The picker cannot go past the current UTC date.
        Dtp_Data_L.MaxDate = X_Data_Utc
        Legge_Pos()

        Assegna_Band()
        Assegna_Img()
        Assegna_Stringhe()

        If X_Pref_Us(8) = "Y" Then
            btn_Vedi_Q.Visible = True
        Else
            btn_Vedi_Q.Visible = False
        End If

        Sts_Clt_Des.Text = X_Cod_Use + " - " + X_Cod_U_Desc
        lbl_Pro.Text = Trim(Str(X_Prog_Use))
        ' With suggestions on, the grid narrows from 688 to 533 pixels to make room. Activate
        ' takes focus back after Show.
        If X_Sugg_Call = True Then

            Dgv_Log_A.Size = New Size(533, 173)
            Tsm_Sugg_Call.Checked = True
            Frm_Call_Sugg.Show()
            Me.Activate()
            Frm_Call_Sugg.Txt_Ric.Text = "I0"
        Else
            Tsm_Sugg_Call.Checked = False
            Dgv_Log_A.Size = New Size(688, 173)
        End If
        txt_Comm.Text = X_Pref_Us(9)
        lbl_Scor.Text = X_Score_Log
        Show_Log()

        If X_Log_Cart_Use = True Then
            ' Characters 6 to 9 of the date text are taken as the year, which assumes a dd/MM/yyyy
            ' layout. Otherwise the year comes from X_Year_Use and the date cannot be changed.
            X_Year_Log = Dtp_Data_L.Text.Substring(6, 4)
            btn_Date_A.Enabled = True
        Else
            X_Year_Log = X_Year_Use
            btn_Date_A.Enabled = False
            Dtp_Data_L.Enabled = False
        End If
        X_First = False
        Conta_Qso(1)
        Calcola_Score()
        txt_Rice.Focus()

    End Sub


    Private Sub Frm_Log_Att_LocationChanged(sender As Object, e As System.EventArgs) Handles Me.LocationChanged

        X_Pos_Form_X = Location.X
        X_Pos_Form_Y = Location.Y
        X_Form_Pos_X = X_Pos_Form_X
        X_Form_Pos_Y = X_Pos_Form_Y

        X_Agg_Pos_X = Location.X
        X_Agg_Pos_Y = Location.Y
        ' The offsets 548 and 96 keep the suggestion window at a fixed place relative to this form
        ' as it moves.
        Frm_Call_Sugg.Location = New Point(X_Agg_Pos_X + 548, X_Agg_Pos_Y + 96)

    End Sub

    Private Sub Frm_Log_Att_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

        If X_Color = True Then

            Dim Color2 = Color.LightGreen
            Dim Color1 = Color.LightSkyBlue

            Dim Dradient_Brush As System.Drawing.Drawing2D.LinearGradientBrush
            ' The gradient runs top to bottom over the whole form height, from light green to sky
            ' blue.
            Dradient_Brush = New System.Drawing.Drawing2D.LinearGradientBrush(New Point(0, 0), New Point(0, Me.Height), Color2, Color1)

            e.Graphics.FillRectangle(Dradient_Brush, 0, 0, Me.Width, Me.Height)
            Dradient_Brush.Dispose()

        End If

    End Sub

    Private Sub Frm_Log_Att_SizeChanged(sender As Object, e As System.EventArgs) Handles Me.SizeChanged

        ' Minimizing also hides the suggestion window. Restoring shows it again only if this form
        ' is visible and X_Sugg_Call is set.
        If WindowState = FormWindowState.Minimized Then
            Frm_Call_Sugg.WindowState = FormWindowState.Minimized
            Frm_Call_Sugg.Visible = False
        End If

        If WindowState = FormWindowState.Normal Then
            If Visible = True And X_Sugg_Call = True Then
                Frm_Call_Sugg.Visible = True
                Frm_Call_Sugg.WindowState = FormWindowState.Normal
            End If
        End If

        ' The score is recalculated on every size change, including minimize and restore.
        Calcola_Score()

    End Sub

End Class
