// Stand-in for System.Data.OleDb with the Jet provider, which Mono does not implement: the same
// class names, compiled into the project so that they win over System.Data's (warning CS0436),
// hand the work to the shared SQLite engine in stubs/JetEngine.
namespace System.Data.OleDb
{
	internal class OleDbConnection : JetEngine.JetConnection
	{
		public OleDbConnection(string connectionString) : base(connectionString)
		{
		}
	}

	internal class OleDbCommand : JetEngine.JetCommand
	{
		public OleDbCommand(string commandText, OleDbConnection connection) : base(commandText, connection)
		{
		}
	}

	internal class OleDbDataAdapter : JetEngine.JetDataAdapter
	{
		public OleDbDataAdapter(OleDbCommand selectCommand) : base(selectCommand)
		{
		}
	}
}
