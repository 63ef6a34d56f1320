<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserRxSetting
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UserRxSetting))
        Me.Label1 = New System.Windows.Forms.Label
        Me.nudRxBuffer = New System.Windows.Forms.NumericUpDown
        Me.UserRxFIFO1 = New RS_CAN_Configurator.UserRxFIFO
        Me.UserRxFIFO0 = New RS_CAN_Configurator.UserRxFIFO
        Me.lblRxBuffer = New System.Windows.Forms.Label
        CType(Me.nudRxBuffer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'nudRxBuffer
        '
        resources.ApplyResources(Me.nudRxBuffer, "nudRxBuffer")
        Me.nudRxBuffer.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.nudRxBuffer.Name = "nudRxBuffer"
        '
        'UserRxFIFO1
        '
        Me.UserRxFIFO1.IsModifyed = True
        resources.ApplyResources(Me.UserRxFIFO1, "UserRxFIFO1")
        Me.UserRxFIFO1.Name = "UserRxFIFO1"
        Me.UserRxFIFO1.RxFIFOIndex = CType(1, Byte)
        '
        'UserRxFIFO0
        '
        Me.UserRxFIFO0.IsModifyed = True
        resources.ApplyResources(Me.UserRxFIFO0, "UserRxFIFO0")
        Me.UserRxFIFO0.Name = "UserRxFIFO0"
        Me.UserRxFIFO0.RxFIFOIndex = CType(0, Byte)
        '
        'lblRxBuffer
        '
        resources.ApplyResources(Me.lblRxBuffer, "lblRxBuffer")
        Me.lblRxBuffer.Name = "lblRxBuffer"
        '
        'UserRxSetting
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lblRxBuffer)
        Me.Controls.Add(Me.nudRxBuffer)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.UserRxFIFO1)
        Me.Controls.Add(Me.UserRxFIFO0)
        Me.Name = "UserRxSetting"
        CType(Me.nudRxBuffer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents UserRxFIFO0 As RS_CAN_Configurator.UserRxFIFO
    Friend WithEvents UserRxFIFO1 As RS_CAN_Configurator.UserRxFIFO
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents nudRxBuffer As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblRxBuffer As System.Windows.Forms.Label

End Class
