using System;
using System.IO;
using System.Text;

namespace eu.renverel.regkassacmd
{
    public static class Globals
    {
        /// <summary>The log file beside the program.</summary>
        private static readonly string LogFile = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "eurenverelregkassacmd.log");

        /// <summary>Appends a time-stamped line to the log file; a failure to write is ignored.</summary>
        public static void LogMsg(string msg)
        {
            try
            {
                File.AppendAllText(LogFile, DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss.fff") + " " + msg + Environment.NewLine, Encoding.GetEncoding(1252));
            }
            catch (Exception)
            {
            }
        }

        /// <summary>Deletes a file if it is there; it is called outside a try, so it never throws.</summary>
        public static void DeleteFile(string file)
        {
            try
            {
                if (File.Exists(file))
                {
                    File.Delete(file);
                }
            }
            catch (Exception ex)
            {
                LogMsg(@"Exception DeleteFile " + file + " " + ex.Message);
            }
        }
    }
}
