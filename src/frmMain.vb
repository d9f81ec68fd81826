Public Class frmMain

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The form only hosts the tray icon and timer, so it is kept hidden. Showing the form
        ' sets it visible again after Load, so Shown hides it once more.
        Me.Visible = False
        Try
            'check if there's more than one instance of the program already running
            ' and if so quit. The name is this process's own, so a renamed or installed
            ' program still finds its other copies.
            Dim arrProcessesRunning() As Process = System.Diagnostics.Process.GetProcessesByName(Process.GetCurrentProcess.ProcessName)
            ' GetProcessesByName includes this process itself, so a count of one is normal and
            ' anything above means another copy is already running.
            If arrProcessesRunning.Length > 1 Then
                Application.Exit()
                ' Application.Exit returns to this method, so Exit Sub is needed to keep the
                ' options from loading and the timer from starting.
                Exit Sub
            End If
            'load config file options 
            Dim finXMLFile As New System.IO.FileInfo(Application.StartupPath & "\dsrOptions.xml")
            If finXMLFile.Exists Then
                LoadComputersCollection(finXMLFile.FullName)
                ' Checking once here gives a report at startup, since the timer's first Tick only
                ' comes after a full interval.
                CheckSizes()
                tmrDiskSpaceReporter.Interval = intPollingInterval
                tmrDiskSpaceReporter.Enabled = True
            Else
                If MessageBox.Show("Unable to locate the DiskSpaceReporter Options file. Would you like to create the default file now?", _
                                   Application.ProductName, _
                                   MessageBoxButtons.YesNo, _
                                   MessageBoxIcon.Question, _
                                   MessageBoxDefaultButton.Button1 _
                                   ) = DialogResult.Yes Then
                    'create XML file 
                    If CreateOptionsFile(True) Then
                        LoadComputersCollection(finXMLFile.FullName)
                        CheckSizes()
                        tmrDiskSpaceReporter.Interval = intPollingInterval
                        tmrDiskSpaceReporter.Enabled = True
                        tmrDiskSpaceReporter.Start()
                    Else
                        MessageBox.Show("Unable to create the default DiskSpaceReporter Options file. The program will now exit.", _
                                       Application.ProductName, _
                                       MessageBoxButtons.OK, _
                                       MessageBoxIcon.Error, _
                                       MessageBoxDefaultButton.Button1)
                        Application.Exit()
                    End If
                Else
                    MessageBox.Show("Unable to load DiskSpaceReporter Options file. The program will now exit.", _
                                    Application.ProductName, _
                                    MessageBoxButtons.OK, _
                                    MessageBoxIcon.Error, _
                                    MessageBoxDefaultButton.Button1)
                    Application.Exit()
                End If
            End If
        Catch ex As Exception
            ' Any exception from the steps above, including the first check, ends the program.
            MessageBox.Show("There was an unexpected error in the program. The program will now exit.", _
                                    Application.ProductName, _
                                    MessageBoxButtons.OK, _
                                    MessageBoxIcon.Error, _
                                    MessageBoxDefaultButton.Button1)
            Application.Exit()
        End Try
    End Sub

    Private Sub frmMain_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        Me.Visible = False
    End Sub

    Private Sub CheckNowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckNowToolStripMenuItem.Click
        ' Runs the same check as the timer, outside its schedule, and does not reset the timer's
        ' interval.
        CheckSizes()
    End Sub

    Private Sub OptionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptionsToolStripMenuItem.Click
        frmOptions.Show()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        frmAbout.Show()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        ' The tray icon is taken down first, so that it does not outlive the program.
        nfiDiskSpaceReporter.Visible = False
        Application.Exit()
    End Sub

    Private Sub tmrDiskSpaceReporter_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrDiskSpaceReporter.Tick
        CheckSizes()
    End Sub
End Class
