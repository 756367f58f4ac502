''' <summary>
''' One test a job of the clock window, each through Form1 as the program builds it.
''' </summary>
Public Class Form1Tests

    <Fact>
    Public Sub StartShowsTheRunningClockAndEndsWhenTheMainFormCloses()
        ' Run starts the program's message loop and only returns once it ends, so this timer fires
        ' on that loop: after 1.5 seconds it records the main form and its clock text, then closes
        ' the form, which is what lets Run return.
        Dim shown As MiviRel.Form1 = Nothing
        Dim clock As String = Nothing
        Dim check As New Timer With {.Interval = 1500}
        AddHandler check.Tick, Sub()
                                   check.Stop()
                                   ' Single throws unless exactly one Form1 is open, so the test
                                   ' also checks that the program opens its main form only once.
                                   shown = Application.OpenForms.OfType(Of MiviRel.Form1)().Single()
                                   clock = shown.lbltimeofday.Text
                                   shown.Close()
                               End Sub
        check.Start()
        ' Returns only once the program ends.
        Call New MiviRel.My.MyApplication().Run(New String() {})
        Assert.True(shown.IsDisposed)
        Assert.Equal(FormBorderStyle.None, shown.FormBorderStyle)
        Assert.Equal("           MiviRel", shown.lblappname.Text)
        ' The clock was read about 1.5 seconds after start, so the five-second window allows for a
        ' slow startup; Date.Parse reads the label in the current culture.
        Assert.InRange(Date.Parse(clock), Now.AddSeconds(-5), Now)
    End Sub

    <Fact>
    Public Sub PickingALocationShowsItsCityCountryAndShiftedTime()
        ' A user away from GMT: each location's hours count from GMT, not from local time.
        Dim zone = Environment.GetEnvironmentVariable("TZ")
        ' Clearing the cache makes TimeZoneInfo.Local be read again, so the new TZ value takes
        ' effect for both the form and the test's own Now.
        Environment.SetEnvironmentVariable("TZ", "Asia/Tokyo")
        TimeZoneInfo.ClearCachedData()
        Try
            Using form = ShownForm1()
                Raise(form.Timertime, "OnTick")
                ' Before any location is chosen, the label shows local time but the city and
                ' country read GMT and United Kingdom.
                Assert.Equal("", form.lbllocation.Text)
                Assert.InRange(Date.Parse(form.lbltimeofday.Text), Now.AddSeconds(-2), Now)
                Assert.Equal("GMT", form.lblcity.Text)
                Assert.Equal("United Kingdom", form.lblcountry.Text)

                Raise(form.PictureBox3, "OnClick")
                Assert.True(form.cmbLocations.DroppedDown)
                form.cmbLocations.SelectedItem = "NEW YORK, United States"
                Assert.Equal("NEW YORK, United States", form.lbllocation.Text)
                Assert.Equal("NEW YORK", form.lblcity.Text)
                Assert.Equal("United States", form.lblcountry.Text)
                ' New York is expected at UTC−5: at 12:00:00 UTC the label must read between
                ' 06:59:58 and 07:00:00, whatever the local zone is.
                Assert.InRange(Date.Parse(form.lbltimeofday.Text), Date.UtcNow.AddHours(-5).AddSeconds(-2), Date.UtcNow.AddHours(-5))

                form.cmbLocations.SelectedItem = "KYOTO, Japan"
                Assert.Equal("KYOTO", form.lblcity.Text)
                Assert.Equal("Japan", form.lblcountry.Text)
                ' Kyoto counts +9 hours from UTC, so it is checked against Date.UtcNow rather than
                ' the local clock.
                Assert.InRange(Date.Parse(form.lbltimeofday.Text), Date.UtcNow.AddHours(9).AddSeconds(-2), Date.UtcNow.AddHours(9))
            End Using
        Finally
            ' This runs even when an assertion fails; restoring Nothing removes TZ if it was unset
            ' before.
            Environment.SetEnvironmentVariable("TZ", zone)
            TimeZoneInfo.ClearCachedData()
        End Try
    End Sub

    <Fact>
    Public Sub DraggingTheTitleBarOrItsLabelMovesTheWindowWithTheCursor()
        Using form = ShownForm1()
            form.Location = New Point(100, 100)
            Raise(form.pnltitlebar, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 40, 10, 0))
            Cursor.Position = New Point(500, 300)
            Raise(form.pnltitlebar, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 400, 200, 0))
            ' The window keeps the grab offset: the cursor at (500,300) minus the press point
            ' (40,10) gives (460,290).
            Assert.Equal(New Point(460, 290), form.Location)

            ' The label sits a few pixels into the title bar: the same screen point is that much less into it.
            Raise(form.lblappname, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 40 - form.lblappname.Left, 10, 0))
            Cursor.Position = New Point(600, 350)
            ' The move's own coordinates differ from the first drag, yet the expected place is
            ' again the cursor (600,350) minus (40,10), so the location follows Cursor.Position
            ' and not the event's arguments.
            Raise(form.lblappname, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 137, 60, 0))
            Assert.Equal(New Point(560, 340), form.Location)
        End Using
    End Sub

    <Fact>
    Public Sub MinimizeMinimisesTheWindow()
        Using form = ShownForm1()
            form.MinimizeToolStripMenuItem.PerformClick()
            ' This pumps messages for about two seconds, so the minimize request is handled before
            ' WindowState is checked.
            For wait = 1 To 20
                Application.DoEvents()
                Threading.Thread.Sleep(100)
            Next
            Assert.Equal(FormWindowState.Minimized, form.WindowState)
        End Using
    End Sub

    <Fact>
    Public Sub CloseClosesTheWindow()
        ' There is no Using here, because clicking close must itself dispose the form.
        Dim form = ShownForm1()
        Raise(form.picclose, "OnClick")
        Assert.True(form.IsDisposed)
    End Sub

    <Fact>
    Public Sub AboutOpensTheAboutWindowAgainAfterItIsClosed()
        ' My.Application.Info describes the program that runs: here, the test runner.
        Dim info As New ApplicationServices.AssemblyInfo(Assembly.GetEntryAssembly())
        Using form = ShownForm1()
            ' Opening the window a second time after closing it checks that a closed About window
            ' does not stop About from opening again.
            For Each time In {1, 2}
                form.AboutToolStripMenuItem.PerformClick()
                Application.DoEvents()
                Dim about = Application.OpenForms.OfType(Of MiviRel.About)().Single()
                Assert.Equal("About " & info.Title, about.Text)
                Assert.Equal(info.Title, about.lblname.Text)
                Assert.Equal("Version " & info.Version.ToString, about.lblversion.Text)
                about.Close()
            Next
        End Using
    End Sub

    <Fact>
    Public Sub TheIconsOpenTheContextMenu()
        Using form = ShownForm1()
            Assert.Same(form.conicon, form.piciconback2.ContextMenuStrip)
            Raise(form.piciconback1, "OnClick")
            Assert.True(form.conicon.Visible)
            ' The empty text is the separator between Minimize and About.
            Assert.Equal({"Minimize", "", "About", "Close"}, form.conicon.Items.Cast(Of ToolStripItem)().Select(Function(item) item.Text))
            form.conicon.Close()
        End Using
    End Sub

    <Fact>
    Public Sub TheCloseButtonShowsItsHoverPressedAndNormalImages()
        Using form = ShownForm1()
            Raise(form.picclose, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, 5, 5, 0))
            ' Only the top-left pixel is compared: hovering shows close_2, pressing shows close_3,
            ' and leaving restores close.
            Assert.Equal(MiviRel.My.Resources.close_2.GetPixel(0, 0), CType(form.picclose.Image, Bitmap).GetPixel(0, 0))
            Raise(form.picclose, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
            Assert.Equal(MiviRel.My.Resources.close_3.GetPixel(0, 0), CType(form.picclose.Image, Bitmap).GetPixel(0, 0))
            Raise(form.picclose, "OnMouseLeave")
            Assert.Equal(MiviRel.My.Resources.close.GetPixel(0, 0), CType(form.picclose.Image, Bitmap).GetPixel(0, 0))

            form.Opacity = 0.5
            Raise(form.lblappname, "OnMouseLeave")
            ' Leaving the app name sets the opacity to 0.9, whatever its value was.
            Assert.Equal(0.9, form.Opacity)
        End Using
    End Sub

    Private Shared Function ShownForm1() As MiviRel.Form1
        Dim form As New MiviRel.Form1
        ' Showing the form and pumping once lets Load run and create the controls before the tests
        ' raise events on them.
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>Raises an event the way the control itself does, through its protected On... method.</summary>
    Private Shared Sub Raise(ByVal target As Object, ByVal method As String, Optional ByVal e As EventArgs = Nothing)
        ' The protected On... method is looked up on the control's runtime type; a missing name
        ' gives Nothing and then a NullReferenceException, and no arguments means EventArgs.Empty.
        target.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {If(e, EventArgs.Empty)})
    End Sub
End Class
