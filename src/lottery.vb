''' <summary>
''' Runs a three-reel slot game that spends and pays into the Form1.berries balance and adds its
''' totals to the stats counters. The player picks a bet mode with one of the bet buttons or a
''' confirmed custom amount, and Spin turns that mode into price, deducts it and starts Slot1. The
''' reels run in sequence: Slot1 stops and starts Slot2, Slot2 starts Slot3, and Slot3 compares
''' number1 to number3 and credits a multiple of price. With options.anim on, each reel first shows
''' ten cycling frames, counted in count; with it off, each reel settles on its first tick. Timer1
''' keeps the balance label and the proportional bet labels current.
''' </summary>
Public Class lottery
    ''' <summary>
    ''' The stake deducted at Spin and the base that every payout in Slot3_Tick multiplies, so it
    ''' must keep its value until the third reel stops.
    ''' </summary>
    Dim price As Integer
    ''' <summary>
    ''' Bet-mode flags. Each bet button and TextBox1_TextChanged leave exactly one of them True. All
    ''' start False.
    ''' </summary>
    Dim ten, fifty, hundred, cAmt, zero As Boolean
    Dim enteredAmt As String
    ''' <summary>
    ''' Set only by a successful Confirm. Until then it is 0, so custom mode bets 0 or the last
    ''' confirmed amount.
    ''' </summary>
    Dim confirmedAmt As Integer
    ''' <summary>
    ''' Animation frame per reel. These are kept between spins, so the cycle resumes where the last
    ''' spin left it.
    ''' </summary>
    Dim costume1, costume2, costume3 As Integer
    ''' <summary>
    ''' Results in 1 to 7. Three 1s is the jackpot.
    ''' </summary>
    Dim number1, number2, number3 As Integer
    ''' <summary>
    ''' One counter serves all three reels because only one reel timer runs at a time, and each reel
    ''' resets it to 0 before starting the next.
    ''' </summary>
    Dim count As Integer = 0

    ''' <summary>
    ''' All reels show the seven image until the first spin. Timer1 runs for the life of the form.
    ''' </summary>
    Private Sub lottery_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        PictureBox1.Image = My.Resources.Lotto7
        PictureBox2.Image = My.Resources.Lotto7
        PictureBox3.Image = My.Resources.Lotto7
        Timer1.Start()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' While a reel still turns, the running spin keeps its bet and price, so Spin does nothing.
        If Slot1.Enabled Or Slot2.Enabled Or Slot3.Enabled Then Exit Sub
        ' Dividing with / gives a Double, which is rounded to even when stored in the Integer: 25
        ' berries at a tenth gives 2.5, stored as 2, and 35 gives 3.5, stored as 4. If no flag is
        ' True, price keeps its last value, which is 0 at first.
        If ten = True Then
            price = Form1.berries / 10
        ElseIf fifty = True Then
            price = Form1.berries / 2
        ElseIf hundred = True Then
            price = Form1.berries
        ElseIf cAmt = True Then
            price = confirmedAmt
        ElseIf zero = True Then
            price = 0
        End If
        ' A zero bet always passes and wins nothing, since every payout is a multiple of price.
        If Form1.berries >= price Then
            Form1.berries -= price
            stats.lSpent += price
            ' Only the first reel is started here. Each later reel is started by the one before
            ' it.
            Slot1.Start()
        Else
            MsgBox("Insufficient Funds")
        End If
    End Sub
    ''' <summary>
    ''' Closing the form by any route, not just Button5, brings the main form back.
    ''' </summary>
    Private Sub lottery_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        Form1.Show()
    End Sub
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Me.Close()
        Form1.Show()
    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Clearing the box can raise TextChanged, which sets cAmt. That is why the flags are
        ' assigned after the clear, here and in the other bet buttons, so the chosen mode wins.
        TextBox1.Text = ""
        ten = True
        fifty = False
        hundred = False
        cAmt = False
        zero = False
        ' CInt rounds to even here, the same way price is derived in Button1_Click, so the label
        ' matches the amount Spin will take.
        Label1.Text = "Bet Amount: " & CInt(Form1.berries / 10)
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        TextBox1.Text = ""
        ten = False
        fifty = False
        hundred = False
        cAmt = False
        zero = True
        Label1.Text = "Bet Amount: 0"
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        TextBox1.Text = ""
        ten = False
        fifty = True
        hundred = False
        cAmt = False
        zero = False
        Label1.Text = "Bet Amount: " & CInt(Form1.berries / 2)
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        TextBox1.Text = ""
        ten = False
        fifty = False
        hundred = True
        cAmt = False
        zero = False
        Label1.Text = "Bet Amount: " & Form1.berries
    End Sub

    ''' <summary>
    ''' Typing selects custom mode at once, before Confirm, and each keystroke replaces enteredAmt.
    ''' </summary>
    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        ten = False
        fifty = False
        hundred = False
        cAmt = True
        zero = False
        enteredAmt = TextBox1.Text
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        ' enteredAmt is Nothing until the box is first edited, and IsNumeric then returns False,
        ' giving the numeric message.
        If IsNumeric(enteredAmt) = True Then
            If TextBox1.Text = "" Then
                MsgBox("Your amount can not be nothing!")
                TextBox1.Text = ""
            ElseIf enteredAmt.IndexOf("-") > -1 Then
                MsgBox("Your amount can not be negative!")
                TextBox1.Text = ""
            ElseIf CDbl(enteredAmt) > Integer.MaxValue Then
                MsgBox("Your amount is too large!")
                TextBox1.Text = ""
            Else
                MsgBox("Selection Confirmed.")
                ' IsNumeric accepts fractions, so 2.5 is rounded to 2 here.
                confirmedAmt = CInt(enteredAmt)
                Label1.Text = "Bet Amount: " & confirmedAmt
            End If
        Else
            MsgBox("Your amount has to be numeric!")
            TextBox1.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Only the proportional modes are recomputed here, because their bet follows the balance. The
    ''' custom and zero labels are fixed when chosen.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Label4.Text = "Berries: " & Form1.berries
        If ten = True Then
            Label1.Text = "Bet Amount: " & CInt(Form1.berries / 10)
        ElseIf fifty = True Then
            Label1.Text = "Bet Amount: " & CInt(Form1.berries / 2)
        ElseIf hundred = True Then
            Label1.Text = "Bet Amount: " & Form1.berries
        End If
    End Sub

    Private Sub Slot1_Tick(sender As Object, e As EventArgs) Handles Slot1.Tick
        ' A number is drawn on every tick, but only the one from the stopping tick is kept.
        ' Next(1, 8) yields 1 to 7.
        Dim randNum As Random = New Random
        number1 = randNum.Next(1, 8)
        If options.anim = True Then
            ' Ten ticks animate, then the eleventh stops the reel.
            If count < 10 Then
                ' The frame steps 1 to 8 and wraps to 1. Frame 8 has no image branch, so the
                ' previous picture stays for that tick. The first spin starts from 0, so its first
                ' frame is 1.
                If costume1 < 8 Then
                    costume1 += 1
                ElseIf costume1 = 8 Then
                    costume1 = 1
                End If
                If costume1 = 1 Then
                    PictureBox1.Image = My.Resources.Lotto7
                ElseIf costume1 = 2 Then
                    PictureBox1.Image = My.Resources.LottoCherry
                ElseIf costume1 = 3 Then
                    PictureBox1.Image = My.Resources.LottoDollarSign
                ElseIf costume1 = 4 Then
                    PictureBox1.Image = My.Resources.LottoGold
                ElseIf costume1 = 5 Then
                    PictureBox1.Image = My.Resources.LottoMoneyBag
                ElseIf costume1 = 6 Then
                    PictureBox1.Image = My.Resources.LottoTokenStack
                ElseIf costume1 = 7 Then
                    PictureBox1.Image = My.Resources.LottoBell
                End If
                count += 1

            Else
                Slot1.Stop()
                ' The result-to-image mapping differs from the animation order. The payout depends
                ' only on number1, so the image is display only.
                If number1 = 1 Then
                    PictureBox1.Image = My.Resources.Lotto7
                ElseIf number1 = 2 Then
                    PictureBox1.Image = My.Resources.LottoBell
                ElseIf number1 = 3 Then
                    PictureBox1.Image = My.Resources.LottoCherry
                ElseIf number1 = 4 Then
                    PictureBox1.Image = My.Resources.LottoDollarSign
                ElseIf number1 = 5 Then
                    PictureBox1.Image = My.Resources.LottoMoneyBag
                ElseIf number1 = 6 Then
                    PictureBox1.Image = My.Resources.LottoTokenStack
                ElseIf number1 = 7 Then
                    PictureBox1.Image = My.Resources.LottoGold
                End If
                ' Reset so that Slot2 starts its own ten frames from zero.
                count = 0
                Slot2.Start()
            End If
        Else
            ' With animation off, the reel stops on its first tick and count is left untouched.
            Slot1.Stop()
            If number1 = 1 Then
                PictureBox1.Image = My.Resources.Lotto7
            ElseIf number1 = 2 Then
                PictureBox1.Image = My.Resources.LottoBell
            ElseIf number1 = 3 Then
                PictureBox1.Image = My.Resources.LottoCherry
            ElseIf number1 = 4 Then
                PictureBox1.Image = My.Resources.LottoDollarSign
            ElseIf number1 = 5 Then
                PictureBox1.Image = My.Resources.LottoMoneyBag
            ElseIf number1 = 6 Then
                PictureBox1.Image = My.Resources.LottoTokenStack
            ElseIf number1 = 7 Then
                PictureBox1.Image = My.Resources.LottoGold
            End If
            Slot2.Start()
        End If
    End Sub

    Private Sub Slot2_Tick(sender As Object, e As EventArgs) Handles Slot2.Tick
        Dim randNum As Random = New Random
        ' Same steps as Slot1_Tick, but for the second reel and its own frame counter.
        number2 = randNum.Next(1, 8)
        If options.anim = True Then
            If count < 10 Then
                If costume2 < 8 Then
                    costume2 += 1
                ElseIf costume2 = 8 Then
                    costume2 = 1
                End If
                If costume2 = 1 Then
                    PictureBox2.Image = My.Resources.Lotto7
                ElseIf costume2 = 2 Then
                    PictureBox2.Image = My.Resources.LottoCherry
                ElseIf costume2 = 3 Then
                    PictureBox2.Image = My.Resources.LottoDollarSign
                ElseIf costume2 = 4 Then
                    PictureBox2.Image = My.Resources.LottoGold
                ElseIf costume2 = 5 Then
                    PictureBox2.Image = My.Resources.LottoMoneyBag
                ElseIf costume2 = 6 Then
                    PictureBox2.Image = My.Resources.LottoTokenStack
                ElseIf costume2 = 7 Then
                    PictureBox2.Image = My.Resources.LottoBell
                End If
                count += 1

            Else
                Slot2.Stop()
                If number2 = 1 Then
                    PictureBox2.Image = My.Resources.Lotto7
                ElseIf number2 = 2 Then
                    PictureBox2.Image = My.Resources.LottoBell
                ElseIf number2 = 3 Then
                    PictureBox2.Image = My.Resources.LottoCherry
                ElseIf number2 = 4 Then
                    PictureBox2.Image = My.Resources.LottoDollarSign
                ElseIf number2 = 5 Then
                    PictureBox2.Image = My.Resources.LottoMoneyBag
                ElseIf number2 = 6 Then
                    PictureBox2.Image = My.Resources.LottoTokenStack
                ElseIf number2 = 7 Then
                    PictureBox2.Image = My.Resources.LottoGold
                End If
                count = 0
                ' Slot3 starts with count already back at 0 from the line above.
                Slot3.Start()
            End If
        Else
            Slot2.Stop()
            If number2 = 1 Then
                PictureBox2.Image = My.Resources.Lotto7
            ElseIf number2 = 2 Then
                PictureBox2.Image = My.Resources.LottoBell
            ElseIf number2 = 3 Then
                PictureBox2.Image = My.Resources.LottoCherry
            ElseIf number2 = 4 Then
                PictureBox2.Image = My.Resources.LottoDollarSign
            ElseIf number2 = 5 Then
                PictureBox2.Image = My.Resources.LottoMoneyBag
            ElseIf number2 = 6 Then
                PictureBox2.Image = My.Resources.LottoTokenStack
            ElseIf number2 = 7 Then
                PictureBox2.Image = My.Resources.LottoGold
            End If
            Slot3.Start()
        End If
    End Sub

    Private Sub Slot3_Tick(sender As Object, e As EventArgs) Handles Slot3.Tick
        Dim randNum As Random = New Random
        ' This draw, together with number1 and number2 from the earlier reels, decides the payout
        ' below.
        number3 = randNum.Next(1, 8)
        If options.anim = True Then
            If count < 10 Then
                If costume3 < 8 Then
                    costume3 += 1
                ElseIf costume3 = 8 Then
                    costume3 = 1
                End If
                If costume3 = 1 Then
                    PictureBox3.Image = My.Resources.Lotto7
                ElseIf costume3 = 2 Then
                    PictureBox3.Image = My.Resources.LottoCherry
                ElseIf costume3 = 3 Then
                    PictureBox3.Image = My.Resources.LottoDollarSign
                ElseIf costume3 = 4 Then
                    PictureBox3.Image = My.Resources.LottoGold
                ElseIf costume3 = 5 Then
                    PictureBox3.Image = My.Resources.LottoMoneyBag
                ElseIf costume3 = 6 Then
                    PictureBox3.Image = My.Resources.LottoTokenStack
                ElseIf costume3 = 7 Then
                    PictureBox3.Image = My.Resources.LottoBell
                End If
                count += 1

            Else
                Slot3.Stop()
                If number3 = 1 Then
                    PictureBox3.Image = My.Resources.Lotto7
                ElseIf number3 = 2 Then
                    PictureBox3.Image = My.Resources.LottoBell
                ElseIf number3 = 3 Then
                    PictureBox3.Image = My.Resources.LottoCherry
                ElseIf number3 = 4 Then
                    PictureBox3.Image = My.Resources.LottoDollarSign
                ElseIf number3 = 5 Then
                    PictureBox3.Image = My.Resources.LottoMoneyBag
                ElseIf number3 = 6 Then
                    PictureBox3.Image = My.Resources.LottoTokenStack
                ElseIf number3 = 7 Then
                    PictureBox3.Image = My.Resources.LottoGold
                End If
                count = 0
                ' The jackpot is tested first because three 1s would also match three of a kind.
                ' With price 10, the jackpot credits 500, three of a kind 100 and a pair 20. The
                ' stake was already deducted at Spin, so a pair nets +10.
                If number1 = 1 And number2 = 1 And number3 = 1 Then
                    Label3.Text = "Jackpot!!!"
                    Form1.berries += 50 * price
                    stats.lWon += 1
                    stats.lGained += 50 * price
                ElseIf number1 = number2 And number2 = number3 Then
                    Label3.Text = "3 of a kind!"
                    Form1.berries += 10 * price
                    stats.lWon += 1
                    stats.lGained += 10 * price
                ElseIf number1 = number2 Or number2 = number3 Or number1 = number3 Then
                    Label3.Text = "2 of a kind!"
                    Form1.berries += 2 * price
                    stats.lWon += 1
                    stats.lGained += 2 * price
                Else
                    ' Nothing is credited because the stake left the balance at Spin.
                    Label3.Text = "Try again."
                    stats.lLost += 1
                End If
            End If
        Else
            Slot3.Stop()
            If number3 = 1 Then
                PictureBox3.Image = My.Resources.Lotto7
            ElseIf number3 = 2 Then
                PictureBox3.Image = My.Resources.LottoBell
            ElseIf number3 = 3 Then
                PictureBox3.Image = My.Resources.LottoCherry
            ElseIf number3 = 4 Then
                PictureBox3.Image = My.Resources.LottoDollarSign
            ElseIf number3 = 5 Then
                PictureBox3.Image = My.Resources.LottoMoneyBag
            ElseIf number3 = 6 Then
                PictureBox3.Image = My.Resources.LottoTokenStack
            ElseIf number3 = 7 Then
                PictureBox3.Image = My.Resources.LottoGold
            End If
            ' Same payout table as the animated branch, for when options.anim is off.
            If number1 = 1 And number2 = 1 And number3 = 1 Then
                Label3.Text = "Jackpot!!!"
                Form1.berries += 50 * price
                stats.lWon += 1
                stats.lGained += 50 * price
            ElseIf number1 = number2 And number2 = number3 Then
                Label3.Text = "3 of a kind!"
                Form1.berries += 10 * price
                stats.lWon += 1
                stats.lGained += 10 * price
            ElseIf number1 = number2 Or number2 = number3 Or number1 = number3 Then
                Label3.Text = "2 of a kind!"
                Form1.berries += 2 * price
                stats.lWon += 1
                stats.lGained += 2 * price
            Else
                Label3.Text = "Try again."
                stats.lLost += 1
            End If
            ' The balance just changed, so the proportional bet label is refreshed to match what
            ' the next Spin would take.
            If ten = True Then
                Label1.Text = "Bet Amount: " & CInt(Form1.berries / 10)
            ElseIf fifty = True Then
                Label1.Text = "Bet Amount: " & CInt(Form1.berries / 2)
            ElseIf hundred = True Then
                Label1.Text = "Bet Amount: " & Form1.berries
            End If
        End If
    End Sub
End Class
