Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Called by pcEftpos when a PC-EFTPOS transaction started here is approved. processIndex,
    ''' set before DoTransaction, says which payment to record: 8 a whole sub-bill of the split,
    ''' 9 the selected split items, otherwise the card in YYprocessIndex.
    ''' </summary>
    Public Sub eftposSuccess()
        If processIndex = 8 Then
            doSplitPayAfterEftpos()
        ElseIf processIndex = 9 Then
            payThisOnly()
        ElseIf processIndex = 10 Then
            payTakeawayApproved()
        Else
            YYEftposAddTo(YYprocessIndex)
        End If
    End Sub

End Class
