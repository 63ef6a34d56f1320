Imports System.IO
Imports System.Xml.Serialization

''' <summary>
''' Main window: hosts the setting pages of the chosen device and joins them to
''' ClassCANParameters for saving, opening and generating.
''' </summary>
Public Class FormMain
    Private _device As StDevice
    Private _title As String
    Private WithEvents ucGlobal As UserGlobalSetting
    Private ucRx As UserRxSetting
    Private ucBaudrate As New List(Of UserChBaudrate)
    Private ucError As New List(Of UserChError)
    Private ucTRSetting As New List(Of UserChTRSetting)
    Private ucRxRule As New List(Of UserRxRule)

    Public Sub New()
        InitializeComponent()
        _title = Me.Text
    End Sub

    ''' <summary>
    ''' Every page, in tree order; empty before a device is chosen.
    ''' </summary>
    Private Function Pages() As List(Of Control)
        Dim list As New List(Of Control)
        If ucGlobal Is Nothing Then Return list
        list.Add(ucGlobal)
        list.Add(ucRx)
        For i As Integer = 0 To ucBaudrate.Count - 1
            list.Add(ucBaudrate(i))
            list.Add(ucError(i))
            list.Add(ucTRSetting(i))
            list.Add(ucRxRule(i))
        Next
        Return list
    End Function

    Public Property IsModifyed() As Boolean
        Get
            For Each page As Object In Pages()
                If page.IsModifyed Then Return True
            Next
            Return False
        End Get
        Set(ByVal value As Boolean)
            For Each page As Object In Pages()
                page.IsModifyed = value
            Next
        End Set
    End Property

    ''' <summary>
    ''' Builds fresh pages for the device.
    ''' </summary>
    Public Sub SetupDevice(ByVal dev As StDevice)
        UserRxRule.ResetRuleNum()
        For Each page As Control In Pages()
            page.Dispose()
        Next
        ucBaudrate.Clear()
        ucError.Clear()
        ucTRSetting.Clear()
        ucRxRule.Clear()
        _device = dev

        ucGlobal = New UserGlobalSetting
        ucGlobal.ChNum = dev.ChNum
        ucGlobal.HasTxQueue = False
        ucGlobal.PClockName = "fCLK / 2"
        ucGlobal.MainClockName = "fMX"
        ucGlobal.IntervalClockName = "fCLK / 2"
        ucGlobal.TimeStampClockName = "fCLK / 2"
        ucGlobal.PClock = (dev.PClock / 2).ToString
        ucGlobal.MainClock = dev.MainClock.ToString

        ucRx = New UserRxSetting
        ucRx.ChNum = dev.ChNum
        ucRx.RxFIFONum = 2

        UserRxRule.RuleLimit = CInt(My.Resources.RX_RULE_LIMIT_PER_CH)
        UserRxRule.RuleMax = CInt(My.Resources.RX_RULE_BUF_PER_CH) * dev.ChNum

        ' Mono scales the FIFO panel's contents with the font but keeps the size that
        ' UserChTRSetting gives it, which cuts off its lower part, so it gets its own size back.
        Dim fifoSize As Size
        Using fifo As New UserTRFIFO0
            fifoSize = fifo.Size
        End Using

        For i As Integer = 0 To dev.ChNum - 1
            Dim baud As New UserChBaudrate
            baud.ChIndex = i
            baud.CANClock = ucGlobal.CANClock
            ucBaudrate.Add(baud)
            Dim err As New UserChError
            err.ChIndex = i
            ucError.Add(err)
            Dim tr As New UserChTRSetting
            tr.UserTRFIFO01.Size = fifoSize
            tr.ChIndex = i
            tr.IntervalPr = ucGlobal.IntervalPr
            ucTRSetting.Add(tr)
            Dim rule As New UserRxRule
            rule.ChIndex = i
            rule.ChNum = dev.ChNum
            AddHandler rule.dgvRxRule.CellMouseClick, AddressOf dgvRxRule_CellMouseClick
            ucRxRule.Add(rule)
        Next

        ' The pages stay in the panel, and only the selected one is visible.
        For Each page As Control In Pages()
            page.Visible = False
            pnlPage.Controls.Add(page)
        Next

        ' Every channel starts in use; each box that changes rebuilds the tree.
        Dim chUse As New ArrayList
        For i As Integer = 1 To dev.ChNum
            chUse.Add(True)
        Next
        ucGlobal.ChUse = chUse

        Me.Text = String.Format("{0} - {1} ({2})", _title, dev.SeriesName, dev.DeviceName)
        tsbSave.Enabled = True
        tsbGenerate.Enabled = True
        IsModifyed = False
    End Sub

    ''' <summary>
    ''' Global and Receive, then a node for each channel in use.
    ''' </summary>
    Private Sub RefreshTree()
        tvwPage.BeginUpdate()
        tvwPage.Nodes.Clear()
        tvwPage.Nodes.Add("Global").Tag = ucGlobal
        tvwPage.Nodes.Add("Receive").Tag = ucRx
        Dim chUse As ArrayList = ucGlobal.ChUse
        For i As Integer = 0 To ucBaudrate.Count - 1
            If chUse(i) Then
                Dim node As TreeNode = tvwPage.Nodes.Add("CAN" & i.ToString)
                node.Nodes.Add("Baud rate").Tag = ucBaudrate(i)
                node.Nodes.Add("Error").Tag = ucError(i)
                node.Nodes.Add("FIFO and Tx buffer").Tag = ucTRSetting(i)
                node.Nodes.Add("Receive rules").Tag = ucRxRule(i)
            End If
        Next
        tvwPage.ExpandAll()
        tvwPage.EndUpdate()

        tvwPage.SelectedNode = tvwPage.Nodes(0)
    End Sub

    ''' <summary>
    ''' Gathers the values of every page.
    ''' </summary>
    Public Function GetParameters() As ClassCANParameters
        ' A toolbar click leaves the focus where it was, so the box being typed in is validated
        ' here; Mono does not implement Validate, but validates when the focus moves.
        Me.Validate()
        If Type.GetType("Mono.Runtime") IsNot Nothing Then tvwPage.Focus()
        Dim param As New ClassCANParameters
        param.Device = _device
        param.GlobalSetting = ucGlobal.Value
        param.RxBufNumber = ucRx.RxBufNumber
        param.RxFIFO(0) = ucRx.RxFIFO0
        param.RxFIFO(1) = ucRx.RxFIFO1
        param.ChUse = ucGlobal.ChUse
        For i As Integer = 0 To ucBaudrate.Count - 1
            Dim ch As New ClassChInfo
            ch.Baudrate = ucBaudrate(i).Value
            ch.ErrorInfo = ucError(i).Value
            ch.TRFIFO(0) = ucTRSetting(i).TRFIFO0
            ch.TxBuffer = ucTRSetting(i).TxBuffer
            ch.RxRule = ucRxRule(i).Value
            param.ChInfo.Add(ch)
        Next
        Return param
    End Function

    ''' <summary>
    ''' Sets the pages up for the parameters' device and fills them.
    ''' </summary>
    Public Sub LoadParameters(ByVal param As ClassCANParameters)
        ' SetupDevice sets ChNum, which must come before Value.
        SetupDevice(param.Device)
        ucGlobal.Value = param.GlobalSetting
        ucGlobal.ChUse = param.ChUse
        ucRx.RxBufNumber = param.RxBufNumber
        ucRx.RxFIFO0 = param.RxFIFO(0)
        ucRx.RxFIFO1 = param.RxFIFO(1)
        ucGlobal_CANClockChanged(Me, EventArgs.Empty)
        ucGlobal_IntervalPrChanged(Me, EventArgs.Empty)
        For i As Integer = 0 To ucBaudrate.Count - 1
            Dim ch As ClassChInfo = param.ChInfo(i)
            ucBaudrate(i).Value = ch.Baudrate
            ucError(i).Value = ch.ErrorInfo
            ucTRSetting(i).TRFIFO0 = ch.TRFIFO(0)
            ucTRSetting(i).TxBuffer = ch.TxBuffer
            ucRxRule(i).Value = ch.RxRule
        Next
        IsModifyed = False
    End Sub

    Public Sub SaveFile(ByVal path As String)
        If GetParameters().WriteSettingFile(path) Then IsModifyed = False
    End Sub

    Public Sub OpenFile(ByVal path As String)
        Dim serializer As New XmlSerializer(GetType(ClassCANParameters))
        Dim param As ClassCANParameters
        Using fs As New FileStream(path, FileMode.Open, FileAccess.Read)
            param = CType(serializer.Deserialize(fs), ClassCANParameters)
        End Using
        LoadParameters(param)
    End Sub

    Public Sub GenerateFiles(ByVal path As String)
        Dim param As ClassCANParameters = GetParameters()
        param.ArgCheck = My.Application.CommandLineArgs.Contains("/check")
        param.GenerateFile(path)
    End Sub

    ''' <summary>
    ''' True when nothing is unsaved or the user agrees to discard the changes.
    ''' </summary>
    Private Function ConfirmDiscard() As Boolean
        If Not IsModifyed Then Return True
        Return MessageBox.Show("The settings have been changed. Discard the changes?", _title, _
                               MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes
    End Function

    Private Sub tsbNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbNew.Click
        If Not ConfirmDiscard() Then Return
        Using dlg As New DialogDevice
            ' Mono clears the tree's selection once the dialog has closed, so the device is read
            ' while it closes.
            Dim dev As StDevice = Nothing
            AddHandler dlg.FormClosing, Sub() dev = dlg.DeviceInfo
            If dlg.ShowDialog(Me) = DialogResult.OK Then SetupDevice(dev)
        End Using
    End Sub

    Private Sub tsbOpen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbOpen.Click
        If Not ConfirmDiscard() Then Return
        Using ofd As New OpenFileDialog
            ofd.Filter = "Project File(*.xml)|*.xml"
            If ofd.ShowDialog(Me) = DialogResult.OK Then OpenFile(ofd.FileName)
        End Using
    End Sub

    Private Sub tsbSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbSave.Click
        Using sfd As New SaveFileDialog
            sfd.Filter = "Project File(*.xml)|*.xml"
            If sfd.ShowDialog(Me) = DialogResult.OK Then SaveFile(sfd.FileName)
        End Using
    End Sub

    Private Sub tsbGenerate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbGenerate.Click
        Using sfd As New SaveFileDialog
            sfd.Filter = "C source file(*.c)|*.c"
            If sfd.ShowDialog(Me) = DialogResult.OK Then GenerateFiles(sfd.FileName)
        End Using
    End Sub

    Private Sub FormMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Not ConfirmDiscard() Then e.Cancel = True
    End Sub

    Private Sub tvwPage_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvwPage.AfterSelect
        Dim page As Control = e.Node.Tag
        ' A channel node shows its first page.
        If page Is Nothing Then page = e.Node.Nodes(0).Tag
        ' Showing a page is no change, though Mono's baud rate list reports its selected row then.
        For Each other As Object In pnlPage.Controls
            Dim modifyed As Boolean = other.IsModifyed
            other.Visible = other Is page
            other.IsModifyed = modifyed
        Next
    End Sub

    ''' <summary>
    ''' Mono's grid opens no column context menus, so the mask and stored-area menus of the rule
    ''' pages are opened here on a right click.
    ''' </summary>
    Private Sub dgvRxRule_CellMouseClick(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs)
        If e.Button = MouseButtons.Right AndAlso e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 _
                AndAlso Type.GetType("Mono.Runtime") IsNot Nothing Then
            Dim grid As DataGridView = CType(sender, DataGridView)
            ' A right click on the current cell starts editing it, and the end of that edit would
            ' write the old text back over the menu's choice.
            grid.EndEdit()
            Dim menu As ContextMenuStrip = grid.Columns(e.ColumnIndex).ContextMenuStrip
            If menu IsNot Nothing Then menu.Show(Control.MousePosition)
        End If
    End Sub

    Private Sub ucGlobal_CANClockChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucGlobal.CANClockChanged
        For Each baud As UserChBaudrate In ucBaudrate
            baud.CANClock = ucGlobal.CANClock
        Next
    End Sub

    Private Sub ucGlobal_IntervalPrChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucGlobal.IntervalPrChanged
        For Each tr As UserChTRSetting In ucTRSetting
            tr.IntervalPr = ucGlobal.IntervalPr
        Next
    End Sub

    Private Sub ucGlobal_ChUseChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucGlobal.ChUseChanged
        RefreshTree()
    End Sub
End Class
