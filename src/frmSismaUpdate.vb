Imports System.Data.OleDb

Public Class frmSismaUpdate

    ''' <summary>
    ''' Shared by the load and save handlers; each handler opens and closes the connection itself
    ''' and clears the data set before filling it.
    ''' </summary>
    Dim con As New OleDbConnection()
    Dim ds As New DataSet()
    Dim da As New OleDbDataAdapter()

    Dim sql As String
    Dim incDec As Integer
    Dim MaxRows As Integer

    Private Sub frmSismaUpdate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        con.ConnectionString = DbProvider & DbSource
        txtNewSisma.Text = ""

        con.Open()
        ds.Clear()
        sql = "SELECT * FROM tblUser"

        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "Sisma")

        MaxRows = ds.Tables("Sisma").Rows.Count

        ' With an empty tblUser the label falls back to "1234", the same literal the save handler
        ' refuses as a new value.
        If MaxRows < 1 Then
            lblSismaCurrent.Text = "1234"
        Else
            ' Only the first row is read, and the sixth column is taken by index.
            lblSismaCurrent.Text = ds.Tables("Sisma").Rows(0).Item(5)
        End If
        con.Close()
    End Sub
    Private Sub btnSaveNewSisma_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveNewSisma.Click
        If String.IsNullOrEmpty(txtNewSisma.Text) Then
            MsgBox("לא הוקלדה סיסמא", MsgBoxStyle.Critical, "שגיאה")
            Exit Sub
        End If
        If txtNewSisma.Text = "1234" Then
            MsgBox("לא ניתן להגדיר סיסמא זו. נא הקלד סיסמא שונה", MsgBoxStyle.Critical, "סיסמא לא אפשרית")
            txtNewSisma.Text = ""
            Exit Sub
        End If
        ' Finally closes the connection on every exit, including the early Exit Sub and any
        ' exception from Fill or Update.
        con.Open()
        Try
            ds.Clear()
            sql = "SELECT * FROM tblUser WHERE PasValid = ?"

            da = New OleDbDataAdapter(sql, con)
            ' The row is found by the value currently shown in the label, so Load must have run
            ' first.
            da.SelectCommand.Parameters.AddWithValue("@PasValid", lblSismaCurrent.Text)
            da.Fill(ds, "Idkun")
            If ds.Tables("Idkun").Rows.Count < 1 Then
                MsgBox("המשתמש לא נמצא. הסיסמא לא נשמרה", MsgBoxStyle.Critical, "שגיאה")
                Exit Sub
            End If
            ' The builder derives the UPDATE from the SELECT so Update writes the changed row
            ' back.
            Dim cb As New OleDbCommandBuilder(da)
            ds.Tables("Idkun").Rows(0).Item(5) = txtNewSisma.Text

            da.Update(ds, "Idkun")
        Finally
            con.Close()
        End Try
        MsgBox("שמירת הסיסמא החדשה בוצעה בהצלחה", MsgBoxStyle.OkOnly, "שמירה")
        Me.Close()
    End Sub

    Private Sub txtNewSisma_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNewSisma.KeyPress
        If e.KeyChar = ChrW(Keys.Return) Then
            ' Enter runs the same checks and save as the button.
            Call btnSaveNewSisma_Click(sender, e)
        End If
    End Sub
End Class
