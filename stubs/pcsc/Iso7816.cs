// Stand-in for pcsc-sharp, namespace PCSC.Iso7816: IsoReader, CommandApdu and Response, with only
// the members that 003_eurenverelregkassacmd calls. IsoReader hands each command to the simulated
// card of its reader (SimCard.cs) instead of a PC/SC service.
using System;

namespace PCSC.Iso7816
{
    public enum IsoCase { Case2Short = 1, Case3Short = 2, Case4Short = 3 }

    public class CommandApdu
    {
        public IsoCase Case { get; private set; }
        public byte CLA { get; set; }
        public byte INS { get; set; }
        public byte P1 { get; set; }
        public byte P2 { get; set; }
        public byte[] Data { get; set; }
        /// <summary>Expected length; 0 in case 2 or 4 asks for up to 256 bytes.</summary>
        public int Le { get; set; }

        public CommandApdu(IsoCase isoCase, SCardProtocol protocol)
        {
            Case = isoCase;
        }
    }

    public class Response
    {
        private readonly byte[] data;
        public byte SW1 { get; private set; }
        public byte SW2 { get; private set; }

        internal Response(byte[] data, int statusWord)
        {
            this.data = data ?? new byte[0];
            SW1 = (byte)(statusWord >> 8);
            SW2 = (byte)statusWord;
        }

        public byte[] GetData()
        {
            return (byte[])data.Clone();
        }
    }

    public class IsoReader : IDisposable
    {
        private SimReader reader;

        public IsoReader(SCardContext context, string readerName, SCardShareMode mode, SCardProtocol protocol, bool releaseContextOnDispose)
        {
            reader = new SimReader(context, readerName);
        }

        public ISCardReader Reader
        {
            get { return reader; }
        }

        public Response Transmit(CommandApdu apdu)
        {
            if (reader == null)
            {
                throw new ObjectDisposedException("IsoReader");
            }
            return reader.Card.Process(apdu);
        }

        public void Dispose()
        {
            reader = null;
        }
    }
}
