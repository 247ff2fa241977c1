<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Restore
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Restore))
        Me.lbl_Tit_B = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lbl_Tit_B
        '
        Me.lbl_Tit_B.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Tit_B.Font = New System.Drawing.Font("Comic Sans MS", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Tit_B.ForeColor = System.Drawing.Color.Red
        Me.lbl_Tit_B.Location = New System.Drawing.Point(5, -1)
        Me.lbl_Tit_B.Name = "lbl_Tit_B"
        Me.lbl_Tit_B.Size = New System.Drawing.Size(345, 40)
        Me.lbl_Tit_B.TabIndex = 624
        Me.lbl_Tit_B.Text = "Restore"
        Me.lbl_Tit_B.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Frm_Restore
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(355, 181)
        Me.Controls.Add(Me.lbl_Tit_B)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_Restore"
        Me.Text = "Restore"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbl_Tit_B As System.Windows.Forms.Label
End Class
