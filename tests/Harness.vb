''' <summary>
''' Opens the program's own window in a temporary working directory that holds the data files and
''' a csr0.psr module store written by the test, and answers its message boxes.
''' </summary>
Public MustInherit Class Harness

    ' The RL module's changes to the sample: PIO value bit 16, transmission, levels of preset 2.
    Protected Shared ReadOnly RL() As String = {"pio=0000 0010", "&029A=0002", "&0291=0005", "&028D=0007",
        "&028E=0009", "&028F=0006", "&0290=000E"}

    Private workDir As String
    Private oldDir As String
    Protected form As frmBNConfig
    Protected Messages As New List(Of String)

    <SetUp> Public Sub OpenWorkDir()
        Messages.Clear()
        oldDir = Environment.CurrentDirectory
        workDir = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(workDir)
        For Each file As String In Directory.GetFiles(TestContext.CurrentContext.TestDirectory, "BN3000*.xml")
            IO.File.Copy(file, Path.Combine(workDir, Path.GetFileName(file)))
        Next
        Environment.CurrentDirectory = workDir
    End Sub

    <TearDown> Public Sub CloseWorkDir()
        If form IsNot Nothing AndAlso Not form.IsDisposed Then Answer(Sub() form.btnExit.PerformClick())
        form = Nothing
        Environment.CurrentDirectory = oldDir
        Directory.Delete(workDir, True)
    End Sub

    ''' <summary>
    ''' Writes csr0.psr: the sample BN pilot module that the build copies beside the tests, with
    ''' "key=words" lines changed ("key=" removes).
    ''' </summary>
    Protected Sub PlugModule(ParamArray changes() As String)
        Dim store As Dictionary(Of String, String) = ReadStore(Path.Combine(TestContext.CurrentContext.TestDirectory, "csr0.psr"))
        For Each change As String In changes
            Dim parts() As String = change.Split("="c)
            If parts(1) = "" Then store.Remove(parts(0)) Else store(parts(0)) = parts(1)
        Next
        File.WriteAllLines("csr0.psr", store.Select(Function(kv) kv.Key & " = " & kv.Value))
    End Sub

    ''' <summary>The words of a PS key in csr0.psr, Nothing when it is not there.</summary>
    Protected Function Stored(ByVal key As String) As String
        Dim words As String = Nothing
        ReadStore("csr0.psr").TryGetValue(key, words)
        Return words
    End Function

    ''' <summary>A store file's lines "key = words" (PS key or pio), by key.</summary>
    Private Shared Function ReadStore(ByVal file As String) As Dictionary(Of String, String)
        Return IO.File.ReadAllLines(file).Select(Function(line) line.Split("="c)).ToDictionary(Function(p) p(0).Trim(), Function(p) p(1).Trim())
    End Function

    ''' <summary>The window as Main makes it, shown.</summary>
    Protected Function Start() As frmBNConfig
        form = BluePelvevo3000.My.Forms.frmBNConfig
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>Starts the program with the module plugged in and clicks Connect.</summary>
    Protected Function Connect(ParamArray changes() As String) As frmBNConfig
        PlugModule(changes)
        Start()
        Answer(Sub() form.btnConectar.PerformClick())
        Return form
    End Function

    ''' <summary>
    ''' Runs the action; each message box it opens is recorded in Messages and answered with the
    ''' next reply (OK when the replies run out).
    ''' </summary>
    Protected Sub Answer(ByVal action As Action, ParamArray replies() As MsgBoxResult)
        Dim pending As New Queue(Of MsgBoxResult)(replies)
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
            For Each box As Form In Application.OpenForms.Cast(Of Form).ToArray()
                If box Is form OrElse Not box.Visible Then Continue For
                timer.Stop()
                Messages.Add(CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)))
                Dim reply As String = If(pending.Count > 0, pending.Dequeue(), MsgBoxResult.Ok).ToString()
                Click(box.Controls.Cast(Of Control).First(Function(b) String.Equals(b.Text, reply, StringComparison.OrdinalIgnoreCase)))
                timer.Start()
            Next
        End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Dispose()
        End Try
        Application.DoEvents()
    End Sub

    ''' <summary>A mouse click on the control (buttons, labels and pictures alike).</summary>
    Protected Shared Sub Click(ByVal target As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {EventArgs.Empty})
    End Sub

End Class
