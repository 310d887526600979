// One client connection: reads TDS messages (PRELOGIN, LOGIN7, SQL batch, RPC, transaction manager
// request, attention) and answers each with one response message.
using System.Buffers.Binary;
using System.Text;

namespace SqlServerStandIn;

sealed class Session(Stream net, Dictionary<string, Catalog> catalogs)
{
    static readonly TimeSpan LockTimeout = TimeSpan.FromSeconds(20);   // answer before the client's 30 s command timeout
    static long transactions;
    int packetSize = 4096, nextPacketSize = 4096;
    Catalog catalog;
    byte[] transaction;   // descriptor of the open transaction, which holds catalog.Lock until it ends

    public void Run()
    {
        try
        {
            while (Read() is var (type, reset, data))
            {
                // A connection reset only rolls back an open transaction here; the catalog chosen
                // at login stays, where SQL Server resets the whole session.
                if (reset && transaction != null) EndTransaction("ROLLBACK");
                var w = new TdsWriter();
                try
                {
                    switch (type)
                    {
                        case 0x12: PreLogin(w); break;
                        case 0x10:
                            if (!Login(data, w)) { w.Send(net, packetSize); return; }
                            break;
                        case 0x01:
                            var r = new TdsReader(data, 0);
                            r.SkipHeaders();
                            Execute(w, Encoding.Unicode.GetString(data, r.Position, data.Length - r.Position), null, false);
                            break;
                        case 0x03: Rpc(data, w); break;
                        case 0x0E: TransactionRequest(data, w); break;
                        // Attention is acknowledged without cancelling anything, since each
                        // request has already run to completion before the next message is read.
                        case 0x06: w.Done(0xFD, TdsWriter.DoneAttn); break;
                        default: throw new SqlError(50000, $"Packet type {type} is not supported by the stand-in.");
                    }
                }
                catch (Exception e) when (e is not IOException)
                {
                    w = new TdsWriter();
                    w.Error((e as SqlError)?.Number ?? 50000, e.Message);
                    w.Done(0xFD, TdsWriter.DoneError);
                }
                w.Send(net, packetSize);
                packetSize = nextPacketSize;
            }
        }
        catch (IOException) { }
        catch (Exception e) { Console.Error.WriteLine("connection dropped: " + e); }
        finally
        {
            try { if (transaction != null) EndTransaction("ROLLBACK"); }
            catch (SqlError) { }   // SQLite had ended it already
            net.Dispose();
        }
    }

    (byte Type, bool Reset, byte[] Data)? Read()
    {
        var message = new MemoryStream();
        var header = new byte[8];
        bool first = true;
        (byte, bool) start = default;
        while (true)
        {
            if (net.ReadAtLeast(header, 8, false) < 8) return null;
            if (first) start = (header[0], (header[1] & 0x08) != 0);   // RESETCONNECTION
            first = false;
            var body = new byte[BinaryPrimitives.ReadUInt16BigEndian(header.AsSpan(2)) - 8];
            if (net.ReadAtLeast(body, body.Length, false) < body.Length) return null;
            message.Write(body);
            if ((header[1] & 1) != 0) return (start.Item1, start.Item2, message.ToArray());
        }
    }

    static void PreLogin(TdsWriter w)
    {
        // VERSION 10.50.1600, ENCRYPTION = ENCRYPT_NOT_SUP, INSTOPT (instance matches), THREADID, MARS off
        byte[][] options = [[10, 50, 1600 >> 8, 1600 & 0xFF, 0, 0], [2], [0], [0, 0, 0, 0], [0]];
        var head = new List<byte>();
        var body = new List<byte>();
        int offset = options.Length * 5 + 1;
        for (int i = 0; i < options.Length; i++)
        {
            head.AddRange([(byte)i, (byte)(offset >> 8), (byte)offset, 0, (byte)options[i].Length]);
            offset += options[i].Length;
            body.AddRange(options[i]);
        }
        head.Add(0xFF);
        w.Raw([.. head, .. body]);
    }

    bool Login(byte[] data, TdsWriter w)
    {
        int requestedSize = BinaryPrimitives.ReadInt32LittleEndian(data.AsSpan(8));
        int ib = BinaryPrimitives.ReadUInt16LittleEndian(data.AsSpan(68)), cch = BinaryPrimitives.ReadUInt16LittleEndian(data.AsSpan(70));
        string name = Encoding.Unicode.GetString(data, ib, cch * 2);
        if (name == "") name = catalogs.Keys.First();
        if (!catalogs.TryGetValue(name, out catalog))
        {
            w.Error(4060, $"Cannot open database \"{name}\" requested by the login. The login failed.", 11);
            w.Done(0xFD, TdsWriter.DoneError);
            return false;
        }
        w.EnvChange(1, catalog.Name, "master");
        w.EnvChange(7, TdsTypes.Collation, []);
        w.EnvChange(2, "us_english", "");
        w.LoginAck();
        nextPacketSize = Math.Clamp(requestedSize, 512, 32767);
        w.EnvChange(4, nextPacketSize.ToString(), packetSize.ToString());
        w.Done(0xFD, 0);
        return true;
    }

