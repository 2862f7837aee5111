''' <summary>
''' Tests the first start: captions, tabs and control layout of the main form, closing by Beenden,
''' the port lookup for a print queue, and storing the printer chosen in the print dialog. Each test
''' starts from cleared settings.
''' </summary>
Public Class StartTests
    Public Sub New()
        ClearSettings()
    End Sub

    <Fact>
    Public Sub FirstStartOffersRegisteringWithEveryControlPlaced()
        Using main = OpenMain()
            Assert.Equal("Überwachung &starten", Find(Of Button)(main, "cmdStart").Text)
            Assert.True(Find(Of Button)(main, "cmdRegister").Visible)
            ' The port comes from the Plotter that OpenMain chose while answering the start
            ' prompts.
            Assert.StartsWith("plotter:/", Kept(main, "str_Port"))
            Assert.Equal({"Allgemein", "Einstellungen", "Test"}, Find(Of TabControl)(main, "TabControl1").TabPages.Cast(Of TabPage).Select(Function(p) p.Text))
            ' TabControls are skipped as parents, since their pages all share one area and would
            ' fail the overlap check.
            For Each parent In FindAll(Of Control)(main).Where(Function(c) Not TypeOf c Is TabControl).Concat({main})
                Dim children = parent.Controls.Cast(Of Control).ToList()
                For Each child In children
                    Assert.True(parent.ClientRectangle.Contains(child.Bounds), child.Name & " lies outside " & parent.Name)
                    ' A caption is required only of buttons and labels.
                    Assert.True(child.Text <> "" OrElse Not (TypeOf child Is Button OrElse TypeOf child Is Label), child.Name & " has no caption")
                    Assert.DoesNotContain(children, Function(other) other IsNot child AndAlso other.Bounds.IntersectsWith(child.Bounds))
                Next
            Next
        End Using
    End Sub

    <Fact>
    Public Sub BeendenCloses()
        ' No Using here: Beenden alone must close and dispose the form.
        Dim main = OpenMain()
        Click(main, "&Beenden")
        Assert.True(main.IsDisposed)
    End Sub

    <Fact>
    Public Sub GetPortGivesTheQueuesDevice()
        Assert.StartsWith("plotter:/", New PrinterSettings().GetPort("Plotter"))
        ' A queue name that does not exist throws instead of giving an empty port.
        Assert.Throws(Of System.ComponentModel.Win32Exception)(Function() New PrinterSettings().GetPort("Kein Drucker"))
    End Sub

    <Fact>
    Public Sub ChoosingThePrinterStoresIt()
        Using main = OpenMain()
            Answering(Sub() Click(main, "Dr&ucker wählen"), AddressOf ChoosePlotter)
            Assert.Equal("Plotter", Setting("Printer"))
        End Using
    End Sub
End Class
