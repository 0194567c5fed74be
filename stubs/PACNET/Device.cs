// Stand-in for the controller's library PACNET, not the library itself: the device's state is a
// text file of Name=Value lines, named by PACNET_DEVICE, else pac-device.txt in the current directory.
using System;
using System.Collections.Generic;
using System.IO;

namespace PACNET
{
    internal static class Device
    {
        static readonly object gate = new object();

        static string FilePath
        {
            get
            {
                string path = Environment.GetEnvironmentVariable("PACNET_DEVICE");
                return string.IsNullOrEmpty(path) ? "pac-device.txt" : path;
            }
        }

        static List<string> Lines()
        {
            List<string> lines = new List<string>();
            if (!File.Exists(FilePath))
                return lines;
            // Shared for writing too: a user or a test may write the file while a program reads it.
            using (StreamReader reader = new StreamReader(new FileStream(FilePath, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)))
                for (string line = reader.ReadLine(); line != null; line = reader.ReadLine())
                    lines.Add(line);
            return lines;
        }

        static int IndexOf(List<string> lines, string key)
        {
            return lines.FindIndex(line => line.IndexOf('=') > 0 && line.Substring(0, line.IndexOf('=')).Trim() == key);
        }

        // The file is read afresh on each call; a missing file or key reads as "".
        internal static string Get(string key)
        {
            lock (gate)
            {
                List<string> lines = Lines();
                int at = IndexOf(lines, key);
                return at < 0 ? "" : lines[at].Substring(lines[at].IndexOf('=') + 1).Trim();
            }
        }

        internal static int GetInt(string key)
        {
            int value;
            int.TryParse(Get(key), out value);
            return value;
        }

        internal static void Set(string key, object value)
        {
            lock (gate)
            {
                List<string> lines = Lines();
                int at = IndexOf(lines, key);
                string entry = key + "=" + value;
                if (at < 0)
                    lines.Add(entry);
                else
                    lines[at] = entry;
                File.WriteAllLines(FilePath, lines.ToArray());
            }
        }
    }
}
