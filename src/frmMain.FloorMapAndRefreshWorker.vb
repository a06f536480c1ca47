' Lays out the table buttons of a floor map from cached data and runs a timer-driven background
' refresh of orders, reservations and support replies. drawFloorMapOnlyOnce maps each cached
' entry, by its position in the list, onto a designer button and sets that button's position,
' shape and visibility for level 1. Timer2_Tick starts _worker, whose DoWork handler fills the
' shared fields veryHeavyOpenOrderDTO, veryHeavyAllTables, veryHeavyAllReservations and
' supportReply. WorkerCompleted then reads those fields on the UI thread. OnLoad must create
' _worker before Timer2 first ticks.
Imports JALRATIX.DAO
Imports JALRATIX.DTO
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D
Imports System.ServiceModel
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Positions and styles up to 100 table buttons from the floor map cache and shows only those
    ''' on level 1. It also resizes the takeaway button depending on whether btn6 is shown.
    ''' </summary>
    Sub drawFloorMapOnlyOnce()
        levelSelected = 1
        ' btn1 gets a different color from btn2 to btn5, matching levelSelected = 1 set just
        ' above.
        btn1.BackColor = Color.FromArgb(243, 73, 74)
        btn2.BackColor = Color.FromArgb(0, 173, 238)
        btn3.BackColor = Color.FromArgb(0, 173, 238)
        btn4.BackColor = Color.FromArgb(0, 173, 238)
        btn5.BackColor = Color.FromArgb(0, 173, 238)

        Dim theDBFieldsDAOObject As DB.dbFieldsDAOImpl = New DB.dbFieldsDAOImpl
        ' Both layouts end at the same right edge: 506 + 132 = 638 and 404 + 234 = 638. So the
        ' takeaway button only shrinks to make room for btn6 and keeps its two-line caption when
        ' it has the full width.
        If theDBFieldsDAOObject.areThereMoreTables = 100 Then
            btn6.Visible = True
            btnGetTakeaway.Location = New Point(506, 57)
            btnGetTakeaway.Width = 132
            btnGetTakeaway.Text = ""
        Else
            btn6.Visible = False
            btnGetTakeaway.Location = New Point(404, 57)
            btnGetTakeaway.Width = 234
            btnGetTakeaway.Text = "Get" & vbCrLf & "Takeaway"
        End If

        Dim cacheDAOObject As Cache.cacheDAOImpl = New Cache.cacheDAOImpl
        Dim floorMapDTOList As List(Of DTO.SimplyTouchForTakeaway.floorMapDTO) = New List(Of DTO.SimplyTouchForTakeaway.floorMapDTO)
        ' The list from the cache replaces the empty list created on the line above. Its order
        ' decides which button each entry drives.
        floorMapDTOList = cacheDAOObject.getFloorMapCache()

        Dim newButton As Button = New Button
        ' Entry i (1-based) drives a fixed button: 1 to 50 map to tbl1 to tbl50, and 51 to 100 map
        ' to tbl151 to tbl200. For example, entry 51 moves tbl151. An empty list leaves every
        ' button as designed.
        For i = 1 To floorMapDTOList.Count
            If i = 1 Then
                newButton = tbl1
            ElseIf i = 2 Then
                newButton = tbl2
            ElseIf i = 3 Then
                newButton = tbl3
            ElseIf i = 4 Then
                newButton = tbl4
            ElseIf i = 5 Then
                newButton = tbl5
            ElseIf i = 6 Then
                newButton = tbl6
            ElseIf i = 7 Then
                newButton = tbl7
            ElseIf i = 8 Then
                newButton = tbl8
            ElseIf i = 9 Then
                newButton = tbl9
            ElseIf i = 10 Then
                newButton = tbl10
            ElseIf i = 11 Then
                newButton = tbl11
            ElseIf i = 12 Then
                newButton = tbl12
            ElseIf i = 13 Then
                newButton = tbl13
            ElseIf i = 14 Then
                newButton = tbl14
            ElseIf i = 15 Then
                newButton = tbl15
            ElseIf i = 16 Then
                newButton = tbl16
            ElseIf i = 17 Then
                newButton = tbl17
            ElseIf i = 18 Then
                newButton = tbl18
            ElseIf i = 19 Then
                newButton = tbl19
            ElseIf i = 20 Then
                newButton = tbl20
            ElseIf i = 21 Then
                newButton = tbl21
            ElseIf i = 22 Then
                newButton = tbl22
            ElseIf i = 23 Then
                newButton = tbl23
            ElseIf i = 24 Then
                newButton = tbl24
            ElseIf i = 25 Then
                newButton = tbl25
            ElseIf i = 26 Then
                newButton = tbl26
            ElseIf i = 27 Then
                newButton = tbl27
            ElseIf i = 28 Then
                newButton = tbl28
            ElseIf i = 29 Then
                newButton = tbl29
            ElseIf i = 30 Then
                newButton = tbl30
            ElseIf i = 31 Then
                newButton = tbl31
            ElseIf i = 32 Then
                newButton = tbl32
            ElseIf i = 33 Then
                newButton = tbl33
            ElseIf i = 34 Then
                newButton = tbl34
            ElseIf i = 35 Then
                newButton = tbl35
            ElseIf i = 36 Then
                newButton = tbl36
            ElseIf i = 37 Then
                newButton = tbl37
            ElseIf i = 38 Then
                newButton = tbl38
            ElseIf i = 39 Then
                newButton = tbl39
            ElseIf i = 40 Then
                newButton = tbl40
            ElseIf i = 41 Then
                newButton = tbl41
            ElseIf i = 42 Then
                newButton = tbl42
            ElseIf i = 43 Then
                newButton = tbl43
            ElseIf i = 44 Then
                newButton = tbl44
            ElseIf i = 45 Then
                newButton = tbl45
            ElseIf i = 46 Then
                newButton = tbl46
            ElseIf i = 47 Then
                newButton = tbl47
            ElseIf i = 48 Then
                newButton = tbl48
            ElseIf i = 49 Then
                newButton = tbl49
            ElseIf i = 50 Then
                newButton = tbl50
            ElseIf i = 51 Then
                newButton = tbl151
            ElseIf i = 52 Then
                newButton = tbl152
            ElseIf i = 53 Then
                newButton = tbl153
            ElseIf i = 54 Then
                newButton = tbl154
            ElseIf i = 55 Then
                newButton = tbl155
            ElseIf i = 56 Then
                newButton = tbl156
            ElseIf i = 57 Then
                newButton = tbl157
            ElseIf i = 58 Then
                newButton = tbl158
            ElseIf i = 59 Then
                newButton = tbl159
            ElseIf i = 60 Then
                newButton = tbl160
            ElseIf i = 61 Then
                newButton = tbl161
            ElseIf i = 62 Then
                newButton = tbl162
            ElseIf i = 63 Then
                newButton = tbl163
            ElseIf i = 64 Then
                newButton = tbl164
            ElseIf i = 65 Then
                newButton = tbl165
            ElseIf i = 66 Then
                newButton = tbl166
            ElseIf i = 67 Then
                newButton = tbl167
            ElseIf i = 68 Then
                newButton = tbl168
            ElseIf i = 69 Then
                newButton = tbl169
            ElseIf i = 70 Then
                newButton = tbl170
            ElseIf i = 71 Then
                newButton = tbl171
            ElseIf i = 72 Then
                newButton = tbl172
            ElseIf i = 73 Then
                newButton = tbl173
            ElseIf i = 74 Then
                newButton = tbl174
            ElseIf i = 75 Then
                newButton = tbl175
            ElseIf i = 76 Then
                newButton = tbl176
            ElseIf i = 77 Then
                newButton = tbl177
            ElseIf i = 78 Then
                newButton = tbl178
            ElseIf i = 79 Then
                newButton = tbl179
            ElseIf i = 80 Then
                newButton = tbl180
            ElseIf i = 81 Then
                newButton = tbl181
            ElseIf i = 82 Then
                newButton = tbl182
            ElseIf i = 83 Then
                newButton = tbl183
            ElseIf i = 84 Then
                newButton = tbl184
            ElseIf i = 85 Then
                newButton = tbl185
            ElseIf i = 86 Then
                newButton = tbl186
            ElseIf i = 87 Then
                newButton = tbl187
            ElseIf i = 88 Then
                newButton = tbl188
            ElseIf i = 89 Then
                newButton = tbl189
            ElseIf i = 90 Then
                newButton = tbl190
            ElseIf i = 91 Then
                newButton = tbl191
            ElseIf i = 92 Then
                newButton = tbl192
            ElseIf i = 93 Then
                newButton = tbl193
            ElseIf i = 94 Then
                newButton = tbl194
            ElseIf i = 95 Then
                newButton = tbl195
            ElseIf i = 96 Then
                newButton = tbl196
            ElseIf i = 97 Then
                newButton = tbl197
            ElseIf i = 98 Then
                newButton = tbl198
            ElseIf i = 99 Then
                newButton = tbl199
            ElseIf i = 100 Then
                newButton = tbl200
            End If
            ' List indexes are zero-based, so entry i is read at i - 1.
            newButton.Location = New Size(floorMapDTOList(i - 1).theXProperty, floorMapDTOList(i - 1).theYProperty)
            floorMapAlreadySet = 1

            ' The style code picks the size. 0 is 60x49, 1 is a round 60x60, 2 is double width
            ' (120x49), 3 is double height (60x98) and 4 is both (120x98). Any other code leaves
            ' the button's size and region as they were.
            If floorMapDTOList(i - 1).t_styleProperty = 0 Then
                newButton.Size = New Point(60, 49)
                ' Clearing the region undoes a round clip that an earlier style 1 may have left on
                ' this button.
                newButton.Region = Nothing
                newButton.FlatAppearance.BorderColor = Color.FromArgb(64, 64, 64)
                newButton.FlatAppearance.BorderSize = 1
            ElseIf floorMapDTOList(i - 1).t_styleProperty = 1 Then
                ' The ellipse runs from (-2, -2) and is 62 wide, so the clip region extends past
                ' the 60x60 button on the top and left. Only the round shape then receives clicks
                ' and paint.
                Dim gP As GraphicsPath = New GraphicsPath
                gP.AddEllipse(New Rectangle(New Point(-2, -2), New Size(62, 62)))
                newButton.Size = New Point(60, 60)
                newButton.Region = New Region(gP)
                gP.Dispose()
                newButton.FlatAppearance.BorderColor = Color.FromArgb(64, 64, 64)
                newButton.FlatAppearance.BorderSize = 1
            ElseIf floorMapDTOList(i - 1).t_styleProperty = 2 Then
                newButton.Size = New Point(120, 49)
                newButton.Region = Nothing
                newButton.FlatAppearance.BorderColor = Color.FromArgb(64, 64, 64)
                newButton.FlatAppearance.BorderSize = 1
            ElseIf floorMapDTOList(i - 1).t_styleProperty = 3 Then
                newButton.Size = New Point(60, 98)
                newButton.Region = Nothing
                newButton.FlatAppearance.BorderColor = Color.FromArgb(64, 64, 64)
                newButton.FlatAppearance.BorderSize = 1
            ElseIf floorMapDTOList(i - 1).t_styleProperty = 4 Then
                newButton.Size = New Point(120, 98)
                newButton.Region = Nothing
                newButton.FlatAppearance.BorderColor = Color.FromArgb(64, 64, 64)
                newButton.FlatAppearance.BorderSize = 1
            End If

            ' Whatever border color the style branch set, the border ends up Silver. The
            ' comparison only skips the assignment when the color is already Silver.
            If newButton.FlatAppearance.BorderColor <> Color.Silver Then
                newButton.FlatAppearance.BorderColor = Color.Silver
            End If

            ' levelSelected was set to 1 at the top, so the first branch applies here. A button
            ' shows only when its entry's level is 1, and every other button is hidden. Each
            ' Visible change is made only when the value actually differs.
            If levelSelected = 1 Then
                If floorMapDTOList(i - 1).t_levelProperty <> 1 Then
                    If newButton.Visible = True Then
                        newButton.Visible = False
                    End If
                Else
                    If newButton.Visible = False Then
                        newButton.Visible = True
                    End If
                End If
            ElseIf levelSelected = 2 Then
                If floorMapDTOList(i - 1).t_levelProperty <> 2 Then
                    If newButton.Visible = True Then
                        newButton.Visible = False
                    End If
                Else
                    If newButton.Visible = False Then
                        newButton.Visible = True
                    End If
                End If
            ElseIf levelSelected = 3 Then
                If floorMapDTOList(i - 1).t_levelProperty <> 3 Then
                    If newButton.Visible = True Then
                        newButton.Visible = False
                    End If
                Else
                    If newButton.Visible = False Then
                        newButton.Visible = True
                    End If
                End If
            ElseIf levelSelected = 4 Then
                If floorMapDTOList(i - 1).t_levelProperty <> 4 Then
                    If newButton.Visible = True Then
                        newButton.Visible = False
                    End If
                Else
                    If newButton.Visible = False Then
                        newButton.Visible = True
                    End If
                End If
            ElseIf levelSelected = 6 Then
                If floorMapDTOList(i - 1).t_levelProperty <> 6 Then
                    If newButton.Visible = True Then
                        newButton.Visible = False
                    End If
                Else
                    If newButton.Visible = False Then
                        newButton.Visible = True
                    End If
                End If
            End If

            ' An entry placed exactly at (612, 602) is hidden whatever its level.
            If floorMapDTOList(i - 1).theXProperty = 612 And floorMapDTOList(i - 1).theYProperty = 602 Then
                If newButton.Visible = True Then
                    newButton.Visible = False
                End If
            End If

        Next

    End Sub

    ''' <summary>
    ''' Reads iTakeOut from the registry into Common.Constants.iTakeOut, where other code can read
    ''' it. Returns 1 when the value is above zero; otherwise the function ends without Return and
    ''' yields the Integer default 0.
    ''' </summary>
    Public Function checkIfiTakeOutEnabled() As Integer
        Dim mainFunctionsObject As Common.mainFunctions = New Common.mainFunctions

        Try
            ' The key is opened read-only under LocalMachine. A missing key, a missing value or an
            ' unconvertible value ends in the Catch below.
            Dim theRegistry As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software\POS Inc.", False)
            Common.Constants.iTakeOut = theRegistry.GetValue("iTakeOut")
            theRegistry.Close()
        Catch ex As Exception
            ' On any failure the setting counts as 0, so the function returns 0.
            Common.Constants.iTakeOut = 0
        End Try

        If Common.Constants.iTakeOut > 0 Then
            Return 1
        End If

    End Function

    ''' <summary>
    ''' Created in OnLoad and started only from Timer2_Tick. Its IsBusy flag keeps refresh runs from
    ''' overlapping.
    ''' </summary>
    Private _worker As System.ComponentModel.BackgroundWorker

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)

        ' The worker is created after the base load so that its completed handler runs on the UI
        ' thread that created it.
        _worker = New System.ComponentModel.BackgroundWorker()
        AddHandler _worker.DoWork, AddressOf WorkerDoWork
        AddHandler _worker.RunWorkerCompleted, AddressOf WorkerCompleted
    End Sub


    ''' <summary>
    ''' Runs on a thread-pool thread. It only loads data into form fields; all control updates
    ''' happen in WorkerCompleted. Which branch runs depends on which panel is at its on-screen
    ''' position.
    ''' </summary>
    Private Sub WorkerDoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
        If xPanel_LoginFirst.Location = New Point(loginFirstX, loginFirstY) Or (xPanel_Floor.Location = New Point(15, 20) And xPanel_Floor.Visible = True) Then
            Dim theOrderDAOObject As Order.orderDAOImpl = New Order.orderDAOImpl
            ' Open orders are reloaded at any hour, before the time check below.
            veryHeavyOpenOrderDTO = theOrderDAOObject.getOpenRestaurantOrders()
            ' From midnight to 05:59 and from 23:30 on, the reservation lookup is skipped. Because
            ' of this, Hour(Now) + 1 below never reaches 24.
            If Hour(Now) < 6 Or (Hour(Now) = 23 And Minute(Now) >= 30) Then
                Return
            End If
            Dim theReservationDAOObject As Reservations.reservationDAOImpl = New Reservations.reservationDAOImpl
            Dim whereQuery As String = ""
            ' Builds a filter over the current half-hour slot and the next one. At 14:40 this
            ' gives "t_14_half = 1 or t_15 = 1", and at 14:10 it gives "t_14 = 1 or t_14_half =
            ' 1".
            If Minute(Now) >= 30 Then
                whereQuery = "t_" & Hour(Now) & "_half = 1 or t_" & Hour(Now) + 1 & " = 1"
            Else
                whereQuery = "t_" & Hour(Now) & " = 1 or t_" & Hour(Now) & "_half = 1"
            End If

            veryHeavyAllTables = theReservationDAOObject.getBookedTablesSoon(whereQuery)

            ' The day's reservation list is loaded only while its grid is showing, which saves a
            ' query otherwise.
            If dgReservations.Visible Then
                veryHeavyAllReservations = theReservationDAOObject.getReservationsHomepage(Now.Year, Now.Month, Now.Day)
            End If

        ElseIf xPanel_Main.Location = New Point(15, 20) And isSupportActivated > 0 Then
            ' The web service is asked only when a run starts during second 0 of a minute that is
            ' a multiple of 5. A run at 10:15:01 skips the call, so how often this happens depends
            ' on Timer2's interval.
            If Now.Minute = 0 Or Now.Minute = 5 Or Now.Minute = 10 Or Now.Minute = 15 Or Now.Minute = 20 Or Now.Minute = 25 Or Now.Minute = 30 Or Now.Minute = 35 Or Now.Minute = 40 Or Now.Minute = 45 Or Now.Minute = 50 Or Now.Minute = 55 Then
                If Now.Second = 0 Then
                    Dim newElrodexSupportWS As ElrodexSupportWS.ElrodexSupport_WSSoapClient = New ElrodexSupportWS.ElrodexSupport_WSSoapClient
                    ' The timeout follows the binding's send timeout. While the call waits, _worker stays busy
                    ' and Timer2 starts no other refresh.
                    newElrodexSupportWS.InnerChannel.OperationTimeout = newElrodexSupportWS.Endpoint.Binding.SendTimeout
                    Dim response As String = String.Empty
                    Try
                        ' The two arguments are a fixed number and the support value that enabled
                        ' this branch. On success the channel is closed normally.
                        response = newElrodexSupportWS.doCheckReplies(99917, isSupportActivated)
                        newElrodexSupportWS.Close()
                    Catch ex As Exception
                        ' A failed call aborts the channel rather than closing it. The rethrown
                        ' exception ends DoWork, reaches WorkerCompleted through the event
                        ' arguments and leaves supportReply unchanged.
                        newElrodexSupportWS.Abort()
                        Throw
                    End Try
                    ' Cleared before each successful call, so an empty response hides the link on
                    ' completion and a non-empty one shows it.
                    supportReply = ""
                    If response <> "" Then
                        supportReply = response
                    End If
                End If

            End If

        End If

    End Sub

    ''' <summary>
    ''' Shows the last reply text in parentheses inside a modal information dialog.
    ''' </summary>
    Private Sub lnkSupportReply_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkSupportReply.LinkClicked
        frmInformation.lblInformation.Text = "ELRODEX Support Team have replied to your query!" & vbCrLf & "Please open 'ELRODEX POS Support' software to view message." & vbCrLf & "Reply: (" & supportReply & ")"
        frmInformation.ShowDialog()
    End Sub

    ''' <summary>
    ''' Runs on the UI thread after each refresh. It re-checks the panel positions, so if the user
    ''' switched panels during the run, the branch taken here can differ from the one DoWork took.
    ''' </summary>
    Private Sub WorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs)
        If xPanel_LoginFirst.Location = New Point(loginFirstX, loginFirstY) Or (xPanel_Floor.Location = New Point(15, 20) And xPanel_Floor.Visible = True) Then
            ' Repaints table colors and minutes from the data DoWork stored in the shared fields.
            doColorAndMinuteTablesAndReservationColors()
            ' Any exception from the reservation update is caught and ignored, so later timer
            ' ticks still start new runs.
            Try
                doReservationColorsAndLists()
            Catch ex As Exception

            End Try
        ElseIf xPanel_Main.Location = New Point(15, 20) And isSupportActivated > 0 Then
            ' The support link shows only while the last reply was non-empty.
            If supportReply <> "" Then
                lnkSupportReply.Visible = True
            Else
                lnkSupportReply.Visible = False
            End If

        End If
    End Sub
    ''' <summary>
    ''' Each tick starts one background refresh, and only for a logged-in staff member (theStaffID
    ''' above zero).
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' RunWorkerAsync throws if the worker is still running, so a tick during a run is skipped
        ' instead.
        If _worker.IsBusy Then
            ' Don't start another one
        Else
            If theStaffID > 0 Then
                _worker.RunWorkerAsync()
            End If

        End If
    End Sub


 End Class
