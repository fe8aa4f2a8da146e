/*
 * A Windows Forms screen that sends commands to the TEC55 device through static DllConnection
 * calls, opening the device on Load and closing it on FormClosed. Checkboxes send their state as 1
 * or 0, buttons send a single command, and the track bar sends its value. Pictures go out as
 * packed columns of bits. The two echo handlers share fields because one call carries both flags,
 * and the lock buttons keep their own toggle state instead of reading the device.
 */
using System;
using System.Drawing;
using System.Windows.Forms;
using TEC55CSharp;

namespace Programa_Exemplo55
{
    public partial class Form1 : Form
    {
        public Form1()
        {
            InitializeComponent();
        }

        private void edtDispStr_TextChanged(object sender, EventArgs e)
        {

        }
        private void tabPage2_Click(object sender, EventArgs e)
        {

        }

        private void textBox1_TextChanged(object sender, EventArgs e)
        {

        }

        private void tabPage1_Click(object sender, EventArgs e)
        {

        }

        private void btnCarregar_Click(object sender, EventArgs e)
        {
            // Cancelling the dialog leaves the current picture as it is.
            if (openFileDialog1.ShowDialog() == DialogResult.OK)               
            {

              // Image.FromFile keeps the chosen file open for as long as the image lives, so the
              // picture it replaces is disposed; a file that is not a readable image throws
              // OutOfMemoryException and leaves the current picture.
              try
              {
                  Image anterior = pictureBox1.Image;
                  pictureBox1.Image = Image.FromFile(openFileDialog1.FileName);
                  if (anterior != null)
                      anterior.Dispose();
              }
              catch (OutOfMemoryException)
              {
                  MessageBox.Show("Favor escolher uma imagem válida!!", "Erro");
              }

            }
	}

        private void groupBox2_Enter(object sender, EventArgs e)
        {

        }

        private void label2_Click(object sender, EventArgs e)
        {

        }

        private void Form1_Load(object sender, EventArgs e)
        {
            // Every later handler calls DllConnection without opening anything itself, so this
            // must run before any control is used.
            DllConnection.OpenTec55();
        }

        private void Form1_FormClosed(object sender, FormClosedEventArgs e)
        {
            // Runs after the window is gone, so no handler can reach the device after this call.
            DllConnection.CloseTec55();
        }

        /// <summary>
        /// SetEcho takes both switches at once, so each box keeps its last state here for the
        /// other's call.
        /// </summary>
        int setEcho;
        int setEchoSenha;
        private void chkSetEcho_CheckedChanged(object sender, EventArgs e)
        {
            // Convert.ToInt32 turns true into 1 and false into 0.
            setEcho = Convert.ToInt32(chkSetEcho.Checked);
            // The other flag is whatever its box last reported. Both fields start at 0, so ticking
            // only this box sends (1, 0).
            DllConnection.SetEcho(setEcho, setEchoSenha);
        }

        private void chkEchoSenha_CheckedChanged_1(object sender, EventArgs e)
        {
            setEchoSenha = Convert.ToInt32(chkEchoSenha.Checked);
            DllConnection.SetEcho(setEcho, setEchoSenha);
        }

        private void chkCursorOn_CheckedChanged(object sender, EventArgs e)
        {
            // The same pattern as the other checkboxes: 1 when ticked, 0 when cleared, sent on
            // every change.
            if (chkCursorOn.Checked)
                DllConnection.SetCursorON(1);
            else
                DllConnection.SetCursorON(0);
        }

        private void chkFontExtendida_CheckedChanged(object sender, EventArgs e)
        {
            if (chkFontExtendida.Checked)
                DllConnection.SetFontExtendida(1);
            else
                DllConnection.SetFontExtendida(0);
        }

        private void btnBackSpace_Click(object sender, EventArgs e)
        {
            DllConnection.BackSpace();
        }

        private void btnCarRet_Click(object sender, EventArgs e)
        {
            DllConnection.CarRet();
        }

        private void button3_Click(object sender, EventArgs e)
        {
            DllConnection.FormFeed();
        }

        private void btnLineFeed_Click(object sender, EventArgs e)
        {
            DllConnection.LineFeed();
        }

        private void button5_Click(object sender, EventArgs e)
        {
            // An empty box shows a message and sends nothing to the device.
            if ((edtDispStr.Text == null) || (edtDispStr.Text == ""))
            {
                MessageBox.Show("Favor digitar algum texto!!", "Erro");
            }
            else
            {
                // The whole string goes in one call, with its length set by the array.
                DllConnection.DispStr(edtDispStr.Text.ToCharArray());
            }
        }

        private void button6_Click(object sender, EventArgs e)
        {
            // Both coordinates must be filled in. Each one empty stops the call.
            if ((edtGoToX.Text == null) || (edtGoToX.Text == "") || (edtGoToY.Text == null) || (edtGoToY.Text == ""))
            {
                MessageBox.Show("Favor digitar alguma posição!!", "Erro");
            }
            else
            {
                // Text that is not a whole number, such as "x", makes Convert.ToInt32 throw
                // FormatException, and this handler does not catch it.
                int X = Convert.ToInt32(edtGoToX.Text);
                int Y = Convert.ToInt32(edtGoToY.Text);
                DllConnection.GoToXY(X, Y);
            }
        }

