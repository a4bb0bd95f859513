// Stand-in for pcsc-sharp, namespace PCSC: the PC/SC resource manager context and the reader
// handle, with only the members that 003_eurenverelregkassacmd calls. There is no PC/SC service:
// the readers are the subfolders of the folder named by the environment variable PCSC_SIM_READERS
// (folder name = reader name; a card is in the reader when the folder holds a file "atr", see
// SimCard.cs). Without that folder Establish fails as it does when no PC/SC service runs.
using System;
using System.IO;
using System.Linq;

namespace PCSC
{
    public enum SCardScope { System = 2 }

    public enum SCardShareMode { Shared = 2 }

    public enum SCardProtocol { Any = 3 }

    public enum SCardError { Success = 0, NoService = unchecked((int)0x8010001D), NoSmartcard = unchecked((int)0x8010000C), UnknownReader = unchecked((int)0x80100009), InvalidHandle = unchecked((int)0x80100003) }

    public enum SCardAttribute { AtrString = 0x00090303 }

    public class PCSCException : Exception
    {
        public PCSCException(SCardError error, string message) : base(message + " (" + error + ")")
        {
        }
    }

    public interface ISCardReader
    {
        SCardError GetAttrib(SCardAttribute attributeId, out byte[] attribute);
    }

    public class SCardContext : IDisposable
    {
        private const string FolderVariable = "PCSC_SIM_READERS";
        internal string Folder { get; private set; }

        public void Establish(SCardScope scope)
        {
            string folder = Environment.GetEnvironmentVariable(FolderVariable);
            if (String.IsNullOrEmpty(folder) || !Directory.Exists(folder))
            {
                throw new PCSCException(SCardError.NoService, "The Smart Card Resource Manager is not running");
            }
            Folder = folder;
        }

        public string[] GetReaders()
        {
            if (Folder == null)
            {
                throw new PCSCException(SCardError.InvalidHandle, "Context not established");
            }
            return Directory.GetDirectories(Folder).Select(Path.GetFileName).OrderBy(n => n, StringComparer.Ordinal).ToArray();
        }

        public void Dispose()
        {
            Folder = null;
        }
    }

    /// <summary>A connection to the card in one simulated reader.</summary>
    internal class SimReader : ISCardReader
    {
        internal SimCard Card { get; private set; }

        internal SimReader(SCardContext context, string readerName)
        {
            string dir = Path.Combine(context.Folder ?? "", readerName ?? "");
            if (context.Folder == null || !Directory.Exists(dir))
            {
                throw new PCSCException(SCardError.UnknownReader, "Unknown reader " + readerName);
            }
            if (!File.Exists(Path.Combine(dir, "atr")))
            {
                throw new PCSCException(SCardError.NoSmartcard, "No card in reader " + readerName);
            }
            Card = new SimCard(dir);
        }

        public SCardError GetAttrib(SCardAttribute attributeId, out byte[] attribute)
        {
            attribute = Card.Atr;
            return SCardError.Success;
        }
    }
}
