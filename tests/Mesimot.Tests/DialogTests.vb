Imports System.IO
Imports Mesimot

Public Class DialogTests
    Inherits FormsTest

    Public Sub New()
        StartProgram()
    End Sub

    ''' <summary>
    ''' Each save attempt gives one message box, so the three texts checked below come in this
    ''' order: the empty box first, then 1234 (which the dialog shows as the current password), then
    ''' 4321.
    ''' </summary>
    <Fact>
    Public Sub ChangingThePasswordRefusesEmptyAnd1234ThenSavesItForTheNextLoginAndSaysWhenTheUserIsGone()
        Dim current As String = Nothing
        ' The handler is registered before the button click that opens the dialog, and the checks
        ' after that click read what it collected.
        Boxes.WhenShown(Of frmSismaUpdate)(
            Sub(dialog)
                current = dialog.lblSismaCurrent.Text
                dialog.btnSaveNewSisma.PerformClick()
                dialog.txtNewSisma.Text = "1234"
                dialog.btnSaveNewSisma.PerformClick()
                dialog.txtNewSisma.Text = "4321"
                ' Enter in the text box saves just as the button does; the third, successful
                ' message depends on it.
                Press(dialog.txtNewSisma, ChrW(13))
            End Sub)
        Forms.frmMain.btnSisma.PerformClick()

        Assert.Equal("1234", current)
        Assert.Equal({"שגיאה: לא הוקלדה סיסמא", "סיסמא לא אפשרית: לא ניתן להגדיר סיסמא זו. נא הקלד סיסמא שונה",
                      "שמירה: שמירת הסיסמא החדשה בוצעה בהצלחה"}, Boxes.Shown)
        ' The saved password must be stored in tblUser.PasValid, and the restart below reads it
        ' from there.
        Assert.Equal("4321", Query("SELECT PasValid FROM tblUser").Rows(0)(0))

        ' On the restart the login form refuses the old password and opens the main form for the
        ' new one.
        Dim login = StartAgain()
        Assert.Equal("נא הקלד סיסמת כניסה", login.lblSismaKoteret.Text)
        login.txtNewSisma.Text = "1234"
        login.btnSaveNewSisma.PerformClick()
        Assert.Equal({"שגיאה: סיסמא שגויה. נסה שוב"}, Boxes.Shown)
        login.txtNewSisma.Text = "4321"
        login.btnSaveNewSisma.PerformClick()
        Assert.True(Forms.frmMain.Visible)

        ' With tblUser emptied, the save finds no user to update.
        Query("DELETE FROM tblUser")
        Boxes.WhenShown(Of frmSismaUpdate)(
            Sub(dialog)
                dialog.txtNewSisma.Text = "5555"
                dialog.btnSaveNewSisma.PerformClick()
                dialog.Close()
            End Sub)
        Forms.frmMain.btnSisma.PerformClick()
        ' Boxes.Shown equalled one message after the failed login, so Skip(1) leaves only what
        ' this dialog showed.
        Assert.Equal({"שגיאה: המשתמש לא נמצא. הסיסמא לא נשמרה"}, Boxes.Shown.Skip(1))
    End Sub

    <Fact>
    Public Sub BackupIsEnabledByAChosenFolderAndCopiesTheDatabaseIntoANewFolderThereOrSaysWhyNot()
        ' The target folder has a unique name, so no other run finds its backups in it.
        Dim target As String = Path.Combine(Path.GetTempPath(), "MesimotBackup-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(target)
        Dim main = Forms.frmMain
        ' The reminder is saved first, so the copied database can be checked for it.
        main.txtTizkoret.Text = "buy milk"
        main.btnSaveTizkoret.PerformClick()
        Dim enabledBeforeChoosing As Boolean = True
        Dim cursorAfterFailing As Cursor = Nothing
        Boxes.WhenShown(Of frmGibuy)(
            Sub(dialog)
                ' This must be False: neither the button nor the path box may be enabled before a
                ' folder is chosen.
                enabledBeforeChoosing = dialog.btnGibuy.Enabled OrElse dialog.txtDirectoryDestination.Enabled
                dialog.txtDirectoryDestination.Text = "/proc" ' as the folder browser puts the chosen folder; no folder can be made there
                dialog.btnGibuy.PerformClick()
                ' Read after the failed attempt, to show the wait cursor was put back.
                cursorAfterFailing = dialog.Cursor
                dialog.txtDirectoryDestination.Text = target
                dialog.btnGibuy.PerformClick()
            End Sub)
        main.btnGibuy.PerformClick()

        Assert.False(enabledBeforeChoosing)
        ' Carriage returns are removed so the check holds whichever line ending the message uses.
        Assert.StartsWith("גיבוי: הגיבוי לא בוצע" & vbLf, Boxes.Shown(0).Replace(vbCr, ""))
        Assert.Equal(Cursors.Default, cursorAfterFailing)
        ' Single also shows that the failed attempt made no folder in the target.
        Dim made As String = Directory.GetDirectories(target).Single()
        Assert.Matches("[/\\]GibuyMesimot-\d{1,2}-\d{1,2}-\d{4}-\d{2}-\d{2}-\d{2}$", made)
        Assert.Equal("buy milk", Query("SELECT Tizkoret FROM tblTizkoret", Path.Combine(made, "MesimotDb.mdb")).Rows(0)(0))
        Assert.Equal("גיבוי: הגיבוי בוצע בהצלחה", Boxes.Shown(1))
        Directory.Delete(target, True)
    End Sub

    <Fact>
    Public Sub CancellingTheBackupSaysSoAndDoesNothing()
        Boxes.WhenShown(Of frmGibuy)(Sub(dialog) dialog.btnBitul.PerformClick())
        Forms.frmMain.btnGibuy.PerformClick()

        Assert.Equal({"ביטול: לא בוצעה אף פעולה"}, Boxes.Shown)
        Assert.False(Forms.frmGibuy.Visible)
    End Sub
End Class
