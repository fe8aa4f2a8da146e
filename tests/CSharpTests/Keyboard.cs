using System;
using System.IO;
using System.Reflection;
using System.Text;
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

        /// <summary>The 50-byte test figure that the forms draw, 25 columns by 16 rows.</summary>
        public const string Figure = "DispGraph 50 25 16 255 192 160 144 136 132 130 129 129 130 132 132 132 132 132 130 129 129 130 132 136 144 160 192 255 " +
            "255 3 5 9 17 33 65 129 1 1 1 1 1 1 1 1 1 129 65 33 17 9 5 3 255";

        static Keyboard()
        {
            Environment.SetEnvironmentVariable("TEC55_LOG", log);
        }

        public static void Clear()
        {
            File.WriteAllText(log, "");
        }

        /// <summary>C# sends the display one byte a character, so the log is read as Latin-1.</summary>
        public static string[] Lines()
        {
            return File.ReadAllLines(log, Encoding.GetEncoding("ISO-8859-1"));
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

        /// <summary>Moves the slider to the value and raises Scroll, as a user's move does.</summary>
        public static void Scroll(TrackBar slider, int value)
        {
            slider.Value = value;
            typeof(TrackBar).GetMethod("OnScroll", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(slider, new object[] { EventArgs.Empty });
        }

        /// <summary>
        /// Runs the action, answers each dialog it shows with its default button, or closes it when
        /// it has none, and returns the last one's caption.
        /// </summary>
        public static string Message(Action action)
        {
            string caption = null;
            using (var timer = new Timer { Interval = 50 })
            {
                timer.Tick += (sender, e) =>
                {
                    foreach (Form open in Application.OpenForms)
                        if (open.Modal)
                        {
                            caption = open.Text;
                            if (open.AcceptButton != null)
                                open.AcceptButton.PerformClick();
                            else
                                open.Close();
                            return;
                        }
                };
                timer.Start();
                action();
            }
            return caption;
        }
    }
}
