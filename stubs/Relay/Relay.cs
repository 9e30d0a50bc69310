// Stands in for a protection relay on the serial line. It opens the device end of a pty pair
// (socat pty,link=/tmp/ttyRelay,raw,echo=0 pty,link=/tmp/ttyRelayDev,raw,echo=0) and answers the
// Modbus-RTU frames addressed to it from a register memory that a data file fills: function 3
// (read holding registers) reads the memory, 16 (write multiple registers) and 6 (write single
// register) change it. Registers are 16-bit, big-endian on the line; the CRC is Modbus CRC-16,
// low byte first. A frame with a bad CRC or another address gets no answer; one sent to
// address 0 (broadcast) is carried out without an answer; its own address is 1, the program's
// default. The relay computes nothing: what the program shows comes from the registers the data
// file gives.
//
// Usage: mono Relay.exe DATAFILE [--port /tmp/ttyRelayDev] [--dump FILE] [--verbose]
//   --dump FILE  after each write, FILE lists every register the program has written, with its
//                value, in the data file's format.
//   --verbose    logs each request and reply as hex to stderr.
//
// Data file, one entry a line, numbers decimal or 0x hex, '#' starts a comment:
//   REG=VALUE [VALUE...]   register REG, and the next registers for further values
//   ascii:REG=TEXT         TEXT two characters per register, high byte first
//   records:BASE=SIZE      BASE..BASE+0xFF is a record area: a request starting at BASE+n reads
//                          or writes from record n on, each record SIZE registers
//   BASE:N[.W]=VALUE...    word W (default 0) of record N of that area, and the words after it
using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.Globalization;
using System.IO;
using System.Linq;

static class Relay
{
    const int GapMilliseconds = 50;   // a pause this long inside a frame starts a new one
    const int Address = 1;

    // Memory key: a register address (0..0xFFFF), or for record area j the word's offset in that
    // area plus 0x10000 * (j + 1). A key never set reads 0.
    static readonly Dictionary<int, ushort> Memory = new Dictionary<int, ushort>();
    static readonly SortedSet<int> Written = new SortedSet<int>();
    static readonly List<int[]> Areas = new List<int[]>();   // {base, registers per record}
    static string dumpPath;
    static bool verbose;

    static int Main(string[] args)
    {
        string port = "/tmp/ttyRelayDev", dataFile = null;
        try
        {
            for (int i = 0; i < args.Length; i++)
            {
                switch (args[i])
                {
                    case "--port": port = args[++i]; break;
                    case "--dump": dumpPath = args[++i]; break;
                    case "--verbose": verbose = true; break;
                    default: dataFile = args[i]; break;
                }
            }
            if (dataFile == null)
                throw new ArgumentException("usage: Relay.exe DATAFILE [--port PATH] [--dump FILE] [--verbose]");
            Load(dataFile);
            using (var line = new FileStream(port, FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite, 1))
            {
                Console.Error.WriteLine("relay: address {0} on {1}, {2} registers from {3}", Address, port, Memory.Count, dataFile);
                Serve(line);
            }
            return 0;
        }
        catch (Exception e) when (e is ArgumentException || e is IOException || e is FormatException || e is IndexOutOfRangeException)
        {
            Console.Error.WriteLine("relay: " + e.Message);
            return 2;
        }
    }

    static void Serve(Stream line)
    {
        var pending = new List<byte>();
        var buffer = new byte[512];
        var waiting = new Stopwatch();
        while (true)
        {
            waiting.Restart();
            int n = line.Read(buffer, 0, buffer.Length);
            if (n <= 0)
                throw new IOException("the line closed");
            if (pending.Count > 0 && waiting.ElapsedMilliseconds > GapMilliseconds)
            {
                Log("dropped after a pause", pending);
                pending.Clear();
            }
            pending.AddRange(buffer.Take(n));
            byte[] frame;
            while ((frame = TakeFrame(pending)) != null)
            {
                Log("rx", frame);
                byte[] reply = Answer(frame);
                if (reply == null)
                    continue;
                Log("tx", reply);
                line.Write(reply, 0, reply.Length);
                line.Flush();
            }
        }
    }

    // Takes the first whole frame with a good CRC off the front of pending; a byte that starts no
    // such frame is dropped. Returns null while the frame at the front is still incomplete.
    static byte[] TakeFrame(List<byte> pending)
    {
        while (pending.Count >= 2)
        {
            int length = pending[1] == 3 || pending[1] == 6 ? 8
                       : pending[1] == 16 ? (pending.Count >= 7 ? 9 + pending[6] : 0)
                       : -1;
            if (length == 0 || (length > 0 && pending.Count < length))
                return null;
            if (length > 0)
            {
                byte[] frame = pending.GetRange(0, length).ToArray();
                if (Crc(frame, length - 2) == (frame[length - 2] | frame[length - 1] << 8))
                {
                    pending.RemoveRange(0, length);
                    return frame;
                }
            }
            Log("dropped", pending.GetRange(0, 1));
            pending.RemoveAt(0);
        }
        return null;
    }

