// Stand-in for the USB HID winding controller and the Windows HID DLL that the program talked to
// it through; neither can be had here. It answers each 65-byte packet the way the controller does
// as the program builds the packets (frmUSB.PacketSend.vb sendit) and reads the replies
// (frmUSB.UsbDeviceEvents.vb OnRead and the loops that wait on it). Replies are never given inside hidWriteEx: they are queued with
// a due time and a WinForms Timer hands them over on the UI thread by calling the form's Public
// OnPlugged / OnUnplugged / OnChanged / OnRead, as the DLL's window messages did.
using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.Reflection;
using System.Runtime.ExceptionServices;
using System.Windows.Forms;

namespace RENLEVIK
{
    [Microsoft.VisualBasic.CompilerServices.StandardModule]
    public sealed class HIDDLLInterface
    {
        const int VID = 6017, Handle = 1;
        static readonly int[] PIDs = { 2186, 2202, 2314 };
        // Label77 shows characters 1-51; the version gate reads characters 49-51.
        static readonly string Firmware = "WINDING CONTROLLER STAND-IN, FIRMWARE VERSION".PadRight(48) + "3.0";

        class Ev { public long Due; public string Name; public byte[] Data; }

        // A move (one packet) or a buffered run (the stored lines), replied to as it goes.
        class Job
        {
            public List<byte[]> Segs = new List<byte[]>();
            public bool Buffered;
            public int Seg, Yc;          // current segment; YC replies sent in it
            public long Start, Done;     // clock when it last (re)started; ms run before that
            public long CumX, CumY;      // buffered run: pulses of the finished lines
            public int Held = -1;        // buffered run: the line it last held at
        }

        static Form form;
        static int devPid = 2186;
        static bool plugged, notify = true, paused;
        static Timer timer;
        static readonly Stopwatch clock = Stopwatch.StartNew();
        static readonly List<Ev> queue = new List<Ev>();
        static readonly List<byte[]> lines = new List<byte[]>();
        static byte[] current;
        static Job job;
        static long lastX, lastY;
        static int lastLine, lastDir, turnDir = -1;   // turnDir: byte 19 of the last YC handed over
        static long heldUntil;                        // no turn report before this clock time

        /// <summary>
        /// For tests: every packet the program handed to hidWriteEx, 65 bytes each, index 0 the
        /// report ID, including those refused while unplugged or for another VID/PID.
        /// </summary>
        public static List<byte[]> Written { get; } = new List<byte[]>();

        public static bool ConnectToHID(ref Form targetForm)
        {
            DisconnectFromHID();
            form = targetForm;
            var f = form.GetType().GetField("ProductID", BindingFlags.Instance | BindingFlags.Public | BindingFlags.NonPublic);
            devPid = f != null ? Convert.ToInt32(f.GetValue(form)) : 2186;
            plugged = true;
            notify = true;
            timer = new Timer { Interval = 20 };
            timer.Tick += Tick;
            Queue(0, "OnPlugged", null);
            Queue(0, "OnChanged", null);
            timer.Start();
            return true;
        }

        public static bool DisconnectFromHID()
        {
            if (timer != null) { timer.Stop(); timer.Dispose(); timer = null; }
            queue.Clear();
            job = null;
            paused = false;
            plugged = false;
            form = null;
            return true;
        }

        /// <summary>For tests: the lead is pulled out; the form hears OnUnplugged(handle).</summary>
        public static void Unplug()
        {
            plugged = false;
            job = null;
            paused = false;
            queue.Clear();
            Queue(0, "OnUnplugged", null);
        }

        public static int hidGetVendorID(int h) { return h == Handle ? VID : 0; }
        public static int hidGetProductID(int h) { return h == Handle ? devPid : 0; }
        public static int hidGetHandle(int vid, int pid) { return plugged && vid == VID && pid == devPid ? Handle : 0; }
        public static void hidSetReadNotify(int h, bool value) { if (h == Handle) notify = value; }

        public static unsafe bool hidRead(int pHandle, ref byte pData)
        {
            if (current == null) return false;
            fixed (byte* b = &pData) for (int i = 0; i < 65; i++) b[i] = current[i];
            current = null;
            return true;
        }

        public static unsafe bool hidWriteEx(int vendorID, int productID, ref byte pData)
        {
            var p = new byte[65];
            fixed (byte* b = &pData) for (int i = 0; i < 65; i++) p[i] = b[i];
            Written.Add(p);
            if (!plugged || vendorID != VID || Array.IndexOf(PIDs, productID) < 0) return false;
            Answer(p);
            return true;
        }

