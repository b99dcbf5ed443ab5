/*
 * Hashes the UTF-8 bytes of the input with BouncyCastle's SHA-3 digest at the base class's
 * BITLENGTH. The digest bytes are returned through the base class's GetStringFromArray conversion.
 */
using System.Text;
using Org.BouncyCastle.Crypto.Digests;

namespace NavXmlSender.NavXmlCrypto
{
    public class NavXmlSHA3 : NavXmlSHABase
    {
        public static string Encode(string input)
        {
            byte[] message = Encoding.UTF8.GetBytes(input);
            Sha3Digest digest = new Sha3Digest(BITLENGTH);
            digest.BlockUpdate(message, 0, message.Length);
            byte[] rv = new byte[digest.GetDigestSize()];
            digest.DoFinal(rv, 0);
            return GetStringFromArray(rv);
        }
    }
}
