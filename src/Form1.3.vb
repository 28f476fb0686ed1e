Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Private Sub LookupQRZToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LookupQRZToolStripMenuItem.Click
        ' CurrentCallsign comes from the last displayed record. Before any record, VB's & treats
        ' Nothing as an empty string.
        System.Diagnostics.Process.Start("http://www.qrz.com/db/" & CurrentCallsign)
    End Sub

    Private Sub GootleMapsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GootleMapsToolStripMenuItem.Click
        ' '#' is removed because in a URL it would start a fragment and drop the rest. Spaces
        ' become '+' for the query string. This needs CurrentAddress, which only DisplayRecord
        ' sets.
        Dim address As String = CurrentAddress.Replace("#", "") & " "
        address = address.Replace(" ", "+")
        address &= (CurrentCity & " ").Replace(" ", "+")

        address &= CurrentState

        Dim url As String
        Dim width As String = "1024"
        Dim height As String = "768"
        url = "http://maps.googleapis.com/maps/api/staticmap?center=myaddress&zoom=16&size=_widthx_height&maptype=roadmap&markers=color:blue%7Clabel:S%7Cmyaddress&sensor=false&key=YOUR_GOOGLE_MAPS_API_KEY"
        ' "myaddress" appears twice, as the centre and the marker. Replace substitutes both.
        url = url.Replace("myaddress", address)
        url = url.Replace("_width", width)
        url = url.Replace("_height", height)

        Dim frmWeb As New frmWebBrowser
        frmWeb.Execute(url)

    End Sub

    Private Sub UpdateDataToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UpdateDataToolStripMenuItem.Click
        FetchFiles()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutToolStripMenuItem.Click
        Dim about As New AboutBox
        about.ShowDialog(Me)
    End Sub

#Region "Check for Update"
    Private Sub lblUpdate_Click(sender As Object, e As EventArgs) Handles lblUpdate.Click
        Dim urlupdate As String = "https://updates.example/files/callsearch_setup.exe"
        Dim msg As String = "Click OK to close the application and open the download site. Download the update and install"
        Dim response As DialogResult = MessageBox.Show(Me, msg, "Update Aoolication", MessageBoxButtons.OKCancel, MessageBoxIcon.Information)
        ' The app closes only after OK, so Cancel leaves it running.
        If response = Windows.Forms.DialogResult.OK Then
            System.Diagnostics.Process.Start(urlupdate)
            Me.Close()
        End If

    End Sub

#End Region

