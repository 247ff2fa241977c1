' Takes two six-character locators, converts each to longitude and latitude in degrees, and shows
' both forms in labels. From the two positions it computes the short and long path bearings and
' the distance, then copies them into the log form's labels. The locator conversion, bearing and
' distance come from shared module routines and shared variables. Two private routines also decode
' a locator from each text box directly, using letter tables and digit arithmetic. The window
' position is kept in a local SQL Server Compact table keyed by form number, read on load and
' written on close. Only the exit button can close the form.
Imports System.Data.SqlServerCe

Public Class Frm_Qrb
    ''' <summary>
    ''' Shared by Legge_Pos and Salva_Pos. It is opened on first need, stays open between them, and
    ''' is disposed only in FormClosed.
    ''' </summary>
    Private X_Con_Dbg As New SqlCeConnection("Data Source=|DataDirectory|\Sysarex_Att.sdf;Password=YOUR_DB_PASSWORD")
    ''' <summary>
    ''' Gate for FormClosing: it stays False until the exit button sets it, so every other close
    ''' request is cancelled.
    ''' </summary>
    Private X_Esci As Boolean = False
    ''' <summary>
    ''' Current window position. LocationChanged keeps it current, Legge_Pos fills it from the
    ''' database, and Salva_Pos writes it back.
    ''' </summary>
    Private X_Pos_Form_X As Integer
    Private X_Pos_Form_Y As Integer
    Private X_Form_Pos_X As Integer
    Private X_Form_Pos_Y As Integer
    Private X_Form_Num As Integer = 23
    ''' <summary>
    ''' Replaced by each of Legge_Pos and Salva_Pos, so it holds whichever command was built last.
    ''' </summary>
    Private X_Cmd As SqlCeCommand


    Private Sub Btn_Esci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Esci.Click
        ' Must be set before Close, otherwise FormClosing cancels the close.
        X_Esci = True
        Me.Close()
    End Sub
    ''' <summary>
    ''' Each locator runs the same steps: Longit and Latitud fill shared values, Mod_Grad_D.Convert
    ''' turns them into decimal degrees, and labels show both. The decimal labels are then read back
    ''' to feed the bearing and distance routines.
    ''' </summary>
    Public Sub Btn_Coor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Coor.Click
        Dim X_Dist As Double
        Dim X_Longi_D As Double
        Dim X_Latit_D As Double
        Dim X_Latit_D1 As Double
        Dim X_Longi_D1 As Double
        Dim X_Azimuth As Double

        ' Exactly six characters are required. Other input puts the cursor back in the box and
        ' returns before any label or the second locator is touched.
        If Txt_Loc_1.TextLength <> 6 Then
            Txt_Loc_1.Focus()
            Exit Sub
        End If
        ' The label is filled from the shared X_Longitu right after Longit runs on the same text,
        ' and the same pattern follows for Latitud and X_Latitud. Convert is then read back
        ' through Mod_Variabili.X_Longi_D and X_Latit_D.
        Longit(Txt_Loc_1.Text)
        Lbl_Long.Text = X_Longitu
        Latitud(Txt_Loc_1.Text)
        Lbl_Latid.Text = X_Latitud
        Mod_Grad_D.Convert(1, X_Longitu, X_Latitud)
        Lbl_Long_D.Text = Mod_Variabili.X_Longi_D
        Lbl_Latid_D.Text = Mod_Variabili.X_Latit_D

        ' If only the second locator fails this check, the first locator's labels are already
        ' updated while the bearing and distance labels keep their old values.
        If Txt_Loc_2.TextLength <> 6 Then
            Txt_Loc_2.Focus()
            Exit Sub
        End If
        Longit(Txt_Loc_2.Text)
        Lbl_Long1.Text = X_Longitu
        Latitud(Txt_Loc_2.Text)
        Lbl_Latid1.Text = X_Latitud
        Mod_Grad_D.Convert(1, X_Longitu, X_Latitud)
        Lbl_Long1_D.Text = Mod_Variabili.X_Longi_D
        Lbl_Latid1_D.Text = Mod_Variabili.X_Latit_D
        ' Both length guards above have passed by this point.
        If Txt_Loc_1.TextLength = 6 And Txt_Loc_2.TextLength = 6 Then
            ' Decimal degrees come back from label text through implicit String-to-Double
            ' conversion, which uses the current culture's number format.
            X_Longi_D = Lbl_Long_D.Text
            X_Latit_D = Lbl_Latid_D.Text
            X_Longi_D1 = Lbl_Long1_D.Text
            X_Latit_D1 = Lbl_Latid1_D.Text
            ' Azimut receives the second locator first and the first locator second, while
            ' GreatCircleDistance below receives them the other way round. Keep this order when
            ' changing either call.
            X_Azimuth = Azimut(X_Latit_D1, X_Longi_D1, X_Latit_D, X_Longi_D)
            Lbl_Azi.Text = X_Azimuth.ToString
            ' The long path is the short path plus 180, within 0-359. For example, 270 gives 90.
            Lbl_Azi_Lp.Text = ((X_Azimuth + 180) Mod 360).ToString

            X_Dist = Mod_Qrb.GreatCircleDistance(X_Latit_D, X_Longi_D, X_Latit_D1, X_Longi_D1, True, False)
            ' Two decimals are kept, for example 1234.5678 becomes 1234.57.
            X_Dist = Math.Round(X_Dist, 2)
            Lbl_Km.Text = X_Dist.ToString
            ' Writes into the log form's labels. A short path of 45 gives the text "Sp 45 Lp 225".
            Frm_Log_Att.Lbl_Az.Text = "Sp " & Lbl_Azi.Text & " Lp " & Lbl_Azi_Lp.Text
            Frm_Log_Att.Lbl_Qrb.Text = Lbl_Km.Text
        End If
    End Sub
    ''' <summary>
    ''' Decodes the locator in Txt_Loc_1 character by character. Characters 1, 3 and 5 build
    ''' longitude, and characters 2, 4 and 6 build latitude. Each result is shown raw and converted
    ''' to degrees in the same labels Btn_Coor_Click fills.
    ''' </summary>
    Private Sub Calcola_Coor_1()

        ' Needs at least six characters, since Substring throws ArgumentOutOfRangeException on
        ' shorter text.
        Dim X_Char_1 As String = Txt_Loc_1.Text.Substring(0, 1)
        Dim X_Char_2 As String = Txt_Loc_1.Text.Substring(1, 1)
        Dim X_Char_3 As String = Txt_Loc_1.Text.Substring(2, 1)
        Dim X_Char_4 As String = Txt_Loc_1.Text.Substring(3, 1)
        Dim X_Char_5 As String = Txt_Loc_1.Text.Substring(4, 1)
        Dim X_Char_6 As String = Txt_Loc_1.Text.Substring(5, 1)

        Dim X_Neg_Longi As Boolean = False
        Dim X_Neg_Latit As Boolean = False

        Dim X_Gradi_A As Double
        Dim X_Min_A As Double
        Dim X_Gradi_D As Double
        Dim X_Longit_1 As Double = 0
        Dim X_Latitu_1 As Double = 0
        Dim X_Point As Integer
        Dim X_Lav_Vect() As String
        Dim X_Lav_Str As String

        Select Case X_Char_1
            Case "A", "B", "C", "D", "E", "F", "G", "H", "I", "J"
                X_Neg_Latit = True
            Case Else
                X_Neg_Latit = False
        End Select
        ' First letter table: A to J count down from 180 to 0 in steps of 20, and K to R count up
        ' from 20 to 160. Any other character leaves 0.
        Select Case X_Char_1
            Case "A"
                X_Longit_1 = 180
            Case "B"
                X_Longit_1 = 160
            Case "C"
                X_Longit_1 = 140
            Case "D"
                X_Longit_1 = 120
            Case "E"
                X_Longit_1 = 100
            Case "F"
                X_Longit_1 = 80
            Case "G"
                X_Longit_1 = 60
            Case "H"
                X_Longit_1 = 40
            Case "I"
                X_Longit_1 = 20
            Case "J"
                X_Longit_1 = 0
            Case "K"
                X_Longit_1 = 20
            Case "L"
                X_Longit_1 = 40
            Case "M"
                X_Longit_1 = 60
            Case "N"
                X_Longit_1 = 80
            Case "O"
                X_Longit_1 = 100
            Case "P"
                X_Longit_1 = 120
            Case "Q"
                X_Longit_1 = 140
            Case "R"
                X_Longit_1 = 160
        End Select

        ' The digit text is converted to a number and doubled, so "5" adds 10. A non-digit
        ' character throws InvalidCastException.
        X_Longit_1 = X_Longit_1 + (X_Char_3 * 2)

        Select Case X_Char_5
            Case "A"
                X_Longit_1 = X_Longit_1 + (0 / 20)
            Case "B"
                X_Longit_1 = X_Longit_1 + (1 / 20)
            Case "C"
                X_Longit_1 = X_Longit_1 + (2 / 20)
            Case "D"
                X_Longit_1 = X_Longit_1 + (3 / 20)
            Case "E"
                X_Longit_1 = X_Longit_1 + (4 / 20)
            Case "F"
                X_Longit_1 = X_Longit_1 + (5 / 20)
            Case "G"
                X_Longit_1 = X_Longit_1 + (6 / 20)
            Case "H"
                X_Longit_1 = X_Longit_1 + (7 / 20)
            Case "I"
                X_Longit_1 = X_Longit_1 + (8 / 20)
            Case "J"
                X_Longit_1 = X_Longit_1 + (9 / 20)
            Case "K"
                X_Longit_1 = X_Longit_1 + (10 / 20)
            Case "L"
                X_Longit_1 = X_Longit_1 + (11 / 20)
            Case "M"
                X_Longit_1 = X_Longit_1 + (20 / 20)
            Case "N"
                X_Longit_1 = X_Longit_1 + (21 / 20)
            Case "O"
                X_Longit_1 = X_Longit_1 + (22 / 20)
            Case "P"
                X_Longit_1 = X_Longit_1 + (23 / 20)
            Case "Q"
                X_Longit_1 = X_Longit_1 + (24 / 20)
            Case "R"
                X_Longit_1 = X_Longit_1 + (25 / 20)
            Case "S"
                X_Longit_1 = X_Longit_1 + (26 / 20)
            Case "T"
                X_Longit_1 = X_Longit_1 + (27 / 20)
            Case "U"
                X_Longit_1 = X_Longit_1 + (28 / 20)
            Case "V"
                X_Longit_1 = X_Longit_1 + (43 / 24)
            Case "W"
                X_Longit_1 = X_Longit_1 + (30 / 20)
            Case "X"
                X_Longit_1 = X_Longit_1 + (31 / 20)
        End Select
        X_Point = 0
        X_Lav_Str = X_Longit_1.ToString
        X_Point = InStr(1, X_Longit_1.ToString, ".", CompareMethod.Text)
        X_Lav_Str = X_Lav_Str.Substring(0, X_Point + 4)
        X_Longit_1 = CDbl(X_Lav_Str)
        If X_Neg_Longi = True Then
            X_Longit_1 = X_Longit_1 * -1
            X_Neg_Longi = False
        End If

        Lbl_Long.Text = X_Longit_1
        MsgBox(X_Longit_1)
        X_Lav_Vect = Split(X_Longit_1, ",")
        X_Gradi_A = X_Lav_Vect(0)
        If CInt(X_Lav_Vect(1)) < 1 Then
            X_Lav_Vect(1) = X_Lav_Vect(1) + 0.01
        End If

        ' The text after the comma is read as a whole number of minutes and divided by 60. A value
        ' shown as 12,3 gives 12 + 3/60 = 12.05.
        X_Min_A = X_Lav_Vect(1) / 60
        X_Gradi_D = X_Gradi_A + X_Min_A
        Lbl_Long_D.Text = X_Gradi_D.ToString

        Select Case X_Char_2
            Case "A", "B", "C", "D", "E", "F", "G", "H", "I", "J"
                X_Neg_Latit = True
            Case Else
                X_Neg_Latit = False
        End Select

        ' Second letter table: A to J go from 90 down to 0 in tens, and K to R go from 10 up to
        ' 80.
        Select Case X_Char_2
            Case "A"
                X_Latitu_1 = 90
            Case "B"
                X_Latitu_1 = 80
            Case "C"
                X_Latitu_1 = 70
            Case "D"
                X_Latitu_1 = 60
            Case "E"
                X_Latitu_1 = 50
            Case "F"
                X_Latitu_1 = 40
            Case "G"
                X_Latitu_1 = 30
            Case "H"
                X_Latitu_1 = 20
            Case "I"
                X_Latitu_1 = 10
            Case "J"
                X_Latitu_1 = 0
            Case "K"
                X_Latitu_1 = 10
            Case "L"
                X_Latitu_1 = 20
            Case "M"
                X_Latitu_1 = 30
            Case "N"
                X_Latitu_1 = 40
            Case "O"
                X_Latitu_1 = 50
            Case "P"
                X_Latitu_1 = 60
            Case "Q"
                X_Latitu_1 = 70
            Case "R"
                X_Latitu_1 = 80
        End Select
        ' The fourth character adds whole degrees, so "7" adds 7. A non-digit character throws
        ' InvalidCastException.
        X_Latitu_1 = X_Latitu_1 + (X_Char_4 * 1)
        ' The sixth letter adds its position over 40: A adds 0, B adds 0.025, and X adds 23/40 =
        ' 0.575.
        Select Case X_Char_6
            Case "A"
                X_Latitu_1 = X_Latitu_1 + (0 / 40)
            Case "B"
                X_Latitu_1 = X_Latitu_1 + (1 / 40)
            Case "C"
                X_Latitu_1 = X_Latitu_1 + (2 / 40)
            Case "D"
                X_Latitu_1 = X_Latitu_1 + (3 / 40)
            Case "E"
                X_Latitu_1 = X_Latitu_1 + (4 / 40)
            Case "F"
                X_Latitu_1 = X_Latitu_1 + (5 / 40)
            Case "G"
                X_Latitu_1 = X_Latitu_1 + (6 / 40)
            Case "H"
                X_Latitu_1 = X_Latitu_1 + (7 / 40)
            Case "I"
                X_Latitu_1 = X_Latitu_1 + (8 / 40)
            Case "J"
                X_Latitu_1 = X_Latitu_1 + (9 / 40)
            Case "K"
                X_Latitu_1 = X_Latitu_1 + (10 / 40)
            Case "L"
                X_Latitu_1 = X_Latitu_1 + (11 / 40)
            Case "M"
                X_Latitu_1 = X_Latitu_1 + (12 / 40)
            Case "N"
                X_Latitu_1 = X_Latitu_1 + (13 / 40)
            Case "O"
                X_Latitu_1 = X_Latitu_1 + (14 / 40)
            Case "P"
                X_Latitu_1 = X_Latitu_1 + (15 / 40)
            Case "Q"
                X_Latitu_1 = X_Latitu_1 + (16 / 40)
            Case "R"
                X_Latitu_1 = X_Latitu_1 + (17 / 40)
            Case "S"
                X_Latitu_1 = X_Latitu_1 + (18 / 40)
            Case "T"
                X_Latitu_1 = X_Latitu_1 + (19 / 40)
            Case "U"
                X_Latitu_1 = X_Latitu_1 + (20 / 40)
            Case "V"
                X_Latitu_1 = X_Latitu_1 + (21 / 40)
            Case "W"
                X_Latitu_1 = X_Latitu_1 + (22 / 40)
            Case "X"
                X_Latitu_1 = X_Latitu_1 + (23 / 40)
        End Select
        X_Latitu_1 = X_Latitu_1 + 0.01

        If X_Neg_Latit = True Then
            X_Latitu_1 = X_Latitu_1 * -1
            X_Neg_Latit = False
        End If
        Lbl_Latid.Text = X_Latitu_1.ToString
        ' The split relies on a comma decimal separator in the shown text. The integer part
        ' becomes degrees and the digits after it become minutes.
        X_Lav_Vect = Split(Lbl_Latid.Text, ",")
        X_Gradi_A = X_Lav_Vect(0)
        X_Min_A = X_Lav_Vect(1)
        X_Min_A = X_Min_A / 60
        X_Gradi_D = X_Gradi_A + X_Min_A
        Lbl_Latid_D.Text = X_Gradi_D.ToString

    End Sub
    ''' <summary>
    ''' Same decoding as Calcola_Coor_1 but for Txt_Loc_2, writing the Lbl_Long1, Lbl_Latid1 and
    ''' matching _D labels. Some added constants differ from the first routine.
    ''' </summary>
    Private Sub Calcola_Coor_2()

        Dim X_Char_1 As String = Txt_Loc_2.Text.Substring(0, 1)
        Dim X_Char_2 As String = Txt_Loc_2.Text.Substring(1, 1)
        Dim X_Char_3 As String = Txt_Loc_2.Text.Substring(2, 1)
        Dim X_Char_4 As String = Txt_Loc_2.Text.Substring(3, 1)
        Dim X_Char_5 As String = Txt_Loc_2.Text.Substring(4, 1)
        Dim X_Char_6 As String = Txt_Loc_2.Text.Substring(5, 1)

        Dim X_Neg_Longi As Boolean = False
        Dim X_Neg_Latit As Boolean = False

        Dim X_Gradi_A As Double
        Dim X_Min_A As Double
        Dim X_Gradi_D As Double
        Dim X_Longit_1 As Double = 0
        Dim X_Latitu_1 As Double = 0
        Dim X_Lav_Vect() As String
        X_Neg_Longi = False
        X_Neg_Latit = False

        Select Case X_Char_1
            Case "A", "B", "C", "D", "E", "F", "G", "H", "I", "J"
                X_Neg_Latit = True
            Case Else
                X_Neg_Latit = False
        End Select
        Select Case X_Char_1
            Case "A"
                X_Longit_1 = 180
            Case "B"
                X_Longit_1 = 160
            Case "C"
                X_Longit_1 = 140
            Case "D"
                X_Longit_1 = 120
            Case "E"
                X_Longit_1 = 100
            Case "F"
                X_Longit_1 = 80
            Case "G"
                X_Longit_1 = 60
            Case "H"
                X_Longit_1 = 40
            Case "I"
                X_Longit_1 = 20
            Case "J"
                X_Longit_1 = 0
            Case "K"
                X_Longit_1 = 20
            Case "L"
                X_Longit_1 = 40
            Case "M"
                X_Longit_1 = 60
            Case "N"
                X_Longit_1 = 80
            Case "O"
                X_Longit_1 = 100
            Case "P"
                X_Longit_1 = 120
            Case "Q"
                X_Longit_1 = 140
            Case "R"
                X_Longit_1 = 160
        End Select
        ' Same doubling of the third character as for the first locator: "3" adds 6.
        X_Longit_1 = X_Longit_1 + (X_Char_3 * 2)

        Select Case X_Char_5
            Case "A"
                X_Longit_1 = X_Longit_1 + (0 / 20)
            Case "B"
                X_Longit_1 = X_Longit_1 + (1 / 20)
            Case "C"
                X_Longit_1 = X_Longit_1 + (2 / 20)
            Case "D"
                X_Longit_1 = X_Longit_1 + (3 / 20)
            Case "E"
                X_Longit_1 = X_Longit_1 + (4 / 20)
            Case "F"
                X_Longit_1 = X_Longit_1 + (5 / 20)
            Case "G"
                X_Longit_1 = X_Longit_1 + (6 / 20)
            Case "H"
                X_Longit_1 = X_Longit_1 + (7 / 20)
            Case "I"
                X_Longit_1 = X_Longit_1 + (8 / 20)
            Case "J"
                X_Longit_1 = X_Longit_1 + (9 / 20)
            Case "K"
                X_Longit_1 = X_Longit_1 + (10 / 20)
            Case "L"
                X_Longit_1 = X_Longit_1 + (11 / 20)
            Case "M"
                X_Longit_1 = X_Longit_1 + (20 / 20)
            Case "N"
                X_Longit_1 = X_Longit_1 + (21 / 20)
            Case "O"
                X_Longit_1 = X_Longit_1 + (22 / 20)
            Case "P"
                X_Longit_1 = X_Longit_1 + (23 / 20)
            Case "Q"
                X_Longit_1 = X_Longit_1 + (24 / 20)
            Case "R"
                X_Longit_1 = X_Longit_1 + (25 / 20)
            Case "S"
                X_Longit_1 = X_Longit_1 + (26 / 20)
            Case "T"
                X_Longit_1 = X_Longit_1 + (27 / 20)
            Case "U"
                X_Longit_1 = X_Longit_1 + (28 / 20)
            Case "V"
                X_Longit_1 = X_Longit_1 + (29 / 20)
            Case "W"
                X_Longit_1 = X_Longit_1 + (30 / 20)
            Case "X"
                X_Longit_1 = X_Longit_1 + (31 / 20)
        End Select

        If X_Neg_Longi = True Then
            X_Longit_1 = X_Longit_1 * -1
        End If
        X_Longit_1 = X_Longit_1 + 0.02
        Lbl_Long1.Text = X_Longit_1.ToString
        ' The integer part before the comma is degrees and the part after is minutes over 60. For
        ' example, 24,5 gives 24 + 5/60 ≈ 24.083.
        X_Lav_Vect = Split(Lbl_Long1.Text, ",")
        X_Gradi_A = X_Lav_Vect(0)
        X_Min_A = X_Lav_Vect(1) / 60
        X_Gradi_D = X_Gradi_A + X_Min_A
        Lbl_Long1_D.Text = X_Gradi_D.ToString
        Select Case X_Char_2
            Case "A", "B", "C", "D", "E", "F", "G", "H", "I", "J"
                X_Neg_Latit = True
            Case Else
                X_Neg_Latit = False
        End Select

        Select Case X_Char_2
            Case "A"
                X_Latitu_1 = 90
            Case "B"
                X_Latitu_1 = 80
            Case "C"
                X_Latitu_1 = 70
            Case "D"
                X_Latitu_1 = 60
            Case "E"
                X_Latitu_1 = 50
            Case "F"
                X_Latitu_1 = 40
            Case "G"
                X_Latitu_1 = 30
            Case "H"
                X_Latitu_1 = 20
            Case "I"
                X_Latitu_1 = 10
            Case "J"
                X_Latitu_1 = 0
            Case "K"
                X_Latitu_1 = 10
            Case "L"
                X_Latitu_1 = 20
            Case "M"
                X_Latitu_1 = 30
            Case "N"
                X_Latitu_1 = 40
            Case "O"
                X_Latitu_1 = 50
            Case "P"
                X_Latitu_1 = 60
            Case "Q"
                X_Latitu_1 = 70
            Case "R"
                X_Latitu_1 = 80
        End Select
        X_Latitu_1 = X_Latitu_1 + (X_Char_4 * 1)
        ' These constants are written out by hand at roughly 0.025 per letter step. For example, E
        ' adds 0.1 and U adds 0.5.
        Select Case X_Char_6
            Case "A"
                X_Latitu_1 = X_Latitu_1 + (0 / 40)
            Case "B"
                X_Latitu_1 = X_Latitu_1 + 0.02
            Case "C"
                X_Latitu_1 = X_Latitu_1 + 0.05
            Case "D"
                X_Latitu_1 = X_Latitu_1 + 0.07
            Case "E"
                X_Latitu_1 = X_Latitu_1 + 0.1
            Case "F"
                X_Latitu_1 = X_Latitu_1 + 0.12
            Case "G"
                X_Latitu_1 = X_Latitu_1 + 0.15
            Case "H"
                X_Latitu_1 = X_Latitu_1 + 0.17
            Case "I"
                X_Latitu_1 = X_Latitu_1 + 0.2
            Case "J"
                X_Latitu_1 = X_Latitu_1 + 0.22
            Case "K"
                X_Latitu_1 = X_Latitu_1 + 0.25
            Case "L"
                X_Latitu_1 = X_Latitu_1 + 0.27
            Case "M"
                X_Latitu_1 = X_Latitu_1 + 0.3
            Case "N"
                X_Latitu_1 = X_Latitu_1 + 0.32
            Case "O"
                X_Latitu_1 = X_Latitu_1 + 0.35
            Case "P"
                X_Latitu_1 = X_Latitu_1 + 0.37
            Case "Q"
                X_Latitu_1 = X_Latitu_1 + 0.4
            Case "R"
                X_Latitu_1 = X_Latitu_1 + 0.42
            Case "S"
                X_Latitu_1 = X_Latitu_1 + 0.45
            Case "T"
                X_Latitu_1 = X_Latitu_1 + 0.475
            Case "U"
                X_Latitu_1 = X_Latitu_1 + 0.5
            Case "V"
                X_Latitu_1 = X_Latitu_1 + 0.52
            Case "W"
                X_Latitu_1 = X_Latitu_1 + 0.55
            Case "X"
                X_Latitu_1 = X_Latitu_1 + 0.57
        End Select

        X_Latitu_1 = X_Latitu_1 + 0.01


        Lbl_Latid1.Text = X_Latitu_1.ToString
        ' Same degrees-and-minutes step as for longitude: 45,3 gives 45 + 3/60 = 45.05.
        X_Lav_Vect = Split(Lbl_Latid1.Text, ",")
        X_Gradi_A = X_Lav_Vect(0)
        X_Min_A = X_Lav_Vect(1)
        X_Min_A = X_Min_A / 60
        X_Gradi_D = X_Gradi_A + X_Min_A
        Lbl_Latid1_D.Text = X_Gradi_D.ToString

    End Sub

    ''' <summary>
    ''' The position is saved before the connection is disposed, because Salva_Pos runs its update
    ''' on that connection.
    ''' </summary>
    Private Sub Frm_Qrb_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Salva_Pos()
        X_Con_Dbg.Dispose()
        Me.Dispose()
    End Sub
    Private Sub Frm_Qrb_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Only the flag set by the exit button lets the close go through. Closing from the title
        ' bar or any other source is cancelled here.
        If X_Esci = False Then
            e.Cancel = True
        End If
    End Sub
    Private Sub Frm_Qrb_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

    End Sub
    ''' <summary>
    ''' Restores the saved window position before the form is shown.
    ''' </summary>
    Private Sub Frm_Qrb_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Legge_Pos()
    End Sub
    Private Sub Frm_Qrb_LocationChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
        ' Keeps the position fields current so Salva_Pos stores the last place the window was
        ' moved to. It also mirrors the position into the shared X_Agg_Pos_X and X_Agg_Pos_Y.
        X_Pos_Form_X = Me.Location.X
        X_Pos_Form_Y = Me.Location.Y
        X_Form_Pos_X = X_Pos_Form_X
        X_Form_Pos_Y = X_Pos_Form_Y
        X_Agg_Pos_X = Me.Location.X
        X_Agg_Pos_Y = Me.Location.Y

    End Sub
    Private Sub Frm_Qrb_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' The gradient is drawn only when the shared X_Color flag is True. Otherwise the normal
        ' background stays.
        If X_Color = True Then
            Dim X_Col_1 As Color = Color.LightGreen
            Dim X_Col_2 As Color = Color.LightSkyBlue

            ' A vertical gradient runs from light green at the top to light sky blue at the form's
            ' current height.
            Dim linGrBrush As New Drawing2D.LinearGradientBrush _
              (New Point(0, 0), _
               New Point(0, Me.Height), _
               X_Col_1, _
               X_Col_2)                     ' Secondo Colore 

            e.Graphics.FillRectangle(linGrBrush, 0, 0, Me.Width, Me.Height)
            ' A new brush is made on every paint, so it is released here each time.
            linGrBrush.Dispose()

        End If

    End Sub
    Private Sub Frm_Qrb_SizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        ' Invalidates the whole form on resize so the gradient is redrawn over the new height.
        Me.Invalidate()
    End Sub

    Private Sub Txt_Loc_1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Loc_1.KeyPress

        ' Every typed character is upper-cased because the letter tables in the decoding routines
        ' list only capitals.
        e.KeyChar = UCase(e.KeyChar)
        Dim ASCIIcode As Int16 = Asc(e.KeyChar)
        ' A zero typed as the very first character is replaced with character code 0 instead of
        ' the digit.
        If e.KeyChar = "0" And Txt_Loc_1.TextLength = 0 Then
            ASCIIcode = 0
            e.KeyChar = Chr(ASCIIcode)
        End If
    End Sub
    Private Sub Txt_Loc_1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_Loc_1.TextChanged

    End Sub
    Private Sub Txt_Loc_2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Loc_2.KeyPress

        ' Same handling as the first box: characters are upper-cased, and a leading zero becomes
        ' character code 0.
        e.KeyChar = UCase(e.KeyChar)
        Dim ASCIIcode As Int16 = Asc(e.KeyChar)

        If e.KeyChar = "0" And Txt_Loc_2.TextLength = 0 Then
            ASCIIcode = 0
            e.KeyChar = Chr(ASCIIcode)
        End If
    End Sub
    Private Sub Txt_Loc_2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_Loc_2.TextChanged

    End Sub

