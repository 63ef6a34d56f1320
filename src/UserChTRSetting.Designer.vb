<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserChTRSetting
    Inherits System.Windows.Forms.UserControl

    'UserControl はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim ClassTxBuffer1 As RS_CAN_Configurator.ClassTxBuffer = New RS_CAN_Configurator.ClassTxBuffer
        Me.UserTRFIFO01 = New RS_CAN_Configurator.UserTRFIFO0
        Me.UserTxBuffer1 = New RS_CAN_Configurator.UserTxBuffer
        Me.SuspendLayout()
        '
        'UserTRFIFO01
        '
        Me.UserTRFIFO01.Location = New System.Drawing.Point(3, 3)
        Me.UserTRFIFO01.Name = "UserTRFIFO01"
        Me.UserTRFIFO01.Size = New System.Drawing.Size(464, 395)
        Me.UserTRFIFO01.TabIndex = 0
        Me.UserTRFIFO01.TxBufIndex = CType(-1, SByte)
        '
        'UserTxBuffer1
        '
        Me.UserTxBuffer1.Location = New System.Drawing.Point(3, 404)
        Me.UserTxBuffer1.Name = "UserTxBuffer1"
        Me.UserTxBuffer1.Size = New System.Drawing.Size(464, 99)
        Me.UserTxBuffer1.TabIndex = 1
        Me.UserTxBuffer1.Value = ClassTxBuffer1
        '
        'UserChTRSetting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.UserTxBuffer1)
        Me.Controls.Add(Me.UserTRFIFO01)
        Me.Name = "UserChTRSetting"
        Me.Size = New System.Drawing.Size(475, 510)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UserTRFIFO01 As RS_CAN_Configurator.UserTRFIFO0
    Friend WithEvents UserTxBuffer1 As UserTxBuffer
End Class
