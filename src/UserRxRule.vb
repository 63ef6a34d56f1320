Public Class UserRxRule
    ''' <summary>
    ''' Maximum total rule count across every instance, since the field is Shared;
    ''' ChangeButtonEnable subtracts the running total from it to decide whether Add stays enabled.
    ''' </summary>
    Private Shared _sum_rule_max As Integer
    ''' <summary>
    ''' Running total of rows across all instances. The Value setter, btnAdd_Click, btnDelete_Click
    ''' and ClearRuleNum keep it in step with each grid's row count, so any path that adds or
    ''' removes rows must adjust it too.
    ''' </summary>
    Private Shared _sum_rule_num As Integer
    ''' <summary>
    ''' Per-grid row limit, but Shared, so one value applies to every instance.
    ''' </summary>
    Private Shared _rule_limit As Integer
    ''' <summary>
    ''' Set on any add, delete or cell value change, and cleared only at the end of the Value
    ''' setter.
    ''' </summary>
    Private _is_modifyed As Boolean
    Private _ch_idx As Byte
    ''' <summary>
    ''' Highest index accepted in column 9. CellValidated clamps larger entries down to it.
    ''' </summary>
    Private _rxbuf_max_idx As Integer
    ''' <summary>
    ''' Number of hex digits for the column 10 value. It limits typing in clmFIFO and sets the zero
    ''' padding of new rows.
    ''' </summary>
    Private _fifo_len As Integer
    Public Property IsModifyed() As Boolean
        Set(ByVal value As Boolean)
            Me._is_modifyed = value
        End Set
        Get
            Return Me._is_modifyed
        End Get
    End Property
    Public WriteOnly Property ChIndex() As Byte
        Set(ByVal value As Byte)
            _ch_idx = value
        End Set
    End Property
    Public WriteOnly Property ChNum() As Byte
        Set(ByVal value As Byte)
            ' The resource is converted with CInt and scaled by the channel count. The last valid
            ' index is one below that product.
            _rxbuf_max_idx = CInt(My.Resources.RX_BUF_PER_CH) * value - 1
            ' The division is floating point, so CInt rounds instead of truncating. For example,
            ' value 4 gives 23/4 = 5.75, which becomes 6. Value 1 gives 3.5, which rounds to the
            ' even value 4.
            _fifo_len = CInt((8 + 3 * value + 3) / 4)
            clmFIFO.MaxInputLength = _fifo_len
        End Set
    End Property
    Public Shared Property RuleMax() As Integer
        Get
            Return _sum_rule_max
        End Get
        Set(ByVal value As Integer)
            _sum_rule_max = value
        End Set
    End Property
    Public Shared Property RuleLimit() As Integer
        Get
            Return _rule_limit
        End Get
        Set(ByVal value As Integer)
            _rule_limit = value
        End Set
    End Property
    ''' <summary>
    ''' Converts between the grid and a ClassChRxRule, one StRxRule per row in grid order.
    ''' </summary>
    Public Property Value() As ClassChRxRule
        Get
            Dim tmp As New ClassChRxRule
            For Each row As DataGridViewRow In dgvRxRule.Rows
                Dim rowValue As ClassChRxRule.StRxRule

                ' The combo column stores display text. The enum value is taken as the text's
                ' position in the cell's Items, so the Items order must match EnumIDE, EnumRTR and
                ' the DLC check codes.
                rowValue.IDE = CType(CType(row.Cells(1), DataGridViewComboBoxCell).Items.IndexOf(row.Cells(1).Value), EnumIDE)
                rowValue.RTR = CType(CType(row.Cells(2), DataGridViewComboBoxCell).Items.IndexOf(row.Cells(2).Value), EnumRTR)

                ' Prefixing "&H" lets the late-bound string-to-number conversion read the hex text
                ' shown in the cell.
                rowValue.ID = "&H" + row.Cells(3).Value
                rowValue.IDMask = "&H" + row.Cells(4).Value

                rowValue.DLCCheck = CByte(CType(row.Cells(5), DataGridViewComboBoxCell).Items.IndexOf(row.Cells(5).Value))
                rowValue.MirrorEnable = CBool(row.Cells(6).Value)
                ' The extra leading 0 keeps an empty cell converting to 0 instead of failing on a
                ' bare "&H".
                rowValue.RxLabel = "&H0" + row.Cells(7).Value
                rowValue.StoredArea = "&H0" + row.Cells(10).Value
                tmp.RuleList.Add(rowValue)
            Next
            Return tmp
        End Get
        Set(ByVal value As ClassChRxRule)
            For Each obj As Object In value.RuleList
                Dim rowValue As ClassChRxRule.StRxRule = CType(obj, ClassChRxRule.StRxRule)
                Dim row As New DataGridViewRow

                dgvRxRule.Rows.Add(row)
                With dgvRxRule
                    Dim fmt_id As String
                    ' Standard IDs show as 3 hex digits and others as 8, matching the widths
                    ' CellValidated produces.
                    If rowValue.IDE = EnumIDE.STANDARD Then
                        fmt_id = "{0:X3}"
                    Else
                        fmt_id = "{0:X8}"
                    End If
                    ' Column 0 holds the 1-based row number, taken from the count just after the
                    ' add.
                    .Rows(.Rows.Count - 1).Cells(0).Value = .Rows.Count.ToString()
                    .Rows(.Rows.Count - 1).Cells(1).Value = CType(.Columns(1), DataGridViewComboBoxColumn).Items(rowValue.IDE)
                    .Rows(.Rows.Count - 1).Cells(2).Value = CType(.Columns(2), DataGridViewComboBoxColumn).Items(rowValue.RTR)
                    .Rows(.Rows.Count - 1).Cells(3).Value = String.Format(fmt_id, rowValue.ID)
                    .Rows(.Rows.Count - 1).Cells(4).Value = String.Format(fmt_id, rowValue.IDMask)
                    .Rows(.Rows.Count - 1).Cells(5).Value = CType(.Columns(5), DataGridViewComboBoxColumn).Items(rowValue.DLCCheck)
                    .Rows(.Rows.Count - 1).Cells(6).Value = rowValue.MirrorEnable
                    .Rows(.Rows.Count - 1).Cells(7).Value = String.Format("{0:X3}", rowValue.RxLabel)
                    .Rows(.Rows.Count - 1).Cells(10).Value = rowValue.StoredArea.ToString("X4")
                End With

            Next
            ' Adds the grid's entire row count, which also includes any rows present before this
            ' call.
            _sum_rule_num += dgvRxRule.Rows.Count
            ' Each cell assignment above raises CellValueChanged, which sets the flag. Resetting
            ' it last makes a freshly loaded grid count as unmodified.
            _is_modifyed = False
        End Set
    End Property
    ''' <summary>
    ''' Zeroes the shared totals. It does not touch RuleLimit or any grid's rows.
    ''' </summary>
    Public Shared Sub ResetRuleNum()
        _sum_rule_max = 0
        _sum_rule_num = 0
    End Sub
    Public Sub ClearRuleNum()
        ' Subtracts before clearing, because the row count is 0 afterwards.
        _sum_rule_num -= dgvRxRule.Rows.Count
        dgvRxRule.Rows.Clear()
    End Sub
    ''' <summary>
    ''' Refreshes the count labels and the button states. For example, with RuleLimit 16 and 16
    ''' rows, numLimit is 0 and Add is disabled even if the shared total still has room.
    ''' </summary>
    Private Sub ChangeButtonEnable()
        Dim numLimit As Integer = _rule_limit - dgvRxRule.Rows.Count
        Dim numMax As Integer = _sum_rule_max - _sum_rule_num
        lblNum.Text = dgvRxRule.Rows.Count.ToString()
        lblRest.Text = "(Remaining " + numLimit.ToString() + ")"
        lblSum.Text = _sum_rule_num.ToString()
        lblSumRest.Text = "(Remaining " + numMax.ToString() + ")"

        ' Both the per-grid limit and the shared total must leave room for one more row.
        btnAdd.Enabled = (numLimit > 0) And (numMax > 0)
        btnDelete.Enabled = (dgvRxRule.Rows.Count > 0)
    End Sub
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        ' Under Mono a greyed Add keeps the focus, and the space key still clicks it.
        If Not btnAdd.Enabled Then Exit Sub
        ' New rows get default cell values. The IDs are 8 zero digits, which CellValidated
        ' reformats once the row is edited.
        Dim row As New DataGridViewRow
        With dgvRxRule
            .Rows.Add(row)
            .Rows(.Rows.Count - 1).Cells(0).Value = .Rows.Count.ToString()
            .Rows(.Rows.Count - 1).Cells(1).Value = "Any"
            .Rows(.Rows.Count - 1).Cells(2).Value = "Any"
            .Rows(.Rows.Count - 1).Cells(3).Value = "00000000"
            .Rows(.Rows.Count - 1).Cells(4).Value = "00000000"
            .Rows(.Rows.Count - 1).Cells(5).Value = "No"
            .Rows(.Rows.Count - 1).Cells(6).Value = 0
            .Rows(.Rows.Count - 1).Cells(7).Value = "000"
            .Rows(.Rows.Count - 1).Cells(8).Value = 0           'RB Enable
            .Rows(.Rows.Count - 1).Cells(9).Value = "0"
            ' Zero padded to _fifo_len digits, for example "0000" when _fifo_len is 4.
            .Rows(.Rows.Count - 1).Cells(10).Value = String.Format("{0:X" + _fifo_len.ToString() + "}", 0)
            ' New rows start with the column 4 cell read-only.
            .Rows(.Rows.Count - 1).Cells(4).ReadOnly = True

        End With
        _sum_rule_num += 1
        ChangeButtonEnable()
        _is_modifyed = True
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim i As Integer
        With dgvRxRule
            If Not (.CurrentRow Is Nothing) Then
                .Rows.Remove(.CurrentRow)
                ' Renumbers column 0 so the row numbers stay 1..n with no gap after the removal.
                For i = 0 To .Rows.Count - 1
                    .Rows(i).Cells(0).Value = (i + 1).ToString()
                Next
                _sum_rule_num -= 1
                ChangeButtonEnable()
                _is_modifyed = True
            End If
        End With
    End Sub

    ''' <summary>
    ''' Each menu Tag holds the code that the menu click handlers write into the selected cell as
    ''' four hex digits.
    ''' </summary>
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        mnuRxFIFO0.Tag = &H1
        mnuRxFIFO1.Tag = &H2
        mnuRxFIFOs.Tag = &H3
        mnuTRFIFO0.Tag = &H10
        mnuRxFIFO0AndTRFIFO0.Tag = &H11
        mnuRxFIFO1AndTRFIFO0.Tag = &H12
        mnuRxBuffer.Tag = &H8000
        mnuRxBufferAndRxFIFO0.Tag = &H8001
        mnuRxBufferAndRxFIFO1.Tag = &H8002
        mnuRxBufferAndTRFIFO0.Tag = &H8010
    End Sub
    ''' <summary>
    ''' Refreshes the labels whenever the control is shown, since other instances may have changed
    ''' the shared totals while it was hidden.
    ''' </summary>
    Private Sub UserRxRule_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        If (Me.Visible) Then
            ChangeButtonEnable()
        End If
    End Sub
    Private Sub dgvRxRule_CellContextMenuStripNeeded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellContextMenuStripNeededEventArgs) Handles dgvRxRule.CellContextMenuStripNeeded
    End Sub

    Private Sub dgvRxRule_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvRxRule.CellMouseClick
        ' A right click selects the clicked cell, so the context menu handlers, which act on
        ' SelectedCells(0), act on that cell.
        If (e.Button = MouseButtons.Right) AndAlso ((e.ColumnIndex >= 0) And (e.RowIndex >= 0)) Then
            dgvRxRule.Rows(e.RowIndex).Cells(e.ColumnIndex).Selected = True
        End If
    End Sub

    Private Sub dgvRxRule_CellMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvRxRule.CellMouseDown
        If (e.Button = MouseButtons.Right) AndAlso ((e.ColumnIndex >= 0) And (e.RowIndex >= 0)) Then
            dgvRxRule.Rows(e.RowIndex).Cells(e.ColumnIndex).Selected = True
        End If
    End Sub

    ''' <summary>
    ''' Runs on both CellValidated and CellEndEdit. It normalises hex text and clamps the buffer
    ''' index after editing.
    ''' </summary>
    Private Sub dgvRxRule_CellValidated(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvRxRule.CellValidated, dgvRxRule.CellEndEdit
        Select Case e.ColumnIndex
            Case 3      'ID
                Dim ide As String
                Dim id As UInteger
                With dgvRxRule.Rows(e.RowIndex).Cells
                    ide = .Item(1).Value.ToString()
                    ' The leading 0 reads a cleared cell as 0.
                    id = "&H0" + .Item(e.ColumnIndex).Value
                    If (ide = "Standard") Then
                        ' Standard keeps the low 11 bits as 3 digits. For example, "FFF" becomes
                        ' "7FF". Other IDE values keep 29 bits as 8 digits.
                        .Item(e.ColumnIndex).Value = String.Format("{0:X3}", (&H7FFUI And id))
                    Else
                        .Item(e.ColumnIndex).Value = String.Format("{0:X8}", (&H1FFFFFFFUI And id))
                    End If
                End With
            Case 4      'ID Mask
                Dim ide As String
                Dim idmask As UInteger
                With dgvRxRule.Rows(e.RowIndex).Cells
                    ide = .Item(1).Value.ToString()
                    ' The leading 0 has the same purpose as for the ID case above.
                    idmask = "&H0" + .Item(e.ColumnIndex).Value
                    If (ide = "Standard") Then
                        .Item(e.ColumnIndex).Value = String.Format("{0:X3}", (&H7FFUI And idmask))
                    Else
                        .Item(e.ColumnIndex).Value = String.Format("{0:X8}", (&H1FFFFFFFUI And idmask))
                    End If
                End With
            Case 9      'Stored Area for Reception
                Dim buf_idx As Integer
                With dgvRxRule.Rows(e.RowIndex).Cells.Item(e.ColumnIndex)
                    ' Late-bound conversion of the cell text. Only the upper bound is enforced;
                    ' typing is limited to digits by the decimal key filter.
                    buf_idx = .Value
                    If _rxbuf_max_idx < buf_idx Then
                        ' For example, with _rxbuf_max_idx 31, an entry of 40 becomes 31.
                        buf_idx = _rxbuf_max_idx
                    End If
                    .Value = buf_idx
                End With
        End Select
    End Sub

    ''' <summary>
    ''' Reformats the ID and mask when the IDE column changes, and marks the control modified on any
    ''' change.
    ''' </summary>
    Private Sub dgvRxRule_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvRxRule.CellValueChanged
        If (e.RowIndex >= 0) Then
            ' Requires at least five cells so that cells 3 and 4 exist before they are read.
            If (dgvRxRule.Rows(e.RowIndex).Cells.Count >= 5) Then
                If (dgvRxRule.Columns(e.ColumnIndex).HeaderText = "IDE") Then
                    Dim ide As String
                    Dim id As UInteger = 0
                    Dim idmask As UInteger = 0

                    ' This handler's own writes to cells 3 and 4 raise it again, but those columns
                    ' are not IDE, so the recursion stops after one level.
                    ide = dgvRxRule.Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString()
                    If (dgvRxRule.Rows(e.RowIndex).Cells(3).Value IsNot Nothing) Then
                        id = "&H" + dgvRxRule.Rows(e.RowIndex).Cells(3).Value
                    End If
                    If (dgvRxRule.Rows(e.RowIndex).Cells(4).Value IsNot Nothing) Then
                        idmask = "&H" + dgvRxRule.Rows(e.RowIndex).Cells(4).Value
                    End If
                    ' Switching to Standard drops bits above 11. For example, 1ABCDEF becomes 5EF.
                    ' Switching to Extended keeps the value and pads it to 8 digits.
                    If (ide = "Standard") Then
                        id = &H7FFUI And id
                        idmask = &H7FFUI And idmask

                        dgvRxRule.Rows(e.RowIndex).Cells(3).Value = String.Format("{0:X3}", id)
                        dgvRxRule.Rows(e.RowIndex).Cells(4).Value = String.Format("{0:X3}", idmask)
                    Else
                        dgvRxRule.Rows(e.RowIndex).Cells(3).Value = String.Format("{0:X8}", id)
                        dgvRxRule.Rows(e.RowIndex).Cells(4).Value = String.Format("{0:X8}", idmask)
                    End If
                End If
            End If
        End If
        Me._is_modifyed = True
    End Sub

    Private Sub dgvRxRule_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvRxRule.CurrentCellDirtyStateChanged
        ' Commits immediately, so combo and check box changes raise CellValueChanged without the
        ' user leaving the cell.
        If (dgvRxRule.IsCurrentCellDirty) Then
            dgvRxRule.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub

    ''' <summary>
    ''' Shows a message naming the error context. Only a ConstraintException is marked on the row
    ''' and cell and kept from being rethrown.
    ''' </summary>
    Private Sub dgvRxRule_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgvRxRule.DataError
        MessageBox.Show("Error happened " + e.Context.ToString())

        If (e.Context = DataGridViewDataErrorContexts.Commit) Then
            MessageBox.Show("Commit error")
        End If
        If (e.Context = DataGridViewDataErrorContexts.CurrentCellChange) Then
            MessageBox.Show("Cell change")
        End If
        If (e.Context = DataGridViewDataErrorContexts.Parsing) Then
            MessageBox.Show("parsing error")
        End If
        If (e.Context = DataGridViewDataErrorContexts.LeaveControl) Then
            MessageBox.Show("leave control error")
        End If

        If (TypeOf (e.Exception) Is ConstraintException) Then
            Dim view As DataGridView = CType(sender, DataGridView)
            view.Rows(e.RowIndex).ErrorText = "an error"
            view.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "an error"

            e.ThrowException = False
        End If
    End Sub

    ''' <summary>
    ''' Accepts only digits and backspace. Setting Handled discards the key.
    ''' </summary>
    Private Sub dataGridViewTextBox_KeyPress_Dec(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If (e.KeyChar = vbBack) Then
        ElseIf (e.KeyChar < "0"c) Or ("9"c < e.KeyChar) Then
            e.Handled = True
        End If
    End Sub
    Private Sub dataGridViewTextBox_KeyPress_Hex(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If (("0"c <= e.KeyChar) And (e.KeyChar <= "9"c)) Then
            'nothing
        ElseIf (("a"c <= e.KeyChar) And (e.KeyChar <= "f"c)) Then
            ' Lower-case hex letters are upper-cased as they are typed, so the cell text stays
            ' upper case.
            e.KeyChar = Char.ToUpper(e.KeyChar)
        ElseIf (("A"c <= e.KeyChar) And (e.KeyChar <= "F"c)) Then
            'nothing
        ElseIf (e.KeyChar = vbBack) Then
            'nothing
        Else
            e.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' One text editing control is reused across cells. The opposite filter is removed before
    ''' adding the one that fits: decimal for clmRxBuffer, hex for every other column.
    ''' </summary>
    Private Sub dgvRxRule_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgvRxRule.EditingControlShowing
        If (TypeOf (e.Control) Is DataGridViewTextBoxEditingControl) Then
            Dim view As DataGridView = CType(sender, DataGridView)
            Dim tbox As DataGridViewTextBoxEditingControl = CType(e.Control, DataGridViewTextBoxEditingControl)

            If (view.CurrentCell.OwningColumn.Name = "clmRxBuffer") Then
                RemoveHandler tbox.KeyPress, AddressOf dataGridViewTextBox_KeyPress_Hex
                AddHandler tbox.KeyPress, AddressOf dataGridViewTextBox_KeyPress_Dec
            Else
                RemoveHandler tbox.KeyPress, AddressOf dataGridViewTextBox_KeyPress_Dec
                AddHandler tbox.KeyPress, AddressOf dataGridViewTextBox_KeyPress_Hex
            End If
        End If
    End Sub

    Private Sub mnuFIFO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRxFIFO0.Click, mnuRxFIFO1.Click, mnuRxFIFOs.Click, mnuTRFIFO0.Click, mnuRxFIFO0AndTRFIFO0.Click, mnuRxFIFO1AndTRFIFO0.Click
        Dim mnu As ToolStripMenuItem = CType(sender, ToolStripMenuItem)

        ' Writes the menu's Tag as four hex digits. For example, mnuRxFIFO0AndTRFIFO0 with Tag
        ' &H11 writes "0011".
        dgvRxRule.SelectedCells(0).Value = CUShort(mnu.Tag).ToString("X4")
        dgvRxRule.SelectedCells(0).ToolTipText = mnu.Text
    End Sub

    Private Sub mnuBuffer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRxBuffer.Click, mnuRxBufferAndRxFIFO0.Click, mnuRxBufferAndRxFIFO1.Click, mnuRxBufferAndTRFIFO0.Click
        Dim dlg As DialogRxBuffer = New DialogRxBuffer
        dlg.Location = Control.MousePosition
        ' Reads the current cell text as hex, with the leading 0 guarding an empty cell.
        Dim cell_val As UInt16 = "&H0" + dgvRxRule.SelectedCells.Item(0).Value
        If (&H8000 <= cell_val) Then
            ' For values at or above &H8000, the buffer number sits above bit 8. For example,
            ' "8502" gives &H502 >> 8 = 5.
            dlg.RxBuffer = CByte((cell_val - &H8000) >> 8)
        Else
            dlg.RxBuffer = 0
        End If
        ' The dialog is shown modally, opening at the mouse position.
        Dim ret As DialogResult = dlg.ShowDialog(Me)
        If (ret = Windows.Forms.DialogResult.OK) Then
            Dim mnu As ToolStripMenuItem = CType(sender, ToolStripMenuItem)

            ' Adds the chosen buffer number into bits 8 and up. For example, Tag &H8002 with
            ' buffer 5 gives "8502".
            dgvRxRule.SelectedCells(0).Value = (CUShort(mnu.Tag) + dlg.RxBuffer * &H100).ToString("X4")
            Dim tip As String = mnu.Text
            ' The tooltip is the menu text with the buffer number appended to "RxBuffer" and any
            ' "..." removed.
            tip = tip.Replace("RxBuffer", "RxBuffer" + dlg.RxBuffer.ToString())
            tip = tip.Replace("...", "")
            dgvRxRule.SelectedCells(0).ToolTipText = tip
        End If
        ' ShowDialog does not dispose the form, so it is disposed here after use.
        dlg.Dispose()
    End Sub

    ''' <summary>
    ''' Writes an all-ones or all-zeros mask into the selected cell, sized to the row's IDE.
    ''' </summary>
    Private Sub mnuIDMaskAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuIDMaskAllOff.Click, mnuIDMaskAllOn.Click
        Dim row_idx As Integer = dgvRxRule.SelectedCells(0).RowIndex
        Dim ide As String = dgvRxRule.Rows(row_idx).Cells(1).Value
        Dim mnu As ToolStripMenuItem = CType(sender, ToolStripMenuItem)

        ' If IDE is neither Standard nor Extended, both menu items write "00000000". For Extended,
        ' only the all-on item changes this value.
        Dim val As String = "00000000"
        If (ide = "Standard") Then
            If (mnu.Name = "mnuIDMaskAllOn") Then
                val = "7FF"
            Else
                val = "000"
            End If
        ElseIf (ide = "Extended") Then
            If (mnu.Name = "mnuIDMaskAllOn") Then
                val = "1FFFFFFF"
            End If
        End If
        dgvRxRule.SelectedCells(0).Value = val
    End Sub

End Class
