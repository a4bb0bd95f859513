using System.Security.Cryptography.X509Certificates;

namespace eu.renverel.regkassacmd
{
    /// <summary>A signature card of the cash register regulation in a card reader.</summary>
    public interface IRegistrierKassaSmartCard
    {
        /// <summary>Serial of the signing certificate in hex, without leading zeros.</summary>
        string readCertificateSerialHex();

        /// <summary>The signing certificate.</summary>
        X509Certificate2 readCertificate();

        /// <summary>The card identification number in hex.</summary>
        string readCIN();

        /// <summary>Signs a SHA-256 hash; returns the ES256 signature R||S, 64 bytes.</summary>
        byte[] sign(string pin, byte[] sha256);
    }
}
