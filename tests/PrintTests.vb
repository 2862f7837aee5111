''' <summary>
''' Tests the Test tab's file choice and the locked buttons of an unregistered program, each on a
''' main form opened by OpenMain from cleared settings. ChooseTestFiles drives the file dialog
''' through Answering: it types the folder and opens it, then types the quoted names and opens them.
''' </summary>
Public Class PrintTests
    Public Sub New()
        ClearSettings()
    End Sub

    <Fact>
    Public Sub ChosenTestFilesReplaceTheList()
        Dim folder = NewFolder()
        For Each name In {"a.plt", "b.plt", "c.plt"}
            System.IO.File.WriteAllText(System.IO.Path.Combine(folder, name), "IN;")
        Next
        Using main = OpenMain()
            ChooseTestFiles(main, folder, """c.plt""")
            ' After this second choice, c.plt must be gone from the list, so a choice replaces the
            ' list rather than adding to it.
            ChooseTestFiles(main, folder, """a.plt"" ""b.plt""")
            Assert.Equal({"a.plt", "b.plt"}.Select(Function(name) System.IO.Path.Combine(folder, name)), Find(Of ListBox)(main, "lstTestfiles").Items.Cast(Of String))
        End Using
    End Sub

    <Fact>
    Public Sub UnregisteredWatchingAndPrintingStayLocked()
        Using main = OpenMain()
            Assert.False(Find(Of Button)(main, "cmdStart").Enabled)
            Assert.False(Find(Of Button)(main, "cmdPrint").Enabled)
        End Using
    End Sub

    ''' <summary>Opens the file dialog of the Test tab, goes to folder and opens the named files.</summary>
    Private Sub ChooseTestFiles(ByVal main As Form, ByVal folder As String, ByVal names As String)
        Answering(Sub() Click(main, "&Dateien wählen"),
                  Sub(dialog)
                      ' The exact type check leaves out controls derived from ComboBox, and
                      ' DropDown style picks the one that takes typed text.
                      Dim fileName = FindAll(Of ComboBox)(dialog).Single(Function(box) box.GetType() Is GetType(ComboBox) AndAlso box.DropDownStyle = ComboBoxStyle.DropDown)
                      fileName.Text = folder
                      Click(dialog, "Open")
                      fileName.Text = names
                      Click(dialog, "Open")
                  End Sub)
    End Sub
End Class
