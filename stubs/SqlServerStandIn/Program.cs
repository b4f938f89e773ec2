// Stand-in for Microsoft SQL Server, the suite's database server, which cannot be had on this machine.
// It listens on TCP (127.0.0.1, port 1433 unless --port says otherwise) and speaks the part of the
// TDS protocol that Mono's System.Data.SqlClient uses: pre-login without encryption, login, SQL
// batches and RPC sp_executesql calls. Every statement runs on SQLite (the database file named on
// the command line); TSqlToSqlite rewrites the few T-SQL forms that SQLite spells differently.
// It does not check logins: any user name and password are let in.
//
//   SqlServerStandIn DATABASE_FILE [--schema SCHEMA.sql] [--port N]
//
// The schema file runs once, when the database file does not exist yet.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Net;
using System.Net.Sockets;
using System.Text;
using System.Threading;
using Microsoft.Data.Sqlite;

static class SqlServerStandIn
{
    static int Main(string[] args)
    {
        if (args.Length == 0)
        {
            Console.Error.WriteLine("usage: SqlServerStandIn DATABASE_FILE [--schema SCHEMA.sql] [--port N]");
            return 2;
        }
        string schema = null;
        int port = 1433;
        for (int i = 1; i + 1 < args.Length; i += 2)
        {
            if (args[i] == "--schema") schema = args[i + 1];
            else if (args[i] == "--port") port = int.Parse(args[i + 1]);
        }
        string connectionString = new SqliteConnectionStringBuilder { DataSource = args[0] }.ToString();
        if (schema != null && !File.Exists(args[0]))
        {
            using (var db = new SqliteConnection(connectionString))
            {
                db.Open();
                foreach (string statement in TSqlToSqlite.Statements(File.ReadAllText(schema)))
                {
                    using (var command = db.CreateCommand())
                    {
                        command.CommandText = statement;
                        command.ExecuteNonQuery();
                    }
                }
            }
        }
        var listener = new TcpListener(IPAddress.Loopback, port);
        listener.Start();
        Console.WriteLine("SQL Server stand-in listening on 127.0.0.1," + port + ", database " + args[0]);
        while (true)
        {
            TcpClient client = listener.AcceptTcpClient();
            var session = new TdsSession(client, connectionString);
            new Thread(session.Run) { IsBackground = true }.Start();
        }
    }
}

/// <summary>One client connection: reads TDS messages and answers each with a token stream.</summary>
class TdsSession
{
    const byte SqlBatch = 0x01, Rpc = 0x03, Reply = 0x04, Attention = 0x06, Login7 = 0x10, PreLogin = 0x12;
    const byte Done = 0xFD, DoneProc = 0xFE, DoneInProc = 0xFF;
    const ushort DoneMore = 0x01, DoneError = 0x02, DoneCount = 0x10, DoneAttention = 0x20;
    const byte SelectCommand = 0xC1;
    const int PacketSize = 4096;
    static readonly byte[] Collation = { 0x09, 0x04, 0xD0, 0x00, 0x34 };
    static readonly DateTime SqlEpoch = new DateTime(1900, 1, 1);

    readonly TcpClient client;
    readonly NetworkStream stream;
    readonly SqliteConnection db;
    MemoryStream reply = new MemoryStream();

    public TdsSession(TcpClient client, string connectionString)
    {
        this.client = client;
        stream = client.GetStream();
        db = new SqliteConnection(connectionString);
    }

    public void Run()
    {
        try
        {
            db.Open();
            byte type;
            byte[] message;
            while ((message = ReadMessage(out type)) != null)
            {
                switch (type)
                {
                    case PreLogin: WritePreLoginReply(); break;
                    case Login7: WriteLoginReply(message); break;
                    case SqlBatch: RunBatch(message); break;
                    case Rpc: RunRpc(message); break;
                    // A cancel request is only acknowledged with a DONE that carries the attention
                    // flag; each request here runs to completion before the next message is read,
                    // so unlike SQL Server nothing running is cancelled.
                    case Attention: WriteDone(Done, DoneAttention, 0, 0); break;
                    // Other message types, such as the bulk load and transaction manager requests
                    // that SQL Server handles, get an error in this stub.
                    default: WriteError("TDS message type " + type + " is not supported"); WriteDone(Done, DoneError, 0, 0); break;
                }
                Send();
            }
        }
        catch (IOException) { } // the client went away
        catch (Exception e)
        {
            Console.Error.WriteLine(e);
        }
        finally
        {
            db.Dispose();
            client.Close();
        }
    }

    byte[] ReadMessage(out byte type)
    {
        var message = new MemoryStream();
        type = 0;
        byte[] header = new byte[8];
        while (true)
        {
            if (!ReadExactly(header)) return null;
            type = header[0];
            byte[] body = new byte[((header[2] << 8) | header[3]) - 8];
            if (!ReadExactly(body)) return null;
            message.Write(body, 0, body.Length);
            if ((header[1] & 0x01) != 0) return message.ToArray();
        }
    }

