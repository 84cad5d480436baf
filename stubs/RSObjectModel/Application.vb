' Stand-in for the host CRM's object model, which can't be had here: only the members that Form1
' calls, and those the example host sets to sign a consultant in. The host's SQL database is replaced
' by MariaDB, reached through MySqlConnector; the connection string is read from MYDASHBOARD_DB.

Namespace RSObjectModel

    Public Class Application
        Public Shared Property LoginName As String
        Public Shared Property ShortUser As String
        Public Shared ReadOnly Property Settings As New UserSettings
        ''' <summary>The host's custom tables: Users and Settings.</summary>
        Public Shared Property CustomTables As New DataSet
        Public Shared ReadOnly Property DataService As New DataService
        Public Shared ReadOnly Property Factory As New Factory

        Public Shared Sub ShowStatus(form As Object, text As String)
            Console.WriteLine(text)
        End Sub
    End Class

    Public Class UserSettings
        Public Property IsManager As Boolean
        Public Property IsTaldalio As Boolean
    End Class

    Public Class DataService
        Public ReadOnly Property DataProperties As New DataProperties
        Public ReadOnly Property DataServer As New DataServer
        Public ReadOnly Property Datasave As New Datasave

        Public Shared Function Open() As MySqlConnection
            Dim connection As New MySqlConnection(If(Environment.GetEnvironmentVariable("MYDASHBOARD_DB"),
                "Server=localhost;Port=3307;Database=mydashboard;User ID=dashboard;Password=dashboard"))
            connection.Open()
            Return connection
        End Function

        ''' <summary>The columns of a table, with its primary key, and no rows.</summary>
        Friend Shared Function Schema(table As String) As DataTable
            Dim result As New DataTable(table)
            Using connection = Open(), adapter As New MySqlDataAdapter("SELECT * FROM `" & table & "`", connection)
                adapter.FillSchema(result, SchemaType.Source)
            End Using
            Return result
        End Function
    End Class

    Public Class DataProperties
        Public Function GetCount(sql As String) As Integer
            Using connection = DataService.Open(), command As New MySqlCommand(sql, connection)
                Return Convert.ToInt32(command.ExecuteScalar())
            End Using
        End Function
    End Class

    Public Class DataServer
        Public Function SQLQuery(sql As String) As DataTable
            Dim table As New DataTable
            Using connection = DataService.Open(), adapter As New MySqlDataAdapter(sql, connection)
                adapter.Fill(table)
            End Using
            Return table
        End Function

        ''' <summary>The field of the row whose primary key is id; Nothing when there is no such row.</summary>
        Public Function GetItem(table As String, id As String, field As String) As Object
            Dim key As String = DataService.Schema(table).PrimaryKey(0).ColumnName
            Dim sql As String = String.Format("SELECT `{0}` FROM `{1}` WHERE `{2}` = @id", field, table, key)
            Using connection = DataService.Open(), command As New MySqlCommand(sql, connection)
                command.Parameters.AddWithValue("@id", id)
                Return command.ExecuteScalar()
            End Using
        End Function
    End Class

    Public Class Datasave
        Public Sub SQLNonQuery(sql As String)
            Using connection = DataService.Open(), command As New MySqlCommand(sql, connection)
                command.ExecuteNonQuery()
            End Using
        End Sub

        ''' <summary>Reloads the custom tables from the database.</summary>
        Public Sub MenusUpdated()
            Dim tables As New DataSet
            For Each name As String In {"Users", "Settings"}
                Dim table As DataTable = Application.DataService.DataServer.SQLQuery("SELECT * FROM " & name)
                table.TableName = name
                tables.Tables.Add(table)
            Next
            Application.CustomTables = tables
        End Sub
    End Class

End Namespace
