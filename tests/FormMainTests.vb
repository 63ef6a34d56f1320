Imports System.Xml.Serialization

''' <summary>
''' The main window, which joins the pages to ClassCANParameters.
''' </summary>
Public Class FormMainTests
    Implements IDisposable

    ''' <summary>
    ''' Each test gets its own temporary folder, because xUnit makes a new instance for each test.
    ''' </summary>
    Private ReadOnly _dir As String = Path.Combine(Path.GetTempPath(), "rscan_" & Guid.NewGuid().ToString("N"))
    Private ReadOnly _form As New FormMain

    ''' <summary>
    ''' Two channels and a 32 MHz peripheral clock, which SetupDevice halves to the 16 shown on the
    ''' baud rate page.
    ''' </summary>
    Public Sub New()
        Directory.CreateDirectory(_dir)
        Dim dev As StDevice
        dev.SeriesName = "RL78/F15"
        dev.DeviceName = "R5F113TL"
        dev.PClock = 32
        dev.MainClock = 20
        dev.ChNum = 2
        _form.SetupDevice(dev)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _form.Dispose()
    End Sub

    ''' <summary>
    ''' Follows tree indices from the top; with Global, Receive, CAN0 and CAN1, the path (3, 0) is
    ''' CAN1's baud rate page, whose Tag is returned as T.
    ''' </summary>
    Private Function Page(Of T As Control)(ByVal ParamArray nodePath() As Integer) As T
        Dim nodes As TreeNodeCollection = _form.tvwPage.Nodes
        Dim node As TreeNode = Nothing
        For Each index As Integer In nodePath
            node = nodes(index)
            nodes = node.Nodes
        Next
        Return node.Tag
    End Function

    ''' <summary>
    ''' Serialised XML lets the whole parameter set be compared as one string.
    ''' </summary>
    Private Shared Function ToXml(ByVal param As ClassCANParameters) As String
        Dim sw As New StringWriter
        Call New XmlSerializer(GetType(ClassCANParameters)).Serialize(sw, param)
        Return sw.ToString()
    End Function

    <Fact>
    Public Sub NewDeviceGivesItsPages()
        Dim names As New List(Of String)
        For Each node As TreeNode In _form.tvwPage.Nodes
            names.Add(node.Text)
        Next
        Assert.Equal(New String() {"Global", "Receive", "CAN0", "CAN1"}, names.ToArray())
        Assert.Equal(4, _form.tvwPage.Nodes(3).Nodes.Count)
        Assert.Contains("RL78/F15 (R5F113TL)", _form.Text)
        Assert.Equal("16", Page(Of UserChBaudrate)(3, 0).lblCanClock.Text)
        Assert.False(_form.IsModifyed)

        ' The clock source and the interval prescaler reach every channel; a channel out of use
        ' leaves the tree.
        Dim globalPage As UserGlobalSetting = Page(Of UserGlobalSetting)(0)
        ' CANClockChanged carries the main clock's 20 to every baud rate page.
        globalPage.rbtMainClock.Checked = True
        Assert.Equal("20", Page(Of UserChBaudrate)(3, 0).lblCanClock.Text)
        globalPage.chkInterval.Checked = True
        ' IntervalPrChanged reaches CAN1's FIFO interval list, whose second item ends in prescaler
        ' 1.
        Assert.Equal("(fCLK / 2) / 1", Page(Of UserChTRSetting)(3, 2).UserTRFIFO01.cmbIntervalTimer0.Items(1))
        ' Clearing CAN0's box raises ChUseChanged; the rebuilt tree drops CAN0, so CAN1 moves to
        ' index 2.
        globalPage.chkCAN0.Checked = False
        Assert.Equal(3, _form.tvwPage.Nodes.Count)
        Assert.Equal("CAN1", _form.tvwPage.Nodes(2).Text)
        Assert.True(_form.IsModifyed)
    End Sub

    <Fact>
    Public Sub SaveThenOpenGivesTheValuesBack()
        ' The form is shown so that validation and page switching act as they do for a user;
        ' CAN1's baud rate page is made visible before its row is selected.
        _form.Show()
        _form.tvwPage.SelectedNode = _form.tvwPage.Nodes(3).Nodes(0)
        Page(Of UserGlobalSetting)(0).chkMirror.Checked = True
        Page(Of UserRxSetting)(1).UserRxFIFO1.chkRxFIFO.Checked = True
        Dim baud As UserChBaudrate = Page(Of UserChBaudrate)(3, 0)
        baud.cmbBaudrate.Text = "250"
        baud.lvwBaudrate.Items(3).Selected = True
        Page(Of UserChError)(3, 1).rbtAllErrDisp.Checked = True
        Page(Of UserChTRSetting)(3, 2).UserTRFIFO01.chkTRFIFO0.Checked = True
        Page(Of UserRxRule)(3, 3).btnAdd.PerformClick()
        ' This snapshot, taken before saving, is what a fresh form must give back after it opens
        ' the file.
        Dim saved As String = ToXml(_form.GetParameters())
        Dim file As String = Path.Combine(_dir, "project.xml")

        _form.SaveFile(file)
        ' A successful write clears every page's modified flag.
        Assert.False(_form.IsModifyed)
        Using opened As New FormMain
            opened.Show()
            opened.OpenFile(file)
            Assert.Equal(saved, ToXml(opened.GetParameters()))
            Assert.Equal(_form.Text, opened.Text)
            Assert.False(opened.IsModifyed)
            ' CAN1's timing, the fourth row, stays the only one chosen once its page is shown.
            opened.tvwPage.SelectedNode = opened.tvwPage.Nodes(3).Nodes(0)
            ' Showing the page must not change the selection that LoadParameters restored.
            Assert.Equal(saved, ToXml(opened.GetParameters()))
        End Using
    End Sub

    <Fact>
    Public Sub ShowingEachPageIsNoChange()
        _form.Show()
        For Each node As TreeNode In _form.tvwPage.Nodes(3).Nodes
            _form.tvwPage.SelectedNode = node
            ' DoEvents lets the messages raised by showing each page run before the flags are
            ' read; AfterSelect puts back each page's own flag.
            Application.DoEvents()
        Next
        Assert.False(_form.IsModifyed)
    End Sub

    <Fact>
    Public Sub SaveTakesTheClockBeingTyped()
        _form.Show()
        Dim clock As TextBox = Page(Of UserGlobalSetting)(0).txtPClock
        ' The focus stays in the box, so only the Validate call in GetParameters carries the typed
        ' text into the parameters.
        clock.Focus()
        clock.Text = "8"
        ' 500 kbit/s from 8 MHz: prescaler 1, where 16 MHz gives 2.
        Assert.Equal(1, _form.GetParameters().ChInfo(0).Baudrate.Pr)
        ' Only an empty or zero clock falls back to 8 MHz.
        clock.Focus()
        clock.Text = "0.5"
        _form.GetParameters()
        ' 0.5 is neither empty nor zero, so it stays as typed.
        Assert.Equal("0.5", clock.Text)
    End Sub

    <Fact>
    Public Sub FailedSaveKeepsTheChangesMarked()
        Page(Of UserGlobalSetting)(0).chkMirror.Checked = True
        ' The message about the failed save is closed as soon as it shows.
        Using closer As New Timer With {.Interval = 200}
            ' Every 200 ms the last form in Application.OpenForms is closed; a WinForms timer
            ' keeps ticking while a modal message runs.
            AddHandler closer.Tick, Sub() Application.OpenForms(Application.OpenForms.Count - 1).Close()
            closer.Start()
            ' The folder "missing" is never created, so the write fails and the changes stay
            ' marked.
            _form.SaveFile(Path.Combine(_dir, "missing", "project.xml"))
        End Using
        Assert.True(_form.IsModifyed)
    End Sub

    <Fact>
    Public Sub GenerateWritesTheFiles()
        ' One path names the .c file; the other four files are written beside it in the same
        ' folder.
        _form.GenerateFiles(Path.Combine(_dir, "can_cfg.c"))

        For Each name As String In New String() {"can_cfg.c", "can_cfg.h", "r_rl78_can_drv.c", "r_rl78_can_drv.h", "r_rl78_can_sfr.h"}
            Assert.True(File.Exists(Path.Combine(_dir, name)), name)
        Next
        ' Started without /check.
        Assert.DoesNotContain("__CHECK__", File.ReadAllText(Path.Combine(_dir, "can_cfg.h")))
    End Sub
End Class
