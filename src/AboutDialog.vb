''' <summary>
''' Closes the about window on Escape or on a click on the form, its pictures or its labels, and
''' passes a mailto address to Desktop.Open when the link is clicked.
''' </summary>
Public Class AboutDialog
    Private Sub About_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            ' Marking the key handled keeps Escape from being processed further.
            e.Handled = True
            Me.Close()
        End If
    End Sub

    Private Sub About_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' WebsiteLink is not in this list, so clicking the link does not close the dialog.
    ''' </summary>
    Private Sub About_MouseDown(sender As Object, e As MouseEventArgs) Handles MyBase.MouseDown, BackgroundPicture.MouseDown, TitleLabel.MouseDown, DescriptionLabel.MouseDown, HeadingLabel.MouseDown, IconPicture.MouseDown
        Me.Close()
    End Sub

    Private Sub WebsiteLink_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles WebsiteLink.LinkClicked
        Desktop.Open("mailto:author@mail.example")
    End Sub
End Class
