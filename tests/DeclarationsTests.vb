Imports JALRATIX.Common
Imports JALRATIX.DTO.Product

Public Class DeclarationsTests
    <Fact>
    Public Sub KitchenDocketGroupsCoursesInCategoryOrderAndSortsMainsByName()
        Constants.invoiceDTO.t_businessNameProperty = "TEST CAFE"
        Dim cart As New List(Of cartDTO)
        For Each item In {New With {.p = "Steak", .c = 2}, New With {.p = "Soup", .c = 1}, New With {.p = "Beef", .c = 2}}
            Dim line As New cartDTO
            line.t_productProperty = item.p
            line.t_itemCategoryProperty = item.c
            line.t_qtyProperty = 1
            cart.Add(line)
        Next
        Dim docket = mainFunctions.formatKitchenPrinter(cart)
        Assert.Equal({"****** ENTREE ******", "Soup", "******* MAIN *******", "Beef", "Steak"}, docket.Select(Function(l) l.t_productProperty).ToArray())
    End Sub
End Class
