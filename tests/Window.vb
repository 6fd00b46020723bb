' Forms share config.lua in this folder and one UI thread: the tests run one at a time.
<Assembly: Xunit.v3.Parallelization(Mode:=Xunit.Sdk.ParallelMode.None)>

''' <summary>
''' Starts Form1 as the program does, from its own folder, over a given config.lua or none.
''' </summary>
Module Window
    Public Function Open(Optional lua As String = Nothing) As Form1
        Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
        File.Delete("config.lua")
        If lua IsNot Nothing Then File.WriteAllText("config.lua", lua)
        Dim form As New Form1()
        form.Show()
        Return form
    End Function

    ''' <summary>Presses a key in a box, as the keyboard does.</summary>
    Public Sub Press(box As Control, key As Keys)
        GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
            Invoke(box, {New KeyEventArgs(key)})
    End Sub

    ''' <summary>Types text into a box and leaves it for 設定を保存.</summary>
    Public Sub Type(form As Form1, box As TextBox, text As String)
        box.Focus()
        box.Text = text
        form.bSave.Focus()
    End Sub

    Public Function Saved() As String()
        Return File.ReadAllLines("config.lua")
    End Function
End Module