#Region "ZONA DBG"
    Private Sub Assegna_Stringhe()

    End Sub
    Private Sub Assegna_Img()

    End Sub
    ''' <summary>
    ''' Writes SQL text into slot X_Sc of the shared X_Sql array. Only 10 and 11 produce text, and
    ''' any other value leaves its slot unchanged.
    ''' </summary>
    Private Sub Crea_Sql(ByVal X_Sc As Integer)
        Select Case X_Sc
            Case 0
            Case 1
            Case 2
            Case 10
                ' Parameterized on the form number, which Legge_Pos binds from X_Form_Num.
                X_Sql(10) = "SELECT * FROM POS_FORM "
                X_Sql(10) &= "WHERE NUM_FORM = @NUM_FORM"
            Case 11
                ' This is an UPDATE only, so if no POS_FORM row exists for this form number, no
                ' row is created and nothing is stored.
                X_Sql(11) = "UPDATE POS_FORM SET "
                X_Sql(11) &= "POS_X = @POS_X, "
                X_Sql(11) &= "POS_Y = @POS_Y, "
                X_Sql(11) &= "FORM_NAME = @FORM_NAME "
                X_Sql(11) &= "WHERE NUM_FORM = @NUM_FORM "

        End Select
    End Sub
    ''' <summary>
    ''' Reads the saved position for X_Form_Num and moves the window there. If several rows match,
    ''' the last one read wins. If none match, the fields keep their current values.
    ''' </summary>
    Private Sub Legge_Pos()
        Dim X_Reader As SqlCeDataReader
        Dim X_Dati As Boolean = True
        Crea_Sql(10)
        X_Cmd = New SqlCeCommand(X_Sql(10), X_Con_Dbg)
        X_Cmd.Parameters.AddWithValue("@NUM_FORM", X_Form_Num)
        ' The connection is opened only when closed and is then left open for Salva_Pos.
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        X_Reader = X_Cmd.ExecuteReader
        While X_Reader.Read()
            ' Column text is converted implicitly to Integer, so a non-numeric value throws.
            X_Pos_Form_X = (X_Reader("POS_X").ToString())
            X_Pos_Form_Y = (X_Reader("POS_Y").ToString())
        End While
        X_Reader.Close()
        ' If the point differs from the current location, LocationChanged fires and copies the
        ' same values into the position fields.
        Me.Location = New Point(X_Pos_Form_X, X_Pos_Form_Y)
    End Sub
    ''' <summary>
    ''' Writes the last tracked position and the form's Name into this form's POS_FORM row. It
    ''' reuses the connection, opening it only if closed.
    ''' </summary>
    Private Sub Salva_Pos()
        Crea_Sql(11)
        X_Cmd = New SqlCeCommand(X_Sql(11), X_Con_Dbg)
        X_Cmd.Parameters.AddWithValue("@POS_X", X_Pos_Form_X)
        X_Cmd.Parameters.AddWithValue("@POS_Y", X_Pos_Form_Y)
        X_Cmd.Parameters.AddWithValue("@FORM_NAME", Me.Name)
        X_Cmd.Parameters.AddWithValue("@NUM_FORM", X_Form_Num)
        If X_Con_Dbg.State = ConnectionState.Closed Then
            X_Con_Dbg.Open()
        End If
        ' The number of affected rows is not checked, so a missing row goes unnoticed.
        X_Cmd.ExecuteNonQuery()

    End Sub
#End Region
End Class
