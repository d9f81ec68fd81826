Namespace My

    Partial Friend Class MyApplication

        ''' <summary>
        ''' The main form is frmMain's default instance, the one that CheckSizes reaches for its timer.
        ''' </summary>
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.DiskSpaceReporter.frmMain
        End Sub

    End Class

End Namespace
