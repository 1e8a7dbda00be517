''' <summary>
''' שונות: the upgrade, the backup (frmGibuy) and "what's new" at the program's page.
''' </summary>
Public Class frmShonot
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The three buttons sit in one column, 50 pixels apart. WithEvents on each field is what lets
    ''' the Handles clauses below attach their click handlers.
    ''' </summary>
    Friend WithEvents btnShadregNow As New Button With {.Text = "שדרג תוכנה כעת", .Size = New Size(200, 40), .Location = New Point(20, 20)}
    Friend WithEvents btnGibuy As New Button With {.Text = "גיבוי נתונים", .Size = New Size(200, 40), .Location = New Point(20, 70)}
    Friend WithEvents btnMaChadash As New Button With {.Text = "מה חדש?", .Size = New Size(200, 40), .Location = New Point(20, 120)}

    Public Sub New()
        Me.Controls.AddRange({btnShadregNow, btnGibuy, btnMaChadash})
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RightToLeftLayout = True
        Me.BackgroundImage = My.Resources.light_pink_flowers_background_5
        Me.Text = "שונות"
    End Sub

    ''' <summary>
    ''' VideoNativ is set before frmVideo.ShowDialog, so the upgrade page is already in place when
    ''' the modal form opens. btnMaChadash_Click follows the same order with its own page.
    ''' </summary>
    Private Sub btnShadregNow_Click(sender As Object, e As EventArgs) Handles btnShadregNow.Click
        VideoNativ = "http://www.software-house.example/progrun/renterel/download/RenterelUpgrade.htm"
        frmVideo.ShowDialog()
    End Sub

    Private Sub btnGibuy_Click(sender As Object, e As EventArgs) Handles btnGibuy.Click
        ' frmGibuy opens modally through its default instance, so this form waits until the backup
        ' window closes.
        frmGibuy.ShowDialog()
    End Sub

    Private Sub btnMaChadash_Click(sender As Object, e As EventArgs) Handles btnMaChadash.Click
        VideoNativ = "http://www.software-house.example/progrun/renterel/MaChadash.htm"
        frmVideo.ShowDialog()
    End Sub
End Class
