''' <summary>
''' Opens the program's forms as a user would and answers the modal windows they open.
''' </summary>
Module Ui
    Public Const KeyPath As String = "Software\\TALSAREN\\VcPrintTools"

    ''' <summary>Forgets every stored setting, as on a first start.</summary>
    Sub ClearSettings()
        Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree("Software\\TALSAREN", False)
    End Sub

    Function Setting(ByVal name As String) As Object
        Dim key = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(KeyPath)
        If key Is Nothing Then Return Nothing
        Setting = key.GetValue(name)
        key.Close()
    End Function

    ''' <summary>
    ''' Runs action; each modal window that opens meanwhile goes to the next answer. Returns
    ''' the captions of those windows in the order they opened.
    ''' </summary>
    Function Answering(ByVal action As Action, ByVal ParamArray answers() As Action(Of Form)) As List(Of String)
        Dim pending As New Queue(Of Action(Of Form))(answers)
        Dim captions As New List(Of String)
        Dim seen As New HashSet(Of Form)
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms
                                       If f.Modal AndAlso f.Visible AndAlso seen.Add(f) Then
                                           captions.Add(f.Text)
                                           If pending.Count > 0 Then pending.Dequeue()(f) Else f.Close()
                                           Exit For
                                       End If
                                   Next
                               End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Dispose()
        End Try
        Return captions
    End Function

    Sub Dismiss(ByVal box As Form)
        box.Close()
    End Sub

    ''' <summary>Opens Form1 as the program does; unregistered, it first asks to register.</summary>
    Function OpenMain() As Form1
        Dim main As New Form1
        Assert.Equal({"Seriennummer ungültig!"}, Answering(AddressOf main.Show, AddressOf Dismiss))
        Return main
    End Function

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
End Module
