''' <summary>
''' A composite control that joins a transmit/receive FIFO editor and a transmit-buffer editor for
''' one channel. It forwards the modified flag, channel index and values to the matching child. When
''' the FIFO's transmit-buffer index changes, it updates the buffer editor's per-slot
''' interrupt-enable setting.
''' </summary>
Public Class UserChTRSetting

    Public Property IsModifyed() As Boolean
        Get
            ' Or evaluates both sides, so this is True if either child reports a change.
            Return Me.UserTRFIFO01.IsModifyed Or Me.UserTxBuffer1.IsModifyed
        End Get
        Set(ByVal Value As Boolean)
            Me.UserTRFIFO01.IsModifyed = Value
            Me.UserTxBuffer1.IsModifyed = Value
        End Set
    End Property

    Public WriteOnly Property ChIndex() As Byte
        Set(ByVal Value As Byte)
            Me.UserTRFIFO01.ChIndex = Value
            Me.UserTxBuffer1.ChIndex = Value
        End Set
    End Property

    ''' <summary>
    ''' Only the FIFO editor receives this value; the buffer editor does not.
    ''' </summary>
    Public WriteOnly Property IntervalPr() As UInt16
        Set(ByVal Value As UInt16)
            Me.UserTRFIFO01.IntervalPr = Value
        End Set
    End Property

    Public Property TRFIFO0() As StTRFIFO
        Get
            Return Me.UserTRFIFO01.Value
        End Get
        Set(ByVal Value As StTRFIFO)
            Me.UserTRFIFO01.Value = Value
        End Set
    End Property

    Public Property TxBuffer() As ClassTxBuffer
        Get
            Return Me.UserTxBuffer1.Value
        End Get
        Set(ByVal Value As ClassTxBuffer)
            Me.UserTxBuffer1.Value = Value
        End Set
    End Property

    Private Sub UserTRFIFO01_TxBufIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UserTRFIFO01.TxBufIndexChanged
        ' The slot equal to the index gets False and the other slots get True. For example, index
        ' 2 gives True, True, False, True for slots 0 to 3. An index outside 0 to 3, such as -1,
        ' gives True to all four.
        Dim index As SByte = Me.UserTRFIFO01.TxBufIndex
        With Me.UserTxBuffer1
            .Set_UseTxBufIE(0, Not (index = 0))
            .Set_UseTxBufIE(1, Not (index = 1))
            .Set_UseTxBufIE(2, Not (index = 2))
            .Set_UseTxBufIE(3, Not (index = 3))
        End With
    End Sub
End Class
