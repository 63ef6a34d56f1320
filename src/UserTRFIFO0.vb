''' <summary>
''' A Windows Forms user control that shows one FIFO's settings and converts them to and from an
''' StTRFIFO value. Every user edit sets _is_modifyed, and the property setters (Value, TxBufIndex,
''' IntervalPr) save and restore that flag, so loading settings from code does not count as an edit.
''' Change_OptionEnabled enables receive-only or transmit-only options from the enable box and the
''' mode list. The stage list rebuilds the threshold list, which the Value property relies on.
''' Changes to the transmit buffer combo update _txbuf_used_by_fifo and raise TxBufIndexChanged.
''' </summary>
Public Class UserTRFIFO0
    '変更有無
    Private _is_modifyed As Boolean
    Public Property IsModifyed() As Boolean
        Get
            Return _is_modifyed
        End Get
        Set(ByVal value As Boolean)
            _is_modifyed = value
        End Set
    End Property

    'チャネル番号
    Private _ch_idx As Byte
    Public WriteOnly Property ChIndex() As Byte
        Set(ByVal value As Byte)
            _ch_idx = value
            ' Replaces "#i" in the first interval-clock item with the channel number. Once it is
            ' replaced, later assignments find no "#i" and the text stays the same.
            Dim mystr As String = cmbIntervalTimer0.Items(0).ToString.Replace("#i", _ch_idx.ToString)
            Dim cb As ComboBox = cmbIntervalTimer0
            cb.Items.Insert(0, mystr)
            cb.Items.RemoveAt(1)
            cb.SelectedIndex = 0
            cb = Nothing
        End Set
    End Property

    'プリスケーラの値で書き換える
    Private _interval_pr As UInt16
    Public WriteOnly Property IntervalPr() As UInt16
        Set(ByVal value As UInt16)
            _interval_pr = value
            Dim myIdx As Integer
            Dim modifyed As Boolean = _is_modifyed
            Dim cb As ComboBox = cmbIntervalTimer0
            'cmbIntervalTimer0_SelectedIndexChanged を発生させない
            myIdx = cb.SelectedIndex
            ' Items 1 and 2 are the two prescaler-based entries, so the list must already hold at
            ' least three items. For example, value 4 rebuilds them as "(fCLK / 2) / 4" and "(fCLK
            ' / 2) / 4 / 10".
            cb.Items.RemoveAt(1)
            cb.Items.RemoveAt(1)
            cb.Items.Add("(fCLK / 2) / " & value.ToString)
            cb.Items.Add("(fCLK / 2) / " & value.ToString & " / 10")
            cb.SelectedIndex = myIdx
            cb = Nothing

            Change_OptionEnabled()
            ' Change_OptionEnabled marks the control modified, so the flag is put back after it.
            _is_modifyed = modifyed
        End Set
    End Property

    '設定値
    Public Property Value() As StTRFIFO
        Get
            ' Fills the property's implicit return variable, so fields not set below keep their
            ' defaults. If neither radio button is checked, TxRxIntMode is left unset.
            With Value
                .Enable = chkTRFIFO0.Checked
                .TRFIFOMode = CType(cmbTRFIFO0Mode.SelectedIndex, EnumTRFIFOMode)
                ' Stores the stage as the list index plus one, so index 0 gives StageNumber 1.
                .StageNumber = CType(cmbStageNumber0.SelectedIndex + 1, EnumStageNumber)
                .TxBuf = CByte(cmbTxBuf0.SelectedIndex)
                .TxIE = chkTxIE0.Checked
                .RxIE = chkRxIE0.Checked
                If rbtThreshold0.Checked Then
                    .TxRxIntMode = EnumFIFOIntMode.THRESHOLD
                End If
                If rbtEachMsg0.Checked Then
                    .TxRxIntMode = EnumFIFOIntMode.EACH_MSG
                End If
                If cmbStageNumber0.SelectedIndex = 0 Then
                    ' The 4-item list (2/8, 4/8, 6/8, FULL) maps to odd enum values. For example,
                    ' index 1 ("4/8") gives 1*2+1 = 3 and FULL gives 7. The 8-item list maps each
                    ' index to itself.
                    .Threshold = CType(cmbThreshold0.SelectedIndex * 2 + 1, EnumThreshold)
                Else
                    .Threshold = CType(cmbThreshold0.SelectedIndex, EnumThreshold)
                End If
                .IntervalEnable = chkInterval0.Checked
                .IntervalClock = CType(cmbIntervalTimer0.SelectedIndex, EnumIntervalClock)
                .IntervalNum = Convert.ToByte(nudIntervalTimer0.Value)
            End With
        End Get
        Set(ByVal value As StTRFIFO)
            '変更通知を待避
            Dim myChanged As Boolean = _is_modifyed

            chkTRFIFO0.Checked = value.Enable
            cmbTRFIFO0Mode.SelectedIndex = CByte(value.TRFIFOMode)
            ' A stage value below 1 falls back to the first stage entry instead of a negative
            ' index.
            If CByte(value.StageNumber) >= 1 Then
                cmbStageNumber0.SelectedIndex = CByte(value.StageNumber) - 1
            Else
                cmbStageNumber0.SelectedIndex = 0
            End If
            cmbTxBuf0.SelectedIndex = value.TxBuf
            chkTxIE0.Checked = value.TxIE
            chkRxIE0.Checked = value.RxIE
            If value.TxRxIntMode = EnumFIFOIntMode.THRESHOLD Then
                rbtThreshold0.Checked = True
            End If
            If value.TxRxIntMode = EnumFIFOIntMode.EACH_MSG Then
                rbtEachMsg0.Checked = True
            End If
            ' The stage is set before the threshold because changing the stage rebuilds the
            ' threshold list. The index must match the list now showing: for the 4-item list,
            ' threshold 3 gives (3-1)/2 = 1.
            If cmbStageNumber0.SelectedIndex = 0 Then
                cmbThreshold0.SelectedIndex = ((CByte(value.Threshold) - 1) / 2)
            Else
                cmbThreshold0.SelectedIndex = CByte(value.Threshold)
            End If
            chkInterval0.Checked = value.IntervalEnable
            cmbIntervalTimer0.SelectedIndex = CByte(value.IntervalClock)

            ' NumericUpDown throws when Value is outside Minimum..Maximum, so out-of-range counts
            ' are replaced by Minimum.
            If nudIntervalTimer0.Minimum <= value.IntervalNum _
                   And value.IntervalNum <= nudIntervalTimer0.Maximum Then
                nudIntervalTimer0.Value = value.IntervalNum
            Else
                nudIntervalTimer0.Value = nudIntervalTimer0.Minimum
            End If
            _is_modifyed = myChanged
        End Set
    End Property

    'txtbufで使われているバッファ番号
    Private _txbuf_used_by_fifo As SByte
    Public Property TxBufIndex() As SByte
        Get
            Return _txbuf_used_by_fifo
        End Get
        Set(ByVal value As SByte)
            '変更通知を待避
            Dim myChanged As Boolean = _is_modifyed

            With cmbTxBuf0
                ' Only buffer numbers 0 to 3 are accepted. Any other number selects entry 0 but
                ' records -1, meaning no buffer. Setting SelectedIndex can fire the selection
                ' handler, and the assignment after it decides the final stored value.
                If 0 <= value And value <= 3 Then
                    .SelectedIndex = value
                    _txbuf_used_by_fifo = value
                Else
                    .SelectedIndex = 0
                    _txbuf_used_by_fifo = -1
                End If
            End With

            _is_modifyed = myChanged
        End Set
    End Property
    '段数
    Public ReadOnly Property Stage() As Byte
        Get
            If chkTRFIFO0.Checked Then
                ' Converts the visible stage text, so every stage list entry must be numeric. A
                ' disabled FIFO reports 0 stages.
                Return CByte(cmbStageNumber0.Text)
            End If
            Return 0
        End Get
    End Property

