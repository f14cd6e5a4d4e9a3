''' <summary>
''' Start screen and main form of the program, which ends when this form closes. Start opens the
''' control panel, whose Load opens the board and the custom service form.
''' </summary>
Public Class frmTitleScreen

    Private Sub btnStart_Click(sender As Object, e As EventArgs) Handles btnStart.Click

        'One operator session at a time: Start stays off until the board closes
        btnStart.Enabled = False
        frmControlPanel.Show()
        Me.Hide()

    End Sub

    ''' <summary>
    ''' Called by the board when it closes, after it has closed the operator forms and shown this
    ''' form again, so the user can start again.
    ''' </summary>
    Public Sub ExitEvent()

        btnStart.Enabled = True

    End Sub

End Class
