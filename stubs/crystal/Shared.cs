// Stand-in for Crystal Reports' shared types (CrystalDecisions.Shared): the connection settings of a
// report's table and the enums the programs use. Paper numbers follow Windows' own (System.Drawing's
// PaperKind, PaperSourceKind), so a tray number cast to PaperSource picks that printer tray.
namespace CrystalDecisions.Shared
{
    public class TableLogOnInfo
    {
        public ConnectionInfo ConnectionInfo { get; set; } = new ConnectionInfo();

        internal TableLogOnInfo Copy()
        {
            var c = ConnectionInfo;
            return new TableLogOnInfo { ConnectionInfo = new ConnectionInfo { AllowCustomConnection = c.AllowCustomConnection, Type = c.Type, ServerName = c.ServerName, IntegratedSecurity = c.IntegratedSecurity } };
        }
    }

    public class ConnectionInfo
    {
        public bool AllowCustomConnection { get; set; }
        public ConnectionInfoType Type { get; set; }
        public string ServerName { get; set; }
        public bool IntegratedSecurity { get; set; }
    }

    public enum ConnectionInfoType { MetaData = 1 }

    public enum OpenReportMethod { OpenReportByTempCopy = 1 }

    public enum PaperSize { PaperA4 = 9 }

    public enum PaperOrientation { Portrait = 1 }

    public enum PaperSource { Auto = 7 }
}
