<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts RDAQ as its start does (My.Application with the default instance of form1) on a UI thread
''' of its own, with the board stand-in reading the test's inputs file. The test acts on the window
''' through Invoke and waits, with a bound, for what the window shows after the board's reports.
''' </summary>
Friend NotInheritable Class Rig
    Implements IDisposable

    Public Shared ReadOnly BoardFile As String = Path.Combine(Path.GetTempPath(), "rdaq-tests-board")
    Public Main As form1
    Private ReadOnly uiThread As Thread

    Shared Sub New()
        ' Settings live in Mono's registry under HOME, which test.runsettings makes the tests' own:
        ' each run starts from none, and the user's are never touched.
        Dim home As String = Environment.GetEnvironmentVariable("HOME")
        Assert.EndsWith("rdaq-tests-home", home)
        If Directory.Exists(Path.Combine(home, ".mono")) Then Directory.Delete(Path.Combine(home, ".mono"), True)
        Environment.SetEnvironmentVariable("RDAQ_BOARD", BoardFile)
    End Sub

    Public Shared Sub Save(ByVal section As String, ByVal key As String, ByVal setting As String)
        SaveSetting("RDAQ", section, key, setting)
    End Sub

    Public Shared Function Saved(ByVal section As String, ByVal key As String) As String
        Return GetSetting("RDAQ", section, key, "")
    End Function

    Public Sub New(Optional ByVal inputs As String = "0 0 0 0 0 0 0")
        Board(inputs)
        Dim shown As New ManualResetEventSlim()
        uiThread = New Thread(Sub()
                                  ' The default instance of form1, which the start makes its main window.
                                  Main = RDAQ.My.MyProject.Forms.form1
                                  AddHandler Main.Shown, Sub() shown.Set()
                                  RDAQ.My.MyProject.Application.Run(New String() {})
                              End Sub)
        uiThread.SetApartmentState(ApartmentState.STA)
        uiThread.Start()
        Assert.True(shown.Wait(30000), "The main window did not open.")
        ' Connected, and the first report read.
        Expect(True, Function() Main.Text.Contains("Connected to") And Main.Lbltsample.Text.EndsWith("ms/rate"))
    End Sub

    Public Shared Sub Board(ByVal inputs As String)
        File.WriteAllText(BoardFile, inputs)
    End Sub

    Public Function Ui(Of T)(ByVal f As Func(Of T)) As T
        Return CType(Main.Invoke(f), T)
    End Function

    Public Sub Act(ByVal a As Action)
        Main.Invoke(a)
    End Sub

    ' Raises a control's event as the user's mouse or keys do, through its On... method.
    Public Sub Raise(ByVal control As Object, ByVal method As String, ByVal args As EventArgs)
        Act(Sub() control.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(control, New Object() {args}))
    End Sub

    ' Types text into a box and presses Enter.
    Public Sub Enter(ByVal box As TextBox, ByVal text As String)
        Act(Sub() box.Text = text)
        Raise(box, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
    End Sub

    Public Sub MouseUp(ByVal control As Control)
        Raise(control, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
    End Sub

    ' Waits up to five seconds for what f reads on the UI thread to equal expected.
    Public Sub Expect(Of T)(ByVal expected As T, ByVal f As Func(Of T))
        Dim deadline As Date = Now.AddSeconds(5)
        Dim value As T = Ui(f)
        Do Until Equals(value, expected) Or Now > deadline
            Thread.Sleep(20)
            value = Ui(f)
        Loop
        Assert.Equal(expected, value)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not Main.IsDisposed Then Act(Sub() Main.Close())
        uiThread.Join(5000)
    End Sub
End Class
