<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' ClassCANParameters: the rule table and the generated C files.
''' </summary>
Public Class ModelTests
    ''' <summary>
    ''' Each test instance gets its own folder, so the generated files of different tests stay
    ''' apart.
    ''' </summary>
    Private ReadOnly _dir As String = Path.Combine(Path.GetTempPath(), "rscan_" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        Directory.CreateDirectory(_dir)
    End Sub

    ''' <summary>
    ''' A standard ID with the full 11-bit mask; every field not set here keeps the structure's zero
    ''' default.
    ''' </summary>
    Private Shared Function NewRule(ByVal id As UInteger, ByVal area As UShort) As ClassChRxRule.StRxRule
        Dim rule As ClassChRxRule.StRxRule
        rule.IDE = EnumIDE.STANDARD
        rule.ID = id
        rule.IDMask = &H7FF
        rule.StoredArea = area
        Return rule
    End Function

    ''' <summary>
    ''' One channel with a 500 kbps timing; more channels are added by the tests.
    ''' </summary>
    Private Shared Function NewParameters(ByVal chNum As Integer) As ClassCANParameters
        ' The device clocks stay 0; each channel's timing has 1 + 10 + 5 = 16 quanta per bit, and
        ' every channel starts in use.
        Dim param As New ClassCANParameters
        param.Device.SeriesName = "RL78/F15"
        param.Device.DeviceName = "R5F113TL"
        param.Device.ChNum = chNum
        For i As Integer = 1 To chNum
            Dim ch As New ClassChInfo
            ch.Baudrate.Baudrate = "500"
            ch.Baudrate.Pr = 2
            ch.Baudrate.TSEG1 = 10
            ch.Baudrate.TSEG2 = 5
            ch.Baudrate.SJW = 1
            param.ChInfo.Add(ch)
            param.ChUse.Add(True)
        Next
        Return param
    End Function

    ''' <summary>
    ''' ClassChInfo is a class, so changes made through the returned object reach param.
    ''' </summary>
    Private Shared Function Channel(ByVal param As ClassCANParameters, ByVal index As Integer) As ClassChInfo
        Return param.ChInfo(index)
    End Function

    Private Function Generate(ByVal param As ClassCANParameters) As String
        ' GenerateFile writes every output beside the given .c path; the .c and .h texts are
        ' joined so that one Contains can search both.
        param.GenerateFile(Path.Combine(_dir, "can_cfg.c"))
        ' Line ends are those of the platform, so they are compared as LF.
        Dim text As String = File.ReadAllText(Path.Combine(_dir, "can_cfg.c")) & File.ReadAllText(Path.Combine(_dir, "can_cfg.h"))
        Return text.Replace(vbCrLf, vbLf)
    End Function

    <Fact>
    Public Sub RuleTablePacksEachRuleOfTheChannelsInUse()
        Dim param As ClassCANParameters = NewParameters(3)
        Dim rule As ClassChRxRule.StRxRule
        rule.IDE = EnumIDE.EXTENDED
        rule.RTR = EnumRTR.REMOTE
        rule.MirrorEnable = True
        rule.ID = &H18DAF110UI
        rule.IDMask = &H1FFFFFFF
        rule.DLCCheck = 8
        rule.RxLabel = 5
        rule.StoredArea = &H8501
        Channel(param, 0).RxRule.RuleList.Add(rule)
        Channel(param, 1).RxRule.RuleList.Add(NewRule(&H123, &H1))
        Channel(param, 2).RxRule.RuleList.Add(NewRule(&H456, &H2))
        ' Channel 2 leaves use, so its rule, with ID 0x456, must not appear.
        param.ChUse(2) = False

        Dim text As String = Generate(param)

        ' The extended ID is split into 0xF110 and the high word 0xF8DA, which is 0x18DA with
        ' 0xE000 added, while the standard rule's high word is 0; the masks give 0xFFFF, 0xDFFF
        ' and 0x07FF, 0x8000; the stored area passes through, and the last word is 0x8005 against
        ' 0x0000; no comma follows the last row.
        Assert.Contains("    { 0xF110U, 0xF8DAU, 0xFFFFU, 0xDFFFU, 0x8501U, 0x8005U }," & vbLf &
                        "    { 0x0123U, 0x0000U, 0x07FFU, 0x8000U, 0x0001U, 0x0000U }" & vbLf & "};", text)
        Assert.DoesNotContain("0x0456U", text)
    End Sub

    Private Shared Sub AssertCompiles(ByVal folder As String, ByVal file As String)
        ' gcc checks only the syntax, with the output folder on the include path so that the
        ' generated headers are found; gcc must be on PATH, or Process.Start throws.
        Dim gcc As New ProcessStartInfo("gcc", "-fsyntax-only -Wall -I """ & folder & """ """ & Path.Combine(folder, file) & """")
        gcc.UseShellExecute = False
        gcc.RedirectStandardError = True
        Using p As Process = Process.Start(gcc)
            ' Standard error is read to its end before the wait, so a full pipe cannot stall gcc
            ' while the test waits.
            Dim errors As String = p.StandardError.ReadToEnd()
            p.WaitForExit()
            Assert.True(p.ExitCode = 0, file & ": " & errors)
        End Using
    End Sub

    <Fact>
    Public Sub GeneratedFilesCompile()
        ' Two rules, both receive FIFOs, common FIFO 0 transmitting with its interval timer, /check.
        Dim param As ClassCANParameters = NewParameters(1)
        ' ArgCheck adds the __CHECK__ define, which the form sets when started with /check.
        param.ArgCheck = True
        Channel(param, 0).RxRule.RuleList.Add(NewRule(&H100, &H1))
        Channel(param, 0).RxRule.RuleList.Add(NewRule(&H200, &H8012))
        param.RxFIFO(0).Enable = True
        param.RxFIFO(0).StageNumber = EnumStageNumber.DEPTH_8
        param.RxFIFO(1).Enable = True
        param.RxFIFO(1).RxIntMode = EnumFIFOIntMode.EACH_MSG
        ' With on an array element of a structure writes into that element itself.
        With Channel(param, 0).TRFIFO(0)
            .Enable = True
            .TRFIFOMode = EnumTRFIFOMode.TX_MODE
            .StageNumber = EnumStageNumber.DEPTH_4
            .TxBuf = 2
            .IntervalEnable = True
            .IntervalClock = EnumIntervalClock.PCLOCK_2_10_DIV
            .IntervalNum = 20
        End With
        Dim text As String = Generate(param)
        Assert.Contains("#define __CHECK__", text)
        AssertCompiles(_dir, "can_cfg.c")
        AssertCompiles(_dir, "r_rl78_can_drv.c")

        ' Common FIFO 0 receiving, no rules.
        param = NewParameters(1)
        Channel(param, 0).TRFIFO(0).Enable = True
        Generate(param)
        AssertCompiles(_dir, "can_cfg.c")
        AssertCompiles(_dir, "r_rl78_can_drv.c")
        ' The register header is written too, even with no rules.
        Assert.True(File.Exists(Path.Combine(_dir, "r_rl78_can_sfr.h")))
    End Sub

    <Fact>
    Public Sub FifoBlocksFollowModeAndInterruptMode()
        Dim param As ClassCANParameters = NewParameters(1)
        param.RxFIFO(0).Enable = True
        param.RxFIFO(0).RxIntMode = EnumFIFOIntMode.EACH_MSG
        ' Threshold 5/8 is given only to show that each-message mode ignores it.
        param.RxFIFO(0).Threshold = EnumThreshold.THRESHOLD_5_8
        With Channel(param, 0).TRFIFO(0)
            .Enable = True
            .RxIE = True
            ' The interrupt mode is left at its default, which is threshold mode, so 3/8 is kept.
            .Threshold = EnumThreshold.THRESHOLD_3_8
        End With
        Dim text As String = Generate(param)
        ' Each-message mode fills the threshold slot with 1/8; a disabled FIFO is 0x0000U.
        Assert.Contains("CAN_FIFO_INT_EACH_MSG, CAN_FIFO_THRESHOLD_1_8)", text)
        Assert.Contains("#define CAN_CFG_RXFIFO1 \" & vbLf & "    0x0000U", text)
        ' The depth stays 0 because no StageNumber is set.
        Assert.Contains("CAN_CFG_TRFIFO_RXL(CAN_FIFO_DEPTH_0, CAN_ENABLE, \", text)
        Assert.Contains("CAN_FIFO_INT_THRESHOLD, CAN_FIFO_THRESHOLD_3_8)", text)
        Assert.Contains("    CAN_CFG_TRFIFO_RXH", text)

        With Channel(param, 0).TRFIFO(0)
            .TRFIFOMode = EnumTRFIFOMode.TX_MODE
            .TxIE = True
            .TxBuf = 3
        End With
        text = Generate(param)
        Assert.Contains("CAN_CFG_TRFIFO_TXL(CAN_FIFO_DEPTH_0, CAN_ENABLE, \", text)
        ' With the interval timer off, its clock and count are 0.
        Assert.Contains("    CAN_CFG_TRFIFO_TXH(CAN_TX_BUFFER_3, 0, 0)", text)

        ' Disabling the FIFO clears both halves to 0x0000U, whatever its mode.
        Channel(param, 0).TRFIFO(0).Enable = False
        text = Generate(param)
        Assert.Contains("#define CAN_CFG_TRFIFO0L \" & vbLf & "    0x0000U", text)
        Assert.Contains("#define CAN_CFG_TRFIFO0H \" & vbLf & "    0x0000U", text)
    End Sub

    <Fact>
    Public Sub PlaceholdersFollowTheSettings()
        Dim param As ClassCANParameters = NewParameters(1)
        ' Bits 0 to 3 are set, so TxIEs is 0xF.
        Channel(param, 0).TxBuffer.SetTxIEs(New Boolean() {True, True, True, True})
        Channel(param, 0).TRFIFO(0).Enable = True
        Channel(param, 0).TRFIFO(0).TxBuf = 1
        param.GlobalSetting.DLCReplace = True
        param.GlobalSetting.IntervalPr = 12

        ' In receive mode every buffer keeps its interrupt; in transmit mode the FIFO's buffer loses it.
        Assert.Equal("(0x000FU)", param.GetNewLine("([!TXBUF_IE]U)", "x"))
        Channel(param, 0).TRFIFO(0).TRFIFOMode = EnumTRFIFOMode.TX_MODE
        ' Transmit mode with TxBuf 1 clears bit 1, so 0xF without 0x2 gives 0xD, while the stored
        ' TxIEs stays 0xF.
        Assert.Equal("(0x000DU)", param.GetNewLine("([!TXBUF_IE]U)", "x"))
        Assert.Equal(&HFUS, Channel(param, 0).TxBuffer.TxIEs)
        Assert.Equal("USE_TX_MODE", param.GetNewLine("[!TRFIFO0_MODE]", "x"))

        ' DLC replacement counts only with the DLC check on; the interval prescaler only when enabled.
        Assert.Equal("CAN_DISABLE", param.GetNewLine("CAN_[!DLC_REPLACE]", "x"))
        param.GlobalSetting.DLCCheck = True
        Assert.Equal("CAN_ENABLE", param.GetNewLine("CAN_[!DLC_REPLACE]", "x"))
        Assert.Equal("0", param.GetNewLine("[!IT_PR]", "x"))
        param.GlobalSetting.IntervalEnable = True
        Assert.Equal("12", param.GetNewLine("[!IT_PR]", "x"))

        ' The second argument is the file base, upper-cased with '-' and '.' turned into '_'.
        Assert.Equal("#ifndef MY_CFG_1_H", param.GetNewLine("#ifndef [!FILEBASE_UPPER]_H", "my-cfg.1"))
        Assert.Equal("RL78/F15 (R5F113TL)", param.GetNewLine("[!DEVICE]", "x"))
        ' An unknown placeholder becomes empty and leaves both spaces.
        Assert.Equal("a  b", param.GetNewLine("a [!UNKNOWN] b", "x"))
    End Sub
End Class
