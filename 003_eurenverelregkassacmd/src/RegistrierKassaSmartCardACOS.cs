/*
 * Gives the ACOS card family its two application AIDs, its certificate and CIN paths, and its
 * signing sequence, on top of the shared card base class.
 */
using System;
using PCSC.Iso7816;

namespace eu.renverel.regkassacmd
{
    /// <summary>Signature card of the ACOS family.</summary>
    public class RegistrierKassaSmartCardACOS : RegistrierKassaSmartCard
    {
        /// <summary>
        /// The certificate lies under DF_SIG, but the CIN lies under the other DF, DF_DEC.
        /// </summary>
        private const ushort MF = 0x3F00, DF_SIG = 0xDF70, EF_C_CH_DS = 0xC002, DF_DEC = 0xDF71, EF_CIN = 0xD001;

        public RegistrierKassaSmartCardACOS(IsoReader reader) : base(reader)
        {
        }

        protected override byte[][] Applications
        {
            get
            {
                return new byte[][] {
                    new byte[] { 0xA0, 0x00, 0x00, 0x01, 0x18, 0x45, 0x43 },
                    new byte[] { 0xA0, 0x00, 0x00, 0x01, 0x18, 0x45, 0x4E } };
            }
        }

        protected override ushort[] CertificatePath
        {
            get { return new ushort[] { MF, DF_SIG, EF_C_CH_DS }; }
        }

        protected override ushort[] CINPath
        {
            get { return new ushort[] { MF, DF_DEC, EF_CIN }; }
        }

        /// <summary>MSE, VERIFY with the PIN as ASCII padded with zeros, PSO HASH, then PSO CDS.</summary>
        public override byte[] sign(string pin, byte[] sha256)
        {
            selectPath(MF, DF_SIG);
            Transmit(IsoCase.Case3Short, 0x22, 0x41, 0xB6, new byte[] { 0x84, 0x01, 0x88, 0x80, 0x01, 0x44 }, 0, true);
            byte[] pinblock = new byte[8];
            // For example, PIN "1234" becomes 31 32 33 34 00 00 00 00. Characters after the eighth
            // are dropped.
            System.Text.Encoding.ASCII.GetBytes(pin, 0, Math.Min(pin.Length, 8), pinblock, 0);
            Transmit(IsoCase.Case3Short, 0x20, 0x00, 0x81, pinblock, 0, true);
            // The hash goes to the card in its own PSO command. The final PSO CDS carries no data
            // and signs the hash set just before, so this order must be kept.
            Transmit(IsoCase.Case3Short, 0x2A, 0x90, 0x81, sha256, 0, true);
            return Transmit(IsoCase.Case2Short, 0x2A, 0x9E, 0x9A, null, 0, true);
        }
    }
}
