Public Class frmAlertWindow

    Private Sub frmAlertWindow_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim intTotalFormHeight As Integer
        Dim ptNewLocation As New Point()

        'Method variables
        intTotalFormHeight = Me.Size.Height + (arlDetectedDrives.Count - 1) * 20 'NOTE: Each element added is 20 points down

        'Calculate new form location
        ptNewLocation.X = My.Computer.Screen.Bounds.Size.Width - (Me.Size.Width + 35)
        ptNewLocation.Y = My.Computer.Screen.Bounds.Size.Height - (intTotalFormHeight + 60)
        'NOTE: I prefer not to start with "Screen.PrimayScreen.WorkingArea.Height". As the Taskbar can be moved

        'Set the form properties
        Me.Location = ptNewLocation
        ' For example, a 119-high form with three drives becomes 119 + 2 * 20 = 159.
        Me.Height = intTotalFormHeight

        Dim strDriveInfo() As String 'Holds the name and drive for enumerating
        Dim lblComputerName As Label 'Holds the name of detected computer
        Dim lblDriveLetter As Label 'Hold the drive letter
        Dim lblFreeSpace As Label 'Holds the amount of free space remaining

        For i As Integer = 0 To arlDetectedDrives.Count - 1
            ' Each item must be a String array with at least four elements: index 0 computer, 1
            ' drive, 3 free MB. Index 2 is not shown. An empty list runs no rows and shrinks the
            ' form by 20.
            strDriveInfo = CType(arlDetectedDrives.Item(i), String())
            lblComputerName = New Label
            lblDriveLetter = New Label
            lblFreeSpace = New Label

            With lblComputerName
                ' The row index keeps names unique when one computer has several drives.
                .Name = "lbl" + strDriveInfo(0) + "_" + i.ToString
                .Text = strDriveInfo(0)
                .Location = New Point(55, 92 + (20 * i)) 'NOTE: 20 refers to the space in between the controls
                .Size = New Size(100, 16)
            End With

            With lblDriveLetter
                .Name = "lbl" + strDriveInfo(0) + "_Drive_" + strDriveInfo(1) + "_" + i.ToString
                .Text = strDriveInfo(1)
                .Location = New Point(165, 92 + (20 * i)) '55 + 110 = 165
                .Size = New Size(40, 16)
                .TextAlign = ContentAlignment.TopCenter
            End With

            With lblFreeSpace
                .Name = "lbl" + strDriveInfo(0) + "_Drive_" + strDriveInfo(1) + "_FreeSpace_" + i.ToString
                .Text = strDriveInfo(3)
                .Location = New Point(225, 92 + (20 * i)) '165 + 40 + 20 = 225
                .Size = New Size(110, 16)
                .TextAlign = ContentAlignment.TopCenter
            End With

            With Me.Controls
                .Add(lblComputerName)
                .Add(lblDriveLetter)
                .Add(lblFreeSpace)
            End With
        Next

        'Invoke a fade in effect
        For i As Integer = 5 To 100 Step 5
            ' 20 steps of 75 ms block the UI thread for about 1.5 s. Refresh repaints because
            ' Sleep stops normal painting.
            Me.Opacity = i / 100
            Me.Refresh()
            System.Threading.Thread.Sleep(25 * 3)
        Next

        'Set the timer setings
        Me.tmrAlertWindow.Interval = 6500
        ' Started only after fade-in, so the 6.5 s display time begins at full opacity.
        Me.tmrAlertWindow.Enabled = True
    End Sub

    Private Sub tmrAlertWindow_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrAlertWindow.Tick
        'Invoke a fade out effect
        For i As Integer = 100 To 5 Step -5
            ' The fade stops at 5% opacity before Close.
            Me.Opacity = i / 100
            Me.Refresh()
            System.Threading.Thread.Sleep(25 * 3)
        Next

        'Close the frmAlertWindow
        Me.Close()
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        ' The Esc key also gets here, since this button is the form's CancelButton.
        Me.Close()
    End Sub
End Class
