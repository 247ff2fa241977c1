<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Imp_Log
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Imp_Log))
        Me.Pan_Mode = New System.Windows.Forms.Panel()
        Me.Rdb_Cab = New System.Windows.Forms.RadioButton()
        Me.Lbl_Ex_Ti = New System.Windows.Forms.Label()
        Me.Rdb_Tra = New System.Windows.Forms.RadioButton()
        Me.Rdb_Adg = New System.Windows.Forms.RadioButton()
        Me.Lbl_Lg = New System.Windows.Forms.Label()
        Me.Pan_Sc = New System.Windows.Forms.Panel()
        Me.Rdb_Sost = New System.Windows.Forms.RadioButton()
        Me.Rdb_No_S = New System.Windows.Forms.RadioButton()
        Me.lbl_Tit_L = New System.Windows.Forms.Label()
        Me.Lbl_Av2 = New System.Windows.Forms.Label()
        Me.Lbl_Avvi_2 = New System.Windows.Forms.Label()
        Me.btn_Perc = New System.Windows.Forms.Button()
        Me.Btn_End = New System.Windows.Forms.Button()
        Me.btn_Imp = New System.Windows.Forms.Button()
        Me.Tim_Close = New System.Windows.Forms.Timer(Me.components)
        Me.Rtb_Imp = New System.Windows.Forms.RichTextBox()
        Me.Lbl_Avvi = New System.Windows.Forms.Label()
        Me.Ofd_Imp = New System.Windows.Forms.OpenFileDialog()
        Me.Lbl_Log = New System.Windows.Forms.Label()
        Me.Btn_Ok = New System.Windows.Forms.Button()
        Me.Btn_Clear = New System.Windows.Forms.Button()
        Me.Pgb_Stato = New System.Windows.Forms.ProgressBar()
        Me.Btn_Back = New System.Windows.Forms.Button()
        Me.Cms_Empty = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Pan_Mode.SuspendLayout()
        Me.Pan_Sc.SuspendLayout()
        Me.SuspendLayout()
        '
        'Pan_Mode
        '
        Me.Pan_Mode.BackColor = System.Drawing.Color.Transparent
        Me.Pan_Mode.Controls.Add(Me.Rdb_Cab)
        Me.Pan_Mode.Controls.Add(Me.Lbl_Ex_Ti)
        Me.Pan_Mode.Controls.Add(Me.Rdb_Tra)
        Me.Pan_Mode.Controls.Add(Me.Rdb_Adg)
        Me.Pan_Mode.Location = New System.Drawing.Point(2, 34)
        Me.Pan_Mode.Name = "Pan_Mode"
        Me.Pan_Mode.Size = New System.Drawing.Size(126, 97)
        Me.Pan_Mode.TabIndex = 199
        '
        'Rdb_Cab
        '
        Me.Rdb_Cab.AutoSize = True
        Me.Rdb_Cab.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rdb_Cab.Location = New System.Drawing.Point(10, 69)
        Me.Rdb_Cab.Name = "Rdb_Cab"
        Me.Rdb_Cab.Size = New System.Drawing.Size(67, 17)
        Me.Rdb_Cab.TabIndex = 206
        Me.Rdb_Cab.Text = "Cabrillo"
        Me.Rdb_Cab.UseVisualStyleBackColor = True
        '
        'Lbl_Ex_Ti
        '
        Me.Lbl_Ex_Ti.AutoSize = True
        Me.Lbl_Ex_Ti.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Ex_Ti.Location = New System.Drawing.Point(8, 6)
        Me.Lbl_Ex_Ti.Name = "Lbl_Ex_Ti"
        Me.Lbl_Ex_Ti.Size = New System.Drawing.Size(49, 13)
        Me.Lbl_Ex_Ti.TabIndex = 205
        Me.Lbl_Ex_Ti.Text = "Importa"
        '
        'Rdb_Tra
        '
        Me.Rdb_Tra.AutoSize = True
        Me.Rdb_Tra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rdb_Tra.Location = New System.Drawing.Point(11, 46)
        Me.Rdb_Tra.Name = "Rdb_Tra"
        Me.Rdb_Tra.Size = New System.Drawing.Size(102, 17)
        Me.Rdb_Tra.TabIndex = 203
        Me.Rdb_Tra.Text = "Trasferimento"
        Me.Rdb_Tra.UseVisualStyleBackColor = True
        '
        'Rdb_Adg
        '
        Me.Rdb_Adg.AutoSize = True
        Me.Rdb_Adg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rdb_Adg.Location = New System.Drawing.Point(11, 24)
        Me.Rdb_Adg.Name = "Rdb_Adg"
        Me.Rdb_Adg.Size = New System.Drawing.Size(102, 17)
        Me.Rdb_Adg.TabIndex = 201
        Me.Rdb_Adg.Text = "Adif Generico"
        Me.Rdb_Adg.UseVisualStyleBackColor = True
        '
        'Lbl_Lg
        '
        Me.Lbl_Lg.AutoSize = True
        Me.Lbl_Lg.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Lg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Lg.Location = New System.Drawing.Point(218, 183)
        Me.Lbl_Lg.Name = "Lbl_Lg"
        Me.Lbl_Lg.Size = New System.Drawing.Size(68, 13)
        Me.Lbl_Lg.TabIndex = 656
        Me.Lbl_Lg.Text = "Log in Uso"
        '
        'Pan_Sc
        '
        Me.Pan_Sc.BackColor = System.Drawing.Color.Transparent
        Me.Pan_Sc.Controls.Add(Me.Rdb_Sost)
        Me.Pan_Sc.Controls.Add(Me.Rdb_No_S)
        Me.Pan_Sc.Enabled = False
        Me.Pan_Sc.Location = New System.Drawing.Point(2, 131)
        Me.Pan_Sc.Name = "Pan_Sc"
        Me.Pan_Sc.Size = New System.Drawing.Size(126, 55)
        Me.Pan_Sc.TabIndex = 200
        '
        'Rdb_Sost
        '
        Me.Rdb_Sost.AutoSize = True
        Me.Rdb_Sost.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rdb_Sost.Location = New System.Drawing.Point(10, 3)
        Me.Rdb_Sost.Name = "Rdb_Sost"
        Me.Rdb_Sost.Size = New System.Drawing.Size(87, 17)
        Me.Rdb_Sost.TabIndex = 201
        Me.Rdb_Sost.Text = "Sostituisce"
        Me.Rdb_Sost.UseVisualStyleBackColor = True
        '
        'Rdb_No_S
        '
        Me.Rdb_No_S.AutoSize = True
        Me.Rdb_No_S.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rdb_No_S.Location = New System.Drawing.Point(10, 29)
        Me.Rdb_No_S.Name = "Rdb_No_S"
        Me.Rdb_No_S.Size = New System.Drawing.Size(114, 17)
        Me.Rdb_No_S.TabIndex = 202
        Me.Rdb_No_S.Text = "Non Sostituisce"
        Me.Rdb_No_S.UseVisualStyleBackColor = True
        '
        'lbl_Tit_L
        '
        Me.lbl_Tit_L.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Tit_L.Font = New System.Drawing.Font("Comic Sans MS", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Tit_L.ForeColor = System.Drawing.Color.Red
        Me.lbl_Tit_L.Location = New System.Drawing.Point(4, -3)
        Me.lbl_Tit_L.Name = "lbl_Tit_L"
        Me.lbl_Tit_L.Size = New System.Drawing.Size(506, 34)
        Me.lbl_Tit_L.TabIndex = 201
        Me.lbl_Tit_L.Text = "Importa Log"
        Me.lbl_Tit_L.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Lbl_Av2
        '
        Me.Lbl_Av2.AutoSize = True
        Me.Lbl_Av2.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Av2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Av2.Location = New System.Drawing.Point(205, 229)
        Me.Lbl_Av2.Name = "Lbl_Av2"
        Me.Lbl_Av2.Size = New System.Drawing.Size(81, 13)
        Me.Lbl_Av2.TabIndex = 653
        Me.Lbl_Av2.Text = "Percorso File"
        '
        'Lbl_Avvi_2
        '
        Me.Lbl_Avvi_2.BackColor = System.Drawing.Color.White
        Me.Lbl_Avvi_2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Avvi_2.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Avvi_2.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Avvi_2.Location = New System.Drawing.Point(9, 245)
        Me.Lbl_Avvi_2.Name = "Lbl_Avvi_2"
        Me.Lbl_Avvi_2.Size = New System.Drawing.Size(488, 23)
        Me.Lbl_Avvi_2.TabIndex = 652
        Me.Lbl_Avvi_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btn_Perc
        '
        Me.btn_Perc.BackColor = System.Drawing.Color.White
        Me.btn_Perc.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Perc.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Perc.Location = New System.Drawing.Point(62, 277)
        Me.btn_Perc.Name = "btn_Perc"
        Me.btn_Perc.Size = New System.Drawing.Size(52, 51)
        Me.btn_Perc.TabIndex = 651
        Me.btn_Perc.Text = "Cerca"
        Me.btn_Perc.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Perc.UseVisualStyleBackColor = False
        '
        'Btn_End
        '
        Me.Btn_End.BackColor = System.Drawing.Color.White
        Me.Btn_End.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Btn_End.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_End.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Btn_End.Location = New System.Drawing.Point(451, 277)
        Me.Btn_End.Name = "Btn_End"
        Me.Btn_End.Size = New System.Drawing.Size(52, 51)
        Me.Btn_End.TabIndex = 649
        Me.Btn_End.Text = "Exit"
        Me.Btn_End.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Btn_End.UseVisualStyleBackColor = False
        '
        'btn_Imp
        '
        Me.btn_Imp.BackColor = System.Drawing.Color.White
        Me.btn_Imp.Enabled = False
        Me.btn_Imp.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Imp.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Imp.Location = New System.Drawing.Point(7, 277)
        Me.btn_Imp.Name = "btn_Imp"
        Me.btn_Imp.Size = New System.Drawing.Size(52, 51)
        Me.btn_Imp.TabIndex = 650
        Me.btn_Imp.Text = "Importa"
        Me.btn_Imp.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Imp.UseVisualStyleBackColor = False
        '
        'Tim_Close
        '
        '
        'Rtb_Imp
        '
        Me.Rtb_Imp.BackColor = System.Drawing.Color.White
        Me.Rtb_Imp.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rtb_Imp.ForeColor = System.Drawing.Color.Blue
        Me.Rtb_Imp.Location = New System.Drawing.Point(136, 37)
        Me.Rtb_Imp.Name = "Rtb_Imp"
        Me.Rtb_Imp.ReadOnly = True
        Me.Rtb_Imp.Size = New System.Drawing.Size(367, 94)
        Me.Rtb_Imp.TabIndex = 654
        Me.Rtb_Imp.Text = ""
        '
        'Lbl_Avvi
        '
        Me.Lbl_Avvi.BackColor = System.Drawing.Color.White
        Me.Lbl_Avvi.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Avvi.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Avvi.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Avvi.Location = New System.Drawing.Point(136, 143)
        Me.Lbl_Avvi.Name = "Lbl_Avvi"
        Me.Lbl_Avvi.Size = New System.Drawing.Size(367, 32)
        Me.Lbl_Avvi.TabIndex = 655
        Me.Lbl_Avvi.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Ofd_Imp
        '
        '
        'Lbl_Log
        '
        Me.Lbl_Log.BackColor = System.Drawing.Color.White
        Me.Lbl_Log.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_Log.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Log.ForeColor = System.Drawing.Color.Red
        Me.Lbl_Log.Location = New System.Drawing.Point(9, 200)
        Me.Lbl_Log.Name = "Lbl_Log"
        Me.Lbl_Log.Size = New System.Drawing.Size(488, 23)
        Me.Lbl_Log.TabIndex = 657
        Me.Lbl_Log.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Btn_Ok
        '
        Me.Btn_Ok.BackColor = System.Drawing.Color.Lime
        Me.Btn_Ok.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Ok.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Btn_Ok.Location = New System.Drawing.Point(7, 277)
        Me.Btn_Ok.Name = "Btn_Ok"
        Me.Btn_Ok.Size = New System.Drawing.Size(52, 51)
        Me.Btn_Ok.TabIndex = 658
        Me.Btn_Ok.Text = "OK"
        Me.Btn_Ok.UseVisualStyleBackColor = False
        Me.Btn_Ok.Visible = False
        '
        'Btn_Clear
        '
        Me.Btn_Clear.BackColor = System.Drawing.Color.White
        Me.Btn_Clear.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Clear.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Btn_Clear.Location = New System.Drawing.Point(394, 277)
        Me.Btn_Clear.Name = "Btn_Clear"
        Me.Btn_Clear.Size = New System.Drawing.Size(52, 51)
        Me.Btn_Clear.TabIndex = 659
        Me.Btn_Clear.Text = "Pulisce"
        Me.Btn_Clear.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Btn_Clear.UseVisualStyleBackColor = False
        '
        'Pgb_Stato
        '
        Me.Pgb_Stato.Location = New System.Drawing.Point(136, 133)
        Me.Pgb_Stato.Name = "Pgb_Stato"
        Me.Pgb_Stato.Size = New System.Drawing.Size(366, 5)
        Me.Pgb_Stato.TabIndex = 660
        '
        'Btn_Back
        '
        Me.Btn_Back.BackColor = System.Drawing.Color.White
        Me.Btn_Back.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Back.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Btn_Back.Location = New System.Drawing.Point(221, 277)
        Me.Btn_Back.Name = "Btn_Back"
        Me.Btn_Back.Size = New System.Drawing.Size(52, 51)
        Me.Btn_Back.TabIndex = 661
        Me.Btn_Back.Text = "Backup"
        Me.Btn_Back.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Btn_Back.UseVisualStyleBackColor = False
        '
        'Cms_Empty
        '
        Me.Cms_Empty.Name = "Cms_Empty"
        Me.Cms_Empty.Size = New System.Drawing.Size(61, 4)
        '
        'Frm_Imp_Log
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(509, 334)
        Me.ContextMenuStrip = Me.Cms_Empty
        Me.Controls.Add(Me.Btn_Back)
        Me.Controls.Add(Me.Pgb_Stato)
        Me.Controls.Add(Me.Lbl_Lg)
        Me.Controls.Add(Me.Lbl_Log)
        Me.Controls.Add(Me.Lbl_Avvi)
        Me.Controls.Add(Me.Rtb_Imp)
        Me.Controls.Add(Me.Lbl_Av2)
        Me.Controls.Add(Me.Lbl_Avvi_2)
        Me.Controls.Add(Me.btn_Perc)
        Me.Controls.Add(Me.Btn_End)
        Me.Controls.Add(Me.lbl_Tit_L)
        Me.Controls.Add(Me.Pan_Sc)
        Me.Controls.Add(Me.Pan_Mode)
        Me.Controls.Add(Me.Btn_Ok)
        Me.Controls.Add(Me.btn_Imp)
        Me.Controls.Add(Me.Btn_Clear)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "Frm_Imp_Log"
        Me.Text = "Importa Log"
        Me.TopMost = True
        Me.Pan_Mode.ResumeLayout(False)
        Me.Pan_Mode.PerformLayout()
        Me.Pan_Sc.ResumeLayout(False)
        Me.Pan_Sc.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Pan_Mode As System.Windows.Forms.Panel
    Friend WithEvents Lbl_Ex_Ti As System.Windows.Forms.Label
    Friend WithEvents Rdb_Tra As System.Windows.Forms.RadioButton
    Friend WithEvents Rdb_Adg As System.Windows.Forms.RadioButton
    Friend WithEvents Pan_Sc As System.Windows.Forms.Panel
    Friend WithEvents Rdb_Sost As System.Windows.Forms.RadioButton
    Friend WithEvents Rdb_No_S As System.Windows.Forms.RadioButton
    Friend WithEvents lbl_Tit_L As System.Windows.Forms.Label
    Friend WithEvents Lbl_Av2 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Avvi_2 As System.Windows.Forms.Label
    Friend WithEvents btn_Perc As System.Windows.Forms.Button
    Friend WithEvents Btn_End As System.Windows.Forms.Button
    Friend WithEvents btn_Imp As System.Windows.Forms.Button
    Friend WithEvents Tim_Close As System.Windows.Forms.Timer
    Friend WithEvents Rtb_Imp As System.Windows.Forms.RichTextBox
    Friend WithEvents Lbl_Avvi As System.Windows.Forms.Label
    Friend WithEvents Lbl_Lg As System.Windows.Forms.Label
    Friend WithEvents Ofd_Imp As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Lbl_Log As System.Windows.Forms.Label
    Friend WithEvents Btn_Ok As System.Windows.Forms.Button
    Friend WithEvents Btn_Clear As System.Windows.Forms.Button
    Friend WithEvents Pgb_Stato As System.Windows.Forms.ProgressBar
    Friend WithEvents Btn_Back As System.Windows.Forms.Button
    Friend WithEvents Rdb_Cab As System.Windows.Forms.RadioButton
    Friend WithEvents Cms_Empty As System.Windows.Forms.ContextMenuStrip
End Class
