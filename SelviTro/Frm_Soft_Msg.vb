''' <summary>
''' Shows a small notice window placed at X_Agg_Pos_X/X_Agg_Pos_Y, made of two localized resource
''' strings, the word "Software" and X_Vers_Num, and centered in Rtb_Avvis. It closes by itself
''' after a countdown run by tim_Close, or earlier through Btn_Esci. The timer path reuses
''' Btn_Esci_Click, so both exits set X_Esci before Close. FormClosing rejects every close attempt
''' while X_Esci is false. When X_Color is true, Paint fills the background with a yellow-to-red
''' gradient, and SizeChanged repaints it.
''' </summary>
Public Class Frm_Soft_Msg


    Dim X_Esci As Boolean = False
    Dim X_Form_Num As Integer = 25
    Dim X_Close As Integer = 10

    Private Sub Frm_Soft_Msg_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub Frm_Soft_Msg_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Any close not started by Btn_Esci_Click, such as the title-bar button or Alt+F4, is
        ' cancelled, so the window stays up until the countdown or the button.
        If X_Esci = False Then
            e.Cancel = True
        End If
    End Sub

    Private Sub Frm_Soft_Msg_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

    End Sub

    Private Sub Frm_Soft_Msg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim X_Mess As String
        Me.Location = New Point(X_Agg_Pos_X, X_Agg_Pos_Y)
        ' Resource keys are "String" plus an offset plus X_Lang_Value, and Trim removes the
        ' leading space Str gives positive numbers; for example, X_Lang_Value = 5 gives
        ' "String233" and "String166".
        X_Mess = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(228 + X_Lang_Value))) & vbCr & My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(161 + X_Lang_Value))) & " Software " & X_Vers_Num
        Rtb_Avvis.Text = X_Mess
        Allinea_Text()
        tim_Close.Enabled = True
    End Sub

    Private Sub Frm_Soft_Msg_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged

    End Sub

    Private Sub Frm_Soft_Msg_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

        If X_Color = True Then
            Using glb As New System.Drawing.Drawing2D.LinearGradientBrush(New Point(0, 0), New Point(0, Me.Height), Color.Yellow, Color.Red)
                e.Graphics.FillRectangle(glb, 0, 0, Me.Width, Me.Height)
            End Using
        End If

    End Sub

    Private Sub Frm_Soft_Msg_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        Me.Invalidate()
    End Sub

    Private Sub Btn_Esci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Esci.Click
        tim_Close.Enabled = False
        X_Esci = True
        Me.Close()
    End Sub

    Private Sub tim_Close_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tim_Close.Tick
        ' X_Close starts at 10, so the label counts 9, 8 … 0, and on the tenth tick the form
        ' closes through the same path as the button.
        X_Close = X_Close - 1
        Lbl_Clos.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(99 + X_Lang_Value))) & " " & X_Close.ToString
        If X_Close = 0 Then
            tim_Close.Enabled = False
            Btn_Esci_Click(sender, e)
        End If
    End Sub

    Private Sub Allinea_Text()
        ' Centers every paragraph, then moves the caret to the end and scrolls so the last line
        ' stays in view.
        Rtb_Avvis.SelectAll()
        Rtb_Avvis.SelectionAlignment = HorizontalAlignment.Center
        Rtb_Avvis.SelectionStart = Rtb_Avvis.Text.Length
        Rtb_Avvis.ScrollToCaret()
    End Sub
End Class
