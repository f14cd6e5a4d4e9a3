' Lets the user view and edit a stopping pattern of 27 entries plus a service type, all stored in
' customdest.xml under the application path. The Load handler creates the shared XmlDocument and
' fills the text boxes from the file. The submit handler reloads the file, writes the boxes back
' into it and saves it. A timer re-reads the file on every tick and colours each box green when it
' matches the saved value and black when it differs, so unsaved edits stand out. The submit and
' tick handlers reuse m_xmld, which only the Load handler creates, so Load must run before either
' of them.
Imports System
Imports System.IO
Imports System.Xml
Public Class frmCustomStoppingPtn
    ''' <summary>
    ''' Shared document for all handlers. The submit and tick handlers call Load on it and never
    ''' create it, so it stays Nothing until the form's Load handler has run.
    ''' </summary>
    Dim m_xmld As XmlDocument
    ''' <summary>
    ''' Both fields are reused as the query result and the For Each control variable in every
    ''' handler, so neither keeps a meaningful value between events.
    ''' </summary>
    Dim m_nodelist As XmlNodeList
    Dim m_node As XmlNode
    ''' <summary>
    ''' Reads the file and copies it into the text boxes by child position: child 0 to txtPtn1 and
    ''' so on up to child 26 to txtPtn27, then child 27 to txtServiceType.
    ''' </summary>
    Private Sub frmCustomStoppingPtn_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Loads the stopping pattern data from the XML file

        m_xmld = New XmlDocument()
        ' The path is built by plain string concatenation with no separator added, so
        ' ApplicationPath must already end with one. A missing or malformed file raises an
        ' exception that this handler does not catch.
        m_xmld.Load(frmBoard.ApplicationPath & "customdest.xml")
        ' If no destination node matches, the loop below never runs and the boxes keep their
        ' designer text.
        m_nodelist = m_xmld.SelectNodes("/nextdest/customstoppingpattern/destination")

        ' Every matching node overwrites the same boxes, so with several destination nodes the
        ' last one in document order is what the user sees.
        For Each m_node In m_nodelist

            ' Children are read by index, not by element name. A destination with fewer than 28
            ' children makes Item return Nothing, and reading InnerText then throws. An XML
            ' comment placed among the children would shift every later index by one.
            txtPtn1.Text = m_node.ChildNodes.Item(0).InnerText
            txtPtn2.Text = m_node.ChildNodes.Item(1).InnerText
            txtPtn3.Text = m_node.ChildNodes.Item(2).InnerText
            txtPtn4.Text = m_node.ChildNodes.Item(3).InnerText
            txtPtn5.Text = m_node.ChildNodes.Item(4).InnerText
            txtPtn6.Text = m_node.ChildNodes.Item(5).InnerText
            txtPtn7.Text = m_node.ChildNodes.Item(6).InnerText
            txtPtn8.Text = m_node.ChildNodes.Item(7).InnerText
            txtPtn9.Text = m_node.ChildNodes.Item(8).InnerText
            txtPtn10.Text = m_node.ChildNodes.Item(9).InnerText
            txtPtn11.Text = m_node.ChildNodes.Item(10).InnerText
            txtPtn12.Text = m_node.ChildNodes.Item(11).InnerText
            txtPtn13.Text = m_node.ChildNodes.Item(12).InnerText
            txtPtn14.Text = m_node.ChildNodes.Item(13).InnerText
            txtPtn15.Text = m_node.ChildNodes.Item(14).InnerText
            txtPtn16.Text = m_node.ChildNodes.Item(15).InnerText
            txtPtn17.Text = m_node.ChildNodes.Item(16).InnerText
            txtPtn18.Text = m_node.ChildNodes.Item(17).InnerText
            txtPtn19.Text = m_node.ChildNodes.Item(18).InnerText
            txtPtn20.Text = m_node.ChildNodes.Item(19).InnerText
            txtPtn21.Text = m_node.ChildNodes.Item(20).InnerText
            txtPtn22.Text = m_node.ChildNodes.Item(21).InnerText
            txtPtn23.Text = m_node.ChildNodes.Item(22).InnerText
            txtPtn24.Text = m_node.ChildNodes.Item(23).InnerText
            txtPtn25.Text = m_node.ChildNodes.Item(24).InnerText
            txtPtn26.Text = m_node.ChildNodes.Item(25).InnerText
            txtPtn27.Text = m_node.ChildNodes.Item(26).InnerText
            ' Index 27 is the 28th child; the service type must come right after the 27 pattern
            ' entries.
            txtServiceType.Text = m_node.ChildNodes.Item(27).InnerText

        Next

    End Sub
    ''' <summary>
    ''' Writes the form back to disk using the same positional mapping that the Load handler reads.
    ''' </summary>
    Private Sub btnSubmitSP_Click(sender As Object, e As EventArgs) Handles btnSubmitSP.Click
        ' Submits the user-inputted stopping pattern data into the XML file

        m_xmld.Load(frmBoard.ApplicationPath & "customdest.xml")
        ' The document is reloaded from disk before editing, so anything else in the file changed
        ' since the form opened is kept when it is saved below.
        m_nodelist = m_xmld.SelectNodes("/nextdest/customstoppingpattern/destination")

        ' The same box values go into every destination node. With two destination nodes, both end
        ' up holding identical pattern and service-type text after a save.
        For Each m_node In m_nodelist

            ' Each child's whole content becomes the box text. Setting InnerText replaces any
            ' markup inside that child with a single text node.
            m_node.ChildNodes.Item(0).InnerText = txtPtn1.Text
            m_node.ChildNodes.Item(1).InnerText = txtPtn2.Text
            m_node.ChildNodes.Item(2).InnerText = txtPtn3.Text
            m_node.ChildNodes.Item(3).InnerText = txtPtn4.Text
            m_node.ChildNodes.Item(4).InnerText = txtPtn5.Text
            m_node.ChildNodes.Item(5).InnerText = txtPtn6.Text
            m_node.ChildNodes.Item(6).InnerText = txtPtn7.Text
            m_node.ChildNodes.Item(7).InnerText = txtPtn8.Text
            m_node.ChildNodes.Item(8).InnerText = txtPtn9.Text
            m_node.ChildNodes.Item(9).InnerText = txtPtn10.Text
            m_node.ChildNodes.Item(10).InnerText = txtPtn11.Text
            m_node.ChildNodes.Item(11).InnerText = txtPtn12.Text
            m_node.ChildNodes.Item(12).InnerText = txtPtn13.Text
            m_node.ChildNodes.Item(13).InnerText = txtPtn14.Text
            m_node.ChildNodes.Item(14).InnerText = txtPtn15.Text
            m_node.ChildNodes.Item(15).InnerText = txtPtn16.Text
            m_node.ChildNodes.Item(16).InnerText = txtPtn17.Text
            m_node.ChildNodes.Item(17).InnerText = txtPtn18.Text
            m_node.ChildNodes.Item(18).InnerText = txtPtn19.Text
            m_node.ChildNodes.Item(19).InnerText = txtPtn20.Text
            m_node.ChildNodes.Item(20).InnerText = txtPtn21.Text
            m_node.ChildNodes.Item(21).InnerText = txtPtn22.Text
            m_node.ChildNodes.Item(22).InnerText = txtPtn23.Text
            m_node.ChildNodes.Item(23).InnerText = txtPtn24.Text
            m_node.ChildNodes.Item(24).InnerText = txtPtn25.Text
            m_node.ChildNodes.Item(25).InnerText = txtPtn26.Text
            m_node.ChildNodes.Item(26).InnerText = txtPtn27.Text
            m_node.ChildNodes.Item(27).InnerText = txtServiceType.Text

        Next

        ' Overwrites the file in place. On the next timer tick the saved values match the boxes,
        ' so every field turns green.
        m_xmld.Save(frmBoard.ApplicationPath & "customdest.xml")
    End Sub

    ''' <summary>
    ''' Only changes the form. The file is untouched until the user submits.
    ''' </summary>
    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        ' Clears the user-inputted stopping pattern form

        txtPtn1.Text = Nothing
        ' Assigning Nothing to a TextBox's Text leaves it holding an empty string. txtServiceType
        ' is not among the boxes cleared here.
        txtPtn2.Text = Nothing
        txtPtn3.Text = Nothing
        txtPtn4.Text = Nothing
        txtPtn5.Text = Nothing
        txtPtn6.Text = Nothing
        txtPtn7.Text = Nothing
        txtPtn8.Text = Nothing
        txtPtn9.Text = Nothing
        txtPtn10.Text = Nothing
        txtPtn11.Text = Nothing
        txtPtn12.Text = Nothing
        txtPtn13.Text = Nothing
        txtPtn14.Text = Nothing
        txtPtn15.Text = Nothing
        txtPtn16.Text = Nothing
        txtPtn17.Text = Nothing
        txtPtn18.Text = Nothing
        txtPtn19.Text = Nothing
        txtPtn20.Text = Nothing
        txtPtn21.Text = Nothing
        txtPtn22.Text = Nothing
        txtPtn23.Text = Nothing
        txtPtn24.Text = Nothing
        txtPtn25.Text = Nothing
        txtPtn26.Text = Nothing
        txtPtn27.Text = Nothing

    End Sub

    ''' <summary>
    ''' Runs on each timer interval, reloading the file every time, so changes saved by any code
    ''' show up within one tick.
    ''' </summary>
    Private Sub tmrTick_Tick(sender As Object, e As EventArgs) Handles tmrTick.Tick
        ' Turns the font of system-read and user-read stopping pattern data green if they are the same

        m_xmld.Load(frmBoard.ApplicationPath & "customdest.xml")
        ' As in the Load handler, an empty result skips the loop and leaves the colours as they
        ' are.
        m_nodelist = m_xmld.SelectNodes("/nextdest/customstoppingpattern/destination")

        ' Colours are recomputed for each node, so with several destination nodes the last one
        ' decides every box's colour.
        For Each m_node In m_nodelist

            ' Values are captured by the same child positions used for loading and saving. A
            ' destination with fewer than 28 children throws here on every tick.
            Dim dest1fromsystem = m_node.ChildNodes.Item(0).InnerText
            Dim dest2fromsystem = m_node.ChildNodes.Item(1).InnerText
            Dim dest3fromsystem = m_node.ChildNodes.Item(2).InnerText
            Dim dest4fromsystem = m_node.ChildNodes.Item(3).InnerText
            Dim dest5fromsystem = m_node.ChildNodes.Item(4).InnerText
            Dim dest6fromsystem = m_node.ChildNodes.Item(5).InnerText
            Dim dest7fromsystem = m_node.ChildNodes.Item(6).InnerText
            Dim dest8fromsystem = m_node.ChildNodes.Item(7).InnerText
            Dim dest9fromsystem = m_node.ChildNodes.Item(8).InnerText
            Dim dest10fromsystem = m_node.ChildNodes.Item(9).InnerText
            Dim dest11fromsystem = m_node.ChildNodes.Item(10).InnerText
            Dim dest12fromsystem = m_node.ChildNodes.Item(11).InnerText
            Dim dest13fromsystem = m_node.ChildNodes.Item(12).InnerText
            Dim dest14fromsystem = m_node.ChildNodes.Item(13).InnerText
            Dim dest15fromsystem = m_node.ChildNodes.Item(14).InnerText
            Dim dest16fromsystem = m_node.ChildNodes.Item(15).InnerText
            Dim dest17fromsystem = m_node.ChildNodes.Item(16).InnerText
            Dim dest18fromsystem = m_node.ChildNodes.Item(17).InnerText
            Dim dest19fromsystem = m_node.ChildNodes.Item(18).InnerText
            Dim dest20fromsystem = m_node.ChildNodes.Item(19).InnerText
            Dim dest21fromsystem = m_node.ChildNodes.Item(20).InnerText
            Dim dest22fromsystem = m_node.ChildNodes.Item(21).InnerText
            Dim dest23fromsystem = m_node.ChildNodes.Item(22).InnerText
            Dim dest24fromsystem = m_node.ChildNodes.Item(23).InnerText
            Dim dest25fromsystem = m_node.ChildNodes.Item(24).InnerText
            Dim dest26fromsystem = m_node.ChildNodes.Item(25).InnerText
            Dim dest27fromsystem = m_node.ChildNodes.Item(26).InnerText
            Dim servicetypefromsystem = m_node.ChildNodes.Item(27).InnerText

            ' VB's = operator treats Nothing and an empty string as equal. For example, if child 0
            ' holds "Central" and the box holds "Central", the box turns green. If the user types
            ' "Central " with a trailing space, it turns black until the form is submitted.
            If dest1fromsystem = txtPtn1.Text Then
                txtPtn1.ForeColor = Color.Green
            Else
                txtPtn1.ForeColor = Color.Black
            End If

            If dest2fromsystem = txtPtn2.Text Then
                txtPtn2.ForeColor = Color.Green
            Else
                txtPtn2.ForeColor = Color.Black
            End If

            If dest3fromsystem = txtPtn3.Text Then
                txtPtn3.ForeColor = Color.Green
            Else
                txtPtn3.ForeColor = Color.Black
            End If

            If dest4fromsystem = txtPtn4.Text Then
                txtPtn4.ForeColor = Color.Green
            Else
                txtPtn4.ForeColor = Color.Black
            End If

            If dest5fromsystem = txtPtn5.Text Then
                txtPtn5.ForeColor = Color.Green
            Else
                txtPtn5.ForeColor = Color.Black
            End If

            If dest6fromsystem = txtPtn6.Text Then
                txtPtn6.ForeColor = Color.Green
            Else
                txtPtn6.ForeColor = Color.Black
            End If

            If dest7fromsystem = txtPtn7.Text Then
                txtPtn7.ForeColor = Color.Green
            Else
                txtPtn7.ForeColor = Color.Black
            End If

            If dest8fromsystem = txtPtn8.Text Then
                txtPtn8.ForeColor = Color.Green
            Else
                txtPtn8.ForeColor = Color.Black
            End If

            If dest9fromsystem = txtPtn9.Text Then
                txtPtn9.ForeColor = Color.Green
            Else
                txtPtn9.ForeColor = Color.Black
            End If

            If dest10fromsystem = txtPtn10.Text Then
                txtPtn10.ForeColor = Color.Green
            Else
                txtPtn10.ForeColor = Color.Black
            End If

            If dest11fromsystem = txtPtn11.Text Then
                txtPtn11.ForeColor = Color.Green
            Else
                txtPtn11.ForeColor = Color.Black
            End If

            If dest12fromsystem = txtPtn12.Text Then
                txtPtn12.ForeColor = Color.Green
            Else
                txtPtn12.ForeColor = Color.Black
            End If

            If dest13fromsystem = txtPtn13.Text Then
                txtPtn13.ForeColor = Color.Green
            Else
                txtPtn13.ForeColor = Color.Black
            End If

            If dest14fromsystem = txtPtn14.Text Then
                txtPtn14.ForeColor = Color.Green
            Else
                txtPtn14.ForeColor = Color.Black
            End If

            If dest15fromsystem = txtPtn15.Text Then
                txtPtn15.ForeColor = Color.Green
            Else
                txtPtn15.ForeColor = Color.Black
            End If

            If dest16fromsystem = txtPtn16.Text Then
                txtPtn16.ForeColor = Color.Green
            Else
                txtPtn16.ForeColor = Color.Black
            End If

            If dest17fromsystem = txtPtn17.Text Then
                txtPtn17.ForeColor = Color.Green
            Else
                txtPtn17.ForeColor = Color.Black
            End If

            If dest18fromsystem = txtPtn18.Text Then
                txtPtn18.ForeColor = Color.Green
            Else
                txtPtn18.ForeColor = Color.Black
            End If

            If dest19fromsystem = txtPtn19.Text Then
                txtPtn19.ForeColor = Color.Green
            Else
                txtPtn19.ForeColor = Color.Black
            End If

            If dest20fromsystem = txtPtn20.Text Then
                txtPtn20.ForeColor = Color.Green
            Else
                txtPtn20.ForeColor = Color.Black
            End If

            If dest21fromsystem = txtPtn21.Text Then
                txtPtn21.ForeColor = Color.Green
            Else
                txtPtn21.ForeColor = Color.Black
            End If

            If dest22fromsystem = txtPtn22.Text Then
                txtPtn22.ForeColor = Color.Green
            Else
                txtPtn22.ForeColor = Color.Black
            End If

            If dest23fromsystem = txtPtn23.Text Then
                txtPtn23.ForeColor = Color.Green
            Else
                txtPtn23.ForeColor = Color.Black
            End If

            If dest24fromsystem = txtPtn24.Text Then
                txtPtn24.ForeColor = Color.Green
            Else
                txtPtn24.ForeColor = Color.Black
            End If

            If dest25fromsystem = txtPtn25.Text Then
                txtPtn25.ForeColor = Color.Green
            Else
                txtPtn25.ForeColor = Color.Black
            End If

            If dest26fromsystem = txtPtn26.Text Then
                txtPtn26.ForeColor = Color.Green
            Else
                txtPtn26.ForeColor = Color.Black
            End If

            If dest27fromsystem = txtPtn27.Text Then
                txtPtn27.ForeColor = Color.Green
            Else
                txtPtn27.ForeColor = Color.Black
            End If

            ' After Clear, the service type can stay green while the cleared pattern boxes turn
            ' black, unless the saved entries are empty too.
            If servicetypefromsystem = txtServiceType.Text Then
                txtServiceType.ForeColor = Color.Green
            Else
                txtServiceType.ForeColor = Color.Black
            End If

        Next

    End Sub
End Class
