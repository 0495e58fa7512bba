namespace libVELVATECData
{
    using System.Data;

    public abstract class clsVELVATECData
    {
        protected static string DataConnStr;

        public static string DataConnString
        {
            get // To return connection string
            {
                return DataConnStr;
            }
            set
            {
                if (!string.IsNullOrEmpty(value)) // Pass a correct connection string
                {
                    DataConnStr = value;
                }
            }
        }

        public abstract DataSet VELVATECDataSet { get; set; } // Property values for data set which results of a query is being sent into

        public abstract void DataBeginTrans(); // To start transaction between application program and access database
        public abstract void DataCommit(); // To commit changes between application and access database
        public abstract void DataRollBack(); // To undo changes between application and access database
        public abstract void Close(); // To close a connection to access database
        public abstract DataSet GetDataSet(string m_sqlstring, string m_tablename); // To select records from table to a data set(Query)
        public abstract bool CheckUser(object m_userid, object m_password); // To check user name and password to connect to Fixed Assets System
        public abstract int execSQLstr(string m_sqlstring, bool m_count = false, string m_tablename = ""); // To execute a query without a return value(command)
        public abstract string GetOneField(string m_sqlstring);
        public abstract DataTable GetDataTable(string m_sqlstring);
    }
}
