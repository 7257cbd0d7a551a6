Namespace Cylaza.Sysatro.CAS.Domain
    ''' <summary>
    ''' Runs SQL against the database named by the "CAS" connection string in web.config, through
    ''' its provider's DbProviderFactory. Values go in as parameters: name, value, name, value, ...
    ''' </summary>
    Friend Class DataAccess

        Private Shared Function CreateCommand(ByVal sql As String, ByVal parameters As Object()) As DbCommand
            Dim setting As ConnectionStringSettings = ConfigurationManager.ConnectionStrings("CAS")
            Dim factory As DbProviderFactory = DbProviderFactories.GetFactory(setting.ProviderName)
            Dim connection As DbConnection = factory.CreateConnection()
            connection.ConnectionString = setting.ConnectionString
            Dim command As DbCommand = connection.CreateCommand()
            command.CommandText = sql
            For i As Integer = 0 To parameters.Length - 1 Step 2
                Dim parameter As DbParameter = command.CreateParameter()
                parameter.ParameterName = parameters(i)
                parameter.Value = parameters(i + 1)
                command.Parameters.Add(parameter)
            Next
            connection.Open()
            Return command
        End Function

        Public Shared Function GetTable(ByVal sql As String, ByVal ParamArray parameters As Object()) As DataTable
            Dim table As New DataTable
            ' The command and its connection are both in the Using, so the connection that
            ' CreateCommand opened is closed even when the read throws.
            Using command As DbCommand = CreateCommand(sql, parameters), connection As DbConnection = command.Connection
                Using reader As DbDataReader = command.ExecuteReader()
                    table.Load(reader)
                End Using
            End Using
            Return table
        End Function

        Public Shared Function Execute(ByVal sql As String, ByVal ParamArray parameters As Object()) As Integer
            Using command As DbCommand = CreateCommand(sql, parameters), connection As DbConnection = command.Connection
                ' This is the affected-row count the provider reports; NSBedSoresentryformBLL
                ' treats any count above zero as a write.
                Return command.ExecuteNonQuery()
            End Using
        End Function
    End Class
End Namespace
