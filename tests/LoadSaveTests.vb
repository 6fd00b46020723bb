''' <summary>
''' Checks how Form1 reads config.lua at start, writes the defaults when there is none, saves
''' changes and resets. Each test opens over a fresh file through Open and reads the result back
''' with Saved. Every value in Sample differs from the defaults, so a loaded value can be told apart
''' from a default one.
''' </summary>
Public Class LoadSaveTests
    ' A config.lua as a player's game has it: every value differs from the defaults somewhere.
    Public Const Sample As String = "--[[" & vbCrLf & "-- kept above the section" & vbCrLf & "[Config]" & vbCrLf &
        "--]]" & vbCrLf & "ispad=1" & vbCrLf & "asobi=7000" & vbCrLf &
        "button1=""shot""" & vbCrLf & "button2=""weapon""" & vbCrLf & "button3=""bomb""" & vbCrLf &
        "button4=""pause""" & vbCrLf & "button5=""""" & vbCrLf & "button6=""""" & vbCrLf &
        "button7=""""" & vbCrLf & "button8=""""" & vbCrLf & "button9=""reset""" & vbCrLf &
        "button10=""""" & vbCrLf & "button11=""""" & vbCrLf & "button12=""""" & vbCrLf &
        "button13=""pause""" & vbCrLf & "upkey=""up""" & vbCrLf & "downkey=""down""" & vbCrLf &
        "leftkey=""left""" & vbCrLf & "rightkey=""right""" & vbCrLf & "shotkey=""Q""" & vbCrLf &
        "weaponkey=""x""" & vbCrLf & "bombkey=""c""" & vbCrLf & "Rshotkey=""a""" & vbCrLf &
        "pausekey=""shift""" & vbCrLf & "resetkey=""r""" & vbCrLf & "ARMkey=""v""" & vbCrLf &
        "opskip=0" & vbCrLf & "heavyreplay=0" & vbCrLf & "isfull=1" & vbCrLf & "highpriority=1" & vbCrLf &
        "lowmode=1" & vbCrLf & "isfps=1" & vbCrLf & "nightmode=0" & vbCrLf & "stagenum=0" & vbCrLf &
        "nolimitmode=0" & vbCrLf

    <Fact>
    Public Sub FirstStartWritesTheDefaults()
        Using form = Open()
            ' No file existed and nothing was clicked, so these lines were written by the start
            ' itself.
            Dim lines = Saved()
            ' Like Sample, the file opens with these header lines, which Lua reads as a block
            ' comment around the [Config] line.
            Assert.Equal({"--[[", "[Config]", "--]]"}, lines.Take(3))
            Assert.Contains("shotkey=""z""", lines)
            Assert.Contains("isfull=0", lines)
            Assert.Equal("z", form.ShotKeyBox.Text)
            Assert.False(form.CheckFull.Checked)
        End Using
    End Sub

    <Fact>
    Public Sub StartShowsTheSavedValues()
        Using form = Open(Sample)
            Assert.True(form.CheckFull.Checked)
            Assert.False(form.CheckNight.Checked)
            Assert.Equal("Q", form.ShotKeyBox.Text)
            Assert.Equal("7000", form.AsobiBox.Text)
            ' Sample's button4="pause" shows as the role label 一時停止, and its stagenum=0 shows as
            ' an empty stage box.
            Assert.Equal("一時停止", form.CBox4.Text)
            Assert.Equal("", form.StagenumBox.Text)
        End Using
    End Sub

    <Fact>
    Public Sub SaveWritesWhatWasChanged()
        Using form = Open(Sample)
            form.CheckFull.Checked = False
            form.bSave.PerformClick()
            Dim lines = Saved()
            ' The comment line that Sample has above [Config] keeps its place after the save.
            Assert.Equal({"--[[", "-- kept above the section", "[Config]", "--]]"}, lines.Take(4))
            Assert.Contains("isfull=0", lines)
            Assert.Contains("shotkey=""Q""", lines)
        End Using
    End Sub

    <Fact>
    Public Sub ThirteenthRoleIsLoadedAndSavedBack()
        Using form = Open(Sample)
            Assert.Equal("一時停止", form.CBox13.Text)
            form.bSave.PerformClick()
            Assert.Contains("button13=""pause""", Saved())
        End Using
    End Sub

    <Fact>
    Public Sub ResetShowsTheDefaultsAndWritesNothing()
        Using form = Open(Sample)
            ' F1 changes a key first, so the reset has something to undo.
            Press(form.WeaponKeyBox, Keys.F1)
            form.bReset.PerformClick()
            Assert.Equal({"z", "x", "6500", ""}, {form.ShotKeyBox.Text, form.WeaponKeyBox.Text, form.AsobiBox.Text, form.StagenumBox.Text})
            Assert.True(form.CheckNight.Checked)
            Assert.False(form.CheckFull.Checked)
            ' These indexes are the default roles; PadTests saves the defaults as button1="weapon"
            ' and button13="close_the_window".
            Assert.Equal({2, 3, 6}, {form.CBox1.SelectedIndex, form.CBox4.SelectedIndex, form.CBox13.SelectedIndex})
            ' The file still equals Sample exactly, so neither loading an existing file nor the
            ' reset wrote to it.
            Assert.Equal(Sample, File.ReadAllText("config.lua"))
        End Using
    End Sub
End Class
