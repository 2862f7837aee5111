' Validates a four-part serial number typed into a registration form and stores it under the
' current user's registry key when it passes. The click handler joins the four text boxes with
' hyphens and hands that string to CheckRegistered. On success it writes the string as the Serial
' value, then shows a success or error message box and closes the form either way. CheckRegistered
' is a chain of early returns, so a serial is accepted only when every prefix, digit-sum, parity
' and version check passes.
Imports Microsoft.Win32

Public Class Register

    Private Sub cmd_Register_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_Register.Click
        Dim Key As Microsoft.Win32.RegistryKey
        ' The key is opened writable so SetValue can store the serial in it.
        Key = Registry.CurrentUser.OpenSubKey("Software\\TALSAREN\\VcPrintTools", True)
        If Me.CheckRegistered(TextBox1.Text + "-" + TextBox2.Text + "-" + TextBox3.Text + "-" + TextBox4.Text) Then
            Key.SetValue("Serial", TextBox1.Text + "-" + TextBox2.Text + "-" + TextBox3.Text + "-" + TextBox4.Text)
            MsgBox("Sie haben Ihre Version erfolgreich Registriert.", 64, "Registrierung erfolgreich")
        Else
            MsgBox("Seriennummer ungültig!", 48, "Fehler!")
        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' Only the first 5 characters of the third group and the first 8 of the fourth are read; any
    ''' further characters are ignored.
    ''' </summary>
    Private Function CheckRegistered(ByVal Serial As String) As Boolean
        Dim i As Integer
        Dim t1(4) As Integer
        Dim Text() As String
        ' A limit of 4 keeps any further hyphens inside the fourth group.
        Text = Split(Serial, "-", 4, CompareMethod.Binary)
        If Not Text(0) = "VP" Then Return False
        If Not Text(1) = "GX" Then Return False
        If Text(2).Length < 5 Then Return False
        For i = 0 To 4
            If Not Char.IsDigit(Text(2).Chars(i)) Then Return False
            t1(i) = Text(2).Substring(i, 1)
        Next
        ' Example: the digits 3,6,0,9,0 sum to 18, but positions 0, 2 and 4 give 3+0+0 = 3, which
        ' is odd, so the next check rejects them.
        If Not t1(0) + t1(1) + t1(2) + t1(3) + t1(4) = 18 Then Return False
        If (t1(0) + t1(2) + t1(4)) Mod 2 = 1 Then Return False
        ' ReDim without Preserve clears the array to eight zeros before the fourth group is
        ' parsed.
        ReDim t1(7)
        If Text(3).Length < 8 Then Return False
        For i = 0 To 7
            If Not Char.IsDigit(Text(3).Chars(i)) Then Return False
            t1(i) = Text(3).Substring(i, 1)
        Next
        ' The digits at positions 1 and 6 must equal the running assembly's file major and minor
        ' version parts, so a serial fits only builds whose version parts match.
        If Not t1(1) = System.Diagnostics.FileVersionInfo.GetVersionInfo( _
        System.Reflection.Assembly.GetExecutingAssembly.Location).FileMajorPart Then Return False
        If Not t1(6) = System.Diagnostics.FileVersionInfo.GetVersionInfo( _
        System.Reflection.Assembly.GetExecutingAssembly.Location).FileMinorPart Then Return False
        If Not t1(0) + t1(1) + t1(2) + t1(3) + t1(4) + t1(5) + t1(6) + t1(7) = 24 Then Return False
        ' The sum of the digits at positions 2, 4 and 6 must be odd, the opposite parity rule from
        ' the third group.
        If (t1(2) + t1(4) + t1(6)) Mod 2 = 0 Then Return False
        Return True
    End Function
End Class
