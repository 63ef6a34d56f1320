''' <summary>
''' A user control that edits one receive FIFO setting through an enable checkbox, a stage-count
''' list, an interrupt-enable checkbox, interrupt-mode radio buttons and a threshold list. Value
''' copies an StRxFIFO into the controls and builds one back from them, while the change handlers
''' set the modified flag that the Value setter clears last. RxBufferMax should be set before Value,
''' because it fills the stage list that Value indexes into. The threshold list holds four entries
''' when the first stage is selected and eight otherwise, and Value maps list positions to and from
''' EnumThreshold to match.
''' </summary>
Public Class UserRxFIFO
    Private _is_modifyed As Boolean
    Public Property IsModifyed() As Boolean
        Set(ByVal value As Boolean)
            _is_modifyed = value
        End Set
        Get
            Return _is_modifyed
        End Get
    End Property

    Private _index As Byte
    Public Property RxFIFOIndex() As Byte
        Set(ByVal value As Byte)
            _index = value
            ' Only the first set changes the caption, since the "#n" placeholder is gone
            ' afterwards.
            chkRxFIFO.Text = chkRxFIFO.Text.Replace("#n", Trim(Str(_index)))
        End Set
        Get
            Return _index
        End Get
    End Property

    Public WriteOnly Property RxBufferMax() As Byte
        Set(ByVal value As Byte)
            cmbStageNumber.Items.Clear()
            Dim depthName As String
            For Each depthName In [Enum].GetNames(GetType(EnumStageNumber))
                ' Every enum name must be DEPTH_ followed by a number, or CByte throws.
                Dim v As Byte = CByte(depthName.Replace("DEPTH_", ""))
                If v = 0 Then Continue For
                ' Exit For assumes the enum names are declared in ascending depth order.
                If v > value Then Exit For
                cmbStageNumber.Items.Add(v)
            Next
            cmbStageNumber.SelectedIndex = 0
        End Set
    End Property

    Public Property Value() As StRxFIFO
        Set(ByVal value As StRxFIFO)
            chkRxFIFO.Checked = value.Enable
            ' Assumes the stage list starts at depth 1 with consecutive values, so StageNumber 1
            ' is position 0.
            cmbStageNumber.SelectedIndex = CByte(value.StageNumber) - 1
            chkRxIE.Checked = value.RxIE
            If value.RxIntMode = EnumFIFOIntMode.THRESHOLD Then rbtThreshold.Checked = True
            If value.RxIntMode = EnumFIFOIntMode.EACH_MSG Then rbtEachMsg.Checked = True

            If cmbStageNumber.SelectedIndex = 0 Then
                ' The short list is 2/8, 4/8, 6/8, FULL, so Threshold 5 gives (5-1)/2 = 2, which
                ' is "6/8".
                cmbThreshold.SelectedIndex = CInt((CByte(value.Threshold) - 1) / 2)
            Else
                cmbThreshold.SelectedIndex = CByte(value.Threshold)
            End If
            ' Setting the controls above fires handlers that set the flag, so it is cleared only
            ' at the end.
            _is_modifyed = False
        End Set
        Get
            Dim fifo As StRxFIFO
            fifo.Enable = chkRxFIFO.Checked
            fifo.StageNumber = CType(CByte(cmbStageNumber.SelectedIndex + 1), EnumStageNumber)
            fifo.RxIE = chkRxIE.Checked
            If rbtThreshold.Checked Then fifo.RxIntMode = EnumFIFOIntMode.THRESHOLD
            If rbtEachMsg.Checked Then fifo.RxIntMode = EnumFIFOIntMode.EACH_MSG
            If cmbStageNumber.SelectedIndex = 0 Then
                ' The inverse of the setter's mapping, so position 2 gives 2*2+1 = 5.
                fifo.Threshold = CType(CByte(cmbThreshold.SelectedIndex * 2 + 1), EnumThreshold)
            Else
                fifo.Threshold = CType(CByte(cmbThreshold.SelectedIndex), EnumThreshold)
            End If
            Return fifo
        End Get
    End Property

    Public ReadOnly Property Stage() As Byte
        Get
            If Not chkRxFIFO.Checked Then Return 0
            ' Reads the shown depth itself rather than its position in the list.
            Return CByte(cmbStageNumber.Text)
        End Get
    End Property

    Private Sub chkRxIE_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRxIE.CheckedChanged
        _is_modifyed = True
    End Sub

    Private Sub rbtThreshold_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtThreshold.CheckedChanged
        ' The threshold choice only applies in threshold mode.
        cmbThreshold.Enabled = rbtThreshold.Checked
        _is_modifyed = True
    End Sub

    Private Sub chkRxFIFO_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRxFIFO.CheckedChanged
        pnlRxFIFO.Enabled = chkRxFIFO.Checked
        _is_modifyed = True
    End Sub

    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        cmbStageNumber.SelectedIndex = 0
        cmbThreshold.SelectedIndex = 0
    End Sub

    Private Sub cmbStageNumber_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbStageNumber.SelectedIndexChanged
        ' Keeps the current threshold text so it can be reselected if it also exists in the
        ' rebuilt list.
        Dim buf As String = cmbThreshold.Text
        With cmbThreshold
            If cmbStageNumber.SelectedIndex = 0 Then
                ' The list is rebuilt only when its size differs, which keeps the current choice
                ' when switching between non-first stages.
                If .Items.Count <> 4 Then
                    .Items.Clear()
                    For i As Integer = 2 To 7 Step 2
                        .Items.Add(i.ToString & "/8")
                    Next
                    .Items.Add("FULL")
                End If
            Else
                If .Items.Count <> 8 Then
                    .Items.Clear()
                    For i As Integer = 1 To 8 - 1 Step 1
                        .Items.Add(i.ToString & "/8")
                    Next
                    .Items.Add("FULL")
                End If
            End If
            .SelectedIndex = 0
            If .Items.Contains(buf) Then .SelectedIndex = .Items.IndexOf(buf)
        End With
        _is_modifyed = True
    End Sub

    Private Sub cmbThreshold_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbThreshold.SelectedIndexChanged
        _is_modifyed = True
    End Sub

End Class
