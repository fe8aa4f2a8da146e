/*
 * Drives Tec55 through its controls and checks the calls it makes, which are read back from the
 * log that Keyboard clears and reads. Tec55 logs its open and reset calls while it is being
 * constructed, so the constructor saves them before the tests clear the log. Most tests pass the
 * form through Keyboard.Shown so that only the step under test is logged. Keyboard.Find gets a
 * control by its designer name and selects the tab that holds it, and Keyboard.Message answers the
 * error boxes. The Sair test builds a second form and runs it in its own message loop on a
 * separate STA thread, so that Application.Exit has a loop to end.
 */
using System;
using System.Threading;
using System.Windows.Forms;
using TEC55CSharp;
using Xunit;

namespace CSharpTests
{
    public class Tec55Tests : IDisposable
    {
        readonly Tec55 form;
        readonly string[] opened;

        public Tec55Tests()
        {
            Keyboard.Clear();
            form = new Tec55();
            // Saved here because Shown, used by the later tests, clears these lines.
            opened = Keyboard.Lines();
        }

        public void Dispose()
        {
            form.Dispose();
        }

        [Fact]
        public void StartOpensAndResetsTheKeyboardAndFillsTheBoxes()
        {
            Assert.Equal(new[] { "OpenTec55", "Reset" }, opened);
            // These are the texts the boxes hold straight after construction. The GoToXY tests
            // below rely on the 2 and the 4.
            Assert.Equal("Tec 55 Teste Cyvinix", Keyboard.Find<TextBox>(form, "tbEnviaTexto").Text);
            Assert.Equal("2", Keyboard.Find<MaskedTextBox>(form, "mtbPosX").Text);
            Assert.Equal("4", Keyboard.Find<MaskedTextBox>(form, "mtbPosY").Text);
            Assert.Equal("Ative a leitura e passe o cartão", Keyboard.Find<TextBox>(form, "tbCartao").Text);
        }

        /// <summary>
        /// One button can log several calls, in order. btPulaLinhaPosIni sends LineFeed and then
        /// CarRet, and btDesenharDisplay sends both of those before the figure.
        /// </summary>
        [Theory]
        [InlineData("btLimpaDisplay", "FormFeed")]
        [InlineData("btBackSpace", "BackSpace")]
        [InlineData("btPulaLinha", "LineFeed")]
        [InlineData("btPosInicial", "CarRet")]
        [InlineData("btPulaLinhaPosIni", "LineFeed", "CarRet")]
        [InlineData("btDesenharDisplay", "LineFeed", "CarRet", Keyboard.Figure)]
        public void ButtonsSendTheirCalls(string button, params string[] lines)
        {
            Keyboard.Find<Button>(Keyboard.Shown(form), button).PerformClick();
            Assert.Equal(lines, Keyboard.Lines());
        }

        [Fact]
        public void SairClosesTheKeyboardAndEndsTheProgram()
        {
            // Application.Exit ends the message loop of the thread it runs on, so the program's
            // loop runs on a thread of its own, as Program.Main runs it.
            var program = new Thread(() =>
            {
                using (var started = new Tec55())
                {
                    // The handler runs once the loop has shown the form. It clears this form's
                    // open and reset lines and then presses Sair.
                    started.Shown += (sender, e) =>
                    {
                        Keyboard.Clear();
                        Keyboard.Find<Button>(started, "btSair").PerformClick();
                    };
                    Application.Run(started);
                }
            });
            // Windows Forms needs a single-threaded apartment, as Main sets with STAThread.
            program.SetApartmentState(ApartmentState.STA);
            program.Start();
            // The ten-second limit makes the test fail, rather than hang, if Sair does not end the
            // loop.
            Assert.True(program.Join(10000));
            // Sair closes the keyboard, and the form closes it again when it is disposed.
            Assert.Equal(new[] { "CloseTec55", "CloseTec55" }, Keyboard.Lines());
        }

        /// <summary>
        /// Only one coordinate is changed per case, and the other keeps its starting value. Setting
        /// X to 12 gives GoToXY 12 4, and setting Y to 7 gives GoToXY 2 7.
        /// </summary>
        [Theory]
        [InlineData("tbEnviaTexto", "Olá TEC", "btEnviaTexto", "DispStr Olá TEC")]
        [InlineData("mtbPosX", "12", "btPosXY", "GoToXY 12 4")]
        [InlineData("mtbPosY", "7", "btPosXY", "GoToXY 2 7")]
        public void BoxesSendTheirText(string box, string text, string button, string line)
        {
            // TextBoxBase covers both the TextBox and the MaskedTextBox cases.
            Keyboard.Find<TextBoxBase>(Keyboard.Shown(form), box).Text = text;
            Keyboard.Find<Button>(form, button).PerformClick();
            Assert.Equal(new[] { line }, Keyboard.Lines());
        }

