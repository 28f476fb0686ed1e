''' <summary>
''' Edits the shared AppSettings location, distance unit and UTC choice, writing each change back to
''' AppSettings as it happens. Coordinates can come from a locator in edGrid, from the F3
''' postal-code lookup, or be typed in; typed coordinates are only turned into a locator by
''' btnGeo2Grid, which does not store them in AppSettings.
''' </summary>
Public Class frmSetup
    Private Sub frmSetup_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.BackColor = AppSettings.BackColor
        cbUTC.Checked = AppSettings.isUTC
        edLatitude.Text = AppSettings.Latitude.ToString("0.000000")
        edLongitude.Text = AppSettings.Longitude.ToString("0.000000")
        ' DisType 0 selects rbSM and 1 selects rbNM; any other value, including an out-of-range
        ' one, falls back to rbKM.
        Select Case AppSettings.DisType
            Case 0
                rbSM.Checked = True
            Case 1
                rbNM.Checked = True
            Case Else
                rbKM.Checked = True
        End Select
        ' The locator is derived from the stored coordinates, so it matches them when the form
        ' opens.
        edGrid.Text = MaidenheadLocator.LatLongToLocator(AppSettings.Latitude, AppSettings.Longitude)
    End Sub

    Private Sub cbUTC_Click(sender As Object, e As EventArgs) Handles cbUTC.Click
        AppSettings.isUTC = cbUTC.Checked
    End Sub

    ''' <summary>
    ''' All three radio buttons share this handler. Each button's Tag holds its DisType code and is
    ''' converted implicitly on assignment, so the Tags must match the mapping in Load.
    ''' </summary>
    Private Sub rbSM_Click(sender As Object, e As EventArgs) Handles rbSM.Click, rbNM.Click, rbKM.Click
        Dim r As RadioButton = sender
        AppSettings.DisType = r.Tag
    End Sub

    Private Sub btnGrid2Geo_Click(sender As Object, e As EventArgs) Handles btnGrid2Geo.Click
        Dim ll As MaidenheadLocator.LatLong
        Try
            ' Only a FormatException is caught; on a bad locator the boxes and settings keep their
            ' old values.
            ll = MaidenheadLocator.LocatorToLatLong(edGrid.Text)
        Catch ex As FormatException
            MessageBox.Show(Me, ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End Try
        edLatitude.Text = ll.Lat.ToString("0.000000")
        edLongitude.Text = ll.Long.ToString("0.000000")
        AppSettings.Latitude = ll.Lat
        AppSettings.Longitude = ll.Long
    End Sub

    Private Sub btnGeo2Grid_Click(sender As Object, e As EventArgs) Handles btnGeo2Grid.Click
        ' The grid starts as the current text, so a failed conversion writes the box back
        ' unchanged.
        Dim grid As String = edGrid.Text
        ' The text boxes convert implicitly to numbers; non-numeric text is shown as an error.
        Try
            grid = MaidenheadLocator.LatLongToLocator(New MaidenheadLocator.LatLong With {
                .Lat = edLatitude.Text,
                .Long = edLongitude.Text
            })
        Catch ex As InvalidCastException
            MessageBox.Show(Me, ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        edGrid.Text = grid
    End Sub

    Private Sub edGrid_KeyUp(sender As Object, e As KeyEventArgs) Handles edGrid.KeyUp, edLatitude.KeyUp, edLongitude.KeyUp
        If e.KeyValue = Keys.F3 Then
            GetLocation()
        End If
    End Sub

    Private Sub GetLocation()
        Dim ll As New MaidenheadLocator.LatLong
        Dim msg As String = "Enter your 5 digit US zipcode or the first 3 characters" & vbCrLf &
            "of your Canadian postal code"
        Dim result As String = InputBox(msg, "Request Postal Code")
        If result <> "" Then
            ' The input is upper-cased before matching, and single quotes are doubled so the value
            ' stays inside the SQL string literal.
            Dim sql As String = "select * from zipcodes where zip='" & result.ToUpper.Replace("'", "''") & "'"
            Dim dt As DataTable = postaldata.ExecuteQuery(sql)
            ' Only the first matching row is used. With no match, nothing changes and the error
            ' names the code that was entered.
            If dt.Rows.Count > 0 Then
                Dim row As DataRow = dt.Rows(0)
                ll.Lat = row("Latitude")
                ll.Long = row("Longitude")
                edGrid.Text = MaidenheadLocator.LatLongToLocator(ll)
                edLatitude.Text = ll.Lat.ToString("0.000000")
                edLongitude.Text = ll.Long.ToString("0.000000")
                AppSettings.Latitude = ll.Lat
                AppSettings.Longitude = ll.Long
            Else
                msg = "Geographical data for " & result.ToUpper & " was not found"
                MessageBox.Show(Me, msg, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub


End Class
