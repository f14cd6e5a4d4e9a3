' Edits two departure entries, "next" and "following", stored in customdest.xml under the
' application path, and shows a live preview of them. On load the text boxes are filled from the
' file. A timer then copies the boxes into the preview labels and re-reads the file to show or
' hide a disabled notice based on the override status. Each update button reloads the file,
' overwrites the matching entries from the boxes and saves it, so other parts of the file keep
' their on-disk contents. All handlers share one XmlDocument and node fields, and they depend on
' the load handler having created the document.
Imports System.Xml
Public Class frmCustomServicesBar

#Region "Variables"
    ''' <summary>
    ''' Created once in Load and reused by every handler; each handler reloads it from disk before
    ''' reading or writing, so no document content carries over between calls.
    ''' </summary>
    Dim m_xmld As XmlDocument

    Dim m_nodelist As XmlNodeList

    Dim m_node As XmlNode

    ''' <summary>
    ''' Last override flag read by the timer; it keeps its previous value when no overridestatus
    ''' node matches.
    ''' </summary>
    Dim CSBstatus As Boolean
#End Region

#Region "Loading Current Stats"
    Private Sub frmCustomServicesBar_Load(sender As Object, e As EventArgs) Handles Me.Load

        'Assigning XML Document to variable
        m_xmld = New XmlDocument()

        'Loading XML file
        m_xmld.Load(frmBoard.ApplicationPath & "customdest.xml")

        'Obtaining data from XML file
        m_nodelist = m_xmld.SelectNodes("/nextdest/customsb/next")
        'data from next to text boxes
        For Each m_node In m_nodelist

            ' Children are read by position, not by name: 0 scheduled, 1 destination, 2 service
            ' type, 3 departing. A node with fewer than four children fails here, and if several
            ' nodes match, the last one's values stay in the boxes.
            txtScheduled1.Text = m_node.ChildNodes.Item(0).InnerText
            txtDestination1.Text = m_node.ChildNodes.Item(1).InnerText
            txtStype1.Text = m_node.ChildNodes.Item(2).InnerText
            txtDeparting1.Text = m_node.ChildNodes.Item(3).InnerText

        Next

        'Obtaining data from XML file
        m_nodelist = m_xmld.SelectNodes("/nextdest/customsb/following")
        'data from following to text boxes
        For Each m_node In m_nodelist

            txtScheduled2.Text = m_node.ChildNodes.Item(0).InnerText
            txtDestination2.Text = m_node.ChildNodes.Item(1).InnerText
            txtStype2.Text = m_node.ChildNodes.Item(2).InnerText
            txtDeparting2.Text = m_node.ChildNodes.Item(3).InnerText

        Next
    End Sub
#End Region

#Region "Tick Function"
    ''' <summary>
    ''' Runs on every timer tick, so the file is read from disk each time and changes made to it
    ''' elsewhere show up on the next tick.
    ''' </summary>
    Private Sub tmrTick_Tick(sender As Object, e As EventArgs) Handles tmrTick.Tick

        'Update Preview Text to Current Entry
        lblPreviewScheduled1.Text = txtScheduled1.Text
        lblPreviewDestination1.Text = txtDestination1.Text
        lblPreviewStype1.Text = txtStype1.Text
        lblPreviewDepartingTime1.Text = txtDeparting1.Text

        lblPreviewScheduled2.Text = txtScheduled2.Text
        lblPreviewDestination2.Text = txtDestination2.Text
        lblPreviewStype2.Text = txtStype2.Text
        lblPreviewDepartingTime2.Text = txtDeparting2.Text

        'Loading XML file
        m_xmld.Load(frmBoard.ApplicationPath & "customdest.xml")

        'Obtaining override status
        m_nodelist = m_xmld.SelectNodes("/nextdest/overridestatus")
        For Each m_node In m_nodelist

            ' Third child of overridestatus; CBool accepts text such as "True" or "False", and
            ' other text throws.
            CSBstatus = CBool(m_node.ChildNodes.Item(2).InnerText)

        Next

        ' A false flag shows the disabled notice and a true flag hides it, so the label follows
        ' the file on every tick.
        If CSBstatus = False Then

            DisableCSB()

        End If

        If CSBstatus = True Then

            EnableCSB()

        End If

    End Sub
