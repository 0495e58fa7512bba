''' <summary>
''' Implements the inherited data-access contract on SQL Server Compact by opening one connection in
''' the constructor and keeping it until Close. execSQLstr wraps each statement in its own
''' transaction, using the shared SQLCETrans field through DataBeginTrans, DataCommit and
''' DataRollBack. GetDataSet, GetDataTable and GetOneField each fill through a fresh adapter held in
''' SQLCE_DataAdapter and freed by ReleaseAdapter. Every caught failure is rethrown as a
''' DataException carrying a numbered code and text picked by Language, with English for any
''' unlisted code. The constructor must succeed before any other call, and after Close the
''' connection is Nothing, so later calls fail with their own codes.
''' </summary>
Public Class clsSQLCEData : Inherits libVELVATECData.clsVELVATECData
	Private SQLCEConn As System.Data.SqlServerCe.SqlCeConnection
	Private SQLCE_DataAdapter As System.Data.SqlServerCe.SqlCeDataAdapter
	Private SQLCEExecute As System.Data.SqlServerCe.SqlCeCommand
	''' <summary>
	''' Holds at most one transaction; a new DataBeginTrans replaces the reference, and DataCommit
	''' or DataRollBack act on whichever was set last.
	''' </summary>
	Private SQLCETrans As System.Data.SqlServerCe.SqlCeTransaction
	''' <summary>
	''' Only stored and returned through VELVATECDataSet; none of the query methods fill it, and
	''' Close sets it to Nothing.
	''' </summary>
	Private m_DataSet As System.Data.DataSet
	''' <summary>
	''' Compared against "ENG", "FRA" and "SPA" in every error branch; any other value gives the
	''' English text.
	''' </summary>
	Private Language As String

	Public Sub New(ByVal m_connectionstring As String, Optional ByVal selectedLanguage As String = "ENG")
		Language = selectedLanguage
		' In Visual Basic a Nothing string equals "", so both Nothing and an empty string raise
		' -30011 without trying to connect.
		If m_connectionstring <> "" Then
			Try
				SQLCEConn = New System.Data.SqlServerCe.SqlCeConnection(m_connectionstring)
				SQLCEConn.Open()
			Catch ex As Exception
				Select Case Language
					Case "ENG"
						Throw New Data.DataException("-30010: An error occured while trying to connect to the database")
					Case "FRA"
						Throw New Data.DataException("-30010: Une erreur s'est produite lors de la tentative de se connecter à la base de données")
					Case "SPA"
						Throw New Data.DataException("-30010: Se ha producido un error al intentar conectarse a la base de datos")
					Case Else
						Throw New Data.DataException("-30010: An error occured while trying to connect to the database")
				End Select
			End Try
		Else
			Select Case Language
				Case "ENG"
					Throw New Data.DataException("-30011: Connection string is blank")
				Case "FRA"
					Throw New Data.DataException("-30011: Chaîne de connexion est vide")
				Case "SPA"
					Throw New Data.DataException("-30011: Cadena de conexión está en blanco")
				Case Else
					Throw New Data.DataException("-30011: Connection string is blank")
			End Select
		End If
	End Sub
	Public Overrides Function CheckUser(ByVal m_userid As Object, ByVal m_password As Object) As Boolean
	End Function
	Public Overrides Sub Close()
		Try
			' Because the field is set to Nothing afterwards, a second Close skips the connection
			' and only clears the other fields.
			If Not SQLCEConn Is Nothing Then
				SQLCEConn.Close()
				SQLCEConn = Nothing
			End If
		Catch ex As Exception
			Select Case Language
				Case "ENG"
					Throw New Data.DataException("-30020: An error occured while trying to close the connection to the database")
				Case "FRA"
					Throw New Data.DataException("-30020: Une erreur s'est produite lors de la tentative de fermer la connexion à la base de données")
				Case "SPA"
					Throw New Data.DataException("-30020: Se ha producido un error al intentar cerrar la conexión a la base de datos")
				Case Else
					Throw New Data.DataException("-30020: An error occured while trying to close the connection to the database")
			End Select
		Finally
			' This Finally runs even when closing throws, so the adapter, command, transaction and
			' dataset references are dropped in both cases; they are not disposed here.
			If Not SQLCE_DataAdapter Is Nothing Then SQLCE_DataAdapter = Nothing
			If Not SQLCEExecute Is Nothing Then SQLCEExecute = Nothing
			If Not SQLCETrans Is Nothing Then SQLCETrans = Nothing
			m_DataSet = Nothing
		End Try
	End Sub
	Public Overrides Sub DataBeginTrans()
		Try
			' After Close the connection is Nothing, so this call raises an exception that
			' surfaces as -30030.
			SQLCETrans = SQLCEConn.BeginTransaction
		Catch ex As Exception
			Select Case Language
				Case "ENG"
					Throw New Data.DataException("-30030: Unable to begin transaction")
				Case "FRA"
					Throw New Data.DataException("-30030: Impossible de commencer la transaction")
				Case "SPA"
					Throw New Data.DataException("-30030: No se puede iniciar la transacción")
				Case Else
					Throw New Data.DataException("-30030: Unable to begin transaction")
			End Select
		End Try
	End Sub
	Public Overrides Sub DataCommit()
		Try
			' If no transaction was begun, SQLCETrans is Nothing and the failure surfaces as
			' -30040; DataRollBack behaves the same way with -30050.
			SQLCETrans.Commit()
		Catch ex As Exception
			Select Case Language
				Case "ENG"
					Throw New Data.DataException("-30040: Unable to commit transaction")
				Case "FRA"
					Throw New Data.DataException("-30040: Impossible d'appliquer la transaction")
				Case "SPA"
					Throw New Data.DataException("-30040: No es posible la transacción")
				Case Else
					Throw New Data.DataException("-30040: Unable to commit transaction")
			End Select
		End Try
	End Sub
	Public Overrides Sub DataRollBack()
		Try
			SQLCETrans.Rollback()
		Catch ex As Exception
			Select Case Language
				Case "ENG"
					Throw New Data.DataException("-30050: Unable to rollback transaction")
				Case "FRA"
					Throw New Data.DataException("-30050: Impossible de restaurer la transaction")
				Case "SPA"
					Throw New Data.DataException("-30050: No se puede revertir la transacción")
				Case Else
					Throw New Data.DataException("-30050: Unable to rollback transaction")
			End Select
		End Try
	End Sub
	''' <summary>
	''' m_count picks the result: True runs ExecuteScalar and converts with CInt, so "SELECT
	''' COUNT(*) FROM T" over 5 rows returns 5, while False returns ExecuteNonQuery's affected-row
	''' count, such as 3 for an UPDATE touching three rows. A scalar of Nothing converts to 0, but
	''' DBNull makes CInt throw, which takes the rollback path.
	''' </summary>
	Public Overrides Function execSQLstr(ByVal m_sqlstring As String, Optional ByVal m_count As Boolean = False, Optional ByVal m_tablename As String = "") As Integer
		Dim rtnVal As Integer
		Try
			DataBeginTrans()
			' The command is bound to the transaction just begun, so the statement commits or
			' rolls back as one unit.
			SQLCEExecute = New System.Data.SqlServerCe.SqlCeCommand(m_sqlstring, SQLCEConn, SQLCETrans)
			If m_count = True Then
				rtnVal = CInt(SQLCEExecute.ExecuteScalar)
			Else
				rtnVal = SQLCEExecute.ExecuteNonQuery
			End If
			DataCommit()
			SQLCETrans.Dispose()
		Catch ex As Exception
			' Rollback and dispose happen before the localized -30060 is thrown, so the failed
			' statement leaves no open transaction behind.
			DataRollBack()
			SQLCETrans.Dispose()
			rtnVal = -9999
			Select Case Language
				Case "ENG"
					Throw New Data.DataException("-30060: An error occured while executing an SQL command")
				Case "FRA"
					Throw New Data.DataException("-30060: Une erreur s'est produite lors de l'exécution d'une commande SQL")
				Case "SPA"
					Throw New Data.DataException("-30060: Se ha producido un error mientras que la ejecución de una de sentencias SQL")
				Case Else
					Throw New Data.DataException("-30060: An error occured while executing an SQL command")
			End Select
		Finally
			' Disposes the command on both success and failure, though the field keeps its
			' reference until Close.
			If Not SQLCEExecute Is Nothing Then SQLCEExecute.Dispose()
		End Try
		Return rtnVal
	End Function
	''' <summary>
	''' Fills a new DataSet with one table named m_tablename. The connection is already open, so the
	''' adapter leaves it open, and the Finally frees the adapter before the caller receives the
	''' disconnected DataSet.
	''' </summary>
	Public Overrides Function GetDataSet(ByVal m_sqlstring As String, ByVal m_tablename As String) As System.Data.DataSet
		Dim rtnDataSet As New System.Data.DataSet
		Try
			SQLCE_DataAdapter = New System.Data.SqlServerCe.SqlCeDataAdapter
			' The select command has no transaction attached; only execSQLstr uses SQLCETrans.
			SQLCE_DataAdapter.SelectCommand = New System.Data.SqlServerCe.SqlCeCommand(m_sqlstring, SQLCEConn)
			SQLCE_DataAdapter.Fill(rtnDataSet, m_tablename)
			Return rtnDataSet
		Catch ex As Exception
			Select Case Language
				Case "ENG"
					Throw New Data.DataException("-30070: An error occured while executing an SQL command")
				Case "FRA"
					Throw New Data.DataException("-30070: Une erreur s'est produite lors de l'exécution d'une commande SQL")
				Case "SPA"
					Throw New Data.DataException("-30070: Se ha producido un error mientras que la ejecución de una de sentencias SQL")
				Case Else
					Throw New Data.DataException("-30070: An error occured while executing an SQL command")
			End Select
		Finally
			ReleaseAdapter()
		End Try
	End Function
	''' <summary>
	''' Works like GetDataSet, but fills a standalone DataTable without a table name and reports
	''' failures as -30080.
	''' </summary>
	Public Overrides Function GetDataTable(ByVal m_sqlstring As String) As System.Data.DataTable
		Dim rtnTable As New System.Data.DataTable
		Try
			SQLCE_DataAdapter = New System.Data.SqlServerCe.SqlCeDataAdapter
			SQLCE_DataAdapter.SelectCommand = New System.Data.SqlServerCe.SqlCeCommand(m_sqlstring, SQLCEConn)
			SQLCE_DataAdapter.Fill(rtnTable)
			Return rtnTable
		Catch ex As Exception
			Select Case Language
				Case "ENG"
					Throw New Data.DataException("-30080: An error occured while executing an SQL command")
				Case "FRA"
					Throw New Data.DataException("-30080: Une erreur s'est produite lors de l'exécution d'une commande SQL")
				Case "SPA"
					Throw New Data.DataException("-30080: Se ha producido un error mientras que la ejecución de una de sentencias SQL")
				Case Else
					Throw New Data.DataException("-30080: An error occured while executing an SQL command")
			End Select
		Finally
			ReleaseAdapter()
		End Try
	End Function
	Public Overrides Function GetOneField(ByVal m_sqlstring As String) As String
		Dim rtnTable As New System.Data.DataTable
		Try
			SQLCE_DataAdapter = New System.Data.SqlServerCe.SqlCeDataAdapter
			SQLCE_DataAdapter.SelectCommand = New System.Data.SqlServerCe.SqlCeCommand(m_sqlstring, SQLCEConn)
			SQLCE_DataAdapter.Fill(rtnTable)
			' Only the first column of the first row is read. Zero rows make Rows(0) throw, which
			' surfaces as -30090. A DBNull returns the text "error", which a caller cannot tell
			' apart from a stored "error" value. Otherwise ToString is used, so an integer 42
			' comes back as "42".
			If Not rtnTable.Rows(0).Item(0) Is DBNull.Value Then
				Return rtnTable.Rows(0).Item(0).ToString
			Else
				Return "error"
			End If
		Catch ex As Exception
			Select Case Language
				Case "ENG"
					Throw New Data.DataException("-30090: An error occured while executing an SQL command")
				Case "FRA"
					Throw New Data.DataException("-30090: Une erreur s'est produite lors de l'exécution d'une commande SQL")
				Case "SPA"
					Throw New Data.DataException("-30090: Se ha producido un error mientras que la ejecución de una de sentencias SQL")
				Case Else
					Throw New Data.DataException("-30090: An error occured while executing an SQL command")
			End Select
		Finally
			ReleaseAdapter()
		End Try
	End Function
	''' <summary>
	''' Disposes the select command before its adapter, then clears the field; the early return lets
	''' the query methods call it even if the adapter was never created.
	''' </summary>
	Private Sub ReleaseAdapter()
		If SQLCE_DataAdapter Is Nothing Then Return
		If Not SQLCE_DataAdapter.SelectCommand Is Nothing Then SQLCE_DataAdapter.SelectCommand.Dispose()
		SQLCE_DataAdapter.Dispose()
		SQLCE_DataAdapter = Nothing
	End Sub
	''' <summary>
	''' A plain get and set over m_DataSet for callers that want to park a DataSet on this object.
	''' </summary>
	Public Overrides Property VELVATECDataSet() As System.Data.DataSet
		Get
			Return m_DataSet
		End Get
		Set(ByVal Value As System.Data.DataSet)
			m_DataSet = Value
		End Set
	End Property

End Class
