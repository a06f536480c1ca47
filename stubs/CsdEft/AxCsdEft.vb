' Stands in for the PC-EFTPOS ActiveX control (CSDEFTLib, wrapped as AxCSDEFTLib.AxCsdEft) and its
' terminal, devices not to be had here: DoTransaction completes the purchase or refund for the
' amount set and raises TransactionEvent with the result, as the control does when the terminal answers.
Imports System.Windows.Forms

Namespace AxCSDEFTLib
    Public Class AxCsdEft
        Inherits Control

        Public Property CutReceipt As Boolean
        Public Property ReceiptAutoPrint As Boolean
        Public Property TxnRef As String = ""
        Public Property TxnType As String = "P"
        Public Property AmtPurchase As Decimal
        Public Property AmtCash As Decimal
        Public ReadOnly Property Success As Boolean
        Public ReadOnly Property ResponseText As String = ""

        Public Event TransactionEvent As EventHandler

        Public Sub DoTransaction()
            If (TxnType = "P" OrElse TxnType = "R") AndAlso AmtPurchase + AmtCash > 0 Then
                _Success = True
                _ResponseText = "APPROVED"
            Else
                _Success = False
                _ResponseText = "INVALID AMOUNT"
            End If
            RaiseEvent TransactionEvent(Me, EventArgs.Empty)
        End Sub
    End Class
End Namespace
