Imports JALRATIX.DTO.Reservations

Public Class ReservationSortTests
    <Fact>
    Public Sub SortsTheHomepageListByTheNamedProperty()
        Dim list As New List(Of reservationPanelHomepageDTO)
        For Each name In {"Chen", "Adams", "Brown"}
            Dim r As New reservationPanelHomepageDTO
            r.t_nameProperty = name
            list.Add(r)
        Next
        ' The comparer is built from a property name string, so the three names come back in
        ' ascending alphabetical order.
        list.Sort(New sortByReservationHomepage("t_nameProperty"))
        Assert.Equal({"Adams", "Brown", "Chen"}, list.Select(Function(r) r.t_nameProperty).ToArray())
        ' A name with no matching property must fail, and ThrowsAny accepts any exception type for
        ' that.
        Assert.ThrowsAny(Of Exception)(Sub() list.Sort(New sortByReservationHomepage("noSuchField")))
    End Sub
End Class
