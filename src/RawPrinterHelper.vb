''' <summary>
''' プリンタとして登録された出力機へ、スプーラ経由でデータをそのまま(RAW)送る。
''' </summary>
Public Class RawPrinterHelper
    ''' <summary>
    ''' Sequential ANSI layout mirrors the spooler's DOC_INFO_1 (three string pointers). pOutputFile
    ''' is left Nothing, so it marshals as a null pointer and the job goes to the printer's port
    ''' instead of a file.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Ansi)> _
    Private Structure DOC_INFO_1
        <MarshalAs(UnmanagedType.LPStr)> Public pDocName As String
        <MarshalAs(UnmanagedType.LPStr)> Public pOutputFile As String
        <MarshalAs(UnmanagedType.LPStr)> Public pDatatype As String
    End Structure

    ''' <summary>
    ''' The "A" entry points with ExactSpelling bind the ANSI exports by exact name. SetLastError
    ''' keeps the Win32 error code readable through Marshal.GetLastWin32Error after a False return.
    ''' </summary>
    <DllImport("winspool.Drv", EntryPoint:="OpenPrinterA", CharSet:=CharSet.Ansi, SetLastError:=True, ExactSpelling:=True)> _
    Private Shared Function OpenPrinter(ByVal pPrinterName As String, ByRef phPrinter As IntPtr, ByVal pDefault As IntPtr) As Boolean
    End Function
    <DllImport("winspool.Drv", EntryPoint:="ClosePrinter", SetLastError:=True, ExactSpelling:=True)> _
    Private Shared Function ClosePrinter(ByVal hPrinter As IntPtr) As Boolean
    End Function
    <DllImport("winspool.Drv", EntryPoint:="StartDocPrinterA", CharSet:=CharSet.Ansi, SetLastError:=True, ExactSpelling:=True)> _
    Private Shared Function StartDocPrinter(ByVal hPrinter As IntPtr, ByVal Level As Integer, ByRef pDocInfo As DOC_INFO_1) As Boolean
    End Function
    <DllImport("winspool.Drv", EntryPoint:="EndDocPrinter", SetLastError:=True, ExactSpelling:=True)> _
    Private Shared Function EndDocPrinter(ByVal hPrinter As IntPtr) As Boolean
    End Function
    <DllImport("winspool.Drv", EntryPoint:="StartPagePrinter", SetLastError:=True, ExactSpelling:=True)> _
    Private Shared Function StartPagePrinter(ByVal hPrinter As IntPtr) As Boolean
    End Function
    <DllImport("winspool.Drv", EntryPoint:="EndPagePrinter", SetLastError:=True, ExactSpelling:=True)> _
    Private Shared Function EndPagePrinter(ByVal hPrinter As IntPtr) As Boolean
    End Function
    ''' <summary>
    ''' The byte array is marshalled as a pointer to its data. dwWritten receives the count the
    ''' spooler actually accepted.
    ''' </summary>
    <DllImport("winspool.Drv", EntryPoint:="WritePrinter", SetLastError:=True, ExactSpelling:=True)> _
    Private Shared Function WritePrinter(ByVal hPrinter As IntPtr, ByVal pBytes As Byte(), ByVal dwCount As Integer, ByRef dwWritten As Integer) As Boolean
    End Function

    'バイト列を1つの RAW ドキュメントとして送る。プリンタが開けなければ何も送らない。
    Private Shared Function SendBytesToPrinter(ByVal szPrinterName As String, ByVal Bytes As Byte()) As Boolean
        Dim hPrinter As IntPtr
        Dim dwWritten As Integer = 0
        Dim bSuccess As Boolean = False
        Dim di As New DOC_INFO_1
        di.pDocName = "ModelaDirect"
        ' The "RAW" datatype makes the spooler pass the bytes to the port without the driver
        ' rendering them.
        di.pDatatype = "RAW"
        If OpenPrinter(szPrinterName, hPrinter, IntPtr.Zero) Then
            ' Level 1 tells the spooler that di has the DOC_INFO_1 layout.
            If StartDocPrinter(hPrinter, 1, di) Then
                If StartPagePrinter(hPrinter) Then
                    ' The result is only WritePrinter's return value, so any failure to open,
                    ' start the document or start the page leaves it False.
                    bSuccess = WritePrinter(hPrinter, Bytes, Bytes.Length, dwWritten)
                    ' Each End call runs only if its matching Start succeeded, in reverse order.
                    ' The handle is closed whenever OpenPrinter succeeded, even if no document was
                    ' started.
                    EndPagePrinter(hPrinter)
                End If
                EndDocPrinter(hPrinter)
            End If
            ClosePrinter(hPrinter)
        End If
        Return bSuccess
    End Function

    'ファイルの中身をそのまま送る
    Public Shared Function SendFileToPrinter(ByVal szPrinterName As String, ByVal szFileName As String) As Boolean
        ' The whole file is read into memory first. A missing or unreadable file throws from
        ' ReadAllBytes instead of returning False.
        Return SendBytesToPrinter(szPrinterName, System.IO.File.ReadAllBytes(szFileName))
    End Function

    '文字列を ANSI のバイト列にして送る
    Public Shared Function SendStringToPrinter(ByVal szPrinterName As String, ByVal szString As String) As Boolean
        ' The bytes depend on the platform's default encoding. Plain ASCII text gives the same
        ' bytes under either ANSI or UTF-8.
        Return SendBytesToPrinter(szPrinterName, System.Text.Encoding.Default.GetBytes(szString))
    End Function
End Class
