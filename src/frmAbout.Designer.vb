<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAbout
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
        Me.tmrAbout = New System.Windows.Forms.Timer(Me.components)
        Me.lblApplicationName = New System.Windows.Forms.Label
        Me.lblVersion = New System.Windows.Forms.Label
        Me.lblCopyleft = New System.Windows.Forms.Label
        Me.pbxDSPLogo = New System.Windows.Forms.PictureBox
        Me.pbxLogo = New System.Windows.Forms.PictureBox
        CType(Me.pbxDSPLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbxLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tmrAbout
        '
        Me.tmrAbout.Interval = 6000
        '
        'lblApplicationName
        '
        Me.lblApplicationName.BackColor = System.Drawing.Color.Transparent
        Me.lblApplicationName.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblApplicationName.Location = New System.Drawing.Point(118, 10)
        Me.lblApplicationName.Margin = New System.Windows.Forms.Padding(0)
        Me.lblApplicationName.Name = "lblApplicationName"
        Me.lblApplicationName.Size = New System.Drawing.Size(153, 22)
        Me.lblApplicationName.TabIndex = 1
        Me.lblApplicationName.Text = "DiskSpaceReporter"
        '
        'lblVersion
        '
        Me.lblVersion.BackColor = System.Drawing.Color.Transparent
        Me.lblVersion.Location = New System.Drawing.Point(100, 35)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(100, 14)
        Me.lblVersion.TabIndex = 2
        Me.lblVersion.Text = "Version 1.0"
        '
        'lblCopyleft
        '
        Me.lblCopyleft.BackColor = System.Drawing.Color.Transparent
        Me.lblCopyleft.Location = New System.Drawing.Point(100, 54)
        Me.lblCopyleft.Margin = New System.Windows.Forms.Padding(0)
        Me.lblCopyleft.Name = "lblCopyleft"
        Me.lblCopyleft.Size = New System.Drawing.Size(165, 26)
        Me.lblCopyleft.TabIndex = 3
        Me.lblCopyleft.Text = "© 2009 Zallalix Software     All Rights reserved."
        '
        'pbxDSPLogo
        '
        Me.pbxDSPLogo.Image = My.Resources.Resources.DiskSpaceReporter_16x16
        Me.pbxDSPLogo.Location = New System.Drawing.Point(100, 12)
        Me.pbxDSPLogo.Name = "pbxDSPLogo"
        Me.pbxDSPLogo.Size = New System.Drawing.Size(16, 16)
        Me.pbxDSPLogo.TabIndex = 4
        Me.pbxDSPLogo.TabStop = False
        '
        'pbxLogo
        '
        Me.pbxLogo.ErrorImage = My.Resources.Resources.ZallalixLogo
        Me.pbxLogo.Image = My.Resources.Resources.ZallalixLogo
        Me.pbxLogo.InitialImage = My.Resources.Resources.ZallalixLogo
        Me.pbxLogo.Location = New System.Drawing.Point(15, 15)
        Me.pbxLogo.Margin = New System.Windows.Forms.Padding(0)
        Me.pbxLogo.Name = "pbxLogo"
        Me.pbxLogo.Size = New System.Drawing.Size(64, 64)
        Me.pbxLogo.TabIndex = 0
        Me.pbxLogo.TabStop = False
        '
        'frmAbout
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(274, 97)
        Me.ControlBox = False
        Me.Controls.Add(Me.pbxDSPLogo)
        Me.Controls.Add(Me.lblCopyleft)
        Me.Controls.Add(Me.lblVersion)
        Me.Controls.Add(Me.lblApplicationName)
        Me.Controls.Add(Me.pbxLogo)
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmAbout"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DiskSpaceReporter: About"
        CType(Me.pbxDSPLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbxLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tmrAbout As System.Windows.Forms.Timer
    Friend WithEvents pbxLogo As System.Windows.Forms.PictureBox
    Friend WithEvents lblApplicationName As System.Windows.Forms.Label
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents lblCopyleft As System.Windows.Forms.Label
    Friend WithEvents pbxDSPLogo As System.Windows.Forms.PictureBox
End Class
