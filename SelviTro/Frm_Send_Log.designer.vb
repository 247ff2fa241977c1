<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Send_Log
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Send_Log))
        Me.lbl_Log_Att = New System.Windows.Forms.Label()
        Me.lbl_Titol = New System.Windows.Forms.Label()
        Me.Lbl_Av2 = New System.Windows.Forms.Label()
        Me.Lbl_Avvi_2 = New System.Windows.Forms.Label()
        Me.btn_fine = New System.Windows.Forms.Button()
        Me.Pan_01 = New System.Windows.Forms.Panel()
        Me.Rtb_avv = New System.Windows.Forms.RichTextBox()
        Me.Btn_Web = New System.Windows.Forms.Button()
        Me.Pan_02 = New System.Windows.Forms.Panel()
        Me.Rtb_Avv_2 = New System.Windows.Forms.RichTextBox()
        Me.Lbl_Comm = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Rtb_Comm = New System.Windows.Forms.RichTextBox()
        Me.Txt_Call_Resp = New System.Windows.Forms.TextBox()
        Me.Txt_Ema_Cab = New System.Windows.Forms.TextBox()
        Me.Btn_Cab_Conf = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Btn_Find_Per = New System.Windows.Forms.Button()
        Me.Btn_Clea = New System.Windows.Forms.Button()
        Me.Tim_Rit_Web = New System.Windows.Forms.Timer(Me.components)
        Me.Pan_01.SuspendLayout()
        Me.Pan_02.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbl_Log_Att
        '
        Me.lbl_Log_Att.BackColor = System.Drawing.Color.White
        Me.lbl_Log_Att.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Log_Att.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Log_Att.ForeColor = System.Drawing.Color.Red
        Me.lbl_Log_Att.Location = New System.Drawing.Point(11, 49)
        Me.lbl_Log_Att.Name = "lbl_Log_Att"
        Me.lbl_Log_Att.Size = New System.Drawing.Size(475, 21)
        Me.lbl_Log_Att.TabIndex = 12
        Me.lbl_Log_Att.Text = "ind"
        Me.lbl_Log_Att.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_Titol
        '
        Me.lbl_Titol.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Titol.Font = New System.Drawing.Font("Comic Sans MS", 20.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Titol.ForeColor = System.Drawing.Color.Red
        Me.lbl_Titol.Location = New System.Drawing.Point(11, 2)
        Me.lbl_Titol.Name = "lbl_Titol"
        Me.lbl_Titol.Size = New System.Drawing.Size(475, 37)
        Me.lbl_Titol.TabIndex = 9
        Me.lbl_Titol.Text = "Invio Log in Uso"
        Me.lbl_Titol.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Lbl_Av2
        '
        Me.Lbl_Av2.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Av2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Av2.Location = New System.Drawing.Point(133, 228)
        Me.Lbl_Av2.Name = "Lbl_Av2"
        Me.Lbl_Av2.Size = New System.Drawing.Size(234, 15)
        Me.Lbl_Av2.TabIndex = 653
        Me.Lbl_Av2.Text = "Avvisi"
        Me.Lbl_Av2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_Avvi_2
        '
        Me.Lbl_Avvi_2.BackColor = System.Drawing.Color.White
        Me.Lbl_Avvi_2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Avvi_2.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Avvi_2.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Avvi_2.Location = New System.Drawing.Point(133, 243)
        Me.Lbl_Avvi_2.Name = "Lbl_Avvi_2"
        Me.Lbl_Avvi_2.Size = New System.Drawing.Size(234, 37)
        Me.Lbl_Avvi_2.TabIndex = 652
        Me.Lbl_Avvi_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btn_fine
        '
        Me.btn_fine.BackColor = System.Drawing.Color.White
        Me.btn_fine.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_fine.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_fine.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_fine.Location = New System.Drawing.Point(435, 231)
        Me.btn_fine.Name = "btn_fine"
        Me.btn_fine.Size = New System.Drawing.Size(52, 51)
        Me.btn_fine.TabIndex = 649
        Me.btn_fine.Text = "Exit"
        Me.btn_fine.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_fine.UseVisualStyleBackColor = False
        '
        'Pan_01
        '
        Me.Pan_01.BackColor = System.Drawing.Color.Transparent
        Me.Pan_01.Controls.Add(Me.Rtb_avv)
        Me.Pan_01.Controls.Add(Me.lbl_Titol)
        Me.Pan_01.Controls.Add(Me.lbl_Log_Att)
        Me.Pan_01.Location = New System.Drawing.Point(1, 1)
        Me.Pan_01.Name = "Pan_01"
        Me.Pan_01.Size = New System.Drawing.Size(501, 221)
        Me.Pan_01.TabIndex = 654
        '
        'Rtb_avv
        '
        Me.Rtb_avv.BackColor = System.Drawing.Color.White
        Me.Rtb_avv.Font = New System.Drawing.Font("Arial Narrow", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rtb_avv.ForeColor = System.Drawing.Color.Blue
        Me.Rtb_avv.Location = New System.Drawing.Point(11, 73)
        Me.Rtb_avv.Name = "Rtb_avv"
        Me.Rtb_avv.Size = New System.Drawing.Size(475, 132)
        Me.Rtb_avv.TabIndex = 13
        Me.Rtb_avv.Text = ""
        '
        'Btn_Web
        '
        Me.Btn_Web.BackColor = System.Drawing.Color.White
        Me.Btn_Web.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Web.ForeColor = System.Drawing.Color.Blue
        Me.Btn_Web.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Btn_Web.Location = New System.Drawing.Point(12, 231)
        Me.Btn_Web.Name = "Btn_Web"
        Me.Btn_Web.Size = New System.Drawing.Size(52, 51)
        Me.Btn_Web.TabIndex = 15
        Me.Btn_Web.Text = "Web"
        Me.Btn_Web.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Btn_Web.UseVisualStyleBackColor = False
        '
        'Pan_02
        '
        Me.Pan_02.BackColor = System.Drawing.Color.Transparent
        Me.Pan_02.Controls.Add(Me.Rtb_Avv_2)
        Me.Pan_02.Controls.Add(Me.Lbl_Comm)
        Me.Pan_02.Controls.Add(Me.Label1)
        Me.Pan_02.Controls.Add(Me.Rtb_Comm)
        Me.Pan_02.Controls.Add(Me.Txt_Call_Resp)
        Me.Pan_02.Controls.Add(Me.Txt_Ema_Cab)
        Me.Pan_02.Controls.Add(Me.Btn_Cab_Conf)
        Me.Pan_02.Controls.Add(Me.Label4)
        Me.Pan_02.Location = New System.Drawing.Point(0, 0)
        Me.Pan_02.Name = "Pan_02"
        Me.Pan_02.Size = New System.Drawing.Size(501, 225)
        Me.Pan_02.TabIndex = 655
        Me.Pan_02.Visible = False
        '
        'Rtb_Avv_2
        '
        Me.Rtb_Avv_2.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rtb_Avv_2.ForeColor = System.Drawing.Color.Blue
        Me.Rtb_Avv_2.Location = New System.Drawing.Point(15, 4)
        Me.Rtb_Avv_2.Name = "Rtb_Avv_2"
        Me.Rtb_Avv_2.Size = New System.Drawing.Size(472, 110)
        Me.Rtb_Avv_2.TabIndex = 15
        Me.Rtb_Avv_2.Text = ""
        '
        'Lbl_Comm
        '
        Me.Lbl_Comm.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Comm.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Comm.Location = New System.Drawing.Point(8, 117)
        Me.Lbl_Comm.Name = "Lbl_Comm"
        Me.Lbl_Comm.Size = New System.Drawing.Size(490, 20)
        Me.Lbl_Comm.TabIndex = 9
        Me.Lbl_Comm.Text = "Inserisci un Commento"
        Me.Lbl_Comm.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(45, 178)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(46, 16)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "Callsign"
        '
        'Rtb_Comm
        '
        Me.Rtb_Comm.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rtb_Comm.ForeColor = System.Drawing.Color.Blue
        Me.Rtb_Comm.Location = New System.Drawing.Point(11, 140)
        Me.Rtb_Comm.Name = "Rtb_Comm"
        Me.Rtb_Comm.Size = New System.Drawing.Size(472, 36)
        Me.Rtb_Comm.TabIndex = 8
        Me.Rtb_Comm.Text = ""
        '
        'Txt_Call_Resp
        '
        Me.Txt_Call_Resp.BackColor = System.Drawing.Color.White
        Me.Txt_Call_Resp.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Call_Resp.ForeColor = System.Drawing.Color.Blue
        Me.Txt_Call_Resp.Location = New System.Drawing.Point(15, 197)
        Me.Txt_Call_Resp.Name = "Txt_Call_Resp"
        Me.Txt_Call_Resp.ReadOnly = True
        Me.Txt_Call_Resp.Size = New System.Drawing.Size(107, 21)
        Me.Txt_Call_Resp.TabIndex = 12
        Me.Txt_Call_Resp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_Ema_Cab
        '
        Me.Txt_Ema_Cab.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Ema_Cab.ForeColor = System.Drawing.Color.Blue
        Me.Txt_Ema_Cab.Location = New System.Drawing.Point(161, 197)
        Me.Txt_Ema_Cab.Name = "Txt_Ema_Cab"
        Me.Txt_Ema_Cab.Size = New System.Drawing.Size(195, 21)
        Me.Txt_Ema_Cab.TabIndex = 7
        Me.Txt_Ema_Cab.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Btn_Cab_Conf
        '
        Me.Btn_Cab_Conf.BackColor = System.Drawing.Color.Lime
        Me.Btn_Cab_Conf.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Cab_Conf.ForeColor = System.Drawing.Color.Blue
        Me.Btn_Cab_Conf.Location = New System.Drawing.Point(377, 195)
        Me.Btn_Cab_Conf.Name = "Btn_Cab_Conf"
        Me.Btn_Cab_Conf.Size = New System.Drawing.Size(110, 23)
        Me.Btn_Cab_Conf.TabIndex = 11
        Me.Btn_Cab_Conf.Text = "Conferma"
        Me.Btn_Cab_Conf.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(240, 178)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(34, 16)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Email"
        '
        'Btn_Find_Per
        '
        Me.Btn_Find_Per.BackColor = System.Drawing.Color.White
        Me.Btn_Find_Per.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Btn_Find_Per.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Find_Per.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Btn_Find_Per.Location = New System.Drawing.Point(70, 231)
        Me.Btn_Find_Per.Name = "Btn_Find_Per"
        Me.Btn_Find_Per.Size = New System.Drawing.Size(52, 51)
        Me.Btn_Find_Per.TabIndex = 656
        Me.Btn_Find_Per.Text = "Cambia"
        Me.Btn_Find_Per.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Btn_Find_Per.UseVisualStyleBackColor = False
        '
        'Btn_Clea
        '
        Me.Btn_Clea.BackColor = System.Drawing.Color.White
        Me.Btn_Clea.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Btn_Clea.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Clea.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Btn_Clea.Location = New System.Drawing.Point(377, 231)
        Me.Btn_Clea.Name = "Btn_Clea"
        Me.Btn_Clea.Size = New System.Drawing.Size(52, 51)
        Me.Btn_Clea.TabIndex = 657
        Me.Btn_Clea.Text = "Pulisci"
        Me.Btn_Clea.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Btn_Clea.UseVisualStyleBackColor = False
        '
        'Tim_Rit_Web
        '
        Me.Tim_Rit_Web.Interval = 3000
        '
        'Frm_Send_Log
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(503, 288)
        Me.Controls.Add(Me.Btn_Clea)
        Me.Controls.Add(Me.Btn_Find_Per)
        Me.Controls.Add(Me.Btn_Web)
        Me.Controls.Add(Me.Lbl_Av2)
        Me.Controls.Add(Me.Lbl_Avvi_2)
        Me.Controls.Add(Me.btn_fine)
        Me.Controls.Add(Me.Pan_02)
        Me.Controls.Add(Me.Pan_01)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "Frm_Send_Log"
        Me.Text = "Frm_Send_Log"
        Me.TopMost = True
        Me.Pan_01.ResumeLayout(False)
        Me.Pan_02.ResumeLayout(False)
        Me.Pan_02.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbl_Log_Att As System.Windows.Forms.Label
    Friend WithEvents lbl_Titol As System.Windows.Forms.Label
    Friend WithEvents Lbl_Av2 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Avvi_2 As System.Windows.Forms.Label
    Friend WithEvents btn_fine As System.Windows.Forms.Button
    Friend WithEvents Pan_01 As System.Windows.Forms.Panel
    Friend WithEvents Pan_02 As System.Windows.Forms.Panel
    Friend WithEvents Lbl_Comm As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Rtb_Comm As System.Windows.Forms.RichTextBox
    Friend WithEvents Txt_Call_Resp As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Ema_Cab As System.Windows.Forms.TextBox
    Friend WithEvents Btn_Cab_Conf As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Rtb_avv As System.Windows.Forms.RichTextBox
    Friend WithEvents Btn_Web As System.Windows.Forms.Button
    Friend WithEvents Rtb_Avv_2 As System.Windows.Forms.RichTextBox
    Friend WithEvents Btn_Find_Per As System.Windows.Forms.Button
    Friend WithEvents Btn_Clea As System.Windows.Forms.Button
    Friend WithEvents Tim_Rit_Web As System.Windows.Forms.Timer
End Class
