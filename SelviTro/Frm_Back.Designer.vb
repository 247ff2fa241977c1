<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Back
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Back))
        Me.btn_Esci = New System.Windows.Forms.Button()
        Me.btn_Crea_B = New System.Windows.Forms.Button()
        Me.Lbl_Perc = New System.Windows.Forms.Label()
        Me.Fdb_Back = New System.Windows.Forms.FolderBrowserDialog()
        Me.lbl_Tit_B = New System.Windows.Forms.Label()
        Me.Rtb_Back = New System.Windows.Forms.RichTextBox()
        Me.Tim_Rit = New System.Windows.Forms.Timer(Me.components)
        Me.Tim_Cl = New System.Windows.Forms.Timer(Me.components)
        Me.Tim_Prg = New System.Windows.Forms.Timer(Me.components)
        Me.Prb_Back = New System.Windows.Forms.ProgressBar()
        Me.Btn_Ch = New System.Windows.Forms.Button()
        Me.Lbl_Pe = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'btn_Esci
        '
        Me.btn_Esci.BackColor = System.Drawing.Color.White
        Me.btn_Esci.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Esci.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Esci.Location = New System.Drawing.Point(330, 156)
        Me.btn_Esci.Name = "btn_Esci"
        Me.btn_Esci.Size = New System.Drawing.Size(52, 52)
        Me.btn_Esci.TabIndex = 619
        Me.btn_Esci.Text = "Esci"
        Me.btn_Esci.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Esci.UseVisualStyleBackColor = False
        '
        'btn_Crea_B
        '
        Me.btn_Crea_B.BackColor = System.Drawing.Color.White
        Me.btn_Crea_B.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Crea_B.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Crea_B.Location = New System.Drawing.Point(12, 157)
        Me.btn_Crea_B.Name = "btn_Crea_B"
        Me.btn_Crea_B.Size = New System.Drawing.Size(52, 52)
        Me.btn_Crea_B.TabIndex = 618
        Me.btn_Crea_B.Text = "Backup"
        Me.btn_Crea_B.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Crea_B.UseVisualStyleBackColor = False
        '
        'Lbl_Perc
        '
        Me.Lbl_Perc.BackColor = System.Drawing.Color.White
        Me.Lbl_Perc.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Perc.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Perc.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Perc.Location = New System.Drawing.Point(70, 171)
        Me.Lbl_Perc.Name = "Lbl_Perc"
        Me.Lbl_Perc.Size = New System.Drawing.Size(198, 35)
        Me.Lbl_Perc.TabIndex = 621
        Me.Lbl_Perc.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_Tit_B
        '
        Me.lbl_Tit_B.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Tit_B.Font = New System.Drawing.Font("Comic Sans MS", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Tit_B.ForeColor = System.Drawing.Color.Red
        Me.lbl_Tit_B.Location = New System.Drawing.Point(12, 2)
        Me.lbl_Tit_B.Name = "lbl_Tit_B"
        Me.lbl_Tit_B.Size = New System.Drawing.Size(357, 40)
        Me.lbl_Tit_B.TabIndex = 623
        Me.lbl_Tit_B.Text = "Backup"
        Me.lbl_Tit_B.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Rtb_Back
        '
        Me.Rtb_Back.Font = New System.Drawing.Font("Arial Narrow", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rtb_Back.ForeColor = System.Drawing.Color.Blue
        Me.Rtb_Back.Location = New System.Drawing.Point(12, 45)
        Me.Rtb_Back.Name = "Rtb_Back"
        Me.Rtb_Back.Size = New System.Drawing.Size(370, 93)
        Me.Rtb_Back.TabIndex = 624
        Me.Rtb_Back.Text = ""
        '
        'Tim_Rit
        '
        Me.Tim_Rit.Interval = 2000
        '
        'Tim_Cl
        '
        Me.Tim_Cl.Interval = 1000
        '
        'Tim_Prg
        '
        Me.Tim_Prg.Interval = 50
        '
        'Prb_Back
        '
        Me.Prb_Back.Location = New System.Drawing.Point(12, 140)
        Me.Prb_Back.Name = "Prb_Back"
        Me.Prb_Back.Size = New System.Drawing.Size(370, 10)
        Me.Prb_Back.TabIndex = 625
        '
        'Btn_Ch
        '
        Me.Btn_Ch.BackColor = System.Drawing.Color.White
        Me.Btn_Ch.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Btn_Ch.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Btn_Ch.Location = New System.Drawing.Point(274, 156)
        Me.Btn_Ch.Name = "Btn_Ch"
        Me.Btn_Ch.Size = New System.Drawing.Size(52, 52)
        Me.Btn_Ch.TabIndex = 626
        Me.Btn_Ch.Text = "Cambia"
        Me.Btn_Ch.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Btn_Ch.UseVisualStyleBackColor = False
        '
        'Lbl_Pe
        '
        Me.Lbl_Pe.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Pe.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Pe.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Pe.Location = New System.Drawing.Point(70, 153)
        Me.Lbl_Pe.Name = "Lbl_Pe"
        Me.Lbl_Pe.Size = New System.Drawing.Size(192, 18)
        Me.Lbl_Pe.TabIndex = 627
        Me.Lbl_Pe.Text = "Label1"
        Me.Lbl_Pe.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Frm_Back
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(393, 215)
        Me.Controls.Add(Me.Lbl_Pe)
        Me.Controls.Add(Me.Btn_Ch)
        Me.Controls.Add(Me.Prb_Back)
        Me.Controls.Add(Me.Rtb_Back)
        Me.Controls.Add(Me.Lbl_Perc)
        Me.Controls.Add(Me.btn_Esci)
        Me.Controls.Add(Me.btn_Crea_B)
        Me.Controls.Add(Me.lbl_Tit_B)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_Back"
        Me.Text = "Backup"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btn_Esci As System.Windows.Forms.Button
    Friend WithEvents btn_Crea_B As System.Windows.Forms.Button
    Friend WithEvents Lbl_Perc As System.Windows.Forms.Label
    Friend WithEvents Fdb_Back As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents lbl_Tit_B As System.Windows.Forms.Label
    Friend WithEvents Rtb_Back As System.Windows.Forms.RichTextBox
    Friend WithEvents Tim_Rit As System.Windows.Forms.Timer
    Friend WithEvents Tim_Cl As System.Windows.Forms.Timer
    Friend WithEvents Tim_Prg As System.Windows.Forms.Timer
    Friend WithEvents Prb_Back As System.Windows.Forms.ProgressBar
    Friend WithEvents Btn_Ch As System.Windows.Forms.Button
    Friend WithEvents Lbl_Pe As System.Windows.Forms.Label
End Class
