''' <summary>
''' Opens the program's own window in a temporary working directory that holds the data files and
''' a csr0.psr module store written by the test, and answers its message boxes.
''' </summary>
Public MustInherit Class Harness

    ' A BN pilot module: PS key or "pio" = words, as TestEngine stores them.
    Private Shared ReadOnly Sample As New Dictionary(Of String, String) From {
        {"&0001", "003C 5A01 0000 1D27"}, {"&025E", "4E42 3033 3030 5020 2043 5F76"},
        {"&028C", "0005"}, {"&028D", "0008"}, {"&028E", "000A"}, {"&028F", "0003"}, {"&0290", "000F"},
        {"&0291", "0006"}, {"&0292", "0009"}, {"&0293", "0011 0022 0033"}, {"&0294", "01A0 01B0"},
        {"&0295", "1100 2200 3300 4400"}, {"&0296", "003C 5A02 0000 1D27"}, {"&0297", "003C 5A03 0000 1D27"},
        {"&0299", "0000"}, {"&02A2", "0F3C"}, {"&02A8", "2E32 3031"}, {"&035B", "0031 0032 0033 0034"},
        {"pio", "0000 0000"}}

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

    ''' <summary>Writes csr0.psr: the sample module with "key=words" lines changed ("key=" removes).</summary>
    Protected Sub PlugModule(ParamArray changes() As String)
        Dim store As New Dictionary(Of String, String)(Sample)
        For Each change As String In changes
            Dim parts() As String = change.Split("="c)
            If parts(1) = "" Then store.Remove(parts(0)) Else store(parts(0)) = parts(1)
        Next
        File.WriteAllLines("csr0.psr", store.Select(Function(kv) kv.Key & " = " & kv.Value))
    End Sub

    ''' <summary>The words of a PS key in csr0.psr, Nothing when it is not there.</summary>
    Protected Function Stored(ByVal key As String) As String
        For Each line As String In File.ReadAllLines("csr0.psr")
            If line.StartsWith(key & " = ") Then Return line.Substring(key.Length + 3)
        Next
        Return Nothing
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
