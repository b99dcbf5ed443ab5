/*
 * Shared helper for the hash classes. It turns a digest into uppercase hex, two characters per
 * byte, so a 64-byte SHA-512 digest gives 128 characters.
 */
using System.Linq;
using System.Text;

using System.Security.Cryptography;
using System.Runtime;
using System.Runtime.Serialization.Formatters.Binary;

namespace NavXmlSender.NavXmlCrypto
{
    public class NavXmlSHABase
    {
        protected const int BITLENGTH = 512;
        
        protected static string GetStringFromArray(byte[] input)
        {
            StringBuilder sb = new StringBuilder(BITLENGTH / 8 * 2);
            foreach (byte b in input)
                sb.Append(b.ToString("X2"));
            return sb.ToString();
        }
    }
}
