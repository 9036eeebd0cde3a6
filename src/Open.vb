''' <summary>
''' Sends a typed URL or a chosen file to the main form's browser through the default Main instance
''' and then closes. Cancel closes without navigating, while a cancelled file dialog leaves this
''' window open.
''' </summary>
Public Class Open

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Main.AxWebBrowser1.Navigate2(txtUrl.Text)
        Me.Close()
    End Sub

    Private Sub btnDialog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDialog.Click
        If OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Main.AxWebBrowser1.Navigate2(OpenFileDialog1.FileName)
            Me.Close()
        End If
    End Sub
End Class
