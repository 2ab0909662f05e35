Imports Microsoft.VisualBasic
Imports Microsoft.Win32
Imports System
Imports System.Data
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient
Imports System.IO ' for Binary Data
Imports System.Net
Imports System.Globalization.HebrewCalendar
Imports System.Runtime.InteropServices
Imports System.Drawing.Text
Imports System.Security.Cryptography


''' <summary>
''' Main window: it lists tblTizkoret records in a grid filtered by status, date range or search
''' text, edits and stores them through the form fields, logs each user action into Peilut, and
''' rotates ads read from a downloaded text list.
''' </summary>
Public Class frmMain
#Region "Variables"

#Region "Sql Database Object"

    'Sql Database Object
    Dim conS As New MySqlConnection
    ''' <summary>
    ''' The ds, da, sql and MaxRows fields below are shared by KnisotLaTochna and KamutPeulot, and
    ''' each of them clears ds before refilling it.
    ''' </summary>
    Dim strConn As String
    Dim dsS As New DataSet
    Dim daS As New MySqlDataAdapter
    Dim sqlS As String
    Dim SachShemot As Integer
    ''' <summary>
    ''' Set by EmailMishtamesh from the first line of LogIn.txt, and Nothing when that file is
    ''' empty.
    ''' </summary>
    Dim EmailSql As String

#End Region

#Region "Access Database Object"

    'For Access database ver.
    Dim con As New OleDbConnection
    Dim ds As New DataSet
    Dim da As New OleDbDataAdapter
    Dim sql As String
    Dim incDec As Integer
    Dim MaxRows As Integer

    'Define Variables
    Dim dsDL As New DataSet
    Dim daDL As New OleDbDataAdapter
    Dim sqlDL As String
    Dim incDecDL As Integer
    Dim MaxRowsDL As Integer

#End Region

#Region "Various"

    Dim NechesIdRek As Long

    Dim SachDayarim As Integer
    Dim SachPeulot As Integer
    Dim MechubarInternet As Byte
    ''' <summary>
    ''' Yom, Chodesh and Shana hold today's Gregorian day, month and year; HatzegYomDate sets them
    ''' before calling HafochLoazi, which builds its date from them.
    ''' </summary>
    Dim Yom As Integer
    Dim Chodesh As Integer
    Dim Shana As Integer
    ''' <summary>
    ''' Hebrew date text built by HafochLoazi, the day letters first and then the month name.
    ''' </summary>
    Dim Ivri As String

#End Region

#Region "Select Tizkoret Object"
    ''' <summary>
    ''' Used only by btnSaveTizkoret_Click, which fills the whole table to get the schema for the
    ''' generated INSERT.
    ''' </summary>
    Dim dsSV As New DataSet
    Dim daSV As New OleDbDataAdapter
    Dim sqlSV As String
    Dim incDecSV As Integer
    Dim MaxRowsSV As Integer
#End Region

#Region "Update Tizkoret Object"
    ''' <summary>
    ''' Shared by HatzegTizkoret and btnMesimaUpdate_Click; each Clear empties every table in dsUP,
    ''' not just its own.
    ''' </summary>
    Dim dsUP As New DataSet
    Dim daUP As New OleDbDataAdapter
    Dim sqlUP As String
    Dim incDecUP As Integer
    Dim MaxRowsUP As Integer

#End Region

#Region "Delete Object"
    ''' <summary>
    ''' Used by btnMesimaDelete_Click, whose Fill runs a DELETE statement.
    ''' </summary>
    Dim dsDE As New DataSet
    Dim daDE As New OleDbDataAdapter
    Dim sqlDE As String
    Dim incDecDE As Integer
    Dim MaxRowsDE As Integer

#End Region

#Region "Tizkoret Object"
    Dim dsTZ As New DataSet
    Dim daTZ As New OleDbDataAdapter
    Dim sqlTZ As String
    Dim incDecTZ As Integer
    Dim MaxRowsTZ As Integer
    ''' <summary>
    ''' Id of the grid row last entered; HatzegTizkoret, the update button and the delete button all
    ''' act on this id, and it stays 0 until a row is entered.
    ''' </summary>
    Dim TizkoretIdChoose As Integer
    ''' <summary>
    ''' Status filter for LoadTizkorot: 1 shows done tasks, 2 shows tasks not done, 3 shows all of
    ''' them.
    ''' </summary>
    Dim ButzaIndex As Byte

#End Region


    ''' <summary>
    ''' Offset into lstAdsInSoftware, a multiple of 3 after ChoosePirsometRandomalit; the title,
    ''' link and picture are read at offsets +1, +2 and +3.
    ''' </summary>
    Dim AdsMone As Integer
    Dim AdsForward As String = ""
    ''' <summary>
    ''' In-memory log of user actions, each entry with its time; it is appended throughout the
    ''' session and sent in the message built by ShelachToContact.
    ''' </summary>
    Dim Peilut As String = ""

    Dim AdsFileImported As String
    Dim AdTitle As String
    Dim AdUrl As String
    Dim AdPic As String

    ''' <summary>
    ''' One Random instance shared by every ad pick, so repeated picks do not reuse a seed.
    ''' </summary>
    Dim Ran As New Random

#End Region

    ''' <summary>
    ''' Returns the Hebrew calendar date as {year, month, day}; HafochLoazi depends on this index
    ''' order, and in leap years the month runs from 1 to 13.
    ''' </summary>
    Public Function LoaziToHeb(ByVal dt As Date) As Integer()
        Dim dtHebrew As New Globalization.HebrewCalendar
        Dim ToReturn(2) As Integer
        ToReturn(0) = dtHebrew.GetYear(dt)
        ToReturn(1) = dtHebrew.GetMonth(dt)
        ToReturn(2) = dtHebrew.GetDayOfMonth(dt)
        Return ToReturn
    End Function

