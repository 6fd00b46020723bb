''' <summary>
''' Checks the number boxes and the on/off switches. Typed text is saved once the box is left, each
''' switch saves 0 or 1, and a stored 2 loads by each switch's rule.
''' </summary>
Public Class SettingsTests
    <Fact>
    Public Sub DeadzoneTypedIsSaved()
        Using form = Open()
            ' Type moves focus on to 設定を保存 after setting the text, so the box is left before the
            ' click.
            Type(form, form.AsobiBox, "1234")
            form.bSave.PerformClick()
            Assert.Contains("asobi=1234", Saved())
        End Using
    End Sub

    <Fact>
    Public Sub EachSwitchSavesZeroOrOne()
        Using form = Open()
            For Each box In {form.CheckNight, form.CheckFPS, form.CheckLow, form.CheckPriority, form.CheckFull,
                    form.CheckSkip, form.CheckReplay, form.Cnolimitmode}
                box.Checked = Not box.Checked
            Next
            form.bSave.PerformClick()
            Dim lines = Saved()
            ' Toggling from the defaults gives these seven lines in this order: skip, replay and
            ' full start off, while priority, low, FPS and night start on.
            Assert.Equal({"opskip=1", "heavyreplay=1", "isfull=1", "highpriority=0", "lowmode=0", "isfps=0", "nightmode=0"},
                lines.SkipWhile(Function(line) line <> "opskip=1").Take(7))
            Assert.Contains("nolimitmode=1", lines)
        End Using
    End Sub

    <Fact>
    Public Sub SwitchesLoadOnByTheirRule()
        ' Multiline lets ^ match at each line, so every listed switch is set to 2 while asobi and
        ' stagenum keep Sample's values.
        Dim lua = Text.RegularExpressions.Regex.Replace(LoadSaveTests.Sample,
            "^(nightmode|isfps|lowmode|highpriority|ispad|isfull|opskip|heavyreplay|nolimitmode)=\d", "$1=2",
            Text.RegularExpressions.RegexOptions.Multiline)
        Using form = Open(lua)
            ' With 2 stored, these five load ticked; the four below stay unticked.
            Assert.All({form.CheckNight, form.CheckFPS, form.CheckLow, form.CheckPriority, form.CheckPad},
                Sub(box) Assert.True(box.Checked, box.Name))
            Assert.All({form.CheckFull, form.CheckSkip, form.CheckReplay, form.Cnolimitmode},
                Sub(box) Assert.False(box.Checked, box.Name))
        End Using
    End Sub

    <Fact>
    Public Sub StageIsSavedAndAnEmptyBoxSavesZero()
        Using form = Open()
            Type(form, form.StagenumBox, "3")
            form.bSave.PerformClick()
            Assert.Contains("stagenum=3", Saved())
            Type(form, form.StagenumBox, "")
            form.bSave.PerformClick()
            Assert.Contains("stagenum=0", Saved())
        End Using
    End Sub

    <Fact>
    Public Sub StageThatIsNotANumberSavesStageSelectOff()
        Using form = Open(LoadSaveTests.Sample)
            ' Sample already holds stagenum=0, so the isfull change is what shows that a
            ' non-numeric stage does not stop the rest of the save.
            Type(form, form.StagenumBox, "abc")
            form.CheckFull.Checked = False
            form.bSave.PerformClick()
            Dim lines = Saved()
            Assert.Contains("stagenum=0", lines)
            Assert.Contains("isfull=0", lines)
        End Using
    End Sub
End Class
