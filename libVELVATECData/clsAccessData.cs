namespace libVELVATECData
{
    using System;
    using System.Data;
    using System.Data.OleDb;
    using Microsoft.VisualBasic.CompilerServices;

    public class clsAccessData : clsVELVATECData
    {
        private OleDbConnection AccessConnection; // Defines a connection to access database
        private OleDbDataAdapter AccessDataAdapter; // Defines data adapter which is used to populate dataset from access database
        private OleDbCommand AccessExecute; // Defines command that will be executed in access database
        private OleDbTransaction AccessTrans; // Defines transaction queue
        private DataSet m_AccessDataSet; // Defines a data set to store results of returned query into

        private string Language;

        public clsAccessData(string m_connectionstring, string selectedLanguage = "ENG")
        {
            Language = selectedLanguage;

            if (!string.IsNullOrEmpty(m_connectionstring)) // Is there a connection string?
            {
                DataConnString = m_connectionstring; // Setup global connection string variable
                try
                {
                    AccessConnection = new OleDbConnection(DataConnString); // Setup a connection to access database
                    AccessConnection.Open(); // Open a connection to access
                }
                catch (Exception)
                {
                    switch (Language)
                    {
                        case "ENG":
                            throw new DataException("-00010: An error occured while trying to connect to the database");
                        case "FRA":
                            throw new DataException("-00010: Une erreur s'est produite lors de la tentative de se connecter à la base de données");
                        case "SPA":
                            throw new DataException("-00010: Se ha producido un error al intentar conectarse a la base de datos");
                    }
                }
            }
            else
            {
                switch (Language)
                {
                    case "ENG":
                        throw new DataException("-00011: Connection string is blank");
                    case "FRA":
                        throw new DataException("-00011: Chaîne de connexion est vide");
                    case "SPA":
                        throw new DataException("-00011: Cadena de conexión está en blanco");
                }
            }
        }

        public override void DataBeginTrans() // To start transaction between application program and access database
        {
            try
            {
                AccessTrans = AccessConnection.BeginTransaction(); // Start transaction between application program and database(access)
            }
            catch (Exception)
            {
                switch (Language)
                {
                    case "ENG":
                        throw new DataException("-00020: Unable to begin transaction");
                    case "FRA":
                        throw new DataException("-00020: Impossible de commencer la transaction");
                    case "SPA":
                        throw new DataException("-00020: No se puede iniciar la transacción");
                }
            }
        }

        public override void DataCommit() // To commit changes between application and access database
        {
            try
            {
                AccessTrans.Commit(); // Update data values on access database
            }
            catch (Exception)
            {
                switch (Language)
                {
                    case "ENG":
                        throw new DataException("-00030: Unable to commit transaction");
                    case "FRA":
                        throw new DataException("-00030: Impossible d'appliquer la transaction");
                    case "SPA":
                        throw new DataException("-00030: No es posible la transacción");
                }
            }
        }

        public override void DataRollBack() // To undo changes between application and access database
        {
            try
            {
                AccessTrans.Rollback(); // Undo data values on access database
            }
            catch (Exception)
            {
                switch (Language)
                {
                    case "ENG":
                        throw new DataException("-00040: Unable to rollback transaction");
                    case "FRA":
                        throw new DataException("-00040: Impossible de restaurer la transaction");
                    case "SPA":
                        throw new DataException("-00040: No se puede revertir la transacción");
                }
            }
        }

        public override void Close() // To close a connection to access database
        {
            try
            {
                if (AccessConnection != null)
                {
                    AccessConnection.Close(); // Close a connection to access database
                    AccessConnection = null;
                }
            }
            catch (Exception)
            {
                switch (Language)
                {
                    case "ENG":
                        throw new DataException("-00050: An error occured while trying to close the connection to the database");
                    case "FRA":
                        throw new DataException("-00050: Une erreur s'est produite lors de la tentative de fermer la connexion à la base de données");
                    case "SPA":
                        throw new DataException("-00050: Se ha producido un error al intentar cerrar la conexión a la base de datos");
                }
            }
            finally
            {
                if (AccessDataAdapter != null)
                {
                    AccessDataAdapter = null;
                }
                if (AccessExecute != null)
                {
                    AccessExecute = null;
                }
                if (AccessTrans != null)
                {
                    AccessTrans = null;
                }
            }
            m_AccessDataSet = null;
        }

        public override bool CheckUser(object m_userid, object m_password) // To check user name and password to connect to Fixed Assets System
        {
            bool firstCheckUser = false;
            if (Operators.ConditionalCompareObjectNotEqual(m_userid, "", false) && Operators.ConditionalCompareObjectNotEqual(m_password, "", false))
            {
                // Select count of records from VELVATECUser based on UserID and UserPassword
                AccessExecute = new OleDbCommand("select count(*) from VELVATECUser where UserID=? and UserPassword=?", AccessConnection);
                AccessExecute.Parameters.AddWithValue("@UserID", Conversions.ToString(m_userid));
                AccessExecute.Parameters.AddWithValue("@UserPassword", Conversions.ToString(m_password));
                try
                {
                    if (Convert.ToInt32(AccessExecute.ExecuteScalar()) > 0) // User Id and password are valid
                    {
                        firstCheckUser = true;
                    }
                    else
                    {
                        firstCheckUser = false;
                    }
                }
                catch (Exception)
                {
                    firstCheckUser = false;
                    switch (Language)
                    {
                        case "ENG":
                            throw new DataException("-00060: Invalid user id and password, unable to connect to database.");
                        case "FRA":
                            throw new DataException("-00060: Invalid identification de l'utilisateur et le mot de passe, dans l'impossibilité de se connecter à la base de données.");
                        case "SPA":
                            throw new DataException("-00060: No válida ID de usuario y una contraseña, no pueda conectar con la base de datos.");
                    }
                }
                AccessExecute = null;
            }
            return firstCheckUser;
        }

        public override int execSQLstr(string m_sqlstring, bool m_count = false, string m_tablename = "") // To execute a query without a return value(command)
        {
            int nRetvalue = 0;
            if (string.IsNullOrEmpty(m_tablename))
            {
                try
                {
                    this.DataBeginTrans(); // Start transaction

                    AccessExecute = new OleDbCommand(m_sqlstring, AccessConnection, AccessTrans); // Start a command with a connection to aceess and transaction
                    if (m_count) // Do we need a count of records?
                    {
                        nRetvalue = Convert.ToInt32(AccessExecute.ExecuteScalar()); // Return count value
                    }
                    else
                    {
                        nRetvalue = AccessExecute.ExecuteNonQuery(); // Return number of rows affected by the command
                    }
                    this.DataCommit(); // Commit updated records
                }
                catch (Exception)
                {
                    this.DataRollBack(); // Roll back unsaved updates
                    nRetvalue = -9999;
                    switch (Language)
                    {
                        case "ENG":
                            throw new DataException("-00070: An error occured while executing an SQL command");
                        case "FRA":
                            throw new DataException("-00070: Une erreur s'est produite lors de l'exécution d'une commande SQL");
                        case "SPA":
                            throw new DataException("-00070: Se ha producido un error mientras que la ejecución de una de sentencias SQL");
                    }
                }
            }
            else
            {
                try
                {
                    AccessDataAdapter = new OleDbDataAdapter();

                    AccessDataAdapter.SelectCommand = new OleDbCommand(m_sqlstring, AccessConnection);
                    AccessDataAdapter.Fill(m_AccessDataSet, m_tablename);
                }
                catch (Exception)
                {
                    switch (Language)
                    {
                        case "ENG":
                            throw new DataException("-00071: An error occured while executing an SQL command");
                        case "FRA":
                            throw new DataException("-00071: Une erreur s'est produite lors de l'exécution d'une commande SQL");
                        case "SPA":
                            throw new DataException("-00071: Se ha producido un error mientras que la ejecución de una de sentencias SQL");
                    }
                }
                finally
                {
                    AccessDataAdapter = null;
                    m_tablename = "";
                }
            }

            return nRetvalue;
        }

        public override DataSet GetDataSet(string m_sqlstring, string m_tablename) // To select records from table to a data set(Query)
        {
            DataSet lRetSet = null; // Defines a data set to store result of query
            DataSet lTmpSet = new DataSet();

            try
            {
                AccessDataAdapter = new OleDbDataAdapter(); // Setup a data adapter to retrieve results of query from access
                AccessDataAdapter.SelectCommand = new OleDbCommand(m_sqlstring, AccessConnection); // Retrieve the up-to-date data from access database
                AccessDataAdapter.Fill(lTmpSet, m_tablename); // Update results from query to data set

                lRetSet = lTmpSet;
            }
            catch (Exception)
            {
                switch (Language)
                {
                    case "ENG":
                        throw new DataException("-00080: An error occured while executing an SQL command");
                    case "FRA":
                        throw new DataException("-00080: Une erreur s'est produite lors de l'exécution d'une commande SQL");
                    case "SPA":
                        throw new DataException("-00080: Se ha producido un error mientras que la ejecución de una de sentencias SQL");
                }
            }
            finally
            {
                AccessDataAdapter = null;
            }

            return lRetSet;
        }

        public override DataTable GetDataTable(string m_sqlstring)
        {
            DataTable lRetTable = null; // Defines a data table to store result of query
            DataTable lTmpTable = new DataTable();

            try
            {
                AccessDataAdapter = new OleDbDataAdapter(); // Setup a data adapter to retrieve results of query from access
                AccessDataAdapter.SelectCommand = new OleDbCommand(m_sqlstring, AccessConnection); // Retrieve the up-to-date data from access database
                AccessDataAdapter.Fill(lTmpTable); // Update results from query to data table

                lRetTable = lTmpTable;
            }
            catch (Exception)
            {
                switch (Language)
                {
                    case "ENG":
                        throw new DataException("-00090: An error occured while executing an SQL command");
                    case "FRA":
                        throw new DataException("-00090: Une erreur s'est produite lors de l'exécution d'une commande SQL");
                    case "SPA":
                        throw new DataException("-00090: Se ha producido un error mientras que la ejecución de una de sentencias SQL");
                }
            }
            finally
            {
                AccessDataAdapter = null;
            }

            return lRetTable;
        }

        public override string GetOneField(string m_sqlstring)
        {
            string strReturn = null;
            DataSet lTmpSet = new DataSet();

            try
            {
                AccessDataAdapter = new OleDbDataAdapter(); // Setup a data adapter to retrieve results of query from access
                AccessDataAdapter.SelectCommand = new OleDbCommand(m_sqlstring, AccessConnection); // Retrieve the up-to-date data from access database
                AccessDataAdapter.Fill(lTmpSet, "temp"); // Update results from query to data set

                if (lTmpSet.Tables["temp"].Rows[0][0] != DBNull.Value)
                {
                    strReturn = Conversions.ToString(lTmpSet.Tables["temp"].Rows[0][0]);
                }
                else
                {
                    strReturn = "Error";
                }
            }
            catch (Exception)
            {
                strReturn = "Error";
                switch (Language)
                {
                    case "ENG":
                        throw new DataException("-00100: An error occured while executing an SQL command");
                    case "FRA":
                        throw new DataException("-00100: Une erreur s'est produite lors de l'exécution d'une commande SQL");
                    case "SPA":
                        throw new DataException("-00100: Se ha producido un error mientras que la ejecución de una de sentencias SQL");
                }
            }
            finally
            {
                AccessDataAdapter = null;
            }
            return strReturn;
        }

        public override DataSet VELVATECDataSet
        {
            get
            {
                return m_AccessDataSet;
            }
            set
            {
                m_AccessDataSet = value;
            }
        }
    }
}
