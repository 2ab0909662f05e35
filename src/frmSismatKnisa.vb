Imports MySql.Data.MySqlClient

Imports System
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms
Imports System.Runtime.InteropServices

''' <summary>
''' Startup password form. On load it reads the first row of tblUser into shared Nihul* globals. If
''' the table is empty, it first inserts a 30-day Demo user and goes straight to frmMain. It then
''' reads the vendor contact details and builds the expiry messages. The password entered is
''' accepted when it matches the application setting SismaRashit, or when a tblUser row has that
''' PasValid. One OleDb connection is shared by all the queries; each method opens it and must leave
''' it closed, because Open on an already open connection throws.
''' </summary>
Public Class frmSismatKnisa

    ''' <summary>
    ''' Single connection used by every query here; each dataset/adapter pair below serves one table
    ''' or purpose (user check, first-time insert, vendor details).
    ''' </summary>
    Dim con As New OleDb.OleDbConnection
    Dim ds As New DataSet
    Dim da As New OleDb.OleDbDataAdapter
    Dim sql As String
    Dim incDec As Integer
    Dim MaxRows As Integer
    Dim dsSV As New DataSet
    Dim daSV As New OleDb.OleDbDataAdapter
    Dim sqlSV As String
    Dim incDecSV As Integer
    Dim MaxRowsSV As Integer
    Dim dsSO As New DataSet
    Dim daSO As New OleDb.OleDbDataAdapter
    Dim sqlSO As String
    Dim incDecSO As Integer
    Dim MaxRowsSO As Integer
    Dim HDDriveNew As String


    Private Sub frmSismatKnisa_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtNewSisma.Text = ""
        txtNewSisma.Focus()
        'מקרה מיוחד - בדיקת סיסמא ראשונית
        con.ConnectionString = DbProvider + DbSource
        con.Open()
        ds.Clear()
        sql = "SELECT UserId,RegNum,ModoulType,RegStartDate,RegEndDate,PasValid,HdSn,Reshet FROM tblUser"
        da = New OleDb.OleDbDataAdapter(sql, con)
        da.Fill(ds, "Sisma")
        ' Row count decides the path: zero rows means a first run with no registered user.
        MaxRows = ds.Tables("Sisma").Rows.Count
        con.Close()
        ' The first-time path skips DemoAction, so Matzav and the expiry messages are not set by
        ' this form on a first run.
        If MaxRows < 1 Then
            Call TzorUserFirstTime()
            Call SochenDetails()
            frmMain.Show()
            Me.Close()
        Else
            ' When the stored password is still the built-in default, the heading shows it so the
            ' user can log in.
            If ds.Tables("Sisma").Rows(0).Item("PasValid") = "1234" Then lblSismaKoteret.Text = "הסיסמא שלך היא: 1234"
            ' Only row 0 is used; any further tblUser rows are ignored.
            NihulModoulType = ds.Tables("Sisma").Rows(0).Item("ModoulType")
            NihulRegStartDate = ds.Tables("Sisma").Rows(0).Item("RegStartDate")
            NihulRegEndDate = ds.Tables("Sisma").Rows(0).Item("RegEndDate")
            NihulPasValid = ds.Tables("Sisma").Rows(0).Item("PasValid")
            NihulHdSn = ds.Tables("Sisma").Rows(0).Item("HdSn")
            NihulReshet = ds.Tables("Sisma").Rows(0).Item("Reshet")
            ' Whole days from today to the end date; it turns negative once the end date has
            ' passed.
            YamimLeft = DateAndTime.DateDiff("d", Today.Date, NihulRegEndDate)
            ' Must run before DemoAction, whose message text reads the Sochen* globals filled
            ' here.
            Call SochenDetails()
            Call DemoAction()

        End If
    End Sub
    ''' <summary>
    ''' Copies row 0 of tblSochen into the Sochen* globals; an empty tblSochen makes Rows(0) throw,
    ''' so at least one row is required. The caller must have closed con first.
    ''' </summary>
    Private Sub SochenDetails()
        con.Open()
        dsSO.Clear()
        sqlSO = "SELECT FullName,Pel,Email,WebSite FROM tblSochen"
        daSO = New OleDb.OleDbDataAdapter(sqlSO, con)
        daSO.Fill(dsSO, "Sochen")
        MaxRowsSO = dsSO.Tables("Sochen").Rows.Count
        SochenFullName = dsSO.Tables("Sochen").Rows(0).Item("FullName")
        SochenPel = dsSO.Tables("Sochen").Rows(0).Item("Pel")
        SochenEmail = dsSO.Tables("Sochen").Rows(0).Item("Email")
        SochenWebSite = dsSO.Tables("Sochen").Rows(0).Item("WebSite")
        con.Close()
    End Sub
    ''' <summary>
    ''' Sets Matzav only when the end date is strictly before today: 1 for an expired Demo, 2 for an
    ''' expired Rent. In every other case Matzav keeps its prior value. Both message texts are built
    ''' either way.
    ''' </summary>
    Private Sub DemoAction()

        'ביטול גישה לאופציות שונות עקב סיום תקופת נסיון
        If NihulModoulType = "Demo" And NihulRegEndDate < Today.Date Then
            Matzav = 1
            'ביטול גישה לאופציות שונות עקב סיום תקופת שכירות
        End If
        If NihulModoulType = "Rent" And NihulRegEndDate < Today.Date Then
            Matzav = 2
        End If
        SyumDemo = ""
        SyumDemo = SyumDemo + "שלום" + vbNewLine
        SyumDemo = SyumDemo + vbNewLine
        SyumDemo = SyumDemo + "תקופת הנסיון בתוכנה הסתיימה" + vbNewLine
        SyumDemo = SyumDemo + "התוכנה עדיין פועלת וניתן לצפות בנתונים הקיימים" + vbNewLine
        SyumDemo = SyumDemo + "אך לא ניתן לבצע פעולות הוספה, עדכון או מחיקה" + vbNewLine
        SyumDemo = SyumDemo + "להמשך עבודה עם התוכנה, יש ליצור קשר" + vbNewLine
        SyumDemo = SyumDemo + "לביצוע תשלום בהקדם האפשרי" + vbNewLine
        SyumDemo = SyumDemo + vbNewLine
        ' Any vendor name other than this literal uses the vendor's own phone, name, email and
        ' site; the literal gets fixed contact lines instead.
        If SochenFullName <> "ישראל ישראלי" Then
            SyumDemo = SyumDemo + SochenPel + vbNewLine
            SyumDemo = SyumDemo + SochenFullName + vbNewLine
            SyumDemo = SyumDemo + vbNewLine
            SyumDemo = SyumDemo + "או באי-מייל" + vbNewLine
            SyumDemo = SyumDemo + SochenEmail + vbNewLine
            SyumDemo = SyumDemo + vbNewLine
            SyumDemo = SyumDemo + vbNewLine
            SyumDemo = SyumDemo + "בהצלחה" + vbNewLine
            SyumDemo = SyumDemo + "התוכנה לניהול עמותה" + vbNewLine
            SyumDemo = SyumDemo + SochenWebSite
        Else
            SyumDemo = SyumDemo + "050-0000000 / 052-0000000" + vbNewLine
            SyumDemo = SyumDemo + "ישראל ישראלי" + vbNewLine
            SyumDemo = SyumDemo + vbNewLine
            SyumDemo = SyumDemo + "או באי-מייל" + vbNewLine
            SyumDemo = SyumDemo + "support@software.example" + vbNewLine
            SyumDemo = SyumDemo + vbNewLine
            SyumDemo = SyumDemo + vbNewLine
            SyumDemo = SyumDemo + "בהצלחה" + vbNewLine
            SyumDemo = SyumDemo + "התוכנה לניהול עמותה" + vbNewLine
            SyumDemo = SyumDemo + "http://software.example/"
        End If

        ' The rent-expired text always uses the fixed contact lines, whatever the vendor row
        ' holds.
        SyumRent = ""
        SyumRent = SyumRent + "שלום" + vbNewLine
        SyumRent = SyumRent + vbNewLine
        SyumRent = SyumRent + "תקופת השכירות לשימוש בתוכנה הסתיימה" + vbNewLine
        SyumRent = SyumRent + "התוכנה עדיין פועלת וניתן לצפות בנתונים הקיימים" + vbNewLine
        SyumRent = SyumRent + "אך לא ניתן לבצע פעולות הוספה, עדכון או מחיקה" + vbNewLine
        SyumRent = SyumRent + "להמשך עבודה עם התוכנה, יש ליצור קשר" + vbNewLine
        SyumRent = SyumRent + "לביצוע תשלום ולחידוש המנוי מיידיית" + vbNewLine
        SyumRent = SyumRent + vbNewLine
        SyumRent = SyumRent + vbNewLine
        SyumRent = SyumRent + "050-0000000 / 052-0000000" + vbNewLine
        SyumRent = SyumRent + "ישראל ישראלי" + vbNewLine
        SyumRent = SyumRent + vbNewLine
        SyumRent = SyumRent + "או באי-מייל" + vbNewLine
        SyumRent = SyumRent + "support@software.example" + vbNewLine
        SyumRent = SyumRent + vbNewLine
        SyumRent = SyumRent + vbNewLine
        SyumRent = SyumRent + "בהצלחה" + vbNewLine
        SyumRent = SyumRent + "התוכנה לניהול עמותה" + vbNewLine
        SyumRent = SyumRent + "http://software.example/"

    End Sub
    ''' <summary>
    ''' Called with con closed; Fill and Update open and close the connection themselves when it is
    ''' closed. The select reads the table schema, so the new row gets the right columns.
    ''' </summary>
    Private Sub TzorUserFirstTime()
        dsSV.Clear()
        sqlSV = "SELECT UserId,RegNum,ModoulType,RegStartDate,RegEndDate,PasValid,HdSn,Reshet FROM tblUser"
        daSV = New OleDb.OleDbDataAdapter(sqlSV, con)
        daSV.Fill(dsSV, "UserChadash")
        ' The command builder derives the INSERT that Update needs from the adapter's SELECT.
        Dim cbNikuy As New OleDb.OleDbCommandBuilder(daSV)
        Dim r As DataRow = dsSV.Tables("UserChadash").NewRow
        r("RegNum") = "2.02"
        r("ModoulType") = "Demo"
        ' The start date is stored as a dd/MM/yyyy string, while the end date is stored as a Date
        ' value.
        r("RegStartDate") = Format(Today.Date(), "dd/MM/yyyy")
        ' Trial length is 30 days, so on the creation day YamimLeft below comes out as 30.
        r("RegEndDate") = DateAdd(DateInterval.Day, 30, Today.Date)
        r("PasValid") = "1234"
        ' Ties the user row to the serial number of the C: volume.
        HDDriveNew = GetHDSerialNo("C")
        r("HdSn") = HDDriveNew
        r("Reshet") = "לא"
        dsSV.Tables("UserChadash").Rows.Add(r)
        daSV.Update(dsSV, "UserChadash")
        ' Mirrors the inserted values into the globals, so the rest of the program needs no
        ' re-read of tblUser.
        NihulModoulType = "Demo"
        NihulRegStartDate = Format(Today.Date(), "dd/MM/yyyy")
        NihulRegEndDate = DateAdd(DateInterval.Day, 30, Today.Date)
        NihulPasValid = "1234"
        NihulHdSn = HDDriveNew
        NihulReshet = "לא"
        YamimLeft = DateAndTime.DateDiff("d", Today.Date, NihulRegEndDate)
    End Sub
    ''' <summary>
    ''' Builds a WMI path such as Win32_LogicalDisk.DeviceID="C:" and reads that volume's
    ''' VolumeSerialNumber. An empty drive letter falls back to C.
    ''' </summary>
    Function GetHDSerialNo(ByVal strDrive As String) As String
        ' Returns the hard disk serial number,
        ' assuming that the computer has drive C

        If strDrive = "" Then
            strDrive = "C"
        End If
        Dim oDisk As System.Management.ManagementObject = _
        New System.Management.ManagementObject( _
            "Win32_LogicalDisk.DeviceID=" & Chr(34) & strDrive & ":" & Chr(34))

        oDisk.Get()

        GetHDSerialNo = oDisk("VolumeSerialNumber").ToString()
    End Function
    Private Sub btnSaveNewSisma_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveNewSisma.Click
        ' A non-empty SismaRashit setting acts as a password that bypasses tblUser. A match stores
        ' the entered text in GalsaNor, while the database path stores "0".
        If My.Settings.SismaRashit <> "" AndAlso txtNewSisma.Text = My.Settings.SismaRashit Then
            Variables.GalsaNor = txtNewSisma.Text
            picLoading.Visible = True
            txtNewSisma.Visible = False
            btnSaveNewSisma.Visible = False
            lblSismaKoteret.Text = "... טוען נתונים ..."
            Cursor = Cursors.WaitCursor
            ' DoEvents lets frmMain paint before this form closes.
            frmMain.Show()
            My.Application.DoEvents()
            Me.Close()
            Cursor = Cursors.Default
        Else
            Variables.GalsaNor = "0"
            con.Open()
            ds.Clear()
            ' OleDb binds parameters by position to the ?, so the name given to AddWithValue is
            ' not used for matching.
            sql = "SELECT * FROM tblUser WHERE PasValid = ?"
            da = New OleDb.OleDbDataAdapter(sql, con)
            da.SelectCommand.Parameters.AddWithValue("@PasValid", txtNewSisma.Text)
            da.Fill(ds, "Sisma")
            MaxRows = ds.Tables("Sisma").Rows.Count
            ' No matching row: the box is cleared for another try and the form stays open.
            If MaxRows < 1 Then
                MsgBox("סיסמא שגויה. נסה שוב", MsgBoxStyle.Critical, "שגיאה")
                txtNewSisma.Text = ""
                txtNewSisma.Focus()
                con.Close()
            Else
                picLoading.Visible = True
                txtNewSisma.Visible = False
                btnSaveNewSisma.Visible = False
                lblSismaKoteret.Text = "... טוען נתונים ..."
                Cursor = Cursors.WaitCursor
                ' The connection is closed before leaving, so later opens on con do not throw.
                con.Close()
                frmMain.Show()
                My.Application.DoEvents()
                Me.Close()
                Cursor = Cursors.Default

            End If
        End If
    End Sub
    Private Sub txtNewSisma_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNewSisma.KeyPress
        ' Enter in the password box acts as a click on the save button.
        If e.KeyChar = ChrW(Keys.Return) Then
            btnSaveNewSisma.PerformClick()
        End If
    End Sub

End Class
