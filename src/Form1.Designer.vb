<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.bSave = New System.Windows.Forms.Button()
        Me.CBox1 = New System.Windows.Forms.ComboBox()
        Me.CheckNight = New System.Windows.Forms.CheckBox()
        Me.CheckPad = New System.Windows.Forms.CheckBox()
        Me.AsobiBox = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CheckFPS = New System.Windows.Forms.CheckBox()
        Me.Label01 = New System.Windows.Forms.Label()
        Me.Label02 = New System.Windows.Forms.Label()
        Me.CBox2 = New System.Windows.Forms.ComboBox()
        Me.CBox4 = New System.Windows.Forms.ComboBox()
        Me.Label04 = New System.Windows.Forms.Label()
        Me.Label03 = New System.Windows.Forms.Label()
        Me.CBox3 = New System.Windows.Forms.ComboBox()
        Me.CBox8 = New System.Windows.Forms.ComboBox()
        Me.Label08 = New System.Windows.Forms.Label()
        Me.Label07 = New System.Windows.Forms.Label()
        Me.CBox7 = New System.Windows.Forms.ComboBox()
        Me.CBox6 = New System.Windows.Forms.ComboBox()
        Me.Label06 = New System.Windows.Forms.Label()
        Me.Label05 = New System.Windows.Forms.Label()
        Me.CBox5 = New System.Windows.Forms.ComboBox()
        Me.CBox12 = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.CBox11 = New System.Windows.Forms.ComboBox()
        Me.CBox10 = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label09 = New System.Windows.Forms.Label()
        Me.CBox9 = New System.Windows.Forms.ComboBox()
        Me.CBox13 = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.ShotKeyBox = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.WeaponKeyBox = New System.Windows.Forms.TextBox()
        Me.BombKeyBox = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.PauseKeyBox = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.UKeyBox = New System.Windows.Forms.TextBox()
        Me.DKeyBox = New System.Windows.Forms.TextBox()
        Me.RKeyBox = New System.Windows.Forms.TextBox()
        Me.LKeyBox = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.bSaveAndRun = New System.Windows.Forms.Button()
        Me.bReset = New System.Windows.Forms.Button()
        Me.ARMKeyBox = New System.Windows.Forms.TextBox()
        Me.CheckLow = New System.Windows.Forms.CheckBox()
        Me.CheckPriority = New System.Windows.Forms.CheckBox()
        Me.CheckFull = New System.Windows.Forms.CheckBox()
        Me.CheckXbox = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CheckSkip = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.RshotKeyBox = New System.Windows.Forms.TextBox()
        Me.Cnolimitmode = New System.Windows.Forms.CheckBox()
        Me.StagenumBox = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.resetKeyBox = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CheckReplay = New System.Windows.Forms.CheckBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'bSave
        '
        Me.bSave.Location = New System.Drawing.Point(203, 310)
        Me.bSave.Name = "bSave"
        Me.bSave.Size = New System.Drawing.Size(140, 61)
        Me.bSave.TabIndex = 0
        Me.bSave.Text = "設定を保存"
        Me.bSave.UseVisualStyleBackColor = True
        '
        'CBox1
        '
        Me.CBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBox1.FormattingEnabled = True
        Me.CBox1.Items.AddRange(New Object() {"　", "弾を撃つ", "武器を追加射出(無制限)", "弾消しフィールドを展開(回数制)", "後方に弾を撃つ", "一時停止", "強制終了", "ステージ冒頭からリセット", "ロックモード(テスト用)"})
        Me.CBox1.Location = New System.Drawing.Point(424, 50)
        Me.CBox1.Name = "CBox1"
        Me.CBox1.Size = New System.Drawing.Size(176, 20)
        Me.CBox1.TabIndex = 2
        '
        'CheckNight
        '
        Me.CheckNight.AutoSize = True
        Me.CheckNight.Location = New System.Drawing.Point(12, 28)
        Me.CheckNight.Name = "CheckNight"
        Me.CheckNight.Size = New System.Drawing.Size(107, 16)
        Me.CheckNight.TabIndex = 3
        Me.CheckNight.Text = "明るい背景を使う"
        Me.CheckNight.UseVisualStyleBackColor = True
        '
        'CheckPad
        '
        Me.CheckPad.AutoSize = True
        Me.CheckPad.Checked = True
        Me.CheckPad.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckPad.Location = New System.Drawing.Point(424, 385)
        Me.CheckPad.Name = "CheckPad"
        Me.CheckPad.Size = New System.Drawing.Size(132, 16)
        Me.CheckPad.TabIndex = 4
        Me.CheckPad.Text = "ゲームパッドを認識する"
        Me.CheckPad.UseVisualStyleBackColor = True
        '
        'AsobiBox
        '
        Me.AsobiBox.CausesValidation = False
        Me.AsobiBox.Location = New System.Drawing.Point(517, 405)
        Me.AsobiBox.MaxLength = 5
        Me.AsobiBox.Name = "AsobiBox"
        Me.AsobiBox.Size = New System.Drawing.Size(39, 19)
        Me.AsobiBox.TabIndex = 6
        Me.AsobiBox.Text = "6500"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(423, 408)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(93, 12)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "パッドの遊び目安："
        '
        'CheckFPS
        '
        Me.CheckFPS.AutoSize = True
        Me.CheckFPS.Checked = True
        Me.CheckFPS.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckFPS.Location = New System.Drawing.Point(12, 50)
        Me.CheckFPS.Name = "CheckFPS"
        Me.CheckFPS.Size = New System.Drawing.Size(173, 16)
        Me.CheckFPS.TabIndex = 8
        Me.CheckFPS.Text = "右下にフレームレートを表示する"
        Me.CheckFPS.UseVisualStyleBackColor = True
        '
        'Label01
        '
        Me.Label01.AutoSize = True
        Me.Label01.Location = New System.Drawing.Point(397, 50)
        Me.Label01.Name = "Label01"
        Me.Label01.Size = New System.Drawing.Size(21, 12)
        Me.Label01.TabIndex = 9
        Me.Label01.Text = "  １"
        '
        'Label02
        '
        Me.Label02.AutoSize = True
        Me.Label02.Location = New System.Drawing.Point(397, 76)
        Me.Label02.Name = "Label02"
        Me.Label02.Size = New System.Drawing.Size(21, 12)
        Me.Label02.TabIndex = 10
        Me.Label02.Text = "  ２"
        '
        'CBox2
        '
        Me.CBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBox2.FormattingEnabled = True
        Me.CBox2.Items.AddRange(New Object() {"　", "弾を撃つ", "武器を追加射出(無制限)", "弾消しフィールドを展開(回数制)", "後方に弾を撃つ", "一時停止", "強制終了", "ステージ冒頭からリセット", "ロックモード(テスト用)"})
        Me.CBox2.Location = New System.Drawing.Point(424, 76)
        Me.CBox2.Name = "CBox2"
        Me.CBox2.Size = New System.Drawing.Size(176, 20)
        Me.CBox2.TabIndex = 11
        '
        'CBox4
        '
        Me.CBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBox4.FormattingEnabled = True
        Me.CBox4.Items.AddRange(New Object() {"　", "弾を撃つ", "武器を追加射出(無制限)", "弾消しフィールドを展開(回数制)", "後方に弾を撃つ", "一時停止", "強制終了", "ステージ冒頭からリセット", "ロックモード(テスト用)"})
        Me.CBox4.Location = New System.Drawing.Point(424, 127)
        Me.CBox4.Name = "CBox4"
        Me.CBox4.Size = New System.Drawing.Size(176, 20)
        Me.CBox4.TabIndex = 15
        '
        'Label04
        '
        Me.Label04.AutoSize = True
        Me.Label04.Location = New System.Drawing.Point(397, 127)
        Me.Label04.Name = "Label04"
        Me.Label04.Size = New System.Drawing.Size(21, 12)
        Me.Label04.TabIndex = 14
        Me.Label04.Text = "  ４"
        '
        'Label03
        '
        Me.Label03.AutoSize = True
        Me.Label03.Location = New System.Drawing.Point(397, 101)
        Me.Label03.Name = "Label03"
        Me.Label03.Size = New System.Drawing.Size(21, 12)
        Me.Label03.TabIndex = 13
        Me.Label03.Text = "  ３"
        '
        'CBox3
        '
        Me.CBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBox3.FormattingEnabled = True
        Me.CBox3.Items.AddRange(New Object() {"　", "弾を撃つ", "武器を追加射出(無制限)", "弾消しフィールドを展開(回数制)", "後方に弾を撃つ", "一時停止", "強制終了", "ステージ冒頭からリセット", "ロックモード(テスト用)"})
        Me.CBox3.Location = New System.Drawing.Point(424, 101)
        Me.CBox3.Name = "CBox3"
        Me.CBox3.Size = New System.Drawing.Size(176, 20)
        Me.CBox3.TabIndex = 12
        '
        'CBox8
        '
        Me.CBox8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBox8.FormattingEnabled = True
        Me.CBox8.Items.AddRange(New Object() {"　", "弾を撃つ", "武器を追加射出(無制限)", "弾消しフィールドを展開(回数制)", "後方に弾を撃つ", "一時停止", "強制終了", "ステージ冒頭からリセット", "ロックモード(テスト用)"})
        Me.CBox8.Location = New System.Drawing.Point(424, 230)
        Me.CBox8.Name = "CBox8"
        Me.CBox8.Size = New System.Drawing.Size(176, 20)
        Me.CBox8.TabIndex = 23
        '
        'Label08
        '
        Me.Label08.AutoSize = True
        Me.Label08.Location = New System.Drawing.Point(397, 230)
        Me.Label08.Name = "Label08"
        Me.Label08.Size = New System.Drawing.Size(21, 12)
        Me.Label08.TabIndex = 22
        Me.Label08.Text = "  ８"
        '
        'Label07
        '
        Me.Label07.AutoSize = True
        Me.Label07.Location = New System.Drawing.Point(397, 204)
        Me.Label07.Name = "Label07"
        Me.Label07.Size = New System.Drawing.Size(21, 12)
        Me.Label07.TabIndex = 21
        Me.Label07.Text = "  ７"
        '
        'CBox7
        '
        Me.CBox7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBox7.FormattingEnabled = True
        Me.CBox7.Items.AddRange(New Object() {"　", "弾を撃つ", "武器を追加射出(無制限)", "弾消しフィールドを展開(回数制)", "後方に弾を撃つ", "一時停止", "強制終了", "ステージ冒頭からリセット", "ロックモード(テスト用)"})
        Me.CBox7.Location = New System.Drawing.Point(424, 205)
        Me.CBox7.Name = "CBox7"
        Me.CBox7.Size = New System.Drawing.Size(176, 20)
        Me.CBox7.TabIndex = 20
        '
        'CBox6
        '
        Me.CBox6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBox6.FormattingEnabled = True
        Me.CBox6.Items.AddRange(New Object() {"　", "弾を撃つ", "武器を追加射出(無制限)", "弾消しフィールドを展開(回数制)", "後方に弾を撃つ", "一時停止", "強制終了", "ステージ冒頭からリセット", "ロックモード(テスト用)"})
        Me.CBox6.Location = New System.Drawing.Point(424, 179)
        Me.CBox6.Name = "CBox6"
        Me.CBox6.Size = New System.Drawing.Size(176, 20)
        Me.CBox6.TabIndex = 19
        '
        'Label06
        '
        Me.Label06.AutoSize = True
        Me.Label06.Location = New System.Drawing.Point(397, 180)
        Me.Label06.Name = "Label06"
        Me.Label06.Size = New System.Drawing.Size(21, 12)
        Me.Label06.TabIndex = 18
        Me.Label06.Text = "  ６"
        '
        'Label05
        '
        Me.Label05.AutoSize = True
        Me.Label05.Location = New System.Drawing.Point(397, 153)
        Me.Label05.Name = "Label05"
        Me.Label05.Size = New System.Drawing.Size(21, 12)
        Me.Label05.TabIndex = 17
        Me.Label05.Text = "  ５"
        '
        'CBox5
        '
        Me.CBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBox5.FormattingEnabled = True
        Me.CBox5.Items.AddRange(New Object() {"　", "弾を撃つ", "武器を追加射出(無制限)", "弾消しフィールドを展開(回数制)", "後方に弾を撃つ", "一時停止", "強制終了", "ステージ冒頭からリセット", "ロックモード(テスト用)"})
        Me.CBox5.Location = New System.Drawing.Point(424, 153)
        Me.CBox5.Name = "CBox5"
        Me.CBox5.Size = New System.Drawing.Size(176, 20)
        Me.CBox5.TabIndex = 16
        '
        'CBox12
        '
        Me.CBox12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBox12.FormattingEnabled = True
        Me.CBox12.Items.AddRange(New Object() {"　", "弾を撃つ", "武器を追加射出(無制限)", "弾消しフィールドを展開(回数制)", "後方に弾を撃つ", "一時停止", "強制終了", "ステージ冒頭からリセット", "ロックモード(テスト用)"})
        Me.CBox12.Location = New System.Drawing.Point(424, 333)
        Me.CBox12.Name = "CBox12"
        Me.CBox12.Size = New System.Drawing.Size(176, 20)
        Me.CBox12.TabIndex = 31
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(397, 333)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(21, 12)
        Me.Label12.TabIndex = 30
        Me.Label12.Text = "１２"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(397, 307)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(21, 12)
        Me.Label11.TabIndex = 29
        Me.Label11.Text = "１１"
        '
        'CBox11
        '
        Me.CBox11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBox11.FormattingEnabled = True
        Me.CBox11.Items.AddRange(New Object() {"　", "弾を撃つ", "武器を追加射出(無制限)", "弾消しフィールドを展開(回数制)", "後方に弾を撃つ", "一時停止", "強制終了", "ステージ冒頭からリセット", "ロックモード(テスト用)"})
        Me.CBox11.Location = New System.Drawing.Point(424, 307)
        Me.CBox11.Name = "CBox11"
        Me.CBox11.Size = New System.Drawing.Size(176, 20)
        Me.CBox11.TabIndex = 28
        '
        'CBox10
        '
        Me.CBox10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBox10.FormattingEnabled = True
        Me.CBox10.Items.AddRange(New Object() {"　", "弾を撃つ", "武器を追加射出(無制限)", "弾消しフィールドを展開(回数制)", "後方に弾を撃つ", "一時停止", "強制終了", "ステージ冒頭からリセット", "ロックモード(テスト用)"})
        Me.CBox10.Location = New System.Drawing.Point(424, 282)
        Me.CBox10.Name = "CBox10"
        Me.CBox10.Size = New System.Drawing.Size(176, 20)
        Me.CBox10.TabIndex = 27
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(397, 282)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(21, 12)
        Me.Label10.TabIndex = 26
        Me.Label10.Text = "１０"
        '
        'Label09
        '
        Me.Label09.AutoSize = True
        Me.Label09.Location = New System.Drawing.Point(397, 256)
        Me.Label09.Name = "Label09"
        Me.Label09.Size = New System.Drawing.Size(21, 12)
        Me.Label09.TabIndex = 25
        Me.Label09.Text = "  ９"
        '
        'CBox9
        '
        Me.CBox9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBox9.FormattingEnabled = True
        Me.CBox9.Items.AddRange(New Object() {"　", "弾を撃つ", "武器を追加射出(無制限)", "弾消しフィールドを展開(回数制)", "後方に弾を撃つ", "一時停止", "強制終了", "ステージ冒頭からリセット", "ロックモード(テスト用)"})
        Me.CBox9.Location = New System.Drawing.Point(424, 256)
        Me.CBox9.Name = "CBox9"
        Me.CBox9.Size = New System.Drawing.Size(176, 20)
        Me.CBox9.TabIndex = 24
        '
        'CBox13
        '
        Me.CBox13.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBox13.FormattingEnabled = True
        Me.CBox13.Items.AddRange(New Object() {"　", "弾を撃つ", "武器を追加射出(無制限)", "弾消しフィールドを展開(回数制)", "後方に弾を撃つ", "一時停止", "強制終了", "ステージ冒頭からリセット", "ロックモード(テスト用)"})
        Me.CBox13.Location = New System.Drawing.Point(424, 359)
        Me.CBox13.Name = "CBox13"
        Me.CBox13.Size = New System.Drawing.Size(176, 20)
        Me.CBox13.TabIndex = 33
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(397, 359)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(21, 12)
        Me.Label13.TabIndex = 32
        Me.Label13.Text = "１３"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(403, 28)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(148, 12)
        Me.Label15.TabIndex = 34
        Me.Label15.Text = "■ゲームパッドの機能割り当て"
        '
        'ShotKeyBox
        '
        Me.ShotKeyBox.Location = New System.Drawing.Point(314, 115)
        Me.ShotKeyBox.MaxLength = 5
        Me.ShotKeyBox.Name = "ShotKeyBox"
        Me.ShotKeyBox.Size = New System.Drawing.Size(56, 19)
        Me.ShotKeyBox.TabIndex = 35
        Me.ShotKeyBox.Text = "Z"
        Me.ShotKeyBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(201, 115)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(77, 12)
        Me.Label16.TabIndex = 36
        Me.Label16.Text = "弾を撃つ・決定"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(201, 137)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(112, 12)
        Me.Label17.TabIndex = 38
        Me.Label17.Text = "武器・低速・キャンセル"
        '
        'WeaponKeyBox
        '
        Me.WeaponKeyBox.Location = New System.Drawing.Point(314, 137)
        Me.WeaponKeyBox.MaxLength = 5
        Me.WeaponKeyBox.Name = "WeaponKeyBox"
        Me.WeaponKeyBox.Size = New System.Drawing.Size(56, 19)
        Me.WeaponKeyBox.TabIndex = 37
        Me.WeaponKeyBox.Text = "X"
        Me.WeaponKeyBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BombKeyBox
        '
        Me.BombKeyBox.Location = New System.Drawing.Point(314, 158)
        Me.BombKeyBox.MaxLength = 5
        Me.BombKeyBox.Name = "BombKeyBox"
        Me.BombKeyBox.Size = New System.Drawing.Size(56, 19)
        Me.BombKeyBox.TabIndex = 39
        Me.BombKeyBox.Text = "C"
        Me.BombKeyBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(201, 158)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(97, 12)
        Me.Label20.TabIndex = 40
        Me.Label20.Text = "無敵フィールド展開"
        '
        'PauseKeyBox
        '
        Me.PauseKeyBox.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PauseKeyBox.Location = New System.Drawing.Point(314, 203)
        Me.PauseKeyBox.MaxLength = 5
        Me.PauseKeyBox.Name = "PauseKeyBox"
        Me.PauseKeyBox.Size = New System.Drawing.Size(56, 19)
        Me.PauseKeyBox.TabIndex = 41
        Me.PauseKeyBox.Text = "shift"
        Me.PauseKeyBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(201, 203)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(89, 12)
        Me.Label21.TabIndex = 42
        Me.Label21.Text = "ポーズ・一時停止"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(200, 264)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(113, 12)
        Me.Label18.TabIndex = 44
        Me.Label18.Text = "テスト機能：ロックモード"
        '
        'UKeyBox
        '
        Me.UKeyBox.Location = New System.Drawing.Point(267, 67)
        Me.UKeyBox.MaxLength = 5
        Me.UKeyBox.Name = "UKeyBox"
        Me.UKeyBox.Size = New System.Drawing.Size(56, 19)
        Me.UKeyBox.TabIndex = 45
        Me.UKeyBox.Text = "up"
        Me.UKeyBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DKeyBox
        '
        Me.DKeyBox.Location = New System.Drawing.Point(267, 92)
        Me.DKeyBox.MaxLength = 5
        Me.DKeyBox.Name = "DKeyBox"
        Me.DKeyBox.Size = New System.Drawing.Size(56, 19)
        Me.DKeyBox.TabIndex = 46
        Me.DKeyBox.Text = "down"
        Me.DKeyBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RKeyBox
        '
        Me.RKeyBox.Location = New System.Drawing.Point(329, 80)
        Me.RKeyBox.MaxLength = 5
        Me.RKeyBox.Name = "RKeyBox"
        Me.RKeyBox.Size = New System.Drawing.Size(56, 19)
        Me.RKeyBox.TabIndex = 47
        Me.RKeyBox.Text = "right"
        Me.RKeyBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LKeyBox
        '
        Me.LKeyBox.Location = New System.Drawing.Point(205, 80)
        Me.LKeyBox.MaxLength = 5
        Me.LKeyBox.Name = "LKeyBox"
        Me.LKeyBox.Size = New System.Drawing.Size(56, 19)
        Me.LKeyBox.TabIndex = 48
        Me.LKeyBox.Text = "left"
        Me.LKeyBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(202, 28)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(141, 36)
        Me.Label19.TabIndex = 49
        Me.Label19.Text = "■キーボードの機能割り当て" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "移動"
        '
        'bSaveAndRun
        '
        Me.bSaveAndRun.Location = New System.Drawing.Point(12, 310)
        Me.bSaveAndRun.Name = "bSaveAndRun"
        Me.bSaveAndRun.Size = New System.Drawing.Size(171, 116)
        Me.bSaveAndRun.TabIndex = 50
        Me.bSaveAndRun.Text = "保存して起動"
        Me.bSaveAndRun.UseVisualStyleBackColor = True
        '
        'bReset
        '
        Me.bReset.Location = New System.Drawing.Point(203, 385)
        Me.bReset.Name = "bReset"
        Me.bReset.Size = New System.Drawing.Size(140, 41)
        Me.bReset.TabIndex = 51
        Me.bReset.Text = "初期設定に戻す"
        Me.bReset.UseVisualStyleBackColor = True
        '
        'ARMKeyBox
        '
        Me.ARMKeyBox.Location = New System.Drawing.Point(313, 261)
        Me.ARMKeyBox.MaxLength = 5
        Me.ARMKeyBox.Name = "ARMKeyBox"
        Me.ARMKeyBox.Size = New System.Drawing.Size(56, 19)
        Me.ARMKeyBox.TabIndex = 43
        Me.ARMKeyBox.Text = "V"
        Me.ARMKeyBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CheckLow
        '
        Me.CheckLow.AutoSize = True
        Me.CheckLow.Checked = True
        Me.CheckLow.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckLow.Location = New System.Drawing.Point(12, 114)
        Me.CheckLow.Name = "CheckLow"
        Me.CheckLow.Size = New System.Drawing.Size(171, 16)
        Me.CheckLow.TabIndex = 52
        Me.CheckLow.Text = "演出を省略して軽さを優先する"
        Me.CheckLow.UseVisualStyleBackColor = True
        '
        'CheckPriority
        '
        Me.CheckPriority.AutoSize = True
        Me.CheckPriority.Checked = True
        Me.CheckPriority.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckPriority.Location = New System.Drawing.Point(12, 136)
        Me.CheckPriority.Name = "CheckPriority"
        Me.CheckPriority.Size = New System.Drawing.Size(178, 16)
        Me.CheckPriority.TabIndex = 53
        Me.CheckPriority.Text = "優先度「リアルタイム」で起動する"
        Me.CheckPriority.UseVisualStyleBackColor = True
        '
        'CheckFull
        '
        Me.CheckFull.AutoSize = True
        Me.CheckFull.Location = New System.Drawing.Point(12, 72)
        Me.CheckFull.Name = "CheckFull"
        Me.CheckFull.Size = New System.Drawing.Size(138, 16)
        Me.CheckFull.TabIndex = 54
        Me.CheckFull.Text = "フルスクリーンで起動する"
        Me.CheckFull.UseVisualStyleBackColor = True
        '
        'CheckXbox
        '
        Me.CheckXbox.AutoSize = True
        Me.CheckXbox.Checked = True
        Me.CheckXbox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckXbox.Location = New System.Drawing.Point(558, 28)
        Me.CheckXbox.Name = "CheckXbox"
        Me.CheckXbox.Size = New System.Drawing.Size(49, 16)
        Me.CheckXbox.TabIndex = 55
        Me.CheckXbox.Text = "Xbox"
        Me.CheckXbox.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(241, 43)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(142, 11)
        Me.Label2.TabIndex = 56
        Me.Label2.Text = "(クリック→割り当てるキーを押す)"
        '
        'CheckSkip
        '
        Me.CheckSkip.AutoSize = True
        Me.CheckSkip.Location = New System.Drawing.Point(12, 187)
        Me.CheckSkip.Name = "CheckSkip"
        Me.CheckSkip.Size = New System.Drawing.Size(136, 16)
        Me.CheckSkip.TabIndex = 57
        Me.CheckSkip.Text = "起動後即座に開始する"
        Me.CheckSkip.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(203, 182)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(77, 12)
        Me.Label3.TabIndex = 58
        Me.Label3.Text = "振り向きショット"
        '
        'RshotKeyBox
        '
        Me.RshotKeyBox.Location = New System.Drawing.Point(314, 180)
        Me.RshotKeyBox.MaxLength = 5
        Me.RshotKeyBox.Name = "RshotKeyBox"
        Me.RshotKeyBox.Size = New System.Drawing.Size(56, 19)
        Me.RshotKeyBox.TabIndex = 59
        Me.RshotKeyBox.Text = "A"
        Me.RshotKeyBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Cnolimitmode
        '
        Me.Cnolimitmode.AutoSize = True
        Me.Cnolimitmode.Location = New System.Drawing.Point(12, 229)
        Me.Cnolimitmode.Name = "Cnolimitmode"
        Me.Cnolimitmode.Size = New System.Drawing.Size(103, 16)
        Me.Cnolimitmode.TabIndex = 60
        Me.Cnolimitmode.Text = "FPS上限の解除"
        Me.Cnolimitmode.UseVisualStyleBackColor = True
        '
        'StagenumBox
        '
        Me.StagenumBox.Location = New System.Drawing.Point(33, 263)
        Me.StagenumBox.MaxLength = 5
        Me.StagenumBox.Name = "StagenumBox"
        Me.StagenumBox.Size = New System.Drawing.Size(123, 19)
        Me.StagenumBox.TabIndex = 61
        Me.StagenumBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(26, 248)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(134, 12)
        Me.Label4.TabIndex = 62
        Me.Label4.Text = "ステージセレクト(半角数字)"
        '
        'resetKeyBox
        '
        Me.resetKeyBox.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.resetKeyBox.Location = New System.Drawing.Point(314, 226)
        Me.resetKeyBox.MaxLength = 5
        Me.resetKeyBox.Name = "resetKeyBox"
        Me.resetKeyBox.Size = New System.Drawing.Size(56, 19)
        Me.resetKeyBox.TabIndex = 63
        Me.resetKeyBox.Text = "R"
        Me.resetKeyBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(203, 227)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(37, 12)
        Me.Label5.TabIndex = 64
        Me.Label5.Text = "リセット"
        '
        'CheckReplay
        '
        Me.CheckReplay.AutoSize = True
        Me.CheckReplay.Location = New System.Drawing.Point(12, 209)
        Me.CheckReplay.Name = "CheckReplay"
        Me.CheckReplay.Size = New System.Drawing.Size(147, 16)
        Me.CheckReplay.TabIndex = 65
        Me.CheckReplay.Text = "リプレイずれの強引な予防"
        Me.CheckReplay.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(10, 172)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 12)
        Me.Label6.TabIndex = 66
        Me.Label6.Text = "デバッグ"
        '
        'Form1
        '
        Me.AcceptButton = Me.bSaveAndRun
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Menu
        Me.ClientSize = New System.Drawing.Size(634, 451)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.CheckReplay)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.resetKeyBox)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.StagenumBox)
        Me.Controls.Add(Me.Cnolimitmode)
        Me.Controls.Add(Me.RshotKeyBox)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.CheckSkip)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.CheckXbox)
        Me.Controls.Add(Me.CheckFull)
        Me.Controls.Add(Me.CheckPriority)
        Me.Controls.Add(Me.CheckLow)
        Me.Controls.Add(Me.bReset)
        Me.Controls.Add(Me.bSaveAndRun)
        Me.Controls.Add(Me.UKeyBox)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.LKeyBox)
        Me.Controls.Add(Me.RKeyBox)
        Me.Controls.Add(Me.DKeyBox)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.ARMKeyBox)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.PauseKeyBox)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.BombKeyBox)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.WeaponKeyBox)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.ShotKeyBox)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.CBox13)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.CBox12)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.CBox11)
        Me.Controls.Add(Me.CBox10)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label09)
        Me.Controls.Add(Me.CBox9)
        Me.Controls.Add(Me.CBox8)
        Me.Controls.Add(Me.Label08)
        Me.Controls.Add(Me.Label07)
        Me.Controls.Add(Me.CBox7)
        Me.Controls.Add(Me.CBox6)
        Me.Controls.Add(Me.Label06)
        Me.Controls.Add(Me.Label05)
        Me.Controls.Add(Me.CBox5)
        Me.Controls.Add(Me.CBox4)
        Me.Controls.Add(Me.Label04)
        Me.Controls.Add(Me.Label03)
        Me.Controls.Add(Me.CBox3)
        Me.Controls.Add(Me.CBox2)
        Me.Controls.Add(Me.Label02)
        Me.Controls.Add(Me.Label01)
        Me.Controls.Add(Me.CheckFPS)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.AsobiBox)
        Me.Controls.Add(Me.CheckPad)
        Me.Controls.Add(Me.CheckNight)
        Me.Controls.Add(Me.CBox1)
        Me.Controls.Add(Me.bSave)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "設定・キーアサイン"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents bSave As System.Windows.Forms.Button
    Friend WithEvents CBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckNight As System.Windows.Forms.CheckBox
    Friend WithEvents CheckPad As System.Windows.Forms.CheckBox
    Friend WithEvents AsobiBox As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CheckFPS As System.Windows.Forms.CheckBox
    Friend WithEvents Label01 As System.Windows.Forms.Label
    Friend WithEvents Label02 As System.Windows.Forms.Label
    Friend WithEvents CBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents CBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents Label04 As System.Windows.Forms.Label
    Friend WithEvents Label03 As System.Windows.Forms.Label
    Friend WithEvents CBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents CBox8 As System.Windows.Forms.ComboBox
    Friend WithEvents Label08 As System.Windows.Forms.Label
    Friend WithEvents Label07 As System.Windows.Forms.Label
    Friend WithEvents CBox7 As System.Windows.Forms.ComboBox
    Friend WithEvents CBox6 As System.Windows.Forms.ComboBox
    Friend WithEvents Label06 As System.Windows.Forms.Label
    Friend WithEvents Label05 As System.Windows.Forms.Label
    Friend WithEvents CBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents CBox12 As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents CBox11 As System.Windows.Forms.ComboBox
    Friend WithEvents CBox10 As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label09 As System.Windows.Forms.Label
    Friend WithEvents CBox9 As System.Windows.Forms.ComboBox
    Friend WithEvents CBox13 As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents ShotKeyBox As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents WeaponKeyBox As System.Windows.Forms.TextBox
    Friend WithEvents BombKeyBox As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents PauseKeyBox As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents UKeyBox As System.Windows.Forms.TextBox
    Friend WithEvents DKeyBox As System.Windows.Forms.TextBox
    Friend WithEvents RKeyBox As System.Windows.Forms.TextBox
    Friend WithEvents LKeyBox As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents bSaveAndRun As System.Windows.Forms.Button
    Friend WithEvents bReset As System.Windows.Forms.Button
    Friend WithEvents ARMKeyBox As System.Windows.Forms.TextBox
    Friend WithEvents CheckLow As System.Windows.Forms.CheckBox
    Friend WithEvents CheckPriority As System.Windows.Forms.CheckBox
    Friend WithEvents CheckFull As System.Windows.Forms.CheckBox
    Friend WithEvents CheckXbox As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CheckSkip As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents RshotKeyBox As System.Windows.Forms.TextBox
    Friend WithEvents Cnolimitmode As System.Windows.Forms.CheckBox
    Friend WithEvents StagenumBox As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents resetKeyBox As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CheckReplay As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label

End Class
