Public Class ResourcesTests

    <Fact>
    Public Sub EachBitmapIsEmbedded()
        For Each picture In New Object() {My.Resources.basket, My.Resources.checked, My.Resources.logo_sev, My.Resources.mail_folder_full, _
                                          My.Resources.mail_inbox, My.Resources.mail_out, My.Resources.settings, My.Resources.trashfull}
            Assert.NotNull(picture)
        Next
    End Sub

End Class
