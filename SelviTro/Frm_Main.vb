' Drives the main window of the program. On load it creates working folders and reads settings,
' the saved window position and the registration from a local SQL Server Compact database, then
' enables buttons and menus according to whether an ELEN_LOG row has LOG_IN_USO = 'Y'. Every query
' shares one connection field and a reused command field, and Crea_Sql writes SQL text into slots
' of the shared X_Sql array for the caller to run. Most actions hide this window, run another form
' modally, resync the position variables and show the window again, calling Controllo_Log where
' the set of logs may have changed. A timer shows UTC time here and on the two log forms and runs
' update checks, and closing is cancelled unless X_Esci is True, which only Btn_Exit_Click sets.
Imports System
Imports System.Data
Imports System.IO
Imports System.Data.SqlServerCe

Public Class Frm_Main
    ''' <summary>
    ''' Each method opens this connection only if it is closed, and no method closes it. After the
    ''' first query it stays open until FormClosed disposes it.
    ''' </summary>
    Dim X_Con_Dbg As New SqlCeConnection("Data Source=|DataDirectory|\Sysarex_Att.sdf;Password=YOUR_DB_PASSWORD")
    ''' <summary>
    ''' FormClosing reads this guard and cancels every close request while it is False. Only
    ''' Btn_Exit_Click sets it to True, just before calling Close.
    ''' </summary>
    Dim X_Esci As Boolean = False
    ''' <summary>
    ''' LocationChanged keeps these in step with the window. Legge_Pos fills them from POS_FORM and
    ''' Crea_Sql(11) writes them back.
    ''' </summary>
    Dim X_Pos_Form_X, X_Pos_Form_Y As Integer
    Dim X_Form_Pos_X, X_Form_Pos_Y As Integer
    ''' <summary>
    ''' This is the POS_FORM key for this window. Nothing in this class changes it, so Legge_Pos
    ''' reads row 0 and Salva_Pos updates row 0.
    ''' </summary>
    Dim X_Form_Num As Integer = 0
    ''' <summary>
    ''' Most queries reuse this field, and each new assignment replaces the previous command. Only
    ''' Controllo_Log disposes the command it made.
    ''' </summary>
    Dim X_Cmd As SqlCeCommand
    ''' <summary>
    ''' Startup folder with a trailing backslash. Controllo_Path builds the four stored folder paths
    ''' from it.
    ''' </summary>
    Dim X_Pht As String = Application.StartupPath & "\"
    Dim X_Azz As Integer = 0
    Dim X_F12 As Boolean = False
    ''' <summary>
    ''' Runs once the close has been allowed. Salva_Pos must come first because it needs X_Con_Dbg,
    ''' which is disposed right after it. The clipboard is emptied on every exit.
    ''' </summary>
    Private Sub Frm_Main_FormClosed(sender As System.Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Salva_Pos()
        Clipboard.Clear()
        X_Con_Dbg.Dispose()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Cancels every close, including the title-bar button and Alt+F4, until X_Esci is True. The
    ''' End statement in Load terminates the process without raising this event.
    ''' </summary>
    Private Sub Frm_Main_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If X_Esci = False Then
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Only F1, Shift+F1 and F12 do anything. The other listed keys and Escape are matched but have
    ''' empty branches.
    ''' </summary>
    Private Sub Frm_Main_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        'TASTO F1 - HELP INDICE
        Select Case e.KeyCode
            ' Keys.F1 And e.Shift is evaluated when the key arrives. With Shift held it equals
            ' Keys.F1, so this branch wins. Without Shift it is Keys.None, so a plain F1 falls
            ' through to the next case, and both branches open the same page.
            Case Keys.F1 And e.Shift
                ' Help opens only while X_Lang_Value is 0, the value that checks Mst_Ita. With any
                ' other language F1 does nothing.
                If X_Lang_Value = 0 Then
                    Apre_CHM("Indice.htm", Me)
                End If

                'TASTO F1 - HELP INDICE
            Case Keys.F1
                If X_Lang_Value = 0 Then
                    Apre_CHM("Indice.htm", Me)
                End If

            Case Keys.F2

            Case Keys.F3

            Case Keys.F4

            Case Keys.F5

            Case Keys.F6

            Case Keys.F7

            Case Keys.F8

            Case Keys.F10

            Case Keys.F11

                'TASTO F12 - AZZERA ARCHIVIO ATTIVATORI
            Case Keys.F12
                ' When Frn_Azzera returns OK, the program exits through Btn_Exit. That path sets
                ' the closing guard, and FormClosed then saves the position.
                If Frn_Azzera.ShowDialog() = DialogResult.OK Then Btn_Exit.PerformClick()
            Case Keys.Escape
        End Select
    End Sub

	''' <summary>
	''' Order matters here. Settings and preferences are read before Controllo_Path overwrites four
	''' folder entries of X_Pref_Us, and before X_Lang_Value selects the menu check mark and the
	''' resource strings.
	''' </summary>
	Private Sub Frm_Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
		X_Utc_Now()
		Vers_Num()
		Frm_Opt_Gen.Legge_Impost()
		Frm_Opt_Gen.Legge_Prefer()
		' Seeds X_Agg_Pos_X/Y before Legge_Pos moves the window. The move then refreshes them
		' through LocationChanged.
		X_Agg_Pos_X = Me.Location.X
		X_Agg_Pos_Y = Me.Location.Y
		Controllo_Path()
		Assegna_Internet()
		Legge_Agg()
		' Any value other than 0, 1000, 2000, 3000 or 4000 leaves every language item unchecked.
		Select Case X_Lang_Value
			Case 0
				Me.Mst_Ita.Checked = True
			Case 1000
				Me.Mst_Eng.Checked = True
			Case 2000
				Me.Mst_Fra.Checked = True
			Case 3000
				Me.Mst_Spa.Checked = True
			Case 4000
				Me.Mst_Ted.Checked = True
		End Select
		Assegna_Img()
		Legge_Pos()
        X_Error = False
		' Controllo_Registr leaves X_Error True when TAB_REGI has no row with a non-empty
		' CALL_REG.
		Controllo_Registr()
		' Without a registration, the window stays hidden while Frm_Regist runs and then
		' Frm_Opt_Gen, opened on its second panel. If X_Error is still True afterwards, End stops
		' the process at once, so FormClosed and Salva_Pos never run.
		If X_Error = True Then
			Me.Visible = False
			Frm_Regist.ShowDialog()
			Frm_Opt_Gen.Btn_Pan2_Click(sender, e)
			Frm_Opt_Gen.ShowDialog()
			Assegna_Stringhe()
			If X_Error = True Then
				End
			End If
			Me.Visible = True
		Else
			Me.Visible = True
		End If
		' When X_Sugg_Call is on, Frm_Call_Sugg gets "I" in Txt_Ric and this window is activated
		' again.
		If X_Sugg_Call = True Then
			Frm_Call_Sugg.Txt_Ric.Text = "I"
			Activate()
		End If
		' Runs on both the registered and unregistered paths, so the title, status strip and
		' captions reflect the registration and language read above.
		Assegna_Stringhe()


		' With no log in use the load stops here: Legge_Log_In_Uso is skipped, Tim_Clock starts only
		' when a log comes into use and no update check runs.
		Controllo_Log()
		If X_Error = True Then

			Exit Sub

		End If
		Legge_Log_In_Uso()
		' Lets pending messages, painting included, run before the update checks below.
		Application.DoEvents()

		' The update checks run only when X_Int_Use is on and Assegna_Internet left X_Internet
		' True. The software version is checked first, then Frm_Auto_Agg.Controllo_Agg runs, and
		' the X_Agg_Disp_F, X_Agg_Disp_B and X_Agg_Disp_D flags decide what follows.
		If X_Int_Use = True Then
			If X_Internet = True Then
				Frm_Soft_Agg.Controllo_Versione()
				If X_Agg_Disp_S Then
					' Tim_Clock is switched off before this dialog opens, and nothing later in
					' Load switches it back on.
					Tim_Clock.Enabled = False
					Frm_Soft_Agg.ShowDialog()
				End If
				Frm_Auto_Agg.Controllo_Agg()

				' Controllo_First_Anno may show Frm_First_Agg. Legge_Agg and Assegna_Stringhe then
				' run so the title shows the values read after it.
				If X_Agg_Disp_F Then
					Controllo_First_Anno()
					Legge_Agg()
					Assegna_Stringhe()
				End If

				If X_Agg_Disp_B = True Or X_Agg_Disp_D = True Then
					' Both rich-text boxes are emptied so the dialog does not show text left over
					' from an earlier opening.
					Frm_Auto_Agg.Rtb_Avvis.Text = ""
					Frm_Auto_Agg.Rtb_Aggio.Text = ""
					Frm_Auto_Agg.ShowDialog()
					Legge_Agg()
					Assegna_Stringhe()
				End If
			End If
		End If
	End Sub

	''' <summary>
	''' Copies the location into three pairs of variables. Other handlers also call it directly
	''' after a modal dialog, so the shared X_Agg_Pos_X/Y match the window even when no move event
	''' fired.
	''' </summary>
	Private Sub Frm_Main_LocationChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
        X_Pos_Form_X = Me.Location.X
        X_Pos_Form_Y = Me.Location.Y
        X_Form_Pos_X = X_Pos_Form_X
        X_Form_Pos_Y = X_Pos_Form_Y
        X_Agg_Pos_X = Me.Location.X
        X_Agg_Pos_Y = Me.Location.Y
    End Sub

    Private Sub Frm_Main_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' With X_Color on, the form is filled with a vertical cyan-to-blue gradient spanning
        ' Me.Height. The brush is disposed after each paint.
        If X_Color Then
            Dim col1, col2 As Color
            col1 = Color.Cyan
            col2 = Color.Blue
            Dim braccio As New System.Drawing.Drawing2D.LinearGradientBrush(New Point(0, 0), New Point(0, Me.Height), col1, col2)
            e.Graphics.FillRectangle(braccio, 0, 0, Me.Width, Me.Height)
            braccio.Dispose()
        End If
    End Sub

    Private Sub Frm_Main_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        ' By default a resize repaints only the newly exposed area. Invalidating the whole form
        ' redraws the gradient over its new height.
        Me.Invalidate()
    End Sub
    
    Private Sub Assegna_Internet()

        ' Internet_Test runs only when X_Int_Use is on. Otherwise X_Internet keeps whatever value
        ' it had, and the lamp colour below follows it.
        If X_Int_Use Then
            Internet_Test()
        End If
        If X_Internet = True Then
            tst_Extra_2.BackColor = Color.Lime
        Else
            tst_Extra_2.BackColor = Color.Red
        End If

    End Sub


	Private Sub Assegna_Img()
		Btn_Exit.Image = My.Resources.Resources.P_Exi_down
		Btn_Apri.Image = My.Resources.Resources.P_04_over
		Btn_Nuovo.Image = My.Resources.Resources.P_10_down
		Btn_Gest.Image = My.Resources.Resources.P_10
		Btn_Invia.Image = My.Resources.Resources.P_061
		Pic_Sysarex.Image = My.Resources.Resources.stemma
		Pic_Ste.Image = My.Resources.Resources.Stemma_1
		Mst_Ita.Image = My.Resources.Resources._248
		Mst_Eng.Image = My.Resources.Resources._223
		Mst_Fra.Image = My.Resources.Resources._227
		Mst_Spa.Image = My.Resources.Resources._281
		Mst_Ted.Image = My.Resources.Resources._81
	End Sub

    ''' <summary>
    ''' Each resource key is "String" plus a fixed offset plus X_Lang_Value, so each language reads
    ''' its own block. Example: with X_Lang_Value 1000, the Btn_Exit caption uses offset 6, Str
    ''' gives " 1006" with a leading space, Trim drops the space, and the key becomes String1006.
    ''' </summary>
    Private Sub Assegna_Stringhe()

        ' X_Year goes into the title through the same Str and Trim pair.
        X_Title = "XVIII° Sysarex Award " & Trim(Str(X_Year))
        Dim x_TittVers As String = X_Vers_Num & " - " & X_Agg_Num & " - " & X_Agg_First.ToString
        lbl_Titolo.Text = X_Title
        Me.Text = "Sysarex Award " & x_TittVers
        tst_Copy.Text = My.Application.Info.Copyright
        tst_Reg.Text = X_Reg_User
        ' For a key missing from the resources, GetString returns Nothing, which leaves that
        ' caption empty.
        tst_Extra_1.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(178 + X_Lang_Value)))
		Mst_Exi.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(6 + X_Lang_Value)))
		Mst_Log.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(2 + X_Lang_Value)))
		Mst_Crea.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(5 + X_Lang_Value)))
		Mst_Gest.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(7 + X_Lang_Value)))
		Mst_Inv.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(177 + X_Lang_Value)))
		Mst_Mod_Log.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(73 + X_Lang_Value)))
		Mst_Exp.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(4 + X_Lang_Value)))
		Mst_Imp.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(226 + X_Lang_Value)))
		Opzioni_men_St.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(11 + X_Lang_Value)))
		Lingua_men_St.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(12 + X_Lang_Value)))
		Mst_Prefer.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(25 + X_Lang_Value)))
		Mst_Ita.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(13 + X_Lang_Value)))
		Mst_Fra.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(18 + X_Lang_Value)))
		Mst_Eng.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(14 + X_Lang_Value)))
		Mst_Spa.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(19 + X_Lang_Value)))
		Mst_Ted.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(181 + X_Lang_Value)))
		Print_men_St.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(15 + X_Lang_Value)))
		Utilità_men_St.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(10 + X_Lang_Value)))
		Aggiornamenti_men_St.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(186 + X_Lang_Value)))
		Mst_Agg_A.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(167 + X_Lang_Value)))
		Mst_Agg_M.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(227 + X_Lang_Value)))
		Mst_Vers.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(161 + X_Lang_Value)))
		Mst_Reg.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(225 + X_Lang_Value)))
		' Each button shares its offset with the matching menu item (6, 2, 5, 7 and 177), so both
		' show the same text.
		Btn_Exit.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(6 + X_Lang_Value)))
		Btn_Apri.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(2 + X_Lang_Value)))
		Btn_Nuovo.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(5 + X_Lang_Value)))
		Btn_Gest.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(7 + X_Lang_Value)))
		Btn_Invia.Text = My.Resources.Resources.ResourceManager.GetString("String" & Trim(Str(177 + X_Lang_Value)))
	End Sub

    ''' <summary>
    ''' Fills the slot of the shared X_Sql array whose index equals X_Sc, and the caller then runs
    ''' that slot. Only 0, 1, 4, 10 and 11 are built; any other index leaves the array unchanged.
    ''' Values are joined into the text rather than passed as parameters.
    ''' </summary>
    Private Sub Crea_Sql(ByVal X_Sc As Integer)

        Select Case X_Sc
            Case 0
                X_Sql(0) = "SELECT * FROM TAB_REGI WHERE CALL_REG <> ''"
            Case 1
                X_Sql(1) = "SELECT * FROM ELEN_LOG WHERE LOG_IN_USO = 'Y'"
            Case 4
                ' There is no WHERE clause, so the language is written to every IMPOST_GEN row.
                X_Sql(4) = "UPDATE IMPOST_GEN SET LANGUAGE_VALUE = " & X_Lang_Value
            Case 10
                X_Sql(10) = "SELECT * FROM POS_FORM "
                ' With X_Form_Num at 0, this produces SELECT * FROM POS_FORM WHERE NUM_FORM = 0.
                X_Sql(10) = X_Sql(10) + "WHERE NUM_FORM = " & X_Form_Num
            Case 11
                ' This is an UPDATE only. If POS_FORM has no row for X_Form_Num, nothing is
                ' written and the position is not kept.
                X_Sql(11) = "UPDATE POS_FORM SET "
                X_Sql(11) = X_Sql(11) + "POS_X = " & X_Pos_Form_X & ", "
                X_Sql(11) = X_Sql(11) + "POS_Y = " & X_Pos_Form_Y & ", "
                X_Sql(11) = X_Sql(11) + "FORM_NAME = '" & Me.Name & "' "
                X_Sql(11) = X_Sql(11) + "WHERE NUM_FORM = " & X_Form_Num & " "

        End Select
    End Sub

    ''' <summary>
    ''' If POS_FORM has no row for X_Form_Num, the position stays at 0,0 and the form moves to the
    ''' top-left corner. With several rows the last one read wins. Setting
    ''' Location raises LocationChanged, which refreshes the shared position variables.
    ''' </summary>
    Private Sub Legge_Pos()
        Dim X_Read As SqlCeDataReader
        Crea_Sql(10)

        X_Cmd = New SqlCeCommand(X_Sql(10), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        X_Read = X_Cmd.ExecuteReader
        While X_Read.Read = True

            ' The text is converted to Integer on assignment, so a value that is not numeric
            ' raises an exception here.
            X_Pos_Form_X = (X_Read("POS_X").ToString)
            X_Pos_Form_Y = (X_Read("POS_Y").ToString)

        End While
        X_Read.Close()
        Me.Location = New Point(X_Pos_Form_X, X_Pos_Form_Y)


    End Sub

    ''' <summary>
    ''' Called from FormClosed, so it stores the last position that LocationChanged recorded.
    ''' </summary>
    Private Sub Salva_Pos()
        Crea_Sql(11)

        X_Cmd = New SqlCeCommand(X_Sql(11), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        X_Cmd.ExecuteNonQuery()
    End Sub

    'CONTROLLO PATH PER CREAZIONE CARTELLE
    Private Sub Controllo_Path()

        ' The folders are created first, so the paths written below point at existing folders.
        Controllo_Cartelle()
        ' Slots 18, 20, 21 and 22 of X_Pref_Us are set on every start to fixed folders under the
        ' startup path. Any earlier value in those slots, in memory or in IMPOST_GEN, is replaced.
        X_Pref_Us(20) = X_Pht & "Logs\"


        X_Pref_Us(18) = X_Pht & "Backup\"
        X_Pref_Us(22) = X_Pht & "Download\"
        X_Pref_Us(21) = X_Pht & "Exp_Imp\"
        ' This local string hides the shared X_Sql array inside this method. Here the values are
        ' passed as parameters.
        Dim X_Sql As String
        X_Sql = "UPDATE IMPOST_GEN SET PER_BACK = @PER_BACK,"
        X_Sql = X_Sql + "PER_LOG = @PER_LOG,"
        X_Sql = X_Sql + "PER_DOWN = @PER_DOWN,"
        X_Sql = X_Sql + "PER_EXP = @PER_EXP"
        ' The UPDATE has no WHERE clause and changes every IMPOST_GEN row.
        X_Cmd = New SqlCeCommand(X_Sql, X_Con_Dbg)
        X_Cmd.Parameters.AddWithValue("@PER_BACK", X_Pref_Us(18))
        X_Cmd.Parameters.AddWithValue("@PER_LOG", X_Pref_Us(20))
        X_Cmd.Parameters.AddWithValue("@PER_DOWN", X_Pref_Us(22))
        X_Cmd.Parameters.AddWithValue("@PER_EXP", X_Pref_Us(21))
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        X_Cmd.ExecuteNonQuery()
        ' The options form labels are set now so they already show these folders when Frm_Opt_Gen
        ' is opened later.
        Frm_Opt_Gen.Lbl_Dir_L.Text = X_Pref_Us(20)
        Frm_Opt_Gen.Lbl_Dir_B.Text = X_Pref_Us(18)
        Frm_Opt_Gen.Lbl_Dir_D.Text = X_Pref_Us(22)
        Frm_Opt_Gen.Lbl_Dir_Ei.Text = X_Pref_Us(21)

    End Sub

    'CONTROLLO CARTELLE
    Private Sub Controllo_Cartelle()
        Dim X_Pat As String

        ' Creates six folders under the startup path: the four whose paths are stored, plus
        ' Download\Old and Old_File, which are only created.
        X_Pat = Application.StartupPath & "\"

        If My.Computer.FileSystem.DirectoryExists(X_Pat & "Logs") = False Then
            My.Computer.FileSystem.CreateDirectory(X_Pat & "Logs")
        End If
        If My.Computer.FileSystem.DirectoryExists(X_Pat & "Backup") = False Then
            My.Computer.FileSystem.CreateDirectory(X_Pat & "Backup")
        End If
        If My.Computer.FileSystem.DirectoryExists(X_Pat & "Download") = False Then
            My.Computer.FileSystem.CreateDirectory(X_Pat & "Download")
        End If
        If My.Computer.FileSystem.DirectoryExists(X_Pat & "Download\Old") = False Then
            My.Computer.FileSystem.CreateDirectory(X_Pat & "Download\Old")
        End If
        If My.Computer.FileSystem.DirectoryExists(X_Pat & "Exp_Imp") = False Then
            My.Computer.FileSystem.CreateDirectory(X_Pat & "Exp_Imp")
        End If
        If My.Computer.FileSystem.DirectoryExists(X_Pat & "Old_File") = False Then
            My.Computer.FileSystem.CreateDirectory(X_Pat & "Old_File")
        End If
    End Sub

    ''' <summary>
    ''' Order matters. This year's log list rows go first, then the in-use flag is cleared on every
    ''' remaining log so none is in use. This year's QSOs in both log tables are deleted next, and
    ''' the registration is reset. X_Backup is cleared so the exit after Frn_Azzera shows no backup dialog.
    ''' </summary>
    Public Sub Azzera_Database()
        Dim X_Str As String

        ' The four statements run one after another on the same connection with no transaction. If
        ' one fails, the statements before it stay done.
        X_Str = "DELETE ELEN_LOG WHERE LOG_YEAR = " & X_Year
        X_Cmd = New SqlCeCommand(X_Str, X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        X_Cmd.ExecuteNonQuery()

        X_Str = "UPDATE ELEN_LOG SET LOG_IN_USO = 'N'"
        X_Cmd = New SqlCeCommand(X_Str, X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        X_Cmd.ExecuteNonQuery()


        X_Str = "DELETE LOG_ATT WHERE LOG_QSO_YEAR = " & X_Year
        X_Cmd = New SqlCeCommand(X_Str, X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        X_Cmd.ExecuteNonQuery()

        X_Str = "DELETE LOG_HUN WHERE LOG_QSO_YEAR = " & X_Year
        X_Cmd = New SqlCeCommand(X_Str, X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        X_Cmd.ExecuteNonQuery()

        Frm_Regist.Azzera_Regis()
        X_Backup = False
        Exit Sub

    End Sub

    ''' <summary>
    ''' Reads AGG_FIRST_YEAR from TAB_AGG and keeps the last row's value. With no row it stays 0,
    ''' which differs from X_Year, so Frm_First_Agg is shown. The dialog is skipped only when the
    ''' stored value equals X_Year.
    ''' </summary>
    Private Sub Controllo_First_Anno()
        Dim X_Sql As String = "SELECT * FROM TAB_AGG"
        Dim X_First_Year As Integer = 0
        Dim X_Int As String = ""
        Dim X_Cmd_Agg As New SqlCeCommand(X_Sql, X_Con_Dbg)
        Dim X_Read As SqlCeDataReader
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        X_Read = X_Cmd_Agg.ExecuteReader
        While X_Read.Read
            X_First_Year = (X_Read("AGG_FIRST_YEAR").ToString)
        End While
        X_Read.Close()


        If X_First_Year = X_Year Then
        Else
			Frm_First_Agg.ShowDialog()
        End If


    End Sub

    ''' <summary>
    ''' X_Error starts True and any matching row clears it. With several rows, X_Reg_User and
    ''' X_Reg_Ope come from the last one read. A NULL CALL_REG fails &lt;&gt; '' in SQL just as an
    ''' empty one does.
    ''' </summary>
    Private Sub Controllo_Registr()

        X_Error = True
        Crea_Sql(0)

        X_Cmd = New SqlCeCommand(X_Sql(0), X_Con_Dbg)
        Dim X_Read As SqlCeDataReader
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        X_Read = X_Cmd.ExecuteReader
        While X_Read.Read
            X_Reg_User = (X_Read("CALL_REG").ToString)
            X_Reg_Ope = (X_Read("OPER_REG").ToString)
            X_Error = False
        End While
        X_Read.Close()

    End Sub

    ''' <summary>
    ''' X_Error ends True exactly when no ELEN_LOG row has LOG_IN_USO = 'Y'. Load and
    ''' btn_Nuovo_Click test it straight after the call.
    ''' </summary>
    Public Sub Controllo_Log()

        X_Error = True
        Crea_Sql(1)

        X_Cmd = New SqlCeCommand(X_Sql(1), X_Con_Dbg)
        Dim X_Read As SqlCeDataReader
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        X_Read = X_Cmd.ExecuteReader
        While X_Read.Read
            X_Error = False
        End While
        X_Read.Close()
        X_Cmd.Dispose()

        'CONTROLLO CARICAMENTO E ATTIVAZIONE FUNZIONI PRINCIPALI LEGATE ALLA PRESENZA DI UN LOG IN USO
        If X_Error = True Then

            'FUNZIONI CHE NON PUO' FARE SENZA PRESENZA LOG IN USO
            Btn_Apri.Enabled = False
            Btn_Invia.Enabled = False
            ' Without a log in use, creating, importing, updates and restore stay enabled.
            ' Btn_Gest and Mst_Gest are set in neither branch.
            Btn_Nuovo.Enabled = True
            Mst_Log.Enabled = False
            Mst_Crea.Enabled = True
            Mst_Inv.Enabled = False
            Mst_Mod_Log.Enabled = False
            Mst_Exp.Enabled = False
            Mst_Imp.Enabled = True
            Mst_Pr_Log.Enabled = False
            Aggiornamenti_men_St.Enabled = True
            Mst_Back.Enabled = False
            Mst_Rest.Enabled = True

            Exit Sub

        End If

        'FUNZIONI CHE USER PUO' FARE CON LOG IN USO
        Btn_Apri.Enabled = True
        ' With a log in use, every button and menu item listed is enabled.
        Btn_Invia.Enabled = True
        Btn_Nuovo.Enabled = True

        Mst_Log.Enabled = True
        Mst_Crea.Enabled = True
        Mst_Inv.Enabled = True
        Mst_Mod_Log.Enabled = True
        Mst_Exp.Enabled = True
        Mst_Imp.Enabled = True
        Mst_Pr_Log.Enabled = True
        Aggiornamenti_men_St.Enabled = True
        Mst_Back.Enabled = True
        Mst_Rest.Enabled = True

    End Sub

    ''' <summary>
    ''' Loads the in-use log into the shared globals. With several in-use rows the last one wins.
    ''' With none, the globals keep their earlier values and the two Y/N flags become False.
    ''' The clock starts here, also for a log that comes into use while the program runs.
    ''' </summary>
    Public Sub Legge_Log_In_Uso()

        Dim X_Mod, X_Ban, X_Cart As String
        Dim X_Star As String = ""
        X_Mod = ""
        X_Ban = ""
        X_Cart = ""
        Crea_Sql(1)

        X_Cmd = New SqlCeCommand(X_Sql(1), X_Con_Dbg)
        Dim X_Read As SqlCeDataReader
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        X_Read = X_Cmd.ExecuteReader
        While X_Read.Read
            X_Log_Use = (X_Read("LOG_IN_USO").ToString)
            X_Call_Use = (X_Read("CALL_LOG").ToString)
            X_Call_Resp = (X_Read("CALL_RESP").ToString)
            X_Ope_Use = (X_Read("OPER_LOG").ToString)
            X_Ope_Resp = (X_Read("OPER_RES").ToString)

            X_Gen_Use = (X_Read("LOG_GEN").ToString)
            X_Id_Use = (X_Read("ID_L").ToString)
            X_Year_Use = (X_Read("LOG_YEAR").ToString)
            X_Country_Use = (X_Read("LOG_COUNTRY").ToString)
            X_Prog_Use = (X_Read("LOG_PROG").ToString)
            X_Prog_Send = (X_Read("PROG_YN").ToString)
            X_Cod_Use = (X_Read("LOG_CLASS_CODE").ToString)
            X_Cod_U_Desc = (X_Read("LOG_CLASS_DESC").ToString)
            X_Pun_Cod_Use = (X_Read("CODE_POINT").ToString)
            X_Log_Num_Use = (X_Read("LOG_NUM").ToString)
            X_Log_Name_Use = (X_Read("LOG_NAME").ToString)
            X_Score_Log = (X_Read("LOG_SCORE").ToString)
            X_Gen_Use = (X_Read("LOG_GEN").ToString)
            X_Gen_Resp = (X_Read("LOG_RES_GEN").ToString)
            X_Mod = (X_Read("MODE_PREF").ToString)
            X_Ban = (X_Read("BAND_PREF").ToString)
            X_Cart = (X_Read("LOG_CART").ToString)
            X_Locat_Use = (X_Read("LOCATOR_USE").ToString)
            ' X_Log_Tipe picks the log form in btn_Apri_Click: 0 opens Frm_Log_Hunt and 1 opens
            ' Frm_Log_Att.
            X_Log_Tipe = (X_Read("LOG_COD_TIP").ToString)
            X_Star = (X_Read("STAZ_SPEC").ToString)
            X_Ema_Use = (X_Read("EMAIL").ToString)
            X_Ema_Resp_Use = (X_Read("EMAIL_RESP").ToString)
        End While
        X_Read.Close()

        ' STAZ_SPEC and LOG_CART count as set only when the value is exactly "Y". Any other text,
        ' including lower case or empty, gives False.
        If X_Star = "Y" Then
            X_Spec_Call_Use = True
        Else
            X_Spec_Call_Use = False
        End If

        ' After this block and the two pairs below, X_Pref_Us(4) and X_Pref_Us(5) hold the row's
        ' BAND_PREF and MODE_PREF as read, empty values included. With no in-use row, both end up
        ' empty.
        If X_Pref_Us(4) <> X_Ban Then
            X_Pref_Us(4) = X_Ban
        End If

        If X_Pref_Us(5) <> X_Mod Then
            X_Pref_Us(5) = X_Mod
        End If

        If X_Cart = "Y" Then
            X_Log_Cart_Use = True
        Else
            X_Log_Cart_Use = False
        End If


        If X_Ban = "" Then
            X_Ban = X_Pref_Us(4)
        Else
            X_Pref_Us(4) = X_Ban
        End If

        If X_Mod = "" Then
            X_Mod = X_Pref_Us(5)
        Else
            X_Pref_Us(5) = X_Mod
        End If

        Tim_Clock.Enabled = True
    End Sub

    ''' <summary>
    ''' Crea_Sql(4) reads X_Lang_Value, so callers change it before calling this. Scrive_Dat_Ini
    ''' runs after the database write.
    ''' </summary>
    Private Sub Salva_Lang()
        Crea_Sql(4)

        X_Cmd = New SqlCeCommand(X_Sql(4), X_Con_Dbg)
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        X_Cmd.ExecuteNonQuery()
        Scrive_Dat_Ini()

    End Sub

    ''' <summary>
    ''' On each tick, refreshes the time shown on this window and on Frm_Log_Att and Frm_Log_Hunt.
    ''' With X_Tim_Aut on, it also copies the date and time into their entry fields.
    ''' </summary>
    Private Sub Tim_Clock_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tim_Clock.Tick
        Dim X_Date As Date
        X_Utc_Now()
        tst_Time.Text = X_Data_Utc & " " & X_Time_Utc
        Frm_Log_Att.Sts_Time.Text = X_Data_Utc & " " & X_Time_Utc
        Frm_Log_Hunt.Sts_Time.Text = X_Data_Utc & " " & X_Time_Utc
        If X_Tim_Aut Then

            Frm_Log_Att.Dtp_Data_L.Text = X_Data_Utc
            ' The fixed offsets assume X_Time_Utc is laid out as hh:mm:ss: "14:07:31" gives "14",
            ' "07" and "31". A shorter string makes Substring throw.
            Frm_Log_Att.Lbl_H_L.Text = X_Time_Utc.Substring(0, 2)
            Frm_Log_Att.Lbl_M_L.Text = X_Time_Utc.Substring(3, 2)
            Frm_Log_Att.Lbl_S_L.Text = X_Time_Utc.Substring(6, 2)
            ' The date text is converted to Date using the current culture. DayOfYear then gives,
            ' for example, 32 for the first of February.
            X_Date = X_Data_Utc
            Frm_Log_Att.Lbl_Day.Text = X_Date.DayOfYear

            Frm_Log_Hunt.dtp_Data.Text = X_Data_Utc
            Frm_Log_Hunt.Lbl_H_L.Text = X_Time_Utc.Substring(0, 2)
            Frm_Log_Hunt.Lbl_M_L.Text = X_Time_Utc.Substring(3, 2)
            Frm_Log_Hunt.Lbl_S_L.Text = X_Time_Utc.Substring(6, 2)
            Frm_Log_Hunt.Lbl_Day.Text = X_Date.DayOfYear

        End If

        ' Every fifth minute, on the tick where X_Second is 0, the data update check runs. At
        ' minutes 3 and 33, on second 30, the software version check runs. A slot is missed if no
        ' tick falls within that second.
        Select Case X_Minut
            Case 0, 5, 10, 15, 20, 25, 30, 35, 40, 45, 50, 55

            
                If X_Second = 0 Then
                    If X_Int_Use = True Then
                        If X_Internet = True Then
                            Frm_Auto_Agg.Controllo_Agg()
                            If X_Agg_Disp_B = True Or X_Agg_Disp_D = True Then
                                ' Exit Select leaves the whole Case, so nothing else runs on this
                                ' tick.
                                If Frm_Auto_Agg.Visible = True Then Exit Select
                                ' The dialog opens only when both Form_Stato calls return False.
                                If Form_Stato("Frm_Auto_Agg") = False Then
                                    If Form_Stato("Frm_Soft_Agg") = False Then
                                        Frm_Auto_Agg.ShowDialog()
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If


            Case 3, 33
                If X_Second = 30 Then
                    If X_Int_Use = True Then
                        If X_Internet = True Then
                            Frm_Soft_Agg.Controllo_Versione()

                            If X_Agg_Disp_S = True Then
                                If Form_Stato("Frm_Auto_Agg") = False Then
                                    If Form_Stato("Frm_Soft_Agg") = False Then
                                        Frm_Soft_Agg.ShowDialog()
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
        End Select
    End Sub


#Region "MENU"

    Private Sub Mst_Exi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mst_Exi.Click
        Btn_Exit_Click(sender, e)
    End Sub

    Private Sub Mst_Log_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mst_Log.Click
        btn_Apri_Click(sender, e)
    End Sub

    Private Sub Mst_Crea_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mst_Crea.Click
        btn_Nuovo_Click(sender, e)
    End Sub

    Private Sub Mst_Gest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mst_Gest.Click
        btn_Gest_Click(sender, e)
    End Sub

    Private Sub Mst_Inv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mst_Inv.Click
        btn_Invia_Click(sender, e)
    End Sub

    Private Sub Mst_Mod_Log_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mst_Mod_Log.Click
        ' Most menu actions follow this pattern: hide the window, run the dialog modally, resync
        ' the position variables, then show the window again. Here Lbl_Id_L receives X_Id_Use
        ' before the dialog opens.
        Me.Visible = False
        Frm_Log_Mod.Lbl_Id_L.Text = X_Id_Use
        Frm_Log_Mod.ShowDialog()
        Frm_Main_LocationChanged(sender, e)
        Me.Visible = True
    End Sub

    Private Sub Mst_Exp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mst_Exp.Click
        Me.Visible = False
        Frm_Exp_Log.ShowDialog()
        Frm_Main_LocationChanged(sender, e)
        Me.Visible = True
    End Sub

    Private Sub Mst_Imp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mst_Imp.Click
        Me.Visible = False
        Frm_Imp_Log.ShowDialog()
        Frm_Main_LocationChanged(sender, e)
        ' An import can bring a log into use, so the enabled controls are recomputed.
        Controllo_Log()
        Me.Visible = True
    End Sub

    Private Sub Mst_Pr_Log_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mst_Pr_Log.Click
        Me.Visible = False
        Frm_Pr_Log.ShowDialog()
        Frm_Main_LocationChanged(sender, e)
        Me.Visible = True
    End Sub

    ''' <summary>
    ''' Captions are rebuilt after the dialog so the title shows the values Legge_Agg reads again.
    ''' </summary>
    Private Sub Mst_Agg_A_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mst_Agg_A.Click
		Frm_Auto_Agg.ShowDialog()
		Legge_Agg()
		Assegna_Stringhe()
    End Sub

    Private Sub Mst_Agg_M_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mst_Agg_M.Click
    End Sub

    Private Sub Mst_Vers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mst_Vers.Click
        ' X_Agg_Disp_S decides which form opens: the update dialog with Tim_Clock switched off, or
        ' otherwise Frm_Soft_Msg.
        Frm_Soft_Agg.Controllo_Versione()
        If X_Agg_Disp_S Then
            Tim_Clock.Enabled = False
            Frm_Soft_Agg.ShowDialog()
        Else
            Frm_Soft_Msg.ShowDialog()
        End If
    End Sub


    Private Sub Mst_Back_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mst_Back.Click
        Frm_Back.ShowDialog()
    End Sub

    Private Sub Mst_Rest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mst_Rest.Click
        ' Restore_Gen.EXE is started by a relative name. X_Backup is then cleared, so
        ' Btn_Exit_Click shows no backup dialog and the program closes.
        Process.Start("Restore_Gen.EXE")
        X_Backup = False
        Btn_Exit_Click(sender, e)
    End Sub
    
    Private Sub Mst_Ita_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mst_Ita.Click
        ' Returns at once when this language is already active, so nothing is written. Otherwise
        ' exactly one item is checked, X_Lang_Value is saved through Salva_Lang and the captions
        ' are rebuilt. The other four handlers follow the same steps with 1000, 2000, 3000 and
        ' 4000.
        If X_Lang_Value = 0 Then
            Exit Sub
        End If
        Me.Mst_Ita.Checked = True
        Me.Mst_Eng.Checked = False
        Me.Mst_Fra.Checked = False
        Me.Mst_Spa.Checked = False
        Me.Mst_Ted.Checked = False
        X_Lang_Value = 0
        Salva_Lang()
        Assegna_Stringhe()
    End Sub


    Private Sub Mst_Eng_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mst_Eng.Click
        If X_Lang_Value = 1000 Then
            Exit Sub
        End If
        Me.Mst_Ita.Checked = False
        Me.Mst_Eng.Checked = True
        Me.Mst_Fra.Checked = False
        Me.Mst_Spa.Checked = False
        Me.Mst_Ted.Checked = False
        X_Lang_Value = 1000
        Salva_Lang()
        Assegna_Stringhe()
    End Sub

    Private Sub Mst_Fra_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mst_Fra.Click
        If X_Lang_Value = 2000 Then
            Exit Sub
        End If
        Me.Mst_Ita.Checked = False
        Me.Mst_Eng.Checked = False
        Me.Mst_Fra.Checked = True
        Me.Mst_Spa.Checked = False
        Me.Mst_Ted.Checked = False
        X_Lang_Value = 2000
        Salva_Lang()
        Assegna_Stringhe()
    End Sub

    Private Sub Mst_Spa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mst_Spa.Click
        If X_Lang_Value = 3000 Then
            Exit Sub
        End If
        Me.Mst_Ita.Checked = False
        Me.Mst_Eng.Checked = False
        Me.Mst_Fra.Checked = False
        Me.Mst_Spa.Checked = True
        Me.Mst_Ted.Checked = False
        X_Lang_Value = 3000
        Salva_Lang()
        Assegna_Stringhe()
    End Sub

    Private Sub Mst_Ted_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mst_Ted.Click
        If X_Lang_Value = 4000 Then
            Exit Sub
        End If
        Me.Mst_Ita.Checked = False
        Me.Mst_Eng.Checked = False
        Me.Mst_Fra.Checked = False
        Me.Mst_Spa.Checked = False
        Me.Mst_Ted.Checked = True
        X_Lang_Value = 4000
        Salva_Lang()
        Assegna_Stringhe()
    End Sub

    Private Sub Mst_Prefer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mst_Prefer.Click
        Me.Visible = False
        ' Frm_Opt_Gen opens on its first panel. When it closes, the captions, language check marks
        ' and internet lamp are recomputed from X_Lang_Value and the internet settings as they
        ' stand after the dialog.
        Frm_Opt_Gen.Btn_Pan1_Click(sender, e)
        Frm_Opt_Gen.ShowDialog()
        Assegna_Stringhe()
        Me.Mst_Ita.Checked = (X_Lang_Value = 0)
        Me.Mst_Eng.Checked = (X_Lang_Value = 1000)
        Me.Mst_Fra.Checked = (X_Lang_Value = 2000)
        Me.Mst_Spa.Checked = (X_Lang_Value = 3000)
        Me.Mst_Ted.Checked = (X_Lang_Value = 4000)
        Assegna_Internet()
        Frm_Main_LocationChanged(sender, e)
        Me.Visible = True
    End Sub


    Private Sub Mst_Info_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mst_Info.Click
        Frm_Info.ShowDialog()
    End Sub

    Private Sub Mst_Web_Sysarex_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mst_Web.Click
        ' Any failure to start the process is swallowed.
        Try
            Process.Start("www.award-site.example")
        Catch ex As Exception

        End Try
    End Sub

#End Region

    Private Sub Btn_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Exit.Click
        X_Agg_Pos_X = Me.Location.X
        X_Agg_Pos_Y = Me.Location.Y
        ' Frm_Back appears at most once, and only while X_Backup is True. When both flags are on,
        ' the first block shows it and clears X_Backup, so the second block is skipped; with
        ' X_Back_Auto off, the second block shows it instead.
        If X_Back_Auto And X_Backup Then
			Frm_Back.ShowDialog()
			X_Backup = False
		End If
		If X_Backup Then
			Frm_Back.ShowDialog()
		End If
        ' Setting X_Esci before Close is what lets FormClosing accept the close. FormClosed then
        ' saves the position and disposes the connection.
        X_Esci = True
        Me.Close()
        Exit Sub
    End Sub


    Private Sub btn_Apri_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Apri.Click
        Me.Visible = False

        ' 0 opens Frm_Log_Hunt and 1 opens Frm_Log_Att. 2 or any other value opens nothing, and
        ' the window simply reappears.
        Select Case X_Log_Tipe
            Case 0
                Frm_Log_Hunt.ShowDialog()
            Case 1
                Frm_Log_Att.ShowDialog()
            Case 2
        End Select
        Frm_Main_LocationChanged(sender, e)
        Me.Refresh()
        Me.Visible = True
    End Sub

    Private Sub btn_Nuovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Nuovo.Click
        Me.Visible = False
        Frm_Crea_Log.ShowDialog()
        Me.Visible = True
        ' The window is shown again before Controllo_Log runs. If no log is in use yet, the method
        ' stops there. Otherwise the new in-use log is loaded, which also starts Tim_Clock, and
        ' Frm_Call_Sugg.Txt_Ric gets "I0".
        Controllo_Log()
		If X_Error = True Then
			Exit Sub
		End If
		Frm_Main_LocationChanged(sender, e)
		Legge_Log_In_Uso()
		Frm_Call_Sugg.Txt_Ric.Text = "I0"
	End Sub

    Private Sub btn_Gest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Gest.Click

        Me.Visible = False
        Frm_Gest_Log.ShowDialog()
        Frm_Main_LocationChanged(sender, e)
        ' Managing logs can change which one is in use, so the buttons are recomputed before the
        ' window reappears.
        Controllo_Log()
        Me.Visible = True

    End Sub

    Private Sub btn_Invia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Invia.Click
        Me.Visible = False
        Frm_Send_Log.ShowDialog()
        Frm_Main_LocationChanged(sender, e)
        Me.Visible = True
    End Sub


    Private Sub Mst_Help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mst_Help.Click
        ' As with F1, nothing opens unless X_Lang_Value is 0.
        If X_Lang_Value = 0 Then
            Apre_CHM("Indice.htm", Me)
        End If
    End Sub
    Private Sub Mst_Reg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mst_Reg.Click
        If X_Lang_Value = 0 Then
            Apre_CHM("RegolamentoAttivatori.htm", Me)
        End If
    End Sub

    Private Sub Mst_Loc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mst_Loc.Click
        ' Unlike the other hide-and-show actions, this one does not resync the position variables
        ' afterwards.
        Me.Visible = False
        Frm_Qrb.ShowDialog()
        Me.Visible = True
    End Sub


End Class
