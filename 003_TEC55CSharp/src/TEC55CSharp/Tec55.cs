/*
 * Runs a Windows Forms test panel for the TEC-55 device. The constructor builds the controls,
 * opens the device through DllConnection, resets it, and fills the input boxes with sample values.
 * Most buttons, checkboxes and the contrast slider forward one user action straight to a matching
 * native call, turning checkbox states into 1 or 0. SetEcho takes two values at once, and the lock
 * buttons toggle a stored state, so those four values live in fields. The device is closed by the
 * Sair button, which also ends the application, and again when the form is disposed.
 */
using System;
using System.Windows.Forms;

namespace TEC55CSharp
{
    public class Tec55 : Form
    {
        private System.Windows.Forms.TabControl tbTeclado;
        private System.Windows.Forms.TabPage tabPage1;
        private System.Windows.Forms.Button btPosInicial;
        private System.Windows.Forms.Button btPulaLinha;
        private System.Windows.Forms.Button btBackSpace;
        private System.Windows.Forms.Button btLimpaDisplay;
        private System.Windows.Forms.Button btSair;
        private System.Windows.Forms.TextBox tbEnviaTexto;
        private System.Windows.Forms.Button btEnviaTexto;
        private System.Windows.Forms.Button btPulaLinhaPosIni;
        private System.Windows.Forms.MaskedTextBox mtbPosY;
        private System.Windows.Forms.MaskedTextBox mtbPosX;
        private System.Windows.Forms.Button btPosXY;
        private System.Windows.Forms.TrackBar trbContraste;
        private System.Windows.Forms.Label label1;
        private System.Windows.Forms.Button btDesenharDisplay;
        private System.Windows.Forms.CheckBox cbDuplicFonte;
        private System.Windows.Forms.CheckBox cbCursor;
        private System.Windows.Forms.CheckBox cbSenha;
        private System.Windows.Forms.CheckBox cbEcoDisplay;
        private System.Windows.Forms.TabPage tabPage2;
        private System.Windows.Forms.CheckBox cbRepeticao;
        private System.Windows.Forms.CheckBox cbBeepTeclas;
        private System.Windows.Forms.CheckBox cbBeepCont;
        private System.Windows.Forms.Button btNumLock;
        private System.Windows.Forms.Button btCapsLock;
        private System.Windows.Forms.TextBox tbCartao;
        private System.Windows.Forms.CheckBox cbLeitorCartao;
        private System.Windows.Forms.Label label2;
        private System.Windows.Forms.Label lbContraste;
        private System.Windows.Forms.PictureBox pictureBox1;

        /// <summary>
        /// All DLL work happens on this form. CloseTec55 is called from the Sair button and again
        /// when the form is disposed, however it was closed.
        /// </summary>
        public Tec55()
        {
            //Chamada padraao do Form Tec55.
            InitializeComponent();
            //Chamada aos comandos padraõa TEC-55.
            DllConnection.OpenTec55();
            // OpenTec55 runs before any other device call, and Reset follows at once. Both happen
            // before the form is shown, so no handler can fire first.
            DllConnection.Reset();
            //Inicializa os textos de entradas.
            tbEnviaTexto.Text = "Tec 55 Teste Cyvinix";
            // Both masks are "000", so each position takes at most three digits. 2 and 4 are only
            // starting values for the Posição X/Y button.
            mtbPosX.Text = "2";
            mtbPosY.Text = "4";
            tbCartao.Text = "Ative a leitura e passe o cartão";
        }


        #region "Form Tec55"

        private System.ComponentModel.IContainer components = null;

        protected override void Dispose(bool disposing)
        {

            if ((disposing) && (components != null))
            {
                components.Dispose();

            }
            // Dispose can run more than once; the device is closed on the first.
            if ((disposing) && (!IsDisposed))
                DllConnection.CloseTec55();

            // The IsDisposed check above depends on running before this call, because base.Dispose
            // is what sets IsDisposed to true.
            base.Dispose(disposing);
        }

