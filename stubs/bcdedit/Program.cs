// Stand-in for Windows' bcdedit.exe (a host program, not rebuilt). It answers only the commands that
// App.Services.BootStore issues (/enum, /set, /delete, /default, /timeout, /displayorder, /export, /import,
// /create, /copy) from a small boot store kept in a text file, in bcdedit's own "/enum /v" text format.
// The store file is the one named by the environment variable BCDEDIT_STORE, else bcdstore.txt beside this
// program; a missing store is seeded with a boot manager and two Windows entries.
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Text;

static class Program
{
    const string BootMgr = "{9dea862c-5cdd-4e70-acc1-f32b344d4795}";
    const string Ntldr = "{466f5a88-0af2-4f76-9038-095b170dc21c}";
    const string Done = "The operation completed successfully.";

    const string Seed = @"
Windows Boot Manager
--------------------
identifier              {9dea862c-5cdd-4e70-acc1-f32b344d4795}
device                  partition=\Device\HarddiskVolume1
description             Windows Boot Manager
locale                  en-US
default                 {c7d6f7a2-3b1e-4a52-9f0e-6a1d2b3c4d5e}
displayorder            {c7d6f7a2-3b1e-4a52-9f0e-6a1d2b3c4d5e}
                        {0f3e2d1c-5b4a-4c3d-8e2f-1a2b3c4d5e6f}
timeout                 30

Windows Boot Loader
-------------------
identifier              {c7d6f7a2-3b1e-4a52-9f0e-6a1d2b3c4d5e}
device                  partition=C:
path                    \Windows\system32\winload.exe
description             Windows 8
locale                  en-US
osdevice                partition=C:
systemroot              \Windows
bootmenupolicy          Standard

Windows Boot Loader
-------------------
identifier              {0f3e2d1c-5b4a-4c3d-8e2f-1a2b3c4d5e6f}
device                  partition=D:
path                    \Windows\system32\winload.exe
description             Windows 7
locale                  en-US
osdevice                partition=D:
systemroot              \Windows
bootmenupolicy          Legacy
";

    class Entry
    {
        public string Title;
        public List<string> Keys = new List<string>();
        public Dictionary<string, List<string>> Values = new Dictionary<string, List<string>>(StringComparer.OrdinalIgnoreCase);
        public string Id => List("identifier").FirstOrDefault();
        public List<string> List(string key) => Values.TryGetValue(key, out var v) ? v : new List<string>();
        public void Set(string key, params string[] values)
        {
            if (!Values.ContainsKey(key)) Keys.Add(key);
            Values[key] = values.ToList();
        }
    }

    static List<Entry> entries;

