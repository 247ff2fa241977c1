Imports System.Drawing.Drawing2D
Public Class Frm_Info
    ''' <summary>
    ''' Close gate read by FormClosing: while False, any close request, such as the title-bar
    ''' button, is cancelled.
    ''' </summary>
    Dim X_Esci As Boolean
    ''' <summary>
    ''' Countdown in ticks: from 15, the first tick shows 14 and the 15th tick reaches 0 and closes
    ''' the form.
    ''' </summary>
    Dim X_Tic As Integer = 15


    Private Sub Frm_Info_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub Frm_Info_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If X_Esci = False Then
            e.Cancel = True
        End If
    End Sub

    Private Sub Frm_Info_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

    End Sub

    Private Sub Frm_Info_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Location = New Point(X_Agg_Pos_X, X_Agg_Pos_Y)

        Assegna_Stringhe()

        Pic_Sysarex.Image = My.Resources.Resources.stemma

        Tim_Close.Enabled = True

    End Sub

    Private Sub Frm_Info_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged

    End Sub


    Private Sub Frm_Info_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

        ' The gradient is drawn only when X_Color is True; otherwise the default background stays.
        If X_Color = True Then

            Dim Col_Top As Color = Color.Yellow
            Dim Col_Botm As Color = Color.Lime
            Using gBrush As LinearGradientBrush = New LinearGradientBrush(New Point(0, 0), New Point(0, Me.Height), Col_Top, Col_Botm)

                e.Graphics.FillRectangle(gBrush, 0, 0, Me.Width, Me.Height)
            End Using

        End If
    End Sub

    Private Sub Frm_Info_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged

        ' The brush spans from 0 to Me.Height, so a resize needs a full repaint to stretch the
        ' gradient again.
        Me.Invalidate()

    End Sub


    Private Sub Btn_Exi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Exi.Click
        X_Esci = True

        Me.Close()

    End Sub

    Private Sub Tim_Close_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tim_Close.Tick

        X_Tic -= 1

        Lbl_Sec.Text = X_Tic.ToString

        If X_Tic = 0 Then

            ' The timer is stopped before exiting so no later tick decrements past zero.
            Tim_Close.Enabled = False

            Btn_Exi_Click(sender, e)
        End If

    End Sub


    Private Sub Assegna_Stringhe()


        Lbl_Tit_Info.Text = X_Title

        lbl_Vers.Text = X_Vers_Num
        Lbl_Agg_Des.Text = X_Agg_Num & " - " & X_Agg_First.ToString

        lbl_Einf.Text = "diploma@award.example"
        lbl_Cma.Text = "N0CALL"
        lbl_Pweb.Text = "https://www.award.example"

        ' Traduzioni
        lbl_Ver_T.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str((161 + X_Lang_Value))))
        ' Each key is "String" plus a base index shifted by X_Lang_Value. Str gives positive
        ' numbers a leading space, which Trim removes, so an offset of 0 looks up "String162".
        lbl_Agg.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str((162 + X_Lang_Value))))
        Lbl_Clo.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str((99 + X_Lang_Value))))

        ' copyright
        Lbl_Copy.Text = My.Application.Info.Copyright
    End Sub

    Private Sub lbl_Pweb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_Pweb.Click
        Dim Web As String

        Web = lbl_Pweb.Text
        System.Diagnostics.Process.Start(Web)
    End Sub


    Private Sub lbl_Cma_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_Cma.Click
        Dim Web As String
        Dim QR As String

        ' The link is built from the label's current text, so changing that label changes the
        ' opened page.
        QR = "db/" & lbl_Cma.Text.ToString

        Web = "http://qrz.com/" & QR
        System.Diagnostics.Process.Start(Web)
    End Sub
End Class
