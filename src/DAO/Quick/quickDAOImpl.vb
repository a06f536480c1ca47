Imports System.Data.SqlClient
Imports JALRATIX.DAO.simplyTouchForTakeaway
Imports JALRATIX.DTO.Product
Imports JALRATIX.Common

Namespace DAO.Quick
    ''' <summary>
    ''' Every method opens the shared DBConnection, runs one command and closes the connection in
    ''' Finally. Any exception is logged through errorDAO with a code such as "Q1" and then
    ''' swallowed, so callers get an empty or partial list, or 0. Because the connection is a field,
    ''' calls on one instance must not overlap.
    ''' </summary>
    Public Class quickDAOImpl

        Public errorDAO As simplyTouchDAOImpl = New simplyTouchDAOImpl
        ''' <summary>
        ''' One connection per instance. It is opened and closed inside each method, never held
        ''' between calls.
        ''' </summary>
        Private DBConnection As New SqlConnection(Constants.dbConnectionString)

        Function getAllCategories() As List(Of String)
            ' Distinct returns each category once. Blank categories and hidden products (t_show
            ' other than 1) are left out.
            Dim cmd As New SqlCommand("SELECT distinct t_category FROM products where t_category <> '' and t_show = 1 order by t_category asc", DBConnection)
            Dim theList As New List(Of String)
            Try
                DBConnection.Open()
                ' Closing the connection in Finally also ends this reader.
                Dim r As SqlDataReader = cmd.ExecuteReader()
                While r.Read()
                    theList.Add(r("t_category"))
                End While
            Catch ex As Exception
                ' On failure the list keeps any rows read before the error.
                errorDAO.insertError("Q1 " & ex.Message)
            Finally
                DBConnection.Close()
            End Try
            Return theList
        End Function

        Function updateCategory(ByVal category As String, ByVal ID As Integer) As Integer
            ' Setting t_show to 1 means a rename also makes a hidden category visible again.
            Dim cmd As New SqlCommand("update quickCategories set category = @category, t_show = 1 where ID = @ID", DBConnection)
            ' A Nothing category is sent as an empty string rather than as an unset value.
            cmd.Parameters.AddWithValue("@category", If(category, ""))
            cmd.Parameters.AddWithValue("@ID", ID)
            Dim rows As Integer = 0
            Try
                DBConnection.Open()
                rows = cmd.ExecuteNonQuery()
            Catch ex As Exception
                errorDAO.insertError("Q2 " & ex.Message)
            Finally
                DBConnection.Close()
            End Try
            ' This is 0 when no row has that ID, and also when the update fails.
            Return rows
        End Function

        Function getAllProductForCategory(ByVal category As String) As List(Of productDTO)
            ' The isnull defaults mean the conversions below never meet DBNull. Sorting by ID
            ' after name keeps products with the same name in a fixed order.
            Dim cmd As New SqlCommand("select t_productID, isnull(t_product, '') as t_product, isnull(t_IncTax_s, 0) as t_IncTax_s, isnull(t_picture, '') as t_picture from products where t_show = 1 and t_category = @category order by t_product asc, t_productID asc", DBConnection)
            cmd.Parameters.AddWithValue("@category", If(category, ""))
            Dim theList As New List(Of productDTO)
            Try
                DBConnection.Open()
                Dim r As SqlDataReader = cmd.ExecuteReader()
                While r.Read()
                    Dim p As New productDTO
                    p.t_productIDProperty = CInt(r("t_productID"))
                    p.t_productProperty = r("t_product")
                    p.t_IncTax_sProperty = CDbl(r("t_IncTax_s"))
                    p.t_pictureProperty = r("t_picture")
                    theList.Add(p)
                End While
            Catch ex As Exception
                errorDAO.insertError("Q3 " & ex.Message)
            Finally
                DBConnection.Close()
            End Try
            Return theList
        End Function

        ''' <summary>
        ''' Puts a product on button ID of quick category Column. The caller doubles quotes in the
        ''' name for SQL text; the parameter takes the name as typed.
        ''' </summary>
        Function updateProduct(ByVal ID As Integer, ByVal Column As Integer, ByVal productID As Integer, ByVal Product As String, ByVal Price As Double) As Integer
            ' Column is joined into the column names. For example, Column 3 writes productID_3,
            ' description_3 and t_show_3 of the row with this ID.
            Dim cmd As New SqlCommand("update quickProducts set productID_" & Column & " = @productID, description_" & Column & " = @product, t_show_" & Column & " = 1 where ID = @ID", DBConnection)
            cmd.Parameters.AddWithValue("@productID", productID)
            ' Turns doubled quotes back into single ones, for example "Chef''s Special" becomes
            ' "Chef's Special". This happens because the value goes through a parameter, not SQL
            ' text.
            cmd.Parameters.AddWithValue("@product", If(Product, "").Replace("''", "'"))
            cmd.Parameters.AddWithValue("@ID", ID)
            Dim rows As Integer = 0
            Try
                DBConnection.Open()
                rows = cmd.ExecuteNonQuery()
            Catch ex As Exception
                errorDAO.insertError("Q4 " & ex.Message)
            Finally
                DBConnection.Close()
            End Try
            Return rows
        End Function

    End Class
End Namespace
