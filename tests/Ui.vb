Imports System.Runtime.ExceptionServices
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs each test the way the program runs: on one UI thread (as under Mono a designer-enabled
''' timer only ticks on the thread that first made a window), with frmBoard.ApplicationPath
''' pointing at a fresh copy of the shipped data folder. Every form is disposed after a test, so
''' the next one gets new default instances (My.Forms). The forms talk only through the data
''' folder, so the tests run one at a time.
''' </summary>
Friend Module Ui

    Private ReadOnly Tests As New Concurrent.BlockingCollection(Of Action)
    Private UiThread As Thread
    Private Failure As Exception

    Friend ReadOnly Property Forms As Global.Exp___DepartureBoard.My.MyProject.MyForms
        Get
            Return Global.Exp___DepartureBoard.My.MyProject.Forms
        End Get
    End Property

    Friend Sub Run(test As Action)
        Dim folder = Path.Combine(Path.GetTempPath(), "departure-board-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder & "/Resources")
        For Each file In Directory.GetFiles(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Resources"))
            IO.File.Copy(file, folder & "/Resources/" & Path.GetFileName(file))
        Next
        ' The shape the program gives it: a folder ending in \Resources\ (MONO_IOMAP=all on Mono).
        frmBoard.ApplicationPath = folder & "\Resources\"

        If UiThread Is Nothing Then
            UiThread = New Thread(Sub()
                                      AddHandler Application.ThreadException, Sub(sender, e) Failure = e.Exception
                                      For Each action In Tests.GetConsumingEnumerable()
                                          action()
                                      Next
                                  End Sub) With {.IsBackground = True}
            UiThread.SetApartmentState(ApartmentState.STA)
            UiThread.Start()
        End If

        Dim outcome As ExceptionDispatchInfo = Nothing
        Using finished As New ManualResetEventSlim()
            Tests.Add(Sub()
                          Failure = Nothing
                          Try
                              test()
                          Catch ex As Exception
                              outcome = ExceptionDispatchInfo.Capture(ex)
                          Finally
                              DisposeForms()
                              finished.Set()
                          End Try
                      End Sub)
            finished.Wait()
        End Using
        Directory.Delete(folder, True)
        outcome?.Throw()
    End Sub

    ''' <summary>Disposes every default form instance, shown or not, and every open form.</summary>
    Private Sub DisposeForms()
        Dim instances = GetType(Global.Exp___DepartureBoard.My.MyProject.MyForms).GetFields().Select(Function(field) TryCast(field.GetValue(Forms), Form))
        For Each form In instances.Concat(Application.OpenForms.Cast(Of Form)()).Where(Function(f) f IsNot Nothing).ToArray()
            form.Dispose()
        Next
    End Sub

    ''' <summary>
    ''' Lets the forms' timers run until the condition holds; False when it still fails after the
    ''' given time. An exception raised in a timer fails the test.
    ''' </summary>
    Friend Function WaitFor(condition As Func(Of Boolean), Optional seconds As Double = 20) As Boolean
        Dim clock = Stopwatch.StartNew()
        Do
            Application.DoEvents()
            If Failure IsNot Nothing Then ExceptionDispatchInfo.Capture(Failure).Throw()
            If condition() Then Return True
            Threading.Thread.Sleep(10)
        Loop While clock.Elapsed.TotalSeconds < seconds
        Return False
    End Function

    Friend Sub Pump(seconds As Double)
        WaitFor(Function() False, seconds)
    End Sub

    ''' <summary>The path of a file in the test's data folder.</summary>
    Friend Function DataFile(name As String) As String
        Return frmBoard.ApplicationPath & name
    End Function

    ''' <summary>The text of the first node the XPath selects in a file of the data folder.</summary>
    Friend Function Read(file As String, xpath As String) As String
        Dim document As New XmlDocument()
        document.Load(DataFile(file))
        Return document.SelectSingleNode(xpath).InnerText
    End Function

    ''' <summary>Sets the text of the nodes the XPaths select in a file of the data folder.</summary>
    Friend Sub Write(file As String, ParamArray pathsAndValues() As String)
        Dim document As New XmlDocument()
        document.Load(DataFile(file))
        For i = 0 To pathsAndValues.Length - 1 Step 2
            For Each node As XmlNode In document.SelectNodes(pathsAndValues(i))
                node.InnerText = pathsAndValues(i + 1)
            Next
        Next
        document.Save(DataFile(file))
    End Sub

    ''' <summary>
    ''' Writes the same timetable to the three files, so the board finds it at any hour. Each entry
    ''' is minutes from now (kept within today), destination key, pattern key and East Richmond
    ''' flag. Returns the entries' HH:mm times.
    ''' </summary>
    Friend Function WriteTimetable(ParamArray entries() As (Minutes As Integer, Dest As String, Pattern As String, EastRichmond As Integer)) As String()
        Dim now = Date.Now
        Dim times = entries.Select(Function(e, i) now.Date.AddMinutes(Math.Max(0, Math.Min(now.Hour * 60 + now.Minute + e.Minutes, 23 * 60 + 55 + i))).ToString("HH:mm")).ToArray()
        Dim xml = String.Concat(entries.Select(Function(e, i) $"<s{times(i).Replace(":", "")}><d>{e.Dest}</d><t>{times(i)}</t><p>{e.Pattern}</p><e>{e.EastRichmond}</e></s{times(i).Replace(":", "")}>"))
        For Each block In {"m", "a", "e"}
            IO.File.WriteAllText(DataFile("schedule-platform9-" & block & ".xml"), "<schedule>" & xml & "</schedule>")
        Next
        Return times
    End Function

    ''' <summary>Minutes from the current minute to an HH:mm time today.</summary>
    Friend Function MinutesTo(time As String) As Integer
        Return CInt((Date.Parse(time) - Date.Parse(Date.Now.ToString("HH:mm"))).TotalMinutes)
    End Function

    ''' <summary>From a minute before 23:47, when the board stops showing timetable departures, to midnight.</summary>
    Friend Function LateEvening() As Boolean
        Return Date.Now.ToString("HHmm") > "2345"
    End Function

    ''' <summary>Shows the board (its Load runs) and waits for its first refresh.</summary>
    Friend Function ShowBoard() As frmBoard
        Dim board = Forms.frmBoard
        board.Show()
        Assert.True(WaitFor(Function() Read("controlpanelinfo.xml", "/info/nextservice/updated") = "True"))
        Return board
    End Function

    ''' <summary>A user's click on a check box: it toggles and raises Click.</summary>
    Friend Sub ClickCheckBox(box As CheckBox)
        GetType(CheckBox).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(box, {EventArgs.Empty})
    End Sub

End Module
