/*
 * Drives Form1 through its controls and checks the calls it makes, which are read back one per
 * line from the log that Keyboard clears and reads. The log is cleared before each test builds its
 * own form. Most tests then pass the form through Keyboard.Shown, which shows it and clears the
 * log again, so only the calls from the step under test remain. Keyboard.Find gets a control by
 * its designer name and selects the tab that holds it. Keyboard.Message runs a click while
 * answering any modal box the click opens. Choose presets the form's private file dialog so that
 * Carregar loads a chosen file.
 */
using System;
using System.Drawing;
using System.IO;
using System.Reflection;
using System.Windows.Forms;
using Programa_Exemplo55;
using Xunit;

namespace CSharpTests
{
    /// <summary>
    /// xUnit builds a new instance for every test, so each test gets its own form, and Dispose
    /// releases that form afterwards.
    /// </summary>
    public class Form1Tests : IDisposable
    {
        readonly Form1 form;

        public Form1Tests()
        {
            // The log is emptied before the form exists, so the load test sees exactly the open
            // and close calls.
            Keyboard.Clear();
            form = new Form1();
        }

        public void Dispose()
        {
            form.Dispose();
        }

        [Fact]
        public void LoadOpensAndClosingClosesTheKeyboard()
        {
            // Showing the form raises Load, which is when the open call is logged. Closing it logs
            // the close call.
            form.Show();
            form.Close();
            Assert.Equal(new[] { "OpenTec55", "CloseTec55" }, Keyboard.Lines());
        }

        [Theory]
        [InlineData("chkSetEcho", "SetEcho 1 0", "SetEcho 0 0")]
        [InlineData("chkEchoSenha", "SetEcho 0 1", "SetEcho 0 0")]
        [InlineData("chkCursorOn", "SetCursorON 1", "SetCursorON 0")]
        [InlineData("chkFontExtendida", "SetFontExtendida 1", "SetFontExtendida 0")]
        [InlineData("chkBeepContinuo", "BeepOn 1", "BeepOn 0")]
        [InlineData("chkBeepTeclas", "BeepKeyOn 1", "BeepKeyOn 0")]
        [InlineData("chkSetAutoRepeat", "SetAutoRepeat 1", "SetAutoRepeat 0")]
        [InlineData("chkSetCard", "SetCard 1", "SetCard 0")]
        public void BoxesSwitchOnAndOff(string box, string on, string off)
        {
            // Shown clears the log after the form's opening calls, so the two checkbox calls are
            // the only lines left.
            var check = Keyboard.Find<CheckBox>(Keyboard.Shown(form), box);
            check.Checked = true;
            check.Checked = false;
            Assert.Equal(new[] { on, off }, Keyboard.Lines());
        }

        [Fact]
        public void EchoAndPasswordEachKeepTheOthersState()
        {
            Keyboard.Find<CheckBox>(Keyboard.Shown(form), "chkSetEcho").Checked = true;
            // The form is already shown, so Find is used on it directly. Calling Shown again would
            // clear the first SetEcho line.
            Keyboard.Find<CheckBox>(form, "chkEchoSenha").Checked = true;
            // SetEcho carries the echo flag first and the password flag second. Ticking the
            // password box therefore sends 1 1, keeping the echo flag that is already set.
            Assert.Equal(new[] { "SetEcho 1 0", "SetEcho 1 1" }, Keyboard.Lines());
        }

        [Fact]
        public void CardReaderFocusesTheCardBox()
        {
            Keyboard.Find<CheckBox>(Keyboard.Shown(form), "chkSetCard").Checked = true;
            // The box can only have focus because Shown made the form visible and Find brought the
            // box's tab to the front.
            Assert.True(Keyboard.Find<TextBox>(form, "memoGetMCRBuf").Focused);
        }

        /// <summary>
        /// btnDispGraph sends the fixed 25 by 16 figure, whose expected line is Keyboard.Figure.
        /// </summary>
        [Theory]
        [InlineData("btnBackSpace", "BackSpace")]
        [InlineData("btnCarRet", "CarRet")]
        [InlineData("btnFormFeed", "FormFeed")]
        [InlineData("btnLineFeed", "LineFeed")]
        [InlineData("btnDispGraph", Keyboard.Figure)]
        public void ButtonsSendTheirCall(string button, string line)
        {
            Keyboard.Find<Button>(Keyboard.Shown(form), button).PerformClick();
            Assert.Equal(new[] { line }, Keyboard.Lines());
        }

        [Theory]
        [InlineData("btnNumLock", "SetNumL")]
        [InlineData("btnCapsLock", "SetCapsL")]
        public void LockButtonsToggle(string button, string call)
        {
            var lockButton = Keyboard.Find<Button>(Keyboard.Shown(form), button);
            lockButton.PerformClick();
            lockButton.PerformClick();
            // After Shown, each lock starts off. The first click turns it on and sends 1, and the
            // second click sends 0.
            Assert.Equal(new[] { call + " 1", call + " 0" }, Keyboard.Lines());
        }

