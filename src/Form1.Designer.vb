Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Die Form überschreibt den Löschvorgang der Basisklasse, um Komponenten zu bereinigen.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ' ACHTUNG: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    ' Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    ' Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents MonitorFolderBrowser As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents cmdMonitor As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabGeneral As System.Windows.Forms.TabPage
    Friend WithEvents cmdEnd As System.Windows.Forms.Button
    Friend WithEvents cmdStart As System.Windows.Forms.Button
    Friend WithEvents TabSettings As System.Windows.Forms.TabPage
    Friend WithEvents cmdINI As System.Windows.Forms.Button
    Friend WithEvents cmdPrinter As System.Windows.Forms.Button
    Friend WithEvents cmdBackup As System.Windows.Forms.Button
    Friend WithEvents TabTest As System.Windows.Forms.TabPage
    Friend WithEvents lstTestfiles As System.Windows.Forms.ListBox
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents cmdFile As System.Windows.Forms.Button
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents OpenTestFilesDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents FileSystemWatcher1 As System.IO.FileSystemWatcher
    Friend WithEvents cmdRegister As System.Windows.Forms.Button


    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabGeneral = New System.Windows.Forms.TabPage
        Me.cmdRegister = New System.Windows.Forms.Button
        Me.cmdEnd = New System.Windows.Forms.Button
        Me.cmdStart = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.TabSettings = New System.Windows.Forms.TabPage
        Me.cmdINI = New System.Windows.Forms.Button
        Me.cmdPrinter = New System.Windows.Forms.Button
        Me.cmdBackup = New System.Windows.Forms.Button
        Me.cmdMonitor = New System.Windows.Forms.Button
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.TabTest = New System.Windows.Forms.TabPage
        Me.lstTestfiles = New System.Windows.Forms.ListBox
        Me.cmdPrint = New System.Windows.Forms.Button
        Me.cmdFile = New System.Windows.Forms.Button
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.MonitorFolderBrowser = New System.Windows.Forms.FolderBrowserDialog
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.OpenTestFilesDialog = New System.Windows.Forms.OpenFileDialog
        Me.FileSystemWatcher1 = New System.IO.FileSystemWatcher
        Me.TabControl1.SuspendLayout()
        Me.TabGeneral.SuspendLayout()
        Me.TabSettings.SuspendLayout()
        Me.TabTest.SuspendLayout()
        CType(Me.FileSystemWatcher1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.AccessibleDescription = resources.GetString("TabControl1.AccessibleDescription")
        Me.TabControl1.AccessibleName = resources.GetString("TabControl1.AccessibleName")
        Me.TabControl1.Alignment = CType(resources.GetObject("TabControl1.Alignment"), System.Windows.Forms.TabAlignment)
        Me.TabControl1.Anchor = CType(resources.GetObject("TabControl1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Appearance = CType(resources.GetObject("TabControl1.Appearance"), System.Windows.Forms.TabAppearance)
        Me.TabControl1.BackgroundImage = CType(resources.GetObject("TabControl1.BackgroundImage"), System.Drawing.Image)
        Me.TabControl1.Controls.Add(Me.TabGeneral)
        Me.TabControl1.Controls.Add(Me.TabSettings)
        Me.TabControl1.Controls.Add(Me.TabTest)
        Me.TabControl1.Dock = CType(resources.GetObject("TabControl1.Dock"), System.Windows.Forms.DockStyle)
        Me.TabControl1.Enabled = CType(resources.GetObject("TabControl1.Enabled"), Boolean)
        Me.TabControl1.Font = CType(resources.GetObject("TabControl1.Font"), System.Drawing.Font)
        Me.TabControl1.ImeMode = CType(resources.GetObject("TabControl1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.TabControl1.ItemSize = CType(resources.GetObject("TabControl1.ItemSize"), System.Drawing.Size)
        Me.TabControl1.Location = CType(resources.GetObject("TabControl1.Location"), System.Drawing.Point)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Padding = CType(resources.GetObject("TabControl1.Padding"), System.Drawing.Point)
        Me.TabControl1.RightToLeft = CType(resources.GetObject("TabControl1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.ShowToolTips = CType(resources.GetObject("TabControl1.ShowToolTips"), Boolean)
        Me.TabControl1.Size = CType(resources.GetObject("TabControl1.Size"), System.Drawing.Size)
        Me.TabControl1.TabIndex = CType(resources.GetObject("TabControl1.TabIndex"), Integer)
        Me.TabControl1.Text = resources.GetString("TabControl1.Text")
        Me.TabControl1.Visible = CType(resources.GetObject("TabControl1.Visible"), Boolean)
        '
        'TabGeneral
        '
        Me.TabGeneral.AccessibleDescription = resources.GetString("TabGeneral.AccessibleDescription")
        Me.TabGeneral.AccessibleName = resources.GetString("TabGeneral.AccessibleName")
        Me.TabGeneral.Anchor = CType(resources.GetObject("TabGeneral.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.TabGeneral.AutoScroll = CType(resources.GetObject("TabGeneral.AutoScroll"), Boolean)
        Me.TabGeneral.AutoScrollMargin = CType(resources.GetObject("TabGeneral.AutoScrollMargin"), System.Drawing.Size)
        Me.TabGeneral.AutoScrollMinSize = CType(resources.GetObject("TabGeneral.AutoScrollMinSize"), System.Drawing.Size)
        Me.TabGeneral.BackgroundImage = CType(resources.GetObject("TabGeneral.BackgroundImage"), System.Drawing.Image)
        Me.TabGeneral.Controls.Add(Me.cmdRegister)
        Me.TabGeneral.Controls.Add(Me.cmdEnd)
        Me.TabGeneral.Controls.Add(Me.cmdStart)
        Me.TabGeneral.Controls.Add(Me.PictureBox1)
        Me.TabGeneral.Dock = CType(resources.GetObject("TabGeneral.Dock"), System.Windows.Forms.DockStyle)
        Me.TabGeneral.Enabled = CType(resources.GetObject("TabGeneral.Enabled"), Boolean)
        Me.TabGeneral.Font = CType(resources.GetObject("TabGeneral.Font"), System.Drawing.Font)
        Me.TabGeneral.ImageIndex = CType(resources.GetObject("TabGeneral.ImageIndex"), Integer)
        Me.TabGeneral.ImeMode = CType(resources.GetObject("TabGeneral.ImeMode"), System.Windows.Forms.ImeMode)
        Me.TabGeneral.Location = CType(resources.GetObject("TabGeneral.Location"), System.Drawing.Point)
        Me.TabGeneral.Name = "TabGeneral"
        Me.TabGeneral.RightToLeft = CType(resources.GetObject("TabGeneral.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.TabGeneral.Size = CType(resources.GetObject("TabGeneral.Size"), System.Drawing.Size)
        Me.TabGeneral.TabIndex = CType(resources.GetObject("TabGeneral.TabIndex"), Integer)
        Me.TabGeneral.Text = resources.GetString("TabGeneral.Text")
        Me.TabGeneral.ToolTipText = resources.GetString("TabGeneral.ToolTipText")
        Me.TabGeneral.Visible = CType(resources.GetObject("TabGeneral.Visible"), Boolean)
        '
        'cmdRegister
        '
        Me.cmdRegister.AccessibleDescription = resources.GetString("cmdRegister.AccessibleDescription")
        Me.cmdRegister.AccessibleName = resources.GetString("cmdRegister.AccessibleName")
        Me.cmdRegister.Anchor = CType(resources.GetObject("cmdRegister.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdRegister.BackgroundImage = CType(resources.GetObject("cmdRegister.BackgroundImage"), System.Drawing.Image)
        Me.cmdRegister.Dock = CType(resources.GetObject("cmdRegister.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdRegister.Enabled = CType(resources.GetObject("cmdRegister.Enabled"), Boolean)
        Me.cmdRegister.FlatStyle = CType(resources.GetObject("cmdRegister.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdRegister.Font = CType(resources.GetObject("cmdRegister.Font"), System.Drawing.Font)
        Me.cmdRegister.Image = CType(resources.GetObject("cmdRegister.Image"), System.Drawing.Image)
        Me.cmdRegister.ImageAlign = CType(resources.GetObject("cmdRegister.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdRegister.ImageIndex = CType(resources.GetObject("cmdRegister.ImageIndex"), Integer)
        Me.cmdRegister.ImeMode = CType(resources.GetObject("cmdRegister.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdRegister.Location = CType(resources.GetObject("cmdRegister.Location"), System.Drawing.Point)
        Me.cmdRegister.Name = "cmdRegister"
        Me.cmdRegister.RightToLeft = CType(resources.GetObject("cmdRegister.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdRegister.Size = CType(resources.GetObject("cmdRegister.Size"), System.Drawing.Size)
        Me.cmdRegister.TabIndex = CType(resources.GetObject("cmdRegister.TabIndex"), Integer)
        Me.cmdRegister.Text = resources.GetString("cmdRegister.Text")
        Me.cmdRegister.TextAlign = CType(resources.GetObject("cmdRegister.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmdRegister.Visible = CType(resources.GetObject("cmdRegister.Visible"), Boolean)
        '
        'cmdEnd
        '
        Me.cmdEnd.AccessibleDescription = resources.GetString("cmdEnd.AccessibleDescription")
        Me.cmdEnd.AccessibleName = resources.GetString("cmdEnd.AccessibleName")
        Me.cmdEnd.Anchor = CType(resources.GetObject("cmdEnd.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdEnd.BackgroundImage = CType(resources.GetObject("cmdEnd.BackgroundImage"), System.Drawing.Image)
        Me.cmdEnd.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdEnd.Dock = CType(resources.GetObject("cmdEnd.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdEnd.Enabled = CType(resources.GetObject("cmdEnd.Enabled"), Boolean)
        Me.cmdEnd.FlatStyle = CType(resources.GetObject("cmdEnd.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdEnd.Font = CType(resources.GetObject("cmdEnd.Font"), System.Drawing.Font)
        Me.cmdEnd.Image = CType(resources.GetObject("cmdEnd.Image"), System.Drawing.Image)
        Me.cmdEnd.ImageAlign = CType(resources.GetObject("cmdEnd.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdEnd.ImageIndex = CType(resources.GetObject("cmdEnd.ImageIndex"), Integer)
        Me.cmdEnd.ImeMode = CType(resources.GetObject("cmdEnd.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdEnd.Location = CType(resources.GetObject("cmdEnd.Location"), System.Drawing.Point)
        Me.cmdEnd.Name = "cmdEnd"
        Me.cmdEnd.RightToLeft = CType(resources.GetObject("cmdEnd.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdEnd.Size = CType(resources.GetObject("cmdEnd.Size"), System.Drawing.Size)
        Me.cmdEnd.TabIndex = CType(resources.GetObject("cmdEnd.TabIndex"), Integer)
        Me.cmdEnd.Text = resources.GetString("cmdEnd.Text")
        Me.cmdEnd.TextAlign = CType(resources.GetObject("cmdEnd.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmdEnd.Visible = CType(resources.GetObject("cmdEnd.Visible"), Boolean)
        '
        'cmdStart
        '
        Me.cmdStart.AccessibleDescription = resources.GetString("cmdStart.AccessibleDescription")
        Me.cmdStart.AccessibleName = resources.GetString("cmdStart.AccessibleName")
        Me.cmdStart.Anchor = CType(resources.GetObject("cmdStart.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdStart.BackgroundImage = CType(resources.GetObject("cmdStart.BackgroundImage"), System.Drawing.Image)
        Me.cmdStart.Dock = CType(resources.GetObject("cmdStart.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdStart.Enabled = CType(resources.GetObject("cmdStart.Enabled"), Boolean)
        Me.cmdStart.FlatStyle = CType(resources.GetObject("cmdStart.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdStart.Font = CType(resources.GetObject("cmdStart.Font"), System.Drawing.Font)
        Me.cmdStart.Image = CType(resources.GetObject("cmdStart.Image"), System.Drawing.Image)
        Me.cmdStart.ImageAlign = CType(resources.GetObject("cmdStart.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdStart.ImageIndex = CType(resources.GetObject("cmdStart.ImageIndex"), Integer)
        Me.cmdStart.ImeMode = CType(resources.GetObject("cmdStart.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdStart.Location = CType(resources.GetObject("cmdStart.Location"), System.Drawing.Point)
        Me.cmdStart.Name = "cmdStart"
        Me.cmdStart.RightToLeft = CType(resources.GetObject("cmdStart.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdStart.Size = CType(resources.GetObject("cmdStart.Size"), System.Drawing.Size)
        Me.cmdStart.TabIndex = CType(resources.GetObject("cmdStart.TabIndex"), Integer)
        Me.cmdStart.Text = resources.GetString("cmdStart.Text")
        Me.cmdStart.TextAlign = CType(resources.GetObject("cmdStart.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmdStart.Visible = CType(resources.GetObject("cmdStart.Visible"), Boolean)
        '
        'PictureBox1
        '
        Me.PictureBox1.AccessibleDescription = resources.GetString("PictureBox1.AccessibleDescription")
        Me.PictureBox1.AccessibleName = resources.GetString("PictureBox1.AccessibleName")
        Me.PictureBox1.Anchor = CType(resources.GetObject("PictureBox1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.Dock = CType(resources.GetObject("PictureBox1.Dock"), System.Windows.Forms.DockStyle)
        Me.PictureBox1.Enabled = CType(resources.GetObject("PictureBox1.Enabled"), Boolean)
        Me.PictureBox1.Font = CType(resources.GetObject("PictureBox1.Font"), System.Drawing.Font)
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.ImeMode = CType(resources.GetObject("PictureBox1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PictureBox1.Location = CType(resources.GetObject("PictureBox1.Location"), System.Drawing.Point)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.RightToLeft = CType(resources.GetObject("PictureBox1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PictureBox1.Size = CType(resources.GetObject("PictureBox1.Size"), System.Drawing.Size)
        Me.PictureBox1.SizeMode = CType(resources.GetObject("PictureBox1.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.PictureBox1.TabIndex = CType(resources.GetObject("PictureBox1.TabIndex"), Integer)
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Text = resources.GetString("PictureBox1.Text")
        Me.PictureBox1.Visible = CType(resources.GetObject("PictureBox1.Visible"), Boolean)
        '
        'TabSettings
        '
        Me.TabSettings.AccessibleDescription = resources.GetString("TabSettings.AccessibleDescription")
        Me.TabSettings.AccessibleName = resources.GetString("TabSettings.AccessibleName")
        Me.TabSettings.Anchor = CType(resources.GetObject("TabSettings.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.TabSettings.AutoScroll = CType(resources.GetObject("TabSettings.AutoScroll"), Boolean)
        Me.TabSettings.AutoScrollMargin = CType(resources.GetObject("TabSettings.AutoScrollMargin"), System.Drawing.Size)
        Me.TabSettings.AutoScrollMinSize = CType(resources.GetObject("TabSettings.AutoScrollMinSize"), System.Drawing.Size)
        Me.TabSettings.BackgroundImage = CType(resources.GetObject("TabSettings.BackgroundImage"), System.Drawing.Image)
        Me.TabSettings.Controls.Add(Me.cmdINI)
        Me.TabSettings.Controls.Add(Me.cmdPrinter)
        Me.TabSettings.Controls.Add(Me.cmdBackup)
        Me.TabSettings.Controls.Add(Me.cmdMonitor)
        Me.TabSettings.Controls.Add(Me.PictureBox2)
        Me.TabSettings.Dock = CType(resources.GetObject("TabSettings.Dock"), System.Windows.Forms.DockStyle)
        Me.TabSettings.Enabled = CType(resources.GetObject("TabSettings.Enabled"), Boolean)
        Me.TabSettings.Font = CType(resources.GetObject("TabSettings.Font"), System.Drawing.Font)
        Me.TabSettings.ImageIndex = CType(resources.GetObject("TabSettings.ImageIndex"), Integer)
        Me.TabSettings.ImeMode = CType(resources.GetObject("TabSettings.ImeMode"), System.Windows.Forms.ImeMode)
        Me.TabSettings.Location = CType(resources.GetObject("TabSettings.Location"), System.Drawing.Point)
        Me.TabSettings.Name = "TabSettings"
        Me.TabSettings.RightToLeft = CType(resources.GetObject("TabSettings.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.TabSettings.Size = CType(resources.GetObject("TabSettings.Size"), System.Drawing.Size)
        Me.TabSettings.TabIndex = CType(resources.GetObject("TabSettings.TabIndex"), Integer)
        Me.TabSettings.Text = resources.GetString("TabSettings.Text")
        Me.TabSettings.ToolTipText = resources.GetString("TabSettings.ToolTipText")
        Me.TabSettings.Visible = CType(resources.GetObject("TabSettings.Visible"), Boolean)
        '
        'cmdINI
        '
        Me.cmdINI.AccessibleDescription = resources.GetString("cmdINI.AccessibleDescription")
        Me.cmdINI.AccessibleName = resources.GetString("cmdINI.AccessibleName")
        Me.cmdINI.Anchor = CType(resources.GetObject("cmdINI.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdINI.BackgroundImage = CType(resources.GetObject("cmdINI.BackgroundImage"), System.Drawing.Image)
        Me.cmdINI.Dock = CType(resources.GetObject("cmdINI.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdINI.Enabled = CType(resources.GetObject("cmdINI.Enabled"), Boolean)
        Me.cmdINI.FlatStyle = CType(resources.GetObject("cmdINI.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdINI.Font = CType(resources.GetObject("cmdINI.Font"), System.Drawing.Font)
        Me.cmdINI.Image = CType(resources.GetObject("cmdINI.Image"), System.Drawing.Image)
        Me.cmdINI.ImageAlign = CType(resources.GetObject("cmdINI.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdINI.ImageIndex = CType(resources.GetObject("cmdINI.ImageIndex"), Integer)
        Me.cmdINI.ImeMode = CType(resources.GetObject("cmdINI.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdINI.Location = CType(resources.GetObject("cmdINI.Location"), System.Drawing.Point)
        Me.cmdINI.Name = "cmdINI"
        Me.cmdINI.RightToLeft = CType(resources.GetObject("cmdINI.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdINI.Size = CType(resources.GetObject("cmdINI.Size"), System.Drawing.Size)
        Me.cmdINI.TabIndex = CType(resources.GetObject("cmdINI.TabIndex"), Integer)
        Me.cmdINI.Text = resources.GetString("cmdINI.Text")
        Me.cmdINI.TextAlign = CType(resources.GetObject("cmdINI.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmdINI.Visible = CType(resources.GetObject("cmdINI.Visible"), Boolean)
        '
        'cmdPrinter
        '
        Me.cmdPrinter.AccessibleDescription = resources.GetString("cmdPrinter.AccessibleDescription")
        Me.cmdPrinter.AccessibleName = resources.GetString("cmdPrinter.AccessibleName")
        Me.cmdPrinter.Anchor = CType(resources.GetObject("cmdPrinter.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdPrinter.BackgroundImage = CType(resources.GetObject("cmdPrinter.BackgroundImage"), System.Drawing.Image)
        Me.cmdPrinter.Dock = CType(resources.GetObject("cmdPrinter.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdPrinter.Enabled = CType(resources.GetObject("cmdPrinter.Enabled"), Boolean)
        Me.cmdPrinter.FlatStyle = CType(resources.GetObject("cmdPrinter.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdPrinter.Font = CType(resources.GetObject("cmdPrinter.Font"), System.Drawing.Font)
        Me.cmdPrinter.Image = CType(resources.GetObject("cmdPrinter.Image"), System.Drawing.Image)
        Me.cmdPrinter.ImageAlign = CType(resources.GetObject("cmdPrinter.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdPrinter.ImageIndex = CType(resources.GetObject("cmdPrinter.ImageIndex"), Integer)
        Me.cmdPrinter.ImeMode = CType(resources.GetObject("cmdPrinter.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdPrinter.Location = CType(resources.GetObject("cmdPrinter.Location"), System.Drawing.Point)
        Me.cmdPrinter.Name = "cmdPrinter"
        Me.cmdPrinter.RightToLeft = CType(resources.GetObject("cmdPrinter.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdPrinter.Size = CType(resources.GetObject("cmdPrinter.Size"), System.Drawing.Size)
        Me.cmdPrinter.TabIndex = CType(resources.GetObject("cmdPrinter.TabIndex"), Integer)
        Me.cmdPrinter.Text = resources.GetString("cmdPrinter.Text")
        Me.cmdPrinter.TextAlign = CType(resources.GetObject("cmdPrinter.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmdPrinter.Visible = CType(resources.GetObject("cmdPrinter.Visible"), Boolean)
        '
        'cmdBackup
        '
        Me.cmdBackup.AccessibleDescription = resources.GetString("cmdBackup.AccessibleDescription")
        Me.cmdBackup.AccessibleName = resources.GetString("cmdBackup.AccessibleName")
        Me.cmdBackup.Anchor = CType(resources.GetObject("cmdBackup.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdBackup.BackgroundImage = CType(resources.GetObject("cmdBackup.BackgroundImage"), System.Drawing.Image)
        Me.cmdBackup.Dock = CType(resources.GetObject("cmdBackup.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdBackup.Enabled = CType(resources.GetObject("cmdBackup.Enabled"), Boolean)
        Me.cmdBackup.FlatStyle = CType(resources.GetObject("cmdBackup.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdBackup.Font = CType(resources.GetObject("cmdBackup.Font"), System.Drawing.Font)
        Me.cmdBackup.Image = CType(resources.GetObject("cmdBackup.Image"), System.Drawing.Image)
        Me.cmdBackup.ImageAlign = CType(resources.GetObject("cmdBackup.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdBackup.ImageIndex = CType(resources.GetObject("cmdBackup.ImageIndex"), Integer)
        Me.cmdBackup.ImeMode = CType(resources.GetObject("cmdBackup.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdBackup.Location = CType(resources.GetObject("cmdBackup.Location"), System.Drawing.Point)
        Me.cmdBackup.Name = "cmdBackup"
        Me.cmdBackup.RightToLeft = CType(resources.GetObject("cmdBackup.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdBackup.Size = CType(resources.GetObject("cmdBackup.Size"), System.Drawing.Size)
        Me.cmdBackup.TabIndex = CType(resources.GetObject("cmdBackup.TabIndex"), Integer)
        Me.cmdBackup.Text = resources.GetString("cmdBackup.Text")
        Me.cmdBackup.TextAlign = CType(resources.GetObject("cmdBackup.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmdBackup.Visible = CType(resources.GetObject("cmdBackup.Visible"), Boolean)
        '
        'cmdMonitor
        '
        Me.cmdMonitor.AccessibleDescription = resources.GetString("cmdMonitor.AccessibleDescription")
        Me.cmdMonitor.AccessibleName = resources.GetString("cmdMonitor.AccessibleName")
        Me.cmdMonitor.Anchor = CType(resources.GetObject("cmdMonitor.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdMonitor.BackgroundImage = CType(resources.GetObject("cmdMonitor.BackgroundImage"), System.Drawing.Image)
        Me.cmdMonitor.Dock = CType(resources.GetObject("cmdMonitor.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdMonitor.Enabled = CType(resources.GetObject("cmdMonitor.Enabled"), Boolean)
        Me.cmdMonitor.FlatStyle = CType(resources.GetObject("cmdMonitor.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdMonitor.Font = CType(resources.GetObject("cmdMonitor.Font"), System.Drawing.Font)
        Me.cmdMonitor.Image = CType(resources.GetObject("cmdMonitor.Image"), System.Drawing.Image)
        Me.cmdMonitor.ImageAlign = CType(resources.GetObject("cmdMonitor.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdMonitor.ImageIndex = CType(resources.GetObject("cmdMonitor.ImageIndex"), Integer)
        Me.cmdMonitor.ImeMode = CType(resources.GetObject("cmdMonitor.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdMonitor.Location = CType(resources.GetObject("cmdMonitor.Location"), System.Drawing.Point)
        Me.cmdMonitor.Name = "cmdMonitor"
        Me.cmdMonitor.RightToLeft = CType(resources.GetObject("cmdMonitor.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdMonitor.Size = CType(resources.GetObject("cmdMonitor.Size"), System.Drawing.Size)
        Me.cmdMonitor.TabIndex = CType(resources.GetObject("cmdMonitor.TabIndex"), Integer)
        Me.cmdMonitor.Text = resources.GetString("cmdMonitor.Text")
        Me.cmdMonitor.TextAlign = CType(resources.GetObject("cmdMonitor.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmdMonitor.Visible = CType(resources.GetObject("cmdMonitor.Visible"), Boolean)
        '
        'PictureBox2
        '
        Me.PictureBox2.AccessibleDescription = resources.GetString("PictureBox2.AccessibleDescription")
        Me.PictureBox2.AccessibleName = resources.GetString("PictureBox2.AccessibleName")
        Me.PictureBox2.Anchor = CType(resources.GetObject("PictureBox2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PictureBox2.BackgroundImage = CType(resources.GetObject("PictureBox2.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox2.Dock = CType(resources.GetObject("PictureBox2.Dock"), System.Windows.Forms.DockStyle)
        Me.PictureBox2.Enabled = CType(resources.GetObject("PictureBox2.Enabled"), Boolean)
        Me.PictureBox2.Font = CType(resources.GetObject("PictureBox2.Font"), System.Drawing.Font)
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.ImeMode = CType(resources.GetObject("PictureBox2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PictureBox2.Location = CType(resources.GetObject("PictureBox2.Location"), System.Drawing.Point)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.RightToLeft = CType(resources.GetObject("PictureBox2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PictureBox2.Size = CType(resources.GetObject("PictureBox2.Size"), System.Drawing.Size)
        Me.PictureBox2.SizeMode = CType(resources.GetObject("PictureBox2.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.PictureBox2.TabIndex = CType(resources.GetObject("PictureBox2.TabIndex"), Integer)
        Me.PictureBox2.TabStop = False
        Me.PictureBox2.Text = resources.GetString("PictureBox2.Text")
        Me.PictureBox2.Visible = CType(resources.GetObject("PictureBox2.Visible"), Boolean)
        '
        'TabTest
        '
        Me.TabTest.AccessibleDescription = resources.GetString("TabTest.AccessibleDescription")
        Me.TabTest.AccessibleName = resources.GetString("TabTest.AccessibleName")
        Me.TabTest.Anchor = CType(resources.GetObject("TabTest.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.TabTest.AutoScroll = CType(resources.GetObject("TabTest.AutoScroll"), Boolean)
        Me.TabTest.AutoScrollMargin = CType(resources.GetObject("TabTest.AutoScrollMargin"), System.Drawing.Size)
        Me.TabTest.AutoScrollMinSize = CType(resources.GetObject("TabTest.AutoScrollMinSize"), System.Drawing.Size)
        Me.TabTest.BackgroundImage = CType(resources.GetObject("TabTest.BackgroundImage"), System.Drawing.Image)
        Me.TabTest.Controls.Add(Me.lstTestfiles)
        Me.TabTest.Controls.Add(Me.cmdPrint)
        Me.TabTest.Controls.Add(Me.cmdFile)
        Me.TabTest.Controls.Add(Me.PictureBox3)
        Me.TabTest.Dock = CType(resources.GetObject("TabTest.Dock"), System.Windows.Forms.DockStyle)
        Me.TabTest.Enabled = CType(resources.GetObject("TabTest.Enabled"), Boolean)
        Me.TabTest.Font = CType(resources.GetObject("TabTest.Font"), System.Drawing.Font)
        Me.TabTest.ImageIndex = CType(resources.GetObject("TabTest.ImageIndex"), Integer)
        Me.TabTest.ImeMode = CType(resources.GetObject("TabTest.ImeMode"), System.Windows.Forms.ImeMode)
        Me.TabTest.Location = CType(resources.GetObject("TabTest.Location"), System.Drawing.Point)
        Me.TabTest.Name = "TabTest"
        Me.TabTest.RightToLeft = CType(resources.GetObject("TabTest.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.TabTest.Size = CType(resources.GetObject("TabTest.Size"), System.Drawing.Size)
        Me.TabTest.TabIndex = CType(resources.GetObject("TabTest.TabIndex"), Integer)
        Me.TabTest.Text = resources.GetString("TabTest.Text")
        Me.TabTest.ToolTipText = resources.GetString("TabTest.ToolTipText")
        Me.TabTest.Visible = CType(resources.GetObject("TabTest.Visible"), Boolean)
        '
        'lstTestfiles
        '
        Me.lstTestfiles.AccessibleDescription = resources.GetString("lstTestfiles.AccessibleDescription")
        Me.lstTestfiles.AccessibleName = resources.GetString("lstTestfiles.AccessibleName")
        Me.lstTestfiles.Anchor = CType(resources.GetObject("lstTestfiles.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lstTestfiles.BackgroundImage = CType(resources.GetObject("lstTestfiles.BackgroundImage"), System.Drawing.Image)
        Me.lstTestfiles.ColumnWidth = CType(resources.GetObject("lstTestfiles.ColumnWidth"), Integer)
        Me.lstTestfiles.Dock = CType(resources.GetObject("lstTestfiles.Dock"), System.Windows.Forms.DockStyle)
        Me.lstTestfiles.Enabled = CType(resources.GetObject("lstTestfiles.Enabled"), Boolean)
        Me.lstTestfiles.Font = CType(resources.GetObject("lstTestfiles.Font"), System.Drawing.Font)
        Me.lstTestfiles.HorizontalExtent = CType(resources.GetObject("lstTestfiles.HorizontalExtent"), Integer)
        Me.lstTestfiles.HorizontalScrollbar = CType(resources.GetObject("lstTestfiles.HorizontalScrollbar"), Boolean)
        Me.lstTestfiles.ImeMode = CType(resources.GetObject("lstTestfiles.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lstTestfiles.IntegralHeight = CType(resources.GetObject("lstTestfiles.IntegralHeight"), Boolean)
        Me.lstTestfiles.ItemHeight = CType(resources.GetObject("lstTestfiles.ItemHeight"), Integer)
        Me.lstTestfiles.Location = CType(resources.GetObject("lstTestfiles.Location"), System.Drawing.Point)
        Me.lstTestfiles.Name = "lstTestfiles"
        Me.lstTestfiles.RightToLeft = CType(resources.GetObject("lstTestfiles.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lstTestfiles.ScrollAlwaysVisible = CType(resources.GetObject("lstTestfiles.ScrollAlwaysVisible"), Boolean)
        Me.lstTestfiles.Size = CType(resources.GetObject("lstTestfiles.Size"), System.Drawing.Size)
        Me.lstTestfiles.TabIndex = CType(resources.GetObject("lstTestfiles.TabIndex"), Integer)
        Me.lstTestfiles.Visible = CType(resources.GetObject("lstTestfiles.Visible"), Boolean)
        '
        'cmdPrint
        '
        Me.cmdPrint.AccessibleDescription = resources.GetString("cmdPrint.AccessibleDescription")
        Me.cmdPrint.AccessibleName = resources.GetString("cmdPrint.AccessibleName")
        Me.cmdPrint.Anchor = CType(resources.GetObject("cmdPrint.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdPrint.BackgroundImage = CType(resources.GetObject("cmdPrint.BackgroundImage"), System.Drawing.Image)
        Me.cmdPrint.Dock = CType(resources.GetObject("cmdPrint.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdPrint.Enabled = CType(resources.GetObject("cmdPrint.Enabled"), Boolean)
        Me.cmdPrint.FlatStyle = CType(resources.GetObject("cmdPrint.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdPrint.Font = CType(resources.GetObject("cmdPrint.Font"), System.Drawing.Font)
        Me.cmdPrint.Image = CType(resources.GetObject("cmdPrint.Image"), System.Drawing.Image)
        Me.cmdPrint.ImageAlign = CType(resources.GetObject("cmdPrint.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdPrint.ImageIndex = CType(resources.GetObject("cmdPrint.ImageIndex"), Integer)
        Me.cmdPrint.ImeMode = CType(resources.GetObject("cmdPrint.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdPrint.Location = CType(resources.GetObject("cmdPrint.Location"), System.Drawing.Point)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.RightToLeft = CType(resources.GetObject("cmdPrint.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdPrint.Size = CType(resources.GetObject("cmdPrint.Size"), System.Drawing.Size)
        Me.cmdPrint.TabIndex = CType(resources.GetObject("cmdPrint.TabIndex"), Integer)
        Me.cmdPrint.Text = resources.GetString("cmdPrint.Text")
        Me.cmdPrint.TextAlign = CType(resources.GetObject("cmdPrint.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmdPrint.Visible = CType(resources.GetObject("cmdPrint.Visible"), Boolean)
        '
        'cmdFile
        '
        Me.cmdFile.AccessibleDescription = resources.GetString("cmdFile.AccessibleDescription")
        Me.cmdFile.AccessibleName = resources.GetString("cmdFile.AccessibleName")
        Me.cmdFile.Anchor = CType(resources.GetObject("cmdFile.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cmdFile.BackgroundImage = CType(resources.GetObject("cmdFile.BackgroundImage"), System.Drawing.Image)
        Me.cmdFile.Dock = CType(resources.GetObject("cmdFile.Dock"), System.Windows.Forms.DockStyle)
        Me.cmdFile.Enabled = CType(resources.GetObject("cmdFile.Enabled"), Boolean)
        Me.cmdFile.FlatStyle = CType(resources.GetObject("cmdFile.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.cmdFile.Font = CType(resources.GetObject("cmdFile.Font"), System.Drawing.Font)
        Me.cmdFile.Image = CType(resources.GetObject("cmdFile.Image"), System.Drawing.Image)
        Me.cmdFile.ImageAlign = CType(resources.GetObject("cmdFile.ImageAlign"), System.Drawing.ContentAlignment)
        Me.cmdFile.ImageIndex = CType(resources.GetObject("cmdFile.ImageIndex"), Integer)
        Me.cmdFile.ImeMode = CType(resources.GetObject("cmdFile.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cmdFile.Location = CType(resources.GetObject("cmdFile.Location"), System.Drawing.Point)
        Me.cmdFile.Name = "cmdFile"
        Me.cmdFile.RightToLeft = CType(resources.GetObject("cmdFile.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cmdFile.Size = CType(resources.GetObject("cmdFile.Size"), System.Drawing.Size)
        Me.cmdFile.TabIndex = CType(resources.GetObject("cmdFile.TabIndex"), Integer)
        Me.cmdFile.Text = resources.GetString("cmdFile.Text")
        Me.cmdFile.TextAlign = CType(resources.GetObject("cmdFile.TextAlign"), System.Drawing.ContentAlignment)
        Me.cmdFile.Visible = CType(resources.GetObject("cmdFile.Visible"), Boolean)
        '
        'PictureBox3
        '
        Me.PictureBox3.AccessibleDescription = resources.GetString("PictureBox3.AccessibleDescription")
        Me.PictureBox3.AccessibleName = resources.GetString("PictureBox3.AccessibleName")
        Me.PictureBox3.Anchor = CType(resources.GetObject("PictureBox3.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PictureBox3.BackgroundImage = CType(resources.GetObject("PictureBox3.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox3.Dock = CType(resources.GetObject("PictureBox3.Dock"), System.Windows.Forms.DockStyle)
        Me.PictureBox3.Enabled = CType(resources.GetObject("PictureBox3.Enabled"), Boolean)
        Me.PictureBox3.Font = CType(resources.GetObject("PictureBox3.Font"), System.Drawing.Font)
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.ImeMode = CType(resources.GetObject("PictureBox3.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PictureBox3.Location = CType(resources.GetObject("PictureBox3.Location"), System.Drawing.Point)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.RightToLeft = CType(resources.GetObject("PictureBox3.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PictureBox3.Size = CType(resources.GetObject("PictureBox3.Size"), System.Drawing.Size)
        Me.PictureBox3.SizeMode = CType(resources.GetObject("PictureBox3.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.PictureBox3.TabIndex = CType(resources.GetObject("PictureBox3.TabIndex"), Integer)
        Me.PictureBox3.TabStop = False
        Me.PictureBox3.Text = resources.GetString("PictureBox3.Text")
        Me.PictureBox3.Visible = CType(resources.GetObject("PictureBox3.Visible"), Boolean)
        '
        'Label1
        '
        Me.Label1.AccessibleDescription = resources.GetString("Label1.AccessibleDescription")
        Me.Label1.AccessibleName = resources.GetString("Label1.AccessibleName")
        Me.Label1.Anchor = CType(resources.GetObject("Label1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = CType(resources.GetObject("Label1.AutoSize"), Boolean)
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Dock = CType(resources.GetObject("Label1.Dock"), System.Windows.Forms.DockStyle)
        Me.Label1.Enabled = CType(resources.GetObject("Label1.Enabled"), Boolean)
        Me.Label1.Font = CType(resources.GetObject("Label1.Font"), System.Drawing.Font)
        Me.Label1.ForeColor = System.Drawing.Color.Yellow
        Me.Label1.Image = CType(resources.GetObject("Label1.Image"), System.Drawing.Image)
        Me.Label1.ImageAlign = CType(resources.GetObject("Label1.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label1.ImageIndex = CType(resources.GetObject("Label1.ImageIndex"), Integer)
        Me.Label1.ImeMode = CType(resources.GetObject("Label1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label1.Location = CType(resources.GetObject("Label1.Location"), System.Drawing.Point)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = CType(resources.GetObject("Label1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label1.Size = CType(resources.GetObject("Label1.Size"), System.Drawing.Size)
        Me.Label1.TabIndex = CType(resources.GetObject("Label1.TabIndex"), Integer)
        Me.Label1.Text = resources.GetString("Label1.Text")
        Me.Label1.TextAlign = CType(resources.GetObject("Label1.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label1.Visible = CType(resources.GetObject("Label1.Visible"), Boolean)
        '
        'MonitorFolderBrowser
        '
        Me.MonitorFolderBrowser.Description = resources.GetString("MonitorFolderBrowser.Description")
        Me.MonitorFolderBrowser.SelectedPath = resources.GetString("MonitorFolderBrowser.SelectedPath")
        '
        'OpenTestFilesDialog
        '
        Me.OpenTestFilesDialog.DefaultExt = "*.plt"
        Me.OpenTestFilesDialog.Filter = resources.GetString("OpenTestFilesDialog.Filter")
        Me.OpenTestFilesDialog.Multiselect = True
        Me.OpenTestFilesDialog.Title = resources.GetString("OpenTestFilesDialog.Title")
        '
        'FileSystemWatcher1
        '
        Me.FileSystemWatcher1.EnableRaisingEvents = True
        Me.FileSystemWatcher1.NotifyFilter = System.IO.NotifyFilters.Size
        Me.FileSystemWatcher1.SynchronizingObject = Me
        '
        'Form1
        '
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.CancelButton = Me.cmdEnd
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TabControl1)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximizeBox = False
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "Form1"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.TabControl1.ResumeLayout(False)
        Me.TabGeneral.ResumeLayout(False)
        Me.TabSettings.ResumeLayout(False)
        Me.TabTest.ResumeLayout(False)
        CType(Me.FileSystemWatcher1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
