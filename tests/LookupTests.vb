''' <summary>Callsign lookups in the main window and the links built from them.</summary>
Public Class LookupTests

    ''' <summary>Types the callsign and presses Search, with home in Columbus, Ohio (43215).</summary>
    Private Shared Function Search(callsign As String, Optional gmrs As Boolean = False) As Form1
        Dim f = Main()
        ' Home is set on every search because the Setup test changes it; Columbus, Ohio keeps the
        ' expected distances and bearings fixed.
        AppSettings.Latitude = 39.9612
        AppSettings.Longitude = -82.9988
        ' Both buttons are set, so the service searched never depends on the previous search.
        f.rbGMRS.Checked = gmrs
        f.rbAmatuer.Checked = Not gmrs
        f.edSearch.Text = callsign
        ' Calls the search handler directly, with the window as the sender.
        Click(f, "btnSearch_Click")
        Return f
    End Function

    <Fact>
    Public Sub AmateurRecordWithLocationDistanceAndGmrsCallsign()
        OnUi(Sub()
                 Try
                     ' The unit is set before the search, since the distance is printed in the
                     ' unit current at that moment.
                     DistType = TDistType.KM
                     Dim f = Search("W8CIN")
                     ' The two spaces in "Henry  Adams" are part of the expected text; the GMRS
                     ' record "Robert T Brown" has a middle initial in that place.
                     Assert.Equal("W8CIN|Henry  Adams|300 River Rd|Cincinnati|Hamilton|OH|45202|General|2022-04-04|2032-04-04", String.Join("|", f.edCallsign.Text, f.edName.Text, f.edAddress.Text, f.edCity.Text, f.edCounty.Text, f.edState.Text, f.edPostal.Text, f.edLicense.Text, f.edIssueDate.Text, f.edExpireDate.Text))
                     ' Grid from 39.1031, -84.512: longitude + 180 = 95.488 gives field E (95.488
                     ' / 20 = 4) and square 7, latitude + 90 = 129.1031 gives M and 9, and the
                     ' leftover 1.488° east and 0.1031° north give subsquares R (1.488 × 12 = 17)
                     ' and C (0.1031 × 24 = 2).
                     Assert.Equal("39.103100|-84.512000|EM79RC", String.Join("|", f.edLatitude.Text, f.edLongitude.Text, f.edGrid.Text))
                     ' 161 km from Columbus to Cincinnati, on a bearing of 234°, to the southwest.
                     Assert.Equal("Distance (KM)|161|234", String.Join("|", f.lblDistance.Text, f.edDistance.Text, f.edAzimuth.Text))
                     ' Today's sun times, in order; Cincinnati's sunrise is between 06:00 and 08:59 local all year.
                     Dim sun = {f.edSunrise.Text, f.edSolarNoon.Text, f.edSunset.Text}.Select(Function(t) Date.ParseExact(t, "MM/dd/yyyy HH:mm", Nothing)).ToArray
                     ' All three sun times fall on today's local date.
                     Assert.Equal({Today, Today, Today}, sun.Select(Function(t) t.Date).ToArray)
                     ' Sunrise comes before solar noon, and solar noon before sunset.
                     Assert.True(sun(0) < sun(1) And sun(1) < sun(2))
                     Assert.InRange(sun(0).Hour, 6, 8)
                     DistType = TDistType.SM
                     Search("W8CIN")
                     ' The same 161 km is 100 statute miles (161 / 1.609).
                     Assert.Equal("Distance (SM)|100", f.lblDistance.Text & "|" & f.edDistance.Text)
                     DistType = TDistType.NM
                     Search("W8CIN")
                     ' And 87 nautical miles (161 / 1.852 = 86.9, rounded).
                     Assert.Equal("Distance (NM)|87", f.lblDistance.Text & "|" & f.edDistance.Text)
                     ' A PO box only address, a licence class and the GMRS licence of the same FRN.
                     Search("N8GHI")
                     ' The GMRS licence held under the same FRN shows in the other-callsign field.
                     Assert.Equal("PO Box 77|Technician|GMRS Callsign|WRAB123", String.Join("|", f.edAddress.Text, f.edLicense.Text, f.lblOtherCall.Text, f.edOtherCall.Text))
                     ' A club: entity name, no licence class.
                     Search("W8CLB")
                     Assert.Equal("Columbus Amateur Radio Club|Club|Delaware", f.edName.Text & "|" & f.edLicense.Text & "|" & f.edCounty.Text)
                 Finally
                     ' SM is the unit the other tests expect, restored even when an assert fails.
                     DistType = TDistType.SM
                 End Try
             End Sub)
    End Sub

    <Fact>
    Public Sub WildcardsListSeveralAndShowOne()
        OnUi(Sub()
                 Dim f = Search("W8*")
                 ' * matches any run of characters; the several matches fill the results list in
                 ' callsign order.
                 Assert.Equal({"W8ABC", "W8CIN", "W8CLB"}, f.cboResults.Items.Cast(Of String).ToArray)
                 Assert.True(f.cboResults.Visible)
                 ' Choosing an entry in the list loads that record.
                 f.cboResults.SelectedItem = "W8CIN"
                 Assert.Equal("Henry  Adams", f.edName.Text)
                 ' ? stands for exactly one character; a single match is shown directly, without
                 ' the list.
                 Search("K9?ND")
                 Assert.Equal("K9IND|David  Lee|Marion", f.edCallsign.Text & "|" & f.edName.Text & "|" & f.edCounty.Text)
             End Sub)
    End Sub

    <Fact>
    Public Sub PreviousCallsignFindsTheCurrentLicence()
        OnUi(Sub()
                 Dim f = Search("KD8XYZ")
                 ' A previous callsign finds the licence that now carries it, with the old
                 ' callsign shown beside it.
                 Assert.Equal("K8DEF|KD8XYZ", f.edCallsign.Text & "|" & f.edPreviousCall.Text)
                 Messages.Clear()
                 ' KD8OLD turns up in the zip search only when non-active licences are chosen, and
                 ' the lookup reports no record for it.
                 Search("KD8OLD")
                 Application.DoEvents()
                 Assert.Equal("", f.edCallsign.Text)
                 Assert.Contains("Lookup Error: No Records found for KD8OLD", Messages)
                 ' Several licences (both in Indiana) list the same previous callsign: the message, nothing shown.
                 fccdata.ExecuteQuery("update FCC_AM set previous_callsign=@prev where unique_system_identifier in (select unique_system_identifier from FCC_EN where state=@state)", New SQLite.SQLiteParameter("@prev", "KD8TWO"), New SQLite.SQLiteParameter("@state", "IN"))
                 Try
                     Messages.Clear()
                     Search("KD8TWO")
                     Application.DoEvents()
                     Assert.Contains("Lookup Error: No Records found for KD8TWO", Messages)
                     ' No record is loaded and the results list stays empty.
                     Assert.Equal("|0", f.edCallsign.Text & "|" & f.cboResults.Items.Count)
                 Finally
                     ' Clears the shared value again, so the other tests see the data as loaded.
                     fccdata.ExecuteQuery("update FCC_AM set previous_callsign=@none where previous_callsign=@prev", New SQLite.SQLiteParameter("@none", ""), New SQLite.SQLiteParameter("@prev", "KD8TWO"))
                 End Try
             End Sub)
    End Sub

    <Fact>
    Public Sub GmrsRecordWithAmateurCallsign()
        OnUi(Sub()
                 ' The second argument selects GMRS.
                 Dim f = Search("WRAB123", True)
                 Assert.Equal("WRAB123|Robert T Brown|Amateur Callsign|N8GHI", String.Join("|", f.edCallsign.Text, f.edName.Text, f.lblOtherCall.Text, f.edOtherCall.Text))
                 ' A GMRS record has no licence class, so that box is hidden.
                 Assert.False(f.edLicense.Visible)
                 ' Leaves the window on an amateur record again.
                 Search("W8ABC")
             End Sub)
    End Sub

    <Fact>
    Public Sub CanadianRecordWithClubBlockAndLocation()
        OnUi(Sub()
                 Dim f = Search("VE7RAC")
                 ' A Canadian callsign brings the Canada tab to the front.
                 Assert.Same(f.TabCDN, f.TabControl1.TabPages(0))
                 Assert.Equal("Vancouver Amateur Radio Club|800 Granville St|Vancouver|BC|V6B 1A1", String.Join("|", f.cdnedClubName.Text, f.cdnClubAddress.Text, f.cdnclubcity.Text, f.cdnclubprov.Text, f.cdnclubpostal.Text))
                 Assert.Equal("49.282700|-123.120700|CN89KG", String.Join("|", f.cdnedLatitude.Text, f.cdnedLongitude.Text, f.cdnedGrid.Text))
                 ' 2047 statute miles from Columbus to Vancouver, with SM being the unit the other
                 ' tests leave set.
                 Assert.Equal("Distance (SM)|2047", f.lblDistance_cdn.Text & "|" & f.cdnedDistance.Text)
                 Assert.Matches("^\d\d/\d\d/\d{4} \d\d:\d\d$", f.cdnedSunset.Text)
                 Search("VA3ABC")
                 ' Qualifications A and D show as letters, while B and C each hold a single space.
                 Assert.Equal("John|Doe|Toronto|ON|M5V 3L9|A| |D| ", String.Join("|", f.cdnedFirstName.Text, f.cdnedSurname.Text, f.cdnedCity.Text, f.cdnedProv.Text, f.cdnedPostal.Text, f.cdnedqual_a.Text, f.cdnedqual_b.Text, f.cdnedqual_c.Text, f.cdnedqual_d.Text))
                 ' The club fields of the previous record are cleared when the new record has no
                 ' club block.
                 Assert.Equal("", f.cdnedClubName.Text)
             End Sub)
    End Sub

    <Fact>
    Public Sub OtherPrefixesAreNotAvailable()
        OnUi(Sub()
                 Messages.Clear()
                 Search("G4ABC")
                 Application.DoEvents()
                 ' A prefix outside the US and Canada gives a message and no lookup.
                 Assert.Contains("Lookup Error: Records for callsigns outside of the US and Canada are not available", Messages)
             End Sub)
    End Sub

    <Fact>
    Public Sub BrowserLinksUseTheRecordShown()
        OnUi(Sub()
                 Dim f = Search("K8DEF")
                 ' Reads one of the window's private string fields by reflection.
                 Dim field = Function(name As String) CStr(GetType(Form1).GetField(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(f))
                 ' licKey is the record's unique_system_identifier; QRZ's page is its callsign.
                 Assert.Equal("1002", field("ULS"))
                 Assert.Equal("K8DEF", field("CurrentCallsign"))
             End Sub)
    End Sub

    <Fact>
    Public Sub MapAddressWithZoomAndMapType()
        OnUi(Sub()
                 Dim f = Search("W8CIN")
                 ' The menu item's name is used as it is declared.
                 f.GootleMapsToolStripMenuItem.PerformClick()
                 Dim web = Application.OpenForms.OfType(Of frmWebBrowser).Last
                 ' The address, with spaces turned into '+', is both the centre and the marker;
                 ' %7C is an encoded '|', the zoom starts at 16 and the map type at roadmap.
                 Assert.Equal("http://maps.googleapis.com/maps/api/staticmap?center=300+River+Rd+Cincinnati+OH&zoom=16&size=1024x768&maptype=roadmap&markers=color:blue%7Clabel:S%7C300+River+Rd+Cincinnati+OH&sensor=false&key=YOUR_GOOGLE_MAPS_API_KEY", web.edURL.Text)
                 ' The scroll handler takes the new zoom from the event's new value.
                 CallPrivate(web, "scrllbar1_Scroll", web.scrllbar1, New ScrollEventArgs(ScrollEventType.ThumbPosition, 12))
                 ' The map type changes while the chosen zoom stays.
                 Click(web, "rbHybird_Click")
                 Assert.Contains("&zoom=12&size=1024x768&maptype=hybrid&", web.edURL.Text)
                 Click(web, "rbRoadMap_Click")
                 Assert.Contains("&zoom=12&size=1024x768&maptype=roadmap&", web.edURL.Text)
                 ' An address typed and opened with Go is the one the zoom then rewrites.
                 web.edURL.Text = web.edURL.Text.Replace("300+River+Rd", "1+Main+St")
                 ' Go loads the edited address as the page.
                 Click(web, "Button1_Click")
                 CallPrivate(web, "scrllbar1_Scroll", web.scrllbar1, New ScrollEventArgs(ScrollEventType.ThumbPosition, 14))
                 Assert.Contains("center=1+Main+St+Cincinnati+OH&zoom=14&", web.edURL.Text)
                 web.Close()
             End Sub)
    End Sub

End Class
