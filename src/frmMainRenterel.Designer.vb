<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMainRenterel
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMainRenterel))
        Me.tlpTime = New System.Windows.Forms.TableLayoutPanel()
        Me.lblDate = New System.Windows.Forms.Label()
        Me.lblDay = New System.Windows.Forms.Label()
        Me.lblTime = New System.Windows.Forms.Label()
        Me.btnPgishot = New System.Windows.Forms.Button()
        Me.btnTizkorot = New System.Windows.Forms.Button()
        Me.tlpButtons = New System.Windows.Forms.TableLayoutPanel()
        Me.lblCurrentVersion = New System.Windows.Forms.Label()
        Me.btnBlue = New System.Windows.Forms.Button()
        Me.btnGreen = New System.Windows.Forms.Button()
        Me.btnBlueRound = New System.Windows.Forms.Button()
        Me.btnGreenRound = New System.Windows.Forms.Button()
        Me.chkZihuy = New System.Windows.Forms.CheckBox()
        Me.lblBasad = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.btnShonot = New System.Windows.Forms.Button()
        Me.tlpStatus = New System.Windows.Forms.TableLayoutPanel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblSochenOrStatus = New System.Windows.Forms.Label()
        Me.lblStatusTochna = New System.Windows.Forms.Label()
        Me.prgYamimLeft = New System.Windows.Forms.ProgressBar()
        Me.tmrNow = New System.Windows.Forms.Timer(Me.components)
        Me.tlpMain = New System.Windows.Forms.TableLayoutPanel()
        Me.wbrMain = New System.Windows.Forms.WebBrowser()
        Me.txtHodaot = New System.Windows.Forms.TextBox()
        Me.btnShidrug = New System.Windows.Forms.Button()
        Me.btnIndex = New System.Windows.Forms.Button()
        Me.btnKartisNew = New System.Windows.Forms.Button()
        Me.tlpEsek = New System.Windows.Forms.TableLayoutPanel()
        Me.btnEsek = New System.Windows.Forms.Button()
        Me.tlpEsekDetails = New System.Windows.Forms.TableLayoutPanel()
        Me.lblKtovetEirMikud = New System.Windows.Forms.Label()
        Me.lblTelFax = New System.Windows.Forms.Label()
        Me.lblEmail = New System.Windows.Forms.LinkLabel()
        Me.lblShem = New System.Windows.Forms.Label()
        Me.imgLogo = New System.Windows.Forms.PictureBox()
        Me.tlpTime.SuspendLayout()
        Me.tlpButtons.SuspendLayout()
        Me.tlpStatus.SuspendLayout()
        Me.tlpMain.SuspendLayout()
        Me.tlpEsek.SuspendLayout()
        Me.tlpEsekDetails.SuspendLayout()
        CType(Me.imgLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tlpTime
        '
        Me.tlpTime.BackColor = System.Drawing.Color.Transparent
        Me.tlpTime.ColumnCount = 1
        Me.tlpTime.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpTime.Controls.Add(Me.lblDate, 0, 2)
        Me.tlpTime.Controls.Add(Me.lblDay, 0, 0)
        Me.tlpTime.Controls.Add(Me.lblTime, 0, 1)
        Me.tlpTime.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpTime.Location = New System.Drawing.Point(705, 47)
        Me.tlpTime.Name = "tlpTime"
        Me.tlpTime.RowCount = 3
        Me.tlpTime.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpTime.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 60.0!))
        Me.tlpTime.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpTime.Size = New System.Drawing.Size(228, 38)
        Me.tlpTime.TabIndex = 1
        '
        'lblDate
        '
        Me.lblDate.AutoSize = True
        Me.lblDate.BackColor = System.Drawing.Color.Transparent
        Me.lblDate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblDate.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.lblDate.Location = New System.Drawing.Point(3, 29)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(222, 9)
        Me.lblDate.TabIndex = 281
        Me.lblDate.Text = "00/00/0000"
        Me.lblDate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDay
        '
        Me.lblDay.AutoSize = True
        Me.lblDay.BackColor = System.Drawing.Color.Transparent
        Me.lblDay.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDay.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblDay.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.lblDay.Location = New System.Drawing.Point(3, 0)
        Me.lblDay.Name = "lblDay"
        Me.lblDay.Size = New System.Drawing.Size(222, 7)
        Me.lblDay.TabIndex = 279
        Me.lblDay.Text = "יום ראשון"
        Me.lblDay.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTime
        '
        Me.lblTime.AutoSize = True
        Me.lblTime.BackColor = System.Drawing.Color.Transparent
        Me.lblTime.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblTime.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblTime.Location = New System.Drawing.Point(3, 7)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(222, 22)
        Me.lblTime.TabIndex = 280
        Me.lblTime.Text = "00:00:00"
        Me.lblTime.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnPgishot
        '
        Me.btnPgishot.BackColor = System.Drawing.Color.Transparent
        Me.btnPgishot.BackgroundImage = Global.Renterel.My.Resources.Resources.RectangleBlue
        Me.btnPgishot.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnPgishot.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnPgishot.FlatAppearance.BorderSize = 0
        Me.btnPgishot.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnPgishot.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPgishot.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnPgishot.ForeColor = System.Drawing.Color.Maroon
        Me.btnPgishot.Image = CType(resources.GetObject("btnPgishot.Image"), System.Drawing.Image)
        Me.btnPgishot.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnPgishot.Location = New System.Drawing.Point(705, 91)
        Me.btnPgishot.Name = "btnPgishot"
        Me.btnPgishot.Size = New System.Drawing.Size(228, 82)
        Me.btnPgishot.TabIndex = 201
        Me.btnPgishot.Text = "פגישות"
        Me.btnPgishot.UseVisualStyleBackColor = False
        '
        'btnTizkorot
        '
        Me.btnTizkorot.BackColor = System.Drawing.Color.Transparent
        Me.btnTizkorot.BackgroundImage = Global.Renterel.My.Resources.Resources.RectangleBlue
        Me.btnTizkorot.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnTizkorot.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnTizkorot.FlatAppearance.BorderSize = 0
        Me.btnTizkorot.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnTizkorot.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTizkorot.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnTizkorot.ForeColor = System.Drawing.Color.Maroon
        Me.btnTizkorot.Image = CType(resources.GetObject("btnTizkorot.Image"), System.Drawing.Image)
        Me.btnTizkorot.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnTizkorot.Location = New System.Drawing.Point(705, 267)
        Me.btnTizkorot.Name = "btnTizkorot"
        Me.btnTizkorot.Size = New System.Drawing.Size(228, 82)
        Me.btnTizkorot.TabIndex = 200
        Me.btnTizkorot.Text = "משימות לביצוע"
        Me.btnTizkorot.UseVisualStyleBackColor = False
        '
        'tlpButtons
        '
        Me.tlpButtons.BackColor = System.Drawing.Color.Transparent
        Me.tlpButtons.ColumnCount = 5
        Me.tlpButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        Me.tlpButtons.Controls.Add(Me.lblCurrentVersion, 4, 0)
        Me.tlpButtons.Controls.Add(Me.btnBlue, 0, 0)
        Me.tlpButtons.Controls.Add(Me.btnGreen, 1, 0)
        Me.tlpButtons.Controls.Add(Me.btnBlueRound, 2, 0)
        Me.tlpButtons.Controls.Add(Me.btnGreenRound, 3, 0)
        Me.tlpButtons.Location = New System.Drawing.Point(3, 3)
        Me.tlpButtons.Name = "tlpButtons"
        Me.tlpButtons.RowCount = 1
        Me.tlpButtons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpButtons.Size = New System.Drawing.Size(4, 23)
        Me.tlpButtons.TabIndex = 199
        '
        'lblCurrentVersion
        '
        Me.lblCurrentVersion.AutoSize = True
        Me.lblCurrentVersion.BackColor = System.Drawing.Color.Transparent
        Me.lblCurrentVersion.Location = New System.Drawing.Point(1, 0)
        Me.lblCurrentVersion.Name = "lblCurrentVersion"
        Me.lblCurrentVersion.Size = New System.Drawing.Size(16, 23)
        Me.lblCurrentVersion.TabIndex = 297
        Me.lblCurrentVersion.Text = "01.01.01.01"
        Me.lblCurrentVersion.Visible = False
        '
        'btnBlue
        '
        Me.btnBlue.BackColor = System.Drawing.Color.Transparent
        Me.btnBlue.BackgroundImage = Global.Renterel.My.Resources.Resources.RectangleBlue
        Me.btnBlue.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnBlue.FlatAppearance.BorderSize = 0
        Me.btnBlue.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBlue.Location = New System.Drawing.Point(11, 3)
        Me.btnBlue.Name = "btnBlue"
        Me.btnBlue.Size = New System.Drawing.Size(1, 14)
        Me.btnBlue.TabIndex = 196
        Me.btnBlue.UseVisualStyleBackColor = False
        Me.btnBlue.Visible = False
        '
        'btnGreen
        '
        Me.btnGreen.BackColor = System.Drawing.Color.Transparent
        Me.btnGreen.BackgroundImage = Global.Renterel.My.Resources.Resources.RectangleGreen
        Me.btnGreen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnGreen.FlatAppearance.BorderSize = 0
        Me.btnGreen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGreen.Location = New System.Drawing.Point(15, 3)
        Me.btnGreen.Name = "btnGreen"
        Me.btnGreen.Size = New System.Drawing.Size(1, 14)
        Me.btnGreen.TabIndex = 197
        Me.btnGreen.UseVisualStyleBackColor = False
        Me.btnGreen.Visible = False
        '
        'btnBlueRound
        '
        Me.btnBlueRound.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnBlueRound.BackColor = System.Drawing.Color.Transparent
        Me.btnBlueRound.BackgroundImage = Global.Renterel.My.Resources.Resources.oie_170313Kl51roDd
        Me.btnBlueRound.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnBlueRound.FlatAppearance.BorderSize = 0
        Me.btnBlueRound.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnBlueRound.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBlueRound.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnBlueRound.ForeColor = System.Drawing.Color.Blue
        Me.btnBlueRound.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnBlueRound.Location = New System.Drawing.Point(19, 3)
        Me.btnBlueRound.Name = "btnBlueRound"
        Me.btnBlueRound.Size = New System.Drawing.Size(1, 14)
        Me.btnBlueRound.TabIndex = 197
        Me.btnBlueRound.UseVisualStyleBackColor = False
        Me.btnBlueRound.Visible = False
        '
        'btnGreenRound
        '
        Me.btnGreenRound.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnGreenRound.BackColor = System.Drawing.Color.Transparent
        Me.btnGreenRound.BackgroundImage = Global.Renterel.My.Resources.Resources.oie_170216uHCWk5cj
        Me.btnGreenRound.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnGreenRound.FlatAppearance.BorderSize = 0
        Me.btnGreenRound.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnGreenRound.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGreenRound.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnGreenRound.ForeColor = System.Drawing.Color.Blue
        Me.btnGreenRound.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnGreenRound.Location = New System.Drawing.Point(23, 3)
        Me.btnGreenRound.Name = "btnGreenRound"
        Me.btnGreenRound.Size = New System.Drawing.Size(1, 15)
        Me.btnGreenRound.TabIndex = 198
        Me.btnGreenRound.UseVisualStyleBackColor = False
        Me.btnGreenRound.Visible = False
        '
        'chkZihuy
        '
        Me.chkZihuy.AutoSize = True
        Me.chkZihuy.BackColor = System.Drawing.Color.Transparent
        Me.chkZihuy.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.chkZihuy.Checked = True
        Me.chkZihuy.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkZihuy.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkZihuy.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.chkZihuy.ForeColor = System.Drawing.Color.Red
        Me.chkZihuy.Location = New System.Drawing.Point(237, 47)
        Me.chkZihuy.Name = "chkZihuy"
        Me.chkZihuy.Size = New System.Drawing.Size(462, 38)
        Me.chkZihuy.TabIndex = 1
        Me.chkZihuy.Text = "הצג פרטים מזהים"
        Me.chkZihuy.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.chkZihuy.UseVisualStyleBackColor = False
        '
        'lblBasad
        '
        Me.lblBasad.AutoSize = True
        Me.lblBasad.BackColor = System.Drawing.Color.Transparent
        Me.lblBasad.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblBasad.Location = New System.Drawing.Point(705, 0)
        Me.lblBasad.Name = "lblBasad"
        Me.lblBasad.Size = New System.Drawing.Size(228, 44)
        Me.lblBasad.TabIndex = 1
        Me.lblBasad.Text = "בס""ד"
        Me.lblBasad.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Arial Black", 35.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Location = New System.Drawing.Point(237, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(462, 44)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "זוג - תוכנה לשידוכים"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnSearch
        '
        Me.btnSearch.BackColor = System.Drawing.Color.Transparent
        Me.btnSearch.BackgroundImage = Global.Renterel.My.Resources.Resources.RectangleBlue
        Me.btnSearch.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnSearch.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSearch.FlatAppearance.BorderSize = 0
        Me.btnSearch.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnSearch.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnSearch.ForeColor = System.Drawing.Color.Maroon
        Me.btnSearch.Image = CType(resources.GetObject("btnSearch.Image"), System.Drawing.Image)
        Me.btnSearch.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSearch.Location = New System.Drawing.Point(237, 91)
        Me.btnSearch.Name = "btnSearch"
        Me.tlpMain.SetRowSpan(Me.btnSearch, 2)
        Me.btnSearch.Size = New System.Drawing.Size(462, 170)
        Me.btnSearch.TabIndex = 198
        Me.btnSearch.Text = "שידוכים"
        Me.btnSearch.UseVisualStyleBackColor = False
        '
        'btnShonot
        '
        Me.btnShonot.BackColor = System.Drawing.Color.Transparent
        Me.btnShonot.BackgroundImage = Global.Renterel.My.Resources.Resources.RectangleBlue
        Me.btnShonot.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnShonot.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnShonot.FlatAppearance.BorderSize = 0
        Me.btnShonot.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnShonot.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnShonot.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnShonot.ForeColor = System.Drawing.Color.Maroon
        Me.btnShonot.Image = CType(resources.GetObject("btnShonot.Image"), System.Drawing.Image)
        Me.btnShonot.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnShonot.Location = New System.Drawing.Point(3, 267)
        Me.btnShonot.Name = "btnShonot"
        Me.btnShonot.Size = New System.Drawing.Size(228, 82)
        Me.btnShonot.TabIndex = 200
        Me.btnShonot.Text = "שונות"
        Me.btnShonot.UseVisualStyleBackColor = False
        '
        'tlpStatus
        '
        Me.tlpStatus.BackColor = System.Drawing.Color.Transparent
        Me.tlpStatus.ColumnCount = 3
        Me.tlpStatus.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpStatus.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpStatus.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.tlpStatus.Controls.Add(Me.Label4, 0, 0)
        Me.tlpStatus.Controls.Add(Me.tlpButtons, 2, 0)
        Me.tlpStatus.Controls.Add(Me.lblSochenOrStatus, 1, 0)
        Me.tlpStatus.Controls.Add(Me.lblStatusTochna, 0, 1)
        Me.tlpStatus.Controls.Add(Me.prgYamimLeft, 1, 1)
        Me.tlpStatus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpStatus.Location = New System.Drawing.Point(3, 355)
        Me.tlpStatus.Name = "tlpStatus"
        Me.tlpStatus.RowCount = 2
        Me.tlpStatus.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpStatus.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpStatus.Size = New System.Drawing.Size(228, 85)
        Me.tlpStatus.TabIndex = 295
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Font = New System.Drawing.Font("Narkisim", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label4.Location = New System.Drawing.Point(122, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(103, 42)
        Me.Label4.TabIndex = 294
        Me.Label4.Text = "סטאטוס תוכנה"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblSochenOrStatus
        '
        Me.lblSochenOrStatus.AutoSize = True
        Me.lblSochenOrStatus.BackColor = System.Drawing.Color.Transparent
        Me.lblSochenOrStatus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblSochenOrStatus.Font = New System.Drawing.Font("Narkisim", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblSochenOrStatus.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblSochenOrStatus.Location = New System.Drawing.Point(13, 0)
        Me.lblSochenOrStatus.Name = "lblSochenOrStatus"
        Me.lblSochenOrStatus.Size = New System.Drawing.Size(103, 42)
        Me.lblSochenOrStatus.TabIndex = 292
        Me.lblSochenOrStatus.Text = "זמן שימוש בתוכנה. לרכישה צור קשר 050-1111111 יוסי"
        Me.lblSochenOrStatus.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblStatusTochna
        '
        Me.lblStatusTochna.AutoSize = True
        Me.lblStatusTochna.BackColor = System.Drawing.Color.Transparent
        Me.lblStatusTochna.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblStatusTochna.Font = New System.Drawing.Font("Narkisim", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblStatusTochna.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblStatusTochna.Location = New System.Drawing.Point(122, 42)
        Me.lblStatusTochna.Name = "lblStatusTochna"
        Me.lblStatusTochna.Size = New System.Drawing.Size(103, 43)
        Me.lblStatusTochna.TabIndex = 293
        Me.lblStatusTochna.Text = "תוכנה ברכישה"
        Me.lblStatusTochna.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'prgYamimLeft
        '
        Me.prgYamimLeft.Dock = System.Windows.Forms.DockStyle.Fill
        Me.prgYamimLeft.Location = New System.Drawing.Point(13, 45)
        Me.prgYamimLeft.Name = "prgYamimLeft"
        Me.prgYamimLeft.Size = New System.Drawing.Size(103, 37)
        Me.prgYamimLeft.TabIndex = 291
        '
        'tmrNow
        '
        Me.tmrNow.Enabled = True
        Me.tmrNow.Interval = 1000
        '
        'tlpMain
        '
        Me.tlpMain.BackColor = System.Drawing.Color.Transparent
        Me.tlpMain.ColumnCount = 3
        Me.tlpMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpMain.Controls.Add(Me.wbrMain, 1, 5)
        Me.tlpMain.Controls.Add(Me.txtHodaot, 0, 5)
        Me.tlpMain.Controls.Add(Me.tlpStatus, 2, 5)
        Me.tlpMain.Controls.Add(Me.btnShidrug, 2, 0)
        Me.tlpMain.Controls.Add(Me.btnIndex, 1, 4)
        Me.tlpMain.Controls.Add(Me.btnKartisNew, 0, 3)
        Me.tlpMain.Controls.Add(Me.btnTizkorot, 0, 4)
        Me.tlpMain.Controls.Add(Me.lblBasad, 0, 0)
        Me.tlpMain.Controls.Add(Me.Label1, 1, 0)
        Me.tlpMain.Controls.Add(Me.btnPgishot, 0, 2)
        Me.tlpMain.Controls.Add(Me.btnSearch, 1, 2)
        Me.tlpMain.Controls.Add(Me.btnShonot, 2, 4)
        Me.tlpMain.Controls.Add(Me.tlpTime, 0, 1)
        Me.tlpMain.Controls.Add(Me.chkZihuy, 1, 1)
        Me.tlpMain.Controls.Add(Me.tlpEsek, 2, 1)
        Me.tlpMain.Location = New System.Drawing.Point(0, 0)
        Me.tlpMain.Name = "tlpMain"
        Me.tlpMain.RowCount = 6
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpMain.Size = New System.Drawing.Size(936, 443)
        Me.tlpMain.TabIndex = 296
        '
        'wbrMain
        '
        Me.wbrMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wbrMain.Location = New System.Drawing.Point(237, 355)
        Me.wbrMain.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wbrMain.Name = "wbrMain"
        Me.wbrMain.ScriptErrorsSuppressed = True
        Me.wbrMain.Size = New System.Drawing.Size(462, 85)
        Me.wbrMain.TabIndex = 297
        '
        'txtHodaot
        '
        Me.txtHodaot.BackColor = System.Drawing.Color.Maroon
        Me.txtHodaot.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtHodaot.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.txtHodaot.ForeColor = System.Drawing.Color.White
        Me.txtHodaot.Location = New System.Drawing.Point(705, 355)
        Me.txtHodaot.Multiline = True
        Me.txtHodaot.Name = "txtHodaot"
        Me.txtHodaot.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtHodaot.Size = New System.Drawing.Size(228, 85)
        Me.txtHodaot.TabIndex = 297
        '
        'btnShidrug
        '
        Me.btnShidrug.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnShidrug.ForeColor = System.Drawing.Color.DarkRed
        Me.btnShidrug.Location = New System.Drawing.Point(3, 3)
        Me.btnShidrug.Name = "btnShidrug"
        Me.btnShidrug.Size = New System.Drawing.Size(228, 38)
        Me.btnShidrug.TabIndex = 297
        Me.btnShidrug.Text = "14.03.23"
        Me.btnShidrug.UseVisualStyleBackColor = True
        '
        'btnIndex
        '
        Me.btnIndex.BackColor = System.Drawing.Color.Transparent
        Me.btnIndex.BackgroundImage = Global.Renterel.My.Resources.Resources.RectangleBlue
        Me.btnIndex.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnIndex.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnIndex.FlatAppearance.BorderSize = 0
        Me.btnIndex.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnIndex.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnIndex.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnIndex.ForeColor = System.Drawing.Color.Maroon
        Me.btnIndex.Image = CType(resources.GetObject("btnIndex.Image"), System.Drawing.Image)
        Me.btnIndex.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnIndex.Location = New System.Drawing.Point(237, 267)
        Me.btnIndex.Name = "btnIndex"
        Me.btnIndex.Size = New System.Drawing.Size(462, 82)
        Me.btnIndex.TabIndex = 297
        Me.btnIndex.Text = "אינדקסים"
        Me.btnIndex.UseVisualStyleBackColor = False
        '
        'btnKartisNew
        '
        Me.btnKartisNew.BackColor = System.Drawing.Color.Transparent
        Me.btnKartisNew.BackgroundImage = Global.Renterel.My.Resources.Resources.RectangleBlue
        Me.btnKartisNew.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnKartisNew.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnKartisNew.FlatAppearance.BorderSize = 0
        Me.btnKartisNew.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnKartisNew.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnKartisNew.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnKartisNew.ForeColor = System.Drawing.Color.Maroon
        Me.btnKartisNew.Image = CType(resources.GetObject("btnKartisNew.Image"), System.Drawing.Image)
        Me.btnKartisNew.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnKartisNew.Location = New System.Drawing.Point(705, 179)
        Me.btnKartisNew.Name = "btnKartisNew"
        Me.btnKartisNew.Size = New System.Drawing.Size(228, 82)
        Me.btnKartisNew.TabIndex = 297
        Me.btnKartisNew.Text = "הוסף מנוי חדש"
        Me.btnKartisNew.UseVisualStyleBackColor = False
        '
        'tlpEsek
        '
        Me.tlpEsek.BackColor = System.Drawing.Color.Transparent
        Me.tlpEsek.ColumnCount = 1
        Me.tlpEsek.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpEsek.Controls.Add(Me.btnEsek, 0, 3)
        Me.tlpEsek.Controls.Add(Me.tlpEsekDetails, 0, 2)
        Me.tlpEsek.Controls.Add(Me.lblShem, 0, 0)
        Me.tlpEsek.Controls.Add(Me.imgLogo, 0, 1)
        Me.tlpEsek.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpEsek.Location = New System.Drawing.Point(3, 47)
        Me.tlpEsek.Name = "tlpEsek"
        Me.tlpEsek.RowCount = 4
        Me.tlpMain.SetRowSpan(Me.tlpEsek, 3)
        Me.tlpEsek.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpEsek.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 60.0!))
        Me.tlpEsek.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpEsek.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpEsek.Size = New System.Drawing.Size(228, 214)
        Me.tlpEsek.TabIndex = 297
        '
        'btnEsek
        '
        Me.btnEsek.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnEsek.Location = New System.Drawing.Point(3, 194)
        Me.btnEsek.Name = "btnEsek"
        Me.btnEsek.Size = New System.Drawing.Size(222, 17)
        Me.btnEsek.TabIndex = 297
        Me.btnEsek.Text = "הגדר פרטי שדכן/נית"
        Me.btnEsek.UseVisualStyleBackColor = True
        '
        'tlpEsekDetails
        '
        Me.tlpEsekDetails.BackColor = System.Drawing.Color.Transparent
        Me.tlpEsekDetails.ColumnCount = 1
        Me.tlpEsekDetails.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpEsekDetails.Controls.Add(Me.lblKtovetEirMikud, 0, 0)
        Me.tlpEsekDetails.Controls.Add(Me.lblTelFax, 0, 1)
        Me.tlpEsekDetails.Controls.Add(Me.lblEmail, 0, 2)
        Me.tlpEsekDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpEsekDetails.Location = New System.Drawing.Point(3, 152)
        Me.tlpEsekDetails.Name = "tlpEsekDetails"
        Me.tlpEsekDetails.RowCount = 3
        Me.tlpEsekDetails.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.tlpEsekDetails.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.tlpEsekDetails.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.tlpEsekDetails.Size = New System.Drawing.Size(222, 36)
        Me.tlpEsekDetails.TabIndex = 298
        '
        'lblKtovetEirMikud
        '
        Me.lblKtovetEirMikud.AutoSize = True
        Me.lblKtovetEirMikud.BackColor = System.Drawing.Color.Transparent
        Me.lblKtovetEirMikud.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblKtovetEirMikud.Font = New System.Drawing.Font("Narkisim", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblKtovetEirMikud.Location = New System.Drawing.Point(3, 0)
        Me.lblKtovetEirMikud.Name = "lblKtovetEirMikud"
        Me.lblKtovetEirMikud.Size = New System.Drawing.Size(216, 12)
        Me.lblKtovetEirMikud.TabIndex = 200
        Me.lblKtovetEirMikud.Text = "רחוב העסק, עיר   00000"
        Me.lblKtovetEirMikud.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTelFax
        '
        Me.lblTelFax.AutoSize = True
        Me.lblTelFax.BackColor = System.Drawing.Color.Transparent
        Me.lblTelFax.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTelFax.Font = New System.Drawing.Font("Narkisim", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblTelFax.Location = New System.Drawing.Point(3, 12)
        Me.lblTelFax.Name = "lblTelFax"
        Me.lblTelFax.Size = New System.Drawing.Size(216, 12)
        Me.lblTelFax.TabIndex = 201
        Me.lblTelFax.Text = "טלפון: 00-0000000  /  פקס: 00-0000000"
        Me.lblTelFax.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblEmail
        '
        Me.lblEmail.AutoSize = True
        Me.lblEmail.BackColor = System.Drawing.Color.Transparent
        Me.lblEmail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblEmail.Location = New System.Drawing.Point(3, 24)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Size = New System.Drawing.Size(216, 12)
        Me.lblEmail.TabIndex = 202
        Me.lblEmail.TabStop = True
        Me.lblEmail.Text = "info@software-house.example"
        Me.lblEmail.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblShem
        '
        Me.lblShem.AutoSize = True
        Me.lblShem.BackColor = System.Drawing.Color.Transparent
        Me.lblShem.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblShem.Font = New System.Drawing.Font("Narkisim", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblShem.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblShem.Location = New System.Drawing.Point(3, 0)
        Me.lblShem.Name = "lblShem"
        Me.lblShem.Size = New System.Drawing.Size(222, 21)
        Me.lblShem.TabIndex = 199
        Me.lblShem.Text = "שם העסק"
        Me.lblShem.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'imgLogo
        '
        Me.imgLogo.BackColor = System.Drawing.Color.Transparent
        Me.imgLogo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.imgLogo.Location = New System.Drawing.Point(3, 24)
        Me.imgLogo.Name = "imgLogo"
        Me.imgLogo.Size = New System.Drawing.Size(222, 122)
        Me.imgLogo.TabIndex = 198
        Me.imgLogo.TabStop = False
        '
        'frmMainRenterel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Pink
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(984, 742)
        Me.Controls.Add(Me.tlpMain)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMainRenterel"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "זוג"
        Me.tlpTime.ResumeLayout(False)
        Me.tlpTime.PerformLayout()
        Me.tlpButtons.ResumeLayout(False)
        Me.tlpButtons.PerformLayout()
        Me.tlpStatus.ResumeLayout(False)
        Me.tlpStatus.PerformLayout()
        Me.tlpMain.ResumeLayout(False)
        Me.tlpMain.PerformLayout()
        Me.tlpEsek.ResumeLayout(False)
        Me.tlpEsek.PerformLayout()
        Me.tlpEsekDetails.ResumeLayout(False)
        Me.tlpEsekDetails.PerformLayout()
        CType(Me.imgLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblBasad As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnGreen As System.Windows.Forms.Button
    Friend WithEvents btnBlue As System.Windows.Forms.Button
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents chkZihuy As System.Windows.Forms.CheckBox
    Friend WithEvents btnShonot As System.Windows.Forms.Button
    Friend WithEvents btnGreenRound As System.Windows.Forms.Button
    Friend WithEvents btnBlueRound As System.Windows.Forms.Button
    Friend WithEvents tlpButtons As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnTizkorot As System.Windows.Forms.Button
    Friend WithEvents btnPgishot As System.Windows.Forms.Button
    Friend WithEvents tlpTime As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblDate As System.Windows.Forms.Label
    Friend WithEvents lblDay As System.Windows.Forms.Label
    Friend WithEvents lblTime As System.Windows.Forms.Label
    Friend WithEvents tmrNow As System.Windows.Forms.Timer
    Friend WithEvents prgYamimLeft As System.Windows.Forms.ProgressBar
    Friend WithEvents lblSochenOrStatus As System.Windows.Forms.Label
    Friend WithEvents lblStatusTochna As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tlpStatus As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tlpMain As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnKartisNew As System.Windows.Forms.Button
    Friend WithEvents btnIndex As System.Windows.Forms.Button
    Friend WithEvents btnShidrug As System.Windows.Forms.Button
    Friend WithEvents txtHodaot As System.Windows.Forms.TextBox
    Friend WithEvents lblCurrentVersion As System.Windows.Forms.Label
    Friend WithEvents wbrMain As System.Windows.Forms.WebBrowser
    Friend WithEvents tlpEsek As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tlpEsekDetails As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblKtovetEirMikud As System.Windows.Forms.Label
    Friend WithEvents lblTelFax As System.Windows.Forms.Label
    Friend WithEvents lblEmail As System.Windows.Forms.LinkLabel
    Friend WithEvents lblShem As System.Windows.Forms.Label
    Friend WithEvents imgLogo As System.Windows.Forms.PictureBox
    Friend WithEvents btnEsek As System.Windows.Forms.Button
End Class
