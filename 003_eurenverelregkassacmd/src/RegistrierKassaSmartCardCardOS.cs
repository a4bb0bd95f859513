/*
 * Gives the CardOS card family its single application AID, its certificate and CIN paths, and a
 * signing sequence that sends the hash in the signature command itself.
 */
using PCSC.Iso7816;

namespace eu.renverel.regkassacmd
{
    /// <summary>Signature card of the CardOS family.</summary>
    public class RegistrierKassaSmartCardCardOS : RegistrierKassaSmartCard
    {
        private const ushort MF = 0x3F00, DF_SIG = 0xDF01, EF_C_CH_DS = 0xC000, EF_CIN = 0xD001;

        public RegistrierKassaSmartCardCardOS(IsoReader reader) : base(reader)
        {
        }

        protected override byte[][] Applications
        {
            get { return new byte[][] { new byte[] { 0xD0, 0x40, 0x00, 0x00, 0x22, 0x00, 0x01 } }; }
        }

        protected override ushort[] CertificatePath
        {
            get { return new ushort[] { MF, DF_SIG, EF_C_CH_DS }; }
        }

        protected override ushort[] CINPath
        {
            // Here the CIN file sits directly under the MF, not under a DF as in the certificate
            // path.
            get { return new ushort[] { MF, EF_CIN }; }
        }

        /// <summary>VERIFY with an ISO 9564 format-2 PIN block, then PSO CDS over the hash.</summary>
        public override byte[] sign(string pin, byte[] sha256)
        {
            selectPath(MF, DF_SIG);
            // The first byte holds control nibble 2 and the PIN length. The 14 digit nibbles start
            // as F.
            byte[] pinblock = { (byte)(0x20 | pin.Length), 0xFF, 0xFF, 0xFF, 0xFF, 0xFF, 0xFF, 0xFF };
            for (int i = 0; i < pin.Length && i < 14; i++)
            {
                int shift = (i % 2 == 0) ? 4 : 0;
                // Even indexes fill the high nibble and odd indexes the low one. For example,
                // "1234" gives 24 12 34 FF FF FF FF FF.
                pinblock[1 + i / 2] = (byte)((pinblock[1 + i / 2] & ~(0x0F << shift)) | ((pin[i] - '0') << shift));
            }
            Transmit(IsoCase.Case3Short, 0x20, 0x00, 0x81, pinblock, 0, true);
            // Le 0x40 expects the 64-byte signature back from the same command that carries the
            // hash.
            return Transmit(IsoCase.Case4Short, 0x2A, 0x9E, 0x9A, sha256, 0x40, true);
        }
    }
}
