' Looks up the port name of a named Windows printer through the spooler API. GetPort opens a
' printer handle and calls GetPrinter at level 2 twice. The first call learns the buffer size, and
' the second fills unmanaged memory of that size, which is then copied into PRINTER_INFO_2 with
' its string fields marshaled to managed strings. The Finally block frees the buffer and closes
' the handle whether or not the read succeeds, so the returned port string is a managed copy that
' outlives both.
Option Explicit On 

Imports System.Runtime.InteropServices

Public Class PrinterSettings

#Region "API Calls"
    ''' <summary>
    ''' GetPrinter returns nonzero on success; called with a zero-size buffer it reports through
    ''' pcbNeeded how many bytes the level 2 data takes, including the strings the structure points
    ''' to.
    ''' </summary>
    <DllImport("winspool.drv", EntryPoint:="GetPrinterW", SetLastError:=True, CharSet:=CharSet.Ansi, ExactSpelling:=True, _
             CallingConvention:=CallingConvention.StdCall)> _
        Public Shared Function GetPrinter(ByVal hPrinter As IntPtr, ByVal Level As Int32, ByVal pPrinter As IntPtr, ByVal cbBuf As Int32, ByRef pcbNeeded As Int32) As Int32

    End Function
    ''' <summary>
    ''' OpenPrinter fills phPrinter with a handle that must be handed back to ClosePrinter; a zero
    ''' return means the printer could not be opened, and a pDefault of 0 passes no defaults.
    ''' </summary>
    <DllImport("winspool.drv", CharSet:=CharSet.Unicode, EntryPoint:="OpenPrinter", CallingConvention:=CallingConvention.StdCall)> _
        Public Shared Function OpenPrinter(ByVal pPrinterName As String, ByRef phPrinter As IntPtr, ByVal pDefault As Integer) As Long

    End Function

    <DllImport("winspool.drv", CharSet:=CharSet.Unicode, EntryPoint:="ClosePrinter", CallingConvention:=CallingConvention.StdCall)> _
        Public Shared Function ClosePrinter(ByVal hPrinter As IntPtr) As Long

    End Function
#End Region

#Region "Structure Declarations"
    ''' <summary>
    ''' Field order and types mirror the level 2 layout the spooler writes, so PtrToStructure reads
    ''' fields by position; adding, removing or reordering fields would shift every later value.
    ''' pDevMode and pSecurityDescriptor stay raw pointers into the same buffer.
    ''' </summary>
    Private Structure PRINTER_INFO_2
        <System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.LPTStr)> Public pServerName As String
        <System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.LPTStr)> Public pPrinterName As String
        <System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.LPTStr)> Public pShareName As String
        <System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.LPTStr)> Public pPortName As String
        <System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.LPTStr)> Public pDriverName As String
        <System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.LPTStr)> Public pComment As String
        <System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.LPTStr)> Public pLocation As String
        Public pDevMode As IntPtr
        <System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.LPTStr)> Public pSepFile As String
        <System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.LPTStr)> Public pPrintProcessor As String
        <System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.LPTStr)> Public pDatatype As String
        <System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.LPTStr)> Public pParameters As String
        Public pSecurityDescriptor As IntPtr
        Public Attributes As Int32
        Public Priority As Int32
        Public DefaultPriority As Int32
        Public StartTime As Int32
        Public UntilTime As Int32
        Public Status As Int32
        Public cJobs As Int32
        Public AveragePPM As Int32

    End Structure
#End Region

#Region "Export Functions"
    ''' <summary>
    ''' Throws Win32Exception carrying the last error when the printer cannot be opened or its level
    ''' 2 data cannot be read.
    ''' </summary>
    Public Function GetPort(ByVal PrinterName As String) As String

        Dim hPrinter As IntPtr
        Dim pcbNeeded As Long
        Dim retval As Long
        Dim ptrPrinterInfo As IntPtr
        Dim PrinterInfo As PRINTER_INFO_2
        ' Open the printer; one that does not open has no port to read.
        retval = OpenPrinter(PrinterName, hPrinter, 0)
        If retval = 0 Then Throw New System.ComponentModel.Win32Exception()
        Try
            ' Get the required size of the buffer.
            retval = GetPrinter(hPrinter, 2, Nothing, 0, pcbNeeded)
            ' Allocate the buffer.
            ptrPrinterInfo = Marshal.AllocHGlobal(CInt(pcbNeeded))
            ' Get the printer information; when that fails, the buffer holds no structure to read.
            retval = GetPrinter(hPrinter, 2, ptrPrinterInfo, pcbNeeded, pcbNeeded)
            If retval = 0 Then Throw New System.ComponentModel.Win32Exception()
            ' The copy must happen before the Finally block frees the buffer, because the string
            ' fields are read from memory inside it.
            PrinterInfo = CType(Marshal.PtrToStructure(ptrPrinterInfo, GetType(PRINTER_INFO_2)), PRINTER_INFO_2)
        Finally
            Marshal.FreeHGlobal(ptrPrinterInfo)
            ClosePrinter(hPrinter)
        End Try
        ' PrinterInfo is a value type, so after the Try block it still holds the strings copied
        ' out before the buffer was freed.
        Return PrinterInfo.pPortName
    End Function

#End Region

End Class
