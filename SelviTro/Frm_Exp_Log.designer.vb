<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Exp_Log
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btn_Perc As System.Windows.Forms.Button
    Friend WithEvents btn_fine As System.Windows.Forms.Button
    Friend WithEvents btn_Exp As System.Windows.Forms.Button
    Friend WithEvents lbl_Tit_L As System.Windows.Forms.Label
    Friend WithEvents Pan_Scl As System.Windows.Forms.Panel
    Friend WithEvents Lbl_Ex_Ti As System.Windows.Forms.Label
    Friend WithEvents Rdb_Azz As System.Windows.Forms.RadioButton
    Friend WithEvents Rdb_Tra As System.Windows.Forms.RadioButton
    Friend WithEvents Rdb_Adc As System.Windows.Forms.RadioButton
    Friend WithEvents Rdb_Adg As System.Windows.Forms.RadioButton
    Friend WithEvents Rdb_Cab As System.Windows.Forms.RadioButton
    Friend WithEvents Rdb_Exc As System.Windows.Forms.RadioButton
    Friend WithEvents Rtb_Exp As System.Windows.Forms.RichTextBox
    Friend WithEvents Lbl_Avvi_1 As System.Windows.Forms.Label
    Friend WithEvents Pgb_Stato As System.Windows.Forms.ProgressBar
    Friend WithEvents Tim_Close As System.Windows.Forms.Timer
    Friend WithEvents Lbl_Avvi_2 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Qso_N As System.Windows.Forms.Label
    Friend WithEvents Lbl_Log_N As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Fdb_Exp As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents Pan_Exc As System.Windows.Forms.Panel
    Friend WithEvents Lbl_Exp_Exc As System.Windows.Forms.Label
    Friend WithEvents Lbl_Exc_For1 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Exc_For3 As System.Windows.Forms.Label
    Friend WithEvents Rdb_Exc_Comp As System.Windows.Forms.RadioButton
    Friend WithEvents Rdb_Exc_Rid As System.Windows.Forms.RadioButton
    Friend WithEvents Pan_Adi_C As System.Windows.Forms.Panel
    Friend WithEvents Lbl_Av2 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Adi_Cus As System.Windows.Forms.Label
    Friend WithEvents Pan_Adi_G As System.Windows.Forms.Panel
    Friend WithEvents Lbl_Adi_Gen As System.Windows.Forms.Label
    Friend WithEvents Pan_Cab As System.Windows.Forms.Panel
    Friend WithEvents Lbl_Cab_Gen As System.Windows.Forms.Label
    Friend WithEvents Btn_Sel As System.Windows.Forms.Button
    Friend WithEvents Pan_Sel_Adi As System.Windows.Forms.Panel
    Friend WithEvents Btn_Conf As System.Windows.Forms.Button
    Friend WithEvents Chb_11 As System.Windows.Forms.CheckBox
    Friend WithEvents Chb_19 As System.Windows.Forms.CheckBox
    Friend WithEvents Chb_18 As System.Windows.Forms.CheckBox
    Friend WithEvents Chb_17 As System.Windows.Forms.CheckBox
    Friend WithEvents Chb_13 As System.Windows.Forms.CheckBox
    Friend WithEvents Chb_16 As System.Windows.Forms.CheckBox
    Friend WithEvents Chb_15 As System.Windows.Forms.CheckBox
    Friend WithEvents Chb_14 As System.Windows.Forms.CheckBox
    Friend WithEvents Chb_08 As System.Windows.Forms.CheckBox
    Friend WithEvents Chb_09 As System.Windows.Forms.CheckBox
    Friend WithEvents Chb_02 As System.Windows.Forms.CheckBox
    Friend WithEvents Chb_01 As System.Windows.Forms.CheckBox
    Friend WithEvents Chb_03 As System.Windows.Forms.CheckBox
    Friend WithEvents Chb_21 As System.Windows.Forms.CheckBox
    Friend WithEvents Chb_07 As System.Windows.Forms.CheckBox
    Friend WithEvents Chb_06 As System.Windows.Forms.CheckBox
    Friend WithEvents Chb_12 As System.Windows.Forms.CheckBox
    Friend WithEvents Chb_05 As System.Windows.Forms.CheckBox
    Friend WithEvents Chb_04 As System.Windows.Forms.CheckBox
    Friend WithEvents Chb_20 As System.Windows.Forms.CheckBox
    Friend WithEvents Chb_10 As System.Windows.Forms.CheckBox
    Friend WithEvents Chb_22 As System.Windows.Forms.CheckBox
    Friend WithEvents Chb_All As System.Windows.Forms.CheckBox
    Friend WithEvents Chb_23 As System.Windows.Forms.CheckBox
    Friend WithEvents Chb_24 As System.Windows.Forms.CheckBox
    Friend WithEvents Chb_25 As System.Windows.Forms.CheckBox
    Friend WithEvents Chb_26 As System.Windows.Forms.CheckBox
    Friend WithEvents Btn_Esc As System.Windows.Forms.Button
    Friend WithEvents chb_27 As System.Windows.Forms.CheckBox
    Friend WithEvents Pan_Cab_1 As System.Windows.Forms.Panel
    Friend WithEvents Btn_Cab_Conf As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Comm As System.Windows.Forms.Label
    Friend WithEvents Rtb_Comm As System.Windows.Forms.RichTextBox
    Friend WithEvents Txt_Ema_Cab As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Txt_Call_Resp As System.Windows.Forms.TextBox
    Friend WithEvents Btn_Esci_Cab As System.Windows.Forms.Button
    Friend WithEvents Cms_Empty As System.Windows.Forms.ContextMenuStrip
End Class
