using System.Windows.Forms;
using CrystalDecisions.CrystalReports.Engine;

namespace eu.renverel.regkassacmd
{
    /// <summary>Preview of a receipt; FortschrittForm waits for it by its type name.</summary>
    public partial class ReportviewForm : Form
    {
        public ReportviewForm()
        {
            InitializeComponent();
        }

        public void SetReport(ReportDocument report)
        {
            crystalReportViewer1.ReportSource = report;
        }
    }
}
