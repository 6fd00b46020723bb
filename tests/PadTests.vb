''' <summary>
''' Checks the thirteen pad role boxes. The chosen role is saved for each button, the pad switch
''' only enables or disables the boxes, and the Xbox switch only changes the row labels.
''' </summary>
Public Class PadTests
    <Fact>
    Public Sub ChosenRolesAreSaved()
        Using form = Open()
            ' Index 3 saves as "bomb", and index 0 saves as the empty role "".
            form.CBox1.SelectedIndex = 3
            form.CBox4.SelectedIndex = 0
            form.bSave.PerformClick()
            Dim lines = Saved()
            Assert.Contains("button1=""bomb""", lines)
            Assert.Contains("button4=""""", lines)
        End Using
    End Sub

    <Fact>
    Public Sub UntickingThePadDisablesTheRolesAndKeepsThem()
        Using form = Open()
            ' Unticking disables all thirteen boxes, yet the save still writes their default roles
            ' next to ispad=0.
            form.CheckPad.Checked = False
            Dim boxes = {form.CBox1, form.CBox2, form.CBox3, form.CBox4, form.CBox5, form.CBox6, form.CBox7,
                form.CBox8, form.CBox9, form.CBox10, form.CBox11, form.CBox12, form.CBox13}
            Assert.All(boxes, Sub(box) Assert.False(box.Enabled))
            form.bSave.PerformClick()
            Dim lines = Saved()
            Assert.Contains("ispad=0", lines)
            Assert.Contains("button1=""weapon""", lines)
            Assert.Contains("button13=""close_the_window""", lines)
        End Using
    End Sub

    <Fact>
    Public Sub XboxRelabelsTheRowsOnly()
        Using form = Open()
            ' This is the defaults file written at start, kept to show that relabelling changes
            ' nothing in the saved file.
            Dim before = Saved()
            form.CheckXbox.Checked = False
            Assert.Equal({"  １", "１３"}, {form.Label01.Text, form.Label13.Text})
            form.CheckXbox.Checked = True
            Assert.Equal({"  A", "茸"}, {form.Label01.Text, form.Label13.Text})
            form.bSave.PerformClick()
            Assert.Equal(before, Saved())
        End Using
    End Sub
End Class
