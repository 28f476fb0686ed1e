' Lets the user pick a state and then counties or district files, builds a query joining the
' fcc_en and fcc_hd tables from those choices, and shows the matching rows in a grid that can be
' exported to CSV. Choosing a state fills the county list, either from the postaldata zipcodes
' table or from the file names in that state's district folder. The search then reads that list's
' selection. Export writes whatever the grid currently holds, so a search must come first.
Imports System.IO

Public Class frmCountySearch
    ''' <summary>
    ''' Base query joining the tables on unique_system_identifier, limited to license_status 'A' and
    ''' service 'AMAT'. Filters are appended after it with " and ...". sql41 is the same except for
    ''' service 'GMRS'.
    ''' </summary>
    Const sql4 = "select [fcc_en].call_sign,[fcc_en].entity_name,[fcc_en].first_name,[fcc_en].mi,[fcc_en].last_name,[fcc_en].street_address,[fcc_en].po_box,[fcc_en].city,[fcc_en].county,[fcc_en].state,[fcc_en].zip_code,[fcc_hd].grant_date,[fcc_hd].expired_date,[fcc_hd].effective_date,[fcc_hd].last_action_date from fcc_en, fcc_hd  where [fcc_en].unique_system_identifier=[fcc_hd].unique_system_identifier and [fcc_hd].license_status='A' and [fcc_en].service='AMAT'"
    Const sql41 = "Select [fcc_en].call_sign,[fcc_en].entity_name,[fcc_en].first_name,[fcc_en].mi,[fcc_en].last_name,[fcc_en].street_address,[fcc_en].po_box,[fcc_en].city,[fcc_en].county,[fcc_en].state,[fcc_en].zip_code,[fcc_hd].grant_date,[fcc_hd].expired_date,[fcc_hd].effective_date,[fcc_hd].last_action_date from fcc_en, fcc_hd   where [fcc_en].unique_system_identifier=[fcc_hd].unique_system_identifier and [fcc_hd].license_status='A' and [fcc_en].service='GMRS'"
    ''' <summary>
    ''' Widths applied by SetWidths by position, so entry i sizes grid column i of the result.
    ''' </summary>
    Private colwidths() As Integer = {92, 280, 94, 28, 107, 237, 63, 100, 66, 43, 72, 112, 131, 107, 121, 101, 107, 1240}

    Private Sub frmCountySearch_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        BackColor = AppSettings.BackColor
        cboState.Items.Clear()
        cboState.Items.AddRange(StateList.ToArray)
    End Sub

    Private Sub cboState_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboState.SelectedIndexChanged
        ' The list is cleared so that a selection from the previously chosen state is not carried
        ' into the next search.
        lblNumRecords.Text = "0000"
        lbCounty.Items.Clear()
        Dim selstate As String = cboState.SelectedItem
        ' With rbName, the list holds county names from the zipcodes table. Otherwise each file in
        ' the state's district folder is one district, whose lines btnSearch_Click reads as county
        ' names.
        If rbName.Checked = True Then
            Dim sql = "select distinct county from zipcodes where state='" & Replace(selstate, "'", "''") & "' order by county"
            Dim dt As DataTable = postaldata.ExecuteQuery(sql)
            For Each row In dt.Rows
                lbCounty.Items.Add(row("county"))
            Next
        Else
            ' The path is built by plain concatenation, so DistrictFolder must end with a
            ' separator. GetFiles throws if the state folder does not exist.
            Dim files = Directory.GetFiles(DistrictFolder & selstate)
            For Each file In files
                If file <> "" Then
                    lbCounty.Items.Add(Path.GetFileName(file))
                End If
            Next
        End If
    End Sub

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        Dim districtcounties(), selcounties() As String
        Dim strList As String
        Dim selstate As String
        Dim sql As String
        dgv.Visible = False

        ' When nothing is selected, the final branch exits without querying and leaves the grid
        ' hidden.
        If lbCounty.SelectedItems.Count = 1 Then
            selstate = cboState.SelectedItem
            If rbName.Checked = True Then
                Dim selcounty As String = lbCounty.SelectedItem

                If rbAmat.Checked Then
                    sql = sql4 & " and [fcc_en].state='" & Replace(selstate, "'", "''") & "' " & " and [fcc_en].county='" & Replace(selcounty, "'", "''") & "'"
                Else
                    sql = sql41 & " and [fcc_en].state='" & Replace(selstate, "'", "''") & "' " & " and [fcc_en].county='" & Replace(selcounty, "'", "''") & "'"
                End If
            Else  'district
                Dim seldistrict As String = lbCounty.SelectedItem
                ' Each line of the district file is one county name, and every line becomes a
                ' quoted entry in the IN list.
                districtcounties = File.ReadAllLines(DistrictFolder & selstate & "\" & seldistrict)
                strList = QuotedList(districtcounties)
                If rbAmat.Checked Then
                    sql = sql4 & " and [fcc_en].state='" & Replace(selstate, "'", "''") & "' and [fcc_en].county in (" & strList & ")"
                Else
                    sql = sql41 & "and [fcc_en].state='" & Replace(selstate, "'", "''") & "' and [fcc_en].county in (" & strList & ")"
                End If
            End If
        ElseIf lbCounty.SelectedItems.Count > 1 Then
            selstate = cboState.SelectedItem
            selcounties = lbCounty.SelectedItems.Cast(Of String)().ToArray()
            strList = QuotedList(selcounties)
            If rbAmat.Checked Then
                sql = sql4 & " and [fcc_en].state='" & Replace(selstate, "'", "''") & "' and [fcc_en].county in (" & strList & ")"
            Else
                sql = sql41 & "and [fcc_en].state='" & Replace(selstate, "'", "''") & "' and [fcc_en].county in (" & strList & ")"
            End If
        Else : Exit Sub
        End If
        ' Appended after all filters so that ORDER BY ends the statement.
        sql &= " order by call_sign"

        If rbActive.Checked = False Then
            ' Turns license_status='A' into license_status!='A', so the search returns rows that
            ' are not active. The base query's only "status=" text is that clause.
            sql = sql.Replace("status=", "status!=")
        End If

        Dim results As DataTable = fccdata.ExecuteQuery(sql)
        dgv.DataSource = results
        SetWidths()
        lblNumRecords.Text = results.Rows.Count.ToString
        dgv.Visible = True
    End Sub

    Private Sub btnExport_Click(sender As Object, e As EventArgs) Handles btnExport.Click
        Using dlg As New SaveFileDialog With {.InitialDirectory = PublicFolder, .DefaultExt = ".csv", .Filter = "CSV Files|*.csv|All Files|*.*"}
            If dlg.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
            ExportToCSV(dgv, dlg.FileName)
        End Using
        MessageBox.Show(Me, "Export Complete", "")
    End Sub

    ''' <summary>
    ''' Wraps each item in single quotes and doubles any embedded quote. For example,
    ''' {"Cook","O'Brien"} gives 'Cook','O''Brien'.
    ''' </summary>
    Private Function QuotedList(items As IEnumerable(Of String)) As String
        Return String.Join(",", items.Select(Function(s) "'" & Replace(s, "'", "''") & "'"))
    End Function

    Private Sub SetWidths()
        Dim col As DataGridViewColumn
        Dim i As Integer
        ' Loops over every grid column. The query yields 15 columns, which the 18 widths cover.
        Dim termNum As Integer = dgv.ColumnCount - 1
        For i = 0 To termNum
            col = dgv.Columns.Item(i)
            col.Width = colwidths(i)
        Next
    End Sub
End Class
