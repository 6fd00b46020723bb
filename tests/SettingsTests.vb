Public Class SettingsTests
    <Fact>
    Public Sub DeadzoneTypedIsSaved()
        Using form = Open()
            form.AsobiBox.Focus()
            form.AsobiBox.Text = "1234"
            form.bSave.Focus()
            form.bSave.PerformClick()
            Assert.Contains("asobi=1234", Saved())
        End Using
    End Sub
End Class