#Region "Base Buttons - Save, Exit, etc...."
    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' Closes the action log with an end marker before ShelachToContact sends it.
        Peilut &= "סיום: " & Now & vbNewLine
        Peilut &= "************************************"
        txtTizkoret.Text = ""
        txtTizkoret.Text = " ... תודה שהשתמשת בתוכנה משימות חינם ... סוגר תוכנה כעת!!! ..."
        ' Disables the text box and hides the panels so nothing can be edited while the contact
        ' page loads.
        txtTizkoret.Enabled = False
        tlpAd.Visible = False
        tlpSave.Visible = False
        tlpCommands.Visible = False
        tlpPticha.Visible = False
        ' Every failure while loading or filling the contact page, including the task count query,
        ' is swallowed so that closing always goes on.
        Try
            CalranixContactTab()
        Catch ex As Exception
        End Try

        Dim TextToMsgBox As String = ""
        TextToMsgBox = "תודה שהשתמשתם בתוכנה לניהול משימות" & vbNewLine
        TextToMsgBox &= "אנא ספרו גם לאחרים" & vbNewLine
        TextToMsgBox &= vbNewLine
        TextToMsgBox &= "אתר לדוגמה" & vbNewLine
        TextToMsgBox &= "https://www.tasksite.example/mesimot" & vbNewLine
        TextToMsgBox &= "info@tasksite.example" & vbNewLine
        MsgBox(TextToMsgBox, MsgBoxStyle.ApplicationModal + MsgBoxStyle.Information + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "יציאה")
        End

    End Sub

    Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'For Access database ver.
        con.ConnectionString = DbProvider & DbSource
        Cursor = Cursors.WaitCursor

        KnisotLaTochna()

        ' Matches optLoButza, which is checked below; setting Checked raises CheckedChanged only
        ' when the value changes, so the grid may be loaded more than once during startup.
        ButzaIndex = 2
        LoadTizkorot()
        optLoButza.Checked = True
        chkYear.Checked = True
        NakeTofes()
        HatzegYomDate()

        lblVersion.Text = Application.ProductVersion()

        ' The list box is used only as hidden storage for the ad lines, so it is shrunk to 1x1
        ' pixel.
        With lstAdsInSoftware
            .Width = 1
            .Height = 1
            .Location = New Point(20, 20)
        End With
        With lstAdsInSoftware
            .Items.Clear()
        End With
        ' Placeholder value; ChoosePirsometRandomalit overwrites it before any ad is read.
        AdsMone = -2
        lblAdTitle.Text = ""
        lblAdClickHere.Text = ""

        Pirsomot()

        Peilut &= vbNewLine
        Peilut &= "התחלה: " & Now & vbNewLine

        wbrContact.Visible = False

        WindowState = FormWindowState.Maximized


        Cursor = Cursors.Default
    End Sub

#End Region

#Region "Ads"

    ''' <summary>
    ''' Sets the ad source and downloads it only while the list is empty, so later calls keep the
    ''' lines already loaded.
    ''' </summary>
    Private Sub Pirsomot()

        AdsFileImported = "http://ads.example/wp-content/uploads/progrun/mesimotads.txt"


        If lstAdsInSoftware.Items.Count = 0 Then LoadAdsInSoftware()

    End Sub

    ''' <summary>
    ''' Item 0 is the placeholder "None", so the title/link/picture triples begin at index 1; every
    ''' response line becomes one item. On any failure the clock timer is turned off and the time
    ''' label hidden, so HatzegAds is never triggered and the list keeps only "None".
    ''' </summary>
    Private Sub LoadAdsInSoftware() 'Load Ads From File to List

        Dim s As String = "None"
        lstAdsInSoftware.Items.Add(s)
        Try
            Dim request As HttpWebRequest = CType(WebRequest.Create(AdsFileImported), HttpWebRequest)
            Dim response As HttpWebResponse = CType(request.GetResponse(), HttpWebResponse)
            Using reader As New StreamReader(response.GetResponseStream())
                ' Peek returns -1 at the end of the stream, which ends the loop after the last
                ' line.
                Do While reader.Peek() >= 0
                    s = reader.ReadLine
                    lstAdsInSoftware.Items.Add(s)
                Loop
            End Using
        Catch ex As Exception
            tmrNow.Enabled = False
            lblTime.Visible = False

        End Try
    End Sub

    ''' <summary>
    ''' Shows a random ad; an index past the end of the list falls back to the built-in title, link
    ''' and picture, and a picture that fails to load hides the picture box.
    ''' </summary>
    Private Sub HatzegAds()
        ChoosePirsometRandomalit()
        lblAdClickHere.Visible = True

        Try
            AdTitle = lstAdsInSoftware.Items(AdsMone + 1).ToString
            AdUrl = lstAdsInSoftware.Items(AdsMone + 2).ToString
            AdPic = lstAdsInSoftware.Items(AdsMone + 3).ToString

        Catch ex As Exception
            AdTitle = "אתר לדוגמה - אתר שיש בו הכל"
            AdUrl = "https://tasksite.example/"
            AdPic = "https://i.imgur.com/oyIjwFo.png"
        End Try

        lblAdTitle.Text = AdTitle

        Try

            picAd.Visible = True
            picAd.Load(AdPic)
        Catch ex As Exception
            picAd.Visible = False
        End Try

        lblAdClickHere.Text = "לחץ כאן לפרטים נוספים"

    End Sub

    ''' <summary>
    ''' Ran.Next(1, Count) returns 1 to Count-1, Int floors the division and *3 rounds down to a
    ''' multiple of 3. With "None" plus six lines (Count 7), draws of 1 or 2 give 0 and read items
    ''' 1–3, a draw of 5 gives 3 and reads items 4–6, and a draw of 6 gives 6, whose items 7–9 do
    ''' not exist, so HatzegAds uses its fallback.
    ''' </summary>
    Private Sub ChoosePirsometRandomalit()

        Randomize()
        AdsMone = Ran.Next(1, lstAdsInSoftware.Items.Count)
        AdsMone = Int(AdsMone / 3)
        AdsMone *= 3

    End Sub

    ''' <summary>
    ''' Navigates synchronously, then pumps messages until the page reports Complete, so that the
    ''' form fields exist before ShelachToContact fills them; the window stays responsive while it
    ''' waits.
    ''' </summary>
    Private Sub CalranixContactTab()
        wbrContact.Visible = True
        wbrContact.Navigate("https://www.tasksite.example/contact/?tid=MESIMOT", False)
        While wbrContact.ReadyState <> WebBrowserReadyState.Complete
            Application.DoEvents()
        End While

        ShelachToContact()

        wbrContact.Visible = False


    End Sub

#End Region

