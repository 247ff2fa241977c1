' Moves updated files into place and then launches a program. On load it reads a language offset
' from Data.ini, and on the first tick of tim_Rit it reads Agg_Ini.ini, where each line names a
' file to move from the Download subfolder into the startup folder. Each step is logged in
' Rtb_Ver. The first line of Agg_Ini.ini is also kept, and tim_Close later hides the form, starts
' it as a process and then closes the form, which refuses to close before that.
Imports System.Threading
Imports System.IO
Imports System.Drawing.Drawing2D
Public Class Frm_Main
    '------------------------------------------------------------------------------------------------------------------------------------------------------------------
    Private X_Line(10) As String
    ''' <summary>
    ''' Startup folder with a trailing backslash; every file path in the form is built on it.
    ''' </summary>
    Private X_Pat = Application.StartupPath & "\"
    ''' <summary>
    ''' Countdown of tim_Close ticks: the program is launched when it reaches 2 and the form closes
    ''' at 0.
    ''' </summary>
    Private X_Tic As Integer = 6
    ''' <summary>
    ''' Set only by tim_Close at the end of its countdown; until then FormClosing cancels every
    ''' close request.
    ''' </summary>
    Private X_Esci As Boolean = False
    ''' <summary>
    ''' Offset added to the resource string numbers, read from the first line of Data.ini, so one
    ''' offset selects a whole set of messages.
    ''' </summary>
    Private X_Lang As Integer
    '------------------------------------------------------------------------------------------------------------------------------------------------------------------
    Private Sub Frm_Main_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Me.Dispose()
    End Sub
    '------------------------------------------------------------------------------------------------------------------------------------------------------------------
    Private Sub Frm_Main_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If X_Esci = False Then
            e.Cancel = True
        End If
    End Sub
    '------------------------------------------------------------------------------------------------------------------------------------------------------------------
    Private Sub Frm_Main_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

    End Sub
    '------------------------------------------------------------------------------------------------------------------------------------------------------------------
    Private Sub Frm_Main_Load(ByVal sender As System.Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Must run before Assegna_Stringhe, because X_Lang chooses which resource strings are
        ' shown.
        Legge_Value()
        Assegna_Stringhe()
        ' The update work is deferred to the timer tick rather than done here in Load.
        tim_Rit.Enabled = True
    End Sub
    '------------------------------------------------------------------------------------------------------------------------------------------------------------------
    Private Sub Frm_Main_LocationChanged(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.LocationChanged
    End Sub
    '------------------------------------------------------------------------------------------------------------------------------------------------------------------
    Private Sub Frm_Main_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Dim X_Colore_Down As Color = Color.Yellow
        Dim X_Colore_Up As Color = Color.Red
        Dim brush1 As LinearGradientBrush
        ' Vertical gradient from yellow at the top to red at the bottom across the form's full
        ' height.
        brush1 = New LinearGradientBrush(New Point(0, 0), New Point(0, Me.Height), X_Colore_Down, X_Colore_Up)
        e.Graphics.FillRectangle(brush1, 0, 0, Me.Width, Me.Height)
        brush1.Dispose()
    End Sub
    '------------------------------------------------------------------------------------------------------------------------------------------------------------------
    Private Sub Frm_Main_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        ' Forces a repaint so the gradient is redrawn over the new size.
        Me.Invalidate()
    End Sub
    '------------------------------------------------------------------------------------------------------------------------------------------------------------------
    Private Sub Assegna_Stringhe()
        ' Str(239) yields " 239" with a leading space, which Trim removes. With X_Lang 0 the key
        ' is "String239", and with X_Lang 10 it is "String249".
        Rtb_Ver.Text = (My.Resources.ResourceManager.GetString("String" & Trim(Str(239 + X_Lang)))) & System.Environment.NewLine
        Rtb_Ver.AppendText((My.Resources.ResourceManager.GetString("String" & Trim(Str(235 + X_Lang)))))
        Rtb_Ver.AppendText(System.Environment.NewLine)
        Allinea_Text()
    End Sub
    '------------------------------------------------------------------------------------------------------------------------------------------------------------------
    Private Sub Allinea_Text()
        ' Re-centres all text and scrolls to the end, which is why it is called after each round
        ' of appends.
        Rtb_Ver.SelectAll()
        Rtb_Ver.SelectionAlignment = HorizontalAlignment.Center
        Rtb_Ver.SelectionStart = Rtb_Ver.Text.Length
        Rtb_Ver.ScrollToCaret()
    End Sub
    '------------------------------------------------------------------------------------------------------------------------------------------------------------------
    Private Sub Legge_Value()
        Dim X_File As String = X_Pat & "Data.ini"
        Dim X_Cont As String = ""
        Dim X_Ri As StreamReader
        Dim X_Pnt As Integer = 0
        X_Lang = 0
        ' Opened outside the Try, so a missing Data.ini raises here before any line is read.
        X_Ri = My.Computer.FileSystem.OpenTextFileReader(X_File)
        Try
        While X_Ri.EndOfStream = False                                              ' Legge ciclicamente il file fino a fine
            X_Cont = X_Ri.ReadLine
            Select Case X_Pnt
                Case 0
                    ' Implicit conversion of the line to Integer. A non-numeric first line throws,
                    ' while an empty file leaves X_Lang at 0.
                    X_Lang = X_Cont
                Case 1
                ' Lines after the first are read but ignored.
                Case 2
                Case 3
                Case 4
                Case 5
                Case 6
            End Select
            X_Pnt = X_Pnt + 1
        End While
        Finally
            X_Ri.Close()
        End Try
    End Sub
    '------------------------------------------------------------------------------------------------------------------------------------------------------------------
    Private Sub Legge_Ini()
        Dim X_File As String = X_Pat & "Agg_Ini.ini"
        Dim X_Cont As String
        Dim X_Pnt As Integer
        Dim X_Ri As StreamReader

        X_Pnt = 0
        X_Ri = My.Computer.FileSystem.OpenTextFileReader(X_File)
        Try
        While X_Ri.EndOfStream = False                                              ' Legge ciclicamente il file fino a fine
            X_Cont = X_Ri.ReadLine
            Rtb_Ver.AppendText(X_Cont & System.Environment.NewLine)
            Allinea_Text()
            ' Each line is treated as a bare file name relative to the startup folder.
            Aggior_File(X_Cont)
            ' Lets the log repaint between files, since Aggior_File sleeps on the UI thread.
            Application.DoEvents()
            If X_Pnt <= UBound(X_Line) Then X_Line(X_Pnt) = X_Cont
            X_Pnt = X_Pnt + 1
        End While
        Finally
            X_Ri.Close()
        End Try
        Rtb_Ver.AppendText(System.Environment.NewLine)
        Rtb_Ver.AppendText(My.Resources.ResourceManager.GetString("String" & Trim(Str(240 + X_Lang))))
        Rtb_Ver.AppendText(System.Environment.NewLine)
        Rtb_Ver.AppendText(My.Resources.ResourceManager.GetString("String" & Trim(Str(241 + X_Lang))))
        Allinea_Text()
        ' Starts the close countdown only after every listed file has been handled.
        tim_Close.Enabled = True
    End Sub
    '------------------------------------------------------------------------------------------------------------------------------------------------------------------
    Private Sub Aggior_File(X_Sc As String)
        Rtb_Ver.AppendText((My.Resources.ResourceManager.GetString("String" & Trim(Str(242 + X_Lang)))) & X_Sc)
        Rtb_Ver.AppendText(System.Environment.NewLine)
        ' One-second pause before each file.
        Thread.Sleep(1000)
        If My.Computer.FileSystem.FileExists(X_Pat & "\Download\" & X_Sc) Then
            ' Copy with overwrite followed by delete acts as a move that replaces any existing
            ' file. A name with no downloaded file is only logged.
            My.Computer.FileSystem.CopyFile(X_Pat & "\Download\" & X_Sc, X_Pat & X_Sc, True)
            My.Computer.FileSystem.DeleteFile(X_Pat & "\Download\" & X_Sc)
        End If
    End Sub
    '------------------------------------------------------------------------------------------------------------------------------------------------------------------
    Private Sub tim_Rit_Tick(sender As System.Object, e As System.EventArgs) Handles tim_Rit.Tick
        ' Disabled first so this tick runs once and Legge_Ini is never re-entered.
        tim_Rit.Enabled = False
        Rtb_Ver.AppendText((My.Resources.ResourceManager.GetString("String" & Trim(Str(243 + X_Lang)))))
        Rtb_Ver.AppendText(System.Environment.NewLine)
        Legge_Ini()
    End Sub
    '------------------------------------------------------------------------------------------------------------------------------------------------------------------
    Private Sub tim_Close_Tick(sender As System.Object, e As System.EventArgs) Handles tim_Close.Tick
        Dim pro As Process
        X_Tic = X_Tic - 1
        ' Starting from 6, this is the fourth tick.
        If X_Tic = 2 Then
            Try
                Me.Visible = False
                pro = New Process()
                ' Uses the first line of Agg_Ini.ini. Any failure to start it is swallowed, and
                ' the form still closes when the count reaches 0.
                pro.StartInfo = New Diagnostics.ProcessStartInfo(X_Line(0))
                pro.Start()
            Catch ex As Exception

            End Try
        End If
        If X_Tic = 0 Then
            ' Lets FormClosing allow this close.
            X_Esci = True
            Me.Close()
        End If
    End Sub
    '------------------------------------------------------------------------------------------------------------------------------------------------------------------
End Class
