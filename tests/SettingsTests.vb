''' <summary>
''' Tests that choices made in the main form and the settings dialog reach the registry and the
''' form's private fields, and that Abbrechen keeps them out. Each test starts from cleared values,
''' and OpenMain answers the printer and register prompts each time. A second OpenMain is therefore
''' a fresh start that must read back what the first one stored.
''' </summary>
Public Class SettingsTests
    Public Sub New()
        ClearSettings()
    End Sub

    <Fact>
    Public Sub ChosenFoldersAreThereOnTheNextStart()
        ' Two fresh folders, so a stored value cannot match something left from an earlier run.
        Dim watched = NewFolder(), backup = NewFolder()
        Using main = OpenMain()
            ' The settings dialog opens the key too, as a session before the choice may do.
            Answering(Sub() Click(main, "&Einstellungen"), Sub(dialog) Click(dialog, "&Abbrechen"))
            Answering(Sub() Click(main, "&Sicherungsverzeichnis"), ChooseFolder(backup))
            Answering(Sub() Click(main, "Überwachtes &Verzeichnis"), ChooseFolder(watched))
        End Using
        ' The new form loads from the registry, so the folders must come back in its Monitor and
        ' Backup fields.
        Using main = OpenMain()
            Assert.Equal(watched, Kept(main, "Monitor"))
            Assert.Equal(backup, Kept(main, "Backup"))
        End Using
    End Sub

    <Fact>
    Public Sub EditedSettingsAreStoredReadBackAndTakenOver()
        Using main = OpenMain()
            Answering(Sub() Click(main, "&Einstellungen"),
                      Sub(dialog)
                          Find(Of TextBox)(dialog, "txtViewPath").Text = "/opt/vcview/VcView"
                          ' After *.hpg is removed again the result must be *.plt;*.dxf, so *.plt
                          ' is there from the start and the empty entry leaves nothing behind.
                          For Each type In {"*.dxf", "", "*.hpg"}
                              Find(Of TextBox)(dialog, "txtExtension").Text = type
                              Click(dialog, "Hinzufügen")
                          Next
                          Find(Of ListBox)(dialog, "lstExtensions").SelectedItem = "*.hpg"
                          Click(dialog, "Entfernen")
                          Click(dialog, "&OK")
                      End Sub)
            Assert.Equal("*.plt;*.dxf", Setting("Extensions"))
            Assert.Equal("*.plt;*.dxf", Kept(main, "str_Extension"))
            Assert.Equal("/opt/vcview/VcView", Kept(main, "str_Viewer"))
            Dim shown As String() = Nothing
            ' Reopening the dialog checks that its list is read back from the stored value, not
            ' left from the last session.
            Answering(Sub() Click(main, "&Einstellungen"),
                      Sub(dialog)
                          shown = Find(Of ListBox)(dialog, "lstExtensions").Items.Cast(Of String).ToArray()
                          Click(dialog, "&Abbrechen")
                      End Sub)
            Assert.Equal({"*.plt", "*.dxf"}, shown)
        End Using
    End Sub

    <Fact>
    Public Sub AbbrechenStoresNothing()
        Using main = OpenMain()
            Answering(Sub() Click(main, "&Einstellungen"),
                      Sub(dialog)
                          Find(Of TextBox)(dialog, "txtViewPath").Text = "/opt/vcview/VcView"
                          Find(Of TextBox)(dialog, "txtExtension").Text = "*.dxf"
                          Click(dialog, "Hinzufügen")
                          Click(dialog, "&Abbrechen")
                      End Sub)
            ' Abbrechen writes nothing, and ClearSettings left no values, so both must still be
            ' missing.
            Assert.Null(Setting("Extensions"))
            Assert.Null(Setting("ViewPath"))
        End Using
    End Sub
End Class
