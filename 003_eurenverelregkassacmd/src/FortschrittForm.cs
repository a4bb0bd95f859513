/*
 * Runs one command-line job per form instance as a timer-driven state machine: signing a receipt
 * with a smart card and writing the signed lines to a file, writing a freshly generated AES key,
 * writing a smart card's certificate, or printing or previewing a receipt through a report layout.
 * Init parses the arguments, picks the start phase and starts the TickTack timer. Each tick then
 * runs exactly one phase of the switch on inphase, keeps intermediate results in the fields and
 * sets the next phase. Phase 90 or 99 stops the timer, sets inphase to 0 and closes the form, and
 * FormClosing refuses to close while inphase is not 0. Load resets inphase and disables the timer,
 * so Init only takes effect if it is called after Load has run.
 */
using System;
using System.Data;
using System.Drawing;
using System.IO;
using System.Linq;
using System.Security.Cryptography;
using System.Security.Cryptography.X509Certificates;
using System.Text;
using System.Windows.Forms;
using PCSC;
using PCSC.Iso7816;
using QRCoder;

namespace eu.renverel.regkassacmd
{
    public partial class FortschrittForm : Form
    {
        /// <summary>
        /// Input file of the signing job, taken from /in with surrounding whitespace and double
        /// quotes removed; phase 10 reads it.
        /// </summary>
        private String filein=null;
        /// <summary>
        /// Target of the signing job's result file (/out); phase 60 writes it through a ".tmp"
        /// sibling.
        /// </summary>
        private String fileout=null;
        /// <summary>
        /// Target file for the /aes job (a generated key) and the /certificate job (the card
        /// certificate); its presence picks phase 80 or 85.
        /// </summary>
        private string fileoutaes = null;
        /// <summary>
        /// Receipt input file from /bon or /bonview, read line by line in phase 70.
        /// </summary>
        private string fileinbon = null;
        /// <summary>
        /// Seconds taken from /time; Init only accepts 1 to 998 and otherwise keeps 45. Phase 20
        /// adds it to the current time.
        /// </summary>
        private Int32 timeout = 45;
        /// <summary>
        /// Set in phase 20 to now plus timeout.
        /// </summary>
        private DateTime timeouttime;
        /// <summary>
        /// Deadline for the card search in phase 21, five seconds after phase 20; once it passes,
        /// signing goes ahead without a card.
        /// </summary>
        private DateTime timeouttimecard;
        /// <summary>
        /// Current phase of the state machine: 10-60 signing, 70/75/77 receipt, 80 key, 85
        /// certificate, 90 normal end, 99 failure end, 0 idle and allowed to close.
        /// </summary>
        private Int32 inphase = 0;
        /// <summary>
        /// Register id; read in phase 10 or 70, part of the signed line, the encrypted turnover and
        /// the report title.
        /// </summary>
        private string kassaid="";
        private string belegnr ="";
        private string belegdatum = "";
        /// <summary>
        /// Record id from the first line of the signing input; unparseable text gives 0.
        /// </summary>
        private long recid = 0;
        private int bhart=0;
        /// <summary>
        /// betrag and b1 to b4 are the five amounts placed in the signed line; gesamtbetrag is the
        /// total that phase 30 encrypts.
        /// </summary>
        private decimal betrag=0;
        private decimal b1=0;
        private decimal b2=0;
        private decimal b3=0;
        private decimal b4=0;
        private decimal gesamtbetrag=0;
        /// <summary>
        /// Hex serial of the certificate to sign with, left-padded with zeros to at least 8
        /// characters so it matches the card serial padded the same way in phases 21 and 85.
        /// </summary>
        private string szert="";
        /// <summary>
        /// Previous signature from the input; phase 40 replaces an empty value with kassaid before
        /// passing it to RKUtils.PrevSignature.
        /// </summary>
        private string altesig="";
        /// <summary>
        /// Base64 AES key from the signing input; phase 30 decodes it and throws on invalid Base64.
        /// </summary>
        private string aeskey="";
        /// <summary>
        /// Standard Base64 of the encrypted total, one field of the signed line.
        /// </summary>
        private string umsatzaes="";
        /// <summary>
        /// Filled by RKUtils.PrevSignature in phase 40 and used as the last field of the signed
        /// line.
        /// </summary>
        private string altesig8zeichen = "";
        /// <summary>
        /// Underscore-joined receipt data built in phase 50; it is the JWS payload and the start of
        /// the QR line.
        /// </summary>
        private string belegzeile = "";
        /// <summary>
        /// Standard Base64 of the card signature, or of the UTF-8 bytes of SignFailure when signing
        /// failed.
        /// </summary>
        private string signstr = "";
        private string ocrzeile = "";
        private string qrzeile = "";
        private string depzeile = "";
        /// <summary>
        /// Smart card context, reader and card wrapper; phase 21 keeps them open after a match and
        /// phase 90 releases them.
        /// </summary>
        private SCardContext sdcontext=null;
        private IsoReader thereader=null;
        private IRegistrierKassaSmartCard thesmartcard = null;
        private string thereadername="";
        /// <summary>
        /// Base64url of the certificate of the matched card, used only for logging.
        /// </summary>
        private string thecardcert="";
        /// <summary>
        /// True only when the card produced a signature; phase 60 writes "1" for it and "2"
        /// otherwise.
        /// </summary>
        private bool signOK=false;
        /// <summary>
        /// Status label color saved in phase 20 so phase 30 can undo the red warning of phase 21.
        /// </summary>
        private Color normcolor;
        /// <summary>
        /// Text shown and encoded in place of a signature when no card was found or signing threw.
        /// </summary>
        private const string SignFailure = @"Sicherheitseinrichtung ausgefallen";
        /// <summary>
        /// Dataset holding the single receipt row built in phase 70; the report layouts are bound
        /// to it in phase 75.
        /// </summary>
        private KassenBons BonsDataset;
        private KassenBons.BonsDataTable BonTable;
        /// <summary>
        /// First line of the receipt file; if it contains "A4" in any case the A4 layout is used,
        /// otherwise the default layout.
        /// </summary>
        private string BonFormat="A5";
        /// <summary>
        /// Requested printer name; phase 70 replaces it by the installed name matched
        /// case-insensitively, or by the default printer.
        /// </summary>
        private string BonDrucker="";
        /// <summary>
        /// Paper source as an integer cast to the report PaperSource enum; the Auto value means the
        /// report's own paper source is left alone.
        /// </summary>
        private int BonDruckerLade = (int)CrystalDecisions.Shared.PaperSource.Auto;
        /// <summary>
        /// Number of printed copies; phase 75 counts it down to 0, so 0 or a negative value prints
        /// nothing.
        /// </summary>
        private int BonDruckerKopie = 0;
        /// <summary>
        /// Set by /bonview: the receipt is shown in a viewer window instead of being printed.
        /// </summary>
        private bool PreviewBon=false;
        /// <summary>
        /// Reentrancy guard: set for the length of one tick so a tick arriving while another is
        /// still running returns at once.
        /// </summary>
        private bool InTickTack=false;
        /// <summary>
        /// Fresh PrinterSettings whose PrinterName is used as the fallback default printer in phase
        /// 70.
        /// </summary>
        private System.Drawing.Printing.PrinterSettings Druckers;
        /// <summary>
        /// Register running number from the receipt file, shown in the report title as "Beleg
        /// &lt;kassaid&gt;-&lt;kassalaufnr&gt;".
        /// </summary>
        private long kassalaufnr = 0;

