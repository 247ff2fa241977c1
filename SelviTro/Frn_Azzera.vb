' Confirmation dialog for resetting the database through Frm_Main.Azzera_Database.
' Assegna_Stringhe loads the localized title and warning text. Btn_Azz toggles between a first
' view and an armed view, where Btn_Confirm is visible and an extra warning is appended. Closing
' is cancelled unless X_Esci is set, so the form leaves only through Btn_Confirm or Btn_Exit. When
' X_Color is true, the background gets an orange-to-yellow gradient.
Imports System.Data.SqlServerCe

Public Class Frn_Azzera


    Dim X_Con_Dbg As New SqlCeConnection("Data Source=|DataDirectory|\Sysarex_Att.sdf;Password=YOUR_DB_PASSWORD")
    Dim X_Esci As Boolean = False
    Dim X_Cmd As SqlCeCommand
    ''' <summary>
    ''' Six slots; Assegna_Stringhe fills indexes 0 to 2, and Btn_Azz_Click appends index 2 when
    ''' arming.
    ''' </summary>
    Dim X_Msg(5) As String


    Private Sub Frn_Azzera_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub Frn_Azzera_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If X_Esci = False Then
            e.Cancel = True
        End If
    End Sub

    Private Sub Frn_Azzera_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

    End Sub

    Private Sub Frn_Azzera_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Assegna_Stringhe()
    End Sub

    Private Sub Frn_Azzera_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged

    End Sub

    Private Sub Frn_Azzera_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint


        If X_Color = True Then
            Using glb As New System.Drawing.Drawing2D.LinearGradientBrush(New Point(0, 0), New Point(0, Me.Height), Color.Orange, Color.Yellow)
                e.Graphics.FillRectangle(glb, 0, 0, Me.Width, Me.Height)
            End Using
        End If


    End Sub

    Private Sub Frn_Azzera_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        Me.Invalidate()
    End Sub

    Private Sub Btn_Azz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Azz.Click
        ' Second press disarms: it hides the confirm button and rebuilds the text from scratch,
        ' dropping the appended warning. First press shows the button and adds X_Msg(2), so the
        ' reset needs two separate clicks.
        If Btn_Confirm.Visible = True Then
            Btn_Confirm.Visible = False
            Assegna_Stringhe()
        Else
            Btn_Confirm.Visible = True
            Rtb_Avv_Az.AppendText(Environment.NewLine & X_Msg(2))

        End If
    End Sub

    Private Sub Btn_Confirm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Confirm.Click
        ' X_Esci must be true before DialogResult is set, because closing a modal form with a
        ' DialogResult still passes through FormClosing. If Azzera_Database throws, neither line
        ' runs and the dialog stays open.
        Frm_Main.Azzera_Database()
        X_Esci = True
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub Btn_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Exit.Click
        X_Esci = True
        Me.Close()
    End Sub

    Private Sub Assegna_Stringhe()
        ' Keys follow "String" plus an offset plus X_Lang_Value, with Trim removing the space Str
        ' adds.
        X_Msg(0) = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(278 + X_Lang_Value)))
        X_Msg(1) = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(353 + X_Lang_Value)))
        X_Msg(2) = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(357 + X_Lang_Value)))

        Lbl_Tit_Az.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(356 + X_Lang_Value)))


        Rtb_Avv_Az.Text = X_Msg(0)
        Rtb_Avv_Az.AppendText(Environment.NewLine & X_Msg(1))
        Allinea_Text()
    End Sub

    ''' <summary>
    ''' Centers all text, then moves the caret to the end so the appended warning is scrolled into
    ''' view.
    ''' </summary>
    Private Sub Allinea_Text()
        Rtb_Avv_Az.SelectAll()
        Rtb_Avv_Az.SelectionAlignment = HorizontalAlignment.Center
        Rtb_Avv_Az.SelectionStart = Rtb_Avv_Az.Text.Length
        Rtb_Avv_Az.ScrollToCaret()
    End Sub
End Class
