''' <summary>
''' Tests frmMain start-up and its menu. Load reads the options file, starts the timer at the
''' polling interval and shows the tray icon. When the file is missing, Load asks whether to write
''' the default, and a No ends the program. When other copies are running, the program ends before
''' loading anything.
''' </summary>
Public Class StartTests
    Inherits ProgramTest

    ''' <summary>
    ''' Dispose sets My.Forms' frmMain to Nothing, so each test gets a new form here.
    ''' </summary>
    Private ReadOnly frmMain As frmMain = My.MyProject.Forms.frmMain

    <Fact>
    Public Sub LoadReadsTheOptionsFileAndStartsTheTimer()
        arlComputers.Add(New String() {"nosuchhost.invalid", "D", "100", ""})
        intPollingInterval = 300000
        intPollingValue = 1
        Assert.True(CreateOptionsFile(False))
        ' Clearing the list makes Load fill it from the file alone.
        arlComputers.Clear()

        frmMain.Show()

        Assert.Equal("nosuchhost.invalid", DirectCast(Assert.Single(arlComputers), String())(0))
        Assert.True(frmMain.tmrDiskSpaceReporter.Enabled)
        Assert.Equal(300000, frmMain.tmrDiskSpaceReporter.Interval)
        Assert.True(frmMain.nfiDiskSpaceReporter.Visible)
        Assert.Empty(lstMessages)
    End Sub

    <Fact>
    Public Sub AFailedCheckKeepsPollingAtTheInterval()
        ' An alert size that is no number makes each check fail.
        Environment.SetEnvironmentVariable("WMI_DRIVE_C", IO.Path.GetTempPath())
        arlComputers.Add(New String() {"(local)", "C", "abc", ""})
        intPollingInterval = 300000
        Assert.True(CreateOptionsFile(False))

        frmMain.Show()
        frmMain.CheckNowToolStripMenuItem.PerformClick()

        ' Two messages are expected across the Show and the Check now, and the failure must leave
        ' the timer running at 300000 ms.
        Assert.Equal(2, lstMessages.Count)
        Assert.True(frmMain.tmrDiskSpaceReporter.Enabled)
        Assert.Equal(300000, frmMain.tmrDiskSpaceReporter.Interval)
    End Sub

    <Fact>
    Public Sub FirstStartWritesTheDefaultFileOnYes()
        Environment.SetEnvironmentVariable("WMI_DRIVE_C", IO.Path.GetTempPath())
        ' Dispose deletes the options file, so Load finds none and asks; Yes writes the default,
        ' and the check fills the free size through WMI_DRIVE_C.
        strAnswer = "Yes"

        frmMain.Show()

        Assert.StartsWith("Unable to locate the DiskSpaceReporter Options file.", Assert.Single(lstMessages))
        Assert.True(IO.File.Exists(strOptionsFile))
        Dim strEntry() As String = Assert.Single(arlComputers)
        Assert.Equal({"(local)", "C", "512"}, strEntry.Take(3))
        Assert.NotEqual("", strEntry(3))
        Assert.Equal(900000, frmMain.tmrDiskSpaceReporter.Interval)
    End Sub

    <Fact>
    Public Sub FirstStartEndsOnNo()
        strAnswer = "No"

        ' ShowMain absorbs the exception thrown when Load ends the program during Show.
        ShowMain(frmMain)

        Assert.True(frmMain.IsDisposed)

        Assert.Equal(2, lstMessages.Count)
        ' The second message follows the No to the first, and no file is written.
        Assert.StartsWith("Unable to load DiskSpaceReporter Options file.", lstMessages(1))
        Assert.False(IO.File.Exists(strOptionsFile))
    End Sub

    <Fact>
    Public Sub ASecondCopyEnds()
        Assert.True(CreateOptionsFile(True))
        ' Two processes named as this one stand for copies started before.
        Dim strCopy As String = IO.Path.Combine(IO.Path.GetTempPath(), Process.GetCurrentProcess.ProcessName)
        ' /bin/sleep is copied under this process's name and run for 30 seconds.
        IO.File.Copy("/bin/sleep", strCopy, True)
        Dim prcCopies() As Process = {Process.Start(strCopy, "30"), Process.Start(strCopy, "30")}
        Try
            ShowMain(frmMain)
        Finally
            For Each prcCopy In prcCopies
                ' The copies are killed in Finally so they never outlive the test.
                prcCopy.Kill()
            Next
            IO.File.Delete(strCopy)
        End Try

        ' The program ends before reading the options file or starting its timer.
        Assert.Empty(arlComputers)
        Assert.False(frmMain.tmrDiskSpaceReporter.Enabled)
        Assert.True(frmMain.IsDisposed)
    End Sub

    <Fact>
    Public Sub AboutClosesOnAClick()
        frmMain.AboutToolStripMenuItem.PerformClick()
        Dim frmAbout As frmAbout = My.MyProject.Forms.frmAbout
        Assert.True(frmAbout.Visible AndAlso frmAbout.tmrAbout.Enabled)
        Assert.Equal(6000, frmAbout.tmrAbout.Interval)

        ' A form has no PerformClick, so OnClick is invoked by reflection; the click disposes
        ' frmAbout.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frmAbout, {EventArgs.Empty})

        Assert.True(frmAbout.IsDisposed)
    End Sub

    <Fact>
    Public Sub ExitEndsTheProgram()
        Assert.True(CreateOptionsFile(True))

        frmMain.Show()

        frmMain.ExitToolStripMenuItem.PerformClick()
        ' DoEvents runs the quit that Exit queues, so it ends no dialog of a later test.
        Application.DoEvents()

        Assert.False(frmMain.nfiDiskSpaceReporter.Visible)
        Assert.True(frmMain.IsDisposed)
    End Sub

End Class
