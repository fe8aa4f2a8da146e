namespace Programa_Exemplo55
{
    partial class Form1
    {
        /// <summary>
        /// Required designer variable.
        /// </summary>
        private System.ComponentModel.Container components = null;

        /// <summary>
        /// Clean up any resources being used.
        /// </summary>
        private void ReleaseComponents()
        {
            if (components != null)
            {
                components.Dispose();
            }
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing)
            {
                try
                {
                    ReleaseComponents();
                }
                finally
                {
                    base.Dispose(true);
                }
            }
            else
            {
                base.Dispose(false);
            }
        }

        #region Windows Form Designer generated code

        /// <summary>
        /// Required method for Designer support - do not modify
        /// the contents of this method with the code editor.
        /// </summary>
        private void InitializeComponent()
        {
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(Form1));
            this.tabDisplay = new System.Windows.Forms.TabControl();
            this.tabPage1 = new System.Windows.Forms.TabPage();
            this.groupBox2 = new System.Windows.Forms.GroupBox();
            this.trackBar1 = new System.Windows.Forms.TrackBar();
            this.groupBox1 = new System.Windows.Forms.GroupBox();
            this.pictureBox1 = new System.Windows.Forms.PictureBox();
            this.btnEnviar = new System.Windows.Forms.Button();
            this.btnCarregar = new System.Windows.Forms.Button();
            this.btnDispGraph = new System.Windows.Forms.Button();
            this.edtDispCh = new System.Windows.Forms.TextBox();
            this.button7 = new System.Windows.Forms.Button();
            this.edtGoToY = new System.Windows.Forms.TextBox();
            this.edtGoToX = new System.Windows.Forms.TextBox();
            this.btnPosXY = new System.Windows.Forms.Button();
            this.edtDispStr = new System.Windows.Forms.TextBox();
            this.btnPalavra = new System.Windows.Forms.Button();
            this.btnLineFeed = new System.Windows.Forms.Button();
            this.btnFormFeed = new System.Windows.Forms.Button();
            this.btnCarRet = new System.Windows.Forms.Button();
            this.btnBackSpace = new System.Windows.Forms.Button();
            this.chkFontExtendida = new System.Windows.Forms.CheckBox();
            this.chkCursorOn = new System.Windows.Forms.CheckBox();
            this.chkEchoSenha = new System.Windows.Forms.CheckBox();
            this.chkSetEcho = new System.Windows.Forms.CheckBox();
            this.tabPage2 = new System.Windows.Forms.TabPage();
            this.edtSetAutoRepeticao = new System.Windows.Forms.TextBox();
            this.chkSetAutoRepeat = new System.Windows.Forms.CheckBox();
            this.chkBeepTeclas = new System.Windows.Forms.CheckBox();
            this.chkBeepContinuo = new System.Windows.Forms.CheckBox();
            this.btnCapsLock = new System.Windows.Forms.Button();
            this.btnNumLock = new System.Windows.Forms.Button();
            this.tabPage3 = new System.Windows.Forms.TabPage();
            this.chkSetCard = new System.Windows.Forms.CheckBox();
            this.label1 = new System.Windows.Forms.Label();
            this.memoGetMCRBuf = new System.Windows.Forms.TextBox();
            this.openFileDialog1 = new System.Windows.Forms.OpenFileDialog();
            this.label2 = new System.Windows.Forms.Label();
            this.tabDisplay.SuspendLayout();
            this.tabPage1.SuspendLayout();
            this.groupBox2.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.trackBar1)).BeginInit();
            this.groupBox1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.pictureBox1)).BeginInit();
            this.tabPage2.SuspendLayout();
            this.tabPage3.SuspendLayout();
            this.SuspendLayout();
            // 
            // tabDisplay
            // 
            this.tabDisplay.Controls.Add(this.tabPage1);
            this.tabDisplay.Controls.Add(this.tabPage2);
            this.tabDisplay.Controls.Add(this.tabPage3);
            this.tabDisplay.Location = new System.Drawing.Point(17, 12);
            this.tabDisplay.Name = "tabDisplay";
            this.tabDisplay.SelectedIndex = 0;
            this.tabDisplay.Size = new System.Drawing.Size(624, 370);
            this.tabDisplay.TabIndex = 0;
            // 
            // tabPage1
            // 
            this.tabPage1.Controls.Add(this.groupBox2);
            this.tabPage1.Controls.Add(this.groupBox1);
            this.tabPage1.Controls.Add(this.btnDispGraph);
            this.tabPage1.Controls.Add(this.edtDispCh);
            this.tabPage1.Controls.Add(this.button7);
            this.tabPage1.Controls.Add(this.edtGoToY);
            this.tabPage1.Controls.Add(this.edtGoToX);
            this.tabPage1.Controls.Add(this.btnPosXY);
            this.tabPage1.Controls.Add(this.edtDispStr);
            this.tabPage1.Controls.Add(this.btnPalavra);
            this.tabPage1.Controls.Add(this.btnLineFeed);
            this.tabPage1.Controls.Add(this.btnFormFeed);
            this.tabPage1.Controls.Add(this.btnCarRet);
            this.tabPage1.Controls.Add(this.btnBackSpace);
            this.tabPage1.Controls.Add(this.chkFontExtendida);
            this.tabPage1.Controls.Add(this.chkCursorOn);
            this.tabPage1.Controls.Add(this.chkEchoSenha);
            this.tabPage1.Controls.Add(this.chkSetEcho);
            this.tabPage1.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.tabPage1.Location = new System.Drawing.Point(4, 22);
            this.tabPage1.Name = "tabPage1";
            this.tabPage1.Padding = new System.Windows.Forms.Padding(3);
            this.tabPage1.Size = new System.Drawing.Size(616, 344);
            this.tabPage1.TabIndex = 0;
            this.tabPage1.Text = "Exemplo TEC55 Dis";
            this.tabPage1.UseVisualStyleBackColor = true;
            this.tabPage1.Click += new System.EventHandler(this.tabPage1_Click);
            // 
            // groupBox2
            // 
            this.groupBox2.Controls.Add(this.trackBar1);
            this.groupBox2.Location = new System.Drawing.Point(414, 210);
            this.groupBox2.Name = "groupBox2";
            this.groupBox2.Size = new System.Drawing.Size(189, 116);
            this.groupBox2.TabIndex = 21;
            this.groupBox2.TabStop = false;
            this.groupBox2.Text = "Ajuste de Contraste";
            this.groupBox2.Enter += new System.EventHandler(this.groupBox2_Enter);
            // 
            // trackBar1
            // 
            this.trackBar1.LargeChange = 1;
            this.trackBar1.Location = new System.Drawing.Point(25, 40);
            this.trackBar1.Maximum = 9;
            this.trackBar1.Name = "trackBar1";
            this.trackBar1.Size = new System.Drawing.Size(150, 45);
            this.trackBar1.TabIndex = 0;
            this.trackBar1.Scroll += new System.EventHandler(this.trackBar1_Scroll);
            // 
            // groupBox1
            // 
            this.groupBox1.Controls.Add(this.label2);
            this.groupBox1.Controls.Add(this.pictureBox1);
            this.groupBox1.Controls.Add(this.btnEnviar);
            this.groupBox1.Controls.Add(this.btnCarregar);
            this.groupBox1.Location = new System.Drawing.Point(21, 210);
            this.groupBox1.Name = "groupBox1";
            this.groupBox1.Size = new System.Drawing.Size(381, 117);
            this.groupBox1.TabIndex = 19;
            this.groupBox1.TabStop = false;
            this.groupBox1.Text = "Carregar/ Enviar Imagem Display";
            // 
            // pictureBox1
            // 
            this.pictureBox1.Location = new System.Drawing.Point(19, 59);
            this.pictureBox1.Name = "pictureBox1";
            this.pictureBox1.Size = new System.Drawing.Size(202, 32);
            this.pictureBox1.TabIndex = 16;
            this.pictureBox1.TabStop = false;
            // 
            // btnEnviar
            // 
            this.btnEnviar.Location = new System.Drawing.Point(236, 67);
            this.btnEnviar.Name = "btnEnviar";
            this.btnEnviar.Size = new System.Drawing.Size(131, 24);
            this.btnEnviar.TabIndex = 18;
            this.btnEnviar.Text = "Enviar";
            this.btnEnviar.UseVisualStyleBackColor = true;
            this.btnEnviar.Click += new System.EventHandler(this.btnEnviar_Click);
            // 
            // btnCarregar
            // 
            this.btnCarregar.Location = new System.Drawing.Point(236, 19);
            this.btnCarregar.Name = "btnCarregar";
            this.btnCarregar.Size = new System.Drawing.Size(131, 24);
            this.btnCarregar.TabIndex = 17;
            this.btnCarregar.Text = "Carregar";
            this.btnCarregar.UseVisualStyleBackColor = true;
            this.btnCarregar.Click += new System.EventHandler(this.btnCarregar_Click);
            // 
            // btnDispGraph
            // 
            this.btnDispGraph.Location = new System.Drawing.Point(21, 144);
            this.btnDispGraph.Name = "btnDispGraph";
            this.btnDispGraph.Size = new System.Drawing.Size(146, 34);
            this.btnDispGraph.TabIndex = 15;
            this.btnDispGraph.Text = "Desenhar no Display Gráfico";
            this.btnDispGraph.UseVisualStyleBackColor = true;
            this.btnDispGraph.Click += new System.EventHandler(this.btnDispGraph_Click);
            // 
            // edtDispCh
            // 
            this.edtDispCh.Location = new System.Drawing.Point(368, 168);
            this.edtDispCh.Name = "edtDispCh";
            this.edtDispCh.Size = new System.Drawing.Size(44, 20);
            this.edtDispCh.TabIndex = 14;
            this.edtDispCh.Text = "A";
            // 
            // button7
            // 
            this.button7.Location = new System.Drawing.Point(257, 166);
            this.button7.Name = "button7";
            this.button7.Size = new System.Drawing.Size(104, 26);
            this.button7.TabIndex = 13;
            this.button7.Text = "Enviar Letra";
            this.button7.UseVisualStyleBackColor = true;
            this.button7.Click += new System.EventHandler(this.button7_Click);
            // 
            // edtGoToY
            // 
            this.edtGoToY.Location = new System.Drawing.Point(419, 130);
            this.edtGoToY.Name = "edtGoToY";
            this.edtGoToY.Size = new System.Drawing.Size(46, 20);
            this.edtGoToY.TabIndex = 12;
            this.edtGoToY.Text = "4";
            // 
            // edtGoToX
            // 
            this.edtGoToX.Location = new System.Drawing.Point(367, 130);
            this.edtGoToX.Name = "edtGoToX";
            this.edtGoToX.Size = new System.Drawing.Size(46, 20);
            this.edtGoToX.TabIndex = 11;
            this.edtGoToX.Text = "2";
            // 
            // btnPosXY
            // 
            this.btnPosXY.Location = new System.Drawing.Point(257, 127);
            this.btnPosXY.Name = "btnPosXY";
            this.btnPosXY.Size = new System.Drawing.Size(104, 25);
            this.btnPosXY.TabIndex = 10;
            this.btnPosXY.Text = "Posicionar X / Y";
            this.btnPosXY.UseVisualStyleBackColor = true;
            this.btnPosXY.Click += new System.EventHandler(this.button6_Click);
            // 
            // edtDispStr
            // 
            this.edtDispStr.Location = new System.Drawing.Point(367, 94);
            this.edtDispStr.Name = "edtDispStr";
            this.edtDispStr.Size = new System.Drawing.Size(98, 20);
            this.edtDispStr.TabIndex = 9;
            this.edtDispStr.Text = "Cyvinix";
            this.edtDispStr.TextChanged += new System.EventHandler(this.edtDispStr_TextChanged);
            // 
            // btnPalavra
            // 
            this.btnPalavra.Location = new System.Drawing.Point(257, 89);
            this.btnPalavra.Name = "btnPalavra";
            this.btnPalavra.Size = new System.Drawing.Size(104, 28);
            this.btnPalavra.TabIndex = 8;
            this.btnPalavra.Text = "Enviar Palavra";
            this.btnPalavra.UseVisualStyleBackColor = true;
            this.btnPalavra.Click += new System.EventHandler(this.button5_Click);
            // 
            // btnLineFeed
            // 
            this.btnLineFeed.Location = new System.Drawing.Point(370, 53);
            this.btnLineFeed.Name = "btnLineFeed";
            this.btnLineFeed.Size = new System.Drawing.Size(97, 24);
            this.btnLineFeed.TabIndex = 7;
            this.btnLineFeed.Text = "Pular Linha";
            this.btnLineFeed.UseVisualStyleBackColor = true;
            this.btnLineFeed.Click += new System.EventHandler(this.btnLineFeed_Click);
            // 
            // btnFormFeed
            // 
            this.btnFormFeed.Location = new System.Drawing.Point(257, 54);
            this.btnFormFeed.Name = "btnFormFeed";
            this.btnFormFeed.Size = new System.Drawing.Size(104, 24);
            this.btnFormFeed.TabIndex = 6;
            this.btnFormFeed.Text = "Limpar Display";
            this.btnFormFeed.UseVisualStyleBackColor = true;
            this.btnFormFeed.Click += new System.EventHandler(this.button3_Click);
            // 
            // btnCarRet
            // 
            this.btnCarRet.Location = new System.Drawing.Point(367, 18);
            this.btnCarRet.Name = "btnCarRet";
            this.btnCarRet.Size = new System.Drawing.Size(101, 25);
            this.btnCarRet.TabIndex = 5;
            this.btnCarRet.Text = "Posição Inicial";
            this.btnCarRet.UseVisualStyleBackColor = true;
            this.btnCarRet.Click += new System.EventHandler(this.btnCarRet_Click);
            // 
            // btnBackSpace
            // 
            this.btnBackSpace.Location = new System.Drawing.Point(257, 17);
            this.btnBackSpace.Name = "btnBackSpace";
            this.btnBackSpace.Size = new System.Drawing.Size(104, 27);
            this.btnBackSpace.TabIndex = 4;
            this.btnBackSpace.Text = "BackSpace";
            this.btnBackSpace.UseVisualStyleBackColor = true;
            this.btnBackSpace.Click += new System.EventHandler(this.btnBackSpace_Click);
            // 
            // chkFontExtendida
            // 
            this.chkFontExtendida.AutoSize = true;
            this.chkFontExtendida.Location = new System.Drawing.Point(19, 101);
            this.chkFontExtendida.Name = "chkFontExtendida";
            this.chkFontExtendida.Size = new System.Drawing.Size(143, 17);
            this.chkFontExtendida.TabIndex = 3;
            this.chkFontExtendida.Text = "Duplicar Tamanho Fonte";
            this.chkFontExtendida.UseVisualStyleBackColor = true;
            this.chkFontExtendida.CheckedChanged += new System.EventHandler(this.chkFontExtendida_CheckedChanged);
            // 
            // chkCursorOn
            // 
            this.chkCursorOn.AutoSize = true;
            this.chkCursorOn.Location = new System.Drawing.Point(20, 78);
            this.chkCursorOn.Name = "chkCursorOn";
            this.chkCursorOn.Size = new System.Drawing.Size(148, 17);
            this.chkCursorOn.TabIndex = 2;
            this.chkCursorOn.Text = "Ativar / Desativar - Cursor";
            this.chkCursorOn.UseVisualStyleBackColor = true;
            this.chkCursorOn.CheckedChanged += new System.EventHandler(this.chkCursorOn_CheckedChanged);
            // 
            // chkEchoSenha
            // 
            this.chkEchoSenha.AutoSize = true;
            this.chkEchoSenha.Location = new System.Drawing.Point(19, 51);
            this.chkEchoSenha.Name = "chkEchoSenha";
            this.chkEchoSenha.Size = new System.Drawing.Size(168, 17);
            this.chkEchoSenha.TabIndex = 1;
            this.chkEchoSenha.Text = "Ativar / Desativar - Senha ( * )";
            this.chkEchoSenha.UseVisualStyleBackColor = true;
            this.chkEchoSenha.CheckedChanged += new System.EventHandler(this.chkEchoSenha_CheckedChanged_1);
            // 
            // chkSetEcho
            // 
            this.chkSetEcho.Location = new System.Drawing.Point(19, 25);
            this.chkSetEcho.Name = "chkSetEcho";
            this.chkSetEcho.Size = new System.Drawing.Size(175, 20);
            this.chkSetEcho.TabIndex = 0;
            this.chkSetEcho.Text = "Ativar/Desativar - Eco Display";
            this.chkSetEcho.UseVisualStyleBackColor = true;
            this.chkSetEcho.CheckedChanged += new System.EventHandler(this.chkSetEcho_CheckedChanged);
            // 
            // tabPage2
            // 
            this.tabPage2.Controls.Add(this.edtSetAutoRepeticao);
            this.tabPage2.Controls.Add(this.chkSetAutoRepeat);
            this.tabPage2.Controls.Add(this.chkBeepTeclas);
            this.tabPage2.Controls.Add(this.chkBeepContinuo);
            this.tabPage2.Controls.Add(this.btnCapsLock);
            this.tabPage2.Controls.Add(this.btnNumLock);
            this.tabPage2.Location = new System.Drawing.Point(4, 22);
            this.tabPage2.Name = "tabPage2";
            this.tabPage2.Padding = new System.Windows.Forms.Padding(3);
            this.tabPage2.Size = new System.Drawing.Size(616, 344);
            this.tabPage2.TabIndex = 1;
            this.tabPage2.Text = "Teclado";
            this.tabPage2.UseVisualStyleBackColor = true;
            this.tabPage2.Click += new System.EventHandler(this.tabPage2_Click);
            // 
            // edtSetAutoRepeticao
            // 
            this.edtSetAutoRepeticao.Location = new System.Drawing.Point(149, 146);
            this.edtSetAutoRepeticao.Name = "edtSetAutoRepeticao";
            this.edtSetAutoRepeticao.Size = new System.Drawing.Size(158, 20);
            this.edtSetAutoRepeticao.TabIndex = 5;
            this.edtSetAutoRepeticao.Text = "Teste a Auto Repetição das Teclas";
            // 
            // chkSetAutoRepeat
            // 
            this.chkSetAutoRepeat.AutoSize = true;
            this.chkSetAutoRepeat.Location = new System.Drawing.Point(149, 114);
            this.chkSetAutoRepeat.Name = "chkSetAutoRepeat";
            this.chkSetAutoRepeat.Size = new System.Drawing.Size(192, 17);
            this.chkSetAutoRepeat.TabIndex = 4;
            this.chkSetAutoRepeat.Text = "Ativar / Desativar - Auto Repetição";
            this.chkSetAutoRepeat.UseVisualStyleBackColor = true;
            this.chkSetAutoRepeat.CheckedChanged += new System.EventHandler(this.chkSetAutoRepeat_CheckedChanged);
            // 
            // chkBeepTeclas
            // 
            this.chkBeepTeclas.AutoSize = true;
            this.chkBeepTeclas.Location = new System.Drawing.Point(149, 91);
            this.chkBeepTeclas.Name = "chkBeepTeclas";
            this.chkBeepTeclas.Size = new System.Drawing.Size(175, 17);
            this.chkBeepTeclas.TabIndex = 3;
            this.chkBeepTeclas.Text = "Ativar / Desativar - BeepTeclas";
            this.chkBeepTeclas.UseVisualStyleBackColor = true;
            this.chkBeepTeclas.CheckedChanged += new System.EventHandler(this.chkBeepTeclas_CheckedChanged);
            // 
            // chkBeepContinuo
            // 
            this.chkBeepContinuo.AutoSize = true;
            this.chkBeepContinuo.Location = new System.Drawing.Point(149, 68);
            this.chkBeepContinuo.Name = "chkBeepContinuo";
            this.chkBeepContinuo.Size = new System.Drawing.Size(185, 17);
            this.chkBeepContinuo.TabIndex = 2;
            this.chkBeepContinuo.Text = "Ativar / Desativar - BeepContinuo";
            this.chkBeepContinuo.UseVisualStyleBackColor = true;
            this.chkBeepContinuo.CheckedChanged += new System.EventHandler(this.chkBeepContinuo_CheckedChanged);
            // 
            // btnCapsLock
            // 
            this.btnCapsLock.Location = new System.Drawing.Point(267, 18);
            this.btnCapsLock.Name = "btnCapsLock";
            this.btnCapsLock.Size = new System.Drawing.Size(148, 32);
            this.btnCapsLock.TabIndex = 1;
            this.btnCapsLock.Text = "Alterar CapsLock";
            this.btnCapsLock.UseVisualStyleBackColor = true;
            this.btnCapsLock.Click += new System.EventHandler(this.btnCapsLock_Click);
            // 
            // btnNumLock
            // 
            this.btnNumLock.Location = new System.Drawing.Point(98, 18);
            this.btnNumLock.Name = "btnNumLock";
            this.btnNumLock.Size = new System.Drawing.Size(136, 31);
            this.btnNumLock.TabIndex = 0;
            this.btnNumLock.Text = "Alterar NumLock";
            this.btnNumLock.UseVisualStyleBackColor = true;
            this.btnNumLock.Click += new System.EventHandler(this.button1_Click);
            // 
            // tabPage3
            // 
            this.tabPage3.Controls.Add(this.chkSetCard);
            this.tabPage3.Controls.Add(this.label1);
            this.tabPage3.Controls.Add(this.memoGetMCRBuf);
            this.tabPage3.Location = new System.Drawing.Point(4, 22);
            this.tabPage3.Name = "tabPage3";
            this.tabPage3.Padding = new System.Windows.Forms.Padding(3);
            this.tabPage3.Size = new System.Drawing.Size(616, 344);
            this.tabPage3.TabIndex = 2;
            this.tabPage3.Text = "Cartão";
            this.tabPage3.UseVisualStyleBackColor = true;
            // 
            // chkSetCard
            // 
            this.chkSetCard.AutoSize = true;
            this.chkSetCard.Location = new System.Drawing.Point(71, 79);
            this.chkSetCard.Name = "chkSetCard";
            this.chkSetCard.Size = new System.Drawing.Size(246, 17);
            this.chkSetCard.TabIndex = 2;
            this.chkSetCard.Text = "Ativar / Desativar - Leitor de Cartão Magnético";
            this.chkSetCard.UseVisualStyleBackColor = true;
            this.chkSetCard.CheckedChanged += new System.EventHandler(this.chkSetCard_CheckedChanged);
            // 
            // label1
            // 
            this.label1.AutoSize = true;
            this.label1.Location = new System.Drawing.Point(105, 48);
            this.label1.Name = "label1";
            this.label1.Size = new System.Drawing.Size(254, 13);
            this.label1.TabIndex = 1;
            this.label1.Text = "Clique na caixa de texto e passe o cartão magnético";
            // 
            // memoGetMCRBuf
            // 
            this.memoGetMCRBuf.Location = new System.Drawing.Point(71, 117);
            this.memoGetMCRBuf.Name = "memoGetMCRBuf";
            this.memoGetMCRBuf.Size = new System.Drawing.Size(332, 20);
            this.memoGetMCRBuf.TabIndex = 0;
            this.memoGetMCRBuf.Text = "Passe o Cartão Magnético e Verifique o Conteúdo";
            this.memoGetMCRBuf.TextChanged += new System.EventHandler(this.textBox1_TextChanged);
            // 
            // openFileDialog1
            // 
            this.openFileDialog1.FileName = "openFileDialog1";
            // 
            // label2
            // 
            this.label2.AutoSize = true;
            this.label2.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label2.Location = new System.Drawing.Point(15, 25);
            this.label2.Name = "label2";
            this.label2.Size = new System.Drawing.Size(206, 13);
            this.label2.TabIndex = 19;
            this.label2.Text = "Display do Teclado Monocromático";
            this.label2.Click += new System.EventHandler(this.label2_Click);
            // 
            // Form1
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(653, 396);
            this.Controls.Add(this.tabDisplay);
            this.Icon = ((System.Drawing.Icon)(resources.GetObject("$this.Icon")));
            this.Name = "Form1";
            this.Text = "Exemplo TEC55 DispGraph";
            this.Load += new System.EventHandler(this.Form1_Load);
            this.FormClosed += new System.Windows.Forms.FormClosedEventHandler(this.Form1_FormClosed);
            this.tabDisplay.ResumeLayout(false);
            this.tabPage1.ResumeLayout(false);
            this.tabPage1.PerformLayout();
            this.groupBox2.ResumeLayout(false);
            this.groupBox2.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.trackBar1)).EndInit();
            this.groupBox1.ResumeLayout(false);
            this.groupBox1.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.pictureBox1)).EndInit();
            this.tabPage2.ResumeLayout(false);
            this.tabPage2.PerformLayout();
            this.tabPage3.ResumeLayout(false);
            this.tabPage3.PerformLayout();
            this.ResumeLayout(false);

        }

        #endregion

        private System.Windows.Forms.TabControl tabDisplay;
        private System.Windows.Forms.TabPage tabPage1;
        private System.Windows.Forms.TabPage tabPage2;
        private System.Windows.Forms.CheckBox chkSetEcho;
        private System.Windows.Forms.CheckBox chkEchoSenha;
        private System.Windows.Forms.CheckBox chkCursorOn;
        private System.Windows.Forms.CheckBox chkFontExtendida;
        private System.Windows.Forms.Button btnPalavra;
        private System.Windows.Forms.Button btnLineFeed;
        private System.Windows.Forms.Button btnFormFeed;
        private System.Windows.Forms.Button btnCarRet;
        private System.Windows.Forms.Button btnBackSpace;
        private System.Windows.Forms.TextBox edtDispCh;
        private System.Windows.Forms.Button button7;
        private System.Windows.Forms.TextBox edtGoToY;
        private System.Windows.Forms.TextBox edtGoToX;
        private System.Windows.Forms.Button btnPosXY;
        private System.Windows.Forms.TextBox edtDispStr;
        private System.Windows.Forms.TextBox edtSetAutoRepeticao;
        private System.Windows.Forms.CheckBox chkSetAutoRepeat;
        private System.Windows.Forms.CheckBox chkBeepTeclas;
        private System.Windows.Forms.CheckBox chkBeepContinuo;
        private System.Windows.Forms.Button btnCapsLock;
        private System.Windows.Forms.Button btnNumLock;
        private System.Windows.Forms.TabPage tabPage3;
        private System.Windows.Forms.CheckBox chkSetCard;
        private System.Windows.Forms.Label label1;
        private System.Windows.Forms.TextBox memoGetMCRBuf;
        private System.Windows.Forms.Button btnDispGraph;
        private System.Windows.Forms.PictureBox pictureBox1;
        private System.Windows.Forms.Button btnEnviar;
        private System.Windows.Forms.Button btnCarregar;
        private System.Windows.Forms.OpenFileDialog openFileDialog1;
        private System.Windows.Forms.GroupBox groupBox1;
        private System.Windows.Forms.GroupBox groupBox2;
        private System.Windows.Forms.TrackBar trackBar1;
        private System.Windows.Forms.Label label2;
    }
}
