// Stand-in for Microsoft.ApplicationBlocks.Data.SqlHelper, the SQL Server data access block,
// which no registry serves and whose server can't be had here. It runs the program's SQL for
// real on SQLite (Mono.Data.Sqlite) on the file that the connection string's Data Source names,
// a relative path standing beside the program. The SQL stays as the program wrote it (T-SQL);
// the T-SQL forms it uses are turned into SQLite's before running.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Text.RegularExpressions;
using Mono.Data.Sqlite;

namespace Microsoft.ApplicationBlocks.Data
{
    public sealed class SqlHelper
    {
        private static readonly Hashtable paramCache = Hashtable.Synchronized(new Hashtable());

        private SqlHelper() { }

        /// <summary>
        /// commandType is ignored in every method, and commandText always runs as SQL text. The
        /// data access block instead calls a stored procedure for CommandType.StoredProcedure.
        /// </summary>
        public static int ExecuteNonQuery(string connectionString, CommandType commandType, string commandText)
        {
            return ExecuteNonQuery(connectionString, commandType, commandText, null);
        }

        public static int ExecuteNonQuery(string connectionString, CommandType commandType, string commandText, params SqlParameter[] commandParameters)
        {
            return Run(connectionString, commandText, (cn, sql) =>
            {
                // SQL Server runs the IF ... ELSE as one batch. Here the form IF (SELECT ...) > n
                // UPDATE ... ELSE INSERT ... is split into separate statements. The SELECT runs
                // first, and a count of 1 against n = 0 runs the UPDATE, while 0 runs the INSERT.
                Match m = Regex.Match(sql, @"^\s*IF\s*\((SELECT\b.*?)\)\s*>\s*(\d+)\s+(UPDATE\b.*?)\s+ELSE\s+(INSERT\b.*)$",
                    RegexOptions.IgnoreCase | RegexOptions.Singleline);
                if (m.Success)
                {
                    long count = Convert.ToInt64(Command(cn, m.Groups[1].Value, commandParameters).ExecuteScalar());
                    sql = count > long.Parse(m.Groups[2].Value) ? m.Groups[3].Value : m.Groups[4].Value;
                }
                return Command(cn, sql, commandParameters).ExecuteNonQuery();
            });
        }

        public static object ExecuteScalar(string connectionString, CommandType commandType, string commandText)
        {
            return ExecuteScalar(connectionString, commandType, commandText, null);
        }

        public static object ExecuteScalar(string connectionString, CommandType commandType, string commandText, params SqlParameter[] commandParameters)
        {
            return Run(connectionString, commandText, (cn, sql) =>
            {
                Match m = Regex.Match(sql, @"^(.*?)\s*SELECT\s+@@Identity\s*;?\s*$", RegexOptions.IgnoreCase | RegexOptions.Singleline);
                if (!m.Success)
                    return Command(cn, sql, commandParameters).ExecuteScalar();
                Command(cn, m.Groups[1].Value, commandParameters).ExecuteNonQuery();
                // SQL Server hands @@Identity back as numeric.
                return Convert.ToDecimal(Command(cn, "SELECT last_insert_rowid()", null).ExecuteScalar());
            });
        }

        public static DataSet ExecuteDataset(string connectionString, CommandType commandType, string commandText)
        {
            return ExecuteDataset(connectionString, commandType, commandText, null);
        }

        public static DataSet ExecuteDataset(string connectionString, CommandType commandType, string commandText, params SqlParameter[] commandParameters)
        {
            return Run(connectionString, commandText, (cn, sql) =>
            {
                DataSet ds = new DataSet();
                using (SqliteDataReader reader = Command(cn, sql, commandParameters).ExecuteReader())
                    ds.Tables.Add(Load(reader));
                return ds;
            });
        }

        public static void CacheParameterSet(string connectionString, string commandText, params SqlParameter[] commandParameters)
        {
            // The cache is only written, and nothing in this class reads it back, so caching
            // changes no later command.
            paramCache[connectionString + ":" + commandText] = commandParameters;
        }

        private static T Run<T>(string connectionString, string commandText, Func<SqliteConnection, string, T> action)
        {
            using (SqliteConnection cn = new SqliteConnection(SqliteConnectionString(connectionString)))
            {
                cn.Open();
                return action(cn, Translate(commandText));
            }
        }

        private static string SqliteConnectionString(string connectionString)
        {
            var builder = new System.Data.Common.DbConnectionStringBuilder();
            builder.ConnectionString = connectionString;
            object source;
            if (!builder.TryGetValue("Data Source", out source))
                throw new ArgumentException("The connection string names no Data Source: " + connectionString);
            string path = Convert.ToString(source);
            if (!Path.IsPathRooted(path))
                path = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, path);
            return "Data Source=" + path + ";Version=3";
        }

