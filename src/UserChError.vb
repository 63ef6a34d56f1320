''' <summary>
''' A user control that edits one channel's error settings. The Value getter builds a StChError from
''' eight interrupt-enable checkboxes and two radio-button groups, and the setter writes a StChError
''' back onto the same controls. Any checkbox or radio-button change sets the modified flag. The
''' setter clears that flag as its last step. ChIndex puts the channel number into the group box
''' caption.
''' </summary>
Public Class UserChError

    Private _is_modifyed As Boolean
    Private _ch_idx As Byte

    Public Property IsModifyed() As Boolean
        Get
            Return _is_modifyed
        End Get
        Set(ByVal Value As Boolean)
            _is_modifyed = Value
        End Set
    End Property

    Public WriteOnly Property ChIndex() As Byte
        Set(ByVal Value As Byte)
            _ch_idx = Value
            ' Replaces the "#i" placeholder in the caption. Once the placeholder has been
            ' replaced, it no longer appears, so a later assignment leaves the text unchanged.
            Me.gbxErrorInterrupt.Text = Me.gbxErrorInterrupt.Text.Replace("#i", Value.ToString)
        End Set
    End Property

    Public Property Value() As StChError
        Get
            Dim ch_error As New StChError
            ch_error.ArbitrationLostIE = Me.chkArbitrationLostIE.Checked
            ch_error.DominantLockIE = Me.chkDominantLockIE.Checked
            ch_error.OverloadFrameIE = Me.chkOverloadFrameIE.Checked
            ch_error.BoffRecoveryIE = Me.chkBoffRecoveryIE.Checked
            ch_error.BoffStartIE = Me.chkBoffStartIE.Checked
            ch_error.PassiveIE = Me.chkPassiveIE.Checked
            ch_error.WarningIE = Me.chkWarningIE.Checked
            ch_error.PErrorIE = Me.chkPErrorIE.Checked

            ' These checks run in order, so if several buttons read as checked, the last matching
            ' one wins. If none is checked, BOffRecovery keeps whatever value a new StChError
            ' starts with.
            If Me.rbtManualEntry.Checked = True Then ch_error.BOffRecovery = EnumBoffRecovery.MANUAL_ENTRY
            If Me.rbtEndEntry.Checked = True Then ch_error.BOffRecovery = EnumBoffRecovery.END_ENTRY
            If Me.rbtStartEntry.Checked = True Then ch_error.BOffRecovery = EnumBoffRecovery.START_ENTRY
            If Me.rbtISO11898.Checked = True Then ch_error.BOffRecovery = EnumBoffRecovery.ISO11898

            ' Only two display modes are mapped. If neither button is checked, ErrDisp keeps the
            ' default of a new StChError.
            If Me.rbtAllErrDisp.Checked = True Then ch_error.ErrDisp = EnumErrDisp.ALL_ERR
            If Me.rbtFirstErrDisp.Checked = True Then ch_error.ErrDisp = EnumErrDisp.FIRST_ERR_ONLY
            Return ch_error
        End Get
        Set(ByVal Value As StChError)
            Me.chkArbitrationLostIE.Checked = Value.ArbitrationLostIE
            Me.chkDominantLockIE.Checked = Value.DominantLockIE
            Me.chkOverloadFrameIE.Checked = Value.OverloadFrameIE
            Me.chkBoffRecoveryIE.Checked = Value.BoffRecoveryIE
            Me.chkBoffStartIE.Checked = Value.BoffStartIE
            Me.chkPassiveIE.Checked = Value.PassiveIE
            Me.chkWarningIE.Checked = Value.WarningIE
            Me.chkPErrorIE.Checked = Value.PErrorIE

            ' A BOffRecovery value outside these four cases leaves the recovery radio buttons
            ' exactly as they were.
            If Value.BOffRecovery = EnumBoffRecovery.MANUAL_ENTRY Then
                Me.rbtManualEntry.Checked = True
            ElseIf Value.BOffRecovery = EnumBoffRecovery.END_ENTRY Then
                Me.rbtEndEntry.Checked = True
            ElseIf Value.BOffRecovery = EnumBoffRecovery.START_ENTRY Then
                Me.rbtStartEntry.Checked = True
            ElseIf Value.BOffRecovery = EnumBoffRecovery.ISO11898 Then
                Me.rbtISO11898.Checked = True
            End If

            If Value.ErrDisp = EnumErrDisp.ALL_ERR Then
                Me.rbtAllErrDisp.Checked = True
            ElseIf Value.ErrDisp = EnumErrDisp.FIRST_ERR_ONLY Then
                Me.rbtFirstErrDisp.Checked = True
            End If
            ' This must come last. Checking the controls above raises the CheckedChanged handlers,
            ' which set the flag to True. Clearing it afterwards makes a freshly loaded value read
            ' as unmodified.
            Me._is_modifyed = False
        End Set
    End Property

    ''' <summary>
    ''' One shared handler for all eight interrupt-enable checkboxes. Any toggle, on or off, marks
    ''' the settings as modified.
    ''' </summary>
    Private Sub chkBox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkArbitrationLostIE.CheckedChanged, chkBoffRecoveryIE.CheckedChanged, chkBoffStartIE.CheckedChanged, chkDominantLockIE.CheckedChanged, chkOverloadFrameIE.CheckedChanged, chkPassiveIE.CheckedChanged, chkPErrorIE.CheckedChanged, chkWarningIE.CheckedChanged
        _is_modifyed = True
    End Sub

    ''' <summary>
    ''' A radio button raises CheckedChanged both when it becomes checked and when it becomes
    ''' unchecked. Either event marks the settings as modified.
    ''' </summary>
    Private Sub rbtControl_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtManualEntry.CheckedChanged, rbtEndEntry.CheckedChanged, rbtFirstErrDisp.CheckedChanged, rbtStartEntry.CheckedChanged, rbtISO11898.CheckedChanged
        _is_modifyed = True
    End Sub
End Class
