''' <summary>
''' Runs the real application loop, lets an Idle handler record and close the first open form, then
''' checks it is a Form1 showing eight images and that settings saving fired.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub RunShowsForm1AndSavesSettingsAtShutdown()
        Dim saved As Boolean
        Dim images As Integer
        Dim shown As Form = Nothing
        AddHandler My.Settings.SettingsSaving, Sub() saved = True
        Dim closeOpenForm As EventHandler =
            Sub()
                ' Idle can fire before any form has opened.
                If Application.OpenForms.Count = 0 Then Return
                shown = Application.OpenForms(0)
                ' Controls(0) is the panel Form1_Load adds.
                images = shown.Controls(0).Controls.OfType(Of PictureBox)().Count(Function(box) box.Image IsNot Nothing)
                shown.Close()
            End Sub
        AddHandler Application.Idle, closeOpenForm
        Try
            My.Application.Run(New String() {})
        Finally
            RemoveHandler Application.Idle, closeOpenForm
        End Try
        Assert.IsType(Of Form1)(shown)
        Assert.Equal(8, images)
        Assert.True(saved)
    End Sub

End Class
