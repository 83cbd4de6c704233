''' <summary>
''' What the window does, through Form1 as the program creates it, reading results back from
''' Mono's registry as the program's next load would. Each test starts from an empty policy
''' key, in a registry folder of this run's own.
''' </summary>
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' PolicyKey is the full path that Registry.GetValue and SetValue take. PolicyPath is the same
    ''' key relative to LocalMachine, which is the form that OpenSubKey and DeleteSubKeyTree need.
    ''' </summary>
    Const PolicyKey As String = "HKEY_LOCAL_MACHINE\SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config"
    Const PolicyPath As String = "SOFTWARE\Policies\VMware, Inc.\VMware Blast\Config"

    ' ListBox1 to ListBox14: the value name, the value that the handler writes for each row, and
    ' the default row.
    Shared ReadOnly ListNames As String() = {"EncoderMaxFPS", "H264minQP", "H264maxQP", "BlastCodecMaxQp",
        "BlastCodecMinQp", "EncoderImageCacheSizeKB", "EncoderMinCPUThrottleFPS", "JpegQualityMid", "JpegQualityLow",
        "JpegQualityHigh", "MaxBandwidthKbpsPerMegaPixelSlope", "MinBandwidthKbps", "MaxBandwidthKbps", "MaxBandwidthBurstMsec"}
    ''' <summary>
    ''' QP is shared by ListBox2 and ListBox3, and Blast by ListBox4 and ListBox5, so entries 1–2
    ''' and 3–4 of ListValues are the same arrays.
    ''' </summary>
    Shared ReadOnly QP As String() = {"1", "10", "21", "25", "31", "33", "36", "39", "41", "45", "51"}
    Shared ReadOnly Blast As String() = {"0", "1", "2", "3", "4", "5", "6", "7", "8"}
    ''' <summary>
    ''' ListValues(i) holds the rows of list i in item order, so a row number indexes it directly.
    ''' The longest arrays have 11 entries, which sets the 0-to-10 row range used in
    ''' Load_EveryValueThatAListWritesSelectsThatRowAgain.
    ''' </summary>
    Shared ReadOnly ListValues As String()() = {
        New String() {"10", "20", "30", "40", "45", "50", "60"}, QP, QP, Blast, Blast,
        New String() {"0", "256", "2000", "16000", "32000", "256000", "1000000"},
        New String() {"5", "10", "20", "30", "40", "50", "55"},
        New String() {"100", "90", "80", "70", "60", "50", "40", "35", "30", "20", "10"},
        New String() {"100", "90", "80", "70", "60", "50", "40", "30", "25", "20", "10"},
        New String() {"100", "90", "80", "70", "60", "50", "40", "30", "20", "10"},
        New String() {"100", "1000", "6200", "10000", "50000", "100000"},
        New String() {"128", "256", "512", "1000", "2000", "8000", "10000000"},
        New String() {"256", "1000", "10000", "100000", "1000000", "10000000"},
        New String() {"250", "500", "1000", "2500", "5000", "10000"}}
    ''' <summary>
    ''' Each entry indexes into the matching ListValues array. For example, entry 0 is 2, so
    ''' ListBox1 is expected on row 2 and its stored value is "30". No default is a list's last row,
    ''' which the tests that select the last row rely on.
    ''' </summary>
    Shared ReadOnly DefaultRows As Integer() = {2, 1, 6, 0, 0, 1, 0, 7, 8, 1, 2, 1, 4, 2}

    ' CheckBox1-9, 11, 13-15: the value name and the default state.
    Shared ReadOnly BoxNames As String() = {"EncoderBuildToPNG", "EncoderBlastCodecEnabled", "EncoderH264Enabled",
        "EncoderAV1Enabled", "AudioEnabled", "EncoderPNGEnabled", "EncoderHEVCEnabled", "EncoderSwitchEnabled", "UdpEnabled",
        "EncoderCPUControllerEnabled", "EncoderHEVCYUV444", "EncoderH264YUV444", "TopologyHDREnabled"}
    ''' <summary>
    ''' Matched by position with BoxNames and Boxes. A True default is expected to be stored as "1"
    ''' after Load, while a False default leaves the value absent.
    ''' </summary>
    Shared ReadOnly BoxDefaults As Boolean() = {False, True, True, True, True, True, True, False, True, True, True, True, True}

    ''' <summary>
    ''' Every form a test creates goes here so that Dispose releases it. xUnit builds a new instance
    ''' for each test, so this list holds only the current test's forms.
    ''' </summary>
    ReadOnly Opened As New List(Of Form)

    ''' <summary>
    ''' The shared constructor runs once, before this class first touches the registry, so all tests
    ''' in the run share one fresh Mono registry folder.
    ''' </summary>
    Shared Sub New()
        Environment.SetEnvironmentVariable("MONO_REGISTRY_PATH", Path.Combine(Path.GetTempPath(), Path.GetRandomFileName()))
    End Sub

    Public Sub New()
        ' Passing False keeps the delete from throwing when the key is already absent, as it is
        ' before the first test.
        Registry.LocalMachine.DeleteSubKeyTree(PolicyPath, False)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each form In Opened
            form.Dispose()
        Next
    End Sub

    ''' <summary>
    ''' Show raises Load before returning, so the load handlers, including their registry writes,
    ''' have already run when a test gets the form.
    ''' </summary>
    Function Shown() As Form1
        Dim form As New Form1()
        Opened.Add(form)
        form.Show()
        Return form
    End Function

    Shared Function Lists(form As Form1) As ListBox()
        Return {form.ListBox1, form.ListBox2, form.ListBox3, form.ListBox4, form.ListBox5, form.ListBox6, form.ListBox7,
            form.ListBox8, form.ListBox9, form.ListBox10, form.ListBox11, form.ListBox12, form.ListBox13, form.ListBox14}
    End Function

    ''' <summary>
    ''' CheckBox10 and CheckBox12 are left out. CheckBox12 only changes opacity and is tested on its
    ''' own.
    ''' </summary>
    Shared Function Boxes(form As Form1) As CheckBox()
        Return {form.CheckBox1, form.CheckBox2, form.CheckBox3, form.CheckBox4, form.CheckBox5, form.CheckBox6, form.CheckBox7,
            form.CheckBox8, form.CheckBox9, form.CheckBox11, form.CheckBox13, form.CheckBox14, form.CheckBox15}
    End Function

    ''' <summary>
    ''' Nothing is returned both when the value is missing and when the key itself is missing. The
    ''' tests use this to tell "never written" apart from "0".
    ''' </summary>
    Shared Function Stored(name As String) As Object
        Return Registry.GetValue(PolicyKey, name, Nothing)
    End Function

    ''' <summary>
    ''' Polls every 50 ms and calls DoEvents so that timers and UI messages on this thread keep
    ''' running while it waits. The final check is returned, so a condition that becomes true right
    ''' at the deadline still passes. Ten seconds allows about 200 polls.
    ''' </summary>
    Shared Function WaitFor(condition As Func(Of Boolean), seconds As Integer) As Boolean
        Dim deadline = DateTime.Now.AddSeconds(seconds)
        Do Until condition() OrElse DateTime.Now > deadline
            Application.DoEvents()
            Thread.Sleep(50)
        Loop
        Return condition()
    End Function

    ' The ids of the X windows titled QuariLor; a new client's windows get new ids.
    Shared Function TitledWindows() As IEnumerable(Of String)
        ' Each window line of the tree output starts with the window id, so after trimming, the
        ' first space-separated token is the id. ToArray runs xwininfo once; without it, the
        ' "before" snapshot would re-run the process lazily when Except enumerates it.
        Dim xwininfo = Process.Start(New ProcessStartInfo("xwininfo", "-root -tree") With {
            .UseShellExecute = False, .RedirectStandardOutput = True})
        Return xwininfo.StandardOutput.ReadToEnd().Split(ControlChars.Lf).
            Where(Function(line) line.Contains("""QuariLor""")).Select(Function(line) line.Trim().Split(" "c)(0)).ToArray()
    End Function

    <Fact>
    Sub Start_TheExeOpensTheTitledWindowWithItsArt()
        ' The exe runs under mono with its own registry folder, separate from this class's folder.
        ' The test passes once a window with the title and an id not in "before" appears within 60
        ' s. Finally kills the process whether or not the assert passed.
        Dim exe = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "QuariLor.exe")
        Dim before = TitledWindows()
        Dim start As New ProcessStartInfo("mono", """" & exe & """") With {.UseShellExecute = False}
        start.EnvironmentVariables("MONO_REGISTRY_PATH") = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Using app = Process.Start(start)
            Try
                Assert.True(WaitFor(Function() TitledWindows().Except(before).Any(), 60))
            Finally
                If Not app.HasExited Then app.Kill()
            End Try
        End Using
        ' An in-process form is then checked for its three images and for an icon other than a
        ' plain Form's default.
        Dim form = Shown()
        Dim plain As New Form()
        Opened.Add(plain)
        Assert.NotNull(form.PictureBox1.Image)
        Assert.NotNull(form.PictureBox2.Image)
        Assert.NotNull(form.PictureBox3.Image)
        Assert.NotSame(plain.Icon, form.Icon)
    End Sub

    <Fact>
    Sub Status_IsGreenWhileTheWorkerRunsAndRedWithout()
        ' The stub path climbs four directories from the output folder. The stub's process name is
        ' what GetProcessesByName looks for, and the test waits until it is visible before
        ' creating the first form.
        Dim stub = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "stubs", "VMBlastW")
        Dim worker = Process.Start(New ProcessStartInfo(stub) With {.UseShellExecute = False})
        Try
            Assert.True(WaitFor(Function() Process.GetProcessesByName("VMBlastW").Length > 0, 10))
            Dim running = Shown()
            Assert.Equal("VMware Blast is running", running.Label19.Text)
            Assert.Equal(Color.Green, running.Label19.ForeColor)
        Finally
            worker.Kill()
            worker.WaitForExit()
        End Try
        ' A second form is created only after WaitForExit, so its Load no longer finds the
        ' process.
        Dim stopped = Shown()
        Assert.Equal("VMware Blast is not running !", stopped.Label19.Text)
        Assert.Equal(Color.Red, stopped.Label19.ForeColor)
    End Sub

    <Fact>
    Sub Resolution_IsShownOnLoadAndAgainOnTheTimersTick()
        Dim form = Shown()
        Dim width = Screen.PrimaryScreen.Bounds.Width.ToString()
        Dim height = Screen.PrimaryScreen.Bounds.Height.ToString()
        Assert.Equal(width, form.Label20.Text)
        Assert.Equal(height, form.Label21.Text)
        ' Load already set the labels, so clearing them and waiting up to 10 s shows that the
        ' timer rewrites them.
        form.Label20.Text = ""
        form.Label21.Text = ""
        Assert.True(WaitFor(Function() form.Label20.Text = width AndAlso form.Label21.Text = height, 10))
    End Sub

    <Fact>
    Sub Load_SelectsTheStoredRowsAndStates()
        ' "45" is row 4 of ListBox1's values, and "21" is row 2 of QP. The last assert shows that
        ' Load leaves a stored value that matches a row unchanged.
        Registry.SetValue(PolicyKey, "EncoderMaxFPS", "45")
        Registry.SetValue(PolicyKey, "H264minQP", "21")
        Registry.SetValue(PolicyKey, "EncoderAV1Enabled", "0")
        Registry.SetValue(PolicyKey, "EncoderBuildToPNG", "1")
        Dim form = Shown()
        Assert.Equal(4, form.ListBox1.SelectedIndex)
        Assert.Equal(2, form.ListBox2.SelectedIndex)
        Assert.False(form.CheckBox4.Checked)
        Assert.True(form.CheckBox1.Checked)
        Assert.Equal("21", Stored("H264minQP"))
    End Sub

    <Fact>
    Sub Load_MissingValuesSelectTheDefaultsAndTheHandlersWriteThemBack()
        Dim form = Shown()
        For i = 0 To 13
            Assert.Equal(DefaultRows(i), Lists(form)(i).SelectedIndex)
            Assert.Equal(ListValues(i)(DefaultRows(i)), Stored(ListNames(i)))
        Next
        For i = 0 To 12
            Assert.Equal(BoxDefaults(i), Boxes(form)(i).Checked)
            ' A box whose default matches the designer's unchecked state raises no handler.
            Assert.Equal(If(BoxDefaults(i), "1", Nothing), Stored(BoxNames(i)))
        Next
    End Sub

    <Fact>
    Sub Load_EveryValueThatAListWritesSelectsThatRowAgain()
        ' Lists shorter than row+1 are skipped, so at row 10 only ListBox2, ListBox3, ListBox8 and
        ' ListBox9 take part. Each pass writes through one form and reads through a fresh form's
        ' Load.
        For Each row In Enumerable.Range(0, 11)
            Dim writer = Shown()
            For Each list In Lists(writer).Where(Function(l) l.Items.Count > row)
                list.SelectedIndex = row
            Next
            Dim reader = Shown()
            For Each list In Lists(reader).Where(Function(l) l.Items.Count > row)
                Assert.Equal(row, list.SelectedIndex)
            Next
        Next
    End Sub

    <Fact>
    Sub Load_AValueOutsideAListLeavesItUnselectedAndStored()
        ' "7000" is not among ListBox11's items and "37" is not in QP, so nothing is selected. No
        ' handler runs, and the stored value is kept.
        Registry.SetValue(PolicyKey, "MaxBandwidthKbpsPerMegaPixelSlope", "7000")
        Registry.SetValue(PolicyKey, "H264maxQP", "37")
        Dim form = Shown()
        Assert.Equal(-1, form.ListBox11.SelectedIndex)
        Assert.Equal(-1, form.ListBox3.SelectedIndex)
        Assert.Equal("7000", Stored("MaxBandwidthKbpsPerMegaPixelSlope"))
    End Sub

    <Fact>
    Sub Load_StoredZeroForH264OrHevcDisablesTheirDependentBoxes()
        Registry.SetValue(PolicyKey, "EncoderH264Enabled", "0")
        Registry.SetValue(PolicyKey, "EncoderHEVCEnabled", "0")
        Dim form = Shown()
        Assert.False(form.CheckBox3.Checked)
        Assert.False(form.CheckBox7.Checked)
        Assert.False(form.CheckBox14.Enabled)
        Assert.False(form.CheckBox13.Enabled)
        Assert.False(form.CheckBox15.Enabled)
    End Sub

    <Fact>
    Sub Switches_EachWritesOneOrZeroAndGatesItsDependentBoxes()
        Dim form = Shown()
        ' i Mod 13 toggles each box twice, so every value is written as both "1" and "0" whatever
        ' its default, and each box ends in its loaded state.
        For i = 0 To 25
            Dim box = Boxes(form)(i Mod 13)
            box.Checked = Not box.Checked
            Assert.Equal(If(box.Checked, "1", "0"), Stored(BoxNames(i Mod 13)))
        Next
        ' Clearing both CheckBox3 and CheckBox7 disables CheckBox13–15, and checking both enables
        ' them again.
        form.CheckBox3.Checked = False
        form.CheckBox7.Checked = False
        Assert.False(form.CheckBox14.Enabled)
        Assert.False(form.CheckBox13.Enabled)
        Assert.False(form.CheckBox15.Enabled)
        form.CheckBox3.Checked = True
        form.CheckBox7.Checked = True
        Assert.True(form.CheckBox14.Enabled)
        Assert.True(form.CheckBox13.Enabled)
        Assert.True(form.CheckBox15.Enabled)
    End Sub

    <Fact>
    Sub Lists_EachWritesTheValueOfTheSelectedRow()
        Dim form = Shown()
        For i = 0 To 13
            Assert.Equal(ListValues(i).Length, Lists(form)(i).Items.Count)
            ' Walking down from the last row means every assignment changes the selection,
            ' starting from a non-default row. A change is needed because setting the same index
            ' raises no SelectedIndexChanged.
            For row = ListValues(i).Length - 1 To 0 Step -1
                Lists(form)(i).SelectedIndex = row
                Assert.Equal(ListValues(i)(row), Stored(ListNames(i)))
            Next
        Next
    End Sub

    <Fact>
    Sub Lists_AClearedSelectionWritesNothing()
        Dim form = Shown()
        ' The key is deleted after Load, so any write caused by a cleared selection would recreate
        ' it. OpenSubKey returns Nothing while the key is absent.
        Registry.LocalMachine.DeleteSubKeyTree(PolicyPath, False)
        For Each list In Lists(form)
            list.SelectedIndex = -1
        Next
        Assert.Null(Registry.LocalMachine.OpenSubKey(PolicyPath))
    End Sub

    <Fact>
    Sub Reset_MovesEverythingToItsDefaultAndEmptiesBothKeys()
        Dim form = Shown()
        ' The last row and a toggled state put every control off its default, so the click has to
        ' move each one back.
        For Each list In Lists(form)
            list.SelectedIndex = list.Items.Count - 1
        Next
        For Each box In Boxes(form)
            box.Checked = Not box.Checked
        Next
        ' PerformClick runs Button1's click handler. The CurrentUser key must exist afterwards,
        ' because OpenSubKey would otherwise return Nothing and ValueCount would throw.
        form.Button1.PerformClick()
        For i = 0 To 13
            Assert.Equal(DefaultRows(i), Lists(form)(i).SelectedIndex)
        Next
        For i = 0 To 12
            Assert.Equal(BoxDefaults(i), Boxes(form)(i).Checked)
        Next
        Assert.True(form.CheckBox14.Enabled AndAlso form.CheckBox13.Enabled AndAlso form.CheckBox15.Enabled)
        Assert.Equal(0, Registry.LocalMachine.OpenSubKey(PolicyPath).ValueCount)
        Assert.Equal(0, Registry.CurrentUser.OpenSubKey("SOFTWARE\Vmware, Inc.\Vmware Blast\Config").ValueCount)
        Assert.Equal("Reset Blast", form.Button1.Text)
        Assert.True(form.Button1.Enabled)
    End Sub

    <Fact>
    Sub TransparentMode_SetsTheOpacityAndWritesNothing()
        Dim form = Shown()
        ' The key is deleted first, so any write from CheckBox12's handler would recreate it. The
        ' 0.65 check compares to two decimal places, so a nearby Opacity value still passes.
        Registry.LocalMachine.DeleteSubKeyTree(PolicyPath, False)
        form.CheckBox12.Checked = True
        Assert.Equal(0.65, form.Opacity, 2)
        form.CheckBox12.Checked = False
        Assert.Equal(1.0, form.Opacity)
        Assert.Null(Registry.LocalMachine.OpenSubKey(PolicyPath))
    End Sub
End Class
