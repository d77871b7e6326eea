' Loads the sample database again, and reads it back past the program's own code.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Module Database
    Private ReadOnly Property ConnectionString As String
        Get
            Return ConfigurationManager.ConnectionStrings("L2S_NorthwindBaseVB.My.MySettings.NorthwindConnectionString").ConnectionString
        End Get
    End Property

    ''' <summary>
    ''' Runs the whole script as one command on a fresh connection, so each test that calls this
    ''' starts from the same rows.
    ''' </summary>
    Public Sub Reset()
        Scalar(IO.File.ReadAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "northwind.sql")))
    End Sub

    ''' <summary>
    ''' Goes to Npgsql directly rather than through StandInCommand, so its SQL is never rewritten.
    ''' </summary>
    Public Function Scalar(sql As String) As Object
        Using connection As New NpgsqlConnection(ConnectionString), command As New NpgsqlCommand(sql, connection)
            connection.Open()
            Return command.ExecuteScalar()
        End Using
    End Function
End Module
