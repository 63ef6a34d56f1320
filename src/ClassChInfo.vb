''' <summary>
''' One channel's settings; ClassCANParameters.ChInfo holds one per channel.
''' </summary>
Public Class ClassChInfo
    Public Baudrate As StChBaudrate
    Public ErrorInfo As StChError
    ''' <summary>
    ''' Index 0 is common FIFO 0.
    ''' </summary>
    Public TRFIFO(0) As StTRFIFO
    Public TxBuffer As New ClassTxBuffer
    Public RxRule As New ClassChRxRule
End Class
