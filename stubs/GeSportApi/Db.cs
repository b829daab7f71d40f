// Stand-in for the GeSport database: one SQLite file (Mono.Data.Sqlite) rebuilt from seed.sql at each start,
// queried with parameterised SQL; one connection, one statement at a time.
using System;
using System.Collections.Generic;
using System.IO;
using Mono.Data.Sqlite;

namespace GeSportApi
{
    static class Db
    {
        static SqliteConnection cn;
        static readonly object gate = new object();

        public static void Create(string file, string seedFile)
        {
            if (File.Exists(file)) File.Delete(file);
            cn = new SqliteConnection("Data Source=" + file + ";Version=3");
            cn.Open();
            Execute(File.ReadAllText(seedFile));
        }

        // args: name, value, name, value...
        static SqliteCommand Command(string sql, object[] args)
        {
            var cmd = cn.CreateCommand();
            cmd.CommandText = sql;
            for (int i = 0; i < args.Length; i += 2)
                cmd.Parameters.AddWithValue((string)args[i], args[i + 1] ?? DBNull.Value);
            return cmd;
        }

        public static int Execute(string sql, params object[] args)
        {
            lock (gate)
                using (var cmd = Command(sql, args))
                    return cmd.ExecuteNonQuery();
        }

        public static object Scalar(string sql, params object[] args)
        {
            lock (gate)
                using (var cmd = Command(sql, args))
                    return cmd.ExecuteScalar();
        }

        public static List<object[]> Rows(string sql, params object[] args)
        {
            var rows = new List<object[]>();
            lock (gate)
                using (var cmd = Command(sql, args))
                using (var r = cmd.ExecuteReader())
                    while (r.Read())
                    {
                        var row = new object[r.FieldCount];
                        r.GetValues(row);
                        rows.Add(row);
                    }
            return rows;
        }

        public static string Today { get { return DateTime.Now.ToString("yyyy-MM-dd"); } }
        public static string Now { get { return DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss.fff"); } }
    }
}
