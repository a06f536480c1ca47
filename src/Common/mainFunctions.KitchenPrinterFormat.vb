Imports System.Data.SqlClient
Imports JALRATIX.DAO.SQLHelper
Imports JALRATIX.Common.mainEnumerator
Imports JALRATIX.Common.CustomMessageBox
Imports System.Management
Imports System.Runtime.InteropServices
Imports JALRATIX.Common


Namespace Common

    Partial Public Class mainFunctions

        ''' <summary>
        ''' Lays out a cart for the kitchen printer. The caller's own list is changed: expanded
        ''' course rows are appended to orinigalCart and the set-menu rows are removed from it. The
        ''' usual result is a new list of copied rows with heading rows inserted. The early exit at
        ''' 82 and the Catch at 831 instead return the list that was passed in.
        ''' </summary>
        Public Shared Function formatKitchenPrinter(ByVal orinigalCart As List(Of DTO.Product.cartDTO)) As List(Of DTO.Product.cartDTO)

            ' newCart receives the copied rows and heading rows built by the layout loop near the
            ' end. The early exit and the outer Catch point it at the caller's list instead. A
            ' caller therefore gets back either a fresh list or its own changed list, and the
            ' return type does not say which.
            Dim newCart As New List(Of DTO.Product.cartDTO)

            ' After the next line, originalCart2 refers to the same list object as orinigalCart.
            ' Every Add, RemoveAt and Sort done through orinigalCart below is visible through
            ' originalCart2 too. What the outer Catch returns is that same list, changed by
            ' whatever steps ran before the failure.
            Dim originalCart2 As New List(Of DTO.Product.cartDTO) 'used for reference
            originalCart2 = orinigalCart

            ' The outer Try covers detection, expansion, sorting and layout. The expansion/removal
            ' block and the order check have their own Try blocks that swallow failures. Only
            ' errors in the detection loops, the business-name reads, the category sort call or
            ' the layout loop reach the outer Catch.
            Try



                '---------------------------------
                'check item category property
                '------------------------------------------------

                Dim flagForAccendingOrder As Integer = 0 'used to determine if sort excutes or not, assume cart is sorted accending
                ' Any row with a category above 0 means the cart needs grouping. An empty cart, or
                ' one whose rows are all 0 or below, stays unformatted unless the checks at 63 or
                ' 72 find a listed set menu.
                For i = 0 To orinigalCart.Count - 1

                    ' The test is strictly greater than 0. A cart of only category 0 rows, such as
                    ' the single-block set menus, does not set the flag here. Example: categories
                    ' 0, 0, 3 set it on the third row. Categories 0, 0, -1 never do.
                    If orinigalCart(i).t_itemCategoryProperty > 0 Then
                        flagForAccendingOrder = 1
                        Exit For
                    End If

                Next


                ' The heading scan runs only when the category test asked for formatting. When the
                ' flag is still 0 there is nothing for a heading row to cancel, so the scan is
                ' skipped.
                If flagForAccendingOrder = 1 Then

                    '--------------------------------
                    '     DISPLAY CHANGE SPECIALS FROM PRODUCT RECORD 
                    '-----------------------------------------------------------

                    For i = 0 To orinigalCart.Count - 1

                        ' A row that exactly equals one of these heading texts marks the cart as
                        ' already laid out, and it is then left alone. ENTREE, MAIN, SIDES and
                        ' DESSERTS are the same strings this function inserts later. A cart that
                        ' has been through here once is therefore not given a second set of
                        ' headings.
                        If orinigalCart(i).t_productProperty = "***************" Or orinigalCart(i).t_productProperty = "****** ENTREE ******" Or orinigalCart(i).t_productProperty = "******* MAIN *******" Or orinigalCart(i).t_productProperty = "****** DESSERTS ******" Or orinigalCart(i).t_productProperty = "********* SHARE ********" Or orinigalCart(i).t_productProperty = "********* TA ********" Or orinigalCart(i).t_productProperty = "******* CONTINUE ******" Or orinigalCart(i).t_productProperty = "******* SIDES *******" Or orinigalCart(i).t_productProperty = "******* MTF *******" Or orinigalCart(i).t_productProperty = "******* HOLD *******" Or orinigalCart(i).t_productProperty = "******* TBC *******" Or orinigalCart(i).t_productProperty = "**** TBC Coffees ***" Or orinigalCart(i).t_productProperty = "**** No Entrees ****" Or orinigalCart(i).t_productProperty = "****** Hold Kitchen ******" Or orinigalCart(i).t_productProperty = "**** Ignore Kitchen ****" Or orinigalCart(i).t_productProperty = "****** Hurry Please ******" Then
                            ' The match uses = on the text as stored, so case and spacing must be
                            ' exact. A heading such as "****** entree ******" in lower case is not
                            ' recognised and the cart would be formatted again. Exit For stops at
                            ' the first heading, and any one of the listed texts is enough.
                            flagForAccendingOrder = 0
                            Exit For
                        End If

                    Next

                End If

                ' banquet
                If invoiceDTO.t_businessNameProperty.ToUpper.Contains("NEPTUNE ") Then
                    ' This check runs after the heading check. One of these set menus forces
                    ' formatting even when a heading row is present. If reading the business name
                    ' throws, the outer Catch returns the input list, which has not been changed
                    ' at that point.
                    For i = 0 To orinigalCart.Count - 1
                        ' These names are upper-cased before comparing. The same set must appear
                        ' in the expansion from 262 and the removals from 541, or a set menu would
                        ' be expanded but not detected, or the reverse.
                        If orinigalCart(i).t_productProperty.ToUpper = "BANQUET $53" Or orinigalCart(i).t_productProperty.ToUpper = "BANQUET $73" Or orinigalCart(i).t_productProperty.ToUpper = "BANQUET $118" Or orinigalCart(i).t_productProperty.ToUpper = "BANQUET $148" Or orinigalCart(i).t_productProperty.ToUpper = "TOUR - STANDARD LUNCH TOUR $28" Or orinigalCart(i).t_productProperty.ToUpper = "TOUR - STANDARD DINNER TOUR $35" Or orinigalCart(i).t_productProperty.ToUpper = "TOUR - DELUX SEAFOOD $80" Then
                            ' The scan stops at the first listed set menu, wherever it sits in the
                            ' cart. Set menus handled by the expansion step but missing from this
                            ' list, for example the DOWNTOWN menus, do not start formatting on
                            ' their own. They are expanded only when some other row already set
                            ' the flag.
                            flagForAccendingOrder = 1
                            Exit For
                        End If
                    Next

                ElseIf invoiceDTO.t_businessNameProperty.ToUpper.Contains("THE EAST") Then

                    ' A second business name selects its own list of set menus. Only one of the
                    ' two lists is ever checked.
                    For i = 0 To orinigalCart.Count - 1
                        ' These names are compared with their case as written. The expansion and
                        ' removal steps compare upper-cased text, so the case here must match the
                        ' product names exactly.
                        If orinigalCart(i).t_productProperty = "E- Banquet $49" Or orinigalCart(i).t_productProperty = "E- Banquet $66" Or orinigalCart(i).t_productProperty = "E- Banquet $148" Or orinigalCart(i).t_productProperty = "EC- 2CR banquet (2 people)" Or orinigalCart(i).t_productProperty = "EC- 2CR banquet (4 people)" Or orinigalCart(i).t_productProperty = "EC- CNY Banquet per person" Or orinigalCart(i).t_productProperty = "EC- CNY banquet (6 pa) / 賀歲吉祥拼盆套餐6位" Or orinigalCart(i).t_productProperty = "EC- CNY banquet (12 pa)/ 賀歲吉祥拼盆套餐12" Or orinigalCart(i).t_productProperty = "E- Mel banquet $38" Or orinigalCart(i).t_productProperty = "E- Mel banquet $88" Or orinigalCart(i).t_productProperty = "E- Mothers day banquet" Or orinigalCart(i).t_productProperty = "E- NYE  Banquet (17:30) $148" Or orinigalCart(i).t_productProperty = "E- NYE  Banquet (20:30) $390" Or orinigalCart(i).t_productProperty = "E- NYE- Alternate Vege (17:30) $148" Or orinigalCart(i).t_productProperty = "E- NYE- Alternate Vege (20:30) $390" Or orinigalCart(i).t_productProperty = "E- NYE- Alternate Meat (17:30) $148" Or orinigalCart(i).t_productProperty = "E- NYE- Alternate Meat (20:30) $390" Or orinigalCart(i).t_productProperty = "E- Valentines banquet" Or orinigalCart(i).t_productProperty = "E- Vivid special (4 people or less)" Or orinigalCart(i).t_productProperty = "E- Vivid special (5 people)" Or orinigalCart(i).t_productProperty = "E- Vivid special (6 people or more)" Or orinigalCart(i).t_productProperty = "E- Xmas banquet" Then
                            ' As in the first list, one match is enough and it overrides a 0 left
                            ' by the heading scan. A product whose name differs from these only by
                            ' letter case is not detected here, even though the later steps, which
                            ' compare upper-cased text, would still handle it if formatting
                            ' started some other way.
                            flagForAccendingOrder = 1
                            Exit For
                        End If
                    Next

                End If


                ' No grouping is needed, so the cart is handed back as it came.
                If flagForAccendingOrder = 0 Then
                    ' The caller gets back its own list object, not a copy.
                    newCart = orinigalCart
                    ' Exit Try leaves the outer Try at once and goes straight to the Return below
                    ' End Try. No expansion, removal, sort or heading is done, and the list comes
                    ' back with no rows added, removed or reordered.
                    Exit Try
                End If


                '-------------------------------------------------------
                '    END OF CHANGING SPECIALS FROM PRODUCT RECORD
                '-------------------------------------------------------------




                '--------------------------
                '    add new items
                '-------------------------------------

                Try

                    ' The end value of a VB For loop is read once, when the loop starts. Rows
                    ' appended while it runs are never visited, so the course rows added for a set
                    ' menu are not expanded again. Any exception here or in the removal loop is
                    ' caught and ignored. Processing then goes on with whatever rows were already
                    ' added or removed.
                    For i = 0 To orinigalCart.Count - 1
                        ' The product name is upper-cased, so every Case label must be written in
                        ' upper case to match.
                        Select Case orinigalCart(i).t_productProperty.ToUpper

                            ' Each set menu appends rows at the end of the list, one per course
                            ' group. Each row copies the set menu's quantity and gets the category
                            ' of the heading it belongs under. Example: 3 × DOWNTOWN BANQUET
                            ' (FATOUSH) adds an entrée row (category 1), SKEWERS (category 2) and
                            ' FRUIT PLATTER with LEABANESE COFFEE (category 4), each with quantity
                            ' 3.
                            Case "DOWNTOWN BANQUET", "DOWNTOWN BANQUET (TABOULI)", "DOWNTOWN BANQUET (FATOUSH)"

                                ' Each course row is a new cartDTO with only category, name and
                                ' quantity set. No other field of the set-menu row carries over to
                                ' the courses.
                                Dim oneDTO As New DTO.Product.cartDTO
                                oneDTO.t_itemCategoryProperty = 1
                                If orinigalCart(i).t_productProperty.ToUpper = "DOWNTOWN BANQUET (TABOULI)" Then
                                    ' VB string literals have no escape sequences, so the \r\n
                                    ' typed inside the quotes stays as those four characters in
                                    ' the text. Real line breaks come only from vbCrLf. The three
                                    ' variants differ only in the salad line: this one adds a
                                    ' second TABOULI line after the shared cold list.
                                    oneDTO.t_productProperty = "DOWNTOWN-BANQUET\r\n" & vbCrLf & vbCrLf & "Entree Cold:" & vbCrLf & "HUMMUS" & vbCrLf & "BABA GHANOUSH" & vbCrLf & "LABNE" & vbCrLf & "SHANGLISH" & vbCrLf & "MIXED PICKLES" & vbCrLf & "VINE LEAVES" & vbCrLf & "KIBBI NEYEH" & vbCrLf & "TABOULI" & vbCrLf & "FATOUSH" & vbCrLf & "TABOULI\r\n" & vbCrLf & "ENTRÉE HOT:" & vbCrLf & "KABKOUB" & vbCrLf & "SAMBUSEK" & vbCrLf & "LEBANESE SAUSAGE" & vbCrLf & "CORRIANDER POTATOES"
                                ElseIf orinigalCart(i).t_productProperty.ToUpper = "DOWNTOWN BANQUET (FATOUSH)" Then
                                    ' The FATOUSH variant repeats the shared cold list and then
                                    ' adds an extra FATOUSH line. The chosen salad therefore
                                    ' appears twice in the row.
                                    oneDTO.t_productProperty = "DOWNTOWN-BANQUET\r\n" & vbCrLf & vbCrLf & "Entree Cold:" & vbCrLf & "HUMMUS" & vbCrLf & "BABA GHANOUSH" & vbCrLf & "LABNE" & vbCrLf & "SHANGLISH" & vbCrLf & "MIXED PICKLES" & vbCrLf & "VINE LEAVES" & vbCrLf & "KIBBI NEYEH" & vbCrLf & "TABOULI" & vbCrLf & "FATOUSH" & vbCrLf & "FATOUSH\r\n" & vbCrLf & "ENTRÉE HOT:" & vbCrLf & "KABKOUB" & vbCrLf & "SAMBUSEK" & vbCrLf & "LEBANESE SAUSAGE" & vbCrLf & "CORRIANDER POTATOES"
                                Else
                                    ' The plain name, with no salad in brackets, gets the shared
                                    ' cold list with no extra salad line.
                                    oneDTO.t_productProperty = "DOWNTOWN-BANQUET\r\n" & vbCrLf & vbCrLf & "Entree Cold:" & vbCrLf & "HUMMUS" & vbCrLf & "BABA GHANOUSH" & vbCrLf & "LABNE" & vbCrLf & "SHANGLISH" & vbCrLf & "MIXED PICKLES" & vbCrLf & "VINE LEAVES" & vbCrLf & "KIBBI NEYEH" & vbCrLf & "TABOULI" & vbCrLf & "FATOUSH\r\n" & vbCrLf & "ENTRÉE HOT:" & vbCrLf & "KABKOUB" & vbCrLf & "SAMBUSEK" & vbCrLf & "LEBANESE SAUSAGE" & vbCrLf & "CORRIANDER POTATOES"
                                End If
                                ' Each course row takes the set menu's quantity, so the kitchen
                                ' prepares one course per set ordered.
                                oneDTO.t_qtyProperty = orinigalCart(i).t_qtyProperty
                                ' Appending at the end leaves every existing index unchanged.
                                ' orinigalCart(i) still points at the set-menu row while the next
                                ' two course rows copy its quantity.
                                orinigalCart.Add(oneDTO)

                                oneDTO = New DTO.Product.cartDTO
                                oneDTO.t_itemCategoryProperty = 2
                                ' SKEWERS goes into category 2, so it is held in the mains buffer
                                ' during layout and written under the MAIN heading with the other
                                ' mains.
                                oneDTO.t_productProperty = "SKEWERS"
                                oneDTO.t_qtyProperty = orinigalCart(i).t_qtyProperty
                                orinigalCart.Add(oneDTO)

                                oneDTO = New DTO.Product.cartDTO
                                oneDTO.t_itemCategoryProperty = 4
                                ' Category 4 puts this row in the DESSERTS group. Its two lines
                                ' stay together in a single row, so the kitchen gets one item with
                                ' one quantity.
                                oneDTO.t_productProperty = "FRUIT PLATTER" & vbCrLf & "LEABANESE COFFEE"
                                oneDTO.t_qtyProperty = orinigalCart(i).t_qtyProperty
                                orinigalCart.Add(oneDTO)

                            Case "DOWNTOWN SEAFOOD BANQUET", "DOWNTOWN SEAFOOD BANQUET (TABOULI)", "DOWNTOWN SEAFOOD BANQUET (FATOUSH)"

                                Dim oneDTO As New DTO.Product.cartDTO
                                oneDTO.t_itemCategoryProperty = 1
                                If orinigalCart(i).t_productProperty.ToUpper = "DOWNTOWN SEAFOOD BANQUET (TABOULI)" Then
                                    ' In the seafood variants the chosen salad is the last cold
                                    ' line. Here TABOULI closes the cold section before the hot
                                    ' dishes.
                                    oneDTO.t_productProperty = "SEAFOOD BANQUET\r\n" & vbCrLf & vbCrLf & "Entree Cold:" & vbCrLf & "HUMMUS" & vbCrLf & "BABA GHANOUSH" & vbCrLf & "LABNE" & vbCrLf & "SHANGLISH" & vbCrLf & "MIXED PICKLES" & vbCrLf & "KIBBI NEYEH" & vbCrLf & "TABOULI\r\n" & vbCrLf & "ENTRÉE HOT:" & vbCrLf & "SIZZLING GARLIC CHILLI PRAWNS" & vbCrLf & "SALT - PEPPER SQUID"
                                ElseIf orinigalCart(i).t_productProperty.ToUpper = "DOWNTOWN SEAFOOD BANQUET (FATOUSH)" Then
                                    oneDTO.t_productProperty = "SEAFOOD BANQUET\r\n" & vbCrLf & vbCrLf & "Entree Cold:" & vbCrLf & "HUMMUS" & vbCrLf & "BABA GHANOUSH" & vbCrLf & "LABNE" & vbCrLf & "SHANGLISH" & vbCrLf & "MIXED PICKLES" & vbCrLf & "KIBBI NEYEH" & vbCrLf & "FATOUSH\r\n" & vbCrLf & "ENTRÉE HOT:" & vbCrLf & "SIZZLING GARLIC CHILLI PRAWNS" & vbCrLf & "SALT - PEPPER SQUID"
                                Else
                                    ' With no salad chosen, the salad slot holds only the literal
                                    ' \r\n characters. The cold section therefore ends with a line
                                    ' of just that text before the hot list.
                                    oneDTO.t_productProperty = "SEAFOOD BANQUET\r\n" & vbCrLf & vbCrLf & "Entree Cold:" & vbCrLf & "HUMMUS" & vbCrLf & "BABA GHANOUSH" & vbCrLf & "LABNE" & vbCrLf & "SHANGLISH" & vbCrLf & "MIXED PICKLES" & vbCrLf & "KIBBI NEYEH" & vbCrLf & "\r\n" & vbCrLf & "ENTRÉE HOT:" & vbCrLf & "SIZZLING GARLIC CHILLI PRAWNS" & vbCrLf & "SALT - PEPPER SQUID"
                                End If
                                oneDTO.t_qtyProperty = orinigalCart(i).t_qtyProperty
                                orinigalCart.Add(oneDTO)

                                oneDTO = New DTO.Product.cartDTO
                                oneDTO.t_itemCategoryProperty = 2
                                ' The seafood main is a single two-line row in category 2. It is
                                ' buffered and name-ordered with the other mains, just like
                                ' SKEWERS.
                                oneDTO.t_productProperty = "SAMKE HARRA" & vbCrLf & "BARRAMUNDI FILLETS"
                                oneDTO.t_qtyProperty = orinigalCart(i).t_qtyProperty
                                orinigalCart.Add(oneDTO)

                                oneDTO = New DTO.Product.cartDTO
                                oneDTO.t_itemCategoryProperty = 4
                                oneDTO.t_productProperty = "FRUIT PLATTER" & vbCrLf & "LEABANESE COFFEE"
                                oneDTO.t_qtyProperty = orinigalCart(i).t_qtyProperty
                                orinigalCart.Add(oneDTO)

                            ' This set adds only entrée and main rows, so it produces no DESSERTS
                            ' heading of its own.
                            Case "DOWNTOWN MIXED GRILL BANQUET", "DOWNTOWN MIXED GRILL BANQUET (TABOULI)", "DOWNTOWN MIXED GRILL BANQUET (FATOUSH)"

                                Dim oneDTO As New DTO.Product.cartDTO
                                oneDTO.t_itemCategoryProperty = 1

                                If orinigalCart(i).t_productProperty.ToUpper = "DOWNTOWN MIXED GRILL BANQUET (TABOULI)" Then
                                    ' The mixed grill entrée row lists the cold dishes, then the
                                    ' chosen salad if any, then a (HOT) part, all inside one
                                    ' category 1 row.
                                    oneDTO.t_productProperty = "MIXED GRILL BANQUET (COLD)\r\n" & vbCrLf & vbCrLf & "Hummus" & vbCrLf & "Baba Ganoush" & vbCrLf & "Labne" & vbCrLf & "MIXED PICKLES" & vbCrLf & "VINE LEAVES" & vbCrLf & "TABOULI" & vbCrLf & vbCrLf & "(HOT):" & vbCrLf & "KABKOUB" & vbCrLf & "HOT CHIPS\r\n"
                                ElseIf orinigalCart(i).t_productProperty.ToUpper = "DOWNTOWN MIXED GRILL BANQUET (FATOUSH)" Then
                                    oneDTO.t_productProperty = "MIXED GRILL BANQUET (COLD)\r\n" & vbCrLf & vbCrLf & "Hummus" & vbCrLf & "Baba Ganoush" & vbCrLf & "Labne" & vbCrLf & "MIXED PICKLES" & vbCrLf & "VINE LEAVES" & vbCrLf & "FATOUSH" & vbCrLf & vbCrLf & "(HOT):" & vbCrLf & "KABKOUB" & vbCrLf & "HOT CHIPS\r\n"
                                Else
                                    oneDTO.t_productProperty = "MIXED GRILL BANQUET (COLD)\r\n" & vbCrLf & vbCrLf & "Hummus" & vbCrLf & "Baba Ganoush" & vbCrLf & "Labne" & vbCrLf & "MIXED PICKLES" & vbCrLf & "VINE LEAVES" & vbCrLf & vbCrLf & "(HOT):" & vbCrLf & "KABKOUB" & vbCrLf & "HOT CHIPS\r\n"
                                End If
                                oneDTO.t_qtyProperty = orinigalCart(i).t_qtyProperty
                                orinigalCart.Add(oneDTO)

                                oneDTO = New DTO.Product.cartDTO
                                oneDTO.t_itemCategoryProperty = 2
                                ' This row is written as Skewers in mixed case, while the first
                                ' banquet writes SKEWERS. Both are category 2 rows, and the mains
                                ' ordering sees them as two different names.
                                oneDTO.t_productProperty = "Skewers"
                                oneDTO.t_qtyProperty = orinigalCart(i).t_qtyProperty
                                orinigalCart.Add(oneDTO)

                            Case "DOWNTOWN STANDARD BANQUET", "DOWNTOWN STANDARD BANQUET (TABOULI)", "DOWNTOWN STANDARD BANQUET (FATOUSH)"

                                Dim oneDTO As New DTO.Product.cartDTO
                                oneDTO.t_itemCategoryProperty = 1

                                If orinigalCart(i).t_productProperty.ToUpper = "DOWNTOWN STANDARD BANQUET (TABOULI)" Then
                                    ' The standard variants place the chosen salad right after
                                    ' VINE LEAVES, as the last cold line before the hot section.
                                    oneDTO.t_productProperty = "STANDARD BANQUET\r\n" & vbCrLf & vbCrLf & "Entree Cold:" & vbCrLf & "Hummus" & vbCrLf & "Baba Ganoush" & vbCrLf & "Labne" & vbCrLf & "MIXED PICKLES" & vbCrLf & "VINE LEAVES" & vbCrLf & "TABOULI\r\n" & vbCrLf & "Entree Hot:" & vbCrLf & "Kabkoub" & vbCrLf & "Sambusek" & vbCrLf & "LEBANESE SAUSAGE" & vbCrLf & "HOT CHIPS"
                                ElseIf orinigalCart(i).t_productProperty.ToUpper = "DOWNTOWN STANDARD BANQUET (FATOUSH)" Then
                                    oneDTO.t_productProperty = "STANDARD BANQUET\r\n" & vbCrLf & vbCrLf & "Entree Cold:" & vbCrLf & "Hummus" & vbCrLf & "Baba Ganoush" & vbCrLf & "Labne" & vbCrLf & "MIXED PICKLES" & vbCrLf & "VINE LEAVES" & vbCrLf & "FATOUSH\r\n" & vbCrLf & "Entree Hot:" & vbCrLf & "Kabkoub" & vbCrLf & "Sambusek" & vbCrLf & "LEBANESE SAUSAGE" & vbCrLf & "HOT CHIPS"
                                Else
                                    ' With no salad chosen, the cold section ends at VINE LEAVES.
                                    oneDTO.t_productProperty = "STANDARD BANQUET\r\n" & vbCrLf & vbCrLf & "Entree Cold:" & vbCrLf & "Hummus" & vbCrLf & "Baba Ganoush" & vbCrLf & "Labne" & vbCrLf & "MIXED PICKLES" & vbCrLf & "VINE LEAVES\r\n" & vbCrLf & "Entree Hot:" & vbCrLf & "Kabkoub" & vbCrLf & "Sambusek" & vbCrLf & "LEBANESE SAUSAGE" & vbCrLf & "HOT CHIPS"
                                End If
                                oneDTO.t_qtyProperty = orinigalCart(i).t_qtyProperty
                                orinigalCart.Add(oneDTO)

                                oneDTO = New DTO.Product.cartDTO
                                oneDTO.t_itemCategoryProperty = 2
                                oneDTO.t_productProperty = "Skewers"
                                oneDTO.t_qtyProperty = orinigalCart(i).t_qtyProperty
                                orinigalCart.Add(oneDTO)

                            ' The mezza set becomes a single row filed under MAIN (category 2). It
                            ' adds no entrée or dessert rows.
                            Case "DOWNTOWN MEZZA BANQUET"

                                Dim oneDTO As New DTO.Product.cartDTO
                                ' Category 2 sends the whole mezza list into the mains buffer. It
                                ' prints under MAIN as a single row, placed among the other mains
                                ' by name.
                                oneDTO.t_itemCategoryProperty = 2
                                oneDTO.t_productProperty = "MEZZA BANQUET\r\n" & vbCrLf & "Hummus" & vbCrLf & "Baba Ganoush" & vbCrLf & "Labne" & vbCrLf & "Mixed Pickles" & vbCrLf & "VINE LEAVES" & vbCrLf & "Shanklish" & vbCrLf & "Kibbi" & vbCrLf & "Neyeh" & vbCrLf & "Tabouli" & vbCrLf & "Fatoush" & vbCrLf & "Mixed Nuts"
                                oneDTO.t_qtyProperty = orinigalCart(i).t_qtyProperty
                                orinigalCart.Add(oneDTO)

                        End Select

                        ' These names must match the removal checks at 528 to 538 exactly as
                        ' spelt. Otherwise the set row stays in the cart next to its courses.
                        If orinigalCart(i).t_productProperty.ToUpper = "ATOM LOTUS MENU" Then
                            ' Each of these four menus adds exactly two rows: an entrée row in
                            ' category 1 and a main row in category 2. Both carry the set's
                            ' quantity, so the menu is split across the ENTREE and MAIN headings.
                            Dim oneDTO As New DTO.Product.cartDTO
                            oneDTO.t_itemCategoryProperty = 1
                            ' The generated text begins with a short BANQ prefix, not the menu's
                            ' own name. The exact-match removal test for the menu name therefore
                            ' does not catch this row, and it survives the removal loop.
                            oneDTO.t_productProperty = "LOTUS BANQ: Curry Puff, Miang Goong, Vegetarian Spring Roll, Salt and Pepper Egg Plant."
                            oneDTO.t_qtyProperty = orinigalCart(i).t_qtyProperty
                            orinigalCart.Add(oneDTO)

                            oneDTO = New DTO.Product.cartDTO
                            oneDTO.t_itemCategoryProperty = 2
                            oneDTO.t_productProperty = "LOTUS BANQ: Choo Chee King Prawn, Duck Salad, Chicken Cashew Nut, Crispy Pork Prik Khing Sauce."
                            oneDTO.t_qtyProperty = orinigalCart(i).t_qtyProperty
                            orinigalCart.Add(oneDTO)
                        ElseIf orinigalCart(i).t_productProperty.ToUpper = "ATOM JAMINE MENU" Then
                            Dim oneDTO As New DTO.Product.cartDTO
                            oneDTO.t_itemCategoryProperty = 1
                            oneDTO.t_productProperty = "JASMINE BANQ: Miang Goong, Crab Spring Roll, Satay Chicken, Salt and Pepper Egg Plant."
                            oneDTO.t_qtyProperty = orinigalCart(i).t_qtyProperty
                            orinigalCart.Add(oneDTO)

                            oneDTO = New DTO.Product.cartDTO
                            oneDTO.t_itemCategoryProperty = 2
                            oneDTO.t_productProperty = "JASMINE BANQ: Garlic and Pepper King Prawn, Barramundi Fillet Salad, Luv-a-Duck Panang, Crying Tiger."
                            oneDTO.t_qtyProperty = orinigalCart(i).t_qtyProperty
                            orinigalCart.Add(oneDTO)

                        ElseIf orinigalCart(i).t_productProperty.ToUpper = "ATOM ORCHID MENU" Then
                            Dim oneDTO As New DTO.Product.cartDTO
                            oneDTO.t_itemCategoryProperty = 1
                            oneDTO.t_productProperty = "ORCHID BANQ: Miang Goong, Crab Spring Roll, Money Bag, Satay Chicken."
                            oneDTO.t_qtyProperty = orinigalCart(i).t_qtyProperty
                            orinigalCart.Add(oneDTO)

                            oneDTO = New DTO.Product.cartDTO
                            oneDTO.t_itemCategoryProperty = 2
                            oneDTO.t_productProperty = "ORCHID BANQ: Choo Chee King Prawn, Garlic and Pepper Barramundi fillet, Crispy Pork Stir fried, Duck Salad."
                            oneDTO.t_qtyProperty = orinigalCart(i).t_qtyProperty
                            orinigalCart.Add(oneDTO)

                        ElseIf orinigalCart(i).t_productProperty.ToUpper = "ATOM ROYAL MENU" Then
                            Dim oneDTO As New DTO.Product.cartDTO
                            oneDTO.t_itemCategoryProperty = 1
                            oneDTO.t_productProperty = "ROYAL BANQ: Miang Goong, Crab Spring Roll, Money Bag,Satay Chicken, Salt and Pepper Squid."
                            oneDTO.t_qtyProperty = orinigalCart(i).t_qtyProperty
                            orinigalCart.Add(oneDTO)

                            oneDTO = New DTO.Product.cartDTO
                            oneDTO.t_itemCategoryProperty = 2
                            oneDTO.t_productProperty = "ROYAL BANQ: Sweet and Sour Prawn, Whole Baramundi Salad, Crispy Pork Stir Fried, Red Curry Duck."
                            oneDTO.t_qtyProperty = orinigalCart(i).t_qtyProperty
                            orinigalCart.Add(oneDTO)

                        End If


                        ' These expansions use category 0, so each set menu prints as one block
                        ' with no heading, ahead of the headed groups. They run whenever
                        ' formatting goes ahead, whatever the business name. The business name
                        ' only decides at 63 and 72 whether formatting happens at all.
                        If orinigalCart(i).t_productProperty.ToUpper = "BANQUET $53" Then

                            ' This If chain is separate from the Select Case and from the chain
                            ' just above. A row is tested against all three, but each menu name
                            ' appears in only one of them, so a set menu is expanded at most once
                            ' per pass.
                            Dim oneDTO As New DTO.Product.cartDTO
                            oneDTO.t_itemCategoryProperty = 0
                            ' The course list is one multi-line row, so the whole set stays
                            ' together as a single printed item.
                            oneDTO.t_productProperty = "BANQUET $53" & vbCrLf & "酥炸虾 Prawn Fritter" & vbCrLf & "春卷 Spring Roll" & vbCrLf & "= = = = = = =" & vbCrLf & "四川蝦 Sze Prawns" & vbCrLf & "椒盐鱿鱼  S+P Squid" & vbCrLf & "雞(吉丹)  Kap Chi" & vbCrLf & "蒙古羊 Mongolian Lamb" & vbCrLf & "Stir Fried Beef.." & vbCrLf & ".. - Snow Pea" & vbCrLf & "什菜  M/Green" & vbCrLf & "白饭 Steamed Rice" & vbCrLf & "= = = = = = =" & vbCrLf & "Chinese Tea"
                            ' The quantity is copied unchanged rather than split per course or per
                            ' person. A set ordered with quantity 4 becomes one block row with
                            ' quantity 4.
                            oneDTO.t_qtyProperty = orinigalCart(i).t_qtyProperty
                            orinigalCart.Add(oneDTO)
                        ElseIf orinigalCart(i).t_productProperty.ToUpper = "BANQUET $73" Then

                            Dim oneDTO As New DTO.Product.cartDTO
                            oneDTO.t_itemCategoryProperty = 0
                            ' The generated row starts with the set's own name followed by vbCrLf
                            ' and more lines. It is therefore not equal to "BANQUET $73", and the
                            ' removal loop keeps it while deleting the ordered row.
                            oneDTO.t_productProperty = "BANQUET $73" & vbCrLf & "酥炸虾 Prawn Fritter" & vbCrLf & "牛肉餅 Mutabuk" & vbCrLf & "魚餅 Fish Cake" & vbCrLf & "= = = = = = =" & vbCrLf & "蝦(奶油)  Prn Mentega" & vbCrLf & "椒盐軟蟹  S+P S Crab" & vbCrLf & "姜蔥蒸三文 St Salmon.." & vbCrLf & ".. G Shallot" & vbCrLf & "蜜椒牛柳 Steak H + P" & vbCrLf & "雞(吉丹)  Kap Chi" & vbCrLf & "什菜  M/Green" & vbCrLf & "白饭 Steamed Rice" & vbCrLf & "= = = = = = =" & vbCrLf & "Dessert of the Day" & vbCrLf & "Fruit Platter" & vbCrLf & "Chinese Tea"
                            oneDTO.t_qtyProperty = orinigalCart(i).t_qtyProperty
                            orinigalCart.Add(oneDTO)

                        ElseIf orinigalCart(i).t_productProperty.ToUpper = "BANQUET $118" Then

                            Dim oneDTO As New DTO.Product.cartDTO
                            oneDTO.t_itemCategoryProperty = 0
                            oneDTO.t_productProperty = "BANQUET $118" & vbCrLf & "带子姜葱(2殼) Scallop G/S" & vbCrLf & "海鮮卷 Sea Roll" & vbCrLf & "= = = = = = =" & vbCrLf & "龍蝦姜葱 Lobster.." & vbCrLf & ".. G/Shallot/ kg" & vbCrLf & "= = = = = = =" & vbCrLf & "椒盐蝦  S+P Prawns" & vbCrLf & "豉椒蒸三文 Steam.." & vbCrLf & ".. Salmon B B & Chilli" & vbCrLf & "日式牛柳 Steak Washabi" & vbCrLf & "雞(吉丹)  Kap Chi" & vbCrLf & "什菜  M/Green" & vbCrLf & "白饭 Steamed Rice" & vbCrLf & "= = = = = = =" & vbCrLf & "Dessert of the Day" & vbCrLf & "Fruit Platter" & vbCrLf & "Chinese Tea"
                            oneDTO.t_qtyProperty = orinigalCart(i).t_qtyProperty
                            orinigalCart.Add(oneDTO)

                        ElseIf orinigalCart(i).t_productProperty.ToUpper = "BANQUET $148" Then

                            Dim oneDTO As New DTO.Product.cartDTO
                            oneDTO.t_itemCategoryProperty = 0
                            ' Example: the ordered row is exactly BANQUET $148 and is removed. The
                            ' new row begins with BANQUET $148, then a line break and the courses,
                            ' so the equality test fails on it and it stays.
                            oneDTO.t_productProperty = "BANQUET $148" & vbCrLf & "带子姜葱(2殼) Scallop G/S" & vbCrLf & "海鮮卷 Sea Roll" & vbCrLf & "= = = = = = =" & vbCrLf & "龍蝦奶油 Lobster.." & vbCrLf & ".. Mentega/ kg" & vbCrLf & "= = = = = = =" & vbCrLf & "游水星斑 Coral Trout" & vbCrLf & "干咖喱虾 Dry Curry Prawn" & vbCrLf & "椒盐軟蟹  S+P S Crab" & vbCrLf & "蜜椒牛柳 Steak H + P" & vbCrLf & "雞(吉丹)  Kap Chi" & vbCrLf & "什菜  M/Green" & vbCrLf & "白饭 Steamed Rice" & vbCrLf & "= = = = = = =" & vbCrLf & "Dessert of the Day" & vbCrLf & "Fruit Platter" & vbCrLf & "Chinese Tea"
                            oneDTO.t_qtyProperty = orinigalCart(i).t_qtyProperty
                            orinigalCart.Add(oneDTO)

                        ElseIf orinigalCart(i).t_productProperty.ToUpper = "TOUR - STANDARD LUNCH TOUR $28" Then

                            Dim oneDTO As New DTO.Product.cartDTO
                            oneDTO.t_itemCategoryProperty = 0
                            ' The title written into the row drops the price that is part of the
                            ' product name. Only the menu name and courses reach the printed line.
                            oneDTO.t_productProperty = "TOUR - STANDARD LUNCH" & vbCrLf & "Soup of the day" & vbCrLf & "= = = = = = =" & vbCrLf & "蚝油菜  Vege Oyster" & vbCrLf & "Deep fried fish w soy sauce" & vbCrLf & "馬拉盞蝦 Prn Belachan" & vbCrLf & "棷雞 Coco Chic" & vbCrLf & "Omelette w Preserved Vegetable" & vbCrLf & "= = = = = = =" & vbCrLf & "白饭 Steamed Rice" & vbCrLf & "Fruit Platter" & vbCrLf & "Chinese Tea"
                            oneDTO.t_qtyProperty = orinigalCart(i).t_qtyProperty
                            orinigalCart.Add(oneDTO)

                        ElseIf orinigalCart(i).t_productProperty.ToUpper = "TOUR - STANDARD DINNER TOUR $35" Then

                            Dim oneDTO As New DTO.Product.cartDTO
                            oneDTO.t_itemCategoryProperty = 0
                            oneDTO.t_productProperty = "TOUR - STANDARD DINNER" & vbCrLf & "Soup of the day" & vbCrLf & "= = = = = = =" & vbCrLf & "蚝油菜  Vege Oyster" & vbCrLf & "Deep fried fish w soy sauce" & vbCrLf & "馬拉盞蝦 Prn Belachan" & vbCrLf & "棷雞 Coco Chic" & vbCrLf & "椒盐鱿鱼  S+P Squid" & vbCrLf & "Omelette w Preserved Vegetable" & vbCrLf & "= = = = = = =" & vbCrLf & "白饭 Steamed Rice" & vbCrLf & "Fruit Platter" & vbCrLf & "Chinese Tea"
                            oneDTO.t_qtyProperty = orinigalCart(i).t_qtyProperty
                            orinigalCart.Add(oneDTO)

                        ElseIf orinigalCart(i).t_productProperty.ToUpper = "TOUR - DELUX SEAFOOD $80" Then

                            Dim oneDTO As New DTO.Product.cartDTO
                            oneDTO.t_itemCategoryProperty = 0
                            oneDTO.t_productProperty = "TOUR - DELUX SEAFOOD" & vbCrLf & "海鲜豆腐羹 Sea Tofu Soup" & vbCrLf & "= = = = = = =" & vbCrLf & "带子姜葱(2殼) Scallop G/S" & vbCrLf & "龍蝦姜葱 Lobster.." & vbCrLf & ".. G/Shallot/ kg" & vbCrLf & "Steam whole fish with ginger shallot" & vbCrLf & "蚝油菜  Vege Oyster" & vbCrLf & "原只鲍 Abalone in Oyster Sauce" & vbCrLf & "蝦(奶油)  Prn Mentega" & vbCrLf & "= = = = = = =" & vbCrLf & "白饭 Steamed Rice" & vbCrLf & "Fruit Platter" & vbCrLf & "Chinese Tea"
                            oneDTO.t_qtyProperty = orinigalCart(i).t_qtyProperty
                            orinigalCart.Add(oneDTO)

                        ElseIf orinigalCart(i).t_productProperty.ToUpper = "E- BANQUET $49" Then

                            Dim oneDTO As New DTO.Product.cartDTO
                            oneDTO.t_itemCategoryProperty = 0
                            ' The title leaves out the E- prefix of the product name, and the text
                            ' ends with a trailing vbCrLf. The removal test for E- BANQUET $49 can
                            ' never match this generated row.
                            oneDTO.t_productProperty = "BANQUET $49" & vbCrLf & "= - = - =" & vbCrLf & "羌蔥帶子 (1)" & vbCrLf & "椒鹽尢" & vbCrLf & "= - = - =" & vbCrLf & "川牛" & vbCrLf & "美极虾" & vbCrLf & "古羊" & vbCrLf & "= - = - =" & vbCrLf & "沙爹雞" & vbCrLf & "什菜" & vbCrLf & "白飯" & vbCrLf & "= - = - =" & vbCrLf & "是日甜品" & vbCrLf & "中茶" & vbCrLf
                            oneDTO.t_qtyProperty = orinigalCart(i).t_qtyProperty
                            orinigalCart.Add(oneDTO)

                        ElseIf orinigalCart(i).t_productProperty.ToUpper = "E- BANQUET $66" Then

                            Dim oneDTO As New DTO.Product.cartDTO
                            oneDTO.t_itemCategoryProperty = 0
                            oneDTO.t_productProperty = "BANQUET $66" & vbCrLf & "= - = - =" & vbCrLf & "羌蔥帶子 (1)" & vbCrLf & "虾枣" & vbCrLf & "椒鹽軟蟹" & vbCrLf & "= - = - =" & vbCrLf & "核桃虾" & vbCrLf & "全魚（蒸或炸）" & vbCrLf & "<粒> 蜜椒牛柳" & vbCrLf & "= - = - =" & vbCrLf & "鎮江鴨" & vbCrLf & "什菜" & vbCrLf & "白飯" & vbCrLf & "= - = - =" & vbCrLf & "是日甜品" & vbCrLf & "中茶" & vbCrLf
                            oneDTO.t_qtyProperty = orinigalCart(i).t_qtyProperty
                            orinigalCart.Add(oneDTO)

                        ElseIf orinigalCart(i).t_productProperty.ToUpper = "E- BANQUET $148" Then

                            Dim oneDTO As New DTO.Product.cartDTO
                            oneDTO.t_itemCategoryProperty = 0
                            ' This row's title, BANQUET $148, is the same as the title used for
                            ' another set menu, but the two product names differ. Each name
                            ' expands only its own course list.
                            oneDTO.t_productProperty = "BANQUET $148" & vbCrLf & "= - = - =" & vbCrLf & "香酥鴨" & vbCrLf & "= - = - =" & vbCrLf & "羌蔥帶子 (2)" & vbCrLf & "虾枣" & vbCrLf & "= - = - =" & vbCrLf & "龍蝦 (椒鹽)" & vbCrLf & "= - = - =" & vbCrLf & "游水星班 (蒸或炸)" & vbCrLf & "= - = - =" & vbCrLf & "介辣牛柳" & vbCrLf & "靈芝菇波菜" & vbCrLf & "菠蘿炒飯" & vbCrLf & "白飯" & vbCrLf & "= - = - =" & vbCrLf & "是日甜品" & vbCrLf & "中茶" & vbCrLf
                            oneDTO.t_qtyProperty = orinigalCart(i).t_qtyProperty
                            orinigalCart.Add(oneDTO)

                        ElseIf orinigalCart(i).t_productProperty.ToUpper = "EC- 2CR BANQUET (2 PEOPLE)" Then

                            Dim oneDTO As New DTO.Product.cartDTO
                            oneDTO.t_itemCategoryProperty = 0
                            ' The title shortens (2 PEOPLE) to (2 PAX). Nothing compares this text
                            ' later, so it only affects what is printed.
                            oneDTO.t_productProperty = "2CR BANQUET (2 PAX)" & vbCrLf & "= - = - =" & vbCrLf & "水晶海鮮餃 OR 虾枣" & vbCrLf & "= - = - =" & vbCrLf & "西湖牛肉羹 OR 田園豆腐羹" & vbCrLf & "= - = - =" & vbCrLf & "核桃虾 OR (骨)豆豉雞煲" & vbCrLf & "美極帶子" & vbCrLf & "椒鹽骨" & vbCrLf & "白飯" & vbCrLf & "= - = - =" & vbCrLf & "是日甜品" & vbCrLf & "中茶" & vbCrLf
                            oneDTO.t_qtyProperty = orinigalCart(i).t_qtyProperty
                            orinigalCart.Add(oneDTO)

                        ElseIf orinigalCart(i).t_productProperty.ToUpper = "EC- 2CR BANQUET (4 PEOPLE)" Then

                            Dim oneDTO As New DTO.Product.cartDTO
                            oneDTO.t_itemCategoryProperty = 0
                            oneDTO.t_productProperty = "2CR BANQUET (4 PAX)" & vbCrLf & "= - = - =" & vbCrLf & "雞米" & vbCrLf & "花雕蛋白蒸太子蟹" & vbCrLf & "= - = - =" & vbCrLf & "美极羊扒" & vbCrLf & "介兰猪" & vbCrLf & "日式带子" & vbCrLf & "白飯" & vbCrLf & "= - = - =" & vbCrLf & "是日甜品" & vbCrLf & "中茶" & vbCrLf
                            oneDTO.t_qtyProperty = orinigalCart(i).t_qtyProperty
                            orinigalCart.Add(oneDTO)

                        ElseIf orinigalCart(i).t_productProperty.ToUpper = "EC- CNY BANQUET PER PERSON" Then

                            Dim oneDTO As New DTO.Product.cartDTO
                            oneDTO.t_itemCategoryProperty = 0
                            oneDTO.t_productProperty = "CNY BANQUET PER PERSON" & vbCrLf & "= - = - =" & vbCrLf & "虾枣" & vbCrLf & "荷豆带子" & vbCrLf & "= - = - =" & vbCrLf & "美极和牛卷" & vbCrLf & "= - = - =" & vbCrLf & "海鮮豆腐羹" & vbCrLf & "@@@@@@@" & vbCrLf & "龍蝦 (姜冲焗)" & vbCrLf & "= - = - =" & vbCrLf & "姜冲蒸东星斑" & vbCrLf & "@@@@@@@" & vbCrLf & "脆皮雞" & vbCrLf & "双菇扒时蔬" & vbCrLf & "长寿伊丏" & vbCrLf & "福建炒飯" & vbCrLf & "= - = - =" & vbCrLf & "红豆汤圆或是日甜品" & vbCrLf & "中茶" & vbCrLf
                            oneDTO.t_qtyProperty = orinigalCart(i).t_qtyProperty
                            orinigalCart.Add(oneDTO)

                        ElseIf orinigalCart(i).t_productProperty.ToUpper = "EC- CNY BANQUET (6 PA) / 賀歲吉祥拼盆套餐6位" Then

                            ' ToUpper leaves the Chinese characters as they are, so only the Latin
                            ' letters of this product name need to be upper case in the comparison
                            ' string.
                            Dim oneDTO As New DTO.Product.cartDTO
                            oneDTO.t_itemCategoryProperty = 0
                            oneDTO.t_productProperty = "CNY BANQUET (6 PAX)" & vbCrLf & "= - = - =" & vbCrLf & "大拼盆" & vbCrLf & "@@@@@@@" & vbCrLf & "瑤柱海皇羹" & vbCrLf & "= - = - =" & vbCrLf & "發菜豪豉柱脯 (中)" & vbCrLf & "密豆帶子" & vbCrLf & "= - = - =" & vbCrLf & "龍蝦 (姜冲焗）" & vbCrLf & "= - = - =" & vbCrLf & "姜冲蒸东星斑" & vbCrLf & "@@@@@@@" & vbCrLf & "双菇扒时蔬" & vbCrLf & "紅燒乳鴿" & vbCrLf & "长寿伊丏" & vbCrLf & "福建炒飯" & vbCrLf & "= - = - =" & vbCrLf & "红豆汤圆或是日甜品" & vbCrLf & "中茶" & vbCrLf
                            oneDTO.t_qtyProperty = orinigalCart(i).t_qtyProperty
                            orinigalCart.Add(oneDTO)

                        ElseIf orinigalCart(i).t_productProperty.ToUpper = "EC- CNY BANQUET (12 PA)/ 賀歲吉祥拼盆套餐12" Then

                            ' The 6-person and 12-person menus produce identical course text; only
                            ' the title line differs.
                            Dim oneDTO As New DTO.Product.cartDTO
                            oneDTO.t_itemCategoryProperty = 0
                            oneDTO.t_productProperty = "CNY BANQUET (12 PAX)" & vbCrLf & "= - = - =" & vbCrLf & "大拼盆" & vbCrLf & "@@@@@@@" & vbCrLf & "瑤柱海皇羹" & vbCrLf & "= - = - =" & vbCrLf & "發菜豪豉柱脯 (中)" & vbCrLf & "密豆帶子" & vbCrLf & "= - = - =" & vbCrLf & "龍蝦 (姜冲焗）" & vbCrLf & "= - = - =" & vbCrLf & "姜冲蒸东星斑" & vbCrLf & "@@@@@@@" & vbCrLf & "双菇扒时蔬" & vbCrLf & "紅燒乳鴿" & vbCrLf & "长寿伊丏" & vbCrLf & "福建炒飯" & vbCrLf & "= - = - =" & vbCrLf & "红豆汤圆或是日甜品" & vbCrLf & "中茶" & vbCrLf
                            oneDTO.t_qtyProperty = orinigalCart(i).t_qtyProperty
                            orinigalCart.Add(oneDTO)

                        ElseIf orinigalCart(i).t_productProperty.ToUpper = "E- MEL BANQUET $38" Then

                            Dim oneDTO As New DTO.Product.cartDTO
                            oneDTO.t_itemCategoryProperty = 0
                            oneDTO.t_productProperty = "MEL BANQUET $38" & vbCrLf & "= - = - =" & vbCrLf & "春卷" & vbCrLf & "= - = - =" & vbCrLf & "椒鹽尢" & vbCrLf & "豉汁牛" & vbCrLf & "檸雞" & vbCrLf & "@@@@@@@" & vbCrLf & "3杯蝦煲" & vbCrLf & "什菜" & vbCrLf & "白飯" & vbCrLf & "= - = - =" & vbCrLf & "是日甜品" & vbCrLf & "中茶" & vbCrLf
                            oneDTO.t_qtyProperty = orinigalCart(i).t_qtyProperty
                            orinigalCart.Add(oneDTO)

                        ElseIf orinigalCart(i).t_productProperty.ToUpper = "E- MEL BANQUET $88" Then

                            Dim oneDTO As New DTO.Product.cartDTO
                            oneDTO.t_itemCategoryProperty = 0
                            oneDTO.t_productProperty = "MEL BANQUET $88" & vbCrLf & "= - = - =" & vbCrLf & "海鮮包" & vbCrLf & "= - = - =" & vbCrLf & "龍蝦 (椒鹽)" & vbCrLf & "= - = - =" & vbCrLf & "全魚（蒸或炸）" & vbCrLf & "XO蝦" & vbCrLf & "@@@@@@@" & vbCrLf & "蜜椒牛柳" & vbCrLf & "西兰花带子" & vbCrLf & "白飯" & vbCrLf & "= - = - =" & vbCrLf & "是日甜品" & vbCrLf & "中茶" & vbCrLf
                            oneDTO.t_qtyProperty = orinigalCart(i).t_qtyProperty
                            orinigalCart.Add(oneDTO)

                        ElseIf orinigalCart(i).t_productProperty.ToUpper = "E- MOTHERS DAY BANQUET" Then

                            Dim oneDTO As New DTO.Product.cartDTO
                            oneDTO.t_itemCategoryProperty = 0
                            oneDTO.t_productProperty = "MOTHERS DAY BANQUET" & vbCrLf & "= - = - =" & vbCrLf & "水晶海鮮餃" & vbCrLf & "香酥鴨" & vbCrLf & "= - = - =" & vbCrLf & "川蝦" & vbCrLf & "美极牛柳" & vbCrLf & "油泡三文" & vbCrLf & "什菜" & vbCrLf & "白飯" & vbCrLf & "= - = - =" & vbCrLf & "是日甜品" & vbCrLf & "中茶" & vbCrLf
                            oneDTO.t_qtyProperty = orinigalCart(i).t_qtyProperty
                            orinigalCart.Add(oneDTO)

                        ElseIf orinigalCart(i).t_productProperty.ToUpper = "E- NYE  BANQUET (17:30) $148" Then

                            ' The product name has two spaces after NYE. The upper-cased
                            ' comparison needs those two spaces exactly, and the title keeps them
                            ' too.
                            Dim oneDTO As New DTO.Product.cartDTO
                            oneDTO.t_itemCategoryProperty = 0
                            oneDTO.t_productProperty = "NYE  BANQUET (17:30) $148" & vbCrLf & "= - = - =" & vbCrLf & "Champagne" & vbCrLf & "= - = - =" & vbCrLf & "虾枣 + 春卷" & vbCrLf & "羌蔥帶子 (1)" & vbCrLf & "= - = - =" & vbCrLf & "椒鹽軟蟹" & vbCrLf & "避风塘蝦" & vbCrLf & "@@@@@@@" & vbCrLf & "美极牛柳" & vbCrLf & "白飯" & vbCrLf & "= - = - =" & vbCrLf & "是日甜品" & vbCrLf & "中茶" & vbCrLf
                            oneDTO.t_qtyProperty = orinigalCart(i).t_qtyProperty
                            orinigalCart.Add(oneDTO)

                        ElseIf orinigalCart(i).t_productProperty.ToUpper = "E- NYE  BANQUET (20:30) $390" Then

                            Dim oneDTO As New DTO.Product.cartDTO
                            oneDTO.t_itemCategoryProperty = 0
                            oneDTO.t_productProperty = "NYE  BANQUET (20:30) $390" & vbCrLf & "= - = - =" & vbCrLf & "Champagne" & vbCrLf & "= - = - =" & vbCrLf & "虾枣" & vbCrLf & "羌蔥帶子 (2)" & vbCrLf & "= - = - =" & vbCrLf & "龍蝦半只 (羌蔥蒸)" & vbCrLf & "= - = - =" & vbCrLf & "避风塘蝦" & vbCrLf & "美极牛柳" & vbCrLf & "白飯" & vbCrLf & "= - = - =" & vbCrLf & "是日甜品" & vbCrLf & "中茶" & vbCrLf
                            oneDTO.t_qtyProperty = orinigalCart(i).t_qtyProperty
                            orinigalCart.Add(oneDTO)

                        ElseIf orinigalCart(i).t_productProperty.ToUpper = "E- NYE- ALTERNATE VEGE (17:30) $148" Then

                            Dim oneDTO As New DTO.Product.cartDTO
                            oneDTO.t_itemCategoryProperty = 0
                            oneDTO.t_productProperty = "NYE- ALTERNATE VEGE (17:30) $148" & vbCrLf & "= - = - =" & vbCrLf & "Champagne" & vbCrLf & "= - = - =" & vbCrLf & "春卷" & vbCrLf & "豆 付生 菜包" & vbCrLf & "= - = - =" & vbCrLf & " 北菇西兰花" & vbCrLf & "椒炎豆付" & vbCrLf & "@@@@@@@" & vbCrLf & "金銀蒜蒸茄段" & vbCrLf & "菜炒飯" & vbCrLf & "= - = - =" & vbCrLf & "是日甜品" & vbCrLf & "中茶" & vbCrLf
                            oneDTO.t_qtyProperty = orinigalCart(i).t_qtyProperty
                            orinigalCart.Add(oneDTO)

                        ElseIf orinigalCart(i).t_productProperty.ToUpper = "E- NYE- ALTERNATE VEGE (20:30) $390" Then

                            ' The vegetarian alternates for the two sittings share the same course
                            ' text. Only the title with its time and price tells them apart.
                            Dim oneDTO As New DTO.Product.cartDTO
                            oneDTO.t_itemCategoryProperty = 0
                            oneDTO.t_productProperty = "NYE- ALTERNATE VEGE (20:30) $390" & vbCrLf & "= - = - =" & vbCrLf & "Champagne" & vbCrLf & "= - = - =" & vbCrLf & "春卷" & vbCrLf & "豆 付生 菜包" & vbCrLf & "= - = - =" & vbCrLf & " 北菇西兰花" & vbCrLf & "椒炎豆付" & vbCrLf & "@@@@@@@" & vbCrLf & "金銀蒜蒸茄段" & vbCrLf & "菜炒飯" & vbCrLf & "= - = - =" & vbCrLf & "是日甜品" & vbCrLf & "中茶" & vbCrLf
                            oneDTO.t_qtyProperty = orinigalCart(i).t_qtyProperty
                            orinigalCart.Add(oneDTO)

                        ElseIf orinigalCart(i).t_productProperty.ToUpper = "E- NYE- ALTERNATE MEAT (17:30) $148" Then

                            Dim oneDTO As New DTO.Product.cartDTO
                            oneDTO.t_itemCategoryProperty = 0
                            oneDTO.t_productProperty = "NYE- ALTERNATE MEAT (17:30) $148" & vbCrLf & "= - = - =" & vbCrLf & "Champagne" & vbCrLf & "= - = - =" & vbCrLf & "春卷" & vbCrLf & "雞包" & vbCrLf & "= - = - =" & vbCrLf & "蜜椒牛柳伴 北菇" & vbCrLf & "3杯雞保 伴小唐菜" & vbCrLf & "@@@@@@@" & vbCrLf & "椒鹽骨" & vbCrLf & "白飯" & vbCrLf & "= - = - =" & vbCrLf & "是日甜品" & vbCrLf & "中茶" & vbCrLf
                            oneDTO.t_qtyProperty = orinigalCart(i).t_qtyProperty
                            orinigalCart.Add(oneDTO)

                        ElseIf orinigalCart(i).t_productProperty.ToUpper = "E- NYE- ALTERNATE MEAT (20:30) $390" Then

                            ' As with the vegetarian pair, the two meat alternates differ only in
                            ' their title line.
                            Dim oneDTO As New DTO.Product.cartDTO
                            oneDTO.t_itemCategoryProperty = 0
                            oneDTO.t_productProperty = "NYE- ALTERNATE MEAT (20:30) $390" & vbCrLf & "= - = - =" & vbCrLf & "Champagne" & vbCrLf & "= - = - =" & vbCrLf & "春卷" & vbCrLf & "雞包" & vbCrLf & "= - = - =" & vbCrLf & "蜜椒牛柳伴 北菇" & vbCrLf & "3杯雞保 伴小唐菜" & vbCrLf & "@@@@@@@" & vbCrLf & "椒鹽骨" & vbCrLf & "白飯" & vbCrLf & "= - = - =" & vbCrLf & "是日甜品" & vbCrLf & "中茶" & vbCrLf
                            oneDTO.t_qtyProperty = orinigalCart(i).t_qtyProperty
                            orinigalCart.Add(oneDTO)

                        ElseIf orinigalCart(i).t_productProperty.ToUpper = "E- VALENTINES BANQUET" Then

                            Dim oneDTO As New DTO.Product.cartDTO
                            oneDTO.t_itemCategoryProperty = 0
                            oneDTO.t_productProperty = "VALENTINES BANQUET" & vbCrLf & "= - = - =" & vbCrLf & "水晶海鮮餃" & vbCrLf & "虾枣" & vbCrLf & "= - = - =" & vbCrLf & "椒鹽海鲜" & vbCrLf & "鎮江鴨" & vbCrLf & "白飯" & vbCrLf & "= - = - =" & vbCrLf & "是日甜品" & vbCrLf & "中茶" & vbCrLf
                            oneDTO.t_qtyProperty = orinigalCart(i).t_qtyProperty
                            orinigalCart.Add(oneDTO)

                        ElseIf orinigalCart(i).t_productProperty.ToUpper = "E- VIVID SPECIAL (4 PEOPLE OR LESS)" Then

                            Dim oneDTO As New DTO.Product.cartDTO
                            oneDTO.t_itemCategoryProperty = 0
                            ' The title shortens PEOPLE to PAX. The three VIVID specials grow by
                            ' one or two dishes from the smallest to the largest group.
                            oneDTO.t_productProperty = "VIVID SPECIAL (4 PAX OR LESS)" & vbCrLf & "= - = - =" & vbCrLf & "羌蔥帶子 (2)" & vbCrLf & "@@@@@@@" & vbCrLf & "介兰牛肉" & vbCrLf & "古羊" & vbCrLf & "沙爹雞" & vbCrLf & "川蝦" & vbCrLf & "白飯" & vbCrLf & "= - = - =" & vbCrLf & "是日甜品" & vbCrLf & "中茶" & vbCrLf
                            oneDTO.t_qtyProperty = orinigalCart(i).t_qtyProperty
                            orinigalCart.Add(oneDTO)

                        ElseIf orinigalCart(i).t_productProperty.ToUpper = "E- VIVID SPECIAL (5 PEOPLE)" Then

                            Dim oneDTO As New DTO.Product.cartDTO
                            oneDTO.t_itemCategoryProperty = 0
                            oneDTO.t_productProperty = "VIVID SPECIAL (5 PAX)" & vbCrLf & "= - = - =" & vbCrLf & "羌蔥帶子 (2)" & vbCrLf & "@@@@@@@" & vbCrLf & "介兰牛肉" & vbCrLf & "古羊" & vbCrLf & "沙爹雞" & vbCrLf & "= - = - =" & vbCrLf & "川蝦" & vbCrLf & "咕嚕肉" & vbCrLf & "白飯" & vbCrLf & "= - = - =" & vbCrLf & "是日甜品" & vbCrLf & "中茶" & vbCrLf
                            oneDTO.t_qtyProperty = orinigalCart(i).t_qtyProperty
                            orinigalCart.Add(oneDTO)

                        ElseIf orinigalCart(i).t_productProperty.ToUpper = "E- VIVID SPECIAL (6 PEOPLE OR MORE)" Then

                            Dim oneDTO As New DTO.Product.cartDTO
                            oneDTO.t_itemCategoryProperty = 0
                            oneDTO.t_productProperty = "VIVID SPECIAL (6 PAX OR MORE)" & vbCrLf & "= - = - =" & vbCrLf & "羌蔥帶子 (2)" & vbCrLf & "@@@@@@@" & vbCrLf & "介兰牛肉" & vbCrLf & "古羊" & vbCrLf & "沙爹雞" & vbCrLf & "川蝦" & vbCrLf & "= - = - =" & vbCrLf & "羌蔥蒸三文" & vbCrLf & "咕嚕肉" & vbCrLf & "白飯" & vbCrLf & "= - = - =" & vbCrLf & "是日甜品" & vbCrLf & "中茶" & vbCrLf
                            oneDTO.t_qtyProperty = orinigalCart(i).t_qtyProperty
                            orinigalCart.Add(oneDTO)

                        ElseIf orinigalCart(i).t_productProperty.ToUpper = "E- XMAS BANQUET" Then

                            Dim oneDTO As New DTO.Product.cartDTO
                            oneDTO.t_itemCategoryProperty = 0
                            ' Unlike the other E- menus, this title keeps the E- prefix. The
                            ' trailing lines after the title still stop the removal test from
                            ' matching the generated row.
                            oneDTO.t_productProperty = "E- XMAS BANQUET" & vbCrLf & "= - = - =" & vbCrLf & "虾枣" & vbCrLf & "椒鹽尢" & vbCrLf & "= - = - =" & vbCrLf & "游水帶子 (蒜蓉蒸)" & vbCrLf & "龍蝦 (羌蔥蒸）" & vbCrLf & "= - = - =" & vbCrLf & "美极牛柳" & vbCrLf & "白飯" & vbCrLf & "= - = - =" & vbCrLf & "是日甜品" & vbCrLf & "中茶" & vbCrLf
                            oneDTO.t_qtyProperty = orinigalCart(i).t_qtyProperty
                            orinigalCart.Add(oneDTO)

                        End If

                    Next


                    '------------------------------
                    '   kitchen orders are arranged in the following format
                    '   entree, main, sides , desrts
                    '---------------------------------------------------------------

                    '-----------------------------------
                    '    removes items from savecart
                    '---------------------------------------------------------
                    For i = 0 To orinigalCart.Count - 1

                        ' VB works out orinigalCart.Count - 1 once, when the loop starts, so after
                        ' any RemoveAt the loop can go past the last row. Example: with three
                        ' rows, if the first is removed, Count drops to 2 but i still reaches 2.
                        ' This check leaves the loop before orinigalCart(2) would throw.
                        If i > orinigalCart.Count - 1 Then
                            Exit For
                        End If

                        ' Contains matches the plain set name and its (TABOULI) and (FATOUSH)
                        ' forms. The entrée row built above starts with "DOWNTOWN-BANQUET", with a
                        ' hyphen, so it does not match and is kept. Writing that title with a
                        ' space would delete the generated row as well.
                        If orinigalCart(i).t_productProperty.ToUpper.Contains("DOWNTOWN BANQUET") Then
                            ' Contains, not equality, is used for the DOWNTOWN menus. Any product
                            ' whose name includes this phrase is removed, whatever else its name
                            ' holds. The menus further down are removed only on an exact
                            ' upper-cased match.
                            orinigalCart.RemoveAt(i)
                            ' RemoveAt moves the next row down into index i. Stepping i back by
                            ' one makes the next pass examine that row instead of skipping it.
                            i -= 1
                        ElseIf orinigalCart(i).t_productProperty.ToUpper.Contains("DOWNTOWN SEAFOOD BANQUET") Then
                            ' The seafood expansion's title starts with SEAFOOD BANQUET, without
                            ' DOWNTOWN. Contains does not catch it, so only the ordered row is
                            ' removed.
                            orinigalCart.RemoveAt(i)
                            i -= 1
                        ElseIf orinigalCart(i).t_productProperty.ToUpper.Contains("DOWNTOWN MIXED GRILL BANQUET") Then
                            ' The generated entrée title MIXED GRILL BANQUET (COLD) lacks DOWNTOWN
                            ' as well, so it is kept while the ordered row goes.
                            orinigalCart.RemoveAt(i)
                            i -= 1
                        ElseIf orinigalCart(i).t_productProperty.ToUpper.Contains("DOWNTOWN STANDARD BANQUET") Then
                            orinigalCart.RemoveAt(i)
                            i -= 1
                        ElseIf orinigalCart(i).t_productProperty.ToUpper.Contains("DOWNTOWN MEZZA BANQUET") Then
                            ' The generated MEZZA BANQUET row survives for the same reason: its
                            ' text does not contain the DOWNTOWN phrase.
                            orinigalCart.RemoveAt(i)
                            i -= 1

                        ElseIf orinigalCart(i).t_productProperty.ToUpper = "ATOM LOTUS MENU" Then
                            ' Exact match here means the two LOTUS BANQ rows made for this menu
                            ' are kept, because their text differs from the menu name.
                            orinigalCart.RemoveAt(i)
                            i -= 1
                        ElseIf orinigalCart(i).t_productProperty.ToUpper = "ATOM JAMINE MENU" Then
                            orinigalCart.RemoveAt(i)
                            i -= 1
                        ElseIf orinigalCart(i).t_productProperty.ToUpper = "ATOM ORCHID MENU" Then
                            orinigalCart.RemoveAt(i)
                            i -= 1
                        ElseIf orinigalCart(i).t_productProperty.ToUpper = "ATOM ROYAL MENU" Then
                            orinigalCart.RemoveAt(i)
                            i -= 1

                        ElseIf orinigalCart(i).t_productProperty.ToUpper = "BANQUET $53" Then
                            ' An exact match removes only the ordered row. Its category 0
                            ' expansion starts with the same words but carries extra lines, so it
                            ' is not equal and stays in the cart.
                            orinigalCart.RemoveAt(i)
                            i -= 1
                        ElseIf orinigalCart(i).t_productProperty.ToUpper = "BANQUET $73" Then
                            orinigalCart.RemoveAt(i)
                            i -= 1
                        ElseIf orinigalCart(i).t_productProperty.ToUpper = "BANQUET $118" Then
                            orinigalCart.RemoveAt(i)
                            i -= 1
                        ElseIf orinigalCart(i).t_productProperty.ToUpper = "BANQUET $148" Then
                            orinigalCart.RemoveAt(i)
                            i -= 1
                        ElseIf orinigalCart(i).t_productProperty.ToUpper = "TOUR - STANDARD LUNCH TOUR $28" Then
                            orinigalCart.RemoveAt(i)
                            i -= 1
                        ElseIf orinigalCart(i).t_productProperty.ToUpper = "TOUR - STANDARD DINNER TOUR $35" Then
                            orinigalCart.RemoveAt(i)
                            i -= 1
                        ElseIf orinigalCart(i).t_productProperty.ToUpper = "TOUR - DELUX SEAFOOD $80" Then
                            orinigalCart.RemoveAt(i)
                            i -= 1

                        ElseIf orinigalCart(i).t_productProperty.ToUpper = "E- BANQUET $49" Then
                            ' The E- menus are matched on the upper-cased name, so a row entered
                            ' in any letter case is removed here. The detection step above, by
                            ' contrast, compared case as written.
                            orinigalCart.RemoveAt(i)
                            i -= 1
                        ElseIf orinigalCart(i).t_productProperty.ToUpper = "E- BANQUET $66" Then
                            orinigalCart.RemoveAt(i)
                            i -= 1
                        ElseIf orinigalCart(i).t_productProperty.ToUpper = "E- BANQUET $148" Then
                            orinigalCart.RemoveAt(i)
                            i -= 1
                        ElseIf orinigalCart(i).t_productProperty.ToUpper = "EC- 2CR BANQUET (2 PEOPLE)" Then
                            orinigalCart.RemoveAt(i)
                            i -= 1
                        ElseIf orinigalCart(i).t_productProperty.ToUpper = "EC- 2CR BANQUET (4 PEOPLE)" Then
                            orinigalCart.RemoveAt(i)
                            i -= 1
                        ElseIf orinigalCart(i).t_productProperty.ToUpper = "EC- CNY BANQUET PER PERSON" Then
                            orinigalCart.RemoveAt(i)
                            i -= 1
                        ElseIf orinigalCart(i).t_productProperty.ToUpper = "EC- CNY BANQUET (6 PA) / 賀歲吉祥拼盆套餐6位" Then
                            orinigalCart.RemoveAt(i)
                            i -= 1
                        ElseIf orinigalCart(i).t_productProperty.ToUpper = "EC- CNY BANQUET (12 PA)/ 賀歲吉祥拼盆套餐12" Then
                            orinigalCart.RemoveAt(i)
                            i -= 1
                        ElseIf orinigalCart(i).t_productProperty.ToUpper = "E- MEL BANQUET $38" Then
                            orinigalCart.RemoveAt(i)
                            i -= 1
                        ElseIf orinigalCart(i).t_productProperty.ToUpper = "E- MEL BANQUET $88" Then
                            orinigalCart.RemoveAt(i)
                            i -= 1
                        ElseIf orinigalCart(i).t_productProperty.ToUpper = "E- MOTHERS DAY BANQUET" Then
                            orinigalCart.RemoveAt(i)
                            i -= 1
                        ElseIf orinigalCart(i).t_productProperty.ToUpper = "E- NYE  BANQUET (17:30) $148" Then
                            orinigalCart.RemoveAt(i)
                            i -= 1
                        ElseIf orinigalCart(i).t_productProperty.ToUpper = "E- NYE  BANQUET (20:30) $390" Then
                            orinigalCart.RemoveAt(i)
                            i -= 1
                        ElseIf orinigalCart(i).t_productProperty.ToUpper = "E- NYE- ALTERNATE VEGE (17:30) $148" Then
                            orinigalCart.RemoveAt(i)
                            i -= 1
                        ElseIf orinigalCart(i).t_productProperty.ToUpper = "E- NYE- ALTERNATE VEGE (20:30) $390" Then
                            orinigalCart.RemoveAt(i)
                            i -= 1
                        ElseIf orinigalCart(i).t_productProperty.ToUpper = "E- NYE- ALTERNATE MEAT (17:30) $148" Then
                            orinigalCart.RemoveAt(i)
                            i -= 1
                        ElseIf orinigalCart(i).t_productProperty.ToUpper = "E- NYE- ALTERNATE MEAT (20:30) $390" Then
                            orinigalCart.RemoveAt(i)
                            i -= 1
                        ElseIf orinigalCart(i).t_productProperty.ToUpper = "E- VALENTINES BANQUET" Then
                            orinigalCart.RemoveAt(i)
                            i -= 1
                        ElseIf orinigalCart(i).t_productProperty.ToUpper = "E- VIVID SPECIAL (4 PEOPLE OR LESS)" Then
                            orinigalCart.RemoveAt(i)
                            i -= 1
                        ElseIf orinigalCart(i).t_productProperty.ToUpper = "E- VIVID SPECIAL (5 PEOPLE)" Then
                            orinigalCart.RemoveAt(i)
                            i -= 1
                        ElseIf orinigalCart(i).t_productProperty.ToUpper = "E- VIVID SPECIAL (6 PEOPLE OR MORE)" Then
                            orinigalCart.RemoveAt(i)
                            i -= 1
                        ElseIf orinigalCart(i).t_productProperty.ToUpper = "E- XMAS BANQUET" Then
                            ' Each branch removes at most one row per pass and steps i back. Two
                            ' set menus next to each other are both removed, one on each pass.
                            orinigalCart.RemoveAt(i)
                            i -= 1

                        End If

                    Next

                Catch ex As Exception

                End Try

                '------------------------------
                'end of removes items from savecart
                '------------------------------------------------------------------------


                'check if the items are displayed in the accending order
                '-------------------------
                Dim flagForBlankRows As Integer = 1
                ' flagForCheck holds the category of the previous row. flagForBlankRows ends as 1
                ' when a drop is found or the cart is empty, and as 0 when every row is at least
                ' as high as the one before it.
                Dim flagForCheck As Integer = 0
                ' If reading a row throws, the Catch swallows it. The sort decision then uses
                ' whatever value flagForBlankRows had reached, which after a partial scan may be
                ' 0, and the sort is skipped.
                Try
                    ' flagForCheck starts at 0, so a negative category also counts as out of
                    ' order. Example: 0, 1, 1, 2, 4 passes unchanged, while 1, 2, 1 stops at the
                    ' third row and triggers the sort. An empty cart leaves flagForBlankRows at 1
                    ' and sorts an empty list.
                    For i = 0 To orinigalCart.Count - 1
                        ' Using >= lets neighbouring rows of the same category pass without
                        ' forcing a sort.
                        If orinigalCart(i).t_itemCategoryProperty >= flagForCheck Then
                            ' Setting the flag to 0 on each row that passes means only a run with
                            ' no drop at all leaves it at 0.
                            flagForBlankRows = 0
                        Else
                            ' A single drop is enough to force the full sort, so the rest of the
                            ' cart is not checked.
                            flagForBlankRows = 1
                            Exit For
                        End If
                        ' The comparison value moves forward row by row. Example: after a row of
                        ' category 2, a following row of category 1 fails the test on the next
                        ' pass.
                        flagForCheck = orinigalCart(i).t_itemCategoryProperty
                    Next

                Catch ex As Exception

                End Try

                ' The sort runs only when needed, so a cart already in category order keeps its
                ' entered order within each group. List.Sort does not guarantee that rows with
                ' equal categories keep their relative order.
                If flagForBlankRows = 1 Then
                    ' The sort works in place on the caller's own list. After this call the
                    ' caller's list is reordered as well as having had set-menu rows added and
                    ' removed.
                    orinigalCart.Sort(New sortCartItems("t_itemCategoryProperty"))
                End If

                ' flagForPrinter records the last group heading written: empty, ENTREE, MAIN,
                ' SIDES or DESSERTS. Each branch below checks it to decide whether its heading is
                ' still needed. The layout relies on the rows arriving grouped by category.
                Dim flagForPrinter As String = ""
                ' Mains are kept here between the MAIN heading and the point where they are
                ' flushed. This lets them be ordered by name apart from their order in the cart.
                Dim addedExtraItemsToCart As New List(Of DTO.Product.cartDTO)

                ' Only categories 0 to 4 have a branch. A row with any other category is not
                ' copied into newCart.
                For i = 0 To orinigalCart.Count - 1

                    ' A fresh row is made on each pass, and only name, quantity and category are
                    ' copied into it. newCart never shares row objects with orinigalCart, and no
                    ' other field of a cart row reaches the result.
                    Dim addBlankRow As New DTO.Product.cartDTO

                    ' Category 0 rows, such as the set menus expanded from 262 onward, get no
                    ' heading. After the sort they come before every headed group.
                    If orinigalCart(i).t_itemCategoryProperty = 0 Then
                        ' Category 0 rows are copied with no heading, and flagForPrinter is left
                        ' untouched. A later entrée still gets its ENTREE heading.
                        addBlankRow.t_productProperty = orinigalCart(i).t_productProperty
                        addBlankRow.t_qtyProperty = orinigalCart(i).t_qtyProperty
                        addBlankRow.t_itemCategoryProperty = orinigalCart(i).t_itemCategoryProperty
                        newCart.Add(addBlankRow)
                    ElseIf orinigalCart(i).t_itemCategoryProperty = 1 Then

                        ' Only the first entrée gets the heading. After the sort all entrées sit
                        ' together, so later ones go straight under it.
                        If flagForPrinter = "" Then
                            ' Heading rows get quantity 0, and no category is set on them. They
                            ' are plain text lines placed between the copied items.
                            addBlankRow.t_productProperty = "****** ENTREE ******"
                            addBlankRow.t_qtyProperty = 0
                            newCart.Add(addBlankRow)
                            ' The heading row is already in newCart. A new object is needed so the
                            ' entrée data does not overwrite the heading.
                            addBlankRow = New DTO.Product.cartDTO

                            addBlankRow.t_productProperty = orinigalCart(i).t_productProperty
                            addBlankRow.t_qtyProperty = orinigalCart(i).t_qtyProperty
                            addBlankRow.t_itemCategoryProperty = orinigalCart(i).t_itemCategoryProperty
                            newCart.Add(addBlankRow)
                            ' Marking ENTREE sends every following category 1 row to the else
                            ' branch, so only one ENTREE heading is written.
                            flagForPrinter = "ENTREE"
                        Else
                            addBlankRow.t_productProperty = orinigalCart(i).t_productProperty
                            addBlankRow.t_qtyProperty = orinigalCart(i).t_qtyProperty
                            addBlankRow.t_itemCategoryProperty = orinigalCart(i).t_itemCategoryProperty
                            newCart.Add(addBlankRow)
                        End If

                    ElseIf orinigalCart(i).t_itemCategoryProperty = 2 Then

                        ' Mains are not written straight to newCart. They wait in
                        ' addedExtraItemsToCart and are written, ordered by name, just before the
                        ' SIDES or DESSERTS heading, or at the end. Example: rows Soup (1), Steak
                        ' (2), Chicken (2), Chips (3) print as ENTREE, Soup, MAIN, the two mains
                        ' in name order, SIDES, Chips.
                        If flagForPrinter = "MAIN" Then
                            addBlankRow.t_productProperty = orinigalCart(i).t_productProperty
                            addBlankRow.t_qtyProperty = orinigalCart(i).t_qtyProperty
                            addBlankRow.t_itemCategoryProperty = orinigalCart(i).t_itemCategoryProperty
                            addedExtraItemsToCart.Add(addBlankRow)
                        Else
                            ' The MAIN heading is written into newCart now, so it sits right after
                            ' the entrées. The mains themselves are held back until the flush
                            ' before SIDES, DESSERTS or the end, so they land directly beneath it.
                            addBlankRow.t_productProperty = "******* MAIN *******"
                            addBlankRow.t_qtyProperty = 0
                            newCart.Add(addBlankRow)
                            ' A new object keeps the MAIN heading row already in newCart from
                            ' being overwritten by the first main.
                            addBlankRow = New DTO.Product.cartDTO

                            addBlankRow.t_productProperty = orinigalCart(i).t_productProperty
                            addBlankRow.t_qtyProperty = orinigalCart(i).t_qtyProperty
                            addBlankRow.t_itemCategoryProperty = orinigalCart(i).t_itemCategoryProperty
                            addedExtraItemsToCart.Add(addBlankRow)
                            ' Once the flag is MAIN, later mains go only to the buffer and no
                            ' second MAIN heading is written.
                            flagForPrinter = "MAIN"
                        End If

                    ElseIf orinigalCart(i).t_itemCategoryProperty = 3 Then

                        ' Later sides go straight under the existing heading.
                        If flagForPrinter = "SIDES" Then
                            ' Later sides are copied straight into newCart. The mains buffer was
                            ' already emptied when the first side arrived.
                            addBlankRow.t_productProperty = orinigalCart(i).t_productProperty
                            addBlankRow.t_qtyProperty = orinigalCart(i).t_qtyProperty
                            addBlankRow.t_itemCategoryProperty = orinigalCart(i).t_itemCategoryProperty
                            newCart.Add(addBlankRow)
                        Else

                            'check the type of order
                            If addedExtraItemsToCart.Count > 0 Then

                                ' Mains are put in order by t_productProperty through
                                ' sortCartItems before they are written out.
                                addedExtraItemsToCart.Sort(New sortCartItems("t_productProperty"))

                                ' Each buffered main is copied again into a new object before it
                                ' goes into newCart. newCart therefore does not hold the buffer's
                                ' own objects.
                                For q = 0 To addedExtraItemsToCart.Count - 1
                                    addBlankRow = New DTO.Product.cartDTO

                                    addBlankRow.t_productProperty = addedExtraItemsToCart(q).t_productProperty
                                    addBlankRow.t_qtyProperty = addedExtraItemsToCart(q).t_qtyProperty
                                    addBlankRow.t_itemCategoryProperty = addedExtraItemsToCart(q).t_itemCategoryProperty
                                    newCart.Add(addBlankRow)
                                Next

                                ' Emptying the buffer stops these mains from being written a
                                ' second time, at the dessert heading or by the final flush at
                                ' 811.
                                addedExtraItemsToCart = New List(Of DTO.Product.cartDTO)


                                ' addBlankRow still points at the last main just added to newCart.
                                ' Without a fresh object, the heading text would overwrite that
                                ' main.
                                addBlankRow = New DTO.Product.cartDTO
                            End If
                            ' The business-name read gets its own Try. A failure here only changes
                            ' the heading text, to SIDES, and does not abandon the layout.
                            Try
                                ' A business whose name contains "THE HOUSE OF" gets a LUNCH
                                ' heading in place of SIDES. If reading the name throws, SIDES is
                                ' used.
                                If invoiceDTO.t_businessNameProperty.ToUpper.Contains("THE HOUSE OF") Then
                                    ' LUNCH is not among the heading texts checked at the top of
                                    ' this function. A result whose only heading is LUNCH would
                                    ' not be seen as already laid out by a later call.
                                    addBlankRow.t_productProperty = "******* LUNCH *******"
                                Else
                                    addBlankRow.t_productProperty = "******* SIDES *******"
                                End If
                            Catch ex As Exception
                                addBlankRow.t_productProperty = "******* SIDES *******"
                            End Try


                            ' Like the other headings, this row gets quantity 0.
                            addBlankRow.t_qtyProperty = 0
                            newCart.Add(addBlankRow)
                            ' A new object keeps the first side's data from overwriting the
                            ' heading row just added to newCart.
                            addBlankRow = New DTO.Product.cartDTO

                            addBlankRow.t_productProperty = orinigalCart(i).t_productProperty
                            addBlankRow.t_qtyProperty = orinigalCart(i).t_qtyProperty
                            addBlankRow.t_itemCategoryProperty = orinigalCart(i).t_itemCategoryProperty
                            newCart.Add(addBlankRow)
                            ' From here on, later sides go straight under the heading. A category
                            ' 4 row still writes its own DESSERTS heading.
                            flagForPrinter = "SIDES"
                        End If
                    ElseIf orinigalCart(i).t_itemCategoryProperty = 4 Then

                        ' Only the first dessert row gets the heading. After the sort, later
                        ' desserts follow straight on.
                        If flagForPrinter = "DESSERTS" Then
                            ' Later desserts follow directly after the first, and the mains buffer
                            ' is already empty at this point.
                            addBlankRow.t_productProperty = orinigalCart(i).t_productProperty
                            addBlankRow.t_qtyProperty = orinigalCart(i).t_qtyProperty
                            addBlankRow.t_itemCategoryProperty = orinigalCart(i).t_itemCategoryProperty
                            newCart.Add(addBlankRow)
                        Else
                            ' Desserts can follow mains with no sides in between. The buffered
                            ' mains must be written here, or they would end up below the desserts.
                            If addedExtraItemsToCart.Count > 0 Then

                                ' The mains are put in name order through the same comparer used
                                ' before the SIDES heading, so they print in the same order
                                ' whichever group follows them.
                                addedExtraItemsToCart.Sort(New sortCartItems("t_productProperty"))

                                For q = 0 To addedExtraItemsToCart.Count - 1
                                    addBlankRow = New DTO.Product.cartDTO

                                    addBlankRow.t_productProperty = addedExtraItemsToCart(q).t_productProperty
                                    addBlankRow.t_qtyProperty = addedExtraItemsToCart(q).t_qtyProperty
                                    addBlankRow.t_itemCategoryProperty = addedExtraItemsToCart(q).t_itemCategoryProperty
                                    newCart.Add(addBlankRow)
                                Next

                                ' A fresh empty buffer keeps the final flush after the loop from
                                ' writing these mains a second time.
                                addedExtraItemsToCart = New List(Of DTO.Product.cartDTO)


                                ' Same reason as at 744: addBlankRow is still the last flushed
                                ' main, so a new object keeps the heading from overwriting it.
                                addBlankRow = New DTO.Product.cartDTO
                            End If

                            ' DESSERTS is one of the heading texts checked at the top. Passing
                            ' this result into the function again returns it unchanged, unless it
                            ' also holds a listed set menu.
                            addBlankRow.t_productProperty = "****** DESSERTS ******"
                            addBlankRow.t_qtyProperty = 0
                            newCart.Add(addBlankRow)
                            addBlankRow = New DTO.Product.cartDTO

                            addBlankRow.t_productProperty = orinigalCart(i).t_productProperty
                            addBlankRow.t_qtyProperty = orinigalCart(i).t_qtyProperty
                            addBlankRow.t_itemCategoryProperty = orinigalCart(i).t_itemCategoryProperty
                            newCart.Add(addBlankRow)
                            ' Marking DESSERTS makes every following category 4 row skip the
                            ' heading.
                            flagForPrinter = "DESSERTS"
                        End If

                    End If


                Next

                ' Mains are still held here when no sides or desserts row came after them. They
                ' are written last, ordered by name, below the MAIN heading already in newCart.
                If addedExtraItemsToCart.Count > 0 Then
                    ' Example: rows Soup (1), Steak (2), Chicken (2) with no sides or desserts
                    ' print as ENTREE, Soup, MAIN, and then Chicken and Steak, written here after
                    ' the loop.
                    addedExtraItemsToCart.Sort(New sortCartItems("t_productProperty"))
                    'add main dishes at end of orders
                    For n = 0 To addedExtraItemsToCart.Count - 1
                        Dim oneDTO As New DTO.Product.cartDTO
                        oneDTO = New DTO.Product.cartDTO

                        ' Each main is copied field by field into the new row, as in the other
                        ' flushes, so only name, quantity and category are kept.
                        oneDTO.t_productProperty = addedExtraItemsToCart(n).t_productProperty
                        oneDTO.t_qtyProperty = addedExtraItemsToCart(n).t_qtyProperty
                        oneDTO.t_itemCategoryProperty = addedExtraItemsToCart(n).t_itemCategoryProperty
                        newCart.Add(oneDTO)

                    Next

                    ' The buffer is left empty after the final flush, just as after the earlier
                    ' flushes.
                    addedExtraItemsToCart = New List(Of DTO.Product.cartDTO)

                End If


            Catch ex As Exception
                ' A failure outside the inner Try blocks returns the list that was passed in, not
                ' a partly built newCart.
                newCart = originalCart2
            End Try


            ' newCart is either the new headed list or, after an early exit or failure, the input
            ' list itself.
            Return newCart

        End Function


    End Class

End Namespace
