/*
 * Decrypts an AES-128 ECB message with padding disabled, decodes the result as UTF-8 and then
 * strips the trailing padding by hand.
 */
using System;
using System.Text;
using System.Security.Cryptography;

namespace NavXmlSender.NavXmlCrypto
{
    /// <summary>
    /// Tranzakcióazonosító dekódolásához szükséges eljárás
    /// </summary>
    public class NavXmlAes
    {
        /// <summary>
        /// Üzenet dekódolása AES-128 eljárással ECB móddal
        /// </summary>
        public static string Decode(byte[] message, byte[] key)
        {
            using (var aes = new AesManaged())
            {
                aes.Key = key;
                aes.Mode = CipherMode.ECB;
                // With padding off, the decryptor returns every decrypted byte, so the padding
                // bytes stay in the text and are removed below.
                aes.Padding = PaddingMode.None;
                using (var decryptor = aes.CreateDecryptor())
                {
                    string retval = NavXmlConfig.GetEncodingDefault().GetString(decryptor.TransformFinalBlock(message, 0, message.Length));
                    byte lc = (byte)retval[retval.Length - 1];
                    
                    if (lc <= 16)
                    {
                        retval = retval.TrimEnd((char)lc);
                    }

                    return retval;
                }
            }
        }
    }
}
