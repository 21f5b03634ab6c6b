''' <summary>
''' Checks the shop: each of five items raises the click value or berries per tick and then costs
''' half as much again. The radio buttons choose batches of 1, 10, 25 or buy max, and a batch costs
''' the current unit price times its size. Refused purchases give a message and change nothing.
''' Prices are Long, so they can pass the Integer range.
''' </summary>
Public Class ShopTests
    <Fact>
    Public Sub ShopSellsEachItemAndRaisesItsPriceByHalf()
        Play(Sub()
                 ' A million berries cover one of each item.
                 Forms.Form1.berries = 1000000
                 Forms.Form1.Button2.PerformClick()
                 With Forms.shop
                     Assert.True(.Visible)
                     For Each item In { .Button1, .Button2, .Button3, .Button4, .Button5}
                         item.PerformClick()
                     Next
                     ' The basket adds 1 to the click value, and the other four add 1, 25, 250 and
                     ' 2500 berries per tick.
                     Assert.Equal(2, Forms.Form1.clickVal)
                     Assert.Equal(1 + 25 + 250 + 2500, Forms.Form1.bpt)
                     ' Each price rose by half, with 25 × 1.5 = 37.5 rounded to 38.
                     Assert.Equal({38, 150, 2250, 37500, 225000}, { .basketPrice, .robotPrice, .genPrice, .spgPrice, .wormholePrice})
                     Assert.Equal({"Bought: 1", "Price: 38"}, { .Label1.Text, .Label2.Text})
                     Assert.Equal({"Bought: 1", "Price: 225000"}, { .Label10.Text, .Label9.Text})
                     ' The five starting prices total 176625, which is both taken from the berries
                     ' and counted as spent.
                     Dim spent = 25 + 100 + 1500 + 25000 + 150000
                     Assert.Equal(1000000 - spent, Forms.Form1.berries)
                     Assert.Equal(spent, Forms.stats.bSpent)
                     .Button6.PerformClick()
                     Assert.False(.Visible)
                 End With
                 Assert.True(Forms.Form1.Visible)
             End Sub)
    End Sub

    <Fact>
    Public Sub BatchesCostTheUnitPriceTimesTheAmountThenTheShopReturnsToOne()
        Play(Sub()
                 Forms.Form1.berries = 10000
                 Forms.Form1.Button2.PerformClick()
                 With Forms.shop
                     .RadioButton2.PerformClick()
                     ' A batch of 10 at 100 each.
                     Assert.Equal("Price: 1000", .Label3.Text)
                     .Button2.PerformClick()
                     Assert.Equal(10, .robotBought)
                     ' Ten robots are added, yet the price takes only one step, from 100 to 150.
                     Assert.Equal(150, .robotPrice)
                     Assert.Equal(9000, Forms.Form1.berries)
                     ' After a purchase the batch size goes back to 1.
                     Assert.True(.RadioButton1.Checked)
                     .RadioButton3.PerformClick()
                     .Button1.PerformClick()
                     Assert.Equal(25, .basketBought)
                     Assert.Equal(26, Forms.Form1.clickVal)
                     ' Twenty-five baskets at 25 each cost 625 and raise the click value from 1 to
                     ' 26.
                     Assert.Equal(9000 - 625, Forms.Form1.berries)
                     .Button2.PerformClick()
                     Assert.Equal(11, .robotBought)
                     ' Prices outgrow Integer after a couple dozen copies.
                     Forms.Form1.berries = 2000000000
                     .wormholePrice = 1500000000
                     .Button5.PerformClick()
                     ' 1.5e9 × 1.5 = 2.25e9, which is past Integer.MaxValue and is kept as a Long.
                     Assert.Equal(2250000000L, .wormholePrice)
                     .RadioButton3.PerformClick()
                     ' A batch of 25 at that price is 56,250,000,000.
                     Assert.Equal("Price: 56250000000", .Label9.Text)
                 End With
             End Sub)
    End Sub

    <Fact>
    Public Sub APurchaseThePlayerCannotAffordIsRefused()
        Play(Sub()
                 Forms.Form1.berries = 99
                 Forms.Form1.Button2.PerformClick()
                 With Forms.shop
                     .Button2.PerformClick()
                     .RadioButton2.PerformClick()
                     .Button1.PerformClick()
                     ' The refusal names the batch size tried; 99 berries cover neither one robot
                     ' at 100 nor ten baskets at 250.
                     Assert.Equal({"You cannot afford 1 of this item!", "You cannot afford 10 of this item!"}, Messages)
                     Assert.Equal({0, 100, 0, 25}, { .robotBought, .robotPrice, .basketBought, .basketPrice})
                 End With
                 Assert.Equal(99, Forms.Form1.berries)
             End Sub)
    End Sub

    <Fact>
    Public Sub BuyMaxBuysEveryCopyTheBerriesCoverAndNothingWhenTheyCoverNone()
        Play(Sub()
                 Forms.prestige.prestigePts = 50
                 Forms.Form1.Button4.PerformClick()
                 ' Fifty points buy the buy-max option, which shows RadioButton4 on the shop after
                 ' its next tick.
                 Forms.prestige.Button2.PerformClick()
                 Forms.prestige.Button6.PerformClick()
                 Forms.Form1.berries = 50
                 Forms.Form1.Button2.PerformClick()
                 With Forms.shop
                     Wait(1100)
                     Assert.True(.RadioButton4.Visible)
                     .RadioButton4.PerformClick()
                     ' Fifty berries cover 50 / 25 = 2 baskets at the current price, for 50.
                     Assert.Equal("Price: 50", .Label2.Text)
                     .Button1.PerformClick()
                     Assert.Equal(2, .basketBought)
                     Assert.Equal(0, Forms.Form1.berries)
                     Forms.Form1.berries = 10
                     .RadioButton4.PerformClick()
                     .Button1.PerformClick()
                     .Button2.PerformClick()
                     Assert.Equal({"You cannot afford any of this item!", "You cannot afford any of this item!"}, Messages)
                     ' Ten berries cover neither a basket at 38 nor a robot at 100, so both are
                     ' refused and nothing changes.
                     Assert.Equal({2, 38, 0, 100}, { .basketBought, .basketPrice, .robotBought, .robotPrice})
                 End With
                 Assert.Equal(10, Forms.Form1.berries)
                 ' The two baskets raised the click value from 1 to 3.
                 Assert.Equal(3, Forms.Form1.clickVal)
             End Sub)
    End Sub
End Class
