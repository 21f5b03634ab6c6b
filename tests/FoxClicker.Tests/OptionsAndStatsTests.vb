''' <summary>
''' Checks the options and stats windows. Options sets the theme colour across the screens and
''' toggles tooltips, animation and sound through its public fields, and the lottery reads the theme
''' when it opens. Closing either window hides it, so the same instance and its values remain. Stats
''' shows counts kept by Form1, shop and lottery, refreshed by its own timer.
''' </summary>
Public Class OptionsAndStatsTests
    <Fact>
    Public Sub OptionsChangeTheThemeTooltipsAnimationAndSound()
        Play(Sub()
                 Forms.Form1.ToolStripButton1.PerformClick()
                 Dim options = Forms.options
                 Assert.True(options.Visible)
                 ' Blue is the default selection.
                 Assert.Equal("Blue", options.ComboBox1.Text)
                 options.ComboBox1.SelectedIndex = 2
                 ' Index 2 is Yellow; the theme is stored in lower case and PaleGoldenrod goes to
                 ' all three screens that stay open.
                 Assert.Equal("yellow", Forms.Form1.theme)
                 Assert.Equal({Color.PaleGoldenrod, Color.PaleGoldenrod, Color.PaleGoldenrod}, {Forms.Form1.BackColor, Forms.shop.BackColor, Forms.prestige.BackColor})
                 ' Raising OnMouseEnter lets Form1 set the button's tooltip, which it does only
                 ' while roll is on.
                 Raise(Forms.Form1.Button2, "OnMouseEnter")
                 Assert.Equal("This will take you to the Shop screen.", Forms.Form1.ToolTip1.GetToolTip(Forms.Form1.Button2))
                 options.CheckBox3.Checked = False
                 Raise(Forms.Form1.Button2, "OnMouseEnter")
                 Assert.Equal("", Forms.Form1.ToolTip1.GetToolTip(Forms.Form1.Button2))
                 options.CheckBox1.Checked = False
                 Assert.False(Forms.options.sfx)
                 options.CheckBox2.Checked = False
                 Forms.Form1.Button3.PerformClick()
                 With Forms.lottery
                     ' The yellow theme gives the lottery Gold where blue gave LightSkyBlue.
                     Assert.Equal({Color.PaleGoldenrod, Color.Gold}, { .BackColor, .PictureBox1.BackColor})
                     .Button1.PerformClick()
                     ' With animation off, the result is shown within 600 ms.
                     Wait(600)
                     Assert.NotEqual("Choose your bet!", .Label3.Text)
                 End With
             End Sub)
    End Sub

    <Fact>
    Public Sub OptionsLiveOnAfterTheWindowIsClosed()
        Play(Sub()
                 Forms.Form1.ToolStripButton1.PerformClick()
                 Dim options = Forms.options
                 options.CheckBox3.Checked = False
                 ' The close is cancelled and the window is only hidden.
                 options.Close()
                 Assert.False(options.IsDisposed)
                 Assert.Same(options, Forms.options)
                 Assert.False(options.roll)
                 ' A loaded save sets the fields while the window is hidden.
                 options.sfx = False
                 Forms.Form1.ToolStripButton1.PerformClick()
                 ' Showing the window copies the fields back into the boxes: sfx False as just
                 ' set, anim still True, roll False.
                 Assert.Equal({False, True, False}, {options.CheckBox1.Checked, options.CheckBox2.Checked, options.CheckBox3.Checked})
             End Sub)
    End Sub

    <Fact>
    Public Sub StatsShowTheCountsAfterClicksPurchasesAndSpins()
        Play(Sub()
                 ' Animation is off so the spin is over within the 600 ms wait below.
                 Forms.options.anim = False
                 With Forms.Form1
                     Click(.PictureBox1)
                     ' Two clicks at a click value of 1 and a multiplier of 1 earn 2 berries.
                     Click(.PictureBox1)
                     .Button2.PerformClick()
                     ' One basket at its starting price of 25, recorded as berries spent.
                     Forms.shop.Button1.PerformClick()
                     Forms.shop.Button6.PerformClick()
                     .Button3.PerformClick()
                     ' A bet of a tenth of the berries: 500 + 2 − 25 = 477, giving 48.
                     Forms.lottery.Button2.PerformClick()
                     Forms.lottery.Button1.PerformClick()
                     Wait(600)
                     .ToolStripButton2.PerformClick()
                 End With
                 With Forms.stats
                     Assert.True(.Visible)
                     Assert.Equal({"Berries Earned: 2", "Berry Clicks: 2", "Berries Spent: 25", "Berries Bet: 48"}, { .Label1.Text, .Label2.Text, .Label3.Text, .Label6.Text})
                     ' Wins, losses and winnings depend on the random reels, so the labels are
                     ' compared with the fields.
                     Assert.Equal({"Lottery Wins: " & .lWon, "Lottery Losses: " & .lLost, "Lottery Winnings: " & .lGained}, { .Label4.Text, .Label5.Text, .Label7.Text})
                     Assert.Equal(1, .lWon + .lLost)
                     Forms.Form1.Show()
                     Click(Forms.Form1.PictureBox1)
                     Wait(1100)
                     ' The third click shows up on the next tick of the stats timer, within 1100
                     ' ms.
                     Assert.Equal("Berry Clicks: 3", .Label2.Text)
                 End With
             End Sub)
    End Sub

    <Fact>
    Public Sub StatsLiveOnAfterTheWindowIsClosed()
        Play(Sub()
                 Click(Forms.Form1.PictureBox1)
                 Forms.Form1.ToolStripButton2.PerformClick()
                 Dim stats = Forms.stats
                 stats.Close()
                 Assert.False(stats.IsDisposed)
                 Assert.Same(stats, Forms.stats)
                 ' The count survives because Close only hid the window.
                 Assert.Equal(1, stats.bClicked)
             End Sub)
    End Sub
End Class
