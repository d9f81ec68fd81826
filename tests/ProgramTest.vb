<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Base of the tests. A timer answers each message box that the program opens with strAnswer, the
''' file dialog dlgFile with strFileName (Nothing cancels it) and any other dialog with dlgAnswer
''' (which closes it unless a test says otherwise), so that no test waits for a person; the text
''' of each message is kept in lstMessages. The Run key that Windows always has is made where it
''' is missing, and the polling values start as the default file's. Dispose closes the forms and
''' removes the options file.
''' </summary>
Public MustInherit Class ProgramTest
    Implements IDisposable

    Protected ReadOnly strOptionsFile As String = Application.StartupPath + "\dsrOptions.xml"
    Protected strAnswer As String = "OK"
    Protected dlgFile As FileDialog
    Protected strFileName As String
    Protected dlgAnswer As Action(Of Form) = Sub(frmDialog) frmDialog.Close()
    Protected ReadOnly lstMessages As New List(Of String)
    Private ReadOnly setAnswered As New HashSet(Of Form)
    Private ReadOnly tmrAnswer As New Threading.Timer(AddressOf Answer, Nothing, 200, 200)

    Private Shared Function Field(ByVal objOwner As Object, ByVal typOwner As Type, ByVal strName As String) As Object
        Return typOwner.GetField(strName, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(objOwner)
    End Function

    Private Sub Answer(ByVal objState As Object)
        SyncLock setAnswered
            Dim frmDialog As Form = If(dlgFile Is Nothing, Nothing, Field(dlgFile, GetType(FileDialog), "form"))
            For Each frmOpen As Form In Application.OpenForms.Cast(Of Form).ToArray()
                If Not frmOpen.Visible OrElse Not setAnswered.Add(frmOpen) Then Continue For
                ' Once hidden, the form may be shown and answered again.
                AddHandler frmOpen.VisibleChanged, Sub()
                                                       SyncLock setAnswered
                                                           If Not frmOpen.Visible Then setAnswered.Remove(frmOpen)
                                                       End SyncLock
                                                   End Sub
                If frmOpen Is frmDialog Then
                    Dim cboFileName As ComboBox = Field(dlgFile, GetType(FileDialog), "fileNameComboBox")
                    Dim cmdAnswer As Button = Field(dlgFile, GetType(FileDialog), If(strFileName Is Nothing, "cancelButton", "openSaveButton"))
                    frmOpen.BeginInvoke(Sub()
                                            cboFileName.Text = strFileName
                                            cmdAnswer.PerformClick()
                                        End Sub)
                ElseIf frmOpen.GetType().Name = "MessageBoxForm" Then
                    lstMessages.Add(Field(frmOpen, frmOpen.GetType(), "msgbox_text"))
                    Dim cmdButtons = DirectCast(Field(frmOpen, frmOpen.GetType(), "buttons"), Button()).Where(Function(b) b IsNot Nothing)
                    Dim cmdAnswer As Button = If(cmdButtons.FirstOrDefault(Function(b) b.Text = strAnswer), cmdButtons.Last())
                    frmOpen.BeginInvoke(New MethodInvoker(AddressOf cmdAnswer.PerformClick))
                ElseIf frmOpen.Modal Then
                    frmOpen.BeginInvoke(dlgAnswer, frmOpen)
                End If
            Next
        End SyncLock
    End Sub

    Public Sub New()
        Microsoft.Win32.Registry.LocalMachine.CreateSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run").Close()
        intPollingInterval = 900000
        intPollingValue = 2
    End Sub

    ''' <summary>
    ''' Shows frmMain, whose Load may end the program. Mono then goes on showing the form that
    ''' Application.Exit has disposed, and throws. DoEvents takes out the quit that Application.Exit
    ''' leaves in the queue, so that it ends no dialog of a later test.
    ''' </summary>
    Protected Shared Sub ShowMain(ByVal frmMain As frmMain)
        Try
            frmMain.Show()
        Catch ex As ObjectDisposedException
        End Try
        Application.DoEvents()
    End Sub

    Protected Shared Function ComputerNames() As String()
        Return arlComputers.Cast(Of String()).Select(Function(strEntry) strEntry(0)).ToArray()
    End Function

    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        tmrAnswer.Dispose()
        My.MyProject.Forms.frmAlertWindow = Nothing
        My.MyProject.Forms.frmAddEditComputer = Nothing
        My.MyProject.Forms.frmOptions = Nothing
        My.MyProject.Forms.frmMain = Nothing
        IO.File.Delete(strOptionsFile)
        arlComputers.Clear()
        arlDetectedDrives.Clear()
    End Sub

End Class
