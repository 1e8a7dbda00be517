<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVideo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVideo))
        Me.wbrInternet = New System.Windows.Forms.WebBrowser()
        Me.SuspendLayout()
        '
        'wbrInternet
        '
        Me.wbrInternet.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wbrInternet.Location = New System.Drawing.Point(0, 0)
        Me.wbrInternet.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wbrInternet.Name = "wbrInternet"
        Me.wbrInternet.ScriptErrorsSuppressed = True
        Me.wbrInternet.Size = New System.Drawing.Size(744, 472)
        Me.wbrInternet.TabIndex = 191
        '
        'frmVideo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.light_pink_flowers_background_5
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(744, 472)
        Me.Controls.Add(Me.wbrInternet)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmVideo"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "מה חדש?"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents wbrInternet As System.Windows.Forms.WebBrowser
End Class
