''' <summary>
''' A user control that turns a typed or picked bit rate and a displayed CAN clock into a list of
''' bit-timing choices. Each row gives the prescaler, quanta count, sync, TSEG1, TSEG2, sample point
''' and SJW. ListBaudrate rebuilds the list whenever the clock label or the combo text changes, then
''' selects the first row and records it in _select_idx. The Value getter reads the selected row, or
''' falls back to _select_idx. The setter fills the combo, relists and reselects the matching row.
''' Any selection change sets IsModifyed.
''' </summary>
Public Class UserChBaudrate
    ''' <summary>
    ''' 変更されているか否か
    ''' </summary>
    Private _is_modifyed As Boolean
    ''' <summary>
    ''' 変更されているか否か
    ''' </summary>
    Public Property IsModifyed() As Boolean
        Get
            Return _is_modifyed
        End Get
        Set(ByVal value As Boolean)
            _is_modifyed = value
        End Set
    End Property
    ''' <summary>
    ''' チャンネルインデックス
    ''' </summary>
    Private _ch_idx As Byte
    ''' <summary>
    ''' チャンネルインデックス
    ''' </summary>
    Public WriteOnly Property ChIndex() As Byte
        Set(ByVal value As Byte)
            _ch_idx = value
        End Set
    End Property
    ''' <summary>
    ''' CAN Clock 表示
    ''' </summary>
    Public WriteOnly Property CANClock() As String
        Set(ByVal value As String)
            ' Changing the label raises lblCanClock_TextChanged, so the timing list is rebuilt for
            ' the new clock.
            lblCanClock.Text = value
        End Set
    End Property
    ''' <summary>
    ''' ボーレート設定値
    ''' </summary>
    Public Property Value() As StChBaudrate
        Get
            Dim baud As StChBaudrate
            Dim bVisible As Boolean

            ' The bit rate is returned as the raw combo text, not as a parsed number.
            baud.Baudrate = cmbBaudrate.Text

            Me.SuspendLayout()

            bVisible = Me.Visible
            ' A selected row wins. If nothing is selected, _select_idx still holds the last
            ' selection, because the selection handler only updates it when a row is selected.
            ' Columns 0, 3, 4 and 6 hold prescaler, TSEG1, TSEG2 and SJW.
            If lvwBaudrate.SelectedItems.Count > 0 Then
                With lvwBaudrate.SelectedItems(0)
                    baud.Pr = CUShort(.SubItems(0).Text)
                    baud.TSEG1 = CByte(.SubItems(3).Text)
                    baud.TSEG2 = CByte(.SubItems(4).Text)
                    baud.SJW = CByte(.SubItems(6).Text)
                End With
            ElseIf (0 <= _select_idx) And (_select_idx < lvwBaudrate.Items.Count) Then
                With lvwBaudrate.Items.Item(_select_idx)
                    baud.Pr = CUShort(.SubItems(0).Text)
                    baud.TSEG1 = CByte(.SubItems(3).Text)
                    baud.TSEG2 = CByte(.SubItems(4).Text)
                    baud.SJW = CByte(.SubItems(6).Text)
                End With
            Else
                ' With no usable row, every timing field is zero, so a Pr of 0 marks "no timing".
                baud.Pr = 0
                baud.TSEG1 = 0
                baud.TSEG2 = 0
                baud.SJW = 0
            End If
            Me.Visible = bVisible

            Me.ResumeLayout(False)

            Return baud
        End Get
        Set(ByVal value As StChBaudrate)
            cmbBaudrate.Text = value.Baudrate
            ' Setting the same text raises no TextChanged, so this call makes sure the list
            ' matches the current clock and rate.
            ListBaudrate()
            _select_idx = -1
            ' A Pr of 0 skips the search and leaves _select_idx at -1. The getter then uses a
            ' selected row, if there is one.
            If value.Pr > 0 Then
                For i As Integer = 0 To lvwBaudrate.Items.Count - 1
                    With lvwBaudrate.Items.Item(i)
                        ' All four timing fields must match. The first matching row wins.
                        If (value.Pr = CUShort(.SubItems(0).Text)) And
                            (value.TSEG1 = CByte(.SubItems(3).Text)) And
                            (value.TSEG2 = CByte(.SubItems(4).Text)) And
                            (value.SJW = CByte(.SubItems(6).Text)) Then
                            ' Selecting raises SelectedIndexChanged, which sets the modified flag.
                            ' The first row, selected by ListBaudrate, is cleared first, as a list
                            ' without its handle yet keeps both.
                            lvwBaudrate.Items.Item(0).Selected = False
                            .Selected = True
                            _select_idx = i
                            Exit For
                        End If

                    End With
                Next
            End If
        End Set
    End Property
    ''' <summary>
    ''' 使用チャンネル変更通知ハンドラ
    ''' </summary>
    Public Event UseChChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    ''' <summary>
    ''' Baudrate Listupし、エラー表示を行う
    ''' </summary>
    Private Sub ListBaudrate()
        ' Search bounds are prescaler 1 to 1024, 8 to 25 quanta per bit, TSEG2 2 to 8, TSEG1 4 to
        ' 16, and SJW up to 4.
        Const Prs_Max As Integer = 1024
        Const Tqs_Min As Integer = 8
        Const Tqs_Max As Integer = 25
        Const Seg_min As Integer = 2
        Const Seg_Max As Integer = 8
        Const TSEG1_Min As Integer = 4
        Const TSEG1_Max As Integer = 16
        Const SP_Max As Integer = 4

        ' An empty rate leaves the current list and error state untouched.
        If (cmbBaudrate.Text <> "") Then
            lvwBaudrate.Items.Clear()

            ' The clock text is scaled by 1000 against the rate's unit. For example, clock "8" and
            ' rate "500" give Fclk 8000, and prescaler 1 with 16 quanta gives exactly 500.
            Dim Fclk = CDbl(lblCanClock.Text) * 1000
            Dim Fbaud = CDbl(cmbBaudrate.Text)
            ' The resource string is parsed as the allowed relative error between the achieved and
            ' the requested rate.
            Dim Allowable_Value = CDbl(My.Resources.ALLOWABLE_ERROR)

            For Prs As Integer = 1 To Prs_Max
                For Tqs As Integer = Tqs_Min To Tqs_Max
                    Dim val1 = Fclk / (Prs * Tqs)
                    Dim Diff As Double = System.Math.Abs(val1 / Fbaud - 1.0)
                    If (Diff < Allowable_Value) Then
                        For TSEG1 As Integer = TSEG1_Min To TSEG1_Max
                            ' One quantum is the sync segment, so TSEG1 + TSEG2 = Tqs - 1. With 16
                            ' quanta, TSEG2 in 2..8 and TSEG1 >= TSEG2 leave TSEG1 8 to 13.
                            Dim TSEG2 As Integer = Tqs - 1 - TSEG1

                            If ((Seg_min <= TSEG2) And (TSEG2 <= Seg_Max)) Then
                                If (TSEG1 >= TSEG2) Then
                                    ' The sample point is the share of quanta before sampling, as
                                    ' a percent. For example, TSEG1 13 with 16 quanta gives 14/16,
                                    ' shown as "87.5".
                                    Dim SP As Double = 100.0 * System.Math.Round((1 + TSEG1) / Tqs, 4, MidpointRounding.AwayFromZero)
                                    For SJW As Integer = 1 To SP_Max
                                        If (SJW <= TSEG2) Then
                                            lvwBaudrate.Items.Add(New ListViewItem(New String() {Prs.ToString(),
                                                                                                 Tqs.ToString(),
                                                                                                 "1",
                                                                                                 TSEG1.ToString(),
                                                                                                 TSEG2.ToString(),
                                                                                                 SP.ToString("0.0"),
                                                                                                 SJW.ToString()}))

                                        End If

                                    Next
                                End If
                            End If
                        Next
                    End If
                    ' For a fixed prescaler the achieved rate falls as quanta grow. Once it drops
                    ' below the target, larger counts only move further away, so the inner loop
                    ' stops. The row just checked has already been listed if it was within
                    ' tolerance.
                    If (val1 < Fbaud) Then
                        Exit For
                    End If
                Next
            Next
            If (lvwBaudrate.Items.Count > 0) Then
                ErrorProvider1.SetError(Me.lblBaudrate, "")
                ' Rows come out ordered by prescaler, then quanta, TSEG1 and SJW. The first row
                ' becomes the default choice and also fires the selection handler.
                lvwBaudrate.Items.Item(0).Selected = True
                _select_idx = 0
            Else
                ' The warning is attached to the rate label, and the fallback index is cleared so
                ' the getter returns zeros.
                ErrorProvider1.SetError(Me.lblBaudrate, My.Resources.W_NO_BAUDRATE)
                _select_idx = -1
            End If
        End If

    End Sub
    ''' <summary>
    ''' CAN Clock変更通知処理
    ''' </summary>
    Private Sub lblCanClock_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblCanClock.TextChanged
        ListBaudrate()
    End Sub

    Private Sub cmbBaudrate_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbBaudrate.KeyPress
        ' Only digits, one decimal point and backspace are accepted. A second "0" is refused when
        ' the text is exactly "0". The checks use the whole text, not the caret position.
        If (("0"c <= e.KeyChar) And (e.KeyChar <= "9"c)) Then
            If ("0"c = e.KeyChar) Then
                'ZERO
                With CType(sender, ComboBox)
                    If (.Text = "0") Then
                        e.Handled = True
                    End If
                End With
            End If
        ElseIf ("."c = e.KeyChar) Then
            With CType(sender, ComboBox)
                If (.Text.Contains(".")) Then
                    e.Handled = True
                End If
            End With
        ElseIf (vbBack <> e.KeyChar) Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' 値変更通知処理
    ''' </summary>
    Private Sub cmbBaudrate_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbBaudrate.TextChanged, cmbBaudrate.SelectedIndexChanged
        ' Typing and picking from the drop-down both relist, and each relist resets the selection
        ' to the first row.
        ListBaudrate()
    End Sub
    ''' <summary>
    ''' 有効性確認処理
    ''' </summary>
    Private Sub cmbBaudrate_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbBaudrate.Validated
        ' The text is normalized after editing: "." becomes "0", ".5" becomes "0.5" and "12."
        ' becomes "12". A value that CInt rounds to zero, such as "0.4", is replaced by "8".
        With CType(sender, ComboBox)
            If (.Text = ".") Then
                .Text = "0"
            End If
            If (.Text.StartsWith(".")) Then
                .Text = "0" & .Text
            End If
            If (.Text.EndsWith(".")) Then
                .Text = .Text.Substring(0, (.Text.Length - 1))
            End If
            If (CInt(.Text) = 0) Then
                .Text = "8"
            End If
        End With
    End Sub

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        cmbBaudrate.Text = "500"
    End Sub
    ''' <summary>
    ''' 選択されているListView Indexの取得
    ''' </summary>
    Private _select_idx As Integer = -1
    ''' <summary>
    ''' ListViewの選択状態変更通知処理
    ''' </summary>
    Private Sub lvwBaudrate_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvwBaudrate.SelectedIndexChanged
        ' Programmatic selections from ListBaudrate and the Value setter also set the flag.
        ' Deselection keeps the previous _select_idx.
        _is_modifyed = True
        If lvwBaudrate.SelectedItems.Count > 0 Then
            _select_idx = lvwBaudrate.SelectedItems(0).Index
        End If
    End Sub
End Class
