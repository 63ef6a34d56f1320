<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserChError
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UserChError))
        Me.gbxErrorInterrupt = New System.Windows.Forms.GroupBox
        Me.chkArbitrationLostIE = New System.Windows.Forms.CheckBox
        Me.chkDominantLockIE = New System.Windows.Forms.CheckBox
        Me.chkOverloadFrameIE = New System.Windows.Forms.CheckBox
        Me.chkBoffRecoveryIE = New System.Windows.Forms.CheckBox
        Me.chkBoffStartIE = New System.Windows.Forms.CheckBox
        Me.chkPassiveIE = New System.Windows.Forms.CheckBox
        Me.chkWarningIE = New System.Windows.Forms.CheckBox
        Me.chkPErrorIE = New System.Windows.Forms.CheckBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.rbtManualEntry = New System.Windows.Forms.RadioButton
        Me.rbtEndEntry = New System.Windows.Forms.RadioButton
        Me.rbtStartEntry = New System.Windows.Forms.RadioButton
        Me.rbtISO11898 = New System.Windows.Forms.RadioButton
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.rbtAllErrDisp = New System.Windows.Forms.RadioButton
        Me.rbtFirstErrDisp = New System.Windows.Forms.RadioButton
        Me.gbxErrorInterrupt.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbxErrorInterrupt
        '
        Me.gbxErrorInterrupt.Controls.Add(Me.chkArbitrationLostIE)
        Me.gbxErrorInterrupt.Controls.Add(Me.chkDominantLockIE)
        Me.gbxErrorInterrupt.Controls.Add(Me.chkOverloadFrameIE)
        Me.gbxErrorInterrupt.Controls.Add(Me.chkBoffRecoveryIE)
        Me.gbxErrorInterrupt.Controls.Add(Me.chkBoffStartIE)
        Me.gbxErrorInterrupt.Controls.Add(Me.chkPassiveIE)
        Me.gbxErrorInterrupt.Controls.Add(Me.chkWarningIE)
        Me.gbxErrorInterrupt.Controls.Add(Me.chkPErrorIE)
        resources.ApplyResources(Me.gbxErrorInterrupt, "gbxErrorInterrupt")
        Me.gbxErrorInterrupt.Name = "gbxErrorInterrupt"
        Me.gbxErrorInterrupt.TabStop = False
        '
        'chkArbitrationLostIE
        '
        resources.ApplyResources(Me.chkArbitrationLostIE, "chkArbitrationLostIE")
        Me.chkArbitrationLostIE.Name = "chkArbitrationLostIE"
        Me.chkArbitrationLostIE.UseVisualStyleBackColor = True
        '
        'chkDominantLockIE
        '
        resources.ApplyResources(Me.chkDominantLockIE, "chkDominantLockIE")
        Me.chkDominantLockIE.Name = "chkDominantLockIE"
        Me.chkDominantLockIE.UseVisualStyleBackColor = True
        '
        'chkOverloadFrameIE
        '
        resources.ApplyResources(Me.chkOverloadFrameIE, "chkOverloadFrameIE")
        Me.chkOverloadFrameIE.Name = "chkOverloadFrameIE"
        Me.chkOverloadFrameIE.UseVisualStyleBackColor = True
        '
        'chkBoffRecoveryIE
        '
        resources.ApplyResources(Me.chkBoffRecoveryIE, "chkBoffRecoveryIE")
        Me.chkBoffRecoveryIE.Name = "chkBoffRecoveryIE"
        Me.chkBoffRecoveryIE.UseVisualStyleBackColor = True
        '
        'chkBoffStartIE
        '
        resources.ApplyResources(Me.chkBoffStartIE, "chkBoffStartIE")
        Me.chkBoffStartIE.Name = "chkBoffStartIE"
        Me.chkBoffStartIE.UseVisualStyleBackColor = True
        '
        'chkPassiveIE
        '
        resources.ApplyResources(Me.chkPassiveIE, "chkPassiveIE")
        Me.chkPassiveIE.Name = "chkPassiveIE"
        Me.chkPassiveIE.UseVisualStyleBackColor = True
        '
        'chkWarningIE
        '
        resources.ApplyResources(Me.chkWarningIE, "chkWarningIE")
        Me.chkWarningIE.Name = "chkWarningIE"
        Me.chkWarningIE.UseVisualStyleBackColor = True
        '
        'chkPErrorIE
        '
        resources.ApplyResources(Me.chkPErrorIE, "chkPErrorIE")
        Me.chkPErrorIE.Name = "chkPErrorIE"
        Me.chkPErrorIE.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbtManualEntry)
        Me.GroupBox1.Controls.Add(Me.rbtEndEntry)
        Me.GroupBox1.Controls.Add(Me.rbtStartEntry)
        Me.GroupBox1.Controls.Add(Me.rbtISO11898)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'rbtManualEntry
        '
        resources.ApplyResources(Me.rbtManualEntry, "rbtManualEntry")
        Me.rbtManualEntry.Name = "rbtManualEntry"
        Me.rbtManualEntry.UseVisualStyleBackColor = True
        '
        'rbtEndEntry
        '
        resources.ApplyResources(Me.rbtEndEntry, "rbtEndEntry")
        Me.rbtEndEntry.Name = "rbtEndEntry"
        Me.rbtEndEntry.UseVisualStyleBackColor = True
        '
        'rbtStartEntry
        '
        resources.ApplyResources(Me.rbtStartEntry, "rbtStartEntry")
        Me.rbtStartEntry.Name = "rbtStartEntry"
        Me.rbtStartEntry.UseVisualStyleBackColor = True
        '
        'rbtISO11898
        '
        resources.ApplyResources(Me.rbtISO11898, "rbtISO11898")
        Me.rbtISO11898.Checked = True
        Me.rbtISO11898.Name = "rbtISO11898"
        Me.rbtISO11898.TabStop = True
        Me.rbtISO11898.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rbtAllErrDisp)
        Me.GroupBox2.Controls.Add(Me.rbtFirstErrDisp)
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'rbtAllErrDisp
        '
        resources.ApplyResources(Me.rbtAllErrDisp, "rbtAllErrDisp")
        Me.rbtAllErrDisp.Name = "rbtAllErrDisp"
        Me.rbtAllErrDisp.UseVisualStyleBackColor = True
        '
        'rbtFirstErrDisp
        '
        resources.ApplyResources(Me.rbtFirstErrDisp, "rbtFirstErrDisp")
        Me.rbtFirstErrDisp.Checked = True
        Me.rbtFirstErrDisp.Name = "rbtFirstErrDisp"
        Me.rbtFirstErrDisp.TabStop = True
        Me.rbtFirstErrDisp.UseVisualStyleBackColor = True
        '
        'UserChError
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.gbxErrorInterrupt)
        Me.Name = "UserChError"
        Me.gbxErrorInterrupt.ResumeLayout(False)
        Me.gbxErrorInterrupt.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gbxErrorInterrupt As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbtManualEntry As System.Windows.Forms.RadioButton
    Friend WithEvents rbtEndEntry As System.Windows.Forms.RadioButton
    Friend WithEvents rbtStartEntry As System.Windows.Forms.RadioButton
    Friend WithEvents rbtISO11898 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents chkArbitrationLostIE As System.Windows.Forms.CheckBox
    Friend WithEvents chkDominantLockIE As System.Windows.Forms.CheckBox
    Friend WithEvents chkOverloadFrameIE As System.Windows.Forms.CheckBox
    Friend WithEvents chkBoffRecoveryIE As System.Windows.Forms.CheckBox
    Friend WithEvents chkBoffStartIE As System.Windows.Forms.CheckBox
    Friend WithEvents chkPassiveIE As System.Windows.Forms.CheckBox
    Friend WithEvents chkWarningIE As System.Windows.Forms.CheckBox
    Friend WithEvents chkPErrorIE As System.Windows.Forms.CheckBox
    Friend WithEvents rbtAllErrDisp As System.Windows.Forms.RadioButton
    Friend WithEvents rbtFirstErrDisp As System.Windows.Forms.RadioButton

End Class