    /// <summary>sp_executesql (by name or ProcID 10): @stmt, @params, then the parameter values.</summary>
    void Rpc(byte[] data, TdsWriter w)
    {
        var r = new TdsReader(data, 0);
        r.SkipHeaders();
        int nameLength = r.UShort();
        string proc = nameLength == 0xFFFF ? (r.UShort() == 10 ? "sp_executesql" : "#proc") : r.Unicode(nameLength);
        r.UShort();   // option flags
        // Only sp_executesql is run; any other procedure name fails with 2812, where SQL Server
        // would run the procedure.
        if (!proc.Split('.')[^1].Equals("sp_executesql", StringComparison.OrdinalIgnoreCase))
            throw new SqlError(2812, $"Could not find stored procedure '{proc}'.");
        var values = new List<(string Name, object Value)>();
        while (!r.AtEnd)
        {
            string name = r.BVarChar();
            r.Byte();   // status flags
            values.Add((name, r.Value()));
        }
        var parameters = values.Skip(2).ToDictionary(p => p.Name, p => p.Value, StringComparer.OrdinalIgnoreCase);
        Execute(w, (string)values[0].Value, parameters, true);
    }

    void Execute(TdsWriter w, string sql, Dictionary<string, object> parameters, bool rpc)
    {
        if (Catalog.Debug) Console.Error.WriteLine("<< " + sql.Trim());
        var results = new List<Result>();
        SqlError error = null;
        try { Locked(() => catalog.Execute(sql, parameters, results.Add)); }
        catch (Exception e) { error = e as SqlError ?? new SqlError(50000, e.Message); }
        for (int i = 0; i < results.Count && error == null; i++)
        {
            var r = results[i];
            try { if (r.Columns != null) w.Result(r); }
            catch (SqlError e) { error = e; break; }
            bool counted = r.Command is "SELECT" or "INSERT" or "UPDATE" or "DELETE";
            bool more = rpc || i < results.Count - 1 || error != null;
            w.Done(rpc ? (byte)0xFF : (byte)0xFD, (ushort)((more ? TdsWriter.DoneMore : 0) | (counted ? TdsWriter.DoneCount : 0)), r.Command, r.Count);
        }
        if (error != null) w.Error(error.Number, error.Message);
        if (rpc)
        {
            w.ReturnStatus(error == null ? 0 : -6);
            w.Done(0xFE, error == null ? (ushort)0 : TdsWriter.DoneError);
        }
        else if (error != null || results.Count == 0) w.Done(0xFD, error == null ? (ushort)0 : TdsWriter.DoneError);
    }

    void Locked(Action action)
    {
        if (transaction != null) { action(); return; }
        // Waits at most LockTimeout for the whole catalog and then fails with 1222, whereas SQL
        // Server waits without limit by default.
        if (!catalog.Lock.Wait(LockTimeout)) throw new SqlError(1222, "Lock request time out period exceeded.");
        try { action(); }
        finally { catalog.Lock.Release(); }
    }

    /// <summary>TM_BEGIN_XACT (5), TM_COMMIT_XACT (7), TM_ROLLBACK_XACT (8).</summary>
    void TransactionRequest(byte[] data, TdsWriter w)
    {
        var r = new TdsReader(data, 0);
        r.SkipHeaders();
        int request = r.UShort();
        if (request == 5)
        {
            if (transaction != null) throw new SqlError(50000, "The stand-in does not support nested transactions.");
            if (!catalog.Lock.Wait(LockTimeout)) throw new SqlError(1222, "Lock request time out period exceeded.");
            try { catalog.Transaction("BEGIN"); }
            catch { catalog.Lock.Release(); throw; }
            transaction = BitConverter.GetBytes(Interlocked.Increment(ref transactions));
            w.EnvChange(8, transaction, []);
        }
        else if (request is 7 or 8)
        {
            string verb = request == 7 ? "COMMIT" : "ROLLBACK";
            if (transaction == null) throw new SqlError(3902, $"The {verb} TRANSACTION request has no corresponding BEGIN TRANSACTION.");
            var old = transaction;
            EndTransaction(verb);
            w.EnvChange((byte)(request == 7 ? 9 : 10), [], old);
        }
        else throw new SqlError(50000, $"Transaction manager request {request} is not supported by the stand-in.");
        w.Done(0xFD, 0);
    }

    void EndTransaction(string verb)
    {
        try { catalog.Transaction(verb); }
        finally { transaction = null; catalog.Lock.Release(); }
    }
}
