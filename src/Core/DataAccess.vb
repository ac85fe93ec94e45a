Namespace Cylaza.Mediware.CAS.Core
    Friend Module DataAccess
        ''' <summary>
        ''' Opens the database named by the "Pharmacy" connection string in web.config.
        ''' </summary>
        Friend Function OpenConnection() As SqliteConnection
            Dim con As New SqliteConnection(ConfigurationManager.ConnectionStrings("Pharmacy").ConnectionString)
            con.Open()
            Return con
        End Function
    End Module
End Namespace
