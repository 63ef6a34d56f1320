<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserChBaudrate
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UserChBaudrate))
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblCanClock = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.pnlBaudrate = New System.Windows.Forms.Panel
        Me.lblBaudrate = New System.Windows.Forms.Label
        Me.cmbBaudrate = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.lvwBaudrate = New System.Windows.Forms.ListView
        Me.clmPr = New System.Windows.Forms.ColumnHeader
        Me.clmDBT = New System.Windows.Forms.ColumnHeader
        Me.clmSS = New System.Windows.Forms.ColumnHeader
        Me.clmTSEG1 = New System.Windows.Forms.ColumnHeader
        Me.clmTSEG2 = New System.Windows.Forms.ColumnHeader
        Me.clmSP = New System.Windows.Forms.ColumnHeader
        Me.clmSJW = New System.Windows.Forms.ColumnHeader
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.pnlBaudrate.SuspendLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'lblCanClock
        '
        Me.lblCanClock.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblCanClock, "lblCanClock")
        Me.lblCanClock.Name = "lblCanClock"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'pnlBaudrate
        '
        Me.pnlBaudrate.Controls.Add(Me.lblBaudrate)
        Me.pnlBaudrate.Controls.Add(Me.cmbBaudrate)
        Me.pnlBaudrate.Controls.Add(Me.Label4)
        Me.pnlBaudrate.Controls.Add(Me.lvwBaudrate)
        resources.ApplyResources(Me.pnlBaudrate, "pnlBaudrate")
        Me.pnlBaudrate.Name = "pnlBaudrate"
        '
        'lblBaudrate
        '
        resources.ApplyResources(Me.lblBaudrate, "lblBaudrate")
        Me.lblBaudrate.Name = "lblBaudrate"
        '
        'cmbBaudrate
        '
        Me.cmbBaudrate.AutoCompleteCustomSource.AddRange(New String() {resources.GetString("cmbBaudrate.AutoCompleteCustomSource"), resources.GetString("cmbBaudrate.AutoCompleteCustomSource1"), resources.GetString("cmbBaudrate.AutoCompleteCustomSource2"), resources.GetString("cmbBaudrate.AutoCompleteCustomSource3"), resources.GetString("cmbBaudrate.AutoCompleteCustomSource4"), resources.GetString("cmbBaudrate.AutoCompleteCustomSource5"), resources.GetString("cmbBaudrate.AutoCompleteCustomSource6"), resources.GetString("cmbBaudrate.AutoCompleteCustomSource7"), resources.GetString("cmbBaudrate.AutoCompleteCustomSource8"), resources.GetString("cmbBaudrate.AutoCompleteCustomSource9")})
        Me.cmbBaudrate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBaudrate.FormattingEnabled = True
        Me.cmbBaudrate.Items.AddRange(New Object() {resources.GetString("cmbBaudrate.Items"), resources.GetString("cmbBaudrate.Items1"), resources.GetString("cmbBaudrate.Items2"), resources.GetString("cmbBaudrate.Items3"), resources.GetString("cmbBaudrate.Items4"), resources.GetString("cmbBaudrate.Items5"), resources.GetString("cmbBaudrate.Items6"), resources.GetString("cmbBaudrate.Items7"), resources.GetString("cmbBaudrate.Items8"), resources.GetString("cmbBaudrate.Items9")})
        resources.ApplyResources(Me.cmbBaudrate, "cmbBaudrate")
        Me.cmbBaudrate.Name = "cmbBaudrate"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'lvwBaudrate
        '
        Me.lvwBaudrate.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.clmPr, Me.clmDBT, Me.clmSS, Me.clmTSEG1, Me.clmTSEG2, Me.clmSP, Me.clmSJW})
        Me.lvwBaudrate.FullRowSelect = True
        Me.lvwBaudrate.HideSelection = False
        resources.ApplyResources(Me.lvwBaudrate, "lvwBaudrate")
        Me.lvwBaudrate.MultiSelect = False
        Me.lvwBaudrate.Name = "lvwBaudrate"
        Me.lvwBaudrate.UseCompatibleStateImageBehavior = False
        Me.lvwBaudrate.View = System.Windows.Forms.View.Details
        '
        'clmPr
        '
        resources.ApplyResources(Me.clmPr, "clmPr")
        '
        'clmDBT
        '
        resources.ApplyResources(Me.clmDBT, "clmDBT")
        '
        'clmSS
        '
        resources.ApplyResources(Me.clmSS, "clmSS")
        '
        'clmTSEG1
        '
        resources.ApplyResources(Me.clmTSEG1, "clmTSEG1")
        '
        'clmTSEG2
        '
        resources.ApplyResources(Me.clmTSEG2, "clmTSEG2")
        '
        'clmSP
        '
        resources.ApplyResources(Me.clmSP, "clmSP")
        '
        'clmSJW
        '
        resources.ApplyResources(Me.clmSJW, "clmSJW")
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.BlinkStyle = System.Windows.Forms.ErrorBlinkStyle.NeverBlink
        Me.ErrorProvider1.ContainerControl = Me
        '
        'UserChBaudrate
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.pnlBaudrate)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lblCanClock)
        Me.Controls.Add(Me.Label1)
        Me.Name = "UserChBaudrate"
        Me.pnlBaudrate.ResumeLayout(False)
        Me.pnlBaudrate.PerformLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblCanClock As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents pnlBaudrate As System.Windows.Forms.Panel
    Friend WithEvents lblBaudrate As System.Windows.Forms.Label
    Friend WithEvents cmbBaudrate As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lvwBaudrate As System.Windows.Forms.ListView
    Friend WithEvents clmPr As System.Windows.Forms.ColumnHeader
    Friend WithEvents clmDBT As System.Windows.Forms.ColumnHeader
    Friend WithEvents clmSP As System.Windows.Forms.ColumnHeader
    Friend WithEvents clmSJW As System.Windows.Forms.ColumnHeader
    Friend WithEvents clmSS As System.Windows.Forms.ColumnHeader
    Friend WithEvents clmTSEG1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents clmTSEG2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
End Class
