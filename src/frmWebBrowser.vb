''' <summary>
''' Displays a URL in wb1 and rebuilds it when the zoom scroll bar or map-type buttons change.
''' Execute or Button1 splits the URL on "&amp;" into vars; the handlers replace one segment by
''' position, re-join, show and navigate.
''' </summary>
Public Class frmWebBrowser
    Private vars() As String

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        vars = edURL.Text.Split("&"c)
        wb1.Navigate(edURL.Text)
    End Sub

    Public Sub Execute(uri As String)
        vars = uri.Split("&"c)
        wb1.Navigate(uri)
        edURL.Text = uri
        Me.Show()
    End Sub

    Private Sub scrllbar1_Scroll(sender As Object, e As ScrollEventArgs) Handles scrllbar1.Scroll
        ' Segment 1 is overwritten, so vars must already hold at least two segments.
        vars(1) = "zoom=" + e.NewValue.ToString
        Dim v As String = String.Join("&", vars)
        edURL.Text = v
        wb1.Navigate(v)
    End Sub

    Private Sub rbRoadMap_Click(sender As Object, e As EventArgs) Handles rbRoadMap.Click
        vars(3) = "maptype=roadmap"
        Dim v As String = String.Join("&", vars)
        edURL.Text = v
        wb1.Navigate(v)
    End Sub

    Private Sub rbHybird_Click(sender As Object, e As EventArgs) Handles rbHybird.Click
        vars(3) = "maptype=hybrid"
        Dim v As String = String.Join("&", vars)
        edURL.Text = v
        wb1.Navigate(v)

    End Sub
End Class
