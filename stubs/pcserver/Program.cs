// Stand-in for the PC program that the PDA sends and receives through (a server that can't be had
// here). It keeps its own SQLite database and answers the PDA's requests from its tables:
//   request = LoginID TAB UserCode TAB Code TAB Count CR, then the body; one request a connection,
//   sent as UTF-8 and ended by the PDA shutting its sending side; the answer is "s" + data or
//   "e" + message (680 and 690 answer bare).
// Usage: mono PcServer.exe --db FILE [--port N] [--user CODE] [--version V] [--load FILE.sql]...
//   --port 0 (the default) takes a free port; the port is printed on the first line.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Net;
using System.Net.Sockets;
using System.Text;
using Mono.Data.Sqlite;

/// <summary>
/// Serves one request per loopback connection, one connection at a time, from a SQLite database
/// that Main opens into the shared static db and fills from the embedded pc.sql script and then
/// from each --load file. Main reads the whole request until the client shuts its sending side,
/// hands it to Answer, and writes back the result, turning any exception into "e" plus its message.
/// Answer splits the header before the first CR on tabs and takes field 2 as the request code and
/// field 3 as the count. With an empty body, a code listed in Bulk gets its rows as tab-separated
/// fields, each row ended by CRLF. With a body, 002 runs the SQL in the body's first CR-separated
/// part, using the remaining parts as parameters. 003 turns tab-separated lines into buy or sale
/// rows, 004 turns them into an order header with its detail rows, each inside a transaction, and
/// 700 records a scanned barcode.
/// </summary>
class PcServer
{
    // The bulk transfers: code, then the table and its fields in the order the PDA reads them.
    static readonly Dictionary<string, string> Bulk = new Dictionary<string, string>
    {
        { "001", "SELECT code, ocode, userid, passwd, name, hpno FROM local_user" },
        { "002", "SELECT code, ocode, compname, ceoname, compsn, telno1, fax, zipcode, addr1, addr2, status, item, part, curn_baln_buy, curn_baln_sale, multypriceno, taxmode, sale_dc, hidden FROM customer" },
        { "003", "SELECT code, name FROM storehouse" },
        { "004", "SELECT code, bcode, name, norm, unit, baseprice, buyprice, saleprice, taxmode, code2, ccode, bcode2, bcode3, packqnt, classcode, hidden, loadplace FROM product_m" },
        { "005", "SELECT pcode, ccode, price, sdate, part FROM product_d" },
        { "006", "SELECT scode, pcode, qnt FROM invn_real" },
        { "011", "SELECT optname, optvalue FROM options_pc" },
        { "033", "SELECT code, name, fee, setday, hidden FROM crcard" },
        { "036", "SELECT code, ocode, bkname, number, name, limitamt, hidden, bigo FROM bankbook" },
        { "055", "SELECT ocode, part, pcode, pseq, price, pricetype FROM multy_price" },
        { "066", "SELECT ccode, pcode, btype FROM custprodmatch" },
        { "068", "SELECT code, name, plevel, fullpath FROM pclass" },
        { "069", "SELECT ccode, clscode, dcrate, dctype, bigo FROM pclsdc" },
    };

    static SqliteConnection db;
    static string loggedInUser = "";
    static string version = "";

    static int Main(string[] args)
    {
        string dbFile = null;
        int port = 0;
        var loads = new List<string>();
        for (int i = 0; i + 1 < args.Length; i += 2)
        {
            switch (args[i])
            {
                case "--db": dbFile = args[i + 1]; break;
                case "--port": port = int.Parse(args[i + 1]); break;
                case "--user": loggedInUser = args[i + 1]; break;
                case "--version": version = args[i + 1]; break;
                case "--load": loads.Add(args[i + 1]); break;
                default: Console.Error.WriteLine("unknown option " + args[i]); return 2;
            }
        }
        if (dbFile == null)
        {
            Console.Error.WriteLine("usage: PcServer.exe --db FILE [--port N] [--user CODE] [--version V] [--load FILE.sql]...");
            return 2;
        }

        db = new SqliteConnection("Data Source=" + dbFile);
        db.Open();
        using (var schema = new StreamReader(typeof(PcServer).Assembly.GetManifestResourceStream("pc.sql")))
            Execute(schema.ReadToEnd());
        foreach (string file in loads)
            Execute(File.ReadAllText(file, Encoding.UTF8));

        var listener = new TcpListener(IPAddress.Loopback, port);
        listener.Start();
        Console.WriteLine(((IPEndPoint)listener.LocalEndpoint).Port);
        Console.Out.Flush();
        while (true)
        {
            using (TcpClient client = listener.AcceptTcpClient())
            {
                NetworkStream stream = client.GetStream();
                string request = new StreamReader(stream, Encoding.UTF8).ReadToEnd();
                string answer;
                try { answer = Answer(request); }
                catch (Exception ex) { answer = "e" + ex.Message; }
                byte[] bytes = Encoding.UTF8.GetBytes(answer);
                stream.Write(bytes, 0, bytes.Length);
            }
        }
    }

    static void Execute(string script)
    {
        if (script.Trim() == "") return;
        using (var command = new SqliteCommand(script, db))
            command.ExecuteNonQuery();
    }

