<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Ins_Log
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
        Me.btn_Clea = New System.Windows.Forms.Button()
        Me.btn_fine = New System.Windows.Forms.Button()
        Me.btn_Sav = New System.Windows.Forms.Button()
        Me.lbl_Titolo = New System.Windows.Forms.Label()
        Me.lbl_Avvx = New System.Windows.Forms.Label()
        Me.lbl_Tit_Coun = New System.Windows.Forms.Label()
        Me.lbl_Oy = New System.Windows.Forms.Label()
        Me.lbl_Ope = New System.Windows.Forms.Label()
        Me.txt_FM = New System.Windows.Forms.TextBox()
        Me.txt_Oper = New System.Windows.Forms.TextBox()
        Me.txt_Qth = New System.Windows.Forms.TextBox()
        Me.lbl_Qth = New System.Windows.Forms.Label()
        Me.lbl_Cal = New System.Windows.Forms.Label()
        Me.Txt_Call = New System.Windows.Forms.TextBox()
        Me.Cmb_Country = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Txt_Locat = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Txt_Flag = New System.Windows.Forms.TextBox()
        Me.Pic_Flag_Qso = New System.Windows.Forms.PictureBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Txt_Pre = New System.Windows.Forms.TextBox()
        Me.Lbl_St = New System.Windows.Forms.Label()
        Me.Txt_State = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Txt_Ema = New System.Windows.Forms.TextBox()
        Me.Dgv_Ope = New System.Windows.Forms.DataGridView()
        Me.Tim_Rit = New System.Windows.Forms.Timer(Me.components)
        CType(Me.Pic_Flag_Qso, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dgv_Ope, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn_Clea
        '
        Me.btn_Clea.BackColor = System.Drawing.Color.White
        Me.btn_Clea.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Clea.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Clea.Location = New System.Drawing.Point(571, 215)
        Me.btn_Clea.Name = "btn_Clea"
        Me.btn_Clea.Size = New System.Drawing.Size(51, 51)
        Me.btn_Clea.TabIndex = 7
        Me.btn_Clea.Text = "Pulisci"
        Me.btn_Clea.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Clea.UseVisualStyleBackColor = False
        '
        'btn_fine
        '
        Me.btn_fine.BackColor = System.Drawing.Color.White
        Me.btn_fine.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_fine.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_fine.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_fine.Location = New System.Drawing.Point(637, 215)
        Me.btn_fine.Name = "btn_fine"
        Me.btn_fine.Size = New System.Drawing.Size(51, 51)
        Me.btn_fine.TabIndex = 8
        Me.btn_fine.Text = "Exit"
        Me.btn_fine.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_fine.UseVisualStyleBackColor = False
        '
        'btn_Sav
        '
        Me.btn_Sav.BackColor = System.Drawing.Color.White
        Me.btn_Sav.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Sav.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Sav.Location = New System.Drawing.Point(509, 215)
        Me.btn_Sav.Name = "btn_Sav"
        Me.btn_Sav.Size = New System.Drawing.Size(51, 51)
        Me.btn_Sav.TabIndex = 6
        Me.btn_Sav.Text = "Salva"
        Me.btn_Sav.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Sav.UseVisualStyleBackColor = False
        '
        'lbl_Titolo
        '
        Me.lbl_Titolo.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Titolo.Font = New System.Drawing.Font("Comic Sans MS", 20.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Titolo.ForeColor = System.Drawing.Color.Red
        Me.lbl_Titolo.Location = New System.Drawing.Point(12, 2)
        Me.lbl_Titolo.Name = "lbl_Titolo"
        Me.lbl_Titolo.Size = New System.Drawing.Size(676, 42)
        Me.lbl_Titolo.TabIndex = 197
        Me.lbl_Titolo.Text = "Inserimento"
        Me.lbl_Titolo.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_Avvx
        '
        Me.lbl_Avvx.BackColor = System.Drawing.Color.White
        Me.lbl_Avvx.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Avvx.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Avvx.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Avvx.Location = New System.Drawing.Point(12, 44)
        Me.lbl_Avvx.Name = "lbl_Avvx"
        Me.lbl_Avvx.Size = New System.Drawing.Size(676, 42)
        Me.lbl_Avvx.TabIndex = 198
        Me.lbl_Avvx.Text = "Avvisi"
        Me.lbl_Avvx.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_Tit_Coun
        '
        Me.lbl_Tit_Coun.AutoSize = True
        Me.lbl_Tit_Coun.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Tit_Coun.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Tit_Coun.Location = New System.Drawing.Point(423, 91)
        Me.lbl_Tit_Coun.Name = "lbl_Tit_Coun"
        Me.lbl_Tit_Coun.Size = New System.Drawing.Size(51, 14)
        Me.lbl_Tit_Coun.TabIndex = 229
        Me.lbl_Tit_Coun.Text = "Country"
        '
        'lbl_Oy
        '
        Me.lbl_Oy.AutoSize = True
        Me.lbl_Oy.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Oy.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Oy.Location = New System.Drawing.Point(312, 91)
        Me.lbl_Oy.Name = "lbl_Oy"
        Me.lbl_Oy.Size = New System.Drawing.Size(25, 14)
        Me.lbl_Oy.TabIndex = 225
        Me.lbl_Oy.Text = "O Y"
        '
        'lbl_Ope
        '
        Me.lbl_Ope.AutoSize = True
        Me.lbl_Ope.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Ope.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Ope.Location = New System.Drawing.Point(181, 89)
        Me.lbl_Ope.Name = "lbl_Ope"
        Me.lbl_Ope.Size = New System.Drawing.Size(63, 14)
        Me.lbl_Ope.TabIndex = 224
        Me.lbl_Ope.Text = "Operatore"
        '
        'txt_FM
        '
        Me.txt_FM.BackColor = System.Drawing.Color.White
        Me.txt_FM.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_FM.ForeColor = System.Drawing.Color.Blue
        Me.txt_FM.Location = New System.Drawing.Point(307, 105)
        Me.txt_FM.Name = "txt_FM"
        Me.txt_FM.Size = New System.Drawing.Size(37, 22)
        Me.txt_FM.TabIndex = 2
        Me.txt_FM.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_Oper
        '
        Me.txt_Oper.BackColor = System.Drawing.Color.White
        Me.txt_Oper.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Oper.ForeColor = System.Drawing.Color.Blue
        Me.txt_Oper.Location = New System.Drawing.Point(113, 104)
        Me.txt_Oper.Name = "txt_Oper"
        Me.txt_Oper.Size = New System.Drawing.Size(187, 22)
        Me.txt_Oper.TabIndex = 1
        Me.txt_Oper.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_Qth
        '
        Me.txt_Qth.BackColor = System.Drawing.Color.White
        Me.txt_Qth.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Qth.ForeColor = System.Drawing.Color.Blue
        Me.txt_Qth.Location = New System.Drawing.Point(12, 145)
        Me.txt_Qth.Name = "txt_Qth"
        Me.txt_Qth.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.txt_Qth.Size = New System.Drawing.Size(676, 22)
        Me.txt_Qth.TabIndex = 4
        Me.txt_Qth.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbl_Qth
        '
        Me.lbl_Qth.AutoSize = True
        Me.lbl_Qth.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Qth.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Qth.Location = New System.Drawing.Point(310, 129)
        Me.lbl_Qth.Name = "lbl_Qth"
        Me.lbl_Qth.Size = New System.Drawing.Size(26, 14)
        Me.lbl_Qth.TabIndex = 226
        Me.lbl_Qth.Text = "Qth"
        '
        'lbl_Cal
        '
        Me.lbl_Cal.AutoSize = True
        Me.lbl_Cal.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Cal.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lbl_Cal.ForeColor = System.Drawing.Color.Black
        Me.lbl_Cal.Location = New System.Drawing.Point(40, 91)
        Me.lbl_Cal.Name = "lbl_Cal"
        Me.lbl_Cal.Size = New System.Drawing.Size(27, 14)
        Me.lbl_Cal.TabIndex = 563
        Me.lbl_Cal.Text = "Call"
        Me.lbl_Cal.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Txt_Call
        '
        Me.Txt_Call.BackColor = System.Drawing.Color.White
        Me.Txt_Call.Enabled = False
        Me.Txt_Call.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Call.ForeColor = System.Drawing.Color.Blue
        Me.Txt_Call.Location = New System.Drawing.Point(12, 104)
        Me.Txt_Call.Name = "Txt_Call"
        Me.Txt_Call.ReadOnly = True
        Me.Txt_Call.Size = New System.Drawing.Size(95, 22)
        Me.Txt_Call.TabIndex = 0
        Me.Txt_Call.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Cmb_Country
        '
        Me.Cmb_Country.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmb_Country.ForeColor = System.Drawing.Color.Blue
        Me.Cmb_Country.FormattingEnabled = True
        Me.Cmb_Country.Location = New System.Drawing.Point(350, 105)
        Me.Cmb_Country.Name = "Cmb_Country"
        Me.Cmb_Country.Size = New System.Drawing.Size(222, 24)
        Me.Cmb_Country.TabIndex = 592
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(51, 168)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(49, 14)
        Me.Label1.TabIndex = 594
        Me.Label1.Text = "Locator"
        '
        'Txt_Locat
        '
        Me.Txt_Locat.BackColor = System.Drawing.Color.White
        Me.Txt_Locat.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Locat.ForeColor = System.Drawing.Color.Blue
        Me.Txt_Locat.Location = New System.Drawing.Point(12, 185)
        Me.Txt_Locat.Name = "Txt_Locat"
        Me.Txt_Locat.Size = New System.Drawing.Size(124, 22)
        Me.Txt_Locat.TabIndex = 5
        Me.Txt_Locat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(589, 88)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(29, 14)
        Me.Label2.TabIndex = 596
        Me.Label2.Text = "Flag"
        '
        'Txt_Flag
        '
        Me.Txt_Flag.BackColor = System.Drawing.Color.White
        Me.Txt_Flag.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Flag.ForeColor = System.Drawing.Color.Blue
        Me.Txt_Flag.Location = New System.Drawing.Point(578, 107)
        Me.Txt_Flag.Name = "Txt_Flag"
        Me.Txt_Flag.ReadOnly = True
        Me.Txt_Flag.Size = New System.Drawing.Size(52, 22)
        Me.Txt_Flag.TabIndex = 595
        Me.Txt_Flag.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Pic_Flag_Qso
        '
        Me.Pic_Flag_Qso.BackColor = System.Drawing.Color.Transparent
        Me.Pic_Flag_Qso.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Pic_Flag_Qso.Location = New System.Drawing.Point(647, 104)
        Me.Pic_Flag_Qso.Name = "Pic_Flag_Qso"
        Me.Pic_Flag_Qso.Size = New System.Drawing.Size(41, 25)
        Me.Pic_Flag_Qso.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Pic_Flag_Qso.TabIndex = 597
        Me.Pic_Flag_Qso.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(167, 171)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 14)
        Me.Label3.TabIndex = 599
        Me.Label3.Text = "Prefix"
        '
        'Txt_Pre
        '
        Me.Txt_Pre.BackColor = System.Drawing.Color.White
        Me.Txt_Pre.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Pre.ForeColor = System.Drawing.Color.Blue
        Me.Txt_Pre.Location = New System.Drawing.Point(155, 186)
        Me.Txt_Pre.Name = "Txt_Pre"
        Me.Txt_Pre.ReadOnly = True
        Me.Txt_Pre.Size = New System.Drawing.Size(61, 22)
        Me.Txt_Pre.TabIndex = 598
        Me.Txt_Pre.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lbl_St
        '
        Me.Lbl_St.AutoSize = True
        Me.Lbl_St.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_St.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_St.Location = New System.Drawing.Point(319, 169)
        Me.Lbl_St.Name = "Lbl_St"
        Me.Lbl_St.Size = New System.Drawing.Size(35, 14)
        Me.Lbl_St.TabIndex = 601
        Me.Lbl_St.Text = "Stato"
        '
        'Txt_State
        '
        Me.Txt_State.BackColor = System.Drawing.Color.White
        Me.Txt_State.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_State.ForeColor = System.Drawing.Color.Blue
        Me.Txt_State.Location = New System.Drawing.Point(234, 186)
        Me.Txt_State.Name = "Txt_State"
        Me.Txt_State.ReadOnly = True
        Me.Txt_State.Size = New System.Drawing.Size(205, 22)
        Me.Txt_State.TabIndex = 600
        Me.Txt_State.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(568, 171)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(36, 14)
        Me.Label4.TabIndex = 603
        Me.Label4.Text = "Email"
        '
        'Txt_Ema
        '
        Me.Txt_Ema.BackColor = System.Drawing.Color.White
        Me.Txt_Ema.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Ema.ForeColor = System.Drawing.Color.Blue
        Me.Txt_Ema.Location = New System.Drawing.Point(483, 188)
        Me.Txt_Ema.Name = "Txt_Ema"
        Me.Txt_Ema.Size = New System.Drawing.Size(205, 22)
        Me.Txt_Ema.TabIndex = 602
        Me.Txt_Ema.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Dgv_Ope
        '
        Me.Dgv_Ope.AllowUserToAddRows = False
        Me.Dgv_Ope.AllowUserToResizeColumns = False
        Me.Dgv_Ope.AllowUserToResizeRows = False
        Me.Dgv_Ope.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.Dgv_Ope.BackgroundColor = System.Drawing.Color.White
        Me.Dgv_Ope.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.Dgv_Ope.GridColor = System.Drawing.Color.White
        Me.Dgv_Ope.Location = New System.Drawing.Point(130, 129)
        Me.Dgv_Ope.Name = "Dgv_Ope"
        Me.Dgv_Ope.ReadOnly = True
        Me.Dgv_Ope.RowHeadersVisible = False
        Me.Dgv_Ope.RowHeadersWidth = 25
        Me.Dgv_Ope.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.Dgv_Ope.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Dgv_Ope.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Dgv_Ope.Size = New System.Drawing.Size(143, 124)
        Me.Dgv_Ope.TabIndex = 604
        Me.Dgv_Ope.Visible = False
        '
        'Tim_Rit
        '
        Me.Tim_Rit.Interval = 500
        '
        'Frm_Ins_Log
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(710, 273)
        Me.Controls.Add(Me.Dgv_Ope)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Txt_Ema)
        Me.Controls.Add(Me.Lbl_St)
        Me.Controls.Add(Me.Txt_State)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Txt_Pre)
        Me.Controls.Add(Me.Pic_Flag_Qso)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Txt_Flag)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Cmb_Country)
        Me.Controls.Add(Me.Txt_Call)
        Me.Controls.Add(Me.lbl_Cal)
        Me.Controls.Add(Me.lbl_Tit_Coun)
        Me.Controls.Add(Me.lbl_Oy)
        Me.Controls.Add(Me.lbl_Ope)
        Me.Controls.Add(Me.txt_FM)
        Me.Controls.Add(Me.txt_Oper)
        Me.Controls.Add(Me.txt_Qth)
        Me.Controls.Add(Me.lbl_Qth)
        Me.Controls.Add(Me.lbl_Avvx)
        Me.Controls.Add(Me.lbl_Titolo)
        Me.Controls.Add(Me.btn_Clea)
        Me.Controls.Add(Me.btn_fine)
        Me.Controls.Add(Me.btn_Sav)
        Me.Controls.Add(Me.Txt_Locat)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "Frm_Ins_Log"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Frm_Ins_Log"
        Me.TopMost = True
        CType(Me.Pic_Flag_Qso, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dgv_Ope, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btn_Clea As System.Windows.Forms.Button
    Friend WithEvents btn_fine As System.Windows.Forms.Button
    Friend WithEvents btn_Sav As System.Windows.Forms.Button
    Friend WithEvents lbl_Titolo As System.Windows.Forms.Label
    Friend WithEvents lbl_Avvx As System.Windows.Forms.Label
    Friend WithEvents lbl_Tit_Coun As System.Windows.Forms.Label
    Friend WithEvents lbl_Oy As System.Windows.Forms.Label
    Friend WithEvents lbl_Ope As System.Windows.Forms.Label
    Friend WithEvents txt_FM As System.Windows.Forms.TextBox
    Friend WithEvents txt_Oper As System.Windows.Forms.TextBox
    Friend WithEvents txt_Qth As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Qth As System.Windows.Forms.Label
    Friend WithEvents lbl_Cal As System.Windows.Forms.Label
    Friend WithEvents Txt_Call As System.Windows.Forms.TextBox
    Friend WithEvents Cmb_Country As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Txt_Locat As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Txt_Flag As System.Windows.Forms.TextBox
    Friend WithEvents Pic_Flag_Qso As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Txt_Pre As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_St As System.Windows.Forms.Label
    Friend WithEvents Txt_State As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Txt_Ema As System.Windows.Forms.TextBox
    Friend WithEvents Dgv_Ope As System.Windows.Forms.DataGridView
    Friend WithEvents Tim_Rit As System.Windows.Forms.Timer
End Class
