''' <summary>
''' Sends a raw string straight to a Windows printer through the winspool spooler API, here to pulse
''' a cash drawer wired to the default printer. OpenCashdrawerNew picks the default printer and
''' hands the code to RawPrinter.PrintRaw. PrintRaw copies the string into unmanaged single-byte
''' ANSI memory and runs the spooler sequence: open printer, start document, start page, write, end
''' page, end document, close printer. The declared winspool functions are called in that nested
''' order on the one handle OpenPrinter returns.
''' </summary>
Module ModulePOSPrinter
    Sub OpenCashdrawerNew(ByVal DrawerCode As String)
        ' An empty code means no drawer is configured, so nothing is sent.
        If DrawerCode <> "" Then
            ' A new PrinterSettings names the system default printer, so the code always goes to
            ' that printer; the Boolean returned by PrintRaw is not looked at.
            Dim PS As New System.Drawing.Printing.PrinterSettings
            RawPrinter.PrintRaw(PS.PrinterName, DrawerCode)
        End If
    End Sub
    Public Class RawPrinter
        <Runtime.InteropServices.DllImport("winspool.drv", EntryPoint:="OpenPrinterW",
              SetLastError:=True, CharSet:=Runtime.InteropServices.CharSet.Unicode,
              ExactSpelling:=True, CallingConvention:=Runtime.InteropServices.CallingConvention.StdCall)>
        Public Shared Function OpenPrinter(ByVal printerName As String, ByRef hPrinter As IntPtr, ByVal printerDefaults As Int32) As Boolean
        End Function

        <Runtime.InteropServices.DllImport("winspool.drv", EntryPoint:="ClosePrinter",
            SetLastError:=True, CharSet:=Runtime.InteropServices.CharSet.Unicode,
            ExactSpelling:=True, CallingConvention:=Runtime.InteropServices.CallingConvention.StdCall)>
        Public Shared Function ClosePrinter(ByVal hPrinter As IntPtr) As Boolean
        End Function

        ''' <summary>
        ''' Sequential Unicode layout matches the level 1 document info record that StartDocPrinter
        ''' expects: three wide string pointers in this order.
        ''' </summary>
        <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, CharSet:=Runtime.InteropServices.CharSet.Unicode)>
        Public Structure DOCINFO
            <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.LPWStr)> Public pDocName As String
            <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.LPWStr)> Public pOutputFile As String
            <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.LPWStr)> Public pDataType As String
        End Structure

        <Runtime.InteropServices.DllImport("winspool.drv", EntryPoint:="StartDocPrinterW",
            SetLastError:=True, CharSet:=Runtime.InteropServices.CharSet.Unicode,
            ExactSpelling:=True, CallingConvention:=Runtime.InteropServices.CallingConvention.StdCall)>
        Public Shared Function StartDocPrinter(ByVal hPrinter As IntPtr, ByVal level As Int32, ByRef documentInfo As DOCINFO) As Boolean
        End Function

        <Runtime.InteropServices.DllImport("winspool.drv", EntryPoint:="EndDocPrinter",
            SetLastError:=True, CharSet:=Runtime.InteropServices.CharSet.Unicode,
            ExactSpelling:=True, CallingConvention:=Runtime.InteropServices.CallingConvention.StdCall)>
        Public Shared Function EndDocPrinter(ByVal hPrinter As IntPtr) As Boolean
        End Function

        <Runtime.InteropServices.DllImport("winspool.drv", EntryPoint:="StartPagePrinter",
            SetLastError:=True, CharSet:=Runtime.InteropServices.CharSet.Unicode,
            ExactSpelling:=True, CallingConvention:=Runtime.InteropServices.CallingConvention.StdCall)>
        Public Shared Function StartPagePrinter(ByVal hPrinter As IntPtr) As Boolean
        End Function

        <Runtime.InteropServices.DllImport("winspool.drv", EntryPoint:="EndPagePrinter",
            SetLastError:=True, CharSet:=Runtime.InteropServices.CharSet.Unicode,
            ExactSpelling:=True, CallingConvention:=Runtime.InteropServices.CallingConvention.StdCall)>
        Public Shared Function EndPagePrinter(ByVal hPrinter As IntPtr) As Boolean
        End Function

        ''' <summary>
        ''' Hands bufferLength bytes from the unmanaged buffer to the spooler; bytesWritten comes
        ''' back with the count it accepted.
        ''' </summary>
        <Runtime.InteropServices.DllImport("winspool.drv", EntryPoint:="WritePrinter",
            SetLastError:=True, CharSet:=Runtime.InteropServices.CharSet.Unicode,
            ExactSpelling:=True, CallingConvention:=Runtime.InteropServices.CallingConvention.StdCall)>
        Public Shared Function WritePrinter(ByVal hPrinter As IntPtr, ByVal buffer As IntPtr, ByVal bufferLength As Int32, ByRef bytesWritten As Int32) As Boolean
        End Function

        ''' <summary>
        ''' Returns True when the whole sequence runs without an exception, and False after showing
        ''' the exception text; the Boolean results of the individual spooler calls are not read.
        ''' </summary>
        Public Shared Function PrintRaw(ByVal printerName As String, ByVal origString As String) As Boolean
            Dim hPrinter As IntPtr
            Dim di As DOCINFO
            Dim bytesWritten As Integer
            ' The length is counted in characters. For a 5-character code made of single-byte
            ' characters, the ANSI copy below holds 5 bytes plus a terminating zero, and only the
            ' 5 are written. origString must not be Nothing, since this line runs before the Try.
            Dim bufferLength As Integer = origString.Length
            Dim pUnmanagedBytes As IntPtr

            ' Allocate some unmanaged memory for those bytes
            pUnmanagedBytes = Runtime.InteropServices.Marshal.StringToCoTaskMemAnsi(origString)

            ' Resetting the structure leaves pOutputFile as Nothing, so the output goes to the
            ' printer rather than to a file.
            di = Nothing
            di.pDocName = "OpenDrawer"
            ' The RAW data type makes the spooler pass the bytes to the printer unchanged instead
            ' of rendering them.
            di.pDataType = "RAW"
            ' The Finally block frees the ANSI buffer on both the success and the error path; the
            ' buffer is allocated before the Try, so it always exists there.
            Try
                ' Passing 0 for the defaults opens the printer with its default settings.
                OpenPrinter(printerName, hPrinter, 0)
                StartDocPrinter(hPrinter, 1, di)
                StartPagePrinter(hPrinter)
                WritePrinter(hPrinter, pUnmanagedBytes, bufferLength, bytesWritten)
                EndPagePrinter(hPrinter)
                EndDocPrinter(hPrinter)
                ClosePrinter(hPrinter)
                PrintRaw = True
            Catch ex As Exception
                MsgBox("Error occurred: " & ex.ToString)
                PrintRaw = False
            Finally
                ' Free the unmanaged memory allocated for the bytes above
                Runtime.InteropServices.Marshal.FreeCoTaskMem(pUnmanagedBytes)
            End Try
        End Function
    End Class
End Module
