Imports System.Reflection
Imports System.Runtime.InteropServices

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the program as a person does, through its own main form (the default instance that
''' Module1 writes to). Timer1's Tick is raised directly rather than waited for.
''' </summary>
Module Lpu

    Private ReadOnly TickMethod As MethodInfo = GetType(Timer).GetMethod("OnTick", BindingFlags.NonPublic Or BindingFlags.Instance)

    ''' <summary>
    ''' The main form. When it is not open it is started as the program starts it, and the ticks
    ''' run until the reads from the sensor that follow a start are done.
    ''' </summary>
    Function MainForm() As Form1
        Dim f As Form1 = Global.ZenreNex.My.MyProject.Forms.Form1
        If Not f.Visible Then
            CompleteFlag = 0
            f.Show()
            Assert.True(TickUntil(Function() f.TB_Pulses.Enabled))
            Settle()
        End If
        Return f
    End Function

    Sub Tick(ByVal ticks As Integer)
        For i As Integer = 1 To ticks
            TickMethod.Invoke(Global.ZenreNex.My.MyProject.Forms.Form1.Timer1, {EventArgs.Empty})
        Next
    End Sub

    Function TickUntil(ByVal condition As Func(Of Boolean), Optional ByVal ticks As Integer = 300) As Boolean
        For i As Integer = 1 To ticks
            If condition() Then Return True
            Tick(1)
        Next
        Return condition()
    End Function

    ''' <summary>
    ''' Ticks on until the next poll of the sensor has been shown.
    ''' </summary>
    Sub Poll()
        Tick(1)
        Assert.True(TickUntil(Function() CommFlag = 25 + Ioffs And ComandFlag = 0))
    End Sub

    ''' <summary>
    ''' Lets a started sequence run to its end and the reads and polls that follow it.
    ''' </summary>
    Sub Settle()
        Tick(150)
    End Sub

    Function Logged(ByVal line As String) As Boolean
        Return Global.ZenreNex.My.MyProject.Forms.Form1.lstResults.Items.Contains(line)
    End Function

    Sub Receive()
        MainForm().B_Receive.PerformClick()
        Settle()
    End Sub

    ''' <summary>
    ''' Clears the given rows of the parameter grid, receives from the sensor and gives the rows'
    ''' values, so that only what the sensor holds can show.
    ''' </summary>
    Function ReadBack(ParamArray rows As Integer()) As Object()
        Dim f As Form1 = MainForm()
        For Each row As Integer In rows
            f.DataGridView1.Rows(row).Cells(3).Value = "0"
        Next
        Receive()
        Return rows.Select(Function(row) f.DataGridView1.Rows(row).Cells(3).Value).ToArray()
    End Function

    ''' <summary>
    ''' Utilities, Sensor Reset, GO: the sensor goes back to its factory parameters.
    ''' </summary>
    Sub FactoryReset()
        Dim f As Form1 = MainForm()
        f.B_Utilities.PerformClick()
        f.CB_Reset.SelectedIndex = 1
        f.B_Reset.PerformClick()
        Settle()
        f.B_Main.PerformClick()
    End Sub

    Sub OpenRawReadings()
        Dim f As Form1 = MainForm()
        f.B_Utilities.PerformClick()
        f.B_RawData.PerformClick()
    End Sub

    ''' <summary>
    ''' Raises an event that has no PerformClick, such as a label's Click or a DoubleClick.
    ''' </summary>
    Sub Raise(ByVal control As Control, ByVal onEvent As String)
        GetType(Control).GetMethod(onEvent, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Delivers a WM_DEVICECHANGE message for the device path through the form's WndProc.
    ''' </summary>
    Sub DeviceChange(ByVal wParam As Integer, ByVal path As String)
        Dim f As Form1 = MainForm()
        Dim name As IntPtr = Marshal.StringToHGlobalUni(path)
        Try
            Dim m As Message = Message.Create(f.Handle, &H219, New IntPtr(wParam), name)
            GetType(Form1).GetMethod("WndProc", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {m})
        Finally
            Marshal.FreeHGlobal(name)
        End Try
    End Sub

    ''' <summary>
    ''' Answers the next file dialog by typing the file name and pressing its Save or Open button.
    ''' </summary>
    Sub AnswerFileDialog(ByVal fileName As String)
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                For Each dialog As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                    Dim nameBox = dialog.Controls.OfType(Of ComboBox)().FirstOrDefault(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
                    Dim accept = dialog.Controls.OfType(Of Button)().FirstOrDefault(Function(b) b.Text = "Save" Or b.Text = "Open")
                    If nameBox IsNot Nothing And accept IsNot Nothing Then
                        timer.Dispose()
                        nameBox.Text = fileName
                        accept.PerformClick()
                    End If
                Next
            End Sub
        timer.Start()
    End Sub

End Module