#Region "Mesimot"

#Region "App Path"


#End Region

#Region "EMAIL"

    ''' <summary>
    ''' Reads the first line of LogIn.txt in the App_Path folder into EmailSql, creating an empty
    ''' file first if there is none.
    ''' </summary>
    Private Sub EmailMishtamesh()



        Dim appData As String = App_Path()

        Dim EmailFileUser As String = appData & "LogIn.txt"

        If Not System.IO.File.Exists(EmailFileUser) Then
            ' Dispose releases the handle that Create returns, so that OpenText below can open the
            ' file.
            System.IO.File.Create(EmailFileUser).Dispose()
        End If

        Dim sr As System.IO.StreamReader
        sr = System.IO.File.OpenText(EmailFileUser)

        Try
            ' On an empty file ReadLine returns Nothing, which leaves EmailSql Nothing rather than
            ' "".
            EmailSql = sr.ReadLine
            sr.Close()
        Catch EX As System.Exception
            EmailSql = ""
            sr.Close()
        End Try



    End Sub

#End Region

#Region "Send Contact"

    ''' <summary>
    ''' Counts all rows in tblTizkoret into SachPeulot, using 0 when the query fails; the Open is
    ''' outside the Try, so a failure to open reaches the caller.
    ''' </summary>
    Private Sub KamutPeulot()

        con.Open()
        Try
            ' Clear the dataset
            ds.Clear()
            sql = "SELECT * FROM tblTizkoret"
            da = New OleDbDataAdapter(sql, con)
            da.Fill(ds, "KamutMesimot")
            MaxRows = ds.Tables("KamutMesimot").Rows.Count
            SachPeulot = MaxRows
        Catch ex As Exception
            SachPeulot = 0
        End Try
        con.Close()

    End Sub

    ''' <summary>
    ''' Builds a message from the product version, the current culture name (for example "he-IL"),
    ''' NihulHdSn, the task count and the Peilut log, fills the page's fields by their HTML id and
    ''' submits the first form. A missing field throws, the exception is swallowed, and nothing is
    ''' submitted.
    ''' </summary>
    Private Sub ShelachToContact()
        Cursor = Cursors.WaitCursor

        Dim VersionNumber As String
        Dim Medina As String

        ' Display the version.
        VersionNumber = Application.ProductVersion()

        Medina = System.Globalization.CultureInfo.CurrentCulture.ToString()

        KamutPeulot()

        Dim TextToContact As String
        TextToContact = "תוכנה - משימות" & vbNewLine & "גירסה= " & VersionNumber & vbNewLine & "סוג  = חינם" & vbNewLine & "מדינה= " & Medina & vbNewLine & "hdsn= " & NihulHdSn & vbNewLine & "כמות תזכורות= " & SachPeulot & vbNewLine & "סיכום: " & Peilut
        Try
            wbrContact.Document.GetElementById("your-name").SetAttribute("value", "משימות פעילה")
            wbrContact.Document.GetElementById("your-email").SetAttribute("value", "user@mail.example")
            wbrContact.Document.GetElementById("your-subject").SetAttribute("value", "משימות פעילה")
            wbrContact.Document.GetElementById("your-message").SetAttribute("value", TextToContact)
            ' Blocks the UI thread for one second between filling the fields and submitting the
            ' form.
            Threading.Thread.Sleep(1000)
            wbrContact.AllowNavigation = True
            wbrContact.Document.Forms(0).InvokeMember("submit")


        Catch ex As Exception

        End Try

        Cursor = Cursors.Default


    End Sub
#End Region

#Region "Knisa La-Tochna"

    ''' <summary>
    ''' Appends one entry row to tblEntries; the whole table is filled so that the command builder
    ''' has the schema it needs to generate the INSERT.
    ''' </summary>
    Private Sub KnisotLaTochna()

        ShgiatZmanIndicator = 0

        ds.Clear()
        sql = "SELECT * FROM tblEntries"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "Knisot")
        MaxRows = ds.Tables("Knisot").Rows.Count

        ' The builder must exist before da.Update, which gets the INSERT command from it.
        Dim cmdBuilder As New OleDbCommandBuilder(da)

        Dim newr As DataRow = ds.Tables("Knisot").NewRow()

        ' Columns are set by position: column 1 takes the date, and columns 2 and 3 both take the
        ' current time.
        newr(1) = Format(Today.Date, "dd/MM/yyyy")
        newr(2) = Format(Now, "HH:mm")
        newr(3) = Format(Now, "HH:mm")

        ds.Tables("Knisot").Rows.Add(newr)

        ' con is never opened here; Fill and Update open a closed connection themselves and close
        ' it again.
        da.Update(ds, "Knisot")
    End Sub

#End Region

