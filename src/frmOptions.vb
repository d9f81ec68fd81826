Imports Microsoft.Win32
Imports System.IO

Public Class frmOptions
    ''' <summary>
    ''' Set while Load fills the form so that chkWindowsStartup_CheckedChanged does not rewrite the
    ''' Run entry just for showing its current state.
    ''' </summary>
    Private blnOptionsStartup As Boolean
    Private Sub frmOptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Load only reads the names, so the key is opened read-only and closed at once.
        Dim reg As RegistryKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run")
        Dim names() As String = reg.GetValueNames
        reg.Close()


        'Disable the check changed event
        blnOptionsStartup = True


        'Load computers
        LoadComputerInfo()

        'Load polling interval
        tbrPollingInterval.Tag = intPollingInterval
        ' Setting Value in code does not raise Scroll, so Tag is copied from intPollingInterval
        ' first. Value must be between 1 and 6 or the TrackBar throws.
        tbrPollingInterval.Value = intPollingValue

        'See if this ApplicationName is set in the registry
        For i As Integer = 0 To names.Count - 1
            ' String = is case-sensitive under the default Option Compare Binary, so only this
            ' exact value name ticks the box.
            If names(i) = "DiskSpaceReporter" Then
                chkWindowsStartup.Checked = True
                Exit For
            End If
        Next i


        'Enable the check changed event
        blnOptionsStartup = False
    End Sub
    Private Sub cmdOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOptions.Click
        'Show the options context menu
        Dim pntLocation As Point = cmdOptions.Location
        ' Show(Me, point) takes coordinates relative to the form, so the menu opens just under the
        ' button, e.g. at (305, 184) for a button at (305, 161) that is 23 high.
        pntLocation.Y += cmdOptions.Height

        cmsComputers.Show(Me, pntLocation)
    End Sub
    Private Sub cmdMoveUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMoveUp.Click
        Dim lviSelected As ListViewItem
        Dim intSourceIndex As Integer
        Dim intDestinationIndex As Integer


        'Same if there are no items selected or if more than one item is selected.
        If lvComputers.SelectedItems.Count = 1 Then
            'Get the source item and its new destination index
            lviSelected = lvComputers.SelectedItems.Item(0)
            ' The row and its entry in arlComputers move together. The hidden "#" column keeps each
            ' row's old index.
            intSourceIndex = lvComputers.SelectedItems.Item(0).Index
            intDestinationIndex = intSourceIndex - 1


            If intSourceIndex > 0 Then
                'Remove the item and then reinsert it into its new location
                lvComputers.Items.RemoveAt(intSourceIndex)
                ' A ListViewItem can belong to only one list, so it has to be removed before it is
                ' inserted again.
                lvComputers.Items.Insert(intDestinationIndex, lviSelected)
                ' The entry swaps places with the one above it.
                arlComputers.Reverse(intDestinationIndex, 2)


                'Reset all background coloring
                For i As Integer = 0 To lvComputers.Items.Count - 1
                    ' Moved rows keep their old colour, so every row is restriped with the same
                    ' pattern LoadComputerInfo uses.
                    If i Mod 2 = 0 Then
                        lvComputers.Items(i).BackColor = Color.White
                    Else
                        lvComputers.Items(i).BackColor = Color.FromArgb(232, 237, 248)
                    End If
                Next i
            Else
                MessageBox.Show("Selected item is already at the top of the list.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            End If
        End If
    End Sub
    Private Sub cmdMoveDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMoveDown.Click
        Dim lviSelected As ListViewItem
        Dim intSourceIndex As Integer
        Dim intDestinationIndex As Integer


        'Same if there are no items selected or if more than one item is selected.
        If lvComputers.SelectedItems.Count = 1 Then
            'Get the source item and its new destination index
            lviSelected = lvComputers.SelectedItems.Item(0)
            intSourceIndex = lvComputers.SelectedItems.Item(0).Index
            intDestinationIndex = intSourceIndex + 1


            ' Count is taken before the removal. With 4 rows, row 3 gives a destination of 4,
            ' which is not below 4, so it stays put.
            If intDestinationIndex < lvComputers.Items.Count Then
                'Remove the item and then reinsert it into its new location
                lvComputers.Items.RemoveAt(intSourceIndex)
                ' After the removal the next row has shifted into the source index, so inserting
                ' at source + 1 puts the item after it: A,B,C with A selected becomes B,A,C.
                lvComputers.Items.Insert(intDestinationIndex, lviSelected)
                ' The entry swaps places with the one below it.
                arlComputers.Reverse(intSourceIndex, 2)


                'Reset all background coloring
                For i As Integer = 0 To lvComputers.Items.Count - 1
                    If i Mod 2 = 0 Then
                        lvComputers.Items(i).BackColor = Color.White
                    Else
                        lvComputers.Items(i).BackColor = Color.FromArgb(232, 237, 248)
                    End If
                Next i
            Else
                MessageBox.Show("Selected item is already at the bottom of the list.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            End If
        End If
    End Sub
    Private Sub cmsComputers_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmsComputers.VisibleChanged
        If cmsComputers.Visible = True Then
            cmdOptions.BackgroundImage = My.Resources.buttonOptionsDropdownOnClick
        Else
            cmdOptions.BackgroundImage = My.Resources.buttonOptionsDropdown
        End If
    End Sub
    Private Sub EditComputerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditComputerToolStripMenuItem.Click
        ' SelectedItems(0) throws when nothing is selected, and the catch turns that into the
        ' prompt. Any error from the dialog or the reload shows the same prompt.
        Try
            'Set the computer ID that frmAddEditComputer will look at to fill in the information 
            frmAddEditComputer.txtID.Text = Me.lvComputers.SelectedItems(0).Index


            'Show the frmAddEditComputer form
            frmAddEditComputer.ShowDialog()
            ' Disposing the default instance gives the next Add or Edit a new, empty form.
            frmAddEditComputer.Dispose()


            'Update list
            LoadComputerInfo()
        Catch ex As Exception
            'No item is selected for editing
            MessageBox.Show("Please select a computer from the list to edit.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        End Try
    End Sub
    Private Sub AddComputerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddComputerToolStripMenuItem.Click
        'Show the frmAddEditComputer form
        frmAddEditComputer.ShowDialog()
        frmAddEditComputer.Dispose()


        'Load computers
        LoadComputerInfo()
    End Sub
    Private Sub DeleteComputerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteComputerToolStripMenuItem.Click
        'Nothing to delete when no computer is selected
        If Me.lvComputers.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        'Delete computer info from array and listview
        arlComputers.RemoveAt(Me.lvComputers.SelectedItems(0).Index)
        ' Removing from arlComputers leaves the listview alone, so SelectedItems(0) still points
        ' at the same row here.
        lvComputers.Items.RemoveAt(Me.lvComputers.SelectedItems(0).Index)


        'Load computers
        LoadComputerInfo()
    End Sub
    Private Sub tbrPollingInterval_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbrPollingInterval.Scroll
        'Set the polling interval variable
        Select Case tbrPollingInterval.Value
            ' Positions 1 to 6 match the labels under the bar. Tag holds milliseconds, e.g. 3
            ' gives 30 × 60 × 1000 = 1800000.
            Case 1
                tbrPollingInterval.Tag = 300000
            Case 2
                tbrPollingInterval.Tag = 900000
            Case 3
                tbrPollingInterval.Tag = 1800000
            Case 4
                tbrPollingInterval.Tag = 3600000
            Case 5
                tbrPollingInterval.Tag = 7200000
            Case 6
                tbrPollingInterval.Tag = 14400000
        End Select


        'Set new polling interval
        intPollingInterval = tbrPollingInterval.Tag


        'Set new polling value
        intPollingValue = tbrPollingInterval.Value
    End Sub
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        ' blnRetry ends the loop both when a retry writes the file and when the user answers No.
        ' The form closes either way.
        Dim blnRetry As Boolean


        'Keep retrying to write the options file until the user cancels.
        If CreateOptionsFile(False) Then
            'The options file was created successfully.
            Me.Close()
        Else
            'Loop starts here
            Do Until blnRetry = True
                'Options file was NOT created successfully. Prompt the user to see if they would like to try again.
                If MessageBox.Show("There was an error creating the DiskSpaceReporter Options file. Would you like to try to create the file again?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1) = System.Windows.Forms.DialogResult.Yes Then
                    blnRetry = CreateOptionsFile(False)
                Else
                    blnRetry = True
                End If
            Loop
        End If


        'Close the form.
        Me.Close()
    End Sub
    ''' <summary>
    ''' Rebuilds every row from arlComputers and renumbers the hidden "#" column from 0.
    ''' </summary>
    Private Sub LoadComputerInfo()
        'Empty computers listview
        lvComputers.Items.Clear()


        'Load computer info from into listview
        For i As Integer = 0 To arlComputers.Count - 1
            ' Each entry must be a String array. Its elements fill Computer Name, Drive, Alert
            ' (MB) and Last Size (MB) in that order.
            Dim strComputerInfo() As String = arlComputers(i)
            Dim lviComputer As New ListViewItem(CStr(i))
            lviComputer.SubItems.AddRange(strComputerInfo)


            'Set alternating background color
            If i Mod 2 = 0 Then
                lviComputer.BackColor = Color.White
            Else
                lviComputer.BackColor = Color.FromArgb(232, 237, 248)
            End If


            'Add item to the listview
            lvComputers.Items.Add(lviComputer)
        Next i
    End Sub
    Private Sub ImportOptionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportOptionsToolStripMenuItem.Click
        'Try to import specified options file
        If ImportExportOptionsFile(True) Then
            ' The imported file is loaded and listed whatever the answer below, so that Close does
            ' not write the computers from before the import over it. Only the check waits for Yes.
            LoadComputersCollection(Application.StartupPath & "\dsrOptions.xml")
            LoadComputerInfo()
            'The import was successful, so prompt the user to see if they would like to check the drives with the newly imported settings
            If MessageBox.Show("Import successful." & vbCrLf & vbCrLf & "Would you like to check the imported drives now?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                CheckSizes()
            End If
        Else
            'Import was NOT successful, so let the user know
            MessageBox.Show("There was an error importing the specified Options file.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        End If
    End Sub
    Private Sub ExportOptionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportOptionsToolStripMenuItem.Click
        'Try to export specified options file
        If ImportExportOptionsFile(False) Then
            'The export was successful, so let the user know
            MessageBox.Show("Export successful.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        Else
            'Export was NOT successful, so let the user know
            MessageBox.Show("There was an error exporting the specified Options file.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        End If
    End Sub
    Private Sub chkWindowsStartup_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkWindowsStartup.CheckedChanged
        If blnOptionsStartup = False Then
            ' A value under HKLM Run applies to every user of the machine.
            Dim reg As RegistryKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run", True)
            Dim names() As String = reg.GetValueNames


            'Add or remove DiskSpaceReporter value depending on the condition of the checkbox
            If chkWindowsStartup.Checked = True Then
                'Add the application to the registry
                For i As Integer = 0 To names.Count - 1
                    If names(i) = "DiskSpaceReporter" Then
                        ' An existing entry is overwritten too, so it always ends up with the
                        ' current executable path.
                        reg.SetValue("DiskSpaceReporter", Application.ExecutablePath)
                        reg.Close()

                        Exit Sub
                    End If
                Next i

                'The ApplicationName is not already in the registry, so add it
                reg.SetValue("DiskSpaceReporter", Application.ExecutablePath)
            Else
                'Remove the application from the registry
                For i As Integer = 0 To names.Count - 1
                    If names(i) = "DiskSpaceReporter" Then
                        ' DeleteValue throws when the value is missing, so the entry is deleted
                        ' only after it has been found.
                        reg.DeleteValue("DiskSpaceReporter")
                        reg.Close()

                        Exit Sub
                    End If
                Next i
            End If
            reg.Close()
        End If
    End Sub
End Class
