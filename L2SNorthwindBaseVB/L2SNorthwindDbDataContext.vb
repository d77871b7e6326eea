Partial Public Class L2SNorthwindDbDataContext
	Inherits System.Data.Linq.DataContext
	
	Public Sub New()
		MyBase.New(CreateConnection())
	End Sub
	
	'The entry under which My.Settings.NorthwindConnectionString is kept, read directly: Mono's settings provider ignores it.
	Private Shared Function CreateConnection() As System.Data.IDbConnection
		Dim entry As ConnectionStringSettings = ConfigurationManager.ConnectionStrings("L2S_NorthwindBaseVB.My.MySettings.NorthwindConnectionString")
		Dim connection As DbConnection = DbProviderFactories.GetFactory(entry.ProviderName).CreateConnection()
		connection.ConnectionString = entry.ConnectionString
		Return connection
	End Function
End Class
