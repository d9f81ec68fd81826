''' <summary>
''' Adds or edits one entry of arlComputers. txtID holds the entry's index for an edit and is empty
''' for an add.
''' </summary>
Public Class frmAddEditComputer

    Private Sub frmAddEditComputer_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Dim strComputerInfo() As String

        ' Find out if this is an Add or Edit, and set text
        If txtID.Text <> "" Then
            ' If the txtID does not equal nothing, this is an Edit, not an Add
            ' Set the strComputerInfo variable with the info from the arlComputers arrayList
            strComputerInfo = arlComputers(CInt(txtID.Text))

            ' Set the values of the form to the information in the strComputerInfo string array
            txtComputerName.Text = strComputerInfo(0)
            ' A value outside the A to Z list leaves no drive selected.
            cboDriveLetter.SelectedItem = strComputerInfo(1)
            txtAlertSize.Text = strComputerInfo(2)

            ' Set form title caption
            Me.Text = Application.ProductName & ": Edit Computer"
        Else
            ' Set form title caption
            Me.Text = Application.ProductName & ": Add Computer"
        End If

    End Sub

    ''' <summary>
    ''' Each entry is a four-element string array: name, drive letter, alert size in MB, and an
    ''' empty slot for the size.
    ''' </summary>
    Private Sub cmdSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdSave.Click
        ' Declare local variables
        Dim strComputerInfo(3) As String
        Dim strComputerName As String

        ' The entry needs a drive letter to check and an alert size in MB to compare with.
        If cboDriveLetter.SelectedItem Is Nothing Or Not IsNumeric(txtAlertSize.Text) Then
            MessageBox.Show("Please select a drive letter and enter the alert size in MB.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If

        ' Get name of local computer
        strComputerName = Environment.GetEnvironmentVariable("COMPUTERNAME")

        ' If the computer name matches the name of the local computer, or is (local) then set the computer name to (local).
        ' Otherwise make sure the computer name we selected is actually online to add it
        If strComputerName = txtComputerName.Text Or txtComputerName.Text.ToLower = "(local)" Then
            ' (local) typed in any case, or the local machine name, is stored as (local).
            strComputerInfo(0) = "(local)"
        ElseIf PingComputer(txtComputerName.Text) = True Then
            strComputerInfo(0) = txtComputerName.Text
        Else
            ' Cannot ping computer... Ask the user if they want to go on anyway...
            If MessageBox.Show("The computer name you specified could not be contacted. Do you wish to still add this computer?", _
                               Application.ProductName, _
                               MessageBoxButtons.YesNo, _
                               MessageBoxIcon.Question, _
                               MessageBoxDefaultButton.Button2) = DialogResult.No Then
                ' The user answered no, don't add the computer
                Exit Sub
            Else
                ' Computer must be offline, but the user still wants to add it anyway...
                strComputerInfo(0) = txtComputerName.Text
            End If

        End If

        ' Store the drive letter
        strComputerInfo(1) = CStr(cboDriveLetter.SelectedItem)

        ' Store the alert size
        strComputerInfo(2) = txtAlertSize.Text

        ' Create extra space for size
        strComputerInfo(3) = ""

        ' If this is an edit, the txtID will have the edit ID, put it back into the arlComputers ArrayList
        If txtID.Text <> "" Then
            ' An edit puts a new array at the same index, so the entry keeps its position. CInt
            ' throws if txtID is not numeric.
            arlComputers.Item(CInt(txtID.Text)) = strComputerInfo
        Else
            arlComputers.Add(strComputerInfo)
        End If

        ' Close the form
        Me.Close()

    End Sub

    ''' <summary>
    ''' Escape also lands here, since this button is the form's CancelButton.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdCancel.Click
        ' Close the form
        Me.Close()

    End Sub

End Class
