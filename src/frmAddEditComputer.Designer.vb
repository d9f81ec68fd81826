<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddEditComputer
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAddEditComputer))
        Me.lblComputerName = New System.Windows.Forms.Label
        Me.txtComputerName = New System.Windows.Forms.TextBox
        Me.lblDriveLetter = New System.Windows.Forms.Label
        Me.cboDriveLetter = New System.Windows.Forms.ComboBox
        Me.lblAlertSize = New System.Windows.Forms.Label
        Me.txtAlertSize = New System.Windows.Forms.TextBox
        Me.txtID = New System.Windows.Forms.TextBox
        Me.cmdSave = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.ttAddEditComputer = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'lblComputerName
        '
        Me.lblComputerName.BackColor = System.Drawing.Color.Transparent
        Me.lblComputerName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.lblComputerName.Location = New System.Drawing.Point(15, 15)
        Me.lblComputerName.Margin = New System.Windows.Forms.Padding(0)
        Me.lblComputerName.Name = "lblComputerName"
        Me.lblComputerName.Size = New System.Drawing.Size(90, 20)
        Me.lblComputerName.TabIndex = 5
        Me.lblComputerName.Text = "Computer Name:"
        Me.lblComputerName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtComputerName
        '
        Me.txtComputerName.Location = New System.Drawing.Point(110, 15)
        Me.txtComputerName.Name = "txtComputerName"
        Me.txtComputerName.Size = New System.Drawing.Size(150, 20)
        Me.txtComputerName.TabIndex = 0
        Me.ttAddEditComputer.SetToolTip(Me.txtComputerName, "The name of the computer you wish to check the drive space on. Type '(local)' for" & _
                " the current computer.")
        '
        'lblDriveLetter
        '
        Me.lblDriveLetter.BackColor = System.Drawing.Color.Transparent
        Me.lblDriveLetter.ForeColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.lblDriveLetter.Location = New System.Drawing.Point(15, 50)
        Me.lblDriveLetter.Margin = New System.Windows.Forms.Padding(0)
        Me.lblDriveLetter.Name = "lblDriveLetter"
        Me.lblDriveLetter.Size = New System.Drawing.Size(90, 20)
        Me.lblDriveLetter.TabIndex = 6
        Me.lblDriveLetter.Text = "Drive Letter:"
        Me.lblDriveLetter.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboDriveLetter
        '
        Me.cboDriveLetter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDriveLetter.ForeColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.cboDriveLetter.FormattingEnabled = True
        Me.cboDriveLetter.Items.AddRange(New Object() {"A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z"})
        Me.cboDriveLetter.Location = New System.Drawing.Point(110, 49)
        Me.cboDriveLetter.Margin = New System.Windows.Forms.Padding(0)
        Me.cboDriveLetter.Name = "cboDriveLetter"
        Me.cboDriveLetter.Size = New System.Drawing.Size(47, 21)
        Me.cboDriveLetter.TabIndex = 1
        Me.ttAddEditComputer.SetToolTip(Me.cboDriveLetter, "The drive letter of the drive on the computer you wish to check the space on.")
        '
        'lblAlertSize
        '
        Me.lblAlertSize.BackColor = System.Drawing.Color.Transparent
        Me.lblAlertSize.ForeColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.lblAlertSize.Location = New System.Drawing.Point(15, 85)
        Me.lblAlertSize.Margin = New System.Windows.Forms.Padding(0)
        Me.lblAlertSize.Name = "lblAlertSize"
        Me.lblAlertSize.Size = New System.Drawing.Size(90, 20)
        Me.lblAlertSize.TabIndex = 7
        Me.lblAlertSize.Text = "Alert Size (MB):"
        Me.lblAlertSize.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtAlertSize
        '
        Me.txtAlertSize.Location = New System.Drawing.Point(110, 86)
        Me.txtAlertSize.Name = "txtAlertSize"
        Me.txtAlertSize.Size = New System.Drawing.Size(75, 20)
        Me.txtAlertSize.TabIndex = 2
        Me.ttAddEditComputer.SetToolTip(Me.txtAlertSize, "Size in MB (megabytes) that the size has to fall below to alert you.")
        '
        'txtID
        '
        Me.txtID.BackColor = System.Drawing.Color.Orange
        Me.txtID.Location = New System.Drawing.Point(10, 145)
        Me.txtID.Margin = New System.Windows.Forms.Padding(0)
        Me.txtID.Name = "txtID"
        Me.txtID.Size = New System.Drawing.Size(20, 20)
        Me.txtID.TabIndex = 8
        Me.txtID.TabStop = False
        Me.txtID.Visible = False
        '
        'cmdSave
        '
        Me.cmdSave.BackColor = System.Drawing.Color.Transparent
        Me.cmdSave.BackgroundImage = My.Resources.Resources.buttonSave
        Me.cmdSave.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.cmdSave.Location = New System.Drawing.Point(185, 145)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(75, 23)
        Me.cmdSave.TabIndex = 4
        Me.cmdSave.UseVisualStyleBackColor = False
        '
        'cmdCancel
        '
        Me.cmdCancel.BackgroundImage = My.Resources.Resources.buttonCancel
        Me.cmdCancel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(104, 145)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdCancel.TabIndex = 3
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'ttAddEditComputer
        '
        '
        'frmAddEditComputer
        '
        Me.AcceptButton = Me.cmdSave
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(277, 188)
        Me.Controls.Add(Me.txtID)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.txtAlertSize)
        Me.Controls.Add(Me.lblAlertSize)
        Me.Controls.Add(Me.cboDriveLetter)
        Me.Controls.Add(Me.lblDriveLetter)
        Me.Controls.Add(Me.txtComputerName)
        Me.Controls.Add(Me.lblComputerName)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(285, 220)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(285, 220)
        Me.Name = "frmAddEditComputer"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Add/Edit Computer"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblComputerName As System.Windows.Forms.Label
    Friend WithEvents txtComputerName As System.Windows.Forms.TextBox
    Friend WithEvents lblDriveLetter As System.Windows.Forms.Label
    Friend WithEvents cboDriveLetter As System.Windows.Forms.ComboBox
    Friend WithEvents lblAlertSize As System.Windows.Forms.Label
    Friend WithEvents txtAlertSize As System.Windows.Forms.TextBox
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents txtID As System.Windows.Forms.TextBox
    Friend WithEvents ttAddEditComputer As System.Windows.Forms.ToolTip
End Class
