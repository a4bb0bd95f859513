using System;
using System.Security.Cryptography;
using System.Text;

namespace eu.renverel.regkassacmd
{
    /// <summary>Helpers for the receipts of the cash register regulation (RKSV).</summary>
    public static class RKUtils
    {
        /// <summary>Base64Url without padding, as JWS uses it.</summary>
        public static string EncodeBase64Url(byte[] data)
        {
            return Convert.ToBase64String(data).TrimEnd('=').Replace('+', '-').Replace('/', '_');
        }

        /// <summary>
        /// Encrypts the turnover counter: the amount in cents as 8 bytes big-endian, AES-256 in
        /// counter mode, the IV being the first 16 bytes of SHA-256(kassaid + belegnr).
        /// </summary>
        public static byte[] Encrypt(decimal umsatz, string kassaid, string belegnr, byte[] key)
        {
            long cents = (long)Math.Round(umsatz * 100m, MidpointRounding.AwayFromZero);
            byte[] plain = new byte[8];
            for (int i = 0; i < 8; i++)
            {
                plain[i] = (byte)(cents >> (56 - 8 * i));
            }
            byte[] iv = new byte[16];
            using (SHA256 sha256 = SHA256.Create())
            {
                Array.Copy(sha256.ComputeHash(Encoding.UTF8.GetBytes(kassaid + belegnr)), iv, 16);
            }
            // CTR: the 8 bytes fit in the first counter block, the IV itself, encrypted with ECB.
            byte[] stream = new byte[16];
            using (Aes aes = Aes.Create())
            {
                aes.Mode = CipherMode.ECB;
                aes.Padding = PaddingMode.None;
                aes.Key = key;
                using (ICryptoTransform ecb = aes.CreateEncryptor())
                {
                    ecb.TransformBlock(iv, 0, 16, stream, 0);
                }
            }
            byte[] result = new byte[plain.Length];
            for (int i = 0; i < plain.Length; i++)
            {
                result[i] = (byte)(plain[i] ^ stream[i]);
            }
            return result;
        }

        /// <summary>
        /// The chain value: the first 8 bytes of SHA-256 of the previous receipt's signed line
        /// (or of the register id for the first receipt), Base64.
        /// </summary>
        public static void PrevSignature(string prevSignedLine, out string chain)
        {
            using (SHA256 sha256 = SHA256.Create())
            {
                chain = Convert.ToBase64String(sha256.ComputeHash(Encoding.UTF8.GetBytes(prevSignedLine)), 0, 8);
            }
        }

        /// <summary>A new random AES-256 key.</summary>
        public static byte[] GenerateKey()
        {
            byte[] key = new byte[32];
            using (RandomNumberGenerator rng = RandomNumberGenerator.Create())
            {
                rng.GetBytes(key);
            }
            return key;
        }
    }
}
