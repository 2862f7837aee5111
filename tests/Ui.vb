''' <summary>
''' Opens the program's forms as a user would and answers the modal windows they open.
''' </summary>
Module Ui
    Public Const KeyPath As String = "Software\\TALSAREN\\VcPrintTools"

    ''' <summary>
    ''' Forgets every stored setting, as on a first start. The key itself stays: Mono keeps the
    ''' key handles that the program leaves open, and they would not see it made anew. In a
    ''' test run the first start of the program still finds no key.
    ''' </summary>
    Sub ClearSettings()
        Using key = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(KeyPath, True)
            For Each name In If(key?.GetValueNames(), {})
                key.DeleteValue(name)
            Next
        End Using
    End Sub

    Function Setting(ByVal name As String) As Object
        Dim key = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(KeyPath)
        If key Is Nothing Then Return Nothing
        Setting = key.GetValue(name)
        key.Close()
    End Function

    ''' <summary>
    ''' Runs action; each modal window that opens meanwhile goes to the next answer, or is
    ''' closed when none is left. Returns what those windows said (a message box its message,
    ''' any other window its caption), in the order they opened.
    ''' </summary>
    Function Answering(ByVal action As Action, ByVal ParamArray answers() As Action(Of Form)) As List(Of String)
        Dim pending As New Queue(Of Action(Of Form))(answers)
        Dim said As New List(Of String)
        Dim seen As New HashSet(Of Form)(Application.OpenForms.Cast(Of Form))
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   ' A dialog shown again may be the same window as before.
                                   seen.RemoveWhere(Function(f) Not f.Visible)
                                   Dim window = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Modal AndAlso f.Visible AndAlso Not seen.Contains(f))
                                   If window Is Nothing Then Return
                                   seen.Add(window)
                                   ' Mono's message box keeps its message in this field.
                                   Dim message = window.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                                   said.Add(If(message Is Nothing, window.Text, CStr(message.GetValue(window))))
                                   timer.Stop()
                                   If pending.Count > 0 Then pending.Dequeue()(window) Else window.Close()
                                   timer.Start()
                               End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Dispose()
        End Try
        Assert.Empty(pending)
        Return said
    End Function

    ''' <summary>
    ''' Opens Form1 as the program does. With no printer stored it asks for one until one is
    ''' chosen (here Plotter, after one Cancel); unregistered, it then asks to register.
    ''' </summary>
    Function OpenMain() As Form1
        Dim main As New Form1
        Dim message = "Sie müssen zuerst einen Drucker auswählen!"
        Assert.Equal({message, "Print", message, "Print", "Sie müssen die Anwendung zuerst registrieren!"},
                     Answering(AddressOf main.Show, Sub(box) box.Close(), Sub(dialog) Click(dialog, "Cancel"), Sub(box) box.Close(), AddressOf ChoosePlotter))
        Return main
    End Function

    ''' <summary>An answer for the print dialog: chooses the printer Plotter, OK.</summary>
    Sub ChoosePlotter(ByVal dialog As Form)
        FindAll(Of ComboBox)(dialog).Single().SelectedItem = "Plotter"
        Click(dialog, "OK")
    End Sub

    Function FindAll(Of T As Control)(ByVal parent As Control) As IEnumerable(Of T)
        Return parent.Controls.Cast(Of Control).SelectMany(Function(c) If(TypeOf c Is T, {CType(c, T)}, {}).Concat(FindAll(Of T)(c)))
    End Function

    Function Find(Of T As Control)(ByVal parent As Control, ByVal name As String) As T
        Return FindAll(Of T)(parent).Single(Function(c) c.Name = name)
    End Function

    ''' <summary>Clicks the button with this caption, after bringing its tab to the front.</summary>
    Sub Click(ByVal parent As Control, ByVal text As String)
        Dim button = FindAll(Of Button)(parent).Single(Function(b) b.Text = text)
        Dim page = TryCast(button.Parent, TabPage)
        If page IsNot Nothing Then CType(page.Parent, TabControl).SelectedTab = page
        button.PerformClick()
    End Sub

    ''' <summary>An answer for a folder dialog: opens its tree down to path, selects it, OK.</summary>
    Function ChooseFolder(ByVal path As String) As Action(Of Form)
        Return Sub(dialog)
                   Dim tree = FindAll(Of TreeView)(dialog).Single()
                   Dim node = tree.Nodes(0).Nodes.Cast(Of TreeNode).Single(Function(n) CStr(n.Tag) = "MyComputer://")
                   Do Until CStr(node.Tag) = path
                       node.Expand()
                       node = node.Nodes.Cast(Of TreeNode).First(Function(n) path = CStr(n.Tag) OrElse path.StartsWith(CStr(n.Tag).TrimEnd("/"c) & "/"))
                   Loop
                   tree.SelectedNode = node
                   Click(dialog, "OK")
               End Sub
    End Function

    ''' <summary>A new folder in the home that the test run has for its own.</summary>
    Function NewFolder() As String
        Return System.IO.Directory.CreateDirectory(System.IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), Guid.NewGuid().ToString("N"))).FullName
    End Function

    ''' <summary>Types a serial into the Register dialog and sends it; returns what it said.</summary>
    Function EnterSerial(ByVal main As Form, ByVal serial As String) As List(Of String)
        Dim said As List(Of String) = Nothing
        Answering(Sub() Click(main, "&Registrieren"), Sub(dialog)
                                                          Dim parts = serial.Split("-"c)
                                                          For i = 0 To 3
                                                              Find(Of TextBox)(dialog, "TextBox" & (i + 1)).Text = parts(i)
                                                          Next
                                                          said = Answering(Sub() Click(dialog, "Register!"))
                                                      End Sub)
        Return said
    End Function

    ''' <summary>A value that the form keeps for its jobs, in a private field.</summary>
    Function Kept(ByVal main As Form1, ByVal field As String) As Object
        Return GetType(Form1).GetField(field, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(main)
    End Function
End Module
