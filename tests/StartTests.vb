''' <summary>
''' Checks that pressing Start hides the title screen and shows the control panel, board and custom
''' forms, that the board shows a timetable entry, and that closing the board disposes the panel and
''' brings back a working Start button.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub StartOpensTheFormsAndTheBoardShowsTheShippedTimetable_ClosingTheBoardAllowsStartAgain()
        Ui.Run(Sub()
                   Dim title = Forms.frmTitleScreen
                   title.Show()
                   title.btnStart.PerformClick()

                   Dim panel = Forms.frmControlPanel
                   Dim board = Forms.frmBoard
                   Assert.False(title.Visible)
                   Assert.True(panel.Visible)
                   Assert.True(board.Visible)
                   Assert.True(Forms.frmCustom.Visible)

                   ' Up to 23:46 the first later entry of the shipped timetable, after it none.
                   Dim shipped = String.Concat({"m", "a", "e"}.Select(Function(block) IO.File.ReadAllText(DataFile("schedule-platform9-" & block & ".xml"))))
                   Assert.True(WaitFor(Function()
                                           ' Zero-padded HHmm text sorts like time, so from 23:47
                                           ' the board is only expected to show its no-trains
                                           ' icon.
                                           If Now.ToString("HHmm") > "2346" Then Return board.picIconNoTrains.Visible
                                           ' The shown time must be later than now and appear in
                                           ' one of the three shipped files, e.g. at 14:02 a label
                                           ' of 14:10 passes only if "<time>14:10</time>" occurs
                                           ' in them.
                                           Return board.lblDestination.Visible AndAlso board.lblScheduled.Text > Now.ToString("HH:mm") AndAlso
                                               shipped.Contains("<time>" & board.lblScheduled.Text & "</time>")
                                       End Function))

                   board.Close()
                   Assert.True(panel.IsDisposed)
                   Assert.True(title.Visible)
                   Assert.True(title.btnStart.Enabled)
                   title.btnStart.PerformClick()
                   ' The panel's default instance was disposed when the board closed, so this
                   ' reads a fresh instance that Start has just shown.
                   Assert.True(Forms.frmControlPanel.Visible)
               End Sub)
    End Sub

End Class
