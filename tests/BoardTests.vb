''' <summary>
''' The departure board's jobs, each from data written to the test's data folder. The wall clock
''' drives the board, so timetable entries are made from the current time.
''' </summary>
Public Class BoardTests

    ''' <summary>
    ''' The timetable holds one entry five minutes gone and three ahead at 10, 20 and 30 minutes.
    ''' The gone entry must be skipped, so times(1) fills the main row and times(2) and times(3)
    ''' fill the two rows below it.
    ''' </summary>
    <Fact>
    Public Sub ShowsTheFirstLaterTimetableEntryWithItsStopsAndTheTwoServicesAfterIt()
        Ui.Run(Sub()
                   Dim times = WriteTimetable((-5, "Lilydale", "stoppingallstations", 0), (10, "GlenWaverley", "limitedexpress", 0),
                                              (20, "Belgrave", "stoppingallstations", 1), (30, "UpperFerntreeGully", "limitedexpress", 0))
                   Dim board = ShowBoard()
                   ' Entries made from the current time are not expected on the board late in the
                   ' evening. In that case the test only waits for the no-trains icon, passing 80
                   ' to WaitFor instead of its default.
                   If LateEvening() Then
                       Assert.True(WaitFor(Function() board.picIconNoTrains.Visible, 80))
                       Return
                   End If

                   ' For the same kind of entry, the main row must read one less than MinutesTo
                   ' gives, while the two lower rows must match MinutesTo exactly. For example, if
                   ' MinutesTo(times(1)) is 10, the main row must show "9".
                   Assert.True(WaitFor(Function() board.lblDepartingTime.Text = CStr(MinutesTo(times(1)) - 1) AndAlso
                                           board.lblNextDepartingTime.Text = CStr(MinutesTo(times(2))) AndAlso
                                           board.lblNextDepartingTime2.Text = CStr(MinutesTo(times(3)))))
                   ' Destination keys are written without spaces ("GlenWaverley") and shown with
                   ' them ("Glen Waverley").
                   Assert.Equal("Glen Waverley", board.lblDestination.Text)
                   Assert.Equal(times(1), board.lblScheduled.Text)
                   Assert.Equal("Limited Express", board.lblServiceType.Text)
                   ' Stop label N takes the Nth child of servicelist.xml under destination, then
                   ' pattern. Labels 1 and 27 are the two ends of the row for this destination.
                   Assert.Equal(Read("servicelist.xml", "/servicelist/GlenWaverley/limitedexpress/*[1]"), board.lblPtn1.Text)
                   Assert.Equal(Read("servicelist.xml", "/servicelist/GlenWaverley/limitedexpress/*[27]"), board.lblPtn27.Text)
                   Assert.Equal({times(2), "Belgrave", "All Except East Richmond"}, {board.lblNextScheduled.Text, board.lblNextDest.Text, board.lblNextServiceType.Text})
                   Assert.Equal({times(3), "Upper Ferntree Gully", "Limited Express"}, {board.lblNextScheduled2.Text, board.lblNextDest2.Text, board.lblNextServiceType2.Text})
                   ' Both lower rows are visible here because two later entries exist; the
                   ' gone-entries test covers the case where none exist.
                   Assert.True(board.lblNextDest.Visible AndAlso board.lblNextDest2.Visible)
               End Sub)
    End Sub

    ''' <summary>
    ''' There are 150 gone entries, one a minute back to two and a half hours, followed by a single
    ''' entry 10 minutes ahead. The board must reach Belgrave within a wait of 5, so gone entries
    ''' cannot be passed over one refresh at a time.
    ''' </summary>
    <Fact>
    Public Sub GoneEntriesAreAllSkippedInOneRefreshTheLastEntryHasBlankRowsAfterItAndPastItTheBoardIsEmpty()
        Ui.Run(Sub()
                   If LateEvening() Then Return
                   ' Reversing 1..150 before negating gives -150 up to -1, so the written
                   ' timetable stays in time order, oldest first.
                   Dim gone = Enumerable.Range(1, 150).Reverse().Select(Function(minutes) (-minutes, "Lilydale", "stoppingallstations", 0)).ToArray()
                   WriteTimetable(gone.Concat({(10, "Belgrave", "stoppingallstations", 0)}).ToArray())
                   Dim board = ShowBoard()

                   Assert.True(WaitFor(Function() board.lblDestination.Text = "Belgrave", 5))
                   ' Belgrave is the last entry, so both rows after it hold empty text and their
                   ' minute labels are hidden rather than showing a stale value.
                   Assert.Equal({"", "", "", ""}, {board.lblNextDest.Text, board.lblNextScheduled.Text, board.lblNextDest2.Text, board.lblNextScheduled2.Text})
                   Assert.False(board.lblNextDepartingTime.Visible OrElse board.lblNextDepartingTime2.Visible)

                   ' This rewrites the file with only gone entries and no later departure. The
                   ' board must switch to the no-trains icon on a later refresh and hide the main
                   ' destination.
                   WriteTimetable(gone)
                   Assert.True(WaitFor(Function() board.picIconNoTrains.Visible, 5))
                   Assert.False(board.lblDestination.Visible)
               End Sub)
    End Sub

    ''' <summary>
    ''' "empty" is the destination key for no departure. Although real entries follow it at 20 and
    ''' 30 minutes, the board shows the no-trains state, so the first later entry alone decides the
    ''' board.
    ''' </summary>
    <Fact>
    Public Sub AnEmptyDestinationShowsNoDepartures()
        Ui.Run(Sub()
                   WriteTimetable((10, "empty", "stoppingallstations", 0), (20, "Belgrave", "stoppingallstations", 0), (30, "Lilydale", "stoppingallstations", 0))
                   Dim board = ShowBoard()
                   Assert.True(WaitFor(Function() board.picIconNoTrains.Visible))
                   Assert.True(board.lblNoTrains.Visible)
                   Assert.False(board.lblDestination.Visible OrElse board.lblScheduled.Visible OrElse board.lblServiceType.Visible OrElse board.lblDepartingTime.Visible)
               End Sub)
    End Sub

    ''' <summary>
    ''' Override replaces the main row with the operator's fields from customdest.xml. Turning it
    ''' off must bring back the timetable's first later entry.
    ''' </summary>
    <Fact>
    Public Sub OverrideShowsTheOperatorsDepartureAndTurningItOffBringsBackTheTimetable()
        Ui.Run(Sub()
                   Dim times = WriteTimetable((10, "Belgrave", "stoppingallstations", 0), (20, "Lilydale", "stoppingallstations", 0), (30, "Alamein", "stoppingallstations", 0))
                   ' Write takes the file name, then pairs of XPath and value. "FlindersSt" is a
                   ' key and must be shown as "Flinders St". The minutes are given directly ("7")
                   ' instead of coming from the clock.
                   Write("customdest.xml", "//override", "True", "/nextdest/dest/destination/@to", "FlindersSt", "//dest/destination/pattern", "stoppingallstations",
                         "//dest/destination/scheduled", "10:15", "//dest/destination/departing", "7", "//dest/destination/status", "Platform altered")
                   Dim board = ShowBoard()

                   Assert.True(WaitFor(Function() board.lblDestination.Text = "Flinders St"))
                   Assert.Equal({"10:15", "7", "Stops All Stations", "Platform altered"}, {board.lblScheduled.Text, board.lblDepartingTime.Text, board.lblServiceType.Text, board.lblStatus.Text})
                   Assert.Equal(Read("servicelist.xml", "/servicelist/FlindersSt/stoppingallstations/*[1]"), board.lblPtn1.Text)
                   Assert.True(board.lblStatus.Visible)
                   ' While override is on, the next-services rows and their title are hidden, and
                   ' the status label takes their place.
                   Assert.False(board.lblNextDest.Visible OrElse board.lblNextTitle.Visible)

                   ' Only the flag changes; the override's other fields stay in the file but no
                   ' longer reach the board.
                   Write("customdest.xml", "//override", "False")
                   If LateEvening() Then
                       Assert.True(WaitFor(Function() board.picIconNoTrains.Visible, 80))
                       Return
                   End If
                   Assert.True(WaitFor(Function() board.lblDestination.Text = "Belgrave"))
                   ' Belgrave at 10 minutes is the first later entry, so its scheduled text is
                   ' times(0).
                   Assert.Equal(times(0), board.lblScheduled.Text)
                   Assert.True(board.lblNextDest.Visible)
                   Assert.False(board.lblStatus.Visible)
               End Sub)
    End Sub

    ''' <summary>
    ''' Child 28 of the custom pattern's destination is the service type and children 1 to 27 are
    ''' the stops. The Belgrave timetable entry is replaced entirely even though its flag is set.
    ''' </summary>
    <Fact>
    Public Sub TheCustomStoppingPatternReplacesTheDestinationStopsAndServiceType()
        Ui.Run(Sub()
                   WriteTimetable((10, "Belgrave", "stoppingallstations", 1), (20, "Lilydale", "stoppingallstations", 0), (30, "Alamein", "stoppingallstations", 0))
                   Write("customdest.xml", "//overridestatus/customstoppingpattern", "True", "/nextdest/customstoppingpattern/destination/@to", "Showgrounds",
                         "//customstoppingpattern/destination/*[1]", "Jolimont", "//customstoppingpattern/destination/*[27]", "Showgrounds",
                         "//customstoppingpattern/destination/*[28]", "Special Express")
                   Dim board = ShowBoard()

                   Assert.True(WaitFor(Function() board.lblDestination.Text = "Showgrounds"))
                   Assert.Equal({"Jolimont", "Showgrounds", "Special Express"}, {board.lblPtn1.Text, board.lblPtn27.Text, board.lblServiceType.Text})
                   ' Children not written by this test keep whatever the file already holds, and
                   ' the board shows them too, as child 2 does here.
                   Assert.Equal(Read("customdest.xml", "//customstoppingpattern/destination/*[2]"), board.lblPtn2.Text)
               End Sub)
    End Sub

    ''' <summary>
    ''' No timetable is written. With override and the services-bar flag both on, the two bottom
    ''' rows come from customsb/next and customsb/following exactly as written, including their
    ''' minutes.
    ''' </summary>
    <Fact>
    Public Sub UnderOverrideTheCustomServicesBarFillsTheTwoBottomRowsAsWritten()
        Ui.Run(Sub()
                   Write("customdest.xml", "//override", "True", "//overridestatus/customservicesbar", "True",
                         "//customsb/next/scheduled", "09:41", "//customsb/next/destination", "Ringwood", "//customsb/next/servicetype", "Shuttle", "//customsb/next/departing", "4",
                         "//customsb/following/scheduled", "09:58", "//customsb/following/destination", "Box Hill", "//customsb/following/servicetype", "Express", "//customsb/following/departing", "21")
                   Dim board = ShowBoard()

                   Assert.True(WaitFor(Function() board.lblNextDest.Text = "Ringwood"))
                   Assert.Equal({"09:41", "Shuttle", "4"}, {board.lblNextScheduled.Text, board.lblNextServiceType.Text, board.lblNextDepartingTime.Text})
                   Assert.Equal({"09:58", "Box Hill", "Express", "21"}, {board.lblNextScheduled2.Text, board.lblNextDest2.Text, board.lblNextServiceType2.Text, board.lblNextDepartingTime2.Text})
                   ' Visibility is awaited separately because the texts can be filled before the
                   ' rows are shown.
                   Assert.True(WaitFor(Function() board.lblNextDest.Visible AndAlso board.lblNextDest2.Visible))
                   ' With the bar on, the status label stays hidden even under override, unlike in
                   ' the plain override test.
                   Assert.False(board.lblStatus.Visible)
               End Sub)
    End Sub

    ''' <summary>
    ''' Status messages take turns with the next-services row. Lilydale shows first, then message 1,
    ''' then message 2, then the row returns. A wait of 15 is passed for each step.
    ''' </summary>
    <Fact>
    Public Sub CustomStatusMessagesTakeTurnsWithTheNextServices()
        Ui.Run(Sub()
                   WriteTimetable((10, "Belgrave", "stoppingallstations", 0), (20, "Lilydale", "stoppingallstations", 0), (30, "Alamein", "stoppingallstations", 0))
                   Write("customstatusmessage.xml", "//enabled1", "True", "//enabled2", "True", "//message1/text", "Mind the gap", "//message2/text", "Trains run late")
                   Dim board = ShowBoard()
                   If LateEvening() Then Return

                   ' A message counts as showing only when the next-destination row is hidden,
                   ' because the message uses the space of that row.
                   Dim showing = Function(message As String) board.lblStatus.Visible AndAlso board.lblStatus.Text = message AndAlso Not board.lblNextDest.Visible
                   ' Lilydale is the second later entry, so it is the next-services row while
                   ' Belgrave takes the main row.
                   Assert.True(WaitFor(Function() board.lblNextDest.Visible AndAlso board.lblNextDest.Text = "Lilydale"))
                   Assert.True(WaitFor(Function() showing("Mind the gap"), 15))
                   Assert.True(WaitFor(Function() showing("Trains run late"), 15))
                   Assert.True(WaitFor(Function() board.lblNextDest.Visible AndAlso Not board.lblStatus.Visible, 15))
               End Sub)
    End Sub

    ''' <summary>
    ''' Only message 2 is enabled, and it must still come up in its turn. A disabled message 1
    ''' therefore does not stop the rotation.
    ''' </summary>
    <Fact>
    Public Sub MessageTwoAloneIsShownInItsTurn()
        Ui.Run(Sub()
                   WriteTimetable((10, "Belgrave", "stoppingallstations", 0), (20, "Lilydale", "stoppingallstations", 0), (30, "Alamein", "stoppingallstations", 0))
                   Write("customstatusmessage.xml", "//enabled2", "True", "//message2/text", "Trains run late")
                   Dim board = ShowBoard()
                   If LateEvening() Then Return

                   Assert.True(WaitFor(Function() board.lblStatus.Visible AndAlso board.lblStatus.Text = "Trains run late" AndAlso Not board.lblNextDest.Visible, 15))
               End Sub)
    End Sub

    ''' <summary>
    ''' Minutes formatting: 0 reads "Now" with an empty number, 1 reads "min", 2 to 59 read "mins",
    ''' and 60 or more hide both labels.
    ''' </summary>
    <Fact>
    Public Sub MinutesReadNowMinMinsAndAreHiddenFromSixty()
        Ui.Run(Sub()
                   Write("customdest.xml", "//override", "True", "//dest/destination/departing", "0")
                   Dim board = ShowBoard()
                   Assert.True(WaitFor(Function() board.lblDeparting.Text = "Now"))
                   Assert.Equal("", board.lblDepartingTime.Text)

                   Write("customdest.xml", "//dest/destination/departing", "1")
                   Assert.True(WaitFor(Function() board.lblDeparting.Text = "min" AndAlso board.lblDepartingTime.Text = "1"))

                   Write("customdest.xml", "//dest/destination/departing", "59")
                   Assert.True(WaitFor(Function() board.lblDeparting.Text = "mins" AndAlso board.lblDepartingTime.Text = "59"))
                   Assert.True(board.lblDepartingTime.Visible AndAlso board.lblDeparting.Visible)
                   ' The board writes the minutes it shows into controlpanelinfo.xml, which is
                   ' where the control panel reads them.
                   Assert.Equal("59", Read("controlpanelinfo.xml", "//departing"))

                   Write("customdest.xml", "//dest/destination/departing", "60")
                   Assert.True(WaitFor(Function() Not board.lblDepartingTime.Visible AndAlso Not board.lblDeparting.Visible))
               End Sub)
    End Sub

    ''' <summary>
    ''' The flag affects stopping-all-stations only: with limitedexpress3 the same flag still shows
    ''' East Richmond as stop 1. Mernda has a 28th stop, which shifts the stop labels left.
    ''' </summary>
    <Fact>
    Public Sub EastRichmondIsSkippedOnlyOnStopsAllStationsAndMerndaUsesTwentyEightStops()
        Ui.Run(Sub()
                   WriteTimetable((10, "Belgrave", "stoppingallstations", 1), (20, "Lilydale", "stoppingallstations", 0), (30, "Alamein", "stoppingallstations", 0))
                   Dim board = ShowBoard()
                   If LateEvening() Then Return
                   Assert.True(WaitFor(Function() board.lblDestination.Text = "Belgrave"))
                   Assert.Equal({"---", "Stops All Stations Except East Richmond"}, {board.lblPtn1.Text, board.lblServiceType.Text})

                   WriteTimetable((10, "Belgrave", "limitedexpress3", 1), (20, "Lilydale", "stoppingallstations", 0), (30, "Alamein", "stoppingallstations", 0))
                   Assert.True(WaitFor(Function() board.lblServiceType.Text = "Limited Express"))
                   Assert.Equal("East Richmond", board.lblPtn1.Text)

                   WriteTimetable((10, "Mernda", "stoppingallstations", 0), (20, "Lilydale", "stoppingallstations", 0), (30, "Alamein", "stoppingallstations", 0))
                   Assert.True(WaitFor(Function() board.lblDestination.Text = "Mernda"))
                   Assert.Equal({"Mernda", "Stops All Stations via City Loop"}, {board.lblPtn28.Text, board.lblServiceType.Text})
                   Assert.True(board.lblPtn28.Visible)
                   ' Expected positions with Mernda's 28 labels are 480 for label 10 and 960 for
                   ' label 19. City Loop, without label 28, expects 638 and 1264.
                   Assert.Equal({480, 960}, {board.lblPtn10.Left, board.lblPtn19.Left})

                   WriteTimetable((10, "CityLoop", "stoppingallstations", 0), (20, "Lilydale", "stoppingallstations", 0), (30, "Alamein", "stoppingallstations", 0))
                   Assert.True(WaitFor(Function() board.lblDestination.Text = "City Loop"))
                   Assert.False(board.lblPtn28.Visible)
                   Assert.Equal({638, 1264}, {board.lblPtn10.Left, board.lblPtn19.Left})
               End Sub)
    End Sub

    ''' <summary>
    ''' Showing the board must first set //updated to "False", checked straight after Show, and
    ''' later set it to "True" once the departure is written.
    ''' </summary>
    <Fact>
    Public Sub ReportsTheShownDepartureToTheControlPanel()
        Ui.Run(Sub()
                   Write("controlpanelinfo.xml", "//updated", "True")
                   Write("customdest.xml", "//override", "True", "/nextdest/dest/destination/@to", "Belgrave", "//dest/destination/pattern", "limitedexpress2",
                         "//dest/destination/scheduled", "10:15", "//dest/destination/departing", "75")
                   ' This uses Forms.frmBoard instead of ShowBoard so the flag can be read between
                   ' Show and the first refresh.
                   Dim board = Forms.frmBoard
                   board.Show()
                   Assert.Equal("False", Read("controlpanelinfo.xml", "//updated"))

                   Assert.True(WaitFor(Function() Read("controlpanelinfo.xml", "//updated") = "True"))
                   Dim info As New XmlDocument()
                   info.Load(DataFile("controlpanelinfo.xml"))
                   ' The nine children of /info/nextservice are compared in file order. The
                   ' pattern key "limitedexpress2" appears both raw and as the shown "Limited
                   ' Express". For the 75 minutes written to the override, "..." is expected.
                   Assert.Equal({"Belgrave", "10:15", "Limited Express", "...", "limitedexpress2", "0", "True", "Belgrave", "9"},
                                info.SelectNodes("/info/nextservice/*").Cast(Of XmlNode)().Select(Function(node) node.InnerText))
               End Sub)
    End Sub

End Class
