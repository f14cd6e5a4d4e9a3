' Mirrors the control panel's chosen next service onto a stopping-pattern screen. On each timer
' tick it reads the next service's fields from controlpanelinfo.xml and shows its destination and
' service type. It then uses the stored key and stopping type to pick a matching entry in
' servicelist.xml and copies that entry's first 27 child values into the pattern labels. The
' fields filled in the first half of the tick are the only link to the second half, so the two
' files must be read in that order. Two shared methods let other code show or hide the custom
' pattern label on the form's default instance.
Imports System.IO
Imports System.Xml

Public Class frmStoppingPattern
    Dim m_xmld As XmlDocument
    Dim m_nodelist As XmlNodeList
    Dim m_node As XmlNode
    ''' <summary>
    ''' These fields are filled from the last nextservice node read and keep their values between
    ''' ticks, so a control panel file with no such node leaves the previous service in place.
    ''' </summary>
    Dim Stype As String
    Dim Destination As String
    Dim ServiceType As String
    ''' <summary>
    ''' This is set from element text by implicit conversion, so the element must hold a whole
    ''' number; a value of 1 turns on the override at the end of the tick.
    ''' </summary>
    Dim ExemptEastRichmond As Integer
    Dim Dest As String

    Private Sub frmStoppingPattern_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The tick handler builds a fresh document every time, so this one is replaced on the
        ' first tick.
        m_xmld = New XmlDocument
    End Sub

    ''' <summary>
    ''' This shared entry point calls through the form's default instance, so it changes that
    ''' instance rather than any other open copy of the form.
    ''' </summary>
    Public Shared Sub CustomSPEnabled()
        frmStoppingPattern.DispCustomSP()
    End Sub

    Public Shared Sub CustomSPDisabled()
        frmStoppingPattern.HideCustomSP()

    End Sub

    Sub DispCustomSP()
        lblCustomSP.Visible = True
    End Sub

    Sub HideCustomSP()
        lblCustomSP.Visible = False
    End Sub

    Private Sub tmrTick_Tick(sender As Object, e As EventArgs) Handles tmrTick.Tick

        'CONTROL PANEL SECTION
        m_xmld = New XmlDocument

        ' The path is built by plain concatenation, so ApplicationPath must end with a path
        ' separator.
        m_xmld.Load(frmBoard.ApplicationPath & "controlpanelinfo.xml")
        m_nodelist = m_xmld.SelectNodes("/info/nextservice") 'Primarily get the next service in the nextservice node so we can display it.
        For Each m_node In m_nodelist
            ' Children are read by position, not by name (items 0, 2, 4, 5 and 7), so the
            ' nextservice element must keep its child order and have at least eight children. If
            ' there are several nextservice nodes, the last one wins.
            Destination = m_node.ChildNodes.Item(0).InnerText
            ServiceType = m_node.ChildNodes.Item(2).InnerText
            Stype = m_node.ChildNodes.Item(4).InnerText
            ExemptEastRichmond = m_node.ChildNodes.Item(5).InnerText
            Dest = m_node.ChildNodes.Item(7).InnerText
        Next

        lblDestination.Text = Destination
        lblServiceType.Text = ServiceType


        'DEPARTURE BOARD SECTION
        m_xmld.Load(frmBoard.ApplicationPath & "servicelist.xml")

        'This section is repeated from the TrainArrival file with a varying catch for the next destination:
        'Searches the service list XML file and filters only the appropriate service(s). (destination and servicetype)
        Dim xmlnodelistSearch As String
        ' For example, Dest "city" and Stype "express" give "/servicelist/city/express". Both
        ' values go straight into the XPath, so they must be valid element names.
        If Not Dest = "" Then
            xmlnodelistSearch = "/servicelist/" & Dest & "/" & Stype
            If Dest = "none" Then 'the board writes none when nothing departs: select the service list's empty entry
                xmlnodelistSearch = "/servicelist/empty"
            End If
            m_nodelist = m_xmld.SelectNodes(xmlnodelistSearch)
        Else 'no destination: the empty entry too, not the control panel nodes still in m_nodelist
            m_nodelist = m_xmld.SelectNodes("/servicelist/empty")
        End If

        ' If nothing matches, this loop body never runs and the labels keep the previous tick's
        ' pattern. Every matched node needs at least 27 child nodes, because Item returns Nothing
        ' past the end and reading InnerText would then fail. If several nodes match, the last
        ' one's values are shown.
        For Each m_node In m_nodelist
            lblPtn1.Text = m_node.ChildNodes.Item(0).InnerText
            lblPtn2.Text = m_node.ChildNodes.Item(1).InnerText
            lblPtn3.Text = m_node.ChildNodes.Item(2).InnerText
            lblPtn4.Text = m_node.ChildNodes.Item(3).InnerText
            lblPtn5.Text = m_node.ChildNodes.Item(4).InnerText
            lblPtn6.Text = m_node.ChildNodes.Item(5).InnerText
            lblPtn7.Text = m_node.ChildNodes.Item(6).InnerText
            lblPtn8.Text = m_node.ChildNodes.Item(7).InnerText
            lblPtn9.Text = m_node.ChildNodes.Item(8).InnerText
            lblPtn10.Text = m_node.ChildNodes.Item(9).InnerText
            lblPtn11.Text = m_node.ChildNodes.Item(10).InnerText
            lblPtn12.Text = m_node.ChildNodes.Item(11).InnerText
            lblPtn13.Text = m_node.ChildNodes.Item(12).InnerText
            lblPtn14.Text = m_node.ChildNodes.Item(13).InnerText
            lblPtn15.Text = m_node.ChildNodes.Item(14).InnerText
            lblPtn16.Text = m_node.ChildNodes.Item(15).InnerText
            lblPtn17.Text = m_node.ChildNodes.Item(16).InnerText
            lblPtn18.Text = m_node.ChildNodes.Item(17).InnerText
            lblPtn19.Text = m_node.ChildNodes.Item(18).InnerText
            lblPtn20.Text = m_node.ChildNodes.Item(19).InnerText
            lblPtn21.Text = m_node.ChildNodes.Item(20).InnerText
            lblPtn22.Text = m_node.ChildNodes.Item(21).InnerText
            lblPtn23.Text = m_node.ChildNodes.Item(22).InnerText
            lblPtn24.Text = m_node.ChildNodes.Item(23).InnerText
            lblPtn25.Text = m_node.ChildNodes.Item(24).InnerText
            lblPtn26.Text = m_node.ChildNodes.Item(25).InnerText
            lblPtn27.Text = m_node.ChildNodes.Item(26).InnerText

            'Set to default colour
            lblPtn1.BackColor = Color.FromArgb(255, 255, 255)
            lblPtn2.BackColor = Color.FromArgb(255, 255, 255)
            lblPtn3.BackColor = Color.FromArgb(255, 255, 255)
            lblPtn4.BackColor = Color.FromArgb(255, 255, 255)
            lblPtn5.BackColor = Color.FromArgb(255, 255, 255)
            lblPtn6.BackColor = Color.FromArgb(255, 255, 255)
            lblPtn7.BackColor = Color.FromArgb(255, 255, 255)
            lblPtn8.BackColor = Color.FromArgb(255, 255, 255)
            lblPtn9.BackColor = Color.FromArgb(255, 255, 255)
            lblPtn10.BackColor = Color.FromArgb(255, 255, 255)
            lblPtn11.BackColor = Color.FromArgb(255, 255, 255)
            lblPtn12.BackColor = Color.FromArgb(255, 255, 255)
            lblPtn13.BackColor = Color.FromArgb(255, 255, 255)
            lblPtn14.BackColor = Color.FromArgb(255, 255, 255)
            lblPtn15.BackColor = Color.FromArgb(255, 255, 255)
            lblPtn16.BackColor = Color.FromArgb(255, 255, 255)
            lblPtn17.BackColor = Color.FromArgb(255, 255, 255)
            lblPtn18.BackColor = Color.FromArgb(255, 255, 255)
            lblPtn19.BackColor = Color.FromArgb(255, 255, 255)
            lblPtn20.BackColor = Color.FromArgb(255, 255, 255)
            lblPtn21.BackColor = Color.FromArgb(255, 255, 255)
            lblPtn22.BackColor = Color.FromArgb(255, 255, 255)
            lblPtn23.BackColor = Color.FromArgb(255, 255, 255)
            lblPtn24.BackColor = Color.FromArgb(255, 255, 255)
            lblPtn25.BackColor = Color.FromArgb(255, 255, 255)
            lblPtn26.BackColor = Color.FromArgb(255, 255, 255)
            lblPtn27.BackColor = Color.FromArgb(255, 255, 255)
        Next

        'Esp. for East Richmond and only when all stations is set. 
        If (ExemptEastRichmond = 1) And (Stype = "stoppingallstations") Then
            lblPtn1.Text = "---"
        End If
    End Sub
End Class
