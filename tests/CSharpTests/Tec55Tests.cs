using System.Windows.Forms;
using TEC55CSharp;
using Xunit;

namespace CSharpTests
{
    public class Tec55Tests
    {
        [Fact]
        public void StartOpensAndResetsTheKeyboardAndFillsTheBoxes()
        {
            Keyboard.Clear();
            using (var form = new Tec55())
            {
                Assert.Equal(new[] { "OpenTec55", "Reset" }, Keyboard.Lines());
                Assert.Equal("Tec 55 Teste Cyvinix", Keyboard.Find<TextBox>(form, "tbEnviaTexto").Text);
                Assert.Equal("2", Keyboard.Find<MaskedTextBox>(form, "mtbPosX").Text);
                Assert.Equal("4", Keyboard.Find<MaskedTextBox>(form, "mtbPosY").Text);
                Assert.Equal("Ative a leitura e passe o cartão", Keyboard.Find<TextBox>(form, "tbCartao").Text);
            }
        }
    }
}
