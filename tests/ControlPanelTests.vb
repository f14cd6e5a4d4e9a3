''' <summary>
''' The control panel's and the stopping pattern view's jobs, from the control panel as the title
''' screen opens it (its Load opens the board and the custom service form).
''' </summary>
Public Class ControlPanelTests

    ''' <summary>
    ''' Returns the default instance, which the board, the stopping pattern view and the custom
    ''' service form also reach through Forms, so the tests read the same panel those forms update.
    ''' </summary>
    Private Shared Function ShowControlPanel() As frmControlPanel
        Dim panel = Forms.frmControlPanel
        panel.Show()
        Return panel
    End Function

    ''' <summary>
    ''' The panel copies the departure the board shows. Once the board shows no trains, all four
    ''' fields read "...".
    ''' </summary>
    <Fact>
    Public Sub ShowsTheDepartureTheBoardReportsAndDotsWhenThereIsNone()
        Ui.Run(Sub()
                   Write("customdest.xml", "//override", "True", "/nextdest/dest/destination/@to", "Alamein", "//dest/destination/pattern", "limitedexpress",
                         "//dest/destination/scheduled", "08:05", "//dest/destination/departing", "12")
                   ' The override is written before the panel opens, so the board the panel's Load
                   ' opens starts from it.
                   Dim panel = ShowControlPanel()

                   Assert.True(WaitFor(Function() panel.lblNextDest.Text = "Alamein"))
                   Assert.Equal({"08:05", "Limited Express", "12"}, {panel.lblNextSch.Text, panel.lblNextStype.Text, panel.lblNextDeparting.Text})
                   Assert.True(panel.btnViewStoppingPtn.Enabled)
                   Assert.Equal("View Stopping Pattern", panel.btnViewStoppingPtn.Text)

                   Write("customdest.xml", "/nextdest/dest/destination/@to", "empty")
                   ' The test waits for the board first because the panel follows what the board
                   ' reports, not customdest.xml directly.
                   Assert.True(WaitFor(Function() Forms.frmBoard.picIconNoTrains.Visible))
                   Assert.True(WaitFor(Function() {panel.lblNextDest.Text, panel.lblNextSch.Text, panel.lblNextStype.Text, panel.lblNextDeparting.Text}.All(Function(text) text = "...")))
               End Sub)
    End Sub

    ''' <summary>
    ''' Each checkbox writes its enabled flag at once, and a second click writes "False" back.
    ''' Editing a message marks it "Not Updated" until Submit writes it. Clear empties both the box
    ''' and the file.
    ''' </summary>
    <Fact>
    Public Sub StatusMessagesAreSwitchedEditedSubmittedAndCleared()
        Ui.Run(Sub()
                   Dim panel = ShowControlPanel()
                   ClickCheckBox(panel.chkStatus1)
                   Assert.Equal("True", Read("customstatusmessage.xml", "//enabled1"))
                   ' Color.FromArgb(0, 255, 0) is a pure green built from components. Color
                   ' equality also compares the known-colour name, so the panel must build the
                   ' colour the same way.
                   Assert.Equal(Color.FromArgb(0, 255, 0), panel.chkStatus1.ForeColor)
                   ClickCheckBox(panel.chkStatus2)
                   ClickCheckBox(panel.chkStatus2)
                   Assert.Equal("False", Read("customstatusmessage.xml", "//enabled2"))

                   panel.txtStatus1.Text = "Lifts out of order"
                   Assert.True(WaitFor(Function() panel.lblTxtUpdate1.Text = "Not Updated" AndAlso panel.btnSubmit1.Enabled))
                   panel.btnSubmit1.PerformClick()
                   Assert.Equal("Lifts out of order", Read("customstatusmessage.xml", "//message1/text"))
                   Assert.True(WaitFor(Function() panel.lblTxtUpdate1.Text = "Updated" AndAlso Not panel.btnSubmit1.Enabled))

                   panel.btnClear2.PerformClick()
                   Assert.Equal("", panel.txtStatus2.Text)
                   Assert.Equal("", Read("customstatusmessage.xml", "//message2/text"))
                   Assert.True(WaitFor(Function() panel.lblTxtUpdate2.Text = "Updated"))
               End Sub)
    End Sub

    <Fact>
    Public Sub TheAnnouncementPlaysTheChosenPlatformsSound()
        Ui.Run(Sub()
                   Dim played = Path.GetTempFileName()
                   IO.File.Delete(played)
                   Environment.SetEnvironmentVariable("ALSA_CONFIG_PATH", "/usr/share/alsa/alsa.conf:" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "asound.conf"))
                   Environment.SetEnvironmentVariable("DEPARTURE_BOARD_SOUND_FILE", played)
                   ' Each tone gives 16000 bytes, two seconds at 8000 bytes a second. Byte i is (i
                   ' × tone) mod 256; for example, tone 7 at i = 37 gives 259 mod 256 = 3.
                   ' Platforms 7 and 9 already differ at i = 1 (7 against 9).
                   Dim samples = Function(tone As Integer) Enumerable.Range(0, 16000).Select(Function(i) CByte((i * tone) Mod 256)).ToArray()
                   For Each platform In {7, 9}
                       Dim data = samples(platform)
                       ' The file name carries the platform number, so choosing a platform selects
                       ' which file the announcement plays.
                       Using wav As New BinaryWriter(IO.File.Create(DataFile($"Train Departing {platform}.wav")))
                           ' RIFF's size field counts the bytes after it: "WAVE" (4), the fmt
                           ' chunk header and body (8 + 16) and the data chunk header (8), which
                           ' makes 36 plus the samples. BinaryWriter writes Integer as 4
                           ' little-endian bytes and Short (S) as 2.
                           wav.Write(Text.Encoding.ASCII.GetBytes("RIFF")) : wav.Write(36 + data.Length) : wav.Write(Text.Encoding.ASCII.GetBytes("WAVEfmt "))
                           ' The fmt body is 16 bytes: PCM format 1, one channel, 8000 Hz, a byte
                           ' rate of 8000 (8000 × 1 channel × 1 byte), block align 1 and 8 bits
                           ' per sample.
                           wav.Write(16) : wav.Write(1S) : wav.Write(1S) : wav.Write(8000) : wav.Write(8000) : wav.Write(1S) : wav.Write(8S)
                           wav.Write(Text.Encoding.ASCII.GetBytes("data")) : wav.Write(data.Length) : wav.Write(data)
                       End Using
                   Next

                   Dim panel = ShowControlPanel()
                   ' The test waits until the board has reported once, so //dest is filled.
                   ' Choosing a platform must then rewrite //platform and leave //dest as it was.
                   Assert.True(WaitFor(Function() Read("controlpanelinfo.xml", "//updated") = "True"))
                   Dim dest = Read("controlpanelinfo.xml", "//dest")
                   panel.cmbPlatform.SelectedIndex = panel.cmbPlatform.Items.IndexOf("Platform 7")
                   Assert.Equal({"7", dest}, {Read("controlpanelinfo.xml", "//platform"), Read("controlpanelinfo.xml", "//dest")})
                   panel.btnPlatformWA.PerformClick()

                   ' The stand-in writes what it is sent in blocks, so two seconds of sound are played and one checked.
                   Assert.True(WaitFor(Function() IO.File.Exists(played) AndAlso New FileInfo(played).Length >= 8000))
                   Dim sound = IO.File.ReadAllBytes(played)
                   ' Only the first 8000 bytes, one second, are compared. Playing platform 9's
                   ' file instead would fail at the second byte.
                   Assert.Equal(samples(7).Take(8000), sound.Take(8000))
                   IO.File.Delete(played)
               End Sub)
    End Sub

    <Fact>
    Public Sub EachTickCopiesTheDataFolderToResourcesSecondary()
        Ui.Run(Sub()
                   ' The backup folder is the data path with its trailing backslash removed and
                   ' "-Secondary\" appended; for example "C:\App\Resources\" becomes
                   ' "C:\App\Resources-Secondary\".
                   Dim backup = frmBoard.ApplicationPath.TrimEnd("\"c) & "-Secondary\"
                   Dim panel = ShowControlPanel()
                   Assert.True(WaitFor(Function() IO.File.Exists(backup & "servicelist.xml")))
                   ' A change written after the first copy must also reach the backup, so the copy
                   ' repeats rather than running once at Load.
                   Write("customstatusmessage.xml", "//message1/text", "Copied")
                   Assert.True(WaitFor(Function() IO.File.ReadAllText(backup & "customstatusmessage.xml").Contains("Copied")))
               End Sub)
    End Sub

    ''' <summary>
    ''' The view shows the departure the board reports, in blank white labels when there is none.
    ''' Checking the custom service replaces it with a notice and makes the panel's button
    ''' unavailable.
    ''' </summary>
    <Fact>
    Public Sub TheStoppingPatternViewShowsTheBoardsDepartureOrTheCustomServiceNotice()
        Ui.Run(Sub()
                   ' No destination reported yet: the service list's empty entry.
                   Write("controlpanelinfo.xml", "//dest", "")
                   ' The view is shown before the panel exists, so it reads the blank //dest
                   ' written just above.
                   Forms.frmStoppingPattern.Show()
                   Assert.True(WaitFor(Function() Forms.frmStoppingPattern.lblPtn2.BackColor.ToArgb() = Color.White.ToArgb() AndAlso Forms.frmStoppingPattern.lblPtn2.Text = ""))

                   WriteTimetable((10, "Lilydale", "stoppingallstations", 1), (20, "Belgrave", "stoppingallstations", 0), (30, "Alamein", "stoppingallstations", 0))
                   Dim panel = ShowControlPanel()
                   Assert.True(WaitFor(Function() panel.btnViewStoppingPtn.Enabled))
                   panel.btnViewStoppingPtn.PerformClick()
                   Dim view = Forms.frmStoppingPattern
                   Assert.True(view.Visible)
                   If Not LateEvening() Then
                       ' The Lilydale entry has the flag set, so its first stop reads "---".
                       Assert.True(WaitFor(Function() view.lblDestination.Text = "Lilydale" AndAlso view.lblPtn1.Text = "---"))
                       Assert.Equal("Stops All Stations Except East Richmond", view.lblServiceType.Text)
                       Assert.Equal(Read("servicelist.xml", "/servicelist/Lilydale/stoppingallstations/*[21]"), view.lblPtn21.Text)
                   End If

                   Forms.frmCustom.chkCustomService.Checked = True
                   Assert.True(view.lblCustomSP.Visible)
                   ' The view's notice appears at once, but the panel's button changes only later,
                   ' so Pump lets queued work run for half a second first.
                   Pump(0.5)
                   Assert.False(panel.btnViewStoppingPtn.Enabled)
                   Assert.Equal("Not available", panel.btnViewStoppingPtn.Text)

                   ' Unchecking restores both the view and the button without any waiting.
                   Forms.frmCustom.chkCustomService.Checked = False
                   Assert.False(view.lblCustomSP.Visible)
                   Assert.True(panel.btnViewStoppingPtn.Enabled)

                   ' No departure: the view shows the service list's empty entry.
                   Write("customdest.xml", "//override", "True", "/nextdest/dest/destination/@to", "empty")
                   Assert.True(WaitFor(Function() Forms.frmBoard.picIconNoTrains.Visible))
                   Assert.True(WaitFor(Function() view.lblPtn2.Text = "" AndAlso view.lblPtn27.Text = "" AndAlso view.lblPtn2.BackColor.ToArgb() = Color.White.ToArgb()))
                   Assert.True(view.Visible)
               End Sub)
    End Sub

End Class
