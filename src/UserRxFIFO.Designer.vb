<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserRxFIFO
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UserRxFIFO))
        Me.pnlRxFIFO = New System.Windows.Forms.Panel()
        Me.grpRxIE = New System.Windows.Forms.GroupBox()
        Me.cmbThreshold = New System.Windows.Forms.ComboBox()
        Me.rbtEachMsg = New System.Windows.Forms.RadioButton()
        Me.rbtThreshold = New System.Windows.Forms.RadioButton()
        Me.chkRxIE = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbStageNumber = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.chkRxFIFO = New System.Windows.Forms.CheckBox()
        Me.pnlRxFIFO.SuspendLayout()
        Me.grpRxIE.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlRxFIFO
        '
        Me.pnlRxFIFO.Controls.Add(Me.grpRxIE)
        Me.pnlRxFIFO.Controls.Add(Me.chkRxIE)
        Me.pnlRxFIFO.Controls.Add(Me.Label2)
        Me.pnlRxFIFO.Controls.Add(Me.cmbStageNumber)
        Me.pnlRxFIFO.Controls.Add(Me.Label1)
        resources.ApplyResources(Me.pnlRxFIFO, "pnlRxFIFO")
        Me.pnlRxFIFO.Name = "pnlRxFIFO"
        '
        'grpRxIE
        '
        Me.grpRxIE.Controls.Add(Me.cmbThreshold)
        Me.grpRxIE.Controls.Add(Me.rbtEachMsg)
        Me.grpRxIE.Controls.Add(Me.rbtThreshold)
        resources.ApplyResources(Me.grpRxIE, "grpRxIE")
        Me.grpRxIE.Name = "grpRxIE"
        Me.grpRxIE.TabStop = False
        '
        'cmbThreshold
        '
        Me.cmbThreshold.AutoCompleteCustomSource.AddRange(New String() {resources.GetString("cmbThreshold.AutoCompleteCustomSource"), resources.GetString("cmbThreshold.AutoCompleteCustomSource1"), resources.GetString("cmbThreshold.AutoCompleteCustomSource2"), resources.GetString("cmbThreshold.AutoCompleteCustomSource3"), resources.GetString("cmbThreshold.AutoCompleteCustomSource4"), resources.GetString("cmbThreshold.AutoCompleteCustomSource5"), resources.GetString("cmbThreshold.AutoCompleteCustomSource6"), resources.GetString("cmbThreshold.AutoCompleteCustomSource7")})
        Me.cmbThreshold.FormattingEnabled = True
        Me.cmbThreshold.Items.AddRange(New Object() {resources.GetString("cmbThreshold.Items"), resources.GetString("cmbThreshold.Items1"), resources.GetString("cmbThreshold.Items2"), resources.GetString("cmbThreshold.Items3"), resources.GetString("cmbThreshold.Items4"), resources.GetString("cmbThreshold.Items5"), resources.GetString("cmbThreshold.Items6"), resources.GetString("cmbThreshold.Items7")})
        resources.ApplyResources(Me.cmbThreshold, "cmbThreshold")
        Me.cmbThreshold.Name = "cmbThreshold"
        '
        'rbtEachMsg
        '
        resources.ApplyResources(Me.rbtEachMsg, "rbtEachMsg")
        Me.rbtEachMsg.Name = "rbtEachMsg"
        Me.rbtEachMsg.UseVisualStyleBackColor = True
        '
        'rbtThreshold
        '
        resources.ApplyResources(Me.rbtThreshold, "rbtThreshold")
        Me.rbtThreshold.Checked = True
        Me.rbtThreshold.Name = "rbtThreshold"
        Me.rbtThreshold.TabStop = True
        Me.rbtThreshold.UseVisualStyleBackColor = True
        '
        'chkRxIE
        '
        resources.ApplyResources(Me.chkRxIE, "chkRxIE")
        Me.chkRxIE.Name = "chkRxIE"
        Me.chkRxIE.UseVisualStyleBackColor = True
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'cmbStageNumber
        '
        Me.cmbStageNumber.FormattingEnabled = True
        Me.cmbStageNumber.Items.AddRange(New Object() {resources.GetString("cmbStageNumber.Items"), resources.GetString("cmbStageNumber.Items1"), resources.GetString("cmbStageNumber.Items2"), resources.GetString("cmbStageNumber.Items3"), resources.GetString("cmbStageNumber.Items4"), resources.GetString("cmbStageNumber.Items5"), resources.GetString("cmbStageNumber.Items6")})
        resources.ApplyResources(Me.cmbStageNumber, "cmbStageNumber")
        Me.cmbStageNumber.Name = "cmbStageNumber"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'chkRxFIFO
        '
        resources.ApplyResources(Me.chkRxFIFO, "chkRxFIFO")
        Me.chkRxFIFO.Name = "chkRxFIFO"
        Me.chkRxFIFO.UseVisualStyleBackColor = True
        '
        'UserRxFIFO
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.chkRxFIFO)
        Me.Controls.Add(Me.pnlRxFIFO)
        Me.Name = "UserRxFIFO"
        Me.pnlRxFIFO.ResumeLayout(False)
        Me.pnlRxFIFO.PerformLayout()
        Me.grpRxIE.ResumeLayout(False)
        Me.grpRxIE.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pnlRxFIFO As System.Windows.Forms.Panel
    Friend WithEvents chkRxIE As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbStageNumber As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chkRxFIFO As System.Windows.Forms.CheckBox
    Friend WithEvents grpRxIE As System.Windows.Forms.GroupBox
    Friend WithEvents cmbThreshold As System.Windows.Forms.ComboBox
    Friend WithEvents rbtEachMsg As System.Windows.Forms.RadioButton
    Friend WithEvents rbtThreshold As System.Windows.Forms.RadioButton
End Class
