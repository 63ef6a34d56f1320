' Holds one CAN controller configuration, saves it as XML, and generates C configuration source
' from it. GenerateFile splits the target path into a folder and a base name, then calls
' GenerateCFile, GenerateHFile and GenerateDrvFile in that order. The C and H generators read
' embedded templates line by line. A line starting with "%" is a block marker that GenerateBlock
' expands into several output lines. Any other line goes through GetNewLine, which replaces one
' "[!TAG]" placeholder with a value from the public fields. Most per-channel output reads only
' ChInfo(0), so ChInfo must hold at least one ClassChInfo before generation.
Option Explicit On

Imports System.Xml.Serialization
Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions

Public Class ClassCANParameters
    ''' <summary>
    ''' When True, the "%check_opt%" marker emits "#define __CHECK__" followed by a blank line;
    ''' otherwise that marker emits nothing.
    ''' </summary>
    Public ArgCheck As Boolean
    ''' <summary>
    ''' Supplies the "[!DEVICE]" text, formatted as "SeriesName (DeviceName)".
    ''' </summary>
    Public Device As StDevice
    Public GlobalSetting As StGlobal

    ''' <summary>
    ''' Written out unchanged as the "[!RX_BUF_NUM]" value.
    ''' </summary>
    Public RxBufNumber As Byte
    ''' <summary>
    ''' XmlElement makes the serializer write each array entry as a repeated RxFIFO element with no
    ''' wrapper. The bound of 1 gives two entries, indexes 0 and 1, which the "[!RXFIFO0_MODE]" and
    ''' "[!RXFIFO1_MODE]" tags read directly.
    ''' </summary>
    <XmlElement("RxFIFO")> _
    Public RxFIFO(1) As StRxFIFO

    ''' <summary>
    ''' ArrayList is untyped, so XmlArrayItem tells the serializer that each element is a Boolean.
    ''' Entry i marks whether channel i's reception rules go into the rule table.
    ''' </summary>
    <XmlArrayItem("ChUse", GetType(Boolean))> _
    Public ChUse As New ArrayList
    ''' <summary>
    ''' Parallel to ChUse: entry i must be a ClassChInfo for channel i. The rule-table block casts
    ''' every index that ChUse enables, and most other code reads index 0 only.
    ''' </summary>
    <XmlArrayItem("ChInfo", GetType(ClassChInfo))> _
    Public ChInfo As New ArrayList


    ''' <summary>
    ''' Save the file of setting
    ''' </summary>
    ''' <param name="filename"></param>
    ''' <returns></returns>
    Public Function WriteSettingFile(ByVal filename As String) As Boolean
        ' XmlSerializer writes the public fields and properties of this instance, including the
        ' attributed ArrayLists.
        Dim serializer As New XmlSerializer(GetType(ClassCANParameters))
        Dim sw As FileStream = Nothing

        Try
            ' FileMode.Create truncates an existing file, so a save always replaces the previous
            ' settings. On any exception the stream is closed, a message box is shown, and the
            ' function returns False.
            sw = New FileStream(filename, FileMode.Create)
            serializer.Serialize(sw, Me)
            sw.Close()
        Catch ex As Exception
            If sw IsNot Nothing Then sw.Close()
            MsgBox("Can not save the setting file")
            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Generate a  block
    ''' </summary>
    ''' <param name="sw"></param>
    ''' <param name="strLine"></param>
    ''' <remarks></remarks>
    Private Sub GenerateBlock(ByVal sw As StreamWriter, ByVal strLine As String)
        ' strLine is the whole marker line from a template. Only exact matches produce output; any
        ' other "%" line writes nothing here.
        Select Case strLine
            Case "%check_opt%" 'check option
                If ArgCheck Then
                    sw.WriteLine("#define __CHECK__")
                    sw.WriteLine("")
                End If
            Case "%g_rxrule_table%"
                ' Tracks whether any entry has been written yet, across all channels. The comma
                ' separator is therefore written before every entry except the first, and the last
                ' entry has no trailing comma.
                Dim bFirst As Boolean = False
                ' ChUse.Item(i) returns Object and is used directly as a Boolean, which relies on
                ' implicit conversion.
                For i As Integer = 0 To ChUse.Count - 1
                    If ChUse.Item(i) Then
                        Dim bFirst2 As Boolean = False
                        For Each rule As ClassChRxRule.StRxRule In DirectCast(ChInfo.Item(i), ClassChInfo).RxRule.RuleList
                            If bFirst Then
                                sw.WriteLine(",")
                            Else
                                bFirst = True
                            End If

                            ' Each rule packs into six 16-bit words. Worked example: ID
                            ' &H12345678, extended, data frame, mirror off gives setting(0)=&H5678
                            ' and setting(1)=&H1234+&H8000=&H9234.
                            Dim setting(5) As UShort
                            setting(0) = rule.ID Mod &H10000
                            setting(1) = rule.ID >> 16
                            ' Bits 15, 14 and 13 of the high ID word carry the extended-ID,
                            ' remote-frame and mirror flags. They are added on top of the upper 16
                            ' ID bits.
                            If (rule.IDE = EnumIDE.EXTENDED) Then setting(1) += &H8000
                            If (rule.RTR = EnumRTR.REMOTE) Then setting(1) += &H4000
                            If (rule.MirrorEnable) Then setting(1) += &H2000
                            setting(2) = rule.IDMask Mod &H10000
                            setting(3) = rule.IDMask >> 16
                            ' In the mask's high word, bits 15 and 14 are set whenever IDE or RTR
                            ' is not ANY, so those attributes are then compared. When ANY, the bit
                            ' stays clear and the attribute is ignored.
                            If (rule.IDE <> EnumIDE.ANY) Then setting(3) += &H8000
                            If (rule.RTR <> EnumRTR.ANY) Then setting(3) += &H4000
                            ' setting(4) starts at zero, so "+=" leaves it equal to StoredArea.
                            setting(4) += rule.StoredArea
                            ' DLCCheck occupies the upper nibble and RxLabel the lower bits. For
                            ' example, DLCCheck 8 with RxLabel 3 gives &H8003.
                            setting(5) = rule.DLCCheck * &H1000
                            setting(5) += rule.RxLabel
                            sw.Write( _
                                String.Format( _
                                    "    {{ 0x{0:X4}U, 0x{1:X4}U, 0x{2:X4}U, 0x{3:X4}U, 0x{4:X4}U, 0x{5:X4}U }}", _
                                    setting(0), setting(1), setting(2), setting(3), setting(4), setting(5)))
                        Next rule
                    End If
                Next
                ' Ends the last entry's line. If no channel is enabled or no rules exist, only an
                ' empty line is written.
                sw.WriteLine("")

            Case "%rx_fifo_cfg%" 'rx fifo 
                ' Writes one CAN_CFG_RXFIFOn macro per FIFO, with a blank line between them but
                ' none after the last. A disabled FIFO is defined as 0x0000U.
                For i As Integer = LBound(RxFIFO) To UBound(RxFIFO)
                    Dim curRxFifo As StRxFIFO = RxFIFO(i)
                    sw.WriteLine("#define CAN_CFG_RXFIFO{0} \", i)
                    If curRxFifo.Enable Then
                        sw.WriteLine("    CAN_CFG_RXFIFO(CAN_FIFO_{0}, CAN_{1}, \", _
                                [Enum].GetName(GetType(EnumStageNumber), curRxFifo.StageNumber), _
                                [Enum].GetName(GetType(EnumEnable), CByte(curRxFifo.RxIE)))
                        sw.Write("                   CAN_FIFO_INT_{0}, ", _
                                 [Enum].GetName(GetType(EnumFIFOIntMode), curRxFifo.RxIntMode))
                        ' The macro always needs a threshold argument. Outside THRESHOLD interrupt
                        ' mode, THRESHOLD_1_8 is written in place of the stored value.
                        Dim threshold As EnumThreshold
                        If (curRxFifo.RxIntMode = EnumFIFOIntMode.THRESHOLD) Then
                            threshold = curRxFifo.Threshold
                        Else
                            threshold = EnumThreshold.THRESHOLD_1_8
                        End If
                        sw.WriteLine("CAN_FIFO_{0})", [Enum].GetName(GetType(EnumThreshold), threshold))
                    Else
                        sw.WriteLine("    0x0000U")
                    End If

                    If i <> UBound(RxFIFO) Then sw.WriteLine("")
                Next
            Case "%g_func_l%"
                ' Error interrupt enables come only from channel 0. Each value is converted to
                ' Byte and then looked up as an EnumEnable name, so the text is CAN_ plus that
                ' name.
                Dim curCh As ClassChInfo = ChInfo(0)
                sw.WriteLine("    CAN_CFG_FUNCL(CAN_{0}, CAN_{1}, CAN_{2}, CAN_{3}, \", _
                        [Enum].GetName(GetType(EnumEnable), CByte(curCh.ErrorInfo.PErrorIE)), _
                        [Enum].GetName(GetType(EnumEnable), CByte(curCh.ErrorInfo.WarningIE)), _
                        [Enum].GetName(GetType(EnumEnable), CByte(curCh.ErrorInfo.PassiveIE)), _
                        [Enum].GetName(GetType(EnumEnable), CByte(curCh.ErrorInfo.BoffStartIE)))
                sw.WriteLine("                  CAN_{0}, CAN_{1}, CAN_{2}, CAN_{3})", _
                        [Enum].GetName(GetType(EnumEnable), CByte(curCh.ErrorInfo.BoffRecoveryIE)), _
                        [Enum].GetName(GetType(EnumEnable), CByte(curCh.ErrorInfo.OverloadFrameIE)), _
                        [Enum].GetName(GetType(EnumEnable), CByte(curCh.ErrorInfo.DominantLockIE)), _
                        [Enum].GetName(GetType(EnumEnable), CByte(curCh.ErrorInfo.ArbitrationLostIE)))
            Case "%g_func_h%"
                With DirectCast(ChInfo.Item(0), ClassChInfo)
                    sw.WriteLine("    CAN_CFG_FUNCH(CAN_{0}, CAN_BOFF_RECOVERY_{1}, CAN_ERRDISP_{2})", _
                            [Enum].GetName(GetType(EnumEnable), CByte(.TxBuffer.TxAbortIE)), _
                            [Enum].GetName(GetType(EnumBoffRecovery), .ErrorInfo.BOffRecovery), _
                            [Enum].GetName(GetType(EnumErrDisp), .ErrorInfo.ErrDisp))
                End With
            Case "%g_baudrate_l%"
                Dim curCh As ClassChInfo = ChInfo(0)
                ' The stored prescaler is written minus one. For example, Pr = 4 becomes
                ' "CAN_CFG_BAUDRATEL(3U)".
                sw.WriteLine("    CAN_CFG_BAUDRATEL({0}U)", curCh.Baudrate.Pr - 1)
            Case "%g_baudrate_h%" 'baudrate
                Dim curCh As ClassChInfo = ChInfo(0)
                ' TSEG1, TSEG2 and SJW are inserted as raw numbers into the macro names. For
                ' example, 5, 2, 1 gives CAN_TSEG1_5TQ, CAN_TSEG2_2TQ and CAN_SJW_1TQ.
                sw.WriteLine("    CAN_CFG_BAUDRATEH(CAN_TSEG1_{0}TQ, CAN_TSEG2_{1}TQ, CAN_SJW_{2}TQ)", _
                        curCh.Baudrate.TSEG1, curCh.Baudrate.TSEG2, curCh.Baudrate.SJW)
            Case "%g_trfifo_l%" 'trx fifo
                Dim cInfo As ClassChInfo = DirectCast(ChInfo(0), ClassChInfo)
                Dim trfifo As StTRFIFO() = cInfo.TRFIFO

                ' Low half of the channel 0 transmit/receive FIFO setting. RX mode and TX mode
                ' write different macros, and a disabled FIFO writes 0x0000U.
                If trfifo(0).Enable Then
                    sw.Write("    CAN_CFG_TRFIFO_")
                    If (trfifo(0).TRFIFOMode = EnumTRFIFOMode.RX_MODE) Then
                        sw.Write("RXL(CAN_FIFO_{0}, ", [Enum].GetName(GetType(EnumStageNumber), trfifo(0).StageNumber))
                        sw.WriteLine("CAN_{0}, \", [Enum].GetName(GetType(EnumEnable), CByte(trfifo(0).RxIE)))
                        ' Indents the continuation line by 23 spaces so it aligns under the
                        ' macro's first argument.
                        sw.Write("".PadRight(23))
                        sw.Write("CAN_FIFO_INT_{0}, ", [Enum].GetName(GetType(EnumFIFOIntMode), trfifo(0).TxRxIntMode))
                        ' As with the receive FIFOs, the THRESHOLD_1_8 constant is written unless
                        ' threshold interrupt mode is selected.
                        If trfifo(0).TxRxIntMode = EnumFIFOIntMode.THRESHOLD Then
                            sw.WriteLine("CAN_FIFO_{0})", [Enum].GetName(GetType(EnumThreshold), trfifo(0).Threshold))
                        Else
                            sw.WriteLine("CAN_FIFO_THRESHOLD_1_8)")
                        End If
                    ElseIf trfifo(0).TRFIFOMode = EnumTRFIFOMode.TX_MODE Then
                        sw.Write("TXL(CAN_FIFO_{0}, ", [Enum].GetName(GetType(EnumStageNumber), trfifo(0).StageNumber))
                        sw.WriteLine("CAN_{0}, \", [Enum].GetName(GetType(EnumEnable), CByte(trfifo(0).TxIE)))
                        sw.Write("".PadRight(23))
                        sw.WriteLine("CAN_FIFO_INT_{0})", [Enum].GetName(GetType(EnumFIFOIntMode), trfifo(0).TxRxIntMode))
                    End If
                Else
                    sw.WriteLine("    0x0000U")
                End If



            Case "%g_trfifo_h%"
                Dim cInfo As ClassChInfo = DirectCast(ChInfo(0), ClassChInfo)
                Dim trfifo As StTRFIFO() = cInfo.TRFIFO

                ' High half of the same FIFO setting. RX mode writes the parameterless RXH macro.
                ' TX mode writes the linked transmit buffer number plus either the interval clock
                ' and count, or "0, 0" when the interval is disabled.
                If trfifo(0).Enable Then
                    If (trfifo(0).TRFIFOMode = EnumTRFIFOMode.RX_MODE) Then
                        sw.WriteLine("    CAN_CFG_TRFIFO_RXH")
                    ElseIf trfifo(0).TRFIFOMode = EnumTRFIFOMode.TX_MODE Then
                        sw.Write("    CAN_CFG_TRFIFO_TXH(")
                        sw.Write("CAN_TX_BUFFER_{0}, ", trfifo(0).TxBuf)
                        If trfifo(0).IntervalEnable Then
                            sw.Write("CAN_IT_{0}, {1}U)", [Enum].GetName(GetType(EnumIntervalClock), trfifo(0).IntervalClock), trfifo(0).IntervalNum)
                        Else
                            sw.Write("0, 0)")
                        End If
                        sw.WriteLine("")
                    End If
                Else
                    sw.WriteLine("    0x0000U")
                End If


        End Select
    End Sub

    ''' <summary>
    ''' Generate a device-dependent block
    ''' </summary>
    ''' <param name="sw"></param>
    ''' <param name="strLine"></param>
    ''' <remarks></remarks>
    Public Sub GenerateDevBlock(ByVal sw As StreamWriter, ByVal strLine As String)
    End Sub

    ''' <summary>
    ''' Generate a device-dependent line
    ''' </summary>
    ''' <param name="strLine"></param>
    ''' <remarks></remarks>
    Public Function GetNewDevLine(ByVal strLine As String) As String
        Return strLine
    End Function

    ' Get a changed line
    Public Function GetNewLine(ByVal strLine As String, ByVal filebase As String) As String
        ' The pattern is greedy, so the match runs from the first "[!" to the last "]" on the
        ' line. Only this one match is examined, so each call replaces at most one placeholder.
        Dim result As Match = Regex.Match(strLine, "\[\!.*\]")
        If result.Success Then
            Dim replaceText As String = ""
            Select Case result.Value
                Case "[!FILEBASE]" 'filebase
                    replaceText = filebase
                Case "[!FILEBASE_UPPER]" 'filebase upper case
                    ' Every character outside 0-9, A-Z and a-z becomes an underscore before
                    ' upper-casing. For example, "my-cfg.1" becomes "MY_CFG_1".
                    replaceText = Regex.Replace(filebase, "[^0-9A-Za-z]", "_").ToUpper
                Case "[!DEVICE]" 'series
                    replaceText = String.Format("{0} ({1})", Me.Device.SeriesName, Me.Device.DeviceName)
                Case "[!RX_RULE_CH0_NUM]" 'reception rule table number
                    ' The rule count from channel 0 is assigned to a String through implicit
                    ' conversion.
                    replaceText = DirectCast(ChInfo(0), ClassChInfo).RxRule.RuleList.Count
                Case "[!RX_BUF_NUM]" 'reception buffer number
                    replaceText = Me.RxBufNumber.ToString
                Case "[!MSG_LOST_IE]" 'msg lost
                    replaceText = [Enum].GetName(GetType(EnumEnable), CByte(Me.GlobalSetting.MsgLostIE))
                Case "[!DLC_ERROR_IE]" 'dlc error
                    replaceText = [Enum].GetName(GetType(EnumEnable), CByte(Me.GlobalSetting.DLCIE))
                Case "[!TX_PRIORITY]" 'tx priority
                    replaceText = [Enum].GetName(GetType(EnumTxPriority), Me.GlobalSetting.TxPriority)
                Case "[!DLC_CHECK]" 'dlc check
                    replaceText = [Enum].GetName(GetType(EnumEnable), CByte(Me.GlobalSetting.DLCCheck))
                Case "[!DLC_REPLACE]" 'dlc replace
                    ' Reports enabled only as far as DLCCheck And DLCReplace allows, so the
                    ' replace setting follows the check setting.
                    replaceText = [Enum].GetName(GetType(EnumEnable), CByte(Me.GlobalSetting.DLCCheck And Me.GlobalSetting.DLCReplace))
                Case "[!MIRROR]" 'mirror
                    replaceText = [Enum].GetName(GetType(EnumEnable), CByte(Me.GlobalSetting.Mirror))
                Case "[!CAN_CLOCK]" 'can clock
                    replaceText = [Enum].GetName(GetType(EnumCANClock), Me.GlobalSetting.CANClock)
                Case "[!TS_CLOCK]" 'time stamp clock
                    replaceText = [Enum].GetName(GetType(EnumTSClock), Me.GlobalSetting.TSClock)
                Case "[!TS_PR]" 'ts prescaler
                    replaceText = [Enum].GetName(GetType(EnumTSPrescaler), Me.GlobalSetting.TSPr)
                Case "[!IT_PR]" 'it prescaler
                    ' The interval prescaler is written only when the interval timer is on;
                    ' otherwise "0" is written.
                    If GlobalSetting.IntervalEnable Then
                        replaceText = GlobalSetting.IntervalPr.ToString
                    Else
                        replaceText = "0"
                    End If

                Case "[!TXBUF_IE]" 'tx ie
                    Dim curCh As ClassChInfo = Me.ChInfo(0)
                    ' In RX mode the channel's transmit interrupt mask is written as four hex
                    ' digits. In TX mode the buffer claimed by the FIFO is cleared from the mask
                    ' first.
                    If curCh.TRFIFO(0).TRFIFOMode = EnumTRFIFOMode.RX_MODE Then
                        replaceText = "0x" + curCh.TxBuffer.TxIEs.ToString("X4")
                    Else
                        ' Rebuilds the mask in a fresh ClassTxBuffer from four flags. The flag at
                        ' the FIFO's TxBuf index is forced False; for example, TxBuf 2 drops
                        ' buffer 2's enable while buffers 0, 1 and 3 keep theirs.
                        Dim ctxB As New ClassTxBuffer
                        Dim arTxIEs(3) As Boolean
                        For i As Integer = 0 To 3
                            If (i = curCh.TRFIFO(0).TxBuf) Then
                                arTxIEs(i) = False
                            Else
                                arTxIEs(i) = curCh.TxBuffer.GetTxIE(i)
                            End If
                        Next i
                        ctxB.SetTxIEs(arTxIEs)
                        replaceText = "0x" + ctxB.TxIEs.ToString("X4")
                    End If

                Case "[!RXFIFO0_MODE]" 'rxfifo
                    If Me.RxFIFO(0).Enable Then
                        replaceText = "USE"
                    Else
                        replaceText = "NOUSE"
                    End If
                Case "[!RXFIFO1_MODE]" 'rxfifo
                    If Me.RxFIFO(1).Enable Then
                        replaceText = "USE"
                    Else
                        replaceText = "NOUSE"
                    End If
                Case "[!TRFIFO0_MODE]" 'trfifo 0
                    ' Stays "NOUSE" when the FIFO is disabled, and also when it is enabled with a
                    ' mode other than TX or RX.
                    replaceText = "NOUSE"
                    Dim curTRFifo As StTRFIFO = DirectCast(Me.ChInfo(0), ClassChInfo).TRFIFO(0)
                    If curTRFifo.Enable Then
                        If curTRFifo.TRFIFOMode = EnumTRFIFOMode.TX_MODE Then
                            replaceText = "USE_TX_MODE"
                        ElseIf curTRFifo.TRFIFOMode = EnumTRFIFOMode.RX_MODE Then
                            replaceText = "USE_RX_MODE"
                        End If
                    End If


                ' Unrecognised tags leave replaceText empty, so the tag is removed from the line
                ' by the replacement below.
                Case Else

            End Select
            ' String.Replace substitutes every occurrence of the matched text on the line, not
            ' only the first.
            strLine = strLine.Replace(result.Value, replaceText)
        End If
        Return strLine
    End Function

    ''' <summary>
    ''' Generate a source file
    ''' </summary>
    ''' <param name="path">path</param>
    ''' <param name="filebase">file base name</param>
    ''' <remarks></remarks>
    Public Function GenerateCFile(ByVal path As String, ByVal filebase As String) As Boolean
        Dim templateText() As String
        Dim sw As StreamWriter = Nothing
        Try
            ' The template resource is split on CRLF. ReDim Preserve then drops the final element,
            ' the empty string that follows a trailing CRLF.
            templateText = My.Resources.TemplateConfigC.Split(New String() {vbCrLf}, StringSplitOptions.None)
            ReDim Preserve templateText(templateText.Count - 2)

            ' Overwrites path\filebase.c using code page 932. The path is joined with a literal
            ' backslash, so path should not already end with one.
            sw = New StreamWriter(path + "\" + filebase + ".c", False, Encoding.GetEncoding(932))

            For Each line As String In templateText
                If line.Length = 0 Then 'nothing data
                    sw.WriteLine(line)
                ElseIf line(0) <> "%" Then 'normal string
                    ' Replaces every "[!FILEBASE]" occurrence beforehand, because GetNewLine
                    ' substitutes only one placeholder per line.
                    If line.IndexOf("[!FILEBASE]") > 0 Then
                        line = line.Replace("[!FILEBASE]", filebase)
                    End If
                    line = GetNewLine(line, filebase)
                    sw.WriteLine(line)
                Else
                    ' A marker line goes first to GenerateBlock, then to GenerateDevBlock, which
                    ' writes nothing.
                    Me.GenerateBlock(sw, line)
                    Me.GenerateDevBlock(sw, line)
                End If
            Next
            sw.Close()
        Catch ex As Exception
            If sw IsNot Nothing Then sw.Close()
            MsgBox("Can not make the file")
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Generate a header file
    ''' </summary>
    ''' <param name="path"></param>
    ''' <param name="filebase"></param>
    ''' <remarks></remarks>
    Public Function GenerateHFile(ByVal path As String, ByVal filebase As String) As Boolean
        Dim templateText() As String
        Dim sw As StreamWriter = Nothing
        Try
            ' Same line handling as GenerateCFile, but it reads the header template and writes
            ' path\filebase.h. It does not pre-replace "[!FILEBASE]" and does not call
            ' GenerateDevBlock.
            templateText = My.Resources.TemplateConfigH.Split(New String() {vbCrLf}, StringSplitOptions.None)
            ReDim Preserve templateText(templateText.Count - 2)

            sw = New StreamWriter(path + "\" + filebase + ".h", False, Encoding.GetEncoding(932))

            For Each line As String In templateText
                If line.Length = 0 Then 'nothing data
                    sw.WriteLine(line)
                ElseIf line(0) <> "%" Then 'normal string
                    line = GetNewLine(line, filebase)
                    line = Me.GetNewDevLine(line)
                    sw.WriteLine(line)
                Else
                    Me.GenerateBlock(sw, line)
                End If
            Next
            sw.Close()
        Catch ex As Exception
            If sw IsNot Nothing Then sw.Close()
            MsgBox("Can not make the file")
        End Try
        Return True
    End Function


    Public Function GenerateDrvFile(ByVal folder As String, ByVal filebase As String) As Boolean
        Try
            ' Writes three fixed driver files from resources into the folder, overwriting any
            ' existing copies. Only the driver .c text has "[!FILEBASE]" substituted. If an
            ' exception occurs, files written before it stay on disk and the function returns
            ' False.
            Dim sw As New StreamWriter(folder + "\r_rl78_can_drv.c", False, Encoding.GetEncoding(932))
            sw.Write(My.Resources.r_rl78_can_drv_c.Replace("[!FILEBASE]", filebase))
            sw.Close()
            sw = New StreamWriter(folder + "\r_rl78_can_drv.h", False, Encoding.GetEncoding(932))
            sw.Write(My.Resources.r_rl78_can_drv_h)
            sw.Close()
            sw = New StreamWriter(folder + "\r_rl78_can_sfr.h", False, Encoding.GetEncoding(932))
            sw.Write(My.Resources.r_rl78_can_sfr_h)
            sw.Close()
        Catch ex As Exception
            MsgBox("Can not make the file")
            Return False
        End Try

        Return True
    End Function


    Public Function GenerateFile(ByVal path As String) As Boolean
        ' The extension of the chosen path is discarded; the generated files use .c and .h beside
        ' it.
        Dim folder As String = System.IO.Path.GetDirectoryName(path)
        Dim filebase As String = System.IO.Path.GetFileNameWithoutExtension(path)

        GenerateCFile(folder, filebase)
        GenerateHFile(folder, filebase)
        GenerateDrvFile(folder, filebase)

        Return True
    End Function

    ''' <summary>
    ''' XmlSerializer requires a public parameterless constructor to create instances.
    ''' </summary>
    Public Sub New()
    End Sub
End Class
