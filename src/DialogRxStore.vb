' Offers four checkboxes, at most two of which can be checked at once, and closes with OK or
' Cancel recorded in DialogResult. Each checkbox's CheckedChanged handler calls ChangeNum, which
' recounts the checked boxes, shows the count in lblNum and decides which boxes stay enabled.
' chkRxBuffer's handler also enables cmbRxBuffer only while that box is checked.
Option Explicit On 
Option Strict On

Public Class DialogRxStore

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub ChangeNum()
        Dim Num As Integer = 0
        If True = chkRxBuffer.Checked Then
            Num += 1
        End If
        If True = chkRxFIFO0.Checked Then
            Num += 1
        End If
        If True = chkRxFIFO1.Checked Then
            Num += 1
        End If
        If True = chkTRFIFO0.Checked Then
            Num += 1
        End If
        ' With chkRxBuffer and chkRxFIFO1 checked, Num is 2, so those two stay enabled and the
        ' other two are disabled. Unchecking either one drops Num to 1, and all four become
        ' enabled again.
        If 2 <= Num Then
            chkRxBuffer.Enabled = chkRxBuffer.Checked
            chkRxFIFO0.Enabled = chkRxFIFO0.Checked
            chkRxFIFO1.Enabled = chkRxFIFO1.Checked
            chkTRFIFO0.Enabled = chkTRFIFO0.Checked
        Else
            chkRxBuffer.Enabled = True
            chkRxFIFO0.Enabled = True
            chkRxFIFO1.Enabled = True
            chkTRFIFO0.Enabled = True
        End If
        Me.lblNum.Text = Num.ToString
    End Sub


    Private Sub chkRxBuffer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRxBuffer.CheckedChanged
        Me.cmbRxBuffer.Enabled = Me.chkRxBuffer.Checked
        ChangeNum()
    End Sub

    Private Sub chkFIFO_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRxFIFO0.CheckedChanged, chkRxFIFO1.CheckedChanged, chkTRFIFO0.CheckedChanged
        ChangeNum()
    End Sub
End Class
