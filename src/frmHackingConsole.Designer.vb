Partial Class frmHackingConsole
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents txtIO As System.Windows.Forms.TextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents Timer4 As System.Windows.Forms.Timer
    Friend WithEvents Timer5 As System.Windows.Forms.Timer
    Friend WithEvents Timer6 As System.Windows.Forms.Timer
    Friend WithEvents Timer7 As System.Windows.Forms.Timer
    Friend WithEvents btnSend As System.Windows.Forms.Button
    Friend WithEvents txtSend As System.Windows.Forms.TextBox
    Friend WithEvents Timer8 As System.Windows.Forms.Timer
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents Tab1 As System.Windows.Forms.TabPage
    Friend WithEvents Tab2 As System.Windows.Forms.TabPage
    Friend WithEvents Tab3 As System.Windows.Forms.TabPage
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents mnuPrepConsole As System.Windows.Forms.MenuItem
    Friend WithEvents txtResults As System.Windows.Forms.TextBox
    Friend WithEvents txtSystemCheckResults As System.Windows.Forms.TextBox
    Friend WithEvents Tab4 As System.Windows.Forms.TabPage
    Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem11 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem13 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuMain As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCommands As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHelp As System.Windows.Forms.MenuItem
    Friend WithEvents mnuProgramCheck As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHackingLog As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSaveHackingLog As System.Windows.Forms.MenuItem
    Friend WithEvents mnuMinimize As System.Windows.Forms.MenuItem
    Friend WithEvents mnuClose As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHackingWindow As System.Windows.Forms.MenuItem
    Friend WithEvents mnuRunProgramCheck As System.Windows.Forms.MenuItem
    Friend WithEvents mnuLocalPortScan As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAddToNotes As System.Windows.Forms.MenuItem
    Friend WithEvents mnuRunHackingWindow As System.Windows.Forms.MenuItem
    Friend WithEvents mnuClearOutput As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHelpFile As System.Windows.Forms.MenuItem
    Friend WithEvents txtLog As System.Windows.Forms.TextBox
    Friend WithEvents Logger As System.Windows.Forms.Timer
    Friend WithEvents mnuNotes As System.Windows.Forms.MenuItem
    Friend WithEvents TabControl As System.Windows.Forms.TabControl
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.txtIO = New System.Windows.Forms.TextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer5 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer6 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer7 = New System.Windows.Forms.Timer(Me.components)
        Me.btnSend = New System.Windows.Forms.Button()
        Me.txtSend = New System.Windows.Forms.TextBox()
        Me.Timer8 = New System.Windows.Forms.Timer(Me.components)
        Me.MainMenu1 = New System.Windows.Forms.MainMenu()
        Me.mnuMain = New System.Windows.Forms.MenuItem()
        Me.mnuPrepConsole = New System.Windows.Forms.MenuItem()
        Me.mnuNotes = New System.Windows.Forms.MenuItem()
        Me.mnuProgramCheck = New System.Windows.Forms.MenuItem()
        Me.MenuItem8 = New System.Windows.Forms.MenuItem()
        Me.mnuHackingLog = New System.Windows.Forms.MenuItem()
        Me.mnuSaveHackingLog = New System.Windows.Forms.MenuItem()
        Me.MenuItem11 = New System.Windows.Forms.MenuItem()
        Me.mnuHackingWindow = New System.Windows.Forms.MenuItem()
        Me.MenuItem13 = New System.Windows.Forms.MenuItem()
        Me.mnuMinimize = New System.Windows.Forms.MenuItem()
        Me.mnuClose = New System.Windows.Forms.MenuItem()
        Me.mnuCommands = New System.Windows.Forms.MenuItem()
        Me.mnuRunProgramCheck = New System.Windows.Forms.MenuItem()
        Me.mnuLocalPortScan = New System.Windows.Forms.MenuItem()
        Me.mnuRunHackingWindow = New System.Windows.Forms.MenuItem()
        Me.mnuAddToNotes = New System.Windows.Forms.MenuItem()
        Me.mnuClearOutput = New System.Windows.Forms.MenuItem()
        Me.mnuHelp = New System.Windows.Forms.MenuItem()
        Me.mnuHelpFile = New System.Windows.Forms.MenuItem()
        Me.TabControl = New System.Windows.Forms.TabControl()
        Me.Tab1 = New System.Windows.Forms.TabPage()
        Me.Tab2 = New System.Windows.Forms.TabPage()
        Me.txtResults = New System.Windows.Forms.TextBox()
        Me.Tab3 = New System.Windows.Forms.TabPage()
        Me.txtSystemCheckResults = New System.Windows.Forms.TextBox()
        Me.Tab4 = New System.Windows.Forms.TabPage()
        Me.txtLog = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Logger = New System.Windows.Forms.Timer(Me.components)
        Me.TabControl.SuspendLayout()
        Me.Tab1.SuspendLayout()
        Me.Tab2.SuspendLayout()
        Me.Tab3.SuspendLayout()
        Me.Tab4.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtIO
        '
        Me.txtIO.AcceptsReturn = True
        Me.txtIO.AcceptsTab = True
        Me.txtIO.AutoSize = False
        Me.txtIO.BackColor = System.Drawing.Color.Black
        Me.txtIO.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtIO.Font = New System.Drawing.Font("Lucida Console", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIO.ForeColor = System.Drawing.Color.Lime
        Me.txtIO.Location = New System.Drawing.Point(0, 0)
        Me.txtIO.Multiline = True
        Me.txtIO.Name = "txtIO"
        Me.txtIO.ReadOnly = True
        Me.txtIO.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtIO.Size = New System.Drawing.Size(412, 208)
        Me.txtIO.TabIndex = 3
        Me.txtIO.Text = "Preparing Data..."
        '
        'Timer1
        '
        Me.Timer1.Interval = 1500
        '
        'Timer2
        '
        Me.Timer2.Interval = 500
        '
        'Timer3
        '
        Me.Timer3.Interval = 500
        '
        'Timer7
        '
        Me.Timer7.Interval = 500
        '
        'btnSend
        '
        Me.btnSend.BackColor = System.Drawing.Color.Transparent
        Me.btnSend.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSend.Location = New System.Drawing.Point(640, 248)
        Me.btnSend.Name = "btnSend"
        Me.btnSend.Size = New System.Drawing.Size(24, 19)
        Me.btnSend.TabIndex = 5
        Me.btnSend.Text = ">"
        Me.btnSend.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtSend
        '
        Me.txtSend.BackColor = System.Drawing.Color.Black
        Me.txtSend.Font = New System.Drawing.Font("Lucida Console", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSend.ForeColor = System.Drawing.Color.Lime
        Me.txtSend.Location = New System.Drawing.Point(240, 248)
        Me.txtSend.Name = "txtSend"
        Me.txtSend.Size = New System.Drawing.Size(400, 19)
        Me.txtSend.TabIndex = 6
        Me.txtSend.Text = ""
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuMain, Me.mnuCommands, Me.mnuHelp})
        '
        'mnuMain
        '
        Me.mnuMain.Index = 0
        Me.mnuMain.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuPrepConsole, Me.mnuNotes, Me.mnuProgramCheck, Me.MenuItem8, Me.mnuHackingLog, Me.mnuSaveHackingLog, Me.MenuItem11, Me.mnuHackingWindow, Me.MenuItem13, Me.mnuMinimize, Me.mnuClose})
        Me.mnuMain.Text = "Main"
        '
        'mnuPrepConsole
        '
        Me.mnuPrepConsole.Index = 0
        Me.mnuPrepConsole.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftP
        Me.mnuPrepConsole.Text = "Show Prep Console"
        '
        'mnuNotes
        '
        Me.mnuNotes.Index = 1
        Me.mnuNotes.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftR
        Me.mnuNotes.Text = "Show Notes"
        '
        'mnuProgramCheck
        '
        Me.mnuProgramCheck.Index = 2
        Me.mnuProgramCheck.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftC
        Me.mnuProgramCheck.Text = "Show Program Check"
        '
        'MenuItem8
        '
        Me.MenuItem8.Index = 3
        Me.MenuItem8.Text = "-"
        '
        'mnuHackingLog
        '
        Me.mnuHackingLog.Index = 4
        Me.mnuHackingLog.Shortcut = System.Windows.Forms.Shortcut.CtrlL
        Me.mnuHackingLog.Text = "Show Hacking Log"
        '
        'mnuSaveHackingLog
        '
        Me.mnuSaveHackingLog.Index = 5
        Me.mnuSaveHackingLog.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftS
        Me.mnuSaveHackingLog.Text = "Save Hacking Log"
        '
        'MenuItem11
        '
        Me.MenuItem11.Index = 6
        Me.MenuItem11.Text = "-"
        '
        'mnuHackingWindow
        '
        Me.mnuHackingWindow.Index = 7
        Me.mnuHackingWindow.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftW
        Me.mnuHackingWindow.Text = "Open Hacking Window"
        '
        'MenuItem13
        '
        Me.MenuItem13.Index = 8
        Me.MenuItem13.Text = "-"
        '
        'mnuMinimize
        '
        Me.mnuMinimize.Index = 9
        Me.mnuMinimize.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftM
        Me.mnuMinimize.Text = "Minimize"
        '
        'mnuClose
        '
        Me.mnuClose.Index = 10
        Me.mnuClose.Shortcut = System.Windows.Forms.Shortcut.CtrlX
        Me.mnuClose.Text = "Save Log and Close"
        '
        'mnuCommands
        '
        Me.mnuCommands.Index = 1
        Me.mnuCommands.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuRunProgramCheck, Me.mnuLocalPortScan, Me.mnuRunHackingWindow, Me.mnuAddToNotes, Me.mnuClearOutput})
        Me.mnuCommands.Text = "Commands"
        '
        'mnuRunProgramCheck
        '
        Me.mnuRunProgramCheck.Index = 0
        Me.mnuRunProgramCheck.Text = "Run Program Check (!run.self_check)"
        '
        'mnuLocalPortScan
        '
        Me.mnuLocalPortScan.Index = 1
        Me.mnuLocalPortScan.Text = "Run Local Port Scan (!run.local_port_scan)"
        '
        'mnuRunHackingWindow
        '
        Me.mnuRunHackingWindow.Index = 2
        Me.mnuRunHackingWindow.Text = "Run New Hacking Window (!access.[insert port number here])"
        '
        'mnuAddToNotes
        '
        Me.mnuAddToNotes.Index = 3
        Me.mnuAddToNotes.Shortcut = System.Windows.Forms.Shortcut.ShiftIns
        Me.mnuAddToNotes.Text = "Add Output to Notes"
        '
        'mnuClearOutput
        '
        Me.mnuClearOutput.Index = 4
        Me.mnuClearOutput.Shortcut = System.Windows.Forms.Shortcut.ShiftDel
        Me.mnuClearOutput.Text = "Clear Output"
        '
        'mnuHelp
        '
        Me.mnuHelp.Index = 2
        Me.mnuHelp.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuHelpFile})
        Me.mnuHelp.Text = "Help"
        '
        'mnuHelpFile
        '
        Me.mnuHelpFile.Index = 0
        Me.mnuHelpFile.Shortcut = System.Windows.Forms.Shortcut.F1
        Me.mnuHelpFile.Text = "View Main Help File"
        '
        'TabControl
        '
        Me.TabControl.Controls.Add(Me.Tab1)
        Me.TabControl.Controls.Add(Me.Tab2)
        Me.TabControl.Controls.Add(Me.Tab3)
        Me.TabControl.Controls.Add(Me.Tab4)
        Me.TabControl.Location = New System.Drawing.Point(240, 8)
        Me.TabControl.Name = "TabControl"
        Me.TabControl.SelectedIndex = 0
        Me.TabControl.Size = New System.Drawing.Size(424, 238)
        Me.TabControl.TabIndex = 7
        '
        'Tab1
        '
        Me.Tab1.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Tab1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Tab1.Controls.Add(Me.txtIO)
        Me.Tab1.Location = New System.Drawing.Point(4, 22)
        Me.Tab1.Name = "Tab1"
        Me.Tab1.Size = New System.Drawing.Size(416, 212)
        Me.Tab1.TabIndex = 0
        Me.Tab1.Text = "Prep Console"
        '
        'Tab2
        '
        Me.Tab2.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Tab2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Tab2.Controls.Add(Me.txtResults)
        Me.Tab2.Location = New System.Drawing.Point(4, 22)
        Me.Tab2.Name = "Tab2"
        Me.Tab2.Size = New System.Drawing.Size(416, 212)
        Me.Tab2.TabIndex = 1
        Me.Tab2.Text = "Notes/Saved Info"
        '
        'txtResults
        '
        Me.txtResults.AcceptsReturn = True
        Me.txtResults.AcceptsTab = True
        Me.txtResults.AutoSize = False
        Me.txtResults.BackColor = System.Drawing.Color.Black
        Me.txtResults.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtResults.Font = New System.Drawing.Font("Lucida Console", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtResults.ForeColor = System.Drawing.Color.Lime
        Me.txtResults.Location = New System.Drawing.Point(0, 0)
        Me.txtResults.Multiline = True
        Me.txtResults.Name = "txtResults"
        Me.txtResults.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtResults.Size = New System.Drawing.Size(412, 208)
        Me.txtResults.TabIndex = 4
        Me.txtResults.Text = "Processing..."
        '
        'Tab3
        '
        Me.Tab3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Tab3.Controls.Add(Me.txtSystemCheckResults)
        Me.Tab3.Location = New System.Drawing.Point(4, 22)
        Me.Tab3.Name = "Tab3"
        Me.Tab3.Size = New System.Drawing.Size(416, 212)
        Me.Tab3.TabIndex = 2
        Me.Tab3.Text = "Program Self Check"
        '
        'txtSystemCheckResults
        '
        Me.txtSystemCheckResults.AcceptsReturn = True
        Me.txtSystemCheckResults.AcceptsTab = True
        Me.txtSystemCheckResults.AutoSize = False
        Me.txtSystemCheckResults.BackColor = System.Drawing.Color.Black
        Me.txtSystemCheckResults.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSystemCheckResults.Font = New System.Drawing.Font("Lucida Console", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSystemCheckResults.ForeColor = System.Drawing.Color.Lime
        Me.txtSystemCheckResults.Location = New System.Drawing.Point(0, 0)
        Me.txtSystemCheckResults.Multiline = True
        Me.txtSystemCheckResults.Name = "txtSystemCheckResults"
        Me.txtSystemCheckResults.ReadOnly = True
        Me.txtSystemCheckResults.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtSystemCheckResults.Size = New System.Drawing.Size(412, 208)
        Me.txtSystemCheckResults.TabIndex = 5
        Me.txtSystemCheckResults.Text = "Running Program Check..."
        '
        'Tab4
        '
        Me.Tab4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Tab4.Controls.Add(Me.txtLog)
        Me.Tab4.Location = New System.Drawing.Point(4, 22)
        Me.Tab4.Name = "Tab4"
        Me.Tab4.Size = New System.Drawing.Size(416, 212)
        Me.Tab4.TabIndex = 3
        Me.Tab4.Text = "Hacking Log"
        '
        'txtLog
        '
        Me.txtLog.AcceptsReturn = True
        Me.txtLog.AcceptsTab = True
        Me.txtLog.AutoSize = False
        Me.txtLog.BackColor = System.Drawing.Color.Black
        Me.txtLog.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtLog.Font = New System.Drawing.Font("Lucida Console", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLog.ForeColor = System.Drawing.Color.Lime
        Me.txtLog.Location = New System.Drawing.Point(0, 0)
        Me.txtLog.Multiline = True
        Me.txtLog.Name = "txtLog"
        Me.txtLog.ReadOnly = True
        Me.txtLog.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtLog.Size = New System.Drawing.Size(412, 208)
        Me.txtLog.TabIndex = 6
        Me.txtLog.Text = ""
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Font = New System.Drawing.Font("Agency FB", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(8, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(224, 264)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "This is the hacking prep console. Here you can scan for local ports, access ports" & _
        ", check on program status, and read hacking logs. This is basically your starting" & _
        " point. You can type commands for the program to execute, however, be aware that" & _
        " in this window there are very few commands that the program will accept. This i" & _
        "s not the window you hack in. To begin hacking either type the '!access.' and the" & _
        "n the port number or click the 'Open Hacking Window' in the menu."
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Logger
        '
        Me.Logger.Enabled = True
        Me.Logger.Interval = 500
        '
        'frmHackingConsole
        '
        Me.AcceptButton = Me.btnSend
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(668, 283)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.txtSend)
        Me.Controls.Add(Me.btnSend)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximumSize = New System.Drawing.Size(674, 328)
        Me.Menu = Me.MainMenu1
        Me.Name = "frmHackingConsole"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Hacking Console"
        Me.TabControl.ResumeLayout(False)
        Me.Tab1.ResumeLayout(False)
        Me.Tab2.ResumeLayout(False)
        Me.Tab3.ResumeLayout(False)
        Me.Tab4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
