Imports System.IO
Imports System.Net
Imports System.Reflection
Imports System.Runtime.InteropServices

''' <summary>
''' Runs the program as its own process from its build beside the tests, as End ends the process
''' that runs it, and closes its windows as a window manager asks a window to close.
''' </summary>
Public Class ExitTests
    Inherits FormsTest

    ' The real Process class: the program's own stand-in (stubs/Shell) shadows its name here too.
    Private Shared ReadOnly ProcessType As Type = GetType(Diagnostics.ProcessStartInfo).Assembly.GetType("System.Diagnostics.Process")

    ''' <summary>
    ''' Starts the program through reflection on ProcessType, so the call reaches the real
    ''' Process.Start and not the shadowing name. The result comes back typed as Object, so the test
    ''' calls WaitForExit, ExitCode, HasExited and Kill on it late-bound. With UseShellExecute
    ''' False, the named program itself is started and gets the argument string as given.
    ''' </summary>
    Private Shared Function Run(program As String, arguments As String) As Object
        Dim info As New Diagnostics.ProcessStartInfo(program, arguments) With {.UseShellExecute = False}
        Return ProcessType.GetMethod("Start", {GetType(Diagnostics.ProcessStartInfo)}).Invoke(Nothing, {info})
    End Function

    ''' <summary>
    ''' Seeds a database, starts the program as its own mono process and closes two windows through
    ''' X11: first the main window, then the exit window. It then checks the exit code and the one
    ''' form post the program stored on its way out.
    ''' </summary>
    <Fact>
    Public Sub ClosingTheMainWindowSendsTheUsageReportThanksTheUserAndThenTheProgramEnds()
        ' The schema script runs first and the three INSERT rows follow in the same batch. The
        ' base constructor deleted MesimotDb.mdb, so Query opens a new empty file that this batch
        ' builds. Each row gets the current local date and time, and the three rows are what the
        ' report later counts.
        Query(File.ReadAllText(Path.Combine(Variables.App_Path(), "MesimotDb.sql")) & "INSERT INTO tblTizkoret (TDate, TTime, Tizkoret) VALUES " &
              String.Join(", ", {"buy milk", "call Dan", "pay rent"}.Select(Function(task) $"(datetime('now', 'localtime'), datetime('now', 'localtime'), '{task}')")))
        Dim before As String() = Stored("contact")
        ' The quotes keep a path with spaces as one argument to mono.
        Dim program As Object = Run("mono", """" & Path.Combine(Variables.App_Path(), "Mesimot.exe") & """")
        ' A null name makes XOpenDisplay open the display named by the DISPLAY environment
        ' variable.
        Dim display As IntPtr = XOpenDisplay(IntPtr.Zero)
        Try
            ' The exit window only shows after the main window is asked to close. WindowTitled
            ' polls for each title in turn for about 30 seconds, so the two calls must come in
            ' this order.
            AskToClose(display, WindowTitled(display, "תוכנה לניהול משימות - חינם"))
            AskToClose(display, WindowTitled(display, "יציאה"))

            ' WaitForExit(30000) returns False if the process is still running after 30 seconds,
            ' which fails the test with that message. ExitCode is read only once the process has
            ' ended.
            Assert.True(program.WaitForExit(30000), "the program did not end")
            Assert.Equal(0, program.ExitCode)
        Finally
            ' This runs even when WindowTitled timed out. It closes the X connection and kills a
            ' program that is still running, so no mono process outlives the test.
            XCloseDisplay(display)
            If Not program.HasExited Then program.Kill()
        End Try

        ' The stored body is read as URL-encoded form fields: split on '&', each field split on
        ' '=', and both halves decoded. A field name that appears twice would make ToDictionary
        ' throw.
        Dim fields As Dictionary(Of String, String) = File.ReadAllText(Stored("contact").Except(before).Single()).Split("&"c).Select(Function(field) field.Split("="c)).
            ToDictionary(Function(pair) WebUtility.UrlDecode(pair(0)), Function(pair) WebUtility.UrlDecode(pair(1)))
        Assert.Equal("משימות פעילה", fields("your-name"))
        Assert.Equal("משימות פעילה", fields("your-subject"))
        Dim report As String = fields("your-message")
        ' Each report line is matched in full up to vbNewLine. Here the version must equal the
        ' InformationalVersion attribute of the program's assembly.
        Assert.Contains("גירסה= " & GetType(Variables).Assembly.GetCustomAttribute(Of AssemblyInformationalVersionAttribute)().InformationalVersion & vbNewLine, report)
        Assert.Contains("מדינה= " & Globalization.CultureInfo.CurrentCulture.ToString() & vbNewLine, report)
        ' HdSn is read back from the single tblUser row that the program created when it started.
        Assert.Contains("hdsn= " & CStr(Query("SELECT HdSn FROM tblUser").Rows(0)(0)) & vbNewLine, report)
        Assert.Contains("כמות תזכורות= 3" & vbNewLine, report)
    End Sub

    ''' <summary>
    ''' The top-level window with that title (_NET_WM_NAME), once it shows: a child of the root
    ''' window, as under xvfb-run, where no window manager reparents it.
    ''' </summary>
    Private Shared Function WindowTitled(display As IntPtr, title As String) As IntPtr
        ' Passing onlyIfExists False creates an atom if no client has interned it yet.
        Dim nameAtom As IntPtr = XInternAtom(display, "_NET_WM_NAME", False)
        Dim utf8Atom As IntPtr = XInternAtom(display, "UTF8_STRING", False)
        ' Polls up to 60 times with 500 ms between passes, about 30 seconds, before the
        ' TimeoutException below.
        For wait As Integer = 1 To 60
            Dim root, parent, children As IntPtr, count As Integer
            ' XQueryTree lists only the root's direct children. children points to an
            ' Xlib-allocated array of count window ids, each pointer-sized, which is why they are
            ' read at i * IntPtr.Size.
            XQueryTree(display, XDefaultRootWindow(display), root, parent, children, count)
            For i As Integer = 0 To count - 1
                Dim window As IntPtr = Marshal.ReadIntPtr(children, i * IntPtr.Size)
                Dim type, length, after, name As IntPtr, format As Integer
                ' Offset and length count 32-bit units, so at most 1024 bytes of the title are
                ' fetched. A longer title would come back cut and never match. A window without
                ' the property returns no data and is skipped.
                XGetWindowProperty(display, window, nameAtom, IntPtr.Zero, New IntPtr(256), False, utf8Atom, type, format, length, after, name)
                If name = IntPtr.Zero Then Continue For
                ' With the 8-bit format of UTF8_STRING, the item count in length is the byte
                ' count.
                Dim bytes(length.ToInt32() - 1) As Byte
                Marshal.Copy(name, bytes, 0, bytes.Length)
                ' Xlib allocated both the property buffer and the children array, so each is freed
                ' with XFree. The property buffer is freed right after it is copied, and the
                ' children array on the match path as well as at the end of each pass.
                XFree(name)
                If Text.Encoding.UTF8.GetString(bytes) = title Then
                    XFree(children)
                    Return window
                End If
            Next
            ' When the root has no children, children stays zero and there is nothing to free.
            If children <> IntPtr.Zero Then XFree(children)
            Threading.Thread.Sleep(500)
        Next
        Throw New TimeoutException("no window titled " & title)
    End Function

    ''' <summary>Sends WM_DELETE_WINDOW, as a window manager does when the user closes the window.</summary>
    Private Shared Sub AskToClose(display As IntPtr, window As IntPtr)
        ' 33 is ClientMessage in the X11 headers. Format 32 makes the data an array of longs. The
        ' WM_PROTOCOLS type with WM_DELETE_WINDOW in the first long follows the ICCCM close
        ' request. Data1, the timestamp, stays zero.
        Dim message As New XClientMessageEvent With {
            .Type = 33, .Display = display, .Window = window, .Format = 32,
            .MessageType = XInternAtom(display, "WM_PROTOCOLS", False),
            .Data0 = XInternAtom(display, "WM_DELETE_WINDOW", False)}
        ' With propagate False and an empty mask, XSendEvent delivers the event to the client that
        ' created the window, which is the program.
        XSendEvent(display, window, False, IntPtr.Zero, message)
        ' Without the flush, the request could sit in Xlib's output buffer while the test waits
        ' for the next window.
        XFlush(display)
    End Sub

    ''' <summary>
    ''' 192 bytes is the size of the XEvent union with 8-byte longs, so the server gets a full
    ''' event. The fields follow the C XClientMessageEvent, and sequential layout pads each int to
    ''' pointer alignment as C does.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Size:=192)>
    Private Structure XClientMessageEvent
        Public Type As Integer
        Public Serial As IntPtr
        Public SendEvent As Integer
        Public Display As IntPtr
        Public Window As IntPtr
        Public MessageType As IntPtr
        Public Format As Integer
        Public Data0 As IntPtr
        Public Data1 As IntPtr
    End Structure

    ''' <summary>
    ''' Xlib entry points. IntPtr stands for Display*, Window, Atom and buffer pointers, which are
    ''' all pointer-sized on the 64-bit Linux these layouts assume.
    ''' </summary>
    <DllImport("libX11.so.6")>
    Private Shared Function XOpenDisplay(name As IntPtr) As IntPtr
    End Function

    <DllImport("libX11.so.6")>
    Private Shared Function XCloseDisplay(display As IntPtr) As Integer
    End Function

    <DllImport("libX11.so.6")>
    Private Shared Function XDefaultRootWindow(display As IntPtr) As IntPtr
    End Function

    <DllImport("libX11.so.6")>
    Private Shared Function XQueryTree(display As IntPtr, window As IntPtr, ByRef root As IntPtr, ByRef parent As IntPtr, ByRef children As IntPtr, ByRef count As Integer) As Integer
    End Function

    <DllImport("libX11.so.6")>
    Private Shared Function XGetWindowProperty(display As IntPtr, window As IntPtr, [property] As IntPtr, offset As IntPtr, length As IntPtr, delete As Boolean, requestedType As IntPtr,
                                               ByRef actualType As IntPtr, ByRef actualFormat As Integer, ByRef items As IntPtr, ByRef bytesAfter As IntPtr, ByRef value As IntPtr) As Integer
    End Function

    <DllImport("libX11.so.6")>
    Private Shared Function XFree(data As IntPtr) As Integer
    End Function

    <DllImport("libX11.so.6")>
    Private Shared Function XInternAtom(display As IntPtr, name As String, onlyIfExists As Boolean) As IntPtr
    End Function

    ''' <summary>
    ''' ByRef passes the structure's address, which XSendEvent reads as an XEvent*.
    ''' </summary>
    <DllImport("libX11.so.6")>
    Private Shared Function XSendEvent(display As IntPtr, window As IntPtr, propagate As Boolean, mask As IntPtr, ByRef message As XClientMessageEvent) As Integer
    End Function

    <DllImport("libX11.so.6")>
    Private Shared Function XFlush(display As IntPtr) As Integer
    End Function
End Class
