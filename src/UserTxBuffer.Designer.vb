<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserTxBuffer
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UserTxBuffer))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.chkAbort = New System.Windows.Forms.CheckBox
        Me.btnAllOff = New System.Windows.Forms.Button
        Me.btnAllOn = New System.Windows.Forms.Button
        Me.pnlTxBuf = New System.Windows.Forms.Panel
        Me.chkTxBuf3 = New System.Windows.Forms.CheckBox
        Me.chkTxBuf2 = New System.Windows.Forms.CheckBox
        Me.chkTxBuf1 = New System.Windows.Forms.CheckBox
        Me.chkTxBuf0 = New System.Windows.Forms.CheckBox
        Me.lblTxBuf = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.pnlTxBuf.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chkAbort)
        Me.GroupBox1.Controls.Add(Me.btnAllOff)
        Me.GroupBox1.Controls.Add(Me.btnAllOn)
        Me.GroupBox1.Controls.Add(Me.pnlTxBuf)
        Me.GroupBox1.Controls.Add(Me.lblTxBuf)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'chkAbort
        '
        resources.ApplyResources(Me.chkAbort, "chkAbort")
        Me.chkAbort.Name = "chkAbort"
        Me.chkAbort.Tag = ""
        Me.chkAbort.UseVisualStyleBackColor = True
        '
        'btnAllOff
        '
        resources.ApplyResources(Me.btnAllOff, "btnAllOff")
        Me.btnAllOff.Name = "btnAllOff"
        Me.btnAllOff.UseVisualStyleBackColor = True
        '
        'btnAllOn
        '
        resources.ApplyResources(Me.btnAllOn, "btnAllOn")
        Me.btnAllOn.Name = "btnAllOn"
        Me.btnAllOn.UseVisualStyleBackColor = True
        '
        'pnlTxBuf
        '
        Me.pnlTxBuf.Controls.Add(Me.chkTxBuf3)
        Me.pnlTxBuf.Controls.Add(Me.chkTxBuf2)
        Me.pnlTxBuf.Controls.Add(Me.chkTxBuf1)
        Me.pnlTxBuf.Controls.Add(Me.chkTxBuf0)
        resources.ApplyResources(Me.pnlTxBuf, "pnlTxBuf")
        Me.pnlTxBuf.Name = "pnlTxBuf"
        '
        'chkTxBuf3
        '
        resources.ApplyResources(Me.chkTxBuf3, "chkTxBuf3")
        Me.chkTxBuf3.Name = "chkTxBuf3"
        Me.chkTxBuf3.UseVisualStyleBackColor = True
        '
        'chkTxBuf2
        '
        resources.ApplyResources(Me.chkTxBuf2, "chkTxBuf2")
        Me.chkTxBuf2.Name = "chkTxBuf2"
        Me.chkTxBuf2.UseVisualStyleBackColor = True
        '
        'chkTxBuf1
        '
        resources.ApplyResources(Me.chkTxBuf1, "chkTxBuf1")
        Me.chkTxBuf1.Name = "chkTxBuf1"
        Me.chkTxBuf1.UseVisualStyleBackColor = True
        '
        'chkTxBuf0
        '
        resources.ApplyResources(Me.chkTxBuf0, "chkTxBuf0")
        Me.chkTxBuf0.Name = "chkTxBuf0"
        Me.chkTxBuf0.UseVisualStyleBackColor = True
        '
        'lblTxBuf
        '
        resources.ApplyResources(Me.lblTxBuf, "lblTxBuf")
        Me.lblTxBuf.Name = "lblTxBuf"
        Me.lblTxBuf.Tag = ""
        '
        'UserTxBuffer
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "UserTxBuffer"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.pnlTxBuf.ResumeLayout(False)
        Me.pnlTxBuf.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblTxBuf As System.Windows.Forms.Label
    Protected WithEvents btnAllOff As System.Windows.Forms.Button
    Protected WithEvents btnAllOn As System.Windows.Forms.Button
    Protected WithEvents pnlTxBuf As System.Windows.Forms.Panel
    Protected WithEvents chkTxBuf3 As System.Windows.Forms.CheckBox
    Protected WithEvents chkTxBuf2 As System.Windows.Forms.CheckBox
    Protected WithEvents chkTxBuf1 As System.Windows.Forms.CheckBox
    Protected WithEvents chkTxBuf0 As System.Windows.Forms.CheckBox
    Protected WithEvents chkAbort As System.Windows.Forms.CheckBox
    Protected WithEvents GroupBox1 As System.Windows.Forms.GroupBox

End Class
