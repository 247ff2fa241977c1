Imports System.ComponentModel


Imports System.Data.SqlServerCe
Imports System.Drawing.Drawing2D
Imports System.IO
Imports System.Net
Imports System.Text


Public Class Frm_Auto_Agg

    ''' <summary>
    ''' Connection to Book_1.sdf in the data directory; Apro_File_BO_Agg runs NO_STB statements on
    ''' it, opens it only when it is found closed, and leaves it open until FormClosed disposes it.
    ''' </summary>
    Dim X_Con_Dbb As New SqlCeConnection("Data Source=|DataDirectory|\Book_1.sdf;Password=YOUR_DB_PASSWORD")
    ''' <summary>
    ''' Connection to Sysarex_Att.sdf; both update routines run their NO_STR statements here,
    ''' opening it the same way on first use.
    ''' </summary>
    Dim X_Con_Dbg As New SqlCeConnection("Data Source=|DataDirectory|\Sysarex_Att.sdf;Password=YOUR_DB_PASSWORD")
    ''' <summary>
    ''' FormClosing cancels every close while this is False, and only Btn_Esci_Click sets it, so
    ''' both timers and the exit button close the form through that method.
    ''' </summary>
    Dim X_Esci As Boolean = False
    Dim X_Form_Num As Integer = 5
    Dim X_Cmd As SqlCeCommand
    Dim X_Prb As Integer = 1
    Dim X_Close As Integer = 10
    Dim X_percorso As String
    Dim X_Path As String
    ''' <summary>
    ''' Countdown used by tim_Close: it starts at 11, so the first tick shows 10 and the form closes
    ''' on the tick that brings it to 0.
    ''' </summary>
    Dim X_Clos As Integer = 11
    ''' <summary>
    ''' Cleared at the start of Leggo_File_Agg_Db and set by its Catch; Controllo_Agg stops the
    ''' whole check when it is True.
    ''' </summary>
    Dim X_Err_Agg_Db As Boolean = False
    ''' <summary>
    ''' Set when the book header cannot be read; Controllo_Agg then skips the book comparison
    ''' instead of converting a header that was never fetched.
    ''' </summary>
    Dim X_Err_Agg_Bo As Boolean = False
    ''' <summary>
    ''' Count of pending database files (remote level minus local level) set by Controllo_Agg and
    ''' used as the loop length in Btn_Esegui_Click; X_Agg_Nu_Bo plays the same role for the book.
    ''' </summary>
    Dim X_Agg_Nu_Db As Integer = 0
    Dim X_Agg_Db As Boolean = False
    Dim X_Agg_Nu_Bo As Integer = 0
    Dim X_Agg_Bo As Boolean = False
    ''' <summary>
    ''' Element 0 receives the first line fetched by Leggo_File_Agg_Db and element 1 the first line
    ''' fetched by Leggo_File_Agg_Book.
    ''' </summary>
    Dim X_Agg_Str(1) As String
    ''' <summary>
    ''' Local levels from X_Agg_Num split on "-": element 0 is compared with the database header and
    ''' element 1 with the book header.
    ''' </summary>
    Dim X_Nu() As String
    ''' <summary>
    ''' Remote header split on "&lt;"; after Controllo_Agg it holds the book header, whose field 0
    ''' becomes the upper bound of the book loop in Btn_Esegui_Click.
    ''' </summary>
    Dim X_St() As String
    Dim X_Line_Agg() As String

    Private Sub Frm_Auto_Agg_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Disposing both connections here also releases any connection the update routines left
        ' open.
        X_Con_Dbg.Dispose()
        X_Con_Dbb.Dispose()
        Me.Dispose()
    End Sub


    Private Sub Frm_Auto_Agg_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If X_Esci = False Then

            ' Any close attempted before X_Esci is set, including the window's own close box, is
            ' refused.
            e.Cancel = True
        End If

    End Sub

    Private Sub Frm_Auto_Agg_HelpButtonClicked(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked

        ' The help page is opened only when X_Lang_Value is 0; for other values the event does
        ' nothing.
        If X_Lang_Value = 0 Then
            Call Mod_Help.Apre_CHM("automatici.htm", Me)
        Else
        End If

        Exit Sub
    End Sub

    Private Sub Frm_Auto_Agg_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            ' e.Shift is a Boolean, so with Shift held Keys.F1 And True gives Keys.F1 and Shift+F1
            ' matches here, while without Shift it gives Keys.None and a plain F1 falls through to
            ' the next case.
            Case (Keys.F1 And e.Shift)
                If X_Lang_Value = 0 Then
                    Call Mod_Help.Apre_CHM("Indice.htm", Me)
                Else

                End If
                Exit Sub


            Case Keys.F1
                If X_Lang_Value = 0 Then
                    Call Mod_Help.Apre_CHM("automatici.htm", Me)
                Else

                End If
                Exit Sub

            ' The remaining function keys and Escape return without any action.
            Case Keys.F2
                Exit Sub

            Case Keys.F3
                Exit Sub

            Case Keys.F4
                Exit Sub

            Case Keys.F5
                Exit Sub

            Case Keys.F6
                Exit Sub

            Case Keys.F7
                Exit Sub

            Case Keys.F8
                Exit Sub
            Case Keys.F10
                Exit Sub
            Case Keys.F11
                Exit Sub

            Case Keys.F12
                Exit Sub

            Case Keys.Escape


        End Select
    End Sub

    Private Sub Frm_Auto_Agg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The bar range is 60 during the check; tim_Close_Tick later resets it to 10 for the
        ' countdown.
        Prb_Agg.Maximum = 60
        Prb_Agg.Value = 0
        Call Assegna_Stringhe()
        ' The form is pinned to the shared X_Agg_Pos_X and X_Agg_Pos_Y values, and LocationChanged
        ' puts it back there whenever it is moved.
        Me.Location = New Point(X_Agg_Pos_X, X_Agg_Pos_Y)
        Call Allinea_Text()

        ' The three availability flags are cleared before each check so that results from an
        ' earlier run cannot enable the update button.
        X_Agg_Disp_D = False
        X_Agg_Disp_B = False
        X_Agg_Disp_F = False
        Call Utc_Time.X_Utc_Now()
        Call Assegna_Stringhe()
        Call Internet_Test()

        ' The update servers are contacted only when Internet_Test has set X_Internet.
        If X_Internet Then

            Call Controllo_Agg()
            If X_Agg_Disp_D Then
                Btn_Esegui.Enabled = True
                Btn_Esegui.Focus()
            Else
            End If


        Else

            ' Offline with X_Error set, the form shows a message and starts the tim_Close
            ' countdown, so it closes by itself.
            If X_Error Then

                Rtb_Avvis.Text = My.Resources.Resources.ResourceManager.GetString("String" + Trim(Str(164 + X_Lang_Value)))

                tim_Close.Enabled = True


            End If
        End If


    End Sub

    Private Sub Frm_Auto_Agg_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.LocationChanged
        Me.Location = New Point(X_Agg_Pos_X, X_Agg_Pos_Y)

    End Sub



    ''' <summary>
    ''' With X_Color set, the whole client area is filled with a vertical gradient from yellow at
    ''' the top to red at the bottom; otherwise the default background is kept.
    ''' </summary>
    Private Sub Frm_Auto_Agg_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        If X_Color Then

            Dim c1 As Color = Color.Yellow
            Dim c2 As Color = Color.Red
            Dim lgb As New LinearGradientBrush(New Point(0, 0), _
                                               New Point(0, Me.Height), _
                                               c1, c2)
            e.Graphics.FillRectangle(lgb, 0, 0, Me.Width, Me.Height)
            lgb.Dispose()

        Else


        End If

    End Sub

    Private Sub Frm_Auto_Agg_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.SizeChanged
        ' Invalidating forces the gradient to be repainted with the new height.
        Me.Invalidate()

    End Sub
    Private Sub Assegna_Img()

    End Sub
    ''' <summary>
    ''' Each box is centred by selecting all of its text, then the caret is moved to the end and
    ''' scrolled into view so the newest line stays visible.
    ''' </summary>
    Private Sub Allinea_Text()
        Rtb_Avvis.SelectAll()
        Rtb_Avvis.SelectionAlignment = HorizontalAlignment.Center
        Rtb_Avvis.SelectionStart = Rtb_Avvis.Text.Length
        Rtb_Avvis.ScrollToCaret()

        Rtb_Aggio.SelectAll()
        Rtb_Aggio.SelectionAlignment = HorizontalAlignment.Center
        Rtb_Aggio.SelectionStart = Rtb_Aggio.Text.Length
        Rtb_Aggio.ScrollToCaret()
    End Sub
    Private Sub Assegna_Stringhe()
        ' Resource keys are "String" plus a base number offset by X_Lang_Value; Str(6) returns "
        ' 6" with a leading space, which Trim removes, so language 0 reads "String6".
        Btn_Esci.Text = My.Resources.Resources.ResourceManager.GetString("String" + Trim(Str(6 + X_Lang_Value)))
        Btn_Esegui.Text = My.Resources.Resources.ResourceManager.GetString("String" + Trim(Str(168 + X_Lang_Value)))


    End Sub
    Private Sub Crea_Sql(ByVal X_Sc As Integer)
        Select Case X_Sc

            Case 0
            Case 1
        End Select

    End Sub

    ''' <summary>
    ''' Reads only the first line of the remote database header into X_Agg_Str(0); any failure is
    ''' reported in Rtb_Avvis and recorded in X_Err_Agg_Db instead of being raised.
    ''' </summary>
    Private Sub Leggo_File_Agg_Db()
        Dim X_Url As String
        Dim myWebRequest As WebRequest
        Dim myWebResponse As WebResponse
        Dim receiveStream As Stream

        ' The header URL is X_Imp_Data(20) followed directly by X_Imp_Data(22), with no file
        ' number between them.
        X_Url = X_Imp_Data(20) + X_Imp_Data(22)
        X_Err_Agg_Db = False
        Try
            myWebRequest = HttpWebRequest.Create(X_Url)
            myWebResponse = myWebRequest.GetResponse()
            receiveStream = myWebResponse.GetResponseStream()
            Dim reader As New StreamReader(receiveStream)
            Dim files As String

            files = reader.ReadLine
            X_Agg_Str(0) = files
            reader.Close()
            myWebResponse.Close()

        Catch ex As Exception

            Rtb_Avvis.Text = My.Resources.Resources.ResourceManager.GetString("String" + Trim(Str(9 + X_Lang_Value))) + " Db"
            X_Err_Agg_Db = True

            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Downloads one database update file and runs the SQL it carries; X_Sc is inserted between the
    ''' base URL and the suffix, for example "6_Sysarex_".
    ''' </summary>
    Private Sub Apro_File_DB_Agg(ByVal X_Sc As String)
        Dim X_Url As String
        Dim myWebRequest As HttpWebRequest
        Dim myWebResponse As HttpWebResponse
        Dim reader As StreamReader
        Dim receiveStream As Stream
        Dim X_Stringa_Suddivisa() As String
        Dim X_Str_Rit As String
        Dim X_Lung As Integer
        Dim i As Integer
        X_Url = X_Imp_Data(20) + X_Sc + X_Imp_Data(22)
        ReDim X_Stringa_Suddivisa(1)

        Rtb_Aggio.AppendText(My.Resources.Resources.ResourceManager.GetString("String" + Trim(Str(9 + X_Lang_Value))) + " " + X_Sc + X_Imp_Data(22) + Environment.NewLine)

        ' The request is made outside the Try, so a failed download propagates to the Catch in
        ' Btn_Esegui_Click, which then skips every later file.
        myWebRequest = HttpWebRequest.Create(X_Url)
        myWebResponse = myWebRequest.GetResponse()
        Try
        receiveStream = myWebResponse.GetResponseStream()
        reader = New StreamReader(receiveStream)
        Dim files As String

        ' The first line is read and discarded, so statements start on the second line.
        files = reader.ReadLine
        X_Str_Rit = ""
        X_Lung = 0
        While (files IsNot Nothing)
            files = reader.ReadLine()
            If (files IsNot Nothing) Then
                ' Each line is split at its first "<" only, so "NO_STR < INSERT ..." gives the tag
                ' "NO_STR" and the whole statement, even if the statement contains "<" itself.
                X_Stringa_Suddivisa = Split(files, "<", 2)
                X_Lung = UBound(X_Stringa_Suddivisa)
                For i = 0 To X_Lung

                    X_Stringa_Suddivisa(i) = Trim(X_Stringa_Suddivisa(i))

                Next

            Else
                Exit While
            End If

            ' Only NO_STR lines yield a statement, and they must contain "<" because element 1 is
            ' read; INS_01, DEL_01, END_AGG and unknown tags run nothing.
            Select Case X_Stringa_Suddivisa(0)

                Case "INS_01"


                Case "DEL_01"


                Case "NO_STR"
                    X_Str_Rit = X_Stringa_Suddivisa(1)


                Case "END_AGG"
                    X_Str_Rit = ""

            End Select
            ' The statement is cleared after it runs, so each NO_STR line is executed exactly
            ' once.
            If Len(X_Str_Rit) > 0 Then

                X_Cmd = New SqlCeCommand(X_Str_Rit, X_Con_Dbg)

                If X_Con_Dbg.State = ConnectionState.Closed Then
                    X_Con_Dbg.Open()
                Else


                End If
                X_Cmd.ExecuteNonQuery()
                '---------------
                X_Str_Rit = ""
            End If

        End While
        ' DoEvents lets the form repaint between files while the update runs on the UI thread.
        Application.DoEvents()

        Finally
            ' The response is closed even when a statement fails; the exception still reaches the
            ' caller after this.
            myWebResponse.Close()
        End Try
        ' A completion line is logged per file only when every statement in it succeeded.
        Rtb_Aggio.AppendText(X_Sc + X_Imp_Data(22) + " " + My.Resources.Resources.ResourceManager.GetString("String" + Trim(Str(240 + X_Lang_Value))) + Environment.NewLine)

        Rtb_Avvis.AppendText(My.Resources.Resources.ResourceManager.GetString("String" + Trim(Str(175 + X_Lang_Value))) + " " + My.Resources.Resources.ResourceManager.GetString("String" + Trim(Str(176 + X_Lang_Value))))

        Call Allinea_Text()
        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Book counterpart of Leggo_File_Agg_Db: fetches the first line of the book header into
    ''' X_Agg_Str(1) and also clears the shared X_Error flag.
    ''' </summary>
    Private Sub Leggo_File_Agg_Book()


        Dim X_Url As String
        Dim myWebRequest As WebRequest
        Dim myWebResponse As WebResponse
        Dim receiveStream As Stream

        X_Url = X_Imp_Data(20) + X_Imp_Data(23)
        X_Error = False
        X_Err_Agg_Bo = False
        Try

            myWebRequest = HttpWebRequest.Create(X_Url)
            myWebResponse = myWebRequest.GetResponse()
            receiveStream = myWebResponse.GetResponseStream()
            Dim reader As New StreamReader(receiveStream)
            Dim files As String
            files = reader.ReadLine
            X_Agg_Str(1) = files
            reader.Close()
            myWebResponse.Close()
        Catch ex As Exception
            Rtb_Avvis.AppendText(Environment.NewLine)
            ' On failure the message is appended after a newline, so any database message already
            ' shown is kept.
            Rtb_Avvis.AppendText(My.Resources.Resources.ResourceManager.GetString("String" + Trim(Str(9 + X_Lang_Value))) + "Book")
            X_Err_Agg_Bo = True

            Allinea_Text()
            Exit Sub

        End Try

    End Sub


    ''' <summary>
    ''' Same line format as Apro_File_DB_Agg, but the tag decides the target: NO_STB runs on
    ''' Book_1.sdf and NO_STR on Sysarex_Att.sdf.
    ''' </summary>
    Private Sub Apro_File_BO_Agg(ByVal X_Sc As String)
        Dim X_Url As String
        Dim myWebRequest As HttpWebRequest
        Dim myWebResponse As HttpWebResponse
        Dim reader As StreamReader
        Dim receiveStream As Stream
        Dim X_Stringa_Suddivisa() As String
        Dim X_Str_Rit As String
        Dim X_Lung As Integer
        Dim i As Integer
        Dim Tipo_File As Integer = 0
        ' The URL suffix is X_Imp_Data(23), the book suffix, in place of the database suffix.
        X_Url = X_Imp_Data(20) + X_Sc + X_Imp_Data(23)
        ReDim X_Stringa_Suddivisa(1)

        Rtb_Aggio.AppendText(My.Resources.Resources.ResourceManager.GetString("String" + Trim(Str(289 + X_Lang_Value))) + " " + X_Sc + X_Imp_Data(23) + Environment.NewLine)

        myWebRequest = HttpWebRequest.Create(X_Url)
        myWebResponse = myWebRequest.GetResponse()
        Try
        receiveStream = myWebResponse.GetResponseStream()
        reader = New StreamReader(receiveStream)
        Dim files As String

        files = reader.ReadLine
        X_Str_Rit = ""
        X_Lung = 0
        While (files IsNot Nothing)
            files = reader.ReadLine()
            If (files IsNot Nothing) Then
                X_Stringa_Suddivisa = Split(files, "<", 2)
                X_Lung = UBound(X_Stringa_Suddivisa)
                For i = 0 To X_Lung

                    X_Stringa_Suddivisa(i) = Trim(X_Stringa_Suddivisa(i))

                Next

            Else
                Exit While
            End If

            Select Case X_Stringa_Suddivisa(0)

                Case "INS_01"

                Case "DEL_01"

                Case "NO_STB"
                    Tipo_File = 1
                    X_Str_Rit = X_Stringa_Suddivisa(1)
                Case "NO_STR"
                    Tipo_File = 0
                    X_Str_Rit = X_Stringa_Suddivisa(1)

                Case "END_AGG"
                    X_Str_Rit = ""

            End Select
            If Len(X_Str_Rit) > 0 Then

                ' Tipo_File is set only by the tag of the current line, so each statement goes to
                ' the connection named by its own tag.
                If Tipo_File = 0 Then
                    X_Cmd = New SqlCeCommand(X_Str_Rit, X_Con_Dbg)
                    If X_Con_Dbg.State = ConnectionState.Closed Then
                        X_Con_Dbg.Open()
                    Else

                    End If
                Else
                    X_Cmd = New SqlCeCommand(X_Str_Rit, X_Con_Dbb)
                    If X_Con_Dbb.State = ConnectionState.Closed Then
                        X_Con_Dbb.Open()
                    Else

                    End If
                End If
                X_Cmd.ExecuteNonQuery()
                '---------------
                X_Str_Rit = ""
            End If

        End While
        Application.DoEvents()

        Finally
            myWebResponse.Close()
        End Try
        Rtb_Aggio.AppendText(X_Sc + X_Imp_Data(23) + " " + My.Resources.Resources.ResourceManager.GetString("String" + Trim(Str(240 + X_Lang_Value))) + Environment.NewLine)

        Rtb_Avvis.AppendText(My.Resources.Resources.ResourceManager.GetString("String" + Trim(Str(175 + X_Lang_Value))) + " " + My.Resources.Resources.ResourceManager.GetString("String" + Trim(Str(176 + X_Lang_Value))))

        Call Allinea_Text()
        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Compares the remote headers with the local levels and sets the availability flags and counts
    ''' used by Btn_Esegui_Click.
    ''' </summary>
    Public Sub Controllo_Agg()


        X_Nu = Split(X_Agg_Num, "-")

        Call Leggo_File_Agg_Db()
        ' If the database header could not be read, the book check is skipped as well.
        If X_Err_Agg_Db Then Exit Sub
        X_St = Split(X_Agg_Str(0), "<")
        ' Field 4 of the database header must equal X_Agg_First; on a mismatch only X_Agg_Disp_F
        ' is set, no counts are computed and the button stays disabled.
        If CInt(X_St(4)) <> X_Agg_First Then
            X_Agg_Disp_F = True
        Else
            If CInt(X_St(0)) > X_Nu(0) Then
                X_Agg_Disp_D = True
                ' Example: remote field 0 of "7" with X_Agg_Num "5-3" gives X_Agg_Nu_Db = 2, so
                ' files 6 and 7 are downloaded later.
                X_Agg_Nu_Db = CInt(X_St(0)) - CInt(X_Nu(0))
                Rtb_Avvis.Text = My.Resources.Resources.ResourceManager.GetString("String" + Trim(Str(248 + X_Lang_Value))) + Environment.NewLine
            End If
            ' The book header is read only after the database header passed the field 4 check.
            Call Leggo_File_Agg_Book()
            X_St = Split(X_Agg_Str(1), "<")
            ' AndAlso keeps CInt from running on an unread header when the book fetch failed.
            If Not X_Err_Agg_Bo AndAlso CInt(X_St(0)) > X_Nu(1) Then
                X_Agg_Disp_B = True
                Rtb_Avvis.AppendText(My.Resources.Resources.ResourceManager.GetString("String" + Trim(Str(249 + X_Lang_Value))))
                X_Agg_Nu_Bo = CInt(X_St(0)) - CInt(X_Nu(1))
            End If
            ' Either kind of pending update enables the button; with none, only a status message
            ' is shown.
            If X_Agg_Disp_B Or X_Agg_Disp_D Then
                Btn_Esegui.Enabled = True
                Rtb_Aggio.Text = My.Resources.Resources.ResourceManager.GetString("String" + Trim(Str(246 + X_Lang_Value)))
                Btn_Esegui.Focus()
            Else
                Rtb_Aggio.Text = My.Resources.Resources.ResourceManager.GetString("String" + Trim(Str(228 + X_Lang_Value)))
            End If
            Call Allinea_Text()

        End If

    End Sub

    Private Sub Leggo_Stringhe_Agg()


    End Sub
    Private Sub Eseguo_Agg_Book()

    End Sub
    Private Sub Eseguo_Agg_Db()

    End Sub
    Private Sub Aggiorno_Tabelle()


    End Sub

    ''' <summary>
    ''' Each tick lowers X_Clos and shows it both in the label and on the bar, whose maximum is set
    ''' to 10 so values 10 down to 0 fit.
    ''' </summary>
    Private Sub tim_Close_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tim_Close.Tick
        Prb_Agg.Maximum = 10
        Lbl_Clos.Visible = True
        X_Clos = X_Clos - 1
        Lbl_Clos.Text = My.Resources.Resources.ResourceManager.GetString("String" + Trim(Str(165 + X_Lang_Value))) + " " + Str(X_Clos)
        Prb_Agg.Value = X_Clos

        If X_Clos = 0 Then
            tim_Close.Enabled = False

            ' The form closes through Btn_Esci_Click, which sets X_Esci so FormClosing allows it.
            Btn_Esci_Click(sender, e)

        End If

    End Sub

    ''' <summary>
    ''' Setting X_Esci before calling Close is what lets FormClosing pass; Tim_Stop is stopped so it
    ''' cannot call this a second time.
    ''' </summary>
    Public Sub Btn_Esci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Esci.Click
        X_Esci = True

        Me.Tim_Stop.Enabled = False
        Me.Close()
    End Sub

    Private Sub Btn_Esegui_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Esegui.Click
        ' Appended to each file number to build the file name, for example 6 becomes "6_Sysarex_".
        Dim X_Lingua As String = "_Sysarex_"



        Rtb_Avvis.Text = My.Resources.Resources.ResourceManager.GetString("String" + Trim(Str(250 + X_Lang_Value))) + Environment.NewLine

        Call Allinea_Text()


        ' Both buttons and Tim_Stop are disabled so the form cannot be closed while files are
        ' being applied.
        Btn_Esegui.Enabled = False
        Btn_Esci.Enabled = False
        Me.Tim_Stop.Enabled = False

        Dim i As Integer
        Dim X As Integer
        Try
        If X_Agg_Disp_D Then
            If X_Agg_Nu_Db > 0 Then

                ' Database files run from the next local level up to the local level plus the
                ' pending count; with "5-3" and a count of 2 this is 6 to 7.
                Dim X_Nu_D As Integer = X_Nu(0) + 1
                For i = X_Nu_D To CInt(X_Nu(0)) + X_Agg_Nu_Db

                    Call Apro_File_DB_Agg(Trim(Str(i)) + X_Lingua)

                Next
            End If
        End If
        Application.DoEvents()
        ' Book files are applied after all database files, from the next local book level up to
        ' field 0 of the book header held in X_St.
        If X_Agg_Disp_B Then
            If X_Agg_Nu_Bo > 0 Then

                Dim X_Nu_B As Integer = X_Nu(1) + 1
                For X = X_Nu_B To X_St(0)

                    Call Apro_File_BO_Agg(Trim(Str(X)) + X_Lingua)

                Next

            End If

        End If
        Catch ex As Exception
            ' The first failure from either loop stops the remaining files and its message is
            ' appended to the notice box.
            Rtb_Avvis.AppendText(Environment.NewLine + ex.Message)
            Call Allinea_Text()
        End Try
        Btn_Esci.Enabled = True
        ' Whether the update succeeded or failed, the exit button comes back and the automatic
        ' close countdown starts.
        Me.tim_Close.Enabled = True


    End Sub

    Private Sub Rtb_Avvis_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rtb_Avvis.TextChanged

    End Sub

    Private Sub Rtb_Aggio_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rtb_Aggio.TextChanged


    End Sub

    Private Sub tim_Rit1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tim_Rit1.Tick

    End Sub

    Private Sub Tim_Stop_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tim_Stop.Tick

        ' The timer disables itself before closing the form, so it closes it only once.
        Tim_Stop.Enabled = False

        Call Btn_Esci_Click(sender, e)
    End Sub
End Class
