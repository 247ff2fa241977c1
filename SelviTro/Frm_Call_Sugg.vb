' Shows call signs that start with the text typed into Txt_Ric and passes a clicked one to
' whichever log window is open, as chosen by the shared X_Log_Tipe. A keystroke runs Show_Call at
' once and also arms Tim_Rit, whose tick runs it once more. Show_Call picks the table and
' connection for the log type, fills Dgv_Call and styles its two columns. A cell click either
' writes a split "first/clicked" call or fills the log's search field and runs its find handler.
' Most handlers give focus back to the log window, and only Btn_Close lets the form close.
Imports System.Data.SqlServerCe

Public Class Frm_Call_Sugg

    ''' <summary>
    ''' Connection for log type 1 queries on DIR_HUNT; Show_Call opens it when closed and closes it
    ''' at the end.
    ''' </summary>
    Dim X_Con_Dbl As New SqlCeConnection("Data Source=|DataDirectory|\Book_1.sdf;Password=YOUR_DB_PASSWORD")
    ''' <summary>
    ''' Connection for log type 0 queries on DIR_ATT; Show_Call opens it when closed but does not
    ''' close it.
    ''' </summary>
    Dim X_Con_Dbg As New SqlCeConnection("Data Source=|DataDirectory|\Sysarex_Att.sdf;Password=YOUR_DB_PASSWORD")
    ''' <summary>
    ''' Stays False so FormClosing cancels every close request except the one made by Btn_Close.
    ''' </summary>
    Dim X_Esci As Boolean = False
    Dim X_Pos_Form_X As Integer
    Dim X_Pos_Form_Y As Integer
    Dim X_Form_Pos_X As Integer
    Dim X_Form_Pos_Y As Integer
    Dim X_Form_Num As Integer = 7
    ''' <summary>
    ''' Rebuilt by Show_Call for log types 0 and 1, with the search prefix as its only parameter.
    ''' </summary>
    Dim X_Cmd_C As SqlCeCommand
    ''' <summary>
    ''' Holds the clicked row; only index 0 (call) and index 1 (name) are filled.
    ''' </summary>
    Dim X_Row(3) As String

#Region "Events Form"

    Private Sub Frm_Call_Sugg_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        ' With the VB default instance, the next reference to Frm_Call_Sugg after this creates a
        ' new form.
        Me.Dispose()

    End Sub

    Private Sub Frm_Call_Sugg_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        If X_Esci = False Then e.Cancel = True

    End Sub

    Private Sub Frm_Call_Sugg_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

    End Sub

    Private Sub Frm_Call_Sugg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Fixed offset from the shared anchor point: with X_Agg_Pos_X = 100 and X_Agg_Pos_Y = 50
        ' the window opens at (648, 146).
        Me.Location = New Point(X_Agg_Pos_X + 548, X_Agg_Pos_Y + 96)

        If X_Log_Tipe = 0 Then
            Frm_Log_Hunt.Activate()
        End If

        If X_Log_Tipe = 1 Then
            Frm_Log_Att.Activate()
        End If

    End Sub

    Private Sub Frm_Call_Sugg_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged

    End Sub

    Private Sub Frm_Call_Sugg_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

    End Sub

    Private Sub Frm_Call_Sugg_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged

        ' Shown beside a log window that is open with ShowDialog, this form gets mouse input only
        ' once it is disabled and enabled again inside that window's modal loop.
        If Visible Then BeginInvoke(New MethodInvoker(Sub()
                                                          Enabled = False
                                                          Enabled = True
                                                      End Sub))

    End Sub

    Private Sub Frm_Call_Sugg_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged

        Invalidate()

    End Sub

#End Region

#Region "Funzioni"

    Sub Show_Call()

        Dim X_Sql As String = ""

        ' Type 0 reads enabled rows (ABIL_ATT = 'Y') of DIR_ATT. Type 1 reads at most 50
        ' non-annulled 'Cac' rows of DIR_HUNT. Type 2 builds no query.
        Select Case X_Log_Tipe
            Case 0
                X_Sql = "SELECT CALL,OPER FROM DIR_ATT WHERE ABIL_ATT = 'Y' AND CALL LIKE @Ric ORDER BY CALL"
                X_Cmd_C = New SqlCeCommand(X_Sql, X_Con_Dbg)
                ' Trimmed text plus "%" gives a prefix match: typing " IK2 " searches CALL LIKE
                ' 'IK2%'.
                X_Cmd_C.Parameters.AddWithValue("@Ric", Trim(Txt_Ric.Text) & "%")
                If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()
            Case 1
                X_Sql = "SELECT TOP(50) CALL,OPER FROM DIR_HUNT WHERE CALL LIKE @Ric AND SECTOR = 'Cac' AND ANNUL = 'N' ORDER BY CALL"
                X_Cmd_C = New SqlCeCommand(X_Sql, X_Con_Dbl)
                X_Cmd_C.Parameters.AddWithValue("@Ric", Trim(Txt_Ric.Text) & "%")
                If X_Con_Dbl.State = ConnectionState.Closed Then X_Con_Dbl.Open()
            Case 2

        End Select

        Dim da_call As New SqlCeDataAdapter(X_Cmd_C)
        Dim ds_call As New DataSet()

        ' The adapter leaves the connection in the state it found it, so the Open above decides
        ' whether it stays open afterwards.
        da_call.Fill(ds_call, "MyTable")

        Dgv_Call.DataSource = ds_call.Tables("MyTable").DefaultView

        With Dgv_Call

            .ColumnHeadersDefaultCellStyle.Font = New Font("Arial", 8, FontStyle.Bold)
            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            ' Columns are addressed by position, so the SELECT must keep CALL first and OPER
            ' second.
            .Columns(0).HeaderText = "Call"
            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(0).DefaultCellStyle.Font = New Font("Arial", 8, FontStyle.Bold)
            .Columns(0).DefaultCellStyle.ForeColor = Color.Blue

            .Columns(1).HeaderText = "Name"
            .Columns(1).Width = 120
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

        End With

        X_Con_Dbl.Close()

        If Dgv_Call.Rows.Count > 0 Then

            ' Clears the grid's automatic selection so no row looks chosen until the user clicks.
            Dgv_Call.ClearSelection()

        End If

    End Sub

#End Region

#Region "Tim"

    Private Sub Tim_Rit_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tim_Rit.Tick

        ' Switched off before refreshing, so each arming gives one delayed extra refresh.
        Tim_Rit.Enabled = False
        Show_Call()

    End Sub

#End Region

#Region "Click"

    Private Sub Txt_Ric_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_Ric.TextChanged

        ' Empty text does nothing, so clearing the box leaves the last list on screen.
        If Txt_Ric.TextLength > 0 Then

            Tim_Rit.Enabled = True
            Show_Call()

            ' Focus goes back to the log window of the current type; type 2 activates nothing.
            Select Case X_Log_Tipe
                Case 0
                    Frm_Log_Hunt.Activate()
                Case 1
                    Frm_Log_Att.Activate()
                Case 2

            End Select

            Tim_Rit.Enabled = True

        End If

    End Sub

    Sub Btn_Close_Click(sender As Object, e As EventArgs) Handles Btn_Close.Click

        X_Esci = True
        Me.Close()

    End Sub


    Private Sub Dgv_Call_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Dgv_Call.CellClick

        ' With no rows there is no current row to read.
        If Dgv_Call.RowCount < 1 Then Exit Sub

        For X_Count As Integer = 0 To 1

            X_Row(X_Count) = Dgv_Call.CurrentRow.Cells(X_Count).Value.ToString

        Next

        ' When X_Stroke is set and X_Stroke_Num is 1, the click completes a split call with
        ' X_Call_R(0); other stroke numbers do nothing.
        If X_Stroke = True Then

            Select Case X_Stroke_Num

                Case 1

                    ' In split-call mode, writes "first/clicked" into the open log only when the
                    ' clicked call differs from the first; otherwise the field is left unchanged.
                    If X_Call_R(0) <> X_Row(0) Then
                        If X_Log_Tipe = 0 Then
                            Frm_Log_Hunt.txt_Cerc_Hu.Text = X_Call_R(0) & "/" & X_Row(0)
                        Else
                            Frm_Log_Att.txt_Rice.Text = X_Call_R(0) & "/" & X_Row(0)
                        End If
                    End If

            End Select

        Else

            ' The call becomes the log's search text, and the log's find handler is called
            ' directly, as if its button had been clicked.
            Select Case X_Log_Tipe

                Case 0

                    Frm_Log_Hunt.txt_Cerc_Hu.Text = X_Row(0)
                    Frm_Log_Hunt.btn_Find_Hu_Click(sender, e)

                Case 1

                    Frm_Log_Att.txt_Rice.Text = X_Row(0)
                    Frm_Log_Att.btn_Fin_Click(sender, e)

                Case 2

            End Select

        End If

        Dgv_Call.ClearSelection()

        ' Any log type other than 0, including 2, activates Frm_Log_Att.
        If X_Log_Tipe = 0 Then Frm_Log_Hunt.Activate() Else Frm_Log_Att.Activate()

    End Sub

    Private Sub Dgv_Call_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Dgv_Call.CellContentClick

    End Sub

    Private Sub Dgv_Call_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Dgv_Call.MouseClick
        ' Clicking, double clicking or leaving the grid each hand focus back to the log window.
        If X_Log_Tipe = 0 Then Frm_Log_Hunt.Activate() Else Frm_Log_Att.Activate()
    End Sub

    Private Sub Dgv_Call_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Dgv_Call.MouseDoubleClick
        If X_Log_Tipe = 0 Then Frm_Log_Hunt.Activate() Else Frm_Log_Att.Activate()

    End Sub

    Private Sub Dgv_Call_MouseLeave(sender As Object, e As EventArgs) Handles Dgv_Call.MouseLeave
        If X_Log_Tipe = 0 Then Frm_Log_Hunt.Activate() Else Frm_Log_Att.Activate()
    End Sub

#End Region


End Class
