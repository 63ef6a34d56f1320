<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserGlobalSetting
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UserGlobalSetting))
        Me.chkMirror = New System.Windows.Forms.CheckBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.cmbTSClock = New System.Windows.Forms.ComboBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.chkDLCIE = New System.Windows.Forms.CheckBox
        Me.chkMsgLostIE = New System.Windows.Forms.CheckBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.chkInterval = New System.Windows.Forms.CheckBox
        Me.pnlInterval = New System.Windows.Forms.Panel
        Me.nudInterval = New System.Windows.Forms.NumericUpDown
        Me.lblInterval = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.pnlPClock = New System.Windows.Forms.Panel
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtPClock = New System.Windows.Forms.TextBox
        Me.pnlMainClock = New System.Windows.Forms.Panel
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtMainClock = New System.Windows.Forms.TextBox
        Me.rbtPClock = New System.Windows.Forms.RadioButton
        Me.rbtMainClock = New System.Windows.Forms.RadioButton
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.rbtBufIdxFirst = New System.Windows.Forms.RadioButton
        Me.rbtIDFirst = New System.Windows.Forms.RadioButton
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.chkDLCReplace = New System.Windows.Forms.CheckBox
        Me.chkDLCCheck = New System.Windows.Forms.CheckBox
        Me.grpCANCh = New System.Windows.Forms.GroupBox
        Me.chkCAN0 = New System.Windows.Forms.CheckBox
        Me.chkCAN5 = New System.Windows.Forms.CheckBox
        Me.chkCAN4 = New System.Windows.Forms.CheckBox
        Me.chkCAN3 = New System.Windows.Forms.CheckBox
        Me.chkCAN2 = New System.Windows.Forms.CheckBox
        Me.chkCAN1 = New System.Windows.Forms.CheckBox
        Me.cmbTSPr = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.pnlInterval.SuspendLayout()
        CType(Me.nudInterval, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.pnlPClock.SuspendLayout()
        Me.pnlMainClock.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.grpCANCh.SuspendLayout()
        Me.SuspendLayout()
        '
        'chkMirror
        '
        resources.ApplyResources(Me.chkMirror, "chkMirror")
        Me.chkMirror.Name = "chkMirror"
        Me.chkMirror.UseVisualStyleBackColor = True
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Name = "Label7"
        '
        'cmbTSClock
        '
        Me.cmbTSClock.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTSClock.FormattingEnabled = True
        Me.cmbTSClock.Items.AddRange(New Object() {resources.GetString("cmbTSClock.Items")})
        resources.ApplyResources(Me.cmbTSClock, "cmbTSClock")
        Me.cmbTSClock.Name = "cmbTSClock"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chkDLCIE)
        Me.GroupBox1.Controls.Add(Me.chkMsgLostIE)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'chkDLCIE
        '
        resources.ApplyResources(Me.chkDLCIE, "chkDLCIE")
        Me.chkDLCIE.Name = "chkDLCIE"
        Me.chkDLCIE.UseVisualStyleBackColor = True
        '
        'chkMsgLostIE
        '
        resources.ApplyResources(Me.chkMsgLostIE, "chkMsgLostIE")
        Me.chkMsgLostIE.Name = "chkMsgLostIE"
        Me.chkMsgLostIE.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.chkInterval)
        Me.GroupBox2.Controls.Add(Me.pnlInterval)
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'chkInterval
        '
        resources.ApplyResources(Me.chkInterval, "chkInterval")
        Me.chkInterval.Name = "chkInterval"
        Me.chkInterval.UseVisualStyleBackColor = True
        '
        'pnlInterval
        '
        Me.pnlInterval.Controls.Add(Me.nudInterval)
        Me.pnlInterval.Controls.Add(Me.lblInterval)
        resources.ApplyResources(Me.pnlInterval, "pnlInterval")
        Me.pnlInterval.Name = "pnlInterval"
        '
        'nudInterval
        '
        resources.ApplyResources(Me.nudInterval, "nudInterval")
        Me.nudInterval.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudInterval.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudInterval.Name = "nudInterval"
        Me.nudInterval.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblInterval
        '
        resources.ApplyResources(Me.lblInterval, "lblInterval")
        Me.lblInterval.Name = "lblInterval"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.pnlPClock)
        Me.GroupBox3.Controls.Add(Me.pnlMainClock)
        Me.GroupBox3.Controls.Add(Me.rbtPClock)
        Me.GroupBox3.Controls.Add(Me.rbtMainClock)
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        '
        'pnlPClock
        '
        Me.pnlPClock.Controls.Add(Me.Label3)
        Me.pnlPClock.Controls.Add(Me.txtPClock)
        resources.ApplyResources(Me.pnlPClock, "pnlPClock")
        Me.pnlPClock.Name = "pnlPClock"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'txtPClock
        '
        resources.ApplyResources(Me.txtPClock, "txtPClock")
        Me.txtPClock.Name = "txtPClock"
        '
        'pnlMainClock
        '
        Me.pnlMainClock.Controls.Add(Me.Label4)
        Me.pnlMainClock.Controls.Add(Me.txtMainClock)
        resources.ApplyResources(Me.pnlMainClock, "pnlMainClock")
        Me.pnlMainClock.Name = "pnlMainClock"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'txtMainClock
        '
        resources.ApplyResources(Me.txtMainClock, "txtMainClock")
        Me.txtMainClock.Name = "txtMainClock"
        '
        'rbtPClock
        '
        resources.ApplyResources(Me.rbtPClock, "rbtPClock")
        Me.rbtPClock.Checked = True
        Me.rbtPClock.Name = "rbtPClock"
        Me.rbtPClock.TabStop = True
        Me.rbtPClock.UseVisualStyleBackColor = True
        '
        'rbtMainClock
        '
        resources.ApplyResources(Me.rbtMainClock, "rbtMainClock")
        Me.rbtMainClock.Name = "rbtMainClock"
        Me.rbtMainClock.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.rbtBufIdxFirst)
        Me.GroupBox4.Controls.Add(Me.rbtIDFirst)
        resources.ApplyResources(Me.GroupBox4, "GroupBox4")
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.TabStop = False
        '
        'rbtBufIdxFirst
        '
        resources.ApplyResources(Me.rbtBufIdxFirst, "rbtBufIdxFirst")
        Me.rbtBufIdxFirst.Name = "rbtBufIdxFirst"
        Me.rbtBufIdxFirst.TabStop = True
        Me.rbtBufIdxFirst.UseVisualStyleBackColor = True
        '
        'rbtIDFirst
        '
        resources.ApplyResources(Me.rbtIDFirst, "rbtIDFirst")
        Me.rbtIDFirst.Checked = True
        Me.rbtIDFirst.Name = "rbtIDFirst"
        Me.rbtIDFirst.TabStop = True
        Me.rbtIDFirst.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.chkDLCReplace)
        Me.GroupBox5.Controls.Add(Me.chkDLCCheck)
        resources.ApplyResources(Me.GroupBox5, "GroupBox5")
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.TabStop = False
        '
        'chkDLCReplace
        '
        resources.ApplyResources(Me.chkDLCReplace, "chkDLCReplace")
        Me.chkDLCReplace.Name = "chkDLCReplace"
        Me.chkDLCReplace.UseVisualStyleBackColor = True
        '
        'chkDLCCheck
        '
        resources.ApplyResources(Me.chkDLCCheck, "chkDLCCheck")
        Me.chkDLCCheck.Name = "chkDLCCheck"
        Me.chkDLCCheck.UseVisualStyleBackColor = True
        '
        'grpCANCh
        '
        Me.grpCANCh.Controls.Add(Me.chkCAN0)
        Me.grpCANCh.Controls.Add(Me.chkCAN5)
        Me.grpCANCh.Controls.Add(Me.chkCAN4)
        Me.grpCANCh.Controls.Add(Me.chkCAN3)
        Me.grpCANCh.Controls.Add(Me.chkCAN2)
        Me.grpCANCh.Controls.Add(Me.chkCAN1)
        resources.ApplyResources(Me.grpCANCh, "grpCANCh")
        Me.grpCANCh.Name = "grpCANCh"
        Me.grpCANCh.TabStop = False
        '
        'chkCAN0
        '
        resources.ApplyResources(Me.chkCAN0, "chkCAN0")
        Me.chkCAN0.Name = "chkCAN0"
        Me.chkCAN0.UseVisualStyleBackColor = True
        '
        'chkCAN5
        '
        resources.ApplyResources(Me.chkCAN5, "chkCAN5")
        Me.chkCAN5.Name = "chkCAN5"
        Me.chkCAN5.UseVisualStyleBackColor = True
        '
        'chkCAN4
        '
        resources.ApplyResources(Me.chkCAN4, "chkCAN4")
        Me.chkCAN4.Name = "chkCAN4"
        Me.chkCAN4.UseVisualStyleBackColor = True
        '
        'chkCAN3
        '
        resources.ApplyResources(Me.chkCAN3, "chkCAN3")
        Me.chkCAN3.Name = "chkCAN3"
        Me.chkCAN3.UseVisualStyleBackColor = True
        '
        'chkCAN2
        '
        resources.ApplyResources(Me.chkCAN2, "chkCAN2")
        Me.chkCAN2.Name = "chkCAN2"
        Me.chkCAN2.UseVisualStyleBackColor = True
        '
        'chkCAN1
        '
        resources.ApplyResources(Me.chkCAN1, "chkCAN1")
        Me.chkCAN1.Name = "chkCAN1"
        Me.chkCAN1.UseVisualStyleBackColor = True
        '
        'cmbTSPr
        '
        Me.cmbTSPr.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTSPr.FormattingEnabled = True
        Me.cmbTSPr.Items.AddRange(New Object() {resources.GetString("cmbTSPr.Items"), resources.GetString("cmbTSPr.Items1"), resources.GetString("cmbTSPr.Items2"), resources.GetString("cmbTSPr.Items3"), resources.GetString("cmbTSPr.Items4"), resources.GetString("cmbTSPr.Items5"), resources.GetString("cmbTSPr.Items6"), resources.GetString("cmbTSPr.Items7"), resources.GetString("cmbTSPr.Items8"), resources.GetString("cmbTSPr.Items9"), resources.GetString("cmbTSPr.Items10"), resources.GetString("cmbTSPr.Items11"), resources.GetString("cmbTSPr.Items12"), resources.GetString("cmbTSPr.Items13"), resources.GetString("cmbTSPr.Items14"), resources.GetString("cmbTSPr.Items15")})
        resources.ApplyResources(Me.cmbTSPr, "cmbTSPr")
        Me.cmbTSPr.Name = "cmbTSPr"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'UserGlobalSetting
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmbTSPr)
        Me.Controls.Add(Me.grpCANCh)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.cmbTSClock)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.chkMirror)
        Me.Name = "UserGlobalSetting"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.pnlInterval.ResumeLayout(False)
        Me.pnlInterval.PerformLayout()
        CType(Me.nudInterval, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.pnlPClock.ResumeLayout(False)
        Me.pnlPClock.PerformLayout()
        Me.pnlMainClock.ResumeLayout(False)
        Me.pnlMainClock.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.grpCANCh.ResumeLayout(False)
        Me.grpCANCh.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chkMirror As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cmbTSClock As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chkDLCIE As System.Windows.Forms.CheckBox
    Friend WithEvents chkMsgLostIE As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents pnlInterval As System.Windows.Forms.Panel
    Friend WithEvents nudInterval As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblInterval As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents pnlPClock As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtPClock As System.Windows.Forms.TextBox
    Friend WithEvents pnlMainClock As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtMainClock As System.Windows.Forms.TextBox
    Friend WithEvents rbtPClock As System.Windows.Forms.RadioButton
    Friend WithEvents rbtMainClock As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents rbtBufIdxFirst As System.Windows.Forms.RadioButton
    Friend WithEvents rbtIDFirst As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents chkDLCReplace As System.Windows.Forms.CheckBox
    Friend WithEvents chkDLCCheck As System.Windows.Forms.CheckBox
    Friend WithEvents chkInterval As System.Windows.Forms.CheckBox
    Friend WithEvents grpCANCh As System.Windows.Forms.GroupBox
    Friend WithEvents chkCAN0 As System.Windows.Forms.CheckBox
    Friend WithEvents chkCAN5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkCAN4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkCAN3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkCAN2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkCAN1 As System.Windows.Forms.CheckBox
    Friend WithEvents cmbTSPr As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label

End Class
