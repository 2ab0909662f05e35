' Composes and sends an email through Gmail's SMTP server, optionally attaching the database file
' and remembering the sender's credentials. On load the form clears every field and then refills
' sender and password from a saved login file, decrypting the password through KraSisma. Sending
' checks for recipients, builds the message and sends it over SSL on port 587. Only after a
' successful send does ShmorSisma write the credentials back, and only when the remember box is
' checked. The password is protected with Windows DPAPI in current-user scope, so the saved file
' decrypts only for the same Windows user.
Imports System
Imports System.Data
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.IO
Imports System.Net.Mail
Imports System.Security.Cryptography
Imports System.Text

Public Class frmEmail
    Dim con As New OleDbConnection
    Dim ds As New DataSet
    Dim da As New OleDbDataAdapter
    Dim sql As String
    Dim incDec As Integer
    Dim MaxRows As Integer
    Dim dsEM As New DataSet
    Dim daEM As New OleDbDataAdapter
    Dim sqlEM As String
    Dim incDecEM As Integer
    Dim MaxRowsEM As Integer
    Dim NimaanEmail As String
    Dim NovDbIndicator As Byte

    Private Sub btnBitul_Click(sender As Object, e As EventArgs) Handles btnBitul.Click
        MsgBox("לא בוצעה אף פעולה", MsgBoxStyle.Information + MsgBoxStyle.MsgBoxRtlReading, "ביטול")
        Me.Close()
    End Sub

    Private Sub btnBitul_MouseLeave(sender As Object, e As EventArgs) Handles btnBitul.MouseLeave
        btnBitul.BackgroundImage = frmMain.btnLightBlueRound.BackgroundImage
        btnBitul.Cursor = Cursors.Default
    End Sub

    Private Sub btnBitul_MouseMove(sender As Object, e As MouseEventArgs) Handles btnBitul.MouseMove
        btnBitul.BackgroundImage = frmMain.btnLightGreenRound.BackgroundImage
        btnBitul.Cursor = Cursors.Hand
    End Sub

    Private Sub btnSend_Click(sender As Object, e As EventArgs) Handles btnSend.Click
        If String.IsNullOrEmpty(txtTo.Text) = True Then
            MsgBox("יש להוסיף נמענים לקבלת דואר אלקטרוני", MsgBoxStyle.MsgBoxRight + MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRtlReading, "שגיאה")
        Else
            Cursor.Current = Cursors.WaitCursor
            Dim MailMsg As New MailMessage
            Dim MailClnt As New SmtpClient("smtp.gmail.com")
            Dim SenderEmailAddress As String
            Dim RecipientEmailAddress() As String

            SenderEmailAddress = txtSenderEmail.Text & "@gmail.com"

            RecipientEmailAddress = txtTo.Text.Split(","c)

            MailMsg.Subject = txtSubject.Text

            For i As Byte = 0 To RecipientEmailAddress.Length - 1
                MailMsg.To.Add(RecipientEmailAddress(i))
            Next

            MailMsg.From = New MailAddress(SenderEmailAddress, SenderEmailAddress, Encoding.UTF8)

            MailMsg.Body = txtMessage.Text

            ' The database file is attached only when the flag is 1. Resetting it right after
            ' means a later send attaches nothing unless the flag is set again.
            If NovDbIndicator = 1 Then
                Dim Attch As Attachment = New Attachment(App_Path() & "\AmutaDb.mdb")
                MailMsg.Attachments.Add(Attch)
            End If

            NovDbIndicator = 0

            Try
                MailClnt.EnableSsl = True
                ' SMTP login uses the full Gmail address with the password typed in the form.
                MailClnt.Credentials = New System.Net.NetworkCredential(SenderEmailAddress, txtSismaEmail.Text)
                MailClnt.Port = 587
                MailClnt.Send(MailMsg)
                Cursor.Current = Cursors.Default
                ' Credentials are saved only after Send returns without throwing, so a rejected
                ' password is never stored.
                If chkRememberMe.Checked = True Then
                    ShmorSisma()
                End If
                MsgBox("ההודעה נשלחה בהצלחה", MsgBoxStyle.Information + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "שליחה בוצעה")
                Me.Close()
            Catch ex As Exception
                Cursor.Current = Cursors.Default
                MsgBox(ex.ToString)
            Finally
                ' Disposing in Finally releases the message and any attached file on success and
                ' on failure alike.
                MailMsg.Dispose()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Overwrites the login file with two lines: the sender's local part, then the Base64 text of
    ''' the DPAPI-protected UTF-8 password. A write error is swallowed, and the writer is still
    ''' closed afterwards.
    ''' </summary>
    Private Sub ShmorSisma()
        Dim FPath As String = App_Path() & "LogIn.txt"
        Dim FWriter As New IO.StreamWriter(FPath)
        Try
            FWriter.WriteLine(txtSenderEmail.Text)
            FWriter.WriteLine(Convert.ToBase64String(ProtectedData.Protect(Encoding.UTF8.GetBytes(txtSismaEmail.Text), Nothing, DataProtectionScope.CurrentUser)))
        Catch ex As Exception

        End Try
        FWriter.Close()
    End Sub

    ''' <summary>
    ''' Reverses ShmorSisma. An empty line, text that isn't Base64, or data that can't be
    ''' unprotected comes back unchanged, so a plain-text password line is also accepted as it is.
    ''' </summary>
    Private Function KraSisma(ByVal stored As String) As String
        If String.IsNullOrEmpty(stored) Then Return stored
        Try
            Return Encoding.UTF8.GetString(ProtectedData.Unprotect(Convert.FromBase64String(stored), Nothing, DataProtectionScope.CurrentUser))
        Catch ex As FormatException
            Return stored
        Catch ex As CryptographicException
            Return stored
        End Try
    End Function

    Private Sub btnSend_MouseLeave(sender As Object, e As EventArgs) Handles btnSend.MouseLeave
        btnSend.BackgroundImage = frmMain.btnLightBlueRound.BackgroundImage
        btnSend.Cursor = Cursors.Default
    End Sub

    Private Sub btnSend_MouseMove(sender As Object, e As MouseEventArgs) Handles btnSend.MouseMove
        btnSend.BackgroundImage = frmMain.btnLightGreenRound.BackgroundImage
        btnSend.Cursor = Cursors.Hand
    End Sub

    Private Sub frmEmail_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        con.ConnectionString = DbProvider & DbSource
        ' Clearing comes first so the saved credentials, when present, are the last thing written
        ' into the fields.
        NakeSadot()
        BdokEimSismaShmura()
    End Sub

    Private Sub BdokEimSismaShmura()
        Dim FPath As String = App_Path() & "LogIn.txt"
        ' With no saved file, both credential fields stay blank. Any read failure below also
        ' leaves them blank.
        If Not IO.File.Exists(FPath) Then
            txtSenderEmail.Text = ""
            txtSismaEmail.Text = ""
            Exit Sub
        End If
        Dim FReader As New IO.StreamReader(FPath)
        Try
            txtSenderEmail.Text = FReader.ReadLine
            txtSismaEmail.Text = KraSisma(FReader.ReadLine)
            FReader.Close()
        Catch ex As Exception
            txtSenderEmail.Text = ""
            txtSismaEmail.Text = ""
        End Try
    End Sub

    Private Sub NakeSadot()
        txtSenderEmail.Text = ""
        txtSismaEmail.Text = ""
        txtTo.Text = ""
        txtSubject.Text = ""
        txtMessage.Text = ""
    End Sub
End Class
