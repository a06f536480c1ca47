' Works out which table button on the floor map matches the current selection, and prepares the
' form when it opens. getTableSelected reads the form-level buttonSelected number and returns the
' matching tbl button, so other code can act on that control. The Load handler runs in a fixed
' order: it sets the icon, shows btn5 only for a 100-table setup, labels the four area buttons,
' and fills cboMaps with at least one entry. Last, it calls btn1_Click so the first tab is set up
' before the user clicks anything.
Imports JALRATIX.Common
Imports JALRATIX.Common.Constants.otherSettings
Imports JALRATIX.DAO.DB
Imports JALRATIX.DAO.simplyTouchForTakeaway

Partial Public Class frmFloorMap
    Inherits System.Windows.Forms.Form

#Region "Variables"

#End Region

#Region "Helper Functions"
    ''' <summary>
    ''' Reads buttonSelected and returns one of the form's tbl buttons. Numbers 1 to 50 map straight
    ''' to tbl1 to tbl50. Numbers 51 to 100 map to tbl101 to tbl150, which is an offset of 50. Any
    ''' other value, such as 0 or 101, matches no branch. In that case the new Button created before
    ''' the chain is returned, and that button is not one of the form's controls.
    ''' </summary>
    Public Function getTableSelected() As Windows.Forms.Button

        ''''''''''''''''''''''''''''''''''''''''''''''''''''''
        '   This method checks which table button was clicked
        '   and returns the button control for the necessary table
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''

        Dim currentButton As New Windows.Forms.Button

        ' The branches are checked top to bottom. Each number appears in exactly one branch, so
        ' the first match is the only match and the order of the branches does not change the
        ' result.
        If buttonSelected = 1 Then
            currentButton = tbl1
        ElseIf buttonSelected = 2 Then
            currentButton = tbl2
        ElseIf buttonSelected = 3 Then
            currentButton = tbl3
        ElseIf buttonSelected = 4 Then
            currentButton = tbl4
        ElseIf buttonSelected = 5 Then
            currentButton = tbl5
        ElseIf buttonSelected = 6 Then
            currentButton = tbl6
        ElseIf buttonSelected = 7 Then
            currentButton = tbl7
        ElseIf buttonSelected = 8 Then
            currentButton = tbl8
        ElseIf buttonSelected = 9 Then
            currentButton = tbl9
        ElseIf buttonSelected = 10 Then
            currentButton = tbl10
        ElseIf buttonSelected = 11 Then
            currentButton = tbl11
        ElseIf buttonSelected = 12 Then
            currentButton = tbl12
        ElseIf buttonSelected = 13 Then
            currentButton = tbl13
        ElseIf buttonSelected = 14 Then
            currentButton = tbl14
        ElseIf buttonSelected = 15 Then
            currentButton = tbl15
        ElseIf buttonSelected = 16 Then
            currentButton = tbl16
        ElseIf buttonSelected = 17 Then
            currentButton = tbl17
        ElseIf buttonSelected = 18 Then
            currentButton = tbl18
        ElseIf buttonSelected = 19 Then
            currentButton = tbl19
        ElseIf buttonSelected = 20 Then
            currentButton = tbl20
        ElseIf buttonSelected = 21 Then
            currentButton = tbl21
        ElseIf buttonSelected = 22 Then
            currentButton = tbl22
        ElseIf buttonSelected = 23 Then
            currentButton = tbl23
        ElseIf buttonSelected = 24 Then
            currentButton = tbl24
        ElseIf buttonSelected = 25 Then
            currentButton = tbl25
        ElseIf buttonSelected = 26 Then
            currentButton = tbl26
        ElseIf buttonSelected = 27 Then
            currentButton = tbl27
        ElseIf buttonSelected = 28 Then
            currentButton = tbl28
        ElseIf buttonSelected = 29 Then
            currentButton = tbl29
        ElseIf buttonSelected = 30 Then
            currentButton = tbl30
        ElseIf buttonSelected = 31 Then
            currentButton = tbl31
        ElseIf buttonSelected = 32 Then
            currentButton = tbl32
        ElseIf buttonSelected = 33 Then
            currentButton = tbl33
        ElseIf buttonSelected = 34 Then
            currentButton = tbl34
        ElseIf buttonSelected = 35 Then
            currentButton = tbl35
        ElseIf buttonSelected = 36 Then
            currentButton = tbl36
        ElseIf buttonSelected = 37 Then
            currentButton = tbl37
        ElseIf buttonSelected = 38 Then
            currentButton = tbl38
        ElseIf buttonSelected = 39 Then
            currentButton = tbl39
        ElseIf buttonSelected = 40 Then
            currentButton = tbl40
        ElseIf buttonSelected = 41 Then
            currentButton = tbl41
        ElseIf buttonSelected = 42 Then
            currentButton = tbl42
        ElseIf buttonSelected = 43 Then
            currentButton = tbl43
        ElseIf buttonSelected = 44 Then
            currentButton = tbl44
        ElseIf buttonSelected = 45 Then
            currentButton = tbl45
        ElseIf buttonSelected = 46 Then
            currentButton = tbl46
        ElseIf buttonSelected = 47 Then
            currentButton = tbl47
        ElseIf buttonSelected = 48 Then
            currentButton = tbl48
        ElseIf buttonSelected = 49 Then
            currentButton = tbl49
        ElseIf buttonSelected = 50 Then
            currentButton = tbl50
        ElseIf buttonSelected = 51 Then
            ' The second block starts here. The selection number is 50 below the button's number:
            ' 51 gives tbl101, 75 gives tbl125 and 100 gives tbl150. New tables added to this
            ' block must follow the same offset.
            currentButton = tbl101
        ElseIf buttonSelected = 52 Then
            currentButton = tbl102
        ElseIf buttonSelected = 53 Then
            currentButton = tbl103
        ElseIf buttonSelected = 54 Then
            currentButton = tbl104
        ElseIf buttonSelected = 55 Then
            currentButton = tbl105
        ElseIf buttonSelected = 56 Then
            currentButton = tbl106
        ElseIf buttonSelected = 57 Then
            currentButton = tbl107
        ElseIf buttonSelected = 58 Then
            currentButton = tbl108
        ElseIf buttonSelected = 59 Then
            currentButton = tbl109
        ElseIf buttonSelected = 60 Then
            currentButton = tbl110
        ElseIf buttonSelected = 61 Then
            currentButton = tbl111
        ElseIf buttonSelected = 62 Then
            currentButton = tbl112
        ElseIf buttonSelected = 63 Then
            currentButton = tbl113
        ElseIf buttonSelected = 64 Then
            currentButton = tbl114
        ElseIf buttonSelected = 65 Then
            currentButton = tbl115
        ElseIf buttonSelected = 66 Then
            currentButton = tbl116
        ElseIf buttonSelected = 67 Then
            currentButton = tbl117
        ElseIf buttonSelected = 68 Then
            currentButton = tbl118
        ElseIf buttonSelected = 69 Then
            currentButton = tbl119
        ElseIf buttonSelected = 70 Then
            currentButton = tbl120
        ElseIf buttonSelected = 71 Then
            currentButton = tbl121
        ElseIf buttonSelected = 72 Then
            currentButton = tbl122
        ElseIf buttonSelected = 73 Then
            currentButton = tbl123
        ElseIf buttonSelected = 74 Then
            currentButton = tbl124
        ElseIf buttonSelected = 75 Then
            currentButton = tbl125
        ElseIf buttonSelected = 76 Then
            currentButton = tbl126
        ElseIf buttonSelected = 77 Then
            currentButton = tbl127
        ElseIf buttonSelected = 78 Then
            currentButton = tbl128
        ElseIf buttonSelected = 79 Then
            currentButton = tbl129
        ElseIf buttonSelected = 80 Then
            currentButton = tbl130
        ElseIf buttonSelected = 81 Then
            currentButton = tbl131
        ElseIf buttonSelected = 82 Then
            currentButton = tbl132
        ElseIf buttonSelected = 83 Then
            currentButton = tbl133
        ElseIf buttonSelected = 84 Then
            currentButton = tbl134
        ElseIf buttonSelected = 85 Then
            currentButton = tbl135
        ElseIf buttonSelected = 86 Then
            currentButton = tbl136
        ElseIf buttonSelected = 87 Then
            currentButton = tbl137
        ElseIf buttonSelected = 88 Then
            currentButton = tbl138
        ElseIf buttonSelected = 89 Then
            currentButton = tbl139
        ElseIf buttonSelected = 90 Then
            currentButton = tbl140
        ElseIf buttonSelected = 91 Then
            currentButton = tbl141
        ElseIf buttonSelected = 92 Then
            currentButton = tbl142
        ElseIf buttonSelected = 93 Then
            currentButton = tbl143
        ElseIf buttonSelected = 94 Then
            currentButton = tbl144
        ElseIf buttonSelected = 95 Then
            currentButton = tbl145
        ElseIf buttonSelected = 96 Then
            currentButton = tbl146
        ElseIf buttonSelected = 97 Then
            currentButton = tbl147
        ElseIf buttonSelected = 98 Then
            currentButton = tbl148
        ElseIf buttonSelected = 99 Then
            currentButton = tbl149
        ElseIf buttonSelected = 100 Then
            currentButton = tbl150
        End If

        ' Assigning to the function name sets the return value. Control then reaches End Function,
        ' so currentButton is what the caller receives.
        getTableSelected = currentButton

    End Function
