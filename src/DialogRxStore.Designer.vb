<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogRxStore
    Inherits System.Windows.Forms.Form

    'Form はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.grpFIFO = New System.Windows.Forms.GroupBox()
        Me.chkTRFIFO0 = New System.Windows.Forms.CheckBox()
        Me.chkRxFIFO1 = New System.Windows.Forms.CheckBox()
        Me.chkRxFIFO0 = New System.Windows.Forms.CheckBox()
        Me.grpRxBuffer = New System.Windows.Forms.GroupBox()
        Me.cmbRxBuffer = New System.Windows.Forms.ComboBox()
        Me.chkRxBuffer = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblNum = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.grpFIFO.SuspendLayout()
        Me.grpRxBuffer.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(42, 210)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 27)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 21)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 21)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Cancel"
        '
        'grpFIFO
        '
        Me.grpFIFO.Controls.Add(Me.chkTRFIFO0)
        Me.grpFIFO.Controls.Add(Me.chkRxFIFO1)
        Me.grpFIFO.Controls.Add(Me.chkRxFIFO0)
        Me.grpFIFO.Location = New System.Drawing.Point(8, 112)
        Me.grpFIFO.Name = "grpFIFO"
        Me.grpFIFO.Size = New System.Drawing.Size(184, 84)
        Me.grpFIFO.TabIndex = 13
        Me.grpFIFO.TabStop = False
        Me.grpFIFO.Text = "FIFO"
        '
        'chkTRFIFO0
        '
        Me.chkTRFIFO0.AutoSize = True
        Me.chkTRFIFO0.Location = New System.Drawing.Point(7, 62)
        Me.chkTRFIFO0.Name = "chkTRFIFO0"
        Me.chkTRFIFO0.Size = New System.Drawing.Size(107, 16)
        Me.chkTRFIFO0.TabIndex = 2
        Me.chkTRFIFO0.Text = "Common FIFO 0"
        Me.chkTRFIFO0.UseVisualStyleBackColor = True
        '
        'chkRxFIFO1
        '
        Me.chkRxFIFO1.AutoSize = True
        Me.chkRxFIFO1.Location = New System.Drawing.Point(7, 40)
        Me.chkRxFIFO1.Name = "chkRxFIFO1"
        Me.chkRxFIFO1.Size = New System.Drawing.Size(69, 16)
        Me.chkRxFIFO1.TabIndex = 1
        Me.chkRxFIFO1.Text = "RxFIFO1"
        Me.chkRxFIFO1.UseVisualStyleBackColor = True
        '
        'chkRxFIFO0
        '
        Me.chkRxFIFO0.AutoSize = True
        Me.chkRxFIFO0.Location = New System.Drawing.Point(6, 18)
        Me.chkRxFIFO0.Name = "chkRxFIFO0"
        Me.chkRxFIFO0.Size = New System.Drawing.Size(69, 16)
        Me.chkRxFIFO0.TabIndex = 0
        Me.chkRxFIFO0.Text = "RxFIFO0"
        Me.chkRxFIFO0.UseVisualStyleBackColor = True
        '
        'grpRxBuffer
        '
        Me.grpRxBuffer.Controls.Add(Me.cmbRxBuffer)
        Me.grpRxBuffer.Controls.Add(Me.chkRxBuffer)
        Me.grpRxBuffer.Location = New System.Drawing.Point(8, 56)
        Me.grpRxBuffer.Name = "grpRxBuffer"
        Me.grpRxBuffer.Size = New System.Drawing.Size(184, 40)
        Me.grpRxBuffer.TabIndex = 15
        Me.grpRxBuffer.TabStop = False
        Me.grpRxBuffer.Text = "Buffer"
        '
        'cmbRxBuffer
        '
        Me.cmbRxBuffer.Enabled = False
        Me.cmbRxBuffer.FormattingEnabled = True
        Me.cmbRxBuffer.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15"})
        Me.cmbRxBuffer.Location = New System.Drawing.Point(120, 14)
        Me.cmbRxBuffer.Name = "cmbRxBuffer"
        Me.cmbRxBuffer.Size = New System.Drawing.Size(57, 20)
        Me.cmbRxBuffer.TabIndex = 20
        '
        'chkRxBuffer
        '
        Me.chkRxBuffer.AutoSize = True
        Me.chkRxBuffer.Location = New System.Drawing.Point(8, 16)
        Me.chkRxBuffer.Name = "chkRxBuffer"
        Me.chkRxBuffer.Size = New System.Drawing.Size(70, 16)
        Me.chkRxBuffer.TabIndex = 15
        Me.chkRxBuffer.Text = "RxBuffer"
        Me.chkRxBuffer.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(126, 12)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "Number of stored areas"
        '
        'lblNum
        '
        Me.lblNum.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNum.Location = New System.Drawing.Point(152, 6)
        Me.lblNum.Name = "lblNum"
        Me.lblNum.Size = New System.Drawing.Size(32, 16)
        Me.lblNum.TabIndex = 17
        Me.lblNum.Text = "0"
        Me.lblNum.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(46, 12)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "(Max: 2)"
        '
        'DialogRxStore
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(200, 248)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblNum)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.grpRxBuffer)
        Me.Controls.Add(Me.grpFIFO)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogRxStore"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "DialogRxStore"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.grpFIFO.ResumeLayout(False)
        Me.grpFIFO.PerformLayout()
        Me.grpRxBuffer.ResumeLayout(False)
        Me.grpRxBuffer.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents grpFIFO As System.Windows.Forms.GroupBox
    Friend WithEvents chkTRFIFO0 As System.Windows.Forms.CheckBox
    Friend WithEvents chkRxFIFO1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkRxFIFO0 As System.Windows.Forms.CheckBox
    Friend WithEvents grpRxBuffer As System.Windows.Forms.GroupBox
    Friend WithEvents cmbRxBuffer As System.Windows.Forms.ComboBox
    Friend WithEvents chkRxBuffer As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblNum As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
