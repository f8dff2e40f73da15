Imports MySql.Data.MySqlClient
Imports DataLayer

''' <summary>
''' Holds the company record (name, activation, mail and audio settings) and the calls that read
''' and update it through stored procedures. The public fields are filled only by GetSingleItem.
''' </summary>
Public Class ClsCR

#Region " Class Member Declarations "
    ''' <summary>
    ''' Each method builds a fresh DataAccess from this string, so no connection is kept open
    ''' between calls.
    ''' </summary>
    Private connString As String

    ''' <summary>
    ''' Every field is text; a NULL column reads as an empty string, and a field stays Nothing when
    ''' the query returns no row.
    ''' </summary>
    Public crNameEdit As String
    Public crCity As String
    Public crModule As String
    Public crStoreID As String
    Public crOS As String
    Public crLastOCheck As String
    Public crEml As String
    Public crSmtpServer As String
    Public crSmtpAuth As String
    Public crSmtpPort As String
    Public crSmtpUser As String
    Public crSmtpPass As String
    Public crSmtpReply As String
    Public crAudio As String
#End Region

#Region " Constructor "
    Sub New(ByVal myConnString As String)
        Me.connString = myConnString
    End Sub
#End Region

#Region " Class Method Implementations "
    ''' <summary>
    ''' Reads the one company record into a new object that carries the same connection string.
    ''' </summary>
    Public Function GetSingleItem() As ClsCR
        Try
            Dim da As New DataLayer.DataAccess(Me.connString)
            Dim oItem As New ClsCR(Me.connString)
            ' Only the first result table is read, and each row overwrites the same fields, so
            ' with several rows the last one wins and with none the new object keeps all fields
            ' Nothing.
            For Each row As DataRow In da.GetDataSet("usp_SelectCR", System.Data.CommandType.StoredProcedure, Nothing).Tables(0).Rows
                ' These names must match the columns usp_SelectCR returns; a column missing from
                ' the row makes the indexer throw, and the caller gets that exception.
                oItem.crNameEdit = row("NameEdit").ToString
                oItem.crCity = row("City").ToString
                oItem.crModule = row("Module").ToString
                oItem.crStoreID = row("StoreID").ToString
                oItem.crOS = row("OS").ToString
                oItem.crLastOCheck = row("LastOCheck").ToString
                oItem.crEml = row("Eml").ToString
                oItem.crSmtpServer = row("SmtpServer").ToString
                oItem.crSmtpAuth = row("SmtpAuth").ToString
                oItem.crSmtpPort = row("SmtpPort").ToString
                oItem.crSmtpUser = row("SmtpUser").ToString
                oItem.crSmtpPass = row("SmtpPass").ToString
                oItem.crSmtpReply = row("SmtpReply").ToString
                oItem.crAudio = row("Audio").ToString
            Next
            Return oItem
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Authentication and port go in as Boolean and Integer, while GetSingleItem reads them back as
    ''' strings.
    ''' </summary>
    Public Sub UpdateEml(ByVal iServer As String, ByVal iAuth As Boolean, ByVal iPort As Integer, ByVal iUser As String, ByVal iPass As String, ByVal iReply As String)
        Try
            Dim da As New DataLayer.DataAccess(Me.connString)
            ' params(5) gives six slots, indexes 0 to 5, one for each value passed below.
            Dim params(5) As MySql.Data.MySqlClient.MySqlParameter
            params(0) = New MySql.Data.MySqlClient.MySqlParameter("iServer", iServer)
            params(1) = New MySql.Data.MySqlClient.MySqlParameter("iAuth", iAuth)
            params(2) = New MySql.Data.MySqlClient.MySqlParameter("iPort", iPort)
            params(3) = New MySql.Data.MySqlClient.MySqlParameter("iUser", iUser)
            params(4) = New MySql.Data.MySqlClient.MySqlParameter("iPass", iPass)
            params(5) = New MySql.Data.MySqlClient.MySqlParameter("iReply", iReply)
            ' Nothing is read back, so this object's crSmtp fields keep their old values until
            ' GetSingleItem is called again.
            da.PerformCommand("usp_UpdateEml", CommandType.StoredProcedure, params)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Public Sub UpdateAudio(ByVal iAudio As String)
        Try
            Dim da As New DataLayer.DataAccess(Me.connString)
            ' params(0) is a one-element array holding the single audio value.
            Dim params(0) As MySql.Data.MySqlClient.MySqlParameter
            params(0) = New MySql.Data.MySqlClient.MySqlParameter("iAudio", iAudio)
            ' crAudio on this object is not changed here; a fresh GetSingleItem call shows the
            ' stored value.
            da.PerformCommand("usp_UpdateAudio", CommandType.StoredProcedure, params)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
#End Region

End Class
