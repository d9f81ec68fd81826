''' <summary>
''' Tests the disk check and its alert window, using entries of four strings: computer, drive
''' letter, alert size and a free size that the check fills in. WMI_DRIVE_T points drive T at the
''' temp folder, so the searcher in this document answers with that file system's free bytes.
''' Entries are added to the shared arlComputers, and lstMessages holds any message box text.
''' </summary>
Public Class CheckTests
    Inherits ProgramTest

    <Fact>
    Public Sub LocalDrivesBelowTheirAlertSizeOpenTheAlert()
        Environment.SetEnvironmentVariable("WMI_DRIVE_T", IO.Path.GetTempPath())
        ' An alert size of 100000000 lies far above any temp folder's free space, so this entry is
        ' below it; 0 can never be undercut. No WMI_DRIVE_Q is set here, so Q finds no object.
        Dim strBelow() As String = {"(local)", "T", "100000000", ""}
        Dim strAbove() As String = {"(local)", "T", "0", ""}
        Dim strNoDrive() As String = {"(local)", "Q", "100000000", ""}
        arlComputers.AddRange({strBelow, strAbove, strNoDrive})

        CheckSizes()

        Assert.True(Double.Parse(strBelow(3)) > 0)
        ' Both entries read the same folder, so their free sizes must match.
        Assert.Equal(strBelow(3), strAbove(3))
        Assert.Equal("", strNoDrive(3))
        ' Only the entry under its alert size is collected, and the check adds the very array
        ' rather than a copy.
        Assert.Same(strBelow, Assert.Single(arlDetectedDrives))
        Assert.True(My.MyProject.Forms.frmAlertWindow.Visible)
        Assert.Empty(lstMessages)
    End Sub

    <Fact>
    Public Sub OtherComputersArePingedFirst()
        Environment.SetEnvironmentVariable("WMI_DRIVE_T", IO.Path.GetTempPath())
        Dim strUnknown() As String = {"nosuchhost.invalid", "T", "0", ""}
        Dim strLocalhost() As String = {"localhost", "T", "0", ""}
        arlComputers.AddRange({strUnknown, strLocalhost})

        CheckSizes()

        Assert.Equal("Unreachable", strUnknown(3))
        Assert.True(Double.Parse(strLocalhost(3)) > 0)
        Assert.Empty(arlDetectedDrives)
    End Sub

    <Fact>
    Public Sub TheAlertShowsARowPerDriveAndClosesWithItsButton()
        arlDetectedDrives.Add(New String() {"(local)", "C", "512", "100.5"})
        arlDetectedDrives.Add(New String() {"server", "D", "512", "20"})
        Dim frmAlert As frmAlertWindow = My.MyProject.Forms.frmAlertWindow

        frmAlert.Show()

        Dim strLabels() As String = frmAlert.Controls.OfType(Of Label).Select(Function(lblRow) lblRow.Text).ToArray()
        ' The last six labels hold name, drive and free size for each row, in order; the alert
        ' size is not shown.
        Assert.Equal({"(local)", "C", "100.5", "server", "D", "20"}, strLabels.Skip(strLabels.Length - 6))
        Assert.Equal(1.0, frmAlert.Opacity)
        Assert.True(frmAlert.tmrAlertWindow.Enabled)
        Assert.Equal(6500, frmAlert.tmrAlertWindow.Interval)

        frmAlert.cmdClose.PerformClick()

        Assert.True(frmAlert.IsDisposed)
    End Sub

End Class