    bool ReadExactly(byte[] buffer)
    {
        for (int read = 0, n; read < buffer.Length; read += n)
        {
            n = stream.Read(buffer, read, buffer.Length - read);
            if (n == 0) return false;
        }
        return true;
    }

    void Send()
    {
        byte[] data = reply.ToArray();
        reply = new MemoryStream();
        byte packetId = 1;
        int offset = 0;
        do
        {
            int length = Math.Min(PacketSize - 8, data.Length - offset);
            bool last = offset + length == data.Length;
            byte[] header = { Reply, (byte)(last ? 1 : 0), (byte)((length + 8) >> 8), (byte)(length + 8), 0, 0x33, packetId++, 0 };
            stream.Write(header, 0, 8);
            stream.Write(data, offset, length);
            offset += length;
        } while (offset < data.Length);
    }

    // ---- pre-login and login ----

    void WritePreLoginReply()
    {
        // Options VERSION, ENCRYPTION (not supported), INSTOPT and MARS, then their data.
        byte[] options = {
            0x00, 0, 21, 0, 6,
            0x01, 0, 27, 0, 1,
            0x02, 0, 28, 0, 1,
            0x04, 0, 29, 0, 1,
            0xFF,
            16, 0, 0x03, 0xE8, 0, 0,
            0x02,
            0x00,
            0x00 };
        reply.Write(options, 0, options.Length);
    }

    void WriteLoginReply(byte[] login)
    {
        int databaseOffset = BitConverter.ToUInt16(login, 68), databaseLength = BitConverter.ToUInt16(login, 70);
        string database = Encoding.Unicode.GetString(login, databaseOffset, databaseLength * 2);
        // The login moves into whatever database the client names, without checking that it
        // exists, and always reports master as the old value; SQL Server rejects a login to a
        // database it cannot open.
        WriteEnvChange(1, BVarChar(database), BVarChar("master"));
        WriteEnvChange(7, Concat(new byte[] { 5 }, Collation), new byte[] { 0 });
        // The packet size is fixed at 4096, and the size the client asks for in its login is
        // ignored, whereas SQL Server uses the client's requested size.
        WriteEnvChange(4, BVarChar(PacketSize.ToString()), BVarChar(PacketSize.ToString()));
        byte[] ack = Concat(new byte[] { 1, 0x74, 0x00, 0x00, 0x04 }, BVarChar("SqlServerStandIn"), new byte[] { 16, 0, 0x03, 0xE8 });
        reply.WriteByte(0xAD);
        WriteUInt16(ack.Length);
        reply.Write(ack, 0, ack.Length);
        WriteDone(Done, 0, 0, 0);
    }

    void WriteEnvChange(byte type, byte[] newValue, byte[] oldValue)
    {
        reply.WriteByte(0xE3);
        WriteUInt16(1 + newValue.Length + oldValue.Length);
        reply.WriteByte(type);
        reply.Write(newValue, 0, newValue.Length);
        reply.Write(oldValue, 0, oldValue.Length);
    }

    // ---- requests ----

    void RunBatch(byte[] message)
    {
        int headers = BitConverter.ToInt32(message, 0);
        string sql = Encoding.Unicode.GetString(message, headers, message.Length - headers);
        bool failed = !RunStatements(sql, new List<SqliteParameter>(), Done);
        WriteDone(Done, failed ? DoneError : (ushort)0, 0, 0);
    }

    void RunRpc(byte[] message)
    {
        int position = BitConverter.ToInt32(message, 0);
        int nameLength = BitConverter.ToUInt16(message, position);
        position += 2;
        bool executeSql;
        if (nameLength == 0xFFFF)
        {
            executeSql = BitConverter.ToUInt16(message, position) == 10;
            position += 2;
        }
        else
        {
            executeSql = Encoding.Unicode.GetString(message, position, nameLength * 2).EndsWith("sp_executesql", StringComparison.OrdinalIgnoreCase);
            position += nameLength * 2;
        }
        position += 2;
        if (!executeSql)
        {
            // Any procedure other than sp_executesql is refused, where SQL Server would run it.
            WriteError("Only sp_executesql can be called");
            WriteDone(DoneProc, DoneError, 0, 0);
            return;
        }
        var values = new List<SqliteParameter>();
        bool failed = false;
        try
        {
            while (position < message.Length)
            {
                string name = Encoding.Unicode.GetString(message, position + 1, message[position] * 2);
                position += 1 + message[position] * 2 + 1;
                values.Add(new SqliteParameter(name, ReadValue(message, ref position)));
            }
        }
        catch (NotSupportedException e)
        {
            WriteError(e.Message);
            failed = true;
        }
        if (!failed) failed = !RunStatements((string)values[0].Value, values.GetRange(2, Math.Max(0, values.Count - 2)), DoneInProc);
        reply.WriteByte(0x79);
        // The return status is always 0, where SQL Server sends the procedure's own return value.
        reply.Write(BitConverter.GetBytes(0), 0, 4);
        WriteDone(DoneProc, failed ? DoneError : (ushort)0, 0, 0);
    }

