Option Strict Off
Option Explicit On 

Imports System.Runtime.InteropServices


Partial Public Class Form1
	Inherits System.Windows.Forms.Form

    ' This sub runs when Windows sends the main form a WM_DEVICECHANGE message.

    Friend Sub OnDeviceChange(ByVal m As System.Windows.Forms.Message)

        Debug.WriteLine("WM_DEVICECHANGE")

        Try

            ' This method runs as a result of sending WM_DEVICECHANGE messages to Form1.WndProc
            ' This code uses the value of the WParam message parameter to detect a USB device change.
            ' For more information about the WM_DEVICECHANGE message, see the MSDN article at
            ' http://msdn.microsoft.com/en-us/library/aa363480%28VS.85%29.aspx
            ' Viewing all the messages received by the form's WndProc can help in debugging.
            ' The following online article shows how: http://support.microsoft.com/kb/814402

            ' &H8000 = DBT_DEVICEARRIVAL, &H8004 = DBT_DEVICEREMOVECOMPLETE

            If m.WParam.ToInt32 = &H8000 Then

                Debug.WriteLine("A device has been attached.")

                ' Arrival is only logged and detection is not set here. A reattached device is
                ' picked up the next time SendForParm calls FindTheHid.
                If MyDeviceManagement.DeviceNameMatch(m, myDevicePathName) Then
                    lstResults.Items.Add("My device attached.")

                End If

            ElseIf m.WParam.ToInt32 = &H8004 Then

                Debug.WriteLine("A device has been removed.")

                ' Removal clears the flag on FrmMy, but no handles are closed here.
                If MyDeviceManagement.DeviceNameMatch(m, myDevicePathName) Then
                    lstResults.Items.Add("My device removed.")
                    FrmMy.myDeviceDetected = False
                End If

            End If

            ScrollToBottomOfListBox()

        Catch ex As Exception

            DisplayException(Name, ex)
            ' The exception is shown and then rethrown, as in every handler in this class, so the
            ' caller still sees the failure.
            Throw

        End Try

    End Sub
    ' Finds a device that matches the vendor ID and product ID and learns its capabilities.
    ' Returns True if the device is detected, False if not detected.

    Private Function FindTheHid() As Boolean

        Dim DevicePathName(127) As String
        Dim memberIndex As Integer
        Dim hidGuid As System.Guid
        Dim ProductID As Integer
        Dim Result As Boolean
        Dim VendorID As Integer

        Try

            ' The flag is cleared first, so a failed search, or an exception part way through,
            ' leaves no stale detection from an earlier call.
            myDeviceDetected = False

            ' Both IDs are parsed as bare hex digits, so "04D8" gives 1240. A "0x" or "&H" prefix
            ' throws FormatException.
            VendorID = Integer.Parse(txtVendorID, Globalization.NumberStyles.AllowHexSpecifier)
            ProductID = Integer.Parse(txtProductID, Globalization.NumberStyles.AllowHexSpecifier)

            Hid.HidD_GetHidGuid(hidGuid)

            Debug.WriteLine(MyDebugging.ResultOfAPICall("GetHidGuid"))
            Debug.WriteLine("  GUID for system HIDs: " + hidGuid.ToString())

            '**************************************************************************************
            'API function: HidD_GetHidGuid

            'Purpose: gets the interface class GUID for the HID class. 

            'Returns: a GUID.
            '**************************************************************************************

            Result = MyDeviceManagement.FindDeviceFromGuid(hidGuid, DevicePathName)

            If (Result = True) Then

                ' Open a handle to the device.

                memberIndex = 0

                ' The loop examines up to 128 paths in the order FindDeviceFromGuid returned them
                ' and stops at the first vendor and product ID match.
                Do

                    ' Access 0 opens the device only for querying attributes, which also works for
                    ' devices that Windows holds exclusively. Share mode 3 lets other handles read
                    ' and write, and creation mode 3 is OPEN_EXISTING.
                    hidHandle = FileIO.CreateFile(DevicePathName(memberIndex), 0, _
                    3, IntPtr.Zero, 3, 0, 0)

                    Debug.WriteLine(MyDebugging.ResultOfAPICall("CreateFile"))
                    Debug.WriteLine("  Returned handle: " + hidHandle.ToString())

                    If Not hidHandle.IsInvalid Then

                        ' The returned handle is valid,
                        ' so find out if this is the device we're looking for.

                        ' Set the Size property of DeviceAttributes to the number of bytes in the structure.
                        ' Call HidD_GetAttributes.
                        ' Pass the handle to the device and the address of HIDD_Attributes.

                        MyHid.DeviceAttributes.Size = Marshal.SizeOf(MyHid.DeviceAttributes)

                        Result = Hid.HidD_GetAttributes(hidHandle, MyHid.DeviceAttributes)

                        If (Result = True) Then

                            Debug.WriteLine("  HIDD_ATTRIBUTES structure filled without error.")
                            Debug.WriteLine("  Structure size: " & MyHid.DeviceAttributes.Size)
                            Debug.WriteLine("  Vendor ID: " + Hex$(MyHid.DeviceAttributes.VendorID))
                            Debug.WriteLine("  Product ID: " + Hex$(MyHid.DeviceAttributes.ProductID))
                            Debug.WriteLine("  Version Number: " + Hex$(MyHid.DeviceAttributes.VersionNumber))

                            ' Find out if the device matches the one we're looking for.


                            If ((MyHid.DeviceAttributes.VendorID = VendorID) And _
                                (MyHid.DeviceAttributes.ProductID = ProductID)) Then

                                Debug.WriteLine("  My device detected")

                                ' Display the information in form's list text box.
                                TB_MessUSB.Text = "USB - RST Found"
                                TB_MessUSB.ForeColor = System.Drawing.Color.Black
                                lstResults.Items.Add("Device detected:")
                                lstResults.Items.Add("  Vendor ID= " + Hex(MyHid.DeviceAttributes.VendorID))
                                lstResults.Items.Add("  Product ID = " + Hex(MyHid.DeviceAttributes.ProductID))
                                ScrollToBottomOfListBox()

                                ' Save the DevicePathName for OnDeviceChange().

                                myDeviceDetected = True
                                ' OnDeviceChange compares arrival and removal messages against
                                ' this path.
                                myDevicePathName = DevicePathName(memberIndex)

                            Else

                                myDeviceDetected = False
                                TB_MessUSB.Text = "USB - RST NOT Found"
                                TB_MessUSB.ForeColor = System.Drawing.Color.Red
                                ' Only a matching device keeps hidHandle open. Every other handle
                                ' opened in the loop is closed here or in the failure branch
                                ' below.
                                hidHandle.Close()

                            End If

                        Else

                            ' There was a problem in retrieving the information

                            Debug.WriteLine("  Error in filling HIDD_ATTRIBUTES structure.")
                            myDeviceDetected = False
                            hidHandle.Close()

                        End If

                    End If

                    ' Keep looking until we find the device or there are no devices left to examine.

                    memberIndex = (memberIndex + 1)

                Loop Until (myDeviceDetected Or (memberIndex = DevicePathName.Length))

            End If

            If myDeviceDetected = True Then

                ' Learn the capabilities of the device.

                ' Register to receive device notifications.
                Result = MyDeviceManagement.RegisterForDeviceNotifications(myDevicePathName, FrmMy.Handle, hidGuid, _
                    deviceNotificationHandle)

                Debug.WriteLine("RegisterForDeviceNotifications = " + CStr(Result))
                MyHid.Capabilities = MyHid.GetDeviceCapabilities(hidHandle)

                ' If registration fails, capabilities are still read, but no read or write handles
                ' are opened and both keep their earlier values. The read handle requests
                ' GENERIC_READ (&H80000000) with FILE_FLAG_OVERLAPPED (&H40000000) in the flags.
                ' The write handle requests GENERIC_WRITE (&H40000000) with no flags.
                If Result Then

                    ' Find out if the device is a system mouse or keyboard.

                    hidUsage = MyHid.GetHidUsage(MyHid.Capabilities)

                    ' Get the Input report buffer size.

                    GetInputReportBufferSize()

                    ' Get handles to use in requesting Input and Output reports.
                    readHandle = FileIO.CreateFile(myDevicePathName, &H80000000UI, _
                        3, IntPtr.Zero, 3, &H40000000, 0)

                    Debug.WriteLine(MyDebugging.ResultOfAPICall("CreateFile, ReadHandle"))
                    Debug.WriteLine("  Returned handle: " + readHandle.ToString())

                    ' An invalid read handle means Windows keeps Input and Output reports for
                    ' itself. No write handle is opened in that case, and only Feature reports can
                    ' be used.
                    If readHandle.IsInvalid Then
                        exclusiveAccess = True
                        lstResults.Items.Add("The device is a system " & hidUsage & ".")
                        lstResults.Items.Add("Windows 2000 and Windows XP obtain exclusive access to Input and Output reports for this devices.")
                        lstResults.Items.Add("Applications can access Feature reports only.")
                        ScrollToBottomOfListBox()
                    Else

                        writeHandle = FileIO.CreateFile(myDevicePathName, &H40000000UI, _
                            3, IntPtr.Zero, 3, 0, 0)

                        Debug.WriteLine(MyDebugging.ResultOfAPICall("CreateFile, WriteHandle"))
                        Debug.WriteLine("  Returned handle: " + writeHandle.ToString())

                        ' Flush any waiting reports in the input buffer. (optional)

                        MyHid.FlushQueue(readHandle)
                    End If
                End If
            Else

                ' Device not detected

                lstResults.Items.Add("Device not found.")
                ' The button is re-enabled so the user can start another search.
                GetData.Enabled = True
                Debug.WriteLine(" Device not found.")
                ScrollToBottomOfListBox()

            End If

            ' The return value equals myDeviceDetected, which SendForParm also stores.
            FindTheHid = myDeviceDetected

        Catch ex As Exception

            DisplayException(Name, ex)
            Throw

        End Try

    End Function
    ''' <summary>
    ''' Updates the grids according to a string action. The actions address, function, range and
    ''' value write columns 0 to 3 of DataGridView1 row ii, and the same names ending in D write
    ''' DataGridView2. ColorOn and ColorOff color all four cells of a DataGridView2 row. An unknown
    ''' action does nothing, and an ii outside the grid's rows throws.
    ''' </summary>
    Public Sub AccessForm(ByVal action As String, ByVal formText As String, ByVal ii As Integer)
        Try
            Select Case action

                Case "address"
                    DataGridView1.Rows(ii).Cells(0).Value = formText
                Case "function"
                    DataGridView1.Rows(ii).Cells(1).Value = formText
                Case "range"
                    DataGridView1.Rows(ii).Cells(2).Value = formText
                Case "value"
                    DataGridView1.Rows(ii).Cells(3).Value = formText
                    ' data grid hart
                Case "addressD"
                    DataGridView2.Rows(ii).Cells(0).Value = formText
                Case "functionD"
                    DataGridView2.Rows(ii).Cells(1).Value = formText
                Case "rangeD"
                    DataGridView2.Rows(ii).Cells(2).Value = formText
                Case "valueD"
                    DataGridView2.Rows(ii).Cells(3).Value = formText

                Case "ColorOn"
                    DataGridView2.Item(0, ii).Style.BackColor = Color.Red
                    DataGridView2.Item(1, ii).Style.BackColor = Color.Red
                    DataGridView2.Item(2, ii).Style.BackColor = Color.Red
                    DataGridView2.Item(3, ii).Style.BackColor = Color.Red

                Case "ColorOff"
                    DataGridView2.Item(0, ii).Style.BackColor = Color.White
                    DataGridView2.Item(1, ii).Style.BackColor = Color.White
                    DataGridView2.Item(2, ii).Style.BackColor = Color.White
                    DataGridView2.Item(3, ii).Style.BackColor = Color.White

                Case "AddItemToListBox"
                    lstResults.Items.Add(formText)
                Case "ScrollToBottomOfListBox"
                    lstResults.SelectedIndex = (lstResults.Items.Count - 1)
                Case Else

            End Select

        Catch ex As Exception

            DisplayException(Name, ex)
            Throw

        End Try
    End Sub

    ' Use the text box entry in Read and Write to set the Input report buffer size.
    ' Doesn't reset how many bytes are returned with each Input report.

    Private Sub cmdInputReportBufferSize_Click(ByVal sender As System.Object, _
    ByVal e As System.EventArgs)

        Try

            SetInputReportBufferSize()

        Catch ex As Exception

            DisplayException(Name, ex)
            Throw

        End Try

    End Sub

    ' Take whatever actions are needed when the device has changed.
    Private Sub DeviceHasChanged()

        ' Notifications are unregistered only when a device was detected, because
        ' deviceNotificationHandle is set only on that path in FindTheHid. The flag is cleared
        ' either way, so the next send searches again.
        Try

            ' Stop receiving notifications.
            If myDeviceDetected Then

                '**************************************************************************************
                'API function: UnregisterDeviceNotification

                'Purpose: stops receiving WM_DEVICECHANGE messages 

                'Accepts: a handle returned by RegisterDeviceNotification() in FindTheHid.

                'Returns: True on success, False on failure.
                '**************************************************************************************

                MyDeviceManagement.StopReceivingDeviceNotifications(deviceNotificationHandle)

            End If

            myDeviceDetected = False

        Catch ex As Exception

            DisplayException(Name, ex)
            Throw

        End Try

    End Sub

    ' When possible, use a feature report to set or get a
    ' device's configuration data.
    Private Sub ExchangeFeatureReports()

        Try

            ' Declare a variable for an InFeatureReport class.

            Dim MyInFeatureReport As Hid.InFeatureReport

            ' Declare a variable for an OutFeatureReport class.

            Dim MyOutFeatureReport As Hid.OutFeatureReport

            ' Declare an array to hold a Feature report.

            Dim readFeatureReportBuffer() As Byte = Nothing

            ' Declare an array to hold the data.

            Dim writeFeatureReportBuffer() As Byte = Nothing

            ' Success/failure flag
            Dim Result As Boolean

            ' Display the contents of the Feature report as hex characters.

            Dim strTemp As String

            ' A loop variable
            Dim i As Integer


            ' Create new instances of Input and Output report classes.

            MyInFeatureReport = New Hid.InFeatureReport
            MyOutFeatureReport = New Hid.OutFeatureReport

            ' Exchange Feature reports

            If (MyHid.Capabilities.FeatureReportByteLength > 0) Then

                ' The data array length must equal the
                ' FeatureReportByteLength specified when
                ' the HID was configured.

                ReDim Preserve writeFeatureReportBuffer(MyHid.Capabilities.FeatureReportByteLength - 1)

                ' Store data to send in the Feature report's data buffer.

                writeFeatureReportBuffer(0) = 0

                ' Data

                If UBound(writeFeatureReportBuffer) > 1 Then
                    writeFeatureReportBuffer(1) = 1
                    writeFeatureReportBuffer(2) = 2
                    writeFeatureReportBuffer(3) = 3
                    writeFeatureReportBuffer(4) = 4
                    writeFeatureReportBuffer(5) = 5
                    writeFeatureReportBuffer(6) = 6
                    writeFeatureReportBuffer(7) = 7
                    writeFeatureReportBuffer(8) = 8
                End If

                Result = MyOutFeatureReport.Write(writeFeatureReportBuffer, hidHandle)

                If Result Then

                    lstResults.Items.Add("A Feature report has been written.")
                    lstResults.Items.Add(" Feature Report ID: " + String.Format("{0:X2} ", writeFeatureReportBuffer(0)))

                    lstResults.Items.Add(" Feature Report Data:")
                    For i = 1 To UBound(writeFeatureReportBuffer)
                        strTemp = String.Format("{0:X2} ", writeFeatureReportBuffer(i))
                        lstResults.Items.Add(" " + strTemp)
                    Next

                Else

                    lstResults.Items.Add("The attempt to write a Feature report failed.")

                End If

                ' Read a Feature report from the device.

                If MyHid.Capabilities.FeatureReportByteLength > 0 Then

                    ' Set the size of the Feature report buffer.

                    ReDim Preserve readFeatureReportBuffer(MyHid.Capabilities.FeatureReportByteLength - 1)

                End If

                ' Read a report

                MyInFeatureReport.Read(hidHandle, readHandle, writeHandle, _
                myDeviceDetected, readFeatureReportBuffer, Result)

                ' Display the results.

                If (Result) Then

                    lstResults.Items.Add("A Feature report has been read.")
                    lstResults.Items.Add(" Feature Report ID: " + String.Format("{0:X2} ", readFeatureReportBuffer(0)))
                    lstResults.Items.Add(" Feature Report Data:")
                    ' Byte 0 holds the report ID, so the data display starts at index 1.
                    For i = 1 To UBound(readFeatureReportBuffer)
                        strTemp = String.Format("{0:X2} ", readFeatureReportBuffer(i))
                        lstResults.Items.Add(" " + strTemp)
                    Next

                Else
                    lstResults.Items.Add("The attempt to read a Feature report failed.")
                End If
            Else

                ' The Capabilities property returned by GetDeviceCapabilities shows
                ' that the HID doesn't support Feature reports.
                lstResults.Items.Add("The HID doesn't have a Feature report.")

            End If

            ScrollToBottomOfListBox()
            GetData.Enabled = True

        Catch ex As Exception

            DisplayException(Name, ex)
            Throw

        End Try

    End Sub
    Public Sub SendForParm(ByVal address As Integer, ByVal NumbReg As Byte)

        Try
            Dim floatBytes(4) As Byte
            Dim cellValue As Integer
            Dim floatValue As Single
            Dim row As Integer

            ' Declare an array to hold the Output report data.

            Dim outputReportBuffer() As Byte = Nothing

            ' Success/failure flag
            Dim Result As Boolean = False


            ' --- If the device hasn't been detected, was removed, or timed out on a previous attempt
            '     to access it, look for the device.

            If Not myDeviceDetected Then

                ' When the device is missing, the search runs again but nothing is sent on this
                ' call. The caller must repeat the request after a successful search.
                lstResults.Items.Add("Hid Device Not Found (Get data)")
                myDeviceDetected = FindTheHid()
                Exit Sub

            End If

            ' Don't attempt to exchange reports if valid handles aren't available
            ' (as for a mouse or keyboard under Windows 2000 and XP.)

            If (Not (readHandle.IsInvalid()) And Not (writeHandle.IsInvalid())) Then

                ' The buffer is sized from OutputReportByteLength, so any byte not set below goes
                ' out as zero.
                If MyHid.Capabilities.OutputReportByteLength > 0 Then

                    ' The Output report buffer size is known.

                    ' Use the Output report buffer size in bytes to
                    ' resize the buffer so ubound(byte, 1) returns the expected number of array elements.

                    ' The Output report buffer size includes the report ID (which starts with 0)
                    ' so OutputReportByteLength = the number of data bytes + 1.

                    ReDim Preserve outputReportBuffer(MyHid.Capabilities.OutputReportByteLength - 1)


                    ' Every command shares one header: byte 0 is report ID 0, byte 1 is 1 and byte
                    ' 2 is the block address. CByte(address) throws OverflowException unless
                    ' address is between 0 and 255.
                    If Module1.ComandFlag = 3 Then

                        outputReportBuffer(0) = 0
                        outputReportBuffer(1) = 1
                        outputReportBuffer(2) = CByte(address)
                        outputReportBuffer(3) = 0
                        outputReportBuffer(4) = 0
                        outputReportBuffer(5) = 0

                    End If


                    ' Only ComandFlag 2 carries NumbReg, in byte 3. Flags 0 and 3 send the same
                    ' header with byte 3 set to zero.
                    If Module1.ComandFlag = 2 Then


                        outputReportBuffer(0) = 0

                        outputReportBuffer(1) = 1

                        outputReportBuffer(2) = CByte(address)

                        outputReportBuffer(3) = NumbReg

                        outputReportBuffer(4) = 0

                        outputReportBuffer(5) = 0

                    End If
                    If Module1.ComandFlag = 0 Then

                        outputReportBuffer(0) = 0
                        outputReportBuffer(1) = 1
                        outputReportBuffer(2) = CByte(address)
                        outputReportBuffer(3) = 0
                        outputReportBuffer(4) = 0
                        outputReportBuffer(5) = 0

                    End If

                    ' With ComandFlag 1, column 3 of the grid is copied into the report. Each
                    ' address owns a fixed run of rows, so moving grid rows changes what is sent.
                    ' Rows 16, 31, 44 and 77 fall between the runs and are never sent. For an
                    ' address outside 10 to 17, only the three header bytes are set.
                    If Module1.ComandFlag = 1 Then
                        outputReportBuffer(0) = 0
                        outputReportBuffer(1) = 1
                        outputReportBuffer(2) = CByte(address)

                        ' Sixteen single-byte values from rows 0 to 15 fill bytes 3 to 18.
                        ' Convert.ToInt32 throws on text that is not a whole number, and
                        ' Convert.ToByte throws OverflowException for a cell below 0 or above 255.
                        If address = 10 Then
                            For row = 0 To 15
                                cellValue = Convert.ToInt32(DataGridView1.Rows(row).Cells(3).Value)
                                outputReportBuffer(row + 3) = Convert.ToByte(cellValue)
                            Next

                        End If

                        ' Fourteen 16-bit values from rows 17 to 30 fill bytes 3 to 30, high byte
                        ' first. For example, 1000 goes out as 3, 232. A cell below 0 or above
                        ' 65535 makes Convert.ToByte throw.
                        If address = 11 Then
                            For row = 0 To 13
                                cellValue = Convert.ToInt32(DataGridView1.Rows(row + 17).Cells(3).Value)
                                outputReportBuffer(row * 2 + 3) = Convert.ToByte(cellValue \ 256)
                                outputReportBuffer(row * 2 + 4) = Convert.ToByte(cellValue And 255)
                            Next

                        End If

                        ' Twelve floats from rows 32 to 43 fill bytes 3 to 50, four bytes each.
                        ' BitConverter returns the bytes in machine order, which is little-endian
                        ' on x86 and x64, so they are written in reverse to send the high byte
                        ' first. For example, 1.0 goes out as 3F 80 00 00.
                        If address = 12 Then

                            For row = 0 To 11

                                floatValue = Convert.ToSingle(DataGridView1.Rows(row + 32).Cells(3).Value)

                                floatBytes = BitConverter.GetBytes(floatValue)

                                outputReportBuffer((row * 4) + 3) = floatBytes(3)
                                outputReportBuffer((row * 4) + 4) = floatBytes(2)
                                outputReportBuffer((row * 4) + 5) = floatBytes(1)
                                outputReportBuffer((row * 4) + 6) = floatBytes(0)
                            Next

                        End If

                        ' This uses the same high-byte-first 16-bit layout as address 11, taking
                        ' rows 45 to 60 into bytes 3 to 34.
                        If address = 13 Then
                            For row = 0 To 15

                                cellValue = Convert.ToInt32(DataGridView1.Rows(row + 45).Cells(3).Value)
                                outputReportBuffer(row * 2 + 3) = Convert.ToByte(cellValue \ 256)
                                outputReportBuffer(row * 2 + 4) = Convert.ToByte(cellValue And 255)
                            Next

                        End If

                        ' This uses the same 16-bit layout again, taking rows 61 to 76 into bytes
                        ' 3 to 34.
                        If address = 14 Then
                            For row = 0 To 15

                                cellValue = Convert.ToInt32(DataGridView1.Rows(row + 61).Cells(3).Value)
                                outputReportBuffer(row * 2 + 3) = Convert.ToByte(cellValue \ 256)
                                outputReportBuffer(row * 2 + 4) = Convert.ToByte(cellValue And 255)
                            Next

                        End If

                        ' Fifteen floats from rows 78 to 92 fill bytes 3 to 62. The Output report
                        ' must therefore be at least 63 bytes long, or the index throws.
                        If address = 15 Then

                            For row = 0 To 14

                                floatValue = Convert.ToSingle(DataGridView1.Rows(row + 78).Cells(3).Value)

                                floatBytes = BitConverter.GetBytes(floatValue)

                                outputReportBuffer((row * 4) + 3) = floatBytes(3)
                                outputReportBuffer((row * 4) + 4) = floatBytes(2)
                                outputReportBuffer((row * 4) + 5) = floatBytes(1)
                                outputReportBuffer((row * 4) + 6) = floatBytes(0)
                            Next

                        End If

                        ' Fifteen floats from rows 93 to 107 fill bytes 3 to 62, in the same
                        ' reversed byte order as address 12.
                        If address = 16 Then

                            For row = 0 To 14

                                floatValue = Convert.ToSingle(DataGridView1.Rows(row + 93).Cells(3).Value)

                                floatBytes = BitConverter.GetBytes(floatValue)

                                outputReportBuffer((row * 4) + 3) = floatBytes(3)
                                outputReportBuffer((row * 4) + 4) = floatBytes(2)
                                outputReportBuffer((row * 4) + 5) = floatBytes(1)
                                outputReportBuffer((row * 4) + 6) = floatBytes(0)
                            Next

                        End If

                        ' Two floats from rows 108 and 109 fill bytes 3 to 10.
                        If address = 17 Then

                            For row = 0 To 1

                                floatValue = Convert.ToSingle(DataGridView1.Rows(row + 108).Cells(3).Value)

                                floatBytes = BitConverter.GetBytes(floatValue)

                                outputReportBuffer((row * 4) + 3) = floatBytes(3)
                                outputReportBuffer((row * 4) + 4) = floatBytes(2)
                                outputReportBuffer((row * 4) + 5) = floatBytes(1)
                                outputReportBuffer((row * 4) + 6) = floatBytes(0)
                            Next

                        End If

                    End If

                End If
            End If


            Dim MyOutputReportViaControlTransfer As New Hid.OutputReportViaControlTransfer

            Result = MyOutputReportViaControlTransfer.Write(outputReportBuffer, writeHandle)

        Catch ex As Exception

            DisplayException(Name, ex)
            Throw

        End Try
    End Sub
    Sub GetInReportData()

        Static bufferIndex As UInteger

        Try

            Dim Result As Boolean = False

            Dim i As Integer
            Dim buff() As Byte = Nothing


            ' When the device is missing, no search is started and StorageBuffer keeps its
            ' previous contents. The same holds when the read below fails.
            If Not myDeviceDetected Then

                lstResults.Items.Add("Hid Device Not Found (Send data)")
                Exit Sub

            End If

            ' For USB devices only, use a control transfer to read the input report.
            ' To use a control transfer with a USB full-speed
            ' HID, the report size must be <= 64 bytes. 
            ' See the data sheet for your microcontroller.

            If MyHid.Capabilities.InputReportByteLength > 0 Then

                ' The Input report buffer size is known.

                ' Use the Input report buffer size in bytes to
                ' resize the buffer so ubound(byte, 1) returns the expected number of array elements.

                ' The Input report buffer size includes the report ID (which starts with 0)
                ' so InputReportByteLength = the number of data bytes + 1.

                ReDim Preserve buff(MyHid.Capabilities.InputReportByteLength - 1)

                ' Attempt to read an Input report.

                Dim MyInputReportViaControlTransfer As New Hid.InputReportViaControlTransfer

                MyInputReportViaControlTransfer.Read(hidHandle, readHandle, writeHandle, _
                myDeviceDetected, buff, Result)

                ' Store the results.


                If (Result) Then

                    ' Byte 0 of buff is the report ID and is skipped, so StorageBuffer(0) receives
                    ' the first data byte. bufferIndex is Static but is reset here, so nothing
                    ' carries over from one read to the next.
                    bufferIndex = 0

                    cntff = 0

                    For i = 1 To UBound(buff)

                        StorageBuffer(bufferIndex) = buff(i)

                        If StorageBuffer(bufferIndex) = 255 Then
                            cntff = cntff + 1
                        End If

                        bufferIndex = bufferIndex + 1

                        ' The index stops at 63 instead of wrapping. In a report with more than 64
                        ' data bytes, each extra byte overwrites slot 63.
                        If bufferIndex > 63 Then
                            bufferIndex = 63
                        End If

                    Next

                    ' A reply with more than 48 bytes of 255 clears slots 0 to 63, so a mostly-255
                    ' reply reads as all zeros. The count includes 255 bytes that were copied into
                    ' slot 63 more than once.
                    If cntff > 48 Then

                        For i = 0 To 63

                            StorageBuffer(i) = 0

                        Next i

                    End If



                End If

            End If
        Catch ex As Exception

            DisplayException(Name, ex)
            Throw

        End Try
    End Sub

    ' When possible, use output and input reports to send and receive 
    ' data to and from a device.
    Private Sub ExchangeInputAndOutputReports()

        ' storageBufferH has 65 slots (0 to 64) and keeps the last reply between calls. The index
        ' below wraps at 63, so slot 64 is never written.
        Static storageBufferH As Byte() = New Byte(64) {}
        Static inFirstByte As UInteger

        Try
            '***
            ' Static variables don't lose their values when a procedure ends.
            ' To create a variable that's static but only available in
            ' one procedure, declare it inside the procedure with the Static keyword.
            '***

            ' A variable to hold the value to be returned by the CRC function
            Dim crc As Long = 0
            ' Declare an array to hold the Output report data.

            Dim outputReportBuffer() As Byte = Nothing

            ' Declare an array to hold an Input report.

            Dim readReportBuffer() As Byte = Nothing

            ' A loop variable

            Dim i As Integer

            ' Success/failure flag
            Dim Result As Boolean

            Result = False

            ' Don't attempt to exchange reports if valid handles aren't available
            ' (as for a mouse or keyboard under Windows 2000 and XP.)

            If (Not (readHandle.IsInvalid()) And _
                Not (writeHandle.IsInvalid())) _
                Then

                If MyHid.Capabilities.OutputReportByteLength > 0 Then

                    ' The Output report buffer size is known.

                    ' Use the Output report buffer size in bytes to
                    ' resize the buffer so ubound(byte, 1) returns the expected number of array elements.

                    ' The Output report buffer size includes the report ID (which starts with 0)
                    ' so OutputReportByteLength = the number of data bytes + 1.

                    ReDim Preserve outputReportBuffer(MyHid.Capabilities.OutputReportByteLength - 1)

                    ' Set the report ID to zero (the first byte of the data buffer).

                    outputReportBuffer(0) = 0

                    ' Store data to send in the data buffer.

                    ' The application defines the meaning of the bytes in the report.

                    ' Check UBounds (number of bytes sent/expected) for error trapping 
                    ' (optional.)

                    If UBound(outputReportBuffer) > 1 Then

                        outputReportBuffer(1) = 1
                        outputReportBuffer(2) = 4
                        outputReportBuffer(3) = 1
                        outputReportBuffer(4) = 42
                        outputReportBuffer(5) = 0
                        outputReportBuffer(6) = 1
                        ' These assignments overwrite bytes 1 to 6 set just above, so only 1, 3,
                        ' 1, 143, 0, 26 are sent.
                        outputReportBuffer(1) = 1
                        outputReportBuffer(2) = 3
                        outputReportBuffer(3) = 1
                        outputReportBuffer(4) = 143 'output message

                        outputReportBuffer(5) = 0
                        outputReportBuffer(6) = 26

                        ' CRC16A receives the buffer and a count of 6. Convert.ToByte below throws
                        ' if crc is negative or above 65535.
                        crc = CRC16A(outputReportBuffer, 6)
                        ' The CRC goes out low byte first: byte 7 holds the low byte and byte 8
                        ' the high byte. For example, &H1234 is sent as 34 12.
                        outputReportBuffer(8) = Convert.ToByte(crc \ 256)
                        outputReportBuffer(7) = Convert.ToByte(crc - (outputReportBuffer(8) * 256))


                    End If


                    Dim MyOutputReportViaControlTransfer As New Hid.OutputReportViaControlTransfer


                    Result = MyOutputReportViaControlTransfer.Write(outputReportBuffer, writeHandle)

                Else

                    ' The Capabilities property returned by GetDeviceCapabilities shows
                    ' that the HID doesn't support Output reports.

                    lstResults.Items.Add("The HID doesn't have an Output report.")

                End If

                ' Result is cleared so that the outcome shown after the read never reflects the
                ' write.
                Result = False

                If MyHid.Capabilities.InputReportByteLength > 0 Then

                    ' Set the size of the Input report buffer.

                    ReDim Preserve readReportBuffer(MyHid.Capabilities.InputReportByteLength - 1)

                    ' This code shows how to send Output reports
                    ' and read Input reports back-to-back.

                    Dim MyInputReportViaControlTransfer As New Hid.InputReportViaControlTransfer

                    MyInputReportViaControlTransfer.Read(hidHandle, readHandle, writeHandle, _
                        myDeviceDetected, readReportBuffer, Result)

                    ' Display the results.
                    If (Result) Then

                        lstResults.Items.Add("An Input report has been read.")
                        lstResults.Items.Add(" Input Report ID: " + String.Format("{0:X2} ", readReportBuffer(0)))


                        lstResults.Items.Add(" Input Report Data:")
                        ' This is reset on every read so each reply starts at slot 0. A report
                        ' with more than 64 data bytes wraps and overwrites the start.
                        inFirstByte = 0
                        For i = 1 To UBound(readReportBuffer)
                            storageBufferH(inFirstByte) = readReportBuffer(i)

                            inFirstByte = inFirstByte + 1
                            If inFirstByte > 63 Then inFirstByte = 0

                        Next i

                    Else
                        lstResults.Items.Add("The attempt to read an Input report has failed.")
                    End If

                    ScrollToBottomOfListBox()
                    AccessForm("EnableCmdOnce", "", 0)

                Else

                    ' The Capabilities property returned by GetDeviceCapabilities shows
                    ' that the HID doesn't support Input reports.

                    lstResults.Items.Add("No attempt to read an Input report was made.")
                    lstResults.Items.Add("The HID doesn't have an Input report.")

                End If

            Else

                ' Don't attempt to exchange reports if valid handles aren't available
                ' (as for a mouse or keyboard under Windows 2000 and XP.)

                lstResults.Items.Add("Invalid handle. The device is probably a system mouse or keyboard.")
                lstResults.Items.Add("No attempt to write an Output report or read an Input report was made.")
            End If

            ScrollToBottomOfListBox()

        Catch ex As Exception

            DisplayException(Name, ex)
            Throw

        End Try

    End Sub

    ' Perform necessary shutdown tasks.
    Private Sub Form1_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed

        Try

            Shutdown()

        Catch ex As Exception

            DisplayException(Name, ex)
            Throw

        End Try

    End Sub

End Class