        [Theory]
        [InlineData("tbEnviaTexto", "btEnviaTexto")]
        [InlineData("mtbPosX", "btPosXY")]
        [InlineData("mtbPosY", "btPosXY")]
        public void EmptyBoxesShowAMessageAndSendNothing(string box, string button)
        {
            Keyboard.Find<TextBoxBase>(Keyboard.Shown(form), box).Text = "";
            // An empty box makes the button show an Erro box instead of sending its call.
            Assert.Equal("Erro", Keyboard.Message(Keyboard.Find<Button>(form, button).PerformClick));
            Assert.Empty(Keyboard.Lines());
        }

        [Fact]
        public void ContrastSliderSendsAndShowsItsValue()
        {
            Keyboard.Scroll(Keyboard.Find<TrackBar>(Keyboard.Shown(form), "trbContraste"), 6);
            Assert.Equal(new[] { "Contraste 6" }, Keyboard.Lines());
            // The slider sends its value and also writes it into lbContraste.
            Assert.Equal("6", Keyboard.Find<Label>(form, "lbContraste").Text);
        }

        [Fact]
        public void EchoAndPasswordEachKeepTheOthersState()
        {
            Keyboard.Find<CheckBox>(Keyboard.Shown(form), "cbEcoDisplay").Checked = true;
            // The second click sends both flags, so the echo flag stays 1 when the password box is
            // ticked.
            Keyboard.Find<CheckBox>(form, "cbSenha").Checked = true;
            Assert.Equal(new[] { "SetEcho 1 0", "SetEcho 1 1" }, Keyboard.Lines());
        }

        [Theory]
        [InlineData("cbEcoDisplay", "SetEcho 1 0", "SetEcho 0 0")]
        [InlineData("cbSenha", "SetEcho 0 1", "SetEcho 0 0")]
        [InlineData("cbCursor", "SetCursorON 1", "SetCursorON 0")]
        [InlineData("cbDuplicFonte", "SetFontExtendida 1", "SetFontExtendida 0")]
        [InlineData("cbBeepCont", "BeepOn 1", "BeepOn 0")]
        [InlineData("cbBeepTeclas", "BeepKeyOn 1", "BeepKeyOn 0")]
        [InlineData("cbRepeticao", "SetAutoRepeat 1", "SetAutoRepeat 0")]
        public void BoxesSwitchOnAndOff(string box, string on, string off)
        {
            var check = Keyboard.Find<CheckBox>(Keyboard.Shown(form), box);
            check.Checked = true;
            check.Checked = false;
            Assert.Equal(new[] { on, off }, Keyboard.Lines());
        }

        [Theory]
        [InlineData("btNumLock", "SetNumL")]
        [InlineData("btCapsLock", "SetCapsL")]
        public void LockButtonsToggle(string button, string call)
        {
            var lockButton = Keyboard.Find<Button>(Keyboard.Shown(form), button);
            lockButton.PerformClick();
            lockButton.PerformClick();
            Assert.Equal(new[] { call + " 1", call + " 0" }, Keyboard.Lines());
        }

        [Fact]
        public void CardReaderEmptiesAndFocusesTheCardBoxThenRestoresThePrompt()
        {
            var reader = Keyboard.Find<CheckBox>(Keyboard.Shown(form), "cbLeitorCartao");
            var card = Keyboard.Find<TextBox>(form, "tbCartao");
            reader.Checked = true;
            // Turning the reader on clears the prompt and focuses the box. The focus needs the
            // form to be shown and the box's tab to be selected.
            Assert.Equal("", card.Text);
            Assert.True(card.Focused);
            reader.Checked = false;
            // Turning the reader off puts the prompt back. Each change of the box logs its own
            // SetCard call.
            Assert.Equal("Ative a leitura e passe o cartão", card.Text);
            Assert.Equal(new[] { "SetCard 1", "SetCard 0" }, Keyboard.Lines());
        }
    }
}