#End Region

#Region "Update Button"
    Private Sub btnUpdate1_Click(sender As Object, e As EventArgs) Handles btnUpdate1.Click

        'Loading XML file
        m_xmld.Load(frmBoard.ApplicationPath & "customdest.xml")

        m_nodelist = m_xmld.SelectNodes("/nextdest/customsb/next")

        ' Every matching next node receives the same four values, in the same child order used
        ' when loading.
        For Each m_node In m_nodelist

            'Getting values from text boxes
            m_node.ChildNodes.Item(0).InnerText = txtScheduled1.Text
            m_node.ChildNodes.Item(1).InnerText = txtDestination1.Text
            m_node.ChildNodes.Item(2).InnerText = txtStype1.Text
            m_node.ChildNodes.Item(3).InnerText = txtDeparting1.Text

        Next

        'Saving changes
        m_xmld.Save(frmBoard.ApplicationPath & "customdest.xml")
    End Sub

    ''' <summary>
    ''' Same as the first update button but for the following entry.
    ''' </summary>
    Private Sub btnUpdate2_Click(sender As Object, e As EventArgs) Handles btnUpdate2.Click

        'Loading XML file
        m_xmld.Load(frmBoard.ApplicationPath & "customdest.xml")

        m_nodelist = m_xmld.SelectNodes("/nextdest/customsb/following")

        For Each m_node In m_nodelist

            'Getting values from text boxes
            m_node.ChildNodes.Item(0).InnerText = txtScheduled2.Text
            m_node.ChildNodes.Item(1).InnerText = txtDestination2.Text
            m_node.ChildNodes.Item(2).InnerText = txtStype2.Text
            m_node.ChildNodes.Item(3).InnerText = txtDeparting2.Text

        Next

        'Saving changes
        m_xmld.Save(frmBoard.ApplicationPath & "customdest.xml")
    End Sub

    ''' <summary>
    ''' Writes both entries with a single load and save instead of two separate file writes.
    ''' </summary>
    Private Sub btnUpdateAll_Click(sender As Object, e As EventArgs) Handles btnUpdateAll.Click

        'Loading XML file
        m_xmld.Load(frmBoard.ApplicationPath & "customdest.xml")


        'FOR THE NEXT ONE
        m_nodelist = m_xmld.SelectNodes("/nextdest/customsb/next")

        For Each m_node In m_nodelist

            'Getting values from text boxes
            m_node.ChildNodes.Item(0).InnerText = txtScheduled1.Text
            m_node.ChildNodes.Item(1).InnerText = txtDestination1.Text
            m_node.ChildNodes.Item(2).InnerText = txtStype1.Text
            m_node.ChildNodes.Item(3).InnerText = txtDeparting1.Text

        Next

        'FOR THE FOLLOWING SERVICE
        m_nodelist = m_xmld.SelectNodes("/nextdest/customsb/following")

        For Each m_node In m_nodelist

            'Getting values from text boxes
            m_node.ChildNodes.Item(0).InnerText = txtScheduled2.Text
            m_node.ChildNodes.Item(1).InnerText = txtDestination2.Text
            m_node.ChildNodes.Item(2).InnerText = txtStype2.Text
            m_node.ChildNodes.Item(3).InnerText = txtDeparting2.Text

        Next

        'Saving changes
        m_xmld.Save(frmBoard.ApplicationPath & "customdest.xml")
    End Sub
#End Region

#Region "Subroutines"

    Private Sub DisableCSB()

        ' The notice label is visible only while the override flag read from the file is false.
        lblDisabledWT.Visible = True

    End Sub

    Private Sub EnableCSB()

        lblDisabledWT.Visible = False

    End Sub

#End Region

End Class