#End Region

#Region "Form Load"
    ''' <summary>
    ''' Runs once when the form loads. The steps are ordered so that cboMaps already has a selected
    ''' entry before the first tab's click handler runs at the end.
    ''' </summary>
    Private Sub frmFloorMap_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Setting the icon is wrapped in a Try with an empty Catch. Any error from mainFunctions
        ' is ignored, the form keeps its current icon, and loading goes on.
        Try
            Dim f As New mainFunctions
            Me.Icon = f.doReturnIconForBackOffice
        Catch ex As Exception
        End Try
        ' Only the table count is read here. The test is an exact match with 100, so any other
        ' count leaves btn5's Visible setting as the designer set it.
        Dim dbFieldsDAO As New dbFieldsDAOImpl
        ' When the count is exactly 100, btn5 is made visible. That count also matches the 100
        ' selection numbers that getTableSelected handles.
        If dbFieldsDAO.areThereMoreTables = 100 Then btn5.Visible = True
        ' The four area buttons take their captions from the imported otherSettings members rather
        ' than from fixed text. Changing those values renames the buttons without touching this
        ' form.
        btn1.Text = t_insideProperty
        btn2.Text = t_outsideProperty
        btn3.Text = t_upstairsProperty
        btn4.Text = t_downstairsProperty

        'set up the maps
        Dim maps As New List(Of String)
        Dim simplyTouchDAO As New simplyTouchDAOImpl
        ' The list returned by getAllMaps replaces the empty list made above, so that empty list
        ' is never used.
        maps = simplyTouchDAO.getAllMaps
        ' An empty result gets one placeholder entry. Without it, setting SelectedIndex to 0 on an
        ' empty list would throw ArgumentOutOfRangeException and stop the load.
        If maps.Count = 0 Then maps.Add("None available")

        ' Binding the list as DataSource makes each map name an item in the combo box. After the
        ' placeholder step, the list holds at least one item.
        Me.cboMaps.DataSource = maps
        ' Selecting the first map is always valid at this point. It happens before btn1_Click is
        ' called with the Load event's sender and arguments, so the first tab is set up as if the
        ' user had clicked it.
        Me.cboMaps.SelectedIndex = 0

        'initialise first tab
        btn1_Click(sender, e)

    End Sub
#End Region

End Class
