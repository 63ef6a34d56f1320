''' <summary>
''' Transmit buffer settings of one channel.
''' </summary>
Public Class ClassTxBuffer
    ''' <summary>
    ''' Bit i is the transmit interrupt enable of buffer i.
    ''' </summary>
    Public TxIEs As UShort
    Public TxAbortIE As Boolean

    Public Function GetTxIE(ByVal index As Integer) As Boolean
        Return ((TxIEs >> index) And 1) <> 0
    End Function

    ''' <summary>
    ''' Builds the whole mask from the array; element i gives bit i.
    ''' </summary>
    Public Sub SetTxIEs(ByVal values() As Boolean)
        Dim mask As UShort = 0
        For i As Integer = 0 To UBound(values)
            If values(i) Then mask = mask Or CUShort(1 << i)
        Next
        TxIEs = mask
    End Sub
End Class
