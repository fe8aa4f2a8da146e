using System;
using System.Drawing;
using System.Windows.Forms;

namespace Programa_Exemplo55
{
    public partial class Form1 : Form
    {
        public Form1()
        {
            InitializeComponent();
        }

        /// <summary>
        /// InitializeComponent subscribes this empty handler, so removing it breaks the build.
        /// </summary>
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
            // Cancel leaves the current picture unchanged.
            if (openFileDialog1.ShowDialog() == DialogResult.OK)               
            {

              // Image.FromFile keeps the chosen file open for as long as the image lives, and
              // throws OutOfMemoryException when the file is not a readable image.
              pictureBox1.Image = Image.FromFile(openFileDialog1.FileName);

            }
	}

        private void groupBox2_Enter(object sender, EventArgs e)
        {

        }

        private void label2_Click(object sender, EventArgs e)
        {

        }
    }
}
