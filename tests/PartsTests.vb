''' <summary>The clock, colours, window position, About, and the parts the start rests on: sun times and the download dialog.</summary>
Public Class PartsTests

    <Fact>
    Public Sub SunTimesMatchTheAlmanac()
        ' New York City, 21 June 2024: sunrise 05:25 EDT (09:25 UTC), solar noon about 12:57 EDT,
        ' sunset 20:31 EDT (00:31 UTC on the 22nd).
        Dim rise, noon, down As DateTime
        Dim sun As New SunriseAndSunset
        ' The 15:00 time of day is dropped, because the times count in minutes from 00:00 UTC of
        ' that date. Noon comes out near 720 + 4 × 74.006 = 1016 minutes, 16:56 UTC, and the
        ' equation of time moves it by under two minutes, so a two-minute margin holds.
        sun.CalculateSolarTimes(40.7128, -74.006, New DateTime(2024, 6, 21, 15, 0, 0), rise, noon, down)
        Assert.InRange((rise - New DateTime(2024, 6, 21, 9, 25, 0)).TotalMinutes, -2, 2)
        Assert.InRange((noon - New DateTime(2024, 6, 21, 16, 57, 0)).TotalMinutes, -2, 2)
        ' Sunset lies past 1440 minutes, so AddMinutes carries it into 22 June UTC while it is
        ' still the 21st in New York.
        Assert.InRange((down - New DateTime(2024, 6, 22, 0, 31, 0)).TotalMinutes, -2, 2)
    End Sub

    <Fact>
    Public Sub LatLongPrintsLatitudeThenLongitude()
        ' Latitude comes first, then longitude, each followed by its hemisphere letter.
        Assert.Equal("45N 10E", New MaidenheadLocator.LatLong With {.Lat = 45, .Long = 10}.ToString)
    End Sub

    <Fact>
    Public Sub DownloadDialogEndsItsWaitOnAFailure()
        OnUi(Sub()
                 ' The error box is modal, so the completed handler sets finished only after the
                 ' box closer started here has recorded and closed it; without the closer, WaitFor
                 ' would time out.
                 CloseMessageBoxes()
                 Messages.Clear()
                 ' The server stand-in listens on 127.0.0.1.
                 Dim download As New frmFileDownalod
                 ' Nothing as the owner shows the dialog without an owner.
                 download.Execute("http://127.0.0.1/files/missing.dat", Path.Combine(Path.GetTempPath(), "callsearch-missing.dat"), Nothing)
                 WaitFor(Function() download.finished)
                 download.Dispose()
                 ' Each recorded box reads "caption: text", so the entry starts with the box's
                 ' caption.
                 Assert.Contains(Messages, Function(m) m.StartsWith("Download Error"))
             End Sub)
    End Sub

    <Fact>
    Public Sub ClockShowsLocalOrUtcAsSet()
        OnUi(Sub()
                 Dim f = Main()
                 Try
                     AppSettings.isUTC = True
                     ' Calls the clock timer's handler directly, so the labels update at once.
                     Click(f, "Timer1_Tick")
                     Assert.EndsWith(" UTC", f.statusTime.Text)
                     Assert.Equal(Now.ToUniversalTime.ToLongDateString, f.statusDate.Text)
                     ' Only the hour is compared, parsed from the time text once its suffix is
                     ' removed.
                     Assert.Equal(Now.ToUniversalTime.Hour, Date.Parse(f.statusTime.Text.Replace(" UTC", "")).Hour)
                     AppSettings.isUTC = False
                     Click(f, "Timer1_Tick")
                     Assert.EndsWith(" LCL", f.statusTime.Text)
                     Assert.Equal(Now.Hour, Date.Parse(f.statusTime.Text.Replace(" LCL", "")).Hour)
                 Finally
                     AppSettings.isUTC = False
                 End Try
             End Sub)
    End Sub

    <Fact>
    Public Sub WindowComesBackWhereItClosed()
        OnUi(Sub()
                 ' Makes sure the shared window and the temporary data folder exist before a
                 ' second Form1 opens.
                 Main()
                 Dim f As New Form1
                 f.Show()
                 f.Top = 123
                 f.Left = 234
                 f.Close()
                 ' Closing writes the window's top and left to the settings file; 0 is only the
                 ' default for a missing key.
                 Assert.Equal(123, ini.GetInteger("Settings", "Form1_Top", 0))
                 Assert.Equal(234, ini.GetInteger("Settings", "Form1_Left", 0))
                 f = New Form1
                 f.Show()
                 ' Point takes x then y, so it holds Left 234 and Top 123.
                 Assert.Equal(New Point(234, 123), f.Location)
                 f.Close()
                 ' Closing a window closes the databases; the shared main window goes on with them.
                 fccdata.OpenDatabase(fccdata_name)
                 postaldata.OpenDatabase(postal_name)
             End Sub)
    End Sub

    <Fact>
    Public Sub ChosenColourIsSavedAndUsedByTheForms()
        OnUi(Sub()
                 Dim f = Main()
                 Dim before As Color = AppSettings.BackColor
                 ' Opaque red 10, green 120 and blue 30, compared as one ARGB integer.
                 Dim chosen As Integer = Color.FromArgb(255, 10, 120, 30).ToArgb
                 Try
                     ' Mono's colour dialog: red, green and blue typed in its boxes, then OK.
                     Answer(Of Form)(Sub(d)
                                         Dim boxes = d.Controls.OfType(Of TextBox).ToArray
                                         ' Boxes 3 to 5 take red, green and blue, and each gets a
                                         ' key press before its text is set.
                                         For i = 3 To 5
                                             CallPrivate(boxes(i), "OnKeyPress", New KeyPressEventArgs("0"c))
                                             boxes(i).Text = {"10", "120", "30"}(i - 3)
                                         Next
                                         d.Controls.OfType(Of Button).First(Function(b) b.Text = "OK").PerformClick()
                                     End Sub, "Color")
                     f.ColorsaToolStripMenuItem.PerformClick()
                     ' The settings file stores the colour as that integer, and the main window's
                     ' tab takes the colour at once.
                     Assert.Equal(chosen, ini.GetInteger("Settings", "BackColor", 0))
                     Assert.Equal(chosen, f.TabUSA.BackColor.ToArgb)
                     Dim seen As Color
                     Answer(Of frmSetup)(Sub(s)
                                             seen = s.BackColor
                                             s.Close()
                                         End Sub)
                     f.SetupToolStripMenuItem.PerformClick()
                     ' Setup, opened afterwards, picks up the same colour when it loads.
                     Assert.Equal(chosen, seen.ToArgb)
                 Finally
                     ' Restores the earlier colour for the tests that follow.
                     AppSettings.BackColor = before
                     f.BackColor = before
                 End Try
             End Sub)
    End Sub

    <Fact>
    Public Sub AboutShowsVersionAndOs()
        OnUi(Sub()
                 Dim shown As String = ""
                 Answer(Of AboutBox)(Sub(a)
                                         shown = String.Join("|", a.LabelProductName.Text, a.LabelVersion.Text, a.LabelCompanyName.Text, a.LabelOS.Text)
                                         a.OKButton.PerformClick()
                                     End Sub)
                 Main().AboutToolStripMenuItem.PerformClick()
                 ' Product, version, company and OS label, joined in the form the About window
                 ' fills them on load.
                 Assert.Equal("CallSearch|Version 1.0.0.0|CallSearch Developers|Windows 10, Version 22H2 - Build 19045", shown)
             End Sub)
    End Sub

End Class