        /// <summary>
        /// Builds both tab pages and wires each control's event to the handlers below. Equal
        /// MinimumSize and MaximumSize of 526 by 367 keep the window from being resized.
        /// </summary>
        private void InitializeComponent()
        {
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(Tec55));
            this.tbTeclado = new System.Windows.Forms.TabControl();
            this.tabPage1 = new System.Windows.Forms.TabPage();
            this.pictureBox1 = new System.Windows.Forms.PictureBox();
            this.lbContraste = new System.Windows.Forms.Label();
            this.cbDuplicFonte = new System.Windows.Forms.CheckBox();
            this.cbCursor = new System.Windows.Forms.CheckBox();
            this.cbSenha = new System.Windows.Forms.CheckBox();
            this.cbEcoDisplay = new System.Windows.Forms.CheckBox();
            this.btDesenharDisplay = new System.Windows.Forms.Button();
            this.label1 = new System.Windows.Forms.Label();
            this.trbContraste = new System.Windows.Forms.TrackBar();
            this.mtbPosY = new System.Windows.Forms.MaskedTextBox();
            this.mtbPosX = new System.Windows.Forms.MaskedTextBox();
            this.btPosXY = new System.Windows.Forms.Button();
            this.tbEnviaTexto = new System.Windows.Forms.TextBox();
            this.btEnviaTexto = new System.Windows.Forms.Button();
            this.btPulaLinhaPosIni = new System.Windows.Forms.Button();
            this.btPosInicial = new System.Windows.Forms.Button();
            this.btPulaLinha = new System.Windows.Forms.Button();
            this.btBackSpace = new System.Windows.Forms.Button();
            this.btLimpaDisplay = new System.Windows.Forms.Button();
            this.tabPage2 = new System.Windows.Forms.TabPage();
            this.label2 = new System.Windows.Forms.Label();
            this.tbCartao = new System.Windows.Forms.TextBox();
            this.cbLeitorCartao = new System.Windows.Forms.CheckBox();
            this.cbRepeticao = new System.Windows.Forms.CheckBox();
            this.cbBeepTeclas = new System.Windows.Forms.CheckBox();
            this.cbBeepCont = new System.Windows.Forms.CheckBox();
            this.btNumLock = new System.Windows.Forms.Button();
            this.btCapsLock = new System.Windows.Forms.Button();
            this.btSair = new System.Windows.Forms.Button();
            this.tbTeclado.SuspendLayout();
            this.tabPage1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.pictureBox1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.trbContraste)).BeginInit();
            this.tabPage2.SuspendLayout();
            this.SuspendLayout();
            // 
            // tbTeclado
            // 
            this.tbTeclado.AllowDrop = true;
            this.tbTeclado.Controls.Add(this.tabPage1);
            this.tbTeclado.Controls.Add(this.tabPage2);
            this.tbTeclado.ImeMode = System.Windows.Forms.ImeMode.NoControl;
            this.tbTeclado.Location = new System.Drawing.Point(2, -2);
            this.tbTeclado.Multiline = true;
            this.tbTeclado.Name = "tbTeclado";
            this.tbTeclado.SelectedIndex = 0;
            this.tbTeclado.Size = new System.Drawing.Size(514, 304);
            this.tbTeclado.TabIndex = 0;
            // 
            // tabPage1
            // 
            this.tabPage1.BackColor = System.Drawing.Color.PaleTurquoise;
            this.tabPage1.Controls.Add(this.pictureBox1);
            this.tabPage1.Controls.Add(this.lbContraste);
            this.tabPage1.Controls.Add(this.cbDuplicFonte);
            this.tabPage1.Controls.Add(this.cbCursor);
            this.tabPage1.Controls.Add(this.cbSenha);
            this.tabPage1.Controls.Add(this.cbEcoDisplay);
            this.tabPage1.Controls.Add(this.btDesenharDisplay);
            this.tabPage1.Controls.Add(this.label1);
            this.tabPage1.Controls.Add(this.trbContraste);
            this.tabPage1.Controls.Add(this.mtbPosY);
            this.tabPage1.Controls.Add(this.mtbPosX);
            this.tabPage1.Controls.Add(this.btPosXY);
            this.tabPage1.Controls.Add(this.tbEnviaTexto);
            this.tabPage1.Controls.Add(this.btEnviaTexto);
            this.tabPage1.Controls.Add(this.btPulaLinhaPosIni);
            this.tabPage1.Controls.Add(this.btPosInicial);
            this.tabPage1.Controls.Add(this.btPulaLinha);
            this.tabPage1.Controls.Add(this.btBackSpace);
            this.tabPage1.Controls.Add(this.btLimpaDisplay);
            this.tabPage1.Location = new System.Drawing.Point(4, 22);
            this.tabPage1.Name = "tabPage1";
            this.tabPage1.Padding = new System.Windows.Forms.Padding(3);
            this.tabPage1.Size = new System.Drawing.Size(506, 278);
            this.tabPage1.TabIndex = 0;
            this.tabPage1.Text = "Display";
            this.tabPage1.Click += new System.EventHandler(this.tabPage1_Click);
            // 
            // pictureBox1
            // 
            this.pictureBox1.Image = ((System.Drawing.Image)(resources.GetObject("pictureBox1.Image")));
            this.pictureBox1.Location = new System.Drawing.Point(19, 169);
            this.pictureBox1.Name = "pictureBox1";
            this.pictureBox1.Size = new System.Drawing.Size(175, 82);
            this.pictureBox1.TabIndex = 20;
            this.pictureBox1.TabStop = false;
            // 
            // lbContraste
            // 
            this.lbContraste.AutoSize = true;
            this.lbContraste.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lbContraste.Location = new System.Drawing.Point(297, 208);
            this.lbContraste.Name = "lbContraste";
            this.lbContraste.Size = new System.Drawing.Size(0, 16);
            this.lbContraste.TabIndex = 19;
            // 
            // cbDuplicFonte
            // 
            this.cbDuplicFonte.AutoSize = true;
            this.cbDuplicFonte.Location = new System.Drawing.Point(7, 107);
            this.cbDuplicFonte.Name = "cbDuplicFonte";
            this.cbDuplicFonte.Size = new System.Drawing.Size(160, 17);
            this.cbDuplicFonte.TabIndex = 16;
            this.cbDuplicFonte.Text = "Duplicar Tamanho Da Fonte";
            this.cbDuplicFonte.UseVisualStyleBackColor = true;
            this.cbDuplicFonte.CheckedChanged += new System.EventHandler(this.cbDuplicFonte_CheckedChanged);
            // 
            // cbCursor
            // 
            this.cbCursor.AutoSize = true;
            this.cbCursor.Location = new System.Drawing.Point(7, 78);
            this.cbCursor.Name = "cbCursor";
            this.cbCursor.Size = new System.Drawing.Size(136, 17);
            this.cbCursor.TabIndex = 15;
            this.cbCursor.Text = "Ativar/Desativar Cursor";
            this.cbCursor.UseVisualStyleBackColor = true;
            this.cbCursor.CheckedChanged += new System.EventHandler(this.cbCursor_CheckedChanged);
            // 
            // cbSenha
            // 
            this.cbSenha.AutoSize = true;
            this.cbSenha.Location = new System.Drawing.Point(7, 49);
            this.cbSenha.Name = "cbSenha";
            this.cbSenha.Size = new System.Drawing.Size(164, 17);
            this.cbSenha.TabIndex = 14;
            this.cbSenha.Text = "Ativar/Desativar - Senha (***)";
            this.cbSenha.UseVisualStyleBackColor = true;
            this.cbSenha.CheckedChanged += new System.EventHandler(this.cbSenha_CheckedChanged);
            // 
            // cbEcoDisplay
            // 
            this.cbEcoDisplay.AutoSize = true;
            this.cbEcoDisplay.Location = new System.Drawing.Point(7, 20);
            this.cbEcoDisplay.Name = "cbEcoDisplay";
            this.cbEcoDisplay.Size = new System.Drawing.Size(171, 17);
            this.cbEcoDisplay.TabIndex = 13;
            this.cbEcoDisplay.Text = "Ativar/Desativar - Eco Display ";
            this.cbEcoDisplay.UseVisualStyleBackColor = true;
            this.cbEcoDisplay.CheckedChanged += new System.EventHandler(this.cbEcoDisplay_CheckedChanged);
            // 
            // btDesenharDisplay
            // 
            this.btDesenharDisplay.Location = new System.Drawing.Point(220, 153);
            this.btDesenharDisplay.Name = "btDesenharDisplay";
            this.btDesenharDisplay.Size = new System.Drawing.Size(94, 35);
            this.btDesenharDisplay.TabIndex = 12;
            this.btDesenharDisplay.Text = "Desenhar no Display";
            this.btDesenharDisplay.UseVisualStyleBackColor = true;
            this.btDesenharDisplay.Click += new System.EventHandler(this.btDesenharDisplay_Click);
            // 
            // label1
            // 
            this.label1.AutoSize = true;
            this.label1.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label1.Location = new System.Drawing.Point(217, 208);
            this.label1.Name = "label1";
            this.label1.Size = new System.Drawing.Size(74, 16);
            this.label1.TabIndex = 11;
            this.label1.Text = "Contraste";
            // 
            // trbContraste
            // 
            this.trbContraste.BackColor = System.Drawing.Color.AliceBlue;
            this.trbContraste.Location = new System.Drawing.Point(220, 227);
            this.trbContraste.Name = "trbContraste";
            this.trbContraste.Size = new System.Drawing.Size(180, 45);
            this.trbContraste.TabIndex = 10;
            this.trbContraste.Scroll += new System.EventHandler(this.trbContraste_Scroll);
            // 
            // mtbPosY
            // 
            this.mtbPosY.BeepOnError = true;
            this.mtbPosY.Location = new System.Drawing.Point(379, 105);
            this.mtbPosY.Mask = "000";
            this.mtbPosY.Name = "mtbPosY";
            this.mtbPosY.PromptChar = ' ';
            this.mtbPosY.RightToLeft = System.Windows.Forms.RightToLeft.No;
            this.mtbPosY.Size = new System.Drawing.Size(36, 20);
            this.mtbPosY.TabIndex = 9;
            this.mtbPosY.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            this.mtbPosY.ValidatingType = typeof(int);
            // 
            // mtbPosX
            // 
            this.mtbPosX.BeepOnError = true;
            this.mtbPosX.Location = new System.Drawing.Point(321, 105);
            this.mtbPosX.Mask = "000";
            this.mtbPosX.Name = "mtbPosX";
            this.mtbPosX.PromptChar = ' ';
            this.mtbPosX.RightToLeft = System.Windows.Forms.RightToLeft.No;
            this.mtbPosX.Size = new System.Drawing.Size(36, 20);
            this.mtbPosX.TabIndex = 8;
            this.mtbPosX.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            this.mtbPosX.ValidatingType = typeof(int);
            // 
            // btPosXY
            // 
            this.btPosXY.Location = new System.Drawing.Point(220, 103);
            this.btPosXY.Name = "btPosXY";
            this.btPosXY.Size = new System.Drawing.Size(94, 23);
            this.btPosXY.TabIndex = 7;
            this.btPosXY.Text = "Posição X/Y";
            this.btPosXY.UseVisualStyleBackColor = true;
            this.btPosXY.Click += new System.EventHandler(this.btPosXY_Click);
            // 
            // tbEnviaTexto
            // 
            this.tbEnviaTexto.Location = new System.Drawing.Point(321, 76);
            this.tbEnviaTexto.Name = "tbEnviaTexto";
            this.tbEnviaTexto.Size = new System.Drawing.Size(179, 20);
            this.tbEnviaTexto.TabIndex = 6;
            // 
            // btEnviaTexto
            // 
            this.btEnviaTexto.Location = new System.Drawing.Point(220, 74);
            this.btEnviaTexto.Name = "btEnviaTexto";
            this.btEnviaTexto.Size = new System.Drawing.Size(94, 23);
            this.btEnviaTexto.TabIndex = 5;
            this.btEnviaTexto.Text = "Envia Texto";
            this.btEnviaTexto.UseVisualStyleBackColor = true;
            this.btEnviaTexto.Click += new System.EventHandler(this.btEnviaTexto_Click);
            // 
            // btPulaLinhaPosIni
            // 
            this.btPulaLinhaPosIni.Location = new System.Drawing.Point(417, 16);
            this.btPulaLinhaPosIni.Name = "btPulaLinhaPosIni";
            this.btPulaLinhaPosIni.Size = new System.Drawing.Size(83, 52);
            this.btPulaLinhaPosIni.TabIndex = 4;
            this.btPulaLinhaPosIni.Text = "Pula linha Posição Inicial";
            this.btPulaLinhaPosIni.UseVisualStyleBackColor = true;
            this.btPulaLinhaPosIni.Click += new System.EventHandler(this.btPulaLinhaPosIni_Click);
            // 
            // btPosInicial
            // 
            this.btPosInicial.Location = new System.Drawing.Point(321, 45);
            this.btPosInicial.Name = "btPosInicial";
            this.btPosInicial.Size = new System.Drawing.Size(94, 23);
            this.btPosInicial.TabIndex = 3;
            this.btPosInicial.Text = "Posição Inicial";
            this.btPosInicial.UseVisualStyleBackColor = true;
            this.btPosInicial.Click += new System.EventHandler(this.btPosInicial_Click);
            // 
            // btPulaLinha
            // 
            this.btPulaLinha.Location = new System.Drawing.Point(320, 16);
            this.btPulaLinha.Name = "btPulaLinha";
            this.btPulaLinha.Size = new System.Drawing.Size(94, 23);
            this.btPulaLinha.TabIndex = 2;
            this.btPulaLinha.Text = "Pular Linha";
            this.btPulaLinha.UseVisualStyleBackColor = true;
            this.btPulaLinha.Click += new System.EventHandler(this.btPulaLinha_Click);
            // 
            // btBackSpace
            // 
            this.btBackSpace.Location = new System.Drawing.Point(220, 45);
            this.btBackSpace.Name = "btBackSpace";
            this.btBackSpace.Size = new System.Drawing.Size(94, 23);
            this.btBackSpace.TabIndex = 1;
            this.btBackSpace.Text = "BackSpace";
            this.btBackSpace.UseVisualStyleBackColor = true;
            this.btBackSpace.Click += new System.EventHandler(this.btBackSpace_Click);
            // 
            // btLimpaDisplay
            // 
            this.btLimpaDisplay.Location = new System.Drawing.Point(220, 16);
            this.btLimpaDisplay.Name = "btLimpaDisplay";
            this.btLimpaDisplay.Size = new System.Drawing.Size(94, 23);
            this.btLimpaDisplay.TabIndex = 0;
            this.btLimpaDisplay.Text = "Limpar o Display";
            this.btLimpaDisplay.UseVisualStyleBackColor = true;
            this.btLimpaDisplay.Click += new System.EventHandler(this.btLimpaDisplay_Click);
            // 
            // tabPage2
            // 
            this.tabPage2.BackColor = System.Drawing.Color.PaleTurquoise;
            this.tabPage2.Controls.Add(this.label2);
            this.tabPage2.Controls.Add(this.tbCartao);
            this.tabPage2.Controls.Add(this.cbLeitorCartao);
            this.tabPage2.Controls.Add(this.cbRepeticao);
            this.tabPage2.Controls.Add(this.cbBeepTeclas);
            this.tabPage2.Controls.Add(this.cbBeepCont);
            this.tabPage2.Controls.Add(this.btNumLock);
            this.tabPage2.Controls.Add(this.btCapsLock);
            this.tabPage2.Location = new System.Drawing.Point(4, 22);
            this.tabPage2.Name = "tabPage2";
            this.tabPage2.Padding = new System.Windows.Forms.Padding(3);
            this.tabPage2.RightToLeft = System.Windows.Forms.RightToLeft.No;
            this.tabPage2.Size = new System.Drawing.Size(506, 278);
            this.tabPage2.TabIndex = 1;
            this.tabPage2.Text = "Teclado / Cartão";
            // 
            // label2
            // 
            this.label2.AutoSize = true;
            this.label2.Location = new System.Drawing.Point(266, 198);
            this.label2.Name = "label2";
            this.label2.Size = new System.Drawing.Size(149, 13);
            this.label2.TabIndex = 7;
            this.label2.Text = "Resultado da leitura do cartão";
            // 
            // tbCartao
            // 
            this.tbCartao.Location = new System.Drawing.Point(269, 214);
            this.tbCartao.Name = "tbCartao";
            this.tbCartao.Size = new System.Drawing.Size(182, 20);
            this.tbCartao.TabIndex = 6;
            // 
            // cbLeitorCartao
            // 
            this.cbLeitorCartao.AutoSize = true;
            this.cbLeitorCartao.Location = new System.Drawing.Point(21, 216);
            this.cbLeitorCartao.Name = "cbLeitorCartao";
            this.cbLeitorCartao.Size = new System.Drawing.Size(181, 17);
            this.cbLeitorCartao.TabIndex = 5;
            this.cbLeitorCartao.Text = "Ativar/Desativar Leitor de Cartão";
            this.cbLeitorCartao.UseVisualStyleBackColor = true;
            this.cbLeitorCartao.CheckedChanged += new System.EventHandler(this.cbLeitorCartao_CheckedChanged);
            // 
            // cbRepeticao
            // 
            this.cbRepeticao.AutoSize = true;
            this.cbRepeticao.Location = new System.Drawing.Point(21, 150);
            this.cbRepeticao.Name = "cbRepeticao";
            this.cbRepeticao.Size = new System.Drawing.Size(161, 17);
            this.cbRepeticao.TabIndex = 4;
            this.cbRepeticao.Text = "Ativar/Desativar - Repetição";
            this.cbRepeticao.UseVisualStyleBackColor = true;
            this.cbRepeticao.CheckedChanged += new System.EventHandler(this.cbRepeticao_CheckedChanged);
            // 
            // cbBeepTeclas
            // 
            this.cbBeepTeclas.AutoSize = true;
            this.cbBeepTeclas.Location = new System.Drawing.Point(21, 118);
            this.cbBeepTeclas.Name = "cbBeepTeclas";
            this.cbBeepTeclas.Size = new System.Drawing.Size(172, 17);
            this.cbBeepTeclas.TabIndex = 3;
            this.cbBeepTeclas.Text = "Ativar/Desativar - Beep Teclas";
            this.cbBeepTeclas.UseVisualStyleBackColor = true;
            this.cbBeepTeclas.CheckedChanged += new System.EventHandler(this.cbBeepTeclas_CheckedChanged);
            // 
            // cbBeepCont
            // 
            this.cbBeepCont.AutoSize = true;
            this.cbBeepCont.Location = new System.Drawing.Point(21, 86);
            this.cbBeepCont.Name = "cbBeepCont";
            this.cbBeepCont.Size = new System.Drawing.Size(182, 17);
            this.cbBeepCont.TabIndex = 2;
            this.cbBeepCont.Text = "Ativar/Desativar - Beep Continuo";
            this.cbBeepCont.UseVisualStyleBackColor = true;
            this.cbBeepCont.CheckedChanged += new System.EventHandler(this.cbBeepCont_CheckedChanged);
            // 
            // btNumLock
            // 
            this.btNumLock.Location = new System.Drawing.Point(21, 23);
            this.btNumLock.Name = "btNumLock";
            this.btNumLock.Size = new System.Drawing.Size(102, 34);
            this.btNumLock.TabIndex = 1;
            this.btNumLock.Text = "Alterar NumLock";
            this.btNumLock.UseVisualStyleBackColor = true;
            this.btNumLock.Click += new System.EventHandler(this.btNumLock_Click);
            // 
            // btCapsLock
            // 
            this.btCapsLock.Location = new System.Drawing.Point(349, 23);
            this.btCapsLock.Name = "btCapsLock";
            this.btCapsLock.Size = new System.Drawing.Size(102, 34);
            this.btCapsLock.TabIndex = 0;
            this.btCapsLock.Text = "Aterar Caps Lock";
            this.btCapsLock.UseVisualStyleBackColor = true;
            this.btCapsLock.Click += new System.EventHandler(this.btCapsLock_Click);
            // 
            // btSair
            // 
            this.btSair.Location = new System.Drawing.Point(479, 308);
            this.btSair.Name = "btSair";
            this.btSair.Size = new System.Drawing.Size(37, 20);
            this.btSair.TabIndex = 1;
            this.btSair.Text = "Sair";
            this.btSair.UseVisualStyleBackColor = true;
            this.btSair.Click += new System.EventHandler(this.btSair_Click);
            // 
            // Tec55
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.BackColor = System.Drawing.SystemColors.WindowText;
            this.ClientSize = new System.Drawing.Size(518, 333);
            this.Controls.Add(this.btSair);
            this.Controls.Add(this.tbTeclado);
            this.Icon = ((System.Drawing.Icon)(resources.GetObject("$this.Icon")));
            this.MaximumSize = new System.Drawing.Size(526, 367);
            this.MinimumSize = new System.Drawing.Size(526, 367);
            this.Name = "Tec55";
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
            this.Text = "Tec 55 C#";
            this.tbTeclado.ResumeLayout(false);
            this.tabPage1.ResumeLayout(false);
            this.tabPage1.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.pictureBox1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.trbContraste)).EndInit();
            this.tabPage2.ResumeLayout(false);
            this.tabPage2.PerformLayout();
            this.ResumeLayout(false);

        }

        #endregion

        #region "Função TabPage1"

        private void btLimpaDisplay_Click(object sender, EventArgs e)
        {
            DllConnection.FormFeed();
        }
        private void btBackSpace_Click(object sender, EventArgs e)
        {
            DllConnection.BackSpace();
        }


        private void btPulaLinha_Click(object sender, EventArgs e)
        {
            DllConnection.LineFeed();
        }


        private void btPosInicial_Click(object sender, EventArgs e)
        {
            DllConnection.CarRet();
        }


        private void btPulaLinhaPosIni_Click(object sender, EventArgs e)
        {
            // Sends the same two calls as the Pular Linha and Posição Inicial buttons, in that
            // order. The drawing handler uses the same pair before drawing.
            DllConnection.LineFeed();
            DllConnection.CarRet();
        }


        private void btEnviaTexto_Click(object sender, EventArgs e)
        {
            // An empty box shows an error instead of sending a zero-length array to DispStr.
            if ((tbEnviaTexto.Text == null) || (tbEnviaTexto.Text == ""))
            {
                MessageBox.Show("Favor digitar algum texto!!", "Erro");
            }
            else
            {
                // The text goes out exactly as typed; nothing adds a terminator or length here.
                DllConnection.DispStr(tbEnviaTexto.Text.ToCharArray());
            }
        }



        private void btPosXY_Click(object sender, EventArgs e)
        {
            // Both boxes must hold digits. With the "000" mask and a blank prompt char, Text holds
            // only what was typed, for example "2".
            if ((mtbPosX.Text == null) || (mtbPosX.Text == "") || (mtbPosY.Text == null) || (mtbPosY.Text == ""))
            {
                MessageBox.Show("Favor digitar alguma posição!!", "Erro");
            }
            else
            {
                // Convert.ToInt32 parses the digits, so the sample values give GoToXY(2, 4). Three
                // digits allow values up to 999.
                int X = Convert.ToInt32(mtbPosX.Text);
                int Y = Convert.ToInt32(mtbPosY.Text);
                DllConnection.GoToXY(X, Y);
            }

        }


        /// <summary>
        /// The designer sets no Minimum or Maximum, so the slider keeps the TrackBar default range
        /// of 0 to 10. The same value goes to the device and to the label. The label stays empty
        /// until the first scroll.
        /// </summary>
        private void trbContraste_Scroll(object sender, EventArgs e)
        {
            DllConnection.Contraste(trbContraste.Value);
            lbContraste.Text = Convert.ToString(trbContraste.Value);
        }

        private void btDesenharDisplay_Click(object sender, EventArgs e)
        {
            //figura teste para desenhar no display

            DllConnection.LineFeed();
            DllConnection.CarRet();

            // Each element is filled from an int between 0 and 255 through Convert.ToChar, which
            // gives the char with that code. The count is passed to DispGraph separately.
            char[] figura = new char[50];

            figura[0] = Convert.ToChar(255);
            figura[1] = Convert.ToChar(192);
            figura[2] = Convert.ToChar(160);
            figura[3] = Convert.ToChar(144);
            figura[4] = Convert.ToChar(136);
            figura[5] = Convert.ToChar(132);
            figura[6] = Convert.ToChar(130);
            figura[7] = Convert.ToChar(129);
            figura[8] = Convert.ToChar(129);
            figura[9] = Convert.ToChar(130);
            figura[10] = Convert.ToChar(132);
            figura[11] = Convert.ToChar(132);
            figura[12] = Convert.ToChar(132);
            figura[13] = Convert.ToChar(132);
            figura[14] = Convert.ToChar(132);
            figura[15] = Convert.ToChar(130);
            figura[16] = Convert.ToChar(129);
            figura[17] = Convert.ToChar(129);
            figura[18] = Convert.ToChar(130);
            figura[19] = Convert.ToChar(132);
            figura[20] = Convert.ToChar(136);
            figura[21] = Convert.ToChar(144);
            figura[22] = Convert.ToChar(160);
            figura[23] = Convert.ToChar(192);
            figura[24] = Convert.ToChar(255);
            figura[25] = Convert.ToChar(255);
            figura[26] = Convert.ToChar(3);
            figura[27] = Convert.ToChar(5);
            figura[28] = Convert.ToChar(9);
            figura[29] = Convert.ToChar(17);
            figura[30] = Convert.ToChar(33);
            figura[31] = Convert.ToChar(65);
            figura[32] = Convert.ToChar(129);
            figura[33] = Convert.ToChar(1);
            figura[34] = Convert.ToChar(1);
            figura[35] = Convert.ToChar(1);
            figura[36] = Convert.ToChar(1);
            figura[37] = Convert.ToChar(1);
            figura[38] = Convert.ToChar(1);
            figura[39] = Convert.ToChar(1);
            figura[40] = Convert.ToChar(1);
            figura[41] = Convert.ToChar(1);
            figura[42] = Convert.ToChar(129);
            figura[43] = Convert.ToChar(65);
            figura[44] = Convert.ToChar(33);
            figura[45] = Convert.ToChar(17);
            figura[46] = Convert.ToChar(9);
            figura[47] = Convert.ToChar(5);
            figura[48] = Convert.ToChar(3);
            figura[49] = Convert.ToChar(255);

            // The count of 50 matches figura's length, and 25 and 16 are the x and y passed for
            // placement.
            DllConnection.DispGraph(50, figura, 25, 16);
        }

        #endregion

        /// <summary>
        /// Each echo checkbox updates only its own field and then sends both, so SetEcho always
        /// gets the current state of both boxes. Both start at 0, matching the unchecked boxes.
        /// </summary>
        int setEchoSenha;
        int setEcho;
        private void cbEcoDisplay_CheckedChanged(object sender, EventArgs e)
        {

            // Convert.ToInt32 on a bool gives 1 when checked and 0 when not.
            setEcho = Convert.ToInt32(cbEcoDisplay.Checked);
            DllConnection.SetEcho(setEcho, setEchoSenha);
        }

        private void cbSenha_CheckedChanged(object sender, EventArgs e)
        {
            setEchoSenha = Convert.ToInt32(cbSenha.Checked);
            DllConnection.SetEcho(setEcho, setEchoSenha);
        }

        private void cbCursor_CheckedChanged(object sender, EventArgs e)
        {
            if (cbCursor.Checked)
                DllConnection.SetCursorON(1);
            else
                DllConnection.SetCursorON(0);
        }

        private void cbDuplicFonte_CheckedChanged(object sender, EventArgs e)
        {
            if (cbDuplicFonte.Checked)
                DllConnection.SetFontExtendida(1);
            else
                DllConnection.SetFontExtendida(0);
        }

        /// <summary>
        /// These hold the last lock state sent and start at 0. The form never reads the state back
        /// from the device, so each click flips the stored value and sends it. The first NumLock
        /// click sends 1, the second sends 0.
        /// </summary>
        int estadoNumLock = 0;
        int estadoCapsLock = 0;

        private void btNumLock_Click(object sender, EventArgs e)
        {
            if (estadoNumLock == 1)
                estadoNumLock = 0;
            else
                estadoNumLock = 1;
            DllConnection.SetNumL(estadoNumLock);
        }

        private void btCapsLock_Click(object sender, EventArgs e)
        {
            if (estadoCapsLock == 1)
                estadoCapsLock = 0;
            else
                estadoCapsLock = 1;
            DllConnection.SetCapsL(estadoCapsLock);
        }

        private void cbBeepCont_CheckedChanged(object sender, EventArgs e)
        {
            if (cbBeepCont.Checked)
                DllConnection.BeepOn(1);
            else
                DllConnection.BeepOn(0);
        }

        private void cbBeepTeclas_CheckedChanged(object sender, EventArgs e)
        {
            if (cbBeepTeclas.Checked)
                DllConnection.BeepKeyOn(1);
            else
                DllConnection.BeepKeyOn(0);
        }

        private void cbRepeticao_CheckedChanged(object sender, EventArgs e)
        {
            if (cbRepeticao.Checked)
                DllConnection.SetAutoRepeat(1);
            else
                DllConnection.SetAutoRepeat(0);
        }

        private void cbLeitorCartao_CheckedChanged(object sender, EventArgs e)
        {
            // When enabling, the box is cleared and focused before SetCard(1), so it is ready for
            // the reading. When disabling, SetCard(0) is sent first, then the constructor's prompt
            // text is restored.
            if (cbLeitorCartao.Checked)
            {
                tbCartao.Text = "";
                tbCartao.Focus();
                DllConnection.SetCard(1);
            }
            else
            {
                DllConnection.SetCard(0);
                tbCartao.Text = "Ative a leitura e passe o cartão";
            }
        }

        private void tabPage1_Click(object sender, EventArgs e)
        {

        }

        private void btSair_Click(object sender, EventArgs e)
        {
            // CloseTec55 is called here before Application.Exit starts closing the open forms.
            DllConnection.CloseTec55();
            Application.Exit();
        }

    }
}
