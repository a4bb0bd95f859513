/*
 * Holds the ISO 7816 command handling shared by both card families, working over one IsoReader
 * that the caller passes in. Subclasses supply the application AIDs, the file-ID paths to the
 * certificate and CIN files, and their own signing sequence. Each read starts by selecting a path
 * from the master file, so it does not depend on what an earlier call left selected. It then reads
 * with READ BINARY. Every command except the certificate reads goes through Transmit, which
 * returns the data on status 9000.
 */
using System;
using System.IO;
using System.Security.Cryptography.X509Certificates;
using PCSC;
using PCSC.Iso7816;

namespace eu.renverel.regkassacmd
{
    /// <summary>What the card families share: the APDUs to select files and read them.</summary>
    public abstract class RegistrierKassaSmartCard : IRegistrierKassaSmartCard
    {
        protected readonly IsoReader reader;

        protected RegistrierKassaSmartCard(IsoReader reader)
        {
            this.reader = reader;
        }

        /// <summary>The AIDs of the applications the card must hold.</summary>
        protected abstract byte[][] Applications { get; }

        /// <summary>FIDs from the MF to the EF of the signing certificate.</summary>
        protected abstract ushort[] CertificatePath { get; }

        /// <summary>FIDs from the MF to the EF of the card identification number.</summary>
        protected abstract ushort[] CINPath { get; }

        public abstract byte[] sign(string pin, byte[] sha256);

        internal bool hasApplications()
        {
            foreach (byte[] aid in Applications)
            {
                // SELECT by AID (P1 04), with P2 0C asking for no response data. mustSucceed is
                // false, so a missing application makes the method return false at the first AID
                // the card lacks, without trying the rest.
                if (Transmit(IsoCase.Case3Short, 0xA4, 0x04, 0x0C, aid, 0, false) == null)
                {
                    return false;
                }
            }
            return true;
        }

        public string readCertificateSerialHex()
        {
            // For example, "00001A2B" becomes "1A2B", and an all-zero serial trims to "" and is
            // returned as "0".
            string serial = readCertificate().GetSerialNumberString().TrimStart('0');
            return serial.Length == 0 ? "0" : serial;
        }

        public X509Certificate2 readCertificate()
        {
            selectPath(CertificatePath);
            MemoryStream der = new MemoryStream();
            // The loop stops at 0x7FFF because a set high bit in P1 would make READ BINARY treat
            // P1 as a short file identifier. Le 0 asks for up to 256 bytes per read.
            for (int offset = 0; offset <= 0x7FFF; offset += 256)
            {
                Response response = reader.Transmit(Apdu(IsoCase.Case2Short, 0xB0, (byte)(offset >> 8), (byte)offset, null, 0));
                byte[] data = response.GetData();
                der.Write(data, 0, data.Length);
                // A 600-byte certificate is read as 256, 256 and 88 bytes, and the short third
                // read ends the loop. The data of each response is written before its status is
                // checked.
                if (response.SW1 != 0x90 || response.SW2 != 0x00 || data.Length < 256)
                {
                    break;
                }
            }
            return new X509Certificate2(der.ToArray());
        }

        public string readCIN()
        {
            selectPath(CINPath);
            // Le 8 reads 8 bytes, which become 16 uppercase hex digits once BitConverter's dashes
            // are removed. A status other than 9000 throws.
            return BitConverter.ToString(Transmit(IsoCase.Case2Short, 0xB0, 0x00, 0x00, null, 8, true)).Replace("-", "");
        }

        protected void selectPath(params ushort[] fids)
        {
            foreach (ushort fid in fids)
            {
                // Each FID is sent as two big-endian bytes in its own SELECT (P1 00, P2 0C). The
                // first one that fails throws, and the rest of the path is not selected.
                Transmit(IsoCase.Case3Short, 0xA4, 0x00, 0x0C, new byte[] { (byte)(fid >> 8), (byte)fid }, 0, true);
            }
        }

        /// <summary>Sends a command; on a status other than 9000 throws, or returns null when mustSucceed is false.</summary>
        protected byte[] Transmit(IsoCase isoCase, byte ins, byte p1, byte p2, byte[] data, int le, bool mustSucceed)
        {
            Response response = reader.Transmit(Apdu(isoCase, ins, p1, p2, data, le));
            if (response.SW1 == 0x90 && response.SW2 == 0x00)
            {
                return response.GetData();
            }
            if (mustSucceed)
            {
                throw new InvalidOperationException(String.Format("APDU {0:X2} {1:X2} {2:X2}: SW {3:X2}{4:X2}", ins, p1, p2, response.SW1, response.SW2));
            }
            return null;
        }

        private static CommandApdu Apdu(IsoCase isoCase, byte ins, byte p1, byte p2, byte[] data, int le)
        {
            // CLA is 0x00 for every command, and SCardProtocol.Any lets the reader use whichever
            // protocol is active.
            return new CommandApdu(isoCase, SCardProtocol.Any) { CLA = 0x00, INS = ins, P1 = p1, P2 = p2, Data = data, Le = le };
        }
    }
}
