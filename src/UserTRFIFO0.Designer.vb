<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserTRFIFO0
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
        Me.components = New System.ComponentModel.Container
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.pnlTRFIFO0 = New System.Windows.Forms.Panel
        Me.grpInterrupt0 = New System.Windows.Forms.GroupBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.cmbThreshold0 = New System.Windows.Forms.ComboBox
        Me.rbtEachMsg0 = New System.Windows.Forms.RadioButton
        Me.rbtThreshold0 = New System.Windows.Forms.RadioButton
        Me.Label22 = New System.Windows.Forms.Label
        Me.pnlInterval0 = New System.Windows.Forms.Panel
        Me.Label10 = New System.Windows.Forms.Label
        Me.nudIntervalTimer0 = New System.Windows.Forms.NumericUpDown
        Me.cmbIntervalTimer0 = New System.Windows.Forms.ComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.chkInterval0 = New System.Windows.Forms.CheckBox
        Me.chkTxIE0 = New System.Windows.Forms.CheckBox
        Me.chkRxIE0 = New System.Windows.Forms.CheckBox
        Me.pnlTx0 = New System.Windows.Forms.Panel
        Me.cmbTxBuf0 = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.cmbTRFIFO0Mode = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.cmbStageNumber0 = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.chkTRFIFO0 = New System.Windows.Forms.CheckBox
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.pnlTRFIFO0.SuspendLayout()
        Me.grpInterrupt0.SuspendLayout()
        Me.pnlInterval0.SuspendLayout()
        CType(Me.nudIntervalTimer0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTx0.SuspendLayout()
        Me.SuspendLayout()
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.BlinkStyle = System.Windows.Forms.ErrorBlinkStyle.NeverBlink
        Me.ErrorProvider1.ContainerControl = Me
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.pnlTRFIFO0)
        Me.GroupBox1.Controls.Add(Me.chkTRFIFO0)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(464, 395)
        Me.GroupBox1.TabIndex = 19
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Common FIFO"
        '
        'pnlTRFIFO0
        '
        Me.pnlTRFIFO0.Controls.Add(Me.grpInterrupt0)
        Me.pnlTRFIFO0.Controls.Add(Me.Label22)
        Me.pnlTRFIFO0.Controls.Add(Me.pnlInterval0)
        Me.pnlTRFIFO0.Controls.Add(Me.chkInterval0)
        Me.pnlTRFIFO0.Controls.Add(Me.chkTxIE0)
        Me.pnlTRFIFO0.Controls.Add(Me.chkRxIE0)
        Me.pnlTRFIFO0.Controls.Add(Me.pnlTx0)
        Me.pnlTRFIFO0.Controls.Add(Me.cmbTRFIFO0Mode)
        Me.pnlTRFIFO0.Controls.Add(Me.Label2)
        Me.pnlTRFIFO0.Controls.Add(Me.cmbStageNumber0)
        Me.pnlTRFIFO0.Controls.Add(Me.Label1)
        Me.pnlTRFIFO0.Enabled = False
        Me.pnlTRFIFO0.Location = New System.Drawing.Point(12, 40)
        Me.pnlTRFIFO0.Name = "pnlTRFIFO0"
        Me.pnlTRFIFO0.Size = New System.Drawing.Size(446, 352)
        Me.pnlTRFIFO0.TabIndex = 2
        '
        'grpInterrupt0
        '
        Me.grpInterrupt0.Controls.Add(Me.Label18)
        Me.grpInterrupt0.Controls.Add(Me.Label19)
        Me.grpInterrupt0.Controls.Add(Me.cmbThreshold0)
        Me.grpInterrupt0.Controls.Add(Me.rbtEachMsg0)
        Me.grpInterrupt0.Controls.Add(Me.rbtThreshold0)
        Me.grpInterrupt0.Location = New System.Drawing.Point(8, 120)
        Me.grpInterrupt0.Name = "grpInterrupt0"
        Me.grpInterrupt0.Size = New System.Drawing.Size(432, 112)
        Me.grpInterrupt0.TabIndex = 6
        Me.grpInterrupt0.TabStop = False
        Me.grpInterrupt0.Text = "Interrupt condition"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label18.Location = New System.Drawing.Point(32, 92)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(278, 12)
        Me.Label18.TabIndex = 13
        Me.Label18.Text = "Transmit: Each time a message has been transmitted"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label19.Location = New System.Drawing.Point(32, 48)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(216, 12)
        Me.Label19.TabIndex = 12
        Me.Label19.Text = "Transmit: When the FIFO becomes empty"
        '
        'cmbThreshold0
        '
        Me.cmbThreshold0.AutoCompleteCustomSource.AddRange(New String() {"1/8", "2/8", "3/8", "4/8", "5/8", "6/8", "7/8", "フル"})
        Me.cmbThreshold0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbThreshold0.FormattingEnabled = True
        Me.cmbThreshold0.Items.AddRange(New Object() {"1/8", "2/8", "3/8", "4/8", "5/8", "6/8", "7/8", "FULL"})
        Me.cmbThreshold0.Location = New System.Drawing.Point(338, 24)
        Me.cmbThreshold0.Name = "cmbThreshold0"
        Me.cmbThreshold0.Size = New System.Drawing.Size(80, 20)
        Me.cmbThreshold0.TabIndex = 2
        '
        'rbtEachMsg0
        '
        Me.rbtEachMsg0.AutoSize = True
        Me.rbtEachMsg0.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.rbtEachMsg0.Location = New System.Drawing.Point(16, 68)
        Me.rbtEachMsg0.Name = "rbtEachMsg0"
        Me.rbtEachMsg0.Size = New System.Drawing.Size(277, 16)
        Me.rbtEachMsg0.TabIndex = 3
        Me.rbtEachMsg0.Text = "Receive: Each time a message has been received"
        Me.rbtEachMsg0.UseVisualStyleBackColor = True
        '
        'rbtThreshold0
        '
        Me.rbtThreshold0.AutoSize = True
        Me.rbtThreshold0.Checked = True
        Me.rbtThreshold0.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.rbtThreshold0.Location = New System.Drawing.Point(16, 24)
        Me.rbtThreshold0.Name = "rbtThreshold0"
        Me.rbtThreshold0.Size = New System.Drawing.Size(306, 16)
        Me.rbtThreshold0.TabIndex = 1
        Me.rbtThreshold0.TabStop = True
        Me.rbtThreshold0.Text = "Receive: When messages have been stored to the level"
        Me.rbtThreshold0.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label22.Location = New System.Drawing.Point(20, 317)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(419, 32)
        Me.Label22.TabIndex = 20
        Me.Label22.Text = "Please check ""Use interval timer"" in the global setting when you use the interval" & _
            " timer of common FIFO. "
        '
        'pnlInterval0
        '
        Me.pnlInterval0.Controls.Add(Me.Label10)
        Me.pnlInterval0.Controls.Add(Me.nudIntervalTimer0)
        Me.pnlInterval0.Controls.Add(Me.cmbIntervalTimer0)
        Me.pnlInterval0.Controls.Add(Me.Label11)
        Me.pnlInterval0.Enabled = False
        Me.pnlInterval0.Location = New System.Drawing.Point(17, 266)
        Me.pnlInterval0.Name = "pnlInterval0"
        Me.pnlInterval0.Size = New System.Drawing.Size(422, 48)
        Me.pnlInterval0.TabIndex = 8
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label10.Location = New System.Drawing.Point(295, 28)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(38, 12)
        Me.Label10.TabIndex = 3
        Me.Label10.Text = "clocks"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'nudIntervalTimer0
        '
        Me.nudIntervalTimer0.Location = New System.Drawing.Point(223, 25)
        Me.nudIntervalTimer0.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudIntervalTimer0.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudIntervalTimer0.Name = "nudIntervalTimer0"
        Me.nudIntervalTimer0.Size = New System.Drawing.Size(64, 19)
        Me.nudIntervalTimer0.TabIndex = 2
        Me.nudIntervalTimer0.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'cmbIntervalTimer0
        '
        Me.cmbIntervalTimer0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbIntervalTimer0.FormattingEnabled = True
        Me.cmbIntervalTimer0.Items.AddRange(New Object() {"CAN#i bit time clock", "CKSCLK_ICAN / [xxx]", "CKSCLK_ICAN / [xxx] / 10"})
        Me.cmbIntervalTimer0.Location = New System.Drawing.Point(15, 25)
        Me.cmbIntervalTimer0.Name = "cmbIntervalTimer0"
        Me.cmbIntervalTimer0.Size = New System.Drawing.Size(192, 20)
        Me.cmbIntervalTimer0.TabIndex = 1
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label11.Location = New System.Drawing.Point(8, 4)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(161, 12)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Message transmission interval"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkInterval0
        '
        Me.chkInterval0.AutoSize = True
        Me.chkInterval0.Enabled = False
        Me.chkInterval0.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkInterval0.Location = New System.Drawing.Point(9, 250)
        Me.chkInterval0.Name = "chkInterval0"
        Me.chkInterval0.Size = New System.Drawing.Size(215, 16)
        Me.chkInterval0.TabIndex = 7
        Me.chkInterval0.Text = "Use interval timer of common FIFO 0"
        Me.chkInterval0.UseVisualStyleBackColor = True
        '
        'chkTxIE0
        '
        Me.chkTxIE0.AutoSize = True
        Me.chkTxIE0.Enabled = False
        Me.chkTxIE0.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkTxIE0.Location = New System.Drawing.Point(184, 99)
        Me.chkTxIE0.Name = "chkTxIE0"
        Me.chkTxIE0.Size = New System.Drawing.Size(151, 16)
        Me.chkTxIE0.TabIndex = 5
        Me.chkTxIE0.Text = "Enable transmit interrupt"
        Me.chkTxIE0.UseVisualStyleBackColor = True
        '
        'chkRxIE0
        '
        Me.chkRxIE0.AutoSize = True
        Me.chkRxIE0.Enabled = False
        Me.chkRxIE0.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkRxIE0.Location = New System.Drawing.Point(8, 99)
        Me.chkRxIE0.Name = "chkRxIE0"
        Me.chkRxIE0.Size = New System.Drawing.Size(146, 16)
        Me.chkRxIE0.TabIndex = 4
        Me.chkRxIE0.Text = "Enable receive interrupt"
        Me.chkRxIE0.UseVisualStyleBackColor = True
        '
        'pnlTx0
        '
        Me.pnlTx0.Controls.Add(Me.cmbTxBuf0)
        Me.pnlTx0.Controls.Add(Me.Label7)
        Me.pnlTx0.Enabled = False
        Me.pnlTx0.Location = New System.Drawing.Point(8, 56)
        Me.pnlTx0.Name = "pnlTx0"
        Me.pnlTx0.Size = New System.Drawing.Size(264, 24)
        Me.pnlTx0.TabIndex = 3
        '
        'cmbTxBuf0
        '
        Me.cmbTxBuf0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTxBuf0.FormattingEnabled = True
        Me.cmbTxBuf0.Items.AddRange(New Object() {"0", "1", "2", "3"})
        Me.cmbTxBuf0.Location = New System.Drawing.Point(144, 2)
        Me.cmbTxBuf0.Name = "cmbTxBuf0"
        Me.cmbTxBuf0.Size = New System.Drawing.Size(60, 20)
        Me.cmbTxBuf0.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(8, 8)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(93, 12)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "Tx buffer number"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbTRFIFO0Mode
        '
        Me.cmbTRFIFO0Mode.AutoCompleteCustomSource.AddRange(New String() {"Receive mode", "Transmit mode", "Gateway mode"})
        Me.cmbTRFIFO0Mode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTRFIFO0Mode.FormattingEnabled = True
        Me.cmbTRFIFO0Mode.Items.AddRange(New Object() {"Receive mode", "Transmit mode"})
        Me.cmbTRFIFO0Mode.Location = New System.Drawing.Point(16, 0)
        Me.cmbTRFIFO0Mode.Name = "cmbTRFIFO0Mode"
        Me.cmbTRFIFO0Mode.Size = New System.Drawing.Size(121, 20)
        Me.cmbTRFIFO0Mode.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(220, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 12)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "messages"
        '
        'cmbStageNumber0
        '
        Me.cmbStageNumber0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStageNumber0.FormattingEnabled = True
        Me.cmbStageNumber0.Items.AddRange(New Object() {"4", "8", "16"})
        Me.cmbStageNumber0.Location = New System.Drawing.Point(152, 28)
        Me.cmbStageNumber0.Name = "cmbStageNumber0"
        Me.cmbStageNumber0.Size = New System.Drawing.Size(60, 20)
        Me.cmbStageNumber0.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(17, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "FIFO depth"
        '
        'chkTRFIFO0
        '
        Me.chkTRFIFO0.AutoSize = True
        Me.chkTRFIFO0.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkTRFIFO0.Location = New System.Drawing.Point(12, 18)
        Me.chkTRFIFO0.Name = "chkTRFIFO0"
        Me.chkTRFIFO0.Size = New System.Drawing.Size(129, 16)
        Me.chkTRFIFO0.TabIndex = 1
        Me.chkTRFIFO0.Text = "Use common FIFO 0"
        Me.chkTRFIFO0.UseVisualStyleBackColor = True
        '
        'UserTRFIFO0
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "UserTRFIFO0"
        Me.Size = New System.Drawing.Size(464, 395)
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.pnlTRFIFO0.ResumeLayout(False)
        Me.pnlTRFIFO0.PerformLayout()
        Me.grpInterrupt0.ResumeLayout(False)
        Me.grpInterrupt0.PerformLayout()
        Me.pnlInterval0.ResumeLayout(False)
        Me.pnlInterval0.PerformLayout()
        CType(Me.nudIntervalTimer0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTx0.ResumeLayout(False)
        Me.pnlTx0.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents pnlTRFIFO0 As System.Windows.Forms.Panel
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents pnlInterval0 As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents nudIntervalTimer0 As System.Windows.Forms.NumericUpDown
    Friend WithEvents cmbIntervalTimer0 As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents chkInterval0 As System.Windows.Forms.CheckBox
    Friend WithEvents chkTxIE0 As System.Windows.Forms.CheckBox
    Friend WithEvents chkRxIE0 As System.Windows.Forms.CheckBox
    Friend WithEvents pnlTx0 As System.Windows.Forms.Panel
    Friend WithEvents cmbTxBuf0 As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cmbTRFIFO0Mode As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbStageNumber0 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chkTRFIFO0 As System.Windows.Forms.CheckBox
    Friend WithEvents grpInterrupt0 As System.Windows.Forms.GroupBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents cmbThreshold0 As System.Windows.Forms.ComboBox
    Friend WithEvents rbtEachMsg0 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtThreshold0 As System.Windows.Forms.RadioButton
End Class
