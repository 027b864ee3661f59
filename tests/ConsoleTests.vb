' Drives the real console window: controls are found by name, commands are sent through the
' input box and the > button, menus are clicked, and the form's timers run while DoEvents pumps.
Public Class ConsoleTests
    Implements IDisposable

    ''' <summary>
    ''' Captured when the instance is built, before New switches to a temporary folder, so Dispose
    ''' can put the process back where it started.
    ''' </summary>
    Private ReadOnly startDir As String = Environment.CurrentDirectory
    Private ReadOnly form As frmHackingConsole

    ''' <summary>
    ''' Log and the file checks read templog.thl and HackingLog.txt by relative path, so the working
    ''' directory is switched before the form is created and starts writing.
    ''' </summary>
    Public Sub New()
        ' Each test writes templog.thl and HackingLog.txt in a folder of its own.
        Environment.CurrentDirectory = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())).FullName
        form = New frmHackingConsole
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' OpenForms is copied to a list first because closing a form removes it from that
        ' collection during the loop; this also closes any port windows a test opened.
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            f.Close()
        Next
        Environment.CurrentDirectory = startDir
    End Sub

    Private Function Box(name As String) As TextBox
        ' The True argument searches nested containers, because the boxes sit inside tab pages;
        ' the first match is taken, and a missing name throws.
        Return CType(form.Controls.Find(name, True)(0), TextBox)
    End Function

    Private Function Log() As String
        ' The file is read afresh on every call, so each assertion sees lines appended since the
        ' last read.
        Return IO.File.ReadAllText("templog.thl")
    End Function

    ''' <summary>
    ''' Keeps the UI thread handling messages so the form's timers can fire. It stops at the time
    ''' limit or as soon as done returns True, and never fails on timeout, leaving the next
    ''' assertion to report it; Pump(600) with no condition always waits the full 600 ms.
    ''' </summary>
    Private Sub Pump(milliseconds As Integer, Optional done As Func(Of Boolean) = Nothing)
        Dim watch = Diagnostics.Stopwatch.StartNew()
        While watch.ElapsedMilliseconds < milliseconds AndAlso (done Is Nothing OrElse Not done())
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
    End Sub

    Private Sub WaitReady()
        ' The final banner in txtIO marks the end of the timer-driven start-up, with eight seconds
        ' allowed for it.
        Pump(8000, Function() Box("txtIO").Text.Contains("- System Ready -"))
    End Sub

    Private Sub Send(text As String)
        ' Setting the text and clicking the button runs the same handler a user's press would.
        Box("txtSend").Text = text
        CType(form.Controls.Find("btnSend", True)(0), Button).PerformClick()
    End Sub

    Private Sub Click(text As String)
        ' Only top-level menus and their direct items are searched; Single throws if a caption is
        ' missing or appears twice.
        Dim items = form.Menu.MenuItems.Cast(Of MenuItem).SelectMany(Function(m) m.MenuItems.Cast(Of MenuItem))
        items.Single(Function(m) m.Text = text).PerformClick()
    End Sub

    Private ReadOnly Property Tabs As TabControl
        Get
            Return CType(form.Controls.Find("TabControl", True)(0), TabControl)
        End Get
    End Property

    ''' <summary>
    ''' One key for each of the eight access theory cases; both scan commands must list every key.
    ''' </summary>
    Private Shared ReadOnly PortKeys As String() = {"4465436-445917-984", "8433575-951456-365", "8521156-657894-876", "6745891-852354-951", "4351836-855317-873", "3215989-798731-361", "9513575-654852-917", "3659512687-35412698547-3215G"}

    <Fact>
    Public Sub StartPrintsEachStepToConsoleAndLog()
        Assert.Equal({"Main", "Commands", "Help"}, form.Menu.MenuItems.Cast(Of MenuItem).Select(Function(m) m.Text))
        ' The first log line is written during construction, before any timer ticks, so no pumping
        ' is needed here.
        Assert.StartsWith("Console Opened At ", Log())
        WaitReady()
        Dim console = Box("txtIO").Text
        Assert.EndsWith("- System Ready -" & vbCrLf, console)
        ' Checks are by substring, so each step must reach both the console and the log, but their
        ' order is not verified.
        For Each stepText In {"Preparing Data...", "Current IP: ", "User Port Controlled ID: ", "User Port Ref ID: LOCAL.TEMP", "Linked Port Controlled ID: ", "Linked Port Ref ID: ALPHA", "Linked IP: NULL_REF", "Checking Config...", "HKEY_CLASSES_ROOT", "HKEY_CURRENT_USER", "Check Complete", "Accessing temp data store...", "Hiding local out...", "- System Ready -"}
            Assert.Contains(stepText, console)
            Assert.Contains(stepText, Log())
        Next
    End Sub

    <Fact>
    Public Sub HackingLogReloadsFromTheLogFile()
        ' The text is written from outside the form, to show that txtLog is refreshed from the
        ' file on disk.
        IO.File.AppendAllText("templog.thl", "written outside" & vbCrLf)
        Pump(2000, Function() Box("txtLog").Text.Contains("written outside"))
        Assert.Contains("written outside", Box("txtLog").Text)
    End Sub

    <Fact>
    Public Sub BothScanCommandsListThePortKeys()
        WaitReady()
        For Each typed In {"!run.local_port_scan", "?get.local_ports"}
            ' The length before sending marks where this command's output begins, so the second
            ' command cannot pass on the first one's text.
            Dim before = Box("txtIO").TextLength
            ' Deleting the log means Log() below sees only what this command wrote; the form must
            ' create the file again.
            IO.File.Delete("templog.thl")
            Send(typed)
            For Each key In PortKeys
                ' The vbCrLf prefix requires each key to start its own line.
                Assert.Contains(vbCrLf & key, Box("txtIO").Text.Substring(before))
                Assert.Contains(key, Log())
            Next
        Next
    End Sub

    <Theory>
    <InlineData(0)>
    <InlineData(1)>
    <InlineData(2)>
    <InlineData(3)>
    <InlineData(4)>
    <InlineData(5)>
    <InlineData(6)>
    <InlineData(7)>
    Public Sub AccessOpensAPortWindowAndLogsTheAccess(port As Integer)
        Send("!access." & PortKeys(port))
        ' The port window must exist straight after the click, before any pumping.
        Assert.Single(Application.OpenForms.OfType(Of frmPort1))
        ' The pause lets the form's timers run before the log lines are checked.
        Pump(600)
        For Each line In {"Port: " & PortKeys(port) & " accessed at ", "Hacking Commenced At Port: " & PortKeys(port), "Access To Port Granted"}
            Assert.Contains(line, Box("txtLog").Text)
            Assert.Contains(line, Log())
        Next
    End Sub

    <Fact>
    Public Sub BothSelfCheckCommandsReportToConsoleLogAndCheckTab()
        WaitReady()
        ' This line's text is taken from the start-up output, and the exact line is reused as an
        ' expected line for both commands.
        Dim userPort = Box("txtIO").Lines.Single(Function(l) l.StartsWith("User Port Controlled ID: "))
        For Each typed In {"!run.self_check", "?get.my_info"}
            Dim before = Box("txtIO").TextLength
            IO.File.Delete("templog.thl")
            ' Cleared so the check tab assertions see only the current command's report.
            Box("txtSystemCheckResults").Text = ""
            Send(typed)
            For Each line In {"Current IP: ***.***.*.***", userPort, "User Port Ref ID: LOCAL.TEMP", "Linked Port Controlled ID: ", "Linked Port Ref ID: ALPHA", "Linked IP: NULL_REF"}
                Assert.Contains(line, Box("txtIO").Text.Substring(before))
                Assert.Contains(line, Log())
                Assert.Contains(line, Box("txtSystemCheckResults").Text)
            Next
        Next
    End Sub

    <Fact>
    Public Sub FullConsoleMovesToTheLogWithATimeStamp()
        WaitReady()
        ' Each block is 210 lines of 78 characters joined by 209 line breaks: 16380 + 418 = 16798
        ' characters, so two appends make 33596.
        Dim filler = String.Join(vbCrLf, Enumerable.Repeat(New String("x"c, 78), 210))
        Box("txtIO").AppendText(filler)
        Box("txtIO").AppendText(filler)
        Assert.Equal("", Box("txtIO").Text)
        ' The time stamp ends in two digits, optionally with AM or PM, and sits directly before
        ' the moved console text.
        Assert.Matches("\d\d( [AP]M)?Preparing Data\.\.\.", Log())
        ' Both blocks follow the ready banner in the log, so the console was moved only after the
        ' second append and in full.
        Assert.Contains("- System Ready -" & vbCrLf & filler & filler, Log())
    End Sub

    <Theory>
    <InlineData("!close")>
    <InlineData("!terminate")>
    <InlineData("!end")>
    Public Sub EndCommandsEndTheSession(typed As String)
        Send(typed)
        Assert.Contains("[-SESSION ENDED-]", Log())
        Assert.True(form.IsDisposed)
    End Sub

    <Fact>
    Public Sub EmptyAndUnknownInputAreLoggedOnly()
        WaitReady()
        ' Selecting tab 3 first lets the later check show that sending switches back to tab 0.
        Tabs.SelectedIndex = 3
        Dim before = Box("txtIO").Text
        Dim logLength = Log().Length
        Send("")
        Assert.Equal(before, Box("txtIO").Text)
        Assert.True(Log().Length > logLength)
        ' An empty send adds only whitespace to the log.
        Assert.Equal("", Log().Substring(logLength).Trim())
        Send("!access.0000000-000000-000")
        ' An unknown key is echoed between line breaks, with no other output and no port window.
        Assert.Equal(before & vbCrLf & "!access.0000000-000000-000" & vbCrLf, Box("txtIO").Text)
        Assert.Equal("!access.0000000-000000-000", Log().Substring(logLength).Trim())
        Assert.Empty(Application.OpenForms.OfType(Of frmPort1))
        Assert.Equal(0, Tabs.SelectedIndex)
        Assert.Equal("", Box("txtSend").Text)
    End Sub

    <Fact>
    Public Sub ShowMenuItemsSelectTheirTabs()
        Dim items = {"Show Hacking Log", "Show Program Check", "Show Notes", "Show Prep Console"}
        For i = 0 To 3
            Click(items(i))
            ' The captions map to tabs in reverse: Show Hacking Log is index 3 and Show Prep
            ' Console is index 0.
            Assert.Equal(3 - i, Tabs.SelectedIndex)
        Next
    End Sub

    <Fact>
    Public Sub SaveHackingLogOverwritesHackingLogTxt()
        ' The file is pre-filled with text longer than the log, so any leftover old text would
        ' make the equality fail.
        IO.File.WriteAllText("HackingLog.txt", "an older save that is longer than the log itself" & New String("x"c, 5000))
        Click("Save Hacking Log")
        Assert.Equal(Log(), IO.File.ReadAllText("HackingLog.txt"))
    End Sub

    <Fact>
    Public Sub MinimizeMinimizesTheWindow()
        Click("Minimize")
        ' The window state may change only once messages are handled, hence the pump.
        Pump(2000, Function() form.WindowState = FormWindowState.Minimized)
        Assert.Equal(FormWindowState.Minimized, form.WindowState)
    End Sub

    <Fact>
    Public Sub SaveLogAndCloseKeepsTheLogAndDeletesTheTempLog()
        Dim logText = Log()
        Click("Save Log and Close")
        Assert.Equal(logText, IO.File.ReadAllText("HackingLog.txt"))
        Assert.False(IO.File.Exists("templog.thl"))
        Assert.True(form.IsDisposed)
    End Sub

    <Fact>
    Public Sub OpenHackingWindowAccessesTheFirstPort()
        Click("Open Hacking Window")
        Assert.Single(Application.OpenForms.OfType(Of frmPort1))
        ' The menu item uses the first key.
        Assert.Contains("Hacking Commenced At Port: " & PortKeys(0), Log())
    End Sub

    <Theory>
    <InlineData("Run Program Check (!run.self_check)", "!run.self_check", "Linked IP: NULL_REF")>
    <InlineData("Run Local Port Scan (!run.local_port_scan)", "!run.local_port_scan", "3659512687-35412698547-3215G")>
    Public Sub CommandItemsDoWhatTypingTheirCommandDoes(item As String, typed As String, shows As String)
        Tabs.SelectedIndex = 2
        Dim before = Box("txtIO").TextLength
        Click(item)
        ' The item echoes its command between line breaks, just as a typed command is echoed.
        Assert.StartsWith(vbCrLf & typed & vbCrLf, Box("txtIO").Text.Substring(before))
        Assert.Contains(shows, Box("txtIO").Text.Substring(before))
        Assert.Contains(typed & vbCrLf, Log())
        Assert.Equal(0, Tabs.SelectedIndex)
        Assert.Equal("", Box("txtSend").Text)
    End Sub

    <Fact>
    Public Sub RunNewHackingWindowStartsTheAccessCommand()
        ' Focus is put elsewhere first, so the ActiveControl check proves the menu item moved
        ' focus to the input box.
        Box("txtIO").Focus()
        Click("Run New Hacking Window (!access.[insert port number here])")
        Assert.Equal("!access.", Box("txtSend").Text)
        Assert.Same(Box("txtSend"), form.ActiveControl)
        ' 8 is the length of "!access.", so the caret sits right after the prefix.
        Assert.Equal(8, Box("txtSend").SelectionStart)
        ' This replaces the empty selection at the caret, putting the key after the prefix as
        ' typing would.
        Box("txtSend").SelectedText = PortKeys(2)
        CType(form.Controls.Find("btnSend", True)(0), Button).PerformClick()
        Assert.Single(Application.OpenForms.OfType(Of frmPort1))
    End Sub

    <Fact>
    Public Sub AddOutputToNotesAppendsTheConsole()
        Click("Add Output to Notes")
        ' The notes get a "Processing..." line, then a copy of the console.
        Assert.Equal("Processing..." & vbCrLf & Box("txtIO").Text, Box("txtResults").Text)
    End Sub

    <Fact>
    Public Sub ClearOutputClearsTheConsole()
        Click("Clear Output")
        Assert.Equal("", Box("txtIO").Text)
    End Sub

    <Fact>
    Public Sub HelpFilePrintsIntoTheConsole()
        Click("View Main Help File")
        Assert.Contains("- Main Help File -", Box("txtIO").Text)
        Assert.Contains("!close, !terminate or !end", Box("txtIO").Text)
    End Sub

End Class