#Region "イベント"
    'common fifo用TxBufの変更を通知
    Public Event TxBufIndexChanged As TxBufIndexChangedEventHandler
    Public Delegate Sub TxBufIndexChangedEventHandler( _
                        ByVal sender As Object, ByVal e As System.EventArgs)
#End Region

#Region "サブルーチン"
    '各種有効無効
    Private Sub Change_OptionEnabled()
        ' Mode index 0 enables the receive options and index 1 enables the transmit options. Both
        ' apply only while the FIFO box is checked.
        Dim myRx0 As Boolean = chkTRFIFO0.Checked And cmbTRFIFO0Mode.SelectedIndex = 0
        Dim myTx0 As Boolean = chkTRFIFO0.Checked And cmbTRFIFO0Mode.SelectedIndex = 1

        pnlTx0.Enabled = myTx0
        chkRxIE0.Enabled = myRx0
        chkTxIE0.Enabled = myTx0
        cmbThreshold0.Enabled = myRx0

        ' The interval option needs a nonzero prescaler from IntervalPr as well as transmit mode.
        chkInterval0.Enabled = _interval_pr > 0 And myTx0
        pnlInterval0.Enabled = chkInterval0.Enabled And chkInterval0.Checked

        _is_modifyed = True
    End Sub

    'common fifo 0 使用有無
    Private Sub chkTRFIFO0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTRFIFO0.CheckedChanged
        ' Disabling the whole panel comes first, and then the per-mode controls are re-evaluated.
        pnlTRFIFO0.Enabled = chkTRFIFO0.Checked
        Change_OptionEnabled()
    End Sub

    'インターバルタイマ使用有無
    Private Sub chkInterval0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkInterval0.CheckedChanged
        pnlInterval0.Enabled = chkInterval0.Enabled And chkInterval0.Checked
        _is_modifyed = True
    End Sub
    '受信の有効無効
    Private Sub chkRxTxIE0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRxIE0.CheckedChanged, chkTxIE0.CheckedChanged
        _is_modifyed = True
    End Sub

    '送受信制御
    Private Sub cmbTRFIFO0Mode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTRFIFO0Mode.SelectedIndexChanged
        Change_OptionEnabled()
    End Sub

    ' しきい値 on/off
    Private Sub rbtThreshold0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtThreshold0.CheckedChanged
        ' Also sets cmbThreshold0.Enabled, which Change_OptionEnabled sets too, so whichever of
        ' them runs last decides the state.
        cmbThreshold0.Enabled = rbtThreshold0.Checked
        _is_modifyed = True
    End Sub

    Private Sub cmbTxBuf0_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbTxBuf0.EnabledChanged
        With cmbTxBuf0
            If .Enabled Then
                ' Enabled is checked so that a disabled combo reports -1 rather than its stale
                ' selection. Listeners of TxBufIndexChanged then read TxBufIndex.
                _txbuf_used_by_fifo = CSByte(.SelectedIndex)
            Else
                _txbuf_used_by_fifo = -1
            End If
        End With

        RaiseEvent TxBufIndexChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Same bookkeeping as the Enabled handler, but a selection change also counts as a user edit.
    ''' </summary>
    Private Sub cmbTxBuf0_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbTxBuf0.SelectedIndexChanged
        With cmbTxBuf0
            If .Enabled Then
                _txbuf_used_by_fifo = CSByte(.SelectedIndex)
            Else
                _txbuf_used_by_fifo = -1
            End If
        End With

        _is_modifyed = True
        RaiseEvent TxBufIndexChanged(sender, e)
    End Sub
#End Region

#Region "デフォルト"
    Public Sub New()

        ' この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()
        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        cmbTRFIFO0Mode.SelectedIndex = 0
        cmbTxBuf0.SelectedIndex = 0
        cmbThreshold0.SelectedIndex = 0
        cmbIntervalTimer0.SelectedIndex = 0
        cmbStageNumber0.SelectedIndex = 0
        cmbIntervalTimer0.SelectedIndex = 0
    End Sub

    'ステージ項目変更
    Private Sub cmbStageNumber0_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbStageNumber0.SelectedIndexChanged
        ' The current threshold text is kept so that the same fraction can be reselected after the
        ' list is rebuilt.
        Dim myThreshold As String = cmbThreshold0.Text

        If cmbStageNumber0.SelectedIndex = 0 Then
            If cmbThreshold0.Items.Count = 4 Then
                'nop
            Else
                'cmbThreshold0.Items.Removeだと値が変になるぅ
                cmbThreshold0.Items.Clear()
                Dim i As Integer
                ' Steps 2, 4, 6 give "2/8", "4/8" and "6/8". With "FULL" that makes the 4 items
                ' the Count check above expects.
                For i = 2 To (4 - 1) * 2 Step 2
                    cmbThreshold0.Items.Add(i.ToString & "/8")
                Next i
                cmbThreshold0.Items.Add("FULL")
            End If
        Else
            If cmbThreshold0.Items.Count = 8 Then
                'nop
            Else
                'cmbThreshold0.Items.Removeだと値が変になるぅ
                cmbThreshold0.Items.Clear()
                ' Gives "1/8" to "7/8" plus "FULL", which makes the 8 items checked above.
                For i As Integer = 1 To (8 - 1)
                    cmbThreshold0.Items.Add(i.ToString & "/8")
                Next i
                cmbThreshold0.Items.Add("FULL")
            End If
        End If

        '他の値を設定しないとSelectedIndexChanged発生しない
        cmbThreshold0.SelectedIndex = 0
        ' A fraction present in both lists keeps its place: "4/8" moves from index 1 to index 3.
        ' "1/8" is not in the 4-item list, so the selection stays at index 0.
        If cmbThreshold0.Items.Contains(myThreshold) Then
            cmbThreshold0.SelectedIndex = cmbThreshold0.Items.IndexOf(myThreshold)
        End If

        _is_modifyed = True
    End Sub

    '段数設定値
    Private Sub cmbThreshold0_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbThreshold0.SelectedIndexChanged
        ' The selection, interval clock and interval count handlers below only record that the
        ' user changed something.
        _is_modifyed = True
    End Sub

    'インターバルタイマ単位値変更
    Private Sub cmbIntervalTimer0_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbIntervalTimer0.SelectedIndexChanged
        _is_modifyed = True
    End Sub

    'インターバルタイマ回数変更
    Private Sub nudIntervalTimer0_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudIntervalTimer0.ValueChanged
        _is_modifyed = True
    End Sub
#End Region

End Class
