Imports System.IO
Imports Mesimot

''' <summary>Needs the stand-in servers running (stubs/start).</summary>
Public Class EmailTests
    Inherits FormsTest

    ''' <summary>
    ''' Files already in the mail folder at the start, so Except leaves only those a test's own send
    ''' added.
    ''' </summary>
    Private ReadOnly Before As String()

    Public Sub New()
        StartProgram()
        Before = Stored("mail")
    End Sub

    ''' <summary>
    ''' Every call ticks remember-me, so the failed-send test can show that no login is kept after
    ''' an error.
    ''' </summary>
    Private Sub Send(password As String, recipients As String)
        Boxes.WhenShown(Of frmEmail)(
            Sub(dialog)
                dialog.txtSenderEmail.Text = "mesimot.user"
                dialog.txtSismaEmail.Text = password
                dialog.txtTo.Text = recipients
                dialog.txtSubject.Text = "Weekly tasks"
                dialog.txtMessage.Text = "Three tasks are open."
                dialog.chkRememberMe.Checked = True
                dialog.btnSend.PerformClick()
                dialog.Close()
            End Sub)
        Forms.frmMain.btnContact.PerformClick()
    End Sub

    <Fact>
    Public Sub SendingReachesEveryRecipientAndRememberMeFillsTheLoginNextTime()
        Send("secret", "a@example.com,b@example.com")

        Assert.Equal({"שליחה בוצעה: ההודעה נשלחה בהצלחה"}, Boxes.Shown)
        Dim message As String = File.ReadAllText(Stored("mail").Except(Before).Single())
        ' The sender box holds only the user part, and the From header carries it with @gmail.com.
        Assert.Matches("(?m)^From: .*mesimot\.user@gmail\.com", message)
        ' The two comma-separated recipients must reach one message, listed with a comma and a
        ' space.
        Assert.Contains("To: a@example.com, b@example.com", message)
        Assert.Contains("Subject: Weekly tasks", message)
        Assert.Contains("Three tasks are open.", message)

        ' Cleared so the fields read next are not left over from the dialog used for sending.
        Forms.frmEmail = Nothing
        Dim shown As String() = Nothing
        Boxes.WhenShown(Of frmEmail)(
            Sub(dialog)
                shown = {dialog.txtSenderEmail.Text, dialog.txtSismaEmail.Text}
                dialog.Close()
            End Sub)
        Forms.frmMain.btnContact.PerformClick()
        Assert.Equal({"mesimot.user", "secret"}, shown)
    End Sub

    <Fact>
    Public Sub EmptyRecipientsGiveTheirErrorAndNothingIsSent()
        Send("secret", "")

        Assert.Equal({"שגיאה: יש להוסיף נמענים לקבלת דואר אלקטרוני"}, Boxes.Shown)
        Assert.Empty(Stored("mail").Except(Before))
    End Sub

    <Fact>
    Public Sub AFailedSendShowsTheErrorAndRemembersNoLogin()
        Send("", "a@example.com")

        Assert.Contains("5.7.8 Username and Password not accepted", Boxes.Shown.Single())
        Assert.Empty(Stored("mail").Except(Before))
        ' No LogIn.txt is written beside the program when the send fails.
        Assert.False(File.Exists(Path.Combine(Variables.App_Path(), "LogIn.txt")))
    End Sub
End Class
