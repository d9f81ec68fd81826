''' <summary>
''' Drives frmOptions with three computers named A, B and C, each on drive C with alert 512 and free
''' 1000. Add, Edit and Delete change arlComputers and the list view together. Dialogs are answered
''' by ProgramTest's timer through dlgAnswer, strAnswer, dlgFile and strFileName. Closing the form
''' writes the options file, and the tests read that file back with LoadComputersCollection.
''' </summary>
Public Class OptionsTests
    Inherits ProgramTest

    Private ReadOnly frmOptions As frmOptions

    Public Sub New()
        ' xUnit builds a new instance for each test, so every test starts from these three rows
        ' and a freshly shown form.
        For Each strName In {"A", "B", "C"}
            arlComputers.Add(New String() {strName, "C", "512", "1000"})
        Next
        frmOptions = My.MyProject.Forms.frmOptions
        frmOptions.Show()
    End Sub

    ''' <summary>
    ''' Answers the Add or Edit form with the name, drive and alert size given, then Save, and
    ''' Cancel where Save leaves the form open.
    ''' </summary>
    Private Shared Function SaveComputer(ByVal strName As String, Optional ByVal strDrive As String = "D", Optional ByVal strAlertSize As String = "100") As Action(Of Form)
        ' The answer timer runs this on the dialog's own thread through BeginInvoke.
        Return Sub(frmDialog)
                   Dim frmAddEdit = DirectCast(frmDialog, frmAddEditComputer)
                   frmAddEdit.txtComputerName.Text = strName
                   frmAddEdit.cboDriveLetter.SelectedItem = strDrive
                   frmAddEdit.txtAlertSize.Text = strAlertSize
                   frmAddEdit.cmdSave.PerformClick()
                   ' A rejected Save leaves the modal dialog open, so Cancel closes it and lets
                   ' the menu click return.
                   If frmAddEdit.Visible Then frmAddEdit.cmdCancel.PerformClick()
               End Sub
    End Function

    <Fact>
    Public Sub ListsTheComputersAndWritesTheInterval()
        ' Each row starts with its index as text, followed by name, drive, alert size and free
        ' size.
        Dim strRow = frmOptions.lvComputers.Items(0).SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(lsiCell) lsiCell.Text)
        Assert.Equal({"0", "A", "C", "512", "1000"}, strRow)
        ' The track bar starts at 2, matching the intPollingValue that the base constructor sets.
        Assert.Equal(2, frmOptions.tbrPollingInterval.Value)

        frmOptions.tbrPollingInterval.Value = 4
        ' Setting Value raises no Scroll, so OnScroll is invoked by reflection to run the form's
        ' scroll handler.
        GetType(TrackBar).GetMethod("OnScroll", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frmOptions.tbrPollingInterval, {EventArgs.Empty})
        frmOptions.cmdClose.PerformClick()

        ' Close hides the form and writes the file; position 4 loads back as 3600000 ms, one hour.
        Assert.False(frmOptions.Visible)
        LoadComputersCollection(strOptionsFile)
        Assert.Equal(3600000, intPollingInterval)
        Assert.Equal(4, intPollingValue)
    End Sub

    <Fact>
    Public Sub MovingARowMovesItsComputer()
        frmOptions.lvComputers.Items(0).Selected = True
        ' Moving the top row down swaps A and B in arlComputers, and the written file keeps that
        ' order.
        frmOptions.cmdMoveDown.PerformClick()

        Assert.Equal({"B", "A", "C"}, ComputerNames())
        frmOptions.cmdClose.PerformClick()
        LoadComputersCollection(strOptionsFile)
        Assert.Equal({"B", "A", "C"}, ComputerNames())
    End Sub

    <Fact>
    Public Sub MovesStopAtTheEnds()
        frmOptions.lvComputers.Items(0).Selected = True
        ' The first row cannot go up and the last cannot go down; each attempt gives one message
        ' and leaves the order unchanged.
        frmOptions.cmdMoveUp.PerformClick()
        frmOptions.lvComputers.Items(0).Selected = False
        frmOptions.lvComputers.Items(2).Selected = True
        frmOptions.cmdMoveDown.PerformClick()

        Assert.Equal({"Selected item is already at the top of the list.", "Selected item is already at the bottom of the list."}, lstMessages)
        Assert.Equal({"A", "B", "C"}, ComputerNames())
    End Sub

    <Fact>
    Public Sub AddStoresThisComputerAsLocal()
        ' With COMPUTERNAME set, typing this machine's name or "(LOCAL)" in any case is stored as
        ' "(local)".
        Environment.SetEnvironmentVariable("COMPUTERNAME", "THISBOX")
        For Each strTyped In {"THISBOX", "(LOCAL)"}
            dlgAnswer = SaveComputer(strTyped)
            frmOptions.AddComputerToolStripMenuItem.PerformClick()
        Next

        Assert.Equal({"A", "B", "C", "(local)", "(local)"}, ComputerNames())
        Assert.Equal({"(local)", "D", "100", ""}, DirectCast(arlComputers(4), String()))
    End Sub

    <Fact>
    Public Sub AddAsksBeforeAnUnreachableComputer()
        dlgAnswer = SaveComputer("nosuchhost.invalid")
        ' Answering No to the unreachable prompt adds nothing; answering Yes adds the name as
        ' typed, and each attempt shows one prompt.
        strAnswer = "No"
        frmOptions.AddComputerToolStripMenuItem.PerformClick()
        Assert.Equal({"A", "B", "C"}, ComputerNames())

        strAnswer = "Yes"
        frmOptions.AddComputerToolStripMenuItem.PerformClick()

        Assert.Equal({"A", "B", "C", "nosuchhost.invalid"}, ComputerNames())
        Assert.Equal(2, lstMessages.Count)
        Assert.All(lstMessages, Sub(strMessage) Assert.StartsWith("The computer name you specified could not be contacted.", strMessage))
    End Sub

    <Fact>
    Public Sub SaveNeedsADriveLetterAndANumericAlertSize()
        ' Nothing leaves no drive selected and "abc" is not numeric; both are rejected with the
        ' same message and nothing is added.
        For Each dlgSave In {SaveComputer("(local)", Nothing), SaveComputer("(local)", "D", "abc")}
            dlgAnswer = dlgSave
            frmOptions.AddComputerToolStripMenuItem.PerformClick()
        Next

        Assert.Equal({"A", "B", "C"}, ComputerNames())
        Assert.Equal(2, lstMessages.Count)
        Assert.All(lstMessages, Sub(strMessage) Assert.Equal("Please select a drive letter and enter the alert size in MB.", strMessage))
    End Sub

    <Fact>
    Public Sub EditChangesTheSelectedComputer()
        ' Edit with no row selected only shows a message.
        frmOptions.EditComputerToolStripMenuItem.PerformClick()
        Assert.Equal({"Please select a computer from the list to edit."}, lstMessages)

        frmOptions.lvComputers.Items(2).Selected = True
        dlgAnswer = SaveComputer("localhost")
        frmOptions.EditComputerToolStripMenuItem.PerformClick()

        ' The edit replaces row 2 in place, in both arlComputers and the list view.
        Assert.Equal({"A", "B", "localhost"}, ComputerNames())
        Assert.Equal("localhost", frmOptions.lvComputers.Items(2).SubItems(1).Text)
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheSelectedComputer()
        ' Delete with no selection removes nothing.
        frmOptions.DeleteComputerToolStripMenuItem.PerformClick()
        Assert.Equal(3, arlComputers.Count)

        frmOptions.lvComputers.Items(1).Selected = True
        frmOptions.DeleteComputerToolStripMenuItem.PerformClick()

        Assert.Equal({"A", "C"}, ComputerNames())
        Assert.Equal(2, frmOptions.lvComputers.Items.Count)
    End Sub

    <Fact>
    Public Sub ImportWithNoFileSaysSo()
        ' strFileName is Nothing, so the timer clicks Cancel on the open dialog, and two messages
        ' follow.
        dlgFile = frmOptions.ofdOptions

        frmOptions.ImportOptionsToolStripMenuItem.PerformClick()

        Assert.Equal({"You selected no file.", "There was an error importing the specified Options file."}, lstMessages)
        Assert.Equal({"A", "B", "C"}, ComputerNames())
    End Sub

    <Fact>
    Public Sub ExportCopiesTheOptionsFile()
        Dim strExport As String = IO.Path.Combine(IO.Path.GetTempPath(), "dsrExport.xml")
        IO.File.Delete(strExport)
        ' An options file must exist first, because the export copies it line for line to the
        ' chosen path.
        Assert.True(CreateOptionsFile(False))
        dlgFile = frmOptions.sfdOptions
        strFileName = strExport

        frmOptions.ExportOptionsToolStripMenuItem.PerformClick()

        Assert.Equal({"Export successful."}, lstMessages)
        Assert.Equal(IO.File.ReadAllLines(strOptionsFile), IO.File.ReadAllLines(strExport))
        IO.File.Delete(strExport)
    End Sub

    <Fact>
    Public Sub StartWithWindowsSetsAndRemovesTheRunValue()
        ' ProgramTest's constructor makes sure this key exists under LocalMachine.
        Const strRun As String = "SOFTWARE\Microsoft\Windows\CurrentVersion\Run"
        Try
            frmOptions.chkWindowsStartup.Checked = True
            Assert.Equal(Application.ExecutablePath, Microsoft.Win32.Registry.LocalMachine.OpenSubKey(strRun).GetValue("DiskSpaceReporter"))

            ' A new instance from My.Forms must read the checkbox state back from the Run value.
            frmOptions.Close()
            Dim frmReopened As frmOptions = My.MyProject.Forms.frmOptions
            frmReopened.Show()
            Assert.True(frmReopened.chkWindowsStartup.Checked)

            frmReopened.chkWindowsStartup.Checked = False
            Assert.Null(Microsoft.Win32.Registry.LocalMachine.OpenSubKey(strRun).GetValue("DiskSpaceReporter"))
        Finally
            ' This runs even when an assertion fails; False means no exception is thrown if the
            ' value is already gone.
            Microsoft.Win32.Registry.LocalMachine.OpenSubKey(strRun, True).DeleteValue("DiskSpaceReporter", False)
        End Try
    End Sub

    <Fact>
    Public Sub AddAfterAnEditAddsANewComputer()
        Dim strShown As New List(Of String)
        dlgAnswer = Sub(frmDialog)
                        Dim frmAddEdit = DirectCast(frmDialog, frmAddEditComputer)
                        strShown.Add(frmAddEdit.Text + ":" + frmAddEdit.txtComputerName.Text)
                        ' The first dialog is the Edit of B and is cancelled; the second is the
                        ' Add, which must open blank and titled Add Computer.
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
        ' The cancelled edit leaves B as it was, and the Add appends a new entry rather than
        ' replacing the edited one.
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
        ' The one message begins with "Import successful." and is answered No; the imported
        ' computer still replaces A, B and C.
        strAnswer = "No"

        frmOptions.ImportOptionsToolStripMenuItem.PerformClick()
        IO.File.Delete(strImport)

        Assert.Equal({"imported"}, ComputerNames())
        Assert.Equal("imported", frmOptions.lvComputers.Items(0).SubItems(1).Text)
        Assert.StartsWith("Import successful.", Assert.Single(lstMessages))
    End Sub

    <Fact>
    Public Sub AnOptionsFileThatCannotBeWrittenAsksToRetry()
        ' A folder at the options file's path makes writing fail, so CreateOptionsFile returns
        ' False.
        IO.Directory.CreateDirectory(strOptionsFile)
        strAnswer = "No"
        Try
            Assert.False(CreateOptionsFile(False))

            ' On Close the write error shows one message, answered No, and the form still hides.
            frmOptions.cmdClose.PerformClick()

            Assert.StartsWith("There was an error creating the DiskSpaceReporter Options file.", Assert.Single(lstMessages))
            Assert.False(frmOptions.Visible)
        Finally
            IO.Directory.Delete(strOptionsFile)
        End Try
    End Sub

End Class