#Region "Reports"

    ''' <summary>
    ''' Starts ReportViewer.exe from the application folder; the process is not awaited.
    ''' </summary>
    Private Sub HedkenReportViewer()
        Process.Start(App_Path() & "\ReportViewer.exe")
    End Sub
#End Region

#Region "Sisma"

    Private Sub btnSisma_Click(sender As Object, e As EventArgs) Handles btnSisma.Click
        Peilut &= "עדכן סיסמת כניסה" & Now & vbNewLine
        frmSismaUpdate.ShowDialog()
    End Sub

    ''' <summary>
    ''' Hover effect shared by the round buttons: MouseMove copies the background of a hidden
    ''' template button and MouseLeave restores the blue one.
    ''' </summary>
    Private Sub btnSisma_MouseLeave(sender As Object, e As EventArgs) Handles btnSisma.MouseLeave
        btnSisma.BackgroundImage = btnBlueRound.BackgroundImage
        btnSisma.Cursor = Cursors.Default
    End Sub

    Private Sub btnSisma_MouseMove(sender As Object, e As MouseEventArgs) Handles btnSisma.MouseMove
        btnSisma.BackgroundImage = btnBedgeRound.BackgroundImage
        btnSisma.Cursor = Cursors.Hand
    End Sub

#End Region

#Region "Start Day And Date"
    Private Sub HatzegYomDate()
        lblDate.Text = Format(Today.Date, "dd/MM/yyyy")

        Dim dtme As Date
        ' Parses the label text back into a date using the current culture's date order.
        dtme = CDate(lblDate.Text)

        Yom = DatePart(DateInterval.Day, dtme)
        Chodesh = DatePart(DateInterval.Month, dtme)
        Shana = DatePart(DateInterval.Year, dtme)

        ' Must run after Yom, Chodesh and Shana are set above, because HafochLoazi builds its date
        ' from them.
        HafochLoazi()
        Dim dw As Integer
        dw = Today.DayOfWeek
        ' DayOfWeek counts Sunday as 0, so the +1 sends Sunday to case 1 and Saturday to case 7.
        Select Case dw + 1
            Case 1
                lblDay.Text = "יום ראשון"
            Case 2
                lblDay.Text = "יום שני"
            Case 3
                lblDay.Text = "יום שלישי"
            Case 4
                lblDay.Text = "יום רביעי"
            Case 5
                lblDay.Text = "יום חמישי"
            Case 6
                lblDay.Text = "יום שישי"
            Case 7
                lblDay.Text = "יום שבת"
        End Select
    End Sub

    Public Sub HafochLoazi()

        Dim dteTemp As Integer()
        dteTemp = LoaziToHeb(New Date(Shana, Chodesh, Yom))

        ' Maps the day number to its Hebrew letters, so 15 becomes "טו" and 16 becomes "טז"; the
        ' year is shown later as a plain number.
        With dteTemp(2).ToString
            If .Equals("1") Then
                Ivri = "א"
            ElseIf .Equals("2") Then
                Ivri = "ב"
            ElseIf .Equals("3") Then
                Ivri = "ג"
            ElseIf .Equals("4") Then
                Ivri = "ד"
            ElseIf .Equals("5") Then
                Ivri = "ה"
            ElseIf .Equals("6") Then
                Ivri = "ו"
            ElseIf .Equals("7") Then
                Ivri = "ז"
            ElseIf .Equals("8") Then
                Ivri = "ח"
            ElseIf .Equals("9") Then
                Ivri = "ט"
            ElseIf .Equals("10") Then
                Ivri = "י"
            ElseIf .Equals("11") Then
                Ivri = "יא"
            ElseIf .Equals("12") Then
                Ivri = "יב"
            ElseIf .Equals("13") Then
                Ivri = "יג"
            ElseIf .Equals("14") Then
                Ivri = "יד"
            ElseIf .Equals("15") Then
                Ivri = "טו"
            ElseIf .Equals("16") Then
                Ivri = "טז"
            ElseIf .Equals("17") Then
                Ivri = "יז"
            ElseIf .Equals("18") Then
                Ivri = "יח"
            ElseIf .Equals("19") Then
                Ivri = "יט"
            ElseIf .Equals("20") Then
                Ivri = "כ"
            ElseIf .Equals("21") Then
                Ivri = "כא"
            ElseIf .Equals("22") Then
                Ivri = "כב"
            ElseIf .Equals("23") Then
                Ivri = "כג"
            ElseIf .Equals("24") Then
                Ivri = "כד"
            ElseIf .Equals("25") Then
                Ivri = "כה"
            ElseIf .Equals("26") Then
                Ivri = "כו"
            ElseIf .Equals("27") Then
                Ivri = "כז"
            ElseIf .Equals("28") Then
                Ivri = "כח"
            ElseIf .Equals("29") Then
                Ivri = "כט"
            ElseIf .Equals("30") Then
                Ivri = "ל"
            ElseIf .Equals("31") Then
                Ivri = "לא"
            End If
        End With

        ' In a leap year month 6 is Adar I and month 7 Adar II, and each month after them comes one later.
        Dim Meuberet As Boolean = New Globalization.HebrewCalendar().IsLeapYear(dteTemp(0))
        Dim AdarBet As Boolean = Meuberet And dteTemp(1) = 7
        ' In a leap year, month 7 (Adar II) becomes 6 with AdarBet True and gets the suffix " ב";
        ' month 6 stays 6 and gets " א"; month 8 becomes 7 and is shown as Nisan.
        If Meuberet And dteTemp(1) > 6 Then dteTemp(1) -= 1
        With dteTemp(1).ToString
            If .Equals("1") Then
                Ivri &= " בתשרי"
            ElseIf .Equals("2") Then
                Ivri &= " בחשון"
            ElseIf .Equals("3") Then
                Ivri &= " בכסלו"
            ElseIf .Equals("4") Then
                Ivri &= " בטבת"
            ElseIf .Equals("5") Then
                Ivri &= " בשבט"
            ElseIf .Equals("6") Then
                Ivri &= " באדר"
            ElseIf .Equals("7") Then
                Ivri &= " בניסן"
            ElseIf .Equals("8") Then
                Ivri &= " באייר"
            ElseIf .Equals("9") Then
                Ivri &= " בסיון"
            ElseIf .Equals("10") Then
                Ivri &= " בתמוז"
            ElseIf .Equals("11") Then
                Ivri &= " באב"
            ElseIf .Equals("12") Then
                Ivri &= " באלול"
            End If
        End With
        If Meuberet And dteTemp(1) = 6 Then Ivri &= If(AdarBet, " ב", " א")
        lblHebrew.Text = Ivri & " שנת " & dteTemp(0).ToString
    End Sub

    Private Sub tmrNow_Tick(sender As Object, e As EventArgs) Handles tmrNow.Tick
        lblTime.Text = Format(Now, "HH:mm:ss")

        ' Characters 7 and 8 of HH:mm:ss are the seconds, so a tick that shows "10:20:45" shows a
        ' new ad; a tick that repeats within such a second picks again.
        If Mid$(lblTime.Text, 7, 2) = "00" Or Mid$(lblTime.Text, 7, 2) = "15" Or Mid$(lblTime.Text, 7, 2) = "30" Or Mid$(lblTime.Text, 7, 2) = "45" Then HatzegAds()


    End Sub

#End Region

#Region "Video"

    Private Sub btnVideo_Click(sender As Object, e As EventArgs) Handles btnVideo.Click
        Peilut &= "לחץ על הדרכת וידאו" & Now & vbNewLine
        Cursor = Cursors.WaitCursor

        ' Shell-executes the address, which opens it in the default browser.
        Process.Start("https://www.tasksite.example/mesimot/")
        Application.DoEvents()

        Cursor = Cursors.Default

    End Sub

    Private Sub btnVideo_MouseLeave(sender As Object, e As EventArgs) Handles btnVideo.MouseLeave
        btnVideo.BackgroundImage = btnBlueRound.BackgroundImage
        btnVideo.Cursor = Cursors.Default

    End Sub

    Private Sub btnVideo_MouseMove(sender As Object, e As MouseEventArgs) Handles btnVideo.MouseMove
        btnVideo.BackgroundImage = btnBedgeRound.BackgroundImage
        btnVideo.Cursor = Cursors.Hand

    End Sub
#End Region

#Region "Gibuy"
    ''' <summary>
    ''' Logs the click, then opens the backup window modally.
    ''' </summary>
    Private Sub btnGibuy_Click(sender As Object, e As EventArgs) Handles btnGibuy.Click
        Peilut &= "לחץ על גיבוי נתונים" & Now & vbNewLine
        frmGibuy.ShowDialog()
    End Sub

    Private Sub btnGibuy_MouseLeave(sender As Object, e As EventArgs) Handles btnGibuy.MouseLeave
        btnGibuy.BackgroundImage = btnBlueRound.BackgroundImage
        btnGibuy.Cursor = Cursors.Default
    End Sub

    Private Sub btnGibuy_MouseMove(sender As Object, e As MouseEventArgs) Handles btnGibuy.MouseMove
        btnGibuy.BackgroundImage = btnBedgeRound.BackgroundImage
        btnGibuy.Cursor = Cursors.Hand
    End Sub

