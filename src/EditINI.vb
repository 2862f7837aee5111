' Edits two per-user registry settings: the path of a viewer program and a semicolon-separated
' list of file extensions. Load reads both into a text box and a list box, falling back to
' defaults. The add and delete buttons change only the on-screen list. OK writes both values back
' and closes the form, so closing any other way leaves the stored values unchanged.
Option Explicit On 

Imports Microsoft.Win32

Public Class EditINI
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

    End Sub

    Private Sub EditINI_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim s As String
        Dim Extensions() As String

        Dim oRegistryKey As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\\TALSAREN\\VcPrintTools", False)
        ' A missing key is created, so the reads below then return the defaults passed to
        ' GetValue.
        If oRegistryKey Is Nothing Then oRegistryKey = Registry.CurrentUser.CreateSubKey("Software\\TALSAREN\\VcPrintTools")

        txtViewPath.Text = CType(oRegistryKey.GetValue("ViewPath", "C:\Programme\TALSAREN\VcView\VcView.exe"), String)
        ' For example, "*.plt;*.prn" becomes two list entries.
        Extensions = Split(CType(oRegistryKey.GetValue("Extensions", "*.plt"), String), ";")
        lstExtensions.Items.Clear()
        ' An empty setting splits into one empty piece, which is no file type.
        For Each s In Extensions
            If Not s = "" Then lstExtensions.Items.Add(s)
        Next
        oRegistryKey.Close()

    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        Dim x As Object
        Dim sListe As String = ""

        ' The key is opened writable because SetValue below needs write access.
        Dim oRegistryKey As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\\TALSAREN\\VcPrintTools", True)
        If oRegistryKey Is Nothing Then oRegistryKey = Registry.CurrentUser.CreateSubKey("Software\\TALSAREN\\VcPrintTools")

        oRegistryKey.SetValue("ViewPath", txtViewPath.Text)

        ' A separator goes only between items, so ["*.plt","*.prn"] is stored as "*.plt;*.prn". An
        ' empty list is stored as an empty string, which Load reads back as no entries.
        For Each x In lstExtensions.Items
            If sListe.Length > 0 Then sListe &= ";"
            sListe &= x
        Next
        oRegistryKey.SetValue("Extensions", sListe)

        oRegistryKey.Close()

        Me.Close()

    End Sub

    Private Sub cmdBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrowse.Click

        If OpenFileDialogViewer.ShowDialog() = DialogResult.OK Then
            txtViewPath.Text = OpenFileDialogViewer.FileName
        End If

    End Sub

    Private Sub cmdAddExt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddExt.Click
        ' An extension already in the list is added again.
        If Not txtExtension.Text = "" Then lstExtensions.Items.Add(txtExtension.Text)
        txtExtension.Text = ""
    End Sub

    Private Sub cmdDelExt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelExt.Click
        If Not lstExtensions.SelectedItem = "" Then lstExtensions.Items.Remove(lstExtensions.SelectedItem)
        ' The button stays off until SelectedValueChanged fires again.
        cmdDelExt.Enabled = False
    End Sub

    Private Sub lstExtensions_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstExtensions.SelectedValueChanged
        cmdDelExt.Enabled = True
    End Sub

End Class
