/*
 * Runs the program's jobs in-process, each through Program.Main, and checks the files, printouts
 * and windows they produce: signing chained receipts with both card families, the failure receipt,
 * a new AES key, certificate export, printing, the viewer, and turnover encryption. Tests share
 * process-wide state: the PCSC_SIM_READERS variable, Application.OpenForms and the message loop
 * that Main runs. This is why parallel runs are turned off. Each test instance gets its own
 * temporary folder, which Dispose deletes. Inputs are written as Windows-1252 text with CRLF lines
 * under the de-AT culture, so amounts use decimal commas such as "10,00".
 */
using System;
using System.Diagnostics;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Security.Cryptography;
using System.Text;
using System.Threading;
using System.Windows.Forms;
using CrystalDecisions.Windows.Forms;
using Org.BouncyCastle.Crypto.Parameters;
using Org.BouncyCastle.Crypto.Signers;
using Org.BouncyCastle.Math;
using Org.BouncyCastle.X509;
using Xunit;

[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace eu.renverel.regkassacmd.Tests
{
    // Each job runs through Program.Main as the command line starts it: FortschrittForm shown, Init,
    // message loop until the form closes itself. Cards come from the pcsc stand-in (stubs/pcsc,
    // make-card.sh); printing needs CUPS with the cups-pdf printer "PDF" (stubs/crystal/printer.sh),
    // poppler-utils and zbar-tools; an X display (xvfb-run).
    public class JobTests : IDisposable
    {
        /// <summary>
        /// Five levels up from the test binaries' folder is taken as the repository root, where the
        /// stubs folder lives.
        /// </summary>
        private static readonly string Repo = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", ".."));
        private static readonly Encoding W1252 = Encoding.GetEncoding(1252);
        /// <summary>
        /// A fresh GUID per test instance keeps the input, output and reader folders of different
        /// tests apart.
        /// </summary>
        private readonly string dir = Path.Combine(Path.GetTempPath(), "regkassa-" + Guid.NewGuid().ToString("N"));

        public JobTests()
        {
            Directory.CreateDirectory(dir);
            // The de-AT culture sets the decimal comma used by the amounts the tests write and
            // expect.
            Thread.CurrentThread.CurrentCulture = new CultureInfo("de-AT");
        }

        public void Dispose()
        {
            Directory.Delete(dir, true);
        }

        /// <summary>
        /// Standard output is read to the end before WaitForExit, so a full pipe cannot block the
        /// child process. A non-zero exit code fails the test and shows the standard error output.
        /// </summary>
        private static string Run(string file, string args)
        {
            ProcessStartInfo psi = new ProcessStartInfo(file, args) { UseShellExecute = false, RedirectStandardOutput = true, RedirectStandardError = true };
            using (Process p = Process.Start(psi))
            {
                string output = p.StandardOutput.ReadToEnd();
                p.WaitForExit();
                Assert.True(p.ExitCode == 0, file + " " + args + ": " + p.StandardError.ReadToEnd());
                return output;
            }
        }

        /// <summary>A reader folder with one card per family (serials 1a2b and c0ffee01) and an empty reader.</summary>
        private string Readers()
        {
            // The CardOS card gets serial c0ffee01, and "Leser leer" is an empty reader folder
            // with no card. PCSC_SIM_READERS is set in this process, where Program.Main runs.
            string readers = Path.Combine(dir, "readers");
            string script = Path.Combine(Repo, "stubs", "pcsc", "make-card.sh");
            Run("bash", "\"" + script + "\" \"" + readers + "\" \"Leser ACOS\" acos 1a2b");
            Run("bash", "\"" + script + "\" \"" + readers + "\" \"Leser CardOS\" cardos c0ffee01");
            Directory.CreateDirectory(Path.Combine(readers, "Leser leer"));
            Environment.SetEnvironmentVariable("PCSC_SIM_READERS", readers);
            return readers;
        }

        private string Write(string name, params string[] lines)
        {
            string file = Path.Combine(dir, name);
            // Lines are joined with CRLF and the file ends with one more CRLF, written in
            // Windows-1252.
            File.WriteAllText(file, String.Join("\r\n", lines) + "\r\n", W1252);
            return file;
        }

        private static string[] Lines(string file)
        {
            // Splitting on \n and trimming \r leaves an empty last element for a file that ends in
            // a newline. For example, "a\r\nb\r\n" gives ["a", "b", ""].
            return File.ReadAllText(file, W1252).Split('\n').Select(l => l.TrimEnd('\r')).ToArray();
        }

        private static byte[] FromBase64Url(string s)
        {
            s = s.Replace('-', '+').Replace('_', '/');
            // The padding count is (4 - length % 4) % 4. A 22-character string gets two '='
            // characters, a 43-character string gets one, and a 44-character string gets none.
            return Convert.FromBase64String(s + new string('=', (4 - s.Length % 4) % 4));
        }

        private string Sign(string belegnr, string betrag, string gesamt, string serial, string altesig, string key)
        {
            // Writes the 14 input lines in the order the job reads them: flags, register id,
            // receipt number, time, five amounts, total, card serial, previous signed text and AES
            // key.
            string input = Write("in" + belegnr + ".txt", "1", "0", "KASSE-01", belegnr, "2016-04-01T10:15:00", betrag, "5,50", "0,00", "0,00", "0,00", gesamt, serial, altesig, key);
            string output = Path.Combine(dir, "out" + belegnr + ".txt");
            Program.Main(new[] { "/in", input, "/out", output });
            return output;
        }

        [Fact]
        public void SignsChainedReceiptsWithEitherCardFamily()
        {
            string readers = Readers();
            // The key is the bytes 1 to 32 in Base64. Both receipts use it, so the encrypted
            // totals can be recomputed here.
            string key = Convert.ToBase64String(Enumerable.Range(1, 32).Select(i => (byte)i).ToArray());
            string[] first = Lines(Sign("123", "10,00", "15,50", "1a2b", "", key));
            string[] second = Lines(Sign("124", "3,20", "18,70", "C0FFEE01", first[5], key));

            // The chain value of the first receipt is the first 8 bytes of SHA-256("KASSE-01") in
            // Base64.
            string sha = Convert.ToBase64String(SHA256.Create().ComputeHash(Encoding.UTF8.GetBytes("KASSE-01")), 0, 8);
            Assert.Equal("1", first[0]);
            Assert.Equal("_R1-AT1_KASSE-01_123_2016-04-01T10:15:00_10,00_5,50_0,00_0,00_0,00_"
                + Convert.ToBase64String(RKUtils.Encrypt(15.50m, "KASSE-01", "123", Convert.FromBase64String(key))) + "_00001a2b_" + sha, first[1]);
            Assert.Equal("", first[3]);
            Assert.Equal(first[1] + "_" + first[2], first[4]);
            // The second receipt chains to SHA-256 of the first receipt's whole JWS, not of its
            // signed line.
            string chain = Convert.ToBase64String(SHA256.Create().ComputeHash(Encoding.UTF8.GetBytes(first[5])), 0, 8);
            Assert.Equal("1", second[0]);
            Assert.EndsWith("_C0FFEE01_" + chain, second[1]);

            foreach (var receipt in new[] { Tuple.Create(first, "Leser ACOS"), Tuple.Create(second, "Leser CardOS") })
            {
                // A JWS has three dot-separated parts: header, payload (the signed line) and
                // signature, each in Base64Url.
                string[] jws = receipt.Item1[5].Split('.');
                Assert.Equal("{\"alg\":\"ES256\"}", Encoding.UTF8.GetString(FromBase64Url(jws[0])));
                Assert.Equal(receipt.Item1[1], Encoding.UTF8.GetString(FromBase64Url(jws[1])));
                byte[] sig = Convert.FromBase64String(receipt.Item1[2]);
                Assert.Equal(sig, FromBase64Url(jws[2]));
                Assert.Equal(64, sig.Length);
                X509Certificate cert = new X509CertificateParser().ReadCertificate(File.ReadAllBytes(Path.Combine(readers, receipt.Item2, "cert.pem")));
                ECDsaSigner verifier = new ECDsaSigner();
                verifier.Init(false, (ECPublicKeyParameters)cert.GetPublicKey());
                byte[] hash = SHA256.Create().ComputeHash(Encoding.UTF8.GetBytes(jws[0] + "." + jws[1]));
                // ES256 signs SHA-256 of "header.payload". The 64 bytes split into R and S of 32
                // bytes each, read as unsigned big-endian numbers and checked against the public
                // key in the reader folder's cert.pem.
                Assert.True(verifier.VerifySignature(hash, new BigInteger(1, sig, 0, 32), new BigInteger(1, sig, 32, 32)));
            }
        }

        [Fact]
        public void WritesFailureReceiptWhenNoCardHasTheSerial()
        {
            Readers();
            DateTime start = DateTime.Now;
            // No reader holds a card with serial deadbeef, so this receipt must come out as a
            // failure receipt.
            string[] lines = Lines(Sign("125", "1,00", "19,70", "deadbeef", "", Convert.ToBase64String(new byte[32])));
            // The job has to take at least five seconds before it gives up on finding the card.
            Assert.True(DateTime.Now - start >= TimeSpan.FromSeconds(5));
            // Status line "2" marks the failure receipt, where a successful signature gives "1".
            Assert.Equal("2", lines[0]);
            Assert.EndsWith("_deadbeef_" + Convert.ToBase64String(SHA256.Create().ComputeHash(Encoding.UTF8.GetBytes("KASSE-01")), 0, 8), lines[1]);
            // The signature line is the UTF-8 text "Sicherheitseinrichtung ausgefallen" in Base64,
            // and the JWS carries the same text in Base64Url as its third part.
            Assert.Equal("Sicherheitseinrichtung ausgefallen", Encoding.UTF8.GetString(Convert.FromBase64String(lines[2])));
            Assert.Equal(lines[1] + "_" + lines[2], lines[4]);
            Assert.Equal("Sicherheitseinrichtung ausgefallen", Encoding.UTF8.GetString(FromBase64Url(lines[5].Split('.')[2])));
        }

        [Fact]
        public void WritesNewAesKey()
        {
            string file = Path.Combine(dir, "aes.txt");
            Program.Main(new[] { "/aes", file });
            string[] lines = Lines(file);
            // The key line is 32 bytes in Base64, and the second element is empty only because the
            // file ends in a newline.
            Assert.Equal(32, Convert.FromBase64String(lines[0]).Length);
            Assert.Equal("", lines[1]);
        }

        [Fact]
        public void ExportsCertificateOfTheCardWithTheSerial()
        {
            string readers = Readers();
            string found = Path.Combine(dir, "cert.txt"), unknown = Path.Combine(dir, "none.txt");
            Program.Main(new[] { "/certificate", "C0FFEE01", found });
            Program.Main(new[] { "/certificate", "99999999", unknown });
            // The exported first line must be, in Base64, exactly the bytes of file C000 under
            // 3F00/DF01 in the CardOS reader folder.
            Assert.Equal(File.ReadAllBytes(Path.Combine(readers, "Leser CardOS", "3F00", "DF01", "C000")), Convert.FromBase64String(Lines(found)[0]));
            // For an unknown serial, the output file holds just one empty line: "\r\n" splits into
            // ["", ""].
            Assert.Equal(new[] { "", "" }, Lines(unknown));
        }

        private string Bon(string format, string printer, string kassaid, string qr, string copies, string ausfall = "0")
        {
            // The receipt fields are positional. Format and printer come first, and the
            // signature-failure flag, a "7" and the copy count come last.
            return Write("bon.txt", format, printer, "57", "Zahnarztpraxis", "Dr. Muster", "Rechnung", "Hauptstraße 1", "", "1010 Wien", "", "", "",
                "Ordination Dr. Maria Muster", "Hauptstraße 1, 1010 Wien", "01 234 56 78", "0", kassaid, "57", "01.04.2016 10:15", "123", "Beleg Nr.", "Zahnreinigung",
                "10,00", "5,50", "0,00", "0,00", "0,00", qr, "Vielen Dank", "für Ihren Besuch", "", "", "", "", "Bitte bewahren Sie den Beleg auf", "", "", ausfall, "7", copies);
        }

        [Fact]
        public void PrintsReceiptCopiesOnTheNamedPrinter()
        {
            // The A5 receipt is signed, the A4 one's signing failed: only the latter says so.
            string pdfs = Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF");
            foreach (string format in new[] { "A5", "A4" })
            {
                // A new register id per run lets the PDF search skip printouts left by earlier
                // runs.
                string kassaid = "KASSE-" + format + "-" + Guid.NewGuid().ToString("N").Substring(0, 6);
                string qr = "_R1-AT1_" + kassaid + "_123_2016-04-01T10:15:00_10,00_5,50_0,00_0,00_0,00_haV+e5N9Pw4=_00001a2b_fk1w4Cs/Wb4=_U2lnbmF0dXI=";
                // start is set one second early so that the file time's granularity cannot exclude
                // a PDF written just after the call.
                DateTime start = DateTime.Now.AddSeconds(-1);
                Program.Main(new[] { "/bon", Bon(format, "pdf", kassaid, qr, "2", format == "A4" ? "1" : "0") });

                string[] printed = new string[0];
                // The loop waits up to 60 × 500 ms, that is 30 seconds, for two PDFs containing
                // the register id, one per requested copy.
                for (int i = 0; i < 60 && printed.Length < 2; i++)
                {
                    Thread.Sleep(500);
                    printed = Directory.Exists(pdfs) ? Directory.GetFiles(pdfs, "*.pdf").Where(f => File.GetLastWriteTime(f) >= start)
                        .Where(f => Run("pdftotext", "-layout \"" + f + "\" -").Contains(kassaid)).ToArray() : new string[0];
                }
                Assert.Equal(2, printed.Length);
                string text = Run("pdftotext", "-layout \"" + printed[0] + "\" -");
                Assert.Contains("Zahnarztpraxis", text);
                Assert.Contains("10,00", text);
                Assert.Contains("5,50", text);
                Assert.Contains("Bitte bewahren Sie den Beleg auf", text);
                // Only the A4 receipt, written with the flag "1", may have a line containing
                // "ausgefallen", and exactly once.
                Assert.Equal(format == "A4" ? new[] { "Sicherheitseinrichtung ausgefallen" } : new string[0], text.Split('\n').Select(l => l.Trim()).Where(l => l.Contains("ausgefallen")));
                // Page sizes are in points: 595 × 842 for A4 and 420 × 595 for A5. Replacing 594
                // and 841 accepts sizes one point smaller.
                Assert.Contains(format == "A4" ? "595 x 842" : "420 x 595", Run("pdfinfo", "\"" + printed[0] + "\"").Replace("594", "595").Replace("841", "842"));
                string png = Path.Combine(dir, format);
                Run("pdftoppm", "-r 300 -png -singlefile \"" + printed[0] + "\" \"" + png + "\"");
                // The QR code is rendered at 300 dpi and must decode back to the exact qr text.
                Assert.Equal(qr, Run("zbarimg", "-q --raw \"" + png + ".png\"").Trim());
            }
        }

        [Fact]
        public void ShowsReceiptUntilTheViewerIsClosed()
        {
            string title = null;
            object report = null;
            // The WinForms timer ticks on the UI thread inside the message loop that Program.Main
            // runs, so it can find and close the viewer while Main is still running.
            System.Windows.Forms.Timer closer = new System.Windows.Forms.Timer { Interval = 200 };
            closer.Tick += (s, e) =>
            {
                Form view = Application.OpenForms.Cast<Form>().FirstOrDefault(f => f is ReportviewForm);
                // Before closing the viewer, the tick waits until it is visible, and it reads the
                // title and report source first.
                if (view != null && view.Visible)
                {
                    closer.Stop();
                    title = view.Text;
                    report = view.Controls.OfType<CrystalReportViewer>().Single().ReportSource;
                    view.Close();
                }
            };
            closer.Start();
            // Main returns only after the viewer is closed and the progress form has closed
            // itself. The empty printer field suits a preview.
            Program.Main(new[] { "/bonview", Bon("A4", "", "KASSE-01", "_R1-AT1_KASSE-01_123", "1") });
            closer.Dispose();
            // The title is "Beleg " followed by the register id, "-" and 57.
            Assert.Equal("Beleg KASSE-01-57", title);
            Assert.IsType<KassenBon1A4>(report);
            // After Main returns, neither the viewer nor the progress form may still be open.
            Assert.DoesNotContain(Application.OpenForms.Cast<Form>(), f => f is ReportviewForm || f is FortschrittForm);
        }

        [Fact]
        public void EncryptedTurnoverDecryptsBackWithAesCtr()
        {
            byte[] key = Enumerable.Range(100, 32).Select(i => (byte)i).ToArray();
            byte[] encrypted = RKUtils.Encrypt(-1234.56m, "KASSE-01", "124", key);
            // The IV is the first 16 bytes of SHA-256 of the register id followed by the receipt
            // number, "KASSE-01124".
            byte[] iv = SHA256.Create().ComputeHash(Encoding.UTF8.GetBytes("KASSE-01124")).Take(16).ToArray();
            var ctr = Org.BouncyCastle.Security.CipherUtilities.GetCipher("AES/CTR/NoPadding");
            ctr.Init(false, new ParametersWithIV(new KeyParameter(key), iv));
            byte[] plain = ctr.DoFinal(encrypted);
            Assert.Equal(8, plain.Length);
            // -1234,56 is -123456 cents, stored as eight big-endian two's-complement bytes.
            // Shifting all eight bytes back into a long restores the negative sign.
            Assert.Equal(-123456L, plain.Aggregate(0L, (acc, b) => (acc << 8) | b));
        }
    }
}
