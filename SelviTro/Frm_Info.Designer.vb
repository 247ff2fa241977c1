<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Info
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
        Me.Btn_Exi = New System.Windows.Forms.Button()
        Me.Tim_Close = New System.Windows.Forms.Timer(Me.components)
        Me.Lbl_Clo = New System.Windows.Forms.Label()
        Me.Lbl_Sec = New System.Windows.Forms.Label()
        Me.Pic_Sysarex = New System.Windows.Forms.PictureBox()
        Me.Lbl_Tit_Info = New System.Windows.Forms.Label()
        Me.lbl_P_Web = New System.Windows.Forms.Label()
        Me.lbl_Con_Man = New System.Windows.Forms.Label()
        Me.lbl_Info = New System.Windows.Forms.Label()
        Me.lbl_Agg = New System.Windows.Forms.Label()
        Me.lbl_Ver_T = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lbl_Pweb = New System.Windows.Forms.Label()
        Me.lbl_Cma = New System.Windows.Forms.Label()
        Me.lbl_Einf = New System.Windows.Forms.Label()
        Me.lbl_Vers = New System.Windows.Forms.Label()
        Me.Lbl_Copy = New System.Windows.Forms.Label()
        Me.Lbl_Agg_Des = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        CType(Me.Pic_Sysarex, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Btn_Exi
        '
        Me.Btn_Exi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Exi.Location = New System.Drawing.Point(345, 235)
        Me.Btn_Exi.Name = "Btn_Exi"
        Me.Btn_Exi.Size = New System.Drawing.Size(87, 23)
        Me.Btn_Exi.TabIndex = 0
        Me.Btn_Exi.Text = "Uscita"
        Me.Btn_Exi.UseVisualStyleBackColor = True
        '
        'Tim_Close
        '
        Me.Tim_Close.Interval = 1000
        '
        'Lbl_Clo
        '
        Me.Lbl_Clo.AutoSize = True
        Me.Lbl_Clo.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Clo.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Clo.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Clo.Location = New System.Drawing.Point(130, 240)
        Me.Lbl_Clo.Name = "Lbl_Clo"
        Me.Lbl_Clo.Size = New System.Drawing.Size(138, 16)
        Me.Lbl_Clo.TabIndex = 1
        Me.Lbl_Clo.Text = "Chiusura automatica fra:"
        '
        'Lbl_Sec
        '
        Me.Lbl_Sec.AutoSize = True
        Me.Lbl_Sec.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Sec.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Sec.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Sec.Location = New System.Drawing.Point(274, 240)
        Me.Lbl_Sec.Name = "Lbl_Sec"
        Me.Lbl_Sec.Size = New System.Drawing.Size(20, 16)
        Me.Lbl_Sec.TabIndex = 2
        Me.Lbl_Sec.Text = "10"
        '
        'Pic_Sysarex
        '
        Me.Pic_Sysarex.BackColor = System.Drawing.Color.Transparent
        Me.Pic_Sysarex.Location = New System.Drawing.Point(9, 3)
        Me.Pic_Sysarex.Name = "Pic_Sysarex"
        Me.Pic_Sysarex.Size = New System.Drawing.Size(119, 151)
        Me.Pic_Sysarex.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Pic_Sysarex.TabIndex = 5
        Me.Pic_Sysarex.TabStop = False
        '
        'Lbl_Tit_Info
        '
        Me.Lbl_Tit_Info.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Tit_Info.Font = New System.Drawing.Font("Comic Sans MS", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Tit_Info.ForeColor = System.Drawing.Color.Red
        Me.Lbl_Tit_Info.Location = New System.Drawing.Point(134, 9)
        Me.Lbl_Tit_Info.Name = "Lbl_Tit_Info"
        Me.Lbl_Tit_Info.Size = New System.Drawing.Size(298, 23)
        Me.Lbl_Tit_Info.TabIndex = 6
        Me.Lbl_Tit_Info.Text = "SYSAREX AWARD "
        '
        'lbl_P_Web
        '
        Me.lbl_P_Web.AutoSize = True
        Me.lbl_P_Web.BackColor = System.Drawing.Color.Transparent
        Me.lbl_P_Web.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_P_Web.Location = New System.Drawing.Point(6, 164)
        Me.lbl_P_Web.Name = "lbl_P_Web"
        Me.lbl_P_Web.Size = New System.Drawing.Size(44, 15)
        Me.lbl_P_Web.TabIndex = 24
        Me.lbl_P_Web.Text = "Url Web"
        '
        'lbl_Con_Man
        '
        Me.lbl_Con_Man.AutoSize = True
        Me.lbl_Con_Man.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Con_Man.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Con_Man.Location = New System.Drawing.Point(139, 137)
        Me.lbl_Con_Man.Name = "lbl_Con_Man"
        Me.lbl_Con_Man.Size = New System.Drawing.Size(84, 15)
        Me.lbl_Con_Man.TabIndex = 23
        Me.lbl_Con_Man.Text = "Contest Manager"
        '
        'lbl_Info
        '
        Me.lbl_Info.AutoSize = True
        Me.lbl_Info.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Info.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Info.Location = New System.Drawing.Point(139, 110)
        Me.lbl_Info.Name = "lbl_Info"
        Me.lbl_Info.Size = New System.Drawing.Size(54, 15)
        Me.lbl_Info.TabIndex = 22
        Me.lbl_Info.Text = "Email Info"
        '
        'lbl_Agg
        '
        Me.lbl_Agg.AutoSize = True
        Me.lbl_Agg.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Agg.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Agg.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Agg.Location = New System.Drawing.Point(136, 81)
        Me.lbl_Agg.Name = "lbl_Agg"
        Me.lbl_Agg.Size = New System.Drawing.Size(51, 15)
        Me.lbl_Agg.TabIndex = 21
        Me.lbl_Agg.Text = "Aggiorn"
        Me.lbl_Agg.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Ver_T
        '
        Me.lbl_Ver_T.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_Ver_T.AutoSize = True
        Me.lbl_Ver_T.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Ver_T.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Ver_T.Location = New System.Drawing.Point(135, 55)
        Me.lbl_Ver_T.Name = "lbl_Ver_T"
        Me.lbl_Ver_T.Size = New System.Drawing.Size(57, 15)
        Me.lbl_Ver_T.TabIndex = 20
        Me.lbl_Ver_T.Text = "Versione"
        Me.lbl_Ver_T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 184)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 15)
        Me.Label1.TabIndex = 25
        Me.Label1.Text = "Copyrigt"
        '
        'lbl_Pweb
        '
        Me.lbl_Pweb.AutoSize = True
        Me.lbl_Pweb.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Pweb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_Pweb.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Pweb.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Pweb.Location = New System.Drawing.Point(90, 164)
        Me.lbl_Pweb.Name = "lbl_Pweb"
        Me.lbl_Pweb.Size = New System.Drawing.Size(38, 16)
        Me.lbl_Pweb.TabIndex = 29
        Me.lbl_Pweb.Text = "Label3"
        '
        'lbl_Cma
        '
        Me.lbl_Cma.AutoSize = True
        Me.lbl_Cma.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Cma.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_Cma.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Cma.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Cma.Location = New System.Drawing.Point(266, 137)
        Me.lbl_Cma.Name = "lbl_Cma"
        Me.lbl_Cma.Size = New System.Drawing.Size(38, 16)
        Me.lbl_Cma.TabIndex = 28
        Me.lbl_Cma.Text = "Label2"
        '
        'lbl_Einf
        '
        Me.lbl_Einf.AutoSize = True
        Me.lbl_Einf.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Einf.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_Einf.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Einf.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Einf.Location = New System.Drawing.Point(266, 110)
        Me.lbl_Einf.Name = "lbl_Einf"
        Me.lbl_Einf.Size = New System.Drawing.Size(38, 16)
        Me.lbl_Einf.TabIndex = 27
        Me.lbl_Einf.Text = "Label1"
        '
        'lbl_Vers
        '
        Me.lbl_Vers.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lbl_Vers.AutoSize = True
        Me.lbl_Vers.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Vers.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Vers.Location = New System.Drawing.Point(266, 55)
        Me.lbl_Vers.Name = "lbl_Vers"
        Me.lbl_Vers.Size = New System.Drawing.Size(33, 15)
        Me.lbl_Vers.TabIndex = 26
        Me.lbl_Vers.Text = "Vers"
        Me.lbl_Vers.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lbl_Copy
        '
        Me.Lbl_Copy.AutoSize = True
        Me.Lbl_Copy.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Copy.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Lbl_Copy.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Copy.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Copy.Location = New System.Drawing.Point(90, 184)
        Me.Lbl_Copy.Name = "Lbl_Copy"
        Me.Lbl_Copy.Size = New System.Drawing.Size(38, 16)
        Me.Lbl_Copy.TabIndex = 30
        Me.Lbl_Copy.Text = "Label3"
        '
        'Lbl_Agg_Des
        '
        Me.Lbl_Agg_Des.AutoSize = True
        Me.Lbl_Agg_Des.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Agg_Des.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Lbl_Agg_Des.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Agg_Des.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Agg_Des.Location = New System.Drawing.Point(266, 81)
        Me.Lbl_Agg_Des.Name = "Lbl_Agg_Des"
        Me.Lbl_Agg_Des.Size = New System.Drawing.Size(38, 16)
        Me.Lbl_Agg_Des.TabIndex = 31
        Me.Lbl_Agg_Des.Text = "Label3"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label2.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(90, 209)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(109, 16)
        Me.Label2.TabIndex = 33
        Me.Label2.Text = "support@software.example"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(6, 209)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(67, 15)
        Me.Label3.TabIndex = 32
        Me.Label3.Text = "Info Software"
        '
        'Frm_Info
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(444, 270)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Lbl_Agg_Des)
        Me.Controls.Add(Me.Lbl_Copy)
        Me.Controls.Add(Me.lbl_Pweb)
        Me.Controls.Add(Me.lbl_Cma)
        Me.Controls.Add(Me.lbl_Einf)
        Me.Controls.Add(Me.lbl_Vers)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lbl_P_Web)
        Me.Controls.Add(Me.lbl_Con_Man)
        Me.Controls.Add(Me.lbl_Info)
        Me.Controls.Add(Me.lbl_Agg)
        Me.Controls.Add(Me.lbl_Ver_T)
        Me.Controls.Add(Me.Lbl_Tit_Info)
        Me.Controls.Add(Me.Pic_Sysarex)
        Me.Controls.Add(Me.Lbl_Sec)
        Me.Controls.Add(Me.Lbl_Clo)
        Me.Controls.Add(Me.Btn_Exi)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Frm_Info"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Frm_Info"
        Me.TopMost = True
        CType(Me.Pic_Sysarex, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Btn_Exi As System.Windows.Forms.Button
    Friend WithEvents Tim_Close As System.Windows.Forms.Timer
    Friend WithEvents Lbl_Clo As System.Windows.Forms.Label
    Friend WithEvents Lbl_Sec As System.Windows.Forms.Label
    Friend WithEvents Pic_Sysarex As System.Windows.Forms.PictureBox
    Friend WithEvents Lbl_Tit_Info As System.Windows.Forms.Label
    Friend WithEvents lbl_P_Web As System.Windows.Forms.Label
    Friend WithEvents lbl_Con_Man As System.Windows.Forms.Label
    Friend WithEvents lbl_Info As System.Windows.Forms.Label
    Friend WithEvents lbl_Agg As System.Windows.Forms.Label
    Friend WithEvents lbl_Ver_T As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbl_Pweb As System.Windows.Forms.Label
    Friend WithEvents lbl_Cma As System.Windows.Forms.Label
    Friend WithEvents lbl_Einf As System.Windows.Forms.Label
    Friend WithEvents lbl_Vers As System.Windows.Forms.Label
    Friend WithEvents Lbl_Copy As System.Windows.Forms.Label
    Friend WithEvents Lbl_Agg_Des As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
