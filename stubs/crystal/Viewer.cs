// Stand-in for Crystal Reports' Windows Forms viewer (CrystalDecisions.Windows.Forms): a scrolling
// panel that shows the report's one page as the engine stand-in renders it.
using System.Drawing;
using System.Windows.Forms;
using CrystalDecisions.CrystalReports.Engine;

namespace CrystalDecisions.Windows.Forms
{
    /// <summary>
    /// Paints a loaded report's one page via Render on a scrolling panel, without the real viewer's
    /// toolbar; ActiveViewIndex does nothing here.
    /// </summary>
    public class CrystalReportViewer : Panel
    {
        private object reportSource;

        public CrystalReportViewer()
        {
            AutoScroll = true;
            BackColor = Color.Gray;
            DoubleBuffered = true;
        }

        public int ActiveViewIndex { get; set; }

        public object ReportSource
        {
            get { return reportSource; }
            set
            {
                reportSource = value;
                var report = value as ReportDocument;
                AutoScrollMinSize = report == null ? Size.Empty : report.PageSize + new Size(20, 20);
                Invalidate();
            }
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            var report = reportSource as ReportDocument;
            if (report == null || !report.IsLoaded) return;
            var page = new Rectangle(AutoScrollPosition + new Size(10, 10), report.PageSize);
            e.Graphics.FillRectangle(Brushes.White, page);
            report.Render(e.Graphics, page, 1f);
        }
    }
}
