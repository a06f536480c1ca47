Imports System.Drawing.Drawing2D
Imports JALRATIX.DTO.SimplyTouchForTakeaway

Partial Public Class frmFloorMap
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The table buttons in table-number order: tbl1 to tbl50 are tables 1 to 50, tbl101 to tbl150
    ''' are tables 51 to 100.
    ''' </summary>
    Private Function allTables() As Button()
        Return New Button() {tbl1, tbl2, tbl3, tbl4, tbl5, tbl6, tbl7, tbl8, tbl9, tbl10, tbl11, tbl12, tbl13, tbl14, tbl15, tbl16, tbl17, _
            tbl18, tbl19, tbl20, tbl21, tbl22, tbl23, tbl24, tbl25, tbl26, tbl27, tbl28, tbl29, tbl30, tbl31, tbl32, _
            tbl33, tbl34, tbl35, tbl36, tbl37, tbl38, tbl39, tbl40, tbl41, tbl42, tbl43, tbl44, tbl45, tbl46, tbl47, _
            tbl48, tbl49, tbl50, tbl101, tbl102, tbl103, tbl104, tbl105, tbl106, tbl107, tbl108, tbl109, tbl110, tbl111, _
            tbl112, tbl113, tbl114, tbl115, tbl116, tbl117, tbl118, tbl119, tbl120, tbl121, tbl122, tbl123, tbl124, _
            tbl125, tbl126, tbl127, tbl128, tbl129, tbl130, tbl131, tbl132, tbl133, tbl134, tbl135, tbl136, tbl137, _
            tbl138, tbl139, tbl140, tbl141, tbl142, tbl143, tbl144, tbl145, tbl146, tbl147, tbl148, tbl149, tbl150}
    End Function

    ''' <summary>
    ''' Places every table at its stored position with its stored shape (styles 0 to 4 as in
    ''' cboMaps_SelectedIndexChanged) and shows only the tables of levelSelected. Each button is
    ''' renamed to its table number, which nodebtn1_MouseUp saves by.
    ''' </summary>
    Public Sub doLoad()
        Dim floorMap As List(Of floorMapDTO) = optionDAO.getFloorMap
        Dim tables() As Button = allTables()
        Dim roundTableCircle As New GraphicsPath
        roundTableCircle.AddEllipse(New Rectangle(New Point(0, 0), New Size(60, 60)))

        For i As Integer = 1 To Math.Min(floorMap.Count, 100)
            Dim theTable As Button = tables(i - 1)
            theTable.Name = i
            theTable.Location = New Point(floorMap(i - 1).theXProperty, floorMap(i - 1).theYProperty)
            Dim oldRegion As Region = theTable.Region
            If floorMap(i - 1).t_styleProperty = 0 Then
                theTable.Size = New Size(60, 49)
                theTable.Region = Nothing
            ElseIf floorMap(i - 1).t_styleProperty = 1 Then
                theTable.Size = New Size(60, 60)
                theTable.Region = New Region(roundTableCircle)
            ElseIf floorMap(i - 1).t_styleProperty = 2 Then
                theTable.Size = New Size(120, 49)
                theTable.Region = Nothing
            ElseIf floorMap(i - 1).t_styleProperty = 3 Then
                theTable.Size = New Size(60, 98)
                theTable.Region = Nothing
            ElseIf floorMap(i - 1).t_styleProperty = 4 Then
                theTable.Size = New Size(120, 98)
                theTable.Region = Nothing
            End If
            If oldRegion IsNot Nothing AndAlso oldRegion IsNot theTable.Region Then oldRegion.Dispose()
            theTable.Visible = (floorMap(i - 1).t_levelProperty = levelSelected)
        Next
        roundTableCircle.Dispose()
    End Sub

    ''' <summary>
    ''' Gives every table its designer colour back, clearing the pale red of the selected table.
    ''' </summary>
    Public Sub resetAllTables()
        For Each theTable As Button In allTables()
            theTable.BackColor = Color.FromArgb(64, 64, 64)
        Next
    End Sub

    ''' <summary>
    ''' Selects the table as tbl109_Click and its siblings do; the table number is the button's
    ''' place in allTables.
    ''' </summary>
    Private Sub tbl1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbl1.Click, tbl2.Click, tbl3.Click, tbl4.Click, tbl5.Click, tbl6.Click, tbl7.Click, tbl8.Click, tbl9.Click, _
        tbl10.Click, tbl11.Click, tbl12.Click, tbl13.Click, tbl14.Click, tbl15.Click, tbl16.Click, tbl17.Click, _
        tbl18.Click, tbl19.Click, tbl20.Click, tbl21.Click, tbl22.Click, tbl23.Click, tbl24.Click, tbl25.Click, _
        tbl26.Click, tbl27.Click, tbl28.Click, tbl29.Click, tbl30.Click, tbl31.Click, tbl32.Click, tbl33.Click, _
        tbl34.Click, tbl35.Click, tbl36.Click, tbl37.Click, tbl38.Click, tbl39.Click, tbl40.Click, tbl41.Click, _
        tbl42.Click, tbl43.Click, tbl44.Click, tbl45.Click, tbl46.Click, tbl47.Click, tbl48.Click, tbl49.Click, _
        tbl50.Click, tbl101.Click, tbl102.Click, tbl103.Click, tbl104.Click, tbl105.Click, tbl106.Click, _
        tbl107.Click, tbl108.Click
        buttonSelected = Array.IndexOf(allTables(), sender) + 1

        resetAllTables()
        CType(sender, Button).BackColor = Color.FromArgb(255, 192, 192)
    End Sub

    ''' <summary>
    ''' The Move buttons shift the selected table one pixel, keep it inside the area nodebtn1_MouseUp
    ''' allows, and save the new position.
    ''' </summary>
    Private Sub moveSelectedTable(ByVal x As Integer, ByVal y As Integer)
        If buttonSelected = 0 Then Exit Sub
        Dim theTable As Button = allTables()(buttonSelected - 1)
        theTable.Location = New Point(Math.Min(Math.Max(theTable.Location.X + x, 0), 551), Math.Min(Math.Max(theTable.Location.Y + y, 0), 452))
        optionDAO.updateFloorMap(buttonSelected, theTable.Location.X, theTable.Location.Y)
    End Sub
    Private Sub btnUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUp.Click
        moveSelectedTable(0, -1)
    End Sub
    Private Sub btnDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDown.Click
        moveSelectedTable(0, 1)
    End Sub
    Private Sub btnLeft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLeft.Click
        moveSelectedTable(-1, 0)
    End Sub
    Private Sub btnRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRight.Click
        moveSelectedTable(1, 0)
    End Sub

    Public Sub me_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Chr(27) Then
            e.Handled = True
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' The default instance is disposed on closing, so the next opening builds the map afresh.
    ''' </summary>
    Private Sub frmFloorMap_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub
End Class
