// Stand-in for the data access helper the payroll program calls (SqlHelper): only the two calls it makes,
// carried out on real SqlCommands.
using System.Data;
using System.Data.SqlClient;

namespace Microsoft.ApplicationBlocks.Data
{
    public static class SqlHelper
    {
        public static int ExecuteNonQuery(SqlConnection connection, CommandType commandType, string commandText,
            params SqlParameter[] commandParameters)
        {
            bool mustClose = connection.State != ConnectionState.Open;
            if (mustClose) connection.Open();
            try
            {
                // Unlike the application block, which clears the command's parameters after
                // running it, the parameters stay in this command's collection, so passing the
                // same SqlParameter to a later call makes Parameters.Add throw.
                using (SqlCommand cmd = CreateCommand(connection, commandType, commandText, commandParameters))
                    return cmd.ExecuteNonQuery();
            }
            finally
            {
                if (mustClose) connection.Close();
            }
        }

        // The result sets fill dataSet's tables in order: the first into tableNames[0], the second into tableNames[1], ...
        public static void FillDataset(SqlConnection connection, CommandType commandType, string commandText,
            DataSet dataSet, string[] tableNames, params SqlParameter[] commandParameters)
        {
            bool mustClose = connection.State != ConnectionState.Open;
            if (mustClose) connection.Open();
            try
            {
                using (SqlCommand cmd = CreateCommand(connection, commandType, commandText, commandParameters))
                using (SqlDataAdapter adapter = new SqlDataAdapter(cmd))
                {
                    if (tableNames != null)
                        for (int i = 0; i < tableNames.Length; i++)
                            adapter.TableMappings.Add(i == 0 ? "Table" : "Table" + i, tableNames[i]);
                    adapter.Fill(dataSet);
                }
            }
            finally
            {
                if (mustClose) connection.Close();
            }
        }

        private static SqlCommand CreateCommand(SqlConnection connection, CommandType commandType, string commandText,
            SqlParameter[] commandParameters)
        {
            SqlCommand cmd = new SqlCommand(commandText, connection);
            cmd.CommandType = commandType;
            if (commandParameters != null)
                foreach (SqlParameter p in commandParameters)
                {
                    if (p == null) continue;
                    if (p.Value == null && (p.Direction == ParameterDirection.Input || p.Direction == ParameterDirection.InputOutput))
                        p.Value = System.DBNull.Value;
                    cmd.Parameters.Add(p);
                }
            return cmd;
        }
    }
}
