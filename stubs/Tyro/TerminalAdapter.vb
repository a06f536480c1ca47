' Stands in for the Tyro EFTPOS integration library (Tyro.Integ) and its terminal, a device not to
' be had here: Purchase completes the purchase for the amount asked, returning the merchant receipt
' and an APPROVED transaction through the events the program handles.
Imports Tyro.Integ.Domain

Namespace Tyro.Integ
    Public Delegate Sub ReceiptReturnedEventHandler(ByVal receipt As Receipt)
    Public Delegate Sub TransactionCompletedEventHandler(ByVal transaction As Transaction)
    Public Delegate Sub ErrorOccuredEventHandler(ByVal [error] As [Error])

    Public Class TerminalAdapter
        Private ReadOnly _pos As POSInformation
        Private Shared _nextReference As Integer = 100000

        Public Event ReceiptReturned As ReceiptReturnedEventHandler
        Public Event TransactionCompleted As TransactionCompletedEventHandler
        Public Event ErrorOccured As ErrorOccuredEventHandler

        Public Sub New(ByVal posInformation As POSInformation)
            _pos = posInformation
        End Sub

        ''' <summary>
        ''' Both events are raised before the call returns, and every positive amount is approved,
        ''' whereas the real library works through a physical terminal whose transaction can be
        ''' declined or cancelled.
        ''' </summary>
        Public Sub Purchase(ByVal amountCents As Integer, ByVal cashOutCents As Integer)
            If amountCents <= 0 Then
                RaiseEvent ErrorOccured(New [Error]("Invalid purchase amount: " & amountCents, False))
                Return
            End If
            _nextReference += 1
            Dim amount As String = ((amountCents + cashOutCents) / 100D).ToString("0.00", Globalization.CultureInfo.InvariantCulture)
            Dim trans As New Transaction("SUCCESS", "APPROVED", (_nextReference Mod 1000000).ToString("000000"), _nextReference.ToString(), "EFTPOS", Guid.NewGuid().ToString("N"), amount)
            Dim text As String = _pos.MerchantName & vbNewLine & "MERCHANT COPY" & vbNewLine & "PURCHASE  AUD " & amount & vbNewLine &
                "REF " & trans.ReferenceNumber & "  AUTH " & trans.AuthorisationCode & vbNewLine & DateTime.Now.ToString("dd/MM/yyyy HH:mm") & vbNewLine & trans.Result
            RaiseEvent ReceiptReturned(New Receipt(text, amountCents >= 10000))
            RaiseEvent TransactionCompleted(trans)
        End Sub
    End Class
End Namespace

Namespace Tyro.Integ.Domain
    Public Class POSInformation
        Public ReadOnly Property MerchantName As String

        Public Sub New(ByVal productVendor As String, ByVal productName As String, ByVal productVersion As String, ByVal siteReference As String)
            MerchantName = productName
        End Sub
    End Class

    Public Class Receipt
        Private ReadOnly _signature As Boolean
        Public ReadOnly Property Text As String

        Friend Sub New(ByVal text As String, ByVal signatureRequired As Boolean)
            Me.Text = text
            _signature = signatureRequired
        End Sub

        Public Function IsSignatureRequired() As Boolean
            Return _signature
        End Function
    End Class

    Public Class Transaction
        Public ReadOnly Property Status As String
        Public ReadOnly Property Result As String
        Public ReadOnly Property AuthorisationCode As String
        Public ReadOnly Property ReferenceNumber As String
        Public ReadOnly Property CardType As String
        Public ReadOnly Property ID As String
        Public ReadOnly Property BaseAmount As String

        Friend Sub New(ByVal status As String, ByVal result As String, ByVal auth As String, ByVal reference As String, ByVal cardType As String, ByVal id As String, ByVal amount As String)
            Me.Status = status : Me.Result = result : AuthorisationCode = auth : ReferenceNumber = reference
            Me.CardType = cardType : Me.ID = id : BaseAmount = amount
        End Sub
    End Class

    Public Class [Error]
        Public ReadOnly Property ErrorMessage As String
        Public ReadOnly Property TransactionStarted As Boolean

        Friend Sub New(ByVal message As String, ByVal started As Boolean)
            ErrorMessage = message
            TransactionStarted = started
        End Sub
    End Class
End Namespace
