Partial Class frmSearch
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSearch))
        Me.dtgManuyList = New System.Windows.Forms.DataGridView()
        Me.lblShemManuy = New System.Windows.Forms.Label()
        Me.lstAdGil = New System.Windows.Forms.ListBox()
        Me.lstMegil = New System.Windows.Forms.ListBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.dtgGender = New System.Windows.Forms.DataGridView()
        Me.dtgMishpachti = New System.Windows.Forms.DataGridView()
        Me.dtgMotza = New System.Windows.Forms.DataGridView()
        Me.dtgSafa = New System.Windows.Forms.DataGridView()
        Me.dtgDat = New System.Windows.Forms.DataGridView()
        Me.dtgHaskala = New System.Windows.Forms.DataGridView()
        Me.dtgGuf = New System.Windows.Forms.DataGridView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tplRenterel = New System.Windows.Forms.TableLayoutPanel()
        Me.btnManuyExtra = New System.Windows.Forms.Button()
        Me.btnShowAll = New System.Windows.Forms.Button()
        Me.btnEmail = New System.Windows.Forms.Button()
        Me.picMain = New System.Windows.Forms.PictureBox()
        Me.btnManuyShow = New System.Windows.Forms.Button()
        Me.btnSaveSearchManuy = New System.Windows.Forms.Button()
        Me.btnMevukash = New System.Windows.Forms.Button()
        Me.btnManuyDelete = New System.Windows.Forms.Button()
        Me.btnSichot = New System.Windows.Forms.Button()
        Me.btnPgishot = New System.Windows.Forms.Button()
        Me.tlpMenu = New System.Windows.Forms.TableLayoutPanel()
        Me.lblBasad = New System.Windows.Forms.Label()
        Me.txtHodaot = New System.Windows.Forms.TextBox()
        Me.btnShidrug = New System.Windows.Forms.Button()
        Me.tlpTopMenu = New System.Windows.Forms.TableLayoutPanel()
        Me.btnShonot = New System.Windows.Forms.Button()
        Me.btnIndex = New System.Windows.Forms.Button()
        Me.btnTizkorot = New System.Windows.Forms.Button()
        Me.btnPgishotMain = New System.Windows.Forms.Button()
        Me.btnKartisNew = New System.Windows.Forms.Button()
        Me.wbrMain = New System.Windows.Forms.WebBrowser()
        Me.tlpTime = New System.Windows.Forms.TableLayoutPanel()
        Me.lblDate = New System.Windows.Forms.Label()
        Me.lblDay = New System.Windows.Forms.Label()
        Me.lblTime = New System.Windows.Forms.Label()
        Me.chkZihuy = New System.Windows.Forms.CheckBox()
        Me.tlpStatus = New System.Windows.Forms.TableLayoutPanel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.tlpButtons = New System.Windows.Forms.TableLayoutPanel()
        Me.lblCurrentVersion = New System.Windows.Forms.Label()
        Me.btnBlue = New System.Windows.Forms.Button()
        Me.btnGreen = New System.Windows.Forms.Button()
        Me.btnBlueRound = New System.Windows.Forms.Button()
        Me.btnGreenRound = New System.Windows.Forms.Button()
        Me.lblSochenOrStatus = New System.Windows.Forms.Label()
        Me.lblStatusTochna = New System.Windows.Forms.Label()
        Me.prgYamimLeft = New System.Windows.Forms.ProgressBar()
        Me.tlpEsek = New System.Windows.Forms.TableLayoutPanel()
        Me.btnEsek = New System.Windows.Forms.Button()
        Me.tlpEsekDetails = New System.Windows.Forms.TableLayoutPanel()
        Me.lblKtovetEirMikud = New System.Windows.Forms.Label()
        Me.lblTelFax = New System.Windows.Forms.Label()
        Me.lblEmail = New System.Windows.Forms.LinkLabel()
        Me.lblShem = New System.Windows.Forms.Label()
        Me.imgLogo = New System.Windows.Forms.PictureBox()
        Me.tlpMain = New System.Windows.Forms.TableLayoutPanel()
        Me.lblClosing = New System.Windows.Forms.Label()
        CType(Me.dtgManuyList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtgGender, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtgMishpachti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtgMotza, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtgSafa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtgDat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtgHaskala, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtgGuf, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tplRenterel.SuspendLayout()
        CType(Me.picMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpMenu.SuspendLayout()
        Me.tlpTopMenu.SuspendLayout()
        Me.tlpTime.SuspendLayout()
        Me.tlpStatus.SuspendLayout()
        Me.tlpButtons.SuspendLayout()
        Me.tlpEsek.SuspendLayout()
        Me.tlpEsekDetails.SuspendLayout()
        CType(Me.imgLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'dtgManuyList
        '
        Me.dtgManuyList.AllowUserToAddRows = False
        Me.dtgManuyList.AllowUserToDeleteRows = False
        Me.dtgManuyList.BackgroundColor = System.Drawing.Color.LavenderBlush
        Me.dtgManuyList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.tplRenterel.SetColumnSpan(Me.dtgManuyList, 2)
        Me.dtgManuyList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtgManuyList.Location = New System.Drawing.Point(3, 315)
        Me.dtgManuyList.Name = "dtgManuyList"
        Me.tplRenterel.SetRowSpan(Me.dtgManuyList, 4)
        Me.dtgManuyList.Size = New System.Drawing.Size(329, 248)
        Me.dtgManuyList.TabIndex = 270
        '
        'lblShemManuy
        '
        Me.lblShemManuy.AutoSize = True
        Me.lblShemManuy.BackColor = System.Drawing.Color.Transparent
        Me.lblShemManuy.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblShemManuy.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblShemManuy.ForeColor = System.Drawing.Color.Maroon
        Me.lblShemManuy.Location = New System.Drawing.Point(338, 281)
        Me.lblShemManuy.Name = "lblShemManuy"
        Me.lblShemManuy.Size = New System.Drawing.Size(160, 31)
        Me.lblShemManuy.TabIndex = 272
        Me.lblShemManuy.Text = "אלמוני פלוני"
        Me.lblShemManuy.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lstAdGil
        '
        Me.lstAdGil.BackColor = System.Drawing.Color.LavenderBlush
        Me.lstAdGil.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstAdGil.FormattingEnabled = True
        Me.lstAdGil.Location = New System.Drawing.Point(504, 34)
        Me.lstAdGil.Name = "lstAdGil"
        Me.lstAdGil.Size = New System.Drawing.Size(77, 119)
        Me.lstAdGil.TabIndex = 282
        '
        'lstMegil
        '
        Me.lstMegil.BackColor = System.Drawing.Color.LavenderBlush
        Me.lstMegil.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstMegil.FormattingEnabled = True
        Me.lstMegil.Location = New System.Drawing.Point(587, 34)
        Me.lstMegil.Name = "lstMegil"
        Me.lstMegil.Size = New System.Drawing.Size(75, 119)
        Me.lstMegil.TabIndex = 281
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Location = New System.Drawing.Point(504, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(77, 31)
        Me.Label3.TabIndex = 280
        Me.Label3.Text = "עד גיל:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label6.Location = New System.Drawing.Point(587, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(75, 31)
        Me.Label6.TabIndex = 279
        Me.Label6.Text = "מגיל:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'dtgGender
        '
        Me.dtgGender.AllowUserToAddRows = False
        Me.dtgGender.AllowUserToDeleteRows = False
        Me.dtgGender.BackgroundColor = System.Drawing.Color.LavenderBlush
        Me.dtgGender.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dtgGender.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtgGender.Location = New System.Drawing.Point(338, 34)
        Me.dtgGender.Name = "dtgGender"
        Me.dtgGender.Size = New System.Drawing.Size(160, 119)
        Me.dtgGender.TabIndex = 283
        '
        'dtgMishpachti
        '
        Me.dtgMishpachti.AllowUserToAddRows = False
        Me.dtgMishpachti.AllowUserToDeleteRows = False
        Me.dtgMishpachti.BackgroundColor = System.Drawing.Color.LavenderBlush
        Me.dtgMishpachti.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dtgMishpachti.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtgMishpachti.Location = New System.Drawing.Point(172, 34)
        Me.dtgMishpachti.Name = "dtgMishpachti"
        Me.dtgMishpachti.Size = New System.Drawing.Size(160, 119)
        Me.dtgMishpachti.TabIndex = 299
        '
        'dtgMotza
        '
        Me.dtgMotza.AllowUserToAddRows = False
        Me.dtgMotza.AllowUserToDeleteRows = False
        Me.dtgMotza.BackgroundColor = System.Drawing.Color.LavenderBlush
        Me.dtgMotza.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dtgMotza.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtgMotza.Location = New System.Drawing.Point(3, 34)
        Me.dtgMotza.Name = "dtgMotza"
        Me.dtgMotza.Size = New System.Drawing.Size(163, 119)
        Me.dtgMotza.TabIndex = 300
        '
        'dtgSafa
        '
        Me.dtgSafa.AllowUserToAddRows = False
        Me.dtgSafa.AllowUserToDeleteRows = False
        Me.dtgSafa.BackgroundColor = System.Drawing.Color.LavenderBlush
        Me.dtgSafa.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.tplRenterel.SetColumnSpan(Me.dtgSafa, 2)
        Me.dtgSafa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtgSafa.Location = New System.Drawing.Point(504, 159)
        Me.dtgSafa.Name = "dtgSafa"
        Me.dtgSafa.Size = New System.Drawing.Size(158, 119)
        Me.dtgSafa.TabIndex = 301
        '
        'dtgDat
        '
        Me.dtgDat.AllowUserToAddRows = False
        Me.dtgDat.AllowUserToDeleteRows = False
        Me.dtgDat.BackgroundColor = System.Drawing.Color.LavenderBlush
        Me.dtgDat.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dtgDat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtgDat.Location = New System.Drawing.Point(3, 159)
        Me.dtgDat.Name = "dtgDat"
        Me.dtgDat.Size = New System.Drawing.Size(163, 119)
        Me.dtgDat.TabIndex = 302
        '
        'dtgHaskala
        '
        Me.dtgHaskala.AllowUserToAddRows = False
        Me.dtgHaskala.AllowUserToDeleteRows = False
        Me.dtgHaskala.BackgroundColor = System.Drawing.Color.LavenderBlush
        Me.dtgHaskala.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dtgHaskala.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtgHaskala.Location = New System.Drawing.Point(338, 159)
        Me.dtgHaskala.Name = "dtgHaskala"
        Me.dtgHaskala.Size = New System.Drawing.Size(160, 119)
        Me.dtgHaskala.TabIndex = 303
        '
        'dtgGuf
        '
        Me.dtgGuf.AllowUserToAddRows = False
        Me.dtgGuf.AllowUserToDeleteRows = False
        Me.dtgGuf.BackgroundColor = System.Drawing.Color.LavenderBlush
        Me.dtgGuf.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dtgGuf.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtgGuf.Location = New System.Drawing.Point(172, 159)
        Me.dtgGuf.Name = "dtgGuf"
        Me.dtgGuf.Size = New System.Drawing.Size(160, 119)
        Me.dtgGuf.TabIndex = 304
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.tplRenterel.SetColumnSpan(Me.Label1, 3)
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DarkRed
        Me.Label1.Location = New System.Drawing.Point(3, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(495, 31)
        Me.Label1.TabIndex = 308
        Me.Label1.Text = "בחר מאפיינים לחיפוש בן/בת זוג"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'tplRenterel
        '
        Me.tplRenterel.BackColor = System.Drawing.Color.Transparent
        Me.tplRenterel.ColumnCount = 5
        Me.tplRenterel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.30552!))
        Me.tplRenterel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5884!))
        Me.tplRenterel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.03536!))
        Me.tplRenterel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.03536!))
        Me.tplRenterel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.03536!))
        Me.tplRenterel.Controls.Add(Me.btnManuyExtra, 0, 4)
        Me.tplRenterel.Controls.Add(Me.btnShowAll, 4, 3)
        Me.tplRenterel.Controls.Add(Me.btnEmail, 1, 7)
        Me.tplRenterel.Controls.Add(Me.Label6, 0, 0)
        Me.tplRenterel.Controls.Add(Me.Label1, 2, 0)
        Me.tplRenterel.Controls.Add(Me.Label3, 1, 0)
        Me.tplRenterel.Controls.Add(Me.lstMegil, 0, 1)
        Me.tplRenterel.Controls.Add(Me.dtgDat, 4, 2)
        Me.tplRenterel.Controls.Add(Me.dtgGuf, 3, 2)
        Me.tplRenterel.Controls.Add(Me.lstAdGil, 1, 1)
        Me.tplRenterel.Controls.Add(Me.dtgHaskala, 2, 2)
        Me.tplRenterel.Controls.Add(Me.dtgGender, 2, 1)
        Me.tplRenterel.Controls.Add(Me.dtgMishpachti, 3, 1)
        Me.tplRenterel.Controls.Add(Me.dtgSafa, 0, 2)
        Me.tplRenterel.Controls.Add(Me.dtgMotza, 4, 1)
        Me.tplRenterel.Controls.Add(Me.dtgManuyList, 3, 4)
        Me.tplRenterel.Controls.Add(Me.lblShemManuy, 2, 3)
        Me.tplRenterel.Controls.Add(Me.picMain, 2, 4)
        Me.tplRenterel.Controls.Add(Me.btnManuyShow, 1, 4)
        Me.tplRenterel.Controls.Add(Me.btnSaveSearchManuy, 0, 5)
        Me.tplRenterel.Controls.Add(Me.btnMevukash, 1, 5)
        Me.tplRenterel.Controls.Add(Me.btnManuyDelete, 0, 7)
        Me.tplRenterel.Controls.Add(Me.btnSichot, 0, 6)
        Me.tplRenterel.Controls.Add(Me.btnPgishot, 1, 6)
        Me.tplRenterel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tplRenterel.Location = New System.Drawing.Point(3, 3)
        Me.tplRenterel.Name = "tplRenterel"
        Me.tplRenterel.RowCount = 8
        Me.tplRenterel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.556215!))
        Me.tplRenterel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 22.22486!))
        Me.tplRenterel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 22.22486!))
        Me.tplRenterel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.556215!))
        Me.tplRenterel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.10759!))
        Me.tplRenterel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11009!))
        Me.tplRenterel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11009!))
        Me.tplRenterel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11009!))
        Me.tplRenterel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tplRenterel.Size = New System.Drawing.Size(665, 566)
        Me.tplRenterel.TabIndex = 309
        '
        'btnManuyExtra
        '
        Me.btnManuyExtra.BackColor = System.Drawing.Color.Transparent
        Me.btnManuyExtra.BackgroundImage = My.Resources.Resources.RectangleBlue
        Me.btnManuyExtra.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnManuyExtra.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnManuyExtra.FlatAppearance.BorderSize = 0
        Me.btnManuyExtra.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnManuyExtra.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnManuyExtra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnManuyExtra.ForeColor = System.Drawing.Color.Maroon
        Me.btnManuyExtra.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnManuyExtra.Location = New System.Drawing.Point(587, 315)
        Me.btnManuyExtra.Name = "btnManuyExtra"
        Me.btnManuyExtra.Size = New System.Drawing.Size(75, 56)
        Me.btnManuyExtra.TabIndex = 310
        Me.btnManuyExtra.Text = "פרטים נוספים"
        Me.btnManuyExtra.UseVisualStyleBackColor = False
        '
        'btnShowAll
        '
        Me.btnShowAll.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnShowAll.Location = New System.Drawing.Point(3, 284)
        Me.btnShowAll.Name = "btnShowAll"
        Me.btnShowAll.Size = New System.Drawing.Size(163, 25)
        Me.btnShowAll.TabIndex = 310
        Me.btnShowAll.Text = "הצג הכל"
        Me.btnShowAll.UseVisualStyleBackColor = True
        '
        'btnEmail
        '
        Me.btnEmail.BackColor = System.Drawing.Color.Transparent
        Me.btnEmail.BackgroundImage = My.Resources.Resources.RectangleBlue
        Me.btnEmail.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnEmail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnEmail.FlatAppearance.BorderSize = 0
        Me.btnEmail.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnEmail.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnEmail.ForeColor = System.Drawing.Color.Maroon
        Me.btnEmail.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnEmail.Location = New System.Drawing.Point(504, 501)
        Me.btnEmail.Name = "btnEmail"
        Me.btnEmail.Size = New System.Drawing.Size(77, 62)
        Me.btnEmail.TabIndex = 310
        Me.btnEmail.Text = "שלח אי-מייל למנוי"
        Me.btnEmail.UseVisualStyleBackColor = False
        '
        'picMain
        '
        Me.picMain.BackColor = System.Drawing.Color.Transparent
        Me.picMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picMain.Location = New System.Drawing.Point(338, 315)
        Me.picMain.Name = "picMain"
        Me.tplRenterel.SetRowSpan(Me.picMain, 4)
        Me.picMain.Size = New System.Drawing.Size(160, 248)
        Me.picMain.TabIndex = 274
        Me.picMain.TabStop = False
        '
        'btnManuyShow
        '
        Me.btnManuyShow.BackColor = System.Drawing.Color.Transparent
        Me.btnManuyShow.BackgroundImage = My.Resources.Resources.RectangleBlue
        Me.btnManuyShow.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnManuyShow.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnManuyShow.FlatAppearance.BorderSize = 0
        Me.btnManuyShow.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnManuyShow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnManuyShow.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnManuyShow.ForeColor = System.Drawing.Color.Maroon
        Me.btnManuyShow.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnManuyShow.Location = New System.Drawing.Point(504, 315)
        Me.btnManuyShow.Name = "btnManuyShow"
        Me.btnManuyShow.Size = New System.Drawing.Size(77, 56)
        Me.btnManuyShow.TabIndex = 271
        Me.btnManuyShow.Text = "פתח כרטיס מנוי"
        Me.btnManuyShow.UseVisualStyleBackColor = False
        '
        'btnSaveSearchManuy
        '
        Me.btnSaveSearchManuy.BackColor = System.Drawing.Color.Transparent
        Me.btnSaveSearchManuy.BackgroundImage = My.Resources.Resources.RectangleBlue
        Me.btnSaveSearchManuy.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSaveSearchManuy.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSaveSearchManuy.FlatAppearance.BorderSize = 0
        Me.btnSaveSearchManuy.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnSaveSearchManuy.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSaveSearchManuy.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnSaveSearchManuy.ForeColor = System.Drawing.Color.Maroon
        Me.btnSaveSearchManuy.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSaveSearchManuy.Location = New System.Drawing.Point(587, 377)
        Me.btnSaveSearchManuy.Name = "btnSaveSearchManuy"
        Me.btnSaveSearchManuy.Size = New System.Drawing.Size(75, 56)
        Me.btnSaveSearchManuy.TabIndex = 305
        Me.btnSaveSearchManuy.Text = "מאפייני חיפוש של המנוי"
        Me.btnSaveSearchManuy.UseVisualStyleBackColor = False
        '
        'btnMevukash
        '
        Me.btnMevukash.BackColor = System.Drawing.Color.Transparent
        Me.btnMevukash.BackgroundImage = My.Resources.Resources.RectangleBlue
        Me.btnMevukash.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnMevukash.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnMevukash.FlatAppearance.BorderSize = 0
        Me.btnMevukash.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnMevukash.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMevukash.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnMevukash.ForeColor = System.Drawing.Color.Maroon
        Me.btnMevukash.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnMevukash.Location = New System.Drawing.Point(504, 377)
        Me.btnMevukash.Name = "btnMevukash"
        Me.btnMevukash.Size = New System.Drawing.Size(77, 56)
        Me.btnMevukash.TabIndex = 275
        Me.btnMevukash.Text = "הצג תוצאות למאפייני המנוי"
        Me.btnMevukash.UseVisualStyleBackColor = False
        '
        'btnManuyDelete
        '
        Me.btnManuyDelete.BackColor = System.Drawing.Color.Transparent
        Me.btnManuyDelete.BackgroundImage = My.Resources.Resources.RectangleBlue
        Me.btnManuyDelete.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnManuyDelete.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnManuyDelete.FlatAppearance.BorderSize = 0
        Me.btnManuyDelete.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnManuyDelete.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnManuyDelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnManuyDelete.ForeColor = System.Drawing.Color.Maroon
        Me.btnManuyDelete.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnManuyDelete.Location = New System.Drawing.Point(587, 501)
        Me.btnManuyDelete.Name = "btnManuyDelete"
        Me.btnManuyDelete.Size = New System.Drawing.Size(75, 62)
        Me.btnManuyDelete.TabIndex = 273
        Me.btnManuyDelete.Text = "מחק מנוי"
        Me.btnManuyDelete.UseVisualStyleBackColor = False
        '
        'btnSichot
        '
        Me.btnSichot.BackColor = System.Drawing.Color.Transparent
        Me.btnSichot.BackgroundImage = My.Resources.Resources.RectangleBlue
        Me.btnSichot.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSichot.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSichot.FlatAppearance.BorderSize = 0
        Me.btnSichot.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnSichot.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSichot.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnSichot.ForeColor = System.Drawing.Color.Maroon
        Me.btnSichot.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSichot.Location = New System.Drawing.Point(587, 439)
        Me.btnSichot.Name = "btnSichot"
        Me.btnSichot.Size = New System.Drawing.Size(75, 56)
        Me.btnSichot.TabIndex = 306
        Me.btnSichot.Text = "שיחות עם המנוי"
        Me.btnSichot.UseVisualStyleBackColor = False
        '
        'btnPgishot
        '
        Me.btnPgishot.BackColor = System.Drawing.Color.Transparent
        Me.btnPgishot.BackgroundImage = My.Resources.Resources.RectangleBlue
        Me.btnPgishot.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnPgishot.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnPgishot.FlatAppearance.BorderSize = 0
        Me.btnPgishot.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnPgishot.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPgishot.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnPgishot.ForeColor = System.Drawing.Color.Maroon
        Me.btnPgishot.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnPgishot.Location = New System.Drawing.Point(504, 439)
        Me.btnPgishot.Name = "btnPgishot"
        Me.btnPgishot.Size = New System.Drawing.Size(77, 56)
        Me.btnPgishot.TabIndex = 307
        Me.btnPgishot.Text = "פגישות של המנוי"
        Me.btnPgishot.UseVisualStyleBackColor = False
        '
        'tlpMenu
        '
        Me.tlpMenu.BackColor = System.Drawing.Color.Transparent
        Me.tlpMenu.ColumnCount = 1
        Me.tlpMenu.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpMenu.Controls.Add(Me.lblBasad, 0, 0)
        Me.tlpMenu.Controls.Add(Me.txtHodaot, 0, 7)
        Me.tlpMenu.Controls.Add(Me.btnShidrug, 0, 1)
        Me.tlpMenu.Controls.Add(Me.tlpTopMenu, 0, 2)
        Me.tlpMenu.Controls.Add(Me.wbrMain, 0, 8)
        Me.tlpMenu.Controls.Add(Me.tlpTime, 0, 4)
        Me.tlpMenu.Controls.Add(Me.chkZihuy, 0, 3)
        Me.tlpMenu.Controls.Add(Me.tlpStatus, 0, 6)
        Me.tlpMenu.Controls.Add(Me.tlpEsek, 0, 5)
        Me.tlpMenu.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpMenu.Location = New System.Drawing.Point(674, 3)
        Me.tlpMenu.Name = "tlpMenu"
        Me.tlpMenu.RowCount = 9
        Me.tlpMenu.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpMenu.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpMenu.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpMenu.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpMenu.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpMenu.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 60.0!))
        Me.tlpMenu.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpMenu.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpMenu.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpMenu.Size = New System.Drawing.Size(217, 566)
        Me.tlpMenu.TabIndex = 310
        '
        'lblBasad
        '
        Me.lblBasad.AutoSize = True
        Me.lblBasad.BackColor = System.Drawing.Color.Transparent
        Me.lblBasad.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblBasad.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblBasad.Location = New System.Drawing.Point(3, 0)
        Me.lblBasad.Name = "lblBasad"
        Me.lblBasad.Size = New System.Drawing.Size(211, 9)
        Me.lblBasad.TabIndex = 1
        Me.lblBasad.Text = "בס"& Global.Microsoft.VisualBasic.ChrW(34) &"ד"
        Me.lblBasad.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtHodaot
        '
        Me.txtHodaot.BackColor = System.Drawing.Color.Maroon
        Me.txtHodaot.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtHodaot.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.txtHodaot.ForeColor = System.Drawing.Color.White
        Me.txtHodaot.Location = New System.Drawing.Point(3, 465)
        Me.txtHodaot.Multiline = True
        Me.txtHodaot.Name = "txtHodaot"
        Me.txtHodaot.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtHodaot.Size = New System.Drawing.Size(211, 62)
        Me.txtHodaot.TabIndex = 297
        '
        'btnShidrug
        '
        Me.btnShidrug.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnShidrug.ForeColor = System.Drawing.Color.DarkRed
        Me.btnShidrug.Location = New System.Drawing.Point(3, 12)
        Me.btnShidrug.Name = "btnShidrug"
        Me.btnShidrug.Size = New System.Drawing.Size(211, 19)
        Me.btnShidrug.TabIndex = 297
        Me.btnShidrug.Text = "14.03.23"
        Me.btnShidrug.UseVisualStyleBackColor = True
        '
        'tlpTopMenu
        '
        Me.tlpTopMenu.ColumnCount = 2
        Me.tlpTopMenu.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpTopMenu.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpTopMenu.Controls.Add(Me.btnShonot, 0, 2)
        Me.tlpTopMenu.Controls.Add(Me.btnIndex, 1, 2)
        Me.tlpTopMenu.Controls.Add(Me.btnTizkorot, 1, 1)
        Me.tlpTopMenu.Controls.Add(Me.btnPgishotMain, 0, 1)
        Me.tlpTopMenu.Controls.Add(Me.btnKartisNew, 0, 0)
        Me.tlpTopMenu.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpTopMenu.Location = New System.Drawing.Point(3, 37)
        Me.tlpTopMenu.Name = "tlpTopMenu"
        Me.tlpTopMenu.RowCount = 3
        Me.tlpTopMenu.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.tlpTopMenu.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.tlpTopMenu.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.tlpTopMenu.Size = New System.Drawing.Size(211, 134)
        Me.tlpTopMenu.TabIndex = 312
        '
        'btnShonot
        '
        Me.btnShonot.BackColor = System.Drawing.Color.Transparent
        Me.btnShonot.BackgroundImage = My.Resources.Resources.RectangleBlue
        Me.btnShonot.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnShonot.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnShonot.FlatAppearance.BorderSize = 0
        Me.btnShonot.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnShonot.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnShonot.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnShonot.ForeColor = System.Drawing.Color.Maroon
        Me.btnShonot.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnShonot.Location = New System.Drawing.Point(109, 96)
        Me.btnShonot.Name = "btnShonot"
        Me.btnShonot.Size = New System.Drawing.Size(99, 35)
        Me.btnShonot.TabIndex = 200
        Me.btnShonot.Text = "שונות"
        Me.btnShonot.UseVisualStyleBackColor = False
        '
        'btnIndex
        '
        Me.btnIndex.BackColor = System.Drawing.Color.Transparent
        Me.btnIndex.BackgroundImage = My.Resources.Resources.RectangleBlue
        Me.btnIndex.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnIndex.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnIndex.FlatAppearance.BorderSize = 0
        Me.btnIndex.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnIndex.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnIndex.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnIndex.ForeColor = System.Drawing.Color.Maroon
        Me.btnIndex.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnIndex.Location = New System.Drawing.Point(3, 96)
        Me.btnIndex.Name = "btnIndex"
        Me.btnIndex.Size = New System.Drawing.Size(100, 35)
        Me.btnIndex.TabIndex = 297
        Me.btnIndex.Text = "אינדקסים"
        Me.btnIndex.UseVisualStyleBackColor = False
        '
        'btnTizkorot
        '
        Me.btnTizkorot.BackColor = System.Drawing.Color.Transparent
        Me.btnTizkorot.BackgroundImage = My.Resources.Resources.RectangleBlue
        Me.btnTizkorot.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnTizkorot.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnTizkorot.FlatAppearance.BorderSize = 0
        Me.btnTizkorot.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnTizkorot.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTizkorot.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnTizkorot.ForeColor = System.Drawing.Color.Maroon
        Me.btnTizkorot.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnTizkorot.Location = New System.Drawing.Point(3, 56)
        Me.btnTizkorot.Name = "btnTizkorot"
        Me.btnTizkorot.Size = New System.Drawing.Size(100, 34)
        Me.btnTizkorot.TabIndex = 200
        Me.btnTizkorot.Text = "משימות לביצוע"
        Me.btnTizkorot.UseVisualStyleBackColor = False
        '
        'btnPgishotMain
        '
        Me.btnPgishotMain.BackColor = System.Drawing.Color.Transparent
        Me.btnPgishotMain.BackgroundImage = My.Resources.Resources.RectangleBlue
        Me.btnPgishotMain.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnPgishotMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnPgishotMain.FlatAppearance.BorderSize = 0
        Me.btnPgishotMain.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnPgishotMain.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPgishotMain.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnPgishotMain.ForeColor = System.Drawing.Color.Maroon
        Me.btnPgishotMain.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnPgishotMain.Location = New System.Drawing.Point(109, 56)
        Me.btnPgishotMain.Name = "btnPgishotMain"
        Me.btnPgishotMain.Size = New System.Drawing.Size(99, 34)
        Me.btnPgishotMain.TabIndex = 201
        Me.btnPgishotMain.Text = "פגישות"
        Me.btnPgishotMain.UseVisualStyleBackColor = False
        '
        'btnKartisNew
        '
        Me.btnKartisNew.BackColor = System.Drawing.Color.Transparent
        Me.btnKartisNew.BackgroundImage = My.Resources.Resources.RectangleBlue
        Me.btnKartisNew.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.tlpTopMenu.SetColumnSpan(Me.btnKartisNew, 2)
        Me.btnKartisNew.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnKartisNew.FlatAppearance.BorderSize = 0
        Me.btnKartisNew.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnKartisNew.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnKartisNew.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnKartisNew.ForeColor = System.Drawing.Color.Maroon
        Me.btnKartisNew.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnKartisNew.Location = New System.Drawing.Point(3, 3)
        Me.btnKartisNew.Name = "btnKartisNew"
        Me.btnKartisNew.Size = New System.Drawing.Size(205, 47)
        Me.btnKartisNew.TabIndex = 297
        Me.btnKartisNew.Text = "הוסף מנוי חדש"
        Me.btnKartisNew.UseVisualStyleBackColor = False
        '
        'wbrMain
        '
        Me.wbrMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wbrMain.Location = New System.Drawing.Point(3, 533)
        Me.wbrMain.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wbrMain.Name = "wbrMain"
        Me.wbrMain.ScriptErrorsSuppressed = True
        Me.wbrMain.Size = New System.Drawing.Size(211, 30)
        Me.wbrMain.TabIndex = 297
        '
        'tlpTime
        '
        Me.tlpTime.BackColor = System.Drawing.Color.Transparent
        Me.tlpTime.ColumnCount = 3
        Me.tlpTime.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.tlpTime.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.tlpTime.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.tlpTime.Controls.Add(Me.lblDate, 2, 0)
        Me.tlpTime.Controls.Add(Me.lblDay, 0, 0)
        Me.tlpTime.Controls.Add(Me.lblTime, 1, 0)
        Me.tlpTime.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpTime.Location = New System.Drawing.Point(3, 200)
        Me.tlpTime.Name = "tlpTime"
        Me.tlpTime.RowCount = 1
        Me.tlpTime.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpTime.Size = New System.Drawing.Size(211, 19)
        Me.tlpTime.TabIndex = 1
        '
        'lblDate
        '
        Me.lblDate.AutoSize = True
        Me.lblDate.BackColor = System.Drawing.Color.Transparent
        Me.lblDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblDate.ForeColor = System.Drawing.Color.Black
        Me.lblDate.Location = New System.Drawing.Point(3, 0)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(65, 13)
        Me.lblDate.TabIndex = 281
        Me.lblDate.Text = "00/00/0000"
        Me.lblDate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDay
        '
        Me.lblDay.AutoSize = True
        Me.lblDay.BackColor = System.Drawing.Color.Transparent
        Me.lblDay.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblDay.ForeColor = System.Drawing.Color.Black
        Me.lblDay.Location = New System.Drawing.Point(148, 0)
        Me.lblDay.Name = "lblDay"
        Me.lblDay.Size = New System.Drawing.Size(60, 13)
        Me.lblDay.TabIndex = 279
        Me.lblDay.Text = "יום ראשון"
        Me.lblDay.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTime
        '
        Me.lblTime.AutoSize = True
        Me.lblTime.BackColor = System.Drawing.Color.Transparent
        Me.lblTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblTime.ForeColor = System.Drawing.Color.Black
        Me.lblTime.Location = New System.Drawing.Point(89, 0)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(49, 13)
        Me.lblTime.TabIndex = 280
        Me.lblTime.Text = "00:00:00"
        Me.lblTime.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkZihuy
        '
        Me.chkZihuy.AutoSize = True
        Me.chkZihuy.BackColor = System.Drawing.Color.Transparent
        Me.chkZihuy.Checked = True
        Me.chkZihuy.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkZihuy.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkZihuy.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.chkZihuy.ForeColor = System.Drawing.Color.Red
        Me.chkZihuy.Location = New System.Drawing.Point(3, 177)
        Me.chkZihuy.Name = "chkZihuy"
        Me.chkZihuy.Size = New System.Drawing.Size(211, 17)
        Me.chkZihuy.TabIndex = 1
        Me.chkZihuy.Text = "הצג פרטים מזהים"
        Me.chkZihuy.UseVisualStyleBackColor = False
        '
        'tlpStatus
        '
        Me.tlpStatus.BackColor = System.Drawing.Color.Transparent
        Me.tlpStatus.ColumnCount = 3
        Me.tlpStatus.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tlpStatus.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tlpStatus.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tlpStatus.Controls.Add(Me.Label4, 0, 0)
        Me.tlpStatus.Controls.Add(Me.tlpButtons, 2, 0)
        Me.tlpStatus.Controls.Add(Me.lblSochenOrStatus, 1, 0)
        Me.tlpStatus.Controls.Add(Me.lblStatusTochna, 0, 1)
        Me.tlpStatus.Controls.Add(Me.prgYamimLeft, 1, 1)
        Me.tlpStatus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpStatus.Location = New System.Drawing.Point(3, 431)
        Me.tlpStatus.Name = "tlpStatus"
        Me.tlpStatus.RowCount = 2
        Me.tlpStatus.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpStatus.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpStatus.Size = New System.Drawing.Size(211, 28)
        Me.tlpStatus.TabIndex = 295
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label4.Location = New System.Drawing.Point(163, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(45, 14)
        Me.Label4.TabIndex = 294
        Me.Label4.Text = "סטאטוס תוכנה"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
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
        Me.tlpButtons.Location = New System.Drawing.Point(-17, 3)
        Me.tlpButtons.Name = "tlpButtons"
        Me.tlpButtons.RowCount = 1
        Me.tlpButtons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpButtons.Size = New System.Drawing.Size(4, 8)
        Me.tlpButtons.TabIndex = 199
        '
        'lblCurrentVersion
        '
        Me.lblCurrentVersion.AutoSize = True
        Me.lblCurrentVersion.BackColor = System.Drawing.Color.Transparent
        Me.lblCurrentVersion.Location = New System.Drawing.Point(1, 0)
        Me.lblCurrentVersion.Name = "lblCurrentVersion"
        Me.lblCurrentVersion.Size = New System.Drawing.Size(16, 8)
        Me.lblCurrentVersion.TabIndex = 297
        Me.lblCurrentVersion.Text = "01.01.01.01"
        Me.lblCurrentVersion.Visible = False
        '
        'btnBlue
        '
        Me.btnBlue.BackColor = System.Drawing.Color.Transparent
        Me.btnBlue.BackgroundImage = My.Resources.Resources.RectangleBlue
        Me.btnBlue.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnBlue.FlatAppearance.BorderSize = 0
        Me.btnBlue.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBlue.Location = New System.Drawing.Point(11, 3)
        Me.btnBlue.Name = "btnBlue"
        Me.btnBlue.Size = New System.Drawing.Size(1, 2)
        Me.btnBlue.TabIndex = 196
        Me.btnBlue.UseVisualStyleBackColor = False
        Me.btnBlue.Visible = False
        '
        'btnGreen
        '
        Me.btnGreen.BackColor = System.Drawing.Color.Transparent
        Me.btnGreen.BackgroundImage = My.Resources.Resources.RectangleGreen
        Me.btnGreen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnGreen.FlatAppearance.BorderSize = 0
        Me.btnGreen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGreen.Location = New System.Drawing.Point(15, 3)
        Me.btnGreen.Name = "btnGreen"
        Me.btnGreen.Size = New System.Drawing.Size(1, 2)
        Me.btnGreen.TabIndex = 197
        Me.btnGreen.UseVisualStyleBackColor = False
        Me.btnGreen.Visible = False
        '
        'btnBlueRound
        '
        Me.btnBlueRound.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnBlueRound.BackColor = System.Drawing.Color.Transparent
        Me.btnBlueRound.BackgroundImage = My.Resources.Resources.oie_170313Kl51roDd
        Me.btnBlueRound.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnBlueRound.FlatAppearance.BorderSize = 0
        Me.btnBlueRound.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnBlueRound.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBlueRound.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnBlueRound.ForeColor = System.Drawing.Color.Blue
        Me.btnBlueRound.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnBlueRound.Location = New System.Drawing.Point(19, 3)
        Me.btnBlueRound.Name = "btnBlueRound"
        Me.btnBlueRound.Size = New System.Drawing.Size(1, 2)
        Me.btnBlueRound.TabIndex = 197
        Me.btnBlueRound.UseVisualStyleBackColor = False
        Me.btnBlueRound.Visible = False
        '
        'btnGreenRound
        '
        Me.btnGreenRound.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnGreenRound.BackColor = System.Drawing.Color.Transparent
        Me.btnGreenRound.BackgroundImage = My.Resources.Resources.oie_170216uHCWk5cj
        Me.btnGreenRound.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnGreenRound.FlatAppearance.BorderSize = 0
        Me.btnGreenRound.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnGreenRound.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGreenRound.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnGreenRound.ForeColor = System.Drawing.Color.Blue
        Me.btnGreenRound.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnGreenRound.Location = New System.Drawing.Point(23, 3)
        Me.btnGreenRound.Name = "btnGreenRound"
        Me.btnGreenRound.Size = New System.Drawing.Size(1, 2)
        Me.btnGreenRound.TabIndex = 198
        Me.btnGreenRound.UseVisualStyleBackColor = False
        Me.btnGreenRound.Visible = False
        '
        'lblSochenOrStatus
        '
        Me.lblSochenOrStatus.AutoSize = True
        Me.lblSochenOrStatus.BackColor = System.Drawing.Color.Transparent
        Me.lblSochenOrStatus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblSochenOrStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblSochenOrStatus.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblSochenOrStatus.Location = New System.Drawing.Point(-7, 0)
        Me.lblSochenOrStatus.Name = "lblSochenOrStatus"
        Me.lblSochenOrStatus.Size = New System.Drawing.Size(164, 14)
        Me.lblSochenOrStatus.TabIndex = 292
        Me.lblSochenOrStatus.Text = "זמן שימוש בתוכנה. לרכישה צור קשר 050-0000000 דני"
        Me.lblSochenOrStatus.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblStatusTochna
        '
        Me.lblStatusTochna.AutoSize = True
        Me.lblStatusTochna.BackColor = System.Drawing.Color.Transparent
        Me.lblStatusTochna.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblStatusTochna.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblStatusTochna.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblStatusTochna.Location = New System.Drawing.Point(163, 14)
        Me.lblStatusTochna.Name = "lblStatusTochna"
        Me.lblStatusTochna.Size = New System.Drawing.Size(45, 14)
        Me.lblStatusTochna.TabIndex = 293
        Me.lblStatusTochna.Text = "תוכנה ברכישה"
        Me.lblStatusTochna.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'prgYamimLeft
        '
        Me.prgYamimLeft.Dock = System.Windows.Forms.DockStyle.Fill
        Me.prgYamimLeft.Location = New System.Drawing.Point(-7, 17)
        Me.prgYamimLeft.Name = "prgYamimLeft"
        Me.prgYamimLeft.Size = New System.Drawing.Size(164, 8)
        Me.prgYamimLeft.TabIndex = 291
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
        Me.tlpEsek.Location = New System.Drawing.Point(3, 225)
        Me.tlpEsek.Name = "tlpEsek"
        Me.tlpEsek.RowCount = 4
        Me.tlpEsek.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpEsek.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpEsek.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.tlpEsek.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpEsek.Size = New System.Drawing.Size(211, 200)
        Me.tlpEsek.TabIndex = 297
        '
        'btnEsek
        '
        Me.btnEsek.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnEsek.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnEsek.Location = New System.Drawing.Point(3, 166)
        Me.btnEsek.Name = "btnEsek"
        Me.btnEsek.Size = New System.Drawing.Size(205, 31)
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
        Me.tlpEsekDetails.Location = New System.Drawing.Point(3, 111)
        Me.tlpEsekDetails.Name = "tlpEsekDetails"
        Me.tlpEsekDetails.RowCount = 3
        Me.tlpEsekDetails.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpEsekDetails.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpEsekDetails.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpEsekDetails.Size = New System.Drawing.Size(205, 49)
        Me.tlpEsekDetails.TabIndex = 298
        '
        'lblKtovetEirMikud
        '
        Me.lblKtovetEirMikud.AutoSize = True
        Me.lblKtovetEirMikud.BackColor = System.Drawing.Color.Transparent
        Me.lblKtovetEirMikud.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblKtovetEirMikud.Font = New System.Drawing.Font("Narkisim", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblKtovetEirMikud.Location = New System.Drawing.Point(3, 0)
        Me.lblKtovetEirMikud.Name = "lblKtovetEirMikud"
        Me.lblKtovetEirMikud.Size = New System.Drawing.Size(199, 14)
        Me.lblKtovetEirMikud.TabIndex = 200
        Me.lblKtovetEirMikud.Text = "רחוב העסק, עיר   00000"
        Me.lblKtovetEirMikud.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTelFax
        '
        Me.lblTelFax.AutoSize = True
        Me.lblTelFax.BackColor = System.Drawing.Color.Transparent
        Me.lblTelFax.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTelFax.Font = New System.Drawing.Font("Narkisim", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblTelFax.Location = New System.Drawing.Point(3, 14)
        Me.lblTelFax.Name = "lblTelFax"
        Me.lblTelFax.Size = New System.Drawing.Size(199, 11)
        Me.lblTelFax.TabIndex = 201
        Me.lblTelFax.Text = "טלפון: 00-0000000  /  פקס: 00-0000000"
        Me.lblTelFax.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblEmail
        '
        Me.lblEmail.AutoSize = True
        Me.lblEmail.BackColor = System.Drawing.Color.Transparent
        Me.lblEmail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblEmail.Location = New System.Drawing.Point(3, 25)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Size = New System.Drawing.Size(199, 24)
        Me.lblEmail.TabIndex = 202
        Me.lblEmail.TabStop = True
        Me.lblEmail.Text = "office@matchmaker.example"
        Me.lblEmail.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblShem
        '
        Me.lblShem.AutoSize = True
        Me.lblShem.BackColor = System.Drawing.Color.Transparent
        Me.lblShem.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblShem.Font = New System.Drawing.Font("Narkisim", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblShem.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblShem.Location = New System.Drawing.Point(3, 0)
        Me.lblShem.Name = "lblShem"
        Me.lblShem.Size = New System.Drawing.Size(205, 16)
        Me.lblShem.TabIndex = 199
        Me.lblShem.Text = "שם העסק"
        Me.lblShem.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'imgLogo
        '
        Me.imgLogo.BackColor = System.Drawing.Color.Transparent
        Me.imgLogo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.imgLogo.Location = New System.Drawing.Point(3, 19)
        Me.imgLogo.Name = "imgLogo"
        Me.imgLogo.Size = New System.Drawing.Size(205, 86)
        Me.imgLogo.TabIndex = 198
        Me.imgLogo.TabStop = False
        '
        'tlpMain
        '
        Me.tlpMain.BackColor = System.Drawing.Color.Transparent
        Me.tlpMain.ColumnCount = 2
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 75.0!))
        Me.tlpMain.Controls.Add(Me.tlpMenu, 0, 0)
        Me.tlpMain.Controls.Add(Me.tplRenterel, 1, 0)
        Me.tlpMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpMain.Location = New System.Drawing.Point(0, 0)
        Me.tlpMain.Name = "tlpMain"
        Me.tlpMain.RowCount = 1
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpMain.Size = New System.Drawing.Size(894, 572)
        Me.tlpMain.TabIndex = 311
        '
        'lblClosing
        '
        Me.lblClosing.AutoSize = True
        Me.lblClosing.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblClosing.ForeColor = System.Drawing.Color.Red
        Me.lblClosing.Location = New System.Drawing.Point(310, 312)
        Me.lblClosing.Name = "lblClosing"
        Me.lblClosing.Size = New System.Drawing.Size(525, 22)
        Me.lblClosing.TabIndex = 312
        Me.lblClosing.Text = " ... תודה שהשתמשת בתוכנה זוג חינם ... סוגר תוכנה כעת!!! ..."
        Me.lblClosing.Visible = False
        '
        'frmSearch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(894, 572)
        Me.Controls.Add(Me.tlpMain)
        Me.Controls.Add(Me.lblClosing)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmSearch"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "זוג - תוכנה לשידוכים"
        CType(Me.dtgManuyList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtgGender, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtgMishpachti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtgMotza, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtgSafa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtgDat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtgHaskala, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtgGuf, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tplRenterel.ResumeLayout(False)
        Me.tplRenterel.PerformLayout()
        CType(Me.picMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlpMenu.ResumeLayout(False)
        Me.tlpMenu.PerformLayout()
        Me.tlpTopMenu.ResumeLayout(False)
        Me.tlpTime.ResumeLayout(False)
        Me.tlpTime.PerformLayout()
        Me.tlpStatus.ResumeLayout(False)
        Me.tlpStatus.PerformLayout()
        Me.tlpButtons.ResumeLayout(False)
        Me.tlpButtons.PerformLayout()
        Me.tlpEsek.ResumeLayout(False)
        Me.tlpEsek.PerformLayout()
        Me.tlpEsekDetails.ResumeLayout(False)
        Me.tlpEsekDetails.PerformLayout()
        CType(Me.imgLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlpMain.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
