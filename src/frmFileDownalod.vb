''' <summary>
''' Download dialog. Execute shows it and fetches url into the file dest; finished turns True
''' when the download has ended, well or not, so the callers' wait loops end.
''' </summary>
Public Class frmFileDownalod
    Public finished As Boolean = False
    Private WithEvents client As New System.Net.WebClient

    Private Sub frmFileDownalod_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.BackColor = AppSettings.BackColor
    End Sub

    Public Sub Execute(url As String, dest As String, owner As Form)
        lblURL.Text = url
        lblFile.Text = dest
        Me.Show(owner)
        System.Net.ServicePointManager.SecurityProtocol = System.Net.SecurityProtocolType.Tls12
        client.DownloadFileAsync(New Uri(url), dest)
    End Sub

    Private Sub client_DownloadProgressChanged(sender As Object, e As System.Net.DownloadProgressChangedEventArgs) Handles client.DownloadProgressChanged
        pb1.Value = e.ProgressPercentage
        lblBytes.Text = e.BytesReceived.ToString("N0") & " bytes"
    End Sub

    Private Sub client_DownloadFileCompleted(sender As Object, e As System.ComponentModel.AsyncCompletedEventArgs) Handles client.DownloadFileCompleted
        If e.Error IsNot Nothing Then
            MessageBox.Show(Me, e.Error.Message & vbCrLf & lblURL.Text, "Download Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        client.Dispose()
        finished = True
    End Sub
End Class
