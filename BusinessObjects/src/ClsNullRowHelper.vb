''' <summary>
''' Each reader returns a fixed default when the column holds DBNull and converts the value
''' otherwise, so a non-null value of the wrong type still throws.
''' </summary>
Public Class ClsNullRowHelper

    Public Function Int(ByVal dr As DataRow, ByVal col As String) As Integer

        If dr.IsNull(col) Then

            'default value for a null integer is 0
            Return 0
        Else

            ' CInt rounds a fractional value to the nearest even number, so 2.5 gives 2 and 3.5
            ' gives 4.
            Return CInt(dr(col))
        End If

    End Function

    Public Function Dec(ByVal dr As DataRow, ByVal col As String) As Decimal
        Dim iVal As Decimal
        If dr.IsNull(col) Then
            'default value for a null decimal is 0.00
            iVal = 0.0
        Else
            iVal = CDec(dr(col))
        End If
        Return iVal

    End Function

    ''' <summary>
    ''' This is the same as the overload above but selects the column by position.
    ''' </summary>
    Public Function Dec(ByVal dr As DataRow, ByVal col As Integer) As Decimal
        Dim iVal As Decimal
        If dr.IsNull(col) Then
            'default value for a null decimal is 0.00
            iVal = 0.0
        Else
            iVal = CDec(dr(col))
        End If
        Return iVal
    End Function

    Public Function Bool(ByVal dr As DataRow, ByVal col As String) As Boolean

        If dr.IsNull(col) Then
            'default value for a null boolean is "False"
            Return False
        Else

            ' A numeric value converts to True whenever it is not zero.
            Return CBool(dr(col))
        End If

    End Function

    Public Function BoolToInt(ByVal iIN As Boolean) As Integer
        If iIN Then
            Return 1
        Else
            Return 0
        End If

    End Function

    Public Function DateStr(ByVal col As String) As String
        ' In Visual Basic a Nothing string also compares equal to "", so it gets the zero date
        ' too.
        If col = "" Then
            Return "0000-00-00 00:00:00"
        Else
            ' The text is parsed with the current culture and written in 24-hour form, so 2:05 PM
            ' becomes 14:05:00.
            Return CDate(col).ToString("yyyy-MM-dd HH:mm:ss")
        End If

    End Function

    Public Function DateStr(ByVal dr As DataRow, ByVal col As String) As String

        If dr.IsNull(col) Then

            'default value for a null date
            Return "0000-00-00 00:00:00"

        Else

            Return CDate(dr(col)).ToString("yyyy-MM-dd HH:mm:ss")

        End If

    End Function

    ''' <summary>
    ''' Date.MinValue marks a missing value, so callers must compare against it rather than test for
    ''' null.
    ''' </summary>
    Public Function iDate(ByVal dr As DataRow, ByVal col As String) As Date

        If dr.IsNull(col) Then

            'default value for a null date probably ought to be something more
            ' appropriate for your purposes than a minimum value, but it's only
            ' a matter of preference
            Return Date.MinValue

        Else

            Return CDate(dr(col))

        End If

    End Function

    Public Function DateNow(ByVal dr As DataRow, ByVal col As String) As Date

        ' The default is the clock at the moment of the call, so two reads of the same null column
        ' give different values.
        If dr.IsNull(col) Then

            'default value for a null date is the current date and time
            Return Now

        Else

            Return CDate(dr(col))

        End If

    End Function

End Class