    /// <summary>Reads one RPC parameter value: its TYPE_INFO, then the value itself.</summary>
    static object ReadValue(byte[] m, ref int p)
    {
        byte type = m[p++];
        switch (type)
        {
            case 0x26: // INTN
            case 0x68: // BITN
            case 0x6D: // FLTN
            case 0x6F: // DATETIMN
                {
                    p++;
                    int length = m[p++];
                    int at = p;
                    p += length;
                    if (length == 0) return DBNull.Value;
                    if (type == 0x6D) return length == 4 ? BitConverter.ToSingle(m, at) : BitConverter.ToDouble(m, at);
                    if (type == 0x6F)
                        return SqlEpoch.AddDays(BitConverter.ToInt32(m, at)).AddMilliseconds(BitConverter.ToUInt32(m, at + 4) * 10.0 / 3)
                            .ToString("yyyy-MM-dd HH:mm:ss.fff", CultureInfo.InvariantCulture);
                    if (length == 1) return (long)m[at];
                    if (length == 2) return (long)BitConverter.ToInt16(m, at);
                    return length == 4 ? BitConverter.ToInt32(m, at) : BitConverter.ToInt64(m, at);
                }
            case 0xE7: // NVARCHAR
            case 0xEF: // NCHAR
                {
                    int maxLength = BitConverter.ToUInt16(m, p);
                    p += 2 + Collation.Length;
                    if (maxLength != 0xFFFF)
                    {
                        int length = BitConverter.ToUInt16(m, p);
                        p += 2;
                        if (length == 0xFFFF) return DBNull.Value;
                        p += length;
                        return Encoding.Unicode.GetString(m, p - length, length);
                    }
                    // nvarchar(max) comes as PLP: a total length, then chunks until one of length 0.
                    ulong total = BitConverter.ToUInt64(m, p);
                    p += 8;
                    if (total == ulong.MaxValue) return DBNull.Value;
                    var text = new MemoryStream();
                    for (int chunk; (chunk = BitConverter.ToInt32(m, p)) != 0; p += chunk)
                    {
                        p += 4;
                        text.Write(m, p, chunk);
                    }
                    p += 4;
                    return Encoding.Unicode.GetString(text.ToArray());
                }
            default:
                throw new NotSupportedException("Parameter type 0x" + type.ToString("X2") + " is not supported");
        }
    }

    /// <summary>
    /// Runs each statement of the text on SQLite and writes its rows and count, ending each with a
    /// DONE (batch) or DONEINPROC (RPC) token. Returns false after writing the error of a failed one.
    /// </summary>
    bool RunStatements(string sql, List<SqliteParameter> parameters, byte doneToken)
    {
        try
        {
            foreach (string statement in TSqlToSqlite.Statements(sql))
            {
                using (var command = db.CreateCommand())
                {
                    command.CommandText = statement;
                    foreach (SqliteParameter parameter in parameters) command.Parameters.Add(new SqliteParameter(parameter.ParameterName, parameter.Value));
                    using (SqliteDataReader reader = command.ExecuteReader())
                    {
                        if (reader.FieldCount > 0)
                        {
                            int rows = WriteRows(reader);
                            WriteDone(doneToken, DoneMore | DoneCount, SelectCommand, rows);
                        }
                        else if (reader.RecordsAffected >= 0)
                            WriteDone(doneToken, DoneMore | DoneCount, 0, reader.RecordsAffected);
                    }
                }
            }
            return true;
        }
        catch (Exception e) when (e is SqliteException || e is FormatException || e is NotSupportedException)
        {
            WriteError(e.Message);
            return false;
        }
    }

    // ---- result sets ----

    enum Column { Int, BigInt, Float, DateTime, NVarChar }

