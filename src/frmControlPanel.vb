Imports System.Drawing.SystemIcons
Imports System.Xml
Imports System.Media
Imports System.IO
Imports Exp___DepartureBoard.My.Resources

Public Class frmControlPanel

    Dim m_xmld As XmlDocument
    Dim m_nodelist As XmlNodeList
    Dim m_node As XmlNode
    ''' <summary>
    ''' 5 + 4 is 9, stored as the string "9" so the default matches the "Platform 9" text shown in
    ''' cmbPlatform.
    ''' </summary>
    Dim Platform As String = 5 + 4
    Dim Status1Enabled, Status2Enabled As Boolean
    Dim Message1, Message2 As String
    Dim InfoUpdated As Boolean
    Dim CustomSP As Boolean

    Private Sub frmControlPanel_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        'Shows board and custom status message forms
        frmBoard.Show()
        frmCustom.Show()

        ' One XmlDocument serves both XML files, so every routine reloads the file it needs before
        ' selecting nodes. Skipping the Load would query whichever file was loaded last.
        m_xmld = New XmlDocument

        'Adds platform values to combobox
        cmbPlatform.Items.Add("Platform 7")
        cmbPlatform.Items.Add("Platform 9")

        'Sets enabled messages to default status
        CheckBoxState()

        'Sets status message field to bold status message
        MessageState()

    End Sub

    Private Sub CheckBoxState()

        'Loads state manager
        m_xmld.Load(frmBoard.ApplicationPath & "customstatusmessage.xml")

        'The root node
        m_nodelist = m_xmld.SelectNodes("/customstatus/status")

        'Gets information from each node in /customstatus/status
        For Each m_node In m_nodelist

            'Gets enabled status node and sets enabled variable in code
            Status1Enabled = m_node.ChildNodes.Item(0).InnerText
            Status2Enabled = m_node.ChildNodes.Item(1).InnerText

        Next

        'Sets information in XML
        chkStatus1.Checked = Status1Enabled
        If Status1Enabled = True Then
            ' Only the True case sets a colour here, so a False status keeps the designer's
            ' default colour.
            chkStatus1.ForeColor = Color.FromArgb(0, 255, 0)
        End If
        chkStatus2.Checked = Status2Enabled
        If Status2Enabled = True Then
            chkStatus2.ForeColor = Color.FromArgb(0, 255, 0)
        End If

    End Sub

    Private Sub MessageState()

        'Loads state manager
        m_xmld.Load(frmBoard.ApplicationPath & "customstatusmessage.xml")

        'Gets root node
        m_nodelist = m_xmld.SelectNodes("/customstatus/message1")
        For Each m_node In m_nodelist
            txtStatus1.Text = m_node.ChildNodes.Item(0).InnerText
        Next

        m_nodelist = m_xmld.SelectNodes("/customstatus/message2")

        'Gets root node
        For Each m_node In m_nodelist
            txtStatus2.Text = m_node.ChildNodes.Item(0).InnerText
        Next

    End Sub

    ''' <summary>
    ''' Order matters here. CheckTxtUpdate ends by calling ParseNextService, which fills the
    ''' next-service labels, and InfoUpdateStatus runs after it so its "..." placeholders overwrite
    ''' those values whenever the updated flag is False.
    ''' </summary>
    Private Sub tmrTick_Tick(sender As Object, e As EventArgs) Handles tmrTick.Tick

        'Checks if text is updated
        CheckTxtUpdate()

        'Checks if nextservice is updated
        InfoUpdateStatus()

        'Updates time
        lblCurrentTime.Text = TimeOfDay.ToString("HH:mm:ss")

        ' The timer keeps the default interval of 100 ms, so the whole Resources folder is copied
        ' over Resources-Secondary, overwriting existing files, about ten times a second.
        DuplicateResources()

    End Sub

    Private Sub DuplicateResources()

        'Copies all files in the directory to resources-secondary location
        My.Computer.FileSystem.CopyDirectory(frmBoard.ApplicationPath, frmBoard.ApplicationPath.TrimEnd("\"c) & "-Secondary", True)

    End Sub

    Private Sub InfoUpdateStatus()

        'Loads state manager
        m_xmld.Load(frmBoard.ApplicationPath & "controlpanelinfo.xml")

        'Gets root node
        m_nodelist = m_xmld.SelectNodes("/info/nextservice")
        For Each m_node In m_nodelist
            ' Index 6 of nextservice is the updated flag and index 8 holds the platform, so adding
            ' or reordering XML children shifts both.
            InfoUpdated = m_node.ChildNodes.Item(6).InnerText
        Next

        'If updated is checked as true
        If InfoUpdated = True Then

            'Enables view stop pattern button
            If Not CustomSP Then
                ' This is skipped while CustomSP is set, so a tick never re-enables the button
                ' after DisableSP.
                btnViewStoppingPtn.Enabled = True
                btnViewStoppingPtn.Text = "View Stopping Pattern"
                btnViewStoppingPtn.BackColor = Color.PaleGreen
            End If

            'Changes back colour to white to reflect new info
            lblNextSch.BackColor = Color.White
            lblNextDest.BackColor = Color.White
            lblNextStype.BackColor = Color.White
            lblNextDeparting.BackColor = Color.White

            'If not true then show the next service fields as updating
        ElseIf InfoUpdated = False Then

            'Disables view stop pattern button
            If Not CustomSP Then
                btnViewStoppingPtn.Enabled = False
                btnViewStoppingPtn.Text = "Updating..."
                btnViewStoppingPtn.BackColor = Color.LightGray
            End If

            'Sets next service fields to three dots to show they are updating
            lblNextSch.Text = "..."
            lblNextDest.Text = "..."
            lblNextStype.Text = "..."
            lblNextDeparting.Text = "..."

        End If

    End Sub

    Private Sub CheckTxtUpdate()

        'Loads state manager
        m_xmld.Load(frmBoard.ApplicationPath & "customstatusmessage.xml")

        'Gets root node
        m_nodelist = m_xmld.SelectNodes("/customstatus/message1")

        For Each m_node In m_nodelist

            'Sets value in textbox
            Dim CustomMessagetxt = m_node.ChildNodes.Item(0).InnerText

            ' The submit button stays disabled while the box matches the saved text. It becomes
            ' available only after an edit and shows Updated again on the first tick after saving.
            If CustomMessagetxt = txtStatus1.Text Then
                lblTxtUpdate1.Text = "Updated"
                lblTxtUpdate1.ForeColor = Color.FromArgb(0, 255, 0)
                btnSubmit1.Enabled = False
            Else
                lblTxtUpdate1.Text = "Not Updated"
                lblTxtUpdate1.ForeColor = Color.FromArgb(255, 0, 0)
                btnSubmit1.Enabled = True
            End If

        Next

        'Gets root node
        m_nodelist = m_xmld.SelectNodes("/customstatus/message2")

        For Each m_node In m_nodelist

            'Sets value in textbox
            Dim CustomMessagetxt = m_node.ChildNodes.Item(0).InnerText

            If CustomMessagetxt = txtStatus2.Text Then
                lblTxtUpdate2.Text = "Updated"
                lblTxtUpdate2.ForeColor = Color.FromArgb(0, 255, 0)
                btnSubmit2.Enabled = False
            Else
                lblTxtUpdate2.Text = "Not Updated"
                lblTxtUpdate2.ForeColor = Color.FromArgb(255, 0, 0)
                btnSubmit2.Enabled = True
            End If

        Next

        ' Because of this call, the next service is re-read on every tick.
        ParseNextService()

    End Sub

    Private Sub ParseNextService()

        'Loads state manager
        m_xmld.Load(frmBoard.ApplicationPath & "controlpanelinfo.xml")

        'Gets root node
        m_nodelist = m_xmld.SelectNodes("/info/nextservice")

        For Each m_node In m_nodelist

            'Gets information from nodes
            lblNextDest.Text = m_node.ChildNodes.Item(0).InnerText
            lblNextSch.Text = m_node.ChildNodes.Item(1).InnerText
            lblNextStype.Text = m_node.ChildNodes.Item(2).InnerText
            lblNextDeparting.Text = m_node.ChildNodes.Item(3).InnerText

            'If service is not present (the board then reports an empty destination), sets status messages as three dots
            If lblNextDest.Text = "" Then
                lblNextSch.Text = "..."
                lblNextDest.Text = "..."
                lblNextStype.Text = "..."
                lblNextDeparting.Text = "..."
            End If

        Next

    End Sub

    Private Sub chkStatus1_Click(sender As Object, e As EventArgs) Handles chkStatus1.Click

        'Loads state manager
        m_xmld.Load(frmBoard.ApplicationPath & "customstatusmessage.xml")

        'If status is enabled change interface
        If chkStatus1.Checked Then

            'Sets enabled status to true
            Status1Enabled = True

            'Changes display of status to green
            chkStatus1.ForeColor = Color.FromArgb(0, 255, 0)

            'Gets root node
            m_nodelist = m_xmld.SelectNodes("/customstatus/status")

            'Sets child node 0 to value of Status1Enabled in XML
            For Each m_node In m_nodelist
                ' Assigning the Boolean stores "True" or "False", the form CheckBoxState reads
                ' back.
                m_node.ChildNodes(0).InnerText = Status1Enabled
            Next

        Else

            If chkStatus1.Checked = False Then

                'Sets enabled status to false
                Status1Enabled = False

                'Changes display of status to black
                chkStatus1.ForeColor = Color.FromArgb(0, 0, 0)

                'Gets root node
                m_nodelist = m_xmld.SelectNodes("/customstatus/status")

                'Sets child node 0 to value of Status1Enabled in XML
                For Each m_node In m_nodelist
                    m_node.ChildNodes(0).InnerText = Status1Enabled
                Next

            End If

        End If

        ' The file is reloaded at the start of this handler, so message text saved since the last
        ' load is written back unchanged.
        m_xmld.Save(frmBoard.ApplicationPath & "customstatusmessage.xml")

    End Sub

    Private Sub chkStatus2_Click(sender As Object, e As EventArgs) Handles chkStatus2.Click

        'Loads state manager
        m_xmld.Load(frmBoard.ApplicationPath & "customstatusmessage.xml")

        'If status is enabled change interface
        If chkStatus2.Checked Then

            'Sets enabled status to true
            Status2Enabled = True

            'Changes display of status to green
            chkStatus2.ForeColor = Color.FromArgb(0, 255, 0)

            'Gets root node
            m_nodelist = m_xmld.SelectNodes("/customstatus/status")

            'Sets child node 1 to value of Status2Enabled in XML
            For Each m_node In m_nodelist
                m_node.ChildNodes(1).InnerText = Status2Enabled
            Next

        Else

            If chkStatus2.Checked = False Then

                'Sets enabled status to false
                Status2Enabled = False

                'Changes display of status to black
                chkStatus2.ForeColor = Color.FromArgb(0, 0, 0)

                'Gets root node
                m_nodelist = m_xmld.SelectNodes("/customstatus/status")

                'Sets child node 1 to value of Status2Enabled in XML
                For Each m_node In m_nodelist
                    m_node.ChildNodes(1).InnerText = Status2Enabled
                Next

            End If

        End If

        m_xmld.Save(frmBoard.ApplicationPath & "customstatusmessage.xml")

    End Sub

    Private Sub cmbPlatform_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbPlatform.SelectedIndexChanged

        'Selects profile according to selected platform
        Select Case cmbPlatform.Text
            Case "Platform 7"

                'Changes values to match
                Platform = "7"

            Case "Platform 9"

                'Changes values to match
                Platform = "9"

        End Select

        'Loads state manager
        m_xmld.Load(frmBoard.ApplicationPath & "controlpanelinfo.xml")

        'Gets root node
        m_nodelist = m_xmld.SelectNodes("/info/nextservice")
        For Each m_node In m_nodelist
            ' Platform is written even when the combobox text matched neither case, and then the
            ' previous value is kept.
            m_node.ChildNodes(8).InnerText = Platform
        Next

        m_xmld.Save(frmBoard.ApplicationPath & "controlpanelinfo.xml")

    End Sub

    Private Sub btnSubmit1_Click(sender As Object, e As EventArgs) Handles btnSubmit1.Click

        'Loads state manager
        m_xmld.Load(frmBoard.ApplicationPath & "customstatusmessage.xml")

        'Submits message
        Message1 = txtStatus1.Text

        'Gets root node
        m_nodelist = m_xmld.SelectNodes("/customstatus/message1")

        'Sets information
        For Each m_node In m_nodelist
            m_node.ChildNodes(0).InnerText = Message1
        Next

        m_xmld.Save(frmBoard.ApplicationPath & "customstatusmessage.xml")

    End Sub

    Private Sub btnSubmit2_Click(sender As Object, e As EventArgs) Handles btnSubmit2.Click

        'Loads state manager
        m_xmld.Load(frmBoard.ApplicationPath & "customstatusmessage.xml")

        'Submits message
        Message2 = txtStatus2.Text

        'Gets root node
        m_nodelist = m_xmld.SelectNodes("/customstatus/message2")

        'Sets information
        For Each m_node In m_nodelist
            m_node.ChildNodes(0).InnerText = Message2
        Next

        m_xmld.Save(frmBoard.ApplicationPath & "customstatusmessage.xml")

    End Sub

    Private Sub btnClear1_Click(sender As Object, e As EventArgs) Handles btnClear1.Click

        'Loads state manager
        m_xmld.Load(frmBoard.ApplicationPath & "customstatusmessage.xml")

        'Gets root node
        m_nodelist = m_xmld.SelectNodes("/customstatus/message1")

        'Clears text box
        txtStatus1.Text = Nothing

        'Sets inner text of messagenode to nothing
        For Each m_node In m_nodelist
            ' The empty string matches the emptied textbox, so the next tick shows Updated.
            m_node.ChildNodes(0).InnerText = ""
        Next

        m_xmld.Save(frmBoard.ApplicationPath & "customstatusmessage.xml")

    End Sub

    Private Sub btnClear2_Click(sender As Object, e As EventArgs) Handles btnClear2.Click

        'Loads state manager
        m_xmld.Load(frmBoard.ApplicationPath & "customstatusmessage.xml")

        'Gets root node
        m_nodelist = m_xmld.SelectNodes("/customstatus/message2")

        'Clears text box
        txtStatus2.Text = Nothing

        'Sets inner text of messagenode to nothing
        For Each m_node In m_nodelist
            m_node.ChildNodes(0).InnerText = ""
        Next

        m_xmld.Save(frmBoard.ApplicationPath & "customstatusmessage.xml")

    End Sub

    Private Sub btnViewStoppingPtn_Click(sender As Object, e As EventArgs) Handles btnViewStoppingPtn.Click

        'Shows new form
        frmStoppingPattern.Show()

    End Sub

    ''' <summary>
    ''' Inside a Shared method, frmControlPanel names the form's default instance, so these calls
    ''' change that instance only.
    ''' </summary>
    Public Shared Sub CustomSPEnabled()

        'Disables stopping ptn view because info is customised
        frmControlPanel.DisableSP()

    End Sub

    Public Shared Sub CustomSPDisabled()

        'Enables stopping ptn view because info is no longer customised
        frmControlPanel.EnableSP()

    End Sub

    Public Sub DisableSP()

        CustomSP = True
        btnViewStoppingPtn.Enabled = False
        btnViewStoppingPtn.Text = "Not available"
        btnViewStoppingPtn.BackColor = Color.LightGray

    End Sub

    Public Sub EnableSP()

        CustomSP = False
        btnViewStoppingPtn.Enabled = True
        btnViewStoppingPtn.Text = "View Stopping Pattern"
        btnViewStoppingPtn.BackColor = Color.PaleGreen

    End Sub

    Private Sub btnPlatformWA_Click(sender As Object, e As EventArgs) Handles btnPlatformWA.Click

        'Plays platform warning announcement according to selected platform
        If Platform = 5 + 2 Then
            My.Computer.Audio.Play(frmBoard.ApplicationPath & "Train Departing 7.wav")
        Else
            If Platform = 5 + 4 Then
                My.Computer.Audio.Play(frmBoard.ApplicationPath & "Train Departing 9.wav")
            End If
        End If

    End Sub

End Class
