Public Class frmHackingConsole

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call
    End Sub

#End Region

#Region "User Defined Declarations"
    'declarations for login and port codes
    Dim userportid, linkedportid As String

    'declarations for varibles
    Dim setting1, setting2, setting3, setting4, setting5, setting6, setting7 As String
    Dim portscanned As Boolean

    'declarations for port access
    Dim port1read As Boolean
    Dim port1 As New frmPort1

#End Region

#Region "Handles"
    'checks if txt IO is at its max limit and if it does, then hide
    'data in a temp log for later storage
    Private Sub txtIO_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtIO.TextChanged
        ' MaxLength is not set in the designer, so this is the TextBox default of 32767
        ' characters; at or past that length (under Mono AppendText does not stop at MaxLength)
        ' the console text is moved to the temp log with a timestamp, then cleared. Clearing fires
        ' TextChanged again, but at length 0 the test fails, so it does not repeat.
        If txtIO.TextLength >= txtIO.MaxLength Then
            ' Opens in append mode, so earlier log lines are kept. The relative path points to the
            ' current working directory, and the file is created if it is missing.
            Dim logWriter As New System.IO.StreamWriter("templog.thl", True)
            logWriter.WriteLine(vbCrLf & vbCrLf & Date.Now & txtIO.Text)
            logWriter.Close()
            txtIO.Text = ""
        End If
    End Sub

    'prepares the console on startup
    Private Sub frmHackingConsole_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'focus on the input text box
        txtSend.Focus()

        'system startup procedure
        Me.userportid = Int((9 * Rnd()) + 1) & Int((9 * Rnd()) + 1) & Int((9 * Rnd()) + 1) & Int((9 * Rnd()) + 1) & "-" & Int((9 * Rnd()) + 1) & Int((9 * Rnd()) + 1) & Int((9 * Rnd()) + 1) & "-" & Int((9 * Rnd()) + 1) & Int((9 * Rnd()) + 1) & Int((9 * Rnd()) + 1) & Int((9 * Rnd()) + 1) & Int((9 * Rnd()) + 1) & Int((9 * Rnd()) + 1)
        ' Each Int((9 * Rnd()) + 1) gives one digit from 1 to 9, never 0. Both IDs use a 4-3-6
        ' digit layout, for example 5281-734-619243.
        Me.linkedportid = Int((9 * Rnd()) + 1) & Int((9 * Rnd()) + 1) & Int((9 * Rnd()) + 1) & Int((9 * Rnd()) + 1) & "-" & Int((9 * Rnd()) + 1) & Int((9 * Rnd()) + 1) & Int((9 * Rnd()) + 1) & "-" & Int((9 * Rnd()) + 1) & Int((9 * Rnd()) + 1) & Int((9 * Rnd()) + 1) & Int((9 * Rnd()) + 1) & Int((9 * Rnd()) + 1) & Int((9 * Rnd()) + 1)

        ' RegistryKey.ToString gives the key name, not its contents. Nothing is read from the
        ' registry here; these names are only printed as config lines.
        setting1 = Microsoft.Win32.Registry.ClassesRoot.ToString
        setting2 = Microsoft.Win32.Registry.CurrentConfig.ToString
        setting3 = Microsoft.Win32.Registry.CurrentUser.ToString
        setting4 = Microsoft.Win32.Registry.DynData.ToString
        setting5 = Microsoft.Win32.Registry.LocalMachine.ToString
        setting6 = Microsoft.Win32.Registry.PerformanceData.ToString
        setting7 = Microsoft.Win32.Registry.Users.ToString

        ' Starts the startup chain. Each TimerN_Tick turns itself off before turning on the next,
        ' so every step prints once, in order. With the designer intervals (Timer1 1500 ms;
        ' Timer2, 3 and 7 at 500 ms; the rest at the 100 ms default), "- System Ready -" appears
        ' about 3.4 seconds after load.
        Timer1.Enabled = True
        ' The Logger tick reloads txtLog from templog.thl every 500 ms and replaces its text.
        ' Anything shown in txtLog must also be written to the file, or it disappears on the next
        ' tick.
        txtLog.AppendText("Console Opened At " & Date.Now)
        Dim logWriter As New System.IO.StreamWriter("templog.thl", True)
        logWriter.WriteLine("Console Opened At " & Date.Now)
        logWriter.Close()
        Logger.Enabled = True

    End Sub

    'shows user running terminal
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Assigns instead of appending, so the designer's initial "Preparing Data..." text is
        ' replaced and not shown twice.
        txtIO.Text = "Preparing Data..." & vbCrLf
        Dim logWriter As New System.IO.StreamWriter("templog.thl", True)
        logWriter.WriteLine(vbCrLf & "Preparing Data...")
        logWriter.Close()
        ' The timer is switched off before the next one starts, so this step fires only once.
        Timer1.Enabled = False
        Timer2.Enabled = True
    End Sub

    'shows user and device ip
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        txtIO.AppendText(vbCrLf & "Current IP: ***.***.*.***")
        Dim logWriter As New System.IO.StreamWriter("templog.thl", True)
        logWriter.WriteLine("Current IP: ***.***.*.***")
        logWriter.Close()
        Timer2.Enabled = False
        Timer3.Enabled = True
    End Sub

    'running connector from current device port
    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        txtIO.AppendText(vbCrLf & "User Port Controlled ID: " & userportid)
        Dim logWriter As New System.IO.StreamWriter("templog.thl", True)
        logWriter.WriteLine("User Port Controlled ID: " & userportid)
        logWriter.Close()
        Timer3.Enabled = False
        Timer4.Enabled = True
    End Sub

    'status of porting temp line status, viewed as null on program startup
    Private Sub Timer4_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer4.Tick
        txtIO.AppendText(vbCrLf & "User Port Ref ID: LOCAL.TEMP")
        Dim logWriter As New System.IO.StreamWriter("templog.thl", True)
        logWriter.WriteLine("User Port Ref ID: LOCAL.TEMP")
        logWriter.Close()
        Timer4.Enabled = False
        Timer5.Enabled = True
    End Sub

    'setting the current port id of linked port reference
    Private Sub Timer5_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer5.Tick
        txtIO.AppendText(vbCrLf & "Linked Port Controlled ID: " & linkedportid)
        Dim logWriter As New System.IO.StreamWriter("templog.thl", True)
        logWriter.WriteLine("Linked Port Controlled ID: " & linkedportid)
        logWriter.Close()
        Timer5.Enabled = False
        Timer6.Enabled = True
    End Sub

    'port and linked ip ref, which is always NULL_REF at the start of the program
    Private Sub Timer6_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer6.Tick
        txtIO.AppendText(vbCrLf & "Linked Port Ref ID: ALPHA")
        txtIO.AppendText(vbCrLf & "Linked IP: NULL_REF")
        Dim logWriter As New System.IO.StreamWriter("templog.thl", True)
        logWriter.WriteLine("Linked Port Ref ID: ALPHA" & vbCrLf & "Linked IP: NULL_REF")
        logWriter.Close()
        Timer6.Enabled = False
        Timer7.Enabled = True
    End Sub

    'shows the config check
    Private Sub Timer7_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer7.Tick
        txtIO.AppendText(vbCrLf & "Checking Config...")
        txtIO.AppendText(vbCrLf & setting1)
        txtIO.AppendText(vbCrLf & setting2)
        txtIO.AppendText(vbCrLf & setting3)
        txtIO.AppendText(vbCrLf & setting4)
        txtIO.AppendText(vbCrLf & setting5)
        txtIO.AppendText(vbCrLf & setting6)
        txtIO.AppendText(vbCrLf & setting7)
        txtIO.AppendText(vbCrLf & "Check Complete")
        Dim logWriter As New System.IO.StreamWriter("templog.thl", True)
        logWriter.WriteLine("Checking Config..." & vbCrLf & setting1 & vbCrLf & setting2 & vbCrLf & setting3 & vbCrLf & setting4 & vbCrLf & setting5 & vbCrLf & setting6 & vbCrLf & setting7 & vbCrLf & "Check Complete")
        logWriter.Close()
        Timer7.Enabled = False
        Timer8.Enabled = True
    End Sub

    'shows operational status for first time begin
    Private Sub Timer8_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer8.Tick
        txtIO.AppendText(vbCrLf & "Accessing temp data store...")
        txtIO.AppendText(vbCrLf & "Complete")
        txtIO.AppendText(vbCrLf & "Hiding local out...")
        txtIO.AppendText(vbCrLf & "Complete")
        txtIO.AppendText(vbCrLf & vbCrLf & "- System Ready -" & vbCrLf)
        Dim logWriter As New System.IO.StreamWriter("templog.thl", True)
        logWriter.WriteLine("Accessing temp data store..." & vbCrLf & "Complete" & vbCrLf & "Hiding local out..." & vbCrLf & "Complete" & vbCrLf & vbCrLf & "- System Ready -" & vbCrLf)
        logWriter.Close()
        Timer8.Enabled = False
    End Sub

    'handles txtSend strings and processing from each string/input
    Private Sub btnSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSend.Click
        ' Every send is logged first, including empty input and unrecognised commands.
        Dim logWriter As New System.IO.StreamWriter("templog.thl", True)
        logWriter.WriteLine(vbCrLf & txtSend.Text & vbCrLf)
        logWriter.Close()
        Me.TabControl.SelectedTab = Tab1
        ' Empty input is logged but not echoed to the console.
        If txtSend.Text <> "" Then
            txtIO.AppendText(vbCrLf & txtSend.Text & vbCrLf)
        End If
        ' The three end commands do the same thing. Close returns, so the checks below still run
        ' and the input is still cleared.
        If txtSend.Text = "!close" Then
            Dim logger2 As New System.IO.StreamWriter("templog.thl", True)
            logger2.WriteLine(vbCrLf & "[-SESSION ENDED-]" & vbCrLf & vbCrLf)
            logger2.Close()
            Me.Close()
        End If
        If txtSend.Text = "!terminate" Then
            Dim logger2 As New System.IO.StreamWriter("templog.thl", True)
            logger2.WriteLine(vbCrLf & "[-SESSION ENDED-]" & vbCrLf & vbCrLf)
            logger2.Close()
            Me.Close()
        End If
        If txtSend.Text = "!end" Then
            Dim logger2 As New System.IO.StreamWriter("templog.thl", True)
            logger2.WriteLine(vbCrLf & "[-SESSION ENDED-]" & vbCrLf & vbCrLf)
            logger2.Close()
            Me.Close()
        End If
        ' Both spellings run the same scan. The !access commands below run whether or not a scan
        ' has happened.
        If txtSend.Text = "!run.local_port_scan" Or txtSend.Text = "?get.local_ports" Then
            LocalScan()
            portscanned = True
        End If
        If txtSend.Text = "!run.self_check" Or txtSend.Text = "?get.my_info" Then
            SelfCheck()
        End If
        ' Each access key must match the one LocalScan prints character for character, or typing
        ' the listed key does nothing.
        If txtSend.Text = "!access.4465436-445917-984" Then
            HackPort1(sender, e)
        End If
        If txtSend.Text = "!access.8433575-951456-365" Then
            HackPort2()
        End If
        If txtSend.Text = "!access.8521156-657894-876" Then
            HackPort3()
        End If
        If txtSend.Text = "!access.6745891-852354-951" Then
            HackPort4()
        End If
        If txtSend.Text = "!access.4351836-855317-873" Then
            HackPort5()
        End If
        If txtSend.Text = "!access.3215989-798731-361" Then
            HackPort6()
        End If
        If txtSend.Text = "!access.9513575-654852-917" Then
            HackPort7()
        End If
        If txtSend.Text = "!access.3659512687-35412698547-3215G" Then
            HackPort8()
        End If
        ' The input box is cleared after every send, whether or not the command matched.
        txtSend.Text = ""
    End Sub

    'scan for local ports
    Private Sub LocalScan()
        txtIO.AppendText(vbCrLf & "Scanning For Local Accessible Port Keys...")
        ' These keys are the same strings tested in btnSend_Click. Change them in both places and
        ' in the log line below.
        txtIO.AppendText(vbCrLf & "4465436-445917-984") 'varible to select access route
        txtIO.AppendText(vbCrLf & "8433575-951456-365") 'variable to select access route
        txtIO.AppendText(vbCrLf & "8521156-657894-876") ' variable to select access route
        txtIO.AppendText(vbCrLf & "6745891-852354-951") 'variable to select access route
        txtIO.AppendText(vbCrLf & "4351836-855317-873") 'variable to select access route
        txtIO.AppendText(vbCrLf & "3215989-798731-361") 'variable to select access route
        txtIO.AppendText(vbCrLf & "9513575-654852-917") 'variable to select access route
        txtIO.AppendText(vbCrLf & "3659512687-35412698547-3215G") 'variable to select access route
        Dim logWriter As New System.IO.StreamWriter("templog.thl", True)
        logWriter.WriteLine("Scanning For Local Accessible Port Keys..." & vbCrLf & "4465436-445917-984" & vbCrLf & "8433575-951456-365" & vbCrLf & "8521156-657894-876" & vbCrLf & "6745891-852354-951" & vbCrLf & "4351836-855317-873" & vbCrLf & "3215989-798731-361" & vbCrLf & "9513575-654852-917" & vbCrLf & "3659512687-35412698547-3215G")
        logWriter.Close()
    End Sub

    'self check and connection log
    Private Sub SelfCheck()
        txtIO.AppendText(vbCrLf & "Current IP: ***.***.*.***")
        txtIO.AppendText(vbCrLf & "User Port Controlled ID: " & userportid)
        txtIO.AppendText(vbCrLf & "User Port Ref ID: LOCAL.TEMP")
        txtIO.AppendText(vbCrLf & "Linked Port Controlled ID: " & linkedportid)
        txtIO.AppendText(vbCrLf & "Linked Port Ref ID: ALPHA")
        txtIO.AppendText(vbCrLf & "Linked IP: NULL_REF")
        Dim report As String = "Current IP: ***.***.*.***" & vbCrLf & "User Port Controlled ID: " & userportid & vbCrLf & "User Port Ref ID: LOCAL.TEMP" & vbCrLf & "Linked Port Controlled ID: " & linkedportid & vbCrLf & "Linked Port Ref ID: ALPHA" & vbCrLf & "Linked IP: NULL_REF"
        txtSystemCheckResults.Text = report
        Dim logWriter As New System.IO.StreamWriter("templog.thl", True)
        logWriter.WriteLine(report)
        logWriter.Close()
    End Sub

    'opens a port hacking window and logs the access to the given port
    Private Sub HackPort(ByVal portkey As String)
        ' A new window is created on each use of the command, so repeating the command opens
        ' another window.
        Dim p As New frmPort1
        p.Show()
        p.BringToFront()
        ' Written to the file as well, so it survives the next Logger tick.
        txtLog.AppendText(vbCrLf & vbCrLf & "Port: " & portkey & " accessed at " & Date.Now & vbCrLf & "Hacking Commenced At Port: " & portkey & vbCrLf & "Access To Port Granted")
        Dim logWriter As New System.IO.StreamWriter("templog.thl", True)
        logWriter.WriteLine(vbCrLf & "Port: " & portkey & " accessed at " & Date.Now & vbCrLf & "Hacking Commenced At Port: " & portkey & vbCrLf & "Access To Port Granted")
        logWriter.Close()
    End Sub

    'initializes the first of the port hacking windows
    Private Sub HackPort1(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuHackingWindow.Click
        HackPort("4465436-445917-984")
        port1read = True
    End Sub

    'declarations for port hacking windows
    Private Sub HackPort2()
        HackPort("8433575-951456-365")
    End Sub

    Private Sub HackPort3()
        HackPort("8521156-657894-876")
    End Sub

    Private Sub HackPort4()
        HackPort("6745891-852354-951")
    End Sub

    Private Sub HackPort5()
        HackPort("4351836-855317-873")
    End Sub

    Private Sub HackPort6()
        HackPort("3215989-798731-361")
    End Sub

    Private Sub HackPort7()
        HackPort("9513575-654852-917")
    End Sub

    Private Sub HackPort8()
        HackPort("3659512687-35412698547-3215G")
    End Sub

#Region "Menu Handles"
    'overall simple handles for clicking of different menu items
    Private Sub mnuPrepConsole_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuPrepConsole.Click
        Me.TabControl.SelectedTab = Tab1
    End Sub

    Private Sub mnuNotes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuNotes.Click
        Me.TabControl.SelectedTab = Tab2
    End Sub

    Private Sub mnuProgramCheck_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuProgramCheck.Click
        Me.TabControl.SelectedTab = Tab3
    End Sub

    Private Sub mnuHackingLog_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuHackingLog.Click
        Me.TabControl.SelectedTab = Tab4
    End Sub

    Private Sub mnuSaveHackingLog_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSaveHackingLog.Click
        ' templog.thl must already exist here. HackingLog.txt is overwritten, not appended, so
        ' each save keeps only the current temp log.
        Dim logReader As New System.IO.StreamReader("templog.thl")
        Dim logWriter As New System.IO.StreamWriter("HackingLog.txt")
        logWriter.Write(logReader.ReadToEnd)
        logReader.Close()
        logWriter.Close()
    End Sub

    Private Sub mnuMinimize_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuMinimize.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    'saves the log, deletes the temp log, and closes the console
    Private Sub mnuClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuClose.Click
        Dim logReader As New System.IO.StreamReader("templog.thl")
        Dim logWriter As New System.IO.StreamWriter("HackingLog.txt")
        logWriter.Write(logReader.ReadToEnd)
        ' The reader has to be closed before the delete, because Windows will not delete a file
        ' that is still open.
        logReader.Close()
        Dim DeleteTemps As New System.IO.FileInfo("templog.thl")
        If System.IO.File.Exists("templog.thl") = True Then DeleteTemps.Delete()
        logWriter.Close()
        Me.Close()
    End Sub

    'the command items run their typed command through the input box
    Private Sub mnuRunProgramCheck_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuRunProgramCheck.Click
        txtSend.Text = "!run.self_check"
        btnSend.PerformClick()
    End Sub

    Private Sub mnuLocalPortScan_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuLocalPortScan.Click
        txtSend.Text = "!run.local_port_scan"
        btnSend.PerformClick()
    End Sub

    'starts the access command for the user to add the port key and send
    Private Sub mnuRunHackingWindow_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuRunHackingWindow.Click
        txtSend.Text = "!access."
        txtSend.Focus()
        txtSend.SelectionStart = txtSend.TextLength
    End Sub

    Private Sub mnuAddToNotes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuAddToNotes.Click
        txtResults.AppendText(vbCrLf & txtIO.Text)
    End Sub

    Private Sub mnuClearOutput_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuClearOutput.Click
        txtIO.Text = ""
    End Sub

    'prints the main help file, which the build copies beside the program
    Private Sub mnuHelpFile_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuHelpFile.Click
        Dim helpFile As String = System.IO.Path.Combine(System.IO.Path.GetDirectoryName(New Uri(GetType(frmHackingConsole).Assembly.CodeBase).LocalPath), "MainHelpFile.txt")
        txtIO.AppendText(vbCrLf & System.IO.File.ReadAllText(helpFile) & vbCrLf)
    End Sub
#End Region

    'handles all logs and stores
    Private Sub Logger_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Logger.Tick
        ' The guard skips the reload when the temp log is missing, such as after mnuClose has
        ' deleted it.
        If System.IO.File.Exists("templog.thl") = True Then
            Dim logReader As New System.IO.StreamReader("templog.thl")
            txtLog.Text = logReader.ReadToEnd
            logReader.Close()
        End If
    End Sub
#End Region


End Class
