Imports JALRATIX.Common
Imports JALRATIX.DTO.Product
Imports JALRATIX.DTO.WaiterPOS

Namespace DAO.Product
    ''' <summary>
    ''' Data-access class for products and the related tables: quick buttons and categories, custom
    ''' and pizza items, promotions, append items and the waiter option popups. Each data method
    ''' builds one SQL string, opens the shared connection, runs it, maps any rows into DTOs and
    ''' closes the connection in Finally. Failures go to errorDAO instead of reaching the caller.
    ''' Write methods catch only SqlException, so other exceptions still propagate once the
    ''' connection is closed. Read methods catch any Exception and return whatever they had
    ''' collected before the failure.
    ''' </summary>
    Public Class ProductDAOImpl
        Implements productDAO

        ''' <summary>
        ''' One SqlConnection per instance, shared by every method. Each method opens it inside its
        ''' Try and closes it in Finally. Calls on the same instance therefore must not overlap or
        ''' nest: SqlConnection.Open throws InvalidOperationException when the connection is already
        ''' open, and the failing call's Finally would then close the connection the other call is
        ''' using.
        ''' </summary>
        Private DBConnection As SqlClient.SqlConnection = New SqlClient.SqlConnection(Constants.dbConnectionString)

        ''' <summary>
        ''' Error sink for this class. Each catch block passes the exception message with a short
        ''' tag such as "C5 " in front, so a log entry can be traced back to the statement that
        ''' failed.
        ''' </summary>
        Public errorDAO As New JALRATIX.DAO.simplyTouchForTakeaway.simplyTouchDAOImpl

        ''' <summary>
        ''' Inserts one new product row from the DTO plus a supplier name passed separately. Returns
        ''' the number of rows inserted: 1 on success, 0 when SQL Server rejects the statement.
        ''' </summary>
        Public Function addProduct(ByVal theProduct As productDTO, ByVal theSupplier As String) As Integer Implements productDAO.addProduct
            ' Left at the Integer default of 0 if ExecuteNonQuery never returns, which is how
            ' callers see a failed insert.
            Dim rowsAffected As Integer
            Dim command As SqlClient.SqlCommand = New SqlClient.SqlCommand
            ' Text values have single quotes doubled before they are embedded; for example O'Brien
            ' becomes O''Brien inside the literal. t_show is fixed at 1, so the new row appears in
            ' every t_show = 1 lookup, and lastUpdate and t_date both get the server clock through
            ' {fn now()}. t_half, isPizza, t_product_invoice and t_initial_weight are not in the
            ' column list, so they take the table defaults; updateProduct is the method that
            ' writes t_half and isPizza. chkA to chkE feed t_sentToPrinter_a to t_sentToPrinter_e.
            ' Barcode, line2, location and picture go in as non-Unicode literals (no N prefix).
            command.CommandText = "insert into products (t_Tax_takeouts, t_ExTax_takeouts, t_IncTax_takeouts, t_supplier, t_IncTax_hh, t_product_long, t_Tax_h, t_ExTax_h, t_IncTax_h, t_itemCategory, t_scale, lastUpdate, [t_product],[t_barcode],[t_line1],[t_line2],[t_category],[t_location],[t_stock],[t_notify],[t_Tax_c],[t_ExTax_c],[t_IncTax_c],[t_Tax_s],[t_ExTax_s],[t_IncTax_s],[t_picture],[t_ignoreStock],[t_date], t_show, t_sentToPrinter,[t_sentToPrinterBar],[t_sentToPrinterPizza], t_popupID, doNotDiscount, t_sentToPrinter_a, t_sentToPrinter_b, t_sentToPrinter_c, t_sentToPrinter_d, t_sentToPrinter_e) values (" & theProduct.t_Tax_takeoutsProperty & "," & theProduct.t_ExTax_takeoutsProperty & "," & theProduct.t_IncTax_takeoutsProperty & ",N'" & theSupplier.Replace("'", "''") & "', " & theProduct.t_IncTax_hhProperty & ",N'" & theProduct.t_product_longProperty.Replace("'", "''") & "'," & theProduct.t_Tax_hProperty & "," & theProduct.t_ExTax_hProperty & "," & theProduct.t_IncTax_hProperty & "," & theProduct.t_itemCategoryProperty & "," & theProduct.t_scaleProperty & ",{fn now() }, N'" & theProduct.t_productProperty.Replace("'", "''") & "','" & theProduct.t_barcodeProperty.Replace("'", "''") & "',N'" & theProduct.t_line1Property.Replace("'", "''") & "','" & theProduct.t_line2Property.Replace("'", "''") & "',N'" & theProduct.t_categoryProperty.Replace("'", "''") & "','" & theProduct.t_locationProperty.Replace("'", "''") & "'," & theProduct.t_stockProperty & "," & theProduct.t_notifyProperty & "," & theProduct.t_Tax_cProperty & "," & theProduct.t_ExTax_cProperty & "," & theProduct.t_IncTax_cProperty & "," & theProduct.t_Tax_sProperty & "," & theProduct.t_ExTax_sProperty & "," & theProduct.t_IncTax_sProperty & ",'" & theProduct.t_pictureProperty.Replace("'", "''") & "'," & theProduct.t_ignoreStockProperty & ", {fn now() }, 1, " & theProduct.t_sentToPrinterProperty & ", " & theProduct.T_sentToPrinterBarProperty & ", " & theProduct.T_sentToPrinterPizzaProperty & ", " & theProduct.t_popupIDProperty & ", " & theProduct.doNotDiscountProperty & ", " & theProduct.chkAProperty & ", " & theProduct.chkBProperty & ", " & theProduct.chkCProperty & ", " & theProduct.chkDProperty & ", " & theProduct.chkEProperty & ")"

            ' The connection is assigned after the text is built. Nothing touches the database
            ' until Open in the Try.
            command.Connection = DBConnection
            Try
                DBConnection.Open()

                rowsAffected = command.ExecuteNonQuery()

            Catch er As SqlClient.SqlException
                ' Only SqlException is handled here. Any other exception leaves the method after
                ' Finally has closed the connection.
                errorDAO.insertError("C1 " & er.Message)
            Finally
                ' Closing in Finally is required because the connection is shared. If it stayed
                ' open after an error, the next call's Open would throw.
                command.Connection.Close()
            End Try
            Return rowsAffected
        End Function

        ''' <summary>
        ''' Clones an existing product under a new description and returns the new product's ID, or
        ''' 0 if nothing was copied.
        ''' </summary>
        Public Function duplicateProduct(ByVal newDescription As String, ByVal productID As Integer, ByVal isPizza As Integer, ByVal theSupplier As String) As Integer Implements productDAO.duplicateProduct
            ' Runs INSERT ... SELECT from the row whose t_productID is productID. Both t_product
            ' and t_product_long get newDescription, and isPizza gets the argument. Takeout prices
            ' fall back to 0 and the supplier to an empty string when null. Every other listed
            ' column, including t_show, t_category and lastUpdate, is copied unchanged from the
            ' source row. The second statement, scope_identity(), returns the identity generated
            ' by this insert in this scope.
            Dim theCommand As String = "insert into products (t_Tax_takeouts, t_ExTax_takeouts, t_IncTax_takeouts, t_supplier, t_IncTax_hh, t_product_long, t_Tax_h, t_ExTax_h, t_IncTax_h, t_itemCategory, isPizza, t_scale, lastUpdate, [t_product],[t_barcode],[t_line1],[t_line2],[t_category],[t_location],[t_stock],[t_notify],[t_Tax_c],[t_ExTax_c],[t_IncTax_c],[t_Tax_s],[t_ExTax_s],[t_IncTax_s],[t_picture],[t_ignoreStock],[t_date], t_show, t_sentToPrinter,[t_sentToPrinterBar],[t_sentToPrinterPizza], t_popupID, doNotDiscount, t_sentToPrinter_a, t_sentToPrinter_b, t_sentToPrinter_c, t_sentToPrinter_d, t_sentToPrinter_e) select isnull(t_Tax_takeouts, '0') as t_Tax_takeouts, isnull(t_ExTax_takeouts, '0') as t_ExTax_takeouts, isnull(t_IncTax_takeouts, '0') as t_IncTax_takeouts, isnull(t_supplier, '') as t_supplier, t_IncTax_hh, '" & newDescription.Replace("'", "''") & "', t_Tax_h, t_ExTax_h, t_IncTax_h, t_itemCategory, " & isPizza & " as isPizza, t_scale, lastUpdate, '" & newDescription.Replace("'", "''") & "' as t_product,[t_barcode],[t_line1],[t_line2],[t_category],[t_location],[t_stock],[t_notify],[t_Tax_c],[t_ExTax_c],[t_IncTax_c],[t_Tax_s],[t_ExTax_s],[t_IncTax_s],[t_picture],[t_ignoreStock],[t_date], t_show, t_sentToPrinter,[t_sentToPrinterBar],[t_sentToPrinterPizza], t_popupID, doNotDiscount, t_sentToPrinter_a, t_sentToPrinter_b, t_sentToPrinter_c, t_sentToPrinter_d, t_sentToPrinter_e from products where t_productID = " & productID & "; select scope_identity() as t_productID;"
            Dim command As SqlClient.SqlCommand = New SqlClient.SqlCommand(theCommand, DBConnection)
            Dim theReader As SqlClient.SqlDataReader
            Dim theValue As Integer = 0
            Try
                command.Connection.Open()
                ' The INSERT returns no result set, so the reader's first and only result set is
                ' the scope_identity() row.
                theReader = command.ExecuteReader()
                While theReader.Read()
                    ' scope_identity() comes back as a decimal and is converted implicitly to
                    ' Integer. If productID matched no row, nothing is inserted and
                    ' scope_identity() is NULL. Assigning that DBNull throws, the catch below logs
                    ' it and the method returns 0.
                    theValue = theReader("t_productID")
                End While
            Catch e As Exception
                ' Catching Exception rather than SqlException means a missing source row and a SQL
                ' error both end in the same 0 result.
                errorDAO.insertError("C2 " & e.Message)
            Finally
                command.Connection.Close()
            End Try
            Return theValue
        End Function

        ''' <summary>
        ''' Overwrites the listed columns of the row identified by t_productIDProperty with the
        ''' DTO's values. Returns 1 when that row exists and 0 when it does not or when the
        ''' statement fails.
        ''' </summary>
        Public Function updateProduct(ByVal theProduct As productDTO, ByVal theSupplier As String) As Integer Implements productDAO.updateProduct
            Dim rowsAffected As Integer
            Dim command As SqlClient.SqlCommand = New SqlClient.SqlCommand
            ' t_show, t_date, t_product_invoice and t_initial_weight are not in the SET list, so
            ' an update never shows, hides or re-dates a product. lastUpdate is set to the server
            ' clock, which moves the product to the front of the "Show All" listing in getProduct,
            ' because that listing sorts by lastUpdate descending. Unlike addProduct, this
            ' statement writes t_half and isPizza.
            command.CommandText = "update products set t_Tax_takeouts = " & theProduct.t_Tax_takeoutsProperty & ", t_ExTax_takeouts = " & theProduct.t_ExTax_takeoutsProperty & ", t_IncTax_takeouts = " & theProduct.t_IncTax_takeoutsProperty & ", t_supplier = N'" & theSupplier.Replace("'", "''") & "', t_IncTax_hh = " & theProduct.t_IncTax_hhProperty & ", t_product_long = N'" & theProduct.t_product_longProperty.Replace("'", "''") & "', t_Tax_h = " & theProduct.t_Tax_hProperty & ", t_ExTax_h = " & theProduct.t_ExTax_hProperty & ", t_IncTax_h = " & theProduct.t_IncTax_hProperty & ", t_itemCategory = " & theProduct.t_itemCategoryProperty & ", t_scale = " & theProduct.t_scaleProperty & ", t_half = " & theProduct.t_halfProperty & ", isPizza = " & theProduct.isPizzaProperty & ", t_sentToPrinter_a = " & theProduct.chkAProperty & ", t_sentToPrinter_b = " & theProduct.chkBProperty & ", t_sentToPrinter_c = " & theProduct.chkCProperty & ", t_sentToPrinter_d = " & theProduct.chkDProperty & ", t_sentToPrinter_e = " & theProduct.chkEProperty & ", lastUpdate = {fn now() }, doNotDiscount = " & theProduct.doNotDiscountProperty & ", t_popupID = " & theProduct.t_popupIDProperty & ", t_product = N'" & theProduct.t_productProperty.Replace("'", "''") & "',t_barcode = '" & theProduct.t_barcodeProperty.Replace("'", "''") & "',t_line1 = N'" & theProduct.t_line1Property.Replace("'", "''") & "',t_line2 = '" & theProduct.t_line2Property.Replace("'", "''") & "',t_category = N'" & theProduct.t_categoryProperty.Replace("'", "''") & "',t_location = '" & theProduct.t_locationProperty.Replace("'", "''") & "',t_stock = " & theProduct.t_stockProperty & ",t_notify = " & theProduct.t_notifyProperty & ",t_Tax_c = " & theProduct.t_Tax_cProperty & ",t_ExTax_c = " & theProduct.t_ExTax_cProperty & ",t_IncTax_c = " & theProduct.t_IncTax_cProperty & ",t_Tax_s = " & theProduct.t_Tax_sProperty & ",t_ExTax_s = " & theProduct.t_ExTax_sProperty & ",t_IncTax_s = " & theProduct.t_IncTax_sProperty & ",t_picture = '" & theProduct.t_pictureProperty.Replace("'", "''") & "',t_ignoreStock = " & theProduct.t_ignoreStockProperty & ", t_sentToPrinter = " & theProduct.t_sentToPrinterProperty & ", t_sentToPrinterBar = " & theProduct.T_sentToPrinterBarProperty & ", t_sentToPrinterPizza = " & theProduct.T_sentToPrinterPizzaProperty & " where t_productID = " & theProduct.t_productIDProperty & ""

            command.Connection = DBConnection
            Try
                DBConnection.Open()
                rowsAffected = command.ExecuteNonQuery()
            Catch er As SqlClient.SqlException
                errorDAO.insertError("C3 " & er.Message)
            Finally
                command.Connection.Close()
            End Try
            Return rowsAffected
        End Function

        ''' <summary>
        ''' Hides a product instead of deleting it, then clears every quick-button slot that points
        ''' at it. Returns the total rows changed across all statements in the batch.
        ''' </summary>
        Public Function deleteProduct(ByVal ProductID As Integer) As Integer Implements productDAO.deleteProduct
            Dim rowsAffected As Integer
            Dim theCommand As SqlClient.SqlCommand = New SqlClient.SqlCommand
            ' Setting t_show to 0 removes the product from every lookup here that filters on
            ' t_show = 1. The row itself stays, so getAllDeletedProducts and syncGetProducts still
            ' return it.
            theCommand.CommandText = "update products set t_show = 0 where t_productID = " & ProductID & ""
            ' The quickProducts table holds 24 parallel column sets (productID_1 to productID_24
            ' and so on). One UPDATE per set is appended to the same command so the whole batch
            ' runs in a single round trip.
            For x As Integer = 1 To 24
                With theCommand
                    ' For x = 3 this appends: update quickProducts set productID_3 = 0,
                    ' description_3 = '', picture_3 = '', color_3 = '', t_show_3 = 0 where
                    ' productID_3 = <ProductID>. Set 24 is included, the same set swapCategories
                    ' uses as its temporary copy.
                    .CommandText = theCommand.CommandText & " update quickProducts set productID_" & x & " = 0, description_" & x & " = '', picture_" & x & " = '', color_" & x & " = '', t_show_" & x & " = 0 where productID_" & x & " = " & ProductID & ""
                End With
            Next

            theCommand.Connection = DBConnection
            Try
                DBConnection.Open()
                ' ExecuteNonQuery adds up the rows from all 25 statements. For example, a product
                ' placed on two quick buttons gives 1 + 2 = 3.
                rowsAffected = theCommand.ExecuteNonQuery()
            Catch er As SqlClient.SqlException
                errorDAO.insertError("C4 " & er.Message)
            Finally
                theCommand.Connection.Close()
            End Try
            Return rowsAffected
        End Function

        ''' <summary>
        ''' Splits a search phrase into keywords for the multi-word LIKE searches in getProduct and
        ''' searchByBarcode. It has no Implements clause, so it is not part of productDAO and runs
        ''' no SQL.
        ''' </summary>
        Public Function returnListOfKeywords(ByVal search As String) As List(Of String)
            Dim theList As New List(Of String)
            Try
                Dim theSeparate As Char() = {" "}
                ' Splits on single spaces only. Two adjacent spaces produce an empty token, which
                ' is kept. An empty keyword turns into LIKE '%%' in the callers and matches every
                ' non-null value.
                Dim ret() As String = search.Split(theSeparate)
                For Each s As String In ret
                    ' Drops tokens that are exactly ",", ".", "AND" in any letter case, an
                    ' apostrophe, or "&". Punctuation attached to a word stays, so "Fish & Chips"
                    ' gives [Fish, Chips] but "Fish, Chips" gives [Fish,, Chips]. ToUpper only
                    ' changes the result for the AND test.
                    If s.ToUpper = "," Or s.ToUpper = "." Or s.ToUpper = "AND" Or s.ToUpper = "'" Or s.ToUpper = "&" Then
                    Else
                        theList.Add(s)
                    End If
                Next

            Catch ex As Exception
                ' If anything in the split throws, the caller still gets a one-element list
                ' holding the original text, which the callers treat as a single-keyword search.
                theList = New List(Of String)
                theList.Add(search)
            End Try
            Return theList
        End Function

        ''' <summary>
        ''' Returns the visible products (t_show = 1) chosen by searchOption. When searchOption
        ''' matches none of the six named searches, nextDirection picks a single record to step
        ''' through products by ID. If neither selects a branch, command stays empty, ExecuteReader
        ''' throws, and the error is logged with an empty list returned.
        ''' </summary>
        Public Function getProduct(ByVal searchQuery As String, ByVal searchOption As String, ByVal nextID As Integer, ByVal nextDirection As Integer) As List(Of productDTO) Implements productDAO.getProduct
            Dim command As String = ""
            ' Escaping once here covers every branch, including the keywords that
            ' returnListOfKeywords later cuts from this already-escaped text.
            searchQuery = searchQuery.Replace("'", "''")

            ' searchOption is tested before nextDirection. Any of the named options takes priority
            ' even when nextDirection is set.
            If searchOption = "Product ID" Then
                ' The ID is compared with a quoted literal, which SQL Server converts to the
                ' column's type. Text that is not a number raises a conversion error, which is
                ' logged, and the result is an empty list.
                command = "SELECT isnull(t_product_invoice, '') as t_product_invoice, isnull([t_Tax_takeouts], '0') as [t_Tax_takeouts], isnull([t_ExTax_takeouts], '0') as [t_ExTax_takeouts], isnull([t_IncTax_takeouts], '0') as [t_IncTax_takeouts], isnull([t_IncTax_hh], '0') as [t_IncTax_hh], isnull([t_product_long], '') as [t_product_long], isnull([t_Tax_h], '0') as [t_Tax_h], isnull([t_ExTax_h], '0') as [t_ExTax_h], isnull([t_IncTax_h], '0') as [t_IncTax_h], isnull([t_itemCategory], '0') as [t_itemCategory], isnull([t_scale], '0') as [t_scale], isnull([t_half], '99') as [t_half], isnull([isPizza], '0') as [isPizza], isnull([t_sentToPrinter_a], '0') as [t_sentToPrinter_a], isnull([t_sentToPrinter_b], '0') as [t_sentToPrinter_b], isnull([t_sentToPrinter_c], '0') as [t_sentToPrinter_c], isnull([t_sentToPrinter_d], '0') as [t_sentToPrinter_d], isnull([t_sentToPrinter_e], '0') as [t_sentToPrinter_e], isnull([doNotDiscount], '0') as [doNotDiscount], isnull([t_popupID], '0') as [t_popupID], isnull([t_sentToPrinterPizza], '0') as [t_sentToPrinterPizza], isnull([t_sentToPrinterBar], '0') as [t_sentToPrinterBar], isnull([t_sentToPrinter], '0') as [t_sentToPrinter], isnull([t_productID], '0') as [t_productID],isnull([t_product], '') as [t_product],isnull([t_barcode], '') as [t_barcode],isnull([t_line1], '') as [t_line1],isnull([t_line2], '') as [t_line2],isnull([t_category], '') as [t_category],isnull([t_location], '') as [t_location],isnull([t_stock], '0') as [t_stock],isnull([t_notify], '0') as [t_notify],isnull([t_Tax_c], '0') as [t_Tax_c],isnull([t_ExTax_c], '0') as [t_ExTax_c],isnull([t_IncTax_c], '0') as [t_IncTax_c],isnull([t_Tax_s], '0') as [t_Tax_s],isnull([t_ExTax_s], '0') as [t_ExTax_s],isnull([t_IncTax_s], '0') as [t_IncTax_s],isnull([t_picture], '') as [t_picture],isnull([t_ignoreStock], '0') as [t_ignoreStock] FROM [products] where [t_productID] = '" & searchQuery & "' and t_show = 1 order by t_productID desc"
            ElseIf searchOption = "Product Description" Then
                Dim theResults As New List(Of String)
                ' Zero or one keyword falls through to searching the whole escaped phrase. For
                ' example, "and" yields no keywords and is searched as '%and%'.
                theResults = returnListOfKeywords(searchQuery)

                Dim theSearchQuery As String = String.Empty

                If theResults.Count <= 1 Then
                    theSearchQuery = "(t_product like '%" & searchQuery & "%' COLLATE SQL_Latin1_General_CP1_CI_AS or t_product_invoice like '%" & searchQuery & "%' COLLATE SQL_Latin1_General_CP1_CI_AS)"
                Else
                    ' Every keyword must appear in either t_product or t_product_invoice, in any
                    ' order. "fish chips" becomes ((t_product like '%fish%' ... or
                    ' t_product_invoice like '%fish%' ...) and (t_product like '%chips%' ... or
                    ' t_product_invoice like '%chips%' ...)).
                    For i As Integer = 0 To theResults.Count - 1
                        If i = 0 Then
                            theSearchQuery = "((t_product like '%" & theResults(i).ToString & "%' COLLATE SQL_Latin1_General_CP1_CI_AS or t_product_invoice like '%" & theResults(i).ToString & "%' COLLATE SQL_Latin1_General_CP1_CI_AS)"
                        Else
                            theSearchQuery = theSearchQuery & " and (t_product like '%" & theResults(i).ToString & "%' COLLATE SQL_Latin1_General_CP1_CI_AS or t_product_invoice like '%" & theResults(i).ToString & "%' COLLATE SQL_Latin1_General_CP1_CI_AS)"
                        End If
                    Next
                    ' Closes the outer parenthesis opened by the first keyword. The ANDed group
                    ' then sits as one condition before the "and t_show = 1" that follows.
                    theSearchQuery = theSearchQuery & ")"

                End If

                ' COLLATE SQL_Latin1_General_CP1_CI_AS makes the LIKE tests case-insensitive
                ' whatever the column collation. Results are sorted by name and then t_line1.
                command = "SELECT isnull(t_product_invoice, '') as t_product_invoice, isnull([t_Tax_takeouts], '0') as [t_Tax_takeouts], isnull([t_ExTax_takeouts], '0') as [t_ExTax_takeouts], isnull([t_IncTax_takeouts], '0') as [t_IncTax_takeouts], isnull([t_IncTax_hh], '0') as [t_IncTax_hh], isnull([t_product_long], '') as [t_product_long], isnull([t_Tax_h], '0') as [t_Tax_h], isnull([t_ExTax_h], '0') as [t_ExTax_h], isnull([t_IncTax_h], '0') as [t_IncTax_h], isnull([t_itemCategory], '0') as [t_itemCategory], isnull([t_scale], '0') as [t_scale], isnull([t_half], '99') as [t_half], isnull([isPizza], '0') as [isPizza], isnull([t_sentToPrinter_a], '0') as [t_sentToPrinter_a], isnull([t_sentToPrinter_b], '0') as [t_sentToPrinter_b], isnull([t_sentToPrinter_c], '0') as [t_sentToPrinter_c], isnull([t_sentToPrinter_d], '0') as [t_sentToPrinter_d], isnull([t_sentToPrinter_e], '0') as [t_sentToPrinter_e], isnull([doNotDiscount], '0') as [doNotDiscount], isnull([t_popupID], '0') as [t_popupID], isnull([t_sentToPrinterPizza], '0') as [t_sentToPrinterPizza], isnull([t_sentToPrinterBar], '0') as [t_sentToPrinterBar], isnull([t_sentToPrinter], '0') as [t_sentToPrinter], isnull([t_productID], '0') as [t_productID],isnull([t_product], '') as [t_product],isnull([t_barcode], '') as [t_barcode],isnull([t_line1], '') as [t_line1],isnull([t_line2], '') as [t_line2],isnull([t_category], '') as [t_category],isnull([t_location], '') as [t_location],isnull([t_stock], '0') as [t_stock],isnull([t_notify], '0') as [t_notify],isnull([t_Tax_c], '0') as [t_Tax_c],isnull([t_ExTax_c], '0') as [t_ExTax_c],isnull([t_IncTax_c], '0') as [t_IncTax_c],isnull([t_Tax_s], '0') as [t_Tax_s],isnull([t_ExTax_s], '0') as [t_ExTax_s],isnull([t_IncTax_s], '0') as [t_IncTax_s],isnull([t_picture], '') as [t_picture],isnull([t_ignoreStock], '0') as [t_ignoreStock] FROM [products] where " & theSearchQuery & " and t_show = 1 order by t_product asc, t_line1 asc"
            ElseIf searchOption = "Product Description Exact" Then
                ' Whole-name equality, compared under the column's own collation. Several visible
                ' rows can share a name, and they come back oldest ID first.
                command = "SELECT isnull(t_product_invoice, '') as t_product_invoice, isnull([t_Tax_takeouts], '0') as [t_Tax_takeouts], isnull([t_ExTax_takeouts], '0') as [t_ExTax_takeouts], isnull([t_IncTax_takeouts], '0') as [t_IncTax_takeouts], isnull([t_IncTax_hh], '0') as [t_IncTax_hh], isnull([t_product_long], '') as [t_product_long], isnull([t_Tax_h], '0') as [t_Tax_h], isnull([t_ExTax_h], '0') as [t_ExTax_h], isnull([t_IncTax_h], '0') as [t_IncTax_h], isnull([t_itemCategory], '0') as [t_itemCategory], isnull([t_scale], '0') as [t_scale], isnull([t_half], '99') as [t_half], isnull([isPizza], '0') as [isPizza], isnull([t_sentToPrinter_a], '0') as [t_sentToPrinter_a], isnull([t_sentToPrinter_b], '0') as [t_sentToPrinter_b], isnull([t_sentToPrinter_c], '0') as [t_sentToPrinter_c], isnull([t_sentToPrinter_d], '0') as [t_sentToPrinter_d], isnull([t_sentToPrinter_e], '0') as [t_sentToPrinter_e], isnull([doNotDiscount], '0') as [doNotDiscount], isnull([t_popupID], '0') as [t_popupID], isnull([t_sentToPrinterPizza], '0') as [t_sentToPrinterPizza], isnull([t_sentToPrinterBar], '0') as [t_sentToPrinterBar], isnull([t_sentToPrinter], '0') as [t_sentToPrinter], isnull([t_productID], '0') as [t_productID],isnull([t_product], '') as [t_product],isnull([t_barcode], '') as [t_barcode],isnull([t_line1], '') as [t_line1],isnull([t_line2], '') as [t_line2],isnull([t_category], '') as [t_category],isnull([t_location], '') as [t_location],isnull([t_stock], '0') as [t_stock],isnull([t_notify], '0') as [t_notify],isnull([t_Tax_c], '0') as [t_Tax_c],isnull([t_ExTax_c], '0') as [t_ExTax_c],isnull([t_IncTax_c], '0') as [t_IncTax_c],isnull([t_Tax_s], '0') as [t_Tax_s],isnull([t_ExTax_s], '0') as [t_ExTax_s],isnull([t_IncTax_s], '0') as [t_IncTax_s],isnull([t_picture], '') as [t_picture],isnull([t_ignoreStock], '0') as [t_ignoreStock] FROM [products] where t_product = '" & searchQuery & "' and t_show = 1 order by t_productID asc"
            ElseIf searchOption = "Barcode" Then
                ' Exact barcode match. Newest ID first, so the most recent product comes first
                ' when a barcode is shared.
                command = "SELECT isnull(t_product_invoice, '') as t_product_invoice, isnull([t_Tax_takeouts], '0') as [t_Tax_takeouts], isnull([t_ExTax_takeouts], '0') as [t_ExTax_takeouts], isnull([t_IncTax_takeouts], '0') as [t_IncTax_takeouts], isnull([t_IncTax_hh], '0') as [t_IncTax_hh], isnull([t_product_long], '') as [t_product_long], isnull([t_Tax_h], '0') as [t_Tax_h], isnull([t_ExTax_h], '0') as [t_ExTax_h], isnull([t_IncTax_h], '0') as [t_IncTax_h], isnull([t_itemCategory], '0') as [t_itemCategory], isnull([t_scale], '0') as [t_scale], isnull([t_half], '99') as [t_half], isnull([isPizza], '0') as [isPizza], isnull([t_sentToPrinter_a], '0') as [t_sentToPrinter_a], isnull([t_sentToPrinter_b], '0') as [t_sentToPrinter_b], isnull([t_sentToPrinter_c], '0') as [t_sentToPrinter_c], isnull([t_sentToPrinter_d], '0') as [t_sentToPrinter_d], isnull([t_sentToPrinter_e], '0') as [t_sentToPrinter_e], isnull([doNotDiscount], '0') as [doNotDiscount], isnull([t_popupID], '0') as [t_popupID], isnull([t_sentToPrinterPizza], '0') as [t_sentToPrinterPizza], isnull([t_sentToPrinterBar], '0') as [t_sentToPrinterBar], isnull([t_sentToPrinter], '0') as [t_sentToPrinter], isnull([t_productID], '0') as [t_productID],isnull([t_product], '') as [t_product],isnull([t_barcode], '') as [t_barcode],isnull([t_line1], '') as [t_line1],isnull([t_line2], '') as [t_line2],isnull([t_category], '') as [t_category],isnull([t_location], '') as [t_location],isnull([t_stock], '0') as [t_stock],isnull([t_notify], '0') as [t_notify],isnull([t_Tax_c], '0') as [t_Tax_c],isnull([t_ExTax_c], '0') as [t_ExTax_c],isnull([t_IncTax_c], '0') as [t_IncTax_c],isnull([t_Tax_s], '0') as [t_Tax_s],isnull([t_ExTax_s], '0') as [t_ExTax_s],isnull([t_IncTax_s], '0') as [t_IncTax_s],isnull([t_picture], '') as [t_picture],isnull([t_ignoreStock], '0') as [t_ignoreStock] FROM [products] where t_barcode = '" & searchQuery & "' and t_show = 1 order by t_productID desc"
            ElseIf searchOption = "By Category" Then
                ' Category substring match, so "Drink" also returns products in "Soft Drinks".
                command = "SELECT isnull(t_product_invoice, '') as t_product_invoice, isnull([t_Tax_takeouts], '0') as [t_Tax_takeouts], isnull([t_ExTax_takeouts], '0') as [t_ExTax_takeouts], isnull([t_IncTax_takeouts], '0') as [t_IncTax_takeouts], isnull([t_IncTax_hh], '0') as [t_IncTax_hh], isnull([t_product_long], '') as [t_product_long], isnull([t_Tax_h], '0') as [t_Tax_h], isnull([t_ExTax_h], '0') as [t_ExTax_h], isnull([t_IncTax_h], '0') as [t_IncTax_h], isnull([t_itemCategory], '0') as [t_itemCategory], isnull([t_scale], '0') as [t_scale], isnull([t_half], '99') as [t_half], isnull([isPizza], '0') as [isPizza], isnull([t_sentToPrinter_a], '0') as [t_sentToPrinter_a], isnull([t_sentToPrinter_b], '0') as [t_sentToPrinter_b], isnull([t_sentToPrinter_c], '0') as [t_sentToPrinter_c], isnull([t_sentToPrinter_d], '0') as [t_sentToPrinter_d], isnull([t_sentToPrinter_e], '0') as [t_sentToPrinter_e], isnull([doNotDiscount], '0') as [doNotDiscount], isnull([t_popupID], '0') as [t_popupID], isnull([t_sentToPrinterPizza], '0') as [t_sentToPrinterPizza], isnull([t_sentToPrinterBar], '0') as [t_sentToPrinterBar], isnull([t_sentToPrinter], '0') as [t_sentToPrinter], isnull([t_productID], '0') as [t_productID],isnull([t_product], '') as [t_product],isnull([t_barcode], '') as [t_barcode],isnull([t_line1], '') as [t_line1],isnull([t_line2], '') as [t_line2],isnull([t_category], '') as [t_category],isnull([t_location], '') as [t_location],isnull([t_stock], '0') as [t_stock],isnull([t_notify], '0') as [t_notify],isnull([t_Tax_c], '0') as [t_Tax_c],isnull([t_ExTax_c], '0') as [t_ExTax_c],isnull([t_IncTax_c], '0') as [t_IncTax_c],isnull([t_Tax_s], '0') as [t_Tax_s],isnull([t_ExTax_s], '0') as [t_ExTax_s],isnull([t_IncTax_s], '0') as [t_IncTax_s],isnull([t_picture], '') as [t_picture],isnull([t_ignoreStock], '0') as [t_ignoreStock] FROM [products] where t_category like '%" & searchQuery & "%' COLLATE SQL_Latin1_General_CP1_CI_AS and t_show = 1 order by t_productID ASC"
            ElseIf searchOption = "Show All" Then
                ' Caps the listing at 200 rows, starting with the most recently added or updated
                ' products.
                command = "SELECT top 200 isnull(t_product_invoice, '') as t_product_invoice, isnull([t_Tax_takeouts], '0') as [t_Tax_takeouts], isnull([t_ExTax_takeouts], '0') as [t_ExTax_takeouts], isnull([t_IncTax_takeouts], '0') as [t_IncTax_takeouts], isnull([t_IncTax_hh], '0') as [t_IncTax_hh], isnull([t_product_long], '') as [t_product_long], isnull([t_Tax_h], '0') as [t_Tax_h], isnull([t_ExTax_h], '0') as [t_ExTax_h], isnull([t_IncTax_h], '0') as [t_IncTax_h], isnull([t_itemCategory], '0') as [t_itemCategory], isnull([t_scale], '0') as [t_scale], isnull([t_half], '99') as [t_half], isnull([isPizza], '0') as [isPizza], isnull([t_sentToPrinter_a], '0') as [t_sentToPrinter_a], isnull([t_sentToPrinter_b], '0') as [t_sentToPrinter_b], isnull([t_sentToPrinter_c], '0') as [t_sentToPrinter_c], isnull([t_sentToPrinter_d], '0') as [t_sentToPrinter_d], isnull([t_sentToPrinter_e], '0') as [t_sentToPrinter_e], isnull([doNotDiscount], '0') as [doNotDiscount], isnull([t_popupID], '0') as [t_popupID], isnull([t_sentToPrinterPizza], '0') as [t_sentToPrinterPizza], isnull([t_sentToPrinterBar], '0') as [t_sentToPrinterBar], isnull([t_sentToPrinter], '0') as [t_sentToPrinter], isnull([t_productID], '0') as [t_productID],isnull([t_product], '') as [t_product],isnull([t_barcode], '') as [t_barcode],isnull([t_line1], '') as [t_line1],isnull([t_line2], '') as [t_line2],isnull([t_category], '') as [t_category],isnull([t_location], '') as [t_location],isnull([t_stock], '0') as [t_stock],isnull([t_notify], '0') as [t_notify],isnull([t_Tax_c], '0') as [t_Tax_c],isnull([t_ExTax_c], '0') as [t_ExTax_c],isnull([t_IncTax_c], '0') as [t_IncTax_c],isnull([t_Tax_s], '0') as [t_Tax_s],isnull([t_ExTax_s], '0') as [t_ExTax_s],isnull([t_IncTax_s], '0') as [t_IncTax_s],isnull([t_picture], '') as [t_picture],isnull([t_ignoreStock], '0') as [t_ignoreStock] FROM [products] where t_show = 1 order by lastUpdate desc, t_product asc, t_line1 asc"
            ElseIf nextDirection = 1 Then
                ' nextDirection 1 returns the lowest visible ID, the first record.
                command = "SELECT top 1 isnull(t_product_invoice, '') as t_product_invoice, isnull([t_Tax_takeouts], '0') as [t_Tax_takeouts], isnull([t_ExTax_takeouts], '0') as [t_ExTax_takeouts], isnull([t_IncTax_takeouts], '0') as [t_IncTax_takeouts], isnull([t_IncTax_hh], '0') as [t_IncTax_hh], isnull([t_product_long], '') as [t_product_long], isnull([t_Tax_h], '0') as [t_Tax_h], isnull([t_ExTax_h], '0') as [t_ExTax_h], isnull([t_IncTax_h], '0') as [t_IncTax_h], isnull([t_itemCategory], '0') as [t_itemCategory], isnull([t_scale], '0') as [t_scale], isnull([t_half], '99') as [t_half], isnull([isPizza], '0') as [isPizza], isnull([t_sentToPrinter_a], '0') as [t_sentToPrinter_a], isnull([t_sentToPrinter_b], '0') as [t_sentToPrinter_b], isnull([t_sentToPrinter_c], '0') as [t_sentToPrinter_c], isnull([t_sentToPrinter_d], '0') as [t_sentToPrinter_d], isnull([t_sentToPrinter_e], '0') as [t_sentToPrinter_e], isnull([doNotDiscount], '0') as [doNotDiscount], isnull([t_popupID], '0') as [t_popupID], isnull([t_sentToPrinterPizza], '0') as [t_sentToPrinterPizza], isnull([t_sentToPrinterBar], '0') as [t_sentToPrinterBar], isnull([t_sentToPrinter], '0') as [t_sentToPrinter], isnull([t_productID], '0') as [t_productID],isnull([t_product], '') as [t_product],isnull([t_barcode], '') as [t_barcode],isnull([t_line1], '') as [t_line1],isnull([t_line2], '') as [t_line2],isnull([t_category], '') as [t_category],isnull([t_location], '') as [t_location],isnull([t_stock], '0') as [t_stock],isnull([t_notify], '0') as [t_notify],isnull([t_Tax_c], '0') as [t_Tax_c],isnull([t_ExTax_c], '0') as [t_ExTax_c],isnull([t_IncTax_c], '0') as [t_IncTax_c],isnull([t_Tax_s], '0') as [t_Tax_s],isnull([t_ExTax_s], '0') as [t_ExTax_s],isnull([t_IncTax_s], '0') as [t_IncTax_s],isnull([t_picture], '') as [t_picture],isnull([t_ignoreStock], '0') as [t_ignoreStock] FROM [products] where t_show = 1 order by t_productID asc"
            ElseIf nextDirection = 2 Then
                ' nextDirection 2 returns the nearest visible ID below nextID, the previous
                ' record. With visible IDs 3, 7 and 9 and nextID 7, it returns 3. No row means the
                ' list comes back empty.
                command = "SELECT top 1 isnull(t_product_invoice, '') as t_product_invoice, isnull([t_Tax_takeouts], '0') as [t_Tax_takeouts], isnull([t_ExTax_takeouts], '0') as [t_ExTax_takeouts], isnull([t_IncTax_takeouts], '0') as [t_IncTax_takeouts], isnull([t_IncTax_hh], '0') as [t_IncTax_hh], isnull([t_product_long], '') as [t_product_long], isnull([t_Tax_h], '0') as [t_Tax_h], isnull([t_ExTax_h], '0') as [t_ExTax_h], isnull([t_IncTax_h], '0') as [t_IncTax_h], isnull([t_itemCategory], '0') as [t_itemCategory], isnull([t_scale], '0') as [t_scale], isnull([t_half], '99') as [t_half], isnull([isPizza], '0') as [isPizza], isnull([t_sentToPrinter_a], '0') as [t_sentToPrinter_a], isnull([t_sentToPrinter_b], '0') as [t_sentToPrinter_b], isnull([t_sentToPrinter_c], '0') as [t_sentToPrinter_c], isnull([t_sentToPrinter_d], '0') as [t_sentToPrinter_d], isnull([t_sentToPrinter_e], '0') as [t_sentToPrinter_e], isnull([doNotDiscount], '0') as [doNotDiscount], isnull([t_popupID], '0') as [t_popupID], isnull([t_sentToPrinterPizza], '0') as [t_sentToPrinterPizza], isnull([t_sentToPrinterBar], '0') as [t_sentToPrinterBar], isnull([t_sentToPrinter], '0') as [t_sentToPrinter], isnull([t_productID], '0') as [t_productID],isnull([t_product], '') as [t_product],isnull([t_barcode], '') as [t_barcode],isnull([t_line1], '') as [t_line1],isnull([t_line2], '') as [t_line2],isnull([t_category], '') as [t_category],isnull([t_location], '') as [t_location],isnull([t_stock], '0') as [t_stock],isnull([t_notify], '0') as [t_notify],isnull([t_Tax_c], '0') as [t_Tax_c],isnull([t_ExTax_c], '0') as [t_ExTax_c],isnull([t_IncTax_c], '0') as [t_IncTax_c],isnull([t_Tax_s], '0') as [t_Tax_s],isnull([t_ExTax_s], '0') as [t_ExTax_s],isnull([t_IncTax_s], '0') as [t_IncTax_s],isnull([t_picture], '') as [t_picture],isnull([t_ignoreStock], '0') as [t_ignoreStock] FROM [products] where t_productID < " & nextID & " and t_show = 1 order by t_productID desc"
            ElseIf nextDirection = 3 Then
                ' nextDirection 3 returns the nearest visible ID above nextID, the next record. In
                ' the same example it returns 9.
                command = "SELECT top 1 isnull(t_product_invoice, '') as t_product_invoice, isnull([t_Tax_takeouts], '0') as [t_Tax_takeouts], isnull([t_ExTax_takeouts], '0') as [t_ExTax_takeouts], isnull([t_IncTax_takeouts], '0') as [t_IncTax_takeouts], isnull([t_IncTax_hh], '0') as [t_IncTax_hh], isnull([t_product_long], '') as [t_product_long], isnull([t_Tax_h], '0') as [t_Tax_h], isnull([t_ExTax_h], '0') as [t_ExTax_h], isnull([t_IncTax_h], '0') as [t_IncTax_h], isnull([t_itemCategory], '0') as [t_itemCategory], isnull([t_scale], '0') as [t_scale], isnull([t_half], '99') as [t_half], isnull([isPizza], '0') as [isPizza], isnull([t_sentToPrinter_a], '0') as [t_sentToPrinter_a], isnull([t_sentToPrinter_b], '0') as [t_sentToPrinter_b], isnull([t_sentToPrinter_c], '0') as [t_sentToPrinter_c], isnull([t_sentToPrinter_d], '0') as [t_sentToPrinter_d], isnull([t_sentToPrinter_e], '0') as [t_sentToPrinter_e], isnull([doNotDiscount], '0') as [doNotDiscount], isnull([t_popupID], '0') as [t_popupID], isnull([t_sentToPrinterPizza], '0') as [t_sentToPrinterPizza], isnull([t_sentToPrinterBar], '0') as [t_sentToPrinterBar], isnull([t_sentToPrinter], '0') as [t_sentToPrinter], isnull([t_productID], '0') as [t_productID],isnull([t_product], '') as [t_product],isnull([t_barcode], '') as [t_barcode],isnull([t_line1], '') as [t_line1],isnull([t_line2], '') as [t_line2],isnull([t_category], '') as [t_category],isnull([t_location], '') as [t_location],isnull([t_stock], '0') as [t_stock],isnull([t_notify], '0') as [t_notify],isnull([t_Tax_c], '0') as [t_Tax_c],isnull([t_ExTax_c], '0') as [t_ExTax_c],isnull([t_IncTax_c], '0') as [t_IncTax_c],isnull([t_Tax_s], '0') as [t_Tax_s],isnull([t_ExTax_s], '0') as [t_ExTax_s],isnull([t_IncTax_s], '0') as [t_IncTax_s],isnull([t_picture], '') as [t_picture],isnull([t_ignoreStock], '0') as [t_ignoreStock] FROM [products] where t_productID > " & nextID & " and t_show = 1 order by t_productID asc"
            ElseIf nextDirection = 4 Then
                ' nextDirection 4 returns the highest visible ID, the last record.
                command = "SELECT top 1 isnull(t_product_invoice, '') as t_product_invoice, isnull([t_Tax_takeouts], '0') as [t_Tax_takeouts], isnull([t_ExTax_takeouts], '0') as [t_ExTax_takeouts], isnull([t_IncTax_takeouts], '0') as [t_IncTax_takeouts], isnull([t_IncTax_hh], '0') as [t_IncTax_hh], isnull([t_product_long], '') as [t_product_long], isnull([t_Tax_h], '0') as [t_Tax_h], isnull([t_ExTax_h], '0') as [t_ExTax_h], isnull([t_IncTax_h], '0') as [t_IncTax_h], isnull([t_itemCategory], '0') as [t_itemCategory], isnull([t_scale], '0') as [t_scale], isnull([t_half], '99') as [t_half], isnull([isPizza], '0') as [isPizza], isnull([t_sentToPrinter_a], '0') as [t_sentToPrinter_a], isnull([t_sentToPrinter_b], '0') as [t_sentToPrinter_b], isnull([t_sentToPrinter_c], '0') as [t_sentToPrinter_c], isnull([t_sentToPrinter_d], '0') as [t_sentToPrinter_d], isnull([t_sentToPrinter_e], '0') as [t_sentToPrinter_e], isnull([doNotDiscount], '0') as [doNotDiscount], isnull([t_popupID], '0') as [t_popupID], isnull([t_sentToPrinterPizza], '0') as [t_sentToPrinterPizza], isnull([t_sentToPrinterBar], '0') as [t_sentToPrinterBar], isnull([t_sentToPrinter], '0') as [t_sentToPrinter], isnull([t_productID], '0') as [t_productID],isnull([t_product], '') as [t_product],isnull([t_barcode], '') as [t_barcode],isnull([t_line1], '') as [t_line1],isnull([t_line2], '') as [t_line2],isnull([t_category], '') as [t_category],isnull([t_location], '') as [t_location],isnull([t_stock], '0') as [t_stock],isnull([t_notify], '0') as [t_notify],isnull([t_Tax_c], '0') as [t_Tax_c],isnull([t_ExTax_c], '0') as [t_ExTax_c],isnull([t_IncTax_c], '0') as [t_IncTax_c],isnull([t_Tax_s], '0') as [t_Tax_s],isnull([t_ExTax_s], '0') as [t_ExTax_s],isnull([t_IncTax_s], '0') as [t_IncTax_s],isnull([t_picture], '') as [t_picture],isnull([t_ignoreStock], '0') as [t_ignoreStock] FROM [products] where t_show = 1 order by t_productID desc"
            End If

            Dim theCommand As New SqlClient.SqlCommand(command, DBConnection)
            Dim theReader As SqlClient.SqlDataReader
            Dim returnList As New List(Of productDTO)
            Try
                theCommand.Connection.Open()
                theReader = theCommand.ExecuteReader()
                Dim aProduct As productDTO
                Do While theReader.Read()
                    aProduct = New productDTO
                    ' The SELECTs wrap every column in isnull, so none of these assignments
                    ' receives DBNull. A null t_half is read as 99, not 0. The reader resolves the
                    ' "t_ProductID" spelling against the t_productID column.
                    aProduct.t_productIDProperty = theReader("t_ProductID")
                    aProduct.t_productProperty = theReader("t_product")
                    aProduct.t_barcodeProperty = theReader("t_barcode")
                    aProduct.t_line1Property = theReader("t_line1")
                    aProduct.t_line2Property = theReader("t_line2")
                    aProduct.t_categoryProperty = theReader("t_category")
                    aProduct.t_locationProperty = theReader("t_location")
                    aProduct.t_stockProperty = theReader("t_stock")
                    aProduct.t_notifyProperty = theReader("t_notify")
                    aProduct.t_Tax_cProperty = theReader("t_Tax_c")
                    aProduct.t_ExTax_cProperty = theReader("t_ExTax_c")
                    aProduct.t_IncTax_cProperty = theReader("t_IncTax_c")
                    aProduct.t_Tax_sProperty = theReader("t_Tax_s")
                    aProduct.t_ExTax_sProperty = theReader("t_ExTax_s")
                    aProduct.t_IncTax_sProperty = theReader("t_IncTax_s")
                    aProduct.t_pictureProperty = theReader("t_picture")
                    aProduct.t_ignoreStockProperty = theReader("t_ignoreStock")
                    aProduct.t_sentToPrinterProperty = theReader("t_sentToPrinter")
                    aProduct.T_sentToPrinterBarProperty = theReader("t_sentToPrinterBar")
                    aProduct.T_sentToPrinterPizzaProperty = theReader("t_sentToPrinterPizza")
                    aProduct.t_popupIDProperty = theReader("t_popupID")
                    aProduct.doNotDiscountProperty = theReader("doNotDiscount")
                    aProduct.chkAProperty = theReader("t_sentToPrinter_a")
                    aProduct.chkBProperty = theReader("t_sentToPrinter_b")
                    aProduct.chkCProperty = theReader("t_sentToPrinter_c")
                    aProduct.chkDProperty = theReader("t_sentToPrinter_d")
                    aProduct.chkEProperty = theReader("t_sentToPrinter_e")
                    aProduct.isPizzaProperty = theReader("isPizza")
                    aProduct.t_halfProperty = theReader("t_half")
                    aProduct.t_scaleProperty = theReader("t_scale")
                    aProduct.t_itemCategoryProperty = theReader("t_itemCategory")
                    aProduct.t_product_longProperty = theReader("t_product_long")
                    aProduct.t_Tax_hProperty = theReader("t_Tax_h")
                    aProduct.t_ExTax_hProperty = theReader("t_ExTax_h")
                    aProduct.t_IncTax_hProperty = theReader("t_IncTax_h")
                    aProduct.t_IncTax_hhProperty = theReader("t_IncTax_hh")
                    aProduct.t_Tax_takeoutsProperty = theReader("t_Tax_takeouts")
                    aProduct.t_ExTax_takeoutsProperty = theReader("t_ExTax_takeouts")
                    aProduct.t_IncTax_takeoutsProperty = theReader("t_IncTax_takeouts")
                    ' A fresh DTO is created for each row, so the list entries are independent
                    ' objects.
                    returnList.Add(aProduct)
                Loop
            Catch CriticalException As Exception
                ' If a row fails partway through, the rows already added stay in the list that is
                ' returned.
                errorDAO.insertError("C5 " & CriticalException.Message)
            Finally
                theCommand.Connection.Close()
            End Try
            Return returnList
        End Function

        ''' <summary>
        ''' Returns each distinct non-empty category name used by a visible product, in alphabetical
        ''' order. It is an empty list when there are none or on error.
        ''' </summary>
        Public Function getAllCategories() As List(Of String) Implements productDAO.getAllCategories
            Dim command As String = "SELECT distinct isnull([t_category], '') as [t_category] FROM [products] where t_category <> '' and t_show = 1 order by t_category asc"
            Dim theCommand As SqlClient.SqlCommand = New SqlClient.SqlCommand(command, DBConnection)
            Dim theReader As SqlClient.SqlDataReader
            Dim returnList As New List(Of String)

            Try
                theCommand.Connection.Open()

                theReader = theCommand.ExecuteReader()
                Dim aProduct As String
                While theReader.Read()
                    ' The SELECT's isnull ensures this is a string even though the WHERE clause
                    ' already excludes nulls.
                    aProduct = theReader("t_category")
                    returnList.Add(aProduct)
                End While
            Catch CriticalException As Exception
                errorDAO.insertError("C6 " & CriticalException.Message)
            Finally
                theCommand.Connection.Close()
            End Try
            Return returnList
        End Function

        ''' <summary>
        ''' Returns the product with the highest ID. There is no t_show filter, so it can be a
        ''' hidden product. On an empty table or an error it returns a DTO with its default property
        ''' values.
        ''' </summary>
        Public Function getLastProduct() As productDTO Implements productDAO.getLastProduct
            Dim command As String = "SELECT top 1 isnull([t_Tax_takeouts], '0') as [t_Tax_takeouts], isnull([t_ExTax_takeouts], '0') as [t_ExTax_takeouts], isnull([t_IncTax_takeouts], '0') as [t_IncTax_takeouts], isnull([t_IncTax_hh], '0') as [t_IncTax_hh], isnull([t_product_long], '') as [t_product_long], isnull([t_Tax_h], '0') as [t_Tax_h], isnull([t_ExTax_h], '0') as [t_ExTax_h], isnull([t_IncTax_h], '0') as [t_IncTax_h], isnull([t_itemCategory], '0') as [t_itemCategory], isnull([t_scale], '0') as [t_scale], isnull([t_half], '99') as [t_half], isnull([isPizza], '0') as [isPizza], isnull([t_sentToPrinter_a], '0') as [t_sentToPrinter_a], isnull([t_sentToPrinter_b], '0') as [t_sentToPrinter_b], isnull([t_sentToPrinter_c], '0') as [t_sentToPrinter_c], isnull([t_sentToPrinter_d], '0') as [t_sentToPrinter_d], isnull([t_sentToPrinter_e], '0') as [t_sentToPrinter_e], isnull([doNotDiscount], '0') as [doNotDiscount], isnull([t_popupID], '0') as [t_popupID], isnull([t_sentToPrinterPizza], '0') as [t_sentToPrinterPizza], isnull([t_sentToPrinterBar], '0') as [t_sentToPrinterBar], isnull([t_sentToPrinter], '0') as [t_sentToPrinter], isnull([t_productID], '0') as [t_productID],isnull([t_product], '') as [t_product],isnull([t_barcode], '') as [t_barcode],isnull([t_line1], '') as [t_line1],isnull([t_line2], '') as [t_line2],isnull([t_category], '') as [t_category],isnull([t_location], '') as [t_location],isnull([t_stock], '0') as [t_stock],isnull([t_notify], '0') as [t_notify],isnull([t_Tax_c], '0') as [t_Tax_c],isnull([t_ExTax_c], '0') as [t_ExTax_c],isnull([t_IncTax_c], '0') as [t_IncTax_c],isnull([t_Tax_s], '0') as [t_Tax_s],isnull([t_ExTax_s], '0') as [t_ExTax_s],isnull([t_IncTax_s], '0') as [t_IncTax_s],isnull([t_picture], '') as [t_picture],isnull([t_ignoreStock], '0') as [t_ignoreStock] FROM [products] order by t_productID desc"
            Dim theCommand As SqlClient.SqlCommand = New SqlClient.SqlCommand(command, DBConnection)
            Dim theReader As SqlClient.SqlDataReader
            ' One DTO is created before the loop and filled in place. TOP 1 means the loop body
            ' runs at most once.
            Dim aProduct As New productDTO
            Try
                theCommand.Connection.Open()

                theReader = theCommand.ExecuteReader()
                While theReader.Read()
                    aProduct.t_productIDProperty = theReader("t_ProductID")
                    aProduct.t_productProperty = theReader("t_product")
                    aProduct.t_barcodeProperty = theReader("t_barcode")
                    aProduct.t_line1Property = theReader("t_line1")
                    aProduct.t_line2Property = theReader("t_line2")
                    aProduct.t_categoryProperty = theReader("t_category")
                    aProduct.t_locationProperty = theReader("t_location")
                    aProduct.t_stockProperty = theReader("t_stock")
                    aProduct.t_notifyProperty = theReader("t_notify")
                    aProduct.t_Tax_cProperty = theReader("t_Tax_c")
                    aProduct.t_ExTax_cProperty = theReader("t_ExTax_c")
                    aProduct.t_IncTax_cProperty = theReader("t_IncTax_c")
                    aProduct.t_Tax_sProperty = theReader("t_Tax_s")
                    aProduct.t_ExTax_sProperty = theReader("t_ExTax_s")
                    aProduct.t_IncTax_sProperty = theReader("t_IncTax_s")
                    aProduct.t_pictureProperty = theReader("t_picture")
                    aProduct.t_ignoreStockProperty = theReader("t_ignoreStock")
                    aProduct.t_sentToPrinterProperty = theReader("t_sentToPrinter")
                    aProduct.T_sentToPrinterBarProperty = theReader("t_sentToPrinterBar")
                    aProduct.T_sentToPrinterPizzaProperty = theReader("t_sentToPrinterPizza")
                    aProduct.t_popupIDProperty = theReader("t_popupID")
                    aProduct.doNotDiscountProperty = theReader("doNotDiscount")
                    aProduct.chkAProperty = theReader("t_sentToPrinter_a")
                    aProduct.chkBProperty = theReader("t_sentToPrinter_b")
                    aProduct.chkCProperty = theReader("t_sentToPrinter_c")
                    aProduct.chkDProperty = theReader("t_sentToPrinter_d")
                    aProduct.chkEProperty = theReader("t_sentToPrinter_e")
                    aProduct.isPizzaProperty = theReader("isPizza")
                    aProduct.t_halfProperty = theReader("t_half")
                    aProduct.t_scaleProperty = theReader("t_scale")
                    aProduct.t_itemCategoryProperty = theReader("t_itemCategory")
                    aProduct.t_product_longProperty = theReader("t_product_long")
                    aProduct.t_Tax_hProperty = theReader("t_Tax_h")
                    aProduct.t_ExTax_hProperty = theReader("t_ExTax_h")
                    aProduct.t_IncTax_hProperty = theReader("t_IncTax_h")
                    aProduct.t_IncTax_hhProperty = theReader("t_IncTax_hh")
                    aProduct.t_Tax_takeoutsProperty = theReader("t_Tax_takeouts")
                    aProduct.t_ExTax_takeoutsProperty = theReader("t_ExTax_takeouts")
                    aProduct.t_IncTax_takeoutsProperty = theReader("t_IncTax_takeouts")
                End While

            Catch CriticalException As Exception
                errorDAO.insertError("C7 " & CriticalException.Message)
            Finally
                theCommand.Connection.Close()
            End Try
            Return aProduct
        End Function

        ''' <summary>
        ''' Returns one entry per distinct product name in the exact category given, using the
        ''' highest-ID visible row for each name. For example, if "Latte" exists as IDs 12 and 40,
        ''' only 40 is returned. Only ID, name and picture are filled.
        ''' </summary>
        Public Function getProductsForCateogory(ByVal categoryName As String) As List(Of productDTO) Implements productDAO.getProductsForCateogory
            ' Subquery A picks max(t_productID) per name, and B supplies the name and picture for
            ' those IDs. Results are ordered by that ID, so the order follows when each name's
            ' newest row was created.
            Dim command As String = "Select B.* from (select max(t_productID) as t_productID from [products] where t_show = 1 and t_category = '" & categoryName.Replace("'", "''") & "' group by t_product) A, (Select t_productID, t_product, t_picture from products) B where A.t_productID = B.t_productID order by A.t_productID asc"
            Dim theCommand As SqlClient.SqlCommand = New SqlClient.SqlCommand(command, DBConnection)
            Dim theReader As SqlClient.SqlDataReader
            Dim returnList As New List(Of productDTO)

            Try
                theCommand.Connection.Open()

                theReader = theCommand.ExecuteReader()
                Dim aProduct As productDTO
                While theReader.Read()
                    aProduct = New productDTO
                    aProduct.t_productIDProperty = theReader("t_ProductID")
                    aProduct.t_productProperty = theReader("t_product")
                    aProduct.t_pictureProperty = theReader("t_picture")
                    returnList.Add(aProduct)
                End While
            Catch CriticalException As Exception
                errorDAO.insertError("C8 " & CriticalException.Message)
            Finally
                theCommand.Connection.Close()
            End Try
            Return returnList
        End Function

        ''' <summary>
        ''' Returns up to 15 visible products ranked by how many orderItems rows reference them,
        ''' most-ordered first. Products with no order lines are left out because C is inner-joined.
        ''' Only ID, name and picture are filled.
        ''' </summary>
        Public Function getProductsForCateogoryPopular() As List(Of productDTO) Implements productDAO.getProductsForCateogoryPopular
            ' Subquery A groups by t_productID itself, so it yields one row per visible product.
            ' It only limits the join to visible IDs.
            Dim command As String = "Select top 15 B.* from (select max(t_productID) as t_productID from [products] where t_show = 1 group by t_productID) A, (Select t_productID, t_product, t_picture from products) B, (select t_productID, COUNT(*) as totalCount from [orderItems] group by t_productID) C where A.t_productID = B.t_productID and A.t_productID = C.t_productID order by C.totalCount desc"
            Dim theCommand As SqlClient.SqlCommand = New SqlClient.SqlCommand(command, DBConnection)
            Dim theReader As SqlClient.SqlDataReader
            Dim returnList As New List(Of productDTO)

            Try
                theCommand.Connection.Open()

                theReader = theCommand.ExecuteReader()
                Dim aProduct As productDTO
                While theReader.Read()
                    aProduct = New productDTO
                    aProduct.t_productIDProperty = theReader("t_ProductID")
                    aProduct.t_productProperty = theReader("t_product")
                    aProduct.t_pictureProperty = theReader("t_picture")
                    returnList.Add(aProduct)
                End While
            Catch CriticalException As Exception
                errorDAO.insertError("C9 " & CriticalException.Message)
            Finally
                theCommand.Connection.Close()
            End Try
            Return returnList
        End Function

        ''' <summary>
        ''' Counts visible products carrying exactly this barcode. A result above 0 means the
        ''' barcode is already used by a shown product; hidden products do not count.
        ''' </summary>
        Public Function checkBarcode(ByVal t_barcode As String) As Integer Implements productDAO.checkBarcode
            Dim command As String = "SELECT count(*) as totalCount FROM [products] where t_barcode = '" & Replace(t_barcode, "'", "''") & "' and t_show = 1"
            Dim theCommand As SqlClient.SqlCommand = New SqlClient.SqlCommand(command, DBConnection)
            Dim theReader As SqlClient.SqlDataReader
            Dim theValue As Integer = 0
            Try
                theCommand.Connection.Open()

                theReader = theCommand.ExecuteReader()
                While theReader.Read()
                    ' COUNT(*) always returns one row, so the value is 0 or more unless the query
                    ' fails, in which case the initial 0 is returned.
                    theValue = theReader("totalCount")

                End While
            Catch CriticalException As Exception
                errorDAO.insertError("C12 " & CriticalException.Message)
            Finally
                theCommand.Connection.Close()
            End Try
            Return theValue
        End Function

        ''' <summary>
        ''' Returns the stock-tracked products, those whose t_ignoreStock is 0, hidden ones
        ''' included, in ID order. t_show is included so the receiver can tell which of them are
        ''' hidden.
        ''' </summary>
        Public Function syncGetProducts() As List(Of productDTO) Implements productDAO.syncGetProducts
            ' The WHERE clause compares the raw column, so rows where t_ignoreStock is NULL are
            ' excluded even though the select list would have turned NULL into 0.
            Dim command As String = "SELECT isnull([t_line1], '') as [t_line1], isnull([t_line2], '') as [t_line2], isnull([t_show], '1') as [t_show], isnull([t_productID], '0') as [t_productID],isnull([t_product], '') as [t_product],isnull([t_barcode], '') as [t_barcode],isnull([t_stock], '0') as [t_stock],isnull([t_notify], '0') as [t_notify],isnull([t_ignoreStock], '0') as [t_ignoreStock] FROM [products] where [t_ignoreStock] = 0 order by t_productID asc"
            Dim theCommand As SqlClient.SqlCommand = New SqlClient.SqlCommand(command, DBConnection)
            Dim theReader As SqlClient.SqlDataReader
            Dim products As New List(Of productDTO)
            Try
                theCommand.Connection.Open()

                theReader = theCommand.ExecuteReader()
                Dim aProduct As productDTO
                While theReader.Read()
                    aProduct = New productDTO
                    aProduct.t_productIDProperty = theReader("t_ProductID")
                    aProduct.t_productProperty = theReader("t_product")
                    aProduct.t_barcodeProperty = theReader("t_barcode")
                    aProduct.t_stockProperty = theReader("t_stock")
                    aProduct.t_notifyProperty = theReader("t_notify")
                    aProduct.t_ignoreStockProperty = theReader("t_ignoreStock")
                    aProduct.t_showProperty = theReader("t_show")
                    aProduct.t_line1Property = theReader("t_line1")
                    aProduct.t_line2Property = theReader("t_line2")
                    products.Add(aProduct)
                End While
            Catch CriticalException As Exception
                errorDAO.insertError("C13 " & CriticalException.Message)
            Finally
                theCommand.Connection.Close()
            End Try
            Return products
        End Function


        ''' <summary>
        ''' Inserts one product per DTO in a single batch and returns the total rows inserted. An
        ''' empty list makes no database call and returns 0.
        ''' </summary>
        Public Function addBulkProduct(ByVal newProducts As List(Of schoolProductDTO)) As Integer Implements productDAO.addBulkProduct
            Dim rowsAffected As Integer
            Dim theCommand As String = ""
            For i As Integer = 0 To newProducts.Count - 1
                ' Only the name, barcode and the two lines come from the DTO. The rest are fixed
                ' literals: category 'Downloaded', empty location, stock 99, notify 15, t_Tax_c
                ' and t_Tax_s 10, the ExTax and IncTax prices 0, picture 'sampleProduct', and
                ' t_ignoreStock 0. t_show is not set, so it takes the table default. The
                ' statements are joined with semicolons and no transaction wraps them.
                theCommand = theCommand & "insert into products ([t_product],[t_barcode],[t_line1],[t_line2],[t_category],[t_location],[t_stock],[t_notify],[t_Tax_c],[t_ExTax_c],[t_IncTax_c],[t_Tax_s],[t_ExTax_s],[t_IncTax_s],[t_picture],[t_ignoreStock],[t_date]) values (N'" & newProducts(i).t_productProperty.Replace("'", "''") & "','" & newProducts(i).t_barcodeProperty.Replace("'", "''") & "',N'" & newProducts(i).t_line1Property.Replace("'", "''") & "','" & newProducts(i).t_line2Property.Replace("'", "''") & "','Downloaded','',99,15,10,0,0,10,0,0,'sampleProduct',0, {fn now() }); "
            Next
            ' Skips opening the connection when the loop produced nothing, which happens only when
            ' the list is empty.
            If Not theCommand = "" Then
                Dim theNewCommand As SqlClient.SqlCommand = New SqlClient.SqlCommand
                theNewCommand.CommandText = theCommand
                theNewCommand.Connection = DBConnection
                Try
                    DBConnection.Open()
                    rowsAffected = theNewCommand.ExecuteNonQuery()
                Catch ex As SqlClient.SqlException
                    errorDAO.insertError("C14 " & ex.Message)
                Finally
                    theNewCommand.Connection.Close()
                End Try
            End If
            Return rowsAffected
        End Function

        ''' <summary>
        ''' Returns the IDs of hidden products (t_show = 0). Rows whose t_show is NULL are not
        ''' included.
        ''' </summary>
        Public Function getAllDeletedProducts() As List(Of Integer) Implements productDAO.getAllDeletedProducts
            Dim command As String = "select t_productID from products where t_show = 0"
            Dim theCommand As SqlClient.SqlCommand = New SqlClient.SqlCommand(command, DBConnection)
            Dim theReader As SqlClient.SqlDataReader
            Dim returnList As New List(Of Integer)
            Try
                theCommand.Connection.Open()

                theReader = theCommand.ExecuteReader()
                Dim aValue As Integer
                While theReader.Read()
                    aValue = theReader("t_productID")
                    returnList.Add(aValue)
                End While
            Catch CriticalException As Exception
                errorDAO.insertError("C15 " & CriticalException.Message)
            Finally
                theCommand.Connection.Close()
            End Try
            Return returnList
        End Function

        ''' <summary>
        ''' Sets the same picture on every product row whose name equals t_product exactly, hidden
        ''' rows included. Returns how many rows changed.
        ''' </summary>
        Public Function updateAllProductPictures(ByVal t_product As String, ByVal t_picture As String) As Integer Implements productDAO.updateAllProductPictures
            Dim rowsAffected As Integer
            Dim theCommand As SqlClient.SqlCommand = New SqlClient.SqlCommand
            theCommand.CommandText = "update products set t_picture = '" & Replace(t_picture, "'", "''") & "' where t_product = '" & t_product.Replace("'", "''") & "'"
            theCommand.Connection = DBConnection
            Try
                DBConnection.Open()
                rowsAffected = theCommand.ExecuteNonQuery()
            Catch er As SqlClient.SqlException
                errorDAO.insertError("C17 " & er.Message)
            Finally
                theCommand.Connection.Close()
            End Try
            Return rowsAffected
        End Function

        ''' <summary>
        ''' Looks up a product ID by exact name and category, hidden rows included. It returns 0
        ''' when nothing matches. When several rows match, the last one read wins, and with no ORDER
        ''' BY that row is not fixed.
        ''' </summary>
        Public Function getProductID(ByVal t_product As String, ByVal t_category As String) As Integer Implements productDAO.getProductID
            Dim command As String = "SELECT [t_productID] FROM [products] where t_product = '" & Replace(t_product, "'", "''") & "' and t_category = '" & Replace(t_category, "'", "''") & "'"
            Dim theCommand As SqlClient.SqlCommand = New SqlClient.SqlCommand(command, DBConnection)
            Dim theReader As SqlClient.SqlDataReader
            Dim theValue As Integer = 0
            Try
                theCommand.Connection.Open()

                theReader = theCommand.ExecuteReader()

                While theReader.Read()
                    theValue = theReader("t_productID")
                End While

            Catch ex As Exception
                errorDAO.insertError("C18 " & ex.Message)
            Finally
                theCommand.Connection.Close()
            End Try
            Return theValue
        End Function

        ''' <summary>
        ''' Returns the productCustom entries for one product in insertion order (ID ascending). A
        ''' NULL item becomes an empty string and a NULL cost becomes 0.
        ''' </summary>
        Public Function getcustomProductItems(ByVal productID As Integer) As List(Of customProducts) Implements productDAO.getcustomProductItems
            Dim command As String = "select isnull([t_item], '') as [t_item], isnull([t_itemCost], '0') as [t_itemCost] from [productCustom] where productID = " & productID & " order by ID asc"
            Dim theCommand As SqlClient.SqlCommand = New SqlClient.SqlCommand(command, DBConnection)
            Dim theReader As SqlClient.SqlDataReader
            Dim returnList As New List(Of customProducts)

            Try
                theCommand.Connection.Open()

                theReader = theCommand.ExecuteReader()
                Dim aProduct As customProducts
                While theReader.Read()
                    aProduct = New customProducts
                    aProduct.t_itemCostProperty = theReader("t_itemCost")
                    aProduct.t_itemProperty = theReader("t_item")
                    returnList.Add(aProduct)
                End While
            Catch CriticalException As Exception
                errorDAO.insertError("C19 " & CriticalException.Message)
            Finally
                theCommand.Connection.Close()
            End Try
            Return returnList
        End Function

        ''' <summary>
        ''' Adds one custom entry to a product. Nothing here stops the same item name from being
        ''' added twice for the same product.
        ''' </summary>
        Public Function addCustomProductItem(ByVal product As customProducts) As Integer Implements productDAO.addCustomProductItem
            Dim rowsAffected As Integer
            Dim command As SqlClient.SqlCommand = New SqlClient.SqlCommand
            command.CommandText = "insert into [productCustom] (productID, t_item, t_itemCost) values (" & product.productIDProperty & ", N'" & Replace(product.t_itemProperty, "'", "''") & "', " & product.t_itemCostProperty & ")"
            command.Connection = DBConnection
            Try
                DBConnection.Open()
                rowsAffected = command.ExecuteNonQuery()
            Catch er As SqlClient.SqlException
                errorDAO.insertError("C20 " & er.Message)
            Finally
                command.Connection.Close()
            End Try
            Return rowsAffected
        End Function

        ''' <summary>
        ''' Deletes by product and item name, not by row ID, so every duplicate entry with that name
        ''' is removed together and the count reflects all of them.
        ''' </summary>
        Public Function deleteCustomProductItem(ByVal product As customProducts) As Integer Implements productDAO.deleteCustomProductItem
            Dim rowsAffected As Integer
            Dim command As SqlClient.SqlCommand = New SqlClient.SqlCommand
            command.CommandText = "delete from [productCustom] where productID = " & product.productIDProperty & " and t_item = '" & Replace(product.t_itemProperty, "'", "''") & "'"
            command.Connection = DBConnection
            Try
                DBConnection.Open()
                rowsAffected = command.ExecuteNonQuery()
            Catch er As SqlClient.SqlException
                errorDAO.insertError("C21 " & er.Message)
            Finally
                command.Connection.Close()
            End Try
            Return rowsAffected
        End Function

        ''' <summary>
        ''' Counts visible products. The function is declared As String, so the Integer count is
        ''' returned as text, for example "42", and "0" on error.
        ''' </summary>
        Public Function getProductCount() As String Implements productDAO.getProductCount
            Dim command As String = "SELECT count(*) as totalCount FROM [products] where t_show = 1"
            Dim theCommand As SqlClient.SqlCommand = New SqlClient.SqlCommand(command, DBConnection)
            Dim theReader As SqlClient.SqlDataReader
            Dim theValue As Integer = 0
            Try
                theCommand.Connection.Open()

                theReader = theCommand.ExecuteReader()
                While theReader.Read()
                    theValue = theReader("totalCount")

                End While
            Catch CriticalException As Exception
                errorDAO.insertError("C22 " & CriticalException.Message)
            Finally
                theCommand.Connection.Close()
            End Try
            Return theValue
        End Function

        ''' <summary>
        ''' Returns one page of six quick-category rows. The pages cut by ID, not by position: page
        ''' 1 is the first six IDs, 2 is IDs above 6, 3 is IDs 13 to 18, and 4 is IDs above 18. Any
        ''' other page leaves the command empty, and the logged failure gives an empty list.
        ''' </summary>
        Public Function getQuickCategories(ByVal page As Integer) As List(Of quickCategoriesDTO) Implements productDAO.getQuickCategories
            Dim command As String = ""
            If page = 1 Then
                command = "select top 6 isnull([category], '') as [category], t_show from quickCategories order by ID asc"
            ElseIf page = 2 Then
                command = "select top 6 isnull([category], '') as [category], t_show from quickCategories where ID > 6 order by ID asc"
            ElseIf page = 3 Then
                command = "select top 6 isnull([category], '') as [category], t_show from quickCategories where ID > 12 and ID < 19 order by ID asc"
            ElseIf page = 4 Then
                ' With contiguous IDs, page 4 reads IDs 19 to 24, and row 24 is the one
                ' swapCategories overwrites with a copy during a swap.
                command = "select top 6 isnull([category], '') as [category], t_show from quickCategories where ID > 18 order by ID asc"
            End If
            Dim theCommand As SqlClient.SqlCommand = New SqlClient.SqlCommand(command, DBConnection)
            Dim theReader As SqlClient.SqlDataReader
            Dim returnList As New List(Of quickCategoriesDTO)

            Try
                theCommand.Connection.Open()

                theReader = theCommand.ExecuteReader()
                Dim aCategory As quickCategoriesDTO
                While theReader.Read()
                    aCategory = New quickCategoriesDTO
                    aCategory.categoryProperty = theReader("category")
                    aCategory.t_showProperty = theReader("t_show")
                    returnList.Add(aCategory)
                End While
            Catch CriticalException As Exception
                errorDAO.insertError("C23 " & CriticalException.Message)
            Finally
                theCommand.Connection.Close()
            End Try
            Return returnList
        End Function

        ''' <summary>
        ''' Returns the quick-button grid for one column set (cat) and one page of 35 slot rows,
        ''' joined to the current product data. The list is padded with blank entries after the
        ''' query. A page outside 1 to 20 leaves the command empty, and the logged failure leaves
        ''' only padding.
        ''' </summary>
        Public Function getQuickProducts(ByVal productPage As Integer, ByVal cat As Integer) As List(Of quickProductsDTO) Implements productDAO.getQuickProducts
            Dim command As String = ""
            If productPage = 1 Then
                ' cat selects which of the parallel column sets is read: productID_cat,
                ' description_cat and so on. Null slot values default to 0, empty text or 'green'.
                ' The left join on visible products means a slot pointing at a hidden or missing
                ' product still comes back, but with picture '0'.
                command = "Select A.*,isnull(B.t_productID, '0') as t_productID,isnull(B.t_picture, '0') as t_picture from (SELECT top 35 ID, isnull([productID_" & cat & "], '0') as [productID], isnull([description_" & cat & "], '') as [description], isnull([picture_" & cat & "], '') as [picture], isnull([color_" & cat & "], 'green') as [color],isnull([t_show_" & cat & "], '0') as [t_show] FROM [quickProducts] order by ID asc) A left join (Select t_productID, t_picture from products where t_show = 1) B on A.productID = B.t_productID order by A.ID asc"
            ElseIf productPage = 2 Then
                ' Page n covers IDs from 35(n-1)+1 to 35n. Page 2 is IDs 36 to 70, page 3 is IDs
                ' 71 to 105, and so on. Page 1 takes the first 35 IDs without a lower bound.
                command = "Select A.*,isnull(B.t_productID, '0') as t_productID,isnull(B.t_picture, '0') as t_picture from (SELECT top 35 ID, isnull([productID_" & cat & "], '0') as [productID], isnull([description_" & cat & "], '') as [description], isnull([picture_" & cat & "], '') as [picture], isnull([color_" & cat & "], 'green') as [color],isnull([t_show_" & cat & "], '0') as [t_show] FROM [quickProducts] where ID > 35 and ID < 71 order by ID asc) A left join (Select t_productID, t_picture from products where t_show = 1) B on A.productID = B.t_productID order by A.ID asc"
            ElseIf productPage = 3 Then
                command = "Select A.*,isnull(B.t_productID, '0') as t_productID,isnull(B.t_picture, '0') as t_picture from (SELECT top 35 ID, isnull([productID_" & cat & "], '0') as [productID], isnull([description_" & cat & "], '') as [description], isnull([picture_" & cat & "], '') as [picture], isnull([color_" & cat & "], 'green') as [color],isnull([t_show_" & cat & "], '0') as [t_show] FROM [quickProducts] where ID > 70 and ID < 106 order by ID asc) A left join (Select t_productID, t_picture from products where t_show = 1) B on A.productID = B.t_productID order by A.ID asc"
            ElseIf productPage = 4 Then
                command = "Select A.*,isnull(B.t_productID, '0') as t_productID,isnull(B.t_picture, '0') as t_picture from (SELECT top 35 ID, isnull([productID_" & cat & "], '0') as [productID], isnull([description_" & cat & "], '') as [description], isnull([picture_" & cat & "], '') as [picture], isnull([color_" & cat & "], 'green') as [color],isnull([t_show_" & cat & "], '0') as [t_show] FROM [quickProducts] where ID > 105 and ID < 141 order by ID asc) A left join (Select t_productID, t_picture from products where t_show = 1) B on A.productID = B.t_productID order by A.ID asc"
            ElseIf productPage = 5 Then
                command = "Select A.*,isnull(B.t_productID, '0') as t_productID,isnull(B.t_picture, '0') as t_picture from (SELECT top 35 ID, isnull([productID_" & cat & "], '0') as [productID], isnull([description_" & cat & "], '') as [description], isnull([picture_" & cat & "], '') as [picture], isnull([color_" & cat & "], 'green') as [color],isnull([t_show_" & cat & "], '0') as [t_show] FROM [quickProducts] where ID > 140 and ID < 176 order by ID asc) A left join (Select t_productID, t_picture from products where t_show = 1) B on A.productID = B.t_productID order by A.ID asc"
            ElseIf productPage = 6 Then
                command = "Select A.*,isnull(B.t_productID, '0') as t_productID,isnull(B.t_picture, '0') as t_picture from (SELECT top 35 ID, isnull([productID_" & cat & "], '0') as [productID], isnull([description_" & cat & "], '') as [description], isnull([picture_" & cat & "], '') as [picture], isnull([color_" & cat & "], 'green') as [color],isnull([t_show_" & cat & "], '0') as [t_show] FROM [quickProducts] where ID > 175 and ID < 211 order by ID asc) A left join (Select t_productID, t_picture from products where t_show = 1) B on A.productID = B.t_productID order by A.ID asc"
            ElseIf productPage = 7 Then
                command = "Select A.*,isnull(B.t_productID, '0') as t_productID,isnull(B.t_picture, '0') as t_picture from (SELECT top 35 ID, isnull([productID_" & cat & "], '0') as [productID], isnull([description_" & cat & "], '') as [description], isnull([picture_" & cat & "], '') as [picture], isnull([color_" & cat & "], 'green') as [color],isnull([t_show_" & cat & "], '0') as [t_show] FROM [quickProducts] where ID > 210 and ID < 246 order by ID asc) A left join (Select t_productID, t_picture from products where t_show = 1) B on A.productID = B.t_productID order by A.ID asc"
            ElseIf productPage = 8 Then
                command = "Select A.*,isnull(B.t_productID, '0') as t_productID,isnull(B.t_picture, '0') as t_picture from (SELECT top 35 ID, isnull([productID_" & cat & "], '0') as [productID], isnull([description_" & cat & "], '') as [description], isnull([picture_" & cat & "], '') as [picture], isnull([color_" & cat & "], 'green') as [color],isnull([t_show_" & cat & "], '0') as [t_show] FROM [quickProducts] where ID > 245 and ID < 281 order by ID asc) A left join (Select t_productID, t_picture from products where t_show = 1) B on A.productID = B.t_productID order by A.ID asc"
            ElseIf productPage = 9 Then
                command = "Select A.*,isnull(B.t_productID, '0') as t_productID,isnull(B.t_picture, '0') as t_picture from (SELECT top 35 ID, isnull([productID_" & cat & "], '0') as [productID], isnull([description_" & cat & "], '') as [description], isnull([picture_" & cat & "], '') as [picture], isnull([color_" & cat & "], 'green') as [color],isnull([t_show_" & cat & "], '0') as [t_show] FROM [quickProducts] where ID > 280 and ID < 316 order by ID asc) A left join (Select t_productID, t_picture from products where t_show = 1) B on A.productID = B.t_productID order by A.ID asc"
            ElseIf productPage = 10 Then
                command = "Select A.*,isnull(B.t_productID, '0') as t_productID,isnull(B.t_picture, '0') as t_picture from (SELECT top 35 ID, isnull([productID_" & cat & "], '0') as [productID], isnull([description_" & cat & "], '') as [description], isnull([picture_" & cat & "], '') as [picture], isnull([color_" & cat & "], 'green') as [color],isnull([t_show_" & cat & "], '0') as [t_show] FROM [quickProducts] where ID > 315 and ID < 351 order by ID asc) A left join (Select t_productID, t_picture from products where t_show = 1) B on A.productID = B.t_productID order by A.ID asc"
            ElseIf productPage = 11 Then
                command = "Select A.*,isnull(B.t_productID, '0') as t_productID,isnull(B.t_picture, '0') as t_picture from (SELECT top 35 ID, isnull([productID_" & cat & "], '0') as [productID], isnull([description_" & cat & "], '') as [description], isnull([picture_" & cat & "], '') as [picture], isnull([color_" & cat & "], 'green') as [color],isnull([t_show_" & cat & "], '0') as [t_show] FROM [quickProducts] where ID > 350 and ID < 386 order by ID asc) A left join (Select t_productID, t_picture from products where t_show = 1) B on A.productID = B.t_productID order by A.ID asc"
            ElseIf productPage = 12 Then
                command = "Select A.*,isnull(B.t_productID, '0') as t_productID,isnull(B.t_picture, '0') as t_picture from (SELECT top 35 ID, isnull([productID_" & cat & "], '0') as [productID], isnull([description_" & cat & "], '') as [description], isnull([picture_" & cat & "], '') as [picture], isnull([color_" & cat & "], 'green') as [color],isnull([t_show_" & cat & "], '0') as [t_show] FROM [quickProducts] where ID > 385 and ID < 421 order by ID asc) A left join (Select t_productID, t_picture from products where t_show = 1) B on A.productID = B.t_productID order by A.ID asc"
            ElseIf productPage = 13 Then
                command = "Select A.*,isnull(B.t_productID, '0') as t_productID,isnull(B.t_picture, '0') as t_picture from (SELECT top 35 ID, isnull([productID_" & cat & "], '0') as [productID], isnull([description_" & cat & "], '') as [description], isnull([picture_" & cat & "], '') as [picture], isnull([color_" & cat & "], 'green') as [color],isnull([t_show_" & cat & "], '0') as [t_show] FROM [quickProducts] where ID > 420 and ID < 456 order by ID asc) A left join (Select t_productID, t_picture from products where t_show = 1) B on A.productID = B.t_productID order by A.ID asc"
            ElseIf productPage = 14 Then
                command = "Select A.*,isnull(B.t_productID, '0') as t_productID,isnull(B.t_picture, '0') as t_picture from (SELECT top 35 ID, isnull([productID_" & cat & "], '0') as [productID], isnull([description_" & cat & "], '') as [description], isnull([picture_" & cat & "], '') as [picture], isnull([color_" & cat & "], 'green') as [color],isnull([t_show_" & cat & "], '0') as [t_show] FROM [quickProducts] where ID > 455 and ID < 491 order by ID asc) A left join (Select t_productID, t_picture from products where t_show = 1) B on A.productID = B.t_productID order by A.ID asc"
            ElseIf productPage = 15 Then
                command = "Select A.*,isnull(B.t_productID, '0') as t_productID,isnull(B.t_picture, '0') as t_picture from (SELECT top 35 ID, isnull([productID_" & cat & "], '0') as [productID], isnull([description_" & cat & "], '') as [description], isnull([picture_" & cat & "], '') as [picture], isnull([color_" & cat & "], 'green') as [color],isnull([t_show_" & cat & "], '0') as [t_show] FROM [quickProducts] where ID > 490 and ID < 526 order by ID asc) A left join (Select t_productID, t_picture from products where t_show = 1) B on A.productID = B.t_productID order by A.ID asc"
            ElseIf productPage = 16 Then
                command = "Select A.*,isnull(B.t_productID, '0') as t_productID,isnull(B.t_picture, '0') as t_picture from (SELECT top 35 ID, isnull([productID_" & cat & "], '0') as [productID], isnull([description_" & cat & "], '') as [description], isnull([picture_" & cat & "], '') as [picture], isnull([color_" & cat & "], 'green') as [color],isnull([t_show_" & cat & "], '0') as [t_show] FROM [quickProducts] where ID > 525 and ID < 561 order by ID asc) A left join (Select t_productID, t_picture from products where t_show = 1) B on A.productID = B.t_productID order by A.ID asc"
            ElseIf productPage = 17 Then
                command = "Select A.*,isnull(B.t_productID, '0') as t_productID,isnull(B.t_picture, '0') as t_picture from (SELECT top 35 ID, isnull([productID_" & cat & "], '0') as [productID], isnull([description_" & cat & "], '') as [description], isnull([picture_" & cat & "], '') as [picture], isnull([color_" & cat & "], 'green') as [color],isnull([t_show_" & cat & "], '0') as [t_show] FROM [quickProducts] where ID > 560 and ID < 596 order by ID asc) A left join (Select t_productID, t_picture from products where t_show = 1) B on A.productID = B.t_productID order by A.ID asc"
            ElseIf productPage = 18 Then
                command = "Select A.*,isnull(B.t_productID, '0') as t_productID,isnull(B.t_picture, '0') as t_picture from (SELECT top 35 ID, isnull([productID_" & cat & "], '0') as [productID], isnull([description_" & cat & "], '') as [description], isnull([picture_" & cat & "], '') as [picture], isnull([color_" & cat & "], 'green') as [color],isnull([t_show_" & cat & "], '0') as [t_show] FROM [quickProducts] where ID > 595 and ID < 631 order by ID asc) A left join (Select t_productID, t_picture from products where t_show = 1) B on A.productID = B.t_productID order by A.ID asc"
            ElseIf productPage = 19 Then
                command = "Select A.*,isnull(B.t_productID, '0') as t_productID,isnull(B.t_picture, '0') as t_picture from (SELECT top 35 ID, isnull([productID_" & cat & "], '0') as [productID], isnull([description_" & cat & "], '') as [description], isnull([picture_" & cat & "], '') as [picture], isnull([color_" & cat & "], 'green') as [color],isnull([t_show_" & cat & "], '0') as [t_show] FROM [quickProducts] where ID > 630 and ID < 666 order by ID asc) A left join (Select t_productID, t_picture from products where t_show = 1) B on A.productID = B.t_productID order by A.ID asc"
            ElseIf productPage = 20 Then
                command = "Select A.*,isnull(B.t_productID, '0') as t_productID,isnull(B.t_picture, '0') as t_picture from (SELECT top 35 ID, isnull([productID_" & cat & "], '0') as [productID], isnull([description_" & cat & "], '') as [description], isnull([picture_" & cat & "], '') as [picture], isnull([color_" & cat & "], 'green') as [color],isnull([t_show_" & cat & "], '0') as [t_show] FROM [quickProducts] where ID > 665 and ID < 701 order by ID asc) A left join (Select t_productID, t_picture from products where t_show = 1) B on A.productID = B.t_productID order by A.ID asc"
            End If
            Dim theCommand As SqlClient.SqlCommand = New SqlClient.SqlCommand(command, DBConnection)
            Dim theReader As SqlClient.SqlDataReader
            Dim returnList As New List(Of quickProductsDTO)

            Try
                theCommand.Connection.Open()

                theReader = theCommand.ExecuteReader()
                Dim aProduct As quickProductsDTO
                While theReader.Read()
                    aProduct = New quickProductsDTO
                    aProduct.colorProperty = theReader("color")
                    aProduct.descriptionProperty = theReader("description")
                    aProduct.IDProperty = theReader("ID")
                    ' The picture comes from the product row (B.t_picture), not from the slot's
                    ' own picture column. It reflects the product's current picture, or '0' when
                    ' the product is hidden.
                    aProduct.pictureProperty = theReader("t_picture")
                    ' productID is the slot's stored value from A, which stays non-zero even when
                    ' the join found no visible product.
                    aProduct.productIDProperty = theReader("productID")
                    aProduct.t_showProperty = theReader("t_show")
                    returnList.Add(aProduct)
                End While
            Catch CriticalException As Exception
                errorDAO.insertError("C24 " & CriticalException.Message)
            Finally
                theCommand.Connection.Close()
            End Try
            ' The loop runs from the current count up to 35 inclusive, so a page of 35 rows gets
            ' one blank entry and an empty or failed page gets 36. Either way the list ends with
            ' 36 entries, each blank having productID 0 and t_show 0.
            For i As Integer = (returnList.Count) To (35)
                Dim aProduct As New quickProductsDTO
                aProduct.productIDProperty = 0
                aProduct.t_showProperty = 0
                returnList.Add(aProduct)
            Next
            Return returnList
        End Function

        ''' <summary>
        ''' Returns the product ID stored in slot ID of column set cat, or 0 when the slot is not
        ''' shown, is empty, or does not exist.
        ''' </summary>
        Public Function getProductByQuick(ByVal cat As Integer, ByVal ID As Integer) As Integer Implements productDAO.getProductByQuick
            Dim command As String = "Select isnull([productID_" & cat & "], '0') as [productID] from quickProducts where ID = " & ID & " and t_show_" & cat & " = 1"
            Dim theCommand As SqlClient.SqlCommand = New SqlClient.SqlCommand(command, DBConnection)
            Dim theReader As SqlClient.SqlDataReader
            Dim theValue As Integer = 0
            Try
                theCommand.Connection.Open()

                theReader = theCommand.ExecuteReader()

                While theReader.Read()
                    theValue = theReader("productID")
                End While

            Catch ex As Exception
                errorDAO.insertError("C25 " & ex.Message)
            Finally
                theCommand.Connection.Close()
            End Try
            Return theValue
        End Function

        ''' <summary>
        ''' Writes the name and shown flag of the quick-category row with this ID. Returns 0 when
        ''' the ID does not exist.
        ''' </summary>
        Public Function updateQuickCategory(ByVal category As quickCategoriesDTO, ByVal ID As Integer) As Integer Implements productDAO.updateQuickCategory
            Dim rowsAffected As Integer
            Dim theCommand As SqlClient.SqlCommand = New SqlClient.SqlCommand
            theCommand.CommandText = "Update quickCategories set category = N'" & category.categoryProperty.Replace("'", "''") & "', t_show = " & category.t_showProperty & " where ID = " & ID & ""
            theCommand.Connection = DBConnection
            Try
                DBConnection.Open()
                rowsAffected = theCommand.ExecuteNonQuery()
            Catch er As SqlClient.SqlException
                errorDAO.insertError("C26 " & er.Message)
            Finally
                theCommand.Connection.Close()
            End Try
            Return rowsAffected
        End Function

        ''' <summary>
        ''' Writes all five columns of one slot (row ID, column set catID) from the DTO. catID goes
        ''' straight into the column names, so it must be one of the existing set numbers or the
        ''' statement fails and is logged.
        ''' </summary>
        Public Function updateQuickProduct(ByVal product As quickProductsDTO, ByVal ID As Integer, ByVal catID As Integer) As Integer Implements productDAO.updateQuickProduct
            Dim rowsAffected As Integer
            Dim theCommand As SqlClient.SqlCommand = New SqlClient.SqlCommand
            theCommand.CommandText = "Update quickProducts set productID_" & catID & " = " & product.productIDProperty & ", description_" & catID & " = N'" & product.descriptionProperty.Replace("'", "''") & "', picture_" & catID & " = '" & Replace(product.pictureProperty, "'", "''") & "', color_" & catID & " = '" & Replace(product.colorProperty, "'", "''") & "', t_show_" & catID & " = " & product.t_showProperty & " where ID = " & ID & ""
            theCommand.Connection = DBConnection
            Try
                DBConnection.Open()
                rowsAffected = theCommand.ExecuteNonQuery()
            Catch er As SqlClient.SqlException
                errorDAO.insertError("C27 " & er.Message)
            Finally
                theCommand.Connection.Close()
            End Try
            Return rowsAffected
        End Function

        ''' <summary>
        ''' Renames a product by changing only t_product. Unlike updateProduct, it does not touch
        ''' lastUpdate.
        ''' </summary>
        Public Function updateProductDescription(ByVal productDescription As String, ByVal productID As Integer) As Integer Implements productDAO.updateProductDescription
            Dim rowsAffected As Integer
            Dim theCommand As SqlClient.SqlCommand = New SqlClient.SqlCommand
            theCommand.CommandText = "Update products set t_product = N'" & productDescription.Replace("'", "''") & "' where t_productID = " & productID & ""
            theCommand.Connection = DBConnection
            Try
                DBConnection.Open()
                rowsAffected = theCommand.ExecuteNonQuery()
            Catch er As SqlClient.SqlException
                errorDAO.insertError("C28 " & er.Message)
            Finally
                theCommand.Connection.Close()
            End Try
            Return rowsAffected
        End Function

        ''' <summary>
        ''' Returns the product's doNotDiscount value. It is 0 when the column is NULL or the ID
        ''' matches no row, so a missing product reads the same as one without the flag.
        ''' </summary>
        Public Function isProductDiscounted(ByVal productID As Integer) As Integer Implements productDAO.isProductDiscounted
            Dim command As String = "Select isnull(doNotDiscount, '0') as [doNotDiscount] from products where t_productID = " & productID & ""
            Dim theCommand As SqlClient.SqlCommand = New SqlClient.SqlCommand(command, DBConnection)
            Dim theReader As SqlClient.SqlDataReader
            Dim theValue As Integer = 0
            Try
                theCommand.Connection.Open()

                theReader = theCommand.ExecuteReader()

                While theReader.Read()
                    theValue = theReader("doNotDiscount")
                End While
            Catch ex As Exception
                errorDAO.insertError("C31 " & ex.Message)
            Finally
                theCommand.Connection.Close()
            End Try
            Return theValue
        End Function

        ''' <summary>
        ''' Returns the most recent promotion, by highest ID. When none exists or the read fails,
        ''' only t_every is guaranteed to be 0; the other properties keep the DTO's defaults.
        ''' </summary>
        Public Function getLastPromotion() As promotionDTO Implements productDAO.getLastPromotion
            Dim command As String = "Select top 1 t_date, ID, t_show, t_every, isnull(t_category, '') as t_category from promotions order by ID desc"
            Dim theCommand As New SqlClient.SqlCommand(command, DBConnection)
            Dim theReader As SqlClient.SqlDataReader
            Dim thePromo As New promotionDTO
            thePromo.t_everyProperty = 0
            Try
                theCommand.Connection.Open()
                theReader = theCommand.ExecuteReader()
                While theReader.Read()
                    thePromo.t_everyProperty = theReader("t_every")
                    thePromo.t_categoryProperty = theReader("t_category")
                    thePromo.t_showProperty = theReader("t_show")
                    thePromo.IDProperty = theReader("ID")
                    thePromo.t_dateProperty = theReader("t_date")
                End While
            Catch ex As Exception
                errorDAO.insertError("C32 " & ex.Message)
            Finally
                theCommand.Connection.Close()
            End Try
            Return thePromo
        End Function

        ''' <summary>
        ''' Records a new promotion stamped with the server time and with the user ID read from
        ''' frmMain.theStaffID at the moment of the call.
        ''' </summary>
        Public Function createPromotion(ByVal t_every As Integer, ByVal t_category As String, ByVal t_show As Integer) As Integer Implements productDAO.createPromotion
            Dim rowsAffected As Integer
            Dim theCommand As SqlClient.SqlCommand = New SqlClient.SqlCommand
            theCommand.CommandText = "Insert into promotions (t_user, t_every, t_category, t_date, t_show) values (" & frmMain.theStaffID & ", " & t_every & ", '" & Replace(t_category, "'", "''") & "', {fn now()}, " & t_show & ")"
            theCommand.Connection = DBConnection

            Try
                DBConnection.Open()
                rowsAffected = theCommand.ExecuteNonQuery()
            Catch ex As SqlClient.SqlException
                errorDAO.insertError("C33 " & ex.Message)
            Finally
                theCommand.Connection.Close()
            End Try
            Return rowsAffected
        End Function

        ''' <summary>
        ''' Returns the date of the newest log for this customer and promotion on or after
        ''' startingDate. When there is none, the result is 1 January 1900, which callers can test
        ''' for.
        ''' </summary>
        Public Function getLastPromotionForCustomer(ByVal customerID As Integer, ByVal promotionID As Integer, ByVal startingDate As String) As DateTime Implements productDAO.getLastPromotionForCustomer
            ' startingDate is passed as text and converted by SQL Server, so its format must be
            ' one the server reads as a date.
            Dim command As String = "Select top 1 t_date from promotionLogs where t_date >= '" & Replace(startingDate, "'", "''") & "' and t_promotionID = " & promotionID & " and t_customerID = " & customerID & " order by ID desc"
            Dim theCommand As New SqlClient.SqlCommand(command, DBConnection)
            Dim theReader As SqlClient.SqlDataReader
            ' The string literal is converted to a DateTime by Visual Basic's implicit conversion,
            ' giving 1900-01-01 as the no-log value.
            Dim theDate As DateTime = "1900/1/1"
            Try
                theCommand.Connection.Open()
                theReader = theCommand.ExecuteReader()
                While theReader.Read()
                    theDate = theReader("t_date")
                End While
            Catch ex As Exception
                errorDAO.insertError("C34 " & ex.Message)
            Finally
                theCommand.Connection.Close()
            End Try
            Return theDate
        End Function

        ''' <summary>
        ''' Adds up t_qana over this customer's order lines placed strictly after startingDate, for
        ''' products whose category equals t_category exactly. Hidden products count too. isnull
        ''' makes the sum 0 when there are no lines.
        ''' </summary>
        Public Function getCustomerItemsForPromo(ByVal customerID As Integer, ByVal startingDate As String, ByVal t_category As String) As Integer Implements productDAO.getCustomerItemsForPromo
            ' This comparison is strict (>) while getLastPromotionForCustomer uses >=, so an order
            ' stamped exactly at startingDate is not counted here.
            Dim command As String = "Select isnull(sum(t_qana),0) as totalCount from orderItems where t_orderID in (Select t_orderID from orders where t_date > '" & Replace(startingDate, "'", "''") & "' and t_customerID = " & customerID & ") and t_productID in (Select t_productID from products where t_category = '" & Replace(t_category, "'", "''") & "')"
            Dim theCommand As New SqlClient.SqlCommand(command, DBConnection)
            Dim theReader As SqlClient.SqlDataReader
            Dim theNumber As Integer = 0
            Try
                theCommand.Connection.Open()
                theReader = theCommand.ExecuteReader()
                While theReader.Read()
                    theNumber = theReader("totalCount")
                End While
            Catch ex As Exception
                errorDAO.insertError("C35 " & ex.Message)
            Finally
                theCommand.Connection.Close()
            End Try
            Return theNumber
        End Function

        ''' <summary>
        ''' Appends a promotion log row stamped with the server time and with frmMain.theStaffID as
        ''' the user.
        ''' </summary>
        Public Function addPromotionLog(ByVal promotionLog As promotionLogDTO) As Integer Implements productDAO.addPromotionLog
            Dim rowsAffected As Integer
            Dim theCommand As SqlClient.SqlCommand = New SqlClient.SqlCommand
            theCommand.CommandText = "Insert into promotionLogs (t_promotionID, t_user, t_customerID, t_item, t_date) values (" & promotionLog.t_promotionIDProperty & ", " & frmMain.theStaffID & ", " & promotionLog.t_customerIDProperty & ", '" & promotionLog.t_itemProperty.Replace("'", "''") & "', {fn now()})"
            theCommand.Connection = DBConnection

            Try
                DBConnection.Open()
                rowsAffected = theCommand.ExecuteNonQuery()
            Catch ex As SqlClient.SqlException
                errorDAO.insertError("C36 " & ex.Message)
            Finally
                theCommand.Connection.Close()
            End Try
            Return rowsAffected
        End Function

        ''' <summary>
        ''' Returns 1 when the product has t_scale = 1, otherwise 0, including when the ID does not
        ''' exist. It does not check t_show.
        ''' </summary>
        Public Function isProductScale(ByVal productID As Integer) As Integer Implements productDAO.isProductScale
            Dim command As String = "Select count(*) as totalCount from products where t_productID = " & productID & " and t_scale = 1"
            Dim theCommand As New SqlClient.SqlCommand(command, DBConnection)
            Dim theReader As SqlClient.SqlDataReader
            Dim totalCount As Integer = 0
            Try
                theCommand.Connection.Open()
                theReader = theCommand.ExecuteReader()
                While theReader.Read()
                    totalCount = theReader("totalCount")
                End While
            Catch ex As Exception
                errorDAO.insertError("C37 " & ex.Message)
            Finally
                theCommand.Connection.Close()
            End Try
            Return totalCount
        End Function

        ''' <summary>
        ''' Returns all append items in ID order, shown or not. Only t_item and t_color are
        ''' protected by isnull; t_cost and t_show are read as stored.
        ''' </summary>
        Public Function getAllAppends() As List(Of appendDTO) Implements productDAO.getAllAppends
            Dim command As String = "select ID, isnull(t_item, '') as t_item, t_cost, t_show, isnull(t_color, '0') as t_color from appendItems order by ID asc"
            Dim theCommand As New SqlClient.SqlCommand(command, DBConnection)
            Dim theReader As SqlClient.SqlDataReader
            Dim returnList As New List(Of appendDTO)
            Try
                theCommand.Connection.Open()
                theReader = theCommand.ExecuteReader()
                While theReader.Read()
                    Dim anAppend As New appendDTO
                    anAppend.IDProperty = theReader("ID")
                    anAppend.t_itemProperty = theReader("t_item")
                    anAppend.t_costProperty = theReader("t_cost")
                    anAppend.t_showProperty = theReader("t_show")
                    anAppend.t_colorProperty = theReader("t_color")
                    returnList.Add(anAppend)
                End While
            Catch ex As Exception
                errorDAO.insertError("C38 " & ex.Message)
            Finally
                theCommand.Connection.Close()
            End Try
            Return returnList
        End Function

        ''' <summary>
        ''' Overwrites the four editable fields of one append item. t_color is written as a number,
        ''' not as quoted text.
        ''' </summary>
        Public Function updateAppend(ByVal theID As Integer, ByVal theAppend As appendDTO) As Integer Implements productDAO.updateAppend
            Dim rowsAffected As Integer
            Dim theCommand As SqlClient.SqlCommand = New SqlClient.SqlCommand
            theCommand.CommandText = "update appendItems set t_item = N'" & Replace(theAppend.t_itemProperty, "'", "''") & "', t_cost = " & theAppend.t_costProperty & ", t_show = " & theAppend.t_showProperty & ", t_color = " & theAppend.t_colorProperty & " where ID = " & theID & ""
            theCommand.Connection = DBConnection
            Try
                DBConnection.Open()
                rowsAffected = theCommand.ExecuteNonQuery()
            Catch er As SqlClient.SqlException
                errorDAO.insertError("C39 " & er.Message)
            Finally
                theCommand.Connection.Close()
            End Try
            Return rowsAffected
        End Function

        ''' <summary>
        ''' Returns eight 0/1 flags saying which printers a product goes to. Index 0 is
        ''' t_sentToPrinter, 1 is Bar, 2 is Pizza, and 3 to 7 are t_sentToPrinter_a to
        ''' t_sentToPrinter_e.
        ''' </summary>
        Public Function getPrinterForProduct(ByVal productID As Integer, ByVal productName As String) As List(Of Integer) Implements productDAO.getPrinterForProduct
            Dim command As String = "Select isnull(t_sentToPrinter, 0) as t_sentToPrinter, isnull(t_sentToPrinterBar, 0) as t_sentToPrinterBar, isnull(t_sentToPrinterPizza, 0) as t_sentToPrinterPizza, isnull(t_sentToPrinter_a, 0) as t_sentToPrinter_a, isnull(t_sentToPrinter_b, 0) as t_sentToPrinter_b, isnull(t_sentToPrinter_c, 0) as t_sentToPrinter_c, isnull(t_sentToPrinter_d, 0) as t_sentToPrinter_d, isnull(t_sentToPrinter_e, 0) as t_sentToPrinter_e from products where t_productID = " & productID & ""
            Dim theCommand As New SqlClient.SqlCommand(command, DBConnection)
            Dim theReader As SqlClient.SqlDataReader
            Dim thePrinter As New List(Of Integer)
            ' The list is filled with eight zeros first, so callers get a full-length result even
            ' when the product does not exist or the query fails.
            thePrinter.Add(0)
            thePrinter.Add(0)
            thePrinter.Add(0)
            thePrinter.Add(0)
            thePrinter.Add(0)
            thePrinter.Add(0)
            thePrinter.Add(0)
            thePrinter.Add(0)
            Try
                theCommand.Connection.Open()
                theReader = theCommand.ExecuteReader()
                While theReader.Read()
                    ' Only a stored value of exactly 1 sets a flag. Any other value leaves that
                    ' printer at 0.
                    If theReader("t_sentToPrinter") = 1 Then thePrinter(0) = 1
                    If theReader("t_sentToPrinterBar") = 1 Then thePrinter(1) = 1
                    If theReader("t_sentToPrinterPizza") = 1 Then thePrinter(2) = 1
                    If theReader("t_sentToPrinter_a") = 1 Then thePrinter(3) = 1
                    If theReader("t_sentToPrinter_b") = 1 Then thePrinter(4) = 1
                    If theReader("t_sentToPrinter_c") = 1 Then thePrinter(5) = 1
                    If theReader("t_sentToPrinter_d") = 1 Then thePrinter(6) = 1
                    If theReader("t_sentToPrinter_e") = 1 Then thePrinter(7) = 1
                End While
                'Print skim/soy milk in bar
                Try
                    ' When the business name in Constants.invoiceDTO contains one particular name
                    ' and the product name contains SKIM or SOY, the item moves from printer slot
                    ' 0 to slot 1. The move applies even when no product row was found.
                    If Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("CONCOURSE CAFE") Then
                        If productName.ToUpper.Contains("SKIM") Or productName.ToUpper.Contains("SOY") Then
                            thePrinter(0) = 0
                            thePrinter(1) = 1
                        End If
                    End If
                Catch ex As Exception

                End Try

            Catch ex As Exception
                errorDAO.insertError("C40 " & ex.Message)
            Finally
                theCommand.Connection.Close()
            End Try
            Return thePrinter
        End Function

        ''' <summary>
        ''' Copies every pizzaAdditional row of product oldID to product productID. The source rows
        ''' stay as they are, and calling it twice gives the target two copies of each row. Returns
        ''' the number of rows copied.
        ''' </summary>
        Public Function duplicatePizzaAdditional(ByVal productID As Integer, ByVal oldID As Integer) As Integer Implements productDAO.duplicatePizzaAdditional
            Dim rowsAffected As Integer
            Dim theCommand As SqlClient.SqlCommand = New SqlClient.SqlCommand
            theCommand.CommandText = "insert into pizzaAdditional ([productID],[t_item],[t_itemCost]) SELECT " & productID & " as productID,[t_item],[t_itemCost] FROM [pizzaAdditional] where productID = " & oldID & ""
            theCommand.Connection = DBConnection
            Try
                DBConnection.Open()
                rowsAffected = theCommand.ExecuteNonQuery()
            Catch er As SqlClient.SqlException
                errorDAO.insertError("C41 " & er.Message)
            Finally
                theCommand.Connection.Close()
            End Try
            Return rowsAffected
        End Function

        ''' <summary>
        ''' Same copy as duplicatePizzaAdditional, for the pizzaBase table: oldID is the source and
        ''' productID the target.
        ''' </summary>
        Public Function duplicatePizzaBase(ByVal productID As Integer, ByVal oldID As Integer) As Integer Implements productDAO.duplicatePizzaBase
            Dim rowsAffected As Integer
            Dim theCommand As SqlClient.SqlCommand = New SqlClient.SqlCommand
            theCommand.CommandText = "insert into pizzaBase ([productID],[t_item],[t_itemCost]) SELECT " & productID & " as productID,[t_item],[t_itemCost] FROM [pizzaBase] where productID = " & oldID & ""
            theCommand.Connection = DBConnection
            Try
                DBConnection.Open()
                rowsAffected = theCommand.ExecuteNonQuery()
            Catch er As SqlClient.SqlException
                errorDAO.insertError("C42 " & er.Message)
            Finally
                theCommand.Connection.Close()
            End Try
            Return rowsAffected
        End Function

        ''' <summary>
        ''' Same copy for the pizzaCondiments table: oldID is the source and productID the target.
        ''' </summary>
        Public Function duplicatePizzaCondiments(ByVal productID As Integer, ByVal oldID As Integer) As Integer Implements productDAO.duplicatePizzaCondiments
            Dim rowsAffected As Integer
            Dim theCommand As SqlClient.SqlCommand = New SqlClient.SqlCommand
            theCommand.CommandText = "insert into pizzaCondiments ([productID],[t_item],[t_itemCost]) SELECT " & productID & " as productID,[t_item],[t_itemCost] FROM [pizzaCondiments] where productID = " & oldID & ""
            theCommand.Connection = DBConnection
            Try
                DBConnection.Open()
                rowsAffected = theCommand.ExecuteNonQuery()
            Catch er As SqlClient.SqlException
                errorDAO.insertError("C43 " & er.Message)
            Finally
                theCommand.Connection.Close()
            End Try
            Return rowsAffected
        End Function

        ''' <summary>
        ''' Same copy for the pizzaSize table: oldID is the source and productID the target.
        ''' </summary>
        Public Function duplicatePizzaSize(ByVal productID As Integer, ByVal oldID As Integer) As Integer Implements productDAO.duplicatePizzaSize
            Dim rowsAffected As Integer
            Dim theCommand As SqlClient.SqlCommand = New SqlClient.SqlCommand
            theCommand.CommandText = "insert into pizzaSize ([productID],[t_item],[t_itemCost]) SELECT " & productID & " as productID,[t_item],[t_itemCost] FROM [pizzaSize] where productID = " & oldID & ""
            theCommand.Connection = DBConnection
            Try
                DBConnection.Open()
                rowsAffected = theCommand.ExecuteNonQuery()
            Catch er As SqlClient.SqlException
                errorDAO.insertError("C44 " & er.Message)
            Finally
                theCommand.Connection.Close()
            End Try
            Return rowsAffected
        End Function

        ''' <summary>
        ''' Same copy for the pizzaToppings table: oldID is the source and productID the target.
        ''' </summary>
        Public Function duplicatePizzaToppings(ByVal productID As Integer, ByVal oldID As Integer) As Integer Implements productDAO.duplicatePizzaToppings
            Dim rowsAffected As Integer
            Dim theCommand As SqlClient.SqlCommand = New SqlClient.SqlCommand
            theCommand.CommandText = "insert into pizzaToppings ([productID],[t_item],[t_itemCost]) SELECT " & productID & " as productID,[t_item],[t_itemCost] FROM [pizzaToppings] where productID = " & oldID & ""
            theCommand.Connection = DBConnection
            Try
                DBConnection.Open()
                rowsAffected = theCommand.ExecuteNonQuery()
            Catch er As SqlClient.SqlException
                errorDAO.insertError("C45 " & er.Message)
            Finally
                theCommand.Connection.Close()
            End Try
            Return rowsAffected
        End Function

        ''' <summary>
        ''' Sets every product's t_IncTax_h to its t_IncTax_s multiplied by byValue, hidden products
        ''' included. byValue is a multiplier, not an increase: 1.1 turns a t_IncTax_s of 10 into a
        ''' t_IncTax_h of 11. The result comes from the t_IncTax_s price each time, so repeating the
        ''' call does not compound.
        ''' </summary>
        Public Function increaseHolidayPrices(ByVal byValue As Double, ByVal excluding As String) As Integer Implements productDAO.increaseHolidayPrices
            Dim rowsAffected As Integer
            Dim theCommand As SqlClient.SqlCommand = New SqlClient.SqlCommand
            ' An empty excluding string updates the whole table. Otherwise the named category is
            ' skipped.
            If excluding = "" Then
                theCommand.CommandText = "update products set t_IncTax_h = t_IncTax_s * " & byValue & ""
            Else
                ' Products whose t_category is NULL are also skipped, because NULL <> 'x' is not
                ' true in SQL.
                theCommand.CommandText = "update products set t_IncTax_h = t_IncTax_s * " & byValue & " where t_category <> '" & Replace(excluding, "'", "''") & "' "
            End If

            theCommand.Connection = DBConnection
            Try
                DBConnection.Open()
                rowsAffected = theCommand.ExecuteNonQuery()
            Catch er As SqlClient.SqlException
                errorDAO.insertError("C46 " & er.Message)
            Finally
                theCommand.Connection.Close()
            End Try
            Return rowsAffected
        End Function

        ''' <summary>
        ''' Returns the product's t_product_invoice text, or an empty string when it is NULL or the
        ''' product does not exist.
        ''' </summary>
        Public Function getProductCustomerText(ByVal productID As Integer) As String Implements productDAO.getProductCustomerText
            Dim command As String = "Select isnull(t_product_invoice, '') as t_product_invoice from products where t_productID = " & productID & ""
            Dim theCommand As New SqlClient.SqlCommand(command, DBConnection)
            Dim theReader As SqlClient.SqlDataReader
            Dim newDescription As String = ""
            Try
                theCommand.Connection.Open()
                theReader = theCommand.ExecuteReader()
                While theReader.Read()
                    newDescription = theReader("t_product_invoice").ToString()
                End While
            Catch ex As Exception
                errorDAO.insertError("C47 " & ex.Message)
            Finally
                theCommand.Connection.Close()
            End Try
            Return newDescription
        End Function

        ''' <summary>
        ''' Sets t_product_invoice, the alternative name that the description searches in getProduct
        ''' and searchByBarcode also match against.
        ''' </summary>
        Public Function updateProductCustomerText(ByVal newDescription As String, ByVal theID As Integer) As Integer Implements productDAO.updateProductCustomerText
            Dim rowsAffected As Integer
            Dim theCommand As SqlClient.SqlCommand = New SqlClient.SqlCommand
            theCommand.CommandText = "update products set t_product_invoice = N'" & newDescription.Replace("'", "''") & "' where t_productID = " & theID & ""
            theCommand.Connection = DBConnection
            Try
                DBConnection.Open()
                rowsAffected = theCommand.ExecuteNonQuery()
            Catch ex As SqlClient.SqlException
                errorDAO.insertError("C48 " & ex.Message)
            Finally
                theCommand.Connection.Close()
            End Try
            Return rowsAffected
        End Function

        ''' <summary>
        ''' Returns ID, barcode and display name of visible products. searchHow 0 matches barcodes
        ''' that start with the text; any other value runs the keyword name search. Results have no
        ''' ORDER BY.
        ''' </summary>
        Public Function searchByBarcode(ByVal theBarcode As String, ByVal searchHow As Integer) As List(Of productBarcodeSearch) Implements productDAO.searchByBarcode
            Dim command As String = ""
            theBarcode = Replace(theBarcode, "'", "''")
            If searchHow = 0 Then
                ' Prefix match: "930" finds "9300123" but not "1930". An empty barcode matches
                ' every barcode that is not NULL.
                command = "Select isnull(t_product_invoice, '') as t_product_invoice, t_productID, t_barcode, t_product from products where t_show = 1 and t_barcode like '" & theBarcode & "%'"
            Else
                Dim theResults As New List(Of String)
                theResults = returnListOfKeywords(theBarcode)

                Dim theSearchQuery As String = String.Empty

                If theResults.Count <= 1 Then
                    ' Unlike getProduct, each condition starts with "and" and the group has no
                    ' outer parentheses. It is simply appended after "t_show = 1", where chained
                    ' ANDs need no grouping.
                    theSearchQuery = "and (t_product like '%" & theBarcode & "%' COLLATE SQL_Latin1_General_CP1_CI_AS or t_product_invoice like '%" & theBarcode & "%' COLLATE SQL_Latin1_General_CP1_CI_AS)"
                Else
                    For i As Integer = 0 To theResults.Count - 1
                        If i = 0 Then
                            theSearchQuery = "and (t_product like '%" & theResults(i).ToString & "%' COLLATE SQL_Latin1_General_CP1_CI_AS or t_product_invoice like '%" & theResults(i).ToString & "%' COLLATE SQL_Latin1_General_CP1_CI_AS)"
                        Else
                            theSearchQuery = theSearchQuery & " and (t_product like '%" & theResults(i).ToString & "%' COLLATE SQL_Latin1_General_CP1_CI_AS or t_product_invoice like '%" & theResults(i).ToString & "%' COLLATE SQL_Latin1_General_CP1_CI_AS)"
                        End If
                    Next
                End If

                command = "Select isnull(t_product_invoice, '') as t_product_invoice, t_productID, t_barcode, t_product from products where t_show = 1 " & theSearchQuery & ""
            End If

            Dim theCommand As New SqlClient.SqlCommand(command, DBConnection)
            Dim theReader As SqlClient.SqlDataReader
            Dim returnList As New List(Of productBarcodeSearch)
            Try
                theCommand.Connection.Open()
                theReader = theCommand.ExecuteReader()
                While theReader.Read()
                    Dim prod As New productBarcodeSearch
                    prod.IDProperty = theReader("t_productID")
                    prod.t_barcodeProperty = theReader("t_barcode")
                    prod.t_productProperty = theReader("t_product")
                    ' When a product has t_product_invoice text and the business name contains one
                    ' particular name, the display name combines both. For example, invoice text
                    ' "Large Latte" and product "LATTE L" are shown as "Large Latte | LATTE L".
                    If theReader("t_product_invoice") <> "" Then
                        If Constants.invoiceDTO.t_businessNameProperty.ToUpper.Contains("THE EAST") Then
                            prod.t_productProperty = theReader("t_product_invoice") & " | " & theReader("t_product")
                        End If
                    End If
                    returnList.Add(prod)
                End While
            Catch ex As Exception
                errorDAO.insertError("C49 " & ex.Message)
            Finally
                theCommand.Connection.Close()
            End Try
            Return returnList
        End Function

        ''' <summary>
        ''' Returns the product's t_initial_weight, or 0 when it is NULL, the ID does not exist, or
        ''' the read fails.
        ''' </summary>
        Public Function getInitialWeight(ByVal productID As Integer) As Double Implements productDAO.getInitialWeight
            Dim command As String = "Select isnull(t_initial_weight, 0) as t_initial_weight from products where t_productID = " & productID
            Dim theCommand As New SqlClient.SqlCommand(command, DBConnection)
            Dim theReader As SqlClient.SqlDataReader
            Dim theWeight As Double = 0
            Try
                theCommand.Connection.Open()
                theReader = theCommand.ExecuteReader()
                While theReader.Read()
                    theWeight = theReader("t_initial_weight")
                End While
            Catch ex As Exception
                errorDAO.insertError("C50" & ex.Message)
            Finally
                theCommand.Connection.Close()
            End Try
            Return theWeight
        End Function

        ''' <summary>
        ''' Stores a new t_initial_weight for one product. It does not check t_show.
        ''' </summary>
        Public Function updateWeight(ByVal productID As Integer, ByVal newWeight As Double) As Integer Implements productDAO.updateWeight
            Dim rowsAffected As Integer
            Dim theCommand As SqlClient.SqlCommand = New SqlClient.SqlCommand

            theCommand.CommandText = "update products set t_initial_weight = " & newWeight & " where t_productID = " & productID
            theCommand.Connection = DBConnection
            Try
                DBConnection.Open()
                rowsAffected = theCommand.ExecuteNonQuery()
            Catch ex As SqlClient.SqlException
                errorDAO.insertError("C51 " & ex.Message)
            Finally
                theCommand.Connection.Close()
            End Try
            Return rowsAffected
        End Function

        ''' <summary>
        ''' Counts this product's order lines in orders dated on today's calendar day, where "today"
        ''' is taken from the client clock. The count is held in a Double and converted back to
        ''' Integer on return. A result above 0 means it sold at least once today.
        ''' </summary>
        Public Function wasItemSoldToday(ByVal productID As Integer) As Integer Implements productDAO.wasItemSoldToday
            Dim command As String = "Select count(*) as totalCount from orderItems where t_productID = " & productID & " and t_orderID in (select t_orderID from orders where year(t_date) = " & Year(Now()) & " and month(t_date) = " & Month(Now()) & " and day(t_date) = " & DateAndTime.Day(Now()) & ")"
            Dim theCommand As New SqlClient.SqlCommand(command, DBConnection)
            Dim theReader As SqlClient.SqlDataReader
            Dim theWeight As Double = 0
            Try
                theCommand.Connection.Open()
                theReader = theCommand.ExecuteReader()
                While theReader.Read()
                    theWeight = theReader("totalCount")
                End While
            Catch ex As Exception
                errorDAO.insertError("C52" & ex.Message)
            Finally
                theCommand.Connection.Close()
            End Try
            Return theWeight
        End Function

        ''' <summary>
        ''' Finds the shown slots in column set index that point at productID and returns them as
        ''' one flat list alternating slot ID and description. For example, slots 3 and 17 give
        ''' ["3", "Latte", "17", "Latte"].
        ''' </summary>
        Public Function returnQuickProductID(ByVal productID As Integer, ByVal index As Integer) As List(Of String) Implements productDAO.returnQuickProductID
            Dim command As String = "Select ID, description_" & index & " from quickProducts where productID_" & index & " = " & productID & " and t_show_" & index & " = 1"
            Dim theCommand As New SqlClient.SqlCommand(command, DBConnection)
            Dim theReader As SqlClient.SqlDataReader
            Dim returnList As New List(Of String)
            Try
                theCommand.Connection.Open()
                theReader = theCommand.ExecuteReader()
                While theReader.Read()
                    ' The slot ID is converted to its string form as it is added, because the list
                    ' holds strings.
                    returnList.Add(theReader("ID"))
                    returnList.Add(theReader("description_" & index))
                End While
            Catch ex As Exception
                errorDAO.insertError("C52" & ex.Message)
            Finally
                theCommand.Connection.Close()
            End Try
            Return returnList
        End Function

        ''' <summary>
        ''' Changes only the caption of slot ID in column set t_index, leaving the product link,
        ''' picture, colour and shown flag as they are.
        ''' </summary>
        Public Function updateHomepageText(ByVal ID As Integer, ByVal t_index As Integer, ByVal t_product As String) As Integer Implements productDAO.updateHomepageText
            Dim rowsAffected As Integer
            Dim theCommand As SqlClient.SqlCommand = New SqlClient.SqlCommand
            theCommand.CommandText = "Update quickProducts set description_" & t_index & " = N'" & t_product.Replace("'", "''") & "' where ID = " & ID
            theCommand.Connection = DBConnection
            Try
                DBConnection.Open()
                rowsAffected = theCommand.ExecuteNonQuery()
            Catch er As SqlClient.SqlException
                errorDAO.insertError("C53 " & er.Message)
            Finally
                theCommand.Connection.Close()
            End Try
            Return rowsAffected
        End Function

        ''' <summary>
        ''' Reads all five columns of one slot into a DTO. It starts from and falls back to an empty
        ''' slot (0, "", "", "", 0), so the caller gets a usable DTO whatever happens.
        ''' </summary>
        Public Function getHomegeTextFor(ByVal ID As Integer, ByVal category As Integer) As quickProductsDTO Implements productDAO.getHomegeTextFor
            Dim command As String = "Select productID_" & category & ", description_" & category & ", picture_" & category & ", color_" & category & ", t_show_" & category & " from [quickProducts] where ID = " & ID & ""
            Dim theCommand As SqlClient.SqlCommand = New SqlClient.SqlCommand(command, DBConnection)
            Dim theReader As SqlClient.SqlDataReader
            Dim aProduct As New quickProductsDTO
            aProduct.productIDProperty = 0
            aProduct.descriptionProperty = ""
            aProduct.pictureProperty = ""
            aProduct.colorProperty = ""
            aProduct.t_showProperty = 0
            Try
                theCommand.Connection.Open()
                theReader = theCommand.ExecuteReader()
                While theReader.Read()
                    ' No isnull is applied here. A NULL in any of these columns makes its
                    ' assignment throw, and the catch below then resets the whole DTO to the empty
                    ' defaults.
                    aProduct.productIDProperty = theReader("productID_" & category)
                    aProduct.descriptionProperty = theReader("description_" & category)
                    aProduct.pictureProperty = theReader("picture_" & category)
                    aProduct.colorProperty = theReader("color_" & category)
                    aProduct.t_showProperty = theReader("t_show_" & category)
                End While
            Catch er As Exception
                ' Resets fields that may have been filled before the failure, so a half-read slot
                ' is never returned.
                aProduct.productIDProperty = 0
                aProduct.descriptionProperty = ""
                aProduct.pictureProperty = ""
                aProduct.colorProperty = ""
                aProduct.t_showProperty = 0
                errorDAO.insertError("C53 " & er.Message)
            Finally
                theCommand.Connection.Close()
            End Try
            Return aProduct
        End Function

        ''' <summary>
        ''' Writes a whole slot from a DTO. A DTO read from one slot with getHomegeTextFor can be
        ''' written into another slot unchanged, which lets two slots be swapped with two calls.
        ''' </summary>
        Public Function swapHomepage(ByVal oneDTO As quickProductsDTO, ByVal ID As Integer, ByVal category As Integer) As Integer Implements productDAO.swapHomepage
            Dim rowsAffected As Integer
            Dim theCommand As String = "update quickProducts set productID_" & category & " = " & oneDTO.productIDProperty & ", description_" & category & " = N'" & oneDTO.descriptionProperty.Replace("'", "''") & "', picture_" & category & " = '" & Replace(oneDTO.pictureProperty, "'", "''") & "', color_" & category & " = '" & Replace(oneDTO.colorProperty, "'", "''") & "', t_show_" & category & " = " & oneDTO.t_showProperty & " where ID = " & ID
            Dim aCommand As New SqlClient.SqlCommand
            aCommand.CommandText = theCommand
            aCommand.Connection = DBConnection
            Try
                DBConnection.Open()
                rowsAffected = aCommand.ExecuteNonQuery()
            Catch ex As SqlClient.SqlException
                errorDAO.insertError("C54 " & ex.Message)
            Finally
                aCommand.Connection.Close()
            End Try
            Return rowsAffected
        End Function

        ''' <summary>
        ''' Swaps two whole quick-button column sets and their quickCategories rows, using column
        ''' set 24 and category row 24 as the temporary holding place. Both steps depend on set 24
        ''' and row 24 being free to hold a copy. Returns the total rows updated.
        ''' </summary>
        Public Function swapCategories(ByVal table1 As Integer, ByVal table2 As Integer) As Integer Implements productDAO.swapCategories
            Dim rowsAffected As Integer
            Dim theCommand As String = "DECLARE @Query varchar(1000);"
            theCommand = theCommand & vbNewLine & " DECLARE @table_1 varchar(500);"
            theCommand = theCommand & vbNewLine & " DECLARE @table_2 varchar(500);"
            ' The integers are placed in T-SQL variables so the column names can be built inside
            ' dynamic SQL. EXEC then runs each built UPDATE.
            theCommand = theCommand & vbNewLine & " SET @table_1='" & table1 & "';"
            theCommand = theCommand & vbNewLine & " SET @table_2='" & table2 & "';"
            ' Step 1 copies set table1 into set 24 for every row. With table1 = 2 and table2 = 5,
            ' productID_24 receives productID_2, and likewise for the other four columns.
            theCommand = theCommand & vbNewLine & " SET @Query='update quickProducts set productID_24 = productID_'+@table_1+', description_24 = description_'+@table_1+', picture_24 = picture_'+@table_1+', color_24 = color_'+@table_1+', t_show_24 = t_show_'+@table_1+';'"
            theCommand = theCommand & vbNewLine & " EXEC (@Query)"
            ' Step 2 overwrites set table1 with set table2, for example set 2 receives set 5. This
            ' is safe to do only because set 2's old values are already held in set 24.
            theCommand = theCommand & vbNewLine & " SET @Query='update quickProducts set productID_'+@table_1+' = productID_'+@table_2+', description_'+@table_1+' = description_'+@table_2+', picture_'+@table_1+' = picture_'+@table_2+', color_'+@table_1+' = color_'+@table_2+', t_show_'+@table_1+' = t_show_'+@table_2+';'"
            theCommand = theCommand & vbNewLine & " EXEC (@Query)"
            ' Step 3 moves the saved copy from set 24 into set table2, completing the swap. In the
            ' example, set 5 now holds set 2's original values.
            theCommand = theCommand & vbNewLine & " SET @Query='update quickProducts set productID_'+@table_2+' = productID_24, description_'+@table_2+' = description_24, picture_'+@table_2+' = picture_24, color_'+@table_2+' = color_24, t_show_'+@table_2+' = t_show_24;'"
            theCommand = theCommand & vbNewLine & " EXEC (@Query)"
            ' Empties set 24 again so it does not keep leftover links to products.
            theCommand = theCommand & vbNewLine & " update quickProducts set productID_24 = 0, description_24 = '', picture_24 = '', color_24 = '', t_show_24 = 0;"

            ' The same three-step rotation is applied to the category names and shown flags
            ' through row 24. Unlike column set 24, row 24 is not cleared afterwards and is left
            ' holding table1's former values.
            theCommand = theCommand & vbNewLine & " update quickCategories set category = (Select top 1 category from quickCategories where ID = " & table1 & "), t_show = (Select top 1 t_show from quickCategories where ID = " & table1 & ") where ID = 24;"
            theCommand = theCommand & vbNewLine & " update quickCategories set category = (Select top 1 category from quickCategories where ID = " & table2 & "), t_show = (Select top 1 t_show from quickCategories where ID = " & table2 & ") where ID = " & table1 & ";"
            theCommand = theCommand & vbNewLine & " update quickCategories set category = (Select top 1 category from quickCategories where ID = 24), t_show = (Select top 1 t_show from quickCategories where ID = 24) where ID = " & table2 & ";"

            Dim aCommand As New SqlClient.SqlCommand
            aCommand.CommandText = theCommand
            aCommand.Connection = DBConnection
            Try
                DBConnection.Open()
                rowsAffected = aCommand.ExecuteNonQuery()
            Catch ex As SqlClient.SqlException
                errorDAO.insertError("C55 " & ex.Message)
            Finally
                aCommand.Connection.Close()
            End Try
            Return rowsAffected
        End Function

        ''' <summary>
        ''' Returns the supplier of a visible product, or an empty string when the product is
        ''' hidden, missing, or has no supplier.
        ''' </summary>
        Public Function getSupplierForProduct(ByVal productID As Integer) As String Implements productDAO.getSupplierForProduct
            Dim command As String = "SELECT isnull(t_supplier, '') as t_supplier FROM products where t_productID = " & productID & " and t_show = 1"
            Dim theCommand As SqlClient.SqlCommand = New SqlClient.SqlCommand(command, DBConnection)
            Dim theReader As SqlClient.SqlDataReader
            Dim theSupplier As String = String.Empty
            Try
                theCommand.Connection.Open()

                theReader = theCommand.ExecuteReader()

                While theReader.Read()
                    theSupplier = theReader("t_supplier")
                End While
            Catch ex As Exception
                errorDAO.insertError("C56" & ex.Message)
            Finally
                theCommand.Connection.Close()
            End Try
            Return theSupplier
        End Function

        ''' <summary>
        ''' Returns each distinct non-empty supplier name used by visible products, in alphabetical
        ''' order.
        ''' </summary>
        Public Function getAllSuppliers() As List(Of String) Implements productDAO.getAllSuppliers
            Dim command As String = "SELECT distinct(isnull(t_supplier, '')) as t_supplier FROM products where t_show = 1 and t_supplier <> '' and t_supplier is not null order by t_supplier ASC"
            Dim theCommand As SqlClient.SqlCommand = New SqlClient.SqlCommand(command, DBConnection)
            Dim theReader As SqlClient.SqlDataReader
            Dim returnList As New List(Of String)

            Try
                theCommand.Connection.Open()

                theReader = theCommand.ExecuteReader()
                Dim aProduct As String
                While theReader.Read()
                    aProduct = theReader("t_supplier")
                    returnList.Add(aProduct)
                End While
            Catch ex As Exception
                errorDAO.insertError("C57" & ex.Message)
            Finally
                theCommand.Connection.Close()
            End Try
            Return returnList
        End Function

        ''' <summary>
        ''' Counts every productOptions row. Any count above 0 is what activateWaiterPOS produces,
        ''' because it inserts a marker row. Option rows added by doAddWaiterPOSPopup raise the
        ''' count as well.
        ''' </summary>
        Public Function isWaiterPOSEnabled() As Integer Implements productDAO.isWaiterPOSEnabled
            Dim command As String = "select count(*) as totalCount from productOptions"
            Dim theCommand As SqlClient.SqlCommand = New SqlClient.SqlCommand(command, DBConnection)
            Dim theReader As SqlClient.SqlDataReader
            Dim theValue As Integer = 0
            Try
                theCommand.Connection.Open()

                theReader = theCommand.ExecuteReader()
                While theReader.Read()
                    theValue = theReader("totalCount")
                End While
            Catch ex As Exception
                errorDAO.insertError("Casdsa" & ex.Message)
            Finally
                theCommand.Connection.Close()
            End Try
            Return theValue
        End Function

        ''' <summary>
        ''' Replaces a product's popup configuration. All existing size and option rows for the
        ''' product are deleted, then the given sizes and options are inserted, all in one batch.
        ''' Returns the total rows deleted plus inserted.
        ''' </summary>
        Public Function doAddWaiterPOSPopup(ByVal productID As Integer, ByVal sizes As List(Of String), ByVal sizePrices As List(Of Double), ByVal optionTypes As List(Of Integer), ByVal optionTypeDescription As List(Of String), ByVal itemExtra As List(Of String), ByVal itemExtraPrice As List(Of Double)) As Integer Implements productDAO.doAddWaiterPOSPopup
            Dim rowsAffected As Integer
            ' This removes every option for the product, including the type 4 rows that
            ' doAddWaiterPOSPopupMore handles separately.
            Dim theSubCommand As String = "delete from productSizes where productID = " & productID & "; delete from productOptions where productID = " & productID & "; "
            Dim theCommands As String = ""
            ' sizes and sizePrices are paired by index, so sizePrices needs at least as many
            ' entries as sizes. A shorter list throws ArgumentOutOfRangeException here, before the
            ' Try, and nothing is written.
            For i As Integer = 0 To sizes.Count - 1
                theSubCommand = theSubCommand & "Insert into productSizes (productID,t_size,t_price) values (" & productID & ",'" & sizes(i).Replace("'", "''") & "'," & sizePrices(i) & "); "
            Next
            ' optionTypes drives the loop, and optionTypeDescription, itemExtra and itemExtraPrice
            ' are read at the same index. Each must be at least as long as optionTypes.
            For i As Integer = 0 To optionTypes.Count - 1
                theCommands = theCommands & "Insert into productOptions (productID,t_type,t_typeDescription,t_item,t_itemExtra) values (" & productID & "," & optionTypes(i) & ",'" & optionTypeDescription(i).Replace("'", "''") & "','" & itemExtra(i).Replace("'", "''") & "'," & itemExtraPrice(i) & "); "
            Next
            Dim theCommand As SqlClient.SqlCommand = New SqlClient.SqlCommand
            ' The deletes come first in the text, so they run before the inserts. Size statements
            ' are built in theSubCommand and option statements in theCommands.
            theCommand.CommandText = theSubCommand & theCommands
            theCommand.Connection = DBConnection
            Try
                DBConnection.Open()
                rowsAffected = theCommand.ExecuteNonQuery()
            Catch ex As SqlClient.SqlException
                errorDAO.insertError("C60 " & ex.Message)
            Finally
                theCommand.Connection.Close()
            End Try
            Return rowsAffected
        End Function

        ''' <summary>
        ''' Returns all option rows for a product, type 4 rows included, in the order the server
        ''' returns them (no ORDER BY).
        ''' </summary>
        Public Function getWaiterPOSPopup(ByVal productID As Integer) As List(Of waiterPOSPopupDTO) Implements productDAO.getWaiterPOSPopup
            Dim command As String = "select t_type, t_typeDescription, t_item, t_itemExtra from productOptions where productID = " & productID
            Dim theCommand As SqlClient.SqlCommand = New SqlClient.SqlCommand(command, DBConnection)
            Dim theReader As SqlClient.SqlDataReader
            Dim returnList As New List(Of waiterPOSPopupDTO)
            Try
                theCommand.Connection.Open()

                theReader = theCommand.ExecuteReader()
                Dim aPopup As waiterPOSPopupDTO
                While theReader.Read()
                    aPopup = New waiterPOSPopupDTO
                    aPopup.t_typeProperty = theReader("t_type")
                    aPopup.t_typeDescriptionProperty = theReader("t_typeDescription")
                    aPopup.t_itemProperty = theReader("t_item")
                    aPopup.t_itemExtraProperty = theReader("t_itemExtra")
                    returnList.Add(aPopup)
                End While
            Catch ex As Exception
                errorDAO.insertError("C58" & ex.Message)
            Finally
                theCommand.Connection.Close()
            End Try
            Return returnList
        End Function

        ''' <summary>
        ''' Returns a product's sizes in the same DTO as options: the size name goes into
        ''' t_itemProperty, the price into t_itemExtraProperty, and the type is fixed at 0 with an
        ''' empty description.
        ''' </summary>
        Public Function getWaiterPOSPopupSizes(ByVal productID As Integer) As List(Of waiterPOSPopupDTO) Implements productDAO.getWaiterPOSPopupSizes
            Dim command As String = "select t_size, t_price from productSizes where productID = " & productID
            Dim theCommand As SqlClient.SqlCommand = New SqlClient.SqlCommand(command, DBConnection)
            Dim theReader As SqlClient.SqlDataReader
            Dim returnList As New List(Of waiterPOSPopupDTO)
            Try
                theCommand.Connection.Open()

                theReader = theCommand.ExecuteReader()
                Dim aPopup As waiterPOSPopupDTO
                While theReader.Read()
                    aPopup = New waiterPOSPopupDTO
                    aPopup.t_typeProperty = 0
                    aPopup.t_typeDescriptionProperty = ""
                    aPopup.t_itemProperty = theReader("t_size")
                    aPopup.t_itemExtraProperty = theReader("t_price")
                    returnList.Add(aPopup)
                End While
            Catch ex As Exception
                errorDAO.insertError("C59" & ex.Message)
            Finally
                theCommand.Connection.Close()
            End Try
            Return returnList
        End Function

        ''' <summary>
        ''' Returns visible products that have at least one option row, formatted as "ID: name", for
        ''' example "12: Flat White". The marker row written by activateWaiterPOS uses productID 1,
        ''' so product 1 appears when it is visible.
        ''' </summary>
        Public Function getWaiterPOSOtherProducts() As List(Of String) Implements productDAO.getWaiterPOSOtherProducts
            Dim command As String = "select t_productID, t_product from products where t_show = 1 and t_productID in (select distinct productID from productOptions)"
            Dim theCommand As SqlClient.SqlCommand = New SqlClient.SqlCommand(command, DBConnection)
            Dim theReader As SqlClient.SqlDataReader
            Dim returnList As New List(Of String)
            Try
                theCommand.Connection.Open()

                theReader = theCommand.ExecuteReader()
                While theReader.Read()
                    returnList.Add(theReader("t_productID") & ": " & theReader("t_product"))
                End While
            Catch ex As Exception
                errorDAO.insertError("C61" & ex.Message)
            Finally
                theCommand.Connection.Close()
            End Try
            Return returnList
        End Function

        ''' <summary>
        ''' Returns the visible product's t_IncTax_s price, or -1 when no visible product has this
        ''' ID. That lets callers use the result both as an existence check and as the price.
        ''' </summary>
        Public Function getProductIDIfExist(ByVal productID As Integer) As Double Implements productDAO.getProductIDIfExist
            Dim command As String = "select t_IncTax_s from products where t_show = 1 and t_productID = " & productID
            Dim theCommand As SqlClient.SqlCommand = New SqlClient.SqlCommand(command, DBConnection)
            Dim theReader As SqlClient.SqlDataReader
            Dim newPrice As Double = -1
            Try
                theCommand.Connection.Open()

                theReader = theCommand.ExecuteReader()
                While theReader.Read()
                    newPrice = theReader("t_IncTax_s")
                End While
            Catch ex As Exception
                errorDAO.insertError("C64 " & ex.Message)
            Finally
                theCommand.Connection.Close()
            End Try
            Return newPrice
        End Function

        ''' <summary>
        ''' Replaces the tail of a product's type 4 options. Type 4 rows with ID at or above
        ''' startingID are deleted, and the given options are appended. Earlier type 4 rows and
        ''' options of other types are kept.
        ''' </summary>
        Public Function doAddWaiterPOSPopupMore(ByVal productID As Integer, ByVal optionTypes As List(Of Integer), ByVal optionTypeDescription As List(Of String), ByVal itemExtra As List(Of String), ByVal itemExtraPrice As List(Of Double), ByVal startingID As Integer) As Integer Implements productDAO.doAddWaiterPOSPopupMore
            Dim rowsAffected As Integer
            ' For example, with type 4 rows 45, 48, 50 and 53 and startingID 50, rows 45 and 48
            ' are kept and rows 50 and 53 are removed. The inserts are not forced to type 4; each
            ' row takes the type given in optionTypes.
            Dim theSubCommand As String = "delete from productOptions where productID = " & productID & " and t_type = 4 and ID >= " & startingID & "; "
            Dim theCommands As String = ""
            ' As in doAddWaiterPOSPopup, the three value lists are read by optionTypes' index and
            ' must be at least as long.
            For i As Integer = 0 To optionTypes.Count - 1
                theCommands = theCommands & "Insert into productOptions (productID,t_type,t_typeDescription,t_item,t_itemExtra) values (" & productID & "," & optionTypes(i) & ",'" & optionTypeDescription(i).Replace("'", "''") & "','" & itemExtra(i).Replace("'", "''") & "'," & itemExtraPrice(i) & "); "
            Next
            Dim theCommand As SqlClient.SqlCommand = New SqlClient.SqlCommand
            theCommand.CommandText = theSubCommand & theCommands
            theCommand.Connection = DBConnection
            Try
                DBConnection.Open()
                rowsAffected = theCommand.ExecuteNonQuery()
            Catch ex As SqlClient.SqlException
                errorDAO.insertError("C62 " & ex.Message)
            Finally
                theCommand.Connection.Close()
            End Try
            Return rowsAffected
        End Function

        ''' <summary>
        ''' Returns a product's type 4 options with their row IDs in ID order, so a caller can
        ''' choose the startingID for doAddWaiterPOSPopupMore.
        ''' </summary>
        Public Function getWaiterPOSPopupMore(ByVal productID As Integer) As List(Of waiterPOSPopupDTO) Implements productDAO.getWaiterPOSPopupMore
            Dim command As String = "select ID, t_type, t_typeDescription, t_item, t_itemExtra from productOptions where productID = " & productID & " and t_type = 4 order by ID asc"
            Dim theCommand As SqlClient.SqlCommand = New SqlClient.SqlCommand(command, DBConnection)
            Dim theReader As SqlClient.SqlDataReader
            Dim returnList As New List(Of waiterPOSPopupDTO)
            Try
                theCommand.Connection.Open()

                theReader = theCommand.ExecuteReader()
                Dim aPopup As waiterPOSPopupDTO
                While theReader.Read()
                    aPopup = New waiterPOSPopupDTO
                    aPopup.IDProperty = theReader("ID")
                    aPopup.t_typeProperty = theReader("t_type")
                    aPopup.t_typeDescriptionProperty = theReader("t_typeDescription")
                    aPopup.t_itemProperty = theReader("t_item")
                    aPopup.t_itemExtraProperty = theReader("t_itemExtra")
                    returnList.Add(aPopup)
                End While
            Catch ex As Exception
                errorDAO.insertError("C58" & ex.Message)
            Finally
                theCommand.Connection.Close()
            End Try
            Return returnList
        End Function

        ''' <summary>
        ''' Inserts the marker row that isWaiterPOSEnabled counts, then shows a message box telling
        ''' the user whether it succeeded. Running it again adds another marker row.
        ''' </summary>
        Public Function activateWaiterPOS() As Integer Implements productDAO.activateWaiterPOS
            Dim rowsAffected As Integer = 0
            Dim criticalError As String = ""
            Dim theCommand As SqlClient.SqlCommand = New SqlClient.SqlCommand
            ' The marker uses productID 1 and item text 'activate'.
            theCommand.CommandText = "Insert into productOptions (productID, t_type, t_typeDescription, t_item, t_itemExtra) values (1, '1', '1', 'activate', 1)"
            theCommand.Connection = DBConnection
            Try
                DBConnection.Open()
                rowsAffected = theCommand.ExecuteNonQuery()
            Catch ex As SqlClient.SqlException
                errorDAO.insertError("C63 " & ex.Message)
            Finally
                theCommand.Connection.Close()
            End Try
            ' The result is reported to the user here in the data layer, so calling this method
            ' from a non-interactive context still raises a dialog.
            If rowsAffected > 0 Then
                MsgBox("All done - restart ELRODEX POS!")
            Else
                MsgBox("An error has occured, please try again.")
            End If
            Return rowsAffected
        End Function
    End Class
End Namespace
