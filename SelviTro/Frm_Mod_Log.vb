' Holds the designer side of a Windows Forms form: two SQL Server Compact connections to
' password-protected database files, a set of flag, counter and string-buffer fields, the disposal
' override, and the labels, text boxes, combo box, picture box, grids and timers that
' InitializeComponent builds. The constructor only calls InitializeComponent, so every control
' field is assigned there before any event handler can run. The connections are created together
' with the form but are not opened in this code.
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Frm_Mod_Log
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Both connections are built as field initializers, which run before the constructor body;
    ''' ADO.NET resolves |DataDirectory| to the application's data directory when a connection
    ''' opens.
    ''' </summary>
    Private X_Con_DbB As New System.Data.SqlServerCe.SqlCeConnection("Data Source=|DataDirectory|\Book_1.sdf;Password=YOUR_DB_PASSWORD")
    Private X_Con_Dbg As New System.Data.SqlServerCe.SqlCeConnection("Data Source=|DataDirectory|\Sysarex_Att.sdf;Password=YOUR_DB_PASSWORD")
    Private X_Esci As Boolean = False
    ''' <summary>
    ''' A VB bound of 35 gives 36 slots, indices 0 through 35, and the three arrays share that size
    ''' so one index can reach matching entries in each.
    ''' </summary>
    Private X_Old_Mod(35) As String
    Private X_New_Mod(35) As String
    Private X_Mod_Na(35) As String
    ''' <summary>
    ''' Declared with no New, so it stays Nothing until a command is assigned.
    ''' </summary>
    Private X_Cmd_C As System.Data.SqlServerCe.SqlCeCommand
    ''' <summary>
    ''' This is the only Boolean flag here that starts True; the others start False.
    ''' </summary>
    Private X_First As Boolean = True
    Private X_Dupe As Boolean = False
    Private X_Flag As String = "_248"
    Private X_Last_Char As String = ""
    Private X_Str_Num As Integer = 0
    Private X_Insert As Boolean = False
    Private X_Modif As Boolean = False
    Private X_Riprist As Boolean = False
    Private X_Jolly As Boolean = False
    ''' <summary>
    ''' With no initializer this starts at 0.
    ''' </summary>
    Private X_Year_Log As Integer
    ''' <summary>
    ''' With no initializer this starts as Nothing, unlike X_Prefix and X_Last_Char, which start as
    ''' empty strings.
    ''' </summary>
    Private X_Log_Num_Err As String
    Private X_Prefix As String = ""
    Private X_Sav As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form esegue il dispose del metodo dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The container is disposed only on an explicit Dispose (disposing True), not during
            ' finalization, and only when components were actually created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sitting in Finally, base disposal still runs even if components.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Lbl_Flag As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Sp_Day As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Txt_City As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Ci As System.Windows.Forms.Label
    Friend WithEvents Txt_Sta As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_St As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Y_Day As System.Windows.Forms.Label
    Friend WithEvents Pic_Qso As System.Windows.Forms.PictureBox
    Friend WithEvents Cmb_Coun As System.Windows.Forms.ComboBox
    Friend WithEvents Lbl_Scor As System.Windows.Forms.Label
    Friend WithEvents Lbl_Modi As System.Windows.Forms.Label
    Friend WithEvents Dgv_Name As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' As WithEvents fields, any Tick handlers with a Handles clause attach at the moment
    ''' InitializeComponent assigns each timer.
    ''' </summary>
    Friend WithEvents Tim_Rit As System.Windows.Forms.Timer
    Friend WithEvents Lbl_Cap As System.Windows.Forms.Label
    Friend WithEvents tim_A_Qrz As System.Windows.Forms.Timer
    Friend WithEvents tim_A_Ham As System.Windows.Forms.Timer
    Friend WithEvents Tim_Rit1 As System.Windows.Forms.Timer
    Friend WithEvents Tim_Rit2 As System.Windows.Forms.Timer
    Friend WithEvents Tim_cmb As System.Windows.Forms.Timer
    Friend WithEvents Lbl_Sco As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Txt_Ema_M As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Txt_Zon_Cq As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Txt_Zon_Itu As System.Windows.Forms.TextBox
    ''' <summary>
    ''' These column fields keep designer-built columns reachable by name from code, so cells can be
    ''' read by column rather than by position.
    ''' </summary>
    Friend WithEvents Dgv_Time_S As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Lbl_Code_Tou As System.Windows.Forms.Label
    Friend WithEvents Lbl_Cod_Tin As System.Windows.Forms.Label
    Friend WithEvents Lbl_Dxcc_M As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Qrb_M As System.Windows.Forms.Label
    Friend WithEvents txt_Comm As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Com As System.Windows.Forms.Label

End Class