    int WriteRows(SqliteDataReader reader)
    {
        int count = reader.FieldCount;
        var declared = new string[count];
        var rows = new List<object[]>();
        while (reader.Read())
        {
            var row = new object[count];
            reader.GetValues(row);
            if (rows.Count == 0)
                for (int i = 0; i < count; i++) declared[i] = reader.GetDataTypeName(i).ToLowerInvariant();
            rows.Add(row);
        }
        var columns = new Column[count];
        for (int i = 0; i < count; i++) columns[i] = ColumnType(declared[i] ?? "", rows, i);

        reply.WriteByte(0x81);
        WriteUInt16(count);
        for (int i = 0; i < count; i++)
        {
            reply.Write(new byte[] { 0, 0, 0, 0, 0x01, 0x00 }, 0, 6); // user type, flags: nullable
            switch (columns[i])
            {
                case Column.Int: reply.Write(new byte[] { 0x26, 4 }, 0, 2); break;
                case Column.BigInt: reply.Write(new byte[] { 0x26, 8 }, 0, 2); break;
                case Column.Float: reply.Write(new byte[] { 0x6D, 8 }, 0, 2); break;
                case Column.DateTime: reply.Write(new byte[] { 0x6F, 8 }, 0, 2); break;
                default:
                    // Every column that is not taken as a number or a date is described as
                    // nvarchar(4000), whatever its declared type or length, where SQL Server
                    // reports the column's real type.
                    reply.Write(new byte[] { 0xE7, 0x40, 0x1F }, 0, 3); // nvarchar(4000)
                    reply.Write(Collation, 0, Collation.Length);
                    break;
            }
            byte[] name = BVarChar(reader.GetName(i));
            reply.Write(name, 0, name.Length);
        }
        foreach (object[] row in rows)
        {
            reply.WriteByte(0xD1);
            for (int i = 0; i < count; i++) WriteValue(columns[i], row[i]);
        }
        return rows.Count;
    }

    static Column ColumnType(string declared, List<object[]> rows, int i)
    {
        // Column types are guessed from SQLite's declared type name, and an int column widens to
        // bigint only when a returned value does not fit in 32 bits, so the same query can
        // describe a column differently from one result to the next; in SQL Server column types do
        // not depend on the data.
        if (declared.Contains("date") || declared.Contains("time")) return Column.DateTime;
        if (declared.Contains("int")) return rows.Exists(r => r[i] is long value && value != (int)value) ? Column.BigInt : Column.Int;
        if (declared.Contains("real") || declared.Contains("floa") || declared.Contains("doub")) return Column.Float;
        return Column.NVarChar;
    }

    void WriteValue(Column column, object value)
    {
        bool isNull = value is DBNull;
        switch (column)
        {
            case Column.Int:
            case Column.BigInt:
                int size = column == Column.Int ? 4 : 8;
                reply.WriteByte((byte)(isNull ? 0 : size));
                if (!isNull) reply.Write(BitConverter.GetBytes(Convert.ToInt64(value, CultureInfo.InvariantCulture)), 0, size);
                break;
            case Column.Float:
                reply.WriteByte((byte)(isNull ? 0 : 8));
                if (!isNull) reply.Write(BitConverter.GetBytes(Convert.ToDouble(value, CultureInfo.InvariantCulture)), 0, 8);
                break;
            case Column.DateTime:
                reply.WriteByte((byte)(isNull ? 0 : 8));
                if (isNull) break;
                DateTime time = DateTime.Parse(Convert.ToString(value, CultureInfo.InvariantCulture), CultureInfo.InvariantCulture);
                int days = (time.Date - SqlEpoch).Days;
                uint ticks = (uint)Math.Round(time.TimeOfDay.TotalMilliseconds * 0.3);
                if (ticks == 300u * 86400) { days++; ticks = 0; }
                reply.Write(BitConverter.GetBytes(days), 0, 4);
                reply.Write(BitConverter.GetBytes(ticks), 0, 4);
                break;
            default:
                if (isNull) { WriteUInt16(0xFFFF); break; }
                byte[] text = Encoding.Unicode.GetBytes(Convert.ToString(value, CultureInfo.InvariantCulture));
                WriteUInt16(text.Length);
                reply.Write(text, 0, text.Length);
                break;
        }
    }

    // ---- tokens ----

    void WriteDone(byte token, ushort status, ushort command, long count)
    {
        reply.WriteByte(token);
        WriteUInt16(status);
        WriteUInt16(command);
        reply.Write(BitConverter.GetBytes(count), 0, 8);
    }

    void WriteError(string text)
    {
        byte[] body = Concat(BitConverter.GetBytes(50000), new byte[] { 1, 16 },
            BitConverter.GetBytes((ushort)text.Length), Encoding.Unicode.GetBytes(text),
            BVarChar("SqlServerStandIn"), BVarChar(""), BitConverter.GetBytes(1));
        reply.WriteByte(0xAA);
        WriteUInt16(body.Length);
        reply.Write(body, 0, body.Length);
    }

    void WriteUInt16(int value)
    {
        reply.WriteByte((byte)value);
        reply.WriteByte((byte)(value >> 8));
    }

    static byte[] BVarChar(string text) => Concat(new[] { (byte)text.Length }, Encoding.Unicode.GetBytes(text));

    static byte[] Concat(params byte[][] parts)
    {
        var all = new MemoryStream();
        foreach (byte[] part in parts) all.Write(part, 0, part.Length);
        return all.ToArray();
    }
}
