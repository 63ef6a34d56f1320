''' <summary>
''' User control that edits one channel's transmit-buffer interrupt enables, using checkboxes in
''' pnlTxBuf whose Text is the buffer index, plus an abort-interrupt checkbox. The Value getter
''' builds a ClassTxBuffer from the checkboxes, and the setter loads one back and clears the
''' modified flag. Checkbox changes set that flag again, so callers read IsModifyed to detect user
''' edits.
''' </summary>
Public Class UserTxBuffer

#Region "Variable"
    Private _ch_idx As Byte
    Private _is_modifyed As Boolean
#End Region

    ''' <summary>
    ''' Searches pnlTxBuf for the checkbox whose Text equals the index and stops at the first match.
    ''' If no checkbox matches, nothing changes. Each control in the panel is treated as a CheckBox.
    ''' </summary>
    Public Sub Set_UseTxBufIE(ByVal index As Byte, ByVal enable As Boolean)
        Dim tx_buf_index As String = index.ToString

        For i As Integer = 0 To Me.pnlTxBuf.Controls.Count - 1
            Dim chkTxBuf As CheckBox = Me.pnlTxBuf.Controls(i)
            If chkTxBuf.Text = tx_buf_index Then
                chkTxBuf.Enabled = enable
                Exit For
            End If
            chkTxBuf = Nothing
        Next
    End Sub

#Region "Property"
    Public Property IsModifyed() As Boolean
        Get
            IsModifyed = _is_modifyed
        End Get
        Set(ByVal value As Boolean)
            _is_modifyed = value
        End Set
    End Property

    Public WriteOnly Property ChIndex() As Byte
        Set(ByVal value As Byte)
            _ch_idx = value
            ' Replaces only the "#i" placeholder, so after the first assignment the label no
            ' longer contains it and later assignments leave the text unchanged.
            lblTxBuf.Text = lblTxBuf.Text.Replace("#i", _ch_idx.ToString)
            chkAbort.Text = chkAbort.Text.Replace("#i", _ch_idx.ToString)
        End Set
    End Property

    Public Property Value() As ClassTxBuffer
        Get
            Dim tx_buf As New ClassTxBuffer
            ' Has 16 slots, indexes 0 to 15. A checkbox Text of "3" fills slot 3. Slots with no
            ' matching checkbox stay False.
            Dim val_array(15) As Boolean
            For i As Integer = 0 To Me.pnlTxBuf.Controls.Count - 1
                Dim chkTxBuf As CheckBox = Me.pnlTxBuf.Controls.Item(i)
                val_array(CInt(chkTxBuf.Text)) = chkTxBuf.Checked
                chkTxBuf = Nothing
                ' Runs on every pass, and the last pass passes the array with every checkbox's
                ' state filled in.
                tx_buf.SetTxIEs(val_array)
            Next
            tx_buf.TxAbortIE = chkAbort.Checked

            Value = tx_buf
        End Get
        Set(ByVal value As ClassTxBuffer)
            For i As Integer = 0 To Me.pnlTxBuf.Controls.Count - 1
                Dim chkTxBuf As CheckBox = Me.pnlTxBuf.Controls.Item(i)
                chkTxBuf.Checked = value.GetTxIE(CInt(chkTxBuf.Text))
                chkTxBuf = Nothing
            Next
            chkAbort.Checked = value.TxAbortIE
            ' Must come after the checkbox assignments, because changing Checked raises
            ' CheckedChanged, which sets the flag to True.
            _is_modifyed = False
        End Set
    End Property
#End Region

#Region "Private function"
    ''' <summary>
    ''' Sets every checkbox in the panel but not chkAbort, and each change that raises
    ''' CheckedChanged marks the control modified.
    ''' </summary>
    Private Sub Set_TxBufIE(ByVal enable As Boolean)
        For i As Integer = 0 To Me.pnlTxBuf.Controls.Count - 1
            Dim chkTxBuf As CheckBox = Me.pnlTxBuf.Controls.Item(i)
            chkTxBuf.Checked = enable
        Next

    End Sub
#End Region

#Region "Event"

    Private Sub btnAllOn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAllOn.Click
        Set_TxBufIE(True)
    End Sub

    Private Sub btnAllOff_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAllOff.Click
        Set_TxBufIE(False)
    End Sub

    ''' <summary>
    ''' Only chkTxBuf0 to chkTxBuf3 and chkAbort are wired to this handler.
    ''' </summary>
    Private Sub chkTxBuf0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTxBuf0.CheckedChanged, chkTxBuf1.CheckedChanged, chkTxBuf2.CheckedChanged, chkTxBuf3.CheckedChanged, chkAbort.CheckedChanged
        _is_modifyed = True
    End Sub

#End Region

End Class
