Public Class frmAbout

    Private Sub frmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Start Timer
        Me.tmrAbout.Enabled = True
        ' With a 6000 ms interval, the box closes itself after six seconds.
        Me.tmrAbout.Start()
    End Sub

    ''' <summary>
    ''' Clicks on the labels or pictures do not raise this.
    ''' </summary>
    Private Sub frmAbout_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click
        ' Close the window when the About window is clicked
        Me.Close()
    End Sub

    Private Sub tmrAbout_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrAbout.Tick
        ' Close the window when the timer expires
        Me.Close()
    End Sub

End Class
