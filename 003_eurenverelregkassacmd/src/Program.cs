using System;
using System.Windows.Forms;

namespace eu.renverel.regkassacmd
{
    public static class Program
    {
        /// <summary>
        /// Shows the progress form first, because its Load resets the state, then hands it the
        /// command line and runs the message loop until the form closes itself.
        /// </summary>
        [STAThread]
        public static void Main(string[] args)
        {
            Application.EnableVisualStyles();
            Application.SetCompatibleTextRenderingDefault(false);
            FortschrittForm form = new FortschrittForm();
            form.Show();
            form.Init(args);
            Application.Run(form);
        }
    }
}
