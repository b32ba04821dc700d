Imports System.Runtime.InteropServices

Namespace VGHelper
    ''' <summary>Sends a text file unchanged (raw) to a printer, for matrix printers and their own codes.</summary>
    Public Class DOSPrinter

        ''' <summary>
        ''' Passed to StartDocPrinter at level 1; sequential layout with Unicode strings lets it be
        ''' marshalled as the document-info structure that call expects, and pDataType "RAW" tells
        ''' the spooler to pass the bytes on unchanged.
        ''' </summary>
        <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Unicode)> _
        Private Class DOCINFO
            Public pDocName As String
            Public pOutputFile As String
            Public pDataType As String
        End Class

        ''' <summary>
        ''' CharSet.Unicode makes the marshaller look for the wide-character entry points, so
        ''' printer names with Croatian letters are passed intact.
        ''' </summary>
        <DllImport("winspool.drv", CharSet:=CharSet.Unicode, SetLastError:=True)> _
        Private Shared Function OpenPrinter(ByVal pPrinterName As String, ByRef phPrinter As IntPtr, ByVal pDefault As IntPtr) As Boolean
        End Function
        <DllImport("winspool.drv", CharSet:=CharSet.Unicode, SetLastError:=True)> _
        Private Shared Function StartDocPrinter(ByVal hPrinter As IntPtr, ByVal level As Integer, ByVal di As DOCINFO) As Boolean
        End Function
        <DllImport("winspool.drv", SetLastError:=True)> _
        Private Shared Function StartPagePrinter(ByVal hPrinter As IntPtr) As Boolean
        End Function
        ''' <summary>
        ''' Takes the bytes exactly as read from the file, so no text encoding is applied on the way
        ''' to the printer.
        ''' </summary>
        <DllImport("winspool.drv", SetLastError:=True)> _
        Private Shared Function WritePrinter(ByVal hPrinter As IntPtr, ByVal pBytes As Byte(), ByVal dwCount As Integer, ByRef dwWritten As Integer) As Boolean
        End Function
        <DllImport("winspool.drv", SetLastError:=True)> _
        Private Shared Function EndPagePrinter(ByVal hPrinter As IntPtr) As Boolean
        End Function
        <DllImport("winspool.drv", SetLastError:=True)> _
        Private Shared Function EndDocPrinter(ByVal hPrinter As IntPtr) As Boolean
        End Function
        <DllImport("winspool.drv", SetLastError:=True)> _
        Private Shared Function ClosePrinter(ByVal hPrinter As IntPtr) As Boolean
        End Function

        ''' <summary>
        ''' Sends the file's bytes to the printer: through the Windows spooler as RAW data, elsewhere
        ''' through lpr. Returns False when the printer could not take them.
        ''' </summary>
        Public Shared Function SendFileToPrinter(ByVal printerName As String, ByVal fileName As String) As Boolean
            ' The whole file is read first, so a missing file throws here before any printer or
            ' process is touched.
            Dim bytes() As Byte = IO.File.ReadAllBytes(fileName)
            If Environment.OSVersion.Platform <> PlatformID.Win32NT Then
                Dim lpr As System.Diagnostics.Process
                Try
                    ' "-o raw" asks lpr to skip filtering. The quotes keep names and paths
                    ' containing spaces whole. A Win32Exception means lpr could not be started,
                    ' which is reported as False.
                    lpr = System.Diagnostics.Process.Start(New System.Diagnostics.ProcessStartInfo("lpr", "-o raw -P """ & printerName & """ """ & IO.Path.GetFullPath(fileName) & """") With {.UseShellExecute = False})
                Catch ex As System.ComponentModel.Win32Exception
                    Return False
                End Try
                ' Only lpr's exit code 0 counts as success.
                lpr.WaitForExit()
                Return lpr.ExitCode = 0
            End If
            Dim hPrinter As IntPtr
            ' A failed open returns before the Try, so ClosePrinter only ever receives a handle
            ' that was actually opened.
            If Not OpenPrinter(printerName, hPrinter, IntPtr.Zero) Then Return False
            Try
                Dim di As New DOCINFO With {.pDocName = IO.Path.GetFileName(fileName), .pDataType = "RAW"}
                ' Returning from inside the Try still runs the Finally, so the handle is closed.
                If Not StartDocPrinter(hPrinter, 1, di) Then Return False
                StartPagePrinter(hPrinter)
                Dim napisano As Integer
                Dim ok As Boolean = WritePrinter(hPrinter, bytes, bytes.Length, napisano)
                EndPagePrinter(hPrinter)
                EndDocPrinter(hPrinter)
                ' Success needs both the call and the full count: 1000 bytes with 900 reported as
                ' written returns False.
                Return ok AndAlso napisano = bytes.Length
            Finally
                ClosePrinter(hPrinter)
            End Try
        End Function

    End Class
End Namespace
