<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAlertWindow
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAlertWindow))
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.tmrAlertWindow = New System.Windows.Forms.Timer(Me.components)
        Me.lblAlert = New System.Windows.Forms.Label()
        Me.lblAlertText = New System.Windows.Forms.Label()
        Me.lblComputerName = New System.Windows.Forms.Label()
        Me.lblDriveLetter = New System.Windows.Forms.Label()
        Me.lblSize = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'cmdClose
        '
        Me.cmdClose.BackColor = System.Drawing.Color.Transparent
        Me.cmdClose.BackgroundImage = Global.DiskSpaceReporter.My.Resources.Resources.buttonAlertWindowClose
        Me.cmdClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.cmdClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdClose.FlatAppearance.BorderSize = 0
        Me.cmdClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdClose.Image = Global.DiskSpaceReporter.My.Resources.Resources.buttonAlertWindowClose
        Me.cmdClose.Location = New System.Drawing.Point(332, 13)
        Me.cmdClose.Margin = New System.Windows.Forms.Padding(0)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(11, 11)
        Me.cmdClose.TabIndex = 0
        Me.cmdClose.UseVisualStyleBackColor = False
        '
        'tmrAlertWindow
        '
        Me.tmrAlertWindow.Interval = 6500
        '
        'lblAlert
        '
        Me.lblAlert.BackColor = System.Drawing.Color.Transparent
        Me.lblAlert.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAlert.ForeColor = System.Drawing.Color.Black
        Me.lblAlert.Location = New System.Drawing.Point(55, 15)
        Me.lblAlert.Name = "lblAlert"
        Me.lblAlert.Size = New System.Drawing.Size(265, 18)
        Me.lblAlert.TabIndex = 1
        Me.lblAlert.Text = "Disk Space Reporter : Alert"
        '
        'lblAlertText
        '
        Me.lblAlertText.BackColor = System.Drawing.Color.Transparent
        Me.lblAlertText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAlertText.ForeColor = System.Drawing.Color.Black
        Me.lblAlertText.Location = New System.Drawing.Point(55, 38)
        Me.lblAlertText.Margin = New System.Windows.Forms.Padding(0)
        Me.lblAlertText.Name = "lblAlertText"
        Me.lblAlertText.Size = New System.Drawing.Size(280, 30)
        Me.lblAlertText.TabIndex = 2
        Me.lblAlertText.Text = "The following drives have fallen below the specified allowed disk space:"
        '
        'lblComputerName
        '
        Me.lblComputerName.BackColor = System.Drawing.Color.Transparent
        Me.lblComputerName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblComputerName.Location = New System.Drawing.Point(55, 72)
        Me.lblComputerName.Margin = New System.Windows.Forms.Padding(0)
        Me.lblComputerName.Name = "lblComputerName"
        Me.lblComputerName.Size = New System.Drawing.Size(100, 16)
        Me.lblComputerName.TabIndex = 3
        Me.lblComputerName.Text = "Name"
        '
        'lblDriveLetter
        '
        Me.lblDriveLetter.BackColor = System.Drawing.Color.Transparent
        Me.lblDriveLetter.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDriveLetter.Location = New System.Drawing.Point(165, 72)
        Me.lblDriveLetter.Margin = New System.Windows.Forms.Padding(0)
        Me.lblDriveLetter.Name = "lblDriveLetter"
        Me.lblDriveLetter.Size = New System.Drawing.Size(40, 18)
        Me.lblDriveLetter.TabIndex = 4
        Me.lblDriveLetter.Text = "Drive"
        Me.lblDriveLetter.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblSize
        '
        Me.lblSize.BackColor = System.Drawing.Color.Transparent
        Me.lblSize.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSize.Location = New System.Drawing.Point(215, 72)
        Me.lblSize.Margin = New System.Windows.Forms.Padding(0)
        Me.lblSize.Name = "lblSize"
        Me.lblSize.Size = New System.Drawing.Size(125, 18)
        Me.lblSize.TabIndex = 5
        Me.lblSize.Text = "Size Remaining (MB)"
        Me.lblSize.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'frmAlertWindow
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BackgroundImage = Global.DiskSpaceReporter.My.Resources.Resources.backgroundAlertWindow
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CancelButton = Me.cmdClose
        Me.ClientSize = New System.Drawing.Size(350, 119)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblSize)
        Me.Controls.Add(Me.lblDriveLetter)
        Me.Controls.Add(Me.lblComputerName)
        Me.Controls.Add(Me.lblAlertText)
        Me.Controls.Add(Me.lblAlert)
        Me.Controls.Add(Me.cmdClose)
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmAlertWindow"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "frmAlertWindow"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents tmrAlertWindow As System.Windows.Forms.Timer
    Friend WithEvents lblAlert As System.Windows.Forms.Label
    Friend WithEvents lblAlertText As System.Windows.Forms.Label
    Friend WithEvents lblComputerName As System.Windows.Forms.Label
    Friend WithEvents lblDriveLetter As System.Windows.Forms.Label
    Friend WithEvents lblSize As System.Windows.Forms.Label
End Class
