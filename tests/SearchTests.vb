''' <summary>The Search menu's forms, the results table, its export, and Setup.</summary>
Public Class SearchTests

    Private Shared Function Rows(dgv As DataGridView) As String
        ' Callsigns from each row's first cell, skipping the empty row kept for new entries,
        ' joined by commas.
        Return String.Join(",", dgv.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) r.Cells(0).Value.ToString))
    End Function

    ''' <summary>Opens the menu's query, answers it, and gives the results table's callsigns and count.</summary>
    Private Shared Function Query(menu As ToolStripMenuItem, text As String, Optional amat As Boolean = True, Optional active As Boolean = True) As String
        ' Stays empty if the results table never opens, which fails the caller's comparison.
        Dim shown As String = ""
        ' Both answers are queued before the click: the query form's Search opens the results
        ' table, the second answer reads and closes it, and only then does the menu click return.
        Answer(Of frmQuery)(Sub(q)
                                q.TextBox1.Text = text
                                ' Each radio pair is set both ways, so the previous query leaves
                                ' nothing behind.
                                q.rbAmatuer.Checked = amat
                                q.rbGMRS.Checked = Not amat
                                q.rbActive.Checked = active
                                q.rbnonActive.Checked = Not active
                                Click(q, "Button1_Click")
                            End Sub)
        Answer(Of frmResultsTable)(Sub(r)
                                       ' The callsigns, a space, then the records label, for
                                       ' example "W8ABC Total Records: 1".
                                       shown = Rows(r.dgv) & " " & r.lblRecords.Text
                                       r.Close()
                                   End Sub)
        menu.PerformClick()
        Return shown
    End Function

    <Fact>
    Public Sub ZipCodeSearch()
        OnUi(Sub()
                 Dim f = Main()
                 ' An exact zip finds one active amateur licence.
                 Assert.Equal("W8ABC Total Records: 1", Query(f.ZipCodeToolStripMenuItem, "43215"))
                 ' % matches any run of characters, so 432% takes every zip starting with 432.
                 Assert.Equal("K8DEF,W8ABC Total Records: 2", Query(f.ZipCodeToolStripMenuItem, "432%"))
                 ' _ matches one character, so 430__ takes 430 plus two more characters, here
                 ' among non-active licences only.
                 Assert.Equal("KD8OLD Total Records: 1", Query(f.ZipCodeToolStripMenuItem, "430__", active:=False))
                 ' The same zip holds one GMRS licence.
                 Assert.Equal("WRCD456 Total Records: 1", Query(f.ZipCodeToolStripMenuItem, "43215", amat:=False))
             End Sub)
    End Sub

    <Fact>
    Public Sub LastNameSearch()
        OnUi(Sub()
                 Dim f = Main()
                 ' Lower-case "b%" finds last names starting with B; N8GHI is the amateur callsign
                 ' that the GMRS record of Robert T Brown points to.
                 Assert.Equal("N8GHI,N8LAK Total Records: 2", Query(f.NameToolStripMenuItem, "b%"))
                 ' Searching GMRS alone gives the Brown GMRS licence.
                 Assert.Equal("WRAB123 Total Records: 1", Query(f.NameToolStripMenuItem, "brown", amat:=False))
             End Sub)
    End Sub

    <Fact>
    Public Sub CitySearch()
        OnUi(Sub()
                 ' Lower-case "columbus" still matches the city.
                 Assert.Equal("K8DEF,W8ABC Total Records: 2", Query(Main().CityToolStripMenuItem, "columbus"))
             End Sub)
    End Sub

    <Fact>
    Public Sub CountySearchByNameSeveralDistrictAndExport()
        OnUi(Sub()
                 Dim f = Main()
                 Dim csv As String = PublicFolder & "county.csv"
                 Dim results As New List(Of String)
                 ' The district file lists its counties one per line, so OH\Central covers
                 ' Franklin and Delaware.
                 File.WriteAllLines(DistrictFolder & "OH\Central", {"Franklin", "Delaware"})
                 Answer(Of frmCountySearch)(Sub(c)
                                                Dim search = Sub()
                                                                 Click(c, "btnSearch_Click")
                                                                 ' Each search records the callsigns and the count
                                                                 ' label.
                                                                 results.Add(Rows(c.dgv) & " " & c.lblNumRecords.Text)
                                                             End Sub
                                                ' Choosing the state fills the county list.
                                                c.cboState.SelectedItem = "OH"
                                                c.lbCounty.SelectedItem = "Franklin"
                                                search()
                                                ' SetSelected adds Cuyahoga to Franklin, so both
                                                ' counties are searched.
                                                c.lbCounty.SetSelected(c.lbCounty.Items.IndexOf("Cuyahoga"), True)
                                                search()
                                                c.rbDistrict.Checked = True
                                                ' The state is cleared and chosen again so the list
                                                ' refills with district names.
                                                c.cboState.SelectedIndex = -1
                                                c.cboState.SelectedItem = "OH"
                                                c.lbCounty.SelectedItem = "Central"
                                                ' Central searches both its counties, which adds
                                                ' W8CLB, the Delaware club.
                                                search()
                                                c.rbGMRS.Checked = True
                                                ' GMRS licences in the same district.
                                                search()
                                                c.rbAmat.Checked = True
                                                c.rbNonActive.Checked = True
                                                ' Non-active amateur licences in Central: only
                                                ' KD8OLD.
                                                search()
                                                ' Queued before the export because the save dialog
                                                ' is modal; the answer types the path and presses
                                                ' Save or OK.
                                                AnswerText("Save As", csv)
                                                c.btnExport.PerformClick()
                                                c.Close()
                                            End Sub)
                 f.CountyToolStripMenuItem.PerformClick()
                 ' One entry per search, in the order the searches ran.
                 Assert.Equal({"K8DEF,N8GHI,W8ABC 3", "K8CLE,K8DEF,N8GHI,N8LAK,W8ABC 5", "K8DEF,N8GHI,W8ABC,W8CLB 4", "WRAB123,WRCD456 2", "KD8OLD 1"}, results)
                 Dim lines = File.ReadAllLines(csv)
                 ' The header plus the single row of the last search.
                 Assert.Equal(2, lines.Length)
                 Assert.StartsWith("call_sign,entity_name,", lines(0))
                 ' A field that contains a comma is wrapped in double quotes.
                 Assert.StartsWith("KD8OLD,""Green, Alice"",Alice,", lines(1))
             End Sub)
    End Sub

    <Fact>
    Public Sub DateSearchesByCountyNameAndDistrict()
        OnUi(Sub()
                 Dim f = Main()
                 Dim results As New List(Of String)
                 ' The same district file as in the county test, written again so this test also
                 ' works when run alone.
                 File.WriteAllLines(DistrictFolder & "OH\Central", {"Franklin", "Delaware"})
                 Answer(Of frmDateSearch)(Sub(d)
                                              ' Each search queues its own results-table answer
                                              ' before pressing Search, so the table is read and
                                              ' closed as soon as it opens.
                                              Dim search = Sub(kind As RadioButton, first As Date, last As Date)
                                                               kind.Checked = True
                                                               d.dtpStart.Value = first
                                                               d.dtpStop.Value = last
                                                               Answer(Of frmResultsTable)(Sub(r)
                                                                                              results.Add(Rows(r.dgv))
                                                                                              r.Close()
                                                                                          End Sub)
                                                               Click(d, "btnSearch_Click")
                                                           End Sub
                                              d.cboState.SelectedItem = "OH"
                                              d.lbCounty.SelectedItem = "Franklin"
                                              ' Grants in November 2024 in Franklin.
                                              search(d.rbGrant, #11/1/2024#, #11/30/2024#)
                                              ' Last actions in June 2024: K8DEF, whose history
                                              ' date is 2024-06-10.
                                              search(d.rbLastAction, #6/1/2024#, #6/30/2024#)
                                              ' Expiry dates during 2029.
                                              search(d.rbExpireDate, #1/1/2029#, #12/31/2029#)
                                              d.rbDistrict.Checked = True
                                              ' The click handler is called as well, since setting
                                              ' Checked from code does not raise Click.
                                              Click(d, "rbDistrict_Click")
                                              d.lbCounty.SelectedItem = "Central"
                                              ' May 2021 grants in Central: the Delaware club.
                                              search(d.rbGrant, #5/1/2021#, #5/31/2021#)
                                              d.rbGMRS.Checked = True
                                              ' GMRS grants in Central in November 2024.
                                              search(d.rbGrant, #11/1/2024#, #11/30/2024#)
                                              d.Close()
                                          End Sub)
                 f.DatesToolStripMenuItem.PerformClick()
                 ' One result per search, in order.
                 Assert.Equal({"N8GHI", "K8DEF", "K8DEF", "W8CLB", "WRAB123"}, results)
             End Sub)
    End Sub

    <Fact>
    Public Sub CanadaSurnameOrClubSearch()
        OnUi(Sub()
                 Dim f = Main()
                 ' The Canadian last-name menu matches surnames.
                 Assert.Equal("VA3ABC Total Records: 1", Query(f.LastNameToolStripMenuItem, "doe"))
             End Sub)
    End Sub

    <Fact>
    Public Sub CanadaCitySearch()
        OnUi(Sub()
                 ' A lower-case city still matches.
                 Assert.Equal("VA3ABC,VE3TOR Total Records: 2", Query(Main().CityToolStripMenuItem1, "toronto"))
             End Sub)
    End Sub

    <Fact>
    Public Sub CanadaPostalCodeSearch()
        OnUi(Sub()
                 ' A lower-case postal prefix with %.
                 Assert.Equal("VA3ABC,VE3TOR Total Records: 2", Query(Main().PostalCodeToolStripMenuItem, "m5v%"))
             End Sub)
    End Sub

    <Fact>
    Public Sub ResultsExportToCsv()
        OnUi(Sub()
                 Dim f = Main()
                 Dim csv As String = PublicFolder & "results.csv"
                 ' The query form's radio buttons are left as the form opens them.
                 Answer(Of frmQuery)(Sub(q)
                                         q.TextBox1.Text = "43215"
                                         Click(q, "Button1_Click")
                                     End Sub)
                 Answer(Of frmResultsTable)(Sub(r)
                                                ' Queued inside the results answer, before the
                                                ' export opens the save dialog.
                                                AnswerText("Save As", csv)
                                                r.btnExport.PerformClick()
                                                r.Close()
                                            End Sub)
                 f.ZipCodeToolStripMenuItem.PerformClick()
                 ' The header and one row with 18 columns: the comma in the entity name gets
                 ' quotes, the empty po_box and previous_callsign stay empty fields, and the dates
                 ' are YYYY-MM-DD.
                 Assert.Equal({"call_sign,entity_name,first_name,mi,last_name,street_address,po_box,city,county,state,zip_code,operator_class,previous_callsign,license_status,grant_date,expired_date,effective_date,last_action_date",
                               "W8ABC,""Smith, John Q"",John,Q,Smith,123 High St,,Columbus,Franklin,OH,43215,E,,A,2020-01-15,2030-01-15,2020-01-15,2020-01-15"}, File.ReadAllLines(csv))
             End Sub)
    End Sub

    <Fact>
    Public Sub SetupLocationUnitAndUtc()
        OnUi(Sub()
                 Dim f = Main()
                 Dim grids As New List(Of String)
                 Messages.Clear()
                 Try
                     Answer(Of frmSetup)(Sub(s)
                                             ' F3 in the grid box asks for a postal code, and
                                             ' lower-case "k1a" finds the Canadian row of the zip
                                             ' table.
                                             AnswerText("Request Postal Code", "k1a")
                                             CallPrivate(s, "edGrid_KeyUp", s.edGrid, New KeyEventArgs(Keys.F3))
                                             ' Records the grid, the latitude shown and the
                                             ' latitude stored.
                                             grids.Add(s.edGrid.Text & " " & s.edLatitude.Text & " " & AppSettings.Latitude.ToString("0.0000"))
                                             ' Text that is no number: a message, the grid kept.
                                             s.edLatitude.Text = "north"
                                             Click(s, "btnGeo2Grid_Click")
                                             grids.Add(s.edGrid.Text)
                                             ' A grid that fails the locator check: a message, the location kept.
                                             s.edGrid.Text = "ZZ99"
                                             Click(s, "btnGrid2Geo_Click")
                                             grids.Add(s.edLatitude.Text & " " & AppSettings.Latitude.ToString("0.0000"))
                                             ' EM79RC converted back gives the centre of its
                                             ' subsquare: 30 + 9 + 2 × 2.5′ + 1.25′ = 39.104167
                                             ' north, and -100 + 14 + 17 × 5′ + 2.5′ = -84.541667
                                             ' east.
                                             s.edGrid.Text = "EM79RC"
                                             Click(s, "btnGrid2Geo_Click")
                                             s.edLatitude.Text = "41.5051"
                                             s.edLongitude.Text = "-81.6934"
                                             ' 41.5051, -81.6934 gives EN91DM: longitude + 180 =
                                             ' 98.3066 gives E and 9, with 0.3066 × 12 = 3 giving
                                             ' D; latitude + 90 = 131.5051 gives N and 1, with
                                             ' 0.5051 × 24 = 12 giving M.
                                             Click(s, "btnGeo2Grid_Click")
                                             grids.Add(s.edGrid.Text)
                                             ' The handler is called with the km button as sender,
                                             ' and the later main-window search shows "Distance
                                             ' (KM)".
                                             CallPrivate(s, "rbSM_Click", s.rbKM, EventArgs.Empty)
                                             ' Checked is set and then the click handler is
                                             ' called, since setting Checked from code does not
                                             ' raise Click.
                                             s.cbUTC.Checked = True
                                             Click(s, "cbUTC_Click")
                                             s.Close()
                                         End Sub)
                     ' Setup is modal, so the whole answer runs before the menu click returns.
                     f.SetupToolStripMenuItem.PerformClick()
                     ' The closed Setup, owner of those messages, is let go without touching its
                     ' windows from the finalizer thread.
                     GC.Collect()
                     GC.WaitForPendingFinalizers()
                     ' FN25DK comes from latitude 45.4215 + 90 = 135.4215, which gives N, 5 and
                     ' then 0.4215 × 24 = 10, K. Next, the grid is kept after the bad latitude,
                     ' the latitude is kept after the bad grid, and finally comes Cleveland's
                     ' grid.
                     Assert.Equal({"FN25DK 45.421500 45.4215", "FN25DK", "north 45.4215", "EN91DM"}, grids)
                     Assert.Contains(Messages, Function(m) m.StartsWith("Error: ") And m.Contains("north"))
                     Assert.Contains("Error: Invalid locator format", Messages)
                     ' The stored home is the EM79RC centre; the typed Cleveland coordinates only
                     ' produced a grid.
                     Assert.Equal("39.104167 -84.541667", AppSettings.Latitude.ToString("0.000000") & " " & AppSettings.Longitude.ToString("0.000000"))
                     ' Home sun times recomputed on close, now in UTC: Cincinnati's sunrise is between
                     ' 10:00 and 12:59 UTC all year (06:00 to 08:59 local).
                     Assert.Matches(" 1[0-2]:\d\d$", f.lblSunRise.Text)
                     f.edSearch.Text = "W8ABC"
                     Click(f, "btnSearch_Click")
                     ' The KM unit chosen in Setup now labels the main window's distance.
                     Assert.Equal("Distance (KM)", f.lblDistance.Text)
                 Finally
                     ' Restores local time and the distance unit the other tests expect.
                     AppSettings.isUTC = False
                     AppSettings.DisType = 0
                     DistType = TDistType.SM
                 End Try
             End Sub)
    End Sub

End Class