    static byte[] Answer(byte[] frame)
    {
        int to = frame[0], function = frame[1];
        int start = frame[2] << 8 | frame[3], count = frame[4] << 8 | frame[5];
        if (to != Address && !(to == 0 && function != 3))
            return null;
        var reply = new List<byte>(frame.Take(6));
        if (function == 3)
        {
            if (count < 1 || count > 125 || start + count > 0x10000)
                return null;
            reply.RemoveRange(2, 4);
            reply.Add((byte)(2 * count));
            for (int k = 0; k < count; k++)
            {
                Memory.TryGetValue(Key(start, k), out ushort value);
                reply.Add((byte)(value >> 8));
                reply.Add((byte)value);
            }
        }
        else
        {
            if (function == 16 && (count < 1 || count > 123 || frame[6] != 2 * count))
                return null;
            int[] values = function == 6 ? new[] { count }
                         : Enumerable.Range(0, count).Select(k => frame[7 + 2 * k] << 8 | frame[8 + 2 * k]).ToArray();
            if (start + values.Length > 0x10000)
                return null;
            for (int k = 0; k < values.Length; k++)
            {
                Memory[Key(start, k)] = (ushort)values[k];
                Written.Add(Key(start, k));
            }
            if (dumpPath != null)
                File.WriteAllLines(dumpPath, new[] { "# registers written by the program, with their values now" }.Concat(Written.Select(Entry)));
        }
        if (to == 0)
            return null;
        int crc = Crc(reply.ToArray(), reply.Count);
        reply.Add((byte)crc);
        reply.Add((byte)(crc >> 8));
        return reply.ToArray();
    }

    // The memory key of the k-th register of a request that starts at register start.
    static int Key(int start, int k)
    {
        for (int j = 0; j < Areas.Count; j++)
            if (start >= Areas[j][0] && start < Areas[j][0] + 0x100)
                return 0x10000 * (j + 1) + (start - Areas[j][0]) * Areas[j][1] + k;
        return start + k;
    }

    // The data file's name for a memory key and its value.
    static string Entry(int key)
    {
        string name = string.Format("0x{0:X4}", key);
        if (key >= 0x10000)
        {
            int[] area = Areas[key / 0x10000 - 1];
            int offset = key % 0x10000;
            name = string.Format("0x{0:X4}:{1}.{2}", area[0], offset / area[1], offset % area[1]);
        }
        return name + "=" + Memory[key];
    }

    static void Load(string path)
    {
        int lineNumber = 0;
        foreach (string raw in File.ReadAllLines(path))
        {
            lineNumber++;
            string text = raw.Split('#')[0].Trim();
            if (text.Length == 0)
                continue;
            int equals = text.IndexOf('=');
            if (equals < 0)
                throw new FormatException(string.Format("{0}:{1}: no '=' in \"{2}\"", path, lineNumber, raw));
            string target = text.Substring(0, equals).Trim(), value = text.Substring(equals + 1).Trim();
            try
            {
                if (target.StartsWith("records:"))
                {
                    Areas.Add(new[] { Number(target.Substring(8)), Number(value) });
                    continue;
                }
                bool ascii = target.StartsWith("ascii:");
                int key = KeyOf(ascii ? target.Substring(6) : target);
                int[] words = ascii
                    ? Enumerable.Range(0, (value.Length + 1) / 2).Select(i => value[2 * i] << 8 | (2 * i + 1 < value.Length ? value[2 * i + 1] : 0)).ToArray()
                    : value.Split(new[] { ' ', '\t', ',' }, StringSplitOptions.RemoveEmptyEntries).Select(Number).ToArray();
                for (int i = 0; i < words.Length; i++)
                    Memory[key + i] = checked((ushort)words[i]);
            }
            catch (Exception e) when (e is FormatException || e is OverflowException || e is IndexOutOfRangeException)
            {
                throw new FormatException(string.Format("{0}:{1}: {2} in \"{3}\"", path, lineNumber, e.Message, raw));
            }
        }
    }

    // The key of "REG" or of "BASE:N[.W]" (word W of record N in the area at BASE).
    static int KeyOf(string target)
    {
        string[] parts = target.Split(':', '.');
        if (parts.Length == 1)
            return Number(parts[0]);
        int j = Areas.FindIndex(a => a[0] == Number(parts[0]));
        if (j < 0)
            throw new FormatException("no records: line before for " + parts[0]);
        return 0x10000 * (j + 1) + Number(parts[1]) * Areas[j][1] + (parts.Length > 2 ? Number(parts[2]) : 0);
    }

    static int Number(string text)
    {
        text = text.Trim();
        return text.StartsWith("0x", StringComparison.OrdinalIgnoreCase)
            ? int.Parse(text.Substring(2), NumberStyles.HexNumber, CultureInfo.InvariantCulture)
            : int.Parse(text, NumberStyles.Integer, CultureInfo.InvariantCulture);
    }

    // Modbus CRC-16: polynomial 0xA001 (reflected), initial value 0xFFFF.
    static int Crc(byte[] data, int length)
    {
        int crc = 0xFFFF;
        for (int i = 0; i < length; i++)
        {
            crc ^= data[i];
            for (int bit = 0; bit < 8; bit++)
                crc = (crc & 1) != 0 ? (crc >> 1) ^ 0xA001 : crc >> 1;
        }
        return crc;
    }

    static void Log(string what, IEnumerable<byte> bytes)
    {
        if (verbose)
            Console.Error.WriteLine("relay: {0} {1}", what, string.Join(" ", bytes.Select(b => b.ToString("X2"))));
    }
}