#End Region

#Region "Showmypc"
    ''' <summary>
    ''' Process.Start throws when Showmypc.exe is not in the application folder; the Catch then
    ''' offers to download it.
    ''' </summary>
    Private Sub btnRemote_Click(sender As Object, e As EventArgs) Handles btnRemote.Click
        Peilut &= "לחץ על סיוע מרחוק" & Now & vbNewLine
        Try
            Process.Start(App_Path() & "\Showmypc.exe")

        Catch ex As Exception

            Dim Response As Integer
            Dim TextToMsgBox As String = ""
            TextToMsgBox = "קובץ הפעלת סיוע מרחוק" & vbNewLine
            TextToMsgBox &= "ShowMyPcNow" & vbNewLine
            TextToMsgBox &= "אינו קיים בגרסה זו" & vbNewLine
            TextToMsgBox &= vbNewLine
            TextToMsgBox &= "כדי להפעיל קובץ זה, יש לבצע הורדה מהאינטרנט" & vbNewLine
            TextToMsgBox &= "האם ברצונך לבצע זאת כעת" & vbNewLine

            Response = MsgBox(TextToMsgBox, MsgBoxStyle.ApplicationModal + MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "קובץ לא קיים")
            If Response = MsgBoxResult.Yes Then
                Try
                    Cursor = Cursors.WaitCursor
                    Dim URL = "https://www.downloads.example/showmypc.exe"
                    Dim FileCopyName As String = App_Path() & "\Showmypc.exe"
                    ' Arguments: no user name or password, no progress UI, a 500000 ms connection
                    ' timeout, and overwrite of an existing file. The call returns only after the
                    ' download ends.
                    My.Computer.Network.DownloadFile(URL, FileCopyName, "", "", False, 500000, True)
                    Cursor = Cursors.Default

                    TextToMsgBox = "ההורדה מתבצעת כעת. גודל הקובץ הוא כ 2 מגהביט" & vbNewLine
                    TextToMsgBox &= vbNewLine
                    TextToMsgBox &= "נסה להפעיל את הסיוע מרחוק בעוד מספר דקות" & vbNewLine
                    MsgBox(TextToMsgBox, MsgBoxStyle.ApplicationModal + MsgBoxStyle.Information + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "הורדה החלה")

                Catch ex2 As Exception
                    ' Shows the download error and leaves with the cursor reset.
                    MsgBox(ex2.Message)
                    Cursor = Cursors.Default
                    Exit Sub
                End Try
            End If
        End Try

    End Sub

    Private Sub btnRemote_MouseLeave(sender As Object, e As EventArgs) Handles btnRemote.MouseLeave
        btnRemote.BackgroundImage = btnBlueRound.BackgroundImage
        btnRemote.Cursor = Cursors.Default

    End Sub

    Private Sub btnRemote_MouseMove(sender As Object, e As MouseEventArgs) Handles btnRemote.MouseMove
        btnRemote.BackgroundImage = btnBedgeRound.BackgroundImage
        btnRemote.Cursor = Cursors.Hand

    End Sub
#End Region

#Region "Shonot"
    Private Sub btnShonotWebSite_Click(sender As Object, e As EventArgs) Handles btnShonotWebSite.Click
        Peilut &= "לחץ על מה חדש" & Now & vbNewLine
        Cursor = Cursors.WaitCursor

        Process.Start("https://tasksite.example")
        Application.DoEvents()

        Cursor = Cursors.Default

    End Sub

    Private Sub btnShonotWebSite_MouseLeave(sender As Object, e As EventArgs) Handles btnShonotWebSite.MouseLeave
        btnShonotWebSite.BackgroundImage = btnBlueRound.BackgroundImage
        btnShonotWebSite.Cursor = Cursors.Default

    End Sub

    Private Sub btnShonotWebSite_MouseMove(sender As Object, e As MouseEventArgs) Handles btnShonotWebSite.MouseMove
        btnShonotWebSite.BackgroundImage = btnBedgeRound.BackgroundImage
        btnShonotWebSite.Cursor = Cursors.Hand

    End Sub

#End Region

#Region "Contact"
    Private Sub btnContact_Click(sender As Object, e As EventArgs) Handles btnContact.Click
        Peilut &= "לחץ על שליחת אי-מייל" & Now & vbNewLine
        ' Sets the shared DayarimPeulaIndicator to 11 before frmEmail opens modally.
        DayarimPeulaIndicator = 11
        frmEmail.ShowDialog()
    End Sub

    Private Sub btnContact_MouseLeave(sender As Object, e As EventArgs) Handles btnContact.MouseLeave
        btnContact.BackgroundImage = btnBlueRound.BackgroundImage
        btnContact.Cursor = Cursors.Default

    End Sub

    Private Sub btnContact_MouseMove(sender As Object, e As MouseEventArgs) Handles btnContact.MouseMove
        btnContact.BackgroundImage = btnBedgeRound.BackgroundImage
        btnContact.Cursor = Cursors.Hand

    End Sub
