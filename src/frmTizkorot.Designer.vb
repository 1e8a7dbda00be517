<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTizkorot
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTizkorot))
        Me.dtgTizkoret = New System.Windows.Forms.DataGridView()
        Me.txtTTime = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.txtTDate = New System.Windows.Forms.DateTimePicker()
        Me.txtTizkoret = New System.Windows.Forms.TextBox()
        Me.optButza = New System.Windows.Forms.RadioButton()
        Me.optLoButza = New System.Windows.Forms.RadioButton()
        Me.optHakol = New System.Windows.Forms.RadioButton()
        Me.txtGetOutFromGrid = New System.Windows.Forms.TextBox()
        Me.lblSearch = New System.Windows.Forms.Label()
        Me.txtSearch = New System.Windows.Forms.TextBox()
        Me.btnSaveTizkoret = New System.Windows.Forms.Button()
        Me.tlpMain = New System.Windows.Forms.TableLayoutPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        CType(Me.dtgTizkoret, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'dtgTizkoret
        '
        Me.dtgTizkoret.AllowUserToAddRows = False
        Me.dtgTizkoret.BackgroundColor = System.Drawing.Color.White
        Me.dtgTizkoret.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.tlpMain.SetColumnSpan(Me.dtgTizkoret, 4)
        Me.dtgTizkoret.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtgTizkoret.Location = New System.Drawing.Point(3, 3)
        Me.dtgTizkoret.Name = "dtgTizkoret"
        Me.dtgTizkoret.Size = New System.Drawing.Size(738, 355)
        Me.dtgTizkoret.TabIndex = 359
        '
        'txtTTime
        '
        Me.txtTTime.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTTime.Location = New System.Drawing.Point(562, 377)
        Me.txtTTime.Name = "txtTTime"
        Me.txtTTime.Size = New System.Drawing.Size(68, 20)
        Me.txtTTime.TabIndex = 366
        Me.txtTTime.Text = "15:15"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label27.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label27.Location = New System.Drawing.Point(562, 361)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(68, 13)
        Me.Label27.TabIndex = 365
        Me.Label27.Text = "שעה:"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label28.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label28.Location = New System.Drawing.Point(636, 361)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(105, 13)
        Me.Label28.TabIndex = 364
        Me.Label28.Text = "תאריך:"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtTDate
        '
        Me.txtTDate.CustomFormat = "dd/MM/yyyy"
        Me.txtTDate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.txtTDate.Location = New System.Drawing.Point(636, 377)
        Me.txtTDate.Name = "txtTDate"
        Me.txtTDate.RightToLeftLayout = True
        Me.txtTDate.Size = New System.Drawing.Size(105, 20)
        Me.txtTDate.TabIndex = 363
        '
        'txtTizkoret
        '
        Me.tlpMain.SetColumnSpan(Me.txtTizkoret, 2)
        Me.txtTizkoret.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTizkoret.Location = New System.Drawing.Point(3, 377)
        Me.txtTizkoret.Name = "txtTizkoret"
        Me.txtTizkoret.Size = New System.Drawing.Size(553, 20)
        Me.txtTizkoret.TabIndex = 368
        Me.txtTizkoret.Text = "ועד בית - רחוב הדוגמה 1 עיר לדוגמה"
        '
        'optButza
        '
        Me.optButza.AutoSize = True
        Me.optButza.BackColor = System.Drawing.Color.Transparent
        Me.optButza.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optButza.ForeColor = System.Drawing.Color.Black
        Me.optButza.Location = New System.Drawing.Point(562, 403)
        Me.optButza.Name = "optButza"
        Me.optButza.Size = New System.Drawing.Size(68, 17)
        Me.optButza.TabIndex = 387
        Me.optButza.Text = "בוצע"
        Me.optButza.UseVisualStyleBackColor = False
        '
        'optLoButza
        '
        Me.optLoButza.AutoSize = True
        Me.optLoButza.BackColor = System.Drawing.Color.Transparent
        Me.optLoButza.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optLoButza.ForeColor = System.Drawing.Color.Black
        Me.optLoButza.Location = New System.Drawing.Point(562, 426)
        Me.optLoButza.Name = "optLoButza"
        Me.optLoButza.Size = New System.Drawing.Size(68, 17)
        Me.optLoButza.TabIndex = 388
        Me.optLoButza.Text = "לא בוצע"
        Me.optLoButza.UseVisualStyleBackColor = False
        '
        'optHakol
        '
        Me.optHakol.AutoSize = True
        Me.optHakol.BackColor = System.Drawing.Color.Transparent
        Me.optHakol.Dock = System.Windows.Forms.DockStyle.Fill
        Me.optHakol.ForeColor = System.Drawing.Color.Black
        Me.optHakol.Location = New System.Drawing.Point(562, 449)
        Me.optHakol.Name = "optHakol"
        Me.optHakol.Size = New System.Drawing.Size(68, 20)
        Me.optHakol.TabIndex = 389
        Me.optHakol.Text = "הכל"
        Me.optHakol.UseVisualStyleBackColor = False
        '
        'txtGetOutFromGrid
        '
        Me.txtGetOutFromGrid.Location = New System.Drawing.Point(708, 449)
        Me.txtGetOutFromGrid.Name = "txtGetOutFromGrid"
        Me.txtGetOutFromGrid.Size = New System.Drawing.Size(33, 20)
        Me.txtGetOutFromGrid.TabIndex = 390
        Me.txtGetOutFromGrid.Visible = False
        '
        'lblSearch
        '
        Me.lblSearch.AutoSize = True
        Me.lblSearch.BackColor = System.Drawing.Color.Transparent
        Me.lblSearch.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblSearch.Font = New System.Drawing.Font("Narkisim", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblSearch.ForeColor = System.Drawing.Color.Black
        Me.lblSearch.Location = New System.Drawing.Point(116, 423)
        Me.lblSearch.Name = "lblSearch"
        Me.lblSearch.Size = New System.Drawing.Size(440, 23)
        Me.lblSearch.TabIndex = 392
        Me.lblSearch.Text = "חפש משימה לפי מילים"
        Me.lblSearch.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtSearch
        '
        Me.txtSearch.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSearch.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSearch.Location = New System.Drawing.Point(116, 449)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(440, 20)
        Me.txtSearch.TabIndex = 391
        '
        'btnSaveTizkoret
        '
        Me.btnSaveTizkoret.BackColor = System.Drawing.Color.Transparent
        Me.btnSaveTizkoret.BackgroundImage = My.Resources.Resources.oie_170313Kl51roDd
        Me.btnSaveTizkoret.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnSaveTizkoret.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSaveTizkoret.FlatAppearance.BorderSize = 0
        Me.btnSaveTizkoret.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnSaveTizkoret.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSaveTizkoret.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnSaveTizkoret.ForeColor = System.Drawing.Color.Blue
        Me.btnSaveTizkoret.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnSaveTizkoret.Location = New System.Drawing.Point(3, 403)
        Me.btnSaveTizkoret.Name = "btnSaveTizkoret"
        Me.tlpMain.SetRowSpan(Me.btnSaveTizkoret, 3)
        Me.btnSaveTizkoret.Size = New System.Drawing.Size(107, 66)
        Me.btnSaveTizkoret.TabIndex = 393
        Me.btnSaveTizkoret.Text = "שמור"
        Me.btnSaveTizkoret.UseVisualStyleBackColor = False
        '
        'tlpMain
        '
        Me.tlpMain.BackColor = System.Drawing.Color.Transparent
        Me.tlpMain.ColumnCount = 4
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 60.0!))
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.tlpMain.Controls.Add(Me.Label1, 2, 1)
        Me.tlpMain.Controls.Add(Me.txtGetOutFromGrid, 0, 5)
        Me.tlpMain.Controls.Add(Me.txtTizkoret, 2, 2)
        Me.tlpMain.Controls.Add(Me.lblSearch, 2, 4)
        Me.tlpMain.Controls.Add(Me.Label27, 1, 1)
        Me.tlpMain.Controls.Add(Me.txtTTime, 1, 2)
        Me.tlpMain.Controls.Add(Me.optHakol, 1, 5)
        Me.tlpMain.Controls.Add(Me.optLoButza, 1, 4)
        Me.tlpMain.Controls.Add(Me.optButza, 1, 3)
        Me.tlpMain.Controls.Add(Me.dtgTizkoret, 0, 0)
        Me.tlpMain.Controls.Add(Me.Label28, 0, 1)
        Me.tlpMain.Controls.Add(Me.txtTDate, 0, 2)
        Me.tlpMain.Controls.Add(Me.txtSearch, 2, 5)
        Me.tlpMain.Controls.Add(Me.btnSaveTizkoret, 3, 3)
        Me.tlpMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpMain.Location = New System.Drawing.Point(0, 0)
        Me.tlpMain.Name = "tlpMain"
        Me.tlpMain.RowCount = 6
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpMain.Size = New System.Drawing.Size(744, 472)
        Me.tlpMain.TabIndex = 394
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label1.Location = New System.Drawing.Point(116, 361)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(440, 13)
        Me.Label1.TabIndex = 395
        Me.Label1.Text = "פרטי משימה:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmTizkorot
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
        Me.Name = "frmTizkorot"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "משימות לביצוע"
        CType(Me.dtgTizkoret, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlpMain.ResumeLayout(False)
        Me.tlpMain.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dtgTizkoret As System.Windows.Forms.DataGridView
    Friend WithEvents txtTTime As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents txtTDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtTizkoret As System.Windows.Forms.TextBox
    Friend WithEvents optButza As System.Windows.Forms.RadioButton
    Friend WithEvents optLoButza As System.Windows.Forms.RadioButton
    Friend WithEvents optHakol As System.Windows.Forms.RadioButton
    Friend WithEvents txtGetOutFromGrid As System.Windows.Forms.TextBox
    Friend WithEvents lblSearch As System.Windows.Forms.Label
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    Friend WithEvents btnSaveTizkoret As System.Windows.Forms.Button
    Friend WithEvents tlpMain As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label

End Class
