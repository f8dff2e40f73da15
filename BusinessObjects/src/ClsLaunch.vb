' Fetches summary figures from parameterless stored procedures and returns them in three shapes.
' Table results are passed back unchanged as the DataSet that DataAccess produces. Counts go
' through GetCount, which reads column Cnt of the first row. Decimal figures go through
' ReturnDecimal, which reads column Total. Both give 0 when the first table has no rows.
' GetVersion follows the same first-row pattern with column Rel and returns an empty string in
' that case.
Imports DataLayer
Imports MySql.Data.MySqlClient

Public Class ClsLaunch
    Dim connString As String
    ''' <summary>
    ''' Shared by GetVersion, GetCount and ReturnDecimal; the methods that return DataSets declare a
    ''' local da that hides this field and build a new DataAccess on each call.
    ''' </summary>
    Dim da As DataAccess

    Public Sub New(ByVal myConnString As String)
        connString = myConnString
        da = New DataAccess(myConnString)
    End Sub

    ''' <summary>
    ''' Reads column Rel of the first row of the first table and converts it implicitly to String;
    ''' if that table has no rows, the result is "".
    ''' </summary>
    Public Function GetVersion() As String
        Try
            Dim ds As DataSet = da.GetDataSet("usp_LaunchVersion", CommandType.StoredProcedure, Nothing)
            ' Tables(0) assumes the procedure returns at least one result set.
            If ds.Tables(0).Rows.Count > 0 Then
                Return ds.Tables(0).Rows(0).Item("Rel")
            End If
            Return ""
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function GetBusyLoc24() As DataSet
        ' This local da hides the field of the same name; both are built from the same connection
        ' string.
        Dim da As New DataAccess(connString)
        Return da.GetDataSet("usp_GetBusyLoc24", CommandType.StoredProcedure, Nothing)
    End Function
    Public Function GetBusyLocMo() As DataSet
        Dim da As New DataAccess(connString)
        Return da.GetDataSet("usp_GetBusyLocMo", CommandType.StoredProcedure, Nothing)
    End Function

    ''' <summary>
    ''' The GetDelSls methods differ only in the procedure name they pass to ReturnDecimal.
    ''' </summary>
    Public Function GetDelSlsLast24() As Decimal
        Return ReturnDecimal("usp_GetDelSlsLast24")
    End Function
    Public Function GetDelSlsLast48() As Decimal
        Return ReturnDecimal("usp_GetDelSlsLast48")
    End Function
    Public Function GetDelSlsLast72() As Decimal
        Return ReturnDecimal("usp_GetDelSlsLast72")
    End Function
    Public Function GetDelSlsLast7Day() As Decimal
        Return ReturnDecimal("usp_GetDelSlsLast7Day")
    End Function
    Public Function GetDelSlsLast90Day() As Decimal
        Return ReturnDecimal("usp_GetDelSlsLast90Day")
    End Function
    Public Function GetDelSlsMonth() As Decimal
        Return ReturnDecimal("usp_GetDelSlsMonth")
    End Function

    ''' <summary>
    ''' The count methods delegate to GetCount, so each returns 0 when its procedure yields no rows.
    ''' </summary>
    Public Function GetNoDelOpen() As Integer
        Return GetCount("usp_GetNoDelOpen")
    End Function

    Public Function GetNoDelLast24() As Integer
        Return GetCount("usp_GetNoDelLast24")
    End Function
    Public Function GetNoDelLast48() As Integer
        Return GetCount("usp_GetNoDelLast48")
    End Function
    Public Function GetNoDelLast7Day() As Integer
        Return GetCount("usp_GetNoDelLast7Day")
    End Function
    Public Function GetNoDelMonth() As Integer
        Return GetCount("usp_GetNoDelMonth")
    End Function

    ''' <summary>
    ''' Each GetBusyDriver method runs one procedure and returns its DataSet as is, with no row
    ''' check.
    ''' </summary>
    Public Function GetBusyDriver24() As DataSet
        Dim da As New DataAccess(connString)
        Return da.GetDataSet("usp_GetBusyDriver24", CommandType.StoredProcedure, Nothing)
    End Function
    Public Function GetBusyDriver48() As DataSet
        Dim da As New DataAccess(connString)
        Return da.GetDataSet("usp_GetBusyDriver48", CommandType.StoredProcedure, Nothing)
    End Function
    Public Function GetBusyDriver72() As DataSet
        Dim da As New DataAccess(connString)
        Return da.GetDataSet("usp_GetBusyDriver72", CommandType.StoredProcedure, Nothing)
    End Function
    Public Function GetBusyDriver7() As DataSet
        Dim da As New DataAccess(connString)
        Return da.GetDataSet("usp_GetBusyDriver7", CommandType.StoredProcedure, Nothing)
    End Function
    Public Function GetBusyDriverMo() As DataSet
        Dim da As New DataAccess(connString)
        Return da.GetDataSet("usp_GetBusyDriverMo", CommandType.StoredProcedure, Nothing)
    End Function

    Public Function GetNoFlag24() As Integer
        Return GetCount("usp_GetNoFlag24")
    End Function
    Public Function GetNoFlagMonth() As Integer
        Return GetCount("usp_GetNoFlagMonth")
    End Function
    Public Function GetNoCancel24() As Integer
        Return GetCount("usp_GetNoCancel24")
    End Function
    Public Function GetNoCancelMonth() As Integer
        Return GetCount("usp_GetNoCancelMonth")
    End Function

    Public Function GetBusyCityMo() As DataSet
        Dim da As New DataAccess(connString)
        Return da.GetDataSet("usp_GetBusyCityMo", CommandType.StoredProcedure, Nothing)
    End Function

    Public Function GetBusySectorMo() As DataSet
        Dim da As New DataAccess(connString)
        Return da.GetDataSet("usp_GetBusySectorMo", CommandType.StoredProcedure, Nothing)
    End Function

    Public Function GetAvgSale() As Decimal
        Return ReturnDecimal("usp_GetAvgSale")
    End Function

    Public Function GetWeather24() As DataSet
        Dim da As New DataAccess(connString)
        Return da.GetDataSet("usp_GetWeather24", CommandType.StoredProcedure, Nothing)
    End Function
    Public Function GetWeather7() As DataSet
        Dim da As New DataAccess(connString)
        Return da.GetDataSet("usp_GetWeather7", CommandType.StoredProcedure, Nothing)
    End Function

    ''' <summary>
    ''' Runs the named procedure and converts the Cnt column of the first row to Integer. For
    ''' example, one row with Cnt = 5 gives 5, and an empty first table gives 0.
    ''' </summary>
    Private Function GetCount(ByVal iSP As String) As Integer
        Try
            Dim ds As DataSet = da.GetDataSet(iSP, CommandType.StoredProcedure, Nothing)
            If ds.Tables(0).Rows.Count > 0 Then
                ' The Object returned by Item is converted implicitly; a DBNull here is not mapped
                ' to 0, and the conversion throws.
                Return ds.Tables(0).Rows(0).Item("Cnt")
            End If
            Return 0
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Same flow as GetCount, but reads column Total and converts it to Decimal, with 0 when the
    ''' first table is empty.
    ''' </summary>
    Private Function ReturnDecimal(ByVal iSP As String) As Decimal
        Try
            Dim ds As DataSet = da.GetDataSet(iSP, CommandType.StoredProcedure, Nothing)
            If ds.Tables(0).Rows.Count > 0 Then
                Return ds.Tables(0).Rows(0).Item("Total")
            End If
            Return 0
        Catch ex As Exception
            Throw ex
        End Try
    End Function

End Class
