' The jobs of frmMain, with the stand-ins of stubs/ as the MIDI device and the keyboard.
Public Class frmMainTests
    Implements IDisposable

    ''' <summary>
    ''' The shared initializer runs once, before any form is made, so the port folder and key log
    ''' are in place first.
    ''' </summary>
    Private Shared ReadOnly ports As String = MakePorts()
    Private Shared ReadOnly keyLog As String = Path.Combine(ports, "keys.log")
    Private form As frmMain

    Private Shared Function MakePorts() As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), "ports-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        ' mkfifo makes named pipes for the two ports, and waiting for it to exit ensures they
        ' exist before the first form loads.
        Process.Start("mkfifo", $"{folder}/Pedal {folder}/Knobs").WaitForExit()
        ' The folder and log paths are passed on through these environment variables.
        Environment.SetEnvironmentVariable("WINMM_PORTS", folder)
        Environment.SetEnvironmentVariable("USER32_LOG", Path.Combine(folder, "keys.log"))
        Return folder
    End Function

    Public Sub New()
        ' Emptying the setting and the log gives each test a form with no restored tabs and a log
        ' without earlier key lines.
        My.Settings.Tabs = ""
        File.Delete(keyLog)
        form = New frmMain()
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Closing runs FormClosed, which saves the tabs and closes the ports, so the next test can
        ' open them again.
        form.Close()
    End Sub

    ' Runs an action, answers the message box that it shows by clicking a button, and returns "title: text", or Nothing where no box came.
    Private Shared Function Answer(button As String, action As Action) As String
        Dim seen As String = Nothing
        ' The timer ticks on the UI thread while MessageBox.Show runs its modal loop, so it can
        ' find the box while action is still blocked.
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                For Each box As Form In Application.OpenForms
                    If box.GetType().Name = "MessageBoxForm" Then
                        timer.Stop()
                        ' The box's title and its message text, read from a private field by
                        ' reflection, are joined into "title: text".
                        seen = box.Text & ": " & box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box)
                        ' Clicking the button closes the box, Show returns, and then action
                        ' returns.
                        box.Controls.OfType(Of Button)().First(Function(b) b.Text = button).PerformClick()
                        Return
                    End If
                Next
            End Sub
        timer.Start()
        action()
        ' Disposing the timer keeps it from clicking a box shown later.
        timer.Dispose()
        Return seen
    End Function

    Private Function AddTab(port As String) As DataGridView
        ' Selecting the port and clicking Add goes through the form's own path, and the grid is
        ' then the page's first control.
        form.cboPort.SelectedItem = port
        form.btnAdd.PerformClick()
        Return form.tabPorts.TabPages(port).Controls(0)
    End Function

    ' Writes raw MIDI bytes to a port and waits for the key lines that they give.
    Private Shared Function Send(port As String, bytes As Byte(), lines As Integer) As String()
        ' The raw bytes are written into the port's pipe in the ports folder.
        File.WriteAllBytes(Path.Combine(ports, port), bytes)
        Dim until As Date = Date.Now.AddSeconds(5)
        Do
            ' DoEvents runs the ConvertMessage calls posted by BeginInvoke, because this test
            ' thread is the form's UI thread.
            Application.DoEvents()
            Threading.Thread.Sleep(20)
            ' Polling stops once the log has at least the expected number of lines, and after 5
            ' seconds whatever is there is returned, so the assertion shows the actual lines.
            If File.Exists(keyLog) AndAlso File.ReadAllLines(keyLog).Length >= lines Then Return File.ReadAllLines(keyLog)
        Loop While Date.Now < until
        Return If(File.Exists(keyLog), File.ReadAllLines(keyLog), New String() {})
    End Function

    <Fact>
    Public Sub StartOpensTheWindowAndASecondStartEnds()
        Dim exe As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "App.exe")
        Using first As Process = Process.Start("mono", exe)
            Try
                ' The wait gives the first instance time to start before the second one is
                ' launched.
                Threading.Thread.Sleep(5000)
                Using second As Process = Process.Start("mono", exe)
                    Assert.True(second.WaitForExit(20000))
                End Using
                Assert.False(first.HasExited)
            Finally
                ' Kill in Finally ends the first instance even when an assertion fails.
                first.Kill()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub AddOpensATabOfControllersAndRefusesADuplicate()
        Assert.Equal({"Knobs", "Pedal"}, form.cboPort.Items.Cast(Of String)())
        Dim grid As DataGridView = AddTab("Pedal")
        Assert.Equal(128, grid.Rows.Count)
        Assert.Equal("Modulation Wheel", grid.Rows(1).Cells(1).Value)
        Assert.Equal(20, grid.Rows(20).Cells(0).Value)
        ' Controller 20 has no name resource, so its name cell is Nothing.
        Assert.Null(grid.Rows(20).Cells(1).Value)
        ' Pedal is still selected, so the second click hits the duplicate check.
        Assert.Equal("Setting Error: This port already has a tab.", Answer("OK", Sub() form.btnAdd.PerformClick()))
        Assert.Equal(1, form.tabPorts.TabPages.Count)
    End Sub

    <Fact>
    Public Sub RemoveAsksAndRemovesOnlyOnYes()
        AddTab("Knobs")
        Assert.Equal("Confirm: Remove this port and its keys?", Answer("No", Sub() form.btnRemove.PerformClick()))
        Assert.Equal(1, form.tabPorts.TabPages.Count)
        Answer("Yes", Sub() form.btnRemove.PerformClick())
        Assert.Equal(0, form.tabPorts.TabPages.Count)
        ' The port was closed, so a new tab can open it again.
        AddTab("Knobs").Rows(64).Cells(2).Value = "A"
        ' B0 40 7F maps to row 64 with a value of 127, so key A (65) is pressed with flags 0.
        Assert.Equal({"keybd_event 65 0"}, Send("Knobs", {&HB0, 64, 127}, 1))
    End Sub

    <Fact>
    Public Sub ChangingAKeyAsksAndNoPutsTheOldKeyBack()
        Dim cell As DataGridViewCell = AddTab("Pedal").Rows(64).Cells(2)
        ' Setting the first key on a "None" cell shows no box, so Answer returns Nothing.
        Assert.Null(Answer("No", Sub() cell.Value = "A"))
        Assert.Equal("Confirm: This controller already has a key. Change it?", Answer("No", Sub() cell.Value = "B"))
        Assert.Equal("A", cell.Value)
        Answer("Yes", Sub() cell.Value = "B")
        Assert.Equal("B", cell.Value)
    End Sub

    <Fact>
    Public Sub ControlChangeOfAMappedControllerPressesAndReleasesItsKey()
        AddTab("Knobs").Rows(64).Cells(2).Value = "Space"
        ' B3 40 40 is Control Change on another channel with a value of 64, which presses Space
        ' (32), and B0 40 3F has a value of 63, which releases it with flag 2.
        Assert.Equal({"keybd_event 32 0", "keybd_event 32 2"}, Send("Knobs", {&HB3, 64, 64, &HB0, 64, 63}, 2))
        ' A note on the same number and an unmapped controller press nothing: only the last message gives a line.
        File.Delete(keyLog)
        ' &H90 fails the status mask, and row 65 holds "None", which parses to Keys.None and is
        ' skipped.
        Assert.Equal({"keybd_event 32 0"}, Send("Knobs", {&H90, 64, 127, &HB0, 65, 127, &HB0, 64, 127}, 1))
    End Sub

    <Fact>
    Public Sub TabsAndKeysComeBackWhenTheFormOpensAgain()
        AddTab("Knobs").Rows(7).Cells(2).Value = "Z"
        form.Close()
        ' This appends a tab for a port that is not among the devices, so it is restored with its
        ' key but gets no handle.
        My.Settings.Tabs &= vbCrLf & "Gone" & vbTab & "1=A"
        form = New frmMain()
        form.Show()
        Assert.Equal({"Knobs", "Gone"}, form.tabPorts.TabPages.Cast(Of TabPage)().Select(Function(page) page.Text))
        Assert.Equal("A", CType(form.tabPorts.TabPages("Gone").Controls(0), DataGridView).Rows(1).Cells(2).Value)
        ' Row 7 was saved as Z, so controller 7 at 127 presses key 90.
        Assert.Equal({"keybd_event 90 0"}, Send("Knobs", {&HB0, 7, 127}, 1))
    End Sub

    <Fact>
    Public Sub AnUnhandledExceptionShowsTheFatalErrorBox()
        ' OnUnhandledException is called by reflection so that the handler runs on a fresh
        ' MyApplication without a real crash.
        Dim onUnhandled = GetType(ApplicationServices.WindowsFormsApplicationBase).GetMethod("OnUnhandledException", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Dim e As New ApplicationServices.UnhandledExceptionEventArgs(True, New InvalidOperationException("boom"))
        Dim shown As String = Answer("OK", Sub() onUnhandled.Invoke(New My.MyApplication(), {e}))
        Assert.Equal("Fatal Error: An unexpected error occurred and the program will close." & vbLf & "boom", shown)
    End Sub
End Class
