<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormMain
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tsbNew = New System.Windows.Forms.ToolStripButton()
        Me.tsbOpen = New System.Windows.Forms.ToolStripButton()
        Me.tsbSave = New System.Windows.Forms.ToolStripButton()
        Me.tsbGenerate = New System.Windows.Forms.ToolStripButton()
        Me.tvwPage = New System.Windows.Forms.TreeView()
        Me.pnlPage = New System.Windows.Forms.Panel()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbNew, Me.tsbOpen, Me.tsbSave, Me.tsbGenerate})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(920, 25)
        Me.ToolStrip1.TabIndex = 0
        '
        'tsbNew
        '
        Me.tsbNew.Image = Global.RS_CAN_Configurator.My.Resources.Resources.NewDocumentHS
        Me.tsbNew.Name = "tsbNew"
        Me.tsbNew.Text = Global.RS_CAN_Configurator.My.Resources.Resources.W_MNU_NEW
        '
        'tsbOpen
        '
        Me.tsbOpen.Image = Global.RS_CAN_Configurator.My.Resources.Resources.openHS
        Me.tsbOpen.Name = "tsbOpen"
        Me.tsbOpen.Text = Global.RS_CAN_Configurator.My.Resources.Resources.W_MNU_OPEN
        '
        'tsbSave
        '
        Me.tsbSave.Enabled = False
        Me.tsbSave.Image = Global.RS_CAN_Configurator.My.Resources.Resources.saveHS
        Me.tsbSave.Name = "tsbSave"
        Me.tsbSave.Text = "Save"
        '
        'tsbGenerate
        '
        Me.tsbGenerate.Enabled = False
        Me.tsbGenerate.Image = Global.RS_CAN_Configurator.My.Resources.Resources.Download
        Me.tsbGenerate.Name = "tsbGenerate"
        Me.tsbGenerate.Text = "Generate"
        '
        'tvwPage
        '
        Me.tvwPage.Dock = System.Windows.Forms.DockStyle.Left
        Me.tvwPage.HideSelection = False
        Me.tvwPage.Location = New System.Drawing.Point(0, 25)
        Me.tvwPage.Name = "tvwPage"
        Me.tvwPage.Size = New System.Drawing.Size(180, 560)
        Me.tvwPage.TabIndex = 1
        '
        'pnlPage
        '
        Me.pnlPage.AutoScroll = True
        Me.pnlPage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlPage.Location = New System.Drawing.Point(180, 25)
        Me.pnlPage.Name = "pnlPage"
        Me.pnlPage.Size = New System.Drawing.Size(740, 560)
        Me.pnlPage.TabIndex = 2
        '
        'FormMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(920, 585)
        Me.Controls.Add(Me.pnlPage)
        Me.Controls.Add(Me.tvwPage)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Name = "FormMain"
        Me.Text = "RSCANConfigurator"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbOpen As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbGenerate As System.Windows.Forms.ToolStripButton
    Friend WithEvents tvwPage As System.Windows.Forms.TreeView
    Friend WithEvents pnlPage As System.Windows.Forms.Panel

End Class
