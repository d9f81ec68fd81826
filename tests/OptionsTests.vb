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

    <Fact>
    Public Sub AddAfterAnEditAddsANewComputer()
        Dim strShown As New List(Of String)
        dlgAnswer = Sub(frmDialog)
                        Dim frmAddEdit = DirectCast(frmDialog, frmAddEditComputer)
                        strShown.Add(frmAddEdit.Text + ":" + frmAddEdit.txtComputerName.Text)
                        If strShown.Count = 1 Then
                            frmAddEdit.cmdCancel.PerformClick()
                        Else
                            frmAddEdit.txtComputerName.Text = "(local)"
                            frmAddEdit.cboDriveLetter.SelectedItem = "D"
                            frmAddEdit.txtAlertSize.Text = "100"
                            frmAddEdit.cmdSave.PerformClick()
                        End If
                    End Sub
        frmOptions.lvComputers.Items(1).Selected = True

        frmOptions.EditComputerToolStripMenuItem.PerformClick()
        frmOptions.AddComputerToolStripMenuItem.PerformClick()

        Assert.Equal({"DiskSpaceReporter: Edit Computer:B", "DiskSpaceReporter: Add Computer:"}, strShown)
        Assert.Equal({"A", "B", "C", "(local)"}, ComputerNames())
        Assert.Equal({"(local)", "D", "100", ""}, DirectCast(arlComputers(3), String()))
    End Sub

    <Fact>
    Public Sub AnImportAnsweredNoIsKept()
        Dim strImport As String = IO.Path.Combine(IO.Path.GetTempPath(), "dsrImport.xml")
        IO.File.WriteAllText(strImport, "<options><computers><computer><name>imported</name><drive>E</drive>" +
                             "<alert>64</alert></computer></computers><polling><interval>300000</interval>" +
                             "<value>1</value></polling></options>")
        dlgFile = frmOptions.ofdOptions
        strFileName = strImport
        strAnswer = "No"

        frmOptions.ImportOptionsToolStripMenuItem.PerformClick()
        IO.File.Delete(strImport)

        Assert.Equal({"imported"}, ComputerNames())
        Assert.Equal("imported", frmOptions.lvComputers.Items(0).SubItems(1).Text)
        Assert.StartsWith("Import successful.", Assert.Single(lstMessages))
    End Sub

    <Fact>
    Public Sub AnOptionsFileThatCannotBeWrittenAsksToRetry()
        IO.Directory.CreateDirectory(strOptionsFile)
        strAnswer = "No"
        Try
            Assert.False(CreateOptionsFile(False))

            frmOptions.cmdClose.PerformClick()

            Assert.StartsWith("There was an error creating the DiskSpaceReporter Options file.", Assert.Single(lstMessages))
            Assert.False(frmOptions.Visible)
        Finally
            IO.Directory.Delete(strOptionsFile)
        End Try
    End Sub

End Class
