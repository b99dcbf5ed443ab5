// Stand-in for SMSSender.exe, the outside program that sends an SMS through a GSM modem on a COM
// port. It reads smsdata.txt (log name|log source|port|phone|message|) from its working folder, as
// 003's SMSSender.SendSMS writes it, and records the message it would send as one line
// "phone|message" in smssent.txt beside it, instead of talking to a modem.
using System;
using System.IO;

static class Program
{
    static int Main()
    {
        if (!File.Exists("smsdata.txt"))
            return 1;
        string[] fields = File.ReadAllText("smsdata.txt").Split('|');
        File.Delete("smsdata.txt");
        if (fields.Length < 5 || fields[3] == "")
            return 2;
        File.AppendAllText("smssent.txt", fields[3] + "|" + fields[4] + Environment.NewLine);
        return 0;
    }
}
