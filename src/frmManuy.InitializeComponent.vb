Partial Public Class frmManuy
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmManuy))
        Me.tlpMain = New System.Windows.Forms.TableLayoutPanel()
        Me.tlpBottomandPics = New System.Windows.Forms.TableLayoutPanel()
        Me.btnUpdate = New System.Windows.Forms.Button()
        Me.tlpPics = New System.Windows.Forms.TableLayoutPanel()
        Me.picMain = New System.Windows.Forms.PictureBox()
        Me.btnPic10 = New System.Windows.Forms.Button()
        Me.btnPicMain = New System.Windows.Forms.Button()
        Me.btnPic9 = New System.Windows.Forms.Button()
        Me.btnPic5 = New System.Windows.Forms.Button()
        Me.btnPic8 = New System.Windows.Forms.Button()
        Me.pic1 = New System.Windows.Forms.PictureBox()
        Me.btnPic7 = New System.Windows.Forms.Button()
        Me.pic2 = New System.Windows.Forms.PictureBox()
        Me.btnPic6 = New System.Windows.Forms.Button()
        Me.pic3 = New System.Windows.Forms.PictureBox()
        Me.pic4 = New System.Windows.Forms.PictureBox()
        Me.pic5 = New System.Windows.Forms.PictureBox()
        Me.btnPic4 = New System.Windows.Forms.Button()
        Me.pic6 = New System.Windows.Forms.PictureBox()
        Me.btnPic3 = New System.Windows.Forms.Button()
        Me.pic7 = New System.Windows.Forms.PictureBox()
        Me.btnPic2 = New System.Windows.Forms.Button()
        Me.pic8 = New System.Windows.Forms.PictureBox()
        Me.btnPic1 = New System.Windows.Forms.Button()
        Me.pic9 = New System.Windows.Forms.PictureBox()
        Me.pic10 = New System.Windows.Forms.PictureBox()
        Me.btnBitul = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.chkPaeil = New System.Windows.Forms.CheckBox()
        Me.tlpPratim3 = New System.Windows.Forms.TableLayoutPanel()
        Me.dtgEyes = New System.Windows.Forms.DataGridView()
        Me.dtgHairColor = New System.Windows.Forms.DataGridView()
        Me.dtgHairType = New System.Windows.Forms.DataGridView()
        Me.dtgDat = New System.Windows.Forms.DataGridView()
        Me.dtgSafa = New System.Windows.Forms.DataGridView()
        Me.dtgMotza = New System.Windows.Forms.DataGridView()
        Me.dtgHaskala = New System.Windows.Forms.DataGridView()
        Me.dtgGuf = New System.Windows.Forms.DataGridView()
        Me.tlpPratim4 = New System.Windows.Forms.TableLayoutPanel()
        Me.txtAddress = New System.Windows.Forms.TextBox()
        Me.cmbCity = New System.Windows.Forms.ComboBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.cmbEzor = New System.Windows.Forms.ComboBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txtTel = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txtEmail = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.txtHobbies = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtOffi = New System.Windows.Forms.TextBox()
        Me.txtAboutYou = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.cmbEifoGar = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtBariePerut = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.chkLaavorMakom = New System.Windows.Forms.CheckBox()
        Me.chkRishayonNehiga = New System.Windows.Forms.CheckBox()
        Me.chkBarie = New System.Windows.Forms.CheckBox()
        Me.tlpPratim2 = New System.Windows.Forms.TableLayoutPanel()
        Me.dtgGender = New System.Windows.Forms.DataGridView()
        Me.dtgMishpachti = New System.Windows.Forms.DataGridView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbKalkali = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtYeladimPratim = New System.Windows.Forms.TextBox()
        Me.cmbYeladimNum = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cmbYeladimGarimEim = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtEisuk = New System.Windows.Forms.TextBox()
        Me.chkYeladim = New System.Windows.Forms.CheckBox()
        Me.chkMeashen = New System.Windows.Forms.CheckBox()
        Me.chkArmy = New System.Windows.Forms.CheckBox()
        Me.tlpPratim1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtHDate = New System.Windows.Forms.DateTimePicker()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtFname = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtLname = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmbGova = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtBdate = New System.Windows.Forms.DateTimePicker()
        Me.txtGil = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtHebrewBdate = New System.Windows.Forms.TextBox()
        Me.picLoad = New System.Windows.Forms.PictureBox()
        Me.tlpMain.SuspendLayout()
        Me.tlpBottomandPics.SuspendLayout()
        Me.tlpPics.SuspendLayout()
        CType(Me.picMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpPratim3.SuspendLayout()
        CType(Me.dtgEyes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtgHairColor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtgHairType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtgDat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtgSafa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtgMotza, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtgHaskala, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtgGuf, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpPratim4.SuspendLayout()
        Me.tlpPratim2.SuspendLayout()
        CType(Me.dtgGender, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtgMishpachti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpPratim1.SuspendLayout()
        CType(Me.picLoad, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tlpMain
        '
        Me.tlpMain.BackColor = System.Drawing.Color.Transparent
        Me.tlpMain.ColumnCount = 1
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpMain.Controls.Add(Me.tlpBottomandPics, 0, 4)
        Me.tlpMain.Controls.Add(Me.tlpPratim3, 0, 2)
        Me.tlpMain.Controls.Add(Me.tlpPratim4, 0, 3)
        Me.tlpMain.Controls.Add(Me.tlpPratim2, 0, 1)
        Me.tlpMain.Controls.Add(Me.tlpPratim1, 0, 0)
        Me.tlpMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpMain.Location = New System.Drawing.Point(0, 0)
        Me.tlpMain.Name = "tlpMain"
        Me.tlpMain.RowCount = 5
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 35.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpMain.Size = New System.Drawing.Size(894, 672)
        Me.tlpMain.TabIndex = 0
        '
        'tlpBottomandPics
        '
        Me.tlpBottomandPics.BackColor = System.Drawing.Color.Transparent
        Me.tlpBottomandPics.ColumnCount = 3
        Me.tlpBottomandPics.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 70.0!))
        Me.tlpBottomandPics.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.tlpBottomandPics.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.tlpBottomandPics.Controls.Add(Me.btnUpdate, 1, 0)
        Me.tlpBottomandPics.Controls.Add(Me.tlpPics, 0, 0)
        Me.tlpBottomandPics.Controls.Add(Me.btnBitul, 1, 1)
        Me.tlpBottomandPics.Controls.Add(Me.btnSave, 2, 1)
        Me.tlpBottomandPics.Controls.Add(Me.chkPaeil, 2, 0)
        Me.tlpBottomandPics.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpBottomandPics.Location = New System.Drawing.Point(3, 549)
        Me.tlpBottomandPics.Name = "tlpBottomandPics"
        Me.tlpBottomandPics.RowCount = 2
        Me.tlpBottomandPics.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpBottomandPics.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpBottomandPics.Size = New System.Drawing.Size(888, 120)
        Me.tlpBottomandPics.TabIndex = 1
        '
        'btnUpdate
        '
        Me.btnUpdate.BackColor = System.Drawing.Color.Transparent
        Me.btnUpdate.BackgroundImage = My.Resources.oie_170313Kl51roDd
        Me.btnUpdate.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnUpdate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnUpdate.FlatAppearance.BorderSize = 0
        Me.btnUpdate.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnUpdate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnUpdate.ForeColor = System.Drawing.Color.Blue
        Me.btnUpdate.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnUpdate.Location = New System.Drawing.Point(137, 3)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(127, 54)
        Me.btnUpdate.TabIndex = 342
        Me.btnUpdate.Text = "עדכן שינויים"
        Me.btnUpdate.UseVisualStyleBackColor = False
        '
        'tlpPics
        '
        Me.tlpPics.BackColor = System.Drawing.Color.Transparent
        Me.tlpPics.ColumnCount = 6
        Me.tlpPics.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpPics.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.0!))
        Me.tlpPics.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.0!))
        Me.tlpPics.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.0!))
        Me.tlpPics.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.0!))
        Me.tlpPics.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.0!))
        Me.tlpPics.Controls.Add(Me.picMain, 0, 0)
        Me.tlpPics.Controls.Add(Me.btnPic10, 5, 3)
        Me.tlpPics.Controls.Add(Me.btnPicMain, 0, 3)
        Me.tlpPics.Controls.Add(Me.btnPic9, 5, 1)
        Me.tlpPics.Controls.Add(Me.btnPic5, 3, 1)
        Me.tlpPics.Controls.Add(Me.btnPic8, 4, 3)
        Me.tlpPics.Controls.Add(Me.pic1, 1, 0)
        Me.tlpPics.Controls.Add(Me.btnPic7, 4, 1)
        Me.tlpPics.Controls.Add(Me.pic2, 1, 2)
        Me.tlpPics.Controls.Add(Me.btnPic6, 3, 3)
        Me.tlpPics.Controls.Add(Me.pic3, 2, 0)
        Me.tlpPics.Controls.Add(Me.pic4, 2, 2)
        Me.tlpPics.Controls.Add(Me.pic5, 3, 0)
        Me.tlpPics.Controls.Add(Me.btnPic4, 2, 3)
        Me.tlpPics.Controls.Add(Me.pic6, 3, 2)
        Me.tlpPics.Controls.Add(Me.btnPic3, 2, 1)
        Me.tlpPics.Controls.Add(Me.pic7, 4, 0)
        Me.tlpPics.Controls.Add(Me.btnPic2, 1, 3)
        Me.tlpPics.Controls.Add(Me.pic8, 4, 2)
        Me.tlpPics.Controls.Add(Me.btnPic1, 1, 1)
        Me.tlpPics.Controls.Add(Me.pic9, 5, 0)
        Me.tlpPics.Controls.Add(Me.pic10, 5, 2)
        Me.tlpPics.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpPics.Location = New System.Drawing.Point(270, 3)
        Me.tlpPics.Name = "tlpPics"
        Me.tlpPics.RowCount = 4
        Me.tlpBottomandPics.SetRowSpan(Me.tlpPics, 2)
        Me.tlpPics.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpPics.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPics.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpPics.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPics.Size = New System.Drawing.Size(615, 114)
        Me.tlpPics.TabIndex = 62
        '
        'picMain
        '
        Me.picMain.BackColor = System.Drawing.Color.Transparent
        Me.picMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picMain.Location = New System.Drawing.Point(495, 3)
        Me.picMain.Name = "picMain"
        Me.tlpPics.SetRowSpan(Me.picMain, 3)
        Me.picMain.Size = New System.Drawing.Size(117, 81)
        Me.picMain.TabIndex = 1
        Me.picMain.TabStop = False
        '
        'btnPic10
        '
        Me.btnPic10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnPic10.ForeColor = System.Drawing.Color.Black
        Me.btnPic10.Location = New System.Drawing.Point(3, 90)
        Me.btnPic10.Name = "btnPic10"
        Me.btnPic10.Size = New System.Drawing.Size(94, 21)
        Me.btnPic10.TabIndex = 61
        Me.btnPic10.Text = "+"
        Me.btnPic10.UseVisualStyleBackColor = True
        '
        'btnPicMain
        '
        Me.btnPicMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnPicMain.ForeColor = System.Drawing.Color.Black
        Me.btnPicMain.Location = New System.Drawing.Point(495, 90)
        Me.btnPicMain.Name = "btnPicMain"
        Me.btnPicMain.Size = New System.Drawing.Size(117, 21)
        Me.btnPicMain.TabIndex = 51
        Me.btnPicMain.Text = "+"
        Me.btnPicMain.UseVisualStyleBackColor = True
        '
        'btnPic9
        '
        Me.btnPic9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnPic9.ForeColor = System.Drawing.Color.Black
        Me.btnPic9.Location = New System.Drawing.Point(3, 34)
        Me.btnPic9.Name = "btnPic9"
        Me.btnPic9.Size = New System.Drawing.Size(94, 19)
        Me.btnPic9.TabIndex = 59
        Me.btnPic9.Text = "+"
        Me.btnPic9.UseVisualStyleBackColor = True
        '
        'btnPic5
        '
        Me.btnPic5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnPic5.ForeColor = System.Drawing.Color.Black
        Me.btnPic5.Location = New System.Drawing.Point(201, 34)
        Me.btnPic5.Name = "btnPic5"
        Me.btnPic5.Size = New System.Drawing.Size(92, 19)
        Me.btnPic5.TabIndex = 60
        Me.btnPic5.Text = "+"
        Me.btnPic5.UseVisualStyleBackColor = True
        '
        'btnPic8
        '
        Me.btnPic8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnPic8.ForeColor = System.Drawing.Color.Black
        Me.btnPic8.Location = New System.Drawing.Point(103, 90)
        Me.btnPic8.Name = "btnPic8"
        Me.btnPic8.Size = New System.Drawing.Size(92, 21)
        Me.btnPic8.TabIndex = 58
        Me.btnPic8.Text = "+"
        Me.btnPic8.UseVisualStyleBackColor = True
        '
        'pic1
        '
        Me.pic1.BackColor = System.Drawing.Color.Transparent
        Me.pic1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pic1.Location = New System.Drawing.Point(397, 3)
        Me.pic1.Name = "pic1"
        Me.pic1.Size = New System.Drawing.Size(92, 25)
        Me.pic1.TabIndex = 2
        Me.pic1.TabStop = False
        '
        'btnPic7
        '
        Me.btnPic7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnPic7.ForeColor = System.Drawing.Color.Black
        Me.btnPic7.Location = New System.Drawing.Point(103, 34)
        Me.btnPic7.Name = "btnPic7"
        Me.btnPic7.Size = New System.Drawing.Size(92, 19)
        Me.btnPic7.TabIndex = 57
        Me.btnPic7.Text = "+"
        Me.btnPic7.UseVisualStyleBackColor = True
        '
        'pic2
        '
        Me.pic2.BackColor = System.Drawing.Color.Transparent
        Me.pic2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pic2.Location = New System.Drawing.Point(397, 59)
        Me.pic2.Name = "pic2"
        Me.pic2.Size = New System.Drawing.Size(92, 25)
        Me.pic2.TabIndex = 3
        Me.pic2.TabStop = False
        '
        'btnPic6
        '
        Me.btnPic6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnPic6.ForeColor = System.Drawing.Color.Black
        Me.btnPic6.Location = New System.Drawing.Point(201, 90)
        Me.btnPic6.Name = "btnPic6"
        Me.btnPic6.Size = New System.Drawing.Size(92, 21)
        Me.btnPic6.TabIndex = 56
        Me.btnPic6.Text = "+"
        Me.btnPic6.UseVisualStyleBackColor = True
        '
        'pic3
        '
        Me.pic3.BackColor = System.Drawing.Color.Transparent
        Me.pic3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pic3.Location = New System.Drawing.Point(299, 3)
        Me.pic3.Name = "pic3"
        Me.pic3.Size = New System.Drawing.Size(92, 25)
        Me.pic3.TabIndex = 4
        Me.pic3.TabStop = False
        '
        'pic4
        '
        Me.pic4.BackColor = System.Drawing.Color.Transparent
        Me.pic4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pic4.Location = New System.Drawing.Point(299, 59)
        Me.pic4.Name = "pic4"
        Me.pic4.Size = New System.Drawing.Size(92, 25)
        Me.pic4.TabIndex = 5
        Me.pic4.TabStop = False
        '
        'pic5
        '
        Me.pic5.BackColor = System.Drawing.Color.Transparent
        Me.pic5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pic5.Location = New System.Drawing.Point(201, 3)
        Me.pic5.Name = "pic5"
        Me.pic5.Size = New System.Drawing.Size(92, 25)
        Me.pic5.TabIndex = 6
        Me.pic5.TabStop = False
        '
        'btnPic4
        '
        Me.btnPic4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnPic4.ForeColor = System.Drawing.Color.Black
        Me.btnPic4.Location = New System.Drawing.Point(299, 90)
        Me.btnPic4.Name = "btnPic4"
        Me.btnPic4.Size = New System.Drawing.Size(92, 21)
        Me.btnPic4.TabIndex = 55
        Me.btnPic4.Text = "+"
        Me.btnPic4.UseVisualStyleBackColor = True
        '
        'pic6
        '
        Me.pic6.BackColor = System.Drawing.Color.Transparent
        Me.pic6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pic6.Location = New System.Drawing.Point(201, 59)
        Me.pic6.Name = "pic6"
        Me.pic6.Size = New System.Drawing.Size(92, 25)
        Me.pic6.TabIndex = 7
        Me.pic6.TabStop = False
        '
        'btnPic3
        '
        Me.btnPic3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnPic3.ForeColor = System.Drawing.Color.Black
        Me.btnPic3.Location = New System.Drawing.Point(299, 34)
        Me.btnPic3.Name = "btnPic3"
        Me.btnPic3.Size = New System.Drawing.Size(92, 19)
        Me.btnPic3.TabIndex = 54
        Me.btnPic3.Text = "+"
        Me.btnPic3.UseVisualStyleBackColor = True
        '
        'pic7
        '
        Me.pic7.BackColor = System.Drawing.Color.Transparent
        Me.pic7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pic7.Location = New System.Drawing.Point(103, 3)
        Me.pic7.Name = "pic7"
        Me.pic7.Size = New System.Drawing.Size(92, 25)
        Me.pic7.TabIndex = 8
        Me.pic7.TabStop = False
        '
        'btnPic2
        '
        Me.btnPic2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnPic2.ForeColor = System.Drawing.Color.Black
        Me.btnPic2.Location = New System.Drawing.Point(397, 90)
        Me.btnPic2.Name = "btnPic2"
        Me.btnPic2.Size = New System.Drawing.Size(92, 21)
        Me.btnPic2.TabIndex = 53
        Me.btnPic2.Text = "+"
        Me.btnPic2.UseVisualStyleBackColor = True
        '
        'pic8
        '
        Me.pic8.BackColor = System.Drawing.Color.Transparent
        Me.pic8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pic8.Location = New System.Drawing.Point(103, 59)
        Me.pic8.Name = "pic8"
        Me.pic8.Size = New System.Drawing.Size(92, 25)
        Me.pic8.TabIndex = 9
        Me.pic8.TabStop = False
        '
        'btnPic1
        '
        Me.btnPic1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnPic1.ForeColor = System.Drawing.Color.Black
        Me.btnPic1.Location = New System.Drawing.Point(397, 34)
        Me.btnPic1.Name = "btnPic1"
        Me.btnPic1.Size = New System.Drawing.Size(92, 19)
        Me.btnPic1.TabIndex = 52
        Me.btnPic1.Text = "+"
        Me.btnPic1.UseVisualStyleBackColor = True
        '
        'pic9
        '
        Me.pic9.BackColor = System.Drawing.Color.Transparent
        Me.pic9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pic9.Location = New System.Drawing.Point(3, 3)
        Me.pic9.Name = "pic9"
        Me.pic9.Size = New System.Drawing.Size(94, 25)
        Me.pic9.TabIndex = 10
        Me.pic9.TabStop = False
        '
        'pic10
        '
        Me.pic10.BackColor = System.Drawing.Color.Transparent
        Me.pic10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pic10.Location = New System.Drawing.Point(3, 59)
        Me.pic10.Name = "pic10"
        Me.pic10.Size = New System.Drawing.Size(94, 25)
        Me.pic10.TabIndex = 11
        Me.pic10.TabStop = False
        '
        'btnBitul
        '
        Me.btnBitul.BackColor = System.Drawing.Color.Transparent
        Me.btnBitul.BackgroundImage = My.Resources.oie_170313Kl51roDd
        Me.btnBitul.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnBitul.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnBitul.FlatAppearance.BorderSize = 0
        Me.btnBitul.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnBitul.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBitul.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnBitul.ForeColor = System.Drawing.Color.Blue
        Me.btnBitul.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnBitul.Location = New System.Drawing.Point(137, 63)
        Me.btnBitul.Name = "btnBitul"
        Me.btnBitul.Size = New System.Drawing.Size(127, 54)
        Me.btnBitul.TabIndex = 341
        Me.btnBitul.Text = "ביטול"
        Me.btnBitul.UseVisualStyleBackColor = False
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.Transparent
        Me.btnSave.BackgroundImage = My.Resources.oie_170313Kl51roDd
        Me.btnSave.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSave.FlatAppearance.BorderSize = 0
        Me.btnSave.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnSave.ForeColor = System.Drawing.Color.Blue
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnSave.Location = New System.Drawing.Point(3, 63)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(128, 54)
        Me.btnSave.TabIndex = 340
        Me.btnSave.Text = "שמור"
        Me.btnSave.UseVisualStyleBackColor = False
        '
        'chkPaeil
        '
        Me.chkPaeil.AutoSize = True
        Me.chkPaeil.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkPaeil.Location = New System.Drawing.Point(3, 3)
        Me.chkPaeil.Name = "chkPaeil"
        Me.chkPaeil.Size = New System.Drawing.Size(128, 54)
        Me.chkPaeil.TabIndex = 343
        Me.chkPaeil.Text = "פעיל"
        Me.chkPaeil.UseVisualStyleBackColor = True
        '
        'tlpPratim3
        '
        Me.tlpPratim3.BackColor = System.Drawing.Color.Transparent
        Me.tlpPratim3.ColumnCount = 4
        Me.tlpPratim3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpPratim3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpPratim3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpPratim3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpPratim3.Controls.Add(Me.dtgEyes, 1, 1)
        Me.tlpPratim3.Controls.Add(Me.dtgHairColor, 2, 1)
        Me.tlpPratim3.Controls.Add(Me.dtgHairType, 3, 1)
        Me.tlpPratim3.Controls.Add(Me.dtgDat, 2, 0)
        Me.tlpPratim3.Controls.Add(Me.dtgSafa, 1, 0)
        Me.tlpPratim3.Controls.Add(Me.dtgMotza, 0, 0)
        Me.tlpPratim3.Controls.Add(Me.dtgHaskala, 0, 1)
        Me.tlpPratim3.Controls.Add(Me.dtgGuf, 3, 0)
        Me.tlpPratim3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpPratim3.Location = New System.Drawing.Point(3, 175)
        Me.tlpPratim3.Name = "tlpPratim3"
        Me.tlpPratim3.RowCount = 2
        Me.tlpPratim3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpPratim3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpPratim3.Size = New System.Drawing.Size(888, 212)
        Me.tlpPratim3.TabIndex = 1
        '
        'dtgEyes
        '
        Me.dtgEyes.AllowUserToAddRows = False
        Me.dtgEyes.AllowUserToDeleteRows = False
        Me.dtgEyes.BackgroundColor = System.Drawing.Color.LavenderBlush
        Me.dtgEyes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dtgEyes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtgEyes.Location = New System.Drawing.Point(447, 109)
        Me.dtgEyes.Name = "dtgEyes"
        Me.dtgEyes.Size = New System.Drawing.Size(216, 100)
        Me.dtgEyes.TabIndex = 276
        '
        'dtgHairColor
        '
        Me.dtgHairColor.AllowUserToAddRows = False
        Me.dtgHairColor.AllowUserToDeleteRows = False
        Me.dtgHairColor.BackgroundColor = System.Drawing.Color.LavenderBlush
        Me.dtgHairColor.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dtgHairColor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtgHairColor.Location = New System.Drawing.Point(225, 109)
        Me.dtgHairColor.Name = "dtgHairColor"
        Me.dtgHairColor.Size = New System.Drawing.Size(216, 100)
        Me.dtgHairColor.TabIndex = 276
        '
        'dtgHairType
        '
        Me.dtgHairType.AllowUserToAddRows = False
        Me.dtgHairType.AllowUserToDeleteRows = False
        Me.dtgHairType.BackgroundColor = System.Drawing.Color.LavenderBlush
        Me.dtgHairType.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dtgHairType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtgHairType.Location = New System.Drawing.Point(3, 109)
        Me.dtgHairType.Name = "dtgHairType"
        Me.dtgHairType.Size = New System.Drawing.Size(216, 100)
        Me.dtgHairType.TabIndex = 276
        '
        'dtgDat
        '
        Me.dtgDat.AllowUserToAddRows = False
        Me.dtgDat.AllowUserToDeleteRows = False
        Me.dtgDat.BackgroundColor = System.Drawing.Color.LavenderBlush
        Me.dtgDat.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dtgDat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtgDat.Location = New System.Drawing.Point(225, 3)
        Me.dtgDat.Name = "dtgDat"
        Me.dtgDat.Size = New System.Drawing.Size(216, 100)
        Me.dtgDat.TabIndex = 291
        '
        'dtgSafa
        '
        Me.dtgSafa.AllowUserToAddRows = False
        Me.dtgSafa.AllowUserToDeleteRows = False
        Me.dtgSafa.BackgroundColor = System.Drawing.Color.LavenderBlush
        Me.dtgSafa.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dtgSafa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtgSafa.Location = New System.Drawing.Point(447, 3)
        Me.dtgSafa.Name = "dtgSafa"
        Me.dtgSafa.Size = New System.Drawing.Size(216, 100)
        Me.dtgSafa.TabIndex = 288
        '
        'dtgMotza
        '
        Me.dtgMotza.AllowUserToAddRows = False
        Me.dtgMotza.AllowUserToDeleteRows = False
        Me.dtgMotza.BackgroundColor = System.Drawing.Color.LavenderBlush
        Me.dtgMotza.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dtgMotza.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtgMotza.Location = New System.Drawing.Point(669, 3)
        Me.dtgMotza.Name = "dtgMotza"
        Me.dtgMotza.Size = New System.Drawing.Size(216, 100)
        Me.dtgMotza.TabIndex = 285
        '
        'dtgHaskala
        '
        Me.dtgHaskala.AllowUserToAddRows = False
        Me.dtgHaskala.AllowUserToDeleteRows = False
        Me.dtgHaskala.BackgroundColor = System.Drawing.Color.LavenderBlush
        Me.dtgHaskala.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dtgHaskala.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtgHaskala.Location = New System.Drawing.Point(669, 109)
        Me.dtgHaskala.Name = "dtgHaskala"
        Me.dtgHaskala.Size = New System.Drawing.Size(216, 100)
        Me.dtgHaskala.TabIndex = 275
        '
        'dtgGuf
        '
        Me.dtgGuf.AllowUserToAddRows = False
        Me.dtgGuf.AllowUserToDeleteRows = False
        Me.dtgGuf.BackgroundColor = System.Drawing.Color.LavenderBlush
        Me.dtgGuf.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dtgGuf.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtgGuf.Location = New System.Drawing.Point(3, 3)
        Me.dtgGuf.Name = "dtgGuf"
        Me.dtgGuf.Size = New System.Drawing.Size(216, 100)
        Me.dtgGuf.TabIndex = 282
        '
        'tlpPratim4
        '
        Me.tlpPratim4.BackColor = System.Drawing.Color.Transparent
        Me.tlpPratim4.ColumnCount = 6
        Me.tlpPratim4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.tlpPratim4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.tlpPratim4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpPratim4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpPratim4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpPratim4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpPratim4.Controls.Add(Me.txtAddress, 0, 5)
        Me.tlpPratim4.Controls.Add(Me.cmbCity, 2, 5)
        Me.tlpPratim4.Controls.Add(Me.Label24, 0, 4)
        Me.tlpPratim4.Controls.Add(Me.cmbEzor, 3, 5)
        Me.tlpPratim4.Controls.Add(Me.Label25, 2, 4)
        Me.tlpPratim4.Controls.Add(Me.txtTel, 4, 5)
        Me.tlpPratim4.Controls.Add(Me.Label26, 3, 4)
        Me.tlpPratim4.Controls.Add(Me.txtEmail, 5, 5)
        Me.tlpPratim4.Controls.Add(Me.Label27, 4, 4)
        Me.tlpPratim4.Controls.Add(Me.Label15, 0, 0)
        Me.tlpPratim4.Controls.Add(Me.Label28, 5, 4)
        Me.tlpPratim4.Controls.Add(Me.txtHobbies, 2, 3)
        Me.tlpPratim4.Controls.Add(Me.Label22, 2, 2)
        Me.tlpPratim4.Controls.Add(Me.txtOffi, 0, 3)
        Me.tlpPratim4.Controls.Add(Me.txtAboutYou, 5, 1)
        Me.tlpPratim4.Controls.Add(Me.Label23, 5, 0)
        Me.tlpPratim4.Controls.Add(Me.Label21, 0, 2)
        Me.tlpPratim4.Controls.Add(Me.cmbEifoGar, 0, 1)
        Me.tlpPratim4.Controls.Add(Me.Label16, 1, 0)
        Me.tlpPratim4.Controls.Add(Me.Label17, 2, 0)
        Me.tlpPratim4.Controls.Add(Me.Label19, 3, 0)
        Me.tlpPratim4.Controls.Add(Me.txtBariePerut, 4, 1)
        Me.tlpPratim4.Controls.Add(Me.Label20, 4, 0)
        Me.tlpPratim4.Controls.Add(Me.chkLaavorMakom, 1, 1)
        Me.tlpPratim4.Controls.Add(Me.chkRishayonNehiga, 2, 1)
        Me.tlpPratim4.Controls.Add(Me.chkBarie, 3, 1)
        Me.tlpPratim4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpPratim4.Location = New System.Drawing.Point(3, 393)
        Me.tlpPratim4.Name = "tlpPratim4"
        Me.tlpPratim4.RowCount = 6
        Me.tlpPratim4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPratim4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPratim4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPratim4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPratim4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPratim4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPratim4.Size = New System.Drawing.Size(888, 150)
        Me.tlpPratim4.TabIndex = 324
        '
        'txtAddress
        '
        Me.tlpPratim4.SetColumnSpan(Me.txtAddress, 2)
        Me.txtAddress.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAddress.Location = New System.Drawing.Point(625, 95)
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(260, 20)
        Me.txtAddress.TabIndex = 10
        '
        'cmbCity
        '
        Me.cmbCity.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbCity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCity.FormattingEnabled = True
        Me.cmbCity.Location = New System.Drawing.Point(537, 95)
        Me.cmbCity.Name = "cmbCity"
        Me.cmbCity.Size = New System.Drawing.Size(82, 21)
        Me.cmbCity.TabIndex = 328
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.tlpPratim4.SetColumnSpan(Me.Label24, 2)
        Me.Label24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label24.Location = New System.Drawing.Point(625, 79)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(260, 13)
        Me.Label24.TabIndex = 325
        Me.Label24.Text = "כתובת"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'cmbEzor
        '
        Me.cmbEzor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbEzor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEzor.FormattingEnabled = True
        Me.cmbEzor.Items.AddRange(New Object() {"צפון", "דרום", "מרכז", "השפלה", "ירושלים", "חוץ לארץ"})
        Me.cmbEzor.Location = New System.Drawing.Point(449, 95)
        Me.cmbEzor.Name = "cmbEzor"
        Me.cmbEzor.Size = New System.Drawing.Size(82, 21)
        Me.cmbEzor.TabIndex = 330
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label25.Location = New System.Drawing.Point(537, 79)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(82, 13)
        Me.Label25.TabIndex = 327
        Me.Label25.Text = "עיר"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtTel
        '
        Me.txtTel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTel.Location = New System.Drawing.Point(227, 95)
        Me.txtTel.Name = "txtTel"
        Me.txtTel.Size = New System.Drawing.Size(216, 20)
        Me.txtTel.TabIndex = 11
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label26.Location = New System.Drawing.Point(449, 79)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(82, 13)
        Me.Label26.TabIndex = 329
        Me.Label26.Text = "אזור"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtEmail
        '
        Me.txtEmail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtEmail.Location = New System.Drawing.Point(3, 95)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(218, 20)
        Me.txtEmail.TabIndex = 12
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label27.Location = New System.Drawing.Point(227, 79)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(216, 13)
        Me.Label27.TabIndex = 331
        Me.Label27.Text = "טלפון"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label15.Location = New System.Drawing.Point(758, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(127, 13)
        Me.Label15.TabIndex = 308
        Me.Label15.Text = "היכן אתה גר?"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label28.Location = New System.Drawing.Point(3, 79)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(218, 13)
        Me.Label28.TabIndex = 333
        Me.Label28.Text = "אי-מייל"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtHobbies
        '
        Me.tlpPratim4.SetColumnSpan(Me.txtHobbies, 3)
        Me.txtHobbies.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtHobbies.Location = New System.Drawing.Point(227, 56)
        Me.txtHobbies.Name = "txtHobbies"
        Me.txtHobbies.Size = New System.Drawing.Size(392, 20)
        Me.txtHobbies.TabIndex = 9
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label22.Location = New System.Drawing.Point(537, 40)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(82, 13)
        Me.Label22.TabIndex = 321
        Me.Label22.Text = "תחביבים"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtOffi
        '
        Me.tlpPratim4.SetColumnSpan(Me.txtOffi, 2)
        Me.txtOffi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtOffi.Location = New System.Drawing.Point(625, 56)
        Me.txtOffi.Name = "txtOffi"
        Me.txtOffi.Size = New System.Drawing.Size(260, 20)
        Me.txtOffi.TabIndex = 8
        '
        'txtAboutYou
        '
        Me.txtAboutYou.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAboutYou.Location = New System.Drawing.Point(3, 16)
        Me.txtAboutYou.Multiline = True
        Me.txtAboutYou.Name = "txtAboutYou"
        Me.tlpPratim4.SetRowSpan(Me.txtAboutYou, 3)
        Me.txtAboutYou.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtAboutYou.Size = New System.Drawing.Size(218, 60)
        Me.txtAboutYou.TabIndex = 13
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label23.Location = New System.Drawing.Point(3, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(218, 13)
        Me.Label23.TabIndex = 323
        Me.Label23.Text = "הערות כלליות"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.tlpPratim4.SetColumnSpan(Me.Label21, 2)
        Me.Label21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label21.Location = New System.Drawing.Point(625, 40)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(260, 13)
        Me.Label21.TabIndex = 319
        Me.Label21.Text = "שלוש תכונות שמאפיינות אותך"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'cmbEifoGar
        '
        Me.cmbEifoGar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbEifoGar.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEifoGar.FormattingEnabled = True
        Me.cmbEifoGar.Items.AddRange(New Object() {"עם ההורים", "שכירות לבד", "שכירות שותפים", "בית שלי"})
        Me.cmbEifoGar.Location = New System.Drawing.Point(758, 16)
        Me.cmbEifoGar.Name = "cmbEifoGar"
        Me.cmbEifoGar.Size = New System.Drawing.Size(127, 21)
        Me.cmbEifoGar.TabIndex = 309
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label16.Location = New System.Drawing.Point(625, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(127, 13)
        Me.Label16.TabIndex = 310
        Me.Label16.Text = "מוכן לעבור מקום?"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label17.Location = New System.Drawing.Point(537, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(82, 13)
        Me.Label17.TabIndex = 312
        Me.Label17.Text = "רשיון נהיגה?"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label19.Location = New System.Drawing.Point(449, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(82, 13)
        Me.Label19.TabIndex = 314
        Me.Label19.Text = "בריא/ה?"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtBariePerut
        '
        Me.txtBariePerut.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtBariePerut.Location = New System.Drawing.Point(227, 16)
        Me.txtBariePerut.Name = "txtBariePerut"
        Me.txtBariePerut.Size = New System.Drawing.Size(216, 20)
        Me.txtBariePerut.TabIndex = 7
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label20.Location = New System.Drawing.Point(227, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(216, 13)
        Me.Label20.TabIndex = 317
        Me.Label20.Text = "פירוט לגבי בריאות"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'chkLaavorMakom
        '
        Me.chkLaavorMakom.AutoSize = True
        Me.chkLaavorMakom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkLaavorMakom.Location = New System.Drawing.Point(625, 16)
        Me.chkLaavorMakom.Name = "chkLaavorMakom"
        Me.chkLaavorMakom.Size = New System.Drawing.Size(127, 21)
        Me.chkLaavorMakom.TabIndex = 324
        Me.chkLaavorMakom.UseVisualStyleBackColor = True
        '
        'chkRishayonNehiga
        '
        Me.chkRishayonNehiga.AutoSize = True
        Me.chkRishayonNehiga.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkRishayonNehiga.Location = New System.Drawing.Point(537, 16)
        Me.chkRishayonNehiga.Name = "chkRishayonNehiga"
        Me.chkRishayonNehiga.Size = New System.Drawing.Size(82, 21)
        Me.chkRishayonNehiga.TabIndex = 325
        Me.chkRishayonNehiga.UseVisualStyleBackColor = True
        '
        'chkBarie
        '
        Me.chkBarie.AutoSize = True
        Me.chkBarie.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkBarie.Location = New System.Drawing.Point(449, 16)
        Me.chkBarie.Name = "chkBarie"
        Me.chkBarie.Size = New System.Drawing.Size(82, 21)
        Me.chkBarie.TabIndex = 326
        Me.chkBarie.UseVisualStyleBackColor = True
        '
        'tlpPratim2
        '
        Me.tlpPratim2.BackColor = System.Drawing.Color.Transparent
        Me.tlpPratim2.ColumnCount = 8
        Me.tlpPratim2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.tlpPratim2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpPratim2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 6.0!))
        Me.tlpPratim2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 9.0!))
        Me.tlpPratim2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.0!))
        Me.tlpPratim2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 6.0!))
        Me.tlpPratim2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.0!))
        Me.tlpPratim2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpPratim2.Controls.Add(Me.dtgGender, 0, 0)
        Me.tlpPratim2.Controls.Add(Me.dtgMishpachti, 1, 0)
        Me.tlpPratim2.Controls.Add(Me.Label1, 2, 0)
        Me.tlpPratim2.Controls.Add(Me.cmbKalkali, 5, 3)
        Me.tlpPratim2.Controls.Add(Me.Label13, 5, 2)
        Me.tlpPratim2.Controls.Add(Me.Label7, 3, 0)
        Me.tlpPratim2.Controls.Add(Me.txtYeladimPratim, 2, 3)
        Me.tlpPratim2.Controls.Add(Me.cmbYeladimNum, 3, 1)
        Me.tlpPratim2.Controls.Add(Me.Label10, 2, 2)
        Me.tlpPratim2.Controls.Add(Me.Label12, 6, 0)
        Me.tlpPratim2.Controls.Add(Me.Label9, 4, 0)
        Me.tlpPratim2.Controls.Add(Me.cmbYeladimGarimEim, 4, 1)
        Me.tlpPratim2.Controls.Add(Me.Label6, 5, 0)
        Me.tlpPratim2.Controls.Add(Me.Label14, 7, 0)
        Me.tlpPratim2.Controls.Add(Me.txtEisuk, 7, 1)
        Me.tlpPratim2.Controls.Add(Me.chkYeladim, 2, 1)
        Me.tlpPratim2.Controls.Add(Me.chkMeashen, 5, 1)
        Me.tlpPratim2.Controls.Add(Me.chkArmy, 6, 1)
        Me.tlpPratim2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpPratim2.Location = New System.Drawing.Point(3, 50)
        Me.tlpPratim2.Name = "tlpPratim2"
        Me.tlpPratim2.RowCount = 4
        Me.tlpPratim2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpPratim2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpPratim2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpPratim2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpPratim2.Size = New System.Drawing.Size(888, 119)
        Me.tlpPratim2.TabIndex = 318
        '
        'dtgGender
        '
        Me.dtgGender.AllowUserToAddRows = False
        Me.dtgGender.AllowUserToDeleteRows = False
        Me.dtgGender.BackgroundColor = System.Drawing.Color.LavenderBlush
        Me.dtgGender.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dtgGender.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtgGender.Location = New System.Drawing.Point(758, 3)
        Me.dtgGender.Name = "dtgGender"
        Me.tlpPratim2.SetRowSpan(Me.dtgGender, 4)
        Me.dtgGender.Size = New System.Drawing.Size(127, 113)
        Me.dtgGender.TabIndex = 269
        '
        'dtgMishpachti
        '
        Me.dtgMishpachti.AllowUserToAddRows = False
        Me.dtgMishpachti.AllowUserToDeleteRows = False
        Me.dtgMishpachti.BackgroundColor = System.Drawing.Color.LavenderBlush
        Me.dtgMishpachti.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dtgMishpachti.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtgMishpachti.Location = New System.Drawing.Point(581, 3)
        Me.dtgMishpachti.Name = "dtgMishpachti"
        Me.tlpPratim2.SetRowSpan(Me.dtgMishpachti, 4)
        Me.dtgMishpachti.Size = New System.Drawing.Size(171, 113)
        Me.dtgMishpachti.TabIndex = 298
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label1.Location = New System.Drawing.Point(528, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 29)
        Me.Label1.TabIndex = 299
        Me.Label1.Text = "ילדים"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cmbKalkali
        '
        Me.tlpPratim2.SetColumnSpan(Me.cmbKalkali, 2)
        Me.cmbKalkali.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbKalkali.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbKalkali.FormattingEnabled = True
        Me.cmbKalkali.Items.AddRange(New Object() {"מתחת לממוצע", "ממוצע", "מעל הממוצע"})
        Me.cmbKalkali.Location = New System.Drawing.Point(228, 90)
        Me.cmbKalkali.Name = "cmbKalkali"
        Me.cmbKalkali.Size = New System.Drawing.Size(118, 21)
        Me.cmbKalkali.TabIndex = 315
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.tlpPratim2.SetColumnSpan(Me.Label13, 2)
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label13.Location = New System.Drawing.Point(228, 58)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(118, 29)
        Me.Label13.TabIndex = 314
        Me.Label13.Text = "מצב כלכלי"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label7.Location = New System.Drawing.Point(449, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(73, 29)
        Me.Label7.TabIndex = 301
        Me.Label7.Text = "מס' ילדים"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtYeladimPratim
        '
        Me.tlpPratim2.SetColumnSpan(Me.txtYeladimPratim, 3)
        Me.txtYeladimPratim.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtYeladimPratim.Location = New System.Drawing.Point(352, 90)
        Me.txtYeladimPratim.Name = "txtYeladimPratim"
        Me.txtYeladimPratim.Size = New System.Drawing.Size(223, 20)
        Me.txtYeladimPratim.TabIndex = 5
        '
        'cmbYeladimNum
        '
        Me.cmbYeladimNum.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbYeladimNum.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbYeladimNum.FormattingEnabled = True
        Me.cmbYeladimNum.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15"})
        Me.cmbYeladimNum.Location = New System.Drawing.Point(449, 32)
        Me.cmbYeladimNum.Name = "cmbYeladimNum"
        Me.cmbYeladimNum.Size = New System.Drawing.Size(73, 21)
        Me.cmbYeladimNum.TabIndex = 302
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.tlpPratim2.SetColumnSpan(Me.Label10, 3)
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label10.Location = New System.Drawing.Point(352, 58)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(223, 29)
        Me.Label10.TabIndex = 305
        Me.Label10.Text = "פרטים נוספים לגבי הילדים"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label12.Location = New System.Drawing.Point(228, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(65, 29)
        Me.Label12.TabIndex = 312
        Me.Label12.Text = "ש.צבאי"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label9.Location = New System.Drawing.Point(352, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(91, 29)
        Me.Label9.TabIndex = 303
        Me.Label9.Text = "הילדים גרים עם"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'cmbYeladimGarimEim
        '
        Me.cmbYeladimGarimEim.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbYeladimGarimEim.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbYeladimGarimEim.FormattingEnabled = True
        Me.cmbYeladimGarimEim.Items.AddRange(New Object() {"איתי", "אבא", "אמא", "אחר"})
        Me.cmbYeladimGarimEim.Location = New System.Drawing.Point(352, 32)
        Me.cmbYeladimGarimEim.Name = "cmbYeladimGarimEim"
        Me.cmbYeladimGarimEim.Size = New System.Drawing.Size(91, 21)
        Me.cmbYeladimGarimEim.TabIndex = 304
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label6.Location = New System.Drawing.Point(299, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(47, 29)
        Me.Label6.TabIndex = 310
        Me.Label6.Text = "מעשן"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label14.Location = New System.Drawing.Point(3, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(219, 29)
        Me.Label14.TabIndex = 316
        Me.Label14.Text = "תחום עיסוק"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtEisuk
        '
        Me.txtEisuk.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtEisuk.Location = New System.Drawing.Point(3, 32)
        Me.txtEisuk.Multiline = True
        Me.txtEisuk.Name = "txtEisuk"
        Me.tlpPratim2.SetRowSpan(Me.txtEisuk, 3)
        Me.txtEisuk.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtEisuk.Size = New System.Drawing.Size(219, 84)
        Me.txtEisuk.TabIndex = 6
        '
        'chkYeladim
        '
        Me.chkYeladim.AutoSize = True
        Me.chkYeladim.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkYeladim.Location = New System.Drawing.Point(528, 32)
        Me.chkYeladim.Name = "chkYeladim"
        Me.chkYeladim.Size = New System.Drawing.Size(47, 23)
        Me.chkYeladim.TabIndex = 318
        Me.chkYeladim.UseVisualStyleBackColor = True
        '
        'chkMeashen
        '
        Me.chkMeashen.AutoSize = True
        Me.chkMeashen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkMeashen.Location = New System.Drawing.Point(299, 32)
        Me.chkMeashen.Name = "chkMeashen"
        Me.chkMeashen.Size = New System.Drawing.Size(47, 23)
        Me.chkMeashen.TabIndex = 319
        Me.chkMeashen.UseVisualStyleBackColor = True
        '
        'chkArmy
        '
        Me.chkArmy.AutoSize = True
        Me.chkArmy.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkArmy.Location = New System.Drawing.Point(228, 32)
        Me.chkArmy.Name = "chkArmy"
        Me.chkArmy.Size = New System.Drawing.Size(65, 23)
        Me.chkArmy.TabIndex = 320
        Me.chkArmy.UseVisualStyleBackColor = True
        '
        'tlpPratim1
        '
        Me.tlpPratim1.BackColor = System.Drawing.Color.Transparent
        Me.tlpPratim1.ColumnCount = 7
        Me.tlpPratim1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 13.0!))
        Me.tlpPratim1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpPratim1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpPratim1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpPratim1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 13.0!))
        Me.tlpPratim1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpPratim1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 4.0!))
        Me.tlpPratim1.Controls.Add(Me.Label11, 0, 0)
        Me.tlpPratim1.Controls.Add(Me.txtHDate, 0, 1)
        Me.tlpPratim1.Controls.Add(Me.Label8, 1, 0)
        Me.tlpPratim1.Controls.Add(Me.txtFname, 1, 1)
        Me.tlpPratim1.Controls.Add(Me.Label2, 2, 0)
        Me.tlpPratim1.Controls.Add(Me.txtLname, 2, 1)
        Me.tlpPratim1.Controls.Add(Me.Label5, 3, 0)
        Me.tlpPratim1.Controls.Add(Me.cmbGova, 3, 1)
        Me.tlpPratim1.Controls.Add(Me.Label3, 4, 0)
        Me.tlpPratim1.Controls.Add(Me.txtBdate, 4, 1)
        Me.tlpPratim1.Controls.Add(Me.txtGil, 6, 1)
        Me.tlpPratim1.Controls.Add(Me.Label18, 5, 0)
        Me.tlpPratim1.Controls.Add(Me.Label4, 6, 0)
        Me.tlpPratim1.Controls.Add(Me.txtHebrewBdate, 5, 1)
        Me.tlpPratim1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpPratim1.Location = New System.Drawing.Point(3, 3)
        Me.tlpPratim1.Name = "tlpPratim1"
        Me.tlpPratim1.RowCount = 2
        Me.tlpPratim1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.tlpPratim1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 70.0!))
        Me.tlpPratim1.Size = New System.Drawing.Size(888, 41)
        Me.tlpPratim1.TabIndex = 309
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label11.Location = New System.Drawing.Point(776, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(109, 12)
        Me.Label11.TabIndex = 307
        Me.Label11.Text = "תאריך הרשמה"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtHDate
        '
        Me.txtHDate.CustomFormat = "dd/MM/yyyy"
        Me.txtHDate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtHDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.txtHDate.Location = New System.Drawing.Point(776, 15)
        Me.txtHDate.Name = "txtHDate"
        Me.txtHDate.RightToLeftLayout = True
        Me.txtHDate.Size = New System.Drawing.Size(109, 20)
        Me.txtHDate.TabIndex = 0
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label8.Location = New System.Drawing.Point(599, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(171, 12)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "שם פרטי *"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtFname
        '
        Me.txtFname.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtFname.Location = New System.Drawing.Point(599, 15)
        Me.txtFname.Name = "txtFname"
        Me.txtFname.Size = New System.Drawing.Size(171, 20)
        Me.txtFname.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Location = New System.Drawing.Point(422, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(171, 12)
        Me.Label2.TabIndex = 271
        Me.Label2.Text = "שם משפחה *"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtLname
        '
        Me.txtLname.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtLname.Location = New System.Drawing.Point(422, 15)
        Me.txtLname.Name = "txtLname"
        Me.txtLname.Size = New System.Drawing.Size(171, 20)
        Me.txtLname.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.Location = New System.Drawing.Point(334, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(82, 12)
        Me.Label5.TabIndex = 280
        Me.Label5.Text = "גובה - ס""מ"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'cmbGova
        '
        Me.cmbGova.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbGova.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGova.FormattingEnabled = True
        Me.cmbGova.Location = New System.Drawing.Point(334, 15)
        Me.cmbGova.Name = "cmbGova"
        Me.cmbGova.Size = New System.Drawing.Size(82, 21)
        Me.cmbGova.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Location = New System.Drawing.Point(219, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(109, 12)
        Me.Label3.TabIndex = 273
        Me.Label3.Text = "ת.לידה לועזי"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtBdate
        '
        Me.txtBdate.CustomFormat = "dd/MM/yyyy"
        Me.txtBdate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtBdate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.txtBdate.Location = New System.Drawing.Point(219, 15)
        Me.txtBdate.Name = "txtBdate"
        Me.txtBdate.RightToLeftLayout = True
        Me.txtBdate.Size = New System.Drawing.Size(109, 20)
        Me.txtBdate.TabIndex = 4
        '
        'txtGil
        '
        Me.txtGil.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtGil.Enabled = False
        Me.txtGil.Location = New System.Drawing.Point(3, 15)
        Me.txtGil.Name = "txtGil"
        Me.txtGil.Size = New System.Drawing.Size(33, 20)
        Me.txtGil.TabIndex = 278
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label18.Location = New System.Drawing.Point(42, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(171, 12)
        Me.Label18.TabIndex = 275
        Me.Label18.Text = "ת.לידה עברי"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Location = New System.Drawing.Point(3, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(33, 12)
        Me.Label4.TabIndex = 277
        Me.Label4.Text = "גיל"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtHebrewBdate
        '
        Me.txtHebrewBdate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtHebrewBdate.Enabled = False
        Me.txtHebrewBdate.Location = New System.Drawing.Point(42, 15)
        Me.txtHebrewBdate.Name = "txtHebrewBdate"
        Me.txtHebrewBdate.Size = New System.Drawing.Size(171, 20)
        Me.txtHebrewBdate.TabIndex = 276
        '
        'picLoad
        '
        Me.picLoad.BackColor = System.Drawing.Color.Transparent
        Me.picLoad.Location = New System.Drawing.Point(72, 80)
        Me.picLoad.Name = "picLoad"
        Me.picLoad.Size = New System.Drawing.Size(400, 400)
        Me.picLoad.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picLoad.TabIndex = 405
        Me.picLoad.TabStop = False
        '
        'frmManuy
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.light_pink_flowers_background_5
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(894, 672)
        Me.Controls.Add(Me.tlpMain)
        Me.Controls.Add(Me.picLoad)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmManuy"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "מנויים"
        Me.tlpMain.ResumeLayout(False)
        Me.tlpBottomandPics.ResumeLayout(False)
        Me.tlpBottomandPics.PerformLayout()
        Me.tlpPics.ResumeLayout(False)
        CType(Me.picMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlpPratim3.ResumeLayout(False)
        CType(Me.dtgEyes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtgHairColor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtgHairType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtgDat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtgSafa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtgMotza, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtgHaskala, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtgGuf, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlpPratim4.ResumeLayout(False)
        Me.tlpPratim4.PerformLayout()
        Me.tlpPratim2.ResumeLayout(False)
        Me.tlpPratim2.PerformLayout()
        CType(Me.dtgGender, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtgMishpachti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlpPratim1.ResumeLayout(False)
        Me.tlpPratim1.PerformLayout()
        CType(Me.picLoad, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