#Region "Dispaly CDN Record"
    Private Sub DisplayRecordCDN(ByVal dt As DataTable)
        Dim ZipCode As String
        Dim q2 As String
        Dim source As New MaidenheadLocator.LatLong
        Dim Target As New MaidenheadLocator.LatLong
        Dim Bearing As Double
        Dim Dist As Double
        Dim SunRise As Date
        Dim SunSet As Date
        Dim SunNoon As Date
        Dim offset As TimeSpan
        Dim local As Date

        If AppSettings.isUTC = True Then
            local = Now
            ' The two Now reads differ only by microseconds, so offset is about zero and solar
            ' times are shown as returned.
            offset = local.Subtract(Now)
        Else
            local = Now
            local = local.ToUniversalTime
            ' offset is UTC minus local time. At UTC-5 it is +5 h, so subtracting it below moves
            ' each solar time 5 hours earlier.
            offset = local.Subtract(Now)
        End If


        If dt.Rows.Count > 0 Then
            Dim dr As DataRow = dt.Rows(0)
            edSearch.Clear()

            cdnedCallsign.Text = dr.Item("callsign").ToString
            CurrentCallsign = dr.Item("callsign").ToString
            cdnedFirstName.Text = dr.Item("first_name").ToString
            cdnedSurname.Text = dr.Item("surname").ToString
            cdnedAddress.Text = dr.Item("address_line").ToString
            cdnedCity.Text = dr.Item("city").ToString
            cdnedProv.Text = dr.Item("prov").ToString
            cdnedPostal.Text = dr.Item("postal_code").ToString
            cdnedqual_a.Text = dr.Item("qual_a").ToString
            cdnedqual_b.Text = dr.Item("qual_b").ToString
            cdnedqual_c.Text = dr.Item("qual_c").ToString
            cdnedqual_d.Text = dr.Item("qual_d").ToString

            If dr.Item("club_name1").ToString <> "" Or dr.Item("club_name2").ToString <> "" Then
                cdnedClubName.Text = dr.Item("club_name1").ToString & " " & dr.Item("club_name2").ToString
                cdnClubAddress.Text = dr.Item("club_address").ToString
                cdnclubcity.Text = dr.Item("club_city").ToString
                cdnclubprov.Text = dr.Item("club_prov").ToString
                cdnclubpostal.Text = dr.Item("club_postal").ToString
            End If

            'Display Distance stuff
            ZipCode = dr.Item("postal_code").ToString
            ' A club postal code, when present, overrides the holder's own code for the distance
            ' and sun-time lookup.
            If dr.Item("club_postal").ToString <> "" Then
                ZipCode = dr.Item("club_postal").ToString
            End If

            If ZipCode <> "" Then
                'Find lat/long
                source.Lat = AppSettings.Latitude
                source.Long = AppSettings.Longitude

                ' Only the first three characters of the postal code are used, so the lookup is by
                ' the Canadian forward sortation area. A code shorter than three characters makes
                ' Substring throw. Quotes are doubled to keep the value inside the SQL string
                ' literal.
                q2 = "select latitude,longitude,county from zipcodes where zip='" & ZipCode.ToString.Substring(0, 3).Replace("'", "''") & "'"
                Dim ddr As DataTable
                ddr = postaldata.ExecuteQuery(q2)

                If ddr.Rows.Count > 0 Then
                    Dim d As DataRow = ddr.Rows(0)
                    Target.county = d.Item("county").ToString
                    Target.Lat = CDbl(d.Item("latitude"))
                    Target.Long = CDbl(d.Item("longitude"))
                    cdnedLatitude.Text = Target.Lat.ToString("0.000000")
                    cdnedLongitude.Text = Target.Long.ToString("0.000000")
                    cdnedGrid.Text = MaidenheadLocator.LatLongToLocator(Target)

                    Dist = MaidenheadLocator.Distance(source, Target)
                    Bearing = MaidenheadLocator.Azimuth(source, Target)
                    cdnedAximuth.Text = CInt(Bearing).ToString
                    If DistType = TDistType.KM Then
                        cdnedDistance.Text = CInt(Dist).ToString
                        lblDistance_cdn.Text = "Distance (KM)"
                    ElseIf DistType = TDistType.SM Then
                        ' 1 km = 0.621371192 statute miles, so 100 km shows as 62 SM. CInt rounds
                        ' to the nearest whole number.
                        Dim miles As Double = Dist * 0.621371192
                        cdnedDistance.Text = CInt(miles).ToString
                        lblDistance_cdn.Text = "Distance (SM)"
                    Else
                        ' 1 km = 0.539956803 nautical miles, so 100 km shows as 54 NM.
                        Dim nm As Double = Dist * 0.539956803
                        cdnedDistance.Text = CInt(nm).ToString
                        lblDistance_cdn.Text = "Distance (NM)"
                    End If

                    'Calculate solar times
                    Solar.CalculateSolarTimes(Target.Lat, Target.Long, Now, SunRise, SunNoon, SunSet)

                    cdnedSunrise.Text = SunRise.Subtract(offset).ToString("MM/dd/yyyy HH:mm")
                    cdnedSolarNoon.Text = SunNoon.Subtract(offset).ToString("MM/dd/yyyy HH:mm")
                    cdnedSunset.Text = SunSet.Subtract(offset).ToString("MM/dd/yyyy HH:mm")
                End If
            End If
        End If
    End Sub
