Imports System.IO

''' <summary>
''' Checks saving to and loading from mySave.txt in the Documents folder of the machine's user,
''' which the game writes as 35 lines. xUnit makes one instance of the class per test, so the fields
''' capture the file as it was before that test, and Dispose restores it afterwards. Load reads the
''' path from an input box, which Typed answers, and a broken file gives a message and leaves the
''' values unchanged.
''' </summary>
Public Class SaveAndLoadTests
    Implements IDisposable

    Private ReadOnly saveFile As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "mySave.txt")
    ''' <summary>
    ''' Nothing marks that no file existed, which Dispose reads as a reason to delete.
    ''' </summary>
    Private ReadOnly playersSave As String = If(File.Exists(saveFile), File.ReadAllText(saveFile), Nothing)

    ''' <summary>
    ''' Puts back the save the machine's player had, if any.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        If playersSave Is Nothing Then File.Delete(saveFile) Else File.WriteAllText(saveFile, playersSave)
    End Sub

    <Fact>
    Public Sub SaveGameWritesMySaveInDocumentsAndSaysWhere()
        Play(Sub()
                 Forms.Form1.berries = 1234
                 Forms.Form1.SaveGameToolStripMenuItem.PerformClick()
                 ' The message names the file with a backslash separator.
                 Assert.Equal({"Saved to: " & Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\mySave.txt"}, Messages)
                 Dim lines = File.ReadAllLines(saveFile)
                 Assert.Equal(35, lines.Length)
                 ' The first line holds the berries and the sixth the theme.
                 Assert.Equal({"1234", "1", "0", "1000", "1", "blue", "True"}, lines.Take(7))
             End Sub)
    End Sub

    <Fact>
    Public Sub LoadGameBringsBackEverySavedValue()
        Play(Sub()
                 Forms.Form1.berries = 777
                 Forms.Form1.tickspeed = 800
                 Forms.Form1.theme = "green"
                 Forms.options.roll = False
                 Forms.prestige.tsPrice = 22
                 Forms.shop.maxEnabled = True
                 Forms.shop.wormholePrice = 225000
                 Forms.stats.lGained = 40
                 Forms.Form1.SaveGameToolStripMenuItem.PerformClick()
             End Sub)
        ' The second Play starts a new game, so every asserted value can only have come from the
        ' file.
        Play(Sub()
                 ' The load asks for a path in a box, and this answers it.
                 Typed = saveFile
                 Forms.Form1.LoadGameToolStripMenuItem.PerformClick()
                 Assert.Equal({777, 800}, {Forms.Form1.berries, Forms.Form1.tickspeed})
                 Assert.Equal("green", Forms.Form1.theme)
                 Assert.False(Forms.options.roll)
                 Assert.Equal(22, Forms.prestige.tsPrice)
                 Assert.True(Forms.shop.maxEnabled)
                 Assert.Equal(225000, Forms.shop.wormholePrice)
                 Assert.Equal(40, Forms.stats.lGained)
                 Wait(1100)
                 ' The timer takes the loaded tick speed only after a tick.
                 Assert.Equal(800, Forms.Form1.Timer1.Interval)
             End Sub)
        ' The first line is not a number and the file has far fewer than 35 lines.
        File.WriteAllLines(saveFile, {"lots", "1"})
        Play(Sub()
                 Typed = saveFile
                 Forms.Form1.LoadGameToolStripMenuItem.PerformClick()
                 Assert.StartsWith("This save could not be loaded: ", Messages.Last())
                 ' A failed load keeps the 500 berries of the new game.
                 Assert.Equal(500, Forms.Form1.berries)
             End Sub)
    End Sub
End Class
