using CrystalDecisions.CrystalReports.Engine;

namespace eu.renverel.regkassacmd
{
    /// <summary>Receipt report in A4; its layout is the embedded report definition KassenBon1A4.rpt.</summary>
    public class KassenBon1A4 : ReportClass
    {
        public override string ResourceName
        {
            get { return "KassenBon1A4.rpt"; }
            set { }
        }
    }
}
