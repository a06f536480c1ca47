''' <summary>
''' Declares reservation data access, covering availability checks, bookings and contacts, per-day
''' and report listings, seated and arrived flags, online-booking settings and blocked sessions.
''' Days are passed either as separate year, month and day Integers or as dateFrom/dateTo Strings.
''' Several calls also take a caller-built String named theSQL.
''' </summary>
Public Interface reservationDAO

    Function getReservationsNonPopular(ByVal theYear As Integer, ByVal theMonth As Integer, ByVal theDay As Integer, ByVal level As Integer) As List(Of DTO.Reservations.reservationTimeDTO)
    Function isAvailable(ByVal theYear As Integer, ByVal theMonth As Integer, ByVal theDay As Integer, ByVal tableID As Integer, ByVal theSQL As String) As Integer
    Function addReservation(ByVal theDTO As DTO.Reservations.reservationDTO) As Integer
    Function addReservationContact(ByVal theDTO As DTO.Reservations.reservationContactDTO) As Integer
    Function addReservationTime(ByVal theSQL As String) As Integer
    Function getInvisibleTables() As List(Of Integer)
    Function getReservation(ByVal theYear As Integer, ByVal theMonth As Integer, ByVal theDay As Integer, ByVal tableID As Integer, ByVal theSQL As String) As DTO.Reservations.reservationViewDTO
    ''' <summary>
    ''' isAvailable returns an Integer, while isAvailableNow, which takes no date arguments, returns
    ''' a String, so callers cannot treat their results the same way.
    ''' </summary>
    Function isAvailableNow(ByVal tableID As Integer, ByVal theSQL As String) As String
    Function getBookedTablesSoon(ByVal theSQL As String) As List(Of Integer)
    Function getReservationReport(ByVal dateFrom As String, ByVal dateTo As String) As List(Of DTO.Reservations.reservationReportDTO)

    Function getAllReservations() As List(Of DTO.Reservations.reservationPanelDTO)
    Function getReservations(ByVal theYear As Integer, ByVal theMonth As Integer, ByVal theDay As Integer) As List(Of DTO.Reservations.reservationPanelDTO)
    ''' <summary>
    ''' doDelete is an Integer rather than a Boolean, so the values it accepts are set by the
    ''' implementation.
    ''' </summary>
    Function updateReservation(ByVal bookingID As Integer, ByVal tableID As Integer, ByVal doDelete As Integer) As Integer
    Function tickAsSeated(ByVal bookingID As Integer) As Integer
    Function getReservationForUpdate(ByVal bookingID As Integer) As DTO.Reservations.reservationViewDTO
    ''' <summary>
    ''' Editing a booking is split between updateReservationForUpdate1, which takes name, contact,
    ''' covers and email, and updateReservationForUpdate2, which takes notes. Changing all of these
    ''' fields therefore needs both calls.
    ''' </summary>
    Function updateReservationForUpdate1(ByVal bookingID As Integer, ByVal t_name As String, ByVal t_contact As String, ByVal t_covers As Integer, ByVal t_email As String) As Integer
    Function updateReservationForUpdate2(ByVal bookingID As Integer, ByVal t_notes As String) As Integer
    Function getOnlineBooking() As List(Of DTO.Reservations.onlineBookingDTO)
    Function saveBookingMessage(ByVal theMessage As String) As Integer
    Function saveSessionName(ByVal theSession As String, ByVal index As Integer) As Integer
    Function saveCovers(ByVal t_covers As Integer, ByVal index As Integer) As Integer
    Function saveTime(ByVal t_field As String, ByVal t_showOrNot As Integer, ByVal ID As Integer) As Integer
    Function exportReservationContacts() As List(Of DTO.Reservations.reservationPanelHomeDTO)
    Function updateReservationBeforeDelete(ByVal ID As Integer, ByVal theYear As Integer, ByVal theMonth As Integer, ByVal theDay As Integer) As Integer
    Function deleteReservationTime(ByVal ID As Integer) As Integer
    Function getReservationDuration(ByVal ID As Integer) As Double
    Function searchReservations(ByVal t_search As String) As List(Of DTO.Reservations.searchReservationDTO)
    Function isAvailablePeekBoo(ByVal ID As Integer, ByVal theYear As Integer, ByVal theMonth As Integer, ByVal theDay As Integer, ByVal theTable As Integer) As Integer
    Function getReservationReportForOneDay(ByVal dateFrom As String, ByVal dateTo As String) As List(Of DTO.Reservations.reservationReportDTO)
    ''' <summary>
    ''' getReservationReportNew takes both a dateFrom/dateTo String range and a separate year, month
    ''' and day, unlike the other two report calls.
    ''' </summary>
    Function getReservationReportNew(ByVal dateFrom As String, ByVal dateTo As String, ByVal theYear As Integer, ByVal theMonth As Integer, ByVal theDay As Integer) As List(Of DTO.Reservations.reservationReportNewDTO)
    Function tickAsArrived(ByVal bookingID As Integer) As Integer

    Function getReservationsHomepage(ByVal theYear As Integer, ByVal theMonth As Integer, ByVal theDay As Integer) As List(Of DTO.Reservations.reservationPanelHomepageDTO)
    Function getAllSessions() As List(Of String)
    ''' <summary>
    ''' saveBlockedSession, deleteBlockedSession and returnedBlockedSessionsForDay take day, month,
    ''' year in that order, the reverse of the year, month, day order used elsewhere in this
    ''' interface. For example, day 5 of month 3 goes in as (5, 3, year) here but as (year, 3, 5) to
    ''' getReservations. Swapped arguments are still valid Integers, so the compiler will not catch
    ''' the mistake.
    ''' </summary>
    Function saveBlockedSession(ByVal t_session As String, ByVal t_day As Integer, ByVal t_month As Integer, ByVal t_year As Integer) As Integer
    Function returnBlockedTimes(ByVal theYear As Integer, ByVal theMonth As Integer, ByVal theDay As Integer) As List(Of DTO.Reservations.onlineBookingDTO)
    Function deleteBlockedSession(ByVal t_session As String, ByVal t_day As Integer, ByVal t_month As Integer, ByVal t_year As Integer) As Integer

    ''' <summary>
    ''' returnedBlockedSessionsForDay returns one String, while returnBlockedTimes returns a list of
    ''' onlineBookingDTO.
    ''' </summary>
    Function returnedBlockedSessionsForDay(ByVal t_day As Integer, ByVal t_month As Integer, ByVal t_year As Integer) As String
    Function getCallavia() As List(Of DTO.callaviaDTO)

End Interface
