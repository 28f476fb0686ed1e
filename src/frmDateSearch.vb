' Searches FCC license records for active amateur or GMRS licenses in a chosen state, restricted
' either to one county or to the counties listed in a district file, and filtered by a grant,
' expiry or last-action date range. Choosing a state fills the list box with county names from the
' zipcodes table or with district file names, depending on the radio button. The search button
' builds the SQL text and parameters from the current selections and hands them to
' frmResultsTable.Execute. That results form is disposed once Execute returns.
Imports System.IO
Imports System.IO.Compression

Public Class frmDateSearch
    ''' <summary>
    ''' Base amateur query: joins the entity, amateur, header and history tables on
    ''' unique_system_identifier and keeps only license_status 'A' rows for service AMAT; filters
    ''' are appended with " and ...".
    ''' </summary>
    Const sql1 As String = "select [fcc_en].call_sign,[fcc_en].entity_name,[fcc_en].first_name,[fcc_en].mi,[fcc_en].last_name,[fcc_en].street_address,[fcc_en].po_box,[fcc_en].city,[fcc_en].county,[fcc_en].state,[fcc_en].zip_code,[fcc_am].operator_class,[fcc_am].previous_callsign,[fcc_hd].license_status,[fcc_hd].grant_date,[fcc_hd].expired_date,[fcc_hd].effective_date,[fcc_hd].last_action_date, [fcc_hs].history_code from fcc_en, fcc_am, fcc_hd,fcc_hs  where [fcc_en].unique_system_identifier=[fcc_hd].unique_system_identifier and [fcc_en].unique_system_identifier=[fcc_am].unique_system_identifier and [fcc_en].unique_system_identifier=[fcc_hs].unique_system_identifier and [fcc_hd].license_status='A' and [fcc_en].service = 'AMAT'"
    ''' <summary>
    ''' GMRS counterpart of sql1, without the fcc_am table and its operator_class and
    ''' previous_callsign columns.
    ''' </summary>
    Const sql11 As String = "select [fcc_en].call_sign,[fcc_en].entity_name,[fcc_en].first_name,[fcc_en].mi,[fcc_en].last_name,[fcc_en].street_address,[fcc_en].po_box,[fcc_en].city,[fcc_en].county,[fcc_en].state,[fcc_en].zip_code,[fcc_hd].grant_date,[fcc_hd].expired_date,[fcc_hd].effective_date,[fcc_hd].last_action_date, [fcc_hs].history_code from fcc_en, fcc_hd,fcc_hs   where [fcc_en].unique_system_identifier=[fcc_hd].unique_system_identifier and [fcc_en].unique_system_identifier=[fcc_hs].unique_system_identifier and [fcc_hd].license_status='A' and [fcc_en].service = 'GMRS'"


    Private Sub frmDateSearch_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        BackColor = Module1.AppSettings.BackColor
        ' Both pickers start at today, so an unchanged range covers a single day.
        dtpStart.Value = Now()
        dtpStop.Value = Now()
        cboState.Items.Clear()
        cboState.Items.AddRange(Module1.StateList.ToArray)
    End Sub

    ''' <summary>
    ''' Refills the list to match the current mode, so a new state never shows the previous state's
    ''' entries.
    ''' </summary>
    Private Sub cboState_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboState.SelectedIndexChanged
        If rbName.Checked = True Then
            PopulateNames()
        Else
            PopulateDistrict()
        End If

    End Sub

    Private Sub PopulateNames()
        lbCounty.Items.Clear()
        Dim state As String = cboState.SelectedItem
        ' Doubling single quotes keeps a state name containing an apostrophe inside the SQL
        ' literal.
        Dim sql As String = "select distinct county from zipcodes where state='" & Replace(state, "'", "''") & "' order by county"
        Dim dt As DataTable = postaldata.ExecuteQuery(sql)
        For Each dr As DataRow In dt.Rows
            lbCounty.Items.Add(dr("county"))
        Next
    End Sub

    Private Sub PopulateDistrict()
        lbCounty.Items.Clear()
        Dim state As String = cboState.SelectedItem
        ' The path is DistrictFolder followed directly by the state name, and every file in that
        ' folder counts as a district.
        Dim files As String() = System.IO.Directory.GetFiles(Module1.DistrictFolder & state)

        For Each districtFile In files
            ' Only the file name is listed; btnSearch_Click rebuilds the full path from the same
            ' folder and state.
            If Not districtFile = "" Then lbCounty.Items.Add(Path.GetFileName(districtFile))
        Next

    End Sub

    Private Sub rbName_Click(sender As Object, e As EventArgs) Handles rbName.Click
        PopulateNames()
    End Sub

    Private Sub rbDistrict_Click(sender As Object, e As EventArgs) Handles rbDistrict.Click
        PopulateDistrict()
    End Sub

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        Dim sql As String
        Dim state As String
        Dim parameters() As System.Data.SQLite.SQLiteParameter = {}
        ' With nothing selected in the list there is nothing to search, so the click is ignored.
        If lbCounty.SelectedItems.Count = 0 Then Exit Sub
        If lbCounty.SelectedItems.Count = 1 And rbName.Checked = True Then
            Dim county As String = lbCounty.SelectedItem
            state = cboState.SelectedItem
            If rbAmat.Checked Then
                ' Same query as sql1 with the state and county compared as quoted literals instead
                ' of parameters.
                sql = "select [fcc_en].call_sign,[fcc_en].entity_name,[fcc_en].first_name,[fcc_en].mi,[fcc_en].last_name,[fcc_en].street_address,[fcc_en].po_box,[fcc_en].city,[fcc_en].county,[fcc_en].state,[fcc_en].zip_code,[fcc_am].operator_class,[fcc_am].previous_callsign,[fcc_hd].license_status,[fcc_hd].grant_date,[fcc_hd].expired_date,[fcc_hd].effective_date,[fcc_hd].last_action_date, [fcc_hs].history_code from fcc_en, fcc_am, fcc_hd,fcc_hs  where [fcc_en].unique_system_identifier=[fcc_hd].unique_system_identifier and [fcc_en].unique_system_identifier=[fcc_am].unique_system_identifier and [fcc_en].unique_system_identifier=[fcc_hs].unique_system_identifier and [fcc_hd].license_status='A' and [fcc_en].service = 'AMAT' and [fcc_en].state='" & Replace(state, "'", "''") & "' and [fcc_en].county='" & Replace(county, "'", "''") & "'"
            Else
                sql = "select [fcc_en].call_sign,[fcc_en].entity_name,[fcc_en].first_name,[fcc_en].mi,[fcc_en].last_name,[fcc_en].street_address,[fcc_en].po_box,[fcc_en].city,[fcc_en].county,[fcc_en].state,[fcc_en].zip_code,[fcc_hd].grant_date,[fcc_hd].expired_date,[fcc_hd].effective_date,[fcc_hd].last_action_date, [fcc_hs].history_code from fcc_en, fcc_hd,fcc_hs   where [fcc_en].unique_system_identifier=[fcc_hd].unique_system_identifier and [fcc_en].unique_system_identifier=[fcc_hs].unique_system_identifier and [fcc_hd].license_status='A' and [fcc_en].service = 'GMRS' and [fcc_en].state='" & Replace(state, "'", "''") & "' and [fcc_en].county='" & Replace(county, "'", "''") & "'"
            End If
        ElseIf lbCounty.SelectedItems.Count = 1 And rbDistrict.Checked = True Then
            Dim district As String = lbCounty.SelectedItem
            state = cboState.SelectedItem
            Dim fileData() As String = IO.File.ReadAllLines(Module1.DistrictFolder & state & "\" & district)
            ' Joining the lines gives one comma list, e.g. lines "Adams" and "Brown" become
            ' "Adams,Brown".
            Dim sData As String = String.Join(",", fileData)
            ' The district file's counties, one a line, limit the search within the state.
            sql = If(rbAmat.Checked, sql1, sql11) & " and [fcc_en].state=@state and instr(',' || @counties || ',', ',' || [fcc_en].county || ',') > 0"
            parameters = {New System.Data.SQLite.SQLiteParameter("@state", state), New System.Data.SQLite.SQLiteParameter("@counties", sData)}
        End If
        ' yyyy-MM-dd is the form SQLite's Date() reads, and BETWEEN includes both end dates.
        Dim Sdate As String = dtpStart.Value.ToString("yyyy-MM-dd")
        Dim Edate As String = dtpStop.Value.ToString("yyyy-MM-dd")
        ' A grant search also needs a history row with code LIISS dated inside the same range.
        If rbGrant.Checked = True Then sql = sql & " and [fcc_hd].grant_date between Date('" & Sdate & "') and Date('" & Edate & "') and [fcc_hs].action_date between Date('" & Sdate & "') and Date('" & Edate & "') and [fcc_hs].history_code='LIISS'"
        ' An expiry search drops the fcc_hs join, the history_code column and the fcc_hs table
        ' name from the text, so matches do not depend on history rows; each replacement relies on
        ' the exact spacing in the queries above.
        If rbExpireDate.Checked = True Then sql = (sql & " and [fcc_hd].expired_date between Date('" & Sdate & "') and Date('" & Edate & "')").Replace("and [fcc_en].unique_system_identifier=[fcc_hs].unique_system_identifier", "").Replace(", [fcc_hs].history_code", "").Replace("fcc_hd,fcc_hs", "fcc_hd")
        ' A last-action search also needs a history row with code LIMOD dated inside the same
        ' range.
        If rbLastAction.Checked = True Then sql = sql & " and [fcc_hd].last_action_date between Date('" & Sdate & "') and Date('" & Edate & "') and [fcc_hs].action_date between Date('" & Sdate & "') and Date('" & Edate & "') and [fcc_hs].history_code='LIMOD'"
        Dim frm As New frmResultsTable
        Try
            ' The parameters array stays empty except for district searches, which are the only
            ' ones that use @state and @counties.
            frm.Execute(Me, sql, parameters)
        Finally
            frm.Dispose()
        End Try
    End Sub

End Class
