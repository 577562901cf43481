<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts RDAQ as its start does (My.Application with the default instance of form1) on a UI thread
''' of its own, with the board stand-in reading the test's inputs file. The test acts on the window
''' through Invoke and waits, with a bound, for what the window shows after the board's reports.
''' </summary>
Friend NotInheritable Class Rig
    Implements IDisposable

    Public Shared ReadOnly BoardFile As String = Path.Combine(Path.GetTempPath(), "rdaq-tests-board")
    Public ReadOnly Main As form1
    Private ReadOnly uiThread As Thread

    Shared Sub New()
        ' Settings live in Mono's registry under HOME: the tests start each run from none of their
        ' own and keep them out of the user's.
        Dim home As String = Path.Combine(Path.GetTempPath(), "rdaq-tests-home")
        If Directory.Exists(home) Then Directory.Delete(home, True)
        Environment.SetEnvironmentVariable("HOME", home)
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
        uiThread = New Thread(Sub() RDAQ.My.MyProject.Application.Run(New String() {}))
        uiThread.SetApartmentState(ApartmentState.STA)
        uiThread.Start()
        Dim deadline As Date = Now.AddSeconds(10)
        Do While Main Is Nothing And Now < deadline
            Thread.Sleep(20)
            Main = Application.OpenForms.OfType(Of form1).FirstOrDefault()
        Loop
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
