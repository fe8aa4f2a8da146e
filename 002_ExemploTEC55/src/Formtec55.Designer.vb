<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Formtec55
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Formtec55))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.MenuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ResetarTEC55ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SairToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Tabtec = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.tbenviarletra = New System.Windows.Forms.TextBox
        Me.btenviarletra = New System.Windows.Forms.Button
        Me.pictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.trackbcontraste = New System.Windows.Forms.TrackBar
        Me.btdesenhardisplay = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.tbposy = New System.Windows.Forms.TextBox
        Me.tbposx = New System.Windows.Forms.TextBox
        Me.tbenviartexto = New System.Windows.Forms.TextBox
        Me.btposicaoxy = New System.Windows.Forms.Button
        Me.btenviatexto = New System.Windows.Forms.Button
        Me.btposicaoinicial = New System.Windows.Forms.Button
        Me.btbackspace = New System.Windows.Forms.Button
        Me.btpulalinha = New System.Windows.Forms.Button
        Me.btlimpadisplay = New System.Windows.Forms.Button
        Me.cbtamanhofonte = New System.Windows.Forms.CheckBox
        Me.cbcursor = New System.Windows.Forms.CheckBox
        Me.cbsenha = New System.Windows.Forms.CheckBox
        Me.cbecodisplay = New System.Windows.Forms.CheckBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.cbrepeticao = New System.Windows.Forms.CheckBox
        Me.cbbeeptec = New System.Windows.Forms.CheckBox
        Me.cbbeepcont = New System.Windows.Forms.CheckBox
        Me.btCapslock = New System.Windows.Forms.Button
        Me.btNumlock = New System.Windows.Forms.Button
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.tbcartao = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.cbleitorcartao = New System.Windows.Forms.CheckBox
        Me.MenuStrip1.SuspendLayout()
        Me.Tabtec.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.pictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trackbcontraste, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(412, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'MenuToolStripMenuItem
        '
        Me.MenuToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ResetarTEC55ToolStripMenuItem, Me.SairToolStripMenuItem})
        Me.MenuToolStripMenuItem.Name = "MenuToolStripMenuItem"
        Me.MenuToolStripMenuItem.Size = New System.Drawing.Size(45, 20)
        Me.MenuToolStripMenuItem.Text = "&Menu"
        '
        'ResetarTEC55ToolStripMenuItem
        '
        Me.ResetarTEC55ToolStripMenuItem.Name = "ResetarTEC55ToolStripMenuItem"
        Me.ResetarTEC55ToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.ResetarTEC55ToolStripMenuItem.Text = "Resetar TEC55"
        '
        'SairToolStripMenuItem
        '
        Me.SairToolStripMenuItem.Name = "SairToolStripMenuItem"
        Me.SairToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.SairToolStripMenuItem.Text = "Sair"
        '
        'Tabtec
        '
        Me.Tabtec.Controls.Add(Me.TabPage1)
        Me.Tabtec.Controls.Add(Me.TabPage2)
        Me.Tabtec.Controls.Add(Me.TabPage3)
        Me.Tabtec.Location = New System.Drawing.Point(0, 27)
        Me.Tabtec.Name = "Tabtec"
        Me.Tabtec.SelectedIndex = 0
        Me.Tabtec.Size = New System.Drawing.Size(393, 332)
        Me.Tabtec.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.Teal
        Me.TabPage1.Controls.Add(Me.tbenviarletra)
        Me.TabPage1.Controls.Add(Me.btenviarletra)
        Me.TabPage1.Controls.Add(Me.pictureBox1)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.trackbcontraste)
        Me.TabPage1.Controls.Add(Me.btdesenhardisplay)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.tbposy)
        Me.TabPage1.Controls.Add(Me.tbposx)
        Me.TabPage1.Controls.Add(Me.tbenviartexto)
        Me.TabPage1.Controls.Add(Me.btposicaoxy)
        Me.TabPage1.Controls.Add(Me.btenviatexto)
        Me.TabPage1.Controls.Add(Me.btposicaoinicial)
        Me.TabPage1.Controls.Add(Me.btbackspace)
        Me.TabPage1.Controls.Add(Me.btpulalinha)
        Me.TabPage1.Controls.Add(Me.btlimpadisplay)
        Me.TabPage1.Controls.Add(Me.cbtamanhofonte)
        Me.TabPage1.Controls.Add(Me.cbcursor)
        Me.TabPage1.Controls.Add(Me.cbsenha)
        Me.TabPage1.Controls.Add(Me.cbecodisplay)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(385, 306)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Display"
        '
        'tbenviarletra
        '
        Me.tbenviarletra.Location = New System.Drawing.Point(277, 188)
        Me.tbenviarletra.Name = "tbenviarletra"
        Me.tbenviarletra.Size = New System.Drawing.Size(100, 20)
        Me.tbenviarletra.TabIndex = 22
        '
        'btenviarletra
        '
        Me.btenviarletra.Location = New System.Drawing.Point(188, 185)
        Me.btenviarletra.Name = "btenviarletra"
        Me.btenviarletra.Size = New System.Drawing.Size(84, 23)
        Me.btenviarletra.TabIndex = 2
        Me.btenviarletra.Text = "Enviar Letra"
        Me.btenviarletra.UseVisualStyleBackColor = True
        '
        'pictureBox1
        '
        Me.pictureBox1.BackColor = System.Drawing.Color.White
        Me.pictureBox1.Image = CType(resources.GetObject("pictureBox1.Image"), System.Drawing.Image)
        Me.pictureBox1.Location = New System.Drawing.Point(4, 202)
        Me.pictureBox1.Name = "pictureBox1"
        Me.pictureBox1.Size = New System.Drawing.Size(178, 79)
        Me.pictureBox1.TabIndex = 21
        Me.pictureBox1.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label2.Location = New System.Drawing.Point(189, 220)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 13)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "Contraste"
        '
        'trackbcontraste
        '
        Me.trackbcontraste.BackColor = System.Drawing.Color.WhiteSmoke
        Me.trackbcontraste.Location = New System.Drawing.Point(192, 236)
        Me.trackbcontraste.Name = "trackbcontraste"
        Me.trackbcontraste.Size = New System.Drawing.Size(185, 45)
        Me.trackbcontraste.TabIndex = 16
        '
        'btdesenhardisplay
        '
        Me.btdesenhardisplay.Location = New System.Drawing.Point(11, 12)
        Me.btdesenhardisplay.Name = "btdesenhardisplay"
        Me.btdesenhardisplay.Size = New System.Drawing.Size(168, 74)
        Me.btdesenhardisplay.TabIndex = 11
        Me.btdesenhardisplay.Text = "Botão Desenhar no Display"
        Me.btdesenhardisplay.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(321, 163)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(12, 13)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "/"
        '
        'tbposy
        '
        Me.tbposy.Location = New System.Drawing.Point(335, 160)
        Me.tbposy.Name = "tbposy"
        Me.tbposy.Size = New System.Drawing.Size(30, 20)
        Me.tbposy.TabIndex = 14
        '
        'tbposx
        '
        Me.tbposx.Location = New System.Drawing.Point(288, 159)
        Me.tbposx.Name = "tbposx"
        Me.tbposx.Size = New System.Drawing.Size(30, 20)
        Me.tbposx.TabIndex = 13
        '
        'tbenviartexto
        '
        Me.tbenviartexto.Location = New System.Drawing.Point(277, 126)
        Me.tbenviartexto.Name = "tbenviartexto"
        Me.tbenviartexto.Size = New System.Drawing.Size(100, 20)
        Me.tbenviartexto.TabIndex = 12
        '
        'btposicaoxy
        '
        Me.btposicaoxy.Location = New System.Drawing.Point(188, 157)
        Me.btposicaoxy.Name = "btposicaoxy"
        Me.btposicaoxy.Size = New System.Drawing.Size(84, 23)
        Me.btposicaoxy.TabIndex = 10
        Me.btposicaoxy.Text = "Posição X/Y"
        Me.btposicaoxy.UseVisualStyleBackColor = True
        '
        'btenviatexto
        '
        Me.btenviatexto.Location = New System.Drawing.Point(188, 124)
        Me.btenviatexto.Name = "btenviatexto"
        Me.btenviatexto.Size = New System.Drawing.Size(84, 23)
        Me.btenviatexto.TabIndex = 9
        Me.btenviatexto.Text = "Enviar Texto"
        Me.btenviatexto.UseVisualStyleBackColor = True
        '
        'btposicaoinicial
        '
        Me.btposicaoinicial.Location = New System.Drawing.Point(188, 95)
        Me.btposicaoinicial.Name = "btposicaoinicial"
        Me.btposicaoinicial.Size = New System.Drawing.Size(177, 23)
        Me.btposicaoinicial.TabIndex = 8
        Me.btposicaoinicial.Text = "Posição Inicial"
        Me.btposicaoinicial.UseVisualStyleBackColor = True
        '
        'btbackspace
        '
        Me.btbackspace.Location = New System.Drawing.Point(188, 66)
        Me.btbackspace.Name = "btbackspace"
        Me.btbackspace.Size = New System.Drawing.Size(177, 23)
        Me.btbackspace.TabIndex = 7
        Me.btbackspace.Text = "BackSpace"
        Me.btbackspace.UseVisualStyleBackColor = True
        '
        'btpulalinha
        '
        Me.btpulalinha.Location = New System.Drawing.Point(188, 39)
        Me.btpulalinha.Name = "btpulalinha"
        Me.btpulalinha.Size = New System.Drawing.Size(177, 23)
        Me.btpulalinha.TabIndex = 5
        Me.btpulalinha.Text = "Pular Linha"
        Me.btpulalinha.UseVisualStyleBackColor = True
        '
        'btlimpadisplay
        '
        Me.btlimpadisplay.Location = New System.Drawing.Point(188, 12)
        Me.btlimpadisplay.Name = "btlimpadisplay"
        Me.btlimpadisplay.Size = New System.Drawing.Size(177, 23)
        Me.btlimpadisplay.TabIndex = 4
        Me.btlimpadisplay.Text = "Limpar Display"
        Me.btlimpadisplay.UseVisualStyleBackColor = True
        '
        'cbtamanhofonte
        '
        Me.cbtamanhofonte.AutoSize = True
        Me.cbtamanhofonte.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.cbtamanhofonte.Location = New System.Drawing.Point(11, 154)
        Me.cbtamanhofonte.Name = "cbtamanhofonte"
        Me.cbtamanhofonte.Size = New System.Drawing.Size(158, 17)
        Me.cbtamanhofonte.TabIndex = 3
        Me.cbtamanhofonte.Text = "Duplicar Tamanho da Fonte"
        Me.cbtamanhofonte.UseVisualStyleBackColor = True
        '
        'cbcursor
        '
        Me.cbcursor.AutoSize = True
        Me.cbcursor.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.cbcursor.Location = New System.Drawing.Point(11, 132)
        Me.cbcursor.Name = "cbcursor"
        Me.cbcursor.Size = New System.Drawing.Size(136, 17)
        Me.cbcursor.TabIndex = 2
        Me.cbcursor.Text = "Ativar/Desativar Cursor"
        Me.cbcursor.UseVisualStyleBackColor = True
        '
        'cbsenha
        '
        Me.cbsenha.AutoSize = True
        Me.cbsenha.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.cbsenha.ImageKey = "(none)"
        Me.cbsenha.Location = New System.Drawing.Point(11, 113)
        Me.cbsenha.Name = "cbsenha"
        Me.cbsenha.Size = New System.Drawing.Size(164, 17)
        Me.cbsenha.TabIndex = 1
        Me.cbsenha.Text = "Ativar/Desativar - Senha (***)"
        Me.cbsenha.UseVisualStyleBackColor = True
        '
        'cbecodisplay
        '
        Me.cbecodisplay.AutoSize = True
        Me.cbecodisplay.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.cbecodisplay.Location = New System.Drawing.Point(11, 95)
        Me.cbecodisplay.Name = "cbecodisplay"
        Me.cbecodisplay.Size = New System.Drawing.Size(171, 17)
        Me.cbecodisplay.TabIndex = 0
        Me.cbecodisplay.Text = "Ativar/Desativar - Eco Display "
        Me.cbecodisplay.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.Teal
        Me.TabPage2.Controls.Add(Me.Panel1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(385, 306)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Teclado"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.cbrepeticao)
        Me.Panel1.Controls.Add(Me.cbbeeptec)
        Me.Panel1.Controls.Add(Me.cbbeepcont)
        Me.Panel1.Controls.Add(Me.btCapslock)
        Me.Panel1.Controls.Add(Me.btNumlock)
        Me.Panel1.Location = New System.Drawing.Point(81, 42)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(207, 191)
        Me.Panel1.TabIndex = 0
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label5.Location = New System.Drawing.Point(130, 29)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(51, 13)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "Capslock"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label4.Location = New System.Drawing.Point(28, 29)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(49, 13)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Numlock"
        '
        'cbrepeticao
        '
        Me.cbrepeticao.AutoSize = True
        Me.cbrepeticao.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.cbrepeticao.Location = New System.Drawing.Point(18, 134)
        Me.cbrepeticao.Name = "cbrepeticao"
        Me.cbrepeticao.Size = New System.Drawing.Size(161, 17)
        Me.cbrepeticao.TabIndex = 4
        Me.cbrepeticao.Text = "Ativar/Desativar - Repetição"
        Me.cbrepeticao.UseVisualStyleBackColor = True
        '
        'cbbeeptec
        '
        Me.cbbeeptec.AutoSize = True
        Me.cbbeeptec.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.cbbeeptec.Location = New System.Drawing.Point(18, 111)
        Me.cbbeeptec.Name = "cbbeeptec"
        Me.cbbeeptec.Size = New System.Drawing.Size(172, 17)
        Me.cbbeeptec.TabIndex = 3
        Me.cbbeeptec.Text = "Ativar/Desativar - Beep Teclas"
        Me.cbbeeptec.UseVisualStyleBackColor = True
        '
        'cbbeepcont
        '
        Me.cbbeepcont.AutoSize = True
        Me.cbbeepcont.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.cbbeepcont.Location = New System.Drawing.Point(18, 88)
        Me.cbbeepcont.Name = "cbbeepcont"
        Me.cbbeepcont.Size = New System.Drawing.Size(182, 17)
        Me.cbbeepcont.TabIndex = 2
        Me.cbbeepcont.Text = "Ativar/Desativar - Beep Continuo"
        Me.cbbeepcont.UseVisualStyleBackColor = True
        '
        'btCapslock
        '
        Me.btCapslock.Location = New System.Drawing.Point(105, 45)
        Me.btCapslock.Name = "btCapslock"
        Me.btCapslock.Size = New System.Drawing.Size(99, 23)
        Me.btCapslock.TabIndex = 1
        Me.btCapslock.Text = "Habilita"
        Me.btCapslock.UseVisualStyleBackColor = True
        '
        'btNumlock
        '
        Me.btNumlock.Location = New System.Drawing.Point(3, 45)
        Me.btNumlock.Name = "btNumlock"
        Me.btNumlock.Size = New System.Drawing.Size(99, 23)
        Me.btNumlock.TabIndex = 0
        Me.btNumlock.Text = "Habilita"
        Me.btNumlock.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.Teal
        Me.TabPage3.Controls.Add(Me.tbcartao)
        Me.TabPage3.Controls.Add(Me.Label3)
        Me.TabPage3.Controls.Add(Me.cbleitorcartao)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(385, 306)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Cartão"
        '
        'tbcartao
        '
        Me.tbcartao.Location = New System.Drawing.Point(178, 182)
        Me.tbcartao.Name = "tbcartao"
        Me.tbcartao.Size = New System.Drawing.Size(181, 20)
        Me.tbcartao.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(175, 153)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(149, 13)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Resultado da leitura do cartão"
        '
        'cbleitorcartao
        '
        Me.cbleitorcartao.AutoSize = True
        Me.cbleitorcartao.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.cbleitorcartao.Location = New System.Drawing.Point(27, 77)
        Me.cbleitorcartao.Name = "cbleitorcartao"
        Me.cbleitorcartao.Size = New System.Drawing.Size(181, 17)
        Me.cbleitorcartao.TabIndex = 0
        Me.cbleitorcartao.Text = "Ativar/Desativar Leitor de Cartão"
        Me.cbleitorcartao.UseVisualStyleBackColor = True
        '
        'Formtec55
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(412, 358)
        Me.Controls.Add(Me.Tabtec)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Formtec55"
        Me.Text = " TEC55 VB.NET"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Tabtec.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.pictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trackbcontraste, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents MenuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResetarTEC55ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SairToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Tabtec As System.Windows.Forms.TabControl
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Private WithEvents pictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents trackbcontraste As System.Windows.Forms.TrackBar
    Friend WithEvents btdesenhardisplay As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tbposy As System.Windows.Forms.TextBox
    Friend WithEvents tbposx As System.Windows.Forms.TextBox
    Friend WithEvents tbenviartexto As System.Windows.Forms.TextBox
    Friend WithEvents btposicaoxy As System.Windows.Forms.Button
    Friend WithEvents btenviatexto As System.Windows.Forms.Button
    Friend WithEvents btposicaoinicial As System.Windows.Forms.Button
    Friend WithEvents btbackspace As System.Windows.Forms.Button
    Friend WithEvents btpulalinha As System.Windows.Forms.Button
    Friend WithEvents btlimpadisplay As System.Windows.Forms.Button
    Friend WithEvents cbtamanhofonte As System.Windows.Forms.CheckBox
    Friend WithEvents cbcursor As System.Windows.Forms.CheckBox
    Friend WithEvents cbsenha As System.Windows.Forms.CheckBox
    Friend WithEvents cbecodisplay As System.Windows.Forms.CheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btCapslock As System.Windows.Forms.Button
    Friend WithEvents btNumlock As System.Windows.Forms.Button
    Friend WithEvents cbrepeticao As System.Windows.Forms.CheckBox
    Friend WithEvents cbbeeptec As System.Windows.Forms.CheckBox
    Friend WithEvents cbbeepcont As System.Windows.Forms.CheckBox
    Friend WithEvents cbleitorcartao As System.Windows.Forms.CheckBox
    Friend WithEvents tbcartao As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents tbenviarletra As System.Windows.Forms.TextBox
    Friend WithEvents btenviarletra As System.Windows.Forms.Button

End Class