#End Region

#End Region

#Region "Tizkorot"
    ''' <summary>
    ''' Reloads the grid from tblTizkoret using ButzaIndex, the two date pickers and the search box,
    ''' and opens the connection if needed and closes it at the end.
    ''' </summary>
    Private Sub LoadTizkorot()
        ' Access reads # date literals month first, so the picker values are formatted MM/dd/yyyy.
        Dim dtMe As String = dteMeTaarich.Value.ToString("MM/dd/yyyy")
        Dim dtAd As String = dteAdTaarich.Value.ToString("MM/dd/yyyy")

        If con.State = ConnectionState.Closed Then
            con.Open()
        End If

        dsTZ.Clear()
        ' Any ButzaIndex other than 1, 2 or 3 leaves sqlTZ with the previous query.
        Select Case ButzaIndex
            Case 1
                sqlTZ = "SELECT TizkoretId,TDate,TTime,Butza,Tizkoret FROM tblTizkoret WHERE (Butza = True) AND (TDate Between #" & dtMe & "# And #" & dtAd & "#) ORDER BY TDate DESC,TTime DESC"

            Case 2
                sqlTZ = "SELECT TizkoretId,TDate,TTime,Butza,Tizkoret FROM tblTizkoret WHERE (Butza = False) AND (TDate Between #" & dtMe & "# And #" & dtAd & "#) ORDER BY TDate DESC,TTime DESC"

            Case 3
                sqlTZ = "SELECT TizkoretId,TDate,TTime,Butza,Tizkoret FROM tblTizkoret WHERE (TDate Between #" & dtMe & "# And #" & dtAd & "#) ORDER BY TDate DESC,TTime DESC"


        End Select

        ' A non-empty search replaces the whole query and ignores both the status filter and the
        ' date range, matching the text anywhere in the date, the time or the task.
        If Not String.IsNullOrEmpty(txtSearch.Text) Then
            sqlTZ = "SELECT TizkoretId,TDate,TTime,Butza,Tizkoret FROM tblTizkoret WHERE ((TDate  LIKE ?) OR " _
                                                    & "(TTime  LIKE ?) OR " _
                                                    & "(Tizkoret  LIKE ?))" _
                                                    & "ORDER BY TDate DESC,TTime DESC"
        End If

        daTZ = New OleDbDataAdapter(sqlTZ, con)
        ' OleDb binds ? placeholders by position and ignores parameter names, so these three must
        ' stay in the order of the placeholders.
        If Not String.IsNullOrEmpty(txtSearch.Text) Then
            daTZ.SelectCommand.Parameters.AddWithValue("@TDate", "%" & txtSearch.Text & "%")
            daTZ.SelectCommand.Parameters.AddWithValue("@TTime", "%" & txtSearch.Text & "%")
            daTZ.SelectCommand.Parameters.AddWithValue("@Tizkoret", "%" & txtSearch.Text & "%")
        End If
        daTZ.Fill(dsTZ, "TizkoretList")

        MaxRowsTZ = dsTZ.Tables("TizkoretList").Rows.Count

        lblSachMesimot.Text = "סך הכל " & MaxRowsTZ & " משימות"

        ' Columns are addressed by index in SELECT order: 0 TizkoretId, 1 TDate, 2 TTime, 3 Butza,
        ' 4 Tizkoret.
        With dtgTizkoret
            .DataSource = dsTZ.Tables("TizkoretList")
            .Columns(0).HeaderText = "קוד תזכורת"
            ' Hidden, but CellEndEdit and CellEnter read the id from this column.
            .Columns(0).Visible = False

            .Columns(1).HeaderText = "תאריך"
            .Columns(1).Width = 70
            .Columns(1).DefaultCellStyle.Format = "dd/MM/yyyy"
            .Columns(1).ReadOnly = True


            .Columns(2).HeaderText = "שעה"
            .Columns(2).Width = 40
            .Columns(2).DefaultCellStyle.Format = "t"
            .Columns(2).ReadOnly = True


            .Columns(3).HeaderText = "בוצע"
            .Columns(3).Width = 40
            ' Editable checkbox; CellEndEdit writes its value straight to the database.
            .Columns(3).ReadOnly = False

            .Columns(4).HeaderText = "משימה"
            .Columns(4).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            .Columns(4).ReadOnly = False

        End With

        con.Close()
    End Sub

#Region "CheckClickDataGrid"


    ''' <summary>
    ''' Moving focus to the save button ends the grid's edit, so a click on a checkbox reaches
    ''' CellEndEdit and is stored at once.
    ''' </summary>
    Private Sub dtgTizkoret_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dtgTizkoret.CellContentClick
        txtGetOutFromGrid.Text = "ccc"

        btnSaveTizkoret.Focus()

        txtGetOutFromGrid.Text = "ccc4"

    End Sub


    Private Sub dtgTizkoret_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles dtgTizkoret.CellEndEdit
        If con.State = ConnectionState.Closed Then
            con.Open()
        End If

        Dim MarkedRow As Integer = dtgTizkoret.CurrentRow.Index

        Dim uId As Integer = CInt(dtgTizkoret(0, MarkedRow).Value)
        ' Column 3 holds Butza, the done flag edited in the grid.
        Dim uB As Boolean = CBool(dtgTizkoret(3, MarkedRow).Value)

        ' Skips rows whose id cell converts to 0.
        If uId = 0 Then
            Exit Sub
        End If

        ' uB becomes "True" or "False" in the text, which Access SQL accepts as boolean literals.
        Dim sqlBut As String = "UPDATE tblTizkoret SET Butza = " & uB & " WHERE TizkoretId = " & uId

        Dim cmd2 As New OleDbCommand

        With cmd2
            .CommandText = sqlBut
            .Connection = con
            .ExecuteNonQuery()
        End With

        con.Close()

        Exit Sub
    End Sub

    Private Sub dtgTizkoret_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dtgTizkoret.CellEnter
        Dim MarkedRow As Integer = dtgTizkoret.CurrentRow.Index
        ' From this point on, errors are ignored: an empty id cell or a failed load leaves
        ' TizkoretIdChoose and the form fields as they were.
        On Error Resume Next
        TizkoretIdChoose = dtgTizkoret(0, MarkedRow).Value.ToString
        HatzegTizkoret()

    End Sub

