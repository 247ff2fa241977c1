' Shows and edits the personal data stored for one call sign, which is taken from txt_Rice when
' the form loads. Load sets button images and localized labels, then Carica_Dati looks the call up
' in DIR_ATT through X_Con_Dbg and, only when that finds nothing, in DIR_HUNT through X_Con_Dbl.
' The row fills X_Old_Dat and the text boxes, and X_Ti_Use records which table matched. Saving
' copies the text boxes into X_New_Dat and compares them with X_Old_Dat. If anything differs, it
' updates the matched table with parameters, reloads the data and closes the form. The form can
' only be closed through the exit button, because of the X_Esci flag.
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports System.Data.SqlServerCe
Imports Ionic
Imports Ionic.Zip

Public Class Frm_Pers_Dat
    ''' <summary>
    ''' Connection to Book_1.sdf, used only for the DIR_HUNT lookup and update.
    ''' </summary>
    Dim X_Con_Dbl As New SqlCeConnection("Data Source=|DataDirectory|\Book_1.sdf;Password=YOUR_PASSWORD")
    ''' <summary>
    ''' Connection to Sysarex_Att.sdf, used for DIR_ATT and for the POS_FORM position rows.
    ''' </summary>
    Dim X_Con_Dbg As New SqlCeConnection("Data Source=|DataDirectory|\Sysarex_Att.sdf;Password=YOUR_PASSWORD")

    ''' <summary>
    ''' FormClosing cancels every close while this is False, and only btn_fine_Click sets it to
    ''' True.
    ''' </summary>
    Dim X_Esci As Boolean = False                       ' Esce con il tasto X
    ''' <summary>
    ''' Filled by Legge_Pos from POS_FORM and written back by Salva_Pos through Crea_Sql case 11.
    ''' </summary>
    Dim X_Pos_Form_X As Integer                         ' Pos Form X
    Dim X_Pos_Form_Y As Integer                         ' Pos Form Y
    Dim X_Form_Pos_X As Integer                         ' Size Form X
    Dim X_Form_Pos_Y As Integer                         ' Size Form Y
    ''' <summary>
    ''' Key of this form's row in POS_FORM, used by Crea_Sql cases 10 and 11.
    ''' </summary>
    Dim X_Form_Num As Integer = 17                      ' Numero del Form
    ''' <summary>
    ''' Shared command that each query replaces, so Aggiungi_Parametri must run right after the
    ''' command it belongs to is created.
    ''' </summary>
    Dim X_Cmd As SqlCeCommand                           ' Comandi sql

    ''' <summary>
    ''' Only slots 1 to 9 are used here, in the order OPER, GEN_MF, PROV_SIG, INDIR, CAP, LOCATOR,
    ''' COUNTRY, email, STATE. The same slot number is used in both arrays, the text boxes and the
    ''' parameters.
    ''' </summary>
    Dim X_Old_Dat(15) As String                         ' Dati originali
    Dim X_New_Dat(15) As String                         ' Dati da Salvare
    ''' <summary>
    ''' Set by Controllo_Save: True when at least one of slots 1 to 9 differs between the two
    ''' arrays.
    ''' </summary>
    Dim X_Save As Boolean = False                       ' Si No salvare
    ''' <summary>
    ''' 0 means no row was found, 1 means the call came from DIR_ATT and 2 means it came from
    ''' DIR_HUNT. It picks both the display branch and which UPDATE runs.
    ''' </summary>
    Dim X_Ti_Use As Integer = 0                         ' Tipo Utente

    Private Sub Frm_Pers_Dat_FormClosed( _
       ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) _
       Handles Me.FormClosed
        ' Both connections stay open across queries, so they are released here, once the form has
        ' actually closed.
        X_Con_Dbl.Dispose()
        X_Con_Dbg.Dispose()
        Me.Dispose()
    End Sub

    Private Sub Frm_Pers_Dat_FormClosing( _
       ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) _
       Handles Me.FormClosing

        ' Closing by any means other than btn_fine, such as the title bar X, is cancelled.
        If Not (X_Esci) Then
            e.Cancel = True
        End If
    End Sub

    Private Sub Frm_Pers_Dat_KeyDown( _
       ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
       Handles MyBase.KeyDown

    End Sub

    Private Sub Frm_Pers_Dat_Load( _
       ByVal sender As Object, ByVal e As System.EventArgs) _
       Handles MyBase.Load
        ' Carica_Dati reads txt_Rice, so the call sign must already be in that box when Load
        ' fires.
        Assegna_Img()
        Assegna_Stringhe()
        Carica_Dati()
    End Sub

    Private Sub Frm_Pers_Dat_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged

    End Sub

    Private Sub Frm_Pers_Dat_Paint( _
   ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) _
   Handles Me.Paint

        ' Paints a vertical yellow-to-orange gradient over the whole form, only when the X_Color
        ' flag is on.
        If X_Color = True Then

            ' Set up color values
            Dim c1 As Color = Color.Yellow
            Dim c2 As Color = Color.Orange

            ' Create a linear gradient from the top of the form...
            ' to the form's clientsize.height
            Dim b As New Drawing2D.LinearGradientBrush( _
               New Point(0, 0), New Point(0, Me.Height), c1, c2)

            ' Draw the rectangle across the form
            e.Graphics.FillRectangle(b, 0, 0, Me.Width, Me.Height)
            ' A new brush is made on every paint and freed here.
            b.Dispose()
        End If


    End Sub

    Private Sub Frm_Pers_Dat_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        ' The gradient is sized from Me.Height, so a resize has to trigger a full repaint.
        Invalidate()
    End Sub

    Private Sub Assegna_Img()

        btn_fine.Image = My.Resources.Exit_07
        btn_Clea.Image = My.Resources.del_01
        btn_Sav.Image = My.Resources.Save_01
    End Sub

    Private Sub Assegna_Stringhe()

        '---------------------------------------------------------------------------------------------
        lbl_Tit_O.Text = My.Resources.ResourceManager.GetString("String" _
                & Trim(Str(358 + X_Lang_Value)))                                ' Dati Personali
        Lbl_Ope.Text = My.Resources.ResourceManager.GetString("String" _
               & Trim(Str(102 + X_Lang_Value)))                                ' Operatore
        Lbl_Add.Text = My.Resources.ResourceManager.GetString("String" _
               & Trim(Str(59 + X_Lang_Value)))                                ' Indirizzo
        ' This label joins two resource strings with a slash between them.
        Lbl_Pv_Re.Text = My.Resources.ResourceManager.GetString("String" _
                & Trim(Str(359 + X_Lang_Value))) & "/" _
                & My.Resources.ResourceManager.GetString("String" _
                & Trim(Str(62 + X_Lang_Value)))                     ' Provincia / Regione
        Lbl_St.Text = My.Resources.ResourceManager.GetString("String" _
                & Trim(Str(157 + X_Lang_Value)))                                ' Stato
        Lbl_Avv.Text = My.Resources.ResourceManager.GetString("String" _
                & Trim(Str(50 + X_Lang_Value)))                                ' Avvisi
        btn_Sav.Text = My.Resources.ResourceManager.GetString("String" _
                & Trim(Str(16 + X_Lang_Value)))                                ' Salva
        btn_Clea.Text = My.Resources.ResourceManager.GetString("String" _
                & Trim(Str(29 + X_Lang_Value)))                                ' pulisci
        btn_fine.Text = My.Resources.ResourceManager.GetString("String" _
                & Trim(Str(6 + X_Lang_Value)))                                  ' Esce
        '-----------------------------------------------------------------------------------------
    End Sub

    ''' <summary>
    ''' Builds the SQL text into X_Sql at the same index as the case chosen. A value with no
    ''' matching case leaves X_Sql untouched.
    ''' </summary>
    Private Sub Crea_Sql(ByVal X_Sc As Integer)

        Select Case X_Sc

            Case 0      ' Dati Att
                ' @CALL is bound by the caller, Carica_Dati, with the trimmed call sign.
                X_Sql(0) = "SELECT * FROM DIR_ATT " _
                                   & "WHERE CALL = @CALL "
            Case 1      ' Dati Heart
                X_Sql(1) = "SELECT * FROM DIR_HUNT " _
                                   & "WHERE CALL = @CALL "
            ' DIR_ATT stores the email in EMAIL_ATT but is still fed from @EMAIL, so
            ' Aggiungi_Parametri serves both UPDATE statements.
            Case 2      ' Update DIR_ATT
                X_Sql(2) = "UPDATE DIR_ATT SET "
                X_Sql(2) = X_Sql(2) & "OPER = @OPER,"
                X_Sql(2) = X_Sql(2) & "GEN_MF = @GEN_MF,"
                X_Sql(2) = X_Sql(2) & "PROV_SIG = @PROV_SIG,"
                X_Sql(2) = X_Sql(2) & "INDIR = @INDIR,"
                X_Sql(2) = X_Sql(2) & "CAP = @CAP,"
                X_Sql(2) = X_Sql(2) & "LOCATOR = @LOCATOR,"
                X_Sql(2) = X_Sql(2) & "COUNTRY = @COUNTRY,"
                X_Sql(2) = X_Sql(2) & "EMAIL_ATT = @EMAIL,"
                X_Sql(2) = X_Sql(2) & "STATE = @STATE "
                X_Sql(2) = X_Sql(2) & "WHERE CALL = @CALL"

            ' Same columns as case 2, except the email column here is EMAIL.
            Case 3      ' Update DIR_HUNT
                X_Sql(3) = "UPDATE DIR_HUNT SET "
                X_Sql(3) = X_Sql(3) & "OPER = @OPER,"
                X_Sql(3) = X_Sql(3) & "GEN_MF = @GEN_MF,"
                X_Sql(3) = X_Sql(3) & "PROV_SIG = @PROV_SIG,"
                X_Sql(3) = X_Sql(3) & "INDIR = @INDIR,"
                X_Sql(3) = X_Sql(3) & "CAP = @CAP,"
                X_Sql(3) = X_Sql(3) & "LOCATOR = @LOCATOR,"
                X_Sql(3) = X_Sql(3) & "COUNTRY = @COUNTRY,"
                X_Sql(3) = X_Sql(3) & "EMAIL = @EMAIL,"
                X_Sql(3) = X_Sql(3) & "STATE = @STATE "
                X_Sql(3) = X_Sql(3) & "WHERE CALL = @CALL"

            Case 10     ' Carica posizione Form
                ' The form number is put into the text directly, with no parameter.
                X_Sql(10) = "SELECT * FROM POS_FORM "
                X_Sql(10) = X_Sql(10) _
                            & "WHERE NUM_FORM = " & X_Form_Num

            Case 11     ' Salva posizione Form
                ' The position values and the quoted form name are put into the SQL text directly.
                X_Sql(11) = "UPDATE POS_FORM SET "
                X_Sql(11) = X_Sql(11) & "POS_X = " & X_Pos_Form_X & ", "
                X_Sql(11) = X_Sql(11) & "POS_Y = " & X_Pos_Form_Y & ", "
                X_Sql(11) = X_Sql(11) & "FORM_NAME = '" & Me.Name & "' "
                X_Sql(11) = X_Sql(11) _
                            & "WHERE NUM_FORM = " & X_Form_Num & " "

        End Select
        Exit Sub

    End Sub

    ''' <summary>
    ''' Adds the ten parameters named in Crea_Sql cases 2 and 3: slots 1 to 9 of X_New_Dat plus the
    ''' trimmed call sign as the WHERE key.
    ''' </summary>
    Private Sub Aggiungi_Parametri()

        X_Cmd.Parameters.AddWithValue("@OPER", X_New_Dat(1))
        X_Cmd.Parameters.AddWithValue("@GEN_MF", X_New_Dat(2))
        X_Cmd.Parameters.AddWithValue("@PROV_SIG", X_New_Dat(3))
        X_Cmd.Parameters.AddWithValue("@INDIR", X_New_Dat(4))
        X_Cmd.Parameters.AddWithValue("@CAP", X_New_Dat(5))
        X_Cmd.Parameters.AddWithValue("@LOCATOR", X_New_Dat(6))
        X_Cmd.Parameters.AddWithValue("@COUNTRY", X_New_Dat(7))
        X_Cmd.Parameters.AddWithValue("@EMAIL", X_New_Dat(8))
        X_Cmd.Parameters.AddWithValue("@STATE", X_New_Dat(9))
        X_Cmd.Parameters.AddWithValue("@CALL", Trim(Me.txt_Rice.Text))

    End Sub

    ''' <summary>
    ''' Moves the form to the stored position. With several matching rows the last one wins.
    ''' </summary>
    Private Sub Legge_Pos()

        Dim rdr As SqlCeDataReader
        Dim X_Letto As Boolean = True

        Call Crea_Sql(10)   ' Legge Posizioni

        X_Cmd = New SqlCeCommand(X_Sql(10), X_Con_Dbg)

        ' The connection is opened only when closed, so repeated calls reuse the already open
        ' connection.
        If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()
        rdr = X_Cmd.ExecuteReader()

        ' Legge posizione Form ------------------------------------------------------------
        While (rdr.Read())
            ' The text value is converted implicitly to Integer, so a non-numeric column value
            ' would throw here.
            X_Pos_Form_X = rdr("POS_X").ToString
            X_Pos_Form_Y = rdr("POS_Y").ToString
        End While
        ' With no matching row, the form goes to whatever X_Pos_Form_X and Y already hold, which
        ' is 0,0 before any read.
        Me.Location = New Point(X_Pos_Form_X, X_Pos_Form_Y)

    End Sub

    ''' <summary>
    ''' Writes the current X_Pos_Form_X and Y values, not Me.Location, into this form's POS_FORM
    ''' row.
    ''' </summary>
    Private Sub Salva_Pos()

        Call Crea_Sql(11) ' Salva posizioni
        X_Cmd = New SqlCeCommand(X_Sql(11), X_Con_Dbg)

        If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()
        X_Cmd.ExecuteNonQuery()

    End Sub

    ''' <summary>
    ''' If both tables miss, X_Ti_Use stays 0, X_Old_Dat keeps its earlier contents and Assegna_Old
    ''' changes nothing. If several rows match, the last one read wins.
    ''' </summary>
    Private Sub Carica_Dati()

        Dim rdr As SqlCeDataReader

        X_Ti_Use = 0        ' Tipo utente 0 Vuoto 1 ATT 2 Heart
        Call Crea_Sql(0)    ' Legge Dati Att
        X_Cmd = New SqlCeCommand(X_Sql(0), X_Con_Dbg)
        ' The same trimmed text is used as the UPDATE key in Aggiungi_Parametri, so the lookup and
        ' the save always address the same row.
        X_Cmd.Parameters.AddWithValue("@CALL", Trim(txt_Rice.Text))

        If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()
        rdr = X_Cmd.ExecuteReader()
        ' DIR_Att
        While (rdr.Read())
            X_Old_Dat(1) = rdr("OPER").ToString
            X_Old_Dat(2) = rdr("GEN_MF").ToString
            X_Old_Dat(3) = rdr("PROV_SIG").ToString
            X_Old_Dat(4) = rdr("INDIR").ToString
            X_Old_Dat(5) = rdr("CAP").ToString
            X_Old_Dat(6) = rdr("LOCATOR").ToString
            X_Old_Dat(7) = rdr("COUNTRY").ToString
            X_Old_Dat(8) = rdr("EMAIL_ATT").ToString
            X_Old_Dat(9) = rdr("STATE").ToString
            X_Ti_Use = 1
        End While
        ' The reader is closed here so the command and connection can be reused by the next query
        ' or by a later save.
        rdr.Close()

        ' DIR_Hunt
        If X_Ti_Use = 0 Then
            ' DIR_HUNT is checked only when DIR_ATT had no row, so DIR_ATT takes priority when
            ' both tables hold the call.
            Call Crea_Sql(1)    ' Legge Dati Heart
            X_Cmd = New SqlCeCommand(X_Sql(1), X_Con_Dbl)
            X_Cmd.Parameters.AddWithValue("@CALL", Trim(txt_Rice.Text))

            If X_Con_Dbl.State = ConnectionState.Closed Then X_Con_Dbl.Open()
            rdr = X_Cmd.ExecuteReader()

            While (rdr.Read())

                X_Old_Dat(1) = rdr("OPER").ToString
                X_Old_Dat(2) = rdr("GEN_MF").ToString
                X_Old_Dat(3) = rdr("PROV_SIG").ToString
                X_Old_Dat(4) = rdr("INDIR").ToString
                X_Old_Dat(5) = rdr("CAP").ToString
                X_Old_Dat(6) = rdr("LOCATOR").ToString
                X_Old_Dat(7) = rdr("COUNTRY").ToString
                X_Old_Dat(8) = rdr("EMAIL").ToString
                X_Old_Dat(9) = rdr("STATE").ToString
                X_Ti_Use = 2

            End While
            rdr.Close()
        End If

        '---------------------------------------------------------------------------------------
        Call Assegna_Old()                  ' Copy Old data to Form
        '----------------------------------------------------------------------------------------

    End Sub

    ''' <summary>
    ''' Both branches do the same thing. Copying into X_New_Dat as well leaves the two arrays equal,
    ''' so an immediate Save finds nothing to write.
    ''' </summary>
    Private Sub Assegna_Old()

        Dim i As Integer

        If X_Ti_Use = 1 Then
            Txt_Oper.Text = X_Old_Dat(1)
            Txt_Gen.Text = X_Old_Dat(2)
            Txt_Pr.Text = X_Old_Dat(3)
            Txt_Adr.Text = X_Old_Dat(4)
            Txt_Cap.Text = X_Old_Dat(5)
            Txt_Loc.Text = X_Old_Dat(6)
            Txt_Cou.Text = X_Old_Dat(7)
            Txt_Ema.Text = X_Old_Dat(8)
            Txt_Sta.Text = X_Old_Dat(9)
            For i = 1 To 9
                X_New_Dat(i) = X_Old_Dat(i)
            Next
        End If

        If X_Ti_Use = 2 Then
            Txt_Oper.Text = X_Old_Dat(1)
            Txt_Gen.Text = X_Old_Dat(2)
            Txt_Pr.Text = X_Old_Dat(3)
            Txt_Adr.Text = X_Old_Dat(4)
            Txt_Cap.Text = X_Old_Dat(5)
            Txt_Loc.Text = X_Old_Dat(6)
            Txt_Cou.Text = X_Old_Dat(7)
            Txt_Ema.Text = X_Old_Dat(8)
            Txt_Sta.Text = X_Old_Dat(9)
            For i = 1 To 9
                X_New_Dat(i) = X_Old_Dat(i)
            Next
        End If

    End Sub

    ''' <summary>
    ''' The text box to slot mapping here must stay the same as in Assegna_Old, or Controllo_Save
    ''' would compare mismatched fields.
    ''' </summary>
    Private Sub Assegna_New()

        X_New_Dat(1) = Txt_Oper.Text
        X_New_Dat(2) = Txt_Gen.Text
        X_New_Dat(3) = Txt_Pr.Text
        X_New_Dat(4) = Txt_Adr.Text
        X_New_Dat(5) = Txt_Cap.Text
        X_New_Dat(6) = Txt_Loc.Text
        X_New_Dat(7) = Txt_Cou.Text
        X_New_Dat(8) = Txt_Ema.Text
        X_New_Dat(9) = Txt_Sta.Text

    End Sub

    ''' <summary>
    ''' The VB string &lt;&gt; treats Nothing and "" as equal. So when X_Ti_Use is 0, an untouched
    ''' empty box counts as unchanged, but any typed text sets X_Save even though no UPDATE branch
    ''' will run.
    ''' </summary>
    Private Sub Controllo_Save()

        Dim i As Integer

        X_Save = False
        For i = 1 To 9
            If X_New_Dat(i) <> X_Old_Dat(i) Then
                X_Save = True
            End If
        Next

    End Sub


    '   Bottoni
    Private Sub btn_fine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_fine.Click

        ' X_Esci must be True before Close, or FormClosing would cancel.
        X_Esci = True
        Me.Close()

    End Sub

    Private Sub btn_Clea_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Clea.Click

        ' Discards edits by restoring the values last loaded, without touching the database.
        Call Assegna_Old()


    End Sub

    Private Sub btn_Sav_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Sav.Click

        Call Assegna_New()
        Call Controllo_Save()

        ' When nothing changed, nothing is written and the form stays open.
        If X_Save Then
            ' A DIR_ATT match is written through X_Con_Dbg, the connection it was read with.
            If X_Ti_Use = 1 Then
                Call Crea_Sql(2)    ' Update Dir_Att
                X_Cmd = New SqlCeCommand(X_Sql(2), X_Con_Dbg)
                Call Aggiungi_Parametri()

                If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()
                Call X_Cmd.ExecuteNonQuery()
                ' The reload runs before the form closes. It resets X_Ti_Use and finds the same
                ' DIR_ATT row again, so the X_Ti_Use = 2 branch below is not entered as well.
                Call Carica_Dati()
                Call btn_fine_Click(sender, e)
            End If
            If X_Ti_Use = 2 Then
                Call Crea_Sql(3)    ' Update Dir_Hunt
                ' A DIR_HUNT match is written through X_Con_Dbl, the connection Carica_Dati used
                ' for it.
                X_Cmd = New SqlCeCommand(X_Sql(3), X_Con_Dbl)
                Call Aggiungi_Parametri()

                If X_Con_Dbl.State = ConnectionState.Closed Then X_Con_Dbl.Open()
                Call X_Cmd.ExecuteNonQuery()
                Call Carica_Dati()
                Call btn_fine_Click(sender, e)
            End If
        End If

    End Sub


    ''' <summary>
    ''' The KeyPress and TextChanged handlers of the nine text boxes do nothing. Edits are gathered
    ''' only when Save calls Assegna_New.
    ''' </summary>
    Private Sub Txt_Oper_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Oper.KeyPress

    End Sub

    Private Sub Txt_Oper_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_Oper.TextChanged

    End Sub



    Private Sub Txt_Gen_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Gen.KeyPress

    End Sub

    Private Sub Txt_Gen_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_Gen.TextChanged

    End Sub

    Private Sub Txt_Pr_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Pr.KeyPress

    End Sub

    Private Sub Txt_Pr_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_Pr.TextChanged

    End Sub

    Private Sub Txt_Adr_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Adr.KeyPress

    End Sub

    Private Sub Txt_Adr_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_Adr.TextChanged

    End Sub

    Private Sub Txt_Cap_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Cap.KeyPress

    End Sub

    Private Sub Txt_Cap_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_Cap.TextChanged

    End Sub

    Private Sub Txt_Loc_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Loc.KeyPress

    End Sub

    Private Sub Txt_Loc_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_Loc.TextChanged

    End Sub

    Private Sub Txt_Cou_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Cou.KeyPress

    End Sub

    Private Sub Txt_Cou_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_Cou.TextChanged

    End Sub

    Private Sub Txt_Ema_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Ema.KeyPress

    End Sub

    Private Sub Txt_Ema_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_Ema.TextChanged

    End Sub

    Private Sub Txt_Sta_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Sta.KeyPress

    End Sub

    Private Sub Txt_Sta_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_Sta.TextChanged

    End Sub
End Class
