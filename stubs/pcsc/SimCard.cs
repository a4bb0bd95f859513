// Stand-in for the smart card in a PC/SC reader (a device): a simulated ISO 7816-4 card that
// answers SELECT, READ BINARY, VERIFY, MSE and PSO from the files of its reader folder and signs
// for real with its EC P-256 key (BouncyCastle; Mono has no ECDsa.Create). Reader folder:
//   atr      ATR, hex
//   key.der  EC P-256 private key, PKCS#8 DER
//   pin      PIN reference data as VERIFY must carry it, hex
//   aids     application ids that SELECT by name finds, hex, one a line
//   3F00/    the master file: a subfolder is a DF, a file an EF, each named by its FID in hex
// make-card.sh writes such a folder.
using System;
using System.IO;
using System.Linq;
using Org.BouncyCastle.Crypto.Digests;
using Org.BouncyCastle.Crypto.Parameters;
using Org.BouncyCastle.Crypto.Signers;
using Org.BouncyCastle.Security;
using Org.BouncyCastle.Utilities;
using PCSC.Iso7816;

namespace PCSC
{
    internal class SimCard
    {
        private readonly string folder;
        private string currentDf;
        private string currentEf;
        private bool pinVerified;
        private byte[] hash;

        internal byte[] Atr { get; private set; }

        internal SimCard(string folder)
        {
            this.folder = folder;
            Atr = Hex(File.ReadAllText(Path.Combine(folder, "atr")));
            currentDf = Path.Combine(folder, "3F00");
        }

        internal Response Process(CommandApdu c)
        {
            byte[] data = c.Data ?? new byte[0];
            int le = (c.Case == IsoCase.Case2Short || c.Case == IsoCase.Case4Short) && c.Le == 0 ? 256 : c.Le;
            if (c.CLA != 0x00)
            {
                return new Response(null, 0x6E00);
            }
            switch (c.INS)
            {
                case 0xA4:
                    return Select(c.P1, data);
                case 0xB0:
                    return ReadBinary(((c.P1 & 0x7F) << 8) | c.P2, le);
                case 0x20:
                    if (c.P2 != 0x81) return new Response(null, 0x6A88);
                    pinVerified = data.SequenceEqual(Hex(File.ReadAllText(Path.Combine(folder, "pin"))));
                    return new Response(null, pinVerified ? 0x9000 : 0x63C2);
                case 0x22:
                    return new Response(null, c.P1 == 0x41 && c.P2 == 0xB6 ? 0x9000 : 0x6A86);
                case 0x2A:
                    if (c.P1 == 0x90 && c.P2 == 0x81)
                    {
                        hash = data;
                        return new Response(null, 0x9000);
                    }
                    if (c.P1 == 0x9E && c.P2 == 0x9A)
                    {
                        if (!pinVerified) return new Response(null, 0x6982);
                        byte[] toSign = data.Length > 0 ? data : hash;
                        if (toSign == null || toSign.Length != 32) return new Response(null, 0x6985);
                        return new Response(Sign(toSign), 0x9000);
                    }
                    return new Response(null, 0x6A86);
                default:
                    return new Response(null, 0x6D00);
            }
        }

        private Response Select(byte p1, byte[] data)
        {
            if (p1 == 0x04)
            {
                string aid = ToHex(data);
                string aidsFile = Path.Combine(folder, "aids");
                bool found = File.Exists(aidsFile) && File.ReadAllLines(aidsFile).Any(l => String.Equals(l.Trim(), aid, StringComparison.OrdinalIgnoreCase));
                return new Response(null, found ? 0x9000 : 0x6A82);
            }
            if (p1 != 0x00 || data.Length != 2)
            {
                return new Response(null, 0x6A86);
            }
            string fid = ToHex(data);
            if (fid == "3F00")
            {
                currentDf = Path.Combine(folder, "3F00");
                currentEf = null;
                return new Response(null, 0x9000);
            }
            string path = Path.Combine(currentDf, fid);
            if (Directory.Exists(path))
            {
                currentDf = path;
                currentEf = null;
                return new Response(null, 0x9000);
            }
            if (File.Exists(path))
            {
                currentEf = path;
                return new Response(null, 0x9000);
            }
            return new Response(null, 0x6A82);
        }

        private Response ReadBinary(int offset, int le)
        {
            if (currentEf == null)
            {
                return new Response(null, 0x6986);
            }
            byte[] content = File.ReadAllBytes(currentEf);
            if (offset >= content.Length)
            {
                return new Response(null, 0x6B00);
            }
            int n = Math.Min(le, content.Length - offset);
            byte[] part = new byte[n];
            Array.Copy(content, offset, part, 0, n);
            // fewer bytes than asked for: "end of file reached before reading Le bytes"
            return new Response(part, n < le ? 0x6282 : 0x9000);
        }

        private byte[] Sign(byte[] sha256)
        {
            ECPrivateKeyParameters key = (ECPrivateKeyParameters)PrivateKeyFactory.CreateKey(File.ReadAllBytes(Path.Combine(folder, "key.der")));
            ECDsaSigner signer = new ECDsaSigner(new HMacDsaKCalculator(new Sha256Digest()));
            signer.Init(true, key);
            Org.BouncyCastle.Math.BigInteger[] rs = signer.GenerateSignature(sha256);
            return Arrays.Concatenate(BigIntegers.AsUnsignedByteArray(32, rs[0]), BigIntegers.AsUnsignedByteArray(32, rs[1]));
        }

        private static byte[] Hex(string text)
        {
            string hex = new string(text.Where(Uri.IsHexDigit).ToArray());
            return Enumerable.Range(0, hex.Length / 2).Select(i => Convert.ToByte(hex.Substring(i * 2, 2), 16)).ToArray();
        }

        private static string ToHex(byte[] bytes)
        {
            return BitConverter.ToString(bytes).Replace("-", "");
        }
    }
}