        // First matching rule wins. Many packets carry bytes left over from earlier ones (BufferOut
        // is reused from packet to packet, frmUSB.PacketSend.vb sendit), so the order matters.
        static void Answer(byte[] p)
        {
            int b1 = p[1];
            long now = clock.ElapsedMilliseconds;
            if ((b1 & 0xFC) == 0xFC)                       // info request: firmware text
            {
                var r = new byte[65];
                for (int i = 0; i < 51; i++) r[i + 1] = (byte)Firmware[i];
                Send(r, 30);
            }
            else if ((b1 & 0x80) != 0) { job = null; paused = false; }   // stop: no reply
            else if (p[63] == 1) { var r = Reply("DS"); r[3] = (byte)'0'; Send(r, 20); }   // hood shut
            else if (p[34] == 1)                           // guide move
            {
                var r = Reply("GD");
                Array.Copy(p, 2, r, 3, 4);
                Send(r, 50);
                if (p[9] == 1 && p[6] == 0) Send((byte[])r.Clone(), 150);   // homeguide waits twice
            }
            else if (b1 == 0 && (p[55] == 1 || p[49] == 2 || p[49] == 3)) { }   // disengage, output 4
            else if (p[60] == 1)                           // buffer load line: loopback echo
            {
                job = null;
                paused = false;
                lines.Add(p);
                var r = new byte[65];
                Array.Copy(p, 1, r, 1, 64);
                Send(r, 5);
            }
            else if (p[59] == 1 || p[61] == 1) lines.Clear();   // reset / init the line store
            else if (p[39] == 1 || p[40] == 1)             // flash read (sector at 40-43) / ReadFF
            {
                long a = p[39] == 1 ? U32(p, 40) / 64 : 0;
                var r = new byte[65];
                if (a < lines.Count) Array.Copy(lines[(int)a], 1, r, 1, 64);
                Send(r, 20);
            }
            else if (p[58] == 1)                           // memory count: the bytes stored, and the
            {                                              // start of the 4096-byte sector they end in
                var r = Reply("OK");
                long n = lines.Count * 64L;
                Put32(r, 27, n); Put32(r, 31, n - n % 4096);
                Send(r, 20);
            }
            else if (p[57] == 1 && b1 == 0)                // processor ID
            {
                var r = Reply("ID");
                Put32(r, 3, 0x0A1B2C3D); Put32(r, 7, 0x00C0FFEE); Put32(r, 11, 0x12345678);
                Send(r, 20);
            }
            else if (p[62] == 1 && (job == null || !job.Buffered))   // play the stored lines
            {
                job = new Job { Buffered = true, Start = now };
                job.Segs.AddRange(lines);
                paused = false;
            }
            else if ((b1 & 0x08) != 0)                    // pause (also a jog while paused)
            {
                if (job != null && !paused) job.Done += now - job.Start;
                paused = true;
                Send(PauseReply(), 20);
            }
            else if (paused && U32(p, 2) == 0)             // resume: no reply now
            {
                paused = false;
                if (job != null) job.Start = now;
            }
            else if (p[46] == 1) { job = null; paused = false; Send(Reply("LH"), 200); }   // home seek
            else                                           // any other move
            {
                paused = false;
                job = new Job { Start = now };
                job.Segs.Add(p);
            }
        }

        // The PP reply: how far the job has run, the line a buffered run is on (x 64) and the
        // feeder's direction.
        static byte[] PauseReply()
        {
            var r = Reply("PP");
            long x = lastX, y = lastY;
            int line = lastLine, dir = lastDir;
            if (job != null && job.Seg < job.Segs.Count)
            {
                var s = job.Segs[job.Seg];
                double f = Math.Min(1.0, job.Done / (double)Dur(s, job.Buffered));
                // A move that reports its turns stops at the last turn it reported, so the
                // pause agrees with the counters on screen; the rest is run after the resume.
                if (job.Yc > 0)
                {
                    f = (double)job.Yc * TurnStep(s) * (s[42] | s[43] << 8) / U32(s, 6);
                    job.Done = (long)(f * Dur(s, false));
                }
                x = job.CumX + (long)(U32(s, 2) * f);
                y = job.CumY + (long)(U32(s, 6) * f);
                line = job.Buffered ? job.Seg + 1 : 0;
                dir = Right(s, x - job.CumX);
            }
            Put32(r, 7, x); Put32(r, 11, y); Put32(r, 15, line * 64L);
            r[19] = (byte)dir;
            return r;
        }