    static string Answer(string request)
    {
        int headerEnd = request.IndexOf('\r');
        string[] header = (headerEnd < 0 ? request : request.Substring(0, headerEnd)).Split('\t');
        string body = headerEnd < 0 ? "" : request.Substring(headerEnd + 1);
        if (header.Length < 4) return "e요청 형식이 맞지 않습니다.";
        string code = header[2], count = header[3];

        if (code == "680") return loggedInUser;
        if (code == "690") return version;
        if (code == "009") return "s";
        if (body == "")
        {
            string sql;
            if (!Bulk.TryGetValue(code, out sql)) return "e알 수 없는 요청입니다: " + code;
            List<string[]> rows = Rows(sql, new string[0]);
            if (rows.Count == 0) return "e자료가 없습니다.";
            return "s" + string.Concat(rows.Select(r => string.Join("\t", r) + "\r\n"));
        }
        switch (code)
        {
            case "002":
                string[] parts = body.Split('\r');
                if (parts[0].TrimStart().StartsWith("SELECT", StringComparison.OrdinalIgnoreCase))
                    return "s" + string.Join("\r", Rows(parts[0], parts.Skip(1).ToArray()).Select(r => string.Join("\t", r)));
                Run(parts[0], parts.Skip(1).ToArray());
                return "s";
            case "003":
                if (count != "1" && count != "2") return "e매입/매출 구분이 맞지 않습니다.";
                StoreDeals(count == "1" ? "buy" : "sale", body);
                return "s";
            case "004":
                StoreOrder(body);
                return "s";
            case "700":
                Run("INSERT INTO barcode (barcode, scantime) VALUES (?, ?)", new[] { body, DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss") });
                return "s";
        }
        return "e알 수 없는 요청입니다: " + code;
    }

    static SqliteCommand Command(string sql, string[] values)
    {
        var command = new SqliteCommand(sql, db);
        foreach (string value in values)
            command.Parameters.Add(new SqliteParameter { Value = value });
        return command;
    }

    static void Run(string sql, string[] values)
    {
        using (SqliteCommand command = Command(sql, values))
            command.ExecuteNonQuery();
    }

    static List<string[]> Rows(string sql, string[] values)
    {
        var rows = new List<string[]>();
        using (SqliteCommand command = Command(sql, values))
        using (SqliteDataReader reader = command.ExecuteReader())
        {
            while (reader.Read())
            {
                var row = new string[reader.FieldCount];
                for (int i = 0; i < row.Length; i++)
                    row[i] = reader.IsDBNull(i) ? "" : Convert.ToString(reader.GetValue(i), CultureInfo.InvariantCulture);
                rows.Add(row);
            }
        }
        return rows;
    }

    // A line: customer name, product name, spec, quantity, price, storehouse or date, date,
    // customer code, product code; lines are separated by CR.
    static IEnumerable<string[]> Lines(string body)
    {
        return body.Split('\r').Where(l => l != "").Select(l => l.Split('\t')).Where(f => f.Length >= 9);
    }

    static string Amount(string[] line)
    {
        return (ParseNumber(line[3]) * ParseNumber(line[4])).ToString(CultureInfo.InvariantCulture);
    }

    static double TaxMode(string table, string code)
    {
        List<string[]> rows = Rows("SELECT taxmode FROM " + table + " WHERE code = ?", new[] { code });
        return rows.Count == 0 ? 0 : ParseNumber(rows[0][0]);
    }

    static string Number(double value)
    {
        return value.ToString(CultureInfo.InvariantCulture);
    }

    static double ParseNumber(string text)
    {
        double value;
        double.TryParse(text.Replace(",", ""), NumberStyles.Float, CultureInfo.InvariantCulture, out value);
        return value;
    }

    static void StoreDeals(string table, string body)
    {
        string today = DateTime.Now.ToString("yyyy-MM-dd");
        using (SqliteTransaction transaction = db.BeginTransaction())
        {
            foreach (string[] line in Lines(body))
            {
                double total = ParseNumber(line[3]) * ParseNumber(line[4]), tax = 0;
                // The PDA's GetCalcVat rule: a product of taxmode 0 has no tax; else the partner's
                // taxmode: 1 the 10 % inside quantity x price, 2 on top; rounded to whole won.
                double taxmode = TaxMode("product_m", line[8]) == 0 ? 0 : TaxMode("customer", line[7]);
                if (taxmode == 1) tax = Math.Round(total / 11);
                else if (taxmode == 2) { tax = Math.Round(total / 10); total += tax; }
                Run("INSERT INTO " + table + " (scode, ccode, pcode, pname, pnorm, qnt, price, amount, tax, total, dealdate) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)",
                    new[] { line[5], line[7], line[8], line[1], line[2], line[3], line[4], Number(total - tax), Number(tax), Number(total), today });
            }
            transaction.Commit();
        }
    }

    static void StoreOrder(string body)
    {
        List<string[]> lines = Lines(body).ToList();
        if (lines.Count == 0) throw new InvalidDataException("주문 내역이 없습니다.");
        using (SqliteTransaction transaction = db.BeginTransaction())
        {
            Run("INSERT INTO ordbook_m (ccode, orddate, deldate) VALUES (?, ?, ?)", new[] { lines[0][7], lines[0][5], lines[0][6] });
            string ordno = Rows("SELECT last_insert_rowid()", new string[0])[0][0];
            foreach (string[] line in lines)
                Run("INSERT INTO ordbook_d (ordno, pcode, pname, pnorm, qnt, price, amount) VALUES (?, ?, ?, ?, ?, ?, ?)",
                    new[] { ordno, line[8], line[1], line[2], line[3], line[4], Amount(line) });
            transaction.Commit();
        }
    }
}
