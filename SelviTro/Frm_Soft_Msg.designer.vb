<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Soft_Msg
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Soft_Msg))
        Me.Lbl_Clos = New System.Windows.Forms.Label()
        Me.lbl_Tit_Ag = New System.Windows.Forms.Label()
        Me.tim_Close = New System.Windows.Forms.Timer(Me.components)
        Me.Btn_Esci = New System.Windows.Forms.Button()
        Me.Rtb_Avvis = New System.Windows.Forms.RichTextBox()
        Me.SuspendLayout()
        '
        'Lbl_Clos
        '
        Me.Lbl_Clos.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Clos.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Clos.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Clos.Location = New System.Drawing.Point(9, 125)
        Me.Lbl_Clos.Name = "Lbl_Clos"
        Me.Lbl_Clos.Size = New System.Drawing.Size(232, 18)
        Me.Lbl_Clos.TabIndex = 638
        Me.Lbl_Clos.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_Tit_Ag
        '
        Me.lbl_Tit_Ag.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Tit_Ag.Font = New System.Drawing.Font("Comic Sans MS", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Tit_Ag.ForeColor = System.Drawing.Color.Red
        Me.lbl_Tit_Ag.Location = New System.Drawing.Point(12, 0)
        Me.lbl_Tit_Ag.Name = "lbl_Tit_Ag"
        Me.lbl_Tit_Ag.Size = New System.Drawing.Size(296, 30)
        Me.lbl_Tit_Ag.TabIndex = 637
        Me.lbl_Tit_Ag.Text = "Versione"
        Me.lbl_Tit_Ag.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'tim_Close
        '
        Me.tim_Close.Interval = 1000
        '
        'Btn_Esci
        '
        Me.Btn_Esci.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Esci.Location = New System.Drawing.Point(247, 125)
        Me.Btn_Esci.Name = "Btn_Esci"
        Me.Btn_Esci.Size = New System.Drawing.Size(61, 23)
        Me.Btn_Esci.TabIndex = 634
        Me.Btn_Esci.Text = "Esci"
        Me.Btn_Esci.UseVisualStyleBackColor = True
        '
        'Rtb_Avvis
        '
        Me.Rtb_Avvis.BackColor = System.Drawing.Color.White
        Me.Rtb_Avvis.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rtb_Avvis.ForeColor = System.Drawing.Color.Blue
        Me.Rtb_Avvis.Location = New System.Drawing.Point(9, 29)
        Me.Rtb_Avvis.Name = "Rtb_Avvis"
        Me.Rtb_Avvis.ReadOnly = True
        Me.Rtb_Avvis.Size = New System.Drawing.Size(299, 90)
        Me.Rtb_Avvis.TabIndex = 635
        Me.Rtb_Avvis.Text = ""
        '
        'Frm_Soft_Msg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(318, 151)
        Me.Controls.Add(Me.Lbl_Clos)
        Me.Controls.Add(Me.lbl_Tit_Ag)
        Me.Controls.Add(Me.Btn_Esci)
        Me.Controls.Add(Me.Rtb_Avvis)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_Soft_Msg"
        Me.Text = "Frm_Soft_Msg"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Lbl_Clos As System.Windows.Forms.Label
    Friend WithEvents lbl_Tit_Ag As System.Windows.Forms.Label
    Friend WithEvents tim_Close As System.Windows.Forms.Timer
    Friend WithEvents Btn_Esci As System.Windows.Forms.Button
    Friend WithEvents Rtb_Avvis As System.Windows.Forms.RichTextBox
End Class
