''' <summary>
''' Shop screen state. Prices are Long, so a price raised past Integer.MaxValue, or times a batch
''' of 25, still fits.
''' </summary>
Public Class shop
    Dim buyAmount As Integer = 1
    Dim maxAmount As Integer = 0
    Public maxEnabled As Boolean = False


    Dim maxSelected As Boolean = False

    Public basketBought As Integer = 0
    Public basketPrice As Long = 25
    Public robotBought As Integer = 0
    Public robotPrice As Long = 100

    Public genBought As Integer = 0
    Public genPrice As Long = 1500
    Public spgBought As Integer = 0
    Public spgPrice As Long = 25000
    Public wormholeBought As Integer = 0
    Public wormholePrice As Long = 150000

    ''' <summary>
    ''' Hides rather than closes. Closing would dispose the form, which runs shop_FormClosed and
    ''' loses the counts and prices kept here.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Form1.Show()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' ByRef lets the caller's own count and price fields change. The labels are As Object, so .text
    ''' is resolved at run time.
    ''' </summary>
    Public Sub Item_Buy(ByRef itemBought As Integer, ByRef itemPrice As Long,
    boughtLabel As Object, priceLabel As Object, itemBPS As Integer)

        'Auto calculates how many you can buy
        If maxSelected Then
            GetMaxAmt(itemPrice)

            'And if the calcuated amount is 0, nothing is bought or charged
            If buyAmount = 0 Then
                MsgBox("You cannot afford any of this item!")
                Exit Sub
            End If
        End If

        ' A whole batch costs the pre-purchase price times the amount. For example, 10 robots at
        ' 100 cost 1000.
        If itemPrice * buyAmount <= Form1.berries Then
            If options.sfx Then My.Computer.Audio.Play(My.Resources.ChaChing, AudioPlayMode.Background)
            itemBought += buyAmount

            'Update label counters
            boughtLabel.text = "Bought: " & itemBought
            ' Unlike baskets, these items raise bpt rather than clickVal.
            Form1.bpt += itemBPS * buyAmount
            Form1.berries -= itemPrice * buyAmount
            stats.bSpent += itemPrice * buyAmount
            BerryLabel.Text = "Berries: " & Form1.berries
            ' The price rises once per purchase, whatever the batch size. Long times 1.5 is
            ' rounded back to Long with ties going to the even number: 25 becomes 38, then 57,
            ' then 86.
            itemPrice *= 1.5
            priceLabel.text = "Price: " & itemPrice * buyAmount
            maxSelected = False
            RadioButton1.PerformClick()

        Else
            If options.sfx Then My.Computer.Audio.Play(My.Resources.Buzz, AudioPlayMode.Background)
            MsgBox("You cannot afford " & buyAmount & " of this item!")
        End If


    End Sub

    ''' <summary>
    ''' When prestige.Reset is False, closing the shop also closes Form1 and prestige. When it is
    ''' True, both stay open.
    ''' </summary>
    Private Sub shop_FormClosed(sender As Object, e As EventArgs) Handles Me.FormClosed
        If prestige.Reset = False Then
            Form1.Close()
            prestige.Close()
        End If
    End Sub

    Private Sub RadioButton1_Click(sender As Object, e As EventArgs) Handles RadioButton1.Click
        If options.sfx Then My.Computer.Audio.Play(My.Resources.Click, AudioPlayMode.Background)
        buyAmount = 1
        ' The labels show the cost of the whole batch at the current unit price.
        Label2.Text = "Price: " & basketPrice * buyAmount
        Label3.Text = "Price: " & robotPrice * buyAmount
        Label5.Text = "Price: " & genPrice * buyAmount
        Label7.Text = "Price: " & spgPrice * buyAmount
        Label9.Text = "Price: " & wormholePrice * buyAmount
    End Sub

    Private Sub RadioButton2_Click(sender As Object, e As EventArgs) Handles RadioButton2.Click
        If options.sfx Then My.Computer.Audio.Play(My.Resources.Click, AudioPlayMode.Background)
        buyAmount = 10
        Label2.Text = "Price: " & basketPrice * buyAmount
        Label3.Text = "Price: " & robotPrice * buyAmount
        Label5.Text = "Price: " & genPrice * buyAmount
        Label7.Text = "Price: " & spgPrice * buyAmount
        Label9.Text = "Price: " & wormholePrice * buyAmount
    End Sub

    Private Sub RadioButton3_Click(sender As Object, e As EventArgs) Handles RadioButton3.Click
        If options.sfx Then My.Computer.Audio.Play(My.Resources.Click, AudioPlayMode.Background)
        buyAmount = 25
        Label2.Text = "Price: " & basketPrice * buyAmount
        Label3.Text = "Price: " & robotPrice * buyAmount
        Label5.Text = "Price: " & genPrice * buyAmount
        Label7.Text = "Price: " & spgPrice * buyAmount
        Label9.Text = "Price: " & wormholePrice * buyAmount
    End Sub
    ''' <summary>
    ''' Counts how many copies at the current unit price fit under the berry total. For example,
    ''' price 25 with 90 berries gives 3. The ByRef price is stepped during the loop and restored
    ''' before returning.
    ''' </summary>
    Public Sub GetMaxAmt(ByRef itemprice As Long)
        Dim originalprice As Long = itemprice

        'Assigns amount value based on how many one can buy at that price
        maxAmount = 0
        While itemprice <= Form1.berries
            maxAmount += 1
            itemprice += originalprice
        End While

        ' This overwrites the shared buyAmount, so each caller must use it right after the call.
        buyAmount = maxAmount
        itemprice = originalprice
    End Sub
    Private Sub RadioButton4_Click(sender As Object, e As EventArgs) Handles RadioButton4.Click
        If options.sfx Then My.Computer.Audio.Play(My.Resources.Click, AudioPlayMode.Background)

        maxSelected = True

        ' Each label must be set straight after its own GetMaxAmt, since the next call overwrites
        ' buyAmount.
        GetMaxAmt(basketPrice)
        Label2.Text = "Price: " & basketPrice * buyAmount

        GetMaxAmt(robotPrice)
        Label3.Text = "Price: " & robotPrice * buyAmount

        GetMaxAmt(genPrice)
        Label5.Text = "Price: " & genPrice * buyAmount

        GetMaxAmt(spgPrice)
        Label7.Text = "Price: " & spgPrice * buyAmount

        GetMaxAmt(wormholePrice)
        Label9.Text = "Price: " & wormholePrice * buyAmount
    End Sub

    Private Sub Shop_Load(sender As Object, e As EventArgs) Handles Me.Load
        Timer1.Start()
        BerryLabel.Text = "Berries: " & Form1.berries
    End Sub

    ''' <summary>
    ''' Berries change on Form1 while the shop is open, so the total is refreshed every 1000 ms.
    ''' Once maxEnabled is set, Buy Max is shown and never hidden again.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        BerryLabel.Text = "Berries: " & Form1.berries
        If maxEnabled = True Then
            RadioButton4.Visible = True
        End If

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        'Auto calculates how many you can buy
        If maxSelected Then
            GetMaxAmt(basketPrice)

            'And if the calcuated amount is 0, nothing is bought or charged
            If buyAmount = 0 Then
                MsgBox("You cannot afford any of this item!")
                Exit Sub
            End If
        End If


        ' Same flow as Item_Buy, except baskets raise clickVal instead of bpt.
        If basketPrice * buyAmount <= Form1.berries Then 'Prices go up by 50% after purchase
            If options.sfx Then My.Computer.Audio.Play(My.Resources.ChaChing, AudioPlayMode.Background)
            basketBought += buyAmount
            Label1.Text = "Bought: " & basketBought
            Form1.clickVal += buyAmount
            Form1.berries -= basketPrice * buyAmount
            stats.bSpent += basketPrice * buyAmount
            BerryLabel.Text = "Berries: " & Form1.berries
            basketPrice *= 1.5
            Label2.Text = "Price: " & basketPrice * buyAmount
            maxSelected = False
            RadioButton1.PerformClick()

        Else
            If options.sfx Then My.Computer.Audio.Play(My.Resources.Buzz, AudioPlayMode.Background)
            MsgBox("You cannot afford " & buyAmount & " of this item!")
        End If
    End Sub


    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Item_Buy(robotBought, robotPrice, Label4, Label3, 1)

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Item_Buy(genBought, genPrice, Label6, Label5, 25)
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Item_Buy(spgBought, spgPrice, Label8, Label7, 250)
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Item_Buy(wormholeBought, wormholePrice, Label10, Label9, 2500)
    End Sub


    Private Sub Button1_MouseEnter(sender As Object, e As EventArgs) Handles Button1.MouseEnter
        ' When options.roll is off, setting an empty string stops the tooltip from showing.
        If options.roll Then
            ToolTip1.ToolTipTitle = "Better Baskets"
            ToolTip1.SetToolTip(Button1, "This item increases your click value by one" & vbCrLf & "for each item bought.")
        Else
            ToolTip1.SetToolTip(Button1, "")
        End If
    End Sub

    Private Sub Button2_MouseEnter(sender As Object, e As EventArgs) Handles Button2.MouseEnter
        If options.roll Then
            ToolTip1.ToolTipTitle = "Berry-Picking Robots"
            ToolTip1.SetToolTip(Button2, "This item increases your berries/second by 1" & vbCrLf & "for each item bought.")
        Else
            ToolTip1.SetToolTip(Button2, "")
        End If
    End Sub

    Private Sub Button3_MouseEnter(sender As Object, e As EventArgs) Handles Button3.MouseEnter
        If options.roll Then
            ToolTip1.ToolTipTitle = "Berry Generator"
            ToolTip1.SetToolTip(Button3, "This item increases your berries/second by 25" & vbCrLf & "for each item bought.")
        Else
            ToolTip1.SetToolTip(Button3, "")
        End If
    End Sub

    Private Sub Button4_MouseEnter(sender As Object, e As EventArgs) Handles Button4.MouseEnter
        If options.roll Then
            ToolTip1.ToolTipTitle = "Spontaneous Berry Growth"
            ToolTip1.SetToolTip(Button4, "This item increases your berries/second by 250" & vbCrLf & "for each item bought.")
        Else
            ToolTip1.SetToolTip(Button4, "")
        End If
    End Sub

    Private Sub Button5_MouseEnter(sender As Object, e As EventArgs) Handles Button5.MouseEnter
        If options.roll Then
            ToolTip1.ToolTipTitle = "Berry Wormhole"
            ToolTip1.SetToolTip(Button5, "This item increases your berries/second by 2500" & vbCrLf & "for each item bought.")
        Else
            ToolTip1.SetToolTip(Button5, "")
        End If
    End Sub
End Class
