' Edits the game's settings and keeps them in config.lua beside the program, a file that is both a
' Lua script and an INI section. Form1_Load reads the section into the public string fields, or
' has save write a default file when none exists, and then drawconfig pushes the fields into the
' check boxes, text boxes and combo boxes. From then on each control's event handler writes its
' value back into the matching field, so save serialises the fields, not the controls. save quotes
' the key and button names and rewrites the whole section with WritePrivateProfileSection. The run
' button saves and then starts the first game executable it finds.
Imports System.Runtime.InteropServices

''' <summary>
''' Settings window. Every option is held as a string in the form it takes in config.lua: switches
''' as "0" or "1", keys as key names, and gamepad buttons b1–b13 as role names. The field defaults
''' are repeated in bReset_Click, so keep the two in step.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' Switches stay as strings so that save can put them into the file as they are, with no
    ''' conversion, and so that any value read from the file survives until its check box changes.
    ''' </summary>
    Public nightmode As String = "1"
    Public isfps As String = "1"
    Public lowmode As String = "1"
    Public highpriority As String = "1"
    Public isfull As String = "0"
    Public ispad As String = "1"
    Public opskip As String = "0"
    Public heavyreplay As String = "0"
    ''' <summary>
    ''' Analog stick deadzone, per the comment save writes beside it. It is kept as raw text:
    ''' AsobiBox_Leave copies whatever was typed without a number check, and save writes it
    ''' unquoted.
    ''' </summary>
    Public asobi As String = "6500"
    ''' <summary>
    ''' Key fields hold bare names such as "shift" or "Z". The double quotes around them exist only
    ''' in the file: save adds them and Form1_Load strips them.
    ''' </summary>
    Public upkey As String = "up"
    Public downkey As String = "down"
    Public leftkey As String = "left"
    Public rightkey As String = "right"
    Public shotkey As String = "z"
    Public weaponkey As String = "x"
    Public bombkey As String = "c"
    Public pausekey As String = "shift"
    Public ARMkey As String = "v"
    Public Rshotkey As String = "a"
    Public resetkey As String = "r"
    ''' <summary>
    ''' Gamepad buttons 1 to 13 each hold one role name from padnakami's table, or "" for no role.
    ''' One role may sit on several buttons, as bomb does on b4 and b6.
    ''' </summary>
    Public b1 As String = "weapon"
    Public b2 As String = "ARM"
    Public b3 As String = "shot"
    Public b4 As String = "bomb"
    Public b5 As String = "Rshot"
    Public b6 As String = "bomb"
    Public b7 As String = "pause"
    Public b8 As String = "reset"
    Public b9 As String = ""
    Public b10 As String = ""
    Public b11 As String = ""
    Public b12 As String = ""
    Public b13 As String = "close_the_window"
    Public nolimitmode As String = "0"
    ''' <summary>
    ''' Training stage as text. Per the comment save writes into the file, 0 disables it and 1, 2, 3
    ''' and so on choose a stage.
    ''' </summary>
    Public stagenum As String = "0"


    ''' <summary>
    ''' Turns a role name into the combo box index that shows it: shot 1, weapon 2, bomb 3, Rshot 4,
    ''' pause 5, close_the_window 6, reset 7, ARM 8. The match is exact and case-sensitive, so "",
    ''' "Bomb" and any unknown name all give 0. padnakami2 is the inverse, so each of the eight
    ''' names comes back unchanged after a round trip.
    ''' </summary>
    Private Function padnakami(uni As String) As Integer
        padnakami = 0
        If uni = "shot" Then
            padnakami = 1
        ElseIf uni = "weapon" Then
            padnakami = 2
        ElseIf uni = "bomb" Then
            padnakami = 3
        ElseIf uni = "Rshot" Then
            padnakami = 4
        ElseIf uni = "pause" Then
            padnakami = 5
        ElseIf uni = "close_the_window" Then
            padnakami = 6
        ElseIf uni = "reset" Then
            padnakami = 7
        ElseIf uni = "ARM" Then
            padnakami = 8
        End If

    End Function
    ''' <summary>
    ''' Inverse of padnakami: indexes 1 to 8 give back the role name, and 0, -1 for no selection, or
    ''' any other number give "". The SelectedIndexChanged handlers rely on this, so choosing index
    ''' 0 leaves that button with an empty quoted value in the file.
    ''' </summary>
    Private Function padnakami2(uni As Integer) As String
        padnakami2 = ""
        If uni = 1 Then
            padnakami2 = "shot"
        ElseIf uni = 2 Then
            padnakami2 = "weapon"
        ElseIf uni = 3 Then
            padnakami2 = "bomb"
        ElseIf uni = 4 Then
            padnakami2 = "Rshot"
        ElseIf uni = 5 Then
            padnakami2 = "pause"
        ElseIf uni = 6 Then
            padnakami2 = "close_the_window"
        ElseIf uni = 7 Then
            padnakami2 = "reset"
        ElseIf uni = 8 Then
            padnakami2 = "ARM"
        End If
    End Function
    ''' <summary>
    ''' Keys.ToString names the top-row digit keys D0 to D9. This turns exactly those ten names into
    ''' the bare digit, so pressing 7 stores "7". Every other name comes back unchanged, including
    ''' one with a modifier attached, such as "D7, Shift".
    ''' </summary>
    Private Function Dtoru(uni As String) As String
        If uni = "D0" Then
            uni = "0"
        End If
        If uni = "D1" Then
            uni = "1"
        End If
        If uni = "D2" Then
            uni = "2"
        End If
        If uni = "D3" Then
            uni = "3"
        End If
        If uni = "D4" Then
            uni = "4"
        End If
        If uni = "D5" Then
            uni = "5"
        End If
        If uni = "D6" Then
            uni = "6"
        End If
        If uni = "D7" Then
            uni = "7"
        End If
        If uni = "D8" Then
            uni = "8"
        End If
        If uni = "D9" Then
            uni = "9"
        End If
        Return uni
    End Function
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The file is looked for beside the program, where the read below and save find it too.
        Dim app As String = IO.Path.Combine(System.Windows.Forms.Application.StartupPath, "config.lua")
        ' When the file exists its values replace the field defaults. When it does not, the
        ' defaults are written out instead. drawconfig runs after both branches.
        If IO.File.Exists(app) Then

            'ファイルを開く
            Dim buf As New String(" "c, 1024)
            ' The profile functions match section names without regard to case, so this reads the
            ' same section that save writes under "Config".
            Dim section As String = "CONFIG"
            ' CONFIGセクションを取得
            GetPrivateProfileSection(section, buf, buf.Length, app)
            ' GetPrivateProfileSection fills buf with entries that each end in a null and adds one
            ' more null after the last, for example "ispad=1", null, "asobi=6500", null, null. The
            ' text before the first double null is split on null into one string per entry, which
            ' also drops the spaces buf was filled with.
            Dim buf2() As String = buf.Substring(0, buf.IndexOf(ControlChars.NullChar & ControlChars.NullChar)).Split(ControlChars.NullChar)
            'keyと値を読み込む
            For Each lineStr As String In buf2
                'KEY=値 を=で区切る
                Dim key_value() As String = lineStr.Split("="c)
                ' Splitting on "=" puts the key in element 0 and the value in element 1. A value
                ' is only the text up to any second "=". Entries whose key is not listed here,
                ' such as abs_draw or ARMreverse, fall through without touching element 1. A key
                ' that appears twice leaves its last value.
                Select Case key_value(0)
                    Case "nightmode"
                        nightmode = key_value(1)
                    Case "isfps"
                        isfps = key_value(1)
                    Case "lowmode"
                        lowmode = key_value(1)
                    Case "highpriority"
                        highpriority = key_value(1)
                    Case "isfull"
                        isfull = key_value(1)
                    Case "ispad"
                        ispad = key_value(1)
                    Case "opskip"
                        opskip = key_value(1)
                    Case "heavyreplay"
                        heavyreplay = key_value(1)
                    Case "asobi"
                        asobi = key_value(1)
                    Case "upkey"
                        upkey = key_value(1)
                    Case "downkey"
                        downkey = key_value(1)
                    Case "leftkey"
                        leftkey = key_value(1)
                    Case "rightkey"
                        rightkey = key_value(1)
                    Case "shotkey"
                        shotkey = key_value(1)
                    Case "weaponkey"
                        weaponkey = key_value(1)
                    Case "bombkey"
                        bombkey = key_value(1)
                    Case "pausekey"
                        pausekey = key_value(1)
                    Case "resetkey"
                        resetkey = key_value(1)
                    Case "ARMkey"
                        ARMkey = key_value(1)
                    Case "Rshotkey"
                        Rshotkey = key_value(1)
                    Case "button1"
                        b1 = key_value(1)
                    Case "button2"
                        b2 = key_value(1)
                    Case "button3"
                        b3 = key_value(1)
                    Case "button4"
                        b4 = key_value(1)
                    Case "button5"
                        b5 = key_value(1)
                    Case "button6"
                        b6 = key_value(1)
                    Case "button7"
                        b7 = key_value(1)
                    Case "button8"
                        b8 = key_value(1)
                    Case "button9"
                        b9 = key_value(1)
                    Case "button10"
                        b10 = key_value(1)
                    Case "button11"
                        b11 = key_value(1)
                    Case "button12"
                        b12 = key_value(1)
                    Case "button13"
                        b13 = key_value(1)
                    Case "nolimitmode"
                        nolimitmode = key_value(1)
                    Case "stagenum"
                        stagenum = key_value(1)
                End Select
            Next

            ' Key and button values arrive wrapped in the double quotes that save put around them.
            ' Mid from position 2 with length Len minus 2 drops the first and last character. A
            ' quoted shift of 7 characters becomes shift of 5, and an empty quoted pair of 2
            ' characters becomes "".
            upkey = Mid(upkey, 2, Len(upkey) - 2)
            downkey = Mid(downkey, 2, Len(downkey) - 2)
            leftkey = Mid(leftkey, 2, Len(leftkey) - 2)
            rightkey = Mid(rightkey, 2, Len(rightkey) - 2)
            shotkey = Mid(shotkey, 2, Len(shotkey) - 2)
            weaponkey = Mid(weaponkey, 2, Len(weaponkey) - 2)
            bombkey = Mid(bombkey, 2, Len(bombkey) - 2)
            pausekey = Mid(pausekey, 2, Len(pausekey) - 2)
            ARMkey = Mid(ARMkey, 2, Len(ARMkey) - 2)
            Rshotkey = Mid(Rshotkey, 2, Len(Rshotkey) - 2)
            resetkey = Mid(resetkey, 2, Len(resetkey) - 2)

            ' Button values are stripped the same way. A role name that padnakami does not know is
            ' cleared later, when drawconfig shows it as index 0.
            b1 = Mid(b1, 2, Len(b1) - 2)
            b2 = Mid(b2, 2, Len(b2) - 2)
            b3 = Mid(b3, 2, Len(b3) - 2)
            b4 = Mid(b4, 2, Len(b4) - 2)
            b5 = Mid(b5, 2, Len(b5) - 2)
            b6 = Mid(b6, 2, Len(b6) - 2)
            b7 = Mid(b7, 2, Len(b7) - 2)
            b8 = Mid(b8, 2, Len(b8) - 2)
            b9 = Mid(b9, 2, Len(b9) - 2)
            b10 = Mid(b10, 2, Len(b10) - 2)
            b11 = Mid(b11, 2, Len(b11) - 2)
            b12 = Mid(b12, 2, Len(b12) - 2)
            b13 = Mid(b13, 2, Len(b13) - 2)


        Else

            ' With no file yet, save writes one from the field defaults, so config.lua exists in
            ' full even if the window is closed without saving.
            save()

        End If
        ' Setting each control here raises its change handler whenever the control's state
        ' differs, and that handler writes the control's view of the value back into the field.
        drawconfig()
    End Sub

    ''' <summary>
    ''' Writes every field to config.lua and returns True. The locals named like the key and button
    ''' fields shadow them, so only these written copies get quotes while the fields stay bare, and
    ''' saving twice does not stack quotes.
    ''' </summary>
    Function save()
        Dim upkey As String = """" + Me.upkey + """"
        Dim downkey As String = """" + Me.downkey + """"
        Dim leftkey As String = """" + Me.leftkey + """"
        Dim rightkey As String = """" + Me.rightkey + """"
        Dim shotkey As String = """" + Me.shotkey + """"
        Dim weaponkey As String = """" + Me.weaponkey + """"
        Dim bombkey As String = """" + Me.bombkey + """"
        Dim pausekey As String = """" + Me.pausekey + """"
        Dim resetkey As String = """" + Me.resetkey + """"
        Dim ARMkey As String = """" + Me.ARMkey + """"
        Dim Rshotkey As String = """" + Me.Rshotkey + """"
        Dim b1 As String = """" + Me.b1 + """"
        Dim b2 As String = """" + Me.b2 + """"
        Dim b3 As String = """" + Me.b3 + """"
        Dim b4 As String = """" + Me.b4 + """"
        Dim b5 As String = """" + Me.b5 + """"
        Dim b6 As String = """" + Me.b6 + """"
        Dim b7 As String = """" + Me.b7 + """"
        Dim b8 As String = """" + Me.b8 + """"
        Dim b9 As String = """" + Me.b9 + """"
        Dim b10 As String = """" + Me.b10 + """"
        Dim b11 As String = """" + Me.b11 + """"
        Dim b12 As String = """" + Me.b12 + """"
        Dim b13 As String = """" + Me.b13 + """"

        ' Switches, asobi and nolimitmode go out unquoted, so they appear in the file as bare
        ' values and need no stripping on load. The stage goes out as a number: text that is not a
        ' number is saved as 0, stage select off, like an empty box.
        Dim stagenum As Int64 = If(IsNumeric(Me.stagenum), CLng(Me.stagenum), 0)

        ' As in Form1_Load, the file is the one beside the program, which the section write uses.
        Dim ap As String = IO.Path.Combine(System.Windows.Forms.Application.StartupPath, "config.lua")
        ' A new file starts with "--[[", so to a Lua reader everything after it is inside a long
        ' comment until the "--]]" that output puts as the first line of the section. The [Config]
        ' header written below therefore sits inside that comment. Outside the section, an
        ' existing file is left as it is.
        If IO.File.Exists(ap) = False Then
            Dim writer As New IO.StreamWriter(ap, False)
            writer.Write("--[[")
            writer.Close()
        End If

        ' The section body is one string of lines separated by null characters and closed by two
        ' nulls, the form WritePrivateProfileSection takes. The first line closes the Lua comment
        ' opened when the file was created. Key lines read as Lua assignments, and lines starting
        ' " --" read as Lua comments. abs_draw and ARMreverse get the same fixed values on every
        ' save. stagenum goes out through CStr of the Int64, so "2.6" typed in the box is stored
        ' as 3 after CLng rounds it.
        Dim output As String = "--]]" + vbNullChar + _
