' Value-type records and byte-backed enumerations that together describe a CAN controller setup:
' the device, global options, per-channel bit timing and error handling, and the transmit/receive
' and receive FIFO settings. The structures hold enum-typed fields, so a default-initialized
' structure selects the member with code 0 in each enum. Fields marked XmlAttribute are written by
' XmlSerializer as attributes of their element, and the other fields become child elements. Enum
' fields serialize by member name, not by their byte code.
Imports System.Xml.Serialization

#Region "CAN Configuration Strucure"
Public Structure StDevice
    Dim SeriesName As String
    Dim DeviceName As String
    Dim MainClock As Integer
    Dim PClock As Integer
    Dim ChNum As Byte
End Structure

Public Structure StGlobal
    Dim TxPriority As EnumTxPriority
    Dim DLCCheck As Boolean
    Dim DLCReplace As Boolean
    Dim Mirror As Boolean
    Dim CANClock As EnumCANClock
    ''' <summary>
    ''' MainClock and PClock are strings here but Integer in StDevice, so copying between the two
    ''' structures needs a conversion.
    ''' </summary>
    Dim MainClock As String
    Dim PClock As String
    Dim IntervalEnable As Boolean
    Dim IntervalPr As UShort
    Dim TSClock As EnumTSClock
    Dim TSPr As EnumTSPrescaler
    Dim DLCIE As Boolean
    Dim MsgLostIE As Boolean
End Structure

Public Structure StChBaudrate
    <XmlAttribute()> Dim Baudrate As String
    ''' <summary>
    ''' The XML attribute is named Prescaler, not Pr, so documents must use that name to fill this
    ''' field.
    ''' </summary>
    <XmlAttribute("Prescaler")> Dim Pr As UShort
    <XmlAttribute()> Dim TSEG1 As Byte
    <XmlAttribute()> Dim TSEG2 As Byte
    <XmlAttribute()> Dim SJW As Byte
End Structure

Public Structure StChError
    Dim ArbitrationLostIE As Boolean
    Dim DominantLockIE As Boolean
    Dim OverloadFrameIE As Boolean
    Dim BoffRecoveryIE As Boolean
    Dim BoffStartIE As Boolean
    Dim PassiveIE As Boolean
    Dim WarningIE As Boolean
    Dim PErrorIE As Boolean
    Dim BOffRecovery As EnumBoffRecovery
    Dim ErrDisp As EnumErrDisp
End Structure

Public Structure StTRFIFO
    ' Primary key
    <XmlAttribute()> Dim Enable As Boolean

    ' Setting parameter
    <XmlAttribute()> Dim TRFIFOMode As EnumTRFIFOMode
    ''' <summary>
    ''' Holds the enum code, not the depth itself: a depth of 16 is stored as code 3 (DEPTH_16).
    ''' </summary>
    <XmlAttribute()> Dim StageNumber As EnumStageNumber
    <XmlAttribute()> Dim TxBuf As Byte
    <XmlAttribute()> Dim TxIE As Boolean
    <XmlAttribute()> Dim RxIE As Boolean
    <XmlAttribute()> Dim TxRxIntMode As EnumFIFOIntMode
    <XmlAttribute()> Dim Threshold As EnumThreshold
    <XmlAttribute()> Dim IntervalEnable As Boolean
    <XmlAttribute()> Dim IntervalClock As EnumIntervalClock
    <XmlAttribute()> Dim IntervalNum As Byte

End Structure

Public Structure StRxFIFO
    <XmlAttribute()> Dim Enable As Boolean
    <XmlAttribute()> Dim StageNumber As EnumStageNumber
    <XmlAttribute()> Dim RxIE As Boolean
    <XmlAttribute()> Dim RxIntMode As EnumFIFOIntMode
    <XmlAttribute()> Dim Threshold As EnumThreshold
End Structure
#End Region

#Region "Enum"
''' <summary>
''' ENABLE is 255 (every bit of the byte set), not 1.
''' </summary>
Public Enum EnumEnable As Byte
    DISABLE = 0
    ENABLE = 255
End Enum

