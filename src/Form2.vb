Public Class Form2
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' savedata names the report "C:\F&F_viewer\" + PutFileName + "--" + four digits + ".txt".
        PutFileName = txtFileName.Text
        savedata()
        Close()
    End Sub
End Class
