// Stands in for SQL Server Compact's SqlCeDataAdapter: the framework's DbDataAdapter over SqlCeCommand.
namespace System.Data.SqlServerCe
{
    using System.Data.Common;

    /// <summary>
    /// Only the parameterless constructor here; SQL Server Compact's adapter also takes a select
    /// command.
    /// </summary>
    public sealed class SqlCeDataAdapter : DbDataAdapter
    {
        public new SqlCeCommand SelectCommand
        {
            get { return (SqlCeCommand)base.SelectCommand; }
            set { base.SelectCommand = value; }
        }

        public new SqlCeCommand InsertCommand
        {
            get { return (SqlCeCommand)base.InsertCommand; }
            set { base.InsertCommand = value; }
        }

        public new SqlCeCommand UpdateCommand
        {
            get { return (SqlCeCommand)base.UpdateCommand; }
            set { base.UpdateCommand = value; }
        }

        public new SqlCeCommand DeleteCommand
        {
            get { return (SqlCeCommand)base.DeleteCommand; }
            set { base.DeleteCommand = value; }
        }
    }
}