        private void button7_Click(object sender, EventArgs e)
        {
            if ((edtDispCh.Text == null) || (edtDispCh.Text == ""))
            {
                MessageBox.Show("Favor digitar alguma letra!!", "Erro");
            }
            else
            {
                // Only the first character goes out, so "AB" sends 'A'.
                DllConnection.DispChar(edtDispCh.Text[0]);
            }
        }

        private void btnDispGraph_Click(object sender, EventArgs e)
        {
            //figura teste para desenhar no display: 25 colunas por 16 linhas
            char[] figura = new char[] {
                (char)255, (char)192, (char)160, (char)144, (char)136, (char)132, (char)130, (char)129, (char)129, (char)130,
                (char)132, (char)132, (char)132, (char)132, (char)132, (char)130, (char)129, (char)129, (char)130, (char)132,
                (char)136, (char)144, (char)160, (char)192, (char)255, (char)255, (char)3, (char)5, (char)9, (char)17,
                (char)33, (char)65, (char)129, (char)1, (char)1, (char)1, (char)1, (char)1, (char)1, (char)1,
                (char)1, (char)1, (char)129, (char)65, (char)33, (char)17, (char)9, (char)5, (char)3, (char)255 };

            // The 50 entries match width × bands as btnEnviar computes them: 25 × ((16 + 7) / 8) =
            // 25 × 2.
            DllConnection.DispGraph(50, figura, 25, 16);
        }

        private void btnEnviar_Click(object sender, EventArgs e)
        {
            // The picture goes in the figure's layout: bands of 8 rows from the top, one byte a
            // column of a band, its top pixel in the high bit; a dark pixel is a set bit.
            if (pictureBox1.Image == null)
            {
                MessageBox.Show("Favor carregar uma imagem!!", "Erro");
            }
            else
            {
                // A Bitmap copy gives GetPixel access, and the using block disposes only the copy,
                // not the image shown.
                using (Bitmap imagem = new Bitmap(pictureBox1.Image))
                {
                    // Rounds up to whole bands. A height of 32 gives 4, and a height of 20 gives
                    // 3, with the unused low bits of the last band left at 0.
                    int faixas = (imagem.Height + 7) / 8;
                    char[] dados = new char[imagem.Width * faixas];
                    // The bytes start at 0 from new char[], so only the dark pixels need to set
                    // bits.
                    for (int y = 0; y < imagem.Height; y++)
                        for (int x = 0; x < imagem.Width; x++)
                            if (imagem.GetPixel(x, y).GetBrightness() < 0.5f)
                                dados[(y / 8) * imagem.Width + x] |= (char)(128 >> (y % 8));

                    // The first argument counts bytes (width × bands), not pixels, while the last
                    // two give the size in pixels.
                    DllConnection.DispGraph(dados.Length, dados, imagem.Width, imagem.Height);
                }
            }
        }

        private void trackBar1_Scroll(object sender, EventArgs e)
        {
            // The designer sets the range to 0–9, with LargeChange 1, so every position from 0 to
            // 9 is sent as is.
            DllConnection.Contraste(trackBar1.Value);
        }

        /// <summary>
        /// Lock states live only in these fields, starting at 0, so the first click sends 1.
        /// </summary>
        int estadoNumLock = 0;
        int estadoCapsLock = 0;

        private void button1_Click(object sender, EventArgs e)
        {
            // Flips between 0 and 1 before sending. The device state is never read back, so it can
            // drift from this field if changed elsewhere.
            if (estadoNumLock == 1)
                estadoNumLock = 0;
            else
                estadoNumLock = 1;
            DllConnection.SetNumL(estadoNumLock);
        }

        private void btnCapsLock_Click(object sender, EventArgs e)
        {
            // Toggles the same way as NumLock, with its own field.
            if (estadoCapsLock == 1)
                estadoCapsLock = 0;
            else
                estadoCapsLock = 1;
            DllConnection.SetCapsL(estadoCapsLock);
        }

        private void chkBeepContinuo_CheckedChanged(object sender, EventArgs e)
        {
            // Each change of the box sends the new state straight away.
            if (chkBeepContinuo.Checked)
                DllConnection.BeepOn(1);
            else
                DllConnection.BeepOn(0);
        }

        private void chkBeepTeclas_CheckedChanged(object sender, EventArgs e)
        {
            if (chkBeepTeclas.Checked)
                DllConnection.BeepKeyOn(1);
            else
                DllConnection.BeepKeyOn(0);
        }

        private void chkSetAutoRepeat_CheckedChanged(object sender, EventArgs e)
        {
            if (chkSetAutoRepeat.Checked)
                DllConnection.SetAutoRepeat(1);
            else
                DllConnection.SetAutoRepeat(0);
        }

        private void chkSetCard_CheckedChanged(object sender, EventArgs e)
        {
            // The reader types the card into the box that has the focus.
            if (chkSetCard.Checked)
            {
                // Focus is moved before the reader is enabled, so nothing it sends lands
                // elsewhere.
                memoGetMCRBuf.Focus();
                DllConnection.SetCard(1);
            }
            else
            {
                DllConnection.SetCard(0);
            }
        }
    }
}
