// Stand-in for the controller maker's DFU firmware flashing tool (a command-line program run as
// DfuSeCommand.exe -c --de 0 --al 0 -d --v --fn "<file.dfu>"). There is no device here: it reads
// the file given after --fn and prints the progress lines that frmUSB's processCommandOutput parses.
using System;
using System.Diagnostics;
using System.IO;

static class Program
{
    static void Say(string line)
    {
        Console.Out.WriteLine(line);
        Console.Out.Flush();
    }

    static int Main(string[] args)
    {
        string file = null;
        for (int i = 0; i < args.Length - 1; i++)
            if (args[i] == "--fn") file = args[i + 1];

        byte[] data;
        try { data = File.ReadAllBytes(file); }
        catch (Exception) { Say("0 Device(s) found"); return 1; }

        long[] sizes = ImageSizes(data);
        if (sizes == null) { Say("Target 00: Error Code: Unexpected error"); return 1; }
        long total = 0;
        foreach (long s in sizes) total += s;

        Stopwatch clock = Stopwatch.StartNew();
        Walk("Erase", total);
        Walk("Download", total);
        TimeSpan d = clock.Elapsed;
        Say(string.Format("Duration: {0:00}:{1:00}:{2:00}", (int)d.TotalHours, d.Minutes, d.Seconds));
        Say("Upgrade successful");
        return 0;
    }

    // Walks the image in 2 KB blocks (one DFU transfer each) and prints "(n)" for every
    // n = 0..100 as the walk passes n percent of the bytes, a few milliseconds apart as a
    // device's transfers would be, so the bar is seen moving.
    static void Walk(string phase, long total)
    {
        const int Block = 2048;
        int shown = -1;
        for (long done = 0; ; done = Math.Min(total, done + Block))
        {
            int n = total == 0 ? 100 : (int)(done * 100 / total);
            while (shown < n)
            {
                Say("Target 00: Upgrading - " + phase + " Phase (" + ++shown + ")");
                System.Threading.Thread.Sleep(5);
            }
            if (done == total) break;
        }
    }

    // A DfuSe file: "DfuSe" prefix (11 bytes), then per target a 274-byte "Target" header
    // followed by its elements (address, size, data), then a 16-byte "UFD" suffix. Any other
    // file is taken as one raw image. Returns the element sizes, or null if the layout is broken.
    static long[] ImageSizes(byte[] d)
    {
        if (d.Length < 5 || System.Text.Encoding.ASCII.GetString(d, 0, 5) != "DfuSe")
            return new long[] { d.Length };
        var sizes = new System.Collections.Generic.List<long>();
        if (d.Length < 11 + 16) return null;
        int targets = d[10];
        long pos = 11;
        for (int t = 0; t < targets; t++)
        {
            if (pos + 274 > d.Length || System.Text.Encoding.ASCII.GetString(d, (int)pos, 6) != "Target") return null;
            uint elements = BitConverter.ToUInt32(d, (int)pos + 270);
            pos += 274;
            for (uint e = 0; e < elements; e++)
            {
                if (pos + 8 > d.Length) return null;
                uint size = BitConverter.ToUInt32(d, (int)pos + 4);
                pos += 8 + size;
                if (pos > d.Length) return null;
                sizes.Add(size);
            }
        }
        return sizes.ToArray();
    }
}
