' Device picker dialog whose tree holds series nodes with device nodes beneath them. OK is enabled
' only while a device node is selected, and the caller reads ChNum and DeviceInfo from that
' selection after the dialog closes. A device node's Tag holds its channel number, and its
' parent's Tag holds the peripheral and main clocks as comma-separated text.
Option Strict On
Option Compare Binary

Public Class DialogDevice
    Public ReadOnly Property ChNum As Byte
        Get
            ' Stays 0 unless a device-level node is selected.
            Dim mret As Byte = 0
            If Me.tvwDevice.SelectedNode IsNot Nothing AndAlso Me.tvwDevice.SelectedNode.Level = 2 Then
                mret = CType(Me.tvwDevice.SelectedNode.Tag, Byte)
            End If
            Return mret
        End Get
    End Property

    Public ReadOnly Property DeviceInfo As StDevice
        Get
            ' Fields start empty or zero, so callers get a blank record when no device is
            ' selected.
            Dim mret As StDevice
            mret.SeriesName = ""
            mret.DeviceName = ""
            mret.MainClock = 0
            mret.PClock = 0
            mret.ChNum = 0
            If Me.tvwDevice.SelectedNode IsNot Nothing AndAlso Me.tvwDevice.SelectedNode.Level = 2 Then
                mret.SeriesName = Me.tvwDevice.SelectedNode.Parent.Text
                mret.DeviceName = Me.tvwDevice.SelectedNode.Text
                mret.ChNum = CType(Me.tvwDevice.SelectedNode.Tag, Byte)

                Dim pos As Integer
                Dim tag As String = Me.tvwDevice.SelectedNode.Parent.Tag.ToString
                ' InStr is 1-based, so for a tag "20,40" pos is 3: Substring(0, 2) gives PClock 20
                ' and Substring(3) gives MainClock 40.
                pos = InStr(tag, ",")
                mret.PClock = CType(tag.Substring(0, pos - 1), Integer)
                mret.MainClock = CType(tag.Substring(pos), Integer)
            End If
            Return mret
        End Get
    End Property

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub tvwDevice_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvwDevice.AfterSelect
        With Me.tvwDevice.SelectedNode
            Me.OK_Button.Enabled = (.Level = 2)
        End With
    End Sub

    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.tvwDevice.ExpandAll()
    End Sub
End Class
