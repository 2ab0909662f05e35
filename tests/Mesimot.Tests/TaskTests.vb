''' <summary>
''' Drives the main window's task screen as a user would, through its date, time and text fields,
''' its buttons and its grid. xUnit builds a new instance for each test, so each test starts with a
''' fresh database and a logged-in main window. AddTask fills the three fields and clicks save.
''' Listed reads the grid's fourth column as the visible task texts, and SelectTask moves the
''' current cell onto a row. Tasks reads tblTizkoret straight from the file in insertion order, so
''' the grid and the stored rows can be checked against each other, while Boxes.Shown records the
''' error boxes.
''' </summary>
Public Class TaskTests
    Inherits FormsTest

    Private Main As Global.Mesimot.frmMain

    Public Sub New()
        StartProgram()
        Main = Forms.frmMain
    End Sub

    Private Sub AddTask(day As Date, time As String, text As String)
        Main.txtTDate.Value = day
        Main.txtTTime.Text = time
        Main.txtTizkoret.Text = text
        Main.btnSaveTizkoret.PerformClick()
    End Sub

    Private Sub AddTwoTasksOfToday()
        AddTask(Today, "07:45", "buy milk")
        AddTask(Today, "16:20", "call Dan")
    End Sub

    Private Function Listed() As String()
        ' Column 4 holds the task text, and the array keeps grid order. Tests that don't depend on
        ' order sort it or use Contains.
        Return Main.dtgTizkoret.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(4).Value)).ToArray()
    End Function

    Private Sub SelectTask(text As String)
        ' IndexOf gives -1 for a text that isn't listed, and the grid indexer then throws. The
        ' task must therefore be visible under the current filter.
        Dim row As Integer = Array.IndexOf(Listed(), text)
        Main.dtgTizkoret.CurrentCell = Main.dtgTizkoret(4, row)
        ' DoEvents lets the grid's row change reach the form's handlers before the test reads the
        ' fields.
        Application.DoEvents()
    End Sub

    Private Function Tasks() As DataTable
        ' Ordering by TizkoretId gives insertion order, so rows(0) is the first task added.
        Return Query("SELECT TizkoretId, TDate, TTime, Butza, Tizkoret FROM tblTizkoret ORDER BY TizkoretId")
    End Function

    <Fact>
    Public Sub SavingATaskStoresItNotDoneAndReloadsTheList()
        AddTask(Today, "09:30", "buy milk")

        Dim saved As DataRow = Tasks().Rows.Cast(Of DataRow).Single()
        Assert.Equal(Today, CDate(saved("TDate")))
        ' TTime is stored as a date-time, so only its hours and minutes are compared.
        Assert.Equal("09:30", CDate(saved("TTime")).ToString("HH:mm"))
        Assert.False(CBool(saved("Butza")))
        Assert.Equal({"buy milk"}, Listed())
        Assert.Equal("סך הכל 1 משימות", Main.lblSachMesimot.Text)
    End Sub

    <Fact>
    Public Sub SavingAnEmptyTaskShowsItsErrorAndSavesNothing()
        AddTask(Today, "09:30", "")

        Assert.Equal({"שגיאה: לא הוקלדה משימה חדשה"}, Boxes.Shown)
        Assert.Empty(Tasks().Rows)
    End Sub

    <Fact>
    Public Sub FiltersShowJustTheTasksOfThatStatusAndPeriod()
        ' The last day of this month, for example the 28th in February of a non-leap year.
        Dim lastOfMonth As New Date(Today.Year, Today.Month, Date.DaysInMonth(Today.Year, Today.Month))
        AddTask(Today, "08:00", "today open")
        AddTask(lastOfMonth, "09:00", "month done")
        AddTask(New Date(Today.Year, 12, 31), "10:00", "year end open")
        AddTask(Today.AddYears(-1), "11:00", "last year done")
        ' The status is set straight in the table for the two texts that end in "done". The
        ' filters that follow reload from the table.
        Query("UPDATE tblTizkoret SET Butza = 1 WHERE Tizkoret LIKE '%done'")

        Main.optButza.Checked = True
        Main.chkMonth.Checked = True
        ' Done plus this month: "last year done" falls outside the month, so only "month done" is
        ' left.
        Assert.Equal({"month done"}, Listed())

        Main.optLoButza.Checked = True
        Main.chkYear.Checked = True
        ' Not done plus this year keeps today's task and the one on 31 December. The list is
        ' sorted because grid order isn't under test.
        Assert.Equal({"today open", "year end open"}, Listed().OrderBy(Function(t) t))
        Assert.Equal("סך הכל 2 משימות", Main.lblSachMesimot.Text)

        Main.optHakol.Checked = True
        Main.chkToday.Checked = True
        Assert.Contains("today open", Listed())
        ' Contains is used instead of an exact list because "month done" or "year end open" also
        ' falls on today when today is the last day of the month or of the year.
        Assert.DoesNotContain("last year done", Listed())
    End Sub

    <Fact>
    Public Sub SearchFindsByTheDateTimeOrTextAsShownAndAnEmptySearchReturnsToTheFilter()
        ' One year and one day back, so its dd/MM differs from today's: a run on 15/06 gives 14/06
        ' of last year.
        Dim lastYear As Date = Today.AddYears(-1).AddDays(-1)
        AddTask(Today, "07:45", "buy milk")
        AddTask(lastYear, "16:20", "call Dan")

        Main.txtSearch.Text = lastYear.ToString("dd/MM")
        Assert.Equal({"call Dan"}, Listed())
        Main.txtSearch.Text = "07:45"
        Assert.Equal({"buy milk"}, Listed())
        ' The lowercase search still finds the capitalised text, so the search ignores case.
        Main.txtSearch.Text = "dan"
        Assert.Equal({"call Dan"}, Listed())
        Main.txtSearch.Text = ""
        ' The year-old task drops out once the search is cleared, because the filter in force
        ' leaves it out.
        Assert.Equal({"buy milk"}, Listed())
    End Sub

    <Fact>
    Public Sub EnteringARowShowsItsTask()
        AddTask(Today, "07:45", "buy milk")
        AddTask(Today.AddDays(-1), "16:20", "call Dan")
        ' Clearing the form first makes sure the fields read below come from the selected row and
        ' not from the last AddTask.
        Main.btnNew.PerformClick()

        SelectTask("call Dan")

        Assert.Equal(Today.AddDays(-1), Main.txtTDate.Value.Date)
        Assert.Equal("16:20", Main.txtTTime.Text)
        Assert.Equal("call Dan", Main.txtTizkoret.Text)
    End Sub

    <Fact>
    Public Sub TickingDoneSavesItForThatTask()
        AddTwoTasksOfToday()
        Dim grid = Main.dtgTizkoret
        ' Column 3 is the done checkbox of the second task.
        grid.CurrentCell = grid(3, Array.IndexOf(Listed(), "call Dan"))
        grid.BeginEdit(True)
        CType(grid.CurrentCell, DataGridViewCheckBoxCell).EditingCellFormattedValue = True
        ' Setting EditingCellFormattedValue between BeginEdit and EndEdit commits the value as a
        ' click on the checkbox would, and the grid's handler then saves it.
        grid.EndEdit()

        ' Only the second stored row, in TizkoretId order, is marked done.
        Assert.Equal({False, True}, Tasks().Rows.Cast(Of DataRow).Select(Function(r) CBool(r("Butza"))))
    End Sub

    <Fact>
    Public Sub UpdateTakesTheFieldsForTheSelectedTaskAndRefusesAnEmptyTextOrNoTask()
        Main.txtTizkoret.Text = "call Dan"
        ' No row has been selected yet, so the update is refused with its error box.
        Main.btnMesimaUpdate.PerformClick()
        Assert.Equal({"שגיאה: לא נבחרה משימה לעדכון"}, Boxes.Shown)
        ' Cleared so the later assert sees only the next error.
        Boxes.Shown.Clear()

        AddTwoTasksOfToday()
        SelectTask("call Dan")
        Main.txtTDate.Value = Today.AddDays(3)
        Main.txtTTime.Text = "18:05"
        Main.txtTizkoret.Text = "call Dan again"
        ' The update must write all three fields to the selected task, which is the second stored
        ' row.
        Main.btnMesimaUpdate.PerformClick()

        Dim rows = Tasks().Rows.Cast(Of DataRow).ToArray()
        Assert.Equal("buy milk", rows(0)("Tizkoret"))
        Assert.Equal("call Dan again", rows(1)("Tizkoret"))
        Assert.Equal(Today.AddDays(3), CDate(rows(1)("TDate")))
        Assert.Equal("18:05", CDate(rows(1)("TTime")).ToString("HH:mm"))

        SelectTask("buy milk")
        Main.txtTizkoret.Text = ""
        Main.btnMesimaUpdate.PerformClick()
        Assert.Equal({"שגיאה: לא הוקלדו פרטי משימה"}, Boxes.Shown)
        ' The empty text is refused and the stored text stays as it was.
        Assert.Equal("buy milk", Tasks().Rows(0)("Tizkoret"))
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheSelectedTask()
        AddTwoTasksOfToday()
        SelectTask("buy milk")

        Main.btnMesimaDelete.PerformClick()

        Assert.Equal({"call Dan"}, Tasks().Rows.Cast(Of DataRow).Select(Function(r) CStr(r("Tizkoret"))))
        Assert.Equal({"call Dan"}, Listed())
    End Sub

    <Fact>
    Public Sub NewClearsTheFormToTodayAndNow()
        Main.txtTDate.Value = Today.AddDays(5)
        Main.txtTTime.Text = "01:01"
        Main.txtTizkoret.Text = "draft"
        ' The time is taken before the click and again after it, so a minute change in between
        ' still passes: 10:59 before and 11:00 after.
        Dim before As String = Format(Now, "HH:mm")

        Main.btnNew.PerformClick()

        Assert.Equal(Today, Main.txtTDate.Value.Date)
        Assert.Contains(Main.txtTTime.Text, {before, Format(Now, "HH:mm")})
        Assert.Equal("", Main.txtTizkoret.Text)
    End Sub

    <Fact>
    Public Sub TimeFieldTakesOnlyDigitsAndColonAndRefusesAnHourOrMinuteOutOfRange()
        ' Press returns whether a handler refused the key: digits and the colon pass, letters
        ' don't.
        Assert.False(Press(Main.txtTTime, "7"c))
        Assert.False(Press(Main.txtTTime, ":"c))
        Assert.True(Press(Main.txtTTime, "a"c))

        Main.txtTTime.Text = "23:59"
        ' 23:59 is the highest valid time, so no error box appears.
        Raise(Main.txtTTime, "OnLostFocus", EventArgs.Empty)
        Assert.Empty(Boxes.Shown)
        ' 24:00 puts the hour out of range and 12:60 the minute.
        For Each time As String In {"24:00", "12:60"}
            Boxes.Shown.Clear()
            Main.txtTTime.Text = time
            Raise(Main.txtTTime, "OnLostFocus", EventArgs.Empty)
            Assert.Contains("שגיאת שעה: השעה לא הוקלדה כראוי, נא בדוק שוב", Boxes.Shown)
        Next
    End Sub
End Class
