using CrystalDecisions.CrystalReports.Engine;

namespace eu.renverel.regkassacmd
{
    /// <summary>Receipt report in A5; its layout is the embedded report definition KassenBon1.rpt.</summary>
    public class KassenBon1 : ReportClass
    {
        public override string ResourceName
        {
            get { return "KassenBon1.rpt"; }
            set { }
        }
    }
}