#End Region

#Region "DayarimPeula"

    ''' <summary>
    ''' Loads the chosen row into the date picker, the time box and the task box; Rows(0) throws
    ''' when the id matches no row.
    ''' </summary>
    Private Sub HatzegTizkoret()

        dsUP.Clear()
        sqlUP = "SELECT TizkoretId,TDate,TTime,Butza,Tizkoret FROM tblTizkoret WHERE TizkoretId = " & TizkoretIdChoose
        daUP = New OleDbDataAdapter(sqlUP, con)
        daUP.Fill(dsUP, "TizkoretShow")
        MaxRowsUP = dsUP.Tables("TizkoretShow").Rows.Count

        txtTDate.Value = dsUP.Tables("TizkoretShow").Rows(0)("TDate")
        txtTTime.Text = Format(dsUP.Tables("TizkoretShow").Rows(0)("TTime"), "HH:mm")
        txtTizkoret.Text = dsUP.Tables("TizkoretShow").Rows(0)("Tizkoret")

    End Sub

#End Region

#Region "Radio Butza"
    ''' <summary>
    ''' These handlers do not test Checked, so they also run when their button is cleared, and a
    ''' switch can reload the grid more than once.
    ''' </summary>
    Private Sub optButza_CheckedChanged(sender As Object, e As EventArgs) Handles optButza.CheckedChanged
        ButzaIndex = 1
        LoadTizkorot()
    End Sub

    Private Sub optLoButza_CheckedChanged(sender As Object, e As EventArgs) Handles optLoButza.CheckedChanged
        ButzaIndex = 2
        LoadTizkorot()
    End Sub

    Private Sub optHakol_CheckedChanged(sender As Object, e As EventArgs) Handles optHakol.CheckedChanged
        ButzaIndex = 3
        LoadTizkorot()
    End Sub

#End Region

#Region "Nake Tofes"

    ''' <summary>
    ''' Resets the form for a new task; clearing txtSearch raises TextChanged and reloads the grid
    ''' when it had text.
    ''' </summary>
    Private Sub NakeTofes()
        txtSearch.Text = ""

        txtTDate.Value = Today.Date
        txtTTime.Text = Format(Now, "HH:mm")
        txtTizkoret.Text = ""

        txtTizkoret.Focus()
    End Sub

#End Region