''' <summary>
''' Codes run 0 to 7 in order, and the depth shows only in the member name, so the code cannot be
''' used as a count.
''' </summary>
Public Enum EnumStageNumber As Byte
    DEPTH_0 = 0
    DEPTH_4 = 1
    DEPTH_8 = 2
    DEPTH_16 = 3
    DEPTH_32 = 4
    DEPTH_48 = 5
    DEPTH_64 = 6
    DEPTH_128 = 7
End Enum

Public Enum EnumFIFOIntMode As Byte
    THRESHOLD = 0
    EACH_MSG = 1
End Enum

''' <summary>
''' Codes 0 to 6 name fill levels in eighths, one eighth per step above code 0, and code 7
''' (THRESHOLD_FULL) is the full 8/8 level.
''' </summary>
Public Enum EnumThreshold As Byte
    THRESHOLD_1_8 = 0
    THRESHOLD_2_8 = 1
    THRESHOLD_3_8 = 2
    THRESHOLD_4_8 = 3
    THRESHOLD_5_8 = 4
    THRESHOLD_6_8 = 5
    THRESHOLD_7_8 = 6
    THRESHOLD_FULL = 7
End Enum

Public Enum EnumIntervalClock As Byte
    CAN_BIT_CLK = 0
    PCLOCK_2 = 1
    PCLOCK_2_10_DIV = 2
End Enum

Public Enum EnumTRFIFOMode As Byte
    RX_MODE = 0
    TX_MODE = 1
    GW_MODE = 2
End Enum

''' <summary>
''' ANY is 0 here and in EnumIDE, so a zero-initialized field selects ANY.
''' </summary>
Public Enum EnumRTR As Byte
    ANY = 0
    DATA = 1
    REMOTE = 2
End Enum

Public Enum EnumIDE As Byte
    ANY = 0
    STANDARD = 1
    EXTENDED = 2
End Enum

''' <summary>
''' Channel k's bit-timing clock has code k + 1, for example CAN3_BT_CLOCK = 4, and code 0 is
''' PCLOCK_2.
''' </summary>
Public Enum EnumTSClock As Byte
    PCLOCK_2 = 0
    CAN0_BT_CLOCK = 1
    CAN1_BT_CLOCK = 2
    CAN2_BT_CLOCK = 3
    CAN3_BT_CLOCK = 4
    CAN4_BT_CLOCK = 5
    CAN5_BT_CLOCK = 6
    CAN6_BT_CLOCK = 7
End Enum

''' <summary>
''' Code n divides by 2^n: TS_8_DIV is 3 and 2^3 = 8, and TS_32768_DIV is 15 and 2^15 = 32768.
''' </summary>
Public Enum EnumTSPrescaler As Byte
    TS_NO_DIV = 0
    TS_2_DIV = 1
    TS_4_DIV = 2
    TS_8_DIV = 3
    TS_16_DIV = 4
    TS_32_DIV = 5
    TS_64_DIV = 6
    TS_128_DIV = 7
    TS_256_DIV = 8
    TS_512_DIV = 9
    TS_1024_DIV = 10
    TS_2048_DIV = 11
    TS_4096_DIV = 12
    TS_8192_DIV = 13
    TS_16384_DIV = 14
    TS_32768_DIV = 15
End Enum


Public Enum EnumTxPriority As Byte
    ID_FIRST = 0
    BUF_IDX_FIRST = 1
End Enum

Public Enum EnumTxQueueIntMode As Byte
    EMPTY = 0
    EACH_MSG = 1
End Enum

Public Enum EnumCANClock As Byte
    PCLOCK_2 = 0
    MAIN_CLOCK = 1
End Enum

''' <summary>
''' Code 0 is ISO11898, so a default StChError uses that recovery mode.
''' </summary>
Public Enum EnumBoffRecovery As Byte
    ISO11898 = 0
    START_ENTRY = 1
    END_ENTRY = 2
    MANUAL_ENTRY = 3
End Enum

Public Enum EnumErrDisp As Byte
    FIRST_ERR_ONLY = 0
    ALL_ERR = 1
End Enum
#End Region
