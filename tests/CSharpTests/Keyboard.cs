using System;
using System.IO;
using System.Windows.Forms;
using Xunit;

[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace CSharpTests
{
    /// <summary>
    /// Reads the keyboard stand-in's log and works a form's controls as a user does.
    /// </summary>
    static class Keyboard
    {
        static readonly string log = Path.Combine(Path.GetTempPath(), "tec55-csharp-tests.log");

        static Keyboard()
        {
            Environment.SetEnvironmentVariable("TEC55_LOG", log);
        }

        public static void Clear()
        {
            File.WriteAllText(log, "");
        }

        public static string[] Lines()
        {
            return File.Exists(log) ? File.ReadAllLines(log) : new string[0];
        }

        /// <summary>Shows the form and empties the log of its opening calls.</summary>
        public static T Shown<T>(T form) where T : Form
        {
            form.Show();
            Clear();
            return form;
        }

        /// <summary>Finds a control by its designer name and brings its tab to the front.</summary>
        public static T Find<T>(Form form, string name) where T : Control
        {
            var control = (T)form.Controls.Find(name, true)[0];
            for (Control c = control; c != null; c = c.Parent)
                if (c is TabPage page)
                    ((TabControl)page.Parent).SelectedTab = page;
            return control;
        }
    }
}
