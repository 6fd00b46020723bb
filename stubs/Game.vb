''' <summary>
''' Stand-in for the game that 保存して起動 starts, a host program that can't be had here. Like the
''' game, it reads config.lua from its working folder; it writes that text to game.log in the same
''' folder, and does nothing more.
''' </summary>
Module Program
    Sub Main()
        IO.File.WriteAllText("game.log", IO.File.ReadAllText("config.lua"))
    End Sub
End Module
