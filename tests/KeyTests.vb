''' <summary>
''' Checks key capture in the key boxes: Press raises a box's OnKeyDown as the keyboard would, the
''' box shows a name for the key, and 設定を保存 writes that name quoted into config.lua.
''' </summary>
Public Class KeyTests
    <Fact>
    Public Sub PressedKeyIsShownAndSavedQuoted()
        Using form = Open()
            Press(form.ShotKeyBox, Keys.Q)
            Assert.Equal("Q", form.ShotKeyBox.Text)
            form.bSave.PerformClick()
            Assert.Contains("shotkey=""Q""", Saved())
        End Using
    End Sub

    <Fact>
    Public Sub KeyNamesFollowTheCaptureRules()
        Using form = Open()
            Press(form.UKeyBox, Keys.D7)
            Assert.Equal("7", form.UKeyBox.Text)
            Press(form.UKeyBox, Keys.ShiftKey Or Keys.Shift)
            Assert.Equal("shift", form.UKeyBox.Text)
            Press(form.UKeyBox, Keys.ControlKey Or Keys.Control)
            Assert.Equal("Ctrl", form.UKeyBox.Text)
            ' Even after text is set directly, a comma press must leave the last captured name,
            ' "Ctrl", in the box.
            form.UKeyBox.Text = "typed"
            Press(form.UKeyBox, Keys.Oemcomma)
            Assert.Equal("Ctrl", form.UKeyBox.Text)
        End Using
    End Sub
End Class
