''' <summary>
''' Runs the prestige screen, which turns Form1's berry total into pending prestige points, banks
''' them on prestige and spends banked points on two upgrades. A timer raises the pending gain as
''' berries cross rising thresholds. The prestige button adds that gain to the banked total,
''' recomputes Form1's multiplier from it and zeroes Form1's berries, income and click value. Both
''' upgrade buttons spend banked points, so they also lower the multiplier. Form1, shop and options
''' are read and written directly through their shared instances, and the hard reset puts them and
''' these fields back to their starting values.
''' </summary>
Public Class prestige
    Public prestigePtGain As Integer = 0
    Public prestigePts As Integer = 0
    ''' <summary>
    ''' Counts completed prestiges plus one; the label shows prestigeNum + 1 as the next prestige.
    ''' </summary>
    Public prestigeNum As Integer = 1
    Public Reset As Boolean = False

    ''' <summary>
    ''' Tick-speed upgrade count, which Button1 caps at 11 purchases, and its current price.
    ''' </summary>
    Public tsBought As Integer = 0
    Public tsPrice As Integer = 10

    ''' <summary>
    ''' One-time upgrade that switches on shop.maxEnabled.
    ''' </summary>
    Public maxBought As Boolean = False
    Public maxPrice As Integer = 50

    ''' <summary>
    ''' Hides rather than closes, so this screen's fields and labels survive and FormClosed is not
    ''' raised.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Me.Hide()
        Form1.Show()
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Each match raises the gain by one and the next pass then tests the next threshold, so
        ' one tick can add several points. Example: 1,200 berries passes 100 (gain 0), 500 (gain 1)
        ' and 1,000 (gain 2) but not 1,500 (gain 3), giving 3.
        For gain As Integer = 0 To 20

            If prestigePtGain = gain Then

                If gain > 0 And gain < 10 And Form1.berries >= gain * 500 Then
                    prestigePtGain += 1
                    Label6.Text = "Point Gain: " & prestigePtGain
                End If

                ' From gain 10 to 20 the step is 1,000 berries per point, so 20,000 berries lifts
                ' the gain to 21 by the end of this loop.
                If gain >= 10 And Form1.berries >= gain * 1000 Then
                    prestigePtGain += 1
                    Label6.Text = "Point Gain: " & prestigePtGain
                End If

                If gain = 0 And Form1.berries >= 100 Then
                    prestigePtGain += 1
                    Label6.Text = "Point Gain: " & prestigePtGain
                End If

            End If
        Next

        ' This loop starts from whatever gain the first loop reached. At 25,000 berries that is
        ' 21, and its only live test is 21 × 10,000 = 210,000, which fails.
        For gain As Integer = 11 To 50

            If prestigePtGain = gain Then

                If Form1.berries >= gain * 10000 Then
                    prestigePtGain += 1
                    Label6.Text = "Point Gain: " & prestigePtGain
                End If

                ' The gain reaches 51 when gain 50 matches and its test passes, so it is clamped
                ' back to 50. The gain never falls here; only a prestige or a hard reset zeroes
                ' it.
                If prestigePtGain >= 50 Then
                    prestigePtGain = 50
                    Label6.Text = "Point Gain: " & prestigePtGain & " (max)"
                End If

            End If
        Next

    End Sub

    Private Sub prestige_FormClosed(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Me.FormClosed
        ' A normal close of this screen also closes Form1 and shop. After a hard reset Form1 has
        ' to stay open.
        If Reset = False Then
            Form1.Close()
            shop.Close()
        End If
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        If prestigePtGain > 0 Then
            If options.sfx = True Then
                My.Computer.Audio.Play(My.Resources.Jet, AudioPlayMode.Background)
            End If

            prestigePts += prestigePtGain
            Label1.Text = "Prestige Points: " & prestigePts
            ' Math.Round rounds halves to even, so 15 points gives 2.5 → 2 and 25 points gives 3.5
            ' → 4.
            Form1.multiplier = Math.Round(1 + (prestigePts / 10))
            Label7.Text = "Multiplier: " & Form1.multiplier & "x"
            prestigePtGain = 0
            Label6.Text = "Point Gain: " & prestigePtGain
            ' Only run progress is cleared; banked points and bought upgrades carry over.
            Form1.berries = 0
            Form1.bpt = 0
            Form1.clickVal = 1
            prestigeNum += 1
            ' + binds tighter than &, so the sum is formed first: after the first prestige
            ' prestigeNum is 2 and the label reads 3.
            Label8.Text = "Next Prestige: " & prestigeNum + 1
            Me.Hide()
            Form1.Show()
        Else
            MsgBox("You need to gain more than 0 points to prestige, silly!")
        End If
    End Sub

    Private Sub Prestige_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Label8.Text = "Next Prestige: " & prestigeNum + 1
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Each purchase takes 50 off Form1.tickspeed, so 11 purchases take it from 1000 to 450.
        If tsPrice <= prestigePts And tsBought < 11 Then

            If options.sfx = True Then
                My.Computer.Audio.Play(My.Resources.ChaChing, AudioPlayMode.Background)
            End If


            tsBought += 1
            Label3.Text = "Bought: " & tsBought
            Form1.tickspeed -= 50
            prestigePts -= tsPrice
            Label1.Text = "Prestige Points: " & prestigePts
            ' Recomputed from the remaining banked points, so buying lowers the multiplier.
            Form1.multiplier = Math.Round(1 + (prestigePts / 10))
            Label7.Text = "Multiplier: " & Form1.multiplier & "x"
            ' The Integer result rounds halves to even, giving prices 10, 15, 22, 33, 50, 75, 112.
            tsPrice *= 1.5
            Label2.Text = "Price: " & tsPrice & "p"

        Else

            If options.sfx = True Then
                My.Computer.Audio.Play(My.Resources.Buzz, AudioPlayMode.Background)
            End If

            MsgBox("You cannot afford this item!")
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If maxPrice <= prestigePts And maxBought = False Then

            If options.sfx = True Then
                My.Computer.Audio.Play(My.Resources.ChaChing, AudioPlayMode.Background)
            End If

            maxBought = True
            Label5.Text = "Bought: " & maxBought
            shop.maxEnabled = True
            prestigePts -= maxPrice
            Label1.Text = "Prestige Points: " & prestigePts
            Form1.multiplier = Math.Round(1 + (prestigePts / 10))
            Label7.Text = "Multiplier: " & Form1.multiplier & "x"
            Label4.Text = "Price: N/A"

        Else

            If options.sfx = True Then
                My.Computer.Audio.Play(My.Resources.Buzz, AudioPlayMode.Background)
            End If

            MsgBox("You cannot afford this item!")
        End If
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ' Cancel returns an empty string, so nothing happens. The match is case-sensitive, so
        ' "confirm" is also ignored.
        Dim Hardreset As String = InputBox("Are you sure you would like to hard reset? This will reset ALL things including prestige. If you would like to, please type 'CONFIRM'. If not, press cancel or close this window.")

        If Hardreset = "CONFIRM" Then
            If options.sfx = True Then
                My.Computer.Audio.Play(My.Resources.Buzz, AudioPlayMode.Background)
            End If
            ' This has to be set before Me.Close, because the FormClosed handler reads it.
            Reset = True

            Form1.berries = 0
            Form1.bpt = 0
            Form1.multiplier = 1
            Form1.tickspeed = 1000
            Form1.clickVal = 1
            ' Form1 is shown before shop and this form close, so it stays as the visible window.
            Form1.Show()

            shop.maxEnabled = False
            shop.basketBought = 0
            shop.basketPrice = 25
            shop.robotBought = 0
            shop.robotPrice = 100
            shop.genBought = 0
            shop.genPrice = 1500
            shop.spgBought = 0
            shop.spgPrice = 25000
            shop.wormholeBought = 0
            shop.wormholePrice = 150000
            shop.Close()

            ' These match the field initializers, so the prestige screen starts from its first-run
            ' state.
            prestigeNum = 1
            prestigePtGain = 0
            prestigePts = 0
            tsBought = 0
            tsPrice = 10
            maxBought = False
            maxPrice = 50
            Me.Close()
        End If
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        ' The position is read first. The help window is shown and then moved to the same spot.
        Dim formLeft As Integer = Me.Left
        Dim formTop As Integer = Me.Top
        Me.Hide()
        prestigehelp.Show()
        prestigehelp.Location = New Point(formLeft, formTop)
    End Sub
End Class
