Imports System.IO
Imports Mono.Unix.Native

''' <summary>Needs the stand-in servers running (stubs/start) and xdg-open.</summary>
Public Class WebTests
    Inherits FormsTest

    ''' <summary>
    ''' GetTempFileName creates the file empty. Browsed reads whatever has been written to it, one
    ''' address per line.
    ''' </summary>
    Private ReadOnly BrowserLog As String = Path.GetTempFileName()

    Public Sub New()
        ' The environment is set in this test process, where the program's forms also run, so the
        ' programs it starts inherit BROWSER and BROWSER_LOG. xdg-open uses BROWSER.
        Environment.SetEnvironmentVariable("BROWSER", InCheckout("tests", "Mesimot.Tests", "browser.sh"))
        Environment.SetEnvironmentVariable("BROWSER_LOG", BrowserLog)
        ' Removing the remote-help program beside the program makes each test start without it,
        ' which the remote-help test needs to reach its download path.
        IO.File.Delete(Path.Combine(Variables.App_Path(), "Showmypc.exe"))
    End Sub

    ''' <summary>The addresses that reached the browser, once there are as many as expected.</summary>
    Private Function Browsed(count As Integer) As String()
        ' Polls up to 100 times, 100 ms apart, about 10 seconds. After that it returns whatever is
        ' there, so a short list fails the caller's assert.
        For wait As Integer = 1 To 100
            Dim lines As String() = IO.File.ReadAllLines(BrowserLog)
            If lines.Length >= count Then Return lines
            Threading.Thread.Sleep(100)
        Next
        Return IO.File.ReadAllLines(BrowserLog)
    End Function

    <Fact>
    Public Sub TheClockShowsARandomAdFromTheListEveryQuarterMinuteAndItsLinkAndPictureOpenIt()
        Dim ads As String() = IO.File.ReadAllLines(InCheckout("stubs", "Servers", "www", "wp-content", "uploads", "progrun", "mesimotads.txt"))
        ' The list comes in groups of three lines: title, then address, then one more. With 7
        ' lines, 7 \ 3 = 2 titles are taken and the last line is ignored.
        Dim titles = Enumerable.Range(0, ads.Length \ 3).Select(Function(i) ads(3 * i)).ToArray()
        StartProgram()
        Dim main = Forms.frmMain
        Assert.True(main.tmrNow.Enabled)
        Assert.True(main.lblTime.Visible)

        ' The fallback ad, which the random draw sometimes takes, is not on the list: wait for the next quarter.
        Dim until As Date = Now.AddSeconds(65)
        ' Waits at most 65 seconds, longer than the four quarter-minute draws in one minute.
        Do Until titles.Contains(main.lblAdTitle.Text) OrElse Now > until
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        Loop
        Dim shown As Integer = Array.IndexOf(titles, main.lblAdTitle.Text)
        Assert.True(shown >= 0, "no ad from the list was shown")
        ' From index 6 comes the seconds part of a time such as 10:15:30, which gives "30". It
        ' must be a quarter-minute mark.
        Assert.Contains(main.lblTime.Text.Substring(6), {"00", "15", "30", "45"})
        Assert.Equal(New Drawing.Size(120, 60), main.picAd.Image.Size)
        Assert.Equal("לחץ כאן לפרטים נוספים", main.lblAdClickHere.Text)

        Raise(main.lblAdClickHere, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(main.lblAdClickHere.Links(0)))
        Raise(main.picAd, "OnClick", EventArgs.Empty)
        ' Both the link and the picture must open the address on the line after the shown title.
        Assert.Equal({ads(3 * shown + 1), ads(3 * shown + 1)}, Browsed(2))
    End Sub

    <Fact>
    Public Sub WithoutTheAdListTheClockIsStoppedAndHidden()
        Dim list As String = InCheckout("stubs", "Servers", "www", "wp-content", "uploads", "progrun", "mesimotads.txt")
        ' The list is moved away and restored in Finally, so a failed start still puts it back for
        ' the other tests.
        IO.File.Move(list, list & ".away")
        Try
            StartProgram()
        Finally
            IO.File.Move(list & ".away", list)
        End Try

        Assert.False(Forms.frmMain.tmrNow.Enabled)
        Assert.False(Forms.frmMain.lblTime.Visible)
    End Sub

    <Fact>
    Public Sub TheVideoAndWebSiteButtonsOpenTheirPagesInTheBrowser()
        StartProgram()
        Forms.frmMain.btnVideo.PerformClick()
        Forms.frmMain.btnShonotWebSite.PerformClick()

        ' Sorting by length makes the check independent of the order in which the two addresses
        ' were logged.
        Assert.Equal({"https://www.tasksite.example/mesimot/", "https://tasksite.example/"}, Browsed(2).OrderByDescending(Function(a) a.Length))
    End Sub

    <Fact>
    Public Sub RemoteHelpDownloadsTheProgramWhenItIsMissingAndStartsItWhenItIsThere()
        StartProgram()
        ' Every box is answered Yes, which agrees to the download.
        Boxes.Answer = DialogResult.Yes
        Forms.frmMain.btnRemote.PerformClick()

        Assert.Equal(2, Boxes.Shown.Count)
        Assert.StartsWith("קובץ לא קיים: ", Boxes.Shown(0))
        Assert.StartsWith("הורדה החלה: ", Boxes.Shown(1))
        Dim program As String = Path.Combine(Variables.App_Path(), "Showmypc.exe")
        ' The downloaded file must match the served file byte for byte.
        Assert.Equal(IO.File.ReadAllBytes(InCheckout("stubs", "Servers", "downloads", "showmypc.exe")), IO.File.ReadAllBytes(program))

        ' The program now exists, so the second click must start it without showing a new box.
        Forms.frmMain.btnRemote.PerformClick()
        Dim started As Integer = 0
        For wait As Integer = 1 To 100
            started = RunningPrograms(program).FirstOrDefault()
            If started <> 0 Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Assert.NotEqual(0, started)
        Assert.Equal(2, Boxes.Shown.Count)
        ' SIGTERM ends the started program so that it doesn't outlive the test.
        Syscall.kill(started, Signum.SIGTERM)
    End Sub

    ''' <summary>The ids of the running processes whose command line names the program.</summary>
    Private Shared Function RunningPrograms(program As String) As IEnumerable(Of Integer)
        Dim name As String = Path.GetFileName(program)
        ' Numeric folders under /proc are process ids. Matching the file name anywhere in cmdline
        ' also counts processes that merely name the file in their arguments.
        Return From folder In Directory.GetDirectories("/proc")
               Let id = Path.GetFileName(folder)
               Where id.All(AddressOf Char.IsDigit) AndAlso ReadOrEmpty(Path.Combine(folder, "cmdline")).Contains(name)
               Select CInt(id)
    End Function

    ''' <summary>
    ''' A process can end between listing /proc and reading its cmdline. The failed read then gives
    ''' an empty string, so that process is skipped.
    ''' </summary>
    Private Shared Function ReadOrEmpty(file As String) As String
        Try
            Return IO.File.ReadAllText(file)
        Catch ex As IOException
            Return ""
        End Try
    End Function
End Class
