' Stand-in for System.Data.OleDb with the Jet provider, which Mono does not implement: the same
' class names, compiled into the project so that they win over System.Data's, hand the work to
' the shared SQLite engine in stubs/JetEngine.
Namespace Global.System.Data.OleDb

    Friend Class OleDbConnection
        Inherits JetEngine.JetConnection

        Public Sub New(ByVal connectionString As String)
            MyBase.New(connectionString)
        End Sub
    End Class

    Friend Class OleDbCommand
        Inherits JetEngine.JetCommand

        Public Sub New(ByVal commandText As String, ByVal connection As OleDbConnection)
            MyBase.New(commandText, connection)
        End Sub
    End Class

    Friend Class OleDbDataAdapter
        Inherits JetEngine.JetDataAdapter

        Public Sub New(ByVal selectText As String, ByVal connection As OleDbConnection)
            MyBase.New(selectText, connection)
        End Sub

        Public Sub New(ByVal selectCommand As OleDbCommand)
            MyBase.New(selectCommand)
        End Sub
    End Class

End Namespace
