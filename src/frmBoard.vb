Imports System.Xml

''' <summary>
''' Full-screen departure board. Each clock tick rereads the override and custom status files. Every
''' second tick it rebuilds the board, either from customdest.xml when overridden or from the
''' timetable chain that starts in ObtainDest. Fields carry state between refreshes, so the order in
''' which subs set and reset them matters.
''' </summary>
Public Class frmBoard
    Dim m_xmld As XmlDocument
    Dim m_nodelist As XmlNodeList
    Dim m_node As XmlNode

    Dim Dest As String
    Dim Destination As String
    Dim Stype As String
    Dim ServicePattern As String
    Dim ScheduledTime As String
    Dim DepartingTime As Integer
    Dim RefreshCounter As Integer = 0
    Dim StatusMsg As String = ""
    Dim CurrentTime As String
    Dim Override As Boolean = False
    Dim ItemParse As Integer = -1
    Dim NextDest As String
    Dim ObtainSuccessful As Integer = 0
    Dim CalcTime As Integer
    Dim CalcSch As Integer
    Dim CalcDepartingTime As String
    Dim CalcNextDepartingTime As String
    Dim CalcNextDepartingTime2 As String

    Dim CustomStatus As Boolean

    Dim NextServiceSch As String
    Dim NextServiceDest As String
    Dim NextServiceType As String
    Dim NextServiceDepartingTime As String
    Dim NextServiceDestination As String
    Dim NextExemptEastRichmond As Integer

    Dim NextServiceSch2 As String
    Dim NextServiceDest2 As String
    Dim NextServiceType2 As String
    Dim NextServiceDepartingTime2 As String
    Dim NextServiceDestination2 As String
    Dim NextExemptEastRichmond2 As Integer
    Dim ExemptEastRichmond As Integer

    Dim ParseNode As String
    Dim ScheduleBlock As String
    Dim ScheduleBlockValue As Integer

    Dim CustomStatus1 As Boolean
    Dim CustomStatus2 As Boolean

    Dim CustomMsg1 As String
    Dim CustomMsg2 As String

    Dim MessageRefreshIndex As Integer = 0
    Dim MessageIndex As Integer
    Dim CustomMsgIP As Boolean = False
    Dim Cycle1 As Boolean = False
    Dim Cycle2 As Boolean = False
    Dim Cycle3 As Boolean = False

    Dim NoServiceLeft As Boolean = False

    Dim CustomSP As Boolean
    Dim CustomSB As Boolean

    ''' <summary>
    ''' Strips a \bin\Debug or \bin\Release suffix so a build run from the project reads the
    ''' project's Resources folder, e.g. ...\Board\bin\Debug becomes ...\Board\Resources\. Replace
    ''' is case-sensitive, so other casings are left as they are.
    ''' </summary>
    Friend Shared ApplicationPath As String = Application.StartupPath.Replace("\bin\Debug", "").Replace("\bin\Release", "") & "\Resources\"
    Dim SchedulePath As String

    Private Sub frmBoard_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lblDividerTop.BackColor = Color.FromArgb(9, 119, 186)
        lblDividerBottom.BackColor = Color.FromArgb(9, 119, 186)

        ' A Windows Forms timer cannot tick until Load returns, so m_xmld is created below before
        ' the first tick uses it.
        tmrCurrentTime.Start()

        'These lines when the form loads are for testing, to reset the information that should be reset.
        m_xmld = New XmlDocument
        m_xmld.Load(ApplicationPath & "controlpanelinfo.xml")
        m_nodelist = m_xmld.SelectNodes("/info/nextservice")

        For Each m_node In m_nodelist
            ' Index 6 is the flag OutputPanelInfo sets to "True", so each node needs at least
            ' seven children.
            m_node.ChildNodes.Item(6).InnerText = "False" 'This removes the next service information to reserve.
        Next
        m_xmld.Save(ApplicationPath & "controlpanelinfo.xml")
    End Sub

    Private Sub tmrCurrentTime_Tick(sender As Object, e As EventArgs) Handles tmrCurrentTime.Tick
        lblTime.Text = TimeOfDay.ToString("HH:mm:ss")
        CurrentTime = TimeOfDay.ToString("HH:mm")
        CurrentTime = CurrentTime.Replace(":", "")
        ' CalcTime is HHmm read as a number, e.g. "0905" becomes 905. It orders times within one
        ' day but is not a count of minutes: 1000 minus 959 is 41, not 1.
        CalcTime = CurrentTime
        CheckOverride()
        CheckCustomStatus()
        RefreshCount()
    End Sub

    Private Sub CheckOverride()
        'This sub will check the overridestatus value in the customdest.xml file.
        '0 - False, 1 - True, 2 - True but only disable next service information.
        m_xmld.Load(ApplicationPath & "customdest.xml")
        m_nodelist = m_xmld.SelectNodes("/nextdest/overridestatus")

        For Each m_node In m_nodelist
            ' VB converts the text to Boolean: "True", "False" or any number, where 0 is False and
            ' every other number, including 2, is True. Children are read by position: 0 override,
            ' 1 custom stopping pattern, 2 custom services bar. If no node matches, the previous
            ' values stay.
            Override = m_node.ChildNodes.Item(0).InnerText
            CustomSP = m_node.ChildNodes.Item(1).InnerText
            CustomSB = m_node.ChildNodes.Item(2).InnerText
        Next
    End Sub

    Private Sub CheckCustomStatus()
        m_xmld.Load(ApplicationPath & "customstatusmessage.xml")
        m_nodelist = m_xmld.SelectNodes("/customstatus/status")

        For Each m_node In m_nodelist
            CustomStatus1 = m_node.ChildNodes.Item(0).InnerText
            CustomStatus2 = m_node.ChildNodes.Item(1).InnerText

            If CustomStatus1 = True Or CustomStatus2 = True Then
                CustomStatus = True
            Else
                CustomStatus = False
            End If
        Next
    End Sub

    Private Sub RefreshCount()
        'This is to count how many times the clocktimer has ticked.
        'Every 2 ticks, the code is to rerun. This value can be changed 
        'when you need so by changing the value of "2" in the if statement.
        RefreshCounter = RefreshCounter + 1
        ' The override and status files are reread on every tick, the timetable only on every
        ' second one.
        If RefreshCounter = 2 Then
            ObtainDest()
            RefreshCounter = 0
        End If
    End Sub

    ''' <summary>
    ''' With override on, each customdest destination node is shown directly; its children 0 to 3
    ''' are service type, scheduled time, minutes and status text. With override off, the timetable
    ''' chain runs instead.
    ''' </summary>
    Sub ObtainDest()
        'If the form is set to override, the information displayed on the form can now be
        'done by the user without basing it off of any actual timetable. If the form is set to
        'automatically get departures from the timetables, then the sub/method can be used here.
        If Override = True Then
            m_xmld.Load(ApplicationPath & "customdest.xml")
            m_nodelist = m_xmld.SelectNodes("/nextdest/dest/destination")

            For Each m_node In m_nodelist
                Dest = m_node.Attributes.GetNamedItem("to").Value
                Stype = m_node.ChildNodes.Item(0).InnerText
                ScheduledTime = m_node.ChildNodes.Item(1).InnerText
                ' The minutes are converted to Integer here, so non-numeric text throws.
                DepartingTime = m_node.ChildNodes.Item(2).InnerText
                StatusMsg = m_node.ChildNodes.Item(3).InnerText

                m_xmld.Load(ApplicationPath & "servicelist.xml") 'Reload the XML stream for the program to use.
                XMLoutput()
            Next
        Else 'This else statement is to only run when the application is not overriden.
            'The displayed "next departing" values can now be obtained by using the
            'automatic option, and find the appropriate destinations and next departing
            'times automatically.
            If ObtainSuccessful = 0 Then 'Obtain successful will determine if values can sent to the display, if the value is 0, it's initialised with the parse node method.
                ' XMLoutput clears ObtainSuccessful at the end of every pass, so a completed pass
                ' restarts the chain at step 1.
                ScheduleBlockValue = 1
            End If
            ParseScheduleBlock()
        End If
    End Sub

    Private Sub ObtainAutoDest()
        ' /schedule is the root, so this loop body runs once per call.
        m_nodelist = m_xmld.SelectNodes("/schedule") 'Select the "schedule" node

        For Each m_node In m_nodelist
            'For this sub, it parses information regarding the time tables to find the most current and upcoming train departing.
            'This overall knowledge regarding the time then will lead to the station display information to change accordingly.
            ItemParse = ItemParse + 1 'This value is to loop thru each node until present. It will only be in effect while it is not 0.
            Dim NextDest = m_node.ChildNodes.Item(ItemParse)?.Name 'This determines the next parsenode value. Nothing once the scan has passed the last entry.
            ' Removes every lowercase s, so an entry named s0612 gives "0612" and CalcSch 612.
            ' Entry names must hold no other lowercase s.
            NextDest = NextDest?.Replace("s", "") 'Removes the S from the node string. Shifted.
            CalcSch = NextDest

            'In case the first time stated in the XML file is not within reach of the current time,
            'there may still be more trains left today. If the current time does proceed past the time
            'of the last departure for today, output an empty departure board by setting "Dest" to "empty"

            'To use this, put in the most latest time for when it will be empty, due to the nature of the code here, it has to be added one minute.
            'Past the last entry of the loaded file, the board is empty as well until a later file is loaded.
            If CalcTime > 2346 Or NextDest Is Nothing Then
                NoServiceLeft = True
                ObtainSuccessful = 1
                ScheduleBlockValue = 2
                ParseScheduleBlock()
            Else
                RestoreDisplay()
            End If

            ' CurrentTime is a String and CalcSch an Integer, so VB compares them as numbers:
            ' "1405" < 612 is False. An entry must be strictly later than the current minute to be
            ' chosen.
            If CurrentTime < CalcSch Then
                'If the current time is before the time stated in the "calctime" variable, do the following;
                Me.NextDest = NextDest 'Output the parse node.
                NoServiceLeft = False 'A service is now available.
                ObtainSuccessful = 1 'Allow values to be sent to the display.
                ScheduleBlockValue = 2
                ParseScheduleBlock()
            ElseIf ItemParse > -1 Then 'The entry has gone and no pass has run (its output sets ItemParse to -1): check the next entry now.
                ObtainAutoDest()
            End If
        Next
    End Sub

    Private Sub ParseNextServiceInfo()
        'Please note: Basically the objective of this sub/method is to retrieve the destination, scheduled time and then create
        'a node by adding the destination onto the time, making is so the next method can obtain the next service information.
        If NoServiceLeft = True Then
            ScheduleBlockValue = 3
            ParseScheduleBlock()
            Exit Sub
        End If

        For Each m_node In m_nodelist
            ItemParse = ItemParse + 1 'This value is to loop thru each node until present. It will only be in effect while it is not 0.
            Dim NextDest = m_node.ChildNodes.Item(ItemParse)?.Name 'This determines the next parsenode value. Nothing past the last entry, so the path selects nothing.
            NextDest = NextDest?.Replace("s", "") 'Removes the S from the node string. Shifted from ObtainAutoDest to here.
            ' Rebuilds an XPath to the entry, e.g. s0630 gives "/schedule/s0630", which
            ' ParseNextServiceDetails selects.
            NextServiceDestination = "/schedule/s" & NextDest
            ScheduleBlockValue = 3
            ParseScheduleBlock()
        Next
    End Sub

    Private Sub ParseNextServiceInfo2()
        'Please note: Basically the objective of this sub/method is to retrieve the destination, scheduled time and then create
        'a node by adding the destination onto the time, making is so the next method can obtain the next service information.
        If NoServiceLeft = True Then 'This forces the system to change information to nothing, as it is present within the method.
            ScheduleBlockValue = 4
            ParseScheduleBlock()
            Exit Sub
        End If

        For Each m_node In m_nodelist
            ItemParse = ItemParse + 1 'This value is to loop thru each node until present. It will only be in effect while it is not 0.
            Dim NextDest = m_node.ChildNodes.Item(ItemParse)?.Name 'This determines the next parsenode value. Nothing past the last entry, so the path selects nothing.
            NextDest = NextDest?.Replace("s", "") 'Removes the S from the node string.
            NextServiceDestination2 = "/schedule/s" & NextDest
            ScheduleBlockValue = 4
            ParseScheduleBlock()
        Next
    End Sub

    ''' <summary>
    ''' Picks the timetable file by time of day: up to 12:00 the -m file, up to 18:00 the -a file,
    ''' up to 23:59:59 the -e file. It then runs the current step through SBreturn. Every step of
    ''' the chain comes through here, so the file is reloaded between steps.
    ''' </summary>
    Private Sub ParseScheduleBlock()
        'This sub/method is used to check whether the current time falls into the specified time, if not, time will be checked against
        'for each available schedule to use to display.
        Dim MidSta As String = "12:00:00"
        Dim ArvSta As String = "18:00:00"
        Dim DepSta As String = "23:59:59"

        Dim FMidSta As DateTime = DateTime.Parse(MidSta)
        Dim FArvSta As DateTime = DateTime.Parse(ArvSta)
        Dim FDepSta As DateTime = DateTime.Parse(DepSta)

        ' Parsing time-only strings gives today's date on both sides, so only the time of day is
        ' compared.
        Dim FNow As DateTime = DateTime.Parse(TimeOfDay.ToString("HH:mm:ss"))

        Dim MidStaMinDiff As Long = DateDiff(DateInterval.Minute, FNow, FMidSta)

        If MidStaMinDiff > -1 Then
            ScheduleBlock = MidSta
            m_xmld.Load(ApplicationPath & "schedule-platform9-m.xml")
            SBreturn()
        Else
            MidStaMinDiff = DateDiff(DateInterval.Minute, FNow, FArvSta)
            If MidStaMinDiff > -1 Then
                ScheduleBlock = ArvSta
                m_xmld.Load(ApplicationPath & "schedule-platform9-a.xml")
                SBreturn()
            Else
                MidStaMinDiff = DateDiff(DateInterval.Minute, FNow, FDepSta)
                If MidStaMinDiff > -1 Then
                    ScheduleBlock = DepSta
                    m_xmld.Load(ApplicationPath & "schedule-platform9-e.xml")
                    SBreturn()
                End If
            End If
        End If
    End Sub


    Private Sub SBreturn()
        ' The steps run 1 ObtainAutoDest, 2 ParseNextServiceInfo, 3 ParseNextServiceInfo2, 4
        ' ParseNextServiceDetails, 5 ParseNextServiceDetails2, 6 ParseNextServiceAuto. Each step
        ' sets the next number and calls ParseScheduleBlock, which reloads the timetable file
        ' before coming back here. These are separate Ifs, not ElseIf. After a call returns, the
        ' later checks read whatever number the chain left behind.
        If ScheduleBlockValue = 1 Then
            ObtainAutoDest()
        End If

        If ScheduleBlockValue = 2 Then
            ParseNextServiceInfo()
        End If

        If ScheduleBlockValue = 3 Then
            ParseNextServiceInfo2()
        End If

        If ScheduleBlockValue = 4 Then
            ParseNextServiceDetails()
        End If

        If ScheduleBlockValue = 5 Then
            ParseNextServiceDetails2()
        End If

        If ScheduleBlockValue = 6 Then
            ParseNextServiceAuto()
        End If
    End Sub

    Private Sub ParseNextServiceDetails()
        If NoServiceLeft = True OrElse m_xmld.SelectNodes(NextServiceDestination).Count = 0 Then 'No service, or no entry after the ones before it: a blank row.
            NextServiceDest = ""
            NextServiceSch = ""
            NextServiceType = ""
            NextServiceDepartingTime = "999" 'Over 60, so the row's minutes are hidden.

            ScheduleBlockValue = 5
        End If

        If CurrentTime <= 2346 And NoServiceLeft = False Then 'Limit this to a specific time, so when it's past time (or no service is left) it won't parse.
            m_nodelist = m_xmld.SelectNodes(NextServiceDestination)

            For Each m_node In m_nodelist
                NextServiceDest = m_node.ChildNodes.Item(0).InnerText
                NextServiceSch = m_node.ChildNodes.Item(1).InnerText
                NextServiceType = m_node.ChildNodes.Item(2).InnerText
                NextExemptEastRichmond = m_node.ChildNodes.Item(3).InnerText

                CalcNextDepartingTime = NextServiceSch
                CurrentTime = TimeOfDay.ToString("HH:mm")
                CalcNextDepartingTime = CalcNextDepartingTime & ":00"
                CurrentTime = CurrentTime & ":00"

                ' For example, scheduled "06:30" becomes "06:30:00", and at 06:12 DateDiff gives
                ' 18. Unlike the main departure, the following services get no minus one.
                Dim FCalcSch As DateTime = DateTime.Parse(CalcNextDepartingTime)
                Dim FCurrentTime As DateTime = DateTime.Parse(CurrentTime)

                ' The minute count is kept as text; StatusNext converts it back when comparing
                ' with 60.
                NextServiceDepartingTime = DateDiff(DateInterval.Minute, FCurrentTime, FCalcSch)
            Next

            ScheduleBlockValue = 5
            ParseScheduleBlock()
        End If
    End Sub

    Private Sub ParseNextServiceDetails2()
        If NoServiceLeft = True OrElse m_xmld.SelectNodes(NextServiceDestination2).Count = 0 Then 'No service, or no entry after the ones before it: a blank row.
            NextServiceDest2 = ""
            NextServiceSch2 = ""
            NextServiceType2 = ""
            NextServiceDepartingTime2 = "999" 'Over 60, so the row's minutes are hidden.

            ScheduleBlockValue = 6
        End If

        ' The step before may leave CurrentTime as "HH:mm:00", which does not convert to a number.
        ' So the HHmm form is rebuilt before the 2346 check below.
        CurrentTime = TimeOfDay.ToString("HH:mm")
        CurrentTime = CurrentTime.Replace(":", "")

        If CurrentTime <= 2346 And NoServiceLeft = False Then 'Limit this to a specific time, so when it's past time (or no service is left) it won't parse.
            m_nodelist = m_xmld.SelectNodes(NextServiceDestination2)

            For Each m_node In m_nodelist
                NextServiceDest2 = m_node.ChildNodes.Item(0).InnerText
                NextServiceSch2 = m_node.ChildNodes.Item(1).InnerText
                NextServiceType2 = m_node.ChildNodes.Item(2).InnerText
                NextExemptEastRichmond2 = m_node.ChildNodes.Item(3).InnerText

                CalcNextDepartingTime2 = NextServiceSch2
                CurrentTime = TimeOfDay.ToString("HH:mm")
                CalcNextDepartingTime2 = CalcNextDepartingTime2 & ":00"
                CurrentTime = CurrentTime & ":00"

                Dim FCalcSch As DateTime = DateTime.Parse(CalcNextDepartingTime2)
                Dim FCurrentTime As DateTime = DateTime.Parse(CurrentTime)

                NextServiceDepartingTime2 = DateDiff(DateInterval.Minute, FCurrentTime, FCalcSch)
            Next

            ScheduleBlockValue = 6
            ParseScheduleBlock()
        End If
    End Sub


    Private Sub ParseNextServiceAuto()
        'Please note: The job of this sub/method is to obtain the next service destination, type of service and scheduled time, and pass them
        'through the xmloutput sub/method to display the information accordingly.

        If NoServiceLeft = True Then 'Remove the board onto it's empty state.
            Dest = "empty" 'XMLoutput shows the empty service list entry, then marks it "none".
            DepartingTime = "999"
            XMLoutput()
            Exit Sub
        End If

        If CalcTime > 2346 Then
            'Too late
        Else
            NextDest = "/schedule/s" & NextDest

            m_nodelist = m_xmld.SelectNodes(NextDest) 'For some reason, the NextDest value was shifted from the argument above to here.

            For Each m_node In m_nodelist
                ' Child 0 is the destination, child 1 the HH:mm scheduled time, child 2 the
                ' service pattern key and child 3 the East Richmond flag. Child 3 must be numeric
                ' text, or the conversion to Integer throws.
                Dest = m_node.ChildNodes.Item(0).InnerText
                ScheduledTime = m_node.ChildNodes.Item(1).InnerText
                Stype = m_node.ChildNodes.Item(2).InnerText
                ExemptEastRichmond = m_node.ChildNodes.Item(3).InnerText

                CalcDepartingTime = ScheduledTime

                CurrentTime = TimeOfDay.ToString("HH:mm")

                ' For example, now 14:05 and scheduled 14:20 give 15 minutes, shown as 14 after
                ' the minus one.
                CalcDepartingTime = CalcDepartingTime & ":00"
                CurrentTime = CurrentTime & ":00"

                'Format functions calc
                Dim FCalcDepartingTime As DateTime = DateTime.Parse(CalcDepartingTime)
                Dim FCurrentTime As DateTime = DateTime.Parse(CurrentTime)

                DepartingTime = DateDiff(DateInterval.Minute, FCurrentTime, FCalcDepartingTime) 'The time between the current time and the next departing time.

                'The difference of 1 minute is introduced to prevent the system shifting the next departing information 1 minute before the desired next departing time.
                'minus one here is a compensation for the Message Refresh time of 1 minute - meaning the actual time it takes for the board to change from one service to
                'to the next is 1 minute. Therefore, 12:01 MUST give an actual in-service time of 1 minute ONLY.
                DepartingTime = DepartingTime - 1
            Next

            XMLoutput()

        End If
    End Sub

    Private Sub XMLoutput()
        'This sub/method is used to load up the servicelist.xml to be used, and then parses the node information using the string path provided, while placing those
        'information provided to the variables to then be displayed on the form.

        m_xmld.Load(ApplicationPath & "servicelist.xml")
        Dim NodePath As String
        ' In VB a Nothing string equals "", so an unset Dest also skips the lookup.
        If Dest <> "" Then
            ' For example, Dest "FlindersSt" and Stype "stoppingallstations" give
            ' "/servicelist/FlindersSt/stoppingallstations". Both must be valid element names, so
            ' values with spaces cannot be used as keys.
            NodePath = "/servicelist/" & Dest & "/" & Stype
            If Dest = "empty" Then
                NodePath = "/servicelist/empty"
            End If
            m_nodelist = m_xmld.SelectNodes(NodePath)

            If Dest = "empty" Then
                Dest = "none"
            End If
        End If

        'This IF statement will change the service type directed into a more readable direction.
        'For instance, if the indicated service is "stoppingallstations", the service type indicated on the form will be "Stops All Stations"
        If Stype = "stoppingallstations" Then
            ServicePattern = "Stops All Stations"
        ElseIf Stype = "limitedexpress" Or Stype = "limitedexpress2" Or Stype = "limitedexpress3" Or Stype = "limitedexpress4" Or Stype = "limitedexpress5" Or Stype = "limitedexpress6" Or Stype = "limitedexpress7" Or Stype = "limitedexpress8" Then
            ServicePattern = "Limited Express"
        End If

        Dim FoundDestination As Boolean

        FoundDestination = False

        If Dest = "CityLoop" Then
            Destination = "City Loop"
            FoundDestination = True
        End If

        If Dest = "FlindersSt" Then
            Destination = "Flinders St"
            FoundDestination = True
        End If

        If Dest = "GlenWaverley" Then
            Destination = "Glen Waverley"
            FoundDestination = True
        End If

        If Dest = "UpperFerntreeGully" Then
            Destination = "Upper Ferntree Gully"
            FoundDestination = True
        End If

        If FoundDestination = False Then
            Destination = Dest
        End If

        ' The " via City Loop" suffix is appended to the text the mapping above has just set.
        ' ServicePattern is only set for the Stype values listed there, and any other keeps the
        ' text from the previous refresh. When a custom stopping pattern is on, this whole block
        ' is skipped and the labels are filled from customdest.xml further down.
        If CustomSP <> True Then
            If Destination = "Cragieburn" Then
                ServicePattern = ServicePattern & " via City Loop"
            End If

            If Destination = "Hurstbridge" Then
                ServicePattern = ServicePattern & " via City Loop"
            End If

            If Destination = "Eltham" Then
                ServicePattern = ServicePattern & " via City Loop"
            End If

            If Destination = "Mernda" Then
                ServicePattern = ServicePattern & " via City Loop"
            End If

            If Destination = "none" Then
                Destination = Nothing
            End If

            lblDestination.Text = Destination
            lblServiceType.Text = ServicePattern

            ' The matched servicelist node needs at least 27 children, and 28 when the destination
            ' is Mernda. A missing child gives Nothing, and reading its InnerText throws. If
            ' several nodes match, the last one wins.
            For Each m_node In m_nodelist
                lblPtn1.Text = m_node.ChildNodes.Item(0).InnerText '1
                lblPtn2.Text = m_node.ChildNodes.Item(1).InnerText '2
                lblPtn3.Text = m_node.ChildNodes.Item(2).InnerText '3
                lblPtn4.Text = m_node.ChildNodes.Item(3).InnerText '4
                lblPtn5.Text = m_node.ChildNodes.Item(4).InnerText '5
                lblPtn6.Text = m_node.ChildNodes.Item(5).InnerText '6
                lblPtn7.Text = m_node.ChildNodes.Item(6).InnerText '7
                lblPtn8.Text = m_node.ChildNodes.Item(7).InnerText '8
                lblPtn9.Text = m_node.ChildNodes.Item(8).InnerText '9
                lblPtn10.Text = m_node.ChildNodes.Item(9).InnerText '10
                lblPtn11.Text = m_node.ChildNodes.Item(10).InnerText '11
                lblPtn12.Text = m_node.ChildNodes.Item(11).InnerText '12
                lblPtn13.Text = m_node.ChildNodes.Item(12).InnerText '13
                lblPtn14.Text = m_node.ChildNodes.Item(13).InnerText '14
                lblPtn15.Text = m_node.ChildNodes.Item(14).InnerText '15
                lblPtn16.Text = m_node.ChildNodes.Item(15).InnerText '16
                lblPtn17.Text = m_node.ChildNodes.Item(16).InnerText '17
                lblPtn18.Text = m_node.ChildNodes.Item(17).InnerText '18
                lblPtn19.Text = m_node.ChildNodes.Item(18).InnerText '19
                lblPtn20.Text = m_node.ChildNodes.Item(19).InnerText '20
                lblPtn21.Text = m_node.ChildNodes.Item(20).InnerText '21
                lblPtn22.Text = m_node.ChildNodes.Item(21).InnerText '22
                lblPtn23.Text = m_node.ChildNodes.Item(22).InnerText '23
                lblPtn24.Text = m_node.ChildNodes.Item(23).InnerText '24
                lblPtn25.Text = m_node.ChildNodes.Item(24).InnerText '25
                lblPtn26.Text = m_node.ChildNodes.Item(25).InnerText '26
                lblPtn27.Text = m_node.ChildNodes.Item(26).InnerText '27

                If Destination = "Mernda" Then
                    lblPtn28.Text = m_node.ChildNodes.Item(27).InnerText
                End If
            Next
        End If

        If Override = True And Dest <> "none" Then
            lblScheduled.Visible = True
            lblDepartingTime.Visible = True
            lblDeparting.Visible = True
            lblServiceType.Visible = True
            lblDestination.Visible = True
            lblDepartingTime.Visible = True
            lblNextDeparting.Visible = True
            picIconNoTrains.Visible = False
            lblNoTrains.Visible = False

            lblStatus.Visible = True


            If CustomSB <> True Then
                lblNextDest.Visible = False
                lblNextScheduled.Visible = False
                lblNextDeparting.Visible = False
                lblNextServiceType.Visible = False
                lblNextDepartingTime.Visible = False
            End If
        End If

        If Dest = "none" Then
            Destination = "No departures"
            lblScheduled.Visible = False
            lblDepartingTime.Visible = False
            lblDeparting.Visible = False
            lblServiceType.Visible = False
            lblDestination.Visible = False
            lblDepartingTime.Visible = False

            picIconNoTrains.Visible = True
            lblNoTrains.Visible = True

            lblStatus.Visible = False


            If CustomSB <> True Then
                lblNextDest.Visible = False
                lblNextScheduled.Visible = False
                lblNextDeparting.Visible = False
                lblNextServiceType.Visible = False
                lblNextDepartingTime.Visible = False
            End If
        End If

        If Override = True And CustomSB <> True Then
            lblNextTitle.Visible = False
            lblNextDest.Visible = False
            lblNextScheduled.Visible = False
            lblNextDeparting.Visible = False
            lblNextServiceType.Visible = False
            lblNextDepartingTime.Visible = False
            lblStatus.Visible = True
        End If

        If Override = True And CustomSB = True Then
            lblNextTitle.Visible = True
            lblNextDest.Visible = True
            lblNextScheduled.Visible = True
            lblNextDeparting.Visible = True
            lblNextServiceType.Visible = True
            lblNextDepartingTime.Visible = True
            lblStatus.Visible = False
        End If

        If Override = True And CustomSB = True Then
            SetCSB()
        End If

        lblScheduled.Text = ScheduledTime                                                      'The scheduled time for the arriving.        
        lblDepartingTime.Text = DepartingTime                                                  'The numeric value for the next departing time (in minutes only)

        ' Moves the "Departing" heading to suit the width of the minute count: x 1521 from 20 up,
        ' x 1550 for 10 to 19, x 1597 for 1 to 9, and x 1674 for "Now".
        If DepartingTime >= 20 Then
            lblHeading2.Location = New Point(1521, -5)
        End If
        If DepartingTime >= 10 And DepartingTime < 20 Then
            lblHeading2.Location = New Point(1550, -5)
        End If
        If DepartingTime < 10 And DepartingTime > 1 Then
            lblHeading2.Location = New Point(1597, -5)
        End If

        If DepartingTime > 1 Then   'This statement will change the "min" value into the word "mins" when the value is more than 1 minute
            lblDeparting.Text = "mins"
        End If

        If DepartingTime = 1 Then
            lblDeparting.Text = "min"
            lblHeading2.Location = New Point(1597, -5)
        End If

        ' Only entries later than the current minute are chosen, so the raw difference is at least
        ' 1, and the minus one in ParseNextServiceAuto brings it to 0 here. A 12:01 train seen at
        ' 12:00 shows "Now".
        If DepartingTime = 0 Then
            lblDepartingTime.Text = Nothing
            lblDeparting.Text = "Now"
            lblHeading2.Location = New Point(1674, -5)
        End If

        ' The 999 used for the empty board falls here, so no minute count is shown for it.
        If DepartingTime >= 60 Then
            lblDepartingTime.Visible = False
            lblDeparting.Visible = False
        ElseIf DepartingTime < 60 Then
            If Dest <> "none" Then
                lblDepartingTime.Visible = True
                lblDeparting.Visible = True
            End If
        End If

        If Override = False And Dest <> "none" Then
            StatusMessage()
        End If

        If Override = True Then
            lblStatus.Text = StatusMsg
        End If

        'Added to remove the "East Richmond stop" from the stopping patterns that do not include East Richmond when exempt
        If ExemptEastRichmond = 1 And Stype = "stoppingallstations" And Override = False Then
            lblPtn1.Text = "---"
            lblServiceType.Text = lblServiceType.Text & " Except East Richmond"
        End If

        OutputPanelInfo()

        ' Clearing these makes the next ObtainDest start again at step 1, with the scan starting
        ' from the first timetable entry.
        ObtainSuccessful = 0
        ItemParse = -1
        ParseNode = ""

        ' Runs after OutputPanelInfo and after the timetable labels are set. The custom pattern
        ' therefore replaces the destination, the 27 stops and the service type text on screen
        ' last. Each destination node needs 28 children, the 28th being the service type text.
        If CustomSP = True Then
            m_xmld.Load(ApplicationPath & "customdest.xml")
            m_nodelist = m_xmld.SelectNodes("/nextdest/customstoppingpattern/destination")

            For Each m_node In m_nodelist
                lblDestination.Text = m_node.Attributes.GetNamedItem("to").Value '0
                lblPtn1.Text = m_node.ChildNodes.Item(0).InnerText '1
                lblPtn2.Text = m_node.ChildNodes.Item(1).InnerText '2
                lblPtn3.Text = m_node.ChildNodes.Item(2).InnerText '3
                lblPtn4.Text = m_node.ChildNodes.Item(3).InnerText '4
                lblPtn5.Text = m_node.ChildNodes.Item(4).InnerText '5
                lblPtn6.Text = m_node.ChildNodes.Item(5).InnerText '6
                lblPtn7.Text = m_node.ChildNodes.Item(6).InnerText '7
                lblPtn8.Text = m_node.ChildNodes.Item(7).InnerText '8
                lblPtn9.Text = m_node.ChildNodes.Item(8).InnerText '9
                lblPtn10.Text = m_node.ChildNodes.Item(9).InnerText '10
                lblPtn11.Text = m_node.ChildNodes.Item(10).InnerText '11
                lblPtn12.Text = m_node.ChildNodes.Item(11).InnerText '12
                lblPtn13.Text = m_node.ChildNodes.Item(12).InnerText '13
                lblPtn14.Text = m_node.ChildNodes.Item(13).InnerText '14
                lblPtn15.Text = m_node.ChildNodes.Item(14).InnerText '15
                lblPtn16.Text = m_node.ChildNodes.Item(15).InnerText '16
                lblPtn17.Text = m_node.ChildNodes.Item(16).InnerText '17
                lblPtn18.Text = m_node.ChildNodes.Item(17).InnerText '18
                lblPtn19.Text = m_node.ChildNodes.Item(18).InnerText '19
                lblPtn20.Text = m_node.ChildNodes.Item(19).InnerText '20
                lblPtn21.Text = m_node.ChildNodes.Item(20).InnerText '21
                lblPtn22.Text = m_node.ChildNodes.Item(21).InnerText '22
                lblPtn23.Text = m_node.ChildNodes.Item(22).InnerText '23
                lblPtn24.Text = m_node.ChildNodes.Item(23).InnerText '24
                lblPtn25.Text = m_node.ChildNodes.Item(24).InnerText '25
                lblPtn26.Text = m_node.ChildNodes.Item(25).InnerText '26
                lblPtn27.Text = m_node.ChildNodes.Item(26).InnerText '27
                lblServiceType.Text = m_node.ChildNodes.Item(27).InnerText '28

            Next
        End If


        ' Mernda has 28 stops, so its columns move to x 480 and 960 to leave room for lblPtn28 at
        ' x 1440. Other destinations use 27 stops in three columns at x 12, 638 and 1264. Rows are
        ' 77 px apart from y 171, nine per column. This reads the Destination field, not
        ' lblDestination.Text, so a custom pattern's "to" value does not change the layout.
        If Destination = "Mernda" Then
            lblPtn10.Location = New Point(480, 171)
            lblPtn11.Location = New Point(480, 248)
            lblPtn12.Location = New Point(480, 325)
            lblPtn13.Location = New Point(480, 402)
            lblPtn14.Location = New Point(480, 479)
            lblPtn15.Location = New Point(480, 556)
            lblPtn16.Location = New Point(480, 633)
            lblPtn17.Location = New Point(480, 710)
            lblPtn18.Location = New Point(480, 787)

            lblPtn19.Location = New Point(960, 171)
            lblPtn20.Location = New Point(960, 248)
            lblPtn21.Location = New Point(960, 325)
            lblPtn22.Location = New Point(960, 402)
            lblPtn23.Location = New Point(960, 479)
            lblPtn24.Location = New Point(960, 556)
            lblPtn25.Location = New Point(960, 633)
            lblPtn26.Location = New Point(960, 710)
            lblPtn27.Location = New Point(960, 787)

            lblPtn28.Visible = True
        Else
            lblPtn10.Location = New Point(638, 171)
            lblPtn11.Location = New Point(638, 248)
            lblPtn12.Location = New Point(638, 325)
            lblPtn13.Location = New Point(638, 402)
            lblPtn14.Location = New Point(638, 479)
            lblPtn15.Location = New Point(638, 556)
            lblPtn16.Location = New Point(638, 633)
            lblPtn17.Location = New Point(638, 710)
            lblPtn18.Location = New Point(638, 787)

            lblPtn19.Location = New Point(1264, 171)
            lblPtn20.Location = New Point(1264, 248)
            lblPtn21.Location = New Point(1264, 325)
            lblPtn22.Location = New Point(1264, 402)
            lblPtn23.Location = New Point(1264, 479)
            lblPtn24.Location = New Point(1264, 556)
            lblPtn25.Location = New Point(1264, 633)
            lblPtn26.Location = New Point(1264, 710)
            lblPtn27.Location = New Point(1264, 787)

            lblPtn28.Visible = False
            lblPtn28.Text = "..."
        End If
    End Sub

    ''' <summary>
    ''' Fills both next-service rows from customdest.xml as plain text, with no conversion, so the
    ''' minutes show exactly as written.
    ''' </summary>
    Private Sub SetCSB()

        m_xmld.Load(ApplicationPath & "customdest.xml")
        m_nodelist = m_xmld.SelectNodes("/nextdest/customsb/next")

        For Each m_node In m_nodelist
            lblNextScheduled.Text = m_node.ChildNodes.Item(0).InnerText
            lblNextDest.Text = m_node.ChildNodes.Item(1).InnerText
            lblNextServiceType.Text = m_node.ChildNodes.Item(2).InnerText
            lblNextDepartingTime.Text = m_node.ChildNodes.Item(3).InnerText
        Next

        m_nodelist = m_xmld.SelectNodes("/nextdest/customsb/following")

        For Each m_node In m_nodelist
            lblNextScheduled2.Text = m_node.ChildNodes.Item(0).InnerText
            lblNextDest2.Text = m_node.ChildNodes.Item(1).InnerText
            lblNextServiceType2.Text = m_node.ChildNodes.Item(2).InnerText
            lblNextDepartingTime2.Text = m_node.ChildNodes.Item(3).InnerText
        Next


    End Sub

    ''' <summary>
    ''' Shared so other forms can call it without a reference. It acts on the default instance that
    ''' My.Forms holds.
    ''' </summary>
    Public Shared Sub RemoveOverride()
        My.Forms.frmBoard.RestoreDisplay()
    End Sub

    ''' <summary>
    ''' The next-service row is brought back only when no custom status message is active, so a
    ''' message on screen is left in place.
    ''' </summary>
    Private Sub RestoreDisplay()
        'This method is used to restore the board to its not empty display. This code is found in
        'other sub methods and is now set to a method, so less copies exist.
        lblDeparting.Visible = True
        lblDepartingTime.Visible = True
        lblScheduled.Visible = True
        lblServiceType.Visible = True
        lblDestination.Visible = True
        picIconNoTrains.Visible = False
        lblNoTrains.Visible = False

        If CustomStatus <> True Then
            lblNextTitle.Visible = True
            lblNextDest.Visible = True
            lblNextScheduled.Visible = True
            lblNextDeparting.Visible = True
            lblNextServiceType.Visible = True
            lblNextDepartingTime.Visible = True

            lblStatus.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Writes the shown departure to controlpanelinfo.xml by child position: 0 destination, 1
    ''' scheduled, 2 service type, 3 minutes, 4 Stype, 5 East Richmond flag, 6 "True", 7 Dest. Load
    ''' resets child 6 to "False", so "True" there marks that the board has written at least once
    ''' since start.
    ''' </summary>
    Private Sub OutputPanelInfo()
        m_xmld.Load(ApplicationPath & "controlpanelinfo.xml")
        m_nodelist = m_xmld.SelectNodes("/info/nextservice")

        For Each m_node In m_nodelist
            m_node.ChildNodes.Item(0).InnerText = lblDestination.Text
            m_node.ChildNodes.Item(1).InnerText = lblScheduled.Text
            m_node.ChildNodes.Item(2).InnerText = lblServiceType.Text

            ' At exactly 60 the number is still written, though the label is hidden above. Above
            ' 60, e.g. 999, "..." is written instead.
            If DepartingTime <= 60 Then
                m_node.ChildNodes.Item(3).InnerText = lblDepartingTime.Text
            ElseIf DepartingTime > 60 Then
                m_node.ChildNodes.Item(3).InnerText = "..."
            End If

            m_node.ChildNodes.Item(4).InnerText = Stype
            m_node.ChildNodes.Item(5).InnerText = ExemptEastRichmond
            m_node.ChildNodes.Item(6).InnerText = "True"
            m_node.ChildNodes.Item(7).InnerText = Dest
        Next
        m_xmld.Save(ApplicationPath & "controlpanelinfo.xml")
    End Sub


    Private Sub StatusMessage()
        If CustomStatus <> True Then
            StatusNext()
        End If

        If CustomStatus <> True Then
            StatusNext2()    'Since I created the method, not apart of the original code but apart of it now anyway, this is here to load it. (The StatusNext2() Method.)
        End If

        If CustomStatus = True Then
            m_xmld.Load(ApplicationPath & "customstatusmessage.xml")

            If CustomStatus1 = True Then
                m_nodelist = m_xmld.SelectNodes("/customstatus/message1")

                For Each m_node In m_nodelist
                    CustomMsg1 = m_node.ChildNodes.Item(0).InnerText
                Next
            End If

            If CustomStatus2 = True Then
                m_nodelist = m_xmld.SelectNodes("/customstatus/message2")

                For Each m_node In m_nodelist
                    CustomMsg2 = m_node.ChildNodes.Item(0).InnerText
                Next
            End If

            ' Phases go: next services, then message 1, then message 2, then back to next
            ' services. A phase whose message is off is skipped. The checks are separate Ifs, so
            ' when a phase ends, the one after it runs in the same call. A phase ends only when
            ' this sub runs and finds the count at exactly 10.
            If Cycle1 = False And Cycle2 = False Then
                StatusNext()
                StatusNext2()
                tmrMessageInterval.Enabled = True

                If MessageRefreshIndex = 10 Then
                    MessageRefreshIndex = 0
                    Cycle1 = True
                End If
            End If

            If Cycle1 = True And Cycle2 = False And CustomStatus1 = True Then
                ShowStatusMessage(CustomMsg1)
                tmrMessageInterval.Enabled = True

                If MessageRefreshIndex = 10 Then
                    MessageRefreshIndex = 0
                    Cycle2 = True
                End If
            ElseIf Cycle1 = True And Cycle2 = False And CustomStatus1 <> True Then
                Cycle2 = True
            End If

            If Cycle1 = True And Cycle2 = True And CustomStatus2 = True Then
                ShowStatusMessage(CustomMsg2)
                tmrMessageInterval.Enabled = True

                If MessageRefreshIndex = 10 Then
                    MessageRefreshIndex = 0
                    Cycle1 = False
                    Cycle2 = False
                End If
            ElseIf Cycle1 = True And Cycle2 = True And CustomStatus2 <> True Then
                Cycle1 = False
                Cycle2 = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' A message phase: hides the next services and shows the message in the status line. Each
    ''' message phase does it itself, as message 1's phase may have been skipped.
    ''' </summary>
    Private Sub ShowStatusMessage(Message As String)
        lblNextTitle.Visible = False
        lblNextDest.Visible = False
        lblNextScheduled.Visible = False
        lblNextDeparting.Visible = False
        lblNextServiceType.Visible = False
        lblNextDepartingTime.Visible = False

        If CustomSB = False Then
            lblStatus.Visible = True
        End If
        lblStatus.Text = Message
    End Sub

    ''' <summary>
    ''' With a 1000 ms interval, this stops itself after about 10 s. StatusMessage reads the count
    ''' of 10 to move to the next phase and sets it back to 0.
    ''' </summary>
    Private Sub tmrMessageInterval_Tick(sender As Object, e As EventArgs) Handles tmrMessageInterval.Tick
        MessageRefreshIndex = MessageRefreshIndex + 1
        If MessageRefreshIndex = 10 Then
            tmrMessageInterval.Enabled = False
        End If
    End Sub

    Private Sub StatusNext()
        lblStatus.Visible = False
        lblNextTitle.Visible = True
        lblNextScheduled.Visible = True
        lblNextDest.Visible = True
        lblNextServiceType.Visible = True
        lblNextDepartingTime.Visible = True
        lblNextDeparting.Visible = True

        lblNextScheduled.Text = NextServiceSch

        If NextServiceDest = "GlenWaverley" Then
            NextServiceDest = "Glen Waverley"
        End If
        If NextServiceDest = "UpperFerntreeGully" Then
            NextServiceDest = "Upper Ferntree Gully"
        End If

        lblNextDest.Text = NextServiceDest

        If NextServiceType = "limitedexpress" Or NextServiceType = "limitedexpress2" Or NextServiceType = "limitedexpress3" Or NextServiceType = "limitedexpress4" Or NextServiceType = "limitedexpress5" Or NextServiceType = "limitedexpress6" Or NextServiceType = "limitedexpress7" Or NextServiceType = "limitedexpress8" Then
            NextServiceType = "Limited Express"
        ElseIf NextServiceType = "stoppingallstations" Then
            NextServiceType = "Stops All Stations"
        End If


        If NextServiceType = "Stops All Stations" And NextExemptEastRichmond = 1 Then
            NextServiceType = "All Except East Richmond"
        End If
        lblNextServiceType.Text = NextServiceType

        ' This comparison converts the text to a number. "min" is used only at exactly 1, so 0
        ' reads "0 mins".
        If NextServiceDepartingTime > 60 Then
            lblNextDepartingTime.Visible = False
            lblNextDeparting.Visible = False
        Else
            lblNextDepartingTime.Visible = True
            lblNextDeparting.Visible = True
        End If
        If NextServiceDepartingTime = 1 Then
            lblNextDeparting.Text = "min"
        Else
            lblNextDeparting.Text = "mins"
        End If
        lblNextDepartingTime.Text = NextServiceDepartingTime

    End Sub


    Private Sub StatusNext2()   'Change 'Next' onto the second next item.
        lblStatus.Visible = False
        lblNextTitle.Visible = True
        lblNextScheduled2.Visible = True
        lblNextDest2.Visible = True
        lblNextServiceType2.Visible = True
        lblNextDepartingTime2.Visible = True
        lblNextDeparting2.Visible = True

        lblNextScheduled2.Text = NextServiceSch2

        If NextServiceDest2 = "GlenWaverley" Then
            NextServiceDest2 = "Glen Waverley"
        End If
        If NextServiceDest2 = "UpperFerntreeGully" Then
            NextServiceDest2 = "Upper Ferntree Gully"
        End If

        lblNextDest2.Text = NextServiceDest2

        If NextServiceType2 = "limitedexpress" Or NextServiceType2 = "limitedexpress2" Or NextServiceType2 = "limitedexpress3" Or NextServiceType2 = "limitedexpress4" Or NextServiceType2 = "limitedexpress5" Or NextServiceType2 = "limitedexpress6" Or NextServiceType2 = "limitedexpress7" Or NextServiceType2 = "limitedexpress8" Then
            NextServiceType2 = "Limited Express"
        ElseIf NextServiceType2 = "stoppingallstations" Then
            NextServiceType2 = "Stops All Stations"
        End If


        If NextServiceType2 = "Stops All Stations" And NextExemptEastRichmond2 = 1 Then
            NextServiceType2 = "All Except East Richmond"
        End If
        lblNextServiceType2.Text = NextServiceType2

        If NextServiceDepartingTime2 > 60 Then
            lblNextDepartingTime2.Visible = False
            lblNextDeparting2.Visible = False
        Else
            lblNextDepartingTime2.Visible = True
            lblNextDeparting2.Visible = True
        End If
        If NextServiceDepartingTime2 = 1 Then
            lblNextDeparting2.Text = "min"
        Else
            lblNextDeparting2.Text = "mins"
        End If
        lblNextDepartingTime2.Text = NextServiceDepartingTime2

    End Sub

    Private Sub frmBoard_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        'On shutdown, allow access to the sub one user again.
        frmControlPanel.Close()
        frmCustom.Close()
        frmStoppingPattern.Close()
        frmCustomStoppingPtn.Close()
        frmCustomServicesBar.Close()
        frmTitleScreen.Show()
        frmTitleScreen.ExitEvent()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Keeps the second next-service row in step with the first. Each row-2 label is hidden when
    ''' its row-1 label is hidden, and shown again only if the second service departs within 60
    ''' minutes.
    ''' </summary>
    Private Sub tmrTick_Tick(sender As Object, e As EventArgs) Handles tmrTick.Tick
        'This timer is to sync the next departing in 1 minute information, make sure it doesn't break down
        'and shows it at an earlier time due to rounding off issues.

        'The code here will only run if the board's next departing values have been displaying 1 minute services.
        'However, if they are displaying longer times, the secondary information will disappear, and access the next
        'next departing value, which could only be 2 minutes.

        If lblNextScheduled.Visible = False Then
            lblNextScheduled2.Visible = False
        End If
        If lblNextDest.Visible = False Then
            lblNextDest2.Visible = False
        End If
        If lblNextServiceType.Visible = False Then
            lblNextServiceType2.Visible = False
        End If
        If lblNextDepartingTime.Visible = False Then
            lblNextDepartingTime2.Visible = False
        End If
        If lblNextDeparting.Visible = False Then
            lblNextDeparting2.Visible = False
        End If

        If lblNextScheduled.Visible = True Then
            If NextServiceDepartingTime2 <= 60 Then
                lblNextScheduled2.Visible = True
            End If
        End If
        If lblNextDest.Visible = True Then
            If NextServiceDepartingTime2 <= 60 Then
                lblNextDest2.Visible = True
            End If
        End If
        If lblNextServiceType.Visible = True Then
            If NextServiceDepartingTime2 <= 60 Then
                lblNextServiceType2.Visible = True
            End If
        End If
        If lblNextDepartingTime.Visible = True Then
            If NextServiceDepartingTime2 <= 60 Then
                lblNextDepartingTime2.Visible = True
            End If
        End If
        If lblNextDeparting.Visible = True Then
            If NextServiceDepartingTime2 <= 60 Then
                lblNextDeparting2.Visible = True
            End If
        End If

    End Sub
End Class
