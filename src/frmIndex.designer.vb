Partial Class frmIndex
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIndex))
        Me.dtgEyes = New System.Windows.Forms.DataGridView
        Me.btnDeleteEyes = New System.Windows.Forms.Button
        Me.btnUpdateEyes = New System.Windows.Forms.Button
        Me.btnSaveEyes = New System.Windows.Forms.Button
        Me.txtEyes = New System.Windows.Forms.TextBox
        Me.tlpEinaim = New System.Windows.Forms.TableLayoutPanel
        Me.btnKoteretEyes = New System.Windows.Forms.Button
        Me.lblEyes = New System.Windows.Forms.Label
        Me.tlpSugSear = New System.Windows.Forms.TableLayoutPanel
        Me.lblHairType = New System.Windows.Forms.Label
        Me.btnDeleteHairType = New System.Windows.Forms.Button
        Me.btnUpdateHairType = New System.Windows.Forms.Button
        Me.btnSaveHairType = New System.Windows.Forms.Button
        Me.txtHairType = New System.Windows.Forms.TextBox
        Me.dtgHairType = New System.Windows.Forms.DataGridView
        Me.btnKoteretHairType = New System.Windows.Forms.Button
        Me.tlpTzevaSear = New System.Windows.Forms.TableLayoutPanel
        Me.lblHairColor = New System.Windows.Forms.Label
        Me.btnDeleteHairColor = New System.Windows.Forms.Button
        Me.btnUpdateHairColor = New System.Windows.Forms.Button
        Me.btnSaveHairColor = New System.Windows.Forms.Button
        Me.txtHairColor = New System.Windows.Forms.TextBox
        Me.btnKoteretHairColor = New System.Windows.Forms.Button
        Me.dtgHairColor = New System.Windows.Forms.DataGridView
        Me.tlpGufType = New System.Windows.Forms.TableLayoutPanel
        Me.lblGuf = New System.Windows.Forms.Label
        Me.btnDeleteGuf = New System.Windows.Forms.Button
        Me.btnUpdateGuf = New System.Windows.Forms.Button
        Me.btnSaveGuf = New System.Windows.Forms.Button
        Me.btnKoteretGuf = New System.Windows.Forms.Button
        Me.txtGuf = New System.Windows.Forms.TextBox
        Me.dtgGuf = New System.Windows.Forms.DataGridView
        Me.tlpMotza = New System.Windows.Forms.TableLayoutPanel
        Me.Label4 = New System.Windows.Forms.Label
        Me.btnDeleteMotza = New System.Windows.Forms.Button
        Me.btnUpdateMotza = New System.Windows.Forms.Button
        Me.btnKoteretMotza = New System.Windows.Forms.Button
        Me.btnSaveMotza = New System.Windows.Forms.Button
        Me.txtMotza = New System.Windows.Forms.TextBox
        Me.dtgMotza = New System.Windows.Forms.DataGridView
        Me.tlpSfatEm = New System.Windows.Forms.TableLayoutPanel
        Me.lblSafa = New System.Windows.Forms.Label
        Me.btnDeleteSafa = New System.Windows.Forms.Button
        Me.btnKoteretSafa = New System.Windows.Forms.Button
        Me.btnUpdateSafa = New System.Windows.Forms.Button
        Me.btnSaveSafa = New System.Windows.Forms.Button
        Me.txtSafa = New System.Windows.Forms.TextBox
        Me.dtgSafa = New System.Windows.Forms.DataGridView
        Me.tlpZikaLaDat = New System.Windows.Forms.TableLayoutPanel
        Me.lblDat = New System.Windows.Forms.Label
        Me.btnKoteretDat = New System.Windows.Forms.Button
        Me.btnDeleteDat = New System.Windows.Forms.Button
        Me.btnUpdateDat = New System.Windows.Forms.Button
        Me.btnSaveDat = New System.Windows.Forms.Button
        Me.txtDat = New System.Windows.Forms.TextBox
        Me.dtgDat = New System.Windows.Forms.DataGridView
        Me.tlpHaskala = New System.Windows.Forms.TableLayoutPanel
        Me.btnKoteretHaskala = New System.Windows.Forms.Button
        Me.lblHaskala = New System.Windows.Forms.Label
        Me.btnDeleteHaskala = New System.Windows.Forms.Button
        Me.btnUpdateHaskala = New System.Windows.Forms.Button
        Me.btnSaveHaskala = New System.Windows.Forms.Button
        Me.txtHaskala = New System.Windows.Forms.TextBox
        Me.dtgHaskala = New System.Windows.Forms.DataGridView
        Me.tlpIndex = New System.Windows.Forms.TableLayoutPanel
        CType(Me.dtgEyes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpEinaim.SuspendLayout()
        Me.tlpSugSear.SuspendLayout()
        CType(Me.dtgHairType, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpTzevaSear.SuspendLayout()
        CType(Me.dtgHairColor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpGufType.SuspendLayout()
        CType(Me.dtgGuf, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpMotza.SuspendLayout()
        CType(Me.dtgMotza, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpSfatEm.SuspendLayout()
        CType(Me.dtgSafa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpZikaLaDat.SuspendLayout()
        CType(Me.dtgDat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpHaskala.SuspendLayout()
        CType(Me.dtgHaskala, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpIndex.SuspendLayout()
        Me.SuspendLayout()
        '
        'dtgEyes
        '
        Me.dtgEyes.AllowUserToAddRows = False
        Me.dtgEyes.AllowUserToDeleteRows = False
        Me.dtgEyes.BackgroundColor = System.Drawing.Color.White
        Me.dtgEyes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dtgEyes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtgEyes.Location = New System.Drawing.Point(3, 16)
        Me.dtgEyes.Name = "dtgEyes"
        Me.dtgEyes.Size = New System.Drawing.Size(149, 61)
        Me.dtgEyes.TabIndex = 280
        '
        'btnDeleteEyes
        '
        Me.btnDeleteEyes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnDeleteEyes.Location = New System.Drawing.Point(3, 172)
        Me.btnDeleteEyes.Name = "btnDeleteEyes"
        Me.btnDeleteEyes.Size = New System.Drawing.Size(149, 23)
        Me.btnDeleteEyes.TabIndex = 4
        Me.btnDeleteEyes.Text = "מחק"
        Me.btnDeleteEyes.UseVisualStyleBackColor = True
        '
        'btnUpdateEyes
        '
        Me.btnUpdateEyes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnUpdateEyes.Location = New System.Drawing.Point(3, 143)
        Me.btnUpdateEyes.Name = "btnUpdateEyes"
        Me.btnUpdateEyes.Size = New System.Drawing.Size(149, 23)
        Me.btnUpdateEyes.TabIndex = 3
        Me.btnUpdateEyes.Text = "עדכן שינויים"
        Me.btnUpdateEyes.UseVisualStyleBackColor = True
        '
        'btnSaveEyes
        '
        Me.btnSaveEyes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSaveEyes.Location = New System.Drawing.Point(3, 109)
        Me.btnSaveEyes.Name = "btnSaveEyes"
        Me.btnSaveEyes.Size = New System.Drawing.Size(149, 28)
        Me.btnSaveEyes.TabIndex = 2
        Me.btnSaveEyes.Text = "שמור חדש"
        Me.btnSaveEyes.UseVisualStyleBackColor = True
        '
        'txtEyes
        '
        Me.txtEyes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtEyes.ForeColor = System.Drawing.Color.RoyalBlue
        Me.txtEyes.Location = New System.Drawing.Point(3, 83)
        Me.txtEyes.Name = "txtEyes"
        Me.txtEyes.Size = New System.Drawing.Size(149, 20)
        Me.txtEyes.TabIndex = 1
        Me.txtEyes.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tlpEinaim
        '
        Me.tlpEinaim.BackColor = System.Drawing.Color.Transparent
        Me.tlpEinaim.ColumnCount = 1
        Me.tlpEinaim.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpEinaim.Controls.Add(Me.btnKoteretEyes, 0, 6)
        Me.tlpEinaim.Controls.Add(Me.lblEyes, 0, 0)
        Me.tlpEinaim.Controls.Add(Me.btnDeleteEyes, 0, 5)
        Me.tlpEinaim.Controls.Add(Me.btnUpdateEyes, 0, 4)
        Me.tlpEinaim.Controls.Add(Me.btnSaveEyes, 0, 3)
        Me.tlpEinaim.Controls.Add(Me.txtEyes, 0, 2)
        Me.tlpEinaim.Controls.Add(Me.dtgEyes, 0, 1)
        Me.tlpEinaim.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpEinaim.Location = New System.Drawing.Point(486, 3)
        Me.tlpEinaim.Name = "tlpEinaim"
        Me.tlpEinaim.RowCount = 7
        Me.tlpEinaim.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpEinaim.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpEinaim.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpEinaim.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpEinaim.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpEinaim.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpEinaim.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpEinaim.Size = New System.Drawing.Size(155, 228)
        Me.tlpEinaim.TabIndex = 282
        '
        'btnKoteretEyes
        '
        Me.btnKoteretEyes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnKoteretEyes.Location = New System.Drawing.Point(3, 201)
        Me.btnKoteretEyes.Name = "btnKoteretEyes"
        Me.btnKoteretEyes.Size = New System.Drawing.Size(149, 24)
        Me.btnKoteretEyes.TabIndex = 291
        Me.btnKoteretEyes.Text = "החלף כותרת"
        Me.btnKoteretEyes.UseVisualStyleBackColor = True
        '
        'lblEyes
        '
        Me.lblEyes.AutoSize = True
        Me.lblEyes.BackColor = System.Drawing.Color.Transparent
        Me.lblEyes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblEyes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblEyes.Location = New System.Drawing.Point(3, 0)
        Me.lblEyes.Name = "lblEyes"
        Me.lblEyes.Size = New System.Drawing.Size(149, 13)
        Me.lblEyes.TabIndex = 283
        Me.lblEyes.Text = "צבע עיניים"
        Me.lblEyes.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tlpSugSear
        '
        Me.tlpSugSear.BackColor = System.Drawing.Color.Transparent
        Me.tlpSugSear.ColumnCount = 1
        Me.tlpSugSear.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpSugSear.Controls.Add(Me.lblHairType, 0, 0)
        Me.tlpSugSear.Controls.Add(Me.btnDeleteHairType, 0, 5)
        Me.tlpSugSear.Controls.Add(Me.btnUpdateHairType, 0, 4)
        Me.tlpSugSear.Controls.Add(Me.btnSaveHairType, 0, 3)
        Me.tlpSugSear.Controls.Add(Me.txtHairType, 0, 2)
        Me.tlpSugSear.Controls.Add(Me.dtgHairType, 0, 1)
        Me.tlpSugSear.Controls.Add(Me.btnKoteretHairType, 0, 6)
        Me.tlpSugSear.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpSugSear.Location = New System.Drawing.Point(325, 3)
        Me.tlpSugSear.Name = "tlpSugSear"
        Me.tlpSugSear.RowCount = 7
        Me.tlpSugSear.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpSugSear.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpSugSear.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpSugSear.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpSugSear.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpSugSear.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpSugSear.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpSugSear.Size = New System.Drawing.Size(155, 228)
        Me.tlpSugSear.TabIndex = 283
        '
        'lblHairType
        '
        Me.lblHairType.AutoSize = True
        Me.lblHairType.BackColor = System.Drawing.Color.Transparent
        Me.lblHairType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblHairType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblHairType.Location = New System.Drawing.Point(3, 0)
        Me.lblHairType.Name = "lblHairType"
        Me.lblHairType.Size = New System.Drawing.Size(149, 13)
        Me.lblHairType.TabIndex = 283
        Me.lblHairType.Text = "סוג שיער"
        Me.lblHairType.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnDeleteHairType
        '
        Me.btnDeleteHairType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnDeleteHairType.Location = New System.Drawing.Point(3, 174)
        Me.btnDeleteHairType.Name = "btnDeleteHairType"
        Me.btnDeleteHairType.Size = New System.Drawing.Size(149, 23)
        Me.btnDeleteHairType.TabIndex = 4
        Me.btnDeleteHairType.Text = "מחק"
        Me.btnDeleteHairType.UseVisualStyleBackColor = True
        '
        'btnUpdateHairType
        '
        Me.btnUpdateHairType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnUpdateHairType.Location = New System.Drawing.Point(3, 145)
        Me.btnUpdateHairType.Name = "btnUpdateHairType"
        Me.btnUpdateHairType.Size = New System.Drawing.Size(149, 23)
        Me.btnUpdateHairType.TabIndex = 3
        Me.btnUpdateHairType.Text = "עדכן שינויים"
        Me.btnUpdateHairType.UseVisualStyleBackColor = True
        '
        'btnSaveHairType
        '
        Me.btnSaveHairType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSaveHairType.Location = New System.Drawing.Point(3, 111)
        Me.btnSaveHairType.Name = "btnSaveHairType"
        Me.btnSaveHairType.Size = New System.Drawing.Size(149, 28)
        Me.btnSaveHairType.TabIndex = 2
        Me.btnSaveHairType.Text = "שמור חדש"
        Me.btnSaveHairType.UseVisualStyleBackColor = True
        '
        'txtHairType
        '
        Me.txtHairType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtHairType.ForeColor = System.Drawing.Color.RoyalBlue
        Me.txtHairType.Location = New System.Drawing.Point(3, 85)
        Me.txtHairType.Name = "txtHairType"
        Me.txtHairType.Size = New System.Drawing.Size(149, 20)
        Me.txtHairType.TabIndex = 1
        Me.txtHairType.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'dtgHairType
        '
        Me.dtgHairType.AllowUserToAddRows = False
        Me.dtgHairType.AllowUserToDeleteRows = False
        Me.dtgHairType.BackgroundColor = System.Drawing.Color.White
        Me.dtgHairType.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dtgHairType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtgHairType.Location = New System.Drawing.Point(3, 16)
        Me.dtgHairType.Name = "dtgHairType"
        Me.dtgHairType.Size = New System.Drawing.Size(149, 63)
        Me.dtgHairType.TabIndex = 280
        '
        'btnKoteretHairType
        '
        Me.btnKoteretHairType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnKoteretHairType.Location = New System.Drawing.Point(3, 203)
        Me.btnKoteretHairType.Name = "btnKoteretHairType"
        Me.btnKoteretHairType.Size = New System.Drawing.Size(149, 22)
        Me.btnKoteretHairType.TabIndex = 291
        Me.btnKoteretHairType.Text = "החלף כותרת"
        Me.btnKoteretHairType.UseVisualStyleBackColor = True
        '
        'tlpTzevaSear
        '
        Me.tlpTzevaSear.BackColor = System.Drawing.Color.Transparent
        Me.tlpTzevaSear.ColumnCount = 1
        Me.tlpTzevaSear.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpTzevaSear.Controls.Add(Me.lblHairColor, 0, 0)
        Me.tlpTzevaSear.Controls.Add(Me.btnDeleteHairColor, 0, 5)
        Me.tlpTzevaSear.Controls.Add(Me.btnUpdateHairColor, 0, 4)
        Me.tlpTzevaSear.Controls.Add(Me.btnSaveHairColor, 0, 3)
        Me.tlpTzevaSear.Controls.Add(Me.txtHairColor, 0, 2)
        Me.tlpTzevaSear.Controls.Add(Me.btnKoteretHairColor, 0, 6)
        Me.tlpTzevaSear.Controls.Add(Me.dtgHairColor, 0, 1)
        Me.tlpTzevaSear.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpTzevaSear.Location = New System.Drawing.Point(164, 3)
        Me.tlpTzevaSear.Name = "tlpTzevaSear"
        Me.tlpTzevaSear.RowCount = 7
        Me.tlpTzevaSear.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpTzevaSear.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpTzevaSear.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpTzevaSear.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpTzevaSear.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpTzevaSear.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpTzevaSear.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpTzevaSear.Size = New System.Drawing.Size(155, 228)
        Me.tlpTzevaSear.TabIndex = 284
        '
        'lblHairColor
        '
        Me.lblHairColor.AutoSize = True
        Me.lblHairColor.BackColor = System.Drawing.Color.Transparent
        Me.lblHairColor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblHairColor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblHairColor.Location = New System.Drawing.Point(3, 0)
        Me.lblHairColor.Name = "lblHairColor"
        Me.lblHairColor.Size = New System.Drawing.Size(149, 13)
        Me.lblHairColor.TabIndex = 283
        Me.lblHairColor.Text = "צבע שיער"
        Me.lblHairColor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnDeleteHairColor
        '
        Me.btnDeleteHairColor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnDeleteHairColor.Location = New System.Drawing.Point(3, 174)
        Me.btnDeleteHairColor.Name = "btnDeleteHairColor"
        Me.btnDeleteHairColor.Size = New System.Drawing.Size(149, 23)
        Me.btnDeleteHairColor.TabIndex = 4
        Me.btnDeleteHairColor.Text = "מחק"
        Me.btnDeleteHairColor.UseVisualStyleBackColor = True
        '
        'btnUpdateHairColor
        '
        Me.btnUpdateHairColor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnUpdateHairColor.Location = New System.Drawing.Point(3, 145)
        Me.btnUpdateHairColor.Name = "btnUpdateHairColor"
        Me.btnUpdateHairColor.Size = New System.Drawing.Size(149, 23)
        Me.btnUpdateHairColor.TabIndex = 3
        Me.btnUpdateHairColor.Text = "עדכן שינויים"
        Me.btnUpdateHairColor.UseVisualStyleBackColor = True
        '
        'btnSaveHairColor
        '
        Me.btnSaveHairColor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSaveHairColor.Location = New System.Drawing.Point(3, 111)
        Me.btnSaveHairColor.Name = "btnSaveHairColor"
        Me.btnSaveHairColor.Size = New System.Drawing.Size(149, 28)
        Me.btnSaveHairColor.TabIndex = 2
        Me.btnSaveHairColor.Text = "שמור חדש"
        Me.btnSaveHairColor.UseVisualStyleBackColor = True
        '
        'txtHairColor
        '
        Me.txtHairColor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtHairColor.ForeColor = System.Drawing.Color.RoyalBlue
        Me.txtHairColor.Location = New System.Drawing.Point(3, 85)
        Me.txtHairColor.Name = "txtHairColor"
        Me.txtHairColor.Size = New System.Drawing.Size(149, 20)
        Me.txtHairColor.TabIndex = 1
        Me.txtHairColor.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnKoteretHairColor
        '
        Me.btnKoteretHairColor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnKoteretHairColor.Location = New System.Drawing.Point(3, 203)
        Me.btnKoteretHairColor.Name = "btnKoteretHairColor"
        Me.btnKoteretHairColor.Size = New System.Drawing.Size(149, 22)
        Me.btnKoteretHairColor.TabIndex = 292
        Me.btnKoteretHairColor.Text = "החלף כותרת"
        Me.btnKoteretHairColor.UseVisualStyleBackColor = True
        '
        'dtgHairColor
        '
        Me.dtgHairColor.AllowUserToAddRows = False
        Me.dtgHairColor.AllowUserToDeleteRows = False
        Me.dtgHairColor.BackgroundColor = System.Drawing.Color.White
        Me.dtgHairColor.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dtgHairColor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtgHairColor.Location = New System.Drawing.Point(3, 16)
        Me.dtgHairColor.Name = "dtgHairColor"
        Me.dtgHairColor.Size = New System.Drawing.Size(149, 63)
        Me.dtgHairColor.TabIndex = 280
        '
        'tlpGufType
        '
        Me.tlpGufType.BackColor = System.Drawing.Color.Transparent
        Me.tlpGufType.ColumnCount = 1
        Me.tlpGufType.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpGufType.Controls.Add(Me.lblGuf, 0, 0)
        Me.tlpGufType.Controls.Add(Me.btnDeleteGuf, 0, 5)
        Me.tlpGufType.Controls.Add(Me.btnUpdateGuf, 0, 4)
        Me.tlpGufType.Controls.Add(Me.btnSaveGuf, 0, 3)
        Me.tlpGufType.Controls.Add(Me.btnKoteretGuf, 0, 6)
        Me.tlpGufType.Controls.Add(Me.txtGuf, 0, 2)
        Me.tlpGufType.Controls.Add(Me.dtgGuf, 0, 1)
        Me.tlpGufType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpGufType.Location = New System.Drawing.Point(3, 3)
        Me.tlpGufType.Name = "tlpGufType"
        Me.tlpGufType.RowCount = 7
        Me.tlpGufType.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpGufType.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpGufType.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpGufType.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpGufType.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpGufType.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpGufType.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpGufType.Size = New System.Drawing.Size(155, 228)
        Me.tlpGufType.TabIndex = 285
        '
        'lblGuf
        '
        Me.lblGuf.AutoSize = True
        Me.lblGuf.BackColor = System.Drawing.Color.Transparent
        Me.lblGuf.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblGuf.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblGuf.Location = New System.Drawing.Point(3, 0)
        Me.lblGuf.Name = "lblGuf"
        Me.lblGuf.Size = New System.Drawing.Size(149, 13)
        Me.lblGuf.TabIndex = 283
        Me.lblGuf.Text = "מבנה גוף"
        Me.lblGuf.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnDeleteGuf
        '
        Me.btnDeleteGuf.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnDeleteGuf.Location = New System.Drawing.Point(3, 174)
        Me.btnDeleteGuf.Name = "btnDeleteGuf"
        Me.btnDeleteGuf.Size = New System.Drawing.Size(149, 23)
        Me.btnDeleteGuf.TabIndex = 4
        Me.btnDeleteGuf.Text = "מחק"
        Me.btnDeleteGuf.UseVisualStyleBackColor = True
        '
        'btnUpdateGuf
        '
        Me.btnUpdateGuf.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnUpdateGuf.Location = New System.Drawing.Point(3, 145)
        Me.btnUpdateGuf.Name = "btnUpdateGuf"
        Me.btnUpdateGuf.Size = New System.Drawing.Size(149, 23)
        Me.btnUpdateGuf.TabIndex = 3
        Me.btnUpdateGuf.Text = "עדכן שינויים"
        Me.btnUpdateGuf.UseVisualStyleBackColor = True
        '
        'btnSaveGuf
        '
        Me.btnSaveGuf.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSaveGuf.Location = New System.Drawing.Point(3, 111)
        Me.btnSaveGuf.Name = "btnSaveGuf"
        Me.btnSaveGuf.Size = New System.Drawing.Size(149, 28)
        Me.btnSaveGuf.TabIndex = 2
        Me.btnSaveGuf.Text = "שמור חדש"
        Me.btnSaveGuf.UseVisualStyleBackColor = True
        '
        'btnKoteretGuf
        '
        Me.btnKoteretGuf.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnKoteretGuf.Location = New System.Drawing.Point(3, 203)
        Me.btnKoteretGuf.Name = "btnKoteretGuf"
        Me.btnKoteretGuf.Size = New System.Drawing.Size(149, 22)
        Me.btnKoteretGuf.TabIndex = 293
        Me.btnKoteretGuf.Text = "החלף כותרת"
        Me.btnKoteretGuf.UseVisualStyleBackColor = True
        '
        'txtGuf
        '
        Me.txtGuf.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtGuf.ForeColor = System.Drawing.Color.RoyalBlue
        Me.txtGuf.Location = New System.Drawing.Point(3, 85)
        Me.txtGuf.Name = "txtGuf"
        Me.txtGuf.Size = New System.Drawing.Size(149, 20)
        Me.txtGuf.TabIndex = 1
        Me.txtGuf.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'dtgGuf
        '
        Me.dtgGuf.AllowUserToAddRows = False
        Me.dtgGuf.AllowUserToDeleteRows = False
        Me.dtgGuf.BackgroundColor = System.Drawing.Color.White
        Me.dtgGuf.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dtgGuf.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtgGuf.Location = New System.Drawing.Point(3, 16)
        Me.dtgGuf.Name = "dtgGuf"
        Me.dtgGuf.Size = New System.Drawing.Size(149, 63)
        Me.dtgGuf.TabIndex = 280
        '
        'tlpMotza
        '
        Me.tlpMotza.BackColor = System.Drawing.Color.Transparent
        Me.tlpMotza.ColumnCount = 1
        Me.tlpMotza.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpMotza.Controls.Add(Me.Label4, 0, 0)
        Me.tlpMotza.Controls.Add(Me.btnDeleteMotza, 0, 5)
        Me.tlpMotza.Controls.Add(Me.btnUpdateMotza, 0, 4)
        Me.tlpMotza.Controls.Add(Me.btnKoteretMotza, 0, 6)
        Me.tlpMotza.Controls.Add(Me.btnSaveMotza, 0, 3)
        Me.tlpMotza.Controls.Add(Me.txtMotza, 0, 2)
        Me.tlpMotza.Controls.Add(Me.dtgMotza, 0, 1)
        Me.tlpMotza.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpMotza.Location = New System.Drawing.Point(486, 237)
        Me.tlpMotza.Name = "tlpMotza"
        Me.tlpMotza.RowCount = 7
        Me.tlpMotza.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpMotza.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpMotza.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpMotza.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpMotza.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpMotza.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpMotza.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpMotza.Size = New System.Drawing.Size(155, 228)
        Me.tlpMotza.TabIndex = 286
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label4.Location = New System.Drawing.Point(3, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(149, 13)
        Me.Label4.TabIndex = 283
        Me.Label4.Text = "מוצא"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnDeleteMotza
        '
        Me.btnDeleteMotza.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnDeleteMotza.Location = New System.Drawing.Point(3, 174)
        Me.btnDeleteMotza.Name = "btnDeleteMotza"
        Me.btnDeleteMotza.Size = New System.Drawing.Size(149, 23)
        Me.btnDeleteMotza.TabIndex = 4
        Me.btnDeleteMotza.Text = "מחק"
        Me.btnDeleteMotza.UseVisualStyleBackColor = True
        '
        'btnUpdateMotza
        '
        Me.btnUpdateMotza.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnUpdateMotza.Location = New System.Drawing.Point(3, 145)
        Me.btnUpdateMotza.Name = "btnUpdateMotza"
        Me.btnUpdateMotza.Size = New System.Drawing.Size(149, 23)
        Me.btnUpdateMotza.TabIndex = 3
        Me.btnUpdateMotza.Text = "עדכן שינויים"
        Me.btnUpdateMotza.UseVisualStyleBackColor = True
        '
        'btnKoteretMotza
        '
        Me.btnKoteretMotza.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnKoteretMotza.Location = New System.Drawing.Point(3, 203)
        Me.btnKoteretMotza.Name = "btnKoteretMotza"
        Me.btnKoteretMotza.Size = New System.Drawing.Size(149, 22)
        Me.btnKoteretMotza.TabIndex = 294
        Me.btnKoteretMotza.Text = "החלף כותרת"
        Me.btnKoteretMotza.UseVisualStyleBackColor = True
        Me.btnKoteretMotza.Visible = False
        '
        'btnSaveMotza
        '
        Me.btnSaveMotza.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSaveMotza.Location = New System.Drawing.Point(3, 111)
        Me.btnSaveMotza.Name = "btnSaveMotza"
        Me.btnSaveMotza.Size = New System.Drawing.Size(149, 28)
        Me.btnSaveMotza.TabIndex = 2
        Me.btnSaveMotza.Text = "שמור חדש"
        Me.btnSaveMotza.UseVisualStyleBackColor = True
        '
        'txtMotza
        '
        Me.txtMotza.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtMotza.ForeColor = System.Drawing.Color.RoyalBlue
        Me.txtMotza.Location = New System.Drawing.Point(3, 85)
        Me.txtMotza.Name = "txtMotza"
        Me.txtMotza.Size = New System.Drawing.Size(149, 20)
        Me.txtMotza.TabIndex = 1
        Me.txtMotza.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'dtgMotza
        '
        Me.dtgMotza.AllowUserToAddRows = False
        Me.dtgMotza.AllowUserToDeleteRows = False
        Me.dtgMotza.BackgroundColor = System.Drawing.Color.White
        Me.dtgMotza.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dtgMotza.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtgMotza.Location = New System.Drawing.Point(3, 16)
        Me.dtgMotza.Name = "dtgMotza"
        Me.dtgMotza.Size = New System.Drawing.Size(149, 63)
        Me.dtgMotza.TabIndex = 280
        '
        'tlpSfatEm
        '
        Me.tlpSfatEm.BackColor = System.Drawing.Color.Transparent
        Me.tlpSfatEm.ColumnCount = 1
        Me.tlpSfatEm.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpSfatEm.Controls.Add(Me.lblSafa, 0, 0)
        Me.tlpSfatEm.Controls.Add(Me.btnDeleteSafa, 0, 5)
        Me.tlpSfatEm.Controls.Add(Me.btnKoteretSafa, 0, 6)
        Me.tlpSfatEm.Controls.Add(Me.btnUpdateSafa, 0, 4)
        Me.tlpSfatEm.Controls.Add(Me.btnSaveSafa, 0, 3)
        Me.tlpSfatEm.Controls.Add(Me.txtSafa, 0, 2)
        Me.tlpSfatEm.Controls.Add(Me.dtgSafa, 0, 1)
        Me.tlpSfatEm.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpSfatEm.Location = New System.Drawing.Point(325, 237)
        Me.tlpSfatEm.Name = "tlpSfatEm"
        Me.tlpSfatEm.RowCount = 7
        Me.tlpSfatEm.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpSfatEm.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpSfatEm.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpSfatEm.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpSfatEm.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpSfatEm.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpSfatEm.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpSfatEm.Size = New System.Drawing.Size(155, 228)
        Me.tlpSfatEm.TabIndex = 287
        '
        'lblSafa
        '
        Me.lblSafa.AutoSize = True
        Me.lblSafa.BackColor = System.Drawing.Color.Transparent
        Me.lblSafa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblSafa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblSafa.Location = New System.Drawing.Point(3, 0)
        Me.lblSafa.Name = "lblSafa"
        Me.lblSafa.Size = New System.Drawing.Size(149, 13)
        Me.lblSafa.TabIndex = 283
        Me.lblSafa.Text = "שפת אם"
        Me.lblSafa.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnDeleteSafa
        '
        Me.btnDeleteSafa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnDeleteSafa.Location = New System.Drawing.Point(3, 174)
        Me.btnDeleteSafa.Name = "btnDeleteSafa"
        Me.btnDeleteSafa.Size = New System.Drawing.Size(149, 23)
        Me.btnDeleteSafa.TabIndex = 4
        Me.btnDeleteSafa.Text = "מחק"
        Me.btnDeleteSafa.UseVisualStyleBackColor = True
        '
        'btnKoteretSafa
        '
        Me.btnKoteretSafa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnKoteretSafa.Location = New System.Drawing.Point(3, 203)
        Me.btnKoteretSafa.Name = "btnKoteretSafa"
        Me.btnKoteretSafa.Size = New System.Drawing.Size(149, 22)
        Me.btnKoteretSafa.TabIndex = 295
        Me.btnKoteretSafa.Text = "החלף כותרת"
        Me.btnKoteretSafa.UseVisualStyleBackColor = True
        '
        'btnUpdateSafa
        '
        Me.btnUpdateSafa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnUpdateSafa.Location = New System.Drawing.Point(3, 145)
        Me.btnUpdateSafa.Name = "btnUpdateSafa"
        Me.btnUpdateSafa.Size = New System.Drawing.Size(149, 23)
        Me.btnUpdateSafa.TabIndex = 3
        Me.btnUpdateSafa.Text = "עדכן שינויים"
        Me.btnUpdateSafa.UseVisualStyleBackColor = True
        '
        'btnSaveSafa
        '
        Me.btnSaveSafa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSaveSafa.Location = New System.Drawing.Point(3, 111)
        Me.btnSaveSafa.Name = "btnSaveSafa"
        Me.btnSaveSafa.Size = New System.Drawing.Size(149, 28)
        Me.btnSaveSafa.TabIndex = 2
        Me.btnSaveSafa.Text = "שמור חדש"
        Me.btnSaveSafa.UseVisualStyleBackColor = True
        '
        'txtSafa
        '
        Me.txtSafa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSafa.ForeColor = System.Drawing.Color.RoyalBlue
        Me.txtSafa.Location = New System.Drawing.Point(3, 85)
        Me.txtSafa.Name = "txtSafa"
        Me.txtSafa.Size = New System.Drawing.Size(149, 20)
        Me.txtSafa.TabIndex = 1
        Me.txtSafa.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'dtgSafa
        '
        Me.dtgSafa.AllowUserToAddRows = False
        Me.dtgSafa.AllowUserToDeleteRows = False
        Me.dtgSafa.BackgroundColor = System.Drawing.Color.White
        Me.dtgSafa.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dtgSafa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtgSafa.Location = New System.Drawing.Point(3, 16)
        Me.dtgSafa.Name = "dtgSafa"
        Me.dtgSafa.Size = New System.Drawing.Size(149, 63)
        Me.dtgSafa.TabIndex = 280
        '
        'tlpZikaLaDat
        '
        Me.tlpZikaLaDat.BackColor = System.Drawing.Color.Transparent
        Me.tlpZikaLaDat.ColumnCount = 1
        Me.tlpZikaLaDat.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpZikaLaDat.Controls.Add(Me.lblDat, 0, 0)
        Me.tlpZikaLaDat.Controls.Add(Me.btnKoteretDat, 0, 6)
        Me.tlpZikaLaDat.Controls.Add(Me.btnDeleteDat, 0, 5)
        Me.tlpZikaLaDat.Controls.Add(Me.btnUpdateDat, 0, 4)
        Me.tlpZikaLaDat.Controls.Add(Me.btnSaveDat, 0, 3)
        Me.tlpZikaLaDat.Controls.Add(Me.txtDat, 0, 2)
        Me.tlpZikaLaDat.Controls.Add(Me.dtgDat, 0, 1)
        Me.tlpZikaLaDat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpZikaLaDat.Location = New System.Drawing.Point(164, 237)
        Me.tlpZikaLaDat.Name = "tlpZikaLaDat"
        Me.tlpZikaLaDat.RowCount = 7
        Me.tlpZikaLaDat.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpZikaLaDat.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpZikaLaDat.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpZikaLaDat.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpZikaLaDat.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpZikaLaDat.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpZikaLaDat.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpZikaLaDat.Size = New System.Drawing.Size(155, 228)
        Me.tlpZikaLaDat.TabIndex = 288
        '
        'lblDat
        '
        Me.lblDat.AutoSize = True
        Me.lblDat.BackColor = System.Drawing.Color.Transparent
        Me.lblDat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblDat.Location = New System.Drawing.Point(3, 0)
        Me.lblDat.Name = "lblDat"
        Me.lblDat.Size = New System.Drawing.Size(149, 13)
        Me.lblDat.TabIndex = 283
        Me.lblDat.Text = "זיקה לדת"
        Me.lblDat.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnKoteretDat
        '
        Me.btnKoteretDat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnKoteretDat.Location = New System.Drawing.Point(3, 203)
        Me.btnKoteretDat.Name = "btnKoteretDat"
        Me.btnKoteretDat.Size = New System.Drawing.Size(149, 22)
        Me.btnKoteretDat.TabIndex = 296
        Me.btnKoteretDat.Text = "החלף כותרת"
        Me.btnKoteretDat.UseVisualStyleBackColor = True
        '
        'btnDeleteDat
        '
        Me.btnDeleteDat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnDeleteDat.Location = New System.Drawing.Point(3, 174)
        Me.btnDeleteDat.Name = "btnDeleteDat"
        Me.btnDeleteDat.Size = New System.Drawing.Size(149, 23)
        Me.btnDeleteDat.TabIndex = 4
        Me.btnDeleteDat.Text = "מחק"
        Me.btnDeleteDat.UseVisualStyleBackColor = True
        '
        'btnUpdateDat
        '
        Me.btnUpdateDat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnUpdateDat.Location = New System.Drawing.Point(3, 145)
        Me.btnUpdateDat.Name = "btnUpdateDat"
        Me.btnUpdateDat.Size = New System.Drawing.Size(149, 23)
        Me.btnUpdateDat.TabIndex = 3
        Me.btnUpdateDat.Text = "עדכן שינויים"
        Me.btnUpdateDat.UseVisualStyleBackColor = True
        '
        'btnSaveDat
        '
        Me.btnSaveDat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSaveDat.Location = New System.Drawing.Point(3, 111)
        Me.btnSaveDat.Name = "btnSaveDat"
        Me.btnSaveDat.Size = New System.Drawing.Size(149, 28)
        Me.btnSaveDat.TabIndex = 2
        Me.btnSaveDat.Text = "שמור חדש"
        Me.btnSaveDat.UseVisualStyleBackColor = True
        '
        'txtDat
        '
        Me.txtDat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDat.ForeColor = System.Drawing.Color.RoyalBlue
        Me.txtDat.Location = New System.Drawing.Point(3, 85)
        Me.txtDat.Name = "txtDat"
        Me.txtDat.Size = New System.Drawing.Size(149, 20)
        Me.txtDat.TabIndex = 1
        Me.txtDat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'dtgDat
        '
        Me.dtgDat.AllowUserToAddRows = False
        Me.dtgDat.AllowUserToDeleteRows = False
        Me.dtgDat.BackgroundColor = System.Drawing.Color.White
        Me.dtgDat.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dtgDat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtgDat.Location = New System.Drawing.Point(3, 16)
        Me.dtgDat.Name = "dtgDat"
        Me.dtgDat.Size = New System.Drawing.Size(149, 63)
        Me.dtgDat.TabIndex = 280
        '
        'tlpHaskala
        '
        Me.tlpHaskala.BackColor = System.Drawing.Color.Transparent
        Me.tlpHaskala.ColumnCount = 1
        Me.tlpHaskala.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpHaskala.Controls.Add(Me.btnKoteretHaskala, 0, 6)
        Me.tlpHaskala.Controls.Add(Me.lblHaskala, 0, 0)
        Me.tlpHaskala.Controls.Add(Me.btnDeleteHaskala, 0, 5)
        Me.tlpHaskala.Controls.Add(Me.btnUpdateHaskala, 0, 4)
        Me.tlpHaskala.Controls.Add(Me.btnSaveHaskala, 0, 3)
        Me.tlpHaskala.Controls.Add(Me.txtHaskala, 0, 2)
        Me.tlpHaskala.Controls.Add(Me.dtgHaskala, 0, 1)
        Me.tlpHaskala.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpHaskala.Location = New System.Drawing.Point(3, 237)
        Me.tlpHaskala.Name = "tlpHaskala"
        Me.tlpHaskala.RowCount = 7
        Me.tlpHaskala.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpHaskala.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpHaskala.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpHaskala.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpHaskala.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpHaskala.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpHaskala.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpHaskala.Size = New System.Drawing.Size(155, 228)
        Me.tlpHaskala.TabIndex = 289
        '
        'btnKoteretHaskala
        '
        Me.btnKoteretHaskala.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnKoteretHaskala.Location = New System.Drawing.Point(3, 203)
        Me.btnKoteretHaskala.Name = "btnKoteretHaskala"
        Me.btnKoteretHaskala.Size = New System.Drawing.Size(149, 22)
        Me.btnKoteretHaskala.TabIndex = 297
        Me.btnKoteretHaskala.Text = "החלף כותרת"
        Me.btnKoteretHaskala.UseVisualStyleBackColor = True
        '
        'lblHaskala
        '
        Me.lblHaskala.AutoSize = True
        Me.lblHaskala.BackColor = System.Drawing.Color.Transparent
        Me.lblHaskala.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblHaskala.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblHaskala.Location = New System.Drawing.Point(3, 0)
        Me.lblHaskala.Name = "lblHaskala"
        Me.lblHaskala.Size = New System.Drawing.Size(149, 13)
        Me.lblHaskala.TabIndex = 283
        Me.lblHaskala.Text = "השכלה"
        Me.lblHaskala.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnDeleteHaskala
        '
        Me.btnDeleteHaskala.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnDeleteHaskala.Location = New System.Drawing.Point(3, 174)
        Me.btnDeleteHaskala.Name = "btnDeleteHaskala"
        Me.btnDeleteHaskala.Size = New System.Drawing.Size(149, 23)
        Me.btnDeleteHaskala.TabIndex = 4
        Me.btnDeleteHaskala.Text = "מחק"
        Me.btnDeleteHaskala.UseVisualStyleBackColor = True
        '
        'btnUpdateHaskala
        '
        Me.btnUpdateHaskala.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnUpdateHaskala.Location = New System.Drawing.Point(3, 145)
        Me.btnUpdateHaskala.Name = "btnUpdateHaskala"
        Me.btnUpdateHaskala.Size = New System.Drawing.Size(149, 23)
        Me.btnUpdateHaskala.TabIndex = 3
        Me.btnUpdateHaskala.Text = "עדכן שינויים"
        Me.btnUpdateHaskala.UseVisualStyleBackColor = True
        '
        'btnSaveHaskala
        '
        Me.btnSaveHaskala.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSaveHaskala.Location = New System.Drawing.Point(3, 111)
        Me.btnSaveHaskala.Name = "btnSaveHaskala"
        Me.btnSaveHaskala.Size = New System.Drawing.Size(149, 28)
        Me.btnSaveHaskala.TabIndex = 2
        Me.btnSaveHaskala.Text = "שמור חדש"
        Me.btnSaveHaskala.UseVisualStyleBackColor = True
        '
        'txtHaskala
        '
        Me.txtHaskala.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtHaskala.ForeColor = System.Drawing.Color.RoyalBlue
        Me.txtHaskala.Location = New System.Drawing.Point(3, 85)
        Me.txtHaskala.Name = "txtHaskala"
        Me.txtHaskala.Size = New System.Drawing.Size(149, 20)
        Me.txtHaskala.TabIndex = 1
        Me.txtHaskala.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'dtgHaskala
        '
        Me.dtgHaskala.AllowUserToAddRows = False
        Me.dtgHaskala.AllowUserToDeleteRows = False
        Me.dtgHaskala.BackgroundColor = System.Drawing.Color.White
        Me.dtgHaskala.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dtgHaskala.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtgHaskala.Location = New System.Drawing.Point(3, 16)
        Me.dtgHaskala.Name = "dtgHaskala"
        Me.dtgHaskala.Size = New System.Drawing.Size(149, 63)
        Me.dtgHaskala.TabIndex = 280
        '
        'tlpIndex
        '
        Me.tlpIndex.BackColor = System.Drawing.Color.Transparent
        Me.tlpIndex.ColumnCount = 4
        Me.tlpIndex.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpIndex.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpIndex.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpIndex.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpIndex.Controls.Add(Me.tlpEinaim, 0, 0)
        Me.tlpIndex.Controls.Add(Me.tlpHaskala, 3, 1)
        Me.tlpIndex.Controls.Add(Me.tlpMotza, 0, 1)
        Me.tlpIndex.Controls.Add(Me.tlpGufType, 3, 0)
        Me.tlpIndex.Controls.Add(Me.tlpZikaLaDat, 2, 1)
        Me.tlpIndex.Controls.Add(Me.tlpSugSear, 1, 0)
        Me.tlpIndex.Controls.Add(Me.tlpSfatEm, 1, 1)
        Me.tlpIndex.Controls.Add(Me.tlpTzevaSear, 2, 0)
        Me.tlpIndex.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpIndex.Location = New System.Drawing.Point(0, 0)
        Me.tlpIndex.Name = "tlpIndex"
        Me.tlpIndex.RowCount = 2
        Me.tlpIndex.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpIndex.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpIndex.Size = New System.Drawing.Size(644, 468)
        Me.tlpIndex.TabIndex = 290
        '
        'frmIndex
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.light_pink_flowers_background_5
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(644, 468)
        Me.Controls.Add(Me.tlpIndex)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmIndex"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "אינדקסים"
        CType(Me.dtgEyes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlpEinaim.ResumeLayout(False)
        Me.tlpEinaim.PerformLayout()
        Me.tlpSugSear.ResumeLayout(False)
        Me.tlpSugSear.PerformLayout()
        CType(Me.dtgHairType, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlpTzevaSear.ResumeLayout(False)
        Me.tlpTzevaSear.PerformLayout()
        CType(Me.dtgHairColor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlpGufType.ResumeLayout(False)
        Me.tlpGufType.PerformLayout()
        CType(Me.dtgGuf, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlpMotza.ResumeLayout(False)
        Me.tlpMotza.PerformLayout()
        CType(Me.dtgMotza, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlpSfatEm.ResumeLayout(False)
        Me.tlpSfatEm.PerformLayout()
        CType(Me.dtgSafa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlpZikaLaDat.ResumeLayout(False)
        Me.tlpZikaLaDat.PerformLayout()
        CType(Me.dtgDat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlpHaskala.ResumeLayout(False)
        Me.tlpHaskala.PerformLayout()
        CType(Me.dtgHaskala, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlpIndex.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
