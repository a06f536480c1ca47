''' <summary>
''' Declares data access for till and settings work, covering till records and history, invoice,
''' option, docket, scale and happy-hour settings, floor maps and table names, error logging, and
''' till reports. Many report calls take a startingDate String and return List(Of
''' printTillBalanceDTO), so one DTO shape carries several different reports. Settings mostly come
''' as get and update pairs over the same DTO type.
''' </summary>
Public Interface simplyTouchDAO

    Function getLastTill() As DTO.SimplyTouchTill.tillDTO
    Function insertTill(ByVal orderID As Integer, ByVal t_paymentID As Integer) As Integer

    Function getInvoiceDetails() As DTO.SimplyTouchForTakeaway.invoiceDTO
    Function updateInvoiceDetails(ByVal invoice As DTO.SimplyTouchForTakeaway.invoiceDTO) As Integer
    Function getOptions() As DTO.SimplyTouchForTakeaway.optionsDTO
    Function updateOptions(ByVal options As DTO.SimplyTouchForTakeaway.optionsDTO) As Integer
    ''' <summary>
    ''' getSQLDate takes a query string and returns an Integer, so its result is a number, not a
    ''' Date.
    ''' </summary>
    Function getSQLDate(ByVal t_query As String) As Integer
    Function checkPassword(ByVal t_pass As String) As Integer
    Function updatePassword(ByVal t_pass As String) As Integer
    Function insertError(ByVal t_error As String) As Integer
    ''' <summary>
    ''' updateErrors takes no argument, so it cannot say which of the errors read by syncGetErrors
    ''' it applies to.
    ''' </summary>
    Function syncGetErrors() As List(Of String)
    Function updateErrors() As Integer
    Function getRandomKey() As Integer
    Function activateSoftware(ByVal theKey As String, ByVal simplyKey As String) As Integer
    Function insertTillExpense(ByVal t_staff As String, ByVal t_notes As String, ByVal t_total As Double, ByVal t_wages As Integer) As Integer
    Function getTillExpenses(ByVal startingDate As String, ByVal showWages As Integer) As List(Of DTO.Printing.printTillBalanceDTO)
    Function getDocketInformation() As DTO.SimplyTouchForTakeaway.docketOffersDTO
    Function saveDocketInformation(ByVal theDocket As DTO.SimplyTouchForTakeaway.docketOffersDTO) As Integer
    Function getLoyaltyTransaction(ByVal startingDate As String) As List(Of DTO.Printing.printTillBalanceDTO)
    Function getPrinterNameLabels() As List(Of String)
    Function updatePrinterLabelNames(ByVal allPrinters As List(Of String)) As Integer

    ''' <summary>
    ''' getScaleSettings returns a list, while updateScaleSettings writes one scaleSettingsDTO per
    ''' call, so saving a whole list takes one call per item.
    ''' </summary>
    Function getScaleSettings() As List(Of DTO.SimplyTouchForTakeaway.scaleSettingsDTO)
    Function updateScaleSettings(ByVal scale As DTO.SimplyTouchForTakeaway.scaleSettingsDTO) As Integer
    Function addTillHistory(ByVal theTill As DTO.SimplyTouchForTakeaway.tillHistoryDTO) As Integer
    Function getTillHistory(ByVal startingDate As String) As List(Of DTO.Printing.printTillBalanceDTO)
    Function checkTrainingMode() As Integer

    Function getFloorMap() As List(Of DTO.SimplyTouchForTakeaway.floorMapDTO)
    ''' <summary>
    ''' updateFloorMap is overloaded. This form takes a table and X/Y positions as Integers, and the
    ''' form further down takes a single String named theSQL; VB chooses between them by argument
    ''' types.
    ''' </summary>
    Function updateFloorMap(ByVal theTable As Integer, ByVal theX As Integer, ByVal theY As Integer) As Integer
    Function resetTables() As Integer
    Function getTableNames() As List(Of DTO.SimplyTouchForTakeaway.tableNamesDTO)
    Function getLastOrderID() As Integer

    ''' <summary>
    ''' The last order ID is available from three separate calls, getLastOrderID,
    ''' getLastOrderIDFromItems and getLastOrderIDFromItemsTemp, and the interface does not require
    ''' their results to agree.
    ''' </summary>
    Function getLastOrderIDFromItems() As Integer
    Function getLastOrderIDFromItemsTemp() As Integer

    ''' <summary>
    ''' saveTableNames writes the whole list with one level value for all of the tables, whereas
    ''' changeTableLevel sets level and style for a single table.
    ''' </summary>
    Function saveTableNames(ByVal theTables As List(Of DTO.SimplyTouchForTakeaway.tableNamesDTO), ByVal level As Integer) As Integer
    Function getVouchersAdded(ByVal startingDate As String) As List(Of DTO.Printing.printTillBalanceDTO)
    Function changeTableLevel(ByVal tableID As Integer, ByVal t_level As Integer, ByVal t_style As Integer) As Integer

    Function getHappyHour(ByVal theDay As Integer) As List(Of DTO.SimplyTouchForTakeaway.happyHourDTO)
    Function updateHappyHour(ByVal allDays As List(Of DTO.SimplyTouchForTakeaway.happyHourDTO)) As Integer
    Function isHappyHourNow() As Integer

    Function getAccountTotalForEndOfDay(ByVal startingDate As String) As List(Of DTO.Printing.printTillBalanceDTO)

    Function getOtherSettings() As DTO.SimplyTouchForTakeaway.otherSettingsDTO
    Function updateOtherSettings(ByVal theDTO As DTO.SimplyTouchForTakeaway.otherSettingsDTO) As Integer

    Function getTableStyle(ByVal tableID As Integer) As Integer
    Function updateTableStyle(ByVal tableID As Integer, ByVal theStyle As Integer) As Integer
    Function getTableFloor(ByVal tableID As Integer) As Integer

    Function getIsPrinterDisplay() As List(Of Integer)
    Function updateIsPrinterDisplay(ByVal theList As List(Of Integer)) As Integer

    ''' <summary>
    ''' doesFloorNameExit, addFloorName and addFloorDetails are separate calls, so nothing in the
    ''' interface stops a name from being added twice or without its details.
    ''' </summary>
    Function doesFloorNameExit(ByVal theName As String) As Integer
    Function addFloorName(ByVal t_nickname As String) As Integer
    Function addFloorDetails(ByVal theSQL As String) As Integer
    Function getAllMaps() As List(Of String)
    Function getFloorMapByNickname(ByVal t_nickname As String) As List(Of DTO.SimplyTouchForTakeaway.floorMapDTO)
    Function updateFloorMap(ByVal theSQL As String) As Integer

    Function getTableIDfromName(ByVal tableName As String) As Integer
    Function getVoucherTransaction(ByVal startingDate As String) As List(Of DTO.Printing.printTillBalanceDTO)
    Function getVouchersRedeemed(ByVal startingDate As String) As List(Of DTO.Printing.printTillBalanceDTO)
    Function getENTReport(ByVal startingDate As String) As List(Of DTO.Printing.printTillBalanceDTO)
    Function getDeletedReport(ByVal startingDate As String) As List(Of DTO.Printing.printTillBalanceDTO)
    Function returnAllOpenOrders() As String

    Function setAllSettings() As Integer

    Function deleteFloorMap(ByVal mapName As String) As Integer

End Interface
