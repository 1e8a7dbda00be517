<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEmail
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEmail))
        Me.txtAttach = New System.Windows.Forms.TextBox()
        Me.btnFileLoad = New System.Windows.Forms.Button()
        Me.btnBitul = New System.Windows.Forms.Button()
        Me.btnSend = New System.Windows.Forms.Button()
        Me.btnMiluyPratimManuy = New System.Windows.Forms.Button()
        Me.btnCleanTofes = New System.Windows.Forms.Button()
        Me.tlpEmail = New System.Windows.Forms.TableLayoutPanel()
        Me.chkRememberMe = New System.Windows.Forms.CheckBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtSenderEmail = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtSismaEmail = New System.Windows.Forms.TextBox()
        Me.txtMessage = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtTo = New System.Windows.Forms.TextBox()
        Me.txtSubject = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.tlpEmail.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtAttach
        '
        Me.txtAttach.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAttach.Enabled = False
        Me.txtAttach.Location = New System.Drawing.Point(3, 502)
        Me.txtAttach.Name = "txtAttach"
        Me.txtAttach.Size = New System.Drawing.Size(207, 20)
        Me.txtAttach.TabIndex = 350
        '
        'btnFileLoad
        '
        Me.tlpEmail.SetColumnSpan(Me.btnFileLoad, 2)
        Me.btnFileLoad.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnFileLoad.Location = New System.Drawing.Point(216, 502)
        Me.btnFileLoad.Name = "btnFileLoad"
        Me.btnFileLoad.Size = New System.Drawing.Size(406, 30)
        Me.btnFileLoad.TabIndex = 348
        Me.btnFileLoad.Text = "לחץ כאן אם ברצונך לצרף קובץ להודעה..."
        Me.btnFileLoad.UseVisualStyleBackColor = True
        '
        'btnBitul
        '
        Me.btnBitul.BackColor = System.Drawing.Color.Transparent
        Me.btnBitul.BackgroundImage = My.Resources.Resources.oie_170313Kl51roDd
        Me.btnBitul.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnBitul.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnBitul.FlatAppearance.BorderSize = 0
        Me.btnBitul.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnBitul.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBitul.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnBitul.ForeColor = System.Drawing.Color.Blue
        Me.btnBitul.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnBitul.Location = New System.Drawing.Point(505, 588)
        Me.btnBitul.Name = "btnBitul"
        Me.btnBitul.Size = New System.Drawing.Size(117, 65)
        Me.btnBitul.TabIndex = 339
        Me.btnBitul.Text = "ביטול"
        Me.btnBitul.UseVisualStyleBackColor = False
        '
        'btnSend
        '
        Me.btnSend.BackColor = System.Drawing.Color.Transparent
        Me.btnSend.BackgroundImage = My.Resources.Resources.oie_170313Kl51roDd
        Me.btnSend.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnSend.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSend.FlatAppearance.BorderSize = 0
        Me.btnSend.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnSend.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSend.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnSend.ForeColor = System.Drawing.Color.Blue
        Me.btnSend.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnSend.Location = New System.Drawing.Point(3, 588)
        Me.btnSend.Name = "btnSend"
        Me.btnSend.Size = New System.Drawing.Size(207, 65)
        Me.btnSend.TabIndex = 338
        Me.btnSend.Text = "שלח אי-מייל"
        Me.btnSend.UseVisualStyleBackColor = False
        '
        'btnMiluyPratimManuy
        '
        Me.tlpEmail.SetColumnSpan(Me.btnMiluyPratimManuy, 3)
        Me.btnMiluyPratimManuy.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnMiluyPratimManuy.Location = New System.Drawing.Point(3, 538)
        Me.btnMiluyPratimManuy.Name = "btnMiluyPratimManuy"
        Me.btnMiluyPratimManuy.Size = New System.Drawing.Size(619, 44)
        Me.btnMiluyPratimManuy.TabIndex = 344
        Me.btnMiluyPratimManuy.Text = "הוסף אוטומטית בקשה למילוי פרטים של המנוי"
        Me.btnMiluyPratimManuy.UseVisualStyleBackColor = True
        '
        'btnCleanTofes
        '
        Me.btnCleanTofes.BackColor = System.Drawing.Color.Transparent
        Me.btnCleanTofes.BackgroundImage = My.Resources.Resources.oie_170313Kl51roDd
        Me.btnCleanTofes.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnCleanTofes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnCleanTofes.FlatAppearance.BorderSize = 0
        Me.btnCleanTofes.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnCleanTofes.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCleanTofes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnCleanTofes.ForeColor = System.Drawing.Color.Blue
        Me.btnCleanTofes.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnCleanTofes.Location = New System.Drawing.Point(216, 588)
        Me.btnCleanTofes.Name = "btnCleanTofes"
        Me.btnCleanTofes.Size = New System.Drawing.Size(283, 65)
        Me.btnCleanTofes.TabIndex = 345
        Me.btnCleanTofes.Text = "נקה טופס"
        Me.btnCleanTofes.UseVisualStyleBackColor = False
        '
        'tlpEmail
        '
        Me.tlpEmail.BackColor = System.Drawing.Color.Transparent
        Me.tlpEmail.ColumnCount = 3
        Me.tlpEmail.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.tlpEmail.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 70.0!))
        Me.tlpEmail.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 212.0!))
        Me.tlpEmail.Controls.Add(Me.chkRememberMe, 2, 1)
        Me.tlpEmail.Controls.Add(Me.btnMiluyPratimManuy, 0, 8)
        Me.tlpEmail.Controls.Add(Me.btnCleanTofes, 1, 9)
        Me.tlpEmail.Controls.Add(Me.btnSend, 2, 9)
        Me.tlpEmail.Controls.Add(Me.btnBitul, 0, 9)
        Me.tlpEmail.Controls.Add(Me.Label27, 0, 0)
        Me.tlpEmail.Controls.Add(Me.Label2, 1, 0)
        Me.tlpEmail.Controls.Add(Me.txtAttach, 2, 7)
        Me.tlpEmail.Controls.Add(Me.txtSenderEmail, 2, 0)
        Me.tlpEmail.Controls.Add(Me.Label3, 0, 1)
        Me.tlpEmail.Controls.Add(Me.txtSismaEmail, 1, 1)
        Me.tlpEmail.Controls.Add(Me.btnFileLoad, 0, 7)
        Me.tlpEmail.Controls.Add(Me.txtMessage, 1, 5)
        Me.tlpEmail.Controls.Add(Me.Label4, 0, 2)
        Me.tlpEmail.Controls.Add(Me.Label6, 0, 5)
        Me.tlpEmail.Controls.Add(Me.txtTo, 1, 2)
        Me.tlpEmail.Controls.Add(Me.txtSubject, 1, 4)
        Me.tlpEmail.Controls.Add(Me.Label5, 0, 4)
        Me.tlpEmail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpEmail.Location = New System.Drawing.Point(0, 0)
        Me.tlpEmail.Name = "tlpEmail"
        Me.tlpEmail.RowCount = 10
        Me.tlpEmail.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpEmail.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpEmail.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpEmail.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpEmail.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.0!))
        Me.tlpEmail.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 94.0!))
        Me.tlpEmail.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpEmail.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpEmail.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.tlpEmail.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.tlpEmail.Size = New System.Drawing.Size(625, 656)
        Me.tlpEmail.TabIndex = 351
        '
        'chkRememberMe
        '
        Me.chkRememberMe.AutoSize = True
        Me.chkRememberMe.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkRememberMe.Location = New System.Drawing.Point(3, 29)
        Me.chkRememberMe.Name = "chkRememberMe"
        Me.chkRememberMe.Size = New System.Drawing.Size(207, 20)
        Me.chkRememberMe.TabIndex = 339
        Me.chkRememberMe.Text = "זכור אותי במחשב זה בלבד"
        Me.chkRememberMe.UseVisualStyleBackColor = True
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label27.Location = New System.Drawing.Point(505, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(117, 26)
        Me.Label27.TabIndex = 296
        Me.Label27.Text = "דוא""ל של השולח:"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label27.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label2.Location = New System.Drawing.Point(216, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(283, 26)
        Me.Label2.TabIndex = 297
        Me.Label2.Text = "@gmail.com"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSenderEmail
        '
        Me.txtSenderEmail.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
        Me.txtSenderEmail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSenderEmail.ForeColor = System.Drawing.Color.DodgerBlue
        Me.txtSenderEmail.Location = New System.Drawing.Point(3, 3)
        Me.txtSenderEmail.Name = "txtSenderEmail"
        Me.txtSenderEmail.Size = New System.Drawing.Size(207, 20)
        Me.txtSenderEmail.TabIndex = 298
        Me.txtSenderEmail.Text = "username"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Location = New System.Drawing.Point(505, 26)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(117, 26)
        Me.Label3.TabIndex = 299
        Me.Label3.Text = "סיסמת דוא""ל:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSismaEmail
        '
        Me.txtSismaEmail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSismaEmail.ForeColor = System.Drawing.Color.DodgerBlue
        Me.txtSismaEmail.Location = New System.Drawing.Point(216, 29)
        Me.txtSismaEmail.Name = "txtSismaEmail"
        Me.txtSismaEmail.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtSismaEmail.Size = New System.Drawing.Size(283, 20)
        Me.txtSismaEmail.TabIndex = 300
        Me.txtSismaEmail.Text = "1234"
        Me.txtSismaEmail.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtMessage
        '
        Me.tlpEmail.SetColumnSpan(Me.txtMessage, 2)
        Me.txtMessage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtMessage.ForeColor = System.Drawing.Color.SteelBlue
        Me.txtMessage.Location = New System.Drawing.Point(3, 131)
        Me.txtMessage.Multiline = True
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMessage.Size = New System.Drawing.Size(496, 365)
        Me.txtMessage.TabIndex = 306
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Location = New System.Drawing.Point(505, 52)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(117, 13)
        Me.Label4.TabIndex = 301
        Me.Label4.Text = "שלח אל:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label6.Location = New System.Drawing.Point(505, 128)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(117, 371)
        Me.Label6.TabIndex = 305
        Me.Label6.Text = "תוכן הודעה:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTo
        '
        Me.txtTo.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
        Me.tlpEmail.SetColumnSpan(Me.txtTo, 2)
        Me.txtTo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTo.ForeColor = System.Drawing.Color.DodgerBlue
        Me.txtTo.Location = New System.Drawing.Point(3, 55)
        Me.txtTo.Multiline = True
        Me.txtTo.Name = "txtTo"
        Me.tlpEmail.SetRowSpan(Me.txtTo, 2)
        Me.txtTo.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtTo.Size = New System.Drawing.Size(496, 47)
        Me.txtTo.TabIndex = 302
        Me.txtTo.Text = "recipient@walla.com"
        '
        'txtSubject
        '
        Me.tlpEmail.SetColumnSpan(Me.txtSubject, 2)
        Me.txtSubject.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSubject.ForeColor = System.Drawing.Color.SteelBlue
        Me.txtSubject.Location = New System.Drawing.Point(3, 108)
        Me.txtSubject.Name = "txtSubject"
        Me.txtSubject.Size = New System.Drawing.Size(496, 20)
        Me.txtSubject.TabIndex = 304
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.Location = New System.Drawing.Point(505, 105)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(117, 23)
        Me.Label5.TabIndex = 303
        Me.Label5.Text = "נושא:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmEmail
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.light_pink_flowers_background_5
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(625, 656)
        Me.Controls.Add(Me.tlpEmail)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEmail"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "שלח אי-מייל"
        Me.tlpEmail.ResumeLayout(False)
        Me.tlpEmail.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnBitul As System.Windows.Forms.Button
    Friend WithEvents btnSend As System.Windows.Forms.Button
    Friend WithEvents btnCleanTofes As System.Windows.Forms.Button
    Friend WithEvents btnMiluyPratimManuy As System.Windows.Forms.Button
    Friend WithEvents btnFileLoad As System.Windows.Forms.Button
    Friend WithEvents txtAttach As System.Windows.Forms.TextBox
    Friend WithEvents tlpEmail As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents chkRememberMe As System.Windows.Forms.CheckBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtSenderEmail As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtSismaEmail As System.Windows.Forms.TextBox
    Friend WithEvents txtMessage As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtTo As System.Windows.Forms.TextBox
    Friend WithEvents txtSubject As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
End Class
