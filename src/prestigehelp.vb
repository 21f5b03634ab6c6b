''' <summary>
''' Help form that shows a resource image; closing it with the button, or disposing it any other
''' way, brings the prestige form back into view.
''' </summary>
Public Class prestigehelp
    Private Sub prestigehelp_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.PictureBox1.Image = My.Resources.Capture

End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
        prestige.Show()
    End Sub

    ''' <summary>
    ''' Also runs when the form is closed through Button1.
    ''' </summary>
    Private Sub prestigehelp_Disposed(sender As Object, e As EventArgs) Handles MyBase.Disposed
        prestige.Show()
    End Sub
End Class