        /// <summary>
        /// button7 sends only the first character of edtDispCh, so Bz gives DispChar B. The 4 in
        /// GoToXY 7 4 is the value edtGoToY holds when the form opens. Lines reads the log as
        /// Latin-1 so that Olá comes back intact.
        /// </summary>
        [Theory]
        [InlineData("edtDispStr", "Olá TEC", "btnPalavra", "DispStr Olá TEC")]
        [InlineData("edtGoToX", "7", "btnPosXY", "GoToXY 7 4")]
        [InlineData("edtDispCh", "Bz", "button7", "DispChar B")]
        public void BoxesSendTheirText(string box, string text, string button, string line)
        {
            Keyboard.Find<TextBox>(Keyboard.Shown(form), box).Text = text;
            Keyboard.Find<Button>(form, button).PerformClick();
            Assert.Equal(new[] { line }, Keyboard.Lines());
        }

        [Theory]
        [InlineData("edtDispStr", "btnPalavra")]
        [InlineData("edtGoToX", "btnPosXY")]
        [InlineData("edtGoToY", "btnPosXY")]
        [InlineData("edtDispCh", "button7")]
        public void EmptyBoxesShowAMessageAndSendNothing(string box, string button)
        {
            Keyboard.Find<TextBox>(Keyboard.Shown(form), box).Text = "";
            // Message clicks the button while its timer answers the box that appears, and returns
            // that box's caption, which is Erro here.
            Assert.Equal("Erro", Keyboard.Message(Keyboard.Find<Button>(form, button).PerformClick));
            Assert.Empty(Keyboard.Lines());
        }

        [Fact]
        public void ContrastSliderSendsItsValue()
        {
            // Setting Value alone does not raise Scroll. Keyboard.Scroll raises it, and that is
            // the event that sends Contraste.
            Keyboard.Scroll(Keyboard.Find<TrackBar>(Keyboard.Shown(form), "trackBar1"), 9);
            Assert.Equal(new[] { "Contraste 9" }, Keyboard.Lines());
        }

        [Fact]
        public void EnviarSendsTheLoadedPictureInBandsOfEightRows()
        {
            // 10 columns by 10 rows: a dark top row, a dark left column and one dark pixel at
            // column 9, row 9; the second band holds rows 8 and 9 in its two high bits.
            string file = Path.Combine(Pictures, "picture");
            using (var picture = new Bitmap(10, 10))
            {
                // The bitmap is painted white first, so only the pixels set below count as dark.
                using (var g = Graphics.FromImage(picture))
                    g.Clear(Color.White);
                for (int i = 0; i < 10; i++)
                {
                    picture.SetPixel(i, 0, Color.Black);
                    picture.SetPixel(0, i, Color.Black);
                }
                picture.SetPixel(9, 9, Color.Black);
                picture.Save(file);
            }
            Choose(file);
            Keyboard.Find<Button>(form, "btnEnviar").PerformClick();
            Keyboard.Find<PictureBox>(form, "pictureBox1").Image.Dispose();
            // The 20 bytes are 10 columns in each of two bands, with each band's top row in bit
            // 128. In the first band, column 0 is dark in all eight rows and gives 255, while
            // columns 1 to 9 are dark only in row 0 and give 128. In the second band, column 0 has
            // rows 8 and 9 dark and gives 192, column 9 has only row 9 dark and gives 64, and the
            // others give 0.
            Assert.Equal(new[] { "DispGraph 20 10 10 255 128 128 128 128 128 128 128 128 128 192 0 0 0 0 0 0 0 0 64" }, Keyboard.Lines());
        }

        [Fact]
        public void CarregarShowsAMessageForAFileThatIsNoPicture()
        {
            string file = Path.Combine(Pictures, "text");
            File.WriteAllText(file, "Tec 55");
            // A file that does not load as a picture makes Carregar show an Erro box, and the
            // picture box stays empty.
            Assert.Equal("Erro", Choose(file));
            Assert.Null(Keyboard.Find<PictureBox>(form, "pictureBox1").Image);
        }

        // Mono's file dialog makes thumbnails of the .png files it lists on a thread that can
        // deadlock its Open button, so the files it is given here have no extension.
        static readonly string Pictures = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "tec55-pictures")).FullName;

        /// <summary>Clicks Carregar and picks the file in its dialog; returns the last dialog's caption.</summary>
        string Choose(string file)
        {
            var carregar = Keyboard.Find<Button>(Keyboard.Shown(form), "btnCarregar");
            // The dialog is a private field, so it is read by reflection. Presetting FileName
            // means the default button that Message presses opens this file.
            var dialog = (OpenFileDialog)typeof(Form1).GetField("openFileDialog1", BindingFlags.Instance | BindingFlags.NonPublic).GetValue(form);
            dialog.FileName = file;
            return Keyboard.Message(carregar.PerformClick);
        }

        [Fact]
        public void EnviarWithNoPictureShowsAMessageAndSendsNothing()
        {
            var enviar = Keyboard.Find<Button>(Keyboard.Shown(form), "btnEnviar");
            // With nothing loaded by Carregar, Enviar only shows the Erro box and logs no call.
            Assert.Equal("Erro", Keyboard.Message(enviar.PerformClick));
            Assert.Empty(Keyboard.Lines());
        }
    }
}
