<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Main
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

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Main))
        Me.Rtb_Ver = New System.Windows.Forms.RichTextBox()
        Me.lbl_Tit_Ag = New System.Windows.Forms.Label()
        Me.tim_Close = New System.Windows.Forms.Timer(Me.components)
        Me.tim_Rit = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'Rtb_Ver
        '
        Me.Rtb_Ver.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rtb_Ver.ForeColor = System.Drawing.Color.Blue
        Me.Rtb_Ver.Location = New System.Drawing.Point(12, 32)
        Me.Rtb_Ver.Name = "Rtb_Ver"
        Me.Rtb_Ver.Size = New System.Drawing.Size(277, 117)
        Me.Rtb_Ver.TabIndex = 0
        Me.Rtb_Ver.Text = ""
        '
        'lbl_Tit_Ag
        '
        Me.lbl_Tit_Ag.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Tit_Ag.Font = New System.Drawing.Font("Comic Sans MS", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Tit_Ag.ForeColor = System.Drawing.Color.Red
        Me.lbl_Tit_Ag.Location = New System.Drawing.Point(0, -1)
        Me.lbl_Tit_Ag.Name = "lbl_Tit_Ag"
        Me.lbl_Tit_Ag.Size = New System.Drawing.Size(303, 30)
        Me.lbl_Tit_Ag.TabIndex = 632
        Me.lbl_Tit_Ag.Text = " Aggiornamento Versione"
        Me.lbl_Tit_Ag.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'tim_Close
        '
        Me.tim_Close.Interval = 1000
        '
        'tim_Rit
        '
        Me.tim_Rit.Interval = 2000
        '
        'Frm_Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(303, 158)
        Me.Controls.Add(Me.lbl_Tit_Ag)
        Me.Controls.Add(Me.Rtb_Ver)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_Main"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Restart"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Rtb_Ver As System.Windows.Forms.RichTextBox
    Friend WithEvents lbl_Tit_Ag As System.Windows.Forms.Label
    Friend WithEvents tim_Close As System.Windows.Forms.Timer
    Friend WithEvents tim_Rit As System.Windows.Forms.Timer

End Class
