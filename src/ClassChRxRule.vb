Imports System.Xml.Serialization

''' <summary>
''' The receive rules of one channel.
''' </summary>
Public Class ClassChRxRule
    Public Structure StRxRule
        <XmlAttribute()> Dim IDE As EnumIDE
        <XmlAttribute()> Dim RTR As EnumRTR
        <XmlAttribute()> Dim ID As UInteger
        <XmlAttribute()> Dim IDMask As UInteger
        ''' <summary>
        ''' 0 is no check, 1 to 8 the DLC checked.
        ''' </summary>
        <XmlAttribute()> Dim DLCCheck As Byte
        <XmlAttribute()> Dim MirrorEnable As Boolean
        <XmlAttribute()> Dim RxLabel As UShort
        ''' <summary>
        ''' Stored-area code, e.g. &amp;H8501 is RxBuffer 5 and RxFIFO0.
        ''' </summary>
        <XmlAttribute()> Dim StoredArea As UShort
    End Structure

    ''' <summary>
    ''' Holds StRxRule items; XmlArrayItem with the type lets the serializer read them back.
    ''' </summary>
    <XmlArrayItem("RxRule", GetType(StRxRule))> _
    Public RuleList As New ArrayList
End Class
