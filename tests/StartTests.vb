Public Class StartTests
    Inherits ProgramTest

    <Fact>
    Public Sub LoadReadsTheOptionsFileAndStartsTheTimer()
        arlComputers.Add(New String() {"nosuchhost.invalid", "D", "100", ""})
        intPollingInterval = 300000
        intPollingValue = 1
        Assert.True(CreateOptionsFile(False))
        arlComputers.Clear()

        My.MyProject.Forms.frmMain.Show()

        Assert.Equal("nosuchhost.invalid", DirectCast(Assert.Single(arlComputers), String())(0))
        Assert.True(My.MyProject.Forms.frmMain.tmrDiskSpaceReporter.Enabled)
        Assert.Equal(300000, My.MyProject.Forms.frmMain.tmrDiskSpaceReporter.Interval)
        Assert.Empty(lstMessages)
    End Sub

End Class
