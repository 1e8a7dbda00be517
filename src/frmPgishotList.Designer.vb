<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPgishotList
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPgishotList))
        Me.dtgPgishot = New System.Windows.Forms.DataGridView()
        Me.tlpMain = New System.Windows.Forms.TableLayoutPanel()
        Me.cmbSikum = New System.Windows.Forms.ComboBox()
        Me.btnPgishaDelete = New System.Windows.Forms.Button()
        Me.txtMaleRemark = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.chkButza = New System.Windows.Forms.CheckBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtRemark = New System.Windows.Forms.TextBox()
        Me.cmbCity = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtPlaceName = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtAddress = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtPdate = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtPTime = New System.Windows.Forms.MaskedTextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtMaleName = New System.Windows.Forms.TextBox()
        Me.txtFemaleName = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnUpdate = New System.Windows.Forms.Button()
        Me.btnPgishaNew = New System.Windows.Forms.Button()
        Me.txtFemaleRemark = New System.Windows.Forms.TextBox()
        CType(Me.dtgPgishot, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'dtgPgishot
        '
        Me.dtgPgishot.AllowUserToAddRows = False
        Me.dtgPgishot.AllowUserToDeleteRows = False
        Me.dtgPgishot.BackgroundColor = System.Drawing.Color.LavenderBlush
        Me.dtgPgishot.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.tlpMain.SetColumnSpan(Me.dtgPgishot, 10)
        Me.dtgPgishot.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtgPgishot.Location = New System.Drawing.Point(3, 3)
        Me.dtgPgishot.Name = "dtgPgishot"
        Me.dtgPgishot.Size = New System.Drawing.Size(738, 135)
        Me.dtgPgishot.TabIndex = 272
        '
        'tlpMain
        '
        Me.tlpMain.BackColor = System.Drawing.Color.Transparent
        Me.tlpMain.ColumnCount = 10
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 13.0!))
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.0!))
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpMain.Controls.Add(Me.cmbSikum, 0, 7)
        Me.tlpMain.Controls.Add(Me.btnPgishaDelete, 7, 6)
        Me.tlpMain.Controls.Add(Me.txtMaleRemark, 1, 7)
        Me.tlpMain.Controls.Add(Me.Label12, 5, 6)
        Me.tlpMain.Controls.Add(Me.Label10, 0, 6)
        Me.tlpMain.Controls.Add(Me.chkButza, 9, 5)
        Me.tlpMain.Controls.Add(Me.Label11, 2, 6)
        Me.tlpMain.Controls.Add(Me.Label9, 9, 4)
        Me.tlpMain.Controls.Add(Me.txtRemark, 3, 5)
        Me.tlpMain.Controls.Add(Me.cmbCity, 9, 2)
        Me.tlpMain.Controls.Add(Me.Label8, 3, 4)
        Me.tlpMain.Controls.Add(Me.dtgPgishot, 0, 0)
        Me.tlpMain.Controls.Add(Me.txtPlaceName, 0, 5)
        Me.tlpMain.Controls.Add(Me.Label5, 9, 1)
        Me.tlpMain.Controls.Add(Me.Label7, 0, 4)
        Me.tlpMain.Controls.Add(Me.txtAddress, 6, 2)
        Me.tlpMain.Controls.Add(Me.Label6, 0, 1)
        Me.tlpMain.Controls.Add(Me.txtPdate, 0, 2)
        Me.tlpMain.Controls.Add(Me.Label4, 6, 1)
        Me.tlpMain.Controls.Add(Me.txtPTime, 1, 2)
        Me.tlpMain.Controls.Add(Me.Label1, 1, 1)
        Me.tlpMain.Controls.Add(Me.Label2, 2, 1)
        Me.tlpMain.Controls.Add(Me.txtMaleName, 2, 2)
        Me.tlpMain.Controls.Add(Me.txtFemaleName, 4, 2)
        Me.tlpMain.Controls.Add(Me.Label3, 4, 1)
        Me.tlpMain.Controls.Add(Me.btnUpdate, 8, 6)
        Me.tlpMain.Controls.Add(Me.btnPgishaNew, 9, 6)
        Me.tlpMain.Controls.Add(Me.txtFemaleRemark, 4, 7)
        Me.tlpMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpMain.Location = New System.Drawing.Point(0, 0)
        Me.tlpMain.Name = "tlpMain"
        Me.tlpMain.RowCount = 8
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tlpMain.Size = New System.Drawing.Size(744, 472)
        Me.tlpMain.TabIndex = 273
        '
        'cmbSikum
        '
        Me.cmbSikum.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbSikum.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSikum.FormattingEnabled = True
        Me.cmbSikum.Items.AddRange(New Object() {"עדיין לא התקיימה", "בוטלה", "נדחתה", "נקבע מועד נוסף", "במשא ומתן", "לא ידוע"})
        Me.cmbSikum.Location = New System.Drawing.Point(651, 377)
        Me.cmbSikum.Name = "cmbSikum"
        Me.cmbSikum.Size = New System.Drawing.Size(90, 21)
        Me.cmbSikum.TabIndex = 418
        '
        'btnPgishaDelete
        '
        Me.btnPgishaDelete.BackColor = System.Drawing.Color.Transparent
        Me.btnPgishaDelete.BackgroundImage = My.Resources.Resources.oie_170313Kl51roDd
        Me.btnPgishaDelete.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnPgishaDelete.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnPgishaDelete.FlatAppearance.BorderSize = 0
        Me.btnPgishaDelete.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnPgishaDelete.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPgishaDelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnPgishaDelete.ForeColor = System.Drawing.Color.Blue
        Me.btnPgishaDelete.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnPgishaDelete.Location = New System.Drawing.Point(155, 354)
        Me.btnPgishaDelete.Name = "btnPgishaDelete"
        Me.tlpMain.SetRowSpan(Me.btnPgishaDelete, 2)
        Me.btnPgishaDelete.Size = New System.Drawing.Size(68, 115)
        Me.btnPgishaDelete.TabIndex = 413
        Me.btnPgishaDelete.Text = "מחק פגישה"
        Me.btnPgishaDelete.UseVisualStyleBackColor = False
        '
        'txtMaleRemark
        '
        Me.tlpMain.SetColumnSpan(Me.txtMaleRemark, 3)
        Me.txtMaleRemark.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtMaleRemark.Location = New System.Drawing.Point(451, 377)
        Me.txtMaleRemark.Multiline = True
        Me.txtMaleRemark.Name = "txtMaleRemark"
        Me.txtMaleRemark.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtMaleRemark.Size = New System.Drawing.Size(194, 92)
        Me.txtMaleRemark.TabIndex = 416
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.tlpMain.SetColumnSpan(Me.Label12, 2)
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label12.Location = New System.Drawing.Point(229, 351)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(142, 23)
        Me.Label12.TabIndex = 417
        Me.Label12.Text = "הערות האשה:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label10.Location = New System.Drawing.Point(651, 351)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(90, 23)
        Me.Label10.TabIndex = 419
        Me.Label10.Text = "סיכום:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'chkButza
        '
        Me.chkButza.AutoSize = True
        Me.chkButza.BackColor = System.Drawing.Color.Transparent
        Me.chkButza.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.chkButza.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkButza.Location = New System.Drawing.Point(3, 236)
        Me.chkButza.Name = "chkButza"
        Me.chkButza.Size = New System.Drawing.Size(72, 112)
        Me.chkButza.TabIndex = 274
        Me.chkButza.UseVisualStyleBackColor = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.tlpMain.SetColumnSpan(Me.Label11, 2)
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label11.Location = New System.Drawing.Point(451, 351)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(142, 23)
        Me.Label11.TabIndex = 415
        Me.Label11.Text = "הערות הגבר:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label9.Location = New System.Drawing.Point(3, 210)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(72, 23)
        Me.Label9.TabIndex = 413
        Me.Label9.Text = "בוצע"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtRemark
        '
        Me.tlpMain.SetColumnSpan(Me.txtRemark, 6)
        Me.txtRemark.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtRemark.Location = New System.Drawing.Point(81, 236)
        Me.txtRemark.Multiline = True
        Me.txtRemark.Name = "txtRemark"
        Me.txtRemark.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtRemark.Size = New System.Drawing.Size(438, 112)
        Me.txtRemark.TabIndex = 414
        '
        'cmbCity
        '
        Me.cmbCity.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbCity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCity.FormattingEnabled = True
        Me.cmbCity.Location = New System.Drawing.Point(3, 167)
        Me.cmbCity.Name = "cmbCity"
        Me.cmbCity.Size = New System.Drawing.Size(72, 21)
        Me.cmbCity.TabIndex = 417
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.tlpMain.SetColumnSpan(Me.Label8, 2)
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label8.Location = New System.Drawing.Point(377, 210)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(142, 23)
        Me.Label8.TabIndex = 413
        Me.Label8.Text = "הערות לפגישה:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtPlaceName
        '
        Me.tlpMain.SetColumnSpan(Me.txtPlaceName, 3)
        Me.txtPlaceName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPlaceName.Location = New System.Drawing.Point(525, 236)
        Me.txtPlaceName.Name = "txtPlaceName"
        Me.txtPlaceName.Size = New System.Drawing.Size(216, 20)
        Me.txtPlaceName.TabIndex = 411
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.Location = New System.Drawing.Point(3, 141)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 23)
        Me.Label5.TabIndex = 411
        Me.Label5.Text = "עיר:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label7.Location = New System.Drawing.Point(651, 210)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(90, 23)
        Me.Label7.TabIndex = 412
        Me.Label7.Text = "שם המקום:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtAddress
        '
        Me.tlpMain.SetColumnSpan(Me.txtAddress, 3)
        Me.txtAddress.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAddress.Location = New System.Drawing.Point(81, 167)
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(216, 20)
        Me.txtAddress.TabIndex = 416
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label6.Location = New System.Drawing.Point(651, 141)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(90, 23)
        Me.Label6.TabIndex = 406
        Me.Label6.Text = "תאריך:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtPdate
        '
        Me.txtPdate.CustomFormat = "dd/MM/yyyy"
        Me.txtPdate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPdate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.txtPdate.Location = New System.Drawing.Point(651, 167)
        Me.txtPdate.Name = "txtPdate"
        Me.txtPdate.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtPdate.RightToLeftLayout = True
        Me.txtPdate.Size = New System.Drawing.Size(90, 20)
        Me.txtPdate.TabIndex = 413
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Location = New System.Drawing.Point(229, 141)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(68, 23)
        Me.Label4.TabIndex = 410
        Me.Label4.Text = "כתובת:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtPTime
        '
        Me.txtPTime.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPTime.Location = New System.Drawing.Point(599, 167)
        Me.txtPTime.Mask = "00:00"
        Me.txtPTime.Name = "txtPTime"
        Me.txtPTime.Size = New System.Drawing.Size(46, 20)
        Me.txtPTime.TabIndex = 418
        Me.txtPTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtPTime.ValidatingType = GetType(Date)
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Location = New System.Drawing.Point(599, 141)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(46, 23)
        Me.Label1.TabIndex = 407
        Me.Label1.Text = "שעה:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Location = New System.Drawing.Point(525, 141)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(68, 23)
        Me.Label2.TabIndex = 408
        Me.Label2.Text = "שם גבר:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtMaleName
        '
        Me.tlpMain.SetColumnSpan(Me.txtMaleName, 2)
        Me.txtMaleName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtMaleName.Enabled = False
        Me.txtMaleName.Location = New System.Drawing.Point(451, 167)
        Me.txtMaleName.Name = "txtMaleName"
        Me.txtMaleName.Size = New System.Drawing.Size(142, 20)
        Me.txtMaleName.TabIndex = 419
        '
        'txtFemaleName
        '
        Me.tlpMain.SetColumnSpan(Me.txtFemaleName, 2)
        Me.txtFemaleName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtFemaleName.Enabled = False
        Me.txtFemaleName.Location = New System.Drawing.Point(303, 167)
        Me.txtFemaleName.Name = "txtFemaleName"
        Me.txtFemaleName.Size = New System.Drawing.Size(142, 20)
        Me.txtFemaleName.TabIndex = 420
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Location = New System.Drawing.Point(377, 141)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(68, 23)
        Me.Label3.TabIndex = 409
        Me.Label3.Text = "שם אשה:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'btnUpdate
        '
        Me.btnUpdate.BackColor = System.Drawing.Color.Transparent
        Me.btnUpdate.BackgroundImage = My.Resources.Resources.oie_170313Kl51roDd
        Me.btnUpdate.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnUpdate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnUpdate.FlatAppearance.BorderSize = 0
        Me.btnUpdate.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnUpdate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnUpdate.ForeColor = System.Drawing.Color.Blue
        Me.btnUpdate.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnUpdate.Location = New System.Drawing.Point(81, 354)
        Me.btnUpdate.Name = "btnUpdate"
        Me.tlpMain.SetRowSpan(Me.btnUpdate, 2)
        Me.btnUpdate.Size = New System.Drawing.Size(68, 115)
        Me.btnUpdate.TabIndex = 412
        Me.btnUpdate.Text = "עדכן שינויים"
        Me.btnUpdate.UseVisualStyleBackColor = False
        '
        'btnPgishaNew
        '
        Me.btnPgishaNew.BackColor = System.Drawing.Color.Transparent
        Me.btnPgishaNew.BackgroundImage = My.Resources.Resources.oie_170313Kl51roDd
        Me.btnPgishaNew.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnPgishaNew.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnPgishaNew.FlatAppearance.BorderSize = 0
        Me.btnPgishaNew.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnPgishaNew.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPgishaNew.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnPgishaNew.ForeColor = System.Drawing.Color.Blue
        Me.btnPgishaNew.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnPgishaNew.Location = New System.Drawing.Point(3, 354)
        Me.btnPgishaNew.Name = "btnPgishaNew"
        Me.tlpMain.SetRowSpan(Me.btnPgishaNew, 2)
        Me.btnPgishaNew.Size = New System.Drawing.Size(72, 115)
        Me.btnPgishaNew.TabIndex = 413
        Me.btnPgishaNew.Text = "צור פגישה חדשה"
        Me.btnPgishaNew.UseVisualStyleBackColor = False
        '
        'txtFemaleRemark
        '
        Me.tlpMain.SetColumnSpan(Me.txtFemaleRemark, 3)
        Me.txtFemaleRemark.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtFemaleRemark.Location = New System.Drawing.Point(229, 377)
        Me.txtFemaleRemark.Multiline = True
        Me.txtFemaleRemark.Name = "txtFemaleRemark"
        Me.txtFemaleRemark.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtFemaleRemark.Size = New System.Drawing.Size(216, 92)
        Me.txtFemaleRemark.TabIndex = 418
        '
        'frmPgishotList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.light_pink_flowers_background_5
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(744, 472)
        Me.Controls.Add(Me.tlpMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPgishotList"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "רשימת פגישות"
        CType(Me.dtgPgishot, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlpMain.ResumeLayout(False)
        Me.tlpMain.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dtgPgishot As System.Windows.Forms.DataGridView
    Friend WithEvents tlpMain As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbCity As System.Windows.Forms.ComboBox
    Friend WithEvents txtPTime As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents txtPdate As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtMaleName As System.Windows.Forms.TextBox
    Friend WithEvents txtFemaleName As System.Windows.Forms.TextBox
    Friend WithEvents txtPlaceName As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtRemark As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents chkButza As System.Windows.Forms.CheckBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cmbSikum As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtMaleRemark As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtFemaleRemark As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents btnUpdate As System.Windows.Forms.Button
    Friend WithEvents btnPgishaNew As System.Windows.Forms.Button
    Friend WithEvents btnPgishaDelete As System.Windows.Forms.Button
End Class
