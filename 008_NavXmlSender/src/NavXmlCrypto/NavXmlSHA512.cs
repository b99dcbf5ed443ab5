/*
 * Hashes a string with SHA-512 after encoding it with the configured default encoding, and returns
 * the digest as uppercase hexadecimal text.
 */
using System.Text;

using System.Security.Cryptography;

namespace NavXmlSender.NavXmlCrypto
{
    public class NavXmlSHA512 : NavXmlSHABase
    {

        public static string Encode(string input)
        {
            byte[] buffer = NavXmlConfig.GetEncodingDefault().GetBytes(input);

            using (SHA512 alg = SHA512.Create())
            {
                return GetStringFromArray(alg.ComputeHash(buffer));
            }

        }

        
    }
}
