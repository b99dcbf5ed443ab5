/*
 * Runs one mail send and exits with its 0 or -1 result.
 */
using System;

namespace MailSender
{
    static class Program
    {
        [STAThread]
        static int Main()
        {
            return MailSender.Send();
        }
    }
}
