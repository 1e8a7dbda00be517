<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPgishot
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPgishot))
        Me.dtgMale = New System.Windows.Forms.DataGridView()
        Me.dtgFemale = New System.Windows.Forms.DataGridView()
        Me.txtPdate = New System.Windows.Forms.DateTimePicker()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtMaleName = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtFemaleName = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtAddress = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmbCity = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtPlaceName = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtRemark = New System.Windows.Forms.TextBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.txtPTime = New System.Windows.Forms.MaskedTextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.tlpPgishot = New System.Windows.Forms.TableLayoutPanel()
        CType(Me.dtgMale, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtgFemale, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpPgishot.SuspendLayout()
        Me.SuspendLayout()
        '
        'dtgMale
        '
        Me.dtgMale.AllowUserToAddRows = False
        Me.dtgMale.AllowUserToDeleteRows = False
        Me.dtgMale.BackgroundColor = System.Drawing.Color.LavenderBlush
        Me.dtgMale.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.tlpPgishot.SetColumnSpan(Me.dtgMale, 5)
        Me.dtgMale.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtgMale.Location = New System.Drawing.Point(377, 47)
        Me.dtgMale.Name = "dtgMale"
        Me.dtgMale.Size = New System.Drawing.Size(364, 218)
        Me.dtgMale.TabIndex = 271
        '
        'dtgFemale
        '
        Me.dtgFemale.AllowUserToAddRows = False
        Me.dtgFemale.AllowUserToDeleteRows = False
        Me.dtgFemale.BackgroundColor = System.Drawing.Color.LavenderBlush
        Me.dtgFemale.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.tlpPgishot.SetColumnSpan(Me.dtgFemale, 5)
        Me.dtgFemale.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtgFemale.Location = New System.Drawing.Point(3, 47)
        Me.dtgFemale.Name = "dtgFemale"
        Me.dtgFemale.Size = New System.Drawing.Size(368, 218)
        Me.dtgFemale.TabIndex = 272
        '
        'txtPdate
        '
        Me.txtPdate.CustomFormat = "dd/MM/yyyy"
        Me.txtPdate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPdate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.txtPdate.Location = New System.Drawing.Point(651, 293)
        Me.txtPdate.Name = "txtPdate"
        Me.txtPdate.RightToLeftLayout = True
        Me.txtPdate.Size = New System.Drawing.Size(90, 20)
        Me.txtPdate.TabIndex = 273
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label6.Location = New System.Drawing.Point(651, 268)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(90, 22)
        Me.Label6.TabIndex = 280
        Me.Label6.Text = "תאריך:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Location = New System.Drawing.Point(599, 268)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(46, 22)
        Me.Label1.TabIndex = 398
        Me.Label1.Text = "שעה:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtMaleName
        '
        Me.tlpPgishot.SetColumnSpan(Me.txtMaleName, 2)
        Me.txtMaleName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtMaleName.Enabled = False
        Me.txtMaleName.Location = New System.Drawing.Point(451, 293)
        Me.txtMaleName.Name = "txtMaleName"
        Me.txtMaleName.Size = New System.Drawing.Size(142, 20)
        Me.txtMaleName.TabIndex = 399
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Location = New System.Drawing.Point(525, 268)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(68, 22)
        Me.Label2.TabIndex = 400
        Me.Label2.Text = "שם גבר:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Location = New System.Drawing.Point(377, 268)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(68, 22)
        Me.Label3.TabIndex = 402
        Me.Label3.Text = "שם אשה:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtFemaleName
        '
        Me.tlpPgishot.SetColumnSpan(Me.txtFemaleName, 2)
        Me.txtFemaleName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtFemaleName.Enabled = False
        Me.txtFemaleName.Location = New System.Drawing.Point(303, 293)
        Me.txtFemaleName.Name = "txtFemaleName"
        Me.txtFemaleName.Size = New System.Drawing.Size(142, 20)
        Me.txtFemaleName.TabIndex = 401
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Location = New System.Drawing.Point(229, 268)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(68, 22)
        Me.Label4.TabIndex = 404
        Me.Label4.Text = "כתובת:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtAddress
        '
        Me.tlpPgishot.SetColumnSpan(Me.txtAddress, 3)
        Me.txtAddress.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAddress.Location = New System.Drawing.Point(81, 293)
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(216, 20)
        Me.txtAddress.TabIndex = 403
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.Location = New System.Drawing.Point(3, 268)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 22)
        Me.Label5.TabIndex = 405
        Me.Label5.Text = "עיר:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cmbCity
        '
        Me.cmbCity.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbCity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCity.FormattingEnabled = True
        Me.cmbCity.Location = New System.Drawing.Point(3, 293)
        Me.cmbCity.Name = "cmbCity"
        Me.cmbCity.Size = New System.Drawing.Size(72, 21)
        Me.cmbCity.TabIndex = 406
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label7.Location = New System.Drawing.Point(651, 312)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(90, 22)
        Me.Label7.TabIndex = 408
        Me.Label7.Text = "שם המקום:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtPlaceName
        '
        Me.tlpPgishot.SetColumnSpan(Me.txtPlaceName, 3)
        Me.txtPlaceName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPlaceName.Location = New System.Drawing.Point(525, 337)
        Me.txtPlaceName.Name = "txtPlaceName"
        Me.txtPlaceName.Size = New System.Drawing.Size(216, 20)
        Me.txtPlaceName.TabIndex = 407
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.tlpPgishot.SetColumnSpan(Me.Label8, 2)
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label8.Location = New System.Drawing.Point(377, 312)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(142, 22)
        Me.Label8.TabIndex = 409
        Me.Label8.Text = "הערות לפגישה:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtRemark
        '
        Me.tlpPgishot.SetColumnSpan(Me.txtRemark, 6)
        Me.txtRemark.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtRemark.Location = New System.Drawing.Point(81, 337)
        Me.txtRemark.Multiline = True
        Me.txtRemark.Name = "txtRemark"
        Me.txtRemark.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtRemark.Size = New System.Drawing.Size(438, 132)
        Me.txtRemark.TabIndex = 410
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.Transparent
        Me.btnSave.BackgroundImage = My.Resources.Resources.oie_170313Kl51roDd
        Me.btnSave.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSave.FlatAppearance.BorderSize = 0
        Me.btnSave.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnSave.ForeColor = System.Drawing.Color.Blue
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnSave.Location = New System.Drawing.Point(3, 315)
        Me.btnSave.Name = "btnSave"
        Me.tlpPgishot.SetRowSpan(Me.btnSave, 2)
        Me.btnSave.Size = New System.Drawing.Size(72, 154)
        Me.btnSave.TabIndex = 411
        Me.btnSave.Text = "שמור"
        Me.btnSave.UseVisualStyleBackColor = False
        '
        'txtPTime
        '
        Me.txtPTime.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPTime.Location = New System.Drawing.Point(599, 293)
        Me.txtPTime.Mask = "00:00"
        Me.txtPTime.Name = "txtPTime"
        Me.txtPTime.Size = New System.Drawing.Size(46, 20)
        Me.txtPTime.TabIndex = 412
        Me.txtPTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtPTime.ValidatingType = GetType(Date)
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label9.Location = New System.Drawing.Point(651, 22)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(90, 22)
        Me.Label9.TabIndex = 413
        Me.Label9.Text = "בחר גבר:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label10.Location = New System.Drawing.Point(303, 22)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(68, 22)
        Me.Label10.TabIndex = 414
        Me.Label10.Text = "בחר אשה:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.tlpPgishot.SetColumnSpan(Me.Label11, 10)
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label11.Location = New System.Drawing.Point(3, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(738, 22)
        Me.Label11.TabIndex = 415
        Me.Label11.Text = "פגישה חדשה"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tlpPgishot
        '
        Me.tlpPgishot.BackColor = System.Drawing.Color.Transparent
        Me.tlpPgishot.ColumnCount = 10
        Me.tlpPgishot.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 13.0!))
        Me.tlpPgishot.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 7.0!))
        Me.tlpPgishot.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpPgishot.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpPgishot.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpPgishot.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpPgishot.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpPgishot.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpPgishot.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpPgishot.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpPgishot.Controls.Add(Me.txtRemark, 3, 6)
        Me.tlpPgishot.Controls.Add(Me.Label11, 0, 0)
        Me.tlpPgishot.Controls.Add(Me.Label8, 3, 5)
        Me.tlpPgishot.Controls.Add(Me.cmbCity, 9, 4)
        Me.tlpPgishot.Controls.Add(Me.txtPlaceName, 0, 6)
        Me.tlpPgishot.Controls.Add(Me.btnSave, 9, 5)
        Me.tlpPgishot.Controls.Add(Me.Label7, 0, 5)
        Me.tlpPgishot.Controls.Add(Me.txtPTime, 1, 4)
        Me.tlpPgishot.Controls.Add(Me.Label9, 0, 1)
        Me.tlpPgishot.Controls.Add(Me.txtAddress, 6, 4)
        Me.tlpPgishot.Controls.Add(Me.Label5, 9, 3)
        Me.tlpPgishot.Controls.Add(Me.Label6, 0, 3)
        Me.tlpPgishot.Controls.Add(Me.Label10, 5, 1)
        Me.tlpPgishot.Controls.Add(Me.txtFemaleName, 4, 4)
        Me.tlpPgishot.Controls.Add(Me.Label4, 6, 3)
        Me.tlpPgishot.Controls.Add(Me.dtgFemale, 5, 2)
        Me.tlpPgishot.Controls.Add(Me.txtMaleName, 2, 4)
        Me.tlpPgishot.Controls.Add(Me.dtgMale, 0, 2)
        Me.tlpPgishot.Controls.Add(Me.Label1, 1, 3)
        Me.tlpPgishot.Controls.Add(Me.Label2, 2, 3)
        Me.tlpPgishot.Controls.Add(Me.txtPdate, 0, 4)
        Me.tlpPgishot.Controls.Add(Me.Label3, 4, 3)
        Me.tlpPgishot.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpPgishot.Location = New System.Drawing.Point(0, 0)
        Me.tlpPgishot.Name = "tlpPgishot"
        Me.tlpPgishot.RowCount = 7
        Me.tlpPgishot.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.761905!))
        Me.tlpPgishot.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.761905!))
        Me.tlpPgishot.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 47.61905!))
        Me.tlpPgishot.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.761905!))
        Me.tlpPgishot.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.761905!))
        Me.tlpPgishot.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.761905!))
        Me.tlpPgishot.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 28.57143!))
        Me.tlpPgishot.Size = New System.Drawing.Size(744, 472)
        Me.tlpPgishot.TabIndex = 417
        '
        'frmPgishot
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.light_pink_flowers_background_5
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(744, 472)
        Me.Controls.Add(Me.tlpPgishot)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPgishot"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "פגישה חדשה"
        CType(Me.dtgMale, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtgFemale, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlpPgishot.ResumeLayout(False)
        Me.tlpPgishot.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dtgMale As System.Windows.Forms.DataGridView
    Friend WithEvents dtgFemale As System.Windows.Forms.DataGridView
    Friend WithEvents txtPdate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtMaleName As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtFemaleName As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmbCity As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtPlaceName As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtRemark As System.Windows.Forms.TextBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents txtPTime As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents tlpPgishot As System.Windows.Forms.TableLayoutPanel
End Class
