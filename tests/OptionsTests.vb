Public Class OptionsTests
    Inherits ProgramTest

    Private ReadOnly frmOptions As frmOptions

    Public Sub New()
        For Each strName In {"A", "B", "C"}
            arlComputers.Add(New String() {strName, "C", "512", ""})
        Next
        frmOptions = My.MyProject.Forms.frmOptions
        frmOptions.Show()
    End Sub

    <Fact>
    Public Sub MovingARowMovesItsComputer()
        frmOptions.lvComputers.Items(0).Selected = True
        frmOptions.cmdMoveDown.PerformClick()

        Assert.Equal({"B", "A", "C"}, ComputerNames())
        frmOptions.cmdClose.PerformClick()
        LoadComputersCollection(strOptionsFile)
        Assert.Equal({"B", "A", "C"}, ComputerNames())
    End Sub

End Class
