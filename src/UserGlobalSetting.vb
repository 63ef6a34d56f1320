''' <summary>
''' A settings panel that shows one StGlobal record in its controls and tracks whether the user has
''' edited it. Callers should set ChNum and TimeStampClockName before Value, because each rebuilds
''' the time stamp clock list and resets its selection to the first entry. The ChNum, ChUse and
''' Value setters clear IsModifyed after loading, and control change handlers set it again.
''' ChUseChanged, CANClockChanged and IntervalPrChanged are raised so a host can react when channel
''' use, clock text or interval settings change.
''' </summary>
Public Class UserGlobalSetting

    ''' <summary>
    ''' Dirty flag: control handlers set it True, and the programmatic setters clear it after
    ''' loading so that handlers fired during the load do not count as edits.
    ''' </summary>
    Private _is_modifyed As Boolean = False
    ''' <summary>
    ''' Number of channels: checkboxes CAN0 to CAN5 and the time stamp list follow it, and any value
    ''' above 6 behaves like 6.
    ''' </summary>
    Private _ch_num As Byte
    ''' <summary>
    ''' Becomes the first entry of the time stamp clock list, ahead of the per-channel entries.
    ''' </summary>
    Private _time_stamp_clock_name As String = ""

    Public Property IsModifyed() As Boolean
        Get
            Return _is_modifyed
        End Get
        Set(ByVal Value As Boolean)
            _is_modifyed = Value
        End Set
    End Property

    Public Property ChNum() As Byte
        Get
            Return _ch_num
        End Get
        Set(ByVal value As Byte)
            _ch_num = value

            ' Checkbox n is shown only when the count exceeds n, so ChNum 3 shows CAN0, CAN1 and
            ' CAN2.
            chkCAN0.Visible = _ch_num > 0
            chkCAN1.Visible = _ch_num > 1
            chkCAN2.Visible = _ch_num > 2
            chkCAN3.Visible = _ch_num > 3
            chkCAN4.Visible = _ch_num > 4
            chkCAN5.Visible = _ch_num > 5

            Call SetTimeStampItems()
            ' Clears the flag that the combo box handler set while its items were rebuilt.
            _is_modifyed = False
        End Set
    End Property

    Public WriteOnly Property HasTxQueue() As Boolean
        Set(ByVal Value As Boolean)
            ' Resetting the text first means repeated sets append the note at most once.
            rbtBufIdxFirst.Text = "Transmit buffer number priority"
            If Value = True Then rbtBufIdxFirst.Text = rbtBufIdxFirst.Text + " (Tx queue CANNOT be used.)"
        End Set
    End Property

    Public WriteOnly Property PClockName() As String
        Set(ByVal Value As String)
            rbtPClock.Text = Value
        End Set
    End Property

    Public WriteOnly Property MainClockName() As String
        Set(ByVal Value As String)
            rbtMainClock.Text = Value
        End Set
    End Property

    Public WriteOnly Property IntervalClockName() As String
        Set(ByVal Value As String)
            lblInterval.Text = Value + " / "
            ' Keeps the numeric box 8 pixels past the label's right edge after the label text
            ' changes.
            nudInterval.Left = lblInterval.Left + lblInterval.Width + 8
        End Set
    End Property

    Public WriteOnly Property TimeStampClockName() As String
        Set(ByVal Value As String)
            _time_stamp_clock_name = Value
            Call SetTimeStampItems()
        End Set
    End Property

    Public Property ChUse() As ArrayList
        Get
            Dim value As ArrayList

            value = New ArrayList
            ' The list holds one Boolean per channel up to _ch_num, so ChNum 2 gives two entries,
            ' for CAN0 and CAN1.
            If _ch_num > 0 Then value.Add(chkCAN0.Checked)
            If _ch_num > 1 Then value.Add(chkCAN1.Checked)
            If _ch_num > 2 Then value.Add(chkCAN2.Checked)
            If _ch_num > 3 Then value.Add(chkCAN3.Checked)
            If _ch_num > 4 Then value.Add(chkCAN4.Checked)
            If _ch_num > 5 Then value.Add(chkCAN5.Checked)

            Return value
        End Get
        Set(ByVal value As ArrayList)
            ' A shorter list leaves the remaining checkboxes unchanged, and elements past the
            ' sixth are ignored.
            If value.Count > 0 Then chkCAN0.Checked = value(0)
            If value.Count > 1 Then chkCAN1.Checked = value(1)
            If value.Count > 2 Then chkCAN2.Checked = value(2)
            If value.Count > 3 Then chkCAN3.Checked = value(3)
            If value.Count > 4 Then chkCAN4.Checked = value(4)
            If value.Count > 5 Then chkCAN5.Checked = value(5)

            _is_modifyed = False
        End Set
    End Property

    Public Property Value() As StGlobal
        Get
            Dim setting As New StGlobal

            ' If neither radio button is checked, TxPriority keeps the default of a new StGlobal.
            If rbtIDFirst.Checked = True Then setting.TxPriority = EnumTxPriority.ID_FIRST
            If rbtBufIdxFirst.Checked = True Then setting.TxPriority = EnumTxPriority.BUF_IDX_FIRST

            setting.DLCCheck = chkDLCCheck.Checked
            setting.DLCReplace = chkDLCReplace.Checked

            setting.Mirror = chkMirror.Checked

            If rbtMainClock.Checked = True Then setting.CANClock = EnumCANClock.MAIN_CLOCK
            If rbtPClock.Checked = True Then setting.CANClock = EnumCANClock.PCLOCK_2

            setting.MainClock = txtMainClock.Text
            setting.PClock = txtPClock.Text

            setting.IntervalEnable = chkInterval.Checked
            setting.IntervalPr = nudInterval.Value

            ' Stores indexes rather than text: index 0 is the time stamp clock name, and index 1+n
            ' is the entry for CANn.
            setting.TSClock = cmbTSClock.SelectedIndex
            setting.TSPr = cmbTSPr.SelectedIndex

            setting.DLCIE = chkDLCIE.Checked
            setting.MsgLostIE = chkMsgLostIE.Checked

            Return setting
        End Get
        Set(ByVal value As StGlobal)
            ' A value matching neither enum member leaves both radio buttons as they were.
            If value.TxPriority = EnumTxPriority.ID_FIRST Then rbtIDFirst.Checked = True
            If value.TxPriority = EnumTxPriority.BUF_IDX_FIRST Then rbtBufIdxFirst.Checked = True

            chkDLCCheck.Checked = value.DLCCheck
            chkDLCReplace.Checked = value.DLCReplace

            chkMirror.Checked = value.Mirror

            If value.CANClock = EnumCANClock.MAIN_CLOCK Then rbtMainClock.Checked = True
            If value.CANClock = EnumCANClock.PCLOCK_2 Then rbtPClock.Checked = True

            txtMainClock.Text = value.MainClock
            txtPClock.Text = value.PClock

            chkInterval.Checked = value.IntervalEnable
            ' NumericUpDown throws ArgumentOutOfRangeException when the value lies outside its
            ' Minimum and Maximum.
            nudInterval.Value = value.IntervalPr

            ' An index past the item count throws ArgumentOutOfRangeException, so the list must
            ' already hold enough entries.
            cmbTSClock.SelectedIndex = value.TSClock
            cmbTSPr.SelectedIndex = value.TSPr

            chkDLCIE.Checked = value.DLCIE
            chkMsgLostIE.Checked = value.MsgLostIE

            _is_modifyed = False
        End Set
    End Property

    Public Property MainClock() As String
        Get
            Return txtMainClock.Text
        End Get
        Set(ByVal Value As String)
            txtMainClock.Text = Value
        End Set
    End Property

    Public Property PClock() As String
        Get
            Return txtPClock.Text
        End Get
        Set(ByVal Value As String)
            txtPClock.Text = Value
        End Set
    End Property

    Public ReadOnly Property CANClock() As String
        Get
            ' Returns the text of whichever clock source is selected, or an empty string if
            ' neither is selected.
            CANClock = ""
            If rbtMainClock.Checked = True Then CANClock = txtMainClock.Text
            If rbtPClock.Checked = True Then CANClock = txtPClock.Text
        End Get
    End Property

    Public ReadOnly Property IntervalPr() As UInt16
        Get
            ' Reports 0 whenever the interval is disabled, so an unchecked box with 10 in
            ' nudInterval gives 0.
            IntervalPr = 0
            If chkInterval.Checked = True Then IntervalPr = nudInterval.Value
        End Get
    End Property

    Public Event ChUseChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event CANClockChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event IntervalPrChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    Private Sub chkInterval_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkInterval.CheckedChanged
        pnlInterval.Enabled = chkInterval.Checked
        RaiseEvent IntervalPrChanged(sender, e)
        _is_modifyed = True
    End Sub

    ''' <summary>
    ''' Listeners hear about a new value only when the user leaves the box, while ValueChanged only
    ''' marks the panel dirty.
    ''' </summary>
    Private Sub nudInterval_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudInterval.Validated
        RaiseEvent IntervalPrChanged(sender, e)
    End Sub

    Private Sub rbtMainClock_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtMainClock.CheckedChanged
        ' Both panels are recomputed from both buttons, so this single handler updates them
        ' whichever source ends up selected.
        pnlMainClock.Enabled = rbtMainClock.Checked
        pnlPClock.Enabled = rbtPClock.Checked
        RaiseEvent CANClockChanged(sender, e)
        _is_modifyed = True
    End Sub

    Private Sub chkDLCCheck_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDLCCheck.CheckedChanged
        ' The replace option can be used only while the DLC check is on.
        chkDLCReplace.Enabled = chkDLCCheck.Checked
        _is_modifyed = True
    End Sub

    Public Sub New()
        InitializeComponent()

        ' Gives both combo boxes a defined starting selection, so Value does not read -1 before
        ' any selection is made.
        cmbTSClock.SelectedIndex = 0
        cmbTSPr.SelectedIndex = 0
    End Sub

    Private Sub SetTimeStampItems()
        Dim i As Integer

        ' With zero channels the existing items stay untouched.
        If _ch_num > 0 Then
            With cmbTSClock.Items
                .Clear()
                .Add(_time_stamp_clock_name)
                ' With ChNum 2 the list becomes the clock name, "CAN0 bit time clock" and "CAN1
                ' bit time clock".
                For i = 0 To _ch_num - 1
                    cmbTSClock.Items.Add(String.Format("CAN{0} bit time clock", i))
                Next i
            End With
            cmbTSClock.SelectedIndex = 0
        End If
    End Sub

    Private Sub txtMainClock_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPClock.KeyPress, txtMainClock.KeyPress
        ' Accepts only digits, a single decimal point and backspace in the two clock text boxes.
        If ("0"c <= e.KeyChar And e.KeyChar <= "9"c) Then
            '半角数字の場合
            If "0"c = e.KeyChar Then
                ' Rejects a second zero only when the whole text is exactly "0", so "00" is
                ' blocked but "10" or "100" can be typed.
                If CType(sender, TextBox).Text = "0" Then
                    e.Handled = True
                End If
            End If
        ElseIf "."c = e.KeyChar Then
            ' A second decimal point is refused.
            If CType(sender, TextBox).Text.Contains(".") Then
                e.Handled = True
            End If
        ElseIf vbBack = e.KeyChar Then
            '特殊キーとしてBackSpaceを選択しているが他にもキーがあればそれも...
            '何もしない
        Else
            '入力キャンセル
            e.Handled = True
        End If
    End Sub

    Private Sub txtClock_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPClock.Validated, txtMainClock.Validated
        With CType(sender, TextBox)
            ' Normalizes the clock text: "." becomes "0", ".5" becomes "0.5" and "12." becomes
            ' "12", and any text that is still empty or zero, such as "0" or "0.0", becomes "8".
            If .Text = "." Then .Text = "0"
            If .Text.StartsWith(".") Then .Text = "0" + .Text
            If .Text.EndsWith(".") Then .Text = .Text.Substring(0, .Text.Length - 1)
            If .Text = "" OrElse CType(.Text, Double) = 0 Then .Text = "8"
        End With
        ' Raised only after the text is normalized, so listeners read a parseable, nonzero clock
        ' value.
        RaiseEvent CANClockChanged(sender, e)
    End Sub

    Private Sub chkCANn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCAN5.CheckedChanged, chkCAN4.CheckedChanged, chkCAN3.CheckedChanged, chkCAN2.CheckedChanged, chkCAN1.CheckedChanged, chkCAN0.CheckedChanged
        ' Forwards the checkbox that changed as sender.
        RaiseEvent ChUseChanged(sender, e)
        _is_modifyed = True
    End Sub

    Private Sub rbtControl_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtIDFirst.CheckedChanged
        ' Only rbtIDFirst is handled here to mark a priority change.
        _is_modifyed = True
    End Sub

    Private Sub chkBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMirror.CheckedChanged, chkMsgLostIE.CheckedChanged, chkDLCReplace.CheckedChanged, chkDLCIE.CheckedChanged
        _is_modifyed = True
    End Sub

    Private Sub txtBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMainClock.TextChanged, txtPClock.TextChanged
        _is_modifyed = True
    End Sub

    Private Sub nudControl_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudInterval.ValueChanged
        _is_modifyed = True
    End Sub

    Private Sub cmbBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTSPr.SelectedIndexChanged, cmbTSClock.SelectedIndexChanged
        ' Also fires when SetTimeStampItems rebuilds the list, which is why ChNum clears the flag
        ' afterwards.
        _is_modifyed = True
    End Sub

End Class
