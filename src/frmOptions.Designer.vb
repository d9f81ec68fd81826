<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOptions
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOptions))
        Me.lblPollingInterval = New System.Windows.Forms.Label
        Me.tbrPollingInterval = New System.Windows.Forms.TrackBar
        Me.lblFiveMinutes = New System.Windows.Forms.Label
        Me.lblFifteenMinutes = New System.Windows.Forms.Label
        Me.lblThirtyMinutes = New System.Windows.Forms.Label
        Me.lblFourHours = New System.Windows.Forms.Label
        Me.lblTwoHours = New System.Windows.Forms.Label
        Me.lblOneHour = New System.Windows.Forms.Label
        Me.lblComputerList = New System.Windows.Forms.Label
        Me.lvComputers = New System.Windows.Forms.ListView
        Me.lvComputersNumberHidden = New System.Windows.Forms.ColumnHeader
        Me.lvComputersName = New System.Windows.Forms.ColumnHeader
        Me.lvComputersDrive = New System.Windows.Forms.ColumnHeader
        Me.lvComputersSizeAlert = New System.Windows.Forms.ColumnHeader
        Me.lvComputersLastReportedSize = New System.Windows.Forms.ColumnHeader
        Me.cmsComputers = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.EditComputerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.AddComputerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DeleteComputerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ImportOptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExportOptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdMoveDown = New System.Windows.Forms.Button
        Me.cmdMoveUp = New System.Windows.Forms.Button
        Me.cmdOptions = New System.Windows.Forms.Button
        Me.cmdClose = New System.Windows.Forms.Button
        Me.ofdOptions = New System.Windows.Forms.OpenFileDialog
        Me.sfdOptions = New System.Windows.Forms.SaveFileDialog
        Me.chkWindowsStartup = New System.Windows.Forms.CheckBox
        Me.ttOptions = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.tbrPollingInterval, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsComputers.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblPollingInterval
        '
        Me.lblPollingInterval.BackColor = System.Drawing.Color.Transparent
        Me.lblPollingInterval.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPollingInterval.ForeColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.lblPollingInterval.Location = New System.Drawing.Point(10, 219)
        Me.lblPollingInterval.Margin = New System.Windows.Forms.Padding(0)
        Me.lblPollingInterval.Name = "lblPollingInterval"
        Me.lblPollingInterval.Size = New System.Drawing.Size(404, 17)
        Me.lblPollingInterval.TabIndex = 7
        Me.lblPollingInterval.Text = "Polling Interval"
        Me.lblPollingInterval.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tbrPollingInterval
        '
        Me.tbrPollingInterval.AutoSize = False
        Me.tbrPollingInterval.LargeChange = 1
        Me.tbrPollingInterval.Location = New System.Drawing.Point(27, 241)
        Me.tbrPollingInterval.Margin = New System.Windows.Forms.Padding(0)
        Me.tbrPollingInterval.Maximum = 6
        Me.tbrPollingInterval.Minimum = 1
        Me.tbrPollingInterval.Name = "tbrPollingInterval"
        Me.tbrPollingInterval.Size = New System.Drawing.Size(375, 35)
        Me.tbrPollingInterval.TabIndex = 4
        Me.tbrPollingInterval.Tag = "900000"
        Me.ttOptions.SetToolTip(Me.tbrPollingInterval, "Sets the length of time between checks.")
        Me.tbrPollingInterval.Value = 2
        '
        'lblFiveMinutes
        '
        Me.lblFiveMinutes.AutoSize = True
        Me.lblFiveMinutes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.lblFiveMinutes.Location = New System.Drawing.Point(12, 276)
        Me.lblFiveMinutes.Name = "lblFiveMinutes"
        Me.lblFiveMinutes.Size = New System.Drawing.Size(53, 13)
        Me.lblFiveMinutes.TabIndex = 8
        Me.lblFiveMinutes.Text = "5 Minutes"
        '
        'lblFifteenMinutes
        '
        Me.lblFifteenMinutes.AutoSize = True
        Me.lblFifteenMinutes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.lblFifteenMinutes.Location = New System.Drawing.Point(80, 276)
        Me.lblFifteenMinutes.Name = "lblFifteenMinutes"
        Me.lblFifteenMinutes.Size = New System.Drawing.Size(59, 13)
        Me.lblFifteenMinutes.TabIndex = 9
        Me.lblFifteenMinutes.Text = "15 Minutes"
        '
        'lblThirtyMinutes
        '
        Me.lblThirtyMinutes.AutoSize = True
        Me.lblThirtyMinutes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.lblThirtyMinutes.Location = New System.Drawing.Point(150, 276)
        Me.lblThirtyMinutes.Name = "lblThirtyMinutes"
        Me.lblThirtyMinutes.Size = New System.Drawing.Size(59, 13)
        Me.lblThirtyMinutes.TabIndex = 10
        Me.lblThirtyMinutes.Text = "30 Minutes"
        '
        'lblFourHours
        '
        Me.lblFourHours.AutoSize = True
        Me.lblFourHours.ForeColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.lblFourHours.Location = New System.Drawing.Point(367, 276)
        Me.lblFourHours.Name = "lblFourHours"
        Me.lblFourHours.Size = New System.Drawing.Size(44, 13)
        Me.lblFourHours.TabIndex = 13
        Me.lblFourHours.Text = "4 Hours"
        '
        'lblTwoHours
        '
        Me.lblTwoHours.AutoSize = True
        Me.lblTwoHours.ForeColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.lblTwoHours.Location = New System.Drawing.Point(297, 276)
        Me.lblTwoHours.Name = "lblTwoHours"
        Me.lblTwoHours.Size = New System.Drawing.Size(44, 13)
        Me.lblTwoHours.TabIndex = 12
        Me.lblTwoHours.Text = "2 Hours"
        '
        'lblOneHour
        '
        Me.lblOneHour.AutoSize = True
        Me.lblOneHour.ForeColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.lblOneHour.Location = New System.Drawing.Point(229, 276)
        Me.lblOneHour.Name = "lblOneHour"
        Me.lblOneHour.Size = New System.Drawing.Size(39, 13)
        Me.lblOneHour.TabIndex = 11
        Me.lblOneHour.Text = "1 Hour"
        '
        'lblComputerList
        '
        Me.lblComputerList.BackColor = System.Drawing.Color.Transparent
        Me.lblComputerList.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblComputerList.ForeColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.lblComputerList.Location = New System.Drawing.Point(10, 10)
        Me.lblComputerList.Margin = New System.Windows.Forms.Padding(0)
        Me.lblComputerList.Name = "lblComputerList"
        Me.lblComputerList.Size = New System.Drawing.Size(404, 17)
        Me.lblComputerList.TabIndex = 6
        Me.lblComputerList.Text = "Computers"
        Me.lblComputerList.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lvComputers
        '
        Me.lvComputers.BackColor = System.Drawing.Color.White
        Me.lvComputers.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.lvComputersNumberHidden, Me.lvComputersName, Me.lvComputersDrive, Me.lvComputersSizeAlert, Me.lvComputersLastReportedSize})
        Me.lvComputers.ForeColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.lvComputers.FullRowSelect = True
        Me.lvComputers.GridLines = True
        Me.lvComputers.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvComputers.Location = New System.Drawing.Point(10, 36)
        Me.lvComputers.Margin = New System.Windows.Forms.Padding(0)
        Me.lvComputers.MultiSelect = False
        Me.lvComputers.Name = "lvComputers"
        Me.lvComputers.Size = New System.Drawing.Size(370, 122)
        Me.lvComputers.TabIndex = 0
        Me.ttOptions.SetToolTip(Me.lvComputers, "List of computers currently being checked.")
        Me.lvComputers.UseCompatibleStateImageBehavior = False
        Me.lvComputers.View = System.Windows.Forms.View.Details
        '
        'lvComputersNumberHidden
        '
        Me.lvComputersNumberHidden.Text = "#"
        Me.lvComputersNumberHidden.Width = 0
        '
        'lvComputersName
        '
        Me.lvComputersName.Text = "Computer Name"
        Me.lvComputersName.Width = 135
        '
        'lvComputersDrive
        '
        Me.lvComputersDrive.Text = "Drive"
        Me.lvComputersDrive.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.lvComputersDrive.Width = 50
        '
        'lvComputersSizeAlert
        '
        Me.lvComputersSizeAlert.Text = "Alert (MB)"
        Me.lvComputersSizeAlert.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.lvComputersSizeAlert.Width = 75
        '
        'lvComputersLastReportedSize
        '
        Me.lvComputersLastReportedSize.Text = "Last Size (MB)"
        Me.lvComputersLastReportedSize.Width = 87
        '
        'cmsComputers
        '
        Me.cmsComputers.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EditComputerToolStripMenuItem, Me.ToolStripSeparator1, Me.AddComputerToolStripMenuItem, Me.DeleteComputerToolStripMenuItem, Me.ToolStripSeparator2, Me.ImportOptionsToolStripMenuItem, Me.ExportOptionsToolStripMenuItem})
        Me.cmsComputers.Name = "cmsComputers"
        Me.cmsComputers.Size = New System.Drawing.Size(173, 126)
        '
        'EditComputerToolStripMenuItem
        '
        Me.EditComputerToolStripMenuItem.Image = My.Resources.Resources.iconEditComputer
        Me.EditComputerToolStripMenuItem.Name = "EditComputerToolStripMenuItem"
        Me.EditComputerToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.EditComputerToolStripMenuItem.Text = "&Edit Computer"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(169, 6)
        '
        'AddComputerToolStripMenuItem
        '
        Me.AddComputerToolStripMenuItem.Image = My.Resources.Resources.iconAddComputer
        Me.AddComputerToolStripMenuItem.Name = "AddComputerToolStripMenuItem"
        Me.AddComputerToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.AddComputerToolStripMenuItem.Text = "&Add Computer"
        '
        'DeleteComputerToolStripMenuItem
        '
        Me.DeleteComputerToolStripMenuItem.Image = My.Resources.Resources.iconRemoveComputer
        Me.DeleteComputerToolStripMenuItem.Name = "DeleteComputerToolStripMenuItem"
        Me.DeleteComputerToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.DeleteComputerToolStripMenuItem.Text = "&Delete Computer"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(169, 6)
        '
        'ImportOptionsToolStripMenuItem
        '
        Me.ImportOptionsToolStripMenuItem.Image = My.Resources.Resources.iconImportSettings
        Me.ImportOptionsToolStripMenuItem.Name = "ImportOptionsToolStripMenuItem"
        Me.ImportOptionsToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.ImportOptionsToolStripMenuItem.Text = "&Import Options"
        '
        'ExportOptionsToolStripMenuItem
        '
        Me.ExportOptionsToolStripMenuItem.Image = My.Resources.Resources.iconExportSettings
        Me.ExportOptionsToolStripMenuItem.Name = "ExportOptionsToolStripMenuItem"
        Me.ExportOptionsToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.ExportOptionsToolStripMenuItem.Text = "E&xport Options"
        '
        'cmdMoveDown
        '
        Me.cmdMoveDown.BackColor = System.Drawing.Color.Transparent
        Me.cmdMoveDown.BackgroundImage = My.Resources.Resources.buttonSmallDown
        Me.cmdMoveDown.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.cmdMoveDown.Location = New System.Drawing.Point(391, 104)
        Me.cmdMoveDown.Margin = New System.Windows.Forms.Padding(0)
        Me.cmdMoveDown.Name = "cmdMoveDown"
        Me.cmdMoveDown.Size = New System.Drawing.Size(23, 23)
        Me.cmdMoveDown.TabIndex = 3
        Me.ttOptions.SetToolTip(Me.cmdMoveDown, "Move the currently selected computer down in the list.")
        Me.cmdMoveDown.UseVisualStyleBackColor = False
        '
        'cmdMoveUp
        '
        Me.cmdMoveUp.BackColor = System.Drawing.Color.Transparent
        Me.cmdMoveUp.BackgroundImage = My.Resources.Resources.buttonSmallUp
        Me.cmdMoveUp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.cmdMoveUp.Location = New System.Drawing.Point(391, 79)
        Me.cmdMoveUp.Margin = New System.Windows.Forms.Padding(0)
        Me.cmdMoveUp.Name = "cmdMoveUp"
        Me.cmdMoveUp.Size = New System.Drawing.Size(23, 23)
        Me.cmdMoveUp.TabIndex = 2
        Me.ttOptions.SetToolTip(Me.cmdMoveUp, "Move the currently selected computer up in the list.")
        Me.cmdMoveUp.UseVisualStyleBackColor = False
        '
        'cmdOptions
        '
        Me.cmdOptions.BackColor = System.Drawing.Color.Transparent
        Me.cmdOptions.BackgroundImage = My.Resources.Resources.buttonOptionsDropdown
        Me.cmdOptions.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.cmdOptions.FlatAppearance.BorderSize = 0
        Me.cmdOptions.ForeColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.cmdOptions.Location = New System.Drawing.Point(305, 161)
        Me.cmdOptions.Name = "cmdOptions"
        Me.cmdOptions.Size = New System.Drawing.Size(75, 23)
        Me.cmdOptions.TabIndex = 1
        Me.ttOptions.SetToolTip(Me.cmdOptions, "Opens the Options menu.")
        Me.cmdOptions.UseVisualStyleBackColor = False
        '
        'cmdClose
        '
        Me.cmdClose.BackColor = System.Drawing.Color.Transparent
        Me.cmdClose.BackgroundImage = My.Resources.Resources.buttonClose
        Me.cmdClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.cmdClose.ForeColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.cmdClose.Location = New System.Drawing.Point(339, 317)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(75, 23)
        Me.cmdClose.TabIndex = 5
        Me.cmdClose.UseVisualStyleBackColor = False
        '
        'ofdOptions
        '
        Me.ofdOptions.Filter = "XML Files (*.xml)|*.xml"
        Me.ofdOptions.Title = "Import Options File"
        '
        'sfdOptions
        '
        Me.sfdOptions.DefaultExt = "xml"
        Me.sfdOptions.Filter = "XML Files (*.xml)|*.xml"
        Me.sfdOptions.Title = "Export Options File"
        '
        'chkWindowsStartup
        '
        Me.chkWindowsStartup.AutoSize = True
        Me.chkWindowsStartup.BackColor = System.Drawing.Color.Transparent
        Me.chkWindowsStartup.ForeColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.chkWindowsStartup.Location = New System.Drawing.Point(10, 321)
        Me.chkWindowsStartup.Margin = New System.Windows.Forms.Padding(0)
        Me.chkWindowsStartup.Name = "chkWindowsStartup"
        Me.chkWindowsStartup.Size = New System.Drawing.Size(120, 17)
        Me.chkWindowsStartup.TabIndex = 14
        Me.chkWindowsStartup.Text = "Start With Windows"
        Me.ttOptions.SetToolTip(Me.chkWindowsStartup, "When checked, DiskSpaceReporter will automatically start on Windows startup.")
        Me.chkWindowsStartup.UseVisualStyleBackColor = False
        '
        'frmOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(423, 352)
        Me.Controls.Add(Me.chkWindowsStartup)
        Me.Controls.Add(Me.cmdMoveDown)
        Me.Controls.Add(Me.cmdMoveUp)
        Me.Controls.Add(Me.cmdOptions)
        Me.Controls.Add(Me.lvComputers)
        Me.Controls.Add(Me.lblComputerList)
        Me.Controls.Add(Me.lblFourHours)
        Me.Controls.Add(Me.lblTwoHours)
        Me.Controls.Add(Me.lblOneHour)
        Me.Controls.Add(Me.lblThirtyMinutes)
        Me.Controls.Add(Me.lblFifteenMinutes)
        Me.Controls.Add(Me.lblFiveMinutes)
        Me.Controls.Add(Me.tbrPollingInterval)
        Me.Controls.Add(Me.lblPollingInterval)
        Me.Controls.Add(Me.cmdClose)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(431, 384)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(431, 384)
        Me.Name = "frmOptions"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Disk Space Reporter : Options"
        CType(Me.tbrPollingInterval, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsComputers.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents lblPollingInterval As System.Windows.Forms.Label
    Friend WithEvents tbrPollingInterval As System.Windows.Forms.TrackBar
    Friend WithEvents lblFiveMinutes As System.Windows.Forms.Label
    Friend WithEvents lblFifteenMinutes As System.Windows.Forms.Label
    Friend WithEvents lblThirtyMinutes As System.Windows.Forms.Label
    Friend WithEvents lblFourHours As System.Windows.Forms.Label
    Friend WithEvents lblTwoHours As System.Windows.Forms.Label
    Friend WithEvents lblOneHour As System.Windows.Forms.Label
    Friend WithEvents lblComputerList As System.Windows.Forms.Label
    Friend WithEvents lvComputers As System.Windows.Forms.ListView
    Friend WithEvents lvComputersNumberHidden As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvComputersName As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvComputersDrive As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvComputersSizeAlert As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdOptions As System.Windows.Forms.Button
    Friend WithEvents cmdMoveUp As System.Windows.Forms.Button
    Friend WithEvents cmdMoveDown As System.Windows.Forms.Button
    Friend WithEvents lvComputersLastReportedSize As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmsComputers As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents EditComputerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AddComputerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteComputerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ImportOptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportOptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ofdOptions As System.Windows.Forms.OpenFileDialog
    Friend WithEvents sfdOptions As System.Windows.Forms.SaveFileDialog
    Friend WithEvents chkWindowsStartup As System.Windows.Forms.CheckBox
    Friend WithEvents ttOptions As System.Windows.Forms.ToolTip
End Class
