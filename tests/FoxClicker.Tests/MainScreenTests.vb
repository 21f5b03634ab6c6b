Imports System.Diagnostics
Imports System.IO

''' <summary>
''' Checks the main screen: its starting labels and menus, earnings from clicks and timer ticks
''' under the multiplier, the tick speed bought on the prestige screen, the help texts, and that
''' closing any of the three main screens disposes all three. Most tests run through Play on the
''' shared game thread. TheGameStartsAsItsOwnProgram instead starts the built FoxClicker.exe under
''' mono as a separate process and watches it from outside.
''' </summary>
Public Class MainScreenTests
    <Fact>
    Public Sub StartShowsTheMainScreen()
        Play(Sub()
                 ' The labels take their values at the first tick.
                 Wait(1100)
                 With Forms.Form1
                     Assert.Equal("Berry Clicker", .Text)
                     ' A new game holds 500 berries; the click and tick tests measure their gains
                     ' from this base.
                     Assert.Equal("Berries: 500", .BerryLabel.Text)
                     Assert.Equal("Berries/Tick: 0", .Label1.Text)
                     Assert.Equal("Tick Speed: 1000ms", .Label2.Text)
                     Assert.NotNull(.PictureBox1.Image)
                     Assert.Equal({"Options", "Stats"}, { .ToolStripButton1.Text, .ToolStripButton2.Text})
                     Assert.Equal({"Save Game", "Load Game"}, .ToolStripButton3.DropDownItems.Cast(Of ToolStripItem).Select(Function(i) i.Text))
                     Assert.Equal(6, .ToolStripDropDownButton1.DropDownItems.Count)
                     Assert.Equal({"<   STORE   <", ">   PRESTIGE", "V   LOTTERY"}, { .Button2.Text, .Button4.Text, .Button3.Text})
                 End With
             End Sub)
    End Sub

    <Fact>
    Public Sub TheGameStartsAsItsOwnProgram()
        ' The path is wrapped in quotes so that a folder name with spaces still reaches mono as
        ' one argument. Standard output is redirected so it can be searched afterwards.
        Dim game = Process.Start(New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "FoxClicker.exe") & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Try
            ' WaitForExit returns True only if the process ended within 4 s, and that counts as a
            ' failure.
            Assert.False(game.WaitForExit(4000), "the game ended by itself")
        Finally
            ' The Finally kills the game even when the assertion fails, so no stray process
            ' outlives the test.
            game.Kill()
        End Try
        ' Anything the game printed containing "Exception" during its 4 s fails the test.
        Assert.DoesNotContain("Exception", game.StandardOutput.ReadToEnd())
    End Sub

    <Fact>
    Public Sub ClickingTheBerryEarnsClickValueTimesMultiplier()
        Play(Sub()
                 With Forms.Form1
                     .clickVal = 3
                     .multiplier = 2
                     Click(.PictureBox1)
                     ' Each click pays 3 × 2 = 6, so 500 becomes 506 and stats records 1 click and
                     ' 6 berries earned.
                     Assert.Equal(506, .berries)
                     Assert.Equal("Berries: 506", .BerryLabel.Text)
                 End With
                 Assert.Equal(1, Forms.stats.bClicked)
                 Assert.Equal(6, Forms.stats.bEarned)
             End Sub)
    End Sub

    <Fact>
    Public Sub TicksPayBerriesPerTickTimesMultiplier()
        Play(Sub()
                 With Forms.Form1
                     .bpt = 5
                     .multiplier = 3
                     ' 1100 ms covers at least one 1000 ms tick, and possibly two depending on
                     ' when the timer started, so the tests below check only a multiple of the
                     ' per-tick pay.
                     Wait(1100)
                     Assert.True(.berries > 500)
                     ' Each tick pays 5 × 3 = 15 berries.
                     Assert.Equal(0, (.berries - 500) Mod 15)
                     ' Every berry above 500 came from ticks, and each one is counted as earned.
                     Assert.Equal(.berries - 500, Forms.stats.bEarned)
                     Assert.Equal("Berries: " & .berries, .BerryLabel.Text)
                     Assert.Equal("Berries/Tick: 15", .Label1.Text)
                 End With
             End Sub)
    End Sub

    <Fact>
    Public Sub TheTimerFollowsTheTickSpeedBoughtOnThePrestigeScreen()
        Play(Sub()
                 Forms.prestige.prestigePts = 10
                 Forms.Form1.Button4.PerformClick()
                 ' Ten points buy one tick-speed step, which takes 50 ms off the tick; Button6
                 ' then returns to Form1.
                 Forms.prestige.Button1.PerformClick()
                 Forms.prestige.Button6.PerformClick()
                 ' The new interval and its label appear only after a tick.
                 Wait(1100)
                 Assert.Equal(950, Forms.Form1.Timer1.Interval)
                 Assert.Equal("Tick Speed: 950ms", Forms.Form1.Label2.Text)
             End Sub)
    End Sub

    <Fact>
    Public Sub HelpMenuExplainsEachScreen()
        Play(Sub()
                 With Forms.Form1
                     For Each item In { .MainScreenToolStripMenuItem, .StoreToolStripMenuItem, .PrestigeToolStripMenuItem, .LotteryToolStripMenuItem, .HowToPlayToolStripMenuItem}
                         item.PerformClick()
                     Next
                 End With
                 ' Four items show one box each, at indexes 0 to 3. How to play shows three, at 4
                 ' to 6, which makes seven.
                 Assert.Equal(7, Messages.Count)
                 Assert.StartsWith("The main screen", Messages(0))
                 Assert.StartsWith("The store", Messages(1))
                 Assert.Contains("prestige", Messages(2))
                 Assert.Contains("lottery", Messages(3))
                 Assert.StartsWith("I see you may be a new player!", Messages(4))
                 Assert.Contains("made 500 berries", Messages(6))
             End Sub)
    End Sub

    <Theory>
    <InlineData("Form1")>
    <InlineData("shop")>
    <InlineData("prestige")>
    Public Sub ClosingAScreenEndsTheGame(screen As String)
        Play(Sub()
                 Dim main = Forms.Form1
                 Dim store = Forms.shop
                 Dim prestige = Forms.prestige
                 ' Opening the shop, going back, then opening prestige makes sure all three
                 ' screens exist before one is closed.
                 main.Button2.PerformClick()
                 store.Button6.PerformClick()
                 main.Button4.PerformClick()
                 ' CallByName fetches the default instance named by the theory's argument.
                 CType(CallByName(Forms, screen, CallType.Get), Form).Close()
                 ' Closing any one of them disposes all three, unlike options and stats, which
                 ' only hide.
                 Assert.True(main.IsDisposed)
                 Assert.True(store.IsDisposed)
                 Assert.True(prestige.IsDisposed)
             End Sub)
    End Sub
End Class
