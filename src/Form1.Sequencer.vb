' Runs a HID sensor tool in which Timer1 ticks every 100 ms and each tick advances CommFlag by
' one. ComandFlag picks the mode: 0 reads, 1 sends, 2 resets and 3 selects a bank. Steps fire at
' fixed CommFlag values shifted by Ioffs and call SendForParm, GetInReportData and the StoreParam
' routines. Button handlers only set ComandFlag, ResetFlag and CommFlag, and the tick does the
' rest. Status strings in column 3 of DataGridView2 rows 7 to 10 drive the progress bars and
' messages. Column 3 of DataGridView1's 112 rows can be saved to a text file or loaded from one.
Imports System.Runtime.InteropServices
Imports Microsoft.Win32.SafeHandles

Imports System.IO
Imports System.Text.ASCIIEncoding

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "User-Defined Methods and Events"

    ''' <summary>
    ''' Reads the device's input buffer count into a local through MyHid. SetInputReportBufferSize
    ''' calls it right after setting the count to 1.
    ''' </summary>
    Private Sub GetInputReportBufferSize()

        ' ******************************************************************************************
        ' May be called during initialization of the program or for the application's Device Change Event.
        ' Reads the buffer size for the HID's Input Report.
        ' ******************************************************************************************

        Try

            Dim inputBuffers As Integer

            ' ***
            ' API function: HidD_GetNumInputBuffers

            ' Get the number of input buffers associated with the specified Hid Class device.
            ' ***

            MyHid.GetNumberOfInputBuffers(hidHandle, inputBuffers)

        Catch ex As Exception
            ' Like every handler in this class, it shows the error in a message box and then
            ' rethrows with Throw, so the caller still sees the failure with its original stack.
            DisplayException(Me.Name, ex)
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Completion callback for an asynchronous ReadInputReportDelegate call. ar.AsyncState must
    ''' hold that same delegate, or the CType fails. A delegate's async callback runs off the UI
    ''' thread, so every control update here goes through MyMarshalToForm.
    ''' </summary>
    Private Sub GetInputReportData(ByVal ar As System.IAsyncResult)

        '****************************************************************************
        ' To retrieve an Input report from an interrupt read:
        '
        ' -- Set up an overlapped structure.
        ' -- Call ReadFile.
        '****************************************************************************

        Static storeBuffer(512) As Byte
        ' Both variables are Static, so the 512-slot ring buffer and its position survive between
        ' reports. The pointer moves before each write: the first byte lands in slot 1, and after
        ' slot 511 the pointer wraps to 0. Only indices 0 to 511 are ever written.
        Static bufferPtr As UInteger
        Dim dataString As String
        Dim index As Integer
        Dim inputReportBuffer() As Byte
        Dim myReadInputReportDelegate As ReadInputReportDelegate
        Dim success As Boolean

        ' Gives the ByRef buffer filled by EndInvoke a defined starting value.
        inputReportBuffer = Nothing

        Try

            ' Retrieve the ReadInputReportDelegate object that represents the InvokeRead function.

            myReadInputReportDelegate = CType(ar.AsyncState, ReadInputReportDelegate)

            ' Call EndInvoke to get the results of the asynchronous call.
            ' The call will return when the Input report has been received or has timed out.

            myReadInputReportDelegate.EndInvoke(myDeviceDetected, inputReportBuffer, success, ar)

            ' Both checks are evaluated, because And does not short-circuit. A report counts as
            ' read only if the call completed and the read reported success.
            If (ar.IsCompleted And success = True) Then

                MyMarshalToForm("AddItemToListBox", "An Input report has been read.", 0)

                ' Byte 0 is shown as the report ID, and the data starts at index 1. For example,
                ' an ID of 10 is listed as "0A ".
                MyMarshalToForm("AddItemToListBox", " Input Report ID: " & String.Format("{0:X2} ", inputReportBuffer(0)), 0)

                MyMarshalToForm("AddItemToListBox", " Input Report Data:", 0)

                ' If the buffer holds only the ID byte, UBound is 0 and the loop body never runs.
                For index = 1 To UBound(inputReportBuffer)

                    ' Copy the data retrieved from the report into a string and then display it.

                    dataString = String.Format("{0:X2} ", inputReportBuffer(index))

                    'store properly
                    bufferPtr = bufferPtr + 1
                    ' Wraps the ring position so the slot index never goes past 511.
                    If bufferPtr > 511 Then bufferPtr = 0
                    storeBuffer(bufferPtr) = inputReportBuffer(index)

                    ' Each byte is sent to the form twice, to the list and to the text box. Each
                    ' Invoke blocks this thread until the UI thread has handled it.
                    MyMarshalToForm("AddItemToListBox", " " & dataString, 0)

                    ' Display the report data on the form

                    MyMarshalToForm("AddItemToTextBox", dataString, 0)

                Next index

            Else
                ' A timeout or failed read lands here, with no data copied.
                MyMarshalToForm("AddItemToListBox", "The attempt to read an Input report has failed.", 0)
                Debug.Write("The attempt to read an Input report has failed")
            End If

            ' Both branches end by asking AccessForm to scroll the list and to run its
            ' EnableCmdOnce action.
            MyMarshalToForm("ScrollToBottomOfListBox", "", 0)
            MyMarshalToForm("EnableCmdOnce", "", 0)

        Catch ex As Exception
            DisplayException(Me.Name, ex)
            Throw

        End Try

    End Sub

    ''' <summary>
    ''' Adds four fixed header lines. ScrollToBottomOfListBox removes items from index 4 onward, so
    ''' these lines are kept when the list is trimmed.
    ''' </summary>
    Private Sub InitializeDisplay()
        '*********************************************************************************
        ' InitializeDisplay
        '
        ' Initialize the form to ready it for subsequent program interaction.
        '*********************************************************************************

        Try

            lstResults.Items.Add("For a more detailed event log, view debug statements in Visual Studio's Output window:")
            lstResults.Items.Add("Click Build > Configuration Manager > Active Solution Configuration > Debug > Close.")
            lstResults.Items.Add("Then click View > Output.")
            lstResults.Items.Add("")

        Catch ex As Exception
            DisplayException(Me.Name, ex)
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Packs action, text and index into an object array in the parameter order of the
    ''' MarshalToForm delegate. It then runs AccessForm on the form's UI thread, where the action
    ''' string selects what AccessForm does.
    ''' </summary>
    Private Sub MyMarshalToForm(ByVal action As String, ByVal textToDisplay As String, ByVal index1 As Integer)

        '*****************************************************************
        ' MyMarshalToForm
        ' Marshal to permit writing a new event to the ListBox.
        '*****************************************************************

        Dim args(2) As Object
        args(0) = action
        args(1) = textToDisplay
        args(2) = index1

        ' a delegate calls methods according to the action passed to it.

        Dim myMarshalToFormDelegate As New MarshalToForm(AddressOf AccessForm)
        ' Control.Invoke is synchronous: the calling thread waits until AccessForm finishes. When
        ' called from the UI thread, it runs directly.
        Me.Invoke(myMarshalToFormDelegate, args)

    End Sub

    ''' <summary>
    ''' Searches for the device only while myDeviceDetected is False. The result is stored there, so
    ''' later calls skip the search until the flag is False again.
    ''' </summary>
    Private Sub ReadAndWriteToDevice()

        '************************************************************************
        ' If the device hasn't been detected, was removed, or timed out on a previous attempt
        ' to access it, look for the device.
        ' ************************************************************************

        System.Diagnostics.Debug.WriteLine("")
        System.Diagnostics.Debug.WriteLine("***** HID Test Report *****")
        ' Writes a timestamp made of the current date and time of day into the debug log.
        System.Diagnostics.Debug.WriteLine(Today & ": " & TimeOfDay)

        Try

            If Not (myDeviceDetected) Then myDeviceDetected = FindTheHid()

        Catch ex As Exception
            DisplayException(Me.Name, ex)
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Selecting the last index scrolls it into view. On an empty list, Count - 1 is -1, which just
    ''' clears the selection.
    ''' </summary>
    Private Sub ScrollToBottomOfListBox()

        '************************************************************************
        ' Ensure that the most recently added item is visible.
        ' Limit the size of the Listbox by removing the oldest items as new ones are added.
        '************************************************************************

        Try

            lstResults.SelectedIndex = lstResults.Items.Count - 1

            ' When the list exceeds 1000 items, 500 items are removed from index 4 onward. This
            ' keeps the four header lines and drops the oldest entries after them. For example,
            ' 1001 items become 501.
            If lstResults.Items.Count > 1000 Then
                For i As Integer = 1 To 500 Step 1
                    lstResults.Items.RemoveAt(4)
                Next
            End If


        Catch ex As Exception
            DisplayException(Me.Name, ex)
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Asks the system for a single input report buffer, then reads the count back through
    ''' GetInputReportBufferSize.
    ''' </summary>
    Private Sub SetInputReportBufferSize()

        ' ***
        ' API function: HidD_SetNumInputBuffers

        ' Set the number of input report buffers allocated by the system for storing 
        ' Input reports for a Hid Class device.
        ' ***

        Try

            Dim numberOfBuffers As Integer = 1

            MyHid.SetNumberOfInputBuffers(hidHandle, numberOfBuffers)
            GetInputReportBufferSize()


        Catch ex As Exception
            DisplayException(Me.Name, ex)
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Closes each handle only when its object exists and is valid. This way, handles that were
    ''' never opened raise no error. Device notifications are stopped last.
    ''' </summary>
    Private Sub Shutdown()
        '****************************************************************************
        ' Shutdown closes open object handles and 
        ' requests to stop receiving device notifications. 
        '****************************************************************************

        Try

            ' ***
            ' The Device Change events, USB device arrival and removal, 
            ' are detected in the Wndproc procedure.
            ' ***

            ' If an object handle was obtained, close it.

            If Not (hidHandle Is Nothing) Then
                If Not (hidHandle.IsInvalid) Then
                    hidHandle.Close()
                End If
            End If

            If Not (readHandle Is Nothing) Then
                If Not (readHandle.IsInvalid) Then
                    readHandle.Close()
                End If
            End If

            If Not (writeHandle Is Nothing) Then
                If Not (writeHandle.IsInvalid) Then
                    writeHandle.Close()
                End If
            End If

            ' Stop receiving notification about a change in the composition of devices.

            MyDeviceManagement.StopReceivingDeviceNotifications(deviceNotificationHandle)

        Catch ex As Exception
            DisplayException(Me.Name, ex)
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Any edit to the product ID text calls DeviceHasChanged. Exceptions are shown and then
    ''' rethrown.
    ''' </summary>
    Private Sub txtProductID_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        '***********************************************************************
        ' If the vendor ID or product ID text entry changes,
        ' reset the device to initiate a search for the new ID values.
        '************************************************************************

        Try
            DeviceHasChanged()
        Catch ex As Exception
            DisplayException(Me.Name, ex)
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Same reaction as the product ID handler, so a change to either ID takes the same path.
    ''' </summary>
    Private Sub txtVendorID_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' ***
        ' If the vendor ID or product ID text entry changes,
        ' reset the device to initiate a search for the new ID values.
        ' ***

        Try
            DeviceHasChanged()
        Catch ex As Exception
            DisplayException(Me.Name, ex)
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' &amp;H219 is WM_DEVICECHANGE. OnDeviceChange sees the message first, and MyBase.WndProc is
    ''' still called for every message so normal form behaviour is kept.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        '*****************************************************************
        ' WndProc Method to intevene Window event. In PB, catch error here
        ' Look for device change events and then filter for a USB device arrival
        ' or removal in OnDeviceChange.
        '*****************************************************************

        Try
            ' ***
            ' The OS sends a WM_DEVICECHANGE message whenever a device has
            ' been attached or removed.
            ' ***
            If m.Msg = &H219 Then
                OnDeviceChange(m)
            End If

            MyBase.WndProc(m)
        Catch ex As Exception
            DisplayException(Me.Name, ex)
            Throw
        End Try

    End Sub
    ''' <summary>
    ''' To simplify error handling displays any exception error in a standard message window.
    ''' </summary>

    Public Shared Sub DisplayException(ByVal moduleName As String, ByVal e As Exception)
        ' Shared, so any code can call it without a form instance. It builds a three-line text
        ' from the exception message, the module name passed in and e.TargetSite.Name.
        Dim message As String
        Dim caption As String

        ' Create an error message to use for exceptions.

        message = "Exception: " & e.Message & ControlChars.CrLf & _
            "Module: " & moduleName & ControlChars.CrLf & _
             "Method: " & e.TargetSite.Name

        caption = "Unexpected Exception"

        ' The message box is modal and blocks until OK is pressed. The same text is then written
        ' to the debug output.
        MessageBox.Show(message, caption, MessageBoxButtons.OK)
        Debug.Write(message)
    End Sub

#End Region

#Region "Highest level routines that Call routines for specific tasks."

    ''' <summary>
    ''' Creates the helper objects, enables a 100 ms timer, fills both grids and searches for the
    ''' device. It finally leaves the sequencer in read mode, just before the distance poll.
    ''' </summary>
    Private Sub Startup()
        Dim i As Integer

        Try

            MyDebugging = New Debugging
            MyDeviceManagement = New DeviceManagement
            MyHid = New Hid

            CommFlag = 1000
            ' The Windows Forms timer raises Tick on the UI thread, so no tick can run before
            ' Startup returns. That makes setting Interval after Enabled harmless.
            Timer1.Enabled = True
            Timer1.Interval = 100

            ' Creates 112 rows (0 to 111), the same count that SaveDataFile and GetDataFile walk.
            ' Rows 16, 31, 44 and 77 get a blank fourth column instead of "0".
            For i = 0 To 111
                If i = 16 Or i = 31 Or i = 44 Or i = 77 Then
                    DataGridView1.Rows.Add("0", "0", "0", " ")
                Else
                    DataGridView1.Rows.Add("0", "0", "0", "0")
                End If

            Next i

            ' Creates 11 rows. Rows 7 to 10 start with "False" in column 3, and Timer1_Tick
            ' compares these cells with the strings "True" and "False".
            For i = 0 To 10
                If i < 7 Then
                    DataGridView2.Rows.Add(" ", " ", " ", " ")
                Else
                    DataGridView2.Rows.Add(" ", " ", " ", "False")
                End If
            Next i

            ' Runs only after the rows exist, since it fills the grid that was just built.
            Call FillDataGrid()

            ' The vendor and product IDs are set as hexadecimal text before FindTheHid runs.
            txtVendorID = "04b4"
            txtProductID = "5500"

            ' Runs the device search once at startup. Its return value is not stored here.
            FindTheHid()

            ComandFlag = 0

            ' The tick increments before testing, so the first tick lands on 25 + Ioffs: the
            ' distance read, without the request step at 24 + Ioffs.
            CommFlag = 24 + Ioffs

        Catch ex As Exception
            DisplayException(Me.Name, ex)
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Request and reply are split across consecutive ticks: SendForParm(n) on one tick, then
    ''' GetInReportData and a store with the same n on the next. This gives the device one 100 ms
    ''' interval to answer. Ioffs shifts every step equally.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        CommFlag = CommFlag + 1

        'End of look
        If CommFlag > (54 + Ioffs) And ComandFlag = 0 Then
            StartupX = 1
            CommFlag = 24 + Ioffs
        End If

        ' Starting from CommFlag 0, read mode steps through parameter codes 1 to 6 between 6 +
        ' Ioffs and 17 + Ioffs. It reaches the form update at 18 + Ioffs and then settles into the
        ' distance loop.
        If ComandFlag = 0 Then
            'Reading Values
            If CommFlag = 6 + Ioffs Then
                SendForParm(1, 0)
            End If

            If CommFlag = 7 + Ioffs Then
                GetInReportData()
                StoreParam(StorageBuffer, 1)
                lstResults.Items.Add("Get 8 bit values")
            End If

            If CommFlag = 8 + Ioffs Then
                SendForParm(2, 0)
            End If

            If CommFlag = 9 + Ioffs Then
                GetInReportData()
                StoreParam(StorageBuffer, 2)
                lstResults.Items.Add("Get 16 bit values")
            End If

            If CommFlag = 10 + Ioffs Then
                SendForParm(3, 0)
            End If

            If CommFlag = 11 + Ioffs Then
                GetInReportData()
                StoreParam(StorageBuffer, 3)
                lstResults.Items.Add("Get 32 bit values")
            End If

            ' The table requests (codes 4 to 6) run only when row 2, column 3 of DataGridView1
            ' equals 5. Otherwise CommFlag jumps to 18 + Ioffs, and because that test comes later
            ' in the same tick, the form update runs at once.
            If CommFlag = 12 + Ioffs Then
                If (DataGridView1.Rows(2).Cells(3).Value = 5) Then
                    SendForParm(4, 0)
                Else
                    CommFlag = 18 + Ioffs
                End If
            End If

            If CommFlag = 13 + Ioffs Then
                GetInReportData()
                StoreParam(StorageBuffer, 4)
                lstResults.Items.Add("Get 16 bit table values")
            End If

            If CommFlag = 14 + Ioffs Then
                SendForParm(5, 0)
            End If

            If CommFlag = 15 + Ioffs Then
                GetInReportData()
                StoreParam(StorageBuffer, 5)
                lstResults.Items.Add("Get 32 bit lower table values")
            End If

            If CommFlag = 16 + Ioffs Then
                SendForParm(6, 0)
            End If

            If CommFlag = 17 + Ioffs Then
                GetInReportData()
                StoreParam(StorageBuffer, 6)
                lstResults.Items.Add("Get 32 bit upper table values")
            End If

            If CommFlag = 18 + Ioffs Then
                ' The form is refreshed only when the USB message reads exactly "USB - RST Found"
                ' and CompleteFlag is 1.
                If TB_MessUSB.Text = "USB - RST Found" And CompleteFlag = 1 Then
                    FormUpdate()
                    MainPanelUpdate()
                End If
            End If

            If CommFlag = 24 + Ioffs Then
                SendForParm(8, 0)
            End If

            If CommFlag = 25 + Ioffs Then
                GetInReportData()
                StoreParamD(StorageBuffer)
                lstResults.Items.Add("Update distance")
                CalculateMA()
                ShowVolume()

                ' Clears the list once it holds more than 10 items, so it stays short while the
                ' distance loop repeats.
                If lstResults.Items.Count > 10 Then
                    lstResults.Items.Clear()
                End If

            End If

        End If

        ' Send mode: odd steps from 7 + Ioffs to 21 + Ioffs send codes 10 to 17, and each
        ' following even step only logs. No reply is read. The wrap at 394 is skipped here, since
        ' it needs ComandFlag = 0.
        If ComandFlag = 1 Then
            'Sending Values
            If CommFlag = 7 + Ioffs Then
                SendForParm(10, 0)
            End If

            If CommFlag = 8 + Ioffs Then
                lstResults.Items.Add("Send 8 bit parameters")
            End If

            If CommFlag = 9 + Ioffs Then
                SendForParm(11, 0)
            End If

            If CommFlag = 10 + Ioffs Then
                lstResults.Items.Add("Send 16 bit parameters")
            End If

            If CommFlag = 11 + Ioffs Then
                SendForParm(12, 0)
            End If

            If CommFlag = 12 + Ioffs Then
                lstResults.Items.Add("Send 32 bit parameters")
            End If

            If CommFlag = 13 + Ioffs Then
                SendForParm(13, 0)
            End If

            If CommFlag = 14 + Ioffs Then
                lstResults.Items.Add("Send LTDist parameters first 16")
            End If

            If CommFlag = 15 + Ioffs Then
                SendForParm(14, 0)
            End If

            If CommFlag = 16 + Ioffs Then
                lstResults.Items.Add("Send LTDist parameters last 16")
            End If

            If CommFlag = 17 + Ioffs Then
                SendForParm(15, 0)
            End If

            If CommFlag = 18 + Ioffs Then
                lstResults.Items.Add("Send LTvalue parameters first 15")
            End If

            If CommFlag = 19 + Ioffs Then
                SendForParm(16, 0)
            End If

            If CommFlag = 20 + Ioffs Then
                lstResults.Items.Add("Send LTvalue parameters next 15")
            End If

            If CommFlag = 21 + Ioffs Then
                SendForParm(17, 0)
            End If

            If CommFlag = 22 + Ioffs Then
                lstResults.Items.Add("Send LTvalue parameters last 2")
            End If

            ' After 40 + Ioffs, control returns to read mode at 24 + Ioffs, so the next tick
            ' resumes the distance poll rather than a full parameter read.
            If CommFlag > 40 + Ioffs Then
                ComandFlag = 0
                CommFlag = 24 + Ioffs
                lstResults.Items.Clear()
            End If

        End If

        ' Reset mode: request 20 carries ResetFlag (2 to 6, set by the reset buttons). The next
        ' tick logs the matching action.
        If ComandFlag = 2 Then

            If CommFlag = 7 + Ioffs Then
                SendForParm(20, ResetFlag)
            End If

            If CommFlag = 8 + Ioffs Then
                If ResetFlag = 2 Then
                    lstResults.Items.Add("Reset Parameters in sensor")
                End If
                If ResetFlag = 3 Then
                    lstResults.Items.Add("Reset Total Flow")
                End If
                If ResetFlag = 4 Then
                    lstResults.Items.Add("Reset NonResetable Flow")
                End If
                If ResetFlag = 5 Then
                    lstResults.Items.Add("Reset Everything")
                End If
                If ResetFlag = 6 Then
                    lstResults.Items.Add("Clear FENRONOR")
                End If
            End If

            ' Returning with CommFlag = 0 makes read mode run the full parameter read from its
            ' first step after a reset.
            If CommFlag > 20 + Ioffs Then
                ComandFlag = 0
                CommFlag = 0
                ResetFlag = 0
                lstResults.Items.Clear()

            End If

        End If

        ' At 7 + Ioffs, code 21 or 22 is sent when ResetFlag matches it, followed by code 20 with
        ' the same flag on the same tick. Any other ResetFlag sends only code 20.
        If ComandFlag = 3 Then

            If CommFlag = 7 + Ioffs Then
                If ResetFlag = 21 Then
                    SendForParm(21, ResetFlag)
                End If
                If ResetFlag = 22 Then
                    SendForParm(22, ResetFlag)
                End If
                SendForParm(20, ResetFlag)
            End If

            If CommFlag = 8 + Ioffs Then
                If ResetFlag = 21 Then
                    lstResults.Items.Add("Bank Select 0,1,2")
                End If
                If ResetFlag = 22 Then
                    lstResults.Items.Add("Bank Select 0,1,2,4,5")
                End If
            End If

            If CommFlag > 20 + Ioffs Then
                ComandFlag = 0
                CommFlag = 0
                ResetFlag = 0
                lstResults.Items.Clear()

            End If

        End If

        ' Everything from here runs on every tick whatever the mode. When rows 7 and 9 both read
        ' "False" and the received bar is full, the bar restarts from 0.
        If (DataGridView2.Rows.Item(7).Cells(3).Value = "False" And DataGridView2.Rows.Item(9).Cells(3).Value = "False") Then
            If (SPB_Received.Value = SPB_Received.Maximum) Then
                SPB_Received.Value = 0
            End If
        End If

        ' While CompleteReceivedFlag is 1, the received text shows "Receiving Data" until row 7
        ' turns "False", which moves the flag to 2.
        If CompleteReceivedFlag = 1 Then
            TB_SPB_Received.Text = "Receiving Data"

            If DataGridView2.Rows.Item(7).Cells(3).Value = "False" Then
                CompleteReceivedFlag = 2
            End If

        Else
            If DataGridView2.Rows.Item(7).Cells(3).Value = "True" Then

                ' When rows 7 and 9 both read "True", an unfinished bar that was showing
                ' "Receiving Data" jumps to 150 and the flag goes back to 0.
                If DataGridView2.Rows.Item(9).Cells(3).Value = "True" Then
                    If SPB_Received.Value < SPB_Received.Maximum And TB_SPB_Received.Text = "Receiving Data" Then
                        SPB_Received.Value = 150
                        CompleteReceivedFlag = 0
                    End If
                    TB_SPB_Received.Text = "Received"
                End If

                ' Counts startRecFlag down once per tick while row 7 reads "True". When it reaches
                ' 0 in read mode, CommFlag is set to 0 to start a full read. For example, a value
                ' of 3 triggers on the third such tick.
                If startRecFlag > 0 Then
                    startRecFlag = startRecFlag - 1
                    If startRecFlag = 0 Then
                        If ComandFlag = 0 Then
                            CommFlag = 0
                        End If
                    End If
                End If

            Else
                TB_SPB_Received.Text = "Receiving Data"

            End If

        End If

        ' While CompleteSentFlag is 1, the text shows "Sending Data". The flag becomes 2 when row
        ' 8 reads "False", or when row 8 reads "True" and the sent bar is full.
        If CompleteSentFlag = 1 Then
            TB_SPB_Sent.Text = "Sending Data"

            If DataGridView2.Rows.Item(8).Cells(3).Value = "False" Then
                CompleteSentFlag = 2
            ElseIf DataGridView2.Rows.Item(8).Cells(3).Value = "True" And SPB_Sent.Value = SPB_Sent.Maximum Then
                CompleteSentFlag = 2

            End If

        Else

            If DataGridView2.Rows.Item(8).Cells(3).Value = "True" Then
                If (SPB_Sent.Value = SPB_Sent.Maximum) Then
                    TB_SPB_Sent.Text = "Sent"
                End If

                ' On the first tick with row 8 "True" after the flag reached 2, the flag is
                ' cleared and the bar is set to 160 in gold. The form and main panel are then
                ' refreshed once.
                If (CompleteSentFlag = 2) Then
                    CompleteSentFlag = 0
                    SPB_Sent.Value = 160
                    SPB_Sent.ForeColor = Color.Gold
                    B_Send.BackColor = Color.PeachPuff
                    FormUpdate()
                    MainPanelUpdate()

                End If

            Else
                TB_SPB_Sent.Text = "Sending Data"
                If (SPB_Sent.Value = SPB_Sent.Maximum) Then
                    SPB_Sent.Value = 0
                End If

            End If

        End If

        ' Row 10 of DataGridView2 is the communication status. Any value other than "True" shows
        ' the red NOT-communicating message.
        If DataGridView2.Rows.Item(10).Cells(3).Value = "True" Then
            TB_MessageB.Text = "RST - Sensor Communicating"
            TB_MessageB.ForeColor = Color.Black
        Else
            TB_MessageB.Text = "RST - Sensor  NOT Communicating"
            TB_MessageB.ForeColor = Color.Red
        End If

        ' Each bar advances one step per tick while row 10 reads "True" and stops at Maximum. For
        ' example, after being set to 150, the received bar fills in Maximum − 150 ticks.
        If SPB_Received.Value < SPB_Received.Maximum Then
            If (DataGridView2.Rows.Item(10).Cells(3).Value = "True") Then
                SPB_Received.Value = SPB_Received.Value + 1
            End If
        End If

        If ((SPB_Sent.Value < SPB_Sent.Maximum) And (DataGridView2.Rows.Item(10).Cells(3).Value = "True")) Then
            SPB_Sent.Value = SPB_Sent.Value + 1
            If (SPB_Sent.Value = SPB_Sent.Maximum) Then
                SPB_Sent.ForeColor = Color.LimeGreen
            End If
        End If

        ' Gain control index 1 shows Label14 and draws with DrawSigS. Every other index hides the
        ' label and uses DrawSigC. The drawing is redone on every tick.
        If CB_GainControl.SelectedIndex = 1 Then
            Label14.Visible = True
            DrawSigS()
        Else
            Label14.Visible = False
            DrawSigC()
        End If

        ' Refreshes the clock fields each tick, using the named long time and long date formats.
        Me.TimeTextBox.Text = Format(Now, "Long Time")
        Me.DateTextBox.Text = Format(Now, "Long Date")

    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Automatic initialization for form starts here
        Try

            ' FrmMy must point to this form before Startup and FormStartup run.
            FrmMy = Me

            Call Startup()
            Call FormStartup()

        Catch ex As Exception
            DisplayException(Me.Name, ex)
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Restarts the full parameter read, but only in read mode. During a send, reset or bank
    ''' select, a click just restarts the timer. Toggling Enabled also restarts the interval, so the
    ''' next tick comes one full interval later.
    ''' </summary>
    Private Sub GetData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GetData.Click
        Timer1.Enabled = False
        If ComandFlag = 0 Then
            CommFlag = 0
        End If
        Timer1.Enabled = True
    End Sub


    ''' <summary>
    ''' Switches to send mode from step 0. The send steps start at 7 + Ioffs.
    ''' </summary>
    Private Sub SendData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SendData.Click
        Timer1.Enabled = False
        ComandFlag = 1
        CommFlag = 0
        Timer1.Enabled = True
    End Sub


    ''' <summary>
    ''' Runs the device search on demand. The result is not stored in myDeviceDetected.
    ''' </summary>
    Private Sub cmdFindDevice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFindDevice.Click
        FindTheHid()
    End Sub

    ''' <summary>
    ''' Same effect as SendData_Click: send mode from step 0.
    ''' </summary>
    Private Sub SendDataOne_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SendDataOne.Click
        Timer1.Enabled = False
        ComandFlag = 1
        CommFlag = 0
        Timer1.Enabled = True
    End Sub

    Private Sub SaveFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveFile.Click
        SaveDataFile()
    End Sub
    ''' <summary>
    ''' Writes column 3 of rows 0 to 111 as one line each. Convert.ToString turns an empty cell into
    ''' an empty line. The file is overwritten rather than appended to, and FilterIndex 2 preselects
    ''' "All files".
    ''' </summary>
    Private Sub SaveDataFile()

        Dim saveFileDialog1 As New SaveFileDialog()
        Dim StoreFile As String
        Dim Index As Integer

        saveFileDialog1.Filter = "txt files (*.txt)|*.txt|All files (*.*)|*.*"
        saveFileDialog1.FilterIndex = 2
        saveFileDialog1.RestoreDirectory = True


        If saveFileDialog1.ShowDialog() = DialogResult.OK Then
            Using myStream As New System.IO.StreamWriter(saveFileDialog1.FileName, False)

                For Index = 0 To 111
                    StoreFile = System.Convert.ToString(DataGridView1.Rows.Item(Index).Cells(3).Value)
                    myStream.WriteLine(StoreFile)

                Next

                ' Using disposes the writer anyway, so this explicit Close only flushes it
                ' earlier.
                myStream.Close()
            End Using

        End If

    End Sub

    Private Sub GetFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GetFile.Click
        GetDataFile()
    End Sub

    ''' <summary>
    ''' Loads up to 112 lines into column 3 of DataGridView1 in row order. A shorter file makes
    ''' ReadLine return Nothing, and the remaining cells get Nothing. Errors are shown in a message
    ''' box and not rethrown.
    ''' </summary>
    Private Sub GetDataFile()

        Dim myStream As Stream = Nothing
        Dim openFileDialog1 As New OpenFileDialog()
        Dim Index As Integer
        Dim GetFile As String

        openFileDialog1.Filter = "txt files (*.txt)|*.txt|All files (*.*)|*.*"
        openFileDialog1.FilterIndex = 2
        openFileDialog1.RestoreDirectory = True

        If openFileDialog1.ShowDialog() = DialogResult.OK Then
            Try
                ' The stream from OpenFile only confirms the file opened and is closed in Finally.
                ' The lines themselves are read through a separate StreamReader opened by name.
                myStream = openFileDialog1.OpenFile()
                If (myStream IsNot Nothing) Then

                    Dim file As New StreamReader(openFileDialog1.FileName)

                    For Index = 0 To 111
                        GetFile = file.ReadLine()
                        DataGridView1.Rows.Item(Index).Cells(3).Value = GetFile
                    Next
                    If (file IsNot Nothing) Then
                        file.Close()
                    End If
                End If

            Catch Ex As Exception
                MessageBox.Show("Cannot read file from disk. Original error: " & Ex.Message)
            Finally
                If (myStream IsNot Nothing) Then
                    ' Check this again, since we need to make sure we didn't throw an exception on open.
                    myStream.Close()
                End If
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Reset buttons enter mode 2 with ResetFlag 2 to 6. Each value matches one log message in the
    ''' reset branch of Timer1_Tick.
    ''' </summary>
    Private Sub ResetParameters_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetParameters.Click
        Timer1.Enabled = False
        ComandFlag = 2
        ResetFlag = 2
        CommFlag = 0
        Timer1.Enabled = True

    End Sub

    ''' <summary>
    ''' ResetFlag 3 is logged as "Reset Total Flow" when the reset is sent.
    ''' </summary>
    Private Sub ResetTotalFlow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetTotalFlow.Click
        Timer1.Enabled = False
        ComandFlag = 2
        ResetFlag = 3
        CommFlag = 0
        Timer1.Enabled = True

    End Sub

    ''' <summary>
    ''' ResetFlag 4 is logged as "Reset NonResetable Flow".
    ''' </summary>
    Private Sub ResetNonResetableFlow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetNonResetableFlow.Click
        Timer1.Enabled = False
        ComandFlag = 2
        ResetFlag = 4
        CommFlag = 0
        Timer1.Enabled = True

    End Sub

    ''' <summary>
    ''' ResetFlag 5 is logged as "Reset Everything".
    ''' </summary>
    Private Sub ResetEverything_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetEverything.Click
        Timer1.Enabled = False
        ComandFlag = 2
        ResetFlag = 5
        CommFlag = 0
        Timer1.Enabled = True

    End Sub

    ''' <summary>
    ''' ResetFlag 6 is logged as "Clear FENRONOR".
    ''' </summary>
    Private Sub ClearFENRONOR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearFENRONOR.Click
        Timer1.Enabled = False
        ComandFlag = 2
        ResetFlag = 6
        CommFlag = 0
        Timer1.Enabled = True

    End Sub

    ''' <summary>
    ''' Enters mode 3. Bank_Select 0 chooses code 22, and any other value chooses 21. The tick then
    ''' sends that code, followed by code 20.
    ''' </summary>
    Private Sub BankSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BankSelect.Click
        Timer1.Enabled = False
        ComandFlag = 3
        If Bank_Select = 0 Then ResetFlag = 22 Else ResetFlag = 21
        CommFlag = 0
        Timer1.Enabled = True
    End Sub
    ''' <summary>
    ''' Sets the button caption from Bank_Select: 1 gives "Bank Select 0,1,2,4,5", and any other
    ''' value gives "Bank Select 0,1,2".
    ''' </summary>
    Public Sub ChangeBankSelectText()
        Try
            If Bank_Select = 1 Then
                BankSelect.Text = "Bank Select 0,1,2,4,5"

            Else
                BankSelect.Text = "Bank Select 0,1,2"
            End If
        Catch ex As Exception
            DisplayException(Me.Name, ex)
            Throw
        End Try


    End Sub

#End Region
End Class
