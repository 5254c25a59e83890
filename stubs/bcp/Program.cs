// A stand-in for SQL Server's bcp tool, for this machine. It does what the program asks of bcp:
//   bcp <table> out|in "<file>" -c -S <host> -U <login> -P <password>
// against the server named by -S (System.Data.SqlClient). out writes every row as tab-separated
// character data, one row a line, in Shift_JIS; in inserts each line of such a file.
// A NULL is written as an empty field; an empty field is read back as an empty string.
using System;
using System.Collections.Generic;
using System.Data.SqlClient;
using System.IO;
using System.Linq;
using System.Text;

static class Program
{
    static int Main(string[] args)
    {
        if (args.Length < 3 || (args[1] != "out" && args[1] != "in"))
        {
            Console.Error.WriteLine("usage: bcp <table> out|in <file> -c -S <host> -U <login> -P <password>");
            return 1;
        }
        string table = args[0], file = args[2], host = "localhost", user = "", password = "";
        for (int i = 3; i + 1 < args.Length; i++)
        {
            if (args[i] == "-S") host = args[++i];
            else if (args[i] == "-U") user = args[++i];
            else if (args[i] == "-P") password = args[++i];
        }
        var sjis = Encoding.GetEncoding(932);
        try
        {
            using (var cn = new SqlConnection("Data Source=" + host + ";Initial Catalog=docsearchsqldb;User ID=" + user + ";Password=" + password))
            {
                cn.Open();
                int rows = 0;
                if (args[1] == "out")
                {
                    using (var r = new SqlCommand("SELECT * FROM " + table, cn).ExecuteReader())
                    using (var w = new StreamWriter(file, false, sjis))
                    {
                        var fields = new object[r.FieldCount];
                        while (r.Read())
                        {
                            r.GetValues(fields);
                            w.Write(string.Join("\t", fields.Select(f => f is DBNull ? "" : f.ToString())) + "\r\n");
                            rows++;
                        }
                    }
                }
                else
                {
                    var columns = new List<string>();
                    using (var r = new SqlCommand("SELECT * FROM " + table + " WHERE 1=0", cn).ExecuteReader())
                        for (int i = 0; i < r.FieldCount; i++) columns.Add(r.GetName(i));
                    var insert = new SqlCommand("INSERT INTO " + table + " (" + string.Join(",", columns.Select(c => "[" + c + "]")) +
                                                ") VALUES (" + string.Join(",", columns.Select((c, i) => "@p" + i)) + ")", cn);
                    foreach (string line in File.ReadAllLines(file, sjis))
                    {
                        if (line == "") continue;
                        string[] fields = line.Split('\t');
                        insert.Parameters.Clear();
                        for (int i = 0; i < columns.Count; i++) insert.Parameters.AddWithValue("@p" + i, i < fields.Length ? fields[i] : "");
                        rows += insert.ExecuteNonQuery();
                    }
                }
                Console.WriteLine(rows + " rows copied.");
            }
            return 0;
        }
        catch (Exception e)
        {
            Console.Error.WriteLine("bcp: " + e.Message);
            return 1;
        }
    }
}
