' Main screen of a berry clicker game. It adds berries on each click of PictureBox1 and on each
' Timer1 tick, and it opens the shop, prestige and lottery screens by hiding itself and placing
' them at offsets from its own position. It also reads and writes fields on the shop, prestige,
' stats and options forms. Save Game writes this state to one text file with one value per line,
' and Load Game reads the lines back in the same order. Each tooltip is shown or cleared according
' to options.roll.
Imports System.IO

Public Class Form1
    ''' <summary>
    ''' Every gain adds either clickVal or bpt, times multiplier, to this count and to
    ''' stats.bEarned.
    ''' </summary>
    Public berries As Integer = 500
    Public clickVal As Integer = 1
    Public bpt As Integer = 0
    ''' <summary>
    ''' Milliseconds between ticks, copied to Timer1.Interval on load and on every tick, so it must
    ''' stay at least 1, since a Windows Forms timer rejects a smaller interval.
    ''' </summary>
    Public tickspeed As Integer = 1000
    ''' <summary>
    ''' Scales both click gains and tick gains, so doubling it doubles both rates.
    ''' </summary>
    Public multiplier As Integer = 1
    ''' <summary>
    ''' Only "blue", "red", "yellow" and "green" change the lottery colours in Button3_Click.
    ''' </summary>
    Public theme As String = "blue"
    ''' <summary>
    ''' xPos and yPos hold this form's screen position, taken just before it hides to open another
    ''' screen.
    ''' </summary>
    Public xPos As Integer
    Public yPos As Integer

    Private Sub Picturebox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        ' For example, clickVal 2 and multiplier 3 add 6 berries and 6 to bEarned, and add 1 to
        ' bClicked.
        berries += clickVal * multiplier
        stats.bClicked += 1
        stats.bEarned += clickVal * multiplier
        BerryLabel.Text = "Berries: " & berries
    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles Me.Load
        PictureBox1.Image = My.Resources.berry
        Timer1.Start()
        ' Interval is set after Start, and a changed interval still applies to the running timer.
        ' Each tick sets it again, since prestige, Hard Reset and Load Game change tickspeed.
        Timer1.Interval = tickspeed
        ' The theme starts as "blue" here, and options.ComboBox1 starts at its first entry.
        options.ComboBox1.SelectedIndex = 0
        theme = "blue"
    End Sub


    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        xPos = Me.Left
        yPos = Me.Top
        Me.Hide()
        shop.Show()
        ' The shop opens 380 pixels left of and 13 pixels above where this form was. The location
        ' is set after Show.
        shop.Location = New Point(xPos - 380, yPos - 13)

    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' For example, bpt 5 and multiplier 2 add 10 berries per tick. With bpt at 0, a tick only
        ' refreshes the labels.
        berries += bpt * multiplier
        stats.bEarned += bpt * multiplier
        BerryLabel.Text = "Berries: " & berries
        Label1.Text = "Berries/Tick: " & bpt * multiplier
        ' The next tick comes tickspeed ms after this one, so the label tells the real rate.
        Timer1.Interval = tickspeed
        Label2.Text = "Tick Speed: " & tickspeed & "ms"

    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        xPos = Me.Left
        yPos = Me.Top
        Me.Hide()
        prestige.Show()
        ' The prestige screen opens 420 pixels right of and 20 pixels below this form's last
        ' position.
        prestige.Location = New Point(xPos + 420, yPos + 20)
    End Sub

    Private Sub Form1_FormClosed(sender As Object, e As EventArgs) Handles Me.FormClosed
        ' Closing this form also closes the shop and prestige forms, but only while prestige.Reset
        ' is False. When it is True, both are left open.
        If prestige.Reset = False Then
            shop.Close()
            prestige.Close()
        End If
    End Sub

    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        options.Show()

    End Sub

    Private Sub Button2_MouseEnter(sender As Object, e As EventArgs) Handles Button2.MouseEnter
        ' Every MouseEnter handler below sets the shared ToolTip1 title before the text, because
        ' one tooltip serves all controls. When roll is off, an empty text is set so that no tip
        ' shows.
        If options.roll = True Then
            ToolTip1.ToolTipTitle = "Store"
            ToolTip1.SetToolTip(Button2, "This will take you to the Shop screen.")
        Else
            ToolTip1.SetToolTip(Button2, "")
        End If
    End Sub

    Private Sub Button3_MouseEnter(sender As Object, e As EventArgs) Handles Button3.MouseEnter
        If options.roll = True Then
            ToolTip1.ToolTipTitle = "Lottery"
            ToolTip1.SetToolTip(Button3, "This will take you to the Lottery screen.")
        Else
            ToolTip1.SetToolTip(Button3, "")
        End If
    End Sub

    Private Sub Button4_MouseEnter(sender As Object, e As EventArgs) Handles Button4.MouseEnter
        If options.roll = True Then
            ToolTip1.ToolTipTitle = "Prestige"
            ToolTip1.SetToolTip(Button4, "This will take you to the Prestige screen.")
        Else
            ToolTip1.SetToolTip(Button4, "")
        End If
    End Sub

    Private Sub PictureBox1_MouseEnter(sender As Object, e As EventArgs) Handles PictureBox1.MouseEnter
        If options.roll = True Then
            ToolTip1.ToolTipTitle = "Berry"
            ToolTip1.SetToolTip(PictureBox1, "Click Me!!!")
        Else
            ToolTip1.SetToolTip(PictureBox1, "")
        End If
    End Sub

    Private Sub Label2_MouseEnter(sender As Object, e As EventArgs) Handles Label2.MouseEnter
        If options.roll = True Then
            ToolTip1.ToolTipTitle = "Tick Speed"
            ToolTip1.SetToolTip(Label2, "This displays the time in between each tick." + vbCrLf + "100ms = 0.1 second. Each tick (depending on" + vbCrLf + "what upgrades you have) will give you a certain" + vbCrLf + "amount of berries. (Displayed in Berries/Tick.)")
        Else
            ToolTip1.SetToolTip(Label2, "")
        End If
    End Sub

    Private Sub BerryLabel_MouseEnter(sender As Object, e As EventArgs) Handles BerryLabel.MouseEnter
        If options.roll = True Then
            ToolTip1.ToolTipTitle = "Berries"
            ToolTip1.SetToolTip(BerryLabel, "This shows how many berries you have.")
        Else
            ToolTip1.SetToolTip(BerryLabel, "")
        End If
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        xPos = Me.Left
        yPos = Me.Top
        Me.Hide()
        lottery.Show()
        ' The lottery opens 10 pixels right of and 320 pixels below this form, and is then
        ' coloured to match the theme.
        lottery.Location = New Point(xPos + 10, yPos + 320)


        ' Any other theme string matches no branch, so the lottery keeps whatever colours it had
        ' before.
        If theme = "blue" Then
            lottery.BackColor = Color.LightBlue
            lottery.PictureBox1.BackColor = Color.LightSkyBlue
            lottery.PictureBox2.BackColor = Color.LightSkyBlue
            lottery.PictureBox3.BackColor = Color.LightSkyBlue
        ElseIf theme = "red" Then
            lottery.BackColor = Color.Pink
            lottery.PictureBox1.BackColor = Color.IndianRed
            lottery.PictureBox2.BackColor = Color.IndianRed
            lottery.PictureBox3.BackColor = Color.IndianRed

        ElseIf theme = "yellow" Then
            lottery.BackColor = Color.PaleGoldenrod
            lottery.PictureBox1.BackColor = Color.Gold
            lottery.PictureBox2.BackColor = Color.Gold
            lottery.PictureBox3.BackColor = Color.Gold

        ElseIf theme = "green" Then
            lottery.BackColor = Color.DarkSeaGreen
            lottery.PictureBox1.BackColor = Color.ForestGreen
            lottery.PictureBox2.BackColor = Color.ForestGreen
            lottery.PictureBox3.BackColor = Color.ForestGreen
        End If

    End Sub

    Private Sub ToolStripButton2_Click(sender As Object, e As EventArgs) Handles ToolStripButton2.Click
        stats.Show()
    End Sub

    Private Sub MainScreenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MainScreenToolStripMenuItem.Click
        MsgBox("The main screen is where you will be clicking berries. It shows you how many berries you have, how fast you are getting them, and how many you are getting.")
    End Sub

    Private Sub StoreToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles StoreToolStripMenuItem.Click
        MsgBox("The store is exactly what it sounds like: a store. There, you will buy items that give you more berries/tick or berries/click! There are also options to buy multiple at once, and it gives you a discount! How fancy...")

    End Sub

    Private Sub PrestigeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrestigeToolStripMenuItem.Click
        MsgBox("Not gonna lie, prestige is the main part that confuses new players. Pretty much what you do is give up almost everything you have now to gain a LOT more berries later. Trust me, it's worth it. More info on the prestige screen!")
    End Sub

    Private Sub LotteryToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LotteryToolStripMenuItem.Click
        MsgBox("Bored? Want to spend money to make money? The lottery if the perfect passtime! You can choose to spend nothing or to spend berries for the possibility of making hundreds, or even thousands more! How's your luck?")
    End Sub

    Private Sub HowToPlayToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HowToPlayToolStripMenuItem.Click
        ' The three boxes are modal, so they appear one after another. The third one quotes the
        ' berry count at the moment the menu item is clicked.
        MsgBox("I see you may be a new player! Well have no fear, I'll help you out.")
        MsgBox("This game is a clicker, or incremental game. You click berries to gain berries, spend those berries to get more berries, and so on.")
        MsgBox("I see you've already made " & berries & " berries. Nice! Keep it up, and you'll be able to buy some pretty awesome stuff to get insane amounts of berries!")
    End Sub

    Private Sub SaveGameToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveGameToolStripMenuItem.Click
        Dim docsPath As String = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
        ' The save always goes to the same file in the user's Documents folder, so each save
        ' replaces the previous one.
        Dim filename As String = docsPath + "\mySave.txt"
        ' The writer below appends, so the file is first created empty. Without that step, a new
        ' save would follow an older one and Load, reading from the top, would get the old values.
        File.Create(filename).Dispose()
        Dim myStream As StreamWriter
        myStream = New StreamWriter(filename, True)
        ' Write lines to the file that need to be saved
        myStream.WriteLine(berries)
        myStream.WriteLine(clickVal)
        myStream.WriteLine(bpt)
        myStream.WriteLine(tickspeed)
        myStream.WriteLine(multiplier)
        myStream.WriteLine(theme)
        myStream.WriteLine(options.sfx)
        myStream.WriteLine(options.anim)
        myStream.WriteLine(options.roll)
        myStream.WriteLine(prestige.prestigePtGain)
        myStream.WriteLine(prestige.prestigePts)
        myStream.WriteLine(prestige.prestigeNum)
        ' Reset is saved with the rest because the FormClosed handlers read it.
        myStream.WriteLine(prestige.Reset)
        myStream.WriteLine(prestige.tsBought)
        myStream.WriteLine(prestige.tsPrice)
        myStream.WriteLine(prestige.maxBought)
        myStream.WriteLine(prestige.maxPrice)
        myStream.WriteLine(shop.maxEnabled)
        myStream.WriteLine(shop.basketBought)
        myStream.WriteLine(shop.basketPrice)
        myStream.WriteLine(shop.robotBought)
        myStream.WriteLine(shop.robotPrice)
        myStream.WriteLine(shop.genBought)
        myStream.WriteLine(shop.genPrice)
        myStream.WriteLine(shop.spgBought)
        myStream.WriteLine(shop.spgPrice)
        myStream.WriteLine(shop.wormholeBought)
        myStream.WriteLine(shop.wormholePrice)
        myStream.WriteLine(stats.bEarned)
        myStream.WriteLine(stats.bClicked)
        myStream.WriteLine(stats.bSpent)
        myStream.WriteLine(stats.lWon)
        myStream.WriteLine(stats.lLost)
        myStream.WriteLine(stats.lSpent)
        myStream.WriteLine(stats.lGained)

        'End of file
        myStream.Close()
        MsgBox("Saved to: " & filename)
    End Sub

    Private Sub LoadGameToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LoadGameToolStripMenuItem.Click
        OpenFD.InitialDirectory = "C:\"
        OpenFD.Title = "Choose your save"
        OpenFD.Filter = "Text Files|*.txt"
        OpenFD.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
        ' Cancelling the dialog returns before any field is touched.
        If OpenFD.ShowDialog() <> DialogResult.OK Then
            Exit Sub
        End If
        ' Pass the variable to the StreamReader.
        Dim filePath As String = OpenFD.FileName
        ' Initialize the StreamReader.
        Dim myReader As StreamReader = File.OpenText(filePath)
        Try
            ' Read lines of the file you need to read in.
            berries = myReader.ReadLine
            clickVal = myReader.ReadLine
            bpt = myReader.ReadLine
            tickspeed = myReader.ReadLine
            multiplier = myReader.ReadLine
            ' A theme line that names no known colour is still stored, and the lottery then keeps
            ' its existing colours.
            theme = myReader.ReadLine
            options.sfx = myReader.ReadLine
            options.anim = myReader.ReadLine
            options.roll = myReader.ReadLine
            prestige.prestigePtGain = myReader.ReadLine
            prestige.prestigePts = myReader.ReadLine
            prestige.prestigeNum = myReader.ReadLine
            prestige.Reset = myReader.ReadLine
            prestige.tsBought = myReader.ReadLine
            prestige.tsPrice = myReader.ReadLine
            prestige.maxBought = myReader.ReadLine
            prestige.maxPrice = myReader.ReadLine
            shop.maxEnabled = myReader.ReadLine
            shop.basketBought = myReader.ReadLine
            shop.basketPrice = myReader.ReadLine
            shop.robotBought = myReader.ReadLine
            shop.robotPrice = myReader.ReadLine
            shop.genBought = myReader.ReadLine
            shop.genPrice = myReader.ReadLine
            shop.spgBought = myReader.ReadLine
            shop.spgPrice = myReader.ReadLine
            shop.wormholeBought = myReader.ReadLine
            shop.wormholePrice = myReader.ReadLine
            stats.bEarned = myReader.ReadLine
            stats.bClicked = myReader.ReadLine
            stats.bSpent = myReader.ReadLine
            stats.lWon = myReader.ReadLine
            stats.lLost = myReader.ReadLine
            stats.lSpent = myReader.ReadLine
            stats.lGained = myReader.ReadLine
        Catch ex As Exception When TypeOf ex Is InvalidCastException OrElse TypeOf ex Is OverflowException
            ' A line that is not its field's type stops the load there. The fields read before it
            ' keep their loaded values.
            MsgBox("This save could not be loaded: " & ex.Message)
        Finally
            ' Nothing is redrawn here. The labels show loaded values, and Timer1 takes the loaded tick
            ' speed, only at the next Timer1 tick.
            myReader.Close()
        End Try

    End Sub


End Class
