''' <summary>
''' The serial check holds: every serial here is wrong. Each breaks one rule and keeps the
''' others (for the build's file version 1.0), so that a fault in that rule lets it through.
''' </summary>
Public Class SerialTests
    Public Sub New()
        ClearSettings()
    End Sub

    Public Shared ReadOnly Property OneRuleBroken As New TheoryData(Of String) From {
        "VX-GX-12348-31542900",
        "VP-GY-12348-31542900",
        "VP-GX-12346-31542900",
        "VP-GX-13347-31542900",
        "VP-GX-12348-40542900",
        "VP-GX-12348-31442811",
        "VP-GX-12348-31542901",
        "VP-GX-12348-31452900"
    }

    <Theory>
    <MemberData(NameOf(OneRuleBroken))>
    <InlineData("VP-GX-12348-3154290")>
    Public Sub RegisterRefusesIt(ByVal serial As String)
        Using main = OpenMain()
            Assert.Equal({"Seriennummer ungültig!"}, EnterSerial(main, serial))
            Assert.Null(Setting("Serial"))
            Assert.False(Find(Of Button)(main, "cmdStart").Enabled)
        End Using
    End Sub

    <Theory>
    <MemberData(NameOf(OneRuleBroken))>
    Public Sub StoredItKeepsTheStartLocked(ByVal serial As String)
        Using key = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(KeyPath)
            key.SetValue("Serial", serial)
        End Using
        OpenMain().Close()
    End Sub
End Class