"----GamePad----" + vbNullChar + _
"ispad=" + ispad + vbNullChar + _
" --Deadzone(asobi) for analog stick" + vbNullChar + _
"asobi=" + asobi + vbNullChar + _
"button1=" + b1 + vbNullChar + _
"button2=" + b2 + vbNullChar + _
"button3=" + b3 + vbNullChar + _
"button4=" + b4 + vbNullChar + _
"button5=" + b5 + vbNullChar + _
"button6=" + b6 + vbNullChar + _
"button7=" + b7 + vbNullChar + _
"button8=" + b8 + vbNullChar + _
"button9=" + b9 + vbNullChar + _
"button10=" + b10 + vbNullChar + _
"button11=" + b11 + vbNullChar + _
"button12=" + b12 + vbNullChar + _
"button13=" + b13 + vbNullChar + _
"----Keyboard----" + vbNullChar + _
"upkey=" + upkey + vbNullChar + _
"downkey=" + downkey + vbNullChar + _
"leftkey=" + leftkey + vbNullChar + _
"rightkey=" + rightkey + vbNullChar + _
"shotkey=" + shotkey + vbNullChar + _
"weaponkey=" + weaponkey + vbNullChar + _
"bombkey=" + bombkey + vbNullChar + _
" --Back Shot" + vbNullChar + _
"Rshotkey=" + Rshotkey + vbNullChar + _
"pausekey=" + pausekey + vbNullChar + _
"resetkey=" + resetkey + vbNullChar + _
" --test" + vbNullChar + _
"ARMkey=" + ARMkey + vbNullChar + _
"----Switch----" + vbNullChar + _
"opskip=" + opskip + vbNullChar + _
"heavyreplay=" + heavyreplay + vbNullChar + _
"isfull=" + isfull + vbNullChar + _
"highpriority=" + highpriority + vbNullChar + _
"lowmode=" + lowmode + vbNullChar + _
"isfps=" + isfps + vbNullChar + _
"nightmode=" + nightmode + vbNullChar + _
"----For Debug----" + vbNullChar + _
" --0=disable, 1,2,3,...=training mode" + vbNullChar + _
"stagenum=" + CStr(stagenum) + vbNullChar + _
" --1=nowait(omake)" + vbNullChar + _
"nolimitmode=" + nolimitmode + vbNullChar + _
" --1=new bullet, 0=small bullet" + vbNullChar + _
"abs_draw=0" + vbNullChar + _
" --test" + vbNullChar + _
"ARMreverse=true" + vbNullChar + vbNullChar

        Dim sec As String = "Config"
        ' Replaces every entry of the section with the lines in output, so a key that is in the
        ' section but not in output is dropped on save.
        WritePrivateProfileSection(sec, output, ap)
        Return True
    End Function

    ''' <summary>
    ''' Copies the fields into the controls. For example, nightmode "2" ticks the box, and if the
    ''' box was clear before, its handler stores the value back as "1".
    ''' </summary>
    Function drawconfig()
        If nightmode = "0" Then
            CheckNight.Checked = False
        Else
            CheckNight.Checked = True
        End If
        If isfps = "0" Then
            CheckFPS.Checked = False
        Else
            CheckFPS.Checked = True
        End If
        If lowmode = "0" Then
            CheckLow.Checked = False
        Else
            CheckLow.Checked = True
        End If
        If highpriority = "0" Then
            CheckPriority.Checked = False
        Else
            CheckPriority.Checked = True
        End If
        ' isfull, opskip, heavyreplay and nolimitmode count as on only for exactly "1", while
        ' nightmode, isfps, lowmode, highpriority and ispad count as off only for exactly "0".
        If isfull = "1" Then
            CheckFull.Checked = True
        Else
            CheckFull.Checked = False
        End If
        ' When CheckPad's state changes here, CheckPad_CheckedChanged also enables or disables the
        ' 13 button combo boxes to match.
        If ispad = "0" Then
            CheckPad.Checked = False
        Else
            CheckPad.Checked = True
        End If
        If opskip = "1" Then
            CheckSkip.Checked = True
        Else
            CheckSkip.Checked = False
        End If
        If heavyreplay = "1" Then
            CheckReplay.Checked = True
        Else
            CheckReplay.Checked = False
        End If
        If nolimitmode = "1" Then
            Cnolimitmode.Checked = True
        Else
            Cnolimitmode.Checked = False
        End If
        ' asobi goes into the box as raw text; AsobiBox_Leave takes back whatever the box holds.
        AsobiBox.Text = asobi
        UKeyBox.Text = upkey
        DKeyBox.Text = downkey
        LKeyBox.Text = leftkey
        RKeyBox.Text = rightkey
        ShotKeyBox.Text = shotkey
        WeaponKeyBox.Text = weaponkey
        BombKeyBox.Text = bombkey
        PauseKeyBox.Text = pausekey
        resetKeyBox.Text = resetkey
        ARMKeyBox.Text = ARMkey
        RshotKeyBox.Text = Rshotkey
        ' Stage 0 is shown as an empty box. StagenumBox_Leave turns an empty box back into "0", so
        ' the value survives a trip through the box.
        StagenumBox.Text = stagenum
        If stagenum = "0" Then
            StagenumBox.Text = ""
        End If
        ' A role name that padnakami does not know, such as "Weapon", selects index 0. When that
        ' changes the selection, the SelectedIndexChanged handler stores "" for the button, so
        ' unknown roles are cleared, not kept.
        CBox1.SelectedIndex = padnakami(b1)
        CBox2.SelectedIndex = padnakami(b2)
        CBox3.SelectedIndex = padnakami(b3)
        CBox4.SelectedIndex = padnakami(b4)
        CBox5.SelectedIndex = padnakami(b5)
        CBox6.SelectedIndex = padnakami(b6)
        CBox7.SelectedIndex = padnakami(b7)
        CBox8.SelectedIndex = padnakami(b8)
        CBox9.SelectedIndex = padnakami(b9)
        CBox10.SelectedIndex = padnakami(b10)
        CBox11.SelectedIndex = padnakami(b11)
        CBox12.SelectedIndex = padnakami(b12)
        CBox13.SelectedIndex = padnakami(b13)
        Return True
    End Function


    ''' <summary>
    ''' Saves first, so the game it starts reads the new settings. The executables are tried in the
    ''' order below. Only the first one that exists is started, then the window closes, and Exit Sub
    ''' keeps a later name from also launching.
    ''' </summary>
    Private Sub bSaveAndRun_Click(sender As Object, e As EventArgs) Handles bSaveAndRun.Click
        save()
        ' File.Exists gets a bare file name, so it looks in the process's current directory.
        If IO.File.Exists("nscr.exe") Then
            System.Diagnostics.Process.Start("nscr.exe")
            Me.Close()
            Exit Sub
        End If
        If IO.File.Exists("■ゲーム.exe") Then
            System.Diagnostics.Process.Start("■ゲーム.exe")
            Me.Close()
            Exit Sub
        End If
        If IO.File.Exists("水溶性のカモメ.exe") Then
            System.Diagnostics.Process.Start("水溶性のカモメ.exe")
            Me.Close()
            Exit Sub
        End If
        If IO.File.Exists("STG.exe") Then
            System.Diagnostics.Process.Start("STG.exe")
            Me.Close()
            Exit Sub
        End If
        If IO.File.Exists("Game.exe") Then
            System.Diagnostics.Process.Start("Game.exe")
            Me.Close()
            Exit Sub
        End If
        If IO.File.Exists("Lisichka.exe") Then
            System.Diagnostics.Process.Start("Lisichka.exe")
            Me.Close()
            Exit Sub
        End If
        If IO.File.Exists("■起動.exe") Then
            System.Diagnostics.Process.Start("■起動.exe")
            Me.Close()
            Exit Sub
        End If
        If IO.File.Exists("■nscr.exe") Then
            System.Diagnostics.Process.Start("■nscr.exe")
            Me.Close()
            Exit Sub
        End If
        ' Reached only when none of the eight names exists. The window stays open, and the
        ' settings have already been saved.
        MessageBox.Show("実行ファイルが見つかりません", "起動エラー")

    End Sub

    ''' <summary>
    ''' Writes the file without launching anything or closing the window, so editing can go on.
    ''' </summary>
    Private Sub bSave_Click(sender As Object, e As EventArgs) Handles bSave.Click
        save()
    End Sub

    ''' <summary>
    ''' Puts every field back to its start value and redraws the controls. Nothing reaches the file
    ''' until save runs.
    ''' </summary>
    Private Sub bReset_Click(sender As Object, e As EventArgs) Handles bReset.Click
        nightmode = "1"
        isfps = "1"
        lowmode = "1"
        highpriority = "1"
        isfull = "0"
        ispad = "1"
        opskip = "0"
        heavyreplay = "0"
        asobi = "6500"
        upkey = "up"
        downkey = "down"
        leftkey = "left"
        rightkey = "right"
        shotkey = "z"
        weaponkey = "x"
        bombkey = "c"
        pausekey = "shift"
        ARMkey = "v"
        Rshotkey = "a"
        resetkey = "r"
        b1 = "weapon"
        b2 = "ARM"
        b3 = "shot"
        b4 = "bomb"
        b5 = "Rshot"
        b6 = "bomb"
        b7 = "pause"
        b8 = "reset"
        b9 = ""
        b10 = ""
        b11 = ""
        b12 = ""
        b13 = "close_the_window"
        nolimitmode = "0"
        stagenum = "0"
        ' Redrawing raises the handlers of the controls whose state changes, and they store the
        ' same defaults again, so the fields and controls agree.
        drawconfig()
    End Sub

    ''' <summary>
    ''' The field changes as soon as the selection does, not only on save. This also runs when
    ''' drawconfig sets SelectedIndex.
    ''' </summary>
    Private Sub CBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBox1.SelectedIndexChanged
        b1 = padnakami2(CBox1.SelectedIndex)
    End Sub
    Private Sub CBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBox2.SelectedIndexChanged
        b2 = padnakami2(CBox2.SelectedIndex)
    End Sub
    Private Sub CBox3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBox3.SelectedIndexChanged
        b3 = padnakami2(CBox3.SelectedIndex)
    End Sub
    Private Sub CBox4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBox4.SelectedIndexChanged
        b4 = padnakami2(CBox4.SelectedIndex)
    End Sub
    Private Sub CBox5_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBox5.SelectedIndexChanged
        b5 = padnakami2(CBox5.SelectedIndex)
    End Sub
    Private Sub CBox6_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBox6.SelectedIndexChanged
        b6 = padnakami2(CBox6.SelectedIndex)
    End Sub
    Private Sub CBox7_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBox7.SelectedIndexChanged
        b7 = padnakami2(CBox7.SelectedIndex)
    End Sub
    Private Sub CBox8_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBox8.SelectedIndexChanged
        b8 = padnakami2(CBox8.SelectedIndex)
    End Sub
    Private Sub CBox9_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBox9.SelectedIndexChanged
        b9 = padnakami2(CBox9.SelectedIndex)
    End Sub
    Private Sub CBox10_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBox10.SelectedIndexChanged
        b10 = padnakami2(CBox10.SelectedIndex)
    End Sub
    Private Sub CBox11_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBox11.SelectedIndexChanged
        b11 = padnakami2(CBox11.SelectedIndex)
    End Sub
    Private Sub CBox12_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBox12.SelectedIndexChanged
        b12 = padnakami2(CBox12.SelectedIndex)
    End Sub
    ''' <summary>
    ''' b13 starts as close_the_window, which padnakami shows as index 6.
    ''' </summary>
    Private Sub CBox13_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBox13.SelectedIndexChanged
        b13 = padnakami2(CBox13.SelectedIndex)
    End Sub

    ''' <summary>
    ''' Stores exactly "1" or "0" whatever the field held before, so a value read from the file as
    ''' some other number ends up normalised here.
    ''' </summary>
    Private Sub CheckNight_CheckedChanged(sender As Object, e As EventArgs) Handles CheckNight.CheckedChanged
        If CheckNight.Checked Then
            nightmode = "1"
        Else
            nightmode = "0"
        End If
    End Sub

    Private Sub CheckFPS_CheckedChanged(sender As Object, e As EventArgs) Handles CheckFPS.CheckedChanged
        If CheckFPS.Checked Then
            isfps = "1"
        Else
            isfps = "0"
        End If
    End Sub

    Private Sub CheckFull_CheckedChanged(sender As Object, e As EventArgs) Handles CheckFull.CheckedChanged
        If CheckFull.Checked = True Then
            isfull = "1"
        Else
            isfull = "0"
        End If
    End Sub

    Private Sub CheckLow_CheckedChanged(sender As Object, e As EventArgs) Handles CheckLow.CheckedChanged
        If CheckLow.Checked Then
            lowmode = "1"
        Else
            lowmode = "0"
        End If
    End Sub

    Private Sub CheckPriority_CheckedChanged(sender As Object, e As EventArgs) Handles CheckPriority.CheckedChanged
        If CheckPriority.Checked Then
            highpriority = "1"
        Else
            highpriority = "0"
        End If
    End Sub

    ''' <summary>
    ''' Turning the pad off disables the 13 combo boxes but keeps b1 to b13 as they are, so they are
    ''' still saved and reappear when the pad is turned back on.
    ''' </summary>
    Private Sub CheckPad_CheckedChanged(sender As Object, e As EventArgs) Handles CheckPad.CheckedChanged
        Dim padused As Boolean = CheckPad.Checked
        If padused = True Then
            ispad = "1"
        Else
            ispad = "0"
        End If
        CBox1.Enabled = padused
        CBox2.Enabled = padused
        CBox3.Enabled = padused
        CBox4.Enabled = padused
        CBox5.Enabled = padused
        CBox6.Enabled = padused
        CBox7.Enabled = padused
        CBox8.Enabled = padused
        CBox9.Enabled = padused
        CBox10.Enabled = padused
        CBox11.Enabled = padused
        CBox12.Enabled = padused
        CBox13.Enabled = padused
    End Sub

    ''' <summary>
    ''' Captures the next key pressed in the box as the up key. A listed key is stored under its
    ''' Keys name, with digits shortened by Dtoru: Up gives "Up", F5 gives "F5", 7 gives "7", and
    ''' letters come out in capitals, "Z", although the defaults are lower case. For Shift+Z,
    ''' KeyData first stores "Z, Shift" and the check below then replaces it with "shift". With both
    ''' Ctrl and Alt held, the Control check runs last and leaves "Ctrl".
    ''' </summary>
    Private Sub UKeyBox_KeyDown(sender As Object, e As KeyEventArgs) Handles UKeyBox.KeyDown

        Dim keyValue As Integer = CType(e.KeyCode, Integer)
        ' Only these keys are taken: Clear, Enter, Shift, Control and Alt (ShiftKey to Menu), Space,
        ' the arrows, Insert, the top-row digits, A–Z, and F1–F12. Any other key leaves upkey
        ' unchanged unless a modifier is held.
        If keyValue = Keys.Clear Or keyValue = Keys.Enter Or _
            (Keys.ShiftKey <= keyValue And keyValue <= Keys.Menu) Or _
            keyValue = Keys.Space Or _
            (Keys.Left <= keyValue And keyValue <= Keys.Down) Or _
            keyValue = Keys.Insert Or _
            (Keys.D0 <= keyValue And keyValue <= Keys.D9) Or _
            (Keys.A <= keyValue And keyValue <= Keys.Z) Or _
            (Keys.F1 <= keyValue And keyValue <= Keys.F12) Then
            upkey = Dtoru(e.KeyData.ToString)
            UKeyBox.Text = upkey
        End If

        ' A held modifier replaces whatever the key check stored. Pressing Shift alone first falls
        ' in the ShiftKey to Menu range and is then turned into "shift" here.
        If ((e.Modifiers And Keys.Shift) = Keys.Shift) Then
            upkey = "shift"
            UKeyBox.Text = upkey
        End If
        If ((e.Modifiers And Keys.Space) = Keys.Space) Then
            upkey = "space"
            UKeyBox.Text = upkey
        End If
        If ((e.Modifiers And Keys.Alt) = Keys.Alt) Then
            upkey = "Alt"
            UKeyBox.Text = upkey
        End If
        If ((e.Modifiers And Keys.Control) = Keys.Control) Then
            upkey = "Ctrl"
            UKeyBox.Text = upkey
        End If
        ' Writes the box once more, so after any key it shows the name now stored in upkey.
        UKeyBox.Text = upkey

        ' Handled stops the TextBox from acting on the key itself. KeyBox_KeyPress
        ' suppresses the typed character.
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Same capture as UKeyBox_KeyDown, for downkey and DKeyBox; pressing Down stores "Down".
    ''' </summary>
    Private Sub DKeyBox_KeyDown(sender As Object, e As KeyEventArgs) Handles DKeyBox.KeyDown

        Dim keyValue As Integer = CType(e.KeyCode, Integer)
        If keyValue = Keys.Clear Or keyValue = Keys.Enter Or _
            (Keys.ShiftKey <= keyValue And keyValue <= Keys.Menu) Or _
            keyValue = Keys.Space Or _
            (Keys.Left <= keyValue And keyValue <= Keys.Down) Or _
            keyValue = Keys.Insert Or _
            (Keys.D0 <= keyValue And keyValue <= Keys.D9) Or _
            (Keys.A <= keyValue And keyValue <= Keys.Z) Or _
            (Keys.F1 <= keyValue And keyValue <= Keys.F12) Then
            downkey = Dtoru(e.KeyData.ToString)
            DKeyBox.Text = downkey
        End If

        If ((e.Modifiers And Keys.Shift) = Keys.Shift) Then
            downkey = "shift"
            DKeyBox.Text = downkey
        End If
        If ((e.Modifiers And Keys.Space) = Keys.Space) Then
            downkey = "space"
            DKeyBox.Text = downkey
        End If
        If ((e.Modifiers And Keys.Alt) = Keys.Alt) Then
            downkey = "Alt"
            DKeyBox.Text = downkey
        End If
        If ((e.Modifiers And Keys.Control) = Keys.Control) Then
            downkey = "Ctrl"
            DKeyBox.Text = downkey
        End If
        DKeyBox.Text = downkey

        e.Handled = True
    End Sub

    ''' <summary>
    ''' Same capture for leftkey. Left stores "Left", while keys outside the list, such as Home or
    ''' Delete, leave leftkey unchanged.
    ''' </summary>
    Private Sub LKeyBox_KeyDown(sender As Object, e As KeyEventArgs) Handles LKeyBox.KeyDown

        Dim keyValue As Integer = CType(e.KeyCode, Integer)
        If keyValue = Keys.Clear Or keyValue = Keys.Enter Or _
            (Keys.ShiftKey <= keyValue And keyValue <= Keys.Menu) Or _
            keyValue = Keys.Space Or _
            (Keys.Left <= keyValue And keyValue <= Keys.Down) Or _
            keyValue = Keys.Insert Or _
            (Keys.D0 <= keyValue And keyValue <= Keys.D9) Or _
            (Keys.A <= keyValue And keyValue <= Keys.Z) Or _
            (Keys.F1 <= keyValue And keyValue <= Keys.F12) Then
            leftkey = Dtoru(e.KeyData.ToString)
            LKeyBox.Text = leftkey
        End If

        If ((e.Modifiers And Keys.Shift) = Keys.Shift) Then
            leftkey = "shift"
            LKeyBox.Text = leftkey
        End If
        If ((e.Modifiers And Keys.Space) = Keys.Space) Then
            leftkey = "space"
            LKeyBox.Text = leftkey
        End If
        If ((e.Modifiers And Keys.Alt) = Keys.Alt) Then
            leftkey = "Alt"
            LKeyBox.Text = leftkey
        End If
        If ((e.Modifiers And Keys.Control) = Keys.Control) Then
            leftkey = "Ctrl"
            LKeyBox.Text = leftkey
        End If
        LKeyBox.Text = leftkey

        e.Handled = True
    End Sub

    ''' <summary>
    ''' Keys.Left to Keys.Down covers Left, Up, Right and Down in that order, so all four arrows are
    ''' taken here; Right stores "Right".
    ''' </summary>
    Private Sub RKeyBox_KeyDown(sender As Object, e As KeyEventArgs) Handles RKeyBox.KeyDown

        Dim keyValue As Integer = CType(e.KeyCode, Integer)
        If keyValue = Keys.Clear Or keyValue = Keys.Enter Or _
            (Keys.ShiftKey <= keyValue And keyValue <= Keys.Menu) Or _
            keyValue = Keys.Space Or _
            (Keys.Left <= keyValue And keyValue <= Keys.Down) Or _
            keyValue = Keys.Insert Or _
            (Keys.D0 <= keyValue And keyValue <= Keys.D9) Or _
            (Keys.A <= keyValue And keyValue <= Keys.Z) Or _
            (Keys.F1 <= keyValue And keyValue <= Keys.F12) Then
            rightkey = Dtoru(e.KeyData.ToString)
            RKeyBox.Text = rightkey
        End If

        If ((e.Modifiers And Keys.Shift) = Keys.Shift) Then
            rightkey = "shift"
            RKeyBox.Text = rightkey
        End If
        If ((e.Modifiers And Keys.Space) = Keys.Space) Then
            rightkey = "space"
            RKeyBox.Text = rightkey
        End If
        If ((e.Modifiers And Keys.Alt) = Keys.Alt) Then
            rightkey = "Alt"
            RKeyBox.Text = rightkey
        End If
        If ((e.Modifiers And Keys.Control) = Keys.Control) Then
            rightkey = "Ctrl"
            RKeyBox.Text = rightkey
        End If
        RKeyBox.Text = rightkey

        e.Handled = True
    End Sub

    ''' <summary>
    ''' Same capture for shotkey. Z stores "Z". Alt+Z first stores "Z, Alt", and the Alt check then
    ''' turns it into "Alt".
    ''' </summary>
    Private Sub ShotKeyBox_KeyDown(sender As Object, e As KeyEventArgs) Handles ShotKeyBox.KeyDown

        Dim keyValue As Integer = CType(e.KeyCode, Integer)
        If keyValue = Keys.Clear Or keyValue = Keys.Enter Or _
            (Keys.ShiftKey <= keyValue And keyValue <= Keys.Menu) Or _
            keyValue = Keys.Space Or _
            (Keys.Left <= keyValue And keyValue <= Keys.Down) Or _
            keyValue = Keys.Insert Or _
            (Keys.D0 <= keyValue And keyValue <= Keys.D9) Or _
            (Keys.A <= keyValue And keyValue <= Keys.Z) Or _
            (Keys.F1 <= keyValue And keyValue <= Keys.F12) Then
            shotkey = Dtoru(e.KeyData.ToString)
            ShotKeyBox.Text = shotkey
        End If

        If ((e.Modifiers And Keys.Shift) = Keys.Shift) Then
            shotkey = "shift"
            ShotKeyBox.Text = shotkey
        End If
        If ((e.Modifiers And Keys.Space) = Keys.Space) Then
            shotkey = "space"
            ShotKeyBox.Text = shotkey
        End If
        If ((e.Modifiers And Keys.Alt) = Keys.Alt) Then
            shotkey = "Alt"
            ShotKeyBox.Text = shotkey
        End If
        If ((e.Modifiers And Keys.Control) = Keys.Control) Then
            shotkey = "Ctrl"
            ShotKeyBox.Text = shotkey
        End If
        ShotKeyBox.Text = shotkey

        e.Handled = True
    End Sub

    ''' <summary>
    ''' Same capture for weaponkey. F1 to F12 are accepted, but function keys above F12 fall outside
    ''' the list and leave weaponkey as it was.
    ''' </summary>
    Private Sub WeaponKeyBox_KeyDown(sender As Object, e As KeyEventArgs) Handles WeaponKeyBox.KeyDown

        Dim keyValue As Integer = CType(e.KeyCode, Integer)
        If keyValue = Keys.Clear Or keyValue = Keys.Enter Or _
            (Keys.ShiftKey <= keyValue And keyValue <= Keys.Menu) Or _
            keyValue = Keys.Space Or _
            (Keys.Left <= keyValue And keyValue <= Keys.Down) Or _
            keyValue = Keys.Insert Or _
            (Keys.D0 <= keyValue And keyValue <= Keys.D9) Or _
            (Keys.A <= keyValue And keyValue <= Keys.Z) Or _
            (Keys.F1 <= keyValue And keyValue <= Keys.F12) Then
            weaponkey = Dtoru(e.KeyData.ToString)
            WeaponKeyBox.Text = weaponkey
        End If

        If ((e.Modifiers And Keys.Shift) = Keys.Shift) Then
            weaponkey = "shift"
            WeaponKeyBox.Text = weaponkey
        End If
        If ((e.Modifiers And Keys.Space) = Keys.Space) Then
            weaponkey = "space"
            WeaponKeyBox.Text = weaponkey
        End If
        If ((e.Modifiers And Keys.Alt) = Keys.Alt) Then
            weaponkey = "Alt"
            WeaponKeyBox.Text = weaponkey
        End If
        If ((e.Modifiers And Keys.Control) = Keys.Control) Then
            weaponkey = "Ctrl"
            WeaponKeyBox.Text = weaponkey
        End If
        WeaponKeyBox.Text = weaponkey

        e.Handled = True
    End Sub

    ''' <summary>
    ''' Same capture for bombkey. Space is in the list, so pressing it stores its Keys name,
    ''' "Space".
    ''' </summary>
    Private Sub BombKeyBox_KeyDown(sender As Object, e As KeyEventArgs) Handles BombKeyBox.KeyDown

        Dim keyValue As Integer = CType(e.KeyCode, Integer)
        If keyValue = Keys.Clear Or keyValue = Keys.Enter Or _
            (Keys.ShiftKey <= keyValue And keyValue <= Keys.Menu) Or _
            keyValue = Keys.Space Or _
            (Keys.Left <= keyValue And keyValue <= Keys.Down) Or _
            keyValue = Keys.Insert Or _
            (Keys.D0 <= keyValue And keyValue <= Keys.D9) Or _
            (Keys.A <= keyValue And keyValue <= Keys.Z) Or _
            (Keys.F1 <= keyValue And keyValue <= Keys.F12) Then
            bombkey = Dtoru(e.KeyData.ToString)
            BombKeyBox.Text = bombkey
        End If

        If ((e.Modifiers And Keys.Shift) = Keys.Shift) Then
            bombkey = "shift"
            BombKeyBox.Text = bombkey
        End If
        If ((e.Modifiers And Keys.Space) = Keys.Space) Then
            bombkey = "space"
            BombKeyBox.Text = bombkey
        End If
        If ((e.Modifiers And Keys.Alt) = Keys.Alt) Then
            bombkey = "Alt"
            BombKeyBox.Text = bombkey
        End If
        If ((e.Modifiers And Keys.Control) = Keys.Control) Then
            bombkey = "Ctrl"
            BombKeyBox.Text = bombkey
        End If
        BombKeyBox.Text = bombkey

        e.Handled = True
    End Sub

    ''' <summary>
    ''' Same capture for pausekey. Pressing Shift alone stores "shift", which is also this key's
    ''' default.
    ''' </summary>
    Private Sub PauseKeyBox_KeyDown(sender As Object, e As KeyEventArgs) Handles PauseKeyBox.KeyDown

        Dim keyValue As Integer = CType(e.KeyCode, Integer)
        If keyValue = Keys.Clear Or keyValue = Keys.Enter Or _
            (Keys.ShiftKey <= keyValue And keyValue <= Keys.Menu) Or _
            keyValue = Keys.Space Or _
            (Keys.Left <= keyValue And keyValue <= Keys.Down) Or _
            keyValue = Keys.Insert Or _
            (Keys.D0 <= keyValue And keyValue <= Keys.D9) Or _
            (Keys.A <= keyValue And keyValue <= Keys.Z) Or _
            (Keys.F1 <= keyValue And keyValue <= Keys.F12) Then
            pausekey = Dtoru(e.KeyData.ToString)
            PauseKeyBox.Text = pausekey
        End If

        If ((e.Modifiers And Keys.Shift) = Keys.Shift) Then
            pausekey = "shift"
            PauseKeyBox.Text = pausekey
        End If
        If ((e.Modifiers And Keys.Space) = Keys.Space) Then
            pausekey = "space"
            PauseKeyBox.Text = pausekey
        End If
        If ((e.Modifiers And Keys.Alt) = Keys.Alt) Then
            pausekey = "Alt"
            PauseKeyBox.Text = pausekey
        End If
        If ((e.Modifiers And Keys.Control) = Keys.Control) Then
            pausekey = "Ctrl"
            PauseKeyBox.Text = pausekey
        End If
        PauseKeyBox.Text = pausekey

        e.Handled = True
    End Sub

    ''' <summary>
    ''' Same capture for resetkey. Ctrl alone has KeyCode ControlKey, inside the ShiftKey to Menu
    ''' range, and the Control check then stores "Ctrl".
    ''' </summary>
    Private Sub resetKeyBox_KeyDown(sender As Object, e As KeyEventArgs) Handles resetKeyBox.KeyDown

        Dim keyValue As Integer = CType(e.KeyCode, Integer)
        If keyValue = Keys.Clear Or keyValue = Keys.Enter Or _
            (Keys.ShiftKey <= keyValue And keyValue <= Keys.Menu) Or _
            keyValue = Keys.Space Or _
            (Keys.Left <= keyValue And keyValue <= Keys.Down) Or _
            keyValue = Keys.Insert Or _
            (Keys.D0 <= keyValue And keyValue <= Keys.D9) Or _
            (Keys.A <= keyValue And keyValue <= Keys.Z) Or _
            (Keys.F1 <= keyValue And keyValue <= Keys.F12) Then
            resetkey = Dtoru(e.KeyData.ToString)
            resetKeyBox.Text = resetkey
        End If

        If ((e.Modifiers And Keys.Shift) = Keys.Shift) Then
            resetkey = "shift"
            resetKeyBox.Text = resetkey
        End If
        If ((e.Modifiers And Keys.Space) = Keys.Space) Then
            resetkey = "space"
            resetKeyBox.Text = resetkey
        End If
        If ((e.Modifiers And Keys.Alt) = Keys.Alt) Then
            resetkey = "Alt"
            resetKeyBox.Text = resetkey
        End If
        If ((e.Modifiers And Keys.Control) = Keys.Control) Then
            resetkey = "Ctrl"
            resetKeyBox.Text = resetkey
        End If
        resetKeyBox.Text = resetkey

        e.Handled = True
    End Sub

    ''' <summary>
    ''' Same capture for ARMkey. Shift+4 gives KeyData "D4, Shift", which Dtoru leaves unchanged,
    ''' and the Shift check then stores "shift".
    ''' </summary>
    Private Sub ARMKeyBox_KeyDown(sender As Object, e As KeyEventArgs) Handles ARMKeyBox.KeyDown

        Dim keyValue As Integer = CType(e.KeyCode, Integer)
        If keyValue = Keys.Clear Or keyValue = Keys.Enter Or _
            (Keys.ShiftKey <= keyValue And keyValue <= Keys.Menu) Or _
            keyValue = Keys.Space Or _
            (Keys.Left <= keyValue And keyValue <= Keys.Down) Or _
            keyValue = Keys.Insert Or _
            (Keys.D0 <= keyValue And keyValue <= Keys.D9) Or _
            (Keys.A <= keyValue And keyValue <= Keys.Z) Or _
            (Keys.F1 <= keyValue And keyValue <= Keys.F12) Then
            ARMkey = Dtoru(e.KeyData.ToString)
            ARMKeyBox.Text = ARMkey
        End If

        If ((e.Modifiers And Keys.Shift) = Keys.Shift) Then
            ARMkey = "shift"
            ARMKeyBox.Text = ARMkey
        End If
        If ((e.Modifiers And Keys.Space) = Keys.Space) Then
            ARMkey = "space"
            ARMKeyBox.Text = ARMkey
        End If
        If ((e.Modifiers And Keys.Alt) = Keys.Alt) Then
            ARMkey = "Alt"
            ARMKeyBox.Text = ARMkey
        End If
        If ((e.Modifiers And Keys.Control) = Keys.Control) Then
            ARMkey = "Ctrl"
            ARMKeyBox.Text = ARMkey
        End If
        ARMKeyBox.Text = ARMkey

        e.Handled = True
    End Sub

    ''' <summary>
    ''' Same capture for Rshotkey. Its default is "a", and pressing A stores "A".
    ''' </summary>
    Private Sub RshotKeyBox_KeyDown(sender As Object, e As KeyEventArgs) Handles RshotKeyBox.KeyDown

        Dim keyValue As Integer = CType(e.KeyCode, Integer)
        If keyValue = Keys.Clear Or keyValue = Keys.Enter Or _
            (Keys.ShiftKey <= keyValue And keyValue <= Keys.Menu) Or _
            keyValue = Keys.Space Or _
            (Keys.Left <= keyValue And keyValue <= Keys.Down) Or _
            keyValue = Keys.Insert Or _
            (Keys.D0 <= keyValue And keyValue <= Keys.D9) Or _
            (Keys.A <= keyValue And keyValue <= Keys.Z) Or _
            (Keys.F1 <= keyValue And keyValue <= Keys.F12) Then
            Rshotkey = Dtoru(e.KeyData.ToString)
            RshotKeyBox.Text = Rshotkey
        End If

        If ((e.Modifiers And Keys.Shift) = Keys.Shift) Then
            Rshotkey = "shift"
            RshotKeyBox.Text = Rshotkey
        End If
        If ((e.Modifiers And Keys.Space) = Keys.Space) Then
            Rshotkey = "space"
            RshotKeyBox.Text = Rshotkey
        End If
        If ((e.Modifiers And Keys.Alt) = Keys.Alt) Then
            Rshotkey = "Alt"
            RshotKeyBox.Text = Rshotkey
        End If
        If ((e.Modifiers And Keys.Control) = Keys.Control) Then
            Rshotkey = "Ctrl"
            RshotKeyBox.Text = Rshotkey
        End If
        RshotKeyBox.Text = Rshotkey

        e.Handled = True
    End Sub


    ''' <summary>
    ''' As a result, the key boxes' text changes only through their KeyDown handlers. CheckSkip's
    ''' KeyPress is routed here as well, so its key presses are marked handled the same way.
    ''' </summary>
    Private Sub KeyBox_KeyPress(sender As Object, e As KeyPressEventArgs) Handles _
        ShotKeyBox.KeyPress, WeaponKeyBox.KeyPress, BombKeyBox.KeyPress, PauseKeyBox.KeyPress, _
        UKeyBox.KeyPress, DKeyBox.KeyPress, RKeyBox.KeyPress, LKeyBox.KeyPress, _
        ARMKeyBox.KeyPress, CheckSkip.KeyPress, RshotKeyBox.KeyPress, resetKeyBox.KeyPress

        e.Handled = True
    End Sub

    ''' <summary>
    ''' Switches the 13 button labels between one controller's button names and plain numbers. Only
    ''' the labels change; the b fields and the button numbers written to the file stay the same.
    ''' </summary>
    Private Sub CheckXbox_CheckedChanged(sender As Object, e As EventArgs) Handles CheckXbox.CheckedChanged
        If CheckXbox.Checked Then
            Label01.Text = "  A"
            Label02.Text = "  B"
            Label03.Text = "  X"
            Label04.Text = "  Y"
            Label05.Text = " LB"
            Label06.Text = " RB"
            Label07.Text = " 始"
            Label08.Text = " 戻"
            Label09.Text = "(LS)"
            Label10.Text = "(RS)"
            Label11.Text = "(LT)"
            Label12.Text = "(RT)"
            Label13.Text = "茸"
        Else
            Label01.Text = "  １"
            Label02.Text = "  ２"
            Label03.Text = "  ３"
            Label04.Text = "  ４"
            Label05.Text = "  ５"
            Label06.Text = "  ６"
            Label07.Text = "  ７"
            Label08.Text = "  ８"
            Label09.Text = "  ９"
            Label10.Text = "１０"
            Label11.Text = "１１"
            Label12.Text = "１２"
            Label13.Text = "１３"
        End If
    End Sub

    ''' <summary>
    ''' An empty box becomes "0", so stage select reads as off. Any other text is kept as typed
    ''' until save converts it.
    ''' </summary>
    Private Sub StagenumBox_Leave(sender As Object, e As EventArgs) Handles StagenumBox.Leave
        stagenum = StagenumBox.Text
        If stagenum = "" Then
            stagenum = "0"
        End If
    End Sub

    ''' <summary>
    ''' Runs only when focus leaves the box, like StagenumBox_Leave.
    ''' </summary>
    Private Sub AsobiBox_Leave(sender As Object, e As EventArgs) Handles AsobiBox.Leave
        ' An empty box stores "", which save then writes as asobi= with no value after it.
        asobi = AsobiBox.Text
    End Sub

    ''' <summary>
    ''' Same "1" or "0" mapping as the other switches. drawconfig ticks this box only for exactly
    ''' "1".
    ''' </summary>
    Private Sub Cnolimitmode_CheckedChanged(sender As Object, e As EventArgs) Handles Cnolimitmode.CheckedChanged
        If Cnolimitmode.Checked = True Then
            nolimitmode = "1"
        Else
            nolimitmode = "0"
        End If
    End Sub

    Private Sub CheckSkip_CheckedChanged(sender As Object, e As EventArgs) Handles CheckSkip.CheckedChanged
        If CheckSkip.Checked = True Then
            opskip = "1"
        Else
            opskip = "0"
        End If
    End Sub

    ''' <summary>
    ''' heavyreplay is stored the same way and is saved under the Switch heading of the file.
    ''' </summary>
    Private Sub CheckReplay_CheckedChanged(sender As Object, e As EventArgs) Handles CheckReplay.CheckedChanged
        If CheckReplay.Checked = True Then
            heavyreplay = "1"
        Else
            heavyreplay = "0"
        End If
    End Sub


    '********************************************************************
    'iniファイルよりセクションを取得するプロシージャ指定の宣言文
    '********************************************************************
    Declare Ansi Function GetPrivateProfileSection Lib "kernel32" Alias "GetPrivateProfileSectionA" _
    (ByVal lpAppName As String, _
    ByVal lpReturnedString As String, _
    ByVal nSize As Integer, _
    ByVal lpFileName As String) _
    As Integer

    '********************************************************************
    'iniファイルへセクションを書き込むプロシージャ指定の宣言文
    '********************************************************************
    Declare Unicode Function WritePrivateProfileSection Lib "kernel32" Alias "WritePrivateProfileSectionW" _
    (<MarshalAs(UnmanagedType.LPWStr)> ByVal lpAppName As String, _
    <MarshalAs(UnmanagedType.LPWStr)> ByVal lpString As String, _
    <MarshalAs(UnmanagedType.LPWStr)> ByVal lpFileName As String) _
    As Integer
End Class