    static int Main(string[] args)
    {
        string store = Environment.GetEnvironmentVariable("BCDEDIT_STORE");
        if (string.IsNullOrEmpty(store)) store = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "bcdstore.txt");
        if (!File.Exists(store)) File.WriteAllText(store, Seed);
        entries = Parse(File.ReadAllText(store));
        try
        {
            string output = Run(args);
            File.WriteAllText(store, Format(entries));
            Console.WriteLine(output);
            return 0;
        }
        catch (Exception ex)
        {
            Console.Error.WriteLine(ex.Message);
            return 1;
        }
    }

    static string Run(string[] args)
    {
        string command = args.Length > 0 ? args[0].ToLowerInvariant() : "/enum";
        string Arg(int i) => i < args.Length ? args[i] : throw new Exception("The parameter is incorrect.");
        string Option(string name) => Arg(Array.FindIndex(args, a => a.Equals(name, StringComparison.OrdinalIgnoreCase)) is int i && i > 0 ? i + 1 : args.Length);
        Entry bootMgr = Find("{bootmgr}");
        switch (command)
        {
            case "/enum":
                string what = args.Length > 1 && !args[1].StartsWith("/") ? args[1] : "active";
                if (what.StartsWith("{")) return Format(new List<Entry> { Find(what) });
                if (what.Equals("all", StringComparison.OrdinalIgnoreCase)) return Format(entries);
                return Format(new[] { bootMgr }.Concat(bootMgr.List("displayorder").Select(Find)).ToList());
            case "/set":
                Find(Arg(1)).Set(Arg(2), Arg(3));
                return Done;
            case "/delete":
                Entry gone = Find(Arg(1));
                entries.Remove(gone);
                bootMgr.Set("displayorder", bootMgr.List("displayorder").Where(id => id != gone.Id).ToArray());
                return Done;
            case "/default":
                bootMgr.Set("default", Find(Arg(1)).Id);
                return Done;
            case "/timeout":
                bootMgr.Set("timeout", int.Parse(Arg(1)).ToString());
                return Done;
            case "/displayorder":
                var ids = args.Skip(1).Where(a => !a.StartsWith("/")).Select(a => Find(a).Id).ToList();
                if (args.Any(a => a.Equals("/addlast", StringComparison.OrdinalIgnoreCase)))
                    ids = bootMgr.List("displayorder").Except(ids).Concat(ids).ToList();
                bootMgr.Set("displayorder", ids.ToArray());
                return Done;
            case "/export":
                File.WriteAllText(Arg(1), Format(entries));
                return Done;
            case "/import":
                var imported = File.Exists(Arg(1)) ? Parse(File.ReadAllText(Arg(1))) : new List<Entry>();
                if (!imported.Any(e => e.Id == BootMgr)) throw new Exception("The store import operation has failed.");
                entries = imported;
                return Done;
            case "/create":
                string newId = Resolve(Arg(1));
                if (entries.Any(e => e.Id == newId)) throw new Exception("The specified entry already exists.");
                var created = new Entry { Title = newId == Ntldr ? "Windows Legacy OS Loader" : "Windows Boot Loader" };
                created.Set("identifier", newId);
                created.Set("description", Option("/d"));
                entries.Add(created);
                return "The entry " + Arg(1) + " was successfully created.";
            case "/copy":
                Entry source = Find(Arg(1));
                var copy = new Entry { Title = source.Title };
                foreach (string key in source.Keys) copy.Set(key, source.Values[key].ToArray());
                copy.Set("identifier", "{" + Guid.NewGuid() + "}");
                copy.Set("description", Option("/d"));
                entries.Add(copy);
                bootMgr.Set("displayorder", bootMgr.List("displayorder").Concat(new[] { copy.Id }).ToArray());
                return "The entry was successfully copied to " + copy.Id + ".";
            default:
                throw new Exception("The parameter is incorrect.");
        }
    }

    static string Resolve(string id)
    {
        switch (id.ToLowerInvariant())
        {
            case "{bootmgr}": return BootMgr;
            case "{ntldr}": return Ntldr;
            case "{default}": return Find("{bootmgr}").List("default").FirstOrDefault();
            case "{current}": return entries.First(e => e.Title == "Windows Boot Loader").Id;
            default: return id.ToLowerInvariant();
        }
    }

    static Entry Find(string id)
    {
        string resolved = Resolve(id);
        return entries.FirstOrDefault(e => e.Id == resolved)
            ?? throw new Exception("An error occurred while attempting to reference the specified entry." + Environment.NewLine + "The system cannot find the file specified.");
    }

    static List<Entry> Parse(string text)
    {
        var list = new List<Entry>();
        Entry current = null;
        string key = null;
        foreach (string line in text.Replace("\r", "").Split('\n'))
        {
            if (line.Trim() == "") current = null;
            else if (current == null) list.Add(current = new Entry { Title = line.Trim() });
            else if (line.StartsWith("-")) continue;
            else if (line.StartsWith(" ")) current.Values[key].Add(line.Trim());
            else
            {
                string[] parts = line.Split(new[] { ' ' }, 2);
                key = parts[0];
                current.Set(key, parts.Length > 1 ? parts[1].Trim() : "");
            }
        }
        return list;
    }

    static string Format(List<Entry> list)
    {
        var text = new StringBuilder();
        foreach (Entry entry in list)
        {
            text.AppendLine().AppendLine(entry.Title).AppendLine(new string('-', entry.Title.Length));
            foreach (string key in entry.Keys)
                for (int i = 0; i < entry.Values[key].Count; i++)
                    text.AppendLine((i == 0 ? key : "").PadRight(24) + entry.Values[key][i]);
        }
        return text.ToString();
    }
}
