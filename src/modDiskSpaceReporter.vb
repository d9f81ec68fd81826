Imports System.Xml
Imports System.IO
Imports System.Management
Imports System.Text
Imports System.Convert

Module modDiskSpaceReporter

    Public arlComputers As New ArrayList
    Public arlDetectedDrives As New ArrayList
    Public intPollingInterval As Integer
    Public intPollingValue As Integer

    Public Sub LoadComputersCollection(fileName As String)

        Try

            Dim objList As XmlNodeList
            Dim objElem As XmlNode
            Dim objXmlDocument As New XmlDocument()
            Dim strPulledValues() As String

            ' The list is cleared first, so loading replaces the current computers instead of
            ' appending to them.
            arlComputers.Clear()
            objXmlDocument.Load(fileName)

            ' Geting the whole computers node.
            objList = objXmlDocument.SelectNodes("/options/computers/computer")

            ' Iterating through each of the computer nodes
            For Each objElem In objList
                ' Child nodes are read by position, so each computer element must list name, drive
                ' and alert in that order. Slot 3 starts empty and later holds the free space in
                ' MB or "Unreachable".
                strPulledValues = {objElem.ChildNodes.Item(0).InnerText, _
                                   objElem.ChildNodes.Item(1).InnerText, _
                                   objElem.ChildNodes.Item(2).InnerText, _
                                   ""}
                arlComputers.Add(strPulledValues)
            Next

            ' If the file has more than one polling element, the last one wins.
            objList = objXmlDocument.SelectNodes("/options/polling")
            For Each objElem In objList
                ' The interval and value text are converted implicitly to Integer, so non-numeric
                ' text throws and ends up in the error message.
                intPollingInterval = objElem.ChildNodes.Item(0).InnerText
                intPollingValue = objElem.ChildNodes.Item(1).InnerText
            Next

        Catch ex As Exception
            MessageBox.Show("There was an error loading the Options file.", _
                             Application.ProductName, _
                             MessageBoxButtons.OK, _
                             MessageBoxIcon.Error, _
                             MessageBoxDefaultButton.Button1)
        End Try

    End Sub


    ''' <summary>
    ''' This function issues a ping to the computer specified by the parameter strComputerName and returns
    ''' whether or not data was returned (whether or not the computer is reachable on the current network)
    ''' 
    ''' Returns a Boolean.
    ''' </summary>
    Public Function PingComputer(ByVal strComputerName As String) As Boolean
        Try
            Return My.Computer.Network.Ping(strComputerName, 500)
        Catch ex As Exception
            ' Nothing converts to False for a Boolean, so any ping error counts as unreachable.
            Return Nothing
        End Try

    End Function


    ''' <summary>
    ''' This function uses WMI queries to the computers specified in the Options file in the 
    ''' DiskSpaceReporter folder and checks the free disk space against the configured threshold.
    ''' It loads any drives past the threshold into a collection.  The frmAlertWindow form is
    ''' then shown to display those drives and their down-space.
    ''' </summary>
    Public Sub CheckSizes()

        Try

            Dim strNamespace As String = String.Empty
            Dim intCount As Integer = 0
            Dim bytHoldSizes As Double
            Dim bytHoldThreshold As Double
            Dim blnShowAlert As Boolean = False
            Dim blnReachable As Boolean
            Dim strEntry() As String
            Dim objWMISearcher As ManagementObjectSearcher
            Dim objWMIObject As ManagementObject

            ' The timer is stopped for the whole check and started again afterwards, so the next
            ' poll is counted from the end of this pass.
            frmMain.tmrDiskSpaceReporter.Stop()
            ' The detected list is cleared first, so the alert shows only drives found below
            ' threshold on this pass.
            arlDetectedDrives.Clear()

            ' Iterate through the arlComputers ArrayList to determine if there
            ' is more that one computer listed.  If so, iterate through all of them,
            ' checking the free space against the threshold specified in each XML
            ' record.
            For intCount = 0 To arlComputers.Count - 1

                strEntry = arlComputers.Item(intCount)

                ' Checks if the computer is the local one or a remote one.
                If strEntry(0).Trim() = "(local)" Then
                    strNamespace = "root\CIMV2"
                    blnReachable = True
                Else
                    strNamespace = "\\" + strEntry(0) + "\root\CIMV2"
                    blnReachable = PingComputer(strEntry(0))
                End If

                ' If the computer is reachable, grab its Win32_LogicalDisk information.  If not,
                ' simply mark the computer status as "Unreachable".
                If blnReachable = True Then

                    ' A drive value of "C" becomes DeviceID='C:'. Backslashes and quotes are
                    ' escaped so the value stays inside the WQL string literal.
                    objWMISearcher = New ManagementObjectSearcher(strNamespace, _
                                                                  "SELECT FreeSpace FROM Win32_LogicalDisk WHERE DeviceID='" + strEntry(1).Trim.Replace("\", "\\").Replace("'", "\'") + ":'")

                    For Each objWMIObject In objWMISearcher.Get
                        bytHoldSizes = objWMIObject("FreeSpace")
                        ' The alert value is in MB. For example, 512 gives 512 * 1024 * 1024 =
                        ' 536,870,912 bytes.
                        bytHoldThreshold = strEntry(2).Trim * 1024 * 1024
                        ' Free space is stored as MB rounded to one decimal. For example,
                        ' 1,610,612,736 bytes gives "1536".
                        strEntry(3) = System.Convert.ToString(Math.Round(bytHoldSizes / 1024 / 1024, 1))

                        If bytHoldSizes < bytHoldThreshold Then
                            ' This adds the same array that stays in arlComputers, not a copy, so
                            ' the alert list and the computer list share the status written in
                            ' slot 3.
                            arlDetectedDrives.Add(strEntry)
                            blnShowAlert = True
                        End If
                    Next

                Else
                    strEntry(3) = "Unreachable"
                End If

                arlComputers.Item(intCount) = strEntry

            Next

            ' The interval is in milliseconds. The default of 900000 gives a check every 15
            ' minutes.
            frmMain.tmrDiskSpaceReporter.Interval = intPollingInterval
            frmMain.tmrDiskSpaceReporter.Start()

            ' The alert window opens only when at least one drive is below its threshold.
            ' Unreachable computers never open it.
            If blnShowAlert = True Then
                frmAlertWindow.Show()
            End If

        Catch ex As Exception
            MessageBox.Show("There was an error while checking the drives.", _
                             Application.ProductName, _
                             MessageBoxButtons.OK, _
                             MessageBoxIcon.Error, _
                             MessageBoxDefaultButton.Button1)
            ' Polling goes on after a failed check, counted from the end of this pass.
            frmMain.tmrDiskSpaceReporter.Start()
        End Try

    End Sub


    ''' <summary>
    ''' This function writes the options XML file into the DiskSpaceReporter folder and returns
    ''' whether the file exists afterwards.
    ''' </summary>
    Public Function CreateOptionsFile(Optional ByVal blnDefault As Boolean = True) As Boolean

        Dim objXmlFile As FileInfo
        Dim intCount As Integer
        Dim strComputer() As String

        Try

            ' The writer is created inside the Try, so a failure to open the file returns False.
            Dim objXmlTextWriter As New XmlTextWriter(Application.StartupPath + "\dsrOptions.xml", System.Text.Encoding.UTF8)

            With objXmlTextWriter

                .Formatting = Formatting.Indented
                .Indentation = 3

                .WriteStartDocument()
                .WriteStartElement("options")
                .WriteStartElement("computers")

                If blnDefault = True Then
                    ' This must keep the name, drive, alert order that LoadComputersCollection
                    ' reads by position. The default watches the local C drive and alerts below
                    ' 512 MB.
                    .WriteStartElement("computer")
                    .WriteStartElement("name")
                    .WriteString("(local)")
                    .WriteEndElement()
                    .WriteStartElement("drive")
                    .WriteString("C")
                    .WriteEndElement()
                    .WriteStartElement("alert")
                    .WriteString("512")
                    .WriteEndElement()
                    .WriteEndElement()
                Else
                    For intCount = 0 To arlComputers.Count - 1

                        strComputer = arlComputers.Item(intCount)

                        .WriteStartElement("computer")
                        .WriteStartElement("name")
                        .WriteString(strComputer(0))
                        .WriteEndElement()
                        .WriteStartElement("drive")
                        .WriteString(strComputer(1))
                        .WriteEndElement()
                        .WriteStartElement("alert")
                        .WriteString(strComputer(2))
                        .WriteEndElement()
                        .WriteEndElement()
                    Next

                End If

                .WriteEndElement()
                .WriteStartElement("polling")
                .WriteStartElement("interval")

                If blnDefault = True Then
                    .WriteString("900000")
                Else
                    .WriteString(intPollingInterval.ToString())
                End If

                .WriteEndElement()
                .WriteStartElement("value")

                If blnDefault = True Then
                    .WriteString("2")
                Else
                    .WriteString(intPollingValue.ToString)
                End If

                .WriteEndElement()
                .WriteEndElement()

                .WriteEndElement()

                ' Closing flushes the file before its existence is checked.
                .Close()

            End With

            objXmlFile = New FileInfo(Application.StartupPath + "\dsrOptions.xml")

            Return objXmlFile.Exists

        Catch ex As Exception
            Return False
        End Try

    End Function


    ''' <summary>
    ''' This function imports an external XML options file into the program folder or exports the options
    ''' file to an outside source.
    ''' </summary>
    Public Function ImportExportOptionsFile(Optional ByVal blnImport As Boolean = True) As Boolean

        Try

            Dim objStreamReader As StreamReader
            Dim objStreamWriter As StreamWriter

            If blnImport = True Then

                With frmOptions.ofdOptions

                    If .ShowDialog() = Windows.Forms.DialogResult.OK Then

                        objStreamReader = File.OpenText(.FileName)
                        ' Importing overwrites dsrOptions.xml in the program folder line by line.
                        objStreamWriter = File.CreateText(Application.StartupPath + "\dsrOptions.xml")
                        Do While objStreamReader.Peek() <> -1
                            objStreamWriter.WriteLine(objStreamReader.ReadLine())
                        Loop
                        objStreamReader.Close()
                        objStreamWriter.Close()

                    Else

                        MessageBox.Show("You selected no file.", _
                                         Application.ProductName + ": Error", _
                                         MessageBoxButtons.OK, _
                                         MessageBoxIcon.None, _
                                         MessageBoxDefaultButton.Button1)
                        Return False
                    End If

                End With

            Else

                With frmOptions.sfdOptions

                    If .ShowDialog() = Windows.Forms.DialogResult.OK Then

                        objStreamWriter = File.CreateText(.FileName)
                        objStreamReader = File.OpenText(Application.StartupPath + "\dsrOptions.xml")
                        Do While objStreamReader.Peek() <> -1
                            objStreamWriter.WriteLine(objStreamReader.ReadLine())
                        Loop
                        objStreamReader.Close()
                        objStreamWriter.Close()

                    Else

                        MessageBox.Show("You selected no file.", _
                                         Application.ProductName + ": Error", _
                                         MessageBoxButtons.OK, _
                                         MessageBoxIcon.None, _
                                         MessageBoxDefaultButton.Button1)
                        Return False
                    End If

                End With

            End If

            Return True

        Catch ex As Exception
            ' After the message the function ends without a Return, so the caller gets False.
            MessageBox.Show(ex.Message)
        End Try

    End Function

End Module
