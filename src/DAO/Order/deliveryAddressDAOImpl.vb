Imports System.Data.SqlClient
Imports JALRATIX.DAO.simplyTouchForTakeaway
Imports JALRATIX.Common

Namespace DAO.Order
    ''' <summary>
    ''' Serves the delivery-address lists, narrowed first by postcode and then by suburb. Every
    ''' query opens and closes the instance's one connection, and failures are logged rather than
    ''' thrown.
    ''' </summary>
    Public Class deliveryAddressDAOImpl

        ''' <summary>
        ''' Receives the D1 to D3 log entries, so callers get 1 or an empty list instead of an
        ''' exception.
        ''' </summary>
        Public errorDAO As simplyTouchDAOImpl = New simplyTouchDAOImpl
        ''' <summary>
        ''' The property and both lookups share this one connection and close it in Finally, so
        ''' calls on the same instance must not overlap.
        ''' </summary>
        Private DBConnection As New SqlConnection(Constants.dbConnectionString)

        ''' <summary>
        ''' 0 when the delivery address table can be read, 1 when it cannot.
        ''' </summary>
        Public ReadOnly Property checkIfDeliveryAddressExist() As Integer
            Get
                ' count(*) returns a single row even for an empty table, so a successful Read
                ' means the table is readable, not that it holds addresses.
                Dim cmd As New SqlCommand("select count(*) as theCount from deliveryAddress", DBConnection)
                Dim result As Integer = 1
                Try
                    DBConnection.Open()
                    Dim r As SqlDataReader = cmd.ExecuteReader()
                    If r.Read() Then result = 0
                Catch ex As Exception
                    errorDAO.insertError("D1 " & ex.Message)
                Finally
                    DBConnection.Close()
                End Try
                Return result
            End Get
        End Property

        Private Function readNames(ByVal cmd As SqlCommand, ByVal errCode As String) As List(Of String)
            Dim theList As New List(Of String)
            ' Commands are built without a connection and attached here, so both lookups share the
            ' same open, log and close handling.
            cmd.Connection = DBConnection
            Try
                DBConnection.Open()
                Dim r As SqlDataReader = cmd.ExecuteReader()
                While r.Read()
                    ' Takes the first column only; a null value fails the String conversion, which
                    ' ends the loop, logs the error and keeps the names read so far.
                    theList.Add(r(0))
                End While
            Catch ex As Exception
                errorDAO.insertError(errCode & " " & ex.Message)
            Finally
                DBConnection.Close()
            End Try
            Return theList
        End Function

        Function getSuburbNames(ByVal postcode As String) As List(Of String)
            Dim cmd As New SqlCommand("select distinct t_suburb from deliveryAddress where t_postcode = @postcode order by t_suburb")
            ' A null postcode becomes empty and the value is trimmed, so " 2000 " and "2000" match
            ' the same rows.
            cmd.Parameters.AddWithValue("@postcode", If(postcode, "").Trim)
            Return readNames(cmd, "D2")
        End Function

        Function getStreetNames(ByVal postcode As String, ByVal suburb As String) As List(Of String)
            Dim cmd As New SqlCommand("select distinct t_street from deliveryAddress where t_postcode = @postcode and t_suburb = @suburb order by t_street")
            cmd.Parameters.AddWithValue("@postcode", If(postcode, "").Trim)
            ' The suburb is not trimmed, so it must match exactly, for example as returned by
            ' getSuburbNames.
            cmd.Parameters.AddWithValue("@suburb", If(suburb, ""))
            Return readNames(cmd, "D3")
        End Function

    End Class
End Namespace
