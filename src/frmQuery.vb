''' <summary>
''' Modal prompt: Execute shows a message and blocks, and Button1 copies the search text and radio
''' states into properties that the caller reads afterwards.
''' </summary>
Public Class frmQuery
    Property SearchResult As String
    Property IsAmat As Boolean
    Property IsActive As Boolean

    Private Sub frmQuery_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.BackColor = AppSettings.BackColor
    End Sub

    Public Function Execute(Sender As Form, ByVal msg As String) As DialogResult

        Label1.Text = msg

        Me.ShowDialog(Sender)
        Return Me.DialogResult

    End Function

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        SearchResult = TextBox1.Text
        IsActive = rbActive.Checked
        IsAmat = rbAmatuer.Checked

        ' Setting DialogResult closes the modal form, so Execute returns OK.
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