#End Region
#Region "GMRS Lookup"
    ''' <summary>
    ''' GMRS rows use the same FCC_EN layout, so the shared display is used.
    ''' </summary>
    Private Sub DisplayGMRSRecord(ByVal dt As DataTable)
        DisplayRecord(dt)

    End Sub

#End Region

#Region "Display Ham Record"
    ''' <summary>
    ''' Serves both amateur and GMRS results. The previous-call and licence-class fields are shown
    ''' and filled only for amateur searches.
    ''' </summary>
    Private Sub DisplayRecord(ByVal dt As DataTable)
        Label6.Visible = rbAmatuer.Checked
        Label7.Visible = rbAmatuer.Checked
        edPreviousCall.Visible = rbAmatuer.Checked
        edLicense.Visible = rbAmatuer.Checked

        Dim ZipCode As String
        Dim q2 As String
        Dim source As New MaidenheadLocator.LatLong
        Dim Target As New MaidenheadLocator.LatLong
        Dim Bearing As Double
        Dim Dist As Double
        Dim SunRise As Date
        Dim SunSet As Date
        Dim SunNoon As Date
        Dim offset As TimeSpan
        Dim local As Date
        ' offset is about zero when isUTC is set. Otherwise it is UTC minus local time, e.g. +5 h
        ' at UTC-5, and subtracting it moves solar times 5 hours earlier.
        If AppSettings.isUTC = True Then
            local = Now
            offset = local.Subtract(Now)
        Else
            local = Now
            local = local.ToUniversalTime
            offset = local.Subtract(Now)
        End If


        ' Exactly one match shows the full record. Several matches go into cboResults for the user
        ' to choose from. None shows a message.
        If dt.Rows.Count = 1 Then
            Dim dr As DataRow = dt.Rows(0)
            Dim frn As String
            frn = dr.Item("frn").ToString
            edCallsign.Text = dr.Item("call_sign").ToString
            CurrentCallsign = dr.Item("call_sign").ToString

            ' Keeps the unique_system_identifier of the record on screen.
            ULS = dr.Item("unique_system_identifier").ToString
            If rbAmatuer.Checked Then
                edPreviousCall.Text = dr.Item("previous_callsign").ToString
                edLicense.Text = ConvertClass(dr.Item("operator_class").ToString)
            End If
            edExpireDate.Text = dr.Item("expired_date").ToString
            edIssueDate.Text = dr.Item("grant_date").ToString
            ' Records with no last_name show entity_name instead of a personal name.
            If dr.Item("last_name").ToString = "" Then
                edName.Text = dr.Item("entity_name").ToString
            Else
                edName.Text = dr.Item("first_name").ToString & " " & dr.Item("mi").ToString & " " & dr.Item("last_name").ToString
            End If

            ' With no street address, the PO box is shown and also becomes CurrentAddress for the
            ' map link.
            If dr.Item("street_address").ToString = "" Then
                edAddress.Text = "PO Box " & dr.Item("po_box").ToString
            Else
                edAddress.Text = dr.Item("street_address").ToString
            End If

            CurrentAddress = edAddress.Text
            edCity.Text = dr.Item("city").ToString
            CurrentCity = edCity.Text

            edState.Text = dr.Item("state").ToString
            CurrentState = edState.Text
            edPostal.Text = dr.Item("zip_code").ToString

            'Display Distance stuff
            ZipCode = dr.Item("zip_code").ToString

            'Find lat/long
            source.Lat = AppSettings.Latitude
            source.Long = AppSettings.Longitude

            ' Trims a ZIP+4 value to its five-digit ZIP. The stored zip_code must have at least
            ' five characters or Substring throws.
            q2 = "select latitude,longitude,county from zipcodes where zip='" & ZipCode.Substring(0, 5).Replace("'", "''") & "'"
            ' dt is reused here and below. The ElseIf branches further down were already chosen
            ' from the original search result, so this does not affect them.
            dt = postaldata.ExecuteQuery(q2)
            If dt.Rows.Count > 0 Then
                dr = dt.Rows(0)
                Target.county = dr.Item("county").ToString
                Target.Lat = CDbl(dr.Item("latitude"))
                Target.Long = CDbl(dr.Item("longitude"))
                edCounty.Text = Target.county
                edLatitude.Text = Target.Lat.ToString("0.000000")
                edLongitude.Text = Target.Long.ToString("0.000000")
                edGrid.Text = MaidenheadLocator.LatLongToLocator(Target)

                Dist = MaidenheadLocator.Distance(source, Target)
                Bearing = MaidenheadLocator.Azimuth(source, Target)
                edAzimuth.Text = CInt(Bearing).ToString
                If DistType = TDistType.KM Then
                    edDistance.Text = CInt(Dist).ToString
                    lblDistance.Text = "Distance (KM)"
                ElseIf DistType = TDistType.SM Then
                    ' Same conversion as the Canadian display: 100 km shows as 62 SM.
                    Dim miles As Double = Dist * 0.621371192
                    edDistance.Text = CInt(miles).ToString
                    lblDistance.Text = "Distance (SM)"
                Else
                    ' 100 km shows as 54 NM.
                    Dim nm As Double = Dist * 0.539956803
                    edDistance.Text = CInt(nm).ToString
                    lblDistance.Text = "Distance (NM)"
                End If

                'Calculate solar times
                Solar.CalculateSolarTimes(Target.Lat, Target.Long, Now, SunRise, SunNoon, SunSet)

                edSunrise.Text = SunRise.Subtract(offset).ToString("MM/dd/yyyy HH:mm")
                edSolarNoon.Text = SunNoon.Subtract(offset).ToString("MM/dd/yyyy HH:mm")
                edSunset.Text = SunSet.Subtract(offset).ToString("MM/dd/yyyy HH:mm")
            End If

            ' Looks up the holder's licence in the other service by the same FRN. Searching
            ' amateur finds a GMRS callsign. Searching GMRS finds an amateur callsign, and only
            ' one whose FCC_HD status is 'A'. Only the first row is shown.
            Dim q As String
            If rbAmatuer.Checked Then
                q = "select call_sign from FCC_EN where service = 'GMRS' and frn='" & frn.Replace("'", "''") & "'"
            Else
                q = "select * from FCC_EN, FCC_HD where service = 'AMAT' and FCC_EN.frn='" & frn.Replace("'", "''") & "' and FCC_EN.unique_system_identifier = FCC_HD.unique_system_identifier and FCC_HD.license_status='A'"
            End If
            dt = fccdata.ExecuteQuery(q)
            If dt.Rows.Count > 0 Then 'A entity should only have one other record
                If rbAmatuer.Checked Then
                    lblOtherCall.Text = "GMRS Callsign"
                Else
                    lblOtherCall.Text = "Amateur Callsign"
                End If

                lblOtherCall.Visible = True
                edOtherCall.Text = dt.Rows(0).Item("call_sign").ToString
                edOtherCall.Visible = True
            End If
        ElseIf dt.Rows.Count > 0 Then
            For Each dr As DataRow In dt.Rows
                cboResults.Items.Add(dr.Item("call_sign").ToString)
            Next
            cboResults.Visible = True
        Else
            MessageBox.Show(Me, "No record was located")
        End If

    End Sub
#End Region

#Region "Update Data Files"
    Private Sub FetchFiles()
        Dim msg As String
        msg = "This process will download  all the raw data files, extract their content and import that data into the database" & vbCrLf
        msg &= "This process will take approximately 20 - 30 minutes depending on the speed of your comptuer." & vbCrLf
        msg &= "A backup database will will be created in the event of an error." & vbCrLf
        msg &= "Press OK to begin and do not close the program until this process is complete"
        MessageBox.Show(Me, msg, "Data Update", MessageBoxButtons.OK, MessageBoxIcon.Information)
        ' StartTime and StopTime are shown in the summary once the update finishes.
        StartTime = Now
        ' Remove all raw data files
        If IO.File.Exists(PublicFolder & "l_amat.zip") Then
            IO.File.Delete(PublicFolder & "l_amat.zip")
        End If
        If IO.File.Exists(PublicFolder & "l_gmrs.zip") Then
            IO.File.Delete(PublicFolder & "l_gmrs.zip")
        End If
        If IO.Directory.Exists(PublicFolder & "AMAT") Then
            IO.Directory.Delete(PublicFolder & "AMAT", True)
        End If
        If IO.Directory.Exists(PublicFolder & "GMRS") Then
            IO.Directory.Delete(PublicFolder & "GMRS", True)
        End If
        If IO.Directory.Exists(PublicFolder & "CADN") Then
            IO.Directory.Delete(PublicFolder & "CADN", True)
        End If

        'Backup Database file
        If IO.File.Exists(PublicFolder & "FCCdata.db.bak") Then
            IO.File.Delete(PublicFolder & "FCCdata.db.bak")
        End If

        If IO.File.Exists(PublicFolder & "FCCdata.db") Then
            ' The database file must be closed before it can be moved to the backup name.
            fccdata.CloseDatabase()
            IO.File.Move(PublicFolder & "FCCdata.db", PublicFolder & "FCCdata.db.bak")
        End If

        ' The downloads must come before the database rebuild, which needs the fetched files.
        CheckFiles()
        CheckDatabases()
        StopTime = Now
        msg = "Update Process is complete" & vbCrLf
        msg &= "Start Time: " & StartTime.ToString("MMM dd yyyy HH:mm:ss") & vbCrLf
        msg &= "Finish Time: " & StopTime.ToString("MMM dd yyyy HH:mm:ss") & vbCrLf
        MessageBox.Show(Me, msg, "Data Update", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
#End Region



    Private Sub Form1_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Starting the timer here means its first tick comes after the form is on screen.
        Timer2.Enabled = True
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
