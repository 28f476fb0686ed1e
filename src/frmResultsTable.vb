''' <summary>
''' Runs a parameterized SQL query through fccdata, binds the returned table to the grid with its
''' row count, and shows the result modally over the calling form; the export button writes the grid
''' to a CSV file the user picks.
''' </summary>
Public Class frmResultsTable
    Private Sub frmResultsTable_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.BackColor = AppSettings.BackColor
    End Sub

    Public Function Execute(frm As Form, sql As String, ParamArray parameters() As System.Data.SQLite.SQLiteParameter) As DialogResult

        frm.Cursor = Cursors.WaitCursor

        Dim tbl = fccdata.ExecuteQuery(sql, parameters)
        Me.dgv.DataSource = tbl

        Me.lblRecords.Text = "Total Records: " & tbl.Rows.Count.ToString

        dgv.AutoResizeColumns()

        ' The cursor is restored before ShowDialog, which blocks until this window closes.
        frm.Cursor = Cursors.Default

        Me.ShowDialog(frm)

        Return Me.DialogResult
    End Function

    Private Sub btnExport_Click(sender As Object, e As EventArgs) Handles btnExport.Click
        Dim csv As String = Nothing
        Dim dlg = New SaveFileDialog

        Try

            dlg.InitialDirectory = PublicFolder
            dlg.DefaultExt = ".csv"
            dlg.Filter = "CSV Files|*.csv|All Files|*.*"

            With dlg
                If .ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                    csv = .FileName
                Else
                    Exit Sub
                End If
            End With

            ' Declining to overwrite, like cancelling the save dialog, exits without exporting,
            ' and Finally still disposes the dialog.
            If IO.File.Exists(csv) Then

                If MessageBox.Show(Me, "Filename exists, Overwrite?", "File Error", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.No Then Exit Sub

            End If

            ExportToCSV(dgv, csv)

            MessageBox.Show(Me, "Export Complete", "")

        Finally
            dlg.Dispose()
        End Try
    End Sub
End Class
