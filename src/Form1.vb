' Declares part of the main form: its grid columns, a unit combo box, a picture box and a label,
' plus private state for one attached device, namely a detection flag, its path name, and separate
' handles for general, read and write access.
Imports System.IO
Imports System.Math
Imports System.Runtime.InteropServices
Imports System.Threading

Imports Microsoft.Win32.SafeHandles

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents DataGridViewTextBoxColumn4 As DataGridViewTextBoxColumn
    Friend WithEvents Col1 As DataGridViewTextBoxColumn
    Friend WithEvents Col2 As DataGridViewTextBoxColumn
    Friend WithEvents Col3 As DataGridViewTextBoxColumn
    Friend WithEvents Col4 As DataGridViewTextBoxColumn
    Friend WithEvents CB_VolumeUnits As ComboBox
    Friend WithEvents PB_Submersible As PictureBox
    Friend WithEvents Label1 As Label

#Region "Variables"

    ' Create the object types for Debugging, DeviceManagement, and Hid. The Hid object is a class to handle device
    ' communications.

    Private deviceNotificationHandle As IntPtr

    Private exclusiveAccess As Boolean
    ''' <summary>
    ''' As SafeFileHandle objects, these handles are released when disposed or finalized, not
    ''' through raw IntPtr values like the notification handle.
    ''' </summary>
    Private hidHandle As SafeFileHandle

    Private hidUsage As String
    Private myDeviceDetected As Boolean

    Private myDevicePathName As String
    Private readHandle As SafeFileHandle

    Private writeHandle As SafeFileHandle

    Private MyDebugging As Debugging
    Private MyDeviceManagement As DeviceManagement
    Private MyHid As Hid

#End Region

    Friend FrmMy As Form1

End Class
