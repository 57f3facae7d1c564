''' <summary>
''' On load, the form fills itself with a flow panel holding one auto-sized picture box per embedded
''' resource image, eight in all, which wrap as the window narrows.
''' </summary>
Public Class Form1
    Inherits Form

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Dim panel As New FlowLayoutPanel With {.Dock = DockStyle.Fill}
        For Each picture As Bitmap In New Bitmap() {My.Resources.basket, My.Resources.checked, My.Resources.logo_sev, My.Resources.mail_folder_full, _
                                                    My.Resources.mail_inbox, My.Resources.mail_out, My.Resources.settings, My.Resources.trashfull}
            panel.Controls.Add(New PictureBox With {.Image = picture, .SizeMode = PictureBoxSizeMode.AutoSize})
        Next
        Controls.Add(panel)
    End Sub

End Class
