''' <summary>
''' Shows one picture large. Callers put the image into picMain and show the form modally.
''' </summary>
Public Class frmPicSingle
    Inherits System.Windows.Forms.Form

    Friend WithEvents picMain As New PictureBox With {.Dock = DockStyle.Fill, .SizeMode = PictureBoxSizeMode.Zoom}

    Public Sub New()
        Me.Controls.Add(picMain)
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Text = "תמונה"
    End Sub
End Class
