<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserRxRule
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
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.btnAdd = New System.Windows.Forms.Button
        Me.btnDelete = New System.Windows.Forms.Button
        Me.dgvRxRule = New System.Windows.Forms.DataGridView
        Me.clmNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.clmIDE = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.clmRTR = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.clmID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.clmIDMask = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.mnuIDMask = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuIDMaskAllOff = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuIDMaskAllOn = New System.Windows.Forms.ToolStripMenuItem
        Me.clmDLC = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.clmMirror = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.clmRxLabel = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.clmRBEnable = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.clmRxBuffer = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.clmFIFO = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.mnuRxArea = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuRxBuffer = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuRxFIFO0 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRxFIFO1 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuTRFIFO0 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuTwoAreas = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRxBufferAndFIFO = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRxBufferAndRxFIFO0 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRxBufferAndRxFIFO1 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRxBufferAndTRFIFO0 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuRxFIFOs = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRxFIFO0AndTRFIFO0 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRxFIFO1AndTRFIFO0 = New System.Windows.Forms.ToolStripMenuItem
        Me.clmArea = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblRest = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblSum = New System.Windows.Forms.Label
        Me.lblNum = New System.Windows.Forms.Label
        Me.lblSumRest = New System.Windows.Forms.Label
        CType(Me.dgvRxRule, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mnuIDMask.SuspendLayout()
        Me.mnuRxArea.SuspendLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnAdd
        '
        Me.btnAdd.Location = New System.Drawing.Point(8, 16)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(75, 23)
        Me.btnAdd.TabIndex = 0
        Me.btnAdd.Text = "Add"
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(83, 16)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(75, 23)
        Me.btnDelete.TabIndex = 1
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'dgvRxRule
        '
        Me.dgvRxRule.AllowUserToAddRows = False
        Me.dgvRxRule.AllowUserToDeleteRows = False
        Me.dgvRxRule.AllowUserToResizeRows = False
        Me.dgvRxRule.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgvRxRule.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvRxRule.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.clmNo, Me.clmIDE, Me.clmRTR, Me.clmID, Me.clmIDMask, Me.clmDLC, Me.clmMirror, Me.clmRxLabel, Me.clmRBEnable, Me.clmRxBuffer, Me.clmFIFO, Me.clmArea})
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle26.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle26.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle26.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle26.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle26.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle26.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvRxRule.DefaultCellStyle = DataGridViewCellStyle26
        Me.dgvRxRule.Location = New System.Drawing.Point(16, 48)
        Me.dgvRxRule.MultiSelect = False
        Me.dgvRxRule.Name = "dgvRxRule"
        Me.dgvRxRule.RowHeadersVisible = False
        Me.dgvRxRule.RowTemplate.Height = 21
        Me.dgvRxRule.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgvRxRule.Size = New System.Drawing.Size(696, 384)
        Me.dgvRxRule.TabIndex = 4
        '
        'clmNo
        '
        Me.clmNo.HeaderText = "No."
        Me.clmNo.Name = "clmNo"
        Me.clmNo.ReadOnly = True
        Me.clmNo.Width = 40
        '
        'clmIDE
        '
        Me.clmIDE.HeaderText = "IDE"
        Me.clmIDE.Items.AddRange(New Object() {"Any", "Standard", "Extended"})
        Me.clmIDE.Name = "clmIDE"
        Me.clmIDE.Width = 90
        '
        'clmRTR
        '
        Me.clmRTR.HeaderText = "RTR"
        Me.clmRTR.Items.AddRange(New Object() {"Any", "Data", "Remote"})
        Me.clmRTR.Name = "clmRTR"
        Me.clmRTR.Width = 90
        '
        'clmID
        '
        Me.clmID.HeaderText = "ID"
        Me.clmID.MaxInputLength = 8
        Me.clmID.Name = "clmID"
        Me.clmID.Width = 70
        '
        'clmIDMask
        '
        Me.clmIDMask.ContextMenuStrip = Me.mnuIDMask
        Me.clmIDMask.HeaderText = "ID Mask"
        Me.clmIDMask.MaxInputLength = 8
        Me.clmIDMask.Name = "clmIDMask"
        Me.clmIDMask.Width = 70
        '
        'mnuIDMask
        '
        Me.mnuIDMask.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuIDMaskAllOff, Me.mnuIDMaskAllOn})
        Me.mnuIDMask.Name = "mnuIDMask"
        Me.mnuIDMask.Size = New System.Drawing.Size(216, 48)
        '
        'mnuIDMaskAllOff
        '
        Me.mnuIDMaskAllOff.Name = "mnuIDMaskAllOff"
        Me.mnuIDMaskAllOff.Size = New System.Drawing.Size(215, 22)
        Me.mnuIDMaskAllOff.Text = "All ID bits is NOT compared"
        '
        'mnuIDMaskAllOn
        '
        Me.mnuIDMaskAllOn.Name = "mnuIDMaskAllOn"
        Me.mnuIDMaskAllOn.Size = New System.Drawing.Size(215, 22)
        Me.mnuIDMaskAllOn.Text = "All ID bits is compared"
        '
        'clmDLC
        '
        Me.clmDLC.HeaderText = "DLC Check"
        Me.clmDLC.Items.AddRange(New Object() {"No", "1", "2", "3", "4", "5", "6", "7", "8"})
        Me.clmDLC.Name = "clmDLC"
        Me.clmDLC.Width = 50
        '
        'clmMirror
        '
        Me.clmMirror.HeaderText = "Mirror Mode"
        Me.clmMirror.Name = "clmMirror"
        Me.clmMirror.Width = 50
        '
        'clmRxLabel
        '
        Me.clmRxLabel.HeaderText = "Rx Label"
        Me.clmRxLabel.MaxInputLength = 3
        Me.clmRxLabel.Name = "clmRxLabel"
        Me.clmRxLabel.Width = 60
        '
        'clmRBEnable
        '
        Me.clmRBEnable.HeaderText = "RB Enable"
        Me.clmRBEnable.Name = "clmRBEnable"
        Me.clmRBEnable.Visible = False
        Me.clmRBEnable.Width = 50
        '
        'clmRxBuffer
        '
        Me.clmRxBuffer.HeaderText = "Rx Buffer"
        Me.clmRxBuffer.MaxInputLength = 2
        Me.clmRxBuffer.Name = "clmRxBuffer"
        Me.clmRxBuffer.Visible = False
        Me.clmRxBuffer.Width = 60
        '
        'clmFIFO
        '
        Me.clmFIFO.ContextMenuStrip = Me.mnuRxArea
        Me.clmFIFO.HeaderText = "Stored Area"
        Me.clmFIFO.MaxInputLength = 5
        Me.clmFIFO.Name = "clmFIFO"
        Me.clmFIFO.Width = 60
        '
        'mnuRxArea
        '
        Me.mnuRxArea.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuRxBuffer, Me.ToolStripSeparator2, Me.mnuRxFIFO0, Me.mnuRxFIFO1, Me.mnuTRFIFO0, Me.ToolStripSeparator1, Me.mnuTwoAreas})
        Me.mnuRxArea.Name = "mnuRxArea"
        Me.mnuRxArea.Size = New System.Drawing.Size(146, 126)
        '
        'mnuRxBuffer
        '
        Me.mnuRxBuffer.Name = "mnuRxBuffer"
        Me.mnuRxBuffer.Size = New System.Drawing.Size(145, 22)
        Me.mnuRxBuffer.Text = "RxBuffer..."
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(142, 6)
        '
        'mnuRxFIFO0
        '
        Me.mnuRxFIFO0.Name = "mnuRxFIFO0"
        Me.mnuRxFIFO0.Size = New System.Drawing.Size(145, 22)
        Me.mnuRxFIFO0.Tag = ""
        Me.mnuRxFIFO0.Text = "RxFIFO0"
        '
        'mnuRxFIFO1
        '
        Me.mnuRxFIFO1.Name = "mnuRxFIFO1"
        Me.mnuRxFIFO1.Size = New System.Drawing.Size(145, 22)
        Me.mnuRxFIFO1.Tag = ""
        Me.mnuRxFIFO1.Text = "RxFIFO1"
        '
        'mnuTRFIFO0
        '
        Me.mnuTRFIFO0.Name = "mnuTRFIFO0"
        Me.mnuTRFIFO0.Size = New System.Drawing.Size(145, 22)
        Me.mnuTRFIFO0.Text = "CommonFIFO0"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(142, 6)
        '
        'mnuTwoAreas
        '
        Me.mnuTwoAreas.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuRxBufferAndFIFO, Me.ToolStripMenuItem1, Me.mnuRxFIFOs, Me.mnuRxFIFO0AndTRFIFO0, Me.mnuRxFIFO1AndTRFIFO0})
        Me.mnuTwoAreas.Name = "mnuTwoAreas"
        Me.mnuTwoAreas.Size = New System.Drawing.Size(145, 22)
        Me.mnuTwoAreas.Text = "Two areas"
        '
        'mnuRxBufferAndFIFO
        '
        Me.mnuRxBufferAndFIFO.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuRxBufferAndRxFIFO0, Me.mnuRxBufferAndRxFIFO1, Me.mnuRxBufferAndTRFIFO0})
        Me.mnuRxBufferAndFIFO.Name = "mnuRxBufferAndFIFO"
        Me.mnuRxBufferAndFIFO.Size = New System.Drawing.Size(216, 22)
        Me.mnuRxBufferAndFIFO.Text = "RxBuffer and FIFO"
        '
        'mnuRxBufferAndRxFIFO0
        '
        Me.mnuRxBufferAndRxFIFO0.Name = "mnuRxBufferAndRxFIFO0"
        Me.mnuRxBufferAndRxFIFO0.Size = New System.Drawing.Size(223, 22)
        Me.mnuRxBufferAndRxFIFO0.Text = "RxBuffer and RxFIFO0..."
        '
        'mnuRxBufferAndRxFIFO1
        '
        Me.mnuRxBufferAndRxFIFO1.Name = "mnuRxBufferAndRxFIFO1"
        Me.mnuRxBufferAndRxFIFO1.Size = New System.Drawing.Size(223, 22)
        Me.mnuRxBufferAndRxFIFO1.Text = "RxBuffer and RxFIFO1..."
        '
        'mnuRxBufferAndTRFIFO0
        '
        Me.mnuRxBufferAndTRFIFO0.Name = "mnuRxBufferAndTRFIFO0"
        Me.mnuRxBufferAndTRFIFO0.Size = New System.Drawing.Size(223, 22)
        Me.mnuRxBufferAndTRFIFO0.Text = "RxBuffer and CommonFIFO0..."
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(213, 6)
        '
        'mnuRxFIFOs
        '
        Me.mnuRxFIFOs.Name = "mnuRxFIFOs"
        Me.mnuRxFIFOs.Size = New System.Drawing.Size(216, 22)
        Me.mnuRxFIFOs.Text = "RxFIFO0 and RxFIFO1"
        '
        'mnuRxFIFO0AndTRFIFO0
        '
        Me.mnuRxFIFO0AndTRFIFO0.Name = "mnuRxFIFO0AndTRFIFO0"
        Me.mnuRxFIFO0AndTRFIFO0.Size = New System.Drawing.Size(216, 22)
        Me.mnuRxFIFO0AndTRFIFO0.Text = "RxFIFO0 and CommonFIFO0"
        '
        'mnuRxFIFO1AndTRFIFO0
        '
        Me.mnuRxFIFO1AndTRFIFO0.Name = "mnuRxFIFO1AndTRFIFO0"
        Me.mnuRxFIFO1AndTRFIFO0.Size = New System.Drawing.Size(216, 22)
        Me.mnuRxFIFO1AndTRFIFO0.Text = "RxFIFO1 and CommonFIFO0"
        '
        'clmArea
        '
        Me.clmArea.ContextMenuStrip = Me.mnuRxArea
        DataGridViewCellStyle27.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.clmArea.DefaultCellStyle = DataGridViewCellStyle27
        Me.clmArea.HeaderText = "Stored Area"
        Me.clmArea.Items.AddRange(New Object() {"(No Setting)", "RxBuffer", "RxFIFO0", "RxFIFO1", "CommonFIFO0", "RxBuffer, RxFIFO0", "RxBuffer, RxFIFO1", "RxBuffer, CommonFIFO0", "RxFIFO0, RxFIFO1", "RxFIFO0, CommonFIFO0", "RxFIFO1, CommonFIFO0"})
        Me.clmArea.Name = "clmArea"
        Me.clmArea.Visible = False
        Me.clmArea.Width = 65
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(200, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(44, 12)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Number"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRest
        '
        Me.lblRest.AutoSize = True
        Me.lblRest.Location = New System.Drawing.Point(316, 24)
        Me.lblRest.Name = "lblRest"
        Me.lblRest.Size = New System.Drawing.Size(88, 12)
        Me.lblRest.TabIndex = 6
        Me.lblRest.Text = "(Remaining xxx)"
        Me.lblRest.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(428, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(110, 12)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Total of all channels"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSum
        '
        Me.lblSum.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSum.Location = New System.Drawing.Point(554, 16)
        Me.lblSum.Name = "lblSum"
        Me.lblSum.Size = New System.Drawing.Size(48, 23)
        Me.lblSum.TabIndex = 8
        Me.lblSum.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNum
        '
        Me.lblNum.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNum.Location = New System.Drawing.Point(260, 19)
        Me.lblNum.Name = "lblNum"
        Me.lblNum.Size = New System.Drawing.Size(48, 23)
        Me.lblNum.TabIndex = 9
        Me.lblNum.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSumRest
        '
        Me.lblSumRest.AutoSize = True
        Me.lblSumRest.Location = New System.Drawing.Point(610, 24)
        Me.lblSumRest.Name = "lblSumRest"
        Me.lblSumRest.Size = New System.Drawing.Size(88, 12)
        Me.lblSumRest.TabIndex = 10
        Me.lblSumRest.Text = "(Remaining xxx)"
        Me.lblSumRest.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UserRxRule
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lblSumRest)
        Me.Controls.Add(Me.lblNum)
        Me.Controls.Add(Me.lblSum)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblRest)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.dgvRxRule)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.btnAdd)
        Me.Name = "UserRxRule"
        Me.Size = New System.Drawing.Size(718, 534)
        CType(Me.dgvRxRule, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuIDMask.ResumeLayout(False)
        Me.mnuRxArea.ResumeLayout(False)
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents dgvRxRule As System.Windows.Forms.DataGridView
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents lblRest As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblSumRest As System.Windows.Forms.Label
    Friend WithEvents lblNum As System.Windows.Forms.Label
    Friend WithEvents lblSum As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents mnuRxArea As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuRxBuffer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuRxFIFO0 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRxFIFO1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTRFIFO0 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuTwoAreas As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRxBufferAndFIFO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuRxFIFOs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRxFIFO0AndTRFIFO0 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRxFIFO1AndTRFIFO0 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRxBufferAndRxFIFO0 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRxBufferAndRxFIFO1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRxBufferAndTRFIFO0 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuIDMask As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuIDMaskAllOff As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuIDMaskAllOn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents clmNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clmIDE As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents clmRTR As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents clmID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clmIDMask As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clmDLC As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents clmMirror As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents clmRxLabel As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clmRBEnable As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents clmRxBuffer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clmFIFO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clmArea As System.Windows.Forms.DataGridViewComboBoxColumn
End Class
