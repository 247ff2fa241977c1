<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Pers_Dat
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
    'Può essere modificata tramite l'utilizzo di Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Pers_Dat))
        Me.btn_Clea = New System.Windows.Forms.Button()
        Me.btn_fine = New System.Windows.Forms.Button()
        Me.btn_Sav = New System.Windows.Forms.Button()
        Me.lbl_Cal = New System.Windows.Forms.Label()
        Me.txt_Rice = New System.Windows.Forms.TextBox()
        Me.lbl_Tit_O = New System.Windows.Forms.Label()
        Me.Lbl_Ope = New System.Windows.Forms.Label()
        Me.Txt_Oper = New System.Windows.Forms.TextBox()
        Me.Lbl_Add = New System.Windows.Forms.Label()
        Me.Txt_Adr = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Txt_Gen = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Txt_Loc = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Txt_Ema = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Txt_Cou = New System.Windows.Forms.TextBox()
        Me.Lbl_St = New System.Windows.Forms.Label()
        Me.Txt_Sta = New System.Windows.Forms.TextBox()
        Me.Lbl_Pv_Re = New System.Windows.Forms.Label()
        Me.Txt_Pr = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Txt_Cap = New System.Windows.Forms.TextBox()
        Me.Lbl_Avv = New System.Windows.Forms.Label()
        Me.Cms_Empty = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SuspendLayout()
        '
        'btn_Clea
        '
        Me.btn_Clea.BackColor = System.Drawing.Color.White
        Me.btn_Clea.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Clea.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Clea.Location = New System.Drawing.Point(417, 221)
        Me.btn_Clea.Name = "btn_Clea"
        Me.btn_Clea.Size = New System.Drawing.Size(52, 51)
        Me.btn_Clea.TabIndex = 10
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
        Me.btn_fine.Location = New System.Drawing.Point(474, 221)
        Me.btn_fine.Name = "btn_fine"
        Me.btn_fine.Size = New System.Drawing.Size(52, 51)
        Me.btn_fine.TabIndex = 11
        Me.btn_fine.Text = "Exit"
        Me.btn_fine.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_fine.UseVisualStyleBackColor = False
        '
        'btn_Sav
        '
        Me.btn_Sav.BackColor = System.Drawing.Color.White
        Me.btn_Sav.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Sav.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Sav.Location = New System.Drawing.Point(359, 221)
        Me.btn_Sav.Name = "btn_Sav"
        Me.btn_Sav.Size = New System.Drawing.Size(52, 51)
        Me.btn_Sav.TabIndex = 9
        Me.btn_Sav.Text = "Salva"
        Me.btn_Sav.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Sav.UseVisualStyleBackColor = False
        '
        'lbl_Cal
        '
        Me.lbl_Cal.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Cal.Font = New System.Drawing.Font("Arial Narrow", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Cal.ForeColor = System.Drawing.Color.Black
        Me.lbl_Cal.Location = New System.Drawing.Point(13, 54)
        Me.lbl_Cal.Name = "lbl_Cal"
        Me.lbl_Cal.Size = New System.Drawing.Size(130, 20)
        Me.lbl_Cal.TabIndex = 212
        Me.lbl_Cal.Text = "Call"
        Me.lbl_Cal.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txt_Rice
        '
        Me.txt_Rice.BackColor = System.Drawing.Color.White
        Me.txt_Rice.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Rice.ForeColor = System.Drawing.Color.Blue
        Me.txt_Rice.Location = New System.Drawing.Point(11, 74)
        Me.txt_Rice.Name = "txt_Rice"
        Me.txt_Rice.ReadOnly = True
        Me.txt_Rice.Size = New System.Drawing.Size(132, 22)
        Me.txt_Rice.TabIndex = 210
        Me.txt_Rice.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbl_Tit_O
        '
        Me.lbl_Tit_O.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Tit_O.Font = New System.Drawing.Font("Comic Sans MS", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Tit_O.ForeColor = System.Drawing.Color.Red
        Me.lbl_Tit_O.Location = New System.Drawing.Point(5, 2)
        Me.lbl_Tit_O.Name = "lbl_Tit_O"
        Me.lbl_Tit_O.Size = New System.Drawing.Size(522, 40)
        Me.lbl_Tit_O.TabIndex = 650
        Me.lbl_Tit_O.Text = "Dati Personali"
        Me.lbl_Tit_O.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Lbl_Ope
        '
        Me.Lbl_Ope.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Ope.Font = New System.Drawing.Font("Arial Narrow", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Ope.ForeColor = System.Drawing.Color.Black
        Me.Lbl_Ope.Location = New System.Drawing.Point(155, 51)
        Me.Lbl_Ope.Name = "Lbl_Ope"
        Me.Lbl_Ope.Size = New System.Drawing.Size(178, 20)
        Me.Lbl_Ope.TabIndex = 652
        Me.Lbl_Ope.Text = "Operatore"
        Me.Lbl_Ope.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Txt_Oper
        '
        Me.Txt_Oper.BackColor = System.Drawing.Color.White
        Me.Txt_Oper.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Oper.ForeColor = System.Drawing.Color.Blue
        Me.Txt_Oper.Location = New System.Drawing.Point(150, 74)
        Me.Txt_Oper.Name = "Txt_Oper"
        Me.Txt_Oper.Size = New System.Drawing.Size(183, 22)
        Me.Txt_Oper.TabIndex = 0
        Me.Txt_Oper.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lbl_Add
        '
        Me.Lbl_Add.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Add.Font = New System.Drawing.Font("Arial Narrow", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Add.ForeColor = System.Drawing.Color.Black
        Me.Lbl_Add.Location = New System.Drawing.Point(11, 101)
        Me.Lbl_Add.Name = "Lbl_Add"
        Me.Lbl_Add.Size = New System.Drawing.Size(320, 20)
        Me.Lbl_Add.TabIndex = 654
        Me.Lbl_Add.Text = "Indirizzo"
        Me.Lbl_Add.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Txt_Adr
        '
        Me.Txt_Adr.BackColor = System.Drawing.Color.White
        Me.Txt_Adr.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Adr.ForeColor = System.Drawing.Color.Blue
        Me.Txt_Adr.Location = New System.Drawing.Point(11, 121)
        Me.Txt_Adr.Name = "Txt_Adr"
        Me.Txt_Adr.Size = New System.Drawing.Size(320, 22)
        Me.Txt_Adr.TabIndex = 3
        Me.Txt_Adr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial Narrow", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(339, 54)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(38, 20)
        Me.Label3.TabIndex = 656
        Me.Label3.Text = "Gen"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Txt_Gen
        '
        Me.Txt_Gen.BackColor = System.Drawing.Color.White
        Me.Txt_Gen.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Gen.ForeColor = System.Drawing.Color.Blue
        Me.Txt_Gen.Location = New System.Drawing.Point(342, 74)
        Me.Txt_Gen.Name = "Txt_Gen"
        Me.Txt_Gen.Size = New System.Drawing.Size(32, 22)
        Me.Txt_Gen.TabIndex = 1
        Me.Txt_Gen.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial Narrow", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(429, 101)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(98, 20)
        Me.Label4.TabIndex = 658
        Me.Label4.Text = "Locator"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Txt_Loc
        '
        Me.Txt_Loc.BackColor = System.Drawing.Color.White
        Me.Txt_Loc.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Loc.ForeColor = System.Drawing.Color.Blue
        Me.Txt_Loc.Location = New System.Drawing.Point(429, 121)
        Me.Txt_Loc.Name = "Txt_Loc"
        Me.Txt_Loc.Size = New System.Drawing.Size(98, 22)
        Me.Txt_Loc.TabIndex = 5
        Me.Txt_Loc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Arial Narrow", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(190, 151)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(130, 20)
        Me.Label5.TabIndex = 660
        Me.Label5.Text = "Email"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Txt_Ema
        '
        Me.Txt_Ema.BackColor = System.Drawing.Color.White
        Me.Txt_Ema.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Ema.ForeColor = System.Drawing.Color.Blue
        Me.Txt_Ema.Location = New System.Drawing.Point(155, 171)
        Me.Txt_Ema.Name = "Txt_Ema"
        Me.Txt_Ema.Size = New System.Drawing.Size(197, 22)
        Me.Txt_Ema.TabIndex = 7
        Me.Txt_Ema.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Arial Narrow", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(12, 151)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(130, 20)
        Me.Label6.TabIndex = 662
        Me.Label6.Text = "Country"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Txt_Cou
        '
        Me.Txt_Cou.BackColor = System.Drawing.Color.White
        Me.Txt_Cou.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Cou.ForeColor = System.Drawing.Color.Blue
        Me.Txt_Cou.Location = New System.Drawing.Point(11, 171)
        Me.Txt_Cou.Name = "Txt_Cou"
        Me.Txt_Cou.Size = New System.Drawing.Size(132, 22)
        Me.Txt_Cou.TabIndex = 6
        Me.Txt_Cou.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lbl_St
        '
        Me.Lbl_St.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_St.Font = New System.Drawing.Font("Arial Narrow", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_St.ForeColor = System.Drawing.Color.Black
        Me.Lbl_St.Location = New System.Drawing.Point(379, 151)
        Me.Lbl_St.Name = "Lbl_St"
        Me.Lbl_St.Size = New System.Drawing.Size(130, 20)
        Me.Lbl_St.TabIndex = 664
        Me.Lbl_St.Text = "Stato"
        Me.Lbl_St.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Txt_Sta
        '
        Me.Txt_Sta.BackColor = System.Drawing.Color.White
        Me.Txt_Sta.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Sta.ForeColor = System.Drawing.Color.Blue
        Me.Txt_Sta.Location = New System.Drawing.Point(356, 171)
        Me.Txt_Sta.Name = "Txt_Sta"
        Me.Txt_Sta.Size = New System.Drawing.Size(170, 22)
        Me.Txt_Sta.TabIndex = 8
        Me.Txt_Sta.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lbl_Pv_Re
        '
        Me.Lbl_Pv_Re.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Pv_Re.Font = New System.Drawing.Font("Arial Narrow", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Pv_Re.ForeColor = System.Drawing.Color.Black
        Me.Lbl_Pv_Re.Location = New System.Drawing.Point(395, 54)
        Me.Lbl_Pv_Re.Name = "Lbl_Pv_Re"
        Me.Lbl_Pv_Re.Size = New System.Drawing.Size(130, 20)
        Me.Lbl_Pv_Re.TabIndex = 666
        Me.Lbl_Pv_Re.Text = "Provincia/Regione"
        Me.Lbl_Pv_Re.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Txt_Pr
        '
        Me.Txt_Pr.BackColor = System.Drawing.Color.White
        Me.Txt_Pr.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Pr.ForeColor = System.Drawing.Color.Blue
        Me.Txt_Pr.Location = New System.Drawing.Point(394, 74)
        Me.Txt_Pr.Name = "Txt_Pr"
        Me.Txt_Pr.Size = New System.Drawing.Size(132, 22)
        Me.Txt_Pr.TabIndex = 2
        Me.Txt_Pr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Arial Narrow", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(339, 101)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(82, 20)
        Me.Label9.TabIndex = 668
        Me.Label9.Text = "Cap"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Txt_Cap
        '
        Me.Txt_Cap.BackColor = System.Drawing.Color.White
        Me.Txt_Cap.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Cap.ForeColor = System.Drawing.Color.Blue
        Me.Txt_Cap.Location = New System.Drawing.Point(337, 121)
        Me.Txt_Cap.Name = "Txt_Cap"
        Me.Txt_Cap.Size = New System.Drawing.Size(83, 22)
        Me.Txt_Cap.TabIndex = 4
        Me.Txt_Cap.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lbl_Avv
        '
        Me.Lbl_Avv.BackColor = System.Drawing.Color.White
        Me.Lbl_Avv.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Avv.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Avv.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Avv.Location = New System.Drawing.Point(11, 205)
        Me.Lbl_Avv.Name = "Lbl_Avv"
        Me.Lbl_Avv.Size = New System.Drawing.Size(325, 64)
        Me.Lbl_Avv.TabIndex = 669
        Me.Lbl_Avv.Text = "Avvisi"
        Me.Lbl_Avv.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Cms_Empty
        '
        Me.Cms_Empty.Name = "Cms_Empty"
        Me.Cms_Empty.Size = New System.Drawing.Size(61, 4)
        '
        'Frm_Pers_Dat
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(534, 276)
        Me.ContextMenuStrip = Me.Cms_Empty
        Me.Controls.Add(Me.Lbl_Avv)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Txt_Cap)
        Me.Controls.Add(Me.Lbl_Pv_Re)
        Me.Controls.Add(Me.Txt_Pr)
        Me.Controls.Add(Me.Lbl_St)
        Me.Controls.Add(Me.Txt_Sta)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Txt_Cou)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Txt_Ema)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Txt_Loc)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Txt_Gen)
        Me.Controls.Add(Me.Lbl_Add)
        Me.Controls.Add(Me.Txt_Adr)
        Me.Controls.Add(Me.Lbl_Ope)
        Me.Controls.Add(Me.Txt_Oper)
        Me.Controls.Add(Me.lbl_Tit_O)
        Me.Controls.Add(Me.lbl_Cal)
        Me.Controls.Add(Me.txt_Rice)
        Me.Controls.Add(Me.btn_Clea)
        Me.Controls.Add(Me.btn_fine)
        Me.Controls.Add(Me.btn_Sav)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "Frm_Pers_Dat"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Frm_Pers_Dat"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btn_Clea As System.Windows.Forms.Button
    Friend WithEvents btn_fine As System.Windows.Forms.Button
    Friend WithEvents btn_Sav As System.Windows.Forms.Button
    Friend WithEvents lbl_Cal As System.Windows.Forms.Label
    Friend WithEvents txt_Rice As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Tit_O As System.Windows.Forms.Label
    Friend WithEvents Lbl_Ope As System.Windows.Forms.Label
    Friend WithEvents Txt_Oper As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Add As System.Windows.Forms.Label
    Friend WithEvents Txt_Adr As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Txt_Gen As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Txt_Loc As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Txt_Ema As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Txt_Cou As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_St As System.Windows.Forms.Label
    Friend WithEvents Txt_Sta As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Pv_Re As System.Windows.Forms.Label
    Friend WithEvents Txt_Pr As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Txt_Cap As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Avv As System.Windows.Forms.Label
    Friend WithEvents Cms_Empty As System.Windows.Forms.ContextMenuStrip
End Class
