' Runs the main call-sign lookup window. On first show it downloads and unpacks the raw license
' archives, builds and fills two SQLite databases (license records in fccdata, postal coordinates
' in postaldata), and then answers searches by call sign, ZIP or postal code, last name, city,
' county and date. A typed call sign is routed by its first letter either to the US tables
' (FCC_EN, FCC_AM, FCC_HD) or to the canada table. The matching row is shown with distance,
' bearing, grid square and sun times worked out from the user's saved latitude and longitude. The
' order of startup matters: Timer2 fires once after the form is shown, the raw files must exist
' before CheckDatabases imports them, and the imports must finish before lookups use either
' connection. The data update menu deletes the raw files and moves the database aside, so the same
' path rebuilds everything.
Imports System.Data.SQLite

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ' Used to help speed up things on main form (mostly events)
    Private ULS As String
    ''' <summary>
    ''' Set whenever a US or Canadian record is displayed, and appended to QRZLink by the lookup
    ''' menu item; it keeps the last displayed call until another record replaces it.
    ''' </summary>
    Private CurrentCallsign As String
    ''' <summary>
    ''' These three are filled only by DisplayRecord, from the text boxes after the PO Box fallback,
    ''' and are joined into the static map request.
    ''' </summary>
    Private CurrentCity As String
    Private CurrentAddress As String
    Private CurrentState As String

    ''' <summary>
    ''' Stamped at the start and end of FetchFiles so the completion message can report how long the
    ''' full rebuild took.
    ''' </summary>
    Private StartTime As DateTime
    Private StopTime As DateTime

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer


    ''' <summary>
    ''' Guards Form1_Activated so the folder check runs on the first activation only, not every time
    ''' the window regains focus.
    ''' </summary>
    Dim isActive As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub rbAmatuer_CheckedChanged(sender As Object, e As EventArgs) Handles rbAmatuer.CheckedChanged, rbGMRS.CheckedChanged

    End Sub

    ''' <summary>
    ''' Restores the saved position, colour and distance unit before the window appears. Setting
    ''' BackColor here also raises Form1_BackColorChanged, so the tab pages and status strip take
    ''' the saved colour as well.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The saved position wins over the designer's CenterScreen, as it does on Windows.
        Me.StartPosition = FormStartPosition.Manual
        Me.Top = AppSettings.Form1_Top
        Me.Left = AppSettings.Form1_Left
        Me.BackColor = AppSettings.BackColor
        ' Both display routines read DistType to choose kilometres, statute miles or nautical
        ' miles, so it must be set before the first lookup.
        DistType = AppSettings.DisType

    End Sub

    ''' <summary>
    ''' Refreshes the status-bar clock on each tick. In UTC mode both the date and the time are
    ''' converted, so near midnight the date shown can differ from the local calendar date.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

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

    ''' <summary>
    ''' Keeps the tab pages and status strip in step with the form colour, whether that colour comes
    ''' from Load or from the colour dialog.
    ''' </summary>
    Private Sub Form1_BackColorChanged(sender As Object, e As EventArgs) Handles Me.BackColorChanged

        TabUSA.BackColor = Me.BackColor
        TabCDN.BackColor = Me.BackColor
        StatusStrip1.BackColor = Me.BackColor

    End Sub

    ''' <summary>
    ''' Saves the window position so the next Load can restore it, then closes both database
    ''' connections.
    ''' </summary>
    Private Sub Form1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        AppSettings.Form1_Top = Me.Top
        AppSettings.Form1_Left = Me.Left
        fccdata.CloseDatabase()
        postaldata.CloseDatabase()

    End Sub

    ''' <summary>
    ''' The dialog opens on the saved colour. Cancel leaves both the setting and the form unchanged,
    ''' while OK stores the colour and applies it, which also recolours the tabs through
    ''' Form1_BackColorChanged.
    ''' </summary>
    Private Sub ColorsaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ColorsaToolStripMenuItem.Click

        ColorDialog1.Color = AppSettings.BackColor

        If (ColorDialog1.ShowDialog(Me) = DialogResult.OK) Then

            AppSettings.BackColor = ColorDialog1.Color
            Me.BackColor = AppSettings.BackColor

        End If

    End Sub

    ''' <summary>
    ''' Once the setup dialog closes, the distance unit and the local sun times are read again,
    ''' because setup may have changed the unit, the location or the UTC choice.
    ''' </summary>
    Private Sub SetupToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SetupToolStripMenuItem.Click

        Dim setup As New frmSetup
        setup.ShowDialog(Me)
        setup.Dispose()
        DistType = AppSettings.DisType
        DoLocalSolar()

    End Sub

    ''' <summary>
    ''' Shows sunrise, solar noon and sunset at the saved position, shifting each time from
    ''' Solar.CalculateSolarTimes by utcoffset. In local mode, in a zone five hours behind UTC,
    ''' utcoffset is +5 h, so 17:00 is printed as 12:00. In UTC mode the offset is about zero and
    ''' the times pass through as they are.
    ''' </summary>
    Private Sub DoLocalSolar()

        Dim localSunrise, localSolarNoon, localSunset As DateTime
        Dim utcoffset As TimeSpan

        If Not AppSettings.isUTC Then
            ' Built from two separate reads of Now, so it holds the zone difference plus a tiny
            ' elapsed interval that the minute-level format hides.
            utcoffset = Now.ToUniversalTime.Subtract(Now)
        Else
            utcoffset = Now.Subtract(Now)
        End If
        Solar.CalculateSolarTimes(AppSettings.Latitude, AppSettings.Longitude, Now, localSunrise, localSolarNoon, localSunset)
        lblSunRise.Text = localSunrise.Subtract(utcoffset).ToString("MM/dd/yyyy HH:mm")
        lblSolarNoon.Text = localSolarNoon.Subtract(utcoffset).ToString("MM/dd/yyyy HH:mm")
        lblSunset.Text = localSunset.Subtract(utcoffset).ToString("MM/dd/yyyy HH:mm")

    End Sub

    ''' <summary>
    ''' The AMAT, CADN and GMRS subfolders are created only when PublicFolder itself is missing; an
    ''' existing PublicFolder is left as it is.
    ''' </summary>
    Private Sub Form1_Activated(sender As Object, e As EventArgs) Handles Me.Activated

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

    ''' <summary>
    ''' Creates each database from its schema script when its file is missing, then fills any empty
    ''' table from the raw files through frmDataProcess. Each import is started with Execute and
    ''' then shown modally, so the next table is checked only after that dialog closes. Tables are
    ''' tested by row count, so a table with even one row is skipped.
    ''' </summary>
    Private Sub CheckDatabases()

        Dim strsql As String = ""

        If Not IO.File.Exists(postal_name) Then

            ' The postal database is created, given its schema and closed again; it is reopened
            ' below for the row-count check.
            postaldata.CreateDatabase(postal_name)
            postaldata.OpenDatabase(postal_name)

            ' The schema scripts are read by relative name, which resolves against the current
            ' directory rather than PublicFolder, so the program must start in the folder that
            ' holds postal.sql, fcc.sql and HSCodes.sql.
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

        ' Opened here whether the file was just created or already existed, so the count query
        ' always has an open connection.
        postaldata.OpenDatabase(postal_name)

        strsql = "select count(1) from zipcodes"

        ' ExecuteScalar's result is compared as the text "0"; an empty zipcodes table triggers the
        ' import of postal_update.csv.
        If postaldata.ExecuteScalar(strsql) = "0" Then
            Dim dataprocess As New frmDataProcess
            dataprocess.Execute(clsSQLite.TDataType.ZIP, "postal_update.csv", postaldata)
            dataprocess.ShowDialog(Me)

        End If

        strsql = "select count(1) from canada"
        fccdata.OpenDatabase(fccdata_name)

        ' The canada table is filled from amateur.txt, which GetRac extracts into the CADN folder.
        If fccdata.ExecuteScalar(strsql) = "0" Then

            Dim dataprocess As New frmDataProcess
            dataprocess.Execute(clsSQLite.TDataType.CDN, PublicFolder & "CADN\amateur.txt", fccdata)
            dataprocess.ShowDialog(Me)

        End If

        strsql = "select count(1) from FCC_AM"

        ' FCC_AM holds amateur data only, so this import has no GMRS counterpart.
        If fccdata.ExecuteScalar(strsql) = "0" Then

            Dim dataprocess As New frmDataProcess
            dataprocess.Execute(clsSQLite.TDataType.AMT_AM, PublicFolder & "\AMAT\AM.dat", fccdata)
            dataprocess.ShowDialog(Me)

        End If

        strsql = "select count(1) from FCC_HD"
        ' FCC_HD is shared by both services. When it is empty, the amateur HD.dat is imported
        ' first and then the GMRS one, each behind its own modal dialog. FCC_HS and FCC_EN below
        ' follow the same paired order.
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

        ' The status-bar dates come from the raw files' write times. ZipFile extraction sets these
        ' to the times stored in the archive entries, so they reflect the data files rather than
        ' the download moment.
        tsCDN.Text = "CDN: " & IO.File.GetLastWriteTime(PublicFolder & "CADN\amateur.txt").ToShortDateString
        tsFCC.Text = "FCC: " & IO.File.GetLastWriteTime(PublicFolder & "AMAT\AM.dat").ToShortDateString

        GC.Collect()

    End Sub

    ''' <summary>
    ''' Downloads only what a marker file shows to be missing: amateur.txt for Canada, and the
    ''' counts file inside the extracted amateur archive for the US. A missing counts file fetches
    ''' both US archives, amateur and GMRS.
    ''' </summary>
    Private Sub CheckFiles()

        If Not IO.File.Exists(PublicFolder & "CADN\amateur.txt") Then
            GetRac()
        End If

        If Not IO.File.Exists(PublicFolder & "AMAT\counts") Then
            GetFCC()
        End If

    End Sub

    ''' <summary>
    ''' Each archive is downloaded through frmFileDownalod, whose finished flag is polled while
    ''' Application.DoEvents keeps messages flowing so the download window stays responsive.
    ''' Extraction starts only after the flag reports completion, and the GMRS download waits for
    ''' the amateur archive to be unpacked.
    ''' </summary>
    Private Sub GetFCC()

        Dim url As String = "https://data.fcc.gov/download/pub/uls/complete/l_amat.zip"
        Dim dest As String = PublicFolder & "l_amat.zip"


        Dim download As New frmFileDownalod
        download.Execute(url, dest, Me)

        Do While download.finished = False
            Application.DoEvents()
        Loop

        download.Dispose()

        Dim AMAT As String = PublicFolder & "\AMAT"
        ' ExtractToDirectory creates the folder when needed but throws if a file it would write
        ' already exists. For that reason FetchFiles deletes the AMAT, GMRS and CADN folders
        ' before this path runs again.
        IO.Compression.ZipFile.ExtractToDirectory(dest, AMAT)

        url = "https://data.fcc.gov/download/pub/uls/complete/l_gmrs.zip"
        dest = PublicFolder & "l_gmrs.zip"

        download = New frmFileDownalod
        download.Execute(url, dest, Me)

        Do While download.finished = False
            Application.DoEvents()
        Loop

        download.Dispose()

        Dim GMRS As String = PublicFolder & "\GMRS"
        IO.Compression.ZipFile.ExtractToDirectory(dest, GMRS)

    End Sub

    ''' <summary>
    ''' Same download, poll and extract sequence as GetFCC, for the single Canadian archive,
    ''' unpacked into CADN.
    ''' </summary>
    Private Sub GetRac()

        Dim url As String
        Dim dest As String

        Dim download As New frmFileDownalod
        url = "http://apc-cap.ic.gc.ca/datafiles/amateur.zip"
        dest = PublicFolder & "amateur.zip"
        download.Execute(url, dest, Me)

        Do While download.finished = False
            Application.DoEvents()
        Loop

        download.Dispose()

        Dim CADN As String = PublicFolder & "\CADN"
        IO.Compression.ZipFile.ExtractToDirectory(dest, CADN)

    End Sub

    ''' <summary>
    ''' Makes one subfolder per StateList entry under DistrictFolder. StateList has to be filled by
    ''' GetStateList first, which Timer2_Tick does just before calling this.
    ''' </summary>
    Private Sub CreateDistricts()

        IO.Directory.CreateDirectory(DistrictFolder)

        For Each stateitem As String In StateList
            IO.Directory.CreateDirectory(DistrictFolder & stateitem)
        Next

    End Sub

    ''' <summary>
    ''' Resets both country pages, hides the other-service call and the pick list, and empties the
    ''' search box. Each lookup calls it first so no field from the previous record survives into
    ''' the next one.
    ''' </summary>
    Private Sub ClearResults()

        ClearTextBoxes(TabUSA)

        lblOtherCall.Text = ""
        lblOtherCall.Visible = False
        edOtherCall.Visible = False

        ClearTextBoxes(TabCDN)

        cboResults.Items.Clear()
        cboResults.SelectedIndex = -1
        cboResults.Visible = False

        edSearch.Clear()

    End Sub

    ' The text boxes stand inside the pages' layout panels, so the search goes down through them.
    Private Sub ClearTextBoxes(parent As Control)

        For Each ctrl As Control In parent.Controls
            ' Labels are not TextBox controls, so their text, such as the distance caption set by
            ' the display routines, is kept.
            If TypeOf ctrl Is TextBox Then ctrl.Text = "" Else ClearTextBoxes(ctrl)
        Next

    End Sub

    ''' <summary>
    ''' The button and the Enter key both pass the raw search text with Display set, so a single
    ''' match is shown on the form.
    ''' </summary>
    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click

        fetchcallsign(edSearch.Text, True)

    End Sub

    Private Sub edSearch_KeyUp(sender As Object, e As KeyEventArgs) Handles edSearch.KeyUp

        If e.KeyCode = Keys.Enter Then
            fetchcallsign(edSearch.Text, True)
        End If

    End Sub

    ''' <summary>
    ''' Choosing a call from the pick list runs it as a new search. The list is hidden first, since
    ''' the lookup clears its items.
    ''' </summary>
    Private Sub cboResults_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboResults.SelectedIndexChanged

        Dim tempcall As String = cboResults.SelectedItem
        cboResults.Visible = False
        fetchcallsign(tempcall, True)

    End Sub

    Private Sub lblDistance_cdn_Click(sender As Object, e As EventArgs) Handles lblDistance_cdn.Click

    End Sub

    ''' <summary>
    ''' Picks the template for the selected service. Input containing % or _ goes to the pattern
    ''' templates, and those rows are returned as they are. An exact call goes to the plain
    ''' templates; if that finds nothing, the call is tried as a previous_callsign in FCC_AM. A
    ''' single hit there is read again by its unique_system_identifier, while zero or several hits
    ''' show a message and return an empty table. The fallback searches FCC_AM whichever service is
    ''' selected.
    ''' </summary>
    Private Function Lookup(ByVal callsign As String) As DataTable

        cboResults.Items.Clear()
        ClearResults()

        Dim strsql As String

        If callsign.Contains("%") Or callsign.Contains("_") Then

            If rbAmatuer.Checked Then
                ' Single quotes are doubled, so O'BRIEN becomes O''BRIEN inside the literal; the
                ' appended quote closes the literal left open at the end of the template.
                strsql = sql_template2 & callsign.Replace("'", "''") & "'"
            Else
                strsql = sql_template21 & callsign.Replace("'", "''") & "'"
            End If

            Return fccdata.ExecuteQuery(strsql)

        Else

            If rbAmatuer.Checked Then
                strsql = sql_template & callsign.Replace("'", "''") & "'"
            Else
                strsql = sql_template1 & callsign.Replace("'", "''") & "'"
            End If

            Dim dtResult As DataTable
            dtResult = fccdata.ExecuteQuery(strsql)

            If Not dtResult.Rows.Count = 0 Then

                Return dtResult

            Else

                Dim previousData As DataTable
                Dim PrevSQL As String = "select * from FCC_AM where previous_callsign='" + callsign.Replace("'", "''") + "'"
                previousData = fccdata.ExecuteQuery(PrevSQL)

                If previousData.Rows.Count = 1 Then

                    Dim tempUID As String
                    tempUID = previousData.Rows(0).Item("unique_system_identifier").ToString
                    strsql = usi_template1 & tempUID & "'"
                    previousData = fccdata.ExecuteQuery(strsql)

                    Return previousData

                Else
                    ClearResults()
                    MessageBox.Show(Me, "No Records found for " + callsign, "Lookup Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return New DataTable

                End If

            End If

        End If

    End Function

    ''' <summary>
    ''' Matches the canada table with = only, so wildcard characters have no pattern meaning here:
    ''' "VE3%" finds only a call that literally contains %.
    ''' </summary>
    Private Function LookupCDN(ByVal callsign As String) As DataTable

        ' As in Lookup, the previous record (a club block too) is cleared first.
        ClearResults()
        Dim strsql As String

        strsql = "select * from canada where callsign='" & callsign.Replace("'", "''") & "'"

        Return fccdata.ExecuteQuery(strsql)

    End Function

    ''' <summary>
    ''' One-shot startup chain. The timer is disabled first so that the long downloads and imports,
    ''' which pump messages, cannot start a second run. Files, databases, both connections, the
    ''' state list and the district folders are then prepared in that order. The Canadian page is
    ''' hidden until a Canadian call is searched, and the update label appears when a newer release
    ''' is published.
    ''' </summary>
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick

        Timer2.Enabled = False

        CheckFiles()
        CheckDatabases()

        fccdata.OpenDatabase(fccdata_name)
        postaldata.OpenDatabase(postal_name)
        GetStateList(StateList)

        If Not IO.Directory.Exists(DistrictFolder) Then
            CreateDistricts()
        End If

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

    ''' <summary>
    ''' Turns * and ? into the SQL wildcards % and _, so "W1A*" becomes "W1A%". It then picks the
    ''' country by the first letter: A, K, N and W search the US tables, V searches the Canadian
    ''' table, and anything else shows a message. StartsWith is case-sensitive here, so a lowercase
    ''' entry falls to the last branch. Display lets a caller run a lookup without filling the form.
    ''' </summary>
    Private Sub fetchcallsign(ByVal strcallsign As String, Display As Boolean)

        Dim dtResult As New DataTable

        Dim tempstring As String = strcallsign.Replace("*", "%").Replace("?", "_")

        If tempstring.StartsWith("A") Or
            tempstring.StartsWith("K") Or tempstring.StartsWith("N") Or
            tempstring.StartsWith("W") Then
            ' Removing both pages and inserting the matching one at index 0 leaves that country's
            ' page first and hides the other country's page.
            TabControl1.TabPages.Remove(TabCDN)
            TabControl1.TabPages.Remove(TabUSA)
            TabControl1.TabPages.Insert(0, TabUSA)

            dtResult = Lookup(tempstring)

            ' One row is shown directly, and several rows fill the pick list. No rows leaves the
            ' form as cleared by Lookup. A single wildcard match holds only call_sign, so its
            ' full record is looked up.
            If (dtResult.Rows.Count = 1) Then
                If Not dtResult.Columns.Contains("frn") Then dtResult = Lookup(dtResult.Rows(0).Item("call_sign").ToString)

                If Display Then
                    If rbAmatuer.Checked Then
                        DisplayRecord(dtResult)
                    Else
                        DisplayGMRSRecord(dtResult)
                    End If
                End If

            ElseIf dtResult.Rows.Count > 0 Then

                ' Several matches fill the sorted pick list; choosing one re-enters through
                ' cboResults_SelectedIndexChanged.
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

            ' A Canadian record is shown only when exactly one row comes back; no pick list is
            ' built for this country.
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

    ''' <summary>
    ''' Each fixed query joins entity, amateur and header rows (entity and header for GMRS) for
    ''' active licenses of one service. The dialog's choice selects the query, and an inactive
    ''' search flips the status test. The ZIP is appended as an exact match or, when it contains %
    ''' or _, as a LIKE pattern sorted by call sign, and frmResultsTable runs and displays it.
    ''' </summary>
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
                        ' The replace turns license_status='A' into license_status!='A', so the
                        ' search returns every license whose status is anything but active.
                        ReturnString = ReturnString.Replace("status=", "status!=")
                    End If

                    Dim tempstring As String
                    ' Any % or _ switches to LIKE, so an underscore typed as part of a value is
                    ' also read as a one-character wildcard.
                    If (strresult.Contains("%") Or strresult.Contains("_")) Then
                        tempstring = ReturnString & " and [fcc_en].zip_code like '" + strresult.Replace("'", "''") + "'" + " order by [fcc_en].call_sign"
                    Else
                        tempstring = ReturnString & " and [fcc_en].zip_code = '" + strresult.Replace("'", "''") + "'" + " order by [fcc_en].call_sign"
                    End If

                    results.Execute(Me, tempstring)

                End If
            End If
        Finally
            ' Both forms are disposed in Finally, including when the dialog is cancelled or the
            ' query throws.
            query.Dispose()
            results.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Same flow as the ZIP search but on last_name. The input passes through TitleCase because
    ''' SQLite's = on text is case-sensitive by default, so the stored capitalisation has to match;
    ''' LIKE ignores ASCII case.
    ''' </summary>
    Private Sub NameToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NameToolStripMenuItem.Click

        Const zreturn As String = "select [fcc_en].call_sign,[fcc_en].entity_name,[fcc_en].first_name,[fcc_en].mi,[fcc_en].last_name,[fcc_en].street_address,[fcc_en].po_box,[fcc_en].city,[fcc_en].county,[fcc_en].state,[fcc_en].zip_code,[fcc_am].operator_class,[fcc_am].previous_callsign,[fcc_hd].license_status,[fcc_hd].grant_date,[fcc_hd].expired_date,[fcc_hd].effective_date,[fcc_hd].last_action_date from fcc_en, fcc_am, fcc_hd  where [fcc_en].unique_system_identifier=[fcc_hd].unique_system_identifier and [fcc_en].unique_system_identifier=[fcc_am].unique_system_identifier and [fcc_hd].license_status='A' and [fcc_en].service = 'AMAT'"
        Const zReturnGMRS As String = "select [fcc_en].call_sign,[fcc_en].entity_name,[fcc_en].first_name,[fcc_en].mi,[fcc_en].last_name,[fcc_en].street_address,[fcc_en].po_box,[fcc_en].city,[fcc_en].county,[fcc_en].state,[fcc_en].zip_code,[fcc_hd].grant_date,[fcc_hd].expired_date,[fcc_hd].effective_date,[fcc_hd].last_action_date from fcc_en, fcc_hd  where [fcc_en].unique_system_identifier=[fcc_hd].unique_system_identifier and [fcc_hd].license_status='A' and [fcc_en].service = 'GMRS'"

        Dim query As New frmQuery
        Dim results As New frmResultsTable

        Try

            query.Text = "Last Name Search Result"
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

    ''' <summary>
    ''' Same flow again, matching the city column of the entity table.
    ''' </summary>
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

    ''' <summary>
    ''' Shows the county search dialog modally and disposes it once it closes.
    ''' </summary>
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

    ''' <summary>
    ''' Searches the canada table for a match on either surname or club_name1, so club stations are
    ''' found by club name too. The service radio buttons are hidden because there is only one
    ''' Canadian table.
    ''' </summary>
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

    ''' <summary>
    ''' Canadian city search, title-cased like the US name searches so exact matches line up with
    ''' the stored capitalisation.
    ''' </summary>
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

                ' Name is the form's inherited Name property; no local variable of that name is
                ' declared, so the search text is held there.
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

                ' Postal codes are upper-cased before comparing, so a lowercase entry still
                ' matches with =.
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

    ''' <summary>
    ''' Opens ULSLink followed by the unique_system_identifier of the last displayed US record,
    ''' through the system's default handler for that address.
    ''' </summary>
    Private Sub FCCULSLinkToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FCCULSLinkToolStripMenuItem.Click

        Dim strlink As String = ULSLink + ULS
        Process.Start(strlink)
    End Sub


    'Required by the Windows Form Designer

    Private Sub LookupQRZToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LookupQRZToolStripMenuItem.Click
        ' Appends the call of the last displayed record, US or Canadian, to QRZLink and opens it
        ' through the default handler.
        System.Diagnostics.Process.Start(QRZLink & CurrentCallsign)
    End Sub

    ''' <summary>
    ''' Turns the stored address into plus-joined words. For example, "12 Main St #4", "Springfield"
    ''' and "IL" become "12 Main St 4 ", then "12+Main+St+4+", then "12+Main+St+4+Springfield+IL".
    ''' </summary>
    Private Sub GootleMapsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GootleMapsToolStripMenuItem.Click
        Dim address As String = CurrentAddress.Replace("#", "") & " "
        address = address.Replace(" ", "+")
        address &= (CurrentCity & " ").Replace(" ", "+")

        address &= CurrentState

        Dim url As String
        Dim width As String = "1024"
        Dim height As String = "768"
        url = "http://maps.googleapis.com/maps/api/staticmap?center=myaddress&zoom=16&size=_widthx_height&maptype=roadmap&markers=color:blue%7Clabel:S%7Cmyaddress&sensor=false&key=YOUR_GOOGLE_MAPS_API_KEY"
        ' "myaddress" appears twice, once as the map centre and once as the marker, and Replace
        ' substitutes both; _width and _height give a size of 1024x768.
        url = url.Replace("myaddress", address)
        url = url.Replace("_width", width)
        url = url.Replace("_height", height)

        Dim frmWeb As New frmWebBrowser
        frmWeb.Execute(url)

    End Sub

    Private Sub UpdateDataToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UpdateDataToolStripMenuItem.Click
        ' Starts the full rebuild of raw files and the license database through FetchFiles.
        FetchFiles()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutToolStripMenuItem.Click
        Dim about As New AboutBox
        about.ShowDialog(Me)
    End Sub

#Region "Check for Update"
    ''' <summary>
    ''' On OK the installer address is opened through the default handler and the form is closed,
    ''' which runs FormClosing and saves the position.
    ''' </summary>
    Private Sub lblUpdate_Click(sender As Object, e As EventArgs) Handles lblUpdate.Click
        Dim urlupdate As String = "https://updates.example/files/callsearch_setup.exe"
        Dim msg As String = "Click OK to close the application and open the download site. Download the update and install"
        Dim response As DialogResult = MessageBox.Show(Me, msg, "Update Aoolication", MessageBoxButtons.OKCancel, MessageBoxIcon.Information)
        If response = Windows.Forms.DialogResult.OK Then
            System.Diagnostics.Process.Start(urlupdate)
            Me.Close()
        End If

    End Sub

#End Region

#Region "Dispaly CDN Record"
    ''' <summary>
    ''' Fills the Canadian page from the first row. Club fields are filled only when a club name is
    ''' present. Distance uses the club postal code when there is one, otherwise the member's. When
    ''' no zipcodes row matches, the coordinate, distance and sun fields stay as ClearResults left
    ''' them.
    ''' </summary>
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

        ' Same zone offset as in DoLocalSolar: about zero in UTC mode, otherwise UTC time minus
        ' local time.
        If AppSettings.isUTC = True Then
            local = Now
            offset = local.Subtract(Now)
        Else
            local = Now
            local = local.ToUniversalTime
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
            If dr.Item("club_postal").ToString <> "" Then
                ZipCode = dr.Item("club_postal").ToString
            End If

            ' The guard keeps Substring(0, 3) from running on an empty code.
            If ZipCode <> "" Then
                'Find lat/long
                source.Lat = AppSettings.Latitude
                source.Long = AppSettings.Longitude

                ' Only the first three characters are matched, so "K1A 0B1" is looked up as "K1A".
                q2 = "select latitude,longitude,county from zipcodes where zip='" & ZipCode.Substring(0, 3).Replace("'", "''") & "'"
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

                    ' Distance arrives in kilometres and is multiplied by KMSM or KMNM for the
                    ' other units. CInt rounds both distance and bearing to whole numbers, with
                    ' halves going to the even neighbour.
                    Dist = MaidenheadLocator.Distance(source, Target)
                    Bearing = MaidenheadLocator.Azimuth(source, Target)
                    cdnedAximuth.Text = CInt(Bearing).ToString
                    If DistType = TDistType.KM Then
                        cdnedDistance.Text = CInt(Dist).ToString
                        lblDistance_cdn.Text = "Distance (KM)"
                    ElseIf DistType = TDistType.SM Then
                        Dim miles As Double = Dist * KMSM
                        cdnedDistance.Text = CInt(miles).ToString
                        lblDistance_cdn.Text = "Distance (SM)"
                    Else
                        Dim nm As Double = Dist * KMNM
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
    ''' GMRS records share the US page; DisplayRecord checks rbAmatuer itself to hide the
    ''' amateur-only fields.
    ''' </summary>
    Private Sub DisplayGMRSRecord(ByVal dt As DataTable)
        DisplayRecord(dt)

    End Sub

#End Region

#Region "Display Ham Record"
    ''' <summary>
    ''' With exactly one row, this fills the US page and looks up coordinates by the first five
    ''' characters of the ZIP, so "20554-0001" is looked up as "20554". Several rows fill the pick
    ''' list, and none shows a message. The amateur-only labels and boxes are hidden whenever GMRS
    ''' is selected.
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
        If AppSettings.isUTC = True Then
            local = Now
            offset = local.Subtract(Now)
        Else
            local = Now
            local = local.ToUniversalTime
            offset = local.Subtract(Now)
        End If


        If dt.Rows.Count = 1 Then
            Dim dr As DataRow = dt.Rows(0)
            Dim frn As String
            ' frn is copied out because dt and dr are reused for the postal query before the
            ' cross-service search needs it.
            frn = dr.Item("frn").ToString
            edCallsign.Text = dr.Item("call_sign").ToString
            CurrentCallsign = dr.Item("call_sign").ToString

            ' ULS is stored for the ULS link menu item.
            ULS = dr.Item("unique_system_identifier").ToString
            If rbAmatuer.Checked Then
                edPreviousCall.Text = dr.Item("previous_callsign").ToString
                edLicense.Text = ConvertClass(dr.Item("operator_class").ToString)
            End If
            edExpireDate.Text = dr.Item("expired_date").ToString
            edIssueDate.Text = dr.Item("grant_date").ToString
            ' Rows without a last_name show entity_name instead of a personal name.
            If dr.Item("last_name").ToString = "" Then
                edName.Text = dr.Item("entity_name").ToString
            Else
                edName.Text = dr.Item("first_name").ToString & " " & dr.Item("mi").ToString & " " & dr.Item("last_name").ToString
            End If

            ' An empty street address falls back to the PO box text.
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

            q2 = "select latitude,longitude,county from zipcodes where zip='" & ZipCode.Substring(0, 5).Replace("'", "''") & "'"
            ' dt is replaced by the postal result here. The ElseIf branches at the end were chosen
            ' from the original table, so this reuse does not change which branch runs.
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
                    Dim miles As Double = Dist * KMSM
                    edDistance.Text = CInt(miles).ToString
                    lblDistance.Text = "Distance (SM)"
                Else
                    Dim nm As Double = Dist * KMNM
                    edDistance.Text = CInt(nm).ToString
                    lblDistance.Text = "Distance (NM)"
                End If

                'Calculate solar times
                Solar.CalculateSolarTimes(Target.Lat, Target.Long, Now, SunRise, SunNoon, SunSet)

                edSunrise.Text = SunRise.Subtract(offset).ToString("MM/dd/yyyy HH:mm")
                edSolarNoon.Text = SunNoon.Subtract(offset).ToString("MM/dd/yyyy HH:mm")
                edSunset.Text = SunSet.Subtract(offset).ToString("MM/dd/yyyy HH:mm")
            End If

            Dim q As String
            ' Looks across services by the same frn: an amateur record looks for a GMRS call, and
            ' a GMRS record looks for an active amateur license.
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
                ' When several rows match, only the first call is shown.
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
    ''' <summary>
    ''' Deletes the archives and extracted folders, then keeps one backup of the license database.
    ''' The old .bak is removed first, because File.Move fails when the destination exists. The
    ''' connection is closed so the file is released before the move. CheckFiles then finds the
    ''' marker files missing and downloads again, and CheckDatabases rebuilds the license database
    ''' when fccdata_name refers to this file. The postal database is left in place and keeps its
    ''' rows, so its import is skipped.
    ''' </summary>
    Private Sub FetchFiles()
        Dim msg As String
        msg = "This process will download  all the raw data files, extract their content and import that data into the database" & vbCrLf
        msg &= "This process will take approximately 20 - 30 minutes depending on the speed of your comptuer." & vbCrLf
        msg &= "A backup database will will be created in the event of an error." & vbCrLf
        msg &= "Press OK to begin and do not close the program until this process is complete"
        MessageBox.Show(Me, msg, "Data Update", MessageBoxButtons.OK, MessageBoxIcon.Information)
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
            fccdata.CloseDatabase()
            IO.File.Move(PublicFolder & "FCCdata.db", PublicFolder & "FCCdata.db.bak")
        End If

        CheckFiles()
        CheckDatabases()
        StopTime = Now
        msg = "Update Process is complete" & vbCrLf
        msg &= "Start Time: " & StartTime.ToString("MMM dd yyyy HH:mm:ss") & vbCrLf
        msg &= "Finish Time: " & StopTime.ToString("MMM dd yyyy HH:mm:ss") & vbCrLf
        MessageBox.Show(Me, msg, "Data Update", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
#End Region



    ''' <summary>
    ''' Starting Timer2 here, rather than in Load, lets the startup downloads and imports begin
    ''' after the window is already on screen.
    ''' </summary>
    Private Sub Form1_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Timer2.Enabled = True
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Disposes the designer's component container, which holds components such as the timers,
        ' and then always runs the base disposal in Finally.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