        // Byte 19 of a reply: 1 while the feeder runs right. The program sends bit 0 = 0 for right
        // (ReverseFeeder swaps both ends alike), and the controller turns the feeder round at the
        // end of each layer (pulses per layer in bytes 50-53; 80000000 means no layers).
        static int Right(byte[] s, long x)
        {
            long lay = U32(s, 50);
            long layers = lay > 0 && lay < 80000000 ? x / lay : 0;
            return ((s[1] & 1) ^ (int)(layers & 1)) == 0 ? 1 : 0;
        }

        // Move time: the slower axis at its frequency (bytes 14-17 feeder, 18-21 bobbin).
        static long Dur(byte[] s, bool line)
        {
            double ms = Math.Max(AxisMs(U32(s, 2), Hz(s, 14)), AxisMs(U32(s, 6), Hz(s, 18)));
            return (long)Math.Max(line ? 20 : 50, Math.Min(1000, ms));
        }

        // A frequency as the program sends it: a DDS tuning word, Hz x 2^28 / 10^6 (its hidden
        // RawDDS option, checked by default; frmUSB.PacketCalc.vb calcit).
        static double Hz(byte[] s, int i) { return U32(s, i) / 268.435456; }

        static double AxisMs(long pulses, double hz)
        {
            return pulses == 0 ? 0 : hz == 0 ? 1000 : pulses * 1000.0 / hz;
        }

        // A single move reports a YC at each whole bobbin turn before the last; the CD ends it.
        // Returns the turn of the next YC, or 0 when none is left.
        static long NextTurn(byte[] s)
        {
            long step = TurnStep(s), t = (job.Yc + 1) * step;
            return step > 0 && t < U32(s, 6) / (s[42] | s[43] << 8) ? t : 0;
        }

        // Turns between two YC replies of a single move: one; 0 when it sends none.
        static long TurnStep(byte[] s)
        {
            long spr = s[42] | s[43] << 8, y = U32(s, 6);
            return job.Buffered || spr == 0 || y < 2 * spr ? 0 : 1;
        }

        // Clock time of the job's next reply, or long.MaxValue when nothing is running.
        static long JobDue()
        {
            if (job == null || paused) return long.MaxValue;
            if (job.Seg >= job.Segs.Count) return job.Start;
            var s = job.Segs[job.Seg];
            long d = Dur(s, job.Buffered), t = NextTurn(s);
            if (t > 0) d = d * t * (s[42] | s[43] << 8) / U32(s, 6);
            return Math.Max(heldUntil, job.Start - job.Done + d);
        }

        static Ev Step()
        {
            if (job.Seg >= job.Segs.Count)                 // buffered run finished
            {
                var e = Reply("CB");
                Put32(e, 7, job.CumX); Put32(e, 11, job.CumY); Put32(e, 15, job.Segs.Count * 64L);
                e[19] = (byte)lastDir;
                lastX = job.CumX; lastY = job.CumY; lastLine = job.Segs.Count;
                job = null;
                return new Ev { Name = "OnRead", Data = e };
            }
            var s = job.Segs[job.Seg];
            // A buffered line with no pulses and zero speed holds the run there, as a pause, until
            // it is resumed.
            if (job.Buffered && job.Held != job.Seg && U32(s, 2) == 0 && U32(s, 6) == 0 && U32(s, 14) == 0 && U32(s, 18) == 0)
            {
                job.Held = job.Seg;
                paused = true;
                return new Ev { Name = "OnRead", Data = PauseReply() };
            }
            long x = U32(s, 2), y = U32(s, 6), turn = NextTurn(s);
            var r = Reply(turn > 0 ? "YC" : "CD");
            r[19] = (byte)Right(s, turn > 0 ? x * turn * (s[42] | s[43] << 8) / y : x);
            if (turn > 0)
            {
                // Speed as OnRead turns it back into RPM: raw x 12000 / steps-per-turn for speed
                // band 0, x 3000 for band 1, x 60000 for band 3 (byte 38).
                long spr = s[42] | s[43] << 8;
                double hz = Hz(s, 18);
                int band = s[38];
                long raw = Math.Min(65535, (long)Math.Round(hz / (band == 1 ? 50 : band == 3 ? 1000 : 200)));
                r[5] = (byte)(raw >> 8); r[6] = (byte)raw;
                Put32(r, 7, x * turn * spr / y); Put32(r, 11, turn * spr);
                job.Yc++;
            }
            else if (!job.Buffered)
            {
                Put32(r, 7, x); Put32(r, 11, y);
                lastX = x; lastY = y; lastLine = 0; lastDir = r[19];
                job = null;
            }
            else                                           // a buffered line is done: running totals
            {
                job.CumX += x; job.CumY += y; job.Seg++;
                Put32(r, 7, job.CumX); Put32(r, 11, job.CumY); Put32(r, 15, job.Seg * 64L);
                lastDir = r[19];
                job.Done = 0; job.Start = clock.ElapsedMilliseconds;
            }
            return new Ev { Name = "OnRead", Data = r };
        }

