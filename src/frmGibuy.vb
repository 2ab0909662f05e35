' A dialog that backs up the application's MesimotDb.mdb by copying it into a new time-stamped
' subfolder of a folder the user picks. The folder can only be set through the browse button, and
' choosing one enables the backup button. Cancelling shows a message and closes without copying.
' The cancel button's hover look reuses images from buttons on frmMain.
Imports System.IO.Directory
Public Class frmGibuy
    Private Sub btnBitul_Click(sender As Object, e As EventArgs) Handles btnBitul.Click
        MsgBox("לא בוצעה אף פעולה", MsgBoxStyle.Information + MsgBoxStyle.MsgBoxRtlReading, "ביטול")
        Me.Close()
    End Sub

    Private Sub btnBitul_MouseLeave(sender As Object, e As EventArgs) Handles btnBitul.MouseLeave
        ' Puts back the image from frmMain that the MouseMove handler below replaced.
        btnBitul.BackgroundImage = frmMain.btnLightBlueRound.BackgroundImage
        btnBitul.Cursor = Cursors.Default

    End Sub

    Private Sub btnBitul_MouseMove(sender As Object, e As MouseEventArgs) Handles btnBitul.MouseMove
        btnBitul.BackgroundImage = frmMain.btnLightGreenRound.BackgroundImage
        btnBitul.Cursor = Cursors.Hand
    End Sub

    Private Sub btnDirectoryChoose_Click(sender As Object, e As EventArgs) Handles btnDirectoryChoose.Click
        Dim fbdGibuy As New FolderBrowserDialog
        fbdGibuy.Description = "בחר תיקיית יעד לגיבוי"
        ' The user can pick only a folder that already exists.
        fbdGibuy.ShowNewFolderButton = False
        Dim sRes As DialogResult = fbdGibuy.ShowDialog()
        If sRes = Windows.Forms.DialogResult.OK Then
            txtDirectoryDestination.Text = fbdGibuy.SelectedPath
        End If
    End Sub

    Private Sub frmGibuy_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        btnGibuy.Enabled = False
        ' The box is disabled, so a path can arrive only from the browse dialog.
        txtDirectoryDestination.Enabled = False
        txtDirectoryDestination.Text = ""
    End Sub

    Private Sub txtDirectoryDestination_TextChanged(sender As Object, e As EventArgs) Handles txtDirectoryDestination.TextChanged
        ' The backup button is on only while a destination path is set.
        If Len(txtDirectoryDestination.Text) <> 0 Then
            btnGibuy.Enabled = True
        Else
            btnGibuy.Enabled = False
        End If
    End Sub

    Private Sub btnGibuy_Click(sender As Object, e As EventArgs) Handles btnGibuy.Click
        Me.Cursor = Cursors.WaitCursor
        Dim newDirectory As String
        ' Builds a folder name in the form day-month-year-HH-mm-ss, with day and month unpadded and a
        ' 24-hour clock, so each backup gets its own folder.
        newDirectory = txtDirectoryDestination.Text & "\GibuyMesimot-" & DatePart("d", Now) & "-" & DatePart("m", Now) & "-" & DatePart("yyyy", Now) & "-" & Format(Now, "HH-mm-ss")
        Try
            CreateDirectory(newDirectory)
            Dim fileName As String = "\MesimotDb.mdb"
            Dim source As String = App_Path() & "\MesimotDb.mdb"
            Dim dest As String = newDirectory & fileName
            ' If the copy fails after the folder was made, the empty folder is left behind.
            FileCopy(source, dest)
        Catch ex As Exception
            ' The cursor is reset here because Exit Sub skips the reset below. The form stays open
            ' so the user can try again.
            Me.Cursor = Cursors.Default
            MsgBox("הגיבוי לא בוצע" & vbNewLine & ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRtlReading, "גיבוי")
            Exit Sub
        End Try
        Me.Cursor = Cursors.Default
        MsgBox("הגיבוי בוצע בהצלחה", MsgBoxStyle.Information + MsgBoxStyle.MsgBoxRtlReading, "גיבוי")
        ' The form closes only after a successful copy.
        Me.Close()
    End Sub
End Class