        /// <summary>The T-SQL forms the program uses, in SQLite's words.</summary>
        internal static string Translate(string sql)
        {
            sql = Regex.Replace(sql, @"(?<![\w'])N'", "'");
            sql = Regex.Replace(sql, @"\bGETDATE\(\)", "strftime('%Y-%m-%d %H:%M:%f','now','localtime')", RegexOptions.IgnoreCase);
            sql = Regex.Replace(sql, @"\bISNULL\(", "IFNULL(", RegexOptions.IgnoreCase);
            sql = Regex.Replace(sql, @"\bMONTH\(([^()]*)\)", "CAST(strftime('%m', $1) AS INTEGER)", RegexOptions.IgnoreCase);
            sql = Regex.Replace(sql, @"\+\s*('(?:[^']|'')*')\s*\+", "|| $1 ||");
            sql = Regex.Replace(sql, @"=\s*'(True|False)'", m => m.Groups[1].Value.Equals("True", StringComparison.OrdinalIgnoreCase) ? "= 1" : "= 0", RegexOptions.IgnoreCase);
            sql = Regex.Replace(sql, @"^(\s*DELETE)\s+(\w+)\s+FROM\s+\2\b", "$1 FROM $2", RegexOptions.IgnoreCase);
            sql = Regex.Replace(sql, @"^(\s*DELETE)\s+(?!FROM\b)(\w+)\s+WHERE\b", "$1 FROM $2 WHERE", RegexOptions.IgnoreCase);
            Match top = Regex.Match(sql, @"\bSELECT\s+TOP\s+(\d+)\s+", RegexOptions.IgnoreCase);
            if (top.Success)
                sql = sql.Remove(top.Index, top.Length).Insert(top.Index, "SELECT ").TrimEnd() + " LIMIT " + top.Groups[1].Value;
            return sql;
        }

        private static SqliteCommand Command(SqliteConnection cn, string sql, SqlParameter[] commandParameters)
        {
            SqliteCommand cmd = cn.CreateCommand();
            if (commandParameters != null)
            {
                foreach (SqlParameter p in commandParameters.Where(p => p != null))
                {
                    string name = "@" + p.ParameterName.TrimStart('@');
                    // SQL Server matches parameter names whatever their case.
                    string pattern = Regex.Escape(name) + @"\b";
                    if (!Regex.IsMatch(sql, pattern, RegexOptions.IgnoreCase))
                        continue;
                    sql = Regex.Replace(sql, pattern, name, RegexOptions.IgnoreCase);
                    if (cmd.Parameters.Contains(name))
                        continue;
                    cmd.Parameters.Add(new SqliteParameter(name, SqliteValue(p.Value)));
                }
            }
            cmd.CommandText = sql;
            return cmd;
        }

        private static object SqliteValue(object value)
        {
            if (value == null || value is DBNull)
                return DBNull.Value;
            if (value is DateTime)
                return ((DateTime)value).ToString("yyyy-MM-dd HH:mm:ss.FFFFFFF", CultureInfo.InvariantCulture);
            if (value is bool)
                return (bool)value ? 1L : 0L;
            // Decimals are stored as double, so they keep only double precision, where SQL Server
            // stores decimal values exactly.
            if (value is decimal)
                return Convert.ToDouble(value);
            return value;
        }

        /// <summary>
        /// Reads the rows as SQL Server would hand them over: a later column whose name is taken is
        /// called Name1, Name2 ...; integers come back as Int32, and a computed column that holds
        /// fractions (a sum of money) as Decimal, whatever type its first row suggested.
        /// </summary>
        private static DataTable Load(SqliteDataReader reader)
        {
            DataTable dt = new DataTable("Table");
            List<object[]> rows = new List<object[]>();
            while (reader.Read())
            {
                object[] values = new object[reader.FieldCount];
                reader.GetValues(values);
                rows.Add(values);
            }
            for (int i = 0; i < reader.FieldCount; i++)
            {
                string name = reader.GetName(i);
                for (int n = 1; dt.Columns.Contains(name); n++)
                    name = reader.GetName(i) + n;
                List<object> values = rows.Select(r => r[i]).Where(v => !(v is DBNull)).ToList();
                Type type = reader.GetFieldType(i);
                if (values.Any(v => v is double) && string.IsNullOrEmpty(reader.GetDataTypeName(i)))
                    type = typeof(decimal);
                else if (type == typeof(long) && values.All(v => v is long && (long)v >= int.MinValue && (long)v <= int.MaxValue))
                    type = typeof(int);
                dt.Columns.Add(name, type);
            }
            foreach (object[] values in rows)
                dt.Rows.Add(values);
            dt.AcceptChanges();
            return dt;
        }
    }
}
