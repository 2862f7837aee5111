' Watches a folder for changed files and hands each matching file to an external viewer program
' for printing, then copies it to a backup folder and deletes it. The watched folder, backup
' folder, extension list, printer and viewer path live in a per-user registry key; Form1_Load
' reads them into the form fields that every handler shares, and the folder and printer buttons
' write them back. Test files can also be picked and printed in a batch with the same viewer
' command line. Form1_Load must run first, because it creates the registry key that the other
' handlers open and use without checking for Nothing. A serial check there keeps watching and
' printing disabled until a valid serial is stored.
Option Explicit On 

Public Class Form1
    ''' <summary>
    ''' Folder given to the watcher; it is read only when monitoring starts.
    ''' </summary>
    Dim Monitor As String
    Dim Backup As String
    ''' <summary>
    ''' Printer name and port are put into every viewer command line, both in batch printing and in
    ''' watched printing.
    ''' </summary>
    Dim str_Printer As String
    Dim str_Port As String
    ''' <summary>
    ''' Semicolon-separated list of wildcard entries such as "*.plt;*.dxf", matched against changed
    ''' files in FileSystemWatcher1_Changed.
    ''' </summary>
    Dim str_Extension As String
    Dim str_Viewer As String

    Public Sub New()
        MyBase.New()

        'Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

        'Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.

    End Sub

    ' Überwachtes Verzeichnis wählen
    Private Sub cmdMonitor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMonitor.Click
        Dim Reg As Microsoft.Win32.RegistryKey

        ' Opened writable because the chosen folder is saved as soon as the dialog closes.
        Reg = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("SOFTWARE\\TALSAREN\\VcPrintTools", True)

        MonitorFolderBrowser.Description = "Überwachtes Verzeichnis"
        ' The dialog opens at the current folder, so closing it unchanged stores the same path
        ' again.
        MonitorFolderBrowser.SelectedPath = Monitor

        Select Case MonitorFolderBrowser.ShowDialog() <> System.Windows.Forms.DialogResult.None
            Case True
                ' A running watcher keeps its old path until monitoring is stopped and started
                ' again.
                Monitor = MonitorFolderBrowser.SelectedPath
                Reg.SetValue("Monitor", Monitor)
        End Select

        Reg.Close()
    End Sub

    Private Sub cmdINI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdINI.Click
        Dim EditINIForm As EditINI
        EditINIForm = New EditINI
        If EditINIForm.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Dim Reg As Microsoft.Win32.RegistryKey
            ' Re-reads the two settings after the INI dialog closes with OK, so the next changed
            ' file is filtered and printed with the new values; the defaults match Form1_Load.
            Reg = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\\TALSAREN\\VcPrintTools", False)
            str_Extension = Reg.GetValue("Extensions", "*.plt")
            str_Viewer = Reg.GetValue("ViewPath", "C:\Programme\TALSAREN\VcView\VcView.exe")
            Reg.Close()
        End If
    End Sub

    Private Sub cmdBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBackup.Click
        Dim Reg As Microsoft.Win32.RegistryKey

        Reg = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\\TALSAREN\\VcPrintTools", True)

        MonitorFolderBrowser.Description = "Sicherungsverzeichnis"
        MonitorFolderBrowser.SelectedPath = Backup

        Select Case MonitorFolderBrowser.ShowDialog() <> System.Windows.Forms.DialogResult.None
            Case True
                Backup = MonitorFolderBrowser.SelectedPath
                Reg.SetValue("Backup", Backup)
        End Select

        Reg.Close()
    End Sub

    Private Sub cmdPrinter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrinter.Click
        Dim Reg As Microsoft.Win32.RegistryKey

        Reg = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\\TALSAREN\\VcPrintTools", True)

        ' Only the printer name is stored in the registry; the port is kept in memory and is
        ' worked out again from the name in Form1_Load.
        PrintDialog1.PrinterSettings = Nothing
        If PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim Settings As PrinterSettings
            Settings = New PrinterSettings

            str_Port = Settings.GetPort(PrintDialog1.PrinterSettings.PrinterName)

            str_Printer = PrintDialog1.PrinterSettings.PrinterName
            Reg.SetValue("Printer", str_Printer)
        End If
        Reg.Close()
    End Sub

    Private Sub cmdFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFile.Click
        If OpenTestFilesDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Dim TestfileName As String

            Dim TestfileNames() As String = OpenTestFilesDialog.FileNames
            ' A new selection replaces the earlier list instead of adding to it.
            lstTestfiles.Items.Clear()
            For Each TestfileName In TestfileNames
                lstTestfiles.Items.Add(TestfileName)
            Next
        End If
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Dim TestfileName As String
        Dim p As New System.Diagnostics.Process
        p.StartInfo.FileName = str_Viewer
        ' One Process object is reused, and WaitForExit makes each file finish before the next
        ' starts, so print jobs keep the list order.
        For Each TestfileName In Me.lstTestfiles.Items
            ' For file C:\a.plt, printer P and port LPT1: the arguments are /pt "C:\a.plt" "P"
            ' winspool LPT1:
            p.StartInfo.Arguments = "/pt """ + TestfileName + """ """ + str_Printer + """ winspool " + str_Port
            p.Start()
            p.WaitForExit()
        Next
        p.Close()
    End Sub

    Private Sub cmdEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEnd.Click
        Me.Close()
    End Sub

    Private Sub cmdStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStart.Click
        ' The button caption holds the on/off state, so both caption strings here must stay the
        ' same as the ones set below.
        If Me.cmdStart.Text = "Überwachung &starten" Then
            FileSystemWatcher1.Path = Monitor
            FileSystemWatcher1.EnableRaisingEvents = True
            Me.cmdStart.Text = "Überwachung &stoppen"
        Else
            Me.FileSystemWatcher1.EnableRaisingEvents = False
            Me.cmdStart.Text = "Überwachung &starten"
        End If
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Reg As Microsoft.Win32.RegistryKey
        Dim Settings As PrinterSettings

        Reg = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\\TALSAREN\\VcPrintTools", False)
        ' Creating the key on first run lets the later handlers open it without a Nothing check.
        If Reg Is Nothing Then Reg = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\\TALSAREN\\VcPrintTools")
        Settings = New PrinterSettings
        Monitor = Reg.GetValue("Monitor", "C:\Programme\Gemeinsame Dateien")
        Backup = Reg.GetValue("Backup", "C:\Programme\Gemeinsame Dateien\Backup")
        str_Extension = Reg.GetValue("Extensions", "*.plt")
        str_Printer = Reg.GetValue("Printer", "")
        ' Any exception from GetPort is taken to mean there is no usable printer.
        Try
            str_Port = Settings.GetPort(str_Printer)
        Catch ex As Exception
            Dim Selected As Boolean = False
            ' The message and dialog repeat until the user confirms a printer with OK; the choice
            ' is kept only in memory, not written to the registry.
            While Selected = False
                MsgBox("Sie müssen zuerst einen Drucker auswählen!", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Fehler!")
                PrintDialog1.PrinterSettings = Nothing
                If PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    str_Printer = PrintDialog1.PrinterSettings.PrinterName
                    str_Port = Settings.GetPort(str_Printer)
                    Selected = True
                End If
            End While
        End Try
        str_Viewer = Reg.GetValue("ViewPath", "C:\Programme\TALSAREN\VcView\VcView.exe")
        ' A missing Serial value splits into fewer than four parts, so CheckRegistered returns
        ' False.
        If CheckRegistered(Reg.GetValue("Serial")) = False Then
            MsgBox("Sie müssen die Anwendung zuerst registrieren!", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "Seriennummer ungültig!")
            Me.cmdStart.Enabled = False
            Me.cmdPrint.Enabled = False
            Me.cmdRegister.Visible = True
            Me.cmdRegister.Enabled = True
        End If

        Reg.Close()
    End Sub

    ''' <summary>
    ''' The watcher reports size changes only and runs on the UI thread through SynchronizingObject,
    ''' so the form is blocked while it waits for a file's writer and while the viewer prints.
    ''' </summary>
    Private Sub FileSystemWatcher1_Changed(ByVal sender As Object, ByVal e As System.IO.FileSystemEventArgs) Handles FileSystemWatcher1.Changed
        Dim re As System.Text.RegularExpressions.Regex
        Dim m As System.Text.RegularExpressions.Match
        ' The text after the last dot must be a whole entry of the extension setting, so with
        ' "*.plt;*.dxf" the extensions "plt" and "dxf" match, and pieces such as "pl" or "t" do not.
        re = New System.Text.RegularExpressions.Regex("(^|;)\*\." + System.Text.RegularExpressions.Regex.Escape(e.FullPath.Substring(e.FullPath.LastIndexOf(".") + 1)) + "(;|$)")
        m = re.Match(str_Extension)
        If m.Success = True Then
            Dim p As New System.Diagnostics.Process
            p.StartInfo.FileName = str_Viewer
            p.StartInfo.Arguments = "/pt """ + e.FullPath + """ """ + str_Printer + """ winspool " + str_Port
            If System.IO.File.Exists(e.FullPath) Then
                ' A file that is still being written is held by its writer and cannot be opened
                ' alone; it is printed only once the writer has let it go.
                Do
                    Try
                        System.IO.File.Open(e.FullPath, System.IO.FileMode.Open, System.IO.FileAccess.Read, System.IO.FileShare.None).Close()
                        Exit Do
                    Catch ex As System.IO.IOException
                        System.Threading.Thread.Sleep(500)
                    End Try
                Loop While System.IO.File.Exists(e.FullPath)
                p.Start()
                p.WaitForExit()
                p.Close()
                ' The file is copied to the backup folder and deleted only after the viewer
                ' process has exited, so it is not removed while the viewer still reads it.
                FileCopy(e.FullPath, System.IO.Path.Combine(Backup, e.Name))
                Kill(e.FullPath)
            End If
        End If
    End Sub

    Private Function CheckRegistered(ByVal Serial As String) As Boolean
        ' Seriennummer zerlegen
        Dim SerialComponents() As String = Split(Serial, "-", 4)

        If SerialComponents.Length < 4 Then
            Return False
        End If

        ' 1. Vorzeichen überprüfen
        If SerialComponents(0) <> "VP" Then
            Return False
        End If

        ' 2. Firmenkennung überprüfen
        If SerialComponents(1) <> "GX" Then
            Return False
        End If

        ' 3. Quersumme der ersten Zahlengruppe überprüfen
        Dim Numbers(4) As Integer
        For i As Integer = 0 To 4
            ' Only the first five characters of the third part are read, and each is converted to
            ' an Integer, so they must be digits.
            Numbers(i) = SerialComponents(2).Substring(i, 1)
        Next

        If Numbers(0) + Numbers(1) + Numbers(2) + Numbers(3) + Numbers(4) <> 18 Then
            Return False
        End If

        ' 4. Parität der ersten Zahlengruppe überprüfen
        If ((Numbers(0) + Numbers(2) + Numbers(4)) Mod 2) = 1 Then
            Return False
        End If

        ' 5. Version checken
        ReDim Numbers(7)
        For i As Integer = 0 To 7
            Numbers(i) = SerialComponents(3).Substring(i, 1)
        Next

        ' Single digits are compared, so only a major and minor version each below 10 can match.
        If Numbers(1) <> System.Diagnostics.FileVersionInfo.GetVersionInfo(System.Reflection.Assembly.GetExecutingAssembly.Location).FileMajorPart Then
            Return False
        End If
        If Numbers(6) <> System.Diagnostics.FileVersionInfo.GetVersionInfo(System.Reflection.Assembly.GetExecutingAssembly.Location).FileMinorPart Then
            Return False
        End If

        ' 6. Quersumme der zweiten Zahlengruppe überprüfen
        If Numbers(0) + Numbers(1) + Numbers(2) + Numbers(3) + Numbers(4) + Numbers(5) + Numbers(6) + Numbers(7) <> 24 Then
            Return False
        End If

        ' 7. Parität der zweiten Zahlengruppe überprüfen
        If ((Numbers(2) + Numbers(4) + Numbers(6)) Mod 2) = 0 Then
            Return False
        End If

        ' 8. Seriennummer als gültig kennzeichnen
        Return True
    End Function
    Private Sub cmdRegister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRegister.Click
        Dim RegisterForm As Register
        RegisterForm = New Register
        RegisterForm.ShowDialog()
        Dim Reg As Microsoft.Win32.RegistryKey

        ' The Serial value is read again after the dialog closes; the buttons are enabled only if
        ' it now passes the check.
        Reg = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\\TALSAREN\\VcPrintTools", False)

        If CheckRegistered(Reg.GetValue("Serial")) = True Then
            Me.cmdStart.Enabled = True
            Me.cmdPrint.Enabled = True
            Me.cmdRegister.Enabled = False
            Me.cmdRegister.Visible = False
        End If
    End Sub
End Class
