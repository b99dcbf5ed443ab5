using System;
using System.Collections.Generic;
using System.Linq;

namespace NavXmlSender.Log
{
    /// <summary>
    /// Builds the short (Message) and long (MessageLong) texts of the NAV log rows from their parts:
    /// the short form stands on one line, the long form puts each part on its own line.
    /// </summary>
    public static class NavXmlLogText
    {
        public const string SEPARATOR_SHORT = "; ";

        /// <summary>
        /// Empty parts are left out.
        /// </summary>
        public static string Join(bool shortmessage, IEnumerable<string> parts)
        {
            return string.Join(shortmessage ? SEPARATOR_SHORT : Environment.NewLine,
                               parts.Where(p => !string.IsNullOrEmpty(p)).ToArray());
        }

        public static string Join(bool shortmessage, params string[] parts)
        {
            return Join(shortmessage, (IEnumerable<string>)parts);
        }

        /// <summary>
        /// First line of a (possibly multi-line) text, e.g. of an exception's full text.
        /// </summary>
        public static string FirstLine(string text)
        {
            if (string.IsNullOrEmpty(text))
            {
                return "";
            }
            return text.Split(new[] { "\r\n", "\n" }, StringSplitOptions.None)[0];
        }
    }
}
