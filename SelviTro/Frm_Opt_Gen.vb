' Defines a Windows options form with its text boxes, check box, language radio buttons and
' labels, plus private fields for a SQL Server Compact connection, a command, a 26-slot string
' array and integer and Boolean state. The constructor builds the controls, and Dispose releases
' the component container before handing off to the base form.
Imports System.Data.SqlServerCe
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_Opt_Gen
    Inherits System.Windows.Forms.Form

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Txt_Pref_D As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Pref_F As System.Windows.Forms.TextBox
    Friend WithEvents Chb_Int As System.Windows.Forms.CheckBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lbl_Comm As System.Windows.Forms.Label
    Friend WithEvents txt_Comm As System.Windows.Forms.TextBox
    Friend WithEvents Pic_Flag_Att As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Rdb_Ted As System.Windows.Forms.RadioButton
    Friend WithEvents Rdb_Esp As System.Windows.Forms.RadioButton
    Friend WithEvents Rdb_Fra As System.Windows.Forms.RadioButton
    Friend WithEvents Rdb_Eng As System.Windows.Forms.RadioButton
    Friend WithEvents Rdb_Ita As System.Windows.Forms.RadioButton
    Friend WithEvents Lbl_Lang As System.Windows.Forms.Label
    Friend WithEvents Lbl_Abi As System.Windows.Forms.Label
    Friend WithEvents Btn_Def As System.Windows.Forms.Button
    Friend WithEvents Lbl_I_Nome As System.Windows.Forms.Label
    Friend WithEvents Txt_No_In As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_I_Call As System.Windows.Forms.Label
    Friend WithEvents Txt_Ca_In As System.Windows.Forms.TextBox
    Friend WithEvents Cms_Empty As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Lbl_Avv_Q As Label

    ''' <summary>
    ''' The |DataDirectory| token is replaced at run time with the application's data directory, so
    ''' the .sdf file is found there rather than at a fixed path.
    ''' </summary>
    Dim X_Con_Dbg As New SqlCeConnection("Data Source=|DataDirectory|\Sysarex_Att.sdf;Password=YOUR_DB_PASSWORD")
    Dim X_Esci As Boolean = False
    Dim X_Pos_Form_X As Integer
    Dim X_Pos_Form_Y As Integer
    Dim X_Form_Pos_X As Integer
    Dim X_Form_Pos_Y As Integer
    Dim X_Form_Num As Integer = 2
    Dim X_Cmd As SqlCeCommand
    ''' <summary>
    ''' VB array bounds are inclusive, so (25) gives 26 elements, indexed 0 through 25.
    ''' </summary>
    Dim X_New_Pref(25) As String
    Dim X_Save As Boolean = False
    Dim X_Pan_Vis As Integer = 0
    Dim X_Sav_Num As Integer = 0

    ''' <summary>
    ''' The WithEvents control fields start as Nothing, so InitializeComponent must run before any
    ''' code touches them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' When disposing is False the call comes from finalization, so managed components are
            ' left alone; the Nothing check covers a form without a container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placing this in Finally means the base form is disposed even if disposing the
            ' components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
