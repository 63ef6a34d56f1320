''' <summary>
''' Lets the user set a receive-buffer count in a numeric box and edit up to two FIFO sub-controls,
''' whose limits and visibility the caller sets through ChNum and RxFIFONum. The modified state
''' spans all three parts. Reading it reports a change in any of them, and writing it sets them all
''' alike.
''' </summary>
Public Class UserRxSetting

    Private _is_modifyed As Boolean
    Private _ch_num As Byte

    Public Property IsModifyed() As Boolean
        Get
            Return _is_modifyed Or UserRxFIFO0.IsModifyed Or UserRxFIFO1.IsModifyed
        End Get
        Set(ByVal value As Boolean)
            _is_modifyed = value
            UserRxFIFO0.IsModifyed = value
            UserRxFIFO1.IsModifyed = value
        End Set
    End Property

    Public WriteOnly Property ChNum() As Byte
        Set(ByVal value As Byte)
            ' Byte times Byte stays Byte, so a product above 255 raises an overflow; 4 per channel
            ' over 3 channels gives a maximum of 12.
            Dim buf_max As Byte = CByte(My.Resources.RX_BUF_PER_CH) * value
            nudRxBuffer.Maximum = buf_max
            lblRxBuffer.Text = "(Max: " & buf_max.ToString & ")"

            UserRxFIFO0.RxBufferMax = buf_max
            UserRxFIFO1.RxBufferMax = buf_max

        End Set
    End Property

    Public WriteOnly Property RxFIFONum() As Byte
        Set(ByVal value As Byte)
            UserRxFIFO0.Visible = (value > 0)
            UserRxFIFO1.Visible = (value > 1)
            ' Every FIFO row is sized by the first one's height, so with two FIFOs the control
            ' ends 3 pixels below the second row.
            Me.Height = (UserRxFIFO0.Top + (UserRxFIFO0.Height * value)) + 3
        End Set
    End Property
    Public Property RxBufNumber() As Byte
        Get
            Return nudRxBuffer.Value
        End Get
        Set(ByVal num As Byte)
            nudRxBuffer.Value = num
            ' Cleared after the assignment because that fires ValueChanged, which marks the
            ' control modified, so loading a value does not count as an edit.
            Me._is_modifyed = False
        End Set
    End Property

    Public Property RxFIFO0() As StRxFIFO
        Get
            Return UserRxFIFO0.Value
        End Get
        Set(ByVal value As StRxFIFO)
            UserRxFIFO0.Value = value
        End Set
    End Property

    Public Property RxFIFO1() As StRxFIFO
        Get
            Return UserRxFIFO1.Value

        End Get
        Set(ByVal value As StRxFIFO)
            UserRxFIFO1.Value = value
        End Set
    End Property


    Private Sub nudRxBuffer_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudRxBuffer.ValueChanged
        Me._is_modifyed = True
    End Sub
End Class
