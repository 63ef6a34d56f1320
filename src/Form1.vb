''' <summary>
''' Two buttons show file dialogs. Button1 builds a SaveFileDialog preset with a file name and an
''' XML project filter, and Button2 shows the form's open and save dialogs in turn.
''' </summary>
Public Class Form1

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim sfd As New System.Windows.Forms.SaveFileDialog()
        'ファイル名を指定する
        sfd.FileName = "FILENAME"
        'オブジェクトの種類のフィルタを設定する
        sfd.Filter = _
            "Project File(*.xml)|*.xml"
        'ダイアログを表示する
        Dim dr As DialogResult
        dr = sfd.ShowDialog(Me)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        OpenFileDialog1.ShowDialog()
        ' ShowDialog is modal, so this save dialog appears only after the open dialog closes,
        ' whichever button the user pressed there.
        SaveFileDialog1.ShowDialog()
    End Sub
End Class