        // Each tick hands over every event that is due, one after another, so that a long move
        // keeps to its time. It stops after any reply but a turn report, and after a move's first
        // turn and the turn at which the feeder turns round at a layer's end; the next turn report
        // is then held back 50 ms (heldUntil), so that the program's loops see each of those
        // before the next reply (the winding loop turns its own feeder count round between two
        // turns, frmUSB.AutoWindingRun.vb startcoilwinding; a timer due at once would fire again
        // within the same DoEvents). OnRead pumps DoEvents and reads BufferIn again afterwards. Mono does not
        // fire a timer again while its Tick handler is running, so the timer is left running: were
        // it stopped, each of those DoEvents that found nothing to do would sleep until another
        // timer fell due (15 ms or more). Arm restarts it, counting from the tick's end. The plug
        // handlers may wait in DoEvents for replies (a firmware read), so they are posted with
        // BeginInvoke and run after this tick has returned.
        static void Tick(object sender, EventArgs e)
        {
            try
            {
                for (bool more = true; more && timer != null; )
                {
                    long now = clock.ElapsedMilliseconds;
                    Ev ev = null;
                    if (queue.Count > 0 && queue[0].Due <= now) { ev = queue[0]; queue.RemoveAt(0); }
                    else if (now >= JobDue()) ev = Step();
                    if (ev == null) return;
                    if (ev.Name != "OnRead")
                    {
                        string name = ev.Name;
                        if (form != null && form.IsHandleCreated) form.BeginInvoke((Action)(() => Call(name)));
                        else Call(name);
                        continue;
                    }
                    bool turn = ev.Data[1] == 'Y' && ev.Data[2] == 'C';
                    more = turn && ev.Data[19] == turnDir;
                    turnDir = turn ? ev.Data[19] : -1;
                    try
                    {
                        current = ev.Data;
                        if (notify) Call("OnRead");
                    }
                    finally { current = null; }
                    if (turn && !more) heldUntil = clock.ElapsedMilliseconds + 50;
                }
            }
            finally { Arm(); }
        }

        static void Arm()
        {
            if (timer == null) return;
            long next = Math.Min(queue.Count > 0 ? queue[0].Due : long.MaxValue, JobDue());
            long wait = next - clock.ElapsedMilliseconds;
            timer.Stop();
            timer.Interval = (int)Math.Max(1, Math.Min(50, wait));
            timer.Start();
        }

        static void Call(string name)
        {
            if (form == null || form.IsDisposed) return;
            var m = form.GetType().GetMethod(name, BindingFlags.Public | BindingFlags.Instance);
            if (m == null) return;
            try { m.Invoke(form, m.GetParameters().Length == 1 ? new object[] { Handle } : null); }
            catch (TargetInvocationException x) { ExceptionDispatchInfo.Capture(x.InnerException).Throw(); }
        }

        static void Queue(long delay, string name, byte[] data)
        {
            var ev = new Ev { Due = clock.ElapsedMilliseconds + delay, Name = name, Data = data };
            int i = queue.Count;
            while (i > 0 && queue[i - 1].Due > ev.Due) i--;
            queue.Insert(i, ev);
        }

        static void Send(byte[] r, long delay) { Queue(delay, "OnRead", r); }

        static byte[] Reply(string code)
        {
            var r = new byte[65];
            r[1] = (byte)code[0];
            r[2] = (byte)code[1];
            return r;
        }

        static long U32(byte[] b, int i) { return (uint)(b[i] | b[i + 1] << 8 | b[i + 2] << 16 | b[i + 3] << 24); }

        static void Put32(byte[] b, int i, long v)
        {
            for (int k = 0; k < 4; k++) b[i + k] = (byte)(v >> (8 * k));
        }
    }
}
