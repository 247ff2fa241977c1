' Handles the form's lifecycle, keyboard shortcuts, painting and clear button. Load places the
' form relative to X_Agg_Pos_X/Y and runs a fixed sequence of setup routines, clearing X_First
' only at the end; the clear handler likewise holds X_First True while it resets state. Closing is
' refused until btn_fine sets X_Esci, after which FormClosed disposes the form.
Imports SelviTro.My.Resources
Imports System.Drawing.Drawing2D


Partial Public Class Frm_Mod_Log
    Inherits System.Windows.Forms.Form

   Private Sub Frm_Mod_Log_FormClosed(sender As System.Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
      Me.Dispose()
   End Sub
   Private Sub Frm_Mod_Log_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
      ' Any close not preceded by btn_fine setting X_Esci to True is cancelled, including the
      ' title-bar close box.
      If X_Esci = False Then
         e.Cancel = True
      End If
   End Sub
   Private Sub Frm_Mod_Log_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

      Select Case e.KeyCode
         Case e.Shift And Keys.F1

         Case Keys.F1
         Case Keys.F2
            btn_Clea_Click(sender, e)
         Case Keys.F3
         Case Keys.F4
         Case Keys.F5
         Case Keys.F6
         Case Keys.F7
         Case Keys.F8
         Case Keys.F9
            ' Save runs first if enabled; btn_Fin.Enabled is read only after that handler returns,
            ' so the state save leaves behind decides whether finish also runs.
            If btn_Sav.Enabled Then
               btn_Sav_Click(sender, e)
            End If
            If btn_Fin.Enabled Then
               btn_Fin_Click(sender, e)
            End If
         Case Keys.F10
         Case Keys.F11
         Case Keys.F12
         Case Keys.Escape
            btn_Clea_Click(sender, e)

      End Select
   End Sub
   Private Sub Frm_Mod_Log_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
      Me.Location = New Point(X_Agg_Pos_X + 3, X_Agg_Pos_Y + (270))
      Carica_Point()
      Assegna_Img()
      Assegna_Stringhe()
      Carica_Valori()
      Assegna_Old_Val()
      Calcola_Score()
      Carica_Cmb()
      Carica_Dgv()
      Show_Nomi()
      Tim_cmb.Enabled = True
      X_First = False


   End Sub
   Private Sub Frm_Mod_Log_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
      If X_Color = True Then

         Dim Col_Backcolor_1 As Color = Color.Yellow
         Dim Col_Backcolor_2 As Color = Color.Orange
         Using Linear_1 As New LinearGradientBrush(New Point(0, 0), New Point(0, Me.Height), Col_Backcolor_1, Col_Backcolor_2)

            e.Graphics.FillRectangle(Linear_1, 0, 0, Me.Width, Me.Height)
         End Using
      End If
   End Sub
   Private Sub Frm_Mod_Log_SizeChanged(sender As Object, e As System.EventArgs) Handles Me.SizeChanged
      ' Forces a full repaint so the gradient is stretched over the new height rather than only
      ' the newly exposed area.
      Me.Invalidate()
   End Sub
   Private Sub btn_fine_Click(sender As System.Object, e As System.EventArgs) Handles btn_fine.Click
      X_Esci = True
      Me.Close()

   End Sub
   Private Sub btn_Clea_Click(sender As System.Object, e As System.EventArgs) Handles btn_Clea.Click
      X_First = True
      X_Err_Num = 0
      X_Error = False
      btn_Sav.Enabled = True
      lbl_Avvisa.BackColor = Color.White
      lbl_Avvisa.ForeColor = Color.Blue
      ' The resource key is 50 plus the language offset; Str puts a leading space before positive
      ' numbers and Trim removes it, so X_Lang_Value 2 gives "String52".
      lbl_Avvisa.Text = Resources.ResourceManager.GetString("String" & Trim(Str(50 + X_Lang_Value)))
      Assegna_Old_Val()
      ' CInt throws if the day label does not hold a number.
      Controllo_Qso_Time(2, CInt(Lbl_Y_Day.Text))
      txt_Rice.Text = ""
      Dgv_Name.Visible = False
      Dgv_Time_H.Visible = False
      Dgv_Time_M.Visible = False
      Pan_Time_C.Visible = True
      Show_Nomi()
      X_First = False
      txt_Rice.Focus()
   End Sub

End Class
