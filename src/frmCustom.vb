''' <summary>
''' Lets the user build one departure (destination, service type, scheduled time, minutes to
''' departure and a status message) and writes it into customdest.xml in the application path. For a
''' normal service the destination and service pair is first checked against servicelist.xml. The
''' two combo boxes filter each other's items, and the handlers turn the chosen display text into
''' the XML element names kept in the fields. Submit runs ServiceCheck and then SetXML, and whether
''' Submit is enabled follows the override flag that UpdateOverrideStatus reads. A custom-service
''' mode swaps the combos for a free-text destination. All handlers share one XmlDocument and reload
''' the file before each read and save after each write, so edits made in one handler do not carry
''' over to the next unless they were saved.
''' </summary>
Public Class frmCustom
    ''' <summary>
    ''' Element name of the chosen destination under /servicelist, or "empty" when "No Trains
    ''' Departing" is chosen.
    ''' </summary>
    Dim Destination As String
    ''' <summary>
    ''' Lower-case element name of the service, such as "limitedexpress2", which ServiceCheck
    ''' compares with the child names of the destination node.
    ''' </summary>
    Dim ServiceType As String
    Dim ScheduledTime As String
    Dim DepartingTime As Integer
    ''' <summary>
    ''' Assigned only in UpdatePanel.
    ''' </summary>
    Dim StatusMsg As String
    ''' <summary>
    ''' One document reused by every method; each block loads the file it needs first, so the
    ''' content is whatever file was loaded last.
    ''' </summary>
    Private m_xmld As System.Xml.XmlDocument
    Private m_nodelist As System.Xml.XmlNodeList
    Private m_node As System.Xml.XmlNode
    ''' <summary>
    ''' Mirror of the first child of /nextdest/overridestatus, refreshed by UpdateOverrideStatus;
    ''' the combo handlers copy it into btnSubmit.Enabled.
    ''' </summary>
    Dim Override As Boolean
    ''' <summary>
    ''' True while the custom-service box is ticked; decides which branch ServiceCheck and SetXML
    ''' take.
    ''' </summary>
    Dim CustomSP As Boolean
    ''' <summary>
    ''' Set to True by ServiceCheck only when the destination node has a child named after
    ''' ServiceType.
    ''' </summary>
    Dim ServiceCheckSuccess As Boolean

    Private Sub frmCustom_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Access XML File
        m_xmld = New Xml.XmlDocument
        dtpScheduledTime.Format = DateTimePickerFormat.Custom
        ' Each direct child of the servicelist root is one destination, and its element name is
        ' the text shown in the destination combo.
        m_xmld.Load(frmBoard.ApplicationPath & "servicelist.xml")
        m_nodelist = m_xmld.SelectNodes("/servicelist/*")
        'Location and Destination pre-Program
        For Each m_node In m_nodelist
            cmbDestination.Items.Add(m_node.Name)
        Next

        ' The "empty" element is not offered by name; "No Trains Departing" is shown instead, and
        ' the destination handler maps it back to "empty".
        cmbDestination.Items.Remove("empty")
        cmbDestination.Items.Add("No Trains Departing")

        ' All nine service types are listed until a destination is picked and the destination
        ' handler narrows the list.
        cmbServiceType.Items.Add("Stops All Stations")
        cmbServiceType.Items.Add("Limited Express")
        cmbServiceType.Items.Add("Limited Express 2")
        cmbServiceType.Items.Add("Limited Express 3")
        cmbServiceType.Items.Add("Limited Express 4")
        cmbServiceType.Items.Add("Limited Express 5")
        cmbServiceType.Items.Add("Limited Express 6")
        cmbServiceType.Items.Add("Limited Express 7")
        cmbServiceType.Items.Add("Limited Express 8")

        ' Defaults used if Submit is pressed before either combo has raised a change.
        Destination = "Belgrave"
        ServiceType = "stoppingallstations"
        ' Stored as 24-hour text, e.g. 7:05 pm becomes "19:05"; SetXML reads the picker again when
        ' it writes.
        ScheduledTime = dtpScheduledTime.Value.ToString("HH:mm")
        DepartingTime = CInt(numDepartingTime.Value)

        ' Setting False raises CheckedChanged only when the box was ticked, so the combos come
        ' back and the custom-service flag is written as False.
        chkCustomService.Checked = False

        'Disable Overrides
        m_xmld.Load(frmBoard.ApplicationPath & "customdest.xml")
        ' In overridestatus, child 1 is the custom-service flag and child 2 the services-bar flag;
        ' both are reset on load, while child 0, the override flag, is left as stored.
        m_nodelist = m_xmld.SelectNodes("/nextdest/overridestatus")
        For Each m_node In m_nodelist
            m_node.ChildNodes.Item(1).InnerText = CStr(False)
            m_node.ChildNodes.Item(2).InnerText = CStr(False)
        Next
        chkCustomService.Checked = False
        chkCustomSB.Checked = False
        m_xmld.Save(frmBoard.ApplicationPath & "customdest.xml")

        'Set Default Status MSG
        m_xmld.Load(frmBoard.ApplicationPath & "customdest.xml")
        ' Each destination node keeps its status text in child 3; with several nodes the text box
        ' ends up holding the last node's text.
        m_nodelist = m_xmld.SelectNodes("/nextdest/dest/destination")
        For Each m_node In m_nodelist
            txtStatus.Text = m_node.ChildNodes.Item(3).InnerText
        Next

        ' Reads the stored override, so the label and Submit follow it from the start.
        UpdateOverrideStatus()
    End Sub

    ''' <summary>
    ''' Narrows the service-type list to what the chosen destination offers. CityLoop and FlindersSt
    ''' keep only Stops All Stations. Belgrave and Lilydale get all nine types. Blackburn, Alamein
    ''' and GlenWaverley keep Stops All Stations and Limited Express. UpperFerntreeGully keeps
    ''' Limited Express alone. Any other text, including "No Trains Departing", leaves the list as
    ''' it is.
    ''' </summary>
    Private Sub cmbDestination_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbDestination.SelectedIndexChanged
        ' Enables Submit again after a failed ServiceCheck disabled it, while the override is active.
        btnSubmit.Enabled = Override
        Destination = cmbDestination.Text
        ' Maps the display text back to the element name in servicelist.xml, so ServiceCheck can
        ' tell it apart and skip the lookup.
        If Destination = "No Trains Departing" Then
            Destination = "empty"
        End If

        If cmbDestination.Text = "CityLoop" Then
            ' Items are added only when absent, so going back and forth between destinations never
            ' duplicates an entry; re-added items go to the end of the list.
            If cmbServiceType.Items.Contains("Stops All Stations") = False Then
                cmbServiceType.Items.Add("Stops All Stations")
            End If
            ' Removing an item that is not in the list does nothing, so these lines hold whatever
            ' the previous selection left.
            cmbServiceType.Items.Remove("Limited Express")
            cmbServiceType.Items.Remove("Limited Express 2")
            cmbServiceType.Items.Remove("Limited Express 3")
            cmbServiceType.Items.Remove("Limited Express 4")
            cmbServiceType.Items.Remove("Limited Express 5")
            cmbServiceType.Items.Remove("Limited Express 6")
            cmbServiceType.Items.Remove("Limited Express 7")
            cmbServiceType.Items.Remove("Limited Express 8")
        End If
        If cmbDestination.Text = "FlindersSt" Then
            If cmbServiceType.Items.Contains("Stops All Stations") = False Then
                cmbServiceType.Items.Add("Stops All Stations")
            End If
            cmbServiceType.Items.Remove("Limited Express")
            cmbServiceType.Items.Remove("Limited Express 2")
            cmbServiceType.Items.Remove("Limited Express 3")
            cmbServiceType.Items.Remove("Limited Express 4")
            cmbServiceType.Items.Remove("Limited Express 5")
            cmbServiceType.Items.Remove("Limited Express 6")
            cmbServiceType.Items.Remove("Limited Express 7")
            cmbServiceType.Items.Remove("Limited Express 8")
        End If
        If cmbDestination.Text = "Belgrave" Then
            If cmbServiceType.Items.Contains("Stops All Stations") = False Then
                cmbServiceType.Items.Add("Stops All Stations")
            End If
            If cmbServiceType.Items.Contains("Limited Express") = False Then
                cmbServiceType.Items.Add("Limited Express")
            End If
            If cmbServiceType.Items.Contains("Limited Express 2") = False Then
                cmbServiceType.Items.Add("Limited Express 2")
            End If
            If cmbServiceType.Items.Contains("Limited Express 3") = False Then
                cmbServiceType.Items.Add("Limited Express 3")
            End If
            If cmbServiceType.Items.Contains("Limited Express 4") = False Then
                cmbServiceType.Items.Add("Limited Express 4")
            End If
            If cmbServiceType.Items.Contains("Limited Express 5") = False Then
                cmbServiceType.Items.Add("Limited Express 5")
            End If
            If cmbServiceType.Items.Contains("Limited Express 6") = False Then
                cmbServiceType.Items.Add("Limited Express 6")
            End If
            If cmbServiceType.Items.Contains("Limited Express 7") = False Then
                cmbServiceType.Items.Add("Limited Express 7")
            End If
            If cmbServiceType.Items.Contains("Limited Express 8") = False Then
                cmbServiceType.Items.Add("Limited Express 8")
            End If

        End If
        If cmbDestination.Text = "Lilydale" Then
            If cmbServiceType.Items.Contains("Stops All Stations") = False Then
                cmbServiceType.Items.Add("Stops All Stations")
            End If
            If cmbServiceType.Items.Contains("Limited Express") = False Then
                cmbServiceType.Items.Add("Limited Express")
            End If
            If cmbServiceType.Items.Contains("Limited Express 2") = False Then
                cmbServiceType.Items.Add("Limited Express 2")
            End If
            If cmbServiceType.Items.Contains("Limited Express 3") = False Then
                cmbServiceType.Items.Add("Limited Express 3")
            End If
            If cmbServiceType.Items.Contains("Limited Express 4") = False Then
                cmbServiceType.Items.Add("Limited Express 4")
            End If
            If cmbServiceType.Items.Contains("Limited Express 5") = False Then
                cmbServiceType.Items.Add("Limited Express 5")
            End If
            If cmbServiceType.Items.Contains("Limited Express 6") = False Then
                cmbServiceType.Items.Add("Limited Express 6")
            End If
            If cmbServiceType.Items.Contains("Limited Express 7") = False Then
                cmbServiceType.Items.Add("Limited Express 7")
            End If
            If cmbServiceType.Items.Contains("Limited Express 8") = False Then
                cmbServiceType.Items.Add("Limited Express 8")
            End If
        End If
        ' Blackburn keeps the first two types and drops Limited Express 2 to 8.
        If cmbDestination.Text = "Blackburn" Then
            If cmbServiceType.Items.Contains("Stops All Stations") = False Then
                cmbServiceType.Items.Add("Stops All Stations")
            End If
            If cmbServiceType.Items.Contains("Limited Express") = False Then
                cmbServiceType.Items.Add("Limited Express")
            End If
            cmbServiceType.Items.Remove("Limited Express 2")
            cmbServiceType.Items.Remove("Limited Express 3")
            cmbServiceType.Items.Remove("Limited Express 4")
            cmbServiceType.Items.Remove("Limited Express 5")
            cmbServiceType.Items.Remove("Limited Express 6")
            cmbServiceType.Items.Remove("Limited Express 7")
            cmbServiceType.Items.Remove("Limited Express 8")
        End If
        If cmbDestination.Text = "Alamein" Then
            If cmbServiceType.Items.Contains("Stops All Stations") = False Then
                cmbServiceType.Items.Add("Stops All Stations")
            End If
            If cmbServiceType.Items.Contains("Limited Express") = False Then
                cmbServiceType.Items.Add("Limited Express")
            End If
            cmbServiceType.Items.Remove("Limited Express 2")
            cmbServiceType.Items.Remove("Limited Express 3")
            cmbServiceType.Items.Remove("Limited Express 4")
            cmbServiceType.Items.Remove("Limited Express 5")
            cmbServiceType.Items.Remove("Limited Express 6")
            cmbServiceType.Items.Remove("Limited Express 7")
            cmbServiceType.Items.Remove("Limited Express 8")
        End If
        If cmbDestination.Text = "GlenWaverley" Then
            If cmbServiceType.Items.Contains("Stops All Stations") = False Then
                cmbServiceType.Items.Add("Stops All Stations")
            End If
            If cmbServiceType.Items.Contains("Limited Express") = False Then
                cmbServiceType.Items.Add("Limited Express")
            End If
            cmbServiceType.Items.Remove("Limited Express 2")
            cmbServiceType.Items.Remove("Limited Express 3")
            cmbServiceType.Items.Remove("Limited Express 4")
            cmbServiceType.Items.Remove("Limited Express 5")
            cmbServiceType.Items.Remove("Limited Express 6")
            cmbServiceType.Items.Remove("Limited Express 7")
            cmbServiceType.Items.Remove("Limited Express 8")
        End If
        ' Only destination where Stops All Stations is taken out.
        If cmbDestination.Text = "UpperFerntreeGully" Then
            If cmbServiceType.Items.Contains("Limited Express") = False Then
                cmbServiceType.Items.Add("Limited Express")
            End If
            cmbServiceType.Items.Remove("Stops All Stations")
            cmbServiceType.Items.Remove("Limited Express 2")
            cmbServiceType.Items.Remove("Limited Express 3")
            cmbServiceType.Items.Remove("Limited Express 4")
            cmbServiceType.Items.Remove("Limited Express 5")
            cmbServiceType.Items.Remove("Limited Express 6")
            cmbServiceType.Items.Remove("Limited Express 7")
            cmbServiceType.Items.Remove("Limited Express 8")
        End If

    End Sub

    ''' <summary>
    ''' Sets ServiceType from the chosen text, then narrows the destination list in the other
    ''' direction. Text that matches no case leaves ServiceType unchanged.
    ''' </summary>
    Private Sub cmbServiceType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbServiceType.SelectedIndexChanged
        btnSubmit.Enabled = Override
        Select Case cmbServiceType.Text
            Case "Stops All Stations"
                ServiceType = "stoppingallstations"
            Case "Limited Express"
                ServiceType = "limitedexpress"
            Case "Limited Express 2"
                ServiceType = "limitedexpress2"
            Case "Limited Express 3"
                ServiceType = "limitedexpress3"
            Case "Limited Express 4"
                ServiceType = "limitedexpress4"
            Case "Limited Express 5"
                ServiceType = "limitedexpress5"
            Case "Limited Express 6"
                ServiceType = "limitedexpress6"
            Case "Limited Express 7"
                ServiceType = "limitedexpress7"
            Case "Limited Express 8"
                ServiceType = "limitedexpress8"
        End Select

        ' Stops All Stations restores all eight named destinations. "No Trains Departing" and any
        ' other names from servicelist.xml are not touched by these filters.
        If cmbServiceType.Text = "Stops All Stations" Then
            If cmbDestination.Items.Contains("CityLoop") = False Then
                cmbDestination.Items.Add("CityLoop")
            End If
            If cmbDestination.Items.Contains("FlindersSt") = False Then
                cmbDestination.Items.Add("FlindersSt")
            End If
            If cmbDestination.Items.Contains("Belgrave") = False Then
                cmbDestination.Items.Add("Belgrave")
            End If
            If cmbDestination.Items.Contains("Lilydale") = False Then
                cmbDestination.Items.Add("Lilydale")
            End If
            If cmbDestination.Items.Contains("Blackburn") = False Then
                cmbDestination.Items.Add("Blackburn")
            End If
            If cmbDestination.Items.Contains("Alamein") = False Then
                cmbDestination.Items.Add("Alamein")
            End If
            If cmbDestination.Items.Contains("GlenWaverley") = False Then
                cmbDestination.Items.Add("GlenWaverley")
            End If
            If cmbDestination.Items.Contains("UpperFerntreeGully") = False Then
                cmbDestination.Items.Add("UpperFerntreeGully")
            End If
        End If
        ' Limited Express drops the two city destinations and keeps the six others.
        If cmbServiceType.Text = "Limited Express" Then
            cmbDestination.Items.Remove("CityLoop")
            cmbDestination.Items.Remove("FlindersSt")
            If cmbDestination.Items.Contains("Belgrave") = False Then
                cmbDestination.Items.Add("Belgrave")
            End If
            If cmbDestination.Items.Contains("Lilydale") = False Then
                cmbDestination.Items.Add("Lilydale")
            End If
            If cmbDestination.Items.Contains("Blackburn") = False Then
                cmbDestination.Items.Add("Blackburn")
            End If
            If cmbDestination.Items.Contains("Alamein") = False Then
                cmbDestination.Items.Add("Alamein")
            End If
            If cmbDestination.Items.Contains("GlenWaverley") = False Then
                cmbDestination.Items.Add("GlenWaverley")
            End If
            If cmbDestination.Items.Contains("UpperFerntreeGully") = False Then
                cmbDestination.Items.Add("UpperFerntreeGully")
            End If
        End If
        ' Limited Express 2 to 8 leave only Belgrave and Lilydale, the same pair the destination
        ' handler gives all nine types.
        If cmbServiceType.Text = "Limited Express 2" Or
            cmbServiceType.Text = "Limited Express 3" Or
            cmbServiceType.Text = "Limited Express 4" Or
            cmbServiceType.Text = "Limited Express 5" Or
            cmbServiceType.Text = "Limited Express 6" Or
            cmbServiceType.Text = "Limited Express 7" Or
            cmbServiceType.Text = "Limited Express 8" Then
            cmbDestination.Items.Remove("CityLoop")
            cmbDestination.Items.Remove("FlindersSt")
            cmbDestination.Items.Remove("Blackburn")
            cmbDestination.Items.Remove("Alamein")
            cmbDestination.Items.Remove("GlenWaverley")
            cmbDestination.Items.Remove("UpperFerntreeGully")
            If cmbDestination.Items.Contains("Belgrave") = False Then
                cmbDestination.Items.Add("Belgrave")
            End If
            If cmbDestination.Items.Contains("Lilydale") = False Then
                cmbDestination.Items.Add("Lilydale")
            End If
        End If
    End Sub

    Private Sub btnSubmit_Click(sender As Object, e As EventArgs) Handles btnSubmit.Click
        ' ServiceCheck sets the flag only on a match, so it is cleared first to keep an earlier
        ' success from letting a new pair through.
        ServiceCheckSuccess = False
        ServiceCheck()
    End Sub

    ''' <summary>
    ''' Custom mode and the "empty" destination go straight to SetXML. Any other destination is
    ''' written only if servicelist.xml has an element named after ServiceType under that
    ''' destination. Otherwise Submit is disabled until a combo change sets it back to Override.
    ''' </summary>
    Private Sub ServiceCheck()
        If CustomSP = False Then
            If Destination = "empty" Then
                SetXML()
            Else
                m_xmld.Load(frmBoard.ApplicationPath & "servicelist.xml")

                Dim Path As String
                Path = "/servicelist/" & Destination
                Path = Path & "/*"
                m_nodelist = m_xmld.SelectNodes(Path)
                For Each m_node In m_nodelist 'cycles through the amount of children the bottommost nodes have. 
                    If ServiceType = m_node.Name Then
                        ServiceCheckSuccess = True 'all criteria met - ready to write to file
                    End If
                Next
                If ServiceCheckSuccess = True Then
                    SetXML()
                Else
                    ServiceCheckSuccess = False
                    ' Blocks a second press of Submit for the same pair until the user changes a
                    ' combo.
                    btnSubmit.Enabled = False
                End If
            End If
        Else
            SetXML()
        End If
    End Sub

    ''' <summary>
    ''' Writes the form into customdest.xml. In normal mode every /nextdest/dest/destination node
    ''' gets the "to" attribute and children 0 to 3 (service type, scheduled time, minutes, status).
    ''' In custom mode the stored destination and service type are kept, only the times and status
    ''' are written, and the free-text destination goes to the "to" attribute under
    ''' customstoppingpattern.
    ''' </summary>
    Private Sub SetXML()
        ' Read again here so a time changed after load is written even if nothing else copied it.
        ScheduledTime = dtpScheduledTime.Value.ToString("HH:mm")
        If CustomSP = False Then
            m_xmld.Load(frmBoard.ApplicationPath & "customdest.xml")
            m_nodelist = m_xmld.SelectNodes("/nextdest/dest/destination")
            For Each m_node In m_nodelist
                m_node.Attributes.GetNamedItem("to").Value = Destination
                m_node.ChildNodes.Item(0).InnerText = ServiceType
                m_node.ChildNodes.Item(1).InnerText = ScheduledTime
                ' The spinner's Decimal value is written as text, e.g. 5 becomes "5".
                m_node.ChildNodes.Item(2).InnerText = CStr(numDepartingTime.Value)
                m_node.ChildNodes.Item(3).InnerText = txtStatus.Text
                m_xmld.Save(frmBoard.ApplicationPath & "customdest.xml")
            Next
        Else
            m_xmld.Load(frmBoard.ApplicationPath & "customdest.xml")
            m_nodelist = m_xmld.SelectNodes("/nextdest/dest/destination")
            For Each m_node In m_nodelist
                m_node.ChildNodes.Item(1).InnerText = ScheduledTime
                m_node.ChildNodes.Item(2).InnerText = CStr(numDepartingTime.Value)
                m_node.ChildNodes.Item(3).InnerText = txtStatus.Text
            Next

            ' Reuses the already loaded document, so both sections are saved together by the
            ' single Save below.
            m_nodelist = m_xmld.SelectNodes("/nextdest/customstoppingpattern/destination")
            For Each m_node In m_nodelist
                m_node.Attributes.GetNamedItem("to").Value = txtCustomDestination.Text
            Next

            m_xmld.Save(frmBoard.ApplicationPath & "customdest.xml")
        End If
    End Sub

    ''' <summary>
    ''' CInt rounds a Decimal half to even, so 2.5 becomes 2 and 3.5 becomes 4.
    ''' </summary>
    Private Sub SetTimes()
        DepartingTime = CInt(numDepartingTime.Value)
    End Sub

    Private Sub tmrTickCount_Tick(sender As Object, e As EventArgs) Handles tmrTickCount.Tick
        ' Shows the current clock time with seconds on each timer tick.
        lblTime.Text = TimeOfDay.ToString("HH:mm:ss")
    End Sub

    ''' <summary>
    ''' Reads the override flag from the file and sets the label text, its colour and btnSubmit to
    ''' match. It reloads m_xmld, so callers must save their changes before calling it.
    ''' </summary>
    Private Sub UpdateOverrideStatus()
        m_xmld.Load(frmBoard.ApplicationPath & "customdest.xml")
        m_nodelist = m_xmld.SelectNodes("/nextdest/overridestatus")
        For Each m_node In m_nodelist
            ' CBool turns the "True" or "False" written by CStr back into a Boolean; any other
            ' text raises an InvalidCastException.
            Override = CBool(m_node.ChildNodes.Item(0).InnerText)
            If Override = True Then
                lblOverrideStatus.Text = "Active"
                lblOverrideStatus.ForeColor = Color.FromArgb(0, 255, 0)
                btnSubmit.Enabled = True
            End If
            If Override = False Then
                lblOverrideStatus.Text = "Inactive"
                lblOverrideStatus.ForeColor = Color.FromArgb(255, 0, 0)
                btnSubmit.Enabled = False
            End If
        Next
    End Sub

    Private Sub UpdatePanel()
        ' Does not load a file; it reads whichever document m_xmld holds when it is called.
        m_nodelist = m_xmld.SelectNodes("/nextdest/dest/destination")
        For Each m_node In m_nodelist
            Destination = m_node.Attributes.GetNamedItem("to").Value 'Reads XML node named to's value
            ServiceType = m_node.ChildNodes.Item(0).InnerText 'Reads XML node first item in node
            ScheduledTime = CStr(m_node.ChildNodes.Item(1).InnerText = ScheduledTime)
            DepartingTime = CInt(m_node.ChildNodes.Item(2).InnerText = DepartingTime)
            StatusMsg = CStr(m_node.ChildNodes.Item(3).InnerText = StatusMsg)
        Next
        ' FindString returns the first item starting with the text, or -1 when none does, which
        ' clears the selection.
        cmbDestination.SelectedIndex = cmbDestination.FindString(Destination)
        If ServiceType <> "" Then
            If ServiceType = "stoppingallstations" Then
                cmbServiceType.SelectedIndex = cmbServiceType.FindString("Stops All Stations")
            End If
            If ServiceType = "limitedexpress" Then
                cmbServiceType.SelectedIndex = cmbServiceType.FindString("Limited Express")
            End If
            If ServiceType = "limitedexpress2" Then
                cmbServiceType.SelectedIndex = cmbServiceType.FindString("Limited Express 2(except Laburnum - Belgrave)")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets only the override flag and leaves the custom-service and services-bar flags as stored,
    ''' then refreshes the label and Submit from the saved file.
    ''' </summary>
    Private Sub btnOverrideEnable_Click(sender As Object, e As EventArgs) Handles btnOverrideEnable.Click
        m_xmld.Load(frmBoard.ApplicationPath & "customdest.xml")
        m_nodelist = m_xmld.SelectNodes("/nextdest/overridestatus")
        For Each m_node In m_nodelist
            m_node.ChildNodes.Item(0).InnerText = CStr(True)
        Next
        m_xmld.Save(frmBoard.ApplicationPath & "customdest.xml")
        UpdateOverrideStatus()
    End Sub

    ''' <summary>
    ''' Calls the board first, then clears both the override and custom-service flags in the file.
    ''' </summary>
    Private Sub btnOverrideDisable_Click(sender As Object, e As EventArgs) Handles btnOverrideDisable.Click
        'Disable Override Board
        frmBoard.RemoveOverride()
        'Disable Override Form
        m_xmld.Load(frmBoard.ApplicationPath & "customdest.xml")
        m_nodelist = m_xmld.SelectNodes("/nextdest/overridestatus")
        For Each m_node In m_nodelist
            m_node.ChildNodes.Item(0).InnerText = CStr(False)
            m_node.ChildNodes.Item(1).InnerText = CStr(False)
        Next
        m_xmld.Save(frmBoard.ApplicationPath & "customdest.xml")
        ' Clearing the box raises CheckedChanged only if it was ticked; that handler then tells
        ' the other forms and writes the custom-service flag. It reloads the file, so it comes after
        ' the Save above, which would otherwise be lost.
        chkCustomService.Checked = False

        ' Reloads the file, so the label and Submit show the saved state after any write from the
        ' check box handler.
        UpdateOverrideStatus()
    End Sub

    ''' <summary>
    ''' The help label is shown only while the pointer is over the check box.
    ''' </summary>
    Private Sub chkCustomService_MouseHover(sender As Object, e As EventArgs) Handles chkCustomService.MouseHover
        lblCustomServicePropHelp.Visible = True
    End Sub

    Private Sub chkCustomService_MouseLeave(sender As Object, e As EventArgs) Handles chkCustomService.MouseLeave
        lblCustomServicePropHelp.Visible = False
    End Sub

    ''' <summary>
    ''' Swaps between the combo boxes and the free-text destination, tells the stopping-pattern and
    ''' control-panel forms, then stores CustomSP as the second overridestatus child.
    ''' </summary>
    Private Sub chkCustomService_CheckedChanged(sender As Object, e As EventArgs) Handles chkCustomService.CheckedChanged
        If chkCustomService.Checked = True Then
            cmbDestination.Visible = False
            cmbServiceType.Visible = False
            txtCustomDestination.Visible = True
            btnCustomSPshow.Visible = True
            ' From here ServiceCheck skips the servicelist lookup and SetXML takes its custom
            ' branch.
            CustomSP = True


            'Load last stored custom service
            m_xmld.Load(frmBoard.ApplicationPath & "customdest.xml")
            m_nodelist = m_xmld.SelectNodes("/nextdest/customstoppingpattern/destination")
            ' Fills the text box with the stored custom destination; if that section has no
            ' destination node the text box keeps its old text.
            For Each m_node In m_nodelist
                txtCustomDestination.Text = m_node.Attributes.GetNamedItem("to").Value
            Next

            'Update Other UIs
            frmStoppingPattern.CustomSPEnabled()
            frmControlPanel.CustomSPEnabled()
        Else
            cmbDestination.Visible = True
            cmbServiceType.Visible = True
            txtCustomDestination.Visible = False
            btnCustomSPshow.Visible = False
            CustomSP = False

            'Update Other UIs
            frmStoppingPattern.CustomSPDisabled()
            frmControlPanel.CustomSPDisabled()
        End If

        'Store if User is using the Default System or Custom Service into XML
        m_xmld.Load(frmBoard.ApplicationPath & "customdest.xml")
        m_nodelist = m_xmld.SelectNodes("/nextdest/overridestatus")
        For Each m_node In m_nodelist
            m_node.ChildNodes.Item(1).InnerText = CStr(CustomSP)
        Next
        m_xmld.Save(frmBoard.ApplicationPath & "customdest.xml")
    End Sub

    Private Sub btnCustomSPshow_Click(sender As Object, e As EventArgs) Handles btnCustomSPshow.Click
        frmCustomStoppingPtn.Show()
    End Sub

    ''' <summary>
    ''' Stores the services-bar flag as the third overridestatus child and shows btnSetCSB only
    ''' while the box is ticked; each branch loads and saves on its own.
    ''' </summary>
    Private Sub chkCustomSB_CheckedChanged(sender As Object, e As EventArgs) Handles chkCustomSB.CheckedChanged
        'Show Custom Services BAR
        If chkCustomSB.Checked = True Then
            m_xmld.Load(frmBoard.ApplicationPath & "customdest.xml")
            m_nodelist = m_xmld.SelectNodes("/nextdest/overridestatus")
            For Each m_node In m_nodelist
                m_node.ChildNodes.Item(2).InnerText = CStr(True)
            Next
            m_xmld.Save(frmBoard.ApplicationPath & "customdest.xml")
            btnSetCSB.Visible = True
        End If

        'Hide Custom Services BAR
        If chkCustomSB.Checked = False Then
            m_xmld.Load(frmBoard.ApplicationPath & "customdest.xml")
            m_nodelist = m_xmld.SelectNodes("/nextdest/overridestatus")
            For Each m_node In m_nodelist
                m_node.ChildNodes.Item(2).InnerText = CStr(False)
            Next
            m_xmld.Save(frmBoard.ApplicationPath & "customdest.xml")
            btnSetCSB.Visible = False
        End If
    End Sub

    Private Sub btnSetCSB_Click(sender As Object, e As EventArgs) Handles btnSetCSB.Click
        ' Shows the default instance of the services-bar form.
        frmCustomServicesBar.Show()
    End Sub


End Class
