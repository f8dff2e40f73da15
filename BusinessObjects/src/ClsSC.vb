' Holds one process-wide DataAccess; InitializeConnection must run first, or RetrieveConnection
' returns Nothing.
Imports DataLayer
Imports MySql.Data.MySqlClient
Public Class ClsSC
    Private Shared da As DataLayer.DataAccess
    Private Shared da3 As DataLayer.DataAccess

    Public Shared Sub InitializeConnection(myConnString As String)
        da = New DataLayer.DataAccess(myConnString)

    End Sub

    Public Shared Function RetrieveConnection() As DataLayer.DataAccess
        Return da
    End Function

End Class
