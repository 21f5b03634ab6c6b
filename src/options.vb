Public Class options
    ' Read by every screen as it plays a sound, animates the reels or shows a tooltip.
    Public sfx As Boolean = True
    Public anim As Boolean = True
    Public roll As Boolean = True

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        sfx = CheckBox1.Checked
    End Sub

    Private Sub CheckBox2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox2.CheckedChanged
        anim = CheckBox2.Checked
    End Sub

    Private Sub CheckBox3_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox3.CheckedChanged
        roll = CheckBox3.Checked
    End Sub

    ''' <summary>
    ''' A loaded save may have changed the settings while the window was hidden.
    ''' </summary>
    Private Sub options_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Visible Then
            CheckBox1.Checked = sfx
            CheckBox2.Checked = anim
            CheckBox3.Checked = roll
        End If
    End Sub

    ''' <summary>
    ''' The items are in the order Blue, Red, Yellow, Green, and each screen that stays open takes
    ''' the colour Form1 gives the lottery. The lottery reads Form1.theme each time it opens.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        Dim colour As Color = {Color.LightBlue, Color.Pink, Color.PaleGoldenrod, Color.DarkSeaGreen}(ComboBox1.SelectedIndex)
        Form1.theme = ComboBox1.SelectedItem.ToString().ToLower()
        Form1.BackColor = colour
        shop.BackColor = colour
        prestige.BackColor = colour
    End Sub

    ''' <summary>
    ''' Hides rather than closes, so the settings live on in this instance.
    ''' </summary>
    Private Sub options_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Me.Hide()
        End If
    End Sub
End Class
