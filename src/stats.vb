Public Class stats
    ' Counted by Form1 (clicks and ticks), shop (purchases) and lottery (spins).
    Public bEarned, bClicked, bSpent, lWon, lLost, lSpent, lGained As Long

    Private Sub stats_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Timer1.Start()
        Timer1_Tick(sender, e)
    End Sub

    ''' <summary>
    ''' The counts change on the other screens while this one is open, so the labels are refreshed
    ''' every 1000 ms.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Label1.Text = "Berries Earned: " & bEarned
        Label2.Text = "Berry Clicks: " & bClicked
        Label3.Text = "Berries Spent: " & bSpent
        Label4.Text = "Lottery Wins: " & lWon
        Label5.Text = "Lottery Losses: " & lLost
        Label6.Text = "Berries Bet: " & lSpent
        Label7.Text = "Lottery Winnings: " & lGained
    End Sub

    ''' <summary>
    ''' Hides rather than closes, so the counts live on in this instance.
    ''' </summary>
    Private Sub stats_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Me.Hide()
        End If
    End Sub
End Class
