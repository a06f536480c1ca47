Imports System.IO.Ports

Namespace Common
Partial Public Class mainFunctions

    ''' <summary>
    ''' Kicks the cash drawer through the receipt printer (the default printer when none is set),
    ''' as the open-till button does. Errors are swallowed so a sale goes on without a drawer.
    ''' </summary>
    Public Shared Sub opendrawer()
        Try
            Dim strCash As String = Chr(27) & "p" & ControlChars.NullChar & Chr(25) & Chr(250)
            Dim printerName As String = ""
            If Constants.optionsDTO IsNot Nothing Then printerName = If(Constants.optionsDTO.T_printerNameProperty, "")
            If printerName.Trim = "" Then printerName = New System.Drawing.Printing.PrinterSettings().PrinterName
            RawPrinterHelper.SendStringToPrinter(printerName, strCash)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Reads one weight in kg from the scale on the serial port of the scale settings. Product is
    ''' the docket text and Total the amount to add to the price per kg so the line costs
    ''' weight x price. With no scale or no reading Product stays "" and the item is added as it is.
    ''' </summary>
    Public Shared Function getWeight(ByVal productID As Integer, ByVal description As String, ByVal price As Double) As DTO.Product.productWeightDTO
        Dim result As New DTO.Product.productWeightDTO
        result.Product = ""
        result.Total = 0
        Try
            Dim settings As List(Of DTO.SimplyTouchForTakeaway.scaleSettingsDTO) = New DAO.simplyTouchForTakeaway.simplyTouchDAOImpl().getScaleSettings()
            If settings.Count = 0 OrElse settings(0).t_portProperty = "" Then Return result
            Using port As New SerialPort(settings(0).t_portProperty, settings(0).t_baudRateProperty)
                port.ReadTimeout = 3000
                port.NewLine = vbCr
                port.Open()
                port.Write("W" & vbCr)
                Dim reading As String = port.ReadLine()
                Dim digits As String = New String(reading.Where(Function(c) Char.IsDigit(c) Or c = "."c).ToArray())
                Dim weight As Double = Val(digits)
                If weight <= 0 Then Return result
                result.Product = weight.ToString("0.000") & "kg @ " & String.Format("{0:C}", price) & "/kg"
                result.Total = Math.Round(weight * price, 2) - price
            End Using
        Catch ex As Exception
            Dim errorDAO As New DAO.simplyTouchForTakeaway.simplyTouchDAOImpl
            errorDAO.insertError("MF1 " & ex.Message)
            result.Product = ""
            result.Total = 0
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Merges kitchen lines with the same text and category into one, adding up the quantities,
    ''' in the order each text first appears.
    ''' </summary>
    Public Shared Function groupItems(ByVal theCart As List(Of DTO.Product.cartDTO)) As List(Of DTO.Product.cartDTO)
        Dim grouped As New List(Of DTO.Product.cartDTO)
        For Each item As DTO.Product.cartDTO In theCart
            Dim same As DTO.Product.cartDTO = grouped.FirstOrDefault(Function(g) g.t_productProperty = item.t_productProperty And g.t_itemCategoryProperty = item.t_itemCategoryProperty)
            If same Is Nothing Then
                grouped.Add(item)
            Else
                same.t_qtyProperty += item.t_qtyProperty
            End If
        Next
        Return grouped
    End Function

    ''' <summary>
    ''' The marked seat positions of an item, for example {1, 0, 1, ...} gives "P1, P3".
    ''' </summary>
    Public Shared Function returnCompletePtable(ByVal positions As List(Of Integer)) As String
        Dim marked As New List(Of String)
        For i As Integer = 0 To positions.Count - 1
            If positions(i) = 1 Then marked.Add("P" & (i + 1))
        Next
        Return String.Join(", ", marked)
    End Function

    ''' <summary>
    ''' Compacts a kitchen label: each tab-separated part (a weight) on its own line, runs of
    ''' spaces made single.
    ''' </summary>
    Public Shared Function shrinkLabelKitchen(ByVal theLabel As String) As String
        Dim parts As New List(Of String)
        For Each part As String In If(theLabel, "").Split(ControlChars.Tab)
            parts.Add(String.Join(" ", part.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)))
        Next
        Return String.Join(vbCrLf, parts)
    End Function

    ''' <summary>
    ''' The program's own icon, for the back-office forms.
    ''' </summary>
    Public ReadOnly Property doReturnIconForBackOffice() As Icon
        Get
            Return Icon.ExtractAssociatedIcon(Application.ExecutablePath)
        End Get
    End Property

End Class
End Namespace