        public FortschrittForm()
        {
            InitializeComponent();
        }

        /// <summary>
        /// Resets paths, timeout and phase, disables the timer and clears all status labels, then
        /// centres the dialog and brings it to the front.
        /// </summary>
        private void FortschrittForm_Load(object sender, EventArgs e)
        {
            filein=null;
            fileout=null;
            timeout=45;
            inphase=0;
            TickTack.Enabled = false;
            StatusInfo.Text="";
            CardReaderInfo.Text="";
            SmartCardInfo.Text="";
            SignaturInfo.Text="";
            CenterToScreen();
            BringToFront();
        }

        /// <summary>
        /// Scans args for switches whose value is the next argument (/certificate takes the next
        /// two), then chooses the start phase from what was found. A later occurrence of a switch
        /// overwrites an earlier one, and matching is exact and case-sensitive.
        /// </summary>
        public void Init(String[] args)
        {
            // Default phase: if no complete job is found below, inphase stays 99 and the timer is
            // not started.
            inphase = 99;
            Druckers = new System.Drawing.Printing.PrinterSettings();
            for (int i = 0; i < args.Length; i++)
            {
                if (args[i].CompareTo(@"/in") == 0)
                {
                    if (!String.IsNullOrWhiteSpace(args[i + 1]))
                    {
                        filein = args[i + 1].Trim();
                        // Strips whitespace first and then surrounding double quotes, so a value
                        // of "\"a.txt\" " becomes a.txt.
                        filein = filein.Trim(new char[1] { '"' });
                    }
                }
                else
                {
                    if (args[i].CompareTo(@"/out") == 0)
                    {
                        if (!String.IsNullOrWhiteSpace(args[i + 1]))
                        {
                            fileout = args[i + 1].Trim();
                            fileout = fileout.Trim(new char[1] { '"' });
                        }
                    }
                    else
                    {
                        if (args[i].CompareTo(@"/time") == 0)
                        {
                            if (!String.IsNullOrWhiteSpace(args[i + 1]))
                            {
                                Int32 newtimeout = 0;
                                if (Int32.TryParse(args[i + 1], out newtimeout))
                                {
                                    // Bounds check: a value of 0, a negative value or 999 and more
                                    // leaves the timeout at its previous value.
                                    if (newtimeout > 0 && newtimeout < 999)
                                    {
                                        timeout = newtimeout;
                                    }
                                }
                            }
                        }
                        else
                        {
                            if (args[i].CompareTo(@"/aes") == 0)
                            {
                                if (!String.IsNullOrWhiteSpace(args[i + 1]))
                                {
                                    fileoutaes = args[i + 1].Trim();
                                    fileoutaes = fileoutaes.Trim(new char[1] { '"' });
                                    // The window title shows which job is running; the same is
                                    // done for /bon, /bonview and /certificate.
                                    this.Text = @"AES bestimmen";
                                }
                            }
                            else
                            {
                                if (args[i].CompareTo(@"/bon") == 0)
                                {
                                    if (!String.IsNullOrWhiteSpace(args[i + 1]))
                                    {
                                        // Only whitespace is trimmed here, not double quotes.
                                        fileinbon = args[i + 1].Trim();
                                        this.Text = @"Bon drucken";
                                    }
                                }
                                else
                                {
                                    if (args[i].CompareTo(@"/bonview") == 0)
                                    {
                                        if (!String.IsNullOrWhiteSpace(args[i + 1]))
                                        {
                                            fileinbon = args[i + 1].Trim();
                                            // Same file field as /bon; only this flag makes phase
                                            // 75 show the viewer instead of printing.
                                            PreviewBon = true;
                                            this.Text = @"Bon anzeigen";
                                        }
                                    }
                                    else
                                    {
                                        if (args[i].CompareTo(@"/certificate") == 0)
                                        {
                                            // Both the serial and the output path must be
                                            // non-blank, otherwise the switch is ignored; the
                                            // output path shares fileoutaes with /aes.
                                            if (!String.IsNullOrWhiteSpace(args[i + 1]) && !String.IsNullOrWhiteSpace(args[i+2]))
                                            {
                                                szert = args[i + 1].Trim();
                                                szert = szert.Trim(new char[1] { '"' });
                                                fileoutaes = args[i + 2].Trim();
                                                fileoutaes = fileoutaes.Trim(new char[1] { '"' });
                                                this.Text = @"Zertifikat holen bestimmen";
                                            }
                                        }
                                    }
                                }
                            }
                        }
                    }
                }
            }
            // Priority when several jobs are given: certificate (serial and target) first, then
            // key generation, then receipt, then signing, which needs both /in and /out.
            if (!String.IsNullOrWhiteSpace(szert) && !String.IsNullOrWhiteSpace(fileoutaes))
            {
                inphase = 85;
                TickTack.Interval = 500;
                TickTack.Enabled = true;
            }
            else
            {
                if (!String.IsNullOrWhiteSpace(fileoutaes))
                {
                    inphase = 80;
                    TickTack.Interval = 500;
                    TickTack.Enabled = true;
                }
                else
                {
                    if (!String.IsNullOrWhiteSpace(fileinbon))
                    {
                        inphase = 70;
                        TickTack.Interval = 500;
                        TickTack.Enabled = true;
                    }
                    else
                    {
                        if (!String.IsNullOrWhiteSpace(filein) && !String.IsNullOrWhiteSpace(fileout))
                        {
                            inphase = 10;
                            TickTack.Interval = 500;
                            TickTack.Enabled = true;
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Runs one phase per timer tick so the dialog repaints between steps; values that must
        /// survive into later phases are kept in fields, and these locals serve only the current
        /// phase.
        /// </summary>
        private void TickTack_Tick(object sender, EventArgs e)
        {
            Boolean outwriteok = false;
            string fileouttemp = "";
            byte[] aesbytes = null;
            byte[] encryptedumsatz = null;
            byte[] signbytes = null;
            byte[] shabytes = null;
            Boolean theprinterset = false;

            // A tick that starts while another tick is still running, for example while phase 75
            // prints and sleeps, does nothing.
            if (InTickTack)
            { 
                return; 
            }
            InTickTack = true;
            // Every tick logs its phase, so phases 21 and 77, which repeat, appear once per tick
            // in the log.
            Globals.LogMsg(@"Phase: "+inphase.ToString("#0"));
            // Any exception not caught inside a phase lands in the outer catch, which ends the job
            // like phase 99.
            try
            {
                switch (inphase)
                {
                    // Reads fourteen lines in fixed order: recid, bhart, kassaid, belegnr,
                    // belegdatum, betrag, b1 to b4, gesamtbetrag, szert, altesig and aeskey.
                    // Numbers that do not parse become 0. A missing line makes ReadLine return
                    // null, Trim then throws and the catch ends the job in phase 99.
                    case 10:
                        StatusInfo.Text = @"Lies " + filein;
                        StatusInfo.Refresh();
                        try
                        {
                            // Windows-1252 code page without byte-order-mark detection, so the
                            // file is read with exactly this encoding.
                            using (StreamReader reader = new StreamReader(filein, Encoding.GetEncoding(1252), false))
                            {
                                if (!Int64.TryParse(reader.ReadLine().Trim(), out recid))
                                {
                                    recid = 0;
                                }
                                if (!Int32.TryParse(reader.ReadLine().Trim(), out bhart))
                                {
                                    bhart = 0;
                                }
                                kassaid = reader.ReadLine().Trim();
                                belegnr = reader.ReadLine().Trim();
                                belegdatum = reader.ReadLine().Trim();
                                // Decimal.TryParse uses the current culture, so the decimal
                                // separator in the file must match the machine's culture or the
                                // amount becomes 0.
                                if (!Decimal.TryParse(reader.ReadLine().Trim(), out betrag))
                                {
                                    betrag = 0;
                                }
                                if (!Decimal.TryParse(reader.ReadLine().Trim(), out b1))
                                {
                                    b1 = 0;
                                }
                                if (!Decimal.TryParse(reader.ReadLine().Trim(), out b2))
                                {
                                    b2 = 0;
                                }
                                if (!Decimal.TryParse(reader.ReadLine().Trim(), out b3))
                                {
                                    b3 = 0;
                                }
                                if (!Decimal.TryParse(reader.ReadLine().Trim(), out b4))
                                {
                                    b4 = 0;
                                }
                                if (!Decimal.TryParse(reader.ReadLine().Trim(), out gesamtbetrag))
                                {
                                    gesamtbetrag = 0;
                                }
                                szert = reader.ReadLine().Trim();
                                // Left-pads short serials with zeros: "1a2b3" becomes "0001a2b3".
                                // Serials of 8 or more characters are kept as they are.
                                if (szert.Length < 8)
                                {
                                    szert = "00000000".Substring(0, 8 - szert.Length)+szert;
                                }
                                altesig = reader.ReadLine().Trim();
                                aeskey = reader.ReadLine().Trim();
                            }
                            // Only reached when all fourteen lines were read; any exception above
                            // skips it.
                            inphase = 20;
                        }
                        catch (Exception ex)
                        {
                            Globals.LogMsg(@"Exception " + inphase.ToString() + " " + ex.ToString());
                            inphase = 99;
                        }
                        break;
                    // Prepares the card search: saves the label color for later restoring and sets
                    // the deadlines; phase 21 then repeats each tick until a card matches or five
                    // seconds pass.
                    case 20:
                        StatusInfo.Text = @"Suche " + szert;
                        normcolor = StatusInfo.ForeColor;
                        StatusInfo.Refresh();
                        inphase = 21;
                        timeouttime = System.DateTime.Now;
                        timeouttime = timeouttime.AddSeconds(timeout);
                        timeouttimecard = System.DateTime.Now;
                        timeouttimecard = timeouttimecard.AddSeconds(5);
                        break;
                    // Each tick opens a new PC/SC context and tries every reader once; if no card
                    // matches, it warns and the next tick tries again until timeouttimecard.
                    case 21:
                        if (System.DateTime.Now >= timeouttimecard)
                        {
                            // After the deadline signing continues without a card: phase 50 then
                            // writes the SignFailure placeholder and signOK stays false.
                            inphase = 30;
                            Globals.LogMsg(@"timeout erreicht");
                        }
                        else
                        {
                            sdcontext = new SCardContext();
                            // System scope; the context stays open only if a matching card is
                            // found and is otherwise disposed at the end of this tick.
                            sdcontext.Establish(SCardScope.System);
                            thereadername = "";
                            thereader = null;
                            thesmartcard = null;
                            String[] readers = sdcontext.GetReaders();
                            for (int i = 0; i < readers.Length; i++)
                            {
                                string readername = readers[i];
                                IsoReader testreader = null;
                                try
                                {
                                    // Opens the reader in shared mode with any protocol, so other
                                    // programs can use the reader at the same time.
                                    testreader = new IsoReader(sdcontext, readername, SCardShareMode.Shared, SCardProtocol.Any, false);
                                    if (testreader != null)
                                    {
                                        // A null result means the card in this reader is not
                                        // supported; the reader is then closed below and the scan
                                        // moves on.
                                        IRegistrierKassaSmartCard registrierKassaSignatur = RegistrierKassaSmartCardFactory.createInstance(testreader);
                                        if (registrierKassaSignatur != null)
                                        {
                                            // The card serial is lowercased and zero-padded to 8
                                            // like szert, and the comparison ignores case, so
                                            // "00AB12CD" and "ab12cd" match.
                                            string testcertserial = registrierKassaSignatur.readCertificateSerialHex().ToLower();
                                            if (testcertserial.Length < 8)
                                            {
                                                testcertserial = "00000000".Substring(0, 8 - testcertserial.Length) + testcertserial;
                                            }
                                            if (String.Compare(testcertserial, szert, true) == 0)
                                            {
                                                Globals.LogMsg(@"dev: " + readername + @" card: " + szert);
                                                thereader = testreader;
                                                thesmartcard = registrierKassaSignatur;
                                                thereadername = readername;
                                                // Base64url of the raw certificate, kept for
                                                // logging.
                                                thecardcert = RKUtils.EncodeBase64Url(registrierKassaSignatur.readCertificate().GetRawCertData());
                                                Globals.LogMsg(@"user: " + thecardcert);
                                                CardReaderInfo.Text = readername;
                                                CardReaderInfo.Refresh();
                                                SmartCardInfo.Text = registrierKassaSignatur.readCIN();
                                                SmartCardInfo.Refresh();
                                                // Moving to 30 here also tells the check after the
                                                // loop that a card was found.
                                                inphase = 30;
                                            }
                                        }
                                    }
                                }
                                catch (Exception ex)
                                {
                                    // A reader that throws (no card, unreadable card) is logged
                                    // and closed; the scan goes on with the next reader.
                                    Globals.LogMsg(@"Exception " + inphase.ToString() + " " + ex.ToString());
                                    if (testreader != null)
                                    {
                                        testreader.Dispose();
                                        testreader = null;
                                    }
                                }
                                // On a match the loop stops before the dispose below, so the
                                // matched reader stays open as thereader until phase 90.
                                if (thereader != null && thesmartcard != null)
                                {
                                    //gefunden
                                    break;
                                }
                                if (testreader != null)
                                {
                                    testreader.Dispose();
                                    testreader = null;
                                }
                            }
                            // No matching card on this pass: the context is released, the label
                            // turns red, and the window is restored and activated so the operator
                            // sees the request.
                            if (inphase != 30)
                            {
                                sdcontext.Dispose();
                                sdcontext = null;
                                StatusInfo.Text = @"Bitte Kartenleser und Smartcard prüfen!";
                                StatusInfo.ForeColor = Color.Red;
                                StatusInfo.Refresh();
                                if (WindowState != FormWindowState.Normal)
                                {
                                    WindowState = FormWindowState.Normal;
                                }
                                Activate();
                            }
                        }
                        break;
                    // Encrypts the total with the AES key from the input; an invalid Base64 key
                    // throws, the outer catch ends the job and no result file is written.
                    case 30:
                        // Undoes the red warning that phase 21 may have set.
                        StatusInfo.ForeColor = normcolor;
                        StatusInfo.Text = @"Bestimme Umsatz " + gesamtbetrag.ToString("#0.00")+" "+kassaid+" "+belegnr+" "+aeskey;
                        StatusInfo.Refresh();
                        aesbytes = System.Convert.FromBase64String(aeskey);
                        Globals.LogMsg(@"aesbytes " + aesbytes.Length.ToString("#0"));
                        encryptedumsatz = RKUtils.Encrypt(gesamtbetrag, kassaid, belegnr, aesbytes);
                        Globals.LogMsg(@"encryptedumsatz " + encryptedumsatz.Length.ToString("#0"));
                        umsatzaes = System.Convert.ToBase64String(encryptedumsatz);
                        inphase = 40;
                        break;
                    // Derives the chaining value from the previous signature; when the input gave
                    // none, the register id is used in its place.
                    case 40:
                        StatusInfo.Text = @"Bestimme vorige Signatur";
                        StatusInfo.Refresh();
                        if (String.IsNullOrWhiteSpace(altesig))
                        {
                            altesig = kassaid;
                        }
                        RKUtils.PrevSignature(altesig, out altesig8zeichen);
                        inphase = 50;
                        break;
                    // Builds a compact JWS: standard Base64 of the fixed ES256 header, a dot, and
                    // the Base64url of belegzeile; the SHA-256 of that text is what the card
                    // signs.
                    case 50:
                        StatusInfo.Text = @"Signiere JWS";
                        StatusInfo.Refresh();
                        string b64header = System.Convert.ToBase64String(Encoding.UTF8.GetBytes("{\"alg\":\"ES256\"}"));
                        belegzeile = "";
                        // Twelve underscore-separated fields follow, and the line itself starts
                        // with an underscore:
                        // "_R1-AT1_kassaid_belegnr_belegdatum_betrag_b1_b2_b3_b4_umsatzaes_szert_altesig8zeichen".
                        belegzeile = belegzeile + @"_R1-AT1";
                        belegzeile = belegzeile + @"_" + kassaid;
                        belegzeile = belegzeile + @"_" + belegnr;
                        belegzeile = belegzeile + @"_" + belegdatum;
                        // "#0.00" always gives two decimals and at least one integer digit: 12.5
                        // becomes "12.50" and 0.456 becomes "0.46", with the current culture's
                        // decimal separator.
                        belegzeile = belegzeile + @"_" + betrag.ToString("#0.00");
                        belegzeile = belegzeile + @"_" + b1.ToString("#0.00");
                        belegzeile = belegzeile + @"_" + b2.ToString("#0.00");
                        belegzeile = belegzeile + @"_" + b3.ToString("#0.00");
                        belegzeile = belegzeile + @"_" + b4.ToString("#0.00");
                        belegzeile = belegzeile + @"_" + umsatzaes;
                        belegzeile = belegzeile + @"_" + szert;
                        belegzeile = belegzeile + @"_" + altesig8zeichen;
                        string b64data = RKUtils.EncodeBase64Url(Encoding.UTF8.GetBytes(belegzeile));
                        string jws = b64header + "." + b64data;
                        Globals.LogMsg(@"jws: " + jws);
                        SHA256Managed sha256 = new SHA256Managed();
                        // The hash is taken over the ASCII text "header.payload" as UTF-8 bytes,
                        // not over belegzeile alone.
                        shabytes = sha256.ComputeHash(Encoding.UTF8.GetBytes(jws));
                        sha256.Dispose();
                        if (thereader != null && thesmartcard != null)
                        {
                            try
                            {
                                string pin = "123456";
                                // On success signstr holds standard Base64 of the signature, while
                                // depzeile appends the Base64url form as the third JWS part.
                                signbytes = thesmartcard.sign(pin, shabytes);
                                signstr = System.Convert.ToBase64String(signbytes);
                                depzeile = jws + @"." + RKUtils.EncodeBase64Url(signbytes);
                                Globals.LogMsg(@"sig: " + signstr);
                                Globals.LogMsg(@"dep: " + depzeile);
                                SignaturInfo.Text = signstr;
                                SignaturInfo.Refresh();
                                signOK = true;
                            }
                            catch (Exception ex)
                            {
                                Globals.LogMsg(@"Exception " + inphase.ToString() + " " + ex.ToString());
                                signOK = false;
                                signstr = SignFailure;
                                byte[] bytes = Encoding.UTF8.GetBytes(signstr);
                                SignaturInfo.Text = signstr;
                                signstr = System.Convert.ToBase64String(bytes);
                                depzeile = jws + @"." + RKUtils.EncodeBase64Url(bytes);
                                SignaturInfo.Refresh();
                            }
                        }
                        else
                        {
                            signOK = false;
                            signstr = SignFailure;
                            byte[] bytes = Encoding.UTF8.GetBytes(signstr);
                            SignaturInfo.Text = signstr;
                            signstr = System.Convert.ToBase64String(bytes);
                            depzeile = jws + @"." + RKUtils.EncodeBase64Url(bytes);
                            SignaturInfo.Refresh();
                        }
                        inphase = 60;
                        break;
                    // Writes six lines: "1" or "2" for signOK, belegzeile, signstr, an empty line,
                    // qrzeile (belegzeile plus "_" plus signstr) and depzeile. Both targets are
                    // deleted first because File.Move throws if the destination exists. The temp
                    // file is moved into place only after it was written completely, so a reader
                    // of fileout sees either the whole file or none.
                    case 60:
                        ocrzeile = @"";
                        qrzeile = belegzeile + "_" + signstr;
                        StatusInfo.Text = @"Schreibe " + fileout;
                        StatusInfo.Refresh();
                        fileouttemp = fileout + @".tmp";
                        outwriteok = true;
                        Globals.DeleteFile(fileout);
                        Globals.DeleteFile(fileouttemp);
                        try
                        {
                            using (StreamWriter writer = new StreamWriter(fileouttemp, false, Encoding.GetEncoding(1252)))
                            {
                                writer.WriteLine(signOK ? @"1" : @"2");
                                writer.WriteLine(belegzeile);
                                writer.WriteLine(signstr);
                                writer.WriteLine(ocrzeile);
                                writer.WriteLine(qrzeile);
                                writer.WriteLine(depzeile);
                            }
                            System.IO.File.Move(fileouttemp, fileout);
                        }
                        catch (Exception ex)
                        {
                            Globals.LogMsg(@"Exception " + inphase.ToString() + " " + ex.ToString());
                            outwriteok = false;
                        }
                        // On any write or move failure both files are removed, so a missing result
                        // file signals failure to the caller.
                        if (!outwriteok)
                        {
                            Globals.DeleteFile(fileout);
                            Globals.DeleteFile(fileouttemp);
                        }
                        inphase = 90;
                        break;
                    // Reads forty lines into one BonsRow: format, printer, recid, nine header
                    // cells, ordination, address, phone, belegart, kassaid, kassalaufnr, date
                    // text, belegnr, belegtext, invoice line, five amounts, QR text, nine footer
                    // cells, failure flag, paper source and copies. A missing line throws and
                    // leads to phase 99.
                    case 70:
                        StatusInfo.Text = @"Lies " + fileinbon;
                        StatusInfo.Refresh();
                        BonsDataset = new KassenBons();
                        BonTable = (BonsDataset.Tables[0] as KassenBons.BonsDataTable);
                        KassenBons.BonsRow NeuerBon = BonTable.NewBonsRow();
                        try
                        {
                            using (StreamReader reader = new StreamReader(fileinbon, Encoding.GetEncoding(1252), false))
                            {
                                //c# Bonformat A5 A4
                                //rk1 bonformat A5
                                //rk1 bonformat A4
                                long tlong = 0;
                                decimal tdecimal = 0;
                                String line = reader.ReadLine().Trim();
                                BonFormat = line;
                                line = reader.ReadLine().Trim();
                                BonDrucker = line;
                                //c# Zeile               c# Zeile               c# Zeile
                                //rk1 recid              rk1 recid              rk1 recid
                                line = reader.ReadLine().Trim();
                                if (!Int64.TryParse(line, out tlong))
                                {
                                    tlong = 0;
                                }
                                // recid is parsed as 64-bit but stored in the row's 32-bit column.
                                NeuerBon.recid = (Int32)tlong;
                                //c# Zeile 1 links       c# Zeile 1 links       c# Zeile 1 links
                                //rk1 Zeile 1 links      rk1 Zeile 1 links      rk1 Zeile 1 links
                                NeuerBon.kopfzeile1links = reader.ReadLine().Trim();
                                //c# Zeile 1 mitte       c# Zeile 1 mitte       c# Zeile 1 mitte
                                //rk1 Zeile 1 mitte      rk1 Zeile 1 mitte      rk1 Zeile 1 mitte
                                NeuerBon.kopfzeile1mitte = reader.ReadLine().Trim();
                                //c# Zeile 1 rechts      c# Zeile 1 rechts      c# Zeile 1 rechts
                                //rk1 Zeile 1 rechts     rk1 Zeile 1 rechts     rk1 Zeile 1 rechts
                                NeuerBon.kopfzeile1rechts = reader.ReadLine().Trim();
                                //c# Zeile 2 links       c# Zeile 2 links       c# Zeile 2 links
                                //rk1 Zeile 2 links      rk1 Zeile 2 links      rk1 Zeile 2 links
                                NeuerBon.kopfzeile2links = reader.ReadLine().Trim();
                                //c# Zeile 2 mitte       c# Zeile 2 mitte       c# Zeile 2 mitte
                                //rk1 Zeile 2 mitte      rk1 Zeile 2 mitte      rk1 Zeile 2 mitte
                                NeuerBon.kopfzeile2mitte = reader.ReadLine().Trim();
                                //c# Zeile 2 rechts      c# Zeile 2 rechts      c# Zeile 2 rechts
                                //rk1 Zeile 2 rechts     rk1 Zeile 2 rechts     rk1 Zeile 2 rechts
                                NeuerBon.kopfzeile2rechts = reader.ReadLine().Trim();
                                //c# Zeile 3 links       c# Zeile 3 links       c# Zeile 3 links
                                //rk1 Zeile 3 links      rk1 Zeile 3 links      rk1 Zeile 3 links
                                NeuerBon.kopfzeile3links = reader.ReadLine().Trim();
                                //c# Zeile 3 mitte       c# Zeile 3 mitte       c# Zeile 3 mitte
                                //rk1 Zeile 3 mitte      rk1 Zeile 3 mitte      rk1 Zeile 3 mitte
                                NeuerBon.kopfzeile3mitte = reader.ReadLine().Trim();
                                //c# Zeile 3 rechts      c# Zeile 3 rechts      c# Zeile 3 rechts
                                //rk1 Zeile 3 rechts     rk1 Zeile 3 rechts     rk1 Zeile 3 rechts
                                NeuerBon.kopfzeile3rechts = reader.ReadLine().Trim();
                                //c# Zeile Ordination    c# Zeile Ordination    c# Zeile Ordination
                                //rk1 Ordination         rk1 Ordination         rk1 Ordination
                                NeuerBon.ordination = reader.ReadLine().Trim();
                                //c# Zeile Adresse       c# Zeile Adresse       c# Zeile Adresse
                                //rk1 Adresse            rk1 Adresse            rk1 Adresse
                                NeuerBon.adresse = reader.ReadLine().Trim();
                                //c# Zeile Telefon       c# Zeile Telefon       c# Zeile Telefon
                                //rk1 Telefon            rk1 Telefon            rk1 Telefon
                                NeuerBon.telefon = reader.ReadLine().Trim();
                                //c# Belegart            c# Belegart            c# Belegart
                                //rk1 bhart              rk1 bhart              rk1 bhart
                                line = reader.ReadLine().Trim();
                                if (!Int64.TryParse(line, out tlong))
                                {
                                    tlong = 0;
                                }
                                NeuerBon.belegart = (int)tlong;
                                //c# Kassenid            c# Kassenid            c# Kassenid
                                //rk1 kassaid            rk1 kassaid            rk1 kassaid
                                kassaid = reader.ReadLine().Trim();
                                NeuerBon.kassaident = kassaid;
                                //c# Kassenlaufnr        c# Kassenlaufnr        c# Kassenlaufnr
                                //rk1 kassalaufnr        rk1 kassalaufnr        rk1 kassalaufnr
                                line = reader.ReadLine().Trim();
                                if (!Int64.TryParse(line, out tlong))
                                {
                                    tlong = 0;
                                }
                                kassalaufnr = tlong;
                                NeuerBon.kassalaufnr = (Int32)tlong;
                                //c# Belegdatum          c# Belegdatum          c# Belegdatum
                                //rk1 belegatumtext      rk1 belegatumtext      rk1 belegatumtext
                                NeuerBon.belegdatumtext= reader.ReadLine().Trim();
                                //c# Belegnr             c# Belegnr             c# Belegnr
                                //rk1 belegnr            rk1 belegnr            rk1 belegnr
                                line = reader.ReadLine().Trim();
                                // A receipt number of exactly "0" is stored as empty text.
                                NeuerBon.belegnr = (line != @"0" ?line : @"");
                                //c# Belegvortext        c# Belegvortext        c# Belegvortext
                                //rk1 belegtext          rk1 belegtext          rk1 belegtext
                                NeuerBon.belegtext = reader.ReadLine().Trim();
                                //c# Rechnungstext       c# Rechnungstext       c# Rechnungstext
                                //rk1 rechnungszeile     rk1 rechnungszeile     rk1 rechnungszeile
                                NeuerBon.rechnungszeile= reader.ReadLine().Trim();
                                //rk1 betrag             rk1 betrag             rk1 betrag
                                line = reader.ReadLine().Trim();
                                if (!Decimal.TryParse(line, out tdecimal))
                                {
                                    tdecimal = 0;
                                }
                                NeuerBon.betrag = tdecimal;
                                //rk1 betragspezial1     rk1 betragspezial1     rk1 betragspezial1
                                line = reader.ReadLine().Trim();
                                if (!Decimal.TryParse(line, out tdecimal))
                                {
                                    tdecimal = 0;
                                }
                                NeuerBon.betragspezial1= tdecimal;
                                //rk1 betragspezial2     rk1 betragspezial2     rk1 betragspezial2
                                line = reader.ReadLine().Trim();
                                if (!Decimal.TryParse(line, out tdecimal))
                                {
                                    tdecimal = 0;
                                }
                                NeuerBon.betragspezial2 = tdecimal;
                                //rk1 betragnull         rk1 betragnull         rk1 betragnull
                                line = reader.ReadLine().Trim();
                                if (!Decimal.TryParse(line, out tdecimal))
                                {
                                    tdecimal = 0;
                                }
                                NeuerBon.betragnull = tdecimal;
                                //rk1 betragsonder       rk1 betragsonder       rk1 betragsonder
                                line = reader.ReadLine().Trim();
                                if (!Decimal.TryParse(line, out tdecimal))
                                {
                                    tdecimal = 0;
                                }
                                NeuerBon.betragsonder = tdecimal;
                                //c# QR Zeile            c# QR Zeile            c# QR Zeile
                                //rk1 qrzeile            rk1 qrzeile            rk1 qrzeile
                                qrzeile = reader.ReadLine().Trim();
                                // The QR text becomes a PNG byte array stored in the row, which
                                // the report layouts use as the QR image.
                                NeuerBon.qrcode = GenerateQRCodePic(NeuerBon.recid,qrzeile);
                                //c# Zeile 1 links       c# Zeile 1 links       c# Zeile 1 links
                                //rk1 Zeile 1 links      rk1 Zeile 1 links      rk1 Zeile 1 links
                                NeuerBon.fusszeile1links = reader.ReadLine().Trim();
                                //c# Zeile 1 mitte       c# Zeile 1 mitte       c# Zeile 1 mitte
                                //rk1 Zeile 1 mitte      rk1 Zeile 1 mitte      rk1 Zeile 1 mitte
                                NeuerBon.fusszeile1mitte = reader.ReadLine().Trim();
                                //c# Zeile 1 rechts      c# Zeile 1 rechts      c# Zeile 1 rechts
                                //rk1 Zeile 1 rechts     rk1 Zeile 1 rechts     rk1 Zeile 1 rechts
                                NeuerBon.fusszeile1rechts = reader.ReadLine().Trim();
                                //c# Zeile 2 links       c# Zeile 2 links       c# Zeile 2 links
                                //rk1 Zeile 2 links      rk1 Zeile 2 links      rk1 Zeile 2 links
                                NeuerBon.fusszeile2links = reader.ReadLine().Trim();
                                //c# Zeile 2 mitte       c# Zeile 2 mitte       c# Zeile 2 mitte
                                //rk1 Zeile 2 mitte      rk1 Zeile 2 mitte      rk1 Zeile 2 mitte
                                NeuerBon.fusszeile2mitte = reader.ReadLine().Trim();
                                //c# Zeile 2 rechts      c# Zeile 2 rechts      c# Zeile 2 rechts
                                //rk1 Zeile 2 rechts     rk1 Zeile 2 rechts     rk1 Zeile 2 rechts
                                NeuerBon.fusszeile2rechts = reader.ReadLine().Trim();
                                //c# Zeile 3 links       c# Zeile 3 links       c# Zeile 3 links
                                //rk1 Zeile 3 links      rk1 Zeile 3 links      rk1 Zeile 3 links
                                NeuerBon.fusszeile3links = reader.ReadLine().Trim();
                                //c# Zeile 3 mitte       c# Zeile 3 mitte       c# Zeile 3 mitte
                                //rk1 Zeile 3 mitte      rk1 Zeile 3 mitte      rk1 Zeile 3 mitte
                                NeuerBon.fusszeile3mitte = reader.ReadLine().Trim();
                                //c# Zeile 3 rechts      c# Zeile 3 rechts      c# Zeile 3 rechts
                                //rk1 Zeile 3 rechts     rk1 Zeile 3 rechts     rk1 Zeile 3 rechts
                                NeuerBon.fusszeile3rechts = reader.ReadLine().Trim();
                                line = reader.ReadLine().Trim();
                                if (!Int64.TryParse(line, out tlong))
                                {
                                    tlong = 0;
                                }
                                // Any non-zero number marks the receipt as issued without a
                                // signature; text that does not parse counts as 0, that is false.
                                NeuerBon.signaturausfall = ((tlong == 0) ? false : true);
                                //c# Drucker bin         c# Drucker bin         c# Drucker bin
                                //drucker paperSource    drucker paperSource    drucker paperSource
                                line = reader.ReadLine().Trim();
                                if (!Int64.TryParse(line, out tlong))
                                {
                                    tlong = 0;
                                }
                                BonDruckerLade = (Int32)tlong;
                                //c# Drucker copies      c# Drucker copies      c# Drucker copies
                                //drucker printerCopies  drucker printerCopies  drucker printerCopies
                                line = reader.ReadLine().Trim();
                                if (!Int64.TryParse(line, out tlong))
                                {
                                    tlong = 0;
                                }
                                BonDruckerKopie = (Int32)tlong;
                            }
                            // The next phase is set before the row is added; if AddBonsRow throws,
                            // the catch still switches to 99.
                            inphase = 75;
                            BonTable.AddBonsRow(NeuerBon);
                        }
                        catch (Exception ex)
                        {
                            Globals.LogMsg(@"Exception " + inphase.ToString() + " " + ex.ToString());
                            inphase = 99;
                        }
                        // Printer lookup runs even when reading failed; an installed printer whose
                        // name matches case-insensitively is used with its installed spelling.
                        theprinterset = false;
                        foreach (string printername in System.Drawing.Printing.PrinterSettings.InstalledPrinters)
                        {
                            Globals.LogMsg(@"Drucker: " + printername);
                            if (String.Compare(printername, BonDrucker, true) == 0)
                            {
                                theprinterset = true;
                                BonDrucker = printername;
                                Globals.LogMsg(@"Drucker: " + printername + @" gefunden");
                                break;
                            }
                        }
                        // Unknown or empty printer name: fall back to the machine's default
                        // printer.
                        if (!theprinterset)
                        {
                            BonDrucker = Druckers.PrinterName;
                            Globals.LogMsg(@"Defaultdrucker: " + BonDrucker);
                        }
                        Globals.LogMsg(@"A4: " + BonFormat);
                        Globals.LogMsg(@"Lade: " + BonDruckerLade.ToString(@"#0"));
                        Globals.LogMsg(@"Kopie: " + BonDruckerKopie.ToString(@"#0"));
                        break;
                    // Preview mode opens the viewer non-modally and waits in phase 77; print mode
                    // prints BonDruckerKopie copies and goes straight to 90.
                    case 75:
                        if (PreviewBon)
                        {
                            inphase = 77;
                            ReportviewForm reportDlg = new ReportviewForm(); 
                            // IndexOf on the uppercased format finds "A4" anywhere, so "a4" and
                            // "A4 quer" both choose the A4 layout.
                            if (BonFormat.ToUpper().IndexOf(@"A4") >= 0)
                            {
                                KassenBon1A4 KassenBon = new KassenBon1A4();
                                KassenBon.SetDataSource(BonsDataset);
                                KassenBon.SummaryInfo.ReportTitle = @"Beleg "+kassaid+"-"+kassalaufnr.ToString("#0");
                                KassenBon.PrintOptions.PrinterName = BonDrucker;
                                // Only the A4 layout forces A4 portrait; the other layout keeps
                                // the paper size and orientation stored in the report.
                                KassenBon.PrintOptions.PaperSize = CrystalDecisions.Shared.PaperSize.PaperA4;
                                KassenBon.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Portrait;
                                // The Auto value leaves the report's configured paper source
                                // unchanged; any other number is cast to the PaperSource enum as
                                // is.
                                if(BonDruckerLade != (int)CrystalDecisions.Shared.PaperSource.Auto)
                                {
                                    KassenBon.PrintOptions.PaperSource = (CrystalDecisions.Shared.PaperSource)BonDruckerLade;
                                }
                                reportDlg.SetReport(KassenBon);
                                reportDlg.Text = KassenBon.SummaryInfo.ReportTitle;
                            }
                            else
                            {
                                KassenBon1 KassenBon = new KassenBon1();
                                KassenBon.SetDataSource(BonsDataset);
                                KassenBon.SummaryInfo.ReportTitle = @"Beleg " + kassaid + "-" + kassalaufnr.ToString("#0");
                                KassenBon.PrintOptions.PrinterName = BonDrucker;
                                if (BonDruckerLade != (int)CrystalDecisions.Shared.PaperSource.Auto)
                                {
                                    KassenBon.PrintOptions.PaperSource = (CrystalDecisions.Shared.PaperSource)BonDruckerLade;
                                }
                                reportDlg.SetReport(KassenBon);
                                reportDlg.Text = KassenBon.SummaryInfo.ReportTitle;
                            }
                            reportDlg.WindowState = FormWindowState.Maximized;
                            // Show returns at once, so this tick ends while the viewer stays open;
                            // phase 77 detects when it is closed.
                            reportDlg.Show();
                        }
                        else
                        {
                            inphase = 90;
                            if (BonFormat.ToUpper().IndexOf(@"A4") >= 0)
                            {
                                KassenBon1A4 KassenBon = new KassenBon1A4();
                                KassenBon.SetDataSource(BonsDataset);
                                KassenBon.SummaryInfo.ReportTitle = @"Beleg " + kassaid + "-" + kassalaufnr.ToString("#0");
                                KassenBon.PrintOptions.PrinterName = BonDrucker;
                                KassenBon.PrintOptions.PaperSize = CrystalDecisions.Shared.PaperSize.PaperA4;
                                KassenBon.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Portrait;
                                if (BonDruckerLade != (int)CrystalDecisions.Shared.PaperSource.Auto)
                                {
                                    KassenBon.PrintOptions.PaperSource = (CrystalDecisions.Shared.PaperSource)BonDruckerLade;
                                }
                                // Prints one copy per pass with a one-second pause; with
                                // BonDruckerKopie = 3 the loop runs three times. PrintToPrinter
                                // with page range 0 to 0 prints all pages.
                                while(BonDruckerKopie > 0)
                                {
                                    KassenBon.PrintToPrinter(1, false, 0, 0);
                                    System.Threading.Thread.Sleep(1000);
                                    BonDruckerKopie--;
                                }
                                // Waits one more second after the last copy before the report is
                                // disposed; these sleeps block the UI thread.
                                System.Threading.Thread.Sleep(1000);
                                KassenBon.Dispose();
                                KassenBon = null;
                            }
                            else
                            {
                                KassenBon1 KassenBon = new KassenBon1();
                                KassenBon.SetDataSource(BonsDataset);
                                KassenBon.SummaryInfo.ReportTitle = @"Beleg " + kassaid + "-" + kassalaufnr.ToString("#0");
                                KassenBon.PrintOptions.PrinterName = BonDrucker;
                                if (BonDruckerLade != (int)CrystalDecisions.Shared.PaperSource.Auto)
                                {
                                    KassenBon.PrintOptions.PaperSource = (CrystalDecisions.Shared.PaperSource)BonDruckerLade;
                                }
                                while (BonDruckerKopie > 0)
                                {
                                    KassenBon.PrintToPrinter(1, false, 0, 0);
                                    System.Threading.Thread.Sleep(1000);
                                    BonDruckerKopie--;
                                }
                                System.Threading.Thread.Sleep(1000);
                                KassenBon.Dispose();
                                KassenBon = null;
                            }
                        }
                        break;
                    // Counts open forms by type name; while any ReportviewForm is open the job
                    // stays here, and once none is left it finishes in phase 90.
                    case 77:
                        Int32 cnt = 0;
                        foreach(Form active in Application.OpenForms)
                        {
                            if(active.GetType().Name == "ReportviewForm")
                            {
                                cnt += 1;
                            }
                        }
                        if(cnt == 0)
                        {
                            inphase = 90;
                        }
                        break;
                    // Writes one line with the Base64 of a newly generated key from
                    // RKUtils.GenerateKey, using the same temp-file and move scheme as phase 60.
                    case 80:
                        StatusInfo.Text = @"Schreibe " + fileoutaes;
                        StatusInfo.Refresh();
                        fileouttemp = fileoutaes + @".tmp";
                        outwriteok = true;
                        Globals.DeleteFile(fileoutaes);
                        Globals.DeleteFile(fileouttemp);
                        ocrzeile = System.Convert.ToBase64String(RKUtils.GenerateKey());
                        try
                        {
                            using (StreamWriter writer = new StreamWriter(fileouttemp, false, Encoding.GetEncoding(1252)))
                            {
                                writer.WriteLine(ocrzeile);
                            }
                            System.IO.File.Move(fileouttemp, fileoutaes);
                        }
                        catch (Exception ex)
                        {
                            Globals.LogMsg(@"Exception " + inphase.ToString() + " " + ex.ToString());
                            outwriteok = false;
                        }
                        if (!outwriteok)
                        {
                            Globals.DeleteFile(fileoutaes);
                            Globals.DeleteFile(fileouttemp);
                        }
                        inphase = 90;
                        break;
                    // Single pass over all readers: the certificate of the card whose serial
                    // matches szert is written as one Base64 line of its DER bytes. If no card
                    // matches, an empty line is written.
                    case 85:
                        {
                        StatusInfo.Text = @"Schreibe " + fileoutaes;
                        StatusInfo.Refresh();
                        fileouttemp = fileoutaes + @".tmp";
                        outwriteok = true;
                        Globals.DeleteFile(fileoutaes);
                        Globals.DeleteFile(fileouttemp);
                        ocrzeile = @"";
                        sdcontext = new SCardContext();
                        sdcontext.Establish(SCardScope.System);
                        thereadername = "";
                        thereader = null;
                        thesmartcard = null;
                        String[] readers = sdcontext.GetReaders();
                        for (int i = 0; i < readers.Length; i++)
                        {
                            string readername = readers[i];
                            IsoReader testreader = null;
                            try
                            {
                                testreader = new IsoReader(sdcontext, readername, SCardShareMode.Shared, SCardProtocol.Any, false);
                                if (testreader != null)
                                {
                                    IRegistrierKassaSmartCard registrierKassaSignatur = RegistrierKassaSmartCardFactory.createInstance(testreader);
                                    if (registrierKassaSignatur != null)
                                    {
                                        string testcertserial = registrierKassaSignatur.readCertificateSerialHex().ToLower();
                                        if (testcertserial.Length < 8)
                                        {
                                            testcertserial = "00000000".Substring(0, 8 - testcertserial.Length) + testcertserial;
                                        }
                                        // thereader and thesmartcard stay null in this phase, so
                                        // the break check below never fires, every reader is
                                        // examined and closed, and a later match would overwrite
                                        // ocrzeile.
                                        if (String.Compare(testcertserial, szert, true) == 0)
                                        {
                                            X509Certificate2 cert = registrierKassaSignatur.readCertificate();
                                            ocrzeile = System.Convert.ToBase64String(cert.GetRawCertData());
                                        }
                                    }
                                }
                            }
                            catch (Exception ex)
                            {
                                Globals.LogMsg(@"Exception " + inphase.ToString() + " " + ex.ToString());
                                if (testreader != null)
                                {
                                    testreader.Dispose();
                                    testreader = null;
                                }
                            }
                            if (thereader != null && thesmartcard != null)
                            {
                                //gefunden
                                break;
                            }
                            if (testreader != null)
                            {
                                testreader.Dispose();
                                testreader = null;
                            }
                        }
                        // The file is written whether or not a certificate was found.
                        try
                        {
                            using (StreamWriter writer = new StreamWriter(fileouttemp, false, Encoding.GetEncoding(1252)))
                            {
                                writer.WriteLine(ocrzeile);
                            }
                            System.IO.File.Move(fileouttemp, fileoutaes);
                        }
                        catch (Exception ex)
                        {
                            Globals.LogMsg(@"Exception " + inphase.ToString() + " " + ex.ToString());
                            outwriteok = false;
                        }
                        if (!outwriteok)
                        {
                            Globals.DeleteFile(fileoutaes);
                            Globals.DeleteFile(fileouttemp);
                        }
                        inphase = 90;
                        break;
                        }
                    // Normal end: releases the card wrapper, the reader and the context, then
                    // stops the timer. inphase must become 0 before Close, because FormClosing
                    // cancels the close for any other phase.
                    case 90:
                        StatusInfo.Text = @"Ende";
                        StatusInfo.Refresh();
                        if (thesmartcard != null)
                        {
                            thesmartcard = null;
                        }
                        if (thereader != null)
                        {
                            thereader.Dispose();
                            thereader = null;
                        }
                        if (sdcontext != null)
                        {
                            sdcontext.Dispose();
                            sdcontext = null;
                        }
                        TickTack.Enabled = false;
                        inphase = 0;
                        this.Close();
                        break;
                    // Failure end, reached from phases 10 and 70, which open no card resources; it
                    // stops the timer, sets inphase to 0 and closes.
                    case 99:
                        StatusInfo.Text = @"Ende";
                        StatusInfo.Refresh();
                        TickTack.Enabled = false;
                        inphase = 0;
                        this.Close();
                        break;
                }
            }
            catch (Exception ex)
            {
                // Any unexpected exception is logged with the current phase and ends the job the
                // same way as phase 99.
                Globals.LogMsg(@"Exception " + inphase.ToString() + " " + ex.ToString());
                StatusInfo.Text = @"Ende";
                StatusInfo.Refresh();
                TickTack.Enabled = false;
                inphase = 0;
                this.Close();
            }
            // Runs after every tick, including the ones that call Close, so a later tick is not
            // blocked.
            InTickTack = false;
        }

        /// <summary>
        /// Cancels every close attempt, including the window's close button, while a job is
        /// running; only phases 90 and 99 and the outer catch set inphase to 0 and so allow the
        /// close.
        /// </summary>
        private void FortschrittForm_FormClosing(object sender, FormClosingEventArgs e)
        {
            if (inphase != 0 && e != null)
            {
                e.Cancel = true;
            }
        }

        /// <summary>
        /// Encodes qrzeile as a QR code with error-correction level Q, 20 pixels per module, and
        /// returns it as PNG bytes.
        /// </summary>
        private byte[] GenerateQRCodePic(int recid,string qrzeile)
        {
            byte[] imagebytes=null;
            QRCodeGenerator generator = new QRCodeGenerator();
            // The two false arguments switch off forced UTF-8 and the UTF-8 byte order mark, so
            // the text is encoded as the library chooses.
            QRCodeData codedata = generator.CreateQrCode(qrzeile, QRCodeGenerator.ECCLevel.Q, false, false);
            QRCode objQRCode = new QRCode(codedata);
            System.Drawing.Bitmap bmp = objQRCode.GetGraphic(20);
            MemoryStream mem = new MemoryStream();
            bmp.Save(mem, System.Drawing.Imaging.ImageFormat.Png);
            bmp.Dispose();
            objQRCode.Dispose();
            objQRCode = null;
            generator.Dispose();
            generator = null;
            // Saving left the position at the end of the stream; it is rewound so the whole PNG is
            // read back into the array.
            mem.Seek(0, System.IO.SeekOrigin.Begin);
            BinaryReader br = new BinaryReader(mem);
            imagebytes = br.ReadBytes((int)br.BaseStream.Length);
            br.Close(); br.Dispose();
            mem.Close(); mem.Dispose();
            return imagebytes;
        }
    }
}
