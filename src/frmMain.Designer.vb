<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.mnuTafrit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuShonot = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSisma = New System.Windows.Forms.ToolStripMenuItem()
        Me.tmrNow = New System.Windows.Forms.Timer(Me.components)
        Me.lblDate = New System.Windows.Forms.Label()
        Me.lblTime = New System.Windows.Forms.Label()
        Me.lblDay = New System.Windows.Forms.Label()
        Me.tlpPticha = New System.Windows.Forms.TableLayoutPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblVersion = New System.Windows.Forms.Label()
        Me.lblHebrew = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.tlpMesimot = New System.Windows.Forms.TableLayoutPanel()
        Me.lstAdsInSoftware = New System.Windows.Forms.ListBox()
        Me.tlpSave = New System.Windows.Forms.TableLayoutPanel()
        Me.btnNew = New System.Windows.Forms.Button()
        Me.btnSaveTizkoret = New System.Windows.Forms.Button()
        Me.btnMesimaDelete = New System.Windows.Forms.Button()
        Me.btnMesimaUpdate = New System.Windows.Forms.Button()
        Me.lblSachMesimot = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.chkYear = New System.Windows.Forms.RadioButton()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.chkMonth = New System.Windows.Forms.RadioButton()
        Me.chkToday = New System.Windows.Forms.RadioButton()
        Me.txtTTime = New System.Windows.Forms.MaskedTextBox()
        Me.tlpBetweenDates = New System.Windows.Forms.TableLayoutPanel()
        Me.dteAdTaarich = New System.Windows.Forms.DateTimePicker()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.dteMeTaarich = New System.Windows.Forms.DateTimePicker()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtTizkoret = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.dtgTizkoret = New System.Windows.Forms.DataGridView()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.txtTDate = New System.Windows.Forms.DateTimePicker()
        Me.txtSearch = New System.Windows.Forms.TextBox()
        Me.lblSearch = New System.Windows.Forms.Label()
        Me.txtGetOutFromGrid = New System.Windows.Forms.TextBox()
        Me.optLoButza = New System.Windows.Forms.RadioButton()
        Me.optButza = New System.Windows.Forms.RadioButton()
        Me.optHakol = New System.Windows.Forms.RadioButton()
        Me.tlpRashi = New System.Windows.Forms.TableLayoutPanel()
        Me.tlpAd = New System.Windows.Forms.TableLayoutPanel()
        Me.lblAdTitle = New System.Windows.Forms.Label()
        Me.lblAdClickHere = New System.Windows.Forms.LinkLabel()
        Me.picAd = New System.Windows.Forms.PictureBox()
        Me.tlpCommands = New System.Windows.Forms.TableLayoutPanel()
        Me.wbrContact = New System.Windows.Forms.WebBrowser()
        Me.btnSisma = New System.Windows.Forms.Button()
        Me.btnRemote = New System.Windows.Forms.Button()
        Me.btnVideo = New System.Windows.Forms.Button()
        Me.btnGibuy = New System.Windows.Forms.Button()
        Me.btnContact = New System.Windows.Forms.Button()
        Me.btnShonotWebSite = New System.Windows.Forms.Button()
        Me.tlpButtons = New System.Windows.Forms.TableLayoutPanel()
        Me.btnLightGreenRound = New System.Windows.Forms.Button()
        Me.btnLightBlueRound = New System.Windows.Forms.Button()
        Me.btnBedgeRound = New System.Windows.Forms.Button()
        Me.btnBlueRound = New System.Windows.Forms.Button()
        Me.btnGreenSqr = New System.Windows.Forms.Button()
        Me.btnBlueSqr = New System.Windows.Forms.Button()
        Me.tlpTimeDate = New System.Windows.Forms.TableLayoutPanel()
        Me.picTitle = New System.Windows.Forms.PictureBox()
        Me.tlpPticha.SuspendLayout()
        Me.tlpMesimot.SuspendLayout()
        Me.tlpSave.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.tlpBetweenDates.SuspendLayout()
        CType(Me.dtgTizkoret, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpRashi.SuspendLayout()
        Me.tlpAd.SuspendLayout()
        CType(Me.picAd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpCommands.SuspendLayout()
        Me.tlpButtons.SuspendLayout()
        Me.tlpTimeDate.SuspendLayout()
        CType(Me.picTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'mnuTafrit
        '
        Me.mnuTafrit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuExit})
        Me.mnuTafrit.Name = "mnuTafrit"
        Me.mnuTafrit.Size = New System.Drawing.Size(53, 20)
        Me.mnuTafrit.Text = "תפריט"
        '
        'mnuExit
        '
        Me.mnuExit.Name = "mnuExit"
        Me.mnuExit.Size = New System.Drawing.Size(103, 22)
        Me.mnuExit.Text = "יציאה"
        '
        'mnuShonot
        '
        Me.mnuShonot.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSisma})
        Me.mnuShonot.Name = "mnuShonot"
        Me.mnuShonot.Size = New System.Drawing.Size(47, 20)
        Me.mnuShonot.Text = "שונות"
        '
        'mnuSisma
        '
        Me.mnuSisma.Name = "mnuSisma"
        Me.mnuSisma.Size = New System.Drawing.Size(174, 22)
        Me.mnuSisma.Text = "הגדר סיסמת תוכנה"
        '
        'tmrNow
        '
        Me.tmrNow.Enabled = True
        Me.tmrNow.Interval = 1000
        '
        'lblDate
        '
        Me.lblDate.AutoSize = True
        Me.lblDate.BackColor = System.Drawing.Color.Transparent
        Me.lblDate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblDate.ForeColor = System.Drawing.Color.OliveDrab
        Me.lblDate.Location = New System.Drawing.Point(792, 45)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(191, 16)
        Me.lblDate.TabIndex = 280
        Me.lblDate.Text = "00/00/0000"
        Me.lblDate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTime
        '
        Me.lblTime.AutoSize = True
        Me.lblTime.BackColor = System.Drawing.Color.Transparent
        Me.lblTime.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblTime.ForeColor = System.Drawing.Color.OliveDrab
        Me.lblTime.Location = New System.Drawing.Point(792, 13)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(191, 32)
        Me.lblTime.TabIndex = 279
        Me.lblTime.Text = "00:00:00"
        Me.lblTime.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDay
        '
        Me.lblDay.AutoSize = True
        Me.lblDay.BackColor = System.Drawing.Color.Transparent
        Me.lblDay.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDay.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblDay.ForeColor = System.Drawing.Color.OliveDrab
        Me.lblDay.Location = New System.Drawing.Point(792, 77)
        Me.lblDay.Name = "lblDay"
        Me.lblDay.Size = New System.Drawing.Size(191, 17)
        Me.lblDay.TabIndex = 278
        Me.lblDay.Text = "יום ראשון"
        Me.lblDay.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tlpPticha
        '
        Me.tlpPticha.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.tlpPticha.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.tlpPticha.ColumnCount = 4
        Me.tlpPticha.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpPticha.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpPticha.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpPticha.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpPticha.Controls.Add(Me.Label1, 0, 0)
        Me.tlpPticha.Controls.Add(Me.lblVersion, 0, 1)
        Me.tlpPticha.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpPticha.Location = New System.Drawing.Point(202, 628)
        Me.tlpPticha.Name = "tlpPticha"
        Me.tlpPticha.RowCount = 2
        Me.tlpPticha.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpPticha.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpPticha.Size = New System.Drawing.Size(787, 35)
        Me.tlpPticha.TabIndex = 287
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Narkisim", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label1.Location = New System.Drawing.Point(594, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(190, 17)
        Me.Label1.TabIndex = 283
        Me.Label1.Text = "גרסה נוכחית:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblVersion
        '
        Me.lblVersion.AutoSize = True
        Me.lblVersion.BackColor = System.Drawing.Color.Transparent
        Me.lblVersion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblVersion.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblVersion.ForeColor = System.Drawing.Color.MintCream
        Me.lblVersion.Location = New System.Drawing.Point(594, 17)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(190, 18)
        Me.lblVersion.TabIndex = 282
        Me.lblVersion.Text = "00.00.00.00"
        Me.lblVersion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblHebrew
        '
        Me.lblHebrew.AutoSize = True
        Me.lblHebrew.BackColor = System.Drawing.Color.Transparent
        Me.lblHebrew.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblHebrew.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblHebrew.ForeColor = System.Drawing.Color.OliveDrab
        Me.lblHebrew.Location = New System.Drawing.Point(792, 61)
        Me.lblHebrew.Name = "lblHebrew"
        Me.lblHebrew.Size = New System.Drawing.Size(191, 16)
        Me.lblHebrew.TabIndex = 292
        Me.lblHebrew.Text = "א חשון תשעו"
        Me.lblHebrew.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(792, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(191, 13)
        Me.Label3.TabIndex = 290
        Me.Label3.Text = "בס""ד"
        '
        'tlpMesimot
        '
        Me.tlpMesimot.BackColor = System.Drawing.Color.Transparent
        Me.tlpMesimot.ColumnCount = 4
        Me.tlpMesimot.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.0!))
        Me.tlpMesimot.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.0!))
        Me.tlpMesimot.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 65.0!))
        Me.tlpMesimot.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.tlpMesimot.Controls.Add(Me.lstAdsInSoftware, 0, 4)
        Me.tlpMesimot.Controls.Add(Me.tlpSave, 3, 1)
        Me.tlpMesimot.Controls.Add(Me.lblSachMesimot, 0, 3)
        Me.tlpMesimot.Controls.Add(Me.TableLayoutPanel1, 2, 3)
        Me.tlpMesimot.Controls.Add(Me.txtTTime, 1, 2)
        Me.tlpMesimot.Controls.Add(Me.tlpBetweenDates, 2, 4)
        Me.tlpMesimot.Controls.Add(Me.Label5, 2, 1)
        Me.tlpMesimot.Controls.Add(Me.txtTizkoret, 2, 2)
        Me.tlpMesimot.Controls.Add(Me.Label27, 1, 1)
        Me.tlpMesimot.Controls.Add(Me.dtgTizkoret, 0, 0)
        Me.tlpMesimot.Controls.Add(Me.Label28, 0, 1)
        Me.tlpMesimot.Controls.Add(Me.txtTDate, 0, 2)
        Me.tlpMesimot.Controls.Add(Me.txtSearch, 2, 5)
        Me.tlpMesimot.Controls.Add(Me.lblSearch, 0, 5)
        Me.tlpMesimot.Controls.Add(Me.txtGetOutFromGrid, 0, 4)
        Me.tlpMesimot.Controls.Add(Me.optLoButza, 3, 3)
        Me.tlpMesimot.Controls.Add(Me.optButza, 3, 4)
        Me.tlpMesimot.Controls.Add(Me.optHakol, 3, 5)
        Me.tlpMesimot.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpMesimot.Location = New System.Drawing.Point(202, 103)
        Me.tlpMesimot.Name = "tlpMesimot"
        Me.tlpMesimot.RowCount = 6
        Me.tlpMesimot.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 60.0!))
        Me.tlpMesimot.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.tlpMesimot.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 35.0!))
        Me.tlpMesimot.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpMesimot.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpMesimot.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpMesimot.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpMesimot.Size = New System.Drawing.Size(787, 362)
        Me.tlpMesimot.TabIndex = 395
        '
        'lstAdsInSoftware
        '
        Me.lstAdsInSoftware.FormattingEnabled = True
        Me.lstAdsInSoftware.Location = New System.Drawing.Point(652, 305)
        Me.lstAdsInSoftware.Name = "lstAdsInSoftware"
        Me.lstAdsInSoftware.Size = New System.Drawing.Size(38, 17)
        Me.lstAdsInSoftware.TabIndex = 400
        '
        'tlpSave
        '
        Me.tlpSave.ColumnCount = 2
        Me.tlpSave.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpSave.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpSave.Controls.Add(Me.btnNew, 0, 1)
        Me.tlpSave.Controls.Add(Me.btnSaveTizkoret, 0, 0)
        Me.tlpSave.Controls.Add(Me.btnMesimaDelete, 1, 1)
        Me.tlpSave.Controls.Add(Me.btnMesimaUpdate, 1, 0)
        Me.tlpSave.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpSave.Location = New System.Drawing.Point(3, 167)
        Me.tlpSave.Name = "tlpSave"
        Me.tlpSave.RowCount = 2
        Me.tlpMesimot.SetRowSpan(Me.tlpSave, 2)
        Me.tlpSave.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpSave.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpSave.Size = New System.Drawing.Size(114, 102)
        Me.tlpSave.TabIndex = 399
        '
        'btnNew
        '
        Me.btnNew.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnNew.Location = New System.Drawing.Point(60, 54)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(51, 45)
        Me.btnNew.TabIndex = 399
        Me.btnNew.Text = "חדש"
        Me.btnNew.UseVisualStyleBackColor = True
        '
        'btnSaveTizkoret
        '
        Me.btnSaveTizkoret.BackColor = System.Drawing.Color.Transparent
        Me.btnSaveTizkoret.BackgroundImage = My.Resources.Resources.box_blue
        Me.btnSaveTizkoret.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnSaveTizkoret.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSaveTizkoret.FlatAppearance.BorderSize = 0
        Me.btnSaveTizkoret.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnSaveTizkoret.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSaveTizkoret.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnSaveTizkoret.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.btnSaveTizkoret.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnSaveTizkoret.Location = New System.Drawing.Point(60, 3)
        Me.btnSaveTizkoret.Name = "btnSaveTizkoret"
        Me.btnSaveTizkoret.Size = New System.Drawing.Size(51, 45)
        Me.btnSaveTizkoret.TabIndex = 393
        Me.btnSaveTizkoret.Text = "שמור"
        Me.btnSaveTizkoret.UseVisualStyleBackColor = False
        '
        'btnMesimaDelete
        '
        Me.btnMesimaDelete.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnMesimaDelete.Location = New System.Drawing.Point(3, 54)
        Me.btnMesimaDelete.Name = "btnMesimaDelete"
        Me.btnMesimaDelete.Size = New System.Drawing.Size(51, 45)
        Me.btnMesimaDelete.TabIndex = 398
        Me.btnMesimaDelete.Text = "מחק"
        Me.btnMesimaDelete.UseVisualStyleBackColor = True
        '
        'btnMesimaUpdate
        '
        Me.btnMesimaUpdate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnMesimaUpdate.Location = New System.Drawing.Point(3, 3)
        Me.btnMesimaUpdate.Name = "btnMesimaUpdate"
        Me.btnMesimaUpdate.Size = New System.Drawing.Size(51, 45)
        Me.btnMesimaUpdate.TabIndex = 397
        Me.btnMesimaUpdate.Text = "עדכן"
        Me.btnMesimaUpdate.UseVisualStyleBackColor = True
        '
        'lblSachMesimot
        '
        Me.lblSachMesimot.AutoSize = True
        Me.lblSachMesimot.BackColor = System.Drawing.Color.Transparent
        Me.tlpMesimot.SetColumnSpan(Me.lblSachMesimot, 2)
        Me.lblSachMesimot.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblSachMesimot.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblSachMesimot.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblSachMesimot.Location = New System.Drawing.Point(634, 272)
        Me.lblSachMesimot.Name = "lblSachMesimot"
        Me.lblSachMesimot.Size = New System.Drawing.Size(150, 30)
        Me.lblSachMesimot.TabIndex = 397
        Me.lblSachMesimot.Text = "סך הכל 0 משימות"
        Me.lblSachMesimot.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.chkYear, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label9, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.chkMonth, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.chkToday, 1, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(123, 275)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(505, 24)
        Me.TableLayoutPanel1.TabIndex = 397
        '
        'chkYear
        '
        Me.chkYear.AutoSize = True
        Me.chkYear.BackColor = System.Drawing.Color.WhiteSmoke
        Me.chkYear.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkYear.ForeColor = System.Drawing.Color.Black
        Me.chkYear.Location = New System.Drawing.Point(3, 3)
        Me.chkYear.Name = "chkYear"
        Me.chkYear.Size = New System.Drawing.Size(121, 18)
        Me.chkYear.TabIndex = 403
        Me.chkYear.Text = "שנה נוכחית"
        Me.chkYear.UseVisualStyleBackColor = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label9.Location = New System.Drawing.Point(382, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(120, 24)
        Me.Label9.TabIndex = 400
        Me.Label9.Text = "שנה תאריכים ל:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkMonth
        '
        Me.chkMonth.AutoSize = True
        Me.chkMonth.BackColor = System.Drawing.Color.WhiteSmoke
        Me.chkMonth.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkMonth.ForeColor = System.Drawing.Color.Black
        Me.chkMonth.Location = New System.Drawing.Point(130, 3)
        Me.chkMonth.Name = "chkMonth"
        Me.chkMonth.Size = New System.Drawing.Size(120, 18)
        Me.chkMonth.TabIndex = 402
        Me.chkMonth.Text = "חודש נוכחי"
        Me.chkMonth.UseVisualStyleBackColor = False
        '
        'chkToday
        '
        Me.chkToday.AutoSize = True
        Me.chkToday.BackColor = System.Drawing.Color.WhiteSmoke
        Me.chkToday.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkToday.ForeColor = System.Drawing.Color.Black
        Me.chkToday.Location = New System.Drawing.Point(256, 3)
        Me.chkToday.Name = "chkToday"
        Me.chkToday.Size = New System.Drawing.Size(120, 18)
        Me.chkToday.TabIndex = 401
        Me.chkToday.Text = "היום בלבד"
        Me.chkToday.UseVisualStyleBackColor = False
        '
        'txtTTime
        '
        Me.txtTTime.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTTime.Location = New System.Drawing.Point(634, 180)
        Me.txtTTime.Mask = "00:00"
        Me.txtTTime.Name = "txtTTime"
        Me.txtTTime.Size = New System.Drawing.Size(56, 20)
        Me.txtTTime.TabIndex = 397
        Me.txtTTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtTTime.ValidatingType = GetType(Date)
        '
        'tlpBetweenDates
        '
        Me.tlpBetweenDates.ColumnCount = 5
        Me.tlpBetweenDates.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.tlpBetweenDates.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.tlpBetweenDates.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpBetweenDates.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.tlpBetweenDates.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpBetweenDates.Controls.Add(Me.dteAdTaarich, 4, 0)
        Me.tlpBetweenDates.Controls.Add(Me.Label8, 3, 0)
        Me.tlpBetweenDates.Controls.Add(Me.dteMeTaarich, 2, 0)
        Me.tlpBetweenDates.Controls.Add(Me.Label6, 0, 0)
        Me.tlpBetweenDates.Controls.Add(Me.Label7, 1, 0)
        Me.tlpBetweenDates.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpBetweenDates.Location = New System.Drawing.Point(123, 305)
        Me.tlpBetweenDates.Name = "tlpBetweenDates"
        Me.tlpBetweenDates.RowCount = 1
        Me.tlpBetweenDates.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpBetweenDates.Size = New System.Drawing.Size(505, 26)
        Me.tlpBetweenDates.TabIndex = 397
        '
        'dteAdTaarich
        '
        Me.dteAdTaarich.CustomFormat = "dd/MM/yyyy"
        Me.dteAdTaarich.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dteAdTaarich.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dteAdTaarich.Location = New System.Drawing.Point(3, 3)
        Me.dteAdTaarich.Name = "dteAdTaarich"
        Me.dteAdTaarich.RightToLeftLayout = True
        Me.dteAdTaarich.Size = New System.Drawing.Size(97, 20)
        Me.dteAdTaarich.TabIndex = 399
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label8.Location = New System.Drawing.Point(106, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(69, 26)
        Me.Label8.TabIndex = 400
        Me.Label8.Text = "עד תאריך:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dteMeTaarich
        '
        Me.dteMeTaarich.CustomFormat = "dd/MM/yyyy"
        Me.dteMeTaarich.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dteMeTaarich.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dteMeTaarich.Location = New System.Drawing.Point(181, 3)
        Me.dteMeTaarich.Name = "dteMeTaarich"
        Me.dteMeTaarich.RightToLeftLayout = True
        Me.dteMeTaarich.Size = New System.Drawing.Size(95, 20)
        Me.dteMeTaarich.TabIndex = 398
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.LightGray
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label6.Location = New System.Drawing.Point(357, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(145, 26)
        Me.Label6.TabIndex = 398
        Me.Label6.Text = "טווח תאריכי משימות"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label7.Location = New System.Drawing.Point(282, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(69, 26)
        Me.Label7.TabIndex = 399
        Me.Label7.Text = "מתאריך:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label5.Location = New System.Drawing.Point(123, 164)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(505, 13)
        Me.Label5.TabIndex = 395
        Me.Label5.Text = "פרטי משימה:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtTizkoret
        '
        Me.txtTizkoret.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTizkoret.Location = New System.Drawing.Point(123, 180)
        Me.txtTizkoret.Multiline = True
        Me.txtTizkoret.Name = "txtTizkoret"
        Me.txtTizkoret.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtTizkoret.Size = New System.Drawing.Size(505, 89)
        Me.txtTizkoret.TabIndex = 368
        Me.txtTizkoret.Text = "ועד בית - רחוב לדוגמה 1 עיר לדוגמה"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label27.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label27.Location = New System.Drawing.Point(634, 164)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(56, 13)
        Me.Label27.TabIndex = 365
        Me.Label27.Text = "שעה:"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dtgTizkoret
        '
        Me.dtgTizkoret.AllowUserToAddRows = False
        Me.dtgTizkoret.AllowUserToDeleteRows = False
        Me.dtgTizkoret.BackgroundColor = System.Drawing.Color.White
        Me.dtgTizkoret.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.tlpMesimot.SetColumnSpan(Me.dtgTizkoret, 4)
        Me.dtgTizkoret.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtgTizkoret.Location = New System.Drawing.Point(3, 3)
        Me.dtgTizkoret.Name = "dtgTizkoret"
        Me.dtgTizkoret.Size = New System.Drawing.Size(781, 158)
        Me.dtgTizkoret.TabIndex = 359
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label28.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label28.Location = New System.Drawing.Point(696, 164)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(88, 13)
        Me.Label28.TabIndex = 364
        Me.Label28.Text = "תאריך:"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtTDate
        '
        Me.txtTDate.CustomFormat = "dd/MM/yyyy"
        Me.txtTDate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.txtTDate.Location = New System.Drawing.Point(696, 180)
        Me.txtTDate.Name = "txtTDate"
        Me.txtTDate.RightToLeftLayout = True
        Me.txtTDate.Size = New System.Drawing.Size(88, 20)
        Me.txtTDate.TabIndex = 363
        '
        'txtSearch
        '
        Me.txtSearch.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSearch.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSearch.Location = New System.Drawing.Point(123, 337)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(505, 20)
        Me.txtSearch.TabIndex = 391
        '
        'lblSearch
        '
        Me.lblSearch.AutoSize = True
        Me.lblSearch.BackColor = System.Drawing.Color.Transparent
        Me.tlpMesimot.SetColumnSpan(Me.lblSearch, 2)
        Me.lblSearch.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblSearch.Font = New System.Drawing.Font("Narkisim", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblSearch.ForeColor = System.Drawing.Color.Black
        Me.lblSearch.Location = New System.Drawing.Point(634, 334)
        Me.lblSearch.Name = "lblSearch"
        Me.lblSearch.Size = New System.Drawing.Size(150, 28)
        Me.lblSearch.TabIndex = 392
        Me.lblSearch.Text = "חפש משימה לפי מילים"
        Me.lblSearch.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtGetOutFromGrid
        '
        Me.txtGetOutFromGrid.Location = New System.Drawing.Point(751, 305)
        Me.txtGetOutFromGrid.Name = "txtGetOutFromGrid"
        Me.txtGetOutFromGrid.Size = New System.Drawing.Size(33, 20)
        Me.txtGetOutFromGrid.TabIndex = 390
        Me.txtGetOutFromGrid.Visible = False
        '
        'optLoButza
        '
        Me.optLoButza.AutoSize = True
        Me.optLoButza.BackColor = System.Drawing.Color.LightGray
        Me.optLoButza.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optLoButza.ForeColor = System.Drawing.Color.Black
        Me.optLoButza.Location = New System.Drawing.Point(3, 275)
        Me.optLoButza.Name = "optLoButza"
        Me.optLoButza.Size = New System.Drawing.Size(114, 24)
        Me.optLoButza.TabIndex = 388
        Me.optLoButza.Text = "לא בוצע"
        Me.optLoButza.UseVisualStyleBackColor = False
        '
        'optButza
        '
        Me.optButza.AutoSize = True
        Me.optButza.BackColor = System.Drawing.Color.LightGray
        Me.optButza.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optButza.ForeColor = System.Drawing.Color.Black
        Me.optButza.Location = New System.Drawing.Point(3, 305)
        Me.optButza.Name = "optButza"
        Me.optButza.Size = New System.Drawing.Size(114, 26)
        Me.optButza.TabIndex = 387
        Me.optButza.Text = "בוצע"
        Me.optButza.UseVisualStyleBackColor = False
        '
        'optHakol
        '
        Me.optHakol.AutoSize = True
        Me.optHakol.BackColor = System.Drawing.Color.LightGray
        Me.optHakol.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optHakol.ForeColor = System.Drawing.Color.Black
        Me.optHakol.Location = New System.Drawing.Point(3, 337)
        Me.optHakol.Name = "optHakol"
        Me.optHakol.Size = New System.Drawing.Size(114, 22)
        Me.optHakol.TabIndex = 389
        Me.optHakol.Text = "הכל"
        Me.optHakol.UseVisualStyleBackColor = False
        '
        'tlpRashi
        '
        Me.tlpRashi.BackColor = System.Drawing.Color.Transparent
        Me.tlpRashi.ColumnCount = 2
        Me.tlpRashi.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 80.0!))
        Me.tlpRashi.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpRashi.Controls.Add(Me.tlpAd, 0, 2)
        Me.tlpRashi.Controls.Add(Me.tlpCommands, 1, 1)
        Me.tlpRashi.Controls.Add(Me.tlpPticha, 0, 3)
        Me.tlpRashi.Controls.Add(Me.tlpTimeDate, 0, 0)
        Me.tlpRashi.Controls.Add(Me.tlpMesimot, 0, 1)
        Me.tlpRashi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpRashi.Location = New System.Drawing.Point(0, 0)
        Me.tlpRashi.Name = "tlpRashi"
        Me.tlpRashi.RowCount = 4
        Me.tlpRashi.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.tlpRashi.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 70.0!))
        Me.tlpRashi.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.tlpRashi.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.tlpRashi.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpRashi.Size = New System.Drawing.Size(992, 666)
        Me.tlpRashi.TabIndex = 396
        '
        'tlpAd
        '
        Me.tlpAd.BackColor = System.Drawing.Color.Transparent
        Me.tlpAd.ColumnCount = 2
        Me.tlpAd.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 65.0!))
        Me.tlpAd.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 35.0!))
        Me.tlpAd.Controls.Add(Me.lblAdTitle, 0, 0)
        Me.tlpAd.Controls.Add(Me.lblAdClickHere, 0, 2)
        Me.tlpAd.Controls.Add(Me.picAd, 1, 0)
        Me.tlpAd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpAd.Location = New System.Drawing.Point(202, 471)
        Me.tlpAd.Name = "tlpAd"
        Me.tlpAd.RowCount = 3
        Me.tlpAd.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpAd.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpAd.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpAd.Size = New System.Drawing.Size(787, 151)
        Me.tlpAd.TabIndex = 398
        '
        'lblAdTitle
        '
        Me.lblAdTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblAdTitle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAdTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblAdTitle.ForeColor = System.Drawing.Color.Green
        Me.lblAdTitle.Location = New System.Drawing.Point(279, 0)
        Me.lblAdTitle.Name = "lblAdTitle"
        Me.tlpAd.SetRowSpan(Me.lblAdTitle, 2)
        Me.lblAdTitle.Size = New System.Drawing.Size(505, 130)
        Me.lblAdTitle.TabIndex = 352
        Me.lblAdTitle.Text = "Ad Text Line 1"
        Me.lblAdTitle.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblAdClickHere
        '
        Me.lblAdClickHere.AutoSize = True
        Me.lblAdClickHere.BackColor = System.Drawing.Color.Transparent
        Me.lblAdClickHere.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAdClickHere.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblAdClickHere.Location = New System.Drawing.Point(279, 130)
        Me.lblAdClickHere.Name = "lblAdClickHere"
        Me.lblAdClickHere.Size = New System.Drawing.Size(505, 21)
        Me.lblAdClickHere.TabIndex = 351
        Me.lblAdClickHere.TabStop = True
        Me.lblAdClickHere.Text = "לחץ כאן"
        Me.lblAdClickHere.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picAd
        '
        Me.picAd.BackColor = System.Drawing.Color.Transparent
        Me.picAd.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picAd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picAd.Location = New System.Drawing.Point(3, 3)
        Me.picAd.Name = "picAd"
        Me.tlpAd.SetRowSpan(Me.picAd, 3)
        Me.picAd.Size = New System.Drawing.Size(270, 145)
        Me.picAd.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picAd.TabIndex = 362
        Me.picAd.TabStop = False
        '
        'tlpCommands
        '
        Me.tlpCommands.BackColor = System.Drawing.Color.Transparent
        Me.tlpCommands.ColumnCount = 1
        Me.tlpCommands.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpCommands.Controls.Add(Me.wbrContact, 0, 6)
        Me.tlpCommands.Controls.Add(Me.btnSisma, 0, 0)
        Me.tlpCommands.Controls.Add(Me.btnRemote, 0, 1)
        Me.tlpCommands.Controls.Add(Me.btnVideo, 0, 2)
        Me.tlpCommands.Controls.Add(Me.btnGibuy, 0, 3)
        Me.tlpCommands.Controls.Add(Me.btnContact, 0, 4)
        Me.tlpCommands.Controls.Add(Me.btnShonotWebSite, 0, 5)
        Me.tlpCommands.Controls.Add(Me.tlpButtons, 0, 7)
        Me.tlpCommands.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpCommands.Location = New System.Drawing.Point(3, 103)
        Me.tlpCommands.Name = "tlpCommands"
        Me.tlpCommands.RowCount = 8
        Me.tlpRashi.SetRowSpan(Me.tlpCommands, 3)
        Me.tlpCommands.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tlpCommands.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tlpCommands.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tlpCommands.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tlpCommands.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tlpCommands.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tlpCommands.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpCommands.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpCommands.Size = New System.Drawing.Size(193, 560)
        Me.tlpCommands.TabIndex = 397
        '
        'wbrContact
        '
        Me.wbrContact.Location = New System.Drawing.Point(3, 519)
        Me.wbrContact.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wbrContact.Name = "wbrContact"
        Me.wbrContact.ScriptErrorsSuppressed = True
        Me.wbrContact.Size = New System.Drawing.Size(187, 20)
        Me.wbrContact.TabIndex = 278
        '
        'btnSisma
        '
        Me.btnSisma.BackColor = System.Drawing.Color.Transparent
        Me.btnSisma.BackgroundImage = My.Resources.Resources.blank_badge_blue
        Me.btnSisma.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSisma.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSisma.FlatAppearance.BorderSize = 0
        Me.btnSisma.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnSisma.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSisma.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnSisma.ForeColor = System.Drawing.Color.LavenderBlush
        Me.btnSisma.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSisma.Location = New System.Drawing.Point(3, 3)
        Me.btnSisma.Name = "btnSisma"
        Me.btnSisma.Size = New System.Drawing.Size(187, 80)
        Me.btnSisma.TabIndex = 207
        Me.btnSisma.Text = "סיסמת כניסה"
        Me.btnSisma.UseVisualStyleBackColor = False
        '
        'btnRemote
        '
        Me.btnRemote.BackColor = System.Drawing.Color.Transparent
        Me.btnRemote.BackgroundImage = My.Resources.Resources.blank_badge_blue
        Me.btnRemote.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnRemote.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnRemote.FlatAppearance.BorderSize = 0
        Me.btnRemote.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnRemote.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRemote.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnRemote.ForeColor = System.Drawing.Color.LavenderBlush
        Me.btnRemote.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnRemote.Location = New System.Drawing.Point(3, 89)
        Me.btnRemote.Name = "btnRemote"
        Me.btnRemote.Size = New System.Drawing.Size(187, 80)
        Me.btnRemote.TabIndex = 212
        Me.btnRemote.Text = "סיוע מרחוק"
        Me.btnRemote.UseVisualStyleBackColor = False
        '
        'btnVideo
        '
        Me.btnVideo.BackColor = System.Drawing.Color.Transparent
        Me.btnVideo.BackgroundImage = My.Resources.Resources.blank_badge_blue
        Me.btnVideo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnVideo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnVideo.FlatAppearance.BorderSize = 0
        Me.btnVideo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnVideo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnVideo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnVideo.ForeColor = System.Drawing.Color.LavenderBlush
        Me.btnVideo.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnVideo.Location = New System.Drawing.Point(3, 175)
        Me.btnVideo.Name = "btnVideo"
        Me.btnVideo.Size = New System.Drawing.Size(187, 80)
        Me.btnVideo.TabIndex = 210
        Me.btnVideo.Text = "הדרכת וידאו"
        Me.btnVideo.UseVisualStyleBackColor = False
        '
        'btnGibuy
        '
        Me.btnGibuy.BackColor = System.Drawing.Color.Transparent
        Me.btnGibuy.BackgroundImage = My.Resources.Resources.blank_badge_blue
        Me.btnGibuy.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnGibuy.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnGibuy.FlatAppearance.BorderSize = 0
        Me.btnGibuy.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnGibuy.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGibuy.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnGibuy.ForeColor = System.Drawing.Color.LavenderBlush
        Me.btnGibuy.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnGibuy.Location = New System.Drawing.Point(3, 261)
        Me.btnGibuy.Name = "btnGibuy"
        Me.btnGibuy.Size = New System.Drawing.Size(187, 80)
        Me.btnGibuy.TabIndex = 211
        Me.btnGibuy.Text = "גיבוי נתונים"
        Me.btnGibuy.UseVisualStyleBackColor = False
        '
        'btnContact
        '
        Me.btnContact.BackColor = System.Drawing.Color.Transparent
        Me.btnContact.BackgroundImage = My.Resources.Resources.blank_badge_blue
        Me.btnContact.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnContact.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnContact.FlatAppearance.BorderSize = 0
        Me.btnContact.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnContact.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnContact.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnContact.ForeColor = System.Drawing.Color.LavenderBlush
        Me.btnContact.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnContact.Location = New System.Drawing.Point(3, 347)
        Me.btnContact.Name = "btnContact"
        Me.btnContact.Size = New System.Drawing.Size(187, 80)
        Me.btnContact.TabIndex = 215
        Me.btnContact.Text = "שלח אי-מייל"
        Me.btnContact.UseVisualStyleBackColor = False
        '
        'btnShonotWebSite
        '
        Me.btnShonotWebSite.BackColor = System.Drawing.Color.Transparent
        Me.btnShonotWebSite.BackgroundImage = My.Resources.Resources.blank_badge_blue
        Me.btnShonotWebSite.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnShonotWebSite.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnShonotWebSite.FlatAppearance.BorderSize = 0
        Me.btnShonotWebSite.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnShonotWebSite.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnShonotWebSite.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnShonotWebSite.ForeColor = System.Drawing.Color.LavenderBlush
        Me.btnShonotWebSite.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnShonotWebSite.Location = New System.Drawing.Point(3, 433)
        Me.btnShonotWebSite.Name = "btnShonotWebSite"
        Me.btnShonotWebSite.Size = New System.Drawing.Size(187, 80)
        Me.btnShonotWebSite.TabIndex = 214
        Me.btnShonotWebSite.Text = "מה חדש?"
        Me.btnShonotWebSite.UseVisualStyleBackColor = False
        '
        'tlpButtons
        '
        Me.tlpButtons.BackColor = System.Drawing.Color.Transparent
        Me.tlpButtons.ColumnCount = 6
        Me.tlpButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tlpButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tlpButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tlpButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tlpButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tlpButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tlpButtons.Controls.Add(Me.btnLightGreenRound, 0, 0)
        Me.tlpButtons.Controls.Add(Me.btnLightBlueRound, 0, 0)
        Me.tlpButtons.Controls.Add(Me.btnBedgeRound, 0, 0)
        Me.tlpButtons.Controls.Add(Me.btnBlueRound, 1, 0)
        Me.tlpButtons.Controls.Add(Me.btnGreenSqr, 2, 0)
        Me.tlpButtons.Controls.Add(Me.btnBlueSqr, 3, 0)
        Me.tlpButtons.Location = New System.Drawing.Point(50, 539)
        Me.tlpButtons.Name = "tlpButtons"
        Me.tlpButtons.RowCount = 2
        Me.tlpButtons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpButtons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpButtons.Size = New System.Drawing.Size(140, 18)
        Me.tlpButtons.TabIndex = 289
        '
        'btnLightGreenRound
        '
        Me.btnLightGreenRound.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnLightGreenRound.BackColor = System.Drawing.Color.Transparent
        Me.btnLightGreenRound.BackgroundImage = My.Resources.Resources.button_blank_green_01
        Me.btnLightGreenRound.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnLightGreenRound.FlatAppearance.BorderSize = 0
        Me.btnLightGreenRound.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnLightGreenRound.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLightGreenRound.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnLightGreenRound.ForeColor = System.Drawing.Color.Lavender
        Me.btnLightGreenRound.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnLightGreenRound.Location = New System.Drawing.Point(82, 3)
        Me.btnLightGreenRound.Name = "btnLightGreenRound"
        Me.btnLightGreenRound.Size = New System.Drawing.Size(1, 1)
        Me.btnLightGreenRound.TabIndex = 277
        Me.btnLightGreenRound.UseVisualStyleBackColor = False
        Me.btnLightGreenRound.Visible = False
        '
        'btnLightBlueRound
        '
        Me.btnLightBlueRound.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnLightBlueRound.BackColor = System.Drawing.Color.Transparent
        Me.btnLightBlueRound.BackgroundImage = My.Resources.Resources.button_blank_blue_01
        Me.btnLightBlueRound.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnLightBlueRound.FlatAppearance.BorderSize = 0
        Me.btnLightBlueRound.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnLightBlueRound.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLightBlueRound.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnLightBlueRound.ForeColor = System.Drawing.Color.Lavender
        Me.btnLightBlueRound.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnLightBlueRound.Location = New System.Drawing.Point(105, 3)
        Me.btnLightBlueRound.Name = "btnLightBlueRound"
        Me.btnLightBlueRound.Size = New System.Drawing.Size(1, 1)
        Me.btnLightBlueRound.TabIndex = 276
        Me.btnLightBlueRound.UseVisualStyleBackColor = False
        Me.btnLightBlueRound.Visible = False
        '
        'btnBedgeRound
        '
        Me.btnBedgeRound.BackColor = System.Drawing.Color.Transparent
        Me.btnBedgeRound.BackgroundImage = My.Resources.Resources.blank_badge_orange
        Me.btnBedgeRound.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnBedgeRound.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnBedgeRound.FlatAppearance.BorderSize = 0
        Me.btnBedgeRound.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnBedgeRound.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBedgeRound.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnBedgeRound.ForeColor = System.Drawing.Color.Blue
        Me.btnBedgeRound.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnBedgeRound.Location = New System.Drawing.Point(120, 3)
        Me.btnBedgeRound.Name = "btnBedgeRound"
        Me.btnBedgeRound.Size = New System.Drawing.Size(17, 1)
        Me.btnBedgeRound.TabIndex = 196
        Me.btnBedgeRound.UseVisualStyleBackColor = False
        Me.btnBedgeRound.Visible = False
        '
        'btnBlueRound
        '
        Me.btnBlueRound.BackColor = System.Drawing.Color.Transparent
        Me.btnBlueRound.BackgroundImage = My.Resources.Resources.blank_badge_blue
        Me.btnBlueRound.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnBlueRound.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnBlueRound.FlatAppearance.BorderSize = 0
        Me.btnBlueRound.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnBlueRound.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBlueRound.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnBlueRound.ForeColor = System.Drawing.Color.Blue
        Me.btnBlueRound.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnBlueRound.Location = New System.Drawing.Point(51, 3)
        Me.btnBlueRound.Name = "btnBlueRound"
        Me.btnBlueRound.Size = New System.Drawing.Size(17, 1)
        Me.btnBlueRound.TabIndex = 195
        Me.btnBlueRound.UseVisualStyleBackColor = False
        Me.btnBlueRound.Visible = False
        '
        'btnGreenSqr
        '
        Me.btnGreenSqr.BackColor = System.Drawing.Color.Transparent
        Me.btnGreenSqr.BackgroundImage = My.Resources.Resources.box_green
        Me.btnGreenSqr.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnGreenSqr.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnGreenSqr.FlatAppearance.BorderSize = 0
        Me.btnGreenSqr.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnGreenSqr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGreenSqr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnGreenSqr.ForeColor = System.Drawing.Color.Blue
        Me.btnGreenSqr.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnGreenSqr.Location = New System.Drawing.Point(28, 3)
        Me.btnGreenSqr.Name = "btnGreenSqr"
        Me.btnGreenSqr.Size = New System.Drawing.Size(17, 1)
        Me.btnGreenSqr.TabIndex = 200
        Me.btnGreenSqr.UseVisualStyleBackColor = False
        Me.btnGreenSqr.Visible = False
        '
        'btnBlueSqr
        '
        Me.btnBlueSqr.BackColor = System.Drawing.Color.Transparent
        Me.btnBlueSqr.BackgroundImage = My.Resources.Resources.box_blue
        Me.btnBlueSqr.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnBlueSqr.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnBlueSqr.FlatAppearance.BorderSize = 0
        Me.btnBlueSqr.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnBlueSqr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBlueSqr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnBlueSqr.ForeColor = System.Drawing.Color.Blue
        Me.btnBlueSqr.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnBlueSqr.Location = New System.Drawing.Point(3, 3)
        Me.btnBlueSqr.Name = "btnBlueSqr"
        Me.btnBlueSqr.Size = New System.Drawing.Size(19, 1)
        Me.btnBlueSqr.TabIndex = 199
        Me.btnBlueSqr.UseVisualStyleBackColor = False
        Me.btnBlueSqr.Visible = False
        '
        'tlpTimeDate
        '
        Me.tlpTimeDate.BackColor = System.Drawing.Color.Transparent
        Me.tlpTimeDate.ColumnCount = 2
        Me.tlpRashi.SetColumnSpan(Me.tlpTimeDate, 2)
        Me.tlpTimeDate.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpTimeDate.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 80.0!))
        Me.tlpTimeDate.Controls.Add(Me.picTitle, 1, 0)
        Me.tlpTimeDate.Controls.Add(Me.lblDay, 0, 4)
        Me.tlpTimeDate.Controls.Add(Me.lblTime, 0, 1)
        Me.tlpTimeDate.Controls.Add(Me.lblDate, 0, 2)
        Me.tlpTimeDate.Controls.Add(Me.lblHebrew, 0, 3)
        Me.tlpTimeDate.Controls.Add(Me.Label3, 0, 0)
        Me.tlpTimeDate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpTimeDate.Location = New System.Drawing.Point(3, 3)
        Me.tlpTimeDate.Name = "tlpTimeDate"
        Me.tlpTimeDate.RowCount = 5
        Me.tlpTimeDate.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpTimeDate.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.tlpTimeDate.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpTimeDate.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpTimeDate.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpTimeDate.Size = New System.Drawing.Size(986, 94)
        Me.tlpTimeDate.TabIndex = 397
        '
        'picTitle
        '
        Me.picTitle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picTitle.Image = My.Resources.Resources.MesimotTitle
        Me.picTitle.Location = New System.Drawing.Point(3, 3)
        Me.picTitle.Name = "picTitle"
        Me.tlpTimeDate.SetRowSpan(Me.picTitle, 5)
        Me.picTitle.Size = New System.Drawing.Size(783, 88)
        Me.picTitle.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTitle.TabIndex = 0
        Me.picTitle.TabStop = False
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(992, 666)
        Me.Controls.Add(Me.tlpRashi)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMain"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "תוכנה לניהול משימות - חינם"
        Me.tlpPticha.ResumeLayout(False)
        Me.tlpPticha.PerformLayout()
        Me.tlpMesimot.ResumeLayout(False)
        Me.tlpMesimot.PerformLayout()
        Me.tlpSave.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.tlpBetweenDates.ResumeLayout(False)
        Me.tlpBetweenDates.PerformLayout()
        CType(Me.dtgTizkoret, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlpRashi.ResumeLayout(False)
        Me.tlpAd.ResumeLayout(False)
        Me.tlpAd.PerformLayout()
        CType(Me.picAd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlpCommands.ResumeLayout(False)
        Me.tlpButtons.ResumeLayout(False)
        Me.tlpTimeDate.ResumeLayout(False)
        Me.tlpTimeDate.PerformLayout()
        CType(Me.picTitle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents mnuShonot As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSisma As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTafrit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnSisma As System.Windows.Forms.Button
    Friend WithEvents tmrNow As System.Windows.Forms.Timer
    Friend WithEvents btnVideo As System.Windows.Forms.Button
    Friend WithEvents lblDate As System.Windows.Forms.Label
    Friend WithEvents lblTime As System.Windows.Forms.Label
    Friend WithEvents lblDay As System.Windows.Forms.Label
    Friend WithEvents btnGibuy As System.Windows.Forms.Button
    Friend WithEvents btnRemote As System.Windows.Forms.Button
    Friend WithEvents btnShonotWebSite As System.Windows.Forms.Button
    Friend WithEvents btnContact As System.Windows.Forms.Button
    Friend WithEvents tlpPticha As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents picTitle As System.Windows.Forms.PictureBox
    Friend WithEvents lblHebrew As System.Windows.Forms.Label
    Friend WithEvents tlpMesimot As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtGetOutFromGrid As System.Windows.Forms.TextBox
    Friend WithEvents txtTizkoret As System.Windows.Forms.TextBox
    Friend WithEvents lblSearch As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents optHakol As System.Windows.Forms.RadioButton
    Friend WithEvents optLoButza As System.Windows.Forms.RadioButton
    Friend WithEvents optButza As System.Windows.Forms.RadioButton
    Friend WithEvents dtgTizkoret As System.Windows.Forms.DataGridView
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents txtTDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    Friend WithEvents btnSaveTizkoret As System.Windows.Forms.Button
    Friend WithEvents tlpTimeDate As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tlpRashi As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tlpCommands As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tlpButtons As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnLightGreenRound As System.Windows.Forms.Button
    Friend WithEvents btnLightBlueRound As System.Windows.Forms.Button
    Friend WithEvents btnBedgeRound As System.Windows.Forms.Button
    Friend WithEvents btnBlueRound As System.Windows.Forms.Button
    Friend WithEvents btnGreenSqr As System.Windows.Forms.Button
    Friend WithEvents btnBlueSqr As System.Windows.Forms.Button
    Friend WithEvents tlpBetweenDates As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents dteAdTaarich As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents dteMeTaarich As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtTTime As System.Windows.Forms.MaskedTextBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents chkYear As System.Windows.Forms.RadioButton
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents chkMonth As System.Windows.Forms.RadioButton
    Friend WithEvents chkToday As System.Windows.Forms.RadioButton
    Friend WithEvents lblSachMesimot As System.Windows.Forms.Label
    Friend WithEvents tlpSave As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnMesimaDelete As System.Windows.Forms.Button
    Friend WithEvents btnMesimaUpdate As System.Windows.Forms.Button
    Friend WithEvents btnNew As System.Windows.Forms.Button
    Friend WithEvents wbrContact As System.Windows.Forms.WebBrowser
    Friend WithEvents tlpAd As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblAdTitle As System.Windows.Forms.Label
    Friend WithEvents lblAdClickHere As System.Windows.Forms.LinkLabel
    Friend WithEvents picAd As System.Windows.Forms.PictureBox
    Friend WithEvents lstAdsInSoftware As System.Windows.Forms.ListBox

End Class
