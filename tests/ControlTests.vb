''' <summary>
''' The setting pages and dialogs, through their own controls.
''' </summary>
Public Class ControlTests
    Implements IDisposable

    ''' <summary>
    ''' Collects every form a test shows so that Dispose can close them together; xUnit builds a new
    ''' instance of this class for each test and disposes it afterwards, so no window outlives its
    ''' test.
    ''' </summary>
    Private ReadOnly _hosts As New List(Of Form)

    ''' <summary>
    ''' Shows the control, in a form unless it is one, so that its buttons can be clicked.
    ''' </summary>
    Private Function Shown(Of T As Control)(ByVal ctl As T) As T
        ' Dialogs are forms and are shown as they are; any other control is put into a bare form,
        ' because a button's PerformClick does nothing while the button cannot be selected, and
        ' that needs it to be visible.
        Dim host As Form = TryCast(ctl, Form)
        If host Is Nothing Then
            host = New Form
            host.Controls.Add(ctl)
        End If
        host.Show()
        _hosts.Add(host)
        Return ctl
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each host As Form In _hosts
            host.Dispose()
        Next
    End Sub

    Private Shared Function Find(ByVal parent As Control, ByVal name As String) As Object
        ' Searches every nested control by name, for controls the page exposes through no field;
        ' with no match, taking element 0 of the empty array throws, which fails the test.
        Return parent.Controls.Find(name, True)(0)
    End Function

    <Fact>
    Public Sub DeviceDialogAcceptsOnlyADevice()
        Dim dlg As DialogDevice = Shown(New DialogDevice)
        ' The second node under the first top node is a series; its second child, selected below,
        ' is a device.
        Dim series As TreeNode = dlg.tvwDevice.Nodes(0).Nodes(1)

        dlg.tvwDevice.SelectedNode = series
        ' A series on its own is not a device, so OK stays greyed and no channel count is given.
        Assert.False(dlg.OK_Button.Enabled)
        Assert.Equal(0, dlg.ChNum)

        dlg.tvwDevice.SelectedNode = series.Nodes(1)
        Assert.True(dlg.OK_Button.Enabled)
        ' Mono clears the selection once the dialog has closed, so it is read before OK.
        Dim dev As StDevice = dlg.DeviceInfo
        dlg.OK_Button.PerformClick()
        Assert.Equal(DialogResult.OK, dlg.DialogResult)
        ' The series name comes from the parent node, and the clocks and channel count come from
        ' the chosen device.
        Assert.Equal(series.Text, dev.SeriesName)
        Assert.Equal(32, dev.PClock)
        Assert.Equal(16, dev.MainClock)
        Assert.Equal(2, dev.ChNum)
    End Sub

    <Fact>
    Public Sub BaudRateListsTimingsWithinTheAllowedError()
        Dim baud As New UserChBaudrate
        baud.CANClock = "32"

        ' Without any rows, the loop below would check nothing.
        Assert.NotEqual(0, baud.lvwBaudrate.Items.Count)
        For Each row As ListViewItem In baud.lvwBaudrate.Items
            ' Columns 0, 1, 3, 4 and 6 hold the prescaler, the quanta per bit, the two segments
            ' and SJW; the strings convert implicitly to Integer.
            Dim pr As Integer = row.SubItems(0).Text, tq As Integer = row.SubItems(1).Text
            Dim tseg1 As Integer = row.SubItems(3).Text, tseg2 As Integer = row.SubItems(4).Text
            ' The 32 MHz clock is written as 32000 kHz, so a row gives 32000 / (pr × tq) kbps; pr
            ' 2 with tq 32 gives exactly 500, and any rate within 5 percent of 500 passes.
            Assert.True(Math.Abs(32000 / (pr * tq) / 500 - 1) < 0.05)
            ' A bit is one quantum plus both segments, so tq 16 could be tseg1 10 with tseg2 5.
            Assert.Equal(tq, 1 + tseg1 + tseg2)
            ' Also, tseg1 is at least tseg2, and the SJW in column 6 is at most tseg2.
            Assert.True(tseg1 >= tseg2 AndAlso CInt(row.SubItems(6).Text) <= tseg2)
        Next
        Dim first As ListViewItem = baud.lvwBaudrate.Items(0)
        ' Before any row is chosen, Value reports the first row's prescaler and SJW.
        Assert.Equal(CUShort(first.SubItems(0).Text), baud.Value.Pr)
        Assert.Equal(CByte(first.SubItems(6).Text), baud.Value.SJW)

        ' No timing meets 500 kbps from 1 MHz: the list empties and the error mark shows.
        baud.CANClock = "1"
        Assert.Equal(0, baud.lvwBaudrate.Items.Count)
        ' The warning text is set on the baud rate label through the page's ErrorProvider.
        Assert.Equal(RS_CAN_Configurator.My.Resources.W_NO_BAUDRATE, baud.ErrorProvider1.GetError(baud.lblBaudrate))
        ' With no timing, the prescaler reads 0.
        Assert.Equal(0, baud.Value.Pr)
    End Sub

    <Fact>
    Public Sub StoreDialogAllowsTwoAreas()
        Dim dlg As DialogRxStore = Shown(New DialogRxStore)
        dlg.chkRxFIFO0.Checked = True
        dlg.chkRxBuffer.Checked = True

        ' Two checked areas count as "2"; every unchecked box goes grey while the checked ones
        ' stay usable.
        Assert.Equal("2", dlg.lblNum.Text)
        Assert.False(dlg.chkRxFIFO1.Enabled)
        Assert.False(dlg.chkTRFIFO0.Enabled)
        Assert.True(dlg.chkRxFIFO0.Enabled AndAlso dlg.cmbRxBuffer.Enabled)

        dlg.chkRxFIFO0.Checked = False
        ' Unchecking one area frees the other boxes again.
        Assert.Equal("1", dlg.lblNum.Text)
        Assert.True(dlg.chkRxFIFO1.Enabled AndAlso dlg.chkTRFIFO0.Enabled)
    End Sub

    <Fact>
    Public Sub GlobalSettingsFollowChannelsAndClockSource()
        Dim page As New UserGlobalSetting
        ' Three channels give three ChUse entries; the page is never shown, because nothing on it
        ' is clicked.
        page.ChNum = 3
        page.TimeStampClockName = "fCLK / 2"
        page.PClock = "16"
        page.MainClock = "20"
        Dim clockChanged As Boolean = False
        AddHandler page.CANClockChanged, Sub() clockChanged = True

        Assert.Equal(3, page.ChUse.Count)
        Assert.Equal(4, page.cmbTSClock.Items.Count)
        ' The peripheral clock is the source until the main clock button is checked, which raises
        ' CANClockChanged and switches CANClock to "20".
        Assert.Equal("16", page.CANClock)
        page.rbtMainClock.Checked = True
        Assert.True(clockChanged)
        Assert.Equal("20", page.CANClock)
        Assert.True(page.pnlMainClock.Enabled)
        Assert.False(page.pnlPClock.Enabled)

        Dim value As StGlobal = page.Value
        value.TxPriority = EnumTxPriority.BUF_IDX_FIRST
        value.DLCCheck = True
        value.IntervalEnable = True
        value.IntervalPr = 300
        value.TSClock = EnumTSClock.CAN2_BT_CLOCK
        value.TSPr = EnumTSPrescaler.TS_32768_DIV
        value.MsgLostIE = True
        ' Each changed field must read back through Value.
        page.Value = value
        Assert.Equal(value, page.Value)
        Assert.Equal(300, page.IntervalPr)
        ' DLC replacement becomes available because DLCCheck was set.
        Assert.True(page.chkDLCReplace.Enabled)
        ' Writing Value is not a change by the user, unlike ticking a box.
        Assert.False(page.IsModifyed)
    End Sub

    <Fact>
    Public Sub ErrorSettingsReadBackAndMarkChanges()
        Dim page As New UserChError
        ' Index 1 puts "CAN1" at the start of the group box's title.
        page.ChIndex = 1
        Dim value As StChError
        value.BoffStartIE = True
        value.ArbitrationLostIE = True
        value.BOffRecovery = EnumBoffRecovery.MANUAL_ENTRY
        value.ErrDisp = EnumErrDisp.ALL_ERR

        page.Value = value
        Assert.Equal(value, page.Value)
        Assert.StartsWith("CAN1", page.gbxErrorInterrupt.Text)
        ' Setting Value leaves the page unmodified; the checkbox change below marks it.
        Assert.False(page.IsModifyed)
        page.chkWarningIE.Checked = True
        Assert.True(page.IsModifyed)
    End Sub

    <Fact>
    Public Sub FifoTakesItsBufferOutOfTheTxBufferPage()
        Dim page As UserChTRSetting = Shown(New UserChTRSetting)
        ' Prescaler 4 with the PCLOCK_2_10_DIV clock gives the "(fCLK / 2) / 4 / 10" text checked
        ' below.
        page.IntervalPr = 4
        Dim fifo As StTRFIFO = page.TRFIFO0
        fifo.Enable = True
        fifo.TRFIFOMode = EnumTRFIFOMode.TX_MODE
        fifo.StageNumber = EnumStageNumber.DEPTH_8
        fifo.TxBuf = 2
        fifo.IntervalEnable = True
        fifo.IntervalClock = EnumIntervalClock.PCLOCK_2_10_DIV
        fifo.IntervalNum = 50
        page.TRFIFO0 = fifo

        Assert.Equal(fifo, page.TRFIFO0)
        Assert.Equal("(fCLK / 2) / 4 / 10", page.UserTRFIFO01.cmbIntervalTimer0.Text)
        ' In transmit mode the FIFO takes Tx buffer 2, so only that buffer's box goes grey.
        Assert.False(CType(Find(page, "chkTxBuf2"), CheckBox).Enabled)
        Assert.True(CType(Find(page, "chkTxBuf1"), CheckBox).Enabled)

        CType(Find(page, "btnAllOn"), Button).PerformClick()
        ' All On still sets all four bits, 0xF, including greyed buffer 2; ModelTests shows that
        ' the generated mask leaves out the FIFO's buffer instead.
        Assert.Equal(&HFUS, page.TxBuffer.TxIEs)
        CType(Find(page, "btnAllOff"), Button).PerformClick()
        Assert.Equal(0US, page.TxBuffer.TxIEs)

        ' At depth 4 the threshold list holds only 2/8, 4/8, 6/8 and FULL.
        fifo.TRFIFOMode = EnumTRFIFOMode.RX_MODE
        fifo.StageNumber = EnumStageNumber.DEPTH_4
        fifo.Threshold = EnumThreshold.THRESHOLD_6_8
        page.TRFIFO0 = fifo
        Assert.Equal("6/8", page.UserTRFIFO01.cmbThreshold0.Text)
        Assert.Equal(EnumThreshold.THRESHOLD_6_8, page.TRFIFO0.Threshold)
        ' In receive mode the FIFO takes no buffer, so box 2 is usable again.
        Assert.True(CType(Find(page, "chkTxBuf2"), CheckBox).Enabled)
    End Sub

    <Fact>
    Public Sub ReceiveSettingsAreBoundByTheChannelCount()
        Dim page As New UserRxSetting
        ' One channel allows 16 receive buffers and three FIFO depths.
        page.ChNum = 1
        Assert.Equal("(Max: 16)", page.lblRxBuffer.Text)
        Assert.Equal(3, page.UserRxFIFO0.cmbStageNumber.Items.Count)

        ' 16, the maximum itself, is accepted.
        page.RxBufNumber = 16
        Dim fifo As StRxFIFO
        fifo.Enable = True
        fifo.StageNumber = EnumStageNumber.DEPTH_4
        fifo.RxIE = True
        fifo.Threshold = EnumThreshold.THRESHOLD_4_8
        page.RxFIFO0 = fifo
        ' The same structure is reused for FIFO 1 with depth 16 and each-message interrupts; in
        ' that mode its threshold box is disabled.
        fifo.StageNumber = EnumStageNumber.DEPTH_16
        fifo.RxIntMode = EnumFIFOIntMode.EACH_MSG
        page.RxFIFO1 = fifo

        Assert.Equal(16, page.RxBufNumber)
        Assert.Equal("4/8", page.UserRxFIFO0.cmbThreshold.Text)
        Assert.Equal(EnumThreshold.THRESHOLD_4_8, page.RxFIFO0.Threshold)
        Assert.Equal(fifo, page.RxFIFO1)
        Assert.False(page.UserRxFIFO1.cmbThreshold.Enabled)
        Assert.False(page.IsModifyed)
        ' Selecting an index in code marks the page modified, unlike the property setters above.
        page.UserRxFIFO0.cmbThreshold.SelectedIndex = 2
        Assert.True(page.IsModifyed)
    End Sub

    <Fact>
    Public Sub ReceiveRulesKeepToBothLimits()
        ' RuleLimit and RuleMax are set on the type, so they hold for every UserRxRule page; the
        ' counts are reset first, as SetupDevice does before it builds pages.
        UserRxRule.ResetRuleNum()
        UserRxRule.RuleLimit = 2
        UserRxRule.RuleMax = 3
        Dim ch0 As UserRxRule = Shown(New UserRxRule)
        Dim ch1 As UserRxRule = Shown(New UserRxRule)
        ' ch0 may hold 2 rules of its own, and both pages together may hold 3.
        ch0.ChNum = 2
        ch1.ChNum = 2

        ch0.btnAdd.PerformClick()
        ch0.btnAdd.PerformClick()
        ' ch0 has reached its own limit of 2.
        Assert.False(ch0.btnAdd.Enabled)
        ch1.btnAdd.PerformClick()
        ' ch1 has only 1 rule, but the 3 rules together reach RuleMax, so its Add button greys
        ' too.
        Assert.False(ch1.btnAdd.Enabled)
        ' The space key on the greyed Add, which Mono still lets click it.
        For Each handler As String In {"OnKeyDown", "OnKeyUp"}
            ' OnKeyDown and OnKeyUp are protected, so reflection calls them on the button to press
            ' and release space.
            GetType(Control).GetMethod(handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(ch1.btnAdd, {New KeyEventArgs(Keys.Space)})
        Next
        ' No rule was added, so 3 of 3 are still used.
        Assert.Equal("(Remaining 0)", ch1.lblSumRest.Text)

        ch0.dgvRxRule.CurrentCell = ch0.dgvRxRule.Rows(0).Cells(0)
        ch0.btnDelete.PerformClick()
        ' Deleting one of ch0's rules leaves 1 of 2 and 2 of 3, so Add is enabled again.
        Assert.Equal(1, ch0.dgvRxRule.Rows.Count)
        Assert.True(ch0.btnAdd.Enabled)

        ' A standard IDE keeps 11 ID bits; the menus write the mask and the stored area.
        Dim row As DataGridViewRow = ch0.dgvRxRule.Rows(0)
        ' The ID is written before the IDE, so it is the switch to Standard that cuts 0x1FFFFFFF
        ' down to 0x7FF.
        row.Cells(3).Value = "1FFFFFFF"
        row.Cells(1).Value = "Standard"
        Assert.Equal("7FF", row.Cells(3).Value)
        ch0.dgvRxRule.CurrentCell = row.Cells(3)
        ch0.dgvRxRule.BeginEdit(True)
        ' Typing through the editing control behaves the same: 0xFFF reads back as 7FF.
        ch0.dgvRxRule.EditingControl.Text = "FFF"
        ch0.dgvRxRule.EndEdit()
        Assert.Equal("7FF", row.Cells(3).Value)
        ' A cleared ID or Rx Label reads as 0.
        For Each column As Integer In {3, 7}
            ' Column 3 is the ID and column 7 the Rx Label; both are emptied in the editor.
            ch0.dgvRxRule.CurrentCell = row.Cells(column)
            ch0.dgvRxRule.BeginEdit(True)
            ch0.dgvRxRule.EditingControl.Text = ""
            ch0.dgvRxRule.EndEdit()
        Next
        ' The emptied ID reads as a three-digit zero; the label's 0 is checked through RxLabel
        ' below.
        Assert.Equal("000", row.Cells(3).Value)
        row.Cells(3).Value = "7FF"
        ch0.dgvRxRule.CurrentCell = row.Cells(4)
        ' The mask menu acts on the current cell in column 4.
        ch0.mnuIDMaskAllOn.PerformClick()
        ch0.dgvRxRule.CurrentCell = row.Cells(10)
        ' The stored-area menu on column 10 writes the code that StoredArea reads back as 0x12.
        ch0.mnuRxFIFO1AndTRFIFO0.PerformClick()
        row.Cells(2).Value = "Remote"
        row.Cells(5).Value = "8"

        ' Value turns each grid row into an StRxRule.
        Dim rule As ClassChRxRule.StRxRule = ch0.Value.RuleList(0)
        Assert.Equal(EnumIDE.STANDARD, rule.IDE)
        Assert.Equal(EnumRTR.REMOTE, rule.RTR)
        Assert.Equal(&H7FFUI, rule.ID)
        Assert.Equal(&H7FFUI, rule.IDMask)
        Assert.Equal(8, rule.DLCCheck)
        Assert.Equal(&H12US, rule.StoredArea)
        Assert.Equal(0, rule.RxLabel)
    End Sub
End Class
