''' <summary>
''' The custom service form's jobs and those of the two forms it opens, from the control panel as
''' the title screen opens it.
''' </summary>
Public Class CustomServiceTests

    ''' <summary>
    ''' Showing the control panel is what opens the custom service form, so the form is returned
    ''' from Forms without calling Show on it.
    ''' </summary>
    Private Shared Function ShowCustom() As frmCustom
        Forms.frmControlPanel.Show()
        Return Forms.frmCustom
    End Function

    ''' <summary>
    ''' Items are copied to an array so whole lists can be compared in order with Assert.Equal.
    ''' </summary>
    Private Shared Function Items(box As ComboBox) As String()
        Return box.Items.Cast(Of String)().ToArray()
    End Function

    ''' <summary>
    ''' IndexOf gives -1 for an item the list lacks, and SelectedIndex -1 clears the choice.
    ''' </summary>
    Private Shared Sub Choose(box As ComboBox, item As String)
        box.SelectedIndex = box.Items.IndexOf(item)
    End Sub

    ''' <summary>
    ''' Enable writes "True" to //override and allows Submit, and the board swaps its next row for
    ''' the status label. Disable writes "False" to both the override and the custom-pattern flags
    ''' and unchecks the custom service.
    ''' </summary>
    <Fact>
    Public Sub EnableOverrideActivatesSubmitAndDisableClearsTheOverrideAndCustomService()
        Ui.Run(Sub()
                   Dim custom = ShowCustom()
                   Assert.Equal("Inactive", custom.lblOverrideStatus.Text)
                   Assert.False(custom.btnSubmit.Enabled)
                   custom.btnOverrideEnable.PerformClick()
                   Assert.Equal("True", Read("customdest.xml", "//override"))
                   Assert.Equal("Active", custom.lblOverrideStatus.Text)
                   Assert.True(custom.btnSubmit.Enabled)
                   Assert.True(WaitFor(Function() Forms.frmBoard.lblStatus.Visible AndAlso Not Forms.frmBoard.lblNextDest.Visible))

                   custom.chkCustomService.Checked = True
                   custom.btnOverrideDisable.PerformClick()
                   Assert.Equal({"False", "False"}, {Read("customdest.xml", "//override"), Read("customdest.xml", "//overridestatus/customstoppingpattern")})
                   Assert.Equal("Inactive", custom.lblOverrideStatus.Text)
                   Assert.False(custom.btnSubmit.Enabled)
                   Assert.False(custom.chkCustomService.Checked)
                   Assert.True(Forms.frmBoard.lblDestination.Visible)
                   ' While override is inactive, choosing a destination must not enable Submit.
                   Choose(custom.cmbDestination, "Lilydale")
                   Assert.False(custom.btnSubmit.Enabled)
               End Sub)
    End Sub

    ''' <summary>
    ''' Destinations are the service list's keys in file order, with "No Trains Departing" always
    ''' last. Choosing a service type narrows the destinations, and choosing a destination narrows
    ''' the types.
    ''' </summary>
    <Fact>
    Public Sub DestinationsComeFromTheServiceListAndEachChoiceLimitsTheOther()
        Ui.Run(Sub()
                   Dim custom = ShowCustom()
                   Assert.Equal({"CityLoop", "FlindersSt", "Belgrave", "Lilydale", "Blackburn", "Alamein", "GlenWaverley", "UpperFerntreeGully", "Mernda", "No Trains Departing"},
                                Items(custom.cmbDestination))

                   Choose(custom.cmbServiceType, "Limited Express 4")
                   ' "Limited Express 4" exists only for Belgrave, Lilydale and Mernda. Choosing
                   ' "Stops All Stations" brings all ten destinations back.
                   Assert.Equal({"Belgrave", "Lilydale", "Mernda", "No Trains Departing"}, Items(custom.cmbDestination))
                   Choose(custom.cmbServiceType, "Stops All Stations")
                   Assert.Equal(10, custom.cmbDestination.Items.Count)
                   Assert.Contains("UpperFerntreeGully", Items(custom.cmbDestination))

                   ' Blackburn offers two types, Belgrave nine, Upper Ferntree Gully only Limited
                   ' Express and City Loop only Stops All Stations.
                   Choose(custom.cmbDestination, "Blackburn")
                   Assert.Equal({"Stops All Stations", "Limited Express"}, Items(custom.cmbServiceType))
                   Choose(custom.cmbDestination, "Belgrave")
                   Assert.Equal(9, custom.cmbServiceType.Items.Count)
                   Choose(custom.cmbDestination, "UpperFerntreeGully")
                   Assert.Equal({"Limited Express"}, Items(custom.cmbServiceType))
                   Choose(custom.cmbDestination, "CityLoop")
                   Assert.Equal({"Stops All Stations"}, Items(custom.cmbServiceType))
               End Sub)
    End Sub

    <Fact>
    Public Sub SubmitWritesAHeldDepartureThatTheBoardShows()
        Ui.Run(Sub()
                   Dim custom = ShowCustom()
                   custom.btnOverrideEnable.PerformClick()
                   ' The pattern first: Mono's ComboBox reports the wrong text when items before the
                   ' chosen one are removed, as choosing this pattern does to the destinations.
                   Choose(custom.cmbServiceType, "Limited Express 3")
                   Choose(custom.cmbDestination, "Lilydale")
                   ' Today plus 14 hours and 5 minutes must be written as "14:05".
                   custom.dtpScheduledTime.Value = Date.Today.AddHours(14).AddMinutes(5)
                   custom.numDepartingTime.Value = 8
                   custom.txtStatus.Text = "Express to Ringwood"
                   custom.btnSubmit.PerformClick()

                   Assert.Equal({"Lilydale", "limitedexpress3", "14:05", "8", "Express to Ringwood"},
                                {Read("customdest.xml", "//dest/destination/@to"), Read("customdest.xml", "//dest/destination/pattern"), Read("customdest.xml", "//dest/destination/scheduled"),
                                 Read("customdest.xml", "//dest/destination/departing"), Read("customdest.xml", "//dest/destination/status")})
                   Dim board = Forms.frmBoard
                   Assert.True(WaitFor(Function() board.lblDestination.Text = "Lilydale" AndAlso board.lblScheduled.Text = "14:05"))
                   Assert.Equal({"8", "Limited Express", "Express to Ringwood"}, {board.lblDepartingTime.Text, board.lblServiceType.Text, board.lblStatus.Text})
               End Sub)
    End Sub

    ''' <summary>
    ''' The service list has no Limited Express for Mernda, so Submit must leave the file unchanged
    ''' and become disabled. "No Trains Departing" is written as the key "empty".
    ''' </summary>
    <Fact>
    Public Sub APairTheServiceListLacksIsNotWrittenAndNoTrainsDepartingEmptiesTheBoard()
        Ui.Run(Sub()
                   Dim custom = ShowCustom()
                   custom.btnOverrideEnable.PerformClick()
                   Dim before = IO.File.ReadAllText(DataFile("customdest.xml"))
                   Choose(custom.cmbServiceType, "Limited Express")
                   Choose(custom.cmbDestination, "Mernda")
                   custom.btnSubmit.PerformClick()
                   Assert.Equal(before, IO.File.ReadAllText(DataFile("customdest.xml")))
                   Assert.False(custom.btnSubmit.Enabled)

                   Choose(custom.cmbDestination, "No Trains Departing")
                   Assert.True(custom.btnSubmit.Enabled)
                   custom.btnSubmit.PerformClick()
                   Assert.Equal("empty", Read("customdest.xml", "//dest/destination/@to"))
                   Assert.True(WaitFor(Function() Forms.frmBoard.picIconNoTrains.Visible))
               End Sub)
    End Sub

    <Fact>
    Public Sub CustomServicePropertiesTakeATypedDestinationAndTellTheOtherForms()
        Ui.Run(Sub()
                   Dim custom = ShowCustom()
                   Forms.frmStoppingPattern.Show()
                   custom.btnOverrideEnable.PerformClick()
                   custom.chkCustomService.Checked = True
                   Assert.False(custom.cmbDestination.Visible)
                   Assert.True(custom.txtCustomDestination.Visible AndAlso custom.btnCustomSPshow.Visible)
                   Assert.Equal(Read("customdest.xml", "//customstoppingpattern/destination/@to"), custom.txtCustomDestination.Text)
                   Assert.Equal("True", Read("customdest.xml", "//overridestatus/customstoppingpattern"))
                   Assert.True(Forms.frmStoppingPattern.lblCustomSP.Visible)
                   ' The panel's button changes as soon as the box is checked, with no wait for a
                   ' refresh.
                   Assert.Equal("Not available", Forms.frmControlPanel.btnViewStoppingPtn.Text)

                   custom.txtCustomDestination.Text = "Showgrounds"
                   custom.numDepartingTime.Value = 3
                   custom.btnSubmit.PerformClick()
                   Assert.Equal({"Showgrounds", "3"}, {Read("customdest.xml", "//customstoppingpattern/destination/@to"), Read("customdest.xml", "//dest/destination/departing")})
                   Assert.True(WaitFor(Function() Forms.frmBoard.lblDestination.Text = "Showgrounds"))

                   custom.btnCustomSPshow.PerformClick()
                   Assert.True(Forms.frmCustomStoppingPtn.Visible)

                   custom.chkCustomService.Checked = False
                   Assert.True(custom.cmbDestination.Visible)
                   Assert.False(custom.txtCustomDestination.Visible)
                   Assert.Equal("False", Read("customdest.xml", "//overridestatus/customstoppingpattern"))
                   Assert.False(Forms.frmStoppingPattern.lblCustomSP.Visible)
               End Sub)
    End Sub

    ''' <summary>
    ''' The services-bar box writes its flag at once and shows the button that opens the bar form;
    ''' unchecking reverses both.
    ''' </summary>
    <Fact>
    Public Sub TheCustomServicesBarBoxWritesItsFlagAndShowsItsSetButton()
        Ui.Run(Sub()
                   Dim custom = ShowCustom()
                   custom.chkCustomSB.Checked = True
                   Assert.Equal("True", Read("customdest.xml", "//overridestatus/customservicesbar"))
                   Assert.True(custom.btnSetCSB.Visible)
                   custom.btnSetCSB.PerformClick()
                   Assert.True(Forms.frmCustomServicesBar.Visible)

                   custom.chkCustomSB.Checked = False
                   Assert.Equal("False", Read("customdest.xml", "//overridestatus/customservicesbar"))
                   Assert.False(custom.btnSetCSB.Visible)
               End Sub)
    End Sub

    ''' <summary>
    ''' The form loads stops 1 to 27 and the service type from the custom pattern. Edited boxes turn
    ''' black and saved ones green. Submit writes the type as child 28, and Clear empties only the
    ''' stop boxes, leaving the file and the type as they were.
    ''' </summary>
    <Fact>
    Public Sub TheCustomStoppingPatternFormLoadsSubmitsAndClears()
        Ui.Run(Sub()
                   Dim form = Forms.frmCustomStoppingPtn
                   form.Show()
                   Assert.Equal({Read("customdest.xml", "//customstoppingpattern/destination/*[1]"), "", "Stops All Stations"}, {form.txtPtn1.Text, form.txtPtn27.Text, form.txtServiceType.Text})

                   form.txtPtn27.Text = "Showgrounds"
                   form.txtServiceType.Text = "Special Express"
                   ' Color equality also compares the known-colour name, so the form must set
                   ' exactly Color.Black and Color.Green.
                   Assert.True(WaitFor(Function() form.txtPtn27.ForeColor = Color.Black AndAlso form.txtPtn1.ForeColor = Color.Green))
                   form.btnSubmitSP.PerformClick()
                   Assert.Equal({"Showgrounds", "Special Express"}, {Read("customdest.xml", "//customstoppingpattern/destination/*[27]"), Read("customdest.xml", "//customstoppingpattern/destination/*[28]")})
                   Assert.True(WaitFor(Function() form.txtPtn27.ForeColor = Color.Green))

                   form.btnClear.PerformClick()
                   Assert.True({form.txtPtn1, form.txtPtn14, form.txtPtn27}.All(Function(box) box.Text = ""))
                   Assert.Equal("Special Express", form.txtServiceType.Text)
                   Assert.Equal("Showgrounds", Read("customdest.xml", "//customstoppingpattern/destination/*[27]"))
               End Sub)
    End Sub

    ''' <summary>
    ''' The bar form previews each row as it is typed, saves row 1 to customsb/next and row 2 to
    ''' customsb/following, and Update All saves both. Its disabled warning follows the services-bar
    ''' flag in the file.
    ''' </summary>
    <Fact>
    Public Sub TheCustomServicesBarFormPreviewsAndSavesEachRow()
        Ui.Run(Sub()
                   Dim form = Forms.frmCustomServicesBar
                   form.Show()
                   Assert.Equal(Read("customdest.xml", "//customsb/next/destination"), form.txtDestination1.Text)
                   Assert.True(WaitFor(Function() form.lblDisabledWT.Visible))

                   form.txtDestination1.Text = "Ringwood"
                   Assert.True(WaitFor(Function() form.lblPreviewDestination1.Text = "Ringwood"))
                   form.btnUpdate1.PerformClick()
                   Assert.Equal("Ringwood", Read("customdest.xml", "//customsb/next/destination"))

                   form.txtDeparting2.Text = "17"
                   form.btnUpdate2.PerformClick()
                   Assert.Equal("17", Read("customdest.xml", "//customsb/following/departing"))

                   form.txtScheduled1.Text = "07:07"
                   form.txtStype2.Text = "Shuttle"
                   form.btnUpdateAll.PerformClick()
                   Assert.Equal({"07:07", "Shuttle"}, {Read("customdest.xml", "//customsb/next/scheduled"), Read("customdest.xml", "//customsb/following/servicetype")})

                   ' The flag is written straight to the file, and the form must notice the change
                   ' without any click.
                   Write("customdest.xml", "//overridestatus/customservicesbar", "True")
                   Assert.True(WaitFor(Function() Not form.lblDisabledWT.Visible))
               End Sub)
    End Sub

End Class
