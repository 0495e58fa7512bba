// Stands in for SQL Server Compact's SqlCeCommand: runs the SQL through Mono.Data.Sqlite, after turning
// SQL Server Compact's string '+' into SQLite's '||'.
namespace System.Data.SqlServerCe
{
    using System.Collections.Generic;
    using System.Data.Common;
    using System.Text;
    using Mono.Data.Sqlite;

    public sealed class SqlCeCommand : DbCommand
    {
        private readonly SqlCeParameterCollection parameters = new SqlCeParameterCollection();

        public SqlCeCommand()
        {
            CommandType = CommandType.Text;
            UpdatedRowSource = UpdateRowSource.Both;
        }

        public SqlCeCommand(string commandText, SqlCeConnection connection) : this()
        {
            CommandText = commandText;
            Connection = connection;
        }

        public SqlCeCommand(string commandText, SqlCeConnection connection, SqlCeTransaction transaction) : this(commandText, connection)
        {
            Transaction = transaction;
        }

        public override string CommandText { get; set; }

        public override int CommandTimeout { get; set; }

        public override CommandType CommandType { get; set; }

        public override UpdateRowSource UpdatedRowSource { get; set; }

        public override bool DesignTimeVisible { get; set; }

        public new SqlCeConnection Connection { get; set; }

        public new SqlCeTransaction Transaction { get; set; }

        public new SqlCeParameterCollection Parameters { get { return parameters; } }

        protected override DbConnection DbConnection
        {
            get { return Connection; }
            set { Connection = (SqlCeConnection)value; }
        }

        protected override DbTransaction DbTransaction
        {
            get { return Transaction; }
            set { Transaction = (SqlCeTransaction)value; }
        }

        protected override DbParameterCollection DbParameterCollection { get { return parameters; } }

        public override int ExecuteNonQuery()
        {
            using (SqliteCommand command = ToSqlite())
                return command.ExecuteNonQuery();
        }

        public override object ExecuteScalar()
        {
            using (SqliteCommand command = ToSqlite())
                return command.ExecuteScalar();
        }

        protected override DbDataReader ExecuteDbDataReader(CommandBehavior behavior)
        {
            return ToSqlite().ExecuteReader(behavior);
        }

        public override void Cancel()
        {
        }

        /// <summary>
        /// Does nothing in this stub, where SQL Server Compact's Prepare prepares the command on
        /// the data source before it runs.
        /// </summary>
        public override void Prepare()
        {
        }

        /// <summary>
        /// Throws in this stub, where SQL Server Compact's command returns a new SqlCeParameter, so
        /// CreateParameter cannot be used here.
        /// </summary>
        protected override DbParameter CreateDbParameter()
        {
            throw new NotSupportedException();
        }

        private SqliteCommand ToSqlite()
        {
            // SQL Server Compact's command also runs CommandType.TableDirect; this stub runs only
            // Text and throws for any other type.
            if (CommandType != CommandType.Text)
                throw new NotSupportedException("Only CommandType.Text is supported.");
            SqliteCommand command = new SqliteCommand(ToSqliteSql(CommandText), Connection == null ? null : Connection.Inner);
            if (Transaction != null)
                command.Transaction = Transaction.Inner;
            // Only each parameter's name and value reach SQLite: the SqlDbType, size, precision,
            // scale and direction set on it are dropped. SQL Server Compact's command binds by the
            // parameter's type.
            foreach (SqlCeParameter p in parameters)
                command.Parameters.Add(new SqliteParameter(p.ParameterName, p.Value));
            return command;
        }

        // SQL Server Compact joins text with '+'; SQLite joins with '||' and adds numbers with '+'.
        // A chain of operands joined by '+' (a literal, a name, a number, a call or a parenthesized
        // group each) is text when one of its operands is a string literal: then every '+' in it
        // becomes '||'. Anything else (a comma, an operator, two operands in a row as in "x AS y")
        // ends the chain.
        internal static string ToSqliteSql(string sql)
        {
            if (sql == null)
                return null;
            List<string> tokens = Tokenize(sql);
            JoinText(tokens, 0, tokens.Count);
            return string.Concat(tokens.ToArray());
        }

        private static List<string> Tokenize(string sql)
        {
            List<string> tokens = new List<string>();
            int i = 0;
            while (i < sql.Length)
            {
                char c = sql[i];
                int start = i;
                if (char.IsWhiteSpace(c))
                {
                    while (i < sql.Length && char.IsWhiteSpace(sql[i])) i++;
                }
                else if (c == '\'' || c == '"' || c == '[')
                {
                    char close = c == '[' ? ']' : c;
                    i++;
                    while (i < sql.Length)
                    {
                        if (sql[i] == close)
                        {
                            if (close != ']' && i + 1 < sql.Length && sql[i + 1] == close) { i += 2; continue; }
                            i++;
                            break;
                        }
                        i++;
                    }
                }
                else if (IsWordChar(c))
                {
                    while (i < sql.Length && IsWordChar(sql[i])) i++;
                }
                else
                {
                    i++;
                }
                tokens.Add(sql.Substring(start, i - start));
            }
            return tokens;
        }

        private static bool IsWordChar(char c)
        {
            return char.IsLetterOrDigit(c) || c == '_' || c == '@' || c == '.' || c == '$' || c == '#';
        }

        private static void JoinText(List<string> tokens, int from, int to)
        {
            List<int> pluses = new List<int>();
            bool hasText = false;
            bool afterOperand = false;
            bool afterName = false;
            for (int i = from; i < to; i++)
            {
                string t = tokens[i];
                if (char.IsWhiteSpace(t[0]))
                    continue;
                if (t == "(")
                {
                    int depth = 0, close = i;
                    for (; close < to; close++)
                    {
                        if (tokens[close] == "(") depth++;
                        else if (tokens[close] == ")" && --depth == 0) break;
                    }
                    JoinText(tokens, i + 1, close);
                    if (afterOperand && !afterName)
                        EndChain(tokens, pluses, ref hasText);
                    i = close;
                    afterOperand = true;
                    afterName = false;
                }
                else if (t == "+")
                {
                    pluses.Add(i);
                    afterOperand = false;
                    afterName = false;
                }
                else if (t[0] == '\'' || t[0] == '"' || t[0] == '[' || IsWordChar(t[0]))
                {
                    if (afterOperand)
                        EndChain(tokens, pluses, ref hasText);
                    if (t[0] == '\'')
                        hasText = true;
                    afterOperand = true;
                    afterName = t[0] != '\'';
                }
                else
                {
                    EndChain(tokens, pluses, ref hasText);
                    afterOperand = false;
                    afterName = false;
                }
            }
            EndChain(tokens, pluses, ref hasText);
        }

        private static void EndChain(List<string> tokens, List<int> pluses, ref bool hasText)
        {
            if (hasText)
                foreach (int i in pluses)
                    tokens[i] = "||";
            pluses.Clear();
            hasText = false;
        }
    }
}
