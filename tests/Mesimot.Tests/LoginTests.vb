Imports System.Globalization
Imports System.Reflection
Imports Mesimot

Public Class LoginTests
    Inherits FormsTest

    <Fact>
    Public Sub FirstStartCreatesTheDemoUserAndOpensTheMainWindow()
        StartProgram()

        Assert.True(Forms.frmMain.Visible)
        ' Single fails unless the first start stored exactly one user row.
        Dim user As DataRow = Query("SELECT * FROM tblUser").Rows.Cast(Of DataRow).Single()
        Assert.Equal("Demo", user("ModoulType"))
        Assert.Equal("1234", user("PasValid"))
        ' The demo period ends 30 days after today, compared as a date.
        Assert.Equal(Today.AddDays(30), CDate(user("RegEndDate")))
        ' HdSn must be exactly eight uppercase hexadecimal digits.
        Assert.Matches("^[0-9A-F]{8}$", CStr(user("HdSn")))
    End Sub

    <Fact>
    Public Sub LaterStartRefusesAWrongPasswordAndOpensOn1234()
        StartProgram()
        ' StartAgain disposes the main window and shows a new login window over the same database,
        ' so this login sees the user that the first start created.
        Dim login = StartAgain()
        Assert.Equal("הסיסמא שלך היא: 1234", login.lblSismaKoteret.Text)
        Assert.Equal("ישראל ישראלי", Variables.SochenFullName)
        Assert.Contains("support@software.example", Variables.SyumDemo)
        Assert.Equal(0, Variables.Matzav)
        For Each wrong As String In {"9999", "2268"} ' 2268: no master password is built in
            login.txtNewSisma.Text = wrong
            login.btnSaveNewSisma.PerformClick()
        Next
        ' Each refused password shows the same error box once, so two tries leave two entries
        ' while the main window stays hidden.
        Assert.Equal({"שגיאה: סיסמא שגויה. נסה שוב", "שגיאה: סיסמא שגויה. נסה שוב"}, Boxes.Shown)
        Assert.False(Forms.frmMain.Visible)

        login.txtNewSisma.Text = "1234"
        ' Character 13 is Enter. Pressing it in the password box must log in, like the save button
        ' does.
        Press(login.txtNewSisma, ChrW(13))
        Assert.True(Forms.frmMain.Visible)
        Assert.True(login.IsDisposed)
    End Sub

    <Fact>
    Public Sub MainWindowRecordsTheEntryAndShowsTodayInBothCalendars()
        StartProgram()

        Dim main = Forms.frmMain
        Assert.Equal(Today.ToString("dd/MM/yyyy"), main.lblDate.Text)
        Dim days = {"יום ראשון", "יום שני", "יום שלישי", "יום רביעי", "יום חמישי", "יום שישי", "יום שבת"}
        Assert.Equal(days(Today.DayOfWeek), main.lblDay.Text)
        ' The year is taken from .NET's HebrewCalendar for today, so the check follows whatever
        ' year the test runs in.
        Assert.EndsWith(" שנת " & New HebrewCalendar().GetYear(Today), main.lblHebrew.Text)
        ' 5787 is a leap year: Adar I, Adar II, then Nisan and Elul, its 8th and 13th months.
        For Each day In {(#2/20/2027#, "יג באדר א"), (#3/20/2027#, "יא באדר ב"), (#4/20/2027#, "יג בניסן"), (#9/20/2027#, "יח באלול")}
            For Each field In {("Yom", day.Item1.Day), ("Chodesh", day.Item1.Month), ("Shana", day.Item1.Year)}
                ' Yom, Chodesh and Shana are private fields, set through reflection to a Gregorian
                ' day that HafochLoazi then converts into the Hebrew label.
                GetType(frmMain).GetField(field.Item1, BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(main, field.Item2)
            Next
            main.HafochLoazi()
            Assert.Equal(day.Item2 & " שנת 5787", main.lblHebrew.Text)
        Next
        Dim entry As DataRow = Query("SELECT * FROM tblEntries").Rows.Cast(Of DataRow).Single()
        ' Column 1 of the single tblEntries row holds the date of this entry.
        Assert.Equal(Today, CDate(entry(1)))
    End Sub
End Class
