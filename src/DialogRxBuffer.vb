' Dialog that picks a receive buffer setting by its position in a combo box and exposes that index
' as a Byte through RxBuffer.
Option Strict On
Option Compare Binary
Imports System.Windows.Forms

Public Class DialogRxBuffer

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Public Property RxBuffer As Byte
        Get
            Return CType(Me.cmbRxBuffer.SelectedIndex, Byte)
        End Get
        Set(ByVal value As Byte)
            ' Values at or past the item count are ignored, leaving the current selection as it
            ' is.
            If value < cmbRxBuffer.Items.Count Then
                Me.cmbRxBuffer.SelectedIndex = CType(value, Integer)
            End If
        End Set
    End Property

End Class