#Region "Search DTG"
    ''' <summary>
    ''' Every change to the search text reruns the query.
    ''' </summary>
    Private Sub txtSearch_TextChanged(sender As Object, e As EventArgs) Handles txtSearch.TextChanged
        LoadTizkorot()
    End Sub

#End Region

#Region "Save Tizkoret"

    Private Sub btnSaveTizkoret_Click(sender As Object, e As EventArgs) Handles btnSaveTizkoret.Click
        If String.IsNullOrEmpty(txtTizkoret.Text) Then
            MsgBox("לא הוקלדה משימה חדשה", MsgBoxStyle.ApplicationModal + MsgBoxStyle.Critical, "שגיאה")
            txtTizkoret.Focus()
            Exit Sub
        End If

        If con.State = ConnectionState.Closed Then
            con.Open()
        End If

        dsSV.Clear()
        ' The whole table is loaded only to give the command builder the schema it needs to
        ' generate the INSERT.
        sqlSV = "SELECT *FROM tblTizkoret"
        daSV = New OleDbDataAdapter(sqlSV, con)
        daSV.Fill(dsSV, "NewTizkoret")

        Dim cmdBuilder As New OleDbCommandBuilder(daSV)

        Dim newr As DataRow = dsSV.Tables("NewTizkoret").NewRow()
        With newr
            ' The date is stored from the picker's displayed text and converted by the date
            ' column; Butza is not set here.
            .Item("TDate") = txtTDate.Text
            .Item("TTime") = txtTTime.Text
            .Item("Tizkoret") = txtTizkoret.Text
        End With

        dsSV.Tables("NewTizkoret").Rows.Add(newr)

        ' The builder generates the INSERT; con was opened above and is closed after it.
        daSV.Update(dsSV, "NewTizkoret")

        con.Close()

        Peilut &= "נשמרה הודעה חדשה" & Now & vbNewLine
        NakeTofes()
        LoadTizkorot()

    End Sub

    Private Sub btnSaveTizkoret_MouseLeave(sender As Object, e As EventArgs) Handles btnSaveTizkoret.MouseLeave
        btnSaveTizkoret.BackgroundImage = btnBlueRound.BackgroundImage
        btnSaveTizkoret.Cursor = Cursors.Default

    End Sub

    Private Sub btnSaveTizkoret_MouseMove(sender As Object, e As MouseEventArgs) Handles btnSaveTizkoret.MouseMove
        btnSaveTizkoret.BackgroundImage = btnLightGreenRound.BackgroundImage
        btnSaveTizkoret.Cursor = Cursors.Hand

    End Sub

#End Region

#Region "Rashi"
    Private Sub txtTTime_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtTTime.KeyPress
        ' Only digits and ':' pass; every other key is swallowed.
        e.Handled = Not (Char.IsDigit(e.KeyChar) Or e.KeyChar = ":")
    End Sub

    Private Sub txtTTime_LostFocus(sender As Object, e As EventArgs) Handles txtTTime.LostFocus
        ' Compares text, not numbers: "24:00" fails because "24" > "23", and "9:30" fails because
        ' "9:" sorts after "23", while "09:30" passes.
        If Mid$(txtTTime.Text, 1, 2) < "00" Or Mid$(txtTTime.Text, 1, 2) > "23" Or Mid$(txtTTime.Text, 4) < "00" Or Mid$(txtTTime.Text, 4) > "59" Then
            MsgBox("השעה לא הוקלדה כראוי, נא בדוק שוב", MsgBoxStyle.MsgBoxRight + MsgBoxStyle.ApplicationModal + MsgBoxStyle.Critical, "שגיאת שעה")
            txtTTime.Focus()
        Else
        End If
    End Sub

    Private Sub chkYear_CheckedChanged(sender As Object, e As EventArgs) Handles chkYear.CheckedChanged
        If chkYear.Checked = True Then
            ' The string is converted to a Date with the current culture, so these are read as
            ' day/month/year. LoadTizkorot runs whether the box was checked or cleared.
            dteMeTaarich.Value = "01/01/" & DatePart(DateInterval.Year, Now)
            dteAdTaarich.Value = "31/12/" & DatePart(DateInterval.Year, Now)

        End If

        LoadTizkorot()
    End Sub


    Private Sub chkMonth_CheckedChanged(sender As Object, e As EventArgs) Handles chkMonth.CheckedChanged
        If chkMonth.Checked = True Then
            dteMeTaarich.Value = "01/" & DatePart(DateInterval.Month, Now) & "/" & DatePart(DateInterval.Year, Now)
            ' DaysInMonth gives the last day, for example 29 for month 2 in a leap year, so the
            ' range covers the whole current month.
            dteAdTaarich.Value = Date.DaysInMonth(DatePart(DateInterval.Year, Now), DatePart(DateInterval.Month, Now)) & "/" & DatePart(DateInterval.Month, Now) & "/" & DatePart(DateInterval.Year, Now)

        End If

        LoadTizkorot()

    End Sub
    ''' <summary>
    ''' Logs the ad title, then opens the ad link through NavigateWebURL.
    ''' </summary>
    Private Sub lblAdClickHere_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lblAdClickHere.LinkClicked
        Peilut &= "פרסומת נלחצה: " & lblAdTitle.Text & vbNewLine

        NavigateWebURL(AdUrl)
    End Sub

    Private Sub picAd_Click(sender As Object, e As EventArgs) Handles picAd.Click
        Peilut &= "תמונה נלחצה: " & lblAdTitle.Text & vbNewLine

        NavigateWebURL(AdUrl)
    End Sub

    Private Sub chkToday_CheckedChanged(sender As Object, e As EventArgs) Handles chkToday.CheckedChanged
        If chkToday.Checked = True Then
            ' Both ends of the range are today, so only today's tasks are listed, unless the
            ' search box overrides the query.
            dteMeTaarich.Value = Format(Today.Date, "dd/MM/yyyy")
            dteAdTaarich.Value = Format(Today.Date, "dd/MM/yyyy")

        End If

        LoadTizkorot()

    End Sub

    ''' <summary>
    ''' Overwrites the date, time and text of the task in TizkoretIdChoose with the form fields,
    ''' then clears the form and reloads the grid.
    ''' </summary>
    Private Sub btnMesimaUpdate_Click(sender As Object, e As EventArgs) Handles btnMesimaUpdate.Click

        If String.IsNullOrEmpty(txtTizkoret.Text) Then
            MsgBox("לא הוקלדו פרטי משימה", MsgBoxStyle.ApplicationModal + MsgBoxStyle.Critical, "שגיאה")
            txtTizkoret.Focus()
            Exit Sub
        End If

        dsUP.Clear()
        ' Butza is left out, so an update never changes the done flag; including TizkoretId gives
        ' the command builder the key for its WHERE clause.
        sqlUP = "SELECT TizkoretId,TDate,TTime,Tizkoret FROM tblTizkoret WHERE TizkoretId = " & TizkoretIdChoose
        daUP = New OleDbDataAdapter(sqlUP, con)
        daUP.Fill(dsUP, "TizkoretIdkun")
        If dsUP.Tables("TizkoretIdkun").Rows.Count < 1 Then
            MsgBox("לא נבחרה משימה לעדכון", MsgBoxStyle.ApplicationModal + MsgBoxStyle.Critical, "שגיאה")
            Exit Sub
        End If

        Dim cmdBuilder As New OleDbCommandBuilder(daUP)

        dsUP.Tables("TizkoretIdkun").Rows(0)("TDate") = txtTDate.Text
        dsUP.Tables("TizkoretIdkun").Rows(0)("TTime") = txtTTime.Text
        dsUP.Tables("TizkoretIdkun").Rows(0)("Tizkoret") = txtTizkoret.Text

        ' The builder generates the UPDATE, and Update opens and closes con itself.
        daUP.Update(dsUP, "TizkoretIdkun")

        Peilut &= "עדכן הודעה קיימת" & Now & vbNewLine
        NakeTofes()
        LoadTizkorot()
    End Sub

    ''' <summary>
    ''' Deletes the task in TizkoretIdChoose at once, with no confirmation.
    ''' </summary>
    Private Sub btnMesimaDelete_Click(sender As Object, e As EventArgs) Handles btnMesimaDelete.Click
        dsDE.Clear()
        sqlDE = "DELETE FROM tblTizkoret WHERE TizkoretId = " & TizkoretIdChoose
        daDE = New OleDbDataAdapter(sqlDE, con)
        ' Fill executes its command as given, here the DELETE statement; no rows come back, and
        ' only the deletion matters.
        daDE.Fill(dsDE, "TizkoretDelete")

        Peilut &= "מחק הודעה קיימת" & Now & vbNewLine
        NakeTofes()
        LoadTizkorot()
    End Sub

    Private Sub txtTizkoret_TextChanged(sender As Object, e As EventArgs) Handles txtTizkoret.TextChanged

    End Sub

    Private Sub btnNew_Click(sender As Object, e As EventArgs) Handles btnNew.Click
        NakeTofes()


    End Sub
    ''' <summary>
    ''' Opens only absolute http or https addresses and ignores anything else; a named browser is
    ''' tried first, and the default handler is used if it fails to start.
    ''' </summary>
    Private Sub NavigateWebURL(URL As String, Optional browser As String = "default")
        Dim target As Uri = Nothing
        If Not Uri.TryCreate(URL, UriKind.Absolute, target) OrElse _
            (target.Scheme <> Uri.UriSchemeHttp AndAlso target.Scheme <> Uri.UriSchemeHttps) Then
            Exit Sub
        End If
        ' Uses the normalized form of the parsed address for the launch.
        URL = target.AbsoluteUri

        If browser <> "default" Then
            Try
                System.Diagnostics.Process.Start(browser, URL)
            Catch ex As Exception
                System.Diagnostics.Process.Start(URL)
            End Try
        Else

            System.Diagnostics.Process.Start(URL)
        End If
    End Sub


#End Region

#End Region

End Class
