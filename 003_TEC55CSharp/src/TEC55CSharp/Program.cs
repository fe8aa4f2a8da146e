/*
 * Runs Tec55 as the main window until that window closes.
 */
using System;
using System.Windows.Forms;

namespace TEC55CSharp
{
    static class Program
    {
        [STAThread]
        static void Main()
        {
            Application.Run(new Tec55());
        }
    }
}
