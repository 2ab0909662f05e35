Imports System.Globalization

Public Class LoginTests
    Inherits FormsTest

    <Fact>
    Public Sub FirstStartCreatesTheDemoUserAndOpensTheMainWindow()
        StartProgram()

        Assert.True(Forms.frmMain.Visible)
        Dim user As DataRow = Query("SELECT * FROM tblUser").Rows.Cast(Of DataRow).Single()
        Assert.Equal("Demo", user("ModoulType"))
        Assert.Equal("1234", user("PasValid"))
        Assert.Equal(Today.AddDays(30), CDate(user("RegEndDate")))
        Assert.Matches("^[0-9A-F]{8}$", CStr(user("HdSn")))
    End Sub

    <Fact>
    Public Sub LaterStartRefusesAWrongPasswordAndOpensOn1234()
        StartProgram()
        Dim login = StartAgain()
        Assert.Equal("הסיסמא שלך היא: 1234", login.lblSismaKoteret.Text)
        Assert.Equal("ישראל ישראלי", Variables.SochenFullName)
        Assert.Contains("support@software.example", Variables.SyumDemo)
        Assert.Equal(0, Variables.Matzav)
        login.txtNewSisma.Text = "9999"
        login.btnSaveNewSisma.PerformClick()
        Assert.Equal({"שגיאה: סיסמא שגויה. נסה שוב"}, Boxes.Shown)
        Assert.False(Forms.frmMain.Visible)

        login.txtNewSisma.Text = "1234"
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
        Assert.EndsWith(" שנת " & New HebrewCalendar().GetYear(Today), main.lblHebrew.Text)
        Dim entry As DataRow = Query("SELECT * FROM tblEntries").Rows.Cast(Of DataRow).Single()
        Assert.Equal(Today, CDate(entry(1)))
    End Sub
End Class
