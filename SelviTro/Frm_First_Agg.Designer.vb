<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_First_Agg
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_First_Agg))
        Me.lbl_Avv_Ag = New System.Windows.Forms.Label
        Me.btn_Esci = New System.Windows.Forms.Button
        Me.lbl_Tit_Agg = New System.Windows.Forms.Label
        Me.Rtb_Agg = New System.Windows.Forms.RichTextBox
        Me.Tim_Clo = New System.Windows.Forms.Timer(Me.components)
        Me.Prb_Agg = New System.Windows.Forms.ProgressBar
        Me.Lbl_byte = New System.Windows.Forms.Label
        Me.Tim_Rit = New System.Windows.Forms.Timer(Me.components)
        Me.Tim_Prb = New System.Windows.Forms.Timer(Me.components)
        Me.Tim_Rit_1 = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'lbl_Avv_Ag
        '
        Me.lbl_Avv_Ag.BackColor = System.Drawing.Color.White
        Me.lbl_Avv_Ag.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Avv_Ag.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Avv_Ag.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Avv_Ag.Location = New System.Drawing.Point(69, 166)
        Me.lbl_Avv_Ag.Name = "lbl_Avv_Ag"
        Me.lbl_Avv_Ag.Size = New System.Drawing.Size(258, 21)
        Me.lbl_Avv_Ag.TabIndex = 624
        Me.lbl_Avv_Ag.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btn_Esci
        '
        Me.btn_Esci.BackColor = System.Drawing.Color.White
        Me.btn_Esci.Enabled = False
        Me.btn_Esci.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Esci.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Esci.Location = New System.Drawing.Point(333, 164)
        Me.btn_Esci.Name = "btn_Esci"
        Me.btn_Esci.Size = New System.Drawing.Size(52, 23)
        Me.btn_Esci.TabIndex = 623
        Me.btn_Esci.Text = "Esci"
        Me.btn_Esci.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Esci.UseVisualStyleBackColor = False
        '
        'lbl_Tit_Agg
        '
        Me.lbl_Tit_Agg.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Tit_Agg.Font = New System.Drawing.Font("Comic Sans MS", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Tit_Agg.ForeColor = System.Drawing.Color.Red
        Me.lbl_Tit_Agg.Location = New System.Drawing.Point(3, 0)
        Me.lbl_Tit_Agg.Name = "lbl_Tit_Agg"
        Me.lbl_Tit_Agg.Size = New System.Drawing.Size(386, 40)
        Me.lbl_Tit_Agg.TabIndex = 622
        Me.lbl_Tit_Agg.Text = "ALlineamento Anno in corso"
        Me.lbl_Tit_Agg.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Rtb_Agg
        '
        Me.Rtb_Agg.BackColor = System.Drawing.Color.White
        Me.Rtb_Agg.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rtb_Agg.ForeColor = System.Drawing.Color.Blue
        Me.Rtb_Agg.Location = New System.Drawing.Point(6, 35)
        Me.Rtb_Agg.Name = "Rtb_Agg"
        Me.Rtb_Agg.ReadOnly = True
        Me.Rtb_Agg.Size = New System.Drawing.Size(379, 113)
        Me.Rtb_Agg.TabIndex = 625
        Me.Rtb_Agg.Text = ""
        '
        'Tim_Clo
        '
        Me.Tim_Clo.Interval = 1000
        '
        'Prb_Agg
        '
        Me.Prb_Agg.Location = New System.Drawing.Point(6, 150)
        Me.Prb_Agg.Name = "Prb_Agg"
        Me.Prb_Agg.Size = New System.Drawing.Size(377, 6)
        Me.Prb_Agg.TabIndex = 626
        '
        'Lbl_byte
        '
        Me.Lbl_byte.BackColor = System.Drawing.Color.White
        Me.Lbl_byte.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_byte.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_byte.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_byte.Location = New System.Drawing.Point(6, 166)
        Me.Lbl_byte.Name = "Lbl_byte"
        Me.Lbl_byte.Size = New System.Drawing.Size(57, 21)
        Me.Lbl_byte.TabIndex = 627
        Me.Lbl_byte.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Tim_Rit
        '
        Me.Tim_Rit.Interval = 2000
        '
        'Tim_Prb
        '
        Me.Tim_Prb.Interval = 10
        '
        'Tim_Rit_1
        '
        Me.Tim_Rit_1.Interval = 4000
        '
        'Frm_First_Agg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(393, 193)
        Me.Controls.Add(Me.Lbl_byte)
        Me.Controls.Add(Me.Prb_Agg)
        Me.Controls.Add(Me.Rtb_Agg)
        Me.Controls.Add(Me.lbl_Avv_Ag)
        Me.Controls.Add(Me.btn_Esci)
        Me.Controls.Add(Me.lbl_Tit_Agg)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_First_Agg"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Frm_First_Agg"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbl_Avv_Ag As System.Windows.Forms.Label
    Friend WithEvents btn_Esci As System.Windows.Forms.Button
    Friend WithEvents lbl_Tit_Agg As System.Windows.Forms.Label
    Friend WithEvents Rtb_Agg As System.Windows.Forms.RichTextBox
    Friend WithEvents Tim_Clo As System.Windows.Forms.Timer
    Friend WithEvents Prb_Agg As System.Windows.Forms.ProgressBar
    Friend WithEvents Lbl_byte As System.Windows.Forms.Label
    Friend WithEvents Tim_Rit As System.Windows.Forms.Timer
    Friend WithEvents Tim_Prb As System.Windows.Forms.Timer
    Friend WithEvents Tim_Rit_1 As System.Windows.Forms.Timer
End Class
