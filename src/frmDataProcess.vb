' Imports one data file into the SQLite database held by clsSQLite while a progress window shows
' the file name, record count and progress. The caller passes the data type, file path and
' database to Execute, then shows the form; the Shown handler uses those fields to pick one
' Process routine. Each routine reads every line into memory, opens a transaction, runs one INSERT
' per accepted line with single quotes doubled, commits and sets DialogResult to OK. Any exception
' while importing rolls the transaction back and sets DialogResult to Abort. ParseDate rewrites
' slash-separated dates, and ParseCounty looks up a county through postaldata.
Imports System.IO

Public Class frmDataProcess
    ''' <summary>
    ''' These three fields are filled only by Execute and read by the Shown handler, so Execute must
    ''' run before the form is shown or the dispatch has nothing to act on.
    ''' </summary>
    Private DataType As clsSQLite.TDataType
    Private Filename As String
    Private db As clsSQLite
    Private Sub frmDataProcess_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.BackColor = AppSettings.BackColor
    End Sub

    ''' <summary>
    ''' Only stores its arguments. All work happens in the Shown handler, after the form is visible.
    ''' </summary>
    Public Sub Execute(_DataType As clsSQLite.TDataType, _filename As String, _db As clsSQLite)
        DataType = _DataType
        Filename = _filename
        db = _db
    End Sub

    ''' <summary>
    ''' Runs after the form is painted, so the labels set by the routines can appear. Amateur and
    ''' GMRS variants of EN, HD and HS share one routine that takes the type as a parameter. A
    ''' DataType matching no case imports nothing and leaves DialogResult unset.
    ''' </summary>
    Private Sub frmDataProcess_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        Try
            Select Case DataType
                Case clsSQLite.TDataType.AMT_EN, clsSQLite.TDataType.GMRS_EN
                    ProcessEN(DataType)
                Case clsSQLite.TDataType.AMT_AM
                    ProcessAM()
                Case clsSQLite.TDataType.AMT_HD, clsSQLite.TDataType.GMRS_HD
                    ProcessHD(DataType)
                Case clsSQLite.TDataType.AMT_HS, clsSQLite.TDataType.GMRS_HS
                    ProcessHS(DataType)
                Case clsSQLite.TDataType.CDN
                    ProcessCDN()
                Case clsSQLite.TDataType.ZIP
                    ProcessZIP()
            End Select
        Catch ex As Exception
            ' A line that cannot be read ends the import: the file's rows are rolled back, so the
            ' shared connection can begin the next import's transaction.
            db.ExecuteNonQuery("Rollback")
            ' Adding the file path to the message tells the user which import failed.
            MessageBox.Show(ex.Message & vbCrLf & Filename, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            DialogResult = DialogResult.Abort
        End Try
    End Sub

    ''' <summary>
    ''' Stores fields 1, 3, 4 and 5 of each pipe-separated line, trimmed, with field 4 passed
    ''' through ParseDate. A line with fewer than six fields throws on indexing, and the Shown
    ''' handler then rolls back the whole file.
    ''' </summary>
    Private Sub ProcessHS(d As clsSQLite.TDataType)
        If d = clsSQLite.TDataType.AMT_HS Then
            lblRecordType.Text = "Amateur HS Records"
        Else
            lblRecordType.Text = "GMRS HS Records"
        End If
        Dim FCC_HS As String()
        FCC_HS = File.ReadAllLines(Filename)
        Dim ary() As String
        Dim sql As String
        Dim count As Integer
        Dim records As Integer = FCC_HS.Count
        pb1.Maximum = records
        lblFilename.Text = Filename
        lblRecords.Text = records.ToString
        ' The loop runs on the UI thread, so DoEvents lets the labels repaint before the long run
        ' of inserts begins.
        Application.DoEvents()
        ' One transaction covers the whole file, so the rollback in the Shown handler discards
        ' every row already inserted from it.
        db.ExecuteNonQuery("Begin Transaction")
        For Each line In FCC_HS
            ary = line.Split("|")
            sql = "insert into FCC_HS values("
            sql &= "'" & ary(1).Trim.Replace("'", "''") & "',"
            sql &= "'" & ary(3).Trim.Replace("'", "''") & "',"
            sql &= "'" & ParseDate(ary(4).Trim) & "',"
            sql &= "'" & ary(5).Trim.Replace("'", "''") & "')"
            db.ExecuteNonQuery(sql)
            count += 1
            ' The bar moves only every 2000 lines. With 4500 lines it stops at 4000 until the form
            ' closes.
            If count Mod 2000 = 0 Then
                pb1.Value = count
            End If
        Next
        ' The label is shown and painted before Commit, so it stays visible while the commit runs.
        lblCommit.Visible = True
        Application.DoEvents()
        db.ExecuteNonQuery("Commit")
        DialogResult = DialogResult.OK
    End Sub
    Private Sub ProcessEN(d As clsSQLite.TDataType)
        If d = clsSQLite.TDataType.AMT_EN Then
            lblRecordType.Text = "Amateur EN Records"
        Else
            lblRecordType.Text = "GMRS EN Records"
        End If

        Dim FCC_EN As String()
        FCC_EN = File.ReadAllLines(Filename)
        Dim ary() As String
        Dim sql As String
        Dim count As Integer
        Dim records As Integer = FCC_EN.Count
        pb1.Maximum = records
        lblFilename.Text = Filename
        lblRecords.Text = records.ToString
        Application.DoEvents()
        db.ExecuteNonQuery("Begin Transaction")
        For Each line In FCC_EN
            ary = line.Split("|")
            ' Lines with 22 or fewer fields are skipped, because field 22 is read below. Skipped
            ' lines still count toward progress.
            If ary.Count > 22 Then
                sql = "insert into FCC_EN values("
                sql &= "'" & ary(1).Replace("'", "''") & "',"                  'call sign
                sql &= "'" & ary(4).Replace("'", "''") & "',"                  'record type
                sql &= "'" & ary(6).Replace("'", "''") & "',"                  'licensee name
                sql &= "'" & TitleCase(ary(7).Replace("'", "''")) & "',"       'first name
                sql &= "'" & TitleCase(ary(8).Replace("'", "''")) & "',"       'MI
                sql &= "'" & ary(9).Replace("'", "''") & "',"                  'prefix
                sql &= "'" & TitleCase(ary(10).Replace("'", "''")) & "',"      'Last name
                sql &= "'" & TitleCase(ary(15).Replace("'", "''")) & "',"      'mailing address
                sql &= "'" & ary(19).Replace("'", "''") & "',"                 'po box
                sql &= "'" & TitleCase(ary(16).Replace("'", "''")) & "',"      'city
                sql &= "'" & ary(17).Replace("'", "''") & "',"                 'state
                ' Only the first five characters of the ZIP field are stored, so nine-digit text
                ' such as 123456789 becomes 12345.
                If ary(18).Length > 5 Then
                    sql &= "'" & ary(18).Replace("'", "''").Substring(0, 5) & "',"                 'zip code
                Else
                    sql &= "'" & ary(18).Replace("'", "''") & "',"                 'zip code
                End If
                ' ParseCounty gets the untrimmed raw field and does its own five-character cut.
                Dim county As String = ParseCounty(ary(18))
                If county <> "" Then
                    sql &= "'" & county.Replace("'", "''") & "',"       'filed in county
                Else
                    ' When the lookup yields an empty string, a single space is stored instead.
                    sql &= "' ',"       'filed in county
                End If
                ' Unlike the HS and HD dates, this date is stored as read, without ParseDate.
                sql &= "'" & ary(22).Replace("'", "''") & "',"                 'FCC reg date
                If d = clsSQLite.TDataType.AMT_EN Then
                    sql &= "'AMAT')"
                Else
                    sql &= "'GMRS')"
                End If
                db.ExecuteNonQuery(sql)
            End If
            count += 1
            If count Mod 2000 = 0 Then
                pb1.Value = count
            End If
        Next
        lblCommit.Visible = True
        Application.DoEvents()
        db.ExecuteNonQuery("Commit")
        DialogResult = DialogResult.OK
    End Sub



    ''' <summary>
    ''' Text shorter than five characters returns an empty string without querying. Longer text is
    ''' looked up by its first five characters in the zipcodes table through postaldata.
    ''' </summary>
    Private Function ParseCounty(v As String) As String
        Dim sql As String
        Dim zip As String
        Dim county As String = ""
        If v.Length >= 5 Then
            zip = v.Substring(0, 5)
            sql = "select county from zipcodes where zip='" & zip.Replace("'", "''") & "'"
            county = postaldata.ExecuteScalar(sql)
        End If
        Return county
    End Function
    Private Sub ProcessAM()
        Dim FCC_AM As String()
        FCC_AM = File.ReadAllLines(Filename)
        Dim ary() As String
        Dim sql As String
        Dim count As Integer
        Dim records As Integer = FCC_AM.Count
        pb1.Maximum = records + 10
        lblFilename.Text = Filename
        lblRecords.Text = records.ToString
        lblRecordType.Text = "Amateur AM records"
        Application.DoEvents()
        db.ExecuteNonQuery("Begin Transaction")
        For Each line In FCC_AM
            ary = line.Split("|")
            sql = "insert into FCC_AM values("
            ' Fields 1, 5 and 15 are stored without trimming or date conversion. A line with fewer
            ' than 16 fields throws and ends the import.
            sql &= "'" & ary(1).Replace("'", "''") & "','" & ary(5).Replace("'", "''") & "','" & ary(15).Replace("'", "''") & "')"  'call, class, expiration
            db.ExecuteNonQuery(sql)
            count += 1
            If count Mod 2000 = 0 Then pb1.Value = count
        Next
        lblCommit.Visible = True
        Application.DoEvents()
        db.ExecuteNonQuery("Commit")
        DialogResult = DialogResult.OK
    End Sub
    Private Sub ProcessHD(d As clsSQLite.TDataType)

        If d = clsSQLite.TDataType.AMT_HD Then
            lblRecordType.Text = "Amateur HD Records"
        Else
            lblRecordType.Text = "GMRS HD Records"
        End If

        Dim FCC_HD As String()
        FCC_HD = File.ReadAllLines(Filename)
        Dim ary() As String
        Dim sql As String
        Dim count As Integer
        Dim records As Integer = FCC_HD.Count
        pb1.Maximum = records
        lblFilename.Text = Filename
        lblRecords.Text = records.ToString
        Application.DoEvents()
        db.ExecuteNonQuery("Begin Transaction")
        ' Field 42 is written twice, so the insert supplies seven values by position. Each line
        ' needs at least 43 fields.
        For Each line In FCC_HD
            ary = line.Split("|")
            sql = "insert into FCC_HD values("
            sql &= "'" & ary(1).Replace("'", "''") & "',"                  'call sign
            sql &= "'" & ary(5).Replace("'", "''") & "',"                  'status
            sql &= "'" & ParseDate(ary(7)) & "',"                  'grant date
            sql &= "'" & ParseDate(ary(8)) & "',"           'expired
            sql &= "'" & ParseDate(ary(9)) & "',"                  'cancellation date
            sql &= "'" & ParseDate(ary(42)) & "',"                 'last_activity
            sql &= "'" & ParseDate(ary(42)) & "')"                  'last_activity
            db.ExecuteNonQuery(sql)
            count += 1
            If count Mod 2000 = 0 Then
                pb1.Value = count
            End If
        Next
        lblCommit.Visible = True
        Application.DoEvents()
        db.ExecuteNonQuery("Commit")
        DialogResult = DialogResult.OK
    End Sub
    Private Sub ProcessCDN()
        ' One 18-slot array is reused for every line. Each slot is overwritten before each insert,
        ' so no value carries over from the previous line.
        Dim ary(17) As String
        Dim cdnmast As String()
        Dim sql As String
        Dim count As Integer = 0
        Dim rc As Integer = 0
        cdnmast = File.ReadAllLines(Filename)
        pb1.Maximum = cdnmast.Count
        lblFilename.Text = Filename
        lblRecords.Text = cdnmast.Count.ToString
        lblRecordType.Text = "Canadian Amatuer Records"
        Application.DoEvents()
        db.ExecuteNonQuery("Begin Transaction")
        For Each line In cdnmast
            Dim c As String = line
            ' Only lines starting with V are imported. The progress check below still runs on
            ' every line, so count counts only imported rows.
            If c.StartsWith("V") Then
                ' The fields are fixed-width columns. The last one read here is at index 208, so a
                ' V line shorter than 209 characters throws and ends the import.
                ary(0) = c.Substring(0, 6).Trim
                ary(1) = c.Substring(7, 35).Trim
                ary(2) = c.Substring(43, 35).Trim
                ary(3) = c.Substring(79, 70).Trim
                ary(4) = c.Substring(150, 35).Trim
                ary(5) = c.Substring(186, 2).Trim
                ary(6) = c.Substring(189, 10).Trim
                ' The single-character columns are stored untrimmed, so a blank column is stored
                ' as a space.
                ary(7) = c.Substring(200, 1)
                ary(8) = c.Substring(202, 1)
                ary(9) = c.Substring(204, 1)
                ary(10) = c.Substring(206, 1)
                ary(11) = c.Substring(208, 1)
                ' Longer lines carry the address block, which is read up to character 469 (a line
                ' trimmed short of that is padded with spaces). Shorter lines store empty strings
                ' for those six columns.
                If c.Length > 212 Then
                    c = c.PadRight(469)
                    ary(12) = c.Substring(210, 70).Trim
                    ary(13) = c.Substring(281, 70).Trim
                    ary(14) = c.Substring(352, 70).Trim
                    ary(15) = c.Substring(423, 35).Trim
                    ary(16) = c.Substring(459, 2).Trim
                    ary(17) = c.Substring(462, 7).Trim
                Else
                    ary(12) = ""
                    ary(13) = ""
                    ary(14) = ""
                    ary(15) = ""
                    ary(16) = ""
                    ary(17) = ""
                End If
                sql = "insert into canada values("
                ' Adds all 18 values, each followed by a comma; the next line removes the final
                ' comma and closes the list.
                For rc = 0 To 17
                    sql &= "'" & ary(rc).Replace("'", "''") & "',"
                Next
                sql = sql.Substring(0, sql.Length - 1) & ")"
                db.ExecuteNonQuery(sql)
                count += 1
            End If
            ' This runs for skipped lines too. When count is 0 or sits on a multiple of 1000, the
            ' bar is set to the same value again.
            If count Mod 1000 = 0 Then
                pb1.Value = count
            End If
        Next
        lblCommit.Visible = True
        Application.DoEvents()
        db.ExecuteNonQuery("Commit")
        DialogResult = DialogResult.OK
    End Sub

    Private Sub ProcessZIP()
        Dim sql As String
        Dim cols() As String
        Dim zip, lat, lon, city, state, county As String
        Dim num As Double
        Dim count As Integer = 0
        Dim zipcodes As String()
        zipcodes = File.ReadAllLines(Filename)
        pb1.Maximum = zipcodes.Count
        lblFilename.Text = Filename
        lblRecords.Text = zipcodes.Count.ToString
        lblRecordType.Text = "Zipcode Records"
        Application.DoEvents()
        db.ExecuteNonQuery("Begin Transaction")
        For Each line In zipcodes
            ' Double quotes are stripped before splitting on commas. A quoted field that contains
            ' a comma therefore splits into two columns and shifts the ones after it.
            cols = line.Replace("""", "").Split(",")
            If cols.Count > 6 Then
                zip = cols(0).Replace("'", "''")
                lat = cols(3)
                ' Latitude and longitude are checked with the invariant culture and go into the
                ' SQL unquoted as numbers. Text such as 40.7 stays as written, while empty or
                ' non-numeric text becomes 0.0.
                If Not Double.TryParse(lat, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, num) Then lat = "0.0"
                lon = cols(4)
                If Not Double.TryParse(lon, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, num) Then lon = "0.0"
                city = cols(1).Replace("'", "''")
                state = cols(2).Replace("'", "''")
                ' When column 6 holds US, the county is read from column 7, which must then exist.
                ' Otherwise column 6 is the county.
                If cols(6) = "US" Then
                    county = cols(7).Replace("'", "''")
                Else
                    county = cols(6).Replace("'", "''")
                End If
                sql = "insert into zipcodes (zip,city,state,latitude,longitude,county) values("
                sql &= "'" & zip & "',"
                sql &= "'" & city & "',"
                sql &= "'" & state & "',"
                sql &= lat & "," & lon & ","
                sql &= "'" & county & "')"
                db.ExecuteNonQuery(sql)
                count += 1
                ' Only inserted rows advance the count. Lines with six or fewer columns are
                ' skipped without moving the bar.
                If count Mod 1000 = 0 Then
                    pb1.Value = count
                End If
            End If
        Next
        lblCommit.Visible = True
        Application.DoEvents()
        db.ExecuteNonQuery("Commit")
        DialogResult = DialogResult.OK
    End Sub
    ''' <summary>
    ''' A ten-character month/day/year string is reordered to year-month-day, so 03/15/2021 becomes
    ''' 2021-03-15. Any other length, including empty, returns the fixed default. A ten-character
    ''' value with fewer than two slashes throws on indexing, and the Shown handler catches it.
    ''' </summary>
    Private Function ParseDate(d As String) As String
        Dim ary() As String
        Dim c As String = "1900-01-01"
        If d.Length = 10 Then
            ary = d.Split("/")
            c = (ary(2) & "-" & ary(0) & "-" & ary(1)).Replace("'", "''")
        End If
        Return c
    End Function

End Class
