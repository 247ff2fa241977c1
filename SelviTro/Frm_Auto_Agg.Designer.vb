<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Auto_Agg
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
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Auto_Agg))
        Me.Rtb_Avvis = New System.Windows.Forms.RichTextBox()
        Me.Rtb_Aggio = New System.Windows.Forms.RichTextBox()
        Me.Btn_Esegui = New System.Windows.Forms.Button()
        Me.Btn_Esci = New System.Windows.Forms.Button()
        Me.Prb_Agg = New System.Windows.Forms.ProgressBar()
        Me.lbl_Tit_Ag = New System.Windows.Forms.Label()
        Me.tim_Rit1 = New System.Windows.Forms.Timer(Me.components)
        Me.tim_Close = New System.Windows.Forms.Timer(Me.components)
        Me.Lbl_Clos = New System.Windows.Forms.Label()
        Me.Tim_Stop = New System.Windows.Forms.Timer(Me.components)
        Me.Cms_Empty = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SuspendLayout()
        '
        'Rtb_Avvis
        '
        Me.Rtb_Avvis.BackColor = System.Drawing.Color.White
        Me.Rtb_Avvis.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rtb_Avvis.ForeColor = System.Drawing.Color.Blue
        Me.Rtb_Avvis.Location = New System.Drawing.Point(5, 29)
        Me.Rtb_Avvis.Name = "Rtb_Avvis"
        Me.Rtb_Avvis.ReadOnly = True
        Me.Rtb_Avvis.Size = New System.Drawing.Size(331, 60)
        Me.Rtb_Avvis.TabIndex = 3
        Me.Rtb_Avvis.Text = ""
        '
        'Rtb_Aggio
        '
        Me.Rtb_Aggio.BackColor = System.Drawing.Color.White
        Me.Rtb_Aggio.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rtb_Aggio.ForeColor = System.Drawing.Color.Blue
        Me.Rtb_Aggio.Location = New System.Drawing.Point(5, 91)
        Me.Rtb_Aggio.Name = "Rtb_Aggio"
        Me.Rtb_Aggio.ReadOnly = True
        Me.Rtb_Aggio.Size = New System.Drawing.Size(331, 50)
        Me.Rtb_Aggio.TabIndex = 4
        Me.Rtb_Aggio.Text = ""
        '
        'Btn_Esegui
        '
        Me.Btn_Esegui.Enabled = False
        Me.Btn_Esegui.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Esegui.Location = New System.Drawing.Point(5, 157)
        Me.Btn_Esegui.Name = "Btn_Esegui"
        Me.Btn_Esegui.Size = New System.Drawing.Size(66, 23)
        Me.Btn_Esegui.TabIndex = 1
        Me.Btn_Esegui.Text = "Esegui"
        Me.Btn_Esegui.UseVisualStyleBackColor = True
        '
        'Btn_Esci
        '
        Me.Btn_Esci.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Esci.Location = New System.Drawing.Point(270, 157)
        Me.Btn_Esci.Name = "Btn_Esci"
        Me.Btn_Esci.Size = New System.Drawing.Size(61, 23)
        Me.Btn_Esci.TabIndex = 2
        Me.Btn_Esci.Text = "Esci"
        Me.Btn_Esci.UseVisualStyleBackColor = True
        '
        'Prb_Agg
        '
        Me.Prb_Agg.Location = New System.Drawing.Point(5, 140)
        Me.Prb_Agg.Name = "Prb_Agg"
        Me.Prb_Agg.Size = New System.Drawing.Size(331, 8)
        Me.Prb_Agg.TabIndex = 4
        '
        'lbl_Tit_Ag
        '
        Me.lbl_Tit_Ag.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Tit_Ag.Font = New System.Drawing.Font("Comic Sans MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Tit_Ag.ForeColor = System.Drawing.Color.Red
        Me.lbl_Tit_Ag.Location = New System.Drawing.Point(8, -4)
        Me.lbl_Tit_Ag.Name = "lbl_Tit_Ag"
        Me.lbl_Tit_Ag.Size = New System.Drawing.Size(328, 25)
        Me.lbl_Tit_Ag.TabIndex = 624
        Me.lbl_Tit_Ag.Text = "Aggiornamenti"
        Me.lbl_Tit_Ag.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'tim_Rit1
        '
        Me.tim_Rit1.Interval = 1000
        '
        'tim_Close
        '
        Me.tim_Close.Interval = 1000
        '
        'Lbl_Clos
        '
        Me.Lbl_Clos.BackColor = System.Drawing.Color.White
        Me.Lbl_Clos.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Clos.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Clos.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Clos.Location = New System.Drawing.Point(77, 158)
        Me.Lbl_Clos.Name = "Lbl_Clos"
        Me.Lbl_Clos.Size = New System.Drawing.Size(187, 18)
        Me.Lbl_Clos.TabIndex = 625
        Me.Lbl_Clos.Text = "Label1"
        Me.Lbl_Clos.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Lbl_Clos.Visible = False
        '
        'Tim_Stop
        '
        Me.Tim_Stop.Enabled = True
        Me.Tim_Stop.Interval = 30000
        '
        'Cms_Empty
        '
        Me.Cms_Empty.Name = "Cms_Empty"
        Me.Cms_Empty.Size = New System.Drawing.Size(61, 4)
        '
        'Frm_Auto_Agg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(343, 185)
        Me.ContextMenuStrip = Me.Cms_Empty
        Me.Controls.Add(Me.Lbl_Clos)
        Me.Controls.Add(Me.lbl_Tit_Ag)
        Me.Controls.Add(Me.Prb_Agg)
        Me.Controls.Add(Me.Btn_Esci)
        Me.Controls.Add(Me.Btn_Esegui)
        Me.Controls.Add(Me.Rtb_Aggio)
        Me.Controls.Add(Me.Rtb_Avvis)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_Auto_Agg"
        Me.Text = "Aggiornamenti"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Rtb_Avvis As System.Windows.Forms.RichTextBox
    Friend WithEvents Rtb_Aggio As System.Windows.Forms.RichTextBox
    Friend WithEvents Btn_Esegui As System.Windows.Forms.Button
    Friend WithEvents Btn_Esci As System.Windows.Forms.Button
    Friend WithEvents Prb_Agg As System.Windows.Forms.ProgressBar
    Friend WithEvents lbl_Tit_Ag As System.Windows.Forms.Label
    Friend WithEvents tim_Rit1 As System.Windows.Forms.Timer
    Friend WithEvents tim_Close As System.Windows.Forms.Timer
    Friend WithEvents Lbl_Clos As System.Windows.Forms.Label
    Friend WithEvents Tim_Stop As System.Windows.Forms.Timer
    Friend WithEvents Cms_Empty As System.Windows.Forms.ContextMenuStrip
End Class
