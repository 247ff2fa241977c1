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
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Main))
        Me.btn_Confirm = New System.Windows.Forms.Button()
        Me.lbl_Avv_2 = New System.Windows.Forms.Label()
        Me.tim_Ok = New System.Windows.Forms.Timer(Me.components)
        Me.prb_Rest = New System.Windows.Forms.ProgressBar()
        Me.lbl_Avv_1 = New System.Windows.Forms.Label()
        Me.tim_End = New System.Windows.Forms.Timer(Me.components)
        Me.lbl_Tit_R = New System.Windows.Forms.Label()
        Me.btn_Restore = New System.Windows.Forms.Button()
        Me.Ofd_Back = New System.Windows.Forms.OpenFileDialog()
        Me.tim_Prb = New System.Windows.Forms.Timer(Me.components)
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.Btn_Selec = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'btn_Confirm
        '
        Me.btn_Confirm.BackColor = System.Drawing.Color.Yellow
        Me.btn_Confirm.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Confirm.Location = New System.Drawing.Point(114, 192)
        Me.btn_Confirm.Name = "btn_Confirm"
        Me.btn_Confirm.Size = New System.Drawing.Size(206, 32)
        Me.btn_Confirm.TabIndex = 20
        Me.btn_Confirm.Text = "Conferma"
        Me.btn_Confirm.UseVisualStyleBackColor = False
        Me.btn_Confirm.Visible = False
        '
        'lbl_Avv_2
        '
        Me.lbl_Avv_2.BackColor = System.Drawing.Color.White
        Me.lbl_Avv_2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Avv_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Avv_2.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Avv_2.Location = New System.Drawing.Point(9, 120)
        Me.lbl_Avv_2.Name = "lbl_Avv_2"
        Me.lbl_Avv_2.Size = New System.Drawing.Size(415, 32)
        Me.lbl_Avv_2.TabIndex = 19
        Me.lbl_Avv_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tim_Ok
        '
        Me.tim_Ok.Interval = 2000
        '
        'prb_Rest
        '
        Me.prb_Rest.Location = New System.Drawing.Point(9, 158)
        Me.prb_Rest.Name = "prb_Rest"
        Me.prb_Rest.Size = New System.Drawing.Size(416, 10)
        Me.prb_Rest.TabIndex = 18
        '
        'lbl_Avv_1
        '
        Me.lbl_Avv_1.BackColor = System.Drawing.Color.White
        Me.lbl_Avv_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Avv_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Avv_1.ForeColor = System.Drawing.Color.Red
        Me.lbl_Avv_1.Location = New System.Drawing.Point(9, 37)
        Me.lbl_Avv_1.Name = "lbl_Avv_1"
        Me.lbl_Avv_1.Size = New System.Drawing.Size(415, 68)
        Me.lbl_Avv_1.TabIndex = 17
        Me.lbl_Avv_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'tim_End
        '
        Me.tim_End.Interval = 300
        '
        'lbl_Tit_R
        '
        Me.lbl_Tit_R.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Tit_R.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Tit_R.ForeColor = System.Drawing.Color.Red
        Me.lbl_Tit_R.Location = New System.Drawing.Point(6, 2)
        Me.lbl_Tit_R.Name = "lbl_Tit_R"
        Me.lbl_Tit_R.Size = New System.Drawing.Size(420, 36)
        Me.lbl_Tit_R.TabIndex = 16
        Me.lbl_Tit_R.Text = "Restore"
        Me.lbl_Tit_R.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btn_Restore
        '
        Me.btn_Restore.BackColor = System.Drawing.Color.White
        Me.btn_Restore.Font = New System.Drawing.Font("Arial Narrow", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Restore.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Restore.Location = New System.Drawing.Point(9, 178)
        Me.btn_Restore.Name = "btn_Restore"
        Me.btn_Restore.Size = New System.Drawing.Size(51, 51)
        Me.btn_Restore.TabIndex = 15
        Me.btn_Restore.Text = "Restore"
        Me.btn_Restore.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Restore.UseVisualStyleBackColor = False
        '
        'tim_Prb
        '
        Me.tim_Prb.Interval = 50
        '
        'btn_Close
        '
        Me.btn_Close.BackColor = System.Drawing.Color.White
        Me.btn_Close.Font = New System.Drawing.Font("Arial Narrow", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Close.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Close.Location = New System.Drawing.Point(375, 178)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(51, 51)
        Me.btn_Close.TabIndex = 14
        Me.btn_Close.Text = "Exit"
        Me.btn_Close.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Close.UseVisualStyleBackColor = False
        '
        'Btn_Selec
        '
        Me.Btn_Selec.BackColor = System.Drawing.Color.White
        Me.Btn_Selec.Font = New System.Drawing.Font("Arial Narrow", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Selec.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Btn_Selec.Location = New System.Drawing.Point(61, 178)
        Me.Btn_Selec.Name = "Btn_Selec"
        Me.Btn_Selec.Size = New System.Drawing.Size(51, 49)
        Me.Btn_Selec.TabIndex = 21
        Me.Btn_Selec.Text = "Scegli"
        Me.Btn_Selec.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Btn_Selec.UseVisualStyleBackColor = False
        Me.Btn_Selec.Visible = False
        '
        'Frm_Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(434, 236)
        Me.Controls.Add(Me.Btn_Selec)
        Me.Controls.Add(Me.btn_Confirm)
        Me.Controls.Add(Me.lbl_Avv_2)
        Me.Controls.Add(Me.prb_Rest)
        Me.Controls.Add(Me.lbl_Avv_1)
        Me.Controls.Add(Me.lbl_Tit_R)
        Me.Controls.Add(Me.btn_Restore)
        Me.Controls.Add(Me.btn_Close)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Restore"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btn_Confirm As System.Windows.Forms.Button
    Friend WithEvents lbl_Avv_2 As System.Windows.Forms.Label
    Friend WithEvents tim_Ok As System.Windows.Forms.Timer
    Friend WithEvents prb_Rest As System.Windows.Forms.ProgressBar
    Friend WithEvents lbl_Avv_1 As System.Windows.Forms.Label
    Friend WithEvents tim_End As System.Windows.Forms.Timer
    Friend WithEvents lbl_Tit_R As System.Windows.Forms.Label
    Friend WithEvents btn_Restore As System.Windows.Forms.Button
    Friend WithEvents Ofd_Back As System.Windows.Forms.OpenFileDialog
    Friend WithEvents tim_Prb As System.Windows.Forms.Timer
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents Btn_Selec As System.Windows.Forms.Button

End Class
