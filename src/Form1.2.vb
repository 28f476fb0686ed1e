Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Dim isActive As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub rbAmatuer_CheckedChanged(sender As Object, e As EventArgs) Handles rbAmatuer.CheckedChanged, rbGMRS.CheckedChanged

    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.Top = AppSettings.Form1_Top
        Me.Left = AppSettings.Form1_Left
        Me.BackColor = AppSettings.BackColor

    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        ' With isUTC set, the clock shows UTC with a UTC suffix. Otherwise it shows local time
        ' marked LCL.
        If AppSettings.isUTC = True Then
            statusDate.Text = Now().ToUniversalTime.ToLongDateString
            statusTime.Text = Now().ToUniversalTime.ToLongTimeString & " UTC"
        Else
            statusDate.Text = Now().ToLongDateString
            statusTime.Text = Now().ToLongTimeString & " LCL"
        End If

    End Sub

    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click

        Me.Close()

    End Sub

    Private Sub Form1_BackColorChanged(sender As Object, e As EventArgs) Handles Me.BackColorChanged

        ' The tab pages and status strip follow the form colour.
        TabUSA.BackColor = Me.BackColor
        TabCDN.BackColor = Me.BackColor
        StatusStrip1.BackColor = Me.BackColor

    End Sub

    Private Sub Form1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        ' The position is saved for the next start, and both databases are closed.
        AppSettings.Form1_Top = Me.Top
        AppSettings.Form1_Left = Me.Left
        fccdata.CloseDatabase()
        postaldata.CloseDatabase()

    End Sub

    Private Sub ColorsaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ColorsaToolStripMenuItem.Click

        ColorDialog1.Color = AppSettings.BackColor

        If (ColorDialog1.ShowDialog(Me) = DialogResult.OK) Then

            AppSettings.BackColor = ColorDialog1.Color
            Me.BackColor = AppSettings.BackColor

        End If

    End Sub

    Private Sub SetupToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SetupToolStripMenuItem.Click

        Dim setup As New frmSetup
        setup.ShowDialog(Me)
        ' The solar times are recomputed after the dialog closes, because they depend on the
        ' AppSettings latitude, longitude and isUTC.
        DoLocalSolar()

    End Sub

    Private Sub DoLocalSolar()

        Dim localSunrise, localSolarNoon, localSunset As DateTime
        Dim utcoffset As TimeSpan

        If Not AppSettings.isUTC Then
            ' The offset is UTC minus local time, e.g. +5:00 at UTC-5, so subtracting it moves
            ' each computed time 5 hours earlier. With isUTC set, the offset is zero and the times
            ' are shown as returned.
            utcoffset = Now.ToUniversalTime.Subtract(Now)
        Else
            utcoffset = Now.Subtract(Now)
        End If
        Solar.CalculateSolarTimes(AppSettings.Latitude, AppSettings.Longitude, Now, localSunrise, localSolarNoon, localSunset)
        lblSunRise.Text = localSunrise.Subtract(utcoffset).ToString("MM/dd/yyyy HH:mm")
        lblSolarNoon.Text = localSolarNoon.Subtract(utcoffset).ToString("MM/dd/yyyy HH:mm")
        lblSunset.Text = localSunset.Subtract(utcoffset).ToString("MM/dd/yyyy HH:mm")

    End Sub

    Private Sub Form1_Activated(sender As Object, e As EventArgs) Handles Me.Activated

        ' isActive limits this setup to the first activation. The subfolders are created only when
        ' PublicFolder itself is missing.
        If isActive = False Then

            If Not IO.Directory.Exists(PublicFolder) Then
                IO.Directory.CreateDirectory(PublicFolder)
                IO.Directory.CreateDirectory(PublicFolder & "AMAT")
                IO.Directory.CreateDirectory(PublicFolder & "CADN")
                IO.Directory.CreateDirectory(PublicFolder & "GMRS")
            End If

            isActive = True
        End If

    End Sub

    Private Sub CheckDatabases()

        Dim strsql As String = ""

        If Not IO.File.Exists(postal_name) Then

            postaldata.CreateDatabase(postal_name)
            postaldata.OpenDatabase(postal_name)

            ' The schema scripts are read by relative path, from the current working directory.
            strsql = IO.File.ReadAllText("postal.sql")
            postaldata.ExecuteNonQuery(strsql)
            postaldata.CloseDatabase()

        End If

        If Not IO.File.Exists(fccdata_name) Then

            fccdata.CreateDatabase(fccdata_name)
            fccdata.OpenDatabase(fccdata_name)

            strsql = IO.File.ReadAllText("fcc.sql")
            fccdata.ExecuteNonQuery(strsql)

            strsql = IO.File.ReadAllText("HSCodes.sql")
            fccdata.ExecuteNonQuery(strsql)

        End If

        ' The postal database is either closed after creation above or not yet opened, so it is
        ' opened here before counting rows.
        postaldata.OpenDatabase(postal_name)

        strsql = "select count(1) from zipcodes"

        ' Each table is filled only when it has no rows, so a table that already holds data is not
        ' reloaded here. The result of ExecuteScalar is compared as text.
        If postaldata.ExecuteScalar(strsql) = "0" Then
            Dim dataprocess As New frmDataProcess
            dataprocess.Execute(clsSQLite.TDataType.ZIP, "postal_update.csv", postaldata)
            ' Each load dialog is modal, so the loads run one after another in the order shown.
            dataprocess.ShowDialog(Me)

        End If

        strsql = "select count(1) from canada"
        ' fccdata stays open after a fresh creation above. This call covers the case where the
        ' file already existed.
        fccdata.OpenDatabase(fccdata_name)

        If fccdata.ExecuteScalar(strsql) = "0" Then

            Dim dataprocess As New frmDataProcess
            dataprocess.Execute(clsSQLite.TDataType.CDN, PublicFolder & "CADN\amateur.txt", fccdata)
            dataprocess.ShowDialog(Me)

        End If

        strsql = "select count(1) from FCC_AM"

        If fccdata.ExecuteScalar(strsql) = "0" Then

            Dim dataprocess As New frmDataProcess
            dataprocess.Execute(clsSQLite.TDataType.AMT_AM, PublicFolder & "\AMAT\AM.dat", fccdata)
            dataprocess.ShowDialog(Me)

        End If

        strsql = "select count(1) from FCC_HD"
        ' Amateur and GMRS records share FCC_HD, FCC_HS and FCC_EN. The GMRS file is therefore
        ' loaded only in the same pass as the amateur one, while the table is still empty.
        If fccdata.ExecuteScalar(strsql) = "0" Then

            Dim dataprocess As New frmDataProcess
            dataprocess.Execute(clsSQLite.TDataType.AMT_HD, PublicFolder & "\AMAT\HD.dat", fccdata)
            dataprocess.ShowDialog(Me)

            dataprocess = New frmDataProcess
            dataprocess.Execute(clsSQLite.TDataType.GMRS_HD, PublicFolder & "\GMRS\HD.dat", fccdata)
            dataprocess.ShowDialog(Me)

        End If

        strsql = "select count(1) from FCC_HS"
        If fccdata.ExecuteScalar(strsql) = "0" Then

            Dim dataprocess As New frmDataProcess
            dataprocess.Execute(clsSQLite.TDataType.AMT_HS, PublicFolder & "\AMAT\HS.dat", fccdata)
            dataprocess.ShowDialog(Me)

            dataprocess = New frmDataProcess
            dataprocess.Execute(clsSQLite.TDataType.GMRS_HS, PublicFolder & "\GMRS\HS.dat", fccdata)
            dataprocess.ShowDialog(Me)

        End If

        strsql = "select count(1) from FCC_EN"
        If fccdata.ExecuteScalar(strsql) = "0" Then

            Dim dataprocess As New frmDataProcess
            dataprocess.Execute(clsSQLite.TDataType.AMT_EN, PublicFolder & "\AMAT\EN.dat", fccdata)
            dataprocess.ShowDialog(Me)

            dataprocess = New frmDataProcess
            dataprocess.Execute(clsSQLite.TDataType.GMRS_EN, PublicFolder & "\GMRS\EN.dat", fccdata)
            dataprocess.ShowDialog(Me)

        End If

        tsCDN.Text = "CDN: " & IO.File.GetLastWriteTime(PublicFolder & "CADN\amateur.txt").ToShortDateString
        tsFCC.Text = "FCC: " & IO.File.GetLastWriteTime(PublicFolder & "AMAT\AM.dat").ToShortDateString

        ' This collects garbage after the bulk loads above.
        GC.Collect()

    End Sub

    Private Sub CheckFiles()

        If Not IO.File.Exists(PublicFolder & "CADN\amateur.txt") Then
            GetRac()
        End If

        ' A missing counts file in AMAT makes GetFCC download and extract both the amateur and the
        ' GMRS archives.
        If Not IO.File.Exists(PublicFolder & "AMAT\counts") Then
            GetFCC()
        End If

    End Sub

    Private Sub GetFCC()

        Dim url As String = "https://data.fcc.gov/download/pub/uls/complete/l_amat.zip"
        Dim dest As String = PublicFolder & "l_amat.zip"


        Dim ftp As New frmFileDownalod
        ftp.Execute(url, dest, Me)

        ' This waits for the download while keeping the window responsive. The archive is not
        ' opened until finished is set.
        Do While ftp.finished = False
            Application.DoEvents()
        Loop

        ftp.Dispose()

        Dim AMAT As String = PublicFolder & "\AMAT"
        ' ZipFile.ExtractToDirectory throws an IOException if a file from the archive already
        ' exists in the target folder.
        IO.Compression.ZipFile.ExtractToDirectory(dest, AMAT)

        url = "https://data.fcc.gov/download/pub/uls/complete/l_gmrs.zip"
        dest = PublicFolder & "l_gmrs.zip"

        ftp = New frmFileDownalod
        ftp.Execute(url, dest, Me)

        Do While ftp.finished = False
            Application.DoEvents()
        Loop

        ftp.Dispose()

        Dim GMRS As String = PublicFolder & "\GMRS"
        IO.Compression.ZipFile.ExtractToDirectory(dest, GMRS)

    End Sub

    Private Sub GetRac()

        Dim url As String
        Dim dest As String

        Dim ftp As New frmFileDownalod
        url = "http://apc-cap.ic.gc.ca/datafiles/amateur.zip"
        dest = PublicFolder & "amateur.zip"
        ftp.Execute(url, dest, Me)

        Do While ftp.finished = False
            Application.DoEvents()
        Loop

        ftp.Dispose()

        Dim CADN As String = PublicFolder & "\CADN"
        IO.Compression.ZipFile.ExtractToDirectory(dest, CADN)

    End Sub

    Private Sub CreateDistricts()

        IO.Directory.CreateDirectory(DistrictFolder)

        ' There is one district folder per state in StateList.
        For Each stateitem As String In StateList
            IO.Directory.CreateDirectory(DistrictFolder & stateitem)
        Next

    End Sub

    Private Sub ClearResults()

        For Each ctrl As Control In TabUSA.Controls
            If TypeOf ctrl Is TextBox Then ctrl.Text = ""
        Next

        lblOtherCall.Text = ""
        lblOtherCall.Visible = False
        edOtherCall.Visible = False

        For Each ctrl As Control In TabCDN.Controls
            If TypeOf ctrl Is TextBox Then ctrl.Text = ""
        Next

        cboResults.Items.Clear()
        cboResults.SelectedIndex = -1
        cboResults.Visible = False

        edSearch.Clear()

    End Sub

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click

        fetchcallsign(edSearch.Text, True)

    End Sub

    Private Sub edSearch_KeyUp(sender As Object, e As KeyEventArgs) Handles edSearch.KeyUp

        If e.KeyCode = Keys.Enter Then
            fetchcallsign(edSearch.Text, True)
        End If

    End Sub

    Private Sub cboResults_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboResults.SelectedIndexChanged

        ' Selecting a listed callsign runs a full lookup for it and hides the list.
        Dim tempcall As String = cboResults.SelectedItem
        cboResults.Visible = False
        fetchcallsign(tempcall, True)

    End Sub

    Private Sub lblDistance_cdn_Click(sender As Object, e As EventArgs) Handles lblDistance_cdn.Click

    End Sub

    Private Function Lookup(ByVal callsign As String) As DataTable

        cboResults.Items.Clear()
        ClearResults()

        Dim strsql As String

        ' A % or _ in the input returns only the matching callsigns, which fetchcallsign lists in
        ' cboResults. Otherwise the full joined rows for the one callsign are returned.
        If callsign.Contains("%") Or callsign.Contains("_") Then

            If rbAmatuer.Checked Then
                ' Single quotes are doubled so the input stays inside the SQL string literal. Only
                ' licences with status 'A' are returned.
                strsql = "select [fcc_en].[call_sign] from [fcc_en], [fcc_hd] where [fcc_en].unique_system_identifier=[fcc_hd].unique_system_identifier and [fcc_hd].license_status='A' and [fcc_en].service='AMAT' and [fcc_en].call_sign like '" & callsign.Replace("'", "''") & "'"
            Else
                strsql = "select [fcc_en].[call_sign] from [fcc_en], [fcc_hd] where [fcc_en].unique_system_identifier=[fcc_hd].unique_system_identifier and [fcc_hd].license_status='A' and [fcc_en].service ='GMRS' and [fcc_en].call_sign like '" & callsign.Replace("'", "''") & "'"
            End If

            Dim dtResult As DataTable
            dtResult = fccdata.ExecuteQuery(strsql)

            Return dtResult

        Else

            If rbAmatuer.Checked Then
                strsql = "select * from [fcc_en],[fcc_am],[fcc_hd] where [fcc_en].unique_system_identifier=[fcc_hd].unique_system_identifier and [fcc_en].unique_system_identifier=[fcc_am].unique_system_identifier and [fcc_hd].license_status='A' and [fcc_en].service='AMAT' and [fcc_en].call_sign='" & callsign.Replace("'", "''") & "'"
            Else
                strsql = "select * from [fcc_en],[fcc_hd] where [fcc_en].unique_system_identifier=[fcc_hd].unique_system_identifier and [fcc_hd].license_status='A' and [fcc_en].service='GMRS' and [fcc_en].call_sign='" & callsign.Replace("'", "''") & "'"
            End If

            Dim dtResult As DataTable
            dtResult = fccdata.ExecuteQuery(strsql)

            If Not dtResult.Rows.Count = 0 Then

                Return dtResult

            Else

                Dim athackdata As DataTable
                ' No active licence holds this callsign now, so look for a licence that lists it
                ' as its previous callsign. Exactly one match is followed to its current record by
                ' unique_system_identifier. No match, or several, shows the message.
                Dim PrevSQL As String = "select * from FCC_AM where previous_callsign='" + callsign.Replace("'", "''") + "'"
                athackdata = fccdata.ExecuteQuery(PrevSQL)

                If athackdata.Rows.Count = 1 Then

                    Dim tempUID As String
                    tempUID = athackdata.Rows(0).Item("unique_system_identifier").ToString
                    strsql = "select * from [fcc_en],[fcc_am],[fcc_hd] where [fcc_en].unique_system_identifier=[fcc_hd].unique_system_identifier and [fcc_en].unique_system_identifier=[fcc_am].unique_system_identifier and [fcc_hd].license_status='A' and [fcc_en].unique_system_identifier='" & tempUID & "'"
                    athackdata = fccdata.ExecuteQuery(strsql)

                    Return athackdata

                Else
                    ClearResults()
                    MessageBox.Show(Me, "No Records found for " + callsign, "Lookup Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return athackdata

                End If

            End If

        End If

    End Function

    Private Function LookupCDN(ByVal callsign As String) As DataTable

        Dim strsql As String

        strsql = "select * from canada where callsign='" & callsign.Replace("'", "''") & "'"

        Dim dtResult As DataTable
        dtResult = fccdata.ExecuteQuery(strsql)

        Return dtResult

    End Function

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick

        ' This is disabled first so it runs once. The download loops call Application.DoEvents,
        ' which would otherwise let this tick fire again part way through.
        Timer2.Enabled = False

        ' Files are fetched before the database check, because the empty tables are filled from
        ' the extracted files.
        CheckFiles()
        CheckDatabases()

        fccdata.OpenDatabase(fccdata_name)
        postaldata.OpenDatabase(postal_name)
        ' StateList must be filled before CreateDistricts, which makes one folder per entry.
        GetStateList(StateList)

        If Not IO.Directory.Exists(DistrictFolder) Then
            CreateDistricts()
        End If

        ' Only the USA tab is shown at start. fetchcallsign puts the Canadian tab back when a V
        ' callsign is looked up.
        TabControl1.TabPages.Remove(TabCDN)

        DoLocalSolar()

        lblUpdate.Visible = CheckUpdate()

    End Sub

    Private Function CheckUpdate() As Boolean

        Dim release_version As String

        Dim user(3) As Integer
        Dim remote(3) As Integer

        '
        '   Get version file
        '
        release_version = GetURLAsString("https://www.updates.example/files/callsearch.version").Trim

        '
        '   Get our current version
        '
        Dim strUser() As String = Application.ProductVersion.Split(".")
        Dim strRemote() As String = release_version.Split(".")

        ' Both version strings must have at least four dot-separated integer parts. A shorter
        ' string or a non-numeric part throws here.
        For index = 0 To 3
            user(index) = Integer.Parse(strUser(index))
            remote(index) = Integer.Parse(strRemote(index))
        Next

        '
        '   Calculate numbers for both
        '
        Dim remote_val As Double = (remote(0) * 1000) + (remote(1) * 100) + (remote(2) * 10) + (remote(3) / 100)
        Dim user_val As Double = (user(0) * 1000) + (user(1) * 100) + (user(2) * 10) + (user(3) / 100)

        If remote_val > user_val Then
            Return True
        Else
            Return False
        End If

    End Function

    Private Sub fetchcallsign(ByVal strcallsign As String, Display As Boolean)

        Dim dtResult As New DataTable

        ' The user's * and ? are mapped to the SQL LIKE wildcards % and _.
        Dim tempstring As String = strcallsign.Replace("*", "%").Replace("?", "_")

        ' The prefix picks the country: A, K, N and W search the US tables, and V searches the
        ' Canadian table. StartsWith is case-sensitive, so lowercase input reaches the message at
        ' the end.
        If tempstring.StartsWith("A") Or
            tempstring.StartsWith("K") Or tempstring.StartsWith("N") Or
            tempstring.StartsWith("W") Then
            ' Removing and re-inserting the page moves the matching country's tab to the front.
            TabControl1.TabPages.Remove(TabCDN)
            TabControl1.TabPages.Remove(TabUSA)
            TabControl1.TabPages.Insert(0, TabUSA)

            dtResult = Lookup(tempstring)

            ' One row is shown directly, and several rows fill the pick list. No rows leaves the
            ' form as cleared by Lookup.
            If (dtResult.Rows.Count = 1) Then

                If Display Then
                    If rbAmatuer.Checked Then
                        DisplayRecord(dtResult)
                    Else
                        DisplayGMRSRecord(dtResult)
                    End If
                End If

            ElseIf dtResult.Rows.Count > 0 Then

                For Each callitem As DataRow In dtResult.Rows
                    cboResults.Items.Add(callitem("call_sign").ToString)
                Next

                cboResults.Sorted = True
                cboResults.Visible = True
                edSearch.Text = ""

            End If
        ElseIf tempstring.StartsWith("V") Then
            TabControl1.TabPages.Remove(TabUSA)
            TabControl1.TabPages.Remove(TabCDN)
            TabControl1.TabPages.Insert(0, TabCDN)

            dtResult = LookupCDN(tempstring)

            ' Only a single Canadian match is displayed. LookupCDN compares with =, so % and _
            ' match only themselves.
            If (dtResult.Rows.Count = 1) Then

                If Display Then
                    DisplayRecordCDN(dtResult)
                End If
            End If
        Else
            edSearch.Text = ""
            MessageBox.Show(Me, "Records for callsigns outside of the US and Canada are not available", "Lookup Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub

    Private Sub ZipCodeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ZipCodeToolStripMenuItem.Click

        Const zReturn As String = "select [fcc_en].call_sign,[fcc_en].entity_name,[fcc_en].first_name,[fcc_en].mi,[fcc_en].last_name,[fcc_en].street_address,[fcc_en].po_box,[fcc_en].city,[fcc_en].county,[fcc_en].state,[fcc_en].zip_code,[fcc_am].operator_class,[fcc_am].previous_callsign,[fcc_hd].license_status,[fcc_hd].grant_date,[fcc_hd].expired_date,[fcc_hd].effective_date,[fcc_hd].last_action_date from fcc_en, fcc_am, fcc_hd  where [fcc_en].unique_system_identifier=[fcc_hd].unique_system_identifier and [fcc_en].unique_system_identifier=[fcc_am].unique_system_identifier and [fcc_hd].license_status='A' and [fcc_en].service = 'AMAT'"
        Const ReturnGMRS As String = "select [fcc_en].call_sign,[fcc_en].entity_name,[fcc_en].first_name,[fcc_en].mi,[fcc_en].last_name,[fcc_en].street_address,[fcc_en].po_box,[fcc_en].city,[fcc_en].county,[fcc_en].state,[fcc_en].zip_code,[fcc_hd].grant_date,[fcc_hd].expired_date,[fcc_hd].effective_date,[fcc_hd].last_action_date from fcc_en, fcc_hd  where [fcc_en].unique_system_identifier=[fcc_hd].unique_system_identifier and [fcc_hd].license_status='A' and [fcc_en].service = 'GMRS'"

        Dim query As New frmQuery
        Dim results As New frmResultsTable
        Try

            query.Text = "Zipcode Search Result"
            Dim msgstring As String = "Enter a zipcode with wildcards as necessary. % = multiple characters, _ = single character.  Use wildcards with care!!!"
            If query.Execute(Me, msgstring) = DialogResult.OK Then
                Dim strresult As String = query.SearchResult

                If Not strresult = "" Then

                    Dim ReturnString As String

                    ReturnString = If(query.IsAmat, zReturn, ReturnGMRS)

                    If Not query.IsActive Then
                        ' This inverts the active filter, turning license_status='A' into
                        ' license_status!='A'. The match depends on "status=" being written with
                        ' no space before the equals sign.
                        ReturnString = ReturnString.Replace("status=", "status!=")
                    End If

                    Dim tempstring As String
                    ' Input without wildcards is matched exactly with =. Input with wildcards uses
                    ' LIKE.
                    If (strresult.Contains("%") Or strresult.Contains("_")) Then
                        tempstring = ReturnString & " and [fcc_en].zip_code like '" + strresult.Replace("'", "''") + "'" + " order by [fcc_en].call_sign"
                    Else
                        tempstring = ReturnString & " and [fcc_en].zip_code = '" + strresult.Replace("'", "''") + "'" + " order by [fcc_en].call_sign"
                    End If

                    results.Execute(Me, tempstring)

                End If
            End If
        Finally
            query.Dispose()
            results.Dispose()
        End Try

    End Sub

    Private Sub NameToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NameToolStripMenuItem.Click

        Const zreturn As String = "select [fcc_en].call_sign,[fcc_en].entity_name,[fcc_en].first_name,[fcc_en].mi,[fcc_en].last_name,[fcc_en].street_address,[fcc_en].po_box,[fcc_en].city,[fcc_en].county,[fcc_en].state,[fcc_en].zip_code,[fcc_am].operator_class,[fcc_am].previous_callsign,[fcc_hd].license_status,[fcc_hd].grant_date,[fcc_hd].expired_date,[fcc_hd].effective_date,[fcc_hd].last_action_date from fcc_en, fcc_am, fcc_hd  where [fcc_en].unique_system_identifier=[fcc_hd].unique_system_identifier and [fcc_en].unique_system_identifier=[fcc_am].unique_system_identifier and [fcc_hd].license_status='A' and [fcc_en].service = 'AMAT'"
        Const zReturnGMRS As String = "select [fcc_en].call_sign,[fcc_en].entity_name,[fcc_en].first_name,[fcc_en].mi,[fcc_en].last_name,[fcc_en].street_address,[fcc_en].po_box,[fcc_en].city,[fcc_en].county,[fcc_en].state,[fcc_en].zip_code,[fcc_hd].grant_date,[fcc_hd].expired_date,[fcc_hd].effective_date,[fcc_hd].last_action_date from fcc_en, fcc_hd  where [fcc_en].unique_system_identifier=[fcc_hd].unique_system_identifier and [fcc_hd].license_status='A' and [fcc_en].service = 'GMRS'"

        Dim query As New frmQuery
        Dim results As New frmResultsTable

        Try

            query.Text = "Last Name Search Result"
            Dim msgstring As String = "Enter a last name with wildcards as necessary. % = multiple characters, _ = single character.  Use wildcards with care!!!"
            If query.Execute(Me, msgstring) = DialogResult.OK Then
                ' Title-casing matters for the = branch, because SQLite's = compares
                ' case-sensitively while LIKE ignores ASCII case.
                Dim strresult As String = TitleCase(query.SearchResult)

                If Not strresult = "" Then

                    Dim ReturnString As String

                    ReturnString = If(query.IsAmat, zreturn, zReturnGMRS)

                    If Not query.IsActive Then
                        ReturnString = ReturnString.Replace("status=", "status!=")
                    End If

                    Dim tempstring As String
                    If strresult.Contains("%") Or strresult.Contains("_") Then
                        tempstring = ReturnString & " and [fcc_en].last_name like '" + strresult.Replace("'", "''") + "'" + " order by [fcc_en].call_sign"
                    Else
                        tempstring = ReturnString & " and [fcc_en].last_name = '" + strresult.Replace("'", "''") + "'" + " order by [fcc_en].call_sign"
                    End If

                    results.Execute(Me, tempstring)

                End If
            End If
        Finally
            query.Dispose()
            results.Dispose()
        End Try

    End Sub

    Private Sub CityToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CityToolStripMenuItem.Click

        Const zreturn As String = "select [fcc_en].call_sign,[fcc_en].entity_name,[fcc_en].first_name,[fcc_en].mi,[fcc_en].last_name,[fcc_en].street_address,[fcc_en].po_box,[fcc_en].city,[fcc_en].county,[fcc_en].state,[fcc_en].zip_code,[fcc_am].operator_class,[fcc_am].previous_callsign,[fcc_hd].license_status,[fcc_hd].grant_date,[fcc_hd].expired_date,[fcc_hd].effective_date,[fcc_hd].last_action_date from fcc_en, fcc_am, fcc_hd  where [fcc_en].unique_system_identifier=[fcc_hd].unique_system_identifier and [fcc_en].unique_system_identifier=[fcc_am].unique_system_identifier and [fcc_hd].license_status='A' and [fcc_en].service = 'AMAT'"
        Const zReturnGMRS As String = "select [fcc_en].call_sign,[fcc_en].entity_name,[fcc_en].first_name,[fcc_en].mi,[fcc_en].last_name,[fcc_en].street_address,[fcc_en].po_box,[fcc_en].city,[fcc_en].county,[fcc_en].state,[fcc_en].zip_code,[fcc_hd].grant_date,[fcc_hd].expired_date,[fcc_hd].effective_date,[fcc_hd].last_action_date from fcc_en, fcc_hd  where [fcc_en].unique_system_identifier=[fcc_hd].unique_system_identifier and [fcc_hd].license_status='A' and [fcc_en].service = 'GMRS'"

        Dim query As New frmQuery
        Dim results As New frmResultsTable

        Try

            query.Text = "City Search Result"
            Dim msgstring As String = "Enter a last name with wildcards as necessary. % = multiple characters, _ = single character.  Use wildcards with care!!!"
            If query.Execute(Me, msgstring) = DialogResult.OK Then

                Dim strresult As String = TitleCase(query.SearchResult)

                If Not strresult = "" Then

                    Dim ReturnString As String

                    ReturnString = If(query.IsAmat, zreturn, zReturnGMRS)

                    If Not query.IsActive Then
                        ReturnString = ReturnString.Replace("status=", "status!=")
                    End If

                    Dim tempstring As String
                    If strresult.Contains("%") Or strresult.Contains("_") Then
                        tempstring = ReturnString & " and [fcc_en].city like '" + strresult.Replace("'", "''") + "'" + " order by [fcc_en].call_sign"
                    Else
                        tempstring = ReturnString & " and [fcc_en].city = '" + strresult.Replace("'", "''") + "'" + " order by [fcc_en].call_sign"
                    End If

                    results.Execute(Me, tempstring)

                End If
            End If
        Finally
            query.Dispose()
            results.Dispose()
        End Try

    End Sub

    Private Sub CountyToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CountyToolStripMenuItem.Click
        Dim countyresult As New frmCountySearch
        Try
            countyresult.ShowDialog(Me)
        Finally
            countyresult.Dispose()
        End Try
    End Sub

    Private Sub DatesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DatesToolStripMenuItem.Click
        Dim result As frmDateSearch
        Try
            result = New frmDateSearch
            result.ShowDialog(Me)
        Finally
            result.Dispose()
        End Try
    End Sub

    Private Sub LastNameToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LastNameToolStripMenuItem.Click
        Dim strsql As String
        Dim msgstring As String
        Dim strresult As String

        Dim results As New frmResultsTable
        Dim query As New frmQuery
        query.rbAmatuer.Visible = False
        query.rbGMRS.Visible = False
        Try
            '
            '   Now, lets look for using last name
            '
            msgstring = "Enter a last name with wildcards as necessary. % = multiple characters, _ = single character.  Use wildcards with care!!!"
            If query.Execute(Me, msgstring) = DialogResult.OK Then

                strresult = TitleCase(query.SearchResult)

                If strresult.Contains("%") Or strresult.Contains("_") Then
                    ' This matches either a person's surname or a club name.
                    strsql = "select * from canada where surname like '" + strresult.Replace("'", "''") + "' or club_name1 like '" + strresult.Replace("'", "''") + "' order by callsign"
                Else
                    strsql = "select * from canada where surname ='" + strresult.Replace("'", "''") + "' or club_name1 ='" + strresult.Replace("'", "''") + "' order by callsign"
                End If

                results.Execute(Me, strsql)

            End If
        Catch ex As Exception
            query.Dispose()
            results.Dispose()
        End Try
    End Sub

    Private Sub CityToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles CityToolStripMenuItem1.Click
        Dim strsql As String
        Dim msgstring As String

        Dim results As New frmResultsTable
        Dim query As New frmQuery
        query.rbAmatuer.Visible = False
        query.rbGMRS.Visible = False
        Try
            msgstring = "Enter a city name with wildcards as necessary. % = multiple characters, _ = single character.  Use wildcards with care!!!"
            If query.Execute(Me, msgstring) = DialogResult.OK Then

                ' Name is the form's own Name property, used here to hold the search text.
                Name = TitleCase(query.SearchResult)

                If Name.Contains("%") Or Name.Contains("_") Then
                    strsql = "select * from canada where city like '" + Name.Replace("'", "''") + "' order by callsign"
                Else
                    strsql = "select * from canada where city ='" + Name.Replace("'", "''") + "' order by callsign"
                End If

                results.Execute(Me, strsql)

            End If

        Finally
            results.Dispose()
            query.Dispose()
        End Try
    End Sub

    Private Sub PostalCodeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PostalCodeToolStripMenuItem.Click
        Dim strsql As String
        Dim msgstring As String

        Dim results As New frmResultsTable
        Dim query As New frmQuery
        query.rbAmatuer.Visible = False
        query.rbGMRS.Visible = False
        Try
            msgstring = "Enter a postal code with wildcards as necessary. % = multiple characters, _ = single character.  Use wildcards with care!!!"
            If query.Execute(Me, msgstring) = DialogResult.OK Then

                ' Postal codes are upper-cased before comparing.
                Name = query.SearchResult.ToUpper

                If Name.Contains("%") Or Name.Contains("_") Then
                    strsql = "select * from canada where postal_code like '" + Name.Replace("'", "''") + "' order by callsign"
                Else
                    strsql = "select * from canada where postal_code ='" + Name.Replace("'", "''") + "' order by callsign"
                End If

                results.Execute(Me, strsql)

            End If

        Finally
            results.Dispose()
            query.Dispose()
        End Try
    End Sub

    Private Sub FCCULSLinkToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FCCULSLinkToolStripMenuItem.Click

        Dim strlink As String = "http://wireless2.fcc.gov/UlsApp/UlsSearch/license.jsp?licKey=" + ULS
        Process.Start(strlink)
    End Sub

End Class
