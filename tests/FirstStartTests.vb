''' <summary>The program's start, later starts, Update Data and the update check.</summary>
Public Class FirstStartTests

    <Fact>
    Public Sub FirstStartDownloadsAndLoadsEverything()
        OnUi(Sub()
                 ' Main builds and starts the shared window only once, so when another test ran
                 ' first these checks read the state that first start left, not a fresh download.
                 Dim f = Main()
                 For Each folder In {"AMAT", "CADN", "GMRS", "Districts\OH", "Districts\IN", "Districts\TX"}
                     Assert.True(Directory.Exists(PublicFolder & folder), folder)
                 Next
                 ' And, not AndAlso, so all three File.Exists calls run; a missing zip gives one
                 ' failure without saying which file it was.
                 Assert.True(File.Exists(PublicFolder & "l_amat.zip") And File.Exists(PublicFolder & "l_gmrs.zip") And File.Exists(PublicFolder & "amateur.zip"))
                 ' ExecuteScalar's result is compared as the string "15", the zip row count the
                 ' later tests also rely on.
                 Assert.Equal("15", postaldata.ExecuteScalar("select count(1) from zipcodes"))
                 ' EN: county from the zip table, ZIP+4 cut to five; HD dates turned to YYYY-MM-DD.
                 Dim en = fccdata.ExecuteQuery("select * from FCC_EN where call_sign='K8DEF'").Rows(0)
                 Assert.Equal("Franklin", en("county"))
                 Assert.Equal("43201", en("zip_code"))
                 Assert.Equal("2024-06-10", fccdata.ExecuteScalar("select last_action_date from FCC_HD where unique_system_identifier='1002'"))
                 ' Four GMRS licences sit in FCC_EN beside the amateur ones; lookups and searches
                 ' tell the two services apart by this column.
                 Assert.Equal("4", fccdata.ExecuteScalar("select count(1) from FCC_EN where service='GMRS'"))
                 Assert.Equal("KD8XYZ", fccdata.ExecuteScalar("select previous_callsign from FCC_AM where unique_system_identifier='1002'"))
                 Assert.Equal("LIMOD", fccdata.ExecuteScalar("select history_code from FCC_HS where action_date='2024-06-10'"))
                 ' Canadian short line (no club block) and long line (club block).
                 Assert.Equal("Roe|Ottawa|K1A 0B1|", String.Join("|", fccdata.ExecuteQuery("select surname, city, postal_code, club_name1 from canada where callsign='VE3XYZ'").Rows(0).ItemArray))
                 Assert.Equal("Vancouver Amateur|800 Granville St|V6B 1A1", String.Join("|", fccdata.ExecuteQuery("select club_name1, club_address, club_postal from canada where callsign='VE7RAC'").Rows(0).ItemArray))
                 ' Zip rows with and without "US" before the county.
                 Assert.Equal("Cuyahoga", postaldata.ExecuteScalar("select county from zipcodes where zip='44114'"))
                 ' A Canadian row is keyed by its three-character postal prefix, so 'K1A' is also
                 ' the zip the Setup test's postal code resolves to.
                 Assert.Equal("Ottawa", postaldata.ExecuteScalar("select county from zipcodes where zip='K1A'"))
                 ' Today's date in the current culture's short format, so the label reflects the
                 ' day of the load.
                 Assert.Equal("FCC: " & Today.ToShortDateString, f.tsFCC.Text)
                 Assert.StartsWith("CDN: ", f.tsCDN.Text)
                 ' Two-digit month, day, hour and minute with a four-digit year, the same shape
                 ' the lookup tests parse as MM/dd/yyyy HH:mm.
                 Assert.Matches("^\d\d/\d\d/\d{4} \d\d:\d\d$", f.lblSunset.Text)
             End Sub)
    End Sub

    <Fact>
    Public Sub LaterStartLeavesFilledTablesAlone()
        OnUi(Sub()
                 Dim f = Main()
                 Dim opened As Boolean = False
                 ' Sets the flag if a data-load dialog appears, which would mean a table was taken
                 ' to be empty.
                 Answer(Of frmDataProcess)(Sub(d) opened = True)
                 CallPrivate(f, "CheckDatabases")
                 Application.DoEvents()
                 Assert.False(opened)
                 ' The same 11 and 15 rows as after the first start, so nothing was loaded again
                 ' or appended.
                 Assert.Equal("11", fccdata.ExecuteScalar("select count(1) from FCC_AM"))
                 Assert.Equal("15", postaldata.ExecuteScalar("select count(1) from zipcodes"))
             End Sub)
    End Sub

    <Fact>
    Public Sub DataLoadRollsBackAFileWithALineCutShort()
        OnUi(Sub()
                 Dim f = Main()
                 Messages.Clear()
                 Dim bad As String = PublicFolder & "bad.dat"
                 ' The second line stops after the record number, so reading any later field of it
                 ' throws the index error named in the recorded message.
                 File.WriteAllLines(bad, {"HS|9999||W0BAD|01/15/2024|LIISS", "HS|9999"})
                 Dim load As New frmDataProcess
                 load.Execute(clsSQLite.TDataType.AMT_HS, bad, fccdata)
                 ' Abort is the dialog's result when a file fails part way through.
                 Assert.Equal(DialogResult.Abort, load.ShowDialog(f))
                 load.Dispose()
                 ' Not even the complete first line stays: the rows of the whole file are gone.
                 Assert.Equal("0", fccdata.ExecuteScalar("select count(1) from FCC_HS where callsign='W0BAD'"))
                 ' No transaction is left open for the next load.
                 fccdata.ExecuteNonQuery("Begin Transaction")
                 fccdata.ExecuteNonQuery("Rollback")
                 ' Messages was cleared first, so exactly one box was shown, holding the exception
                 ' text, a line break and the file's path.
                 Assert.Equal({"Error: Index was outside the bounds of the array." & vbCrLf & bad}, Messages)
             End Sub)
    End Sub

    <Fact>
    Public Sub UpdateDataKeepsABackupAndLoadsAgain()
        OnUi(Sub()
                 Dim f = Main()
                 CloseMessageBoxes()
                 ' Deleting the counts file shows that the update writes it again.
                 File.Delete(PublicFolder & "AMAT\counts")
                 f.UpdateDataToolStripMenuItem.PerformClick()
                 Assert.True(File.Exists(PublicFolder & "FCCdata.db.bak"))
                 Assert.True(File.Exists(PublicFolder & "AMAT\counts"))
                 ' 15 FCC_EN rows and 5 Canadian rows after the reload, the same numbers the later
                 ' searches depend on.
                 Assert.Equal("15", fccdata.ExecuteScalar("select count(1) from FCC_EN"))
                 Assert.Equal("5", fccdata.ExecuteScalar("select count(1) from canada"))
                 Assert.Contains(Messages, Function(m) m.Contains("Update Process is complete"))
             End Sub)
    End Sub

    <Fact>
    Public Sub UpdateLabelFollowsThePublishedVersion()
        OnUi(Sub()
                 Dim f = Main()
                 Dim versionFile As String = Environment.GetEnvironmentVariable("CALLSEARCH_VERSION_FILE")
                 Try
                     For Each published In {"1.0.0.1", "1.0.0.0", "0.9.9.9"}
                         File.WriteAllText(versionFile, published)
                         ' Calls the timer handler directly instead of waiting for the timer to
                         ' fire.
                         Click(f, "Timer2_Tick")
                         Assert.Equal(published = "1.0.0.1", f.lblUpdate.Visible)
                     Next
                 Finally
                     ' Puts back the version the other tests run against, even when an assert
                     ' failed.
                     File.WriteAllText(versionFile, "1.0.0.0")
                 End Try
             End Sub)
    End Sub

End Class
