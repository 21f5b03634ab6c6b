''' <summary>
''' Checks the prestige screen: the points gained from berries, turning them into a multiplier while
''' resetting the run, buying tick speed and the buy-max option with points, the hard reset and the
''' help page. The price steps and gain steps are checked against worked values from the shown
''' numbers. Points and prices stay in the prestige instance and are read by Form1 and shop.
''' </summary>
Public Class PrestigeTests
    <Fact>
    Public Sub PrestigeTurnsTheGainIntoPointsAndAMultiplierAndResetsTheRun()
        Play(Sub()
                 With Forms.Form1
                     .berries = 20000
                     .bpt = 7
                     .clickVal = 4
                     .Button4.PerformClick()
                 End With
                 With Forms.prestige
                     ' Point Gain is refreshed by the prestige screen's own timer, so a tick must
                     ' pass first.
                     Wait(1100)
                     ' 20000 berries give 21 points.
                     Assert.Equal("Point Gain: 21", .Label6.Text)
                     .Button3.PerformClick()
                     Assert.Equal(21, .prestigePts)
                     ' The multiplier is 1 plus a tenth of the points, rounded: 1 + 2.1 gives 3x.
                     Assert.Equal({"Prestige Points: 21", "Multiplier: 3x", "Point Gain: 0", "Next Prestige: 3"}, { .Label1.Text, .Label7.Text, .Label6.Text, .Label8.Text})
                     Assert.False(.Visible)
                 End With
                 With Forms.Form1
                     ' Prestige empties berries and berries per tick, puts the click value back to
                     ' 1 and keeps the new multiplier.
                     Assert.Equal({0, 0, 1, 3}, { .berries, .bpt, .clickVal, .multiplier})
                     Assert.True(.Visible)
                 End With
             End Sub)
    End Sub

    <Fact>
    Public Sub PointGainStepsUpWithTheBerriesToAtMostFifty()
        Play(Sub()
                 Dim gains As New List(Of Integer)
                 For Each berries In {99, 100, 1200, 10999, 11000, 220000, 10000000}
                     Forms.Form1.berries = berries
                     ' Clearing the gain before each tick makes the recorded value come only from
                     ' that tick.
                     Forms.prestige.prestigePtGain = 0
                     Raise(Forms.prestige, "Timer1_Tick")
                     gains.Add(Forms.prestige.prestigePtGain)
                 Next
                 ' The gain rises by steps with the berries and is capped at 50, which the label
                 ' marks as (max).
                 Assert.Equal({0, 1, 3, 11, 12, 23, 50}, gains)
                 Assert.Equal("Point Gain: 50 (max)", Forms.prestige.Label6.Text)
             End Sub)
    End Sub

    <Fact>
    Public Sub PrestigeUpgradesCostPointsAndAreRefusedWhenTheyCannotBeHad()
        Play(Sub()
                 Forms.Form1.Button4.PerformClick()
                 With Forms.prestige
                     .Button3.PerformClick()
                     .Button1.PerformClick()
                     .Button2.PerformClick()
                     ' With 0 points, prestige and both upgrades are refused, each with a box.
                     Assert.Equal({"You need to gain more than 0 points to prestige, silly!", "You cannot afford this item!", "You cannot afford this item!"}, Messages)
                     Assert.Equal(1000, Forms.Form1.tickspeed)
                     Assert.False(Forms.shop.maxEnabled)
                     .prestigePts = 2000
                     For i = 1 To 12
                         .Button1.PerformClick()
                     Next
                     ' Eleven buys; the twelfth costs 850 against the 318 points left, so it is
                     ' refused with a fourth message.
                     Assert.Equal(11, .tsBought)
                     ' Each step takes 50 ms: 1000 − 11 × 50 = 450.
                     Assert.Equal(450, Forms.Form1.tickspeed)
                     ' Each price is 1.5 times the last, rounded half to even: 15 × 1.5 = 22.5
                     ' gives 22, 33 × 1.5 = 49.5 gives 50, 567 × 1.5 = 850.5 gives 850. They total
                     ' 1682.
                     Assert.Equal(2000 - (10 + 15 + 22 + 33 + 50 + 75 + 112 + 168 + 252 + 378 + 567), .prestigePts)
                     Assert.Equal("Price: 850p", .Label2.Text)
                     Assert.Equal(4, Messages.Count)
                     .Button2.PerformClick()
                     .Button2.PerformClick()
                     ' The first press costs 50 and turns buy max on; the second takes no points
                     ' and adds one message.
                     Assert.True(Forms.shop.maxEnabled)
                     Assert.Equal(318 - 50, .prestigePts)
                     ' The multiplier follows the points left: 1 + 268 / 10 = 27.8, rounded to 28.
                     Assert.Equal(Math.Round(1 + 268 / 10), Forms.Form1.multiplier)
                     Assert.Equal(5, Messages.Count)
                 End With
             End Sub)
    End Sub

    <Fact>
    Public Sub HardResetNeedsConfirmThenResetsEverything()
        Play(Sub()
                 Forms.Form1.Button2.PerformClick()
                 Forms.shop.Button1.PerformClick()
                 Forms.shop.Button6.PerformClick()
                 Forms.Form1.Button4.PerformClick()
                 Dim used = Forms.prestige
                 ' Sixty points buy one tick-speed step, taking the tick to 950 ms.
                 used.prestigePts = 60
                 used.Button1.PerformClick()
                 Typed = "confirm"
                 used.Button4.PerformClick()
                 ' Lower-case "confirm" is refused and nothing is reset.
                 Assert.Equal(950, Forms.Form1.tickspeed)
                 Typed = "CONFIRM"
                 used.Button4.PerformClick()
                 ' The used prestige instance is disposed, so Forms hands out new instances with
                 ' starting values.
                 Assert.True(used.IsDisposed)
                 With Forms.Form1
                     Assert.Equal({0, 0, 1, 1000, 1}, { .berries, .bpt, .multiplier, .tickspeed, .clickVal})
                     Assert.True(.Visible)
                 End With
                 Assert.Equal({0, 25}, {Forms.shop.basketBought, Forms.shop.basketPrice})
                 ' The basket price of 25 and the tick-speed price of 10 are the starting prices.
                 Assert.Equal({0, 0, 10}, {Forms.prestige.prestigePts, Forms.prestige.tsBought, Forms.prestige.tsPrice})
             End Sub)
    End Sub

    <Fact>
    Public Sub HelpPageOpensFromPrestigeAndExitReturns()
        Play(Sub()
                 Forms.Form1.Button4.PerformClick()
                 Forms.prestige.Button5.PerformClick()
                 Dim help = Forms.prestigehelp
                 Assert.True(help.Visible)
                 ' Button5 swaps prestige for its help page, and the help's Button1 disposes the
                 ' help and brings prestige back.
                 Assert.False(Forms.prestige.Visible)
                 Assert.NotNull(help.PictureBox1.Image)
                 help.Button1.PerformClick()
                 Assert.True(help.IsDisposed)
                 Assert.True(Forms.prestige.Visible)
                 Forms.prestige.Button6.PerformClick()
                 Assert.True(Forms.Form1.Visible)
             End Sub)
    End Sub
End Class
