// Stand-in for CalendarSender.exe, the outside program that writes events into an online calendar.
// It reads calendardata.txt (config|log name|log source|summary|date|command|event id|) from its
// working folder, as 003's CalendarFileParam writes it, keeps the events in its own file
// calendarevents.txt (id|summary|date per line) instead of the calendar service, and writes
// calendardata.txt back with the event id, which the caller reads.
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;

static class Program
{
    const string DataFile = "calendardata.txt";
    const string Store = "calendarevents.txt";

    static int Main()
    {
        if (!File.Exists(DataFile))
            return 1;
        string[] f = File.ReadAllText(DataFile).Split('|');
        if (f.Length < 7)
            return 2;
        List<string[]> events = File.Exists(Store)
            ? File.ReadAllLines(Store).Where(l => l != "").Select(l => l.Split('|')).ToList()
            : new List<string[]>();
        string id = f[6];
        switch (f[5])
        {
            case "INSERT":
                id = Guid.NewGuid().ToString("N");
                events.Add(new[] { id, f[3], f[4] });
                break;
            case "UPDATE":
                string[] found = events.FirstOrDefault(e => e[0] == id);
                if (found == null)
                    return 3;
                found[1] = f[3];
                found[2] = f[4];
                break;
            case "DELETE":
                if (events.RemoveAll(e => e[0] == id) == 0)
                    return 3;
                break;
            default:
                return 4;
        }
        File.WriteAllLines(Store, events.Select(e => string.Join("|", e)));
        f[6] = id;
        File.WriteAllText(DataFile, string.Join("|", f));
        return 0;
    }
}
