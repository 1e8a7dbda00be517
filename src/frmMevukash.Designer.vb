<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMevukash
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMevukash))
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lstMegil = New System.Windows.Forms.ListBox()
        Me.lstAdGil = New System.Windows.Forms.ListBox()
        Me.dtgSafa = New System.Windows.Forms.DataGridView()
        Me.dtgMotza = New System.Windows.Forms.DataGridView()
        Me.dtgMishpachti = New System.Windows.Forms.DataGridView()
        Me.dtgGuf = New System.Windows.Forms.DataGridView()
        Me.dtgHaskala = New System.Windows.Forms.DataGridView()
        Me.dtgDat = New System.Windows.Forms.DataGridView()
        Me.lblKoteret = New System.Windows.Forms.Label()
        Me.txtRemarkW = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnUpdate = New System.Windows.Forms.Button()
        Me.tlpMain = New System.Windows.Forms.TableLayoutPanel()
        CType(Me.dtgSafa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtgMotza, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtgMishpachti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtgGuf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtgHaskala, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtgDat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label6.Location = New System.Drawing.Point(654, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(87, 23)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "מגיל:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Location = New System.Drawing.Point(561, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(87, 23)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "עד גיל:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lstMegil
        '
        Me.lstMegil.BackColor = System.Drawing.Color.LavenderBlush
        Me.lstMegil.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstMegil.FormattingEnabled = True
        Me.lstMegil.Location = New System.Drawing.Point(654, 26)
        Me.lstMegil.Name = "lstMegil"
        Me.lstMegil.Size = New System.Drawing.Size(87, 182)
        Me.lstMegil.TabIndex = 270
        '
        'lstAdGil
        '
        Me.lstAdGil.BackColor = System.Drawing.Color.LavenderBlush
        Me.lstAdGil.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstAdGil.FormattingEnabled = True
        Me.lstAdGil.Location = New System.Drawing.Point(561, 26)
        Me.lstAdGil.Name = "lstAdGil"
        Me.lstAdGil.Size = New System.Drawing.Size(87, 182)
        Me.lstAdGil.TabIndex = 271
        '
        'dtgSafa
        '
        Me.dtgSafa.AllowUserToAddRows = False
        Me.dtgSafa.AllowUserToDeleteRows = False
        Me.dtgSafa.BackgroundColor = System.Drawing.Color.LavenderBlush
        Me.dtgSafa.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dtgSafa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtgSafa.Location = New System.Drawing.Point(3, 26)
        Me.dtgSafa.Name = "dtgSafa"
        Me.dtgSafa.Size = New System.Drawing.Size(180, 182)
        Me.dtgSafa.TabIndex = 304
        '
        'dtgMotza
        '
        Me.dtgMotza.AllowUserToAddRows = False
        Me.dtgMotza.AllowUserToDeleteRows = False
        Me.dtgMotza.BackgroundColor = System.Drawing.Color.LavenderBlush
        Me.dtgMotza.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dtgMotza.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtgMotza.Location = New System.Drawing.Point(189, 26)
        Me.dtgMotza.Name = "dtgMotza"
        Me.dtgMotza.Size = New System.Drawing.Size(180, 182)
        Me.dtgMotza.TabIndex = 303
        '
        'dtgMishpachti
        '
        Me.dtgMishpachti.AllowUserToAddRows = False
        Me.dtgMishpachti.AllowUserToDeleteRows = False
        Me.dtgMishpachti.BackgroundColor = System.Drawing.Color.LavenderBlush
        Me.dtgMishpachti.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dtgMishpachti.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtgMishpachti.Location = New System.Drawing.Point(375, 26)
        Me.dtgMishpachti.Name = "dtgMishpachti"
        Me.dtgMishpachti.Size = New System.Drawing.Size(180, 182)
        Me.dtgMishpachti.TabIndex = 302
        '
        'dtgGuf
        '
        Me.dtgGuf.AllowUserToAddRows = False
        Me.dtgGuf.AllowUserToDeleteRows = False
        Me.dtgGuf.BackgroundColor = System.Drawing.Color.LavenderBlush
        Me.dtgGuf.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dtgGuf.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtgGuf.Location = New System.Drawing.Point(189, 237)
        Me.dtgGuf.Name = "dtgGuf"
        Me.dtgGuf.Size = New System.Drawing.Size(180, 182)
        Me.dtgGuf.TabIndex = 307
        '
        'dtgHaskala
        '
        Me.dtgHaskala.AllowUserToAddRows = False
        Me.dtgHaskala.AllowUserToDeleteRows = False
        Me.dtgHaskala.BackgroundColor = System.Drawing.Color.LavenderBlush
        Me.dtgHaskala.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dtgHaskala.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtgHaskala.Location = New System.Drawing.Point(375, 237)
        Me.dtgHaskala.Name = "dtgHaskala"
        Me.dtgHaskala.Size = New System.Drawing.Size(180, 182)
        Me.dtgHaskala.TabIndex = 306
        '
        'dtgDat
        '
        Me.dtgDat.AllowUserToAddRows = False
        Me.dtgDat.AllowUserToDeleteRows = False
        Me.dtgDat.BackgroundColor = System.Drawing.Color.LavenderBlush
        Me.dtgDat.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.tlpMain.SetColumnSpan(Me.dtgDat, 2)
        Me.dtgDat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtgDat.Location = New System.Drawing.Point(561, 237)
        Me.dtgDat.Name = "dtgDat"
        Me.dtgDat.Size = New System.Drawing.Size(180, 182)
        Me.dtgDat.TabIndex = 305
        '
        'lblKoteret
        '
        Me.lblKoteret.AutoSize = True
        Me.lblKoteret.BackColor = System.Drawing.Color.Transparent
        Me.tlpMain.SetColumnSpan(Me.lblKoteret, 3)
        Me.lblKoteret.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblKoteret.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblKoteret.ForeColor = System.Drawing.Color.Maroon
        Me.lblKoteret.Location = New System.Drawing.Point(3, 0)
        Me.lblKoteret.Name = "lblKoteret"
        Me.lblKoteret.Size = New System.Drawing.Size(552, 23)
        Me.lblKoteret.TabIndex = 308
        Me.lblKoteret.Text = "מאפייני החיפוש של אלמוני פלוני"
        Me.lblKoteret.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtRemarkW
        '
        Me.txtRemarkW.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtRemarkW.Location = New System.Drawing.Point(3, 237)
        Me.txtRemarkW.Multiline = True
        Me.txtRemarkW.Name = "txtRemarkW"
        Me.txtRemarkW.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtRemarkW.Size = New System.Drawing.Size(180, 182)
        Me.txtRemarkW.TabIndex = 309
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Location = New System.Drawing.Point(3, 211)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(180, 23)
        Me.Label1.TabIndex = 310
        Me.Label1.Text = "הערות נוספות לגבי הבן/ת זוג"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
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
        Me.btnUpdate.Location = New System.Drawing.Point(3, 425)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(180, 44)
        Me.btnUpdate.TabIndex = 343
        Me.btnUpdate.Text = "עדכן שינויים"
        Me.btnUpdate.UseVisualStyleBackColor = False
        '
        'tlpMain
        '
        Me.tlpMain.BackColor = System.Drawing.Color.Transparent
        Me.tlpMain.ColumnCount = 5
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpMain.Controls.Add(Me.Label6, 0, 0)
        Me.tlpMain.Controls.Add(Me.btnUpdate, 4, 4)
        Me.tlpMain.Controls.Add(Me.Label3, 1, 0)
        Me.tlpMain.Controls.Add(Me.txtRemarkW, 4, 3)
        Me.tlpMain.Controls.Add(Me.Label1, 4, 2)
        Me.tlpMain.Controls.Add(Me.lstMegil, 0, 1)
        Me.tlpMain.Controls.Add(Me.lstAdGil, 1, 1)
        Me.tlpMain.Controls.Add(Me.lblKoteret, 2, 0)
        Me.tlpMain.Controls.Add(Me.dtgMishpachti, 2, 1)
        Me.tlpMain.Controls.Add(Me.dtgMotza, 3, 1)
        Me.tlpMain.Controls.Add(Me.dtgSafa, 4, 1)
        Me.tlpMain.Controls.Add(Me.dtgHaskala, 2, 3)
        Me.tlpMain.Controls.Add(Me.dtgDat, 0, 3)
        Me.tlpMain.Controls.Add(Me.dtgGuf, 3, 3)
        Me.tlpMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpMain.Location = New System.Drawing.Point(0, 0)
        Me.tlpMain.Name = "tlpMain"
        Me.tlpMain.RowCount = 5
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.tlpMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpMain.Size = New System.Drawing.Size(744, 472)
        Me.tlpMain.TabIndex = 344
        '
        'frmMevukash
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
        Me.Name = "frmMevukash"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "בן/ת זוג מבוקש/ת"
        CType(Me.dtgSafa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtgMotza, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtgMishpachti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtgGuf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtgHaskala, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtgDat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlpMain.ResumeLayout(False)
        Me.tlpMain.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lstMegil As System.Windows.Forms.ListBox
    Friend WithEvents lstAdGil As System.Windows.Forms.ListBox
    Friend WithEvents dtgSafa As System.Windows.Forms.DataGridView
    Friend WithEvents dtgMotza As System.Windows.Forms.DataGridView
    Friend WithEvents dtgMishpachti As System.Windows.Forms.DataGridView
    Friend WithEvents dtgGuf As System.Windows.Forms.DataGridView
    Friend WithEvents dtgHaskala As System.Windows.Forms.DataGridView
    Friend WithEvents dtgDat As System.Windows.Forms.DataGridView
    Friend WithEvents lblKoteret As System.Windows.Forms.Label
    Friend WithEvents txtRemarkW As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnUpdate As System.Windows.Forms.Button
    Friend WithEvents tlpMain As System.Windows.Forms.TableLayoutPanel
End Class
