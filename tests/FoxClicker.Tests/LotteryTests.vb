''' <summary>
''' Drives the lottery through its buttons and private reel state to check bets, payouts and the
''' counts kept by stats. Each test starts a fresh game through Play and opens the lottery with
''' Form1's Button3. From there a test either lets the real reels run and reads the outcome through
''' Result, or sets number1 and number2 and raises Slot3_Tick itself to force a payout branch.
''' Result follows each spin left running, so later steps such as resetting the berries happen only
''' after that spin has paid.
''' </summary>
Public Class LotteryTests
    ''' <summary>
    ''' Waits for the reels to stop, when the lottery writes the result.
    ''' </summary>
    Private Function Result() As String
        ' Polls at most 100 times with 50 ms waits, so about 5 s in all, and leaves as soon as
        ' none of Slot1, Slot2 or Slot3 is enabled.
        With Forms.lottery
            For i = 1 To 100
                Wait(50)
                If Not (.Slot1.Enabled OrElse .Slot2.Enabled OrElse .Slot3.Enabled) Then Exit For
            Next
            ' Label3 is returned even if the reels never stopped, and the caller's lookup or
            ' comparison then fails.
            Return .Label3.Text
        End With
    End Function

    <Fact>
    Public Sub SpinTakesTheBetAndPaysByTheReels()
        Play(Sub()
                 ' With 1000 berries a bet of a tenth is 100, which leaves 900 once it is taken.
                 Forms.Form1.berries = 1000
                 Forms.Form1.Button3.PerformClick()
                 With Forms.lottery
                     ' A new game starts on the blue theme, so the lottery takes LightBlue with a
                     ' LightSkyBlue accent.
                     Assert.Equal(Color.LightBlue, .BackColor)
                     Assert.Equal(Color.LightSkyBlue, .PictureBox2.BackColor)
                     .Button2.PerformClick()
                     Assert.Equal("Bet Amount: 100", .Label1.Text)
                     .Button1.PerformClick()
                     ' A second press while the reels turn takes no second bet.
                     .Button1.PerformClick()
                     Assert.Equal(900, Forms.Form1.berries)
                     Assert.Equal(100, Forms.stats.lSpent)
                     ' These are the payouts for a 100 bet at the rates the second test proves
                     ' with a 10 bet: nothing, 2x, 10x and 50x.
                     Dim pays As New Dictionary(Of String, Integer) From {{"Try again.", 0}, {"2 of a kind!", 200}, {"3 of a kind!", 1000}, {"Jackpot!!!", 5000}}
                     Assert.Equal(900 + pays(Result()), Forms.Form1.berries)
                     ' Both presses of Button1 together count as exactly one spin.
                     Assert.Equal(1, Forms.stats.lWon + Forms.stats.lLost)
                     ' Leaving disposes the lottery and shows Form1 again.
                     .Button5.PerformClick()
                     Assert.True(.IsDisposed)
                 End With
                 Assert.True(Forms.Form1.Visible)
             End Sub)
    End Sub

    <Fact>
    Public Sub ReelsPayFiftyForSevensTenForThreeTwoForAPairAndNothingElse()
        Play(Sub()
                 Forms.options.anim = False
                 Forms.Form1.Button3.PerformClick()
                 Dim lottery = Forms.lottery
                 ' A price of 10 makes every gain in seen equal ten times the rate of the outcome.
                 SetField(lottery, "price", 10)
                 Dim seen As New Dictionary(Of String, Integer)
                 ' Only reels one and two are set; the tick supplies the third. With 300 tries for
                 ' each pair, every outcome that pair allows turns up.
                 For Each reels In {({1, 1}), ({4, 4}), ({2, 3})}
                     For i = 1 To 300
                         SetField(lottery, "number1", reels(0))
                         SetField(lottery, "number2", reels(1))
                         Dim before = Forms.Form1.berries
                         ' Calls the handler directly, so the result and payout land at once
                         ' instead of after the reel timers run.
                         Raise(lottery, "Slot3_Tick")
                         ' Only the last gain is kept for each text, so seen ends with one entry
                         ' per distinct result.
                         seen(lottery.Label3.Text) = Forms.Form1.berries - before
                     Next
                 Next
                 ' Equality needs exactly these four keys, so each outcome must have appeared at
                 ' least once across the 900 tries.
                 Assert.Equal(New Dictionary(Of String, Integer) From {{"Jackpot!!!", 500}, {"2 of a kind!", 20}, {"3 of a kind!", 100}, {"Try again.", 0}}, seen)
             End Sub)
    End Sub

    <Fact>
    Public Sub BetsFollowTheChoiceAndRefuseWhatThePlayerCannotCover()
        Play(Sub()
                 Forms.options.anim = False
                 Forms.Form1.berries = 1000
                 Forms.Form1.Button3.PerformClick()
                 With Forms.lottery
                     .TextBox1.Text = "5"
                     ' With 1000 berries this choice gives a 500 bet.
                     .Button3.PerformClick()
                     Assert.Equal("Bet Amount: 500", .Label1.Text)
                     .Button1.PerformClick()
                     Assert.Equal(500, Forms.Form1.berries)
                     ' The spin must end before the berries are reset, or its payout would land on
                     ' top of the new 1000.
                     Result()
                     Forms.Form1.berries = 1000
                     .TextBox1.Text = "5"
                     .Button4.PerformClick()
                     ' This choice takes the whole 1000.
                     .Button1.PerformClick()
                     Assert.Equal(0, Forms.Form1.berries)
                     Result()
                     Forms.Form1.berries = 1000
                     .Button7.PerformClick()
                     Assert.Equal("Bet Amount: 0", .Label1.Text)
                     .Button1.PerformClick()
                     Result()
                     ' A 0 bet pays 0 on any outcome, yet it still counts as a spin.
                     Assert.Equal(1000, Forms.Form1.berries)
                     Assert.Equal(3, Forms.stats.lWon + Forms.stats.lLost)
                     ' The empty string and "ten" are refused as not numeric and "-5" as negative,
                     ' while 2000 is accepted even though only 1000 berries are held.
                     For Each typed In {"", "ten", "-5", "2000"}
                         .TextBox1.Text = typed
                         .Button6.PerformClick()
                     Next
                     Assert.Equal({"Your amount has to be numeric!", "Your amount has to be numeric!", "Your amount can not be negative!", "Selection Confirmed."}, Messages)
                     Assert.Equal("Bet Amount: 2000", .Label1.Text)
                     .Button1.PerformClick()
                     ' The amount is checked against the berries only at the spin, which is
                     ' refused and takes nothing.
                     Assert.Equal("Insufficient Funds", Messages.Last())
                     Assert.Equal(1000, Forms.Form1.berries)
                     ' One press of a bet button after a confirmed amount is enough.
                     .Button2.PerformClick()
                     .Button1.PerformClick()
                     ' A tenth of the 1000 berries.
                     Assert.Equal(900, Forms.Form1.berries)
                     Result()
                 End With
             End Sub)
    End Sub
End Class
