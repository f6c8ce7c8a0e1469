' Decodes byte buffers read from a sensor into the shared SensorP word array and SensorF float
' array. Each decoded value is also written as text into Form1's grids through Form1.AccessForm,
' keyed by grid row. StoreParam handles one numbered bank of setup parameters per call.
' StoreParamD decodes a live-reading buffer and updates the module-wide handshake flags
' (CompleteFlag, SensorOnLine, ComandFlag, CommFlag) from its status byte.
' Convert_SensorP_Tostring and Convert_AccessForm_ToSensorP move values between SensorP and the
' AccessFormStr text array, and CalculateMA turns the latest distance into a 4–20 mA figure using
' set points held in SensorF.
Option Explicit On
Module Module1

    ''' <summary>
    ''' Millisecond tick count from kernel32, declared as a signed Integer, so it turns negative and
    ''' wraps around; DelayMilSec masks its differences to 32 bits for that reason.
    ''' </summary>
    Public Declare Function GetTickCount Lib "kernel32" () As Integer
    ''' <summary>
    ''' Set by StoreParamD from byte 61: 23 gives 0, 71 gives 1, and any other value leaves it as it
    ''' was.
    ''' </summary>
    Public Bank_Select As Integer = 0
    Public StartupX As Integer = 0
    ''' <summary>
    ''' Count of StoreParamD calls that saw the online bit (32) of byte 62, capped at 10 and reset
    ''' to 0 when a nonzero status byte lacks that bit.
    ''' </summary>
    Public SensorOnLine As Integer = 0
    Public Ioffs As Integer = 4
    Public ResetFlag As Integer = 0
    ''' <summary>
    ''' Mirrors bit 16 of StoreParamD's byte 62; only its change from 0 to 1 clears ComandFlag and
    ''' CommFlag.
    ''' </summary>
    Public CompleteFlag As Integer = 0
    Public CommError As Integer = 0
   
    Public CompleteSentFlag As Integer = 0
    Public CompleteReceivedFlag As Integer = 0
    Public startRecFlag As Integer = 20
    ''' <summary>
    ''' Word store, indices 0–115: StoreParam bank 1 fills 0–15 with single bytes, bank 2 fills
    ''' 17–30 and bank 4 fills 32–63 with 16-bit words, so StoreParam never writes indices 16 and
    ''' 31.
    ''' </summary>
    Public SensorP(115) As Integer
    ''' <summary>
    ''' Text form of SensorP used by the two Convert_ routines; entries 36–40 hold the word pairs
    ''' 36–45 as single 32-bit numbers, and Display_AccessFormStr shows entries 0–90.
    ''' </summary>
    Public AccessFormStr(115) As String
    Public StorageBuffer(70) As Byte
    Public CommFlag As Integer

    Public MA4Set As Single
    Public MA20Set As Single
    Public TopDistance As Single
    Public BotDistance As Single
    Public Volume1 As Single
    Public Volume2 As Single
    Public Volume3 As Double
    Public cntff As Integer
    Public f1, f2, f3 As Single
    Public Distance1 As Single

    ''' <summary>
    ''' Float store, indices 0–48: bank 3 fills 0–11, bank 5 fills 16–31 and bank 6 fills 32–47;
    ''' CalculateMA reads 0 and 1 as the 4 mA and 20 mA distance set points.
    ''' </summary>
    Public SensorF(48) As Single
    Public ComandFlag As Integer = 0
    ''' <summary>
    ''' Scratch bytes for reordering a float before BitConverter.ToSingle reads bytea(0)–bytea(3);
    ''' being module-wide, it is shared by StoreParam and StoreParamD.
    ''' </summary>
    Public bytea(4) As Byte
    Public txtVendorID As String = "04b4"
    Public txtProductID As String = "5500"
    Public str1, str2 As String
    ''' <summary>
    ''' Grid labels indexed by row: column 0 is the parameter name and column 1 its range; rows of
    ''' spaces (16, 31, 44, 77 and 110–115) separate the sections that StoreParam's banks fill.
    ''' </summary>
    Public ParamString(,) As String = {
        {"Units    ", "1=ft,2=In,3=mm,4=cm"},
        {"Volume Units  ", "1=ft^3 2=Mft^3 3=gal 4=M^3 5=lit"},
        {"Output Type ", "1=Dist 2=level 3=vol 4=flow 5=table 6=sub"},
        {"Tank Type", "1=SCTWHB 2=SCTWCB 3=SRT 4=LCT 5=ST"},
        {"Flow Type", "1=Flume 2=Weir 3=Equation"},
        {"Flume Type", "1=Parshall 2=CutThroat"},
        {"Weir Type", "1=Circ 2=RectC 3=Rect 4=Trap 5=Triang"},
        {"Equation Type", "1 - 4"},
        {"TimeUnits", "1=sec 2=min 3=hour 4=day"},
        {"Pulses", "0 - 16"},
        {"Sensitivity ", "0 - 100"},
        {"Auto Sense", "0=Manual 1=AutoSense 2=hard 3=soft target"},
        {"Temperature Comp", "0=off 1=on 2=on read"},
        {"Response Time", "1=Standard 2=Fast 3=Immediate"},
        {"FailSafe", "0=Hold, 1=3.8ma, 2=22ma"},
        {"Reset", "0=No,1=Sensor,2=Total,3=load mem,4=save mem"},
        {"    ", "    "},
        {"Multiplier", "0 - 1999"},
        {"OFFSET  ", "0 - 5400 (900 counts/foot)"},
        {"Blanking", "450 - 22500 (900 counts/foot)"},
        {"Max Distance", "900 - 22500 (900 counts/foot)"},
        {"Low Distance Simulation Level", "0 - 22500 (900 counts/foot)"},
        {"High Distance Simulation Level", "0 - 22500 (900 counts/foot)"},
        {"4ma Distance value", "400 - 2000"},
        {"20ma Distance value", "400 - 2000"},
        {"4ma Trim", "0 - 1000"},
        {"20ma Trim", "0 - 1000"},
        {"Fail Safe Delay", "15 - 9999"},
        {"Simulation Cycle Time(seconds)", "9 - 9999"},
        {"Software Version", "Number"},
        {"Min Distance", "400 - 2000"},
        {"    ", "    "},
        {"Min MA Distance", "-1.0e30 - 1.0e30"},
        {"Max MA Distance", "-1.0e30 - 1.0e30"},
        {"Total Reset", "-1.0e30 - 1.0e30"},
        {"Total Non Reset", "-1.0e30 - 1.0e30"},
        {"Floating Point Param1", "-1.0e30 - 1.0e30"},
        {"Floating Point Param2", "-1.0e30 - 1.0e30"},
        {"Floating Point Param3", "-1.0e30 - 1.0e30"},
        {"Floating Point Param4", "-1.0e30 - 1.0e30"},
        {"Floating Point Param5", "-1.0e30 - 1.0e30"},
        {"Floating Point Param6", "-1.0e30 - 1.0e30"},
        {"Floating Point Param7", "-1.0e30 - 1.0e30"},
        {"Floating Point Param8", "-1.0e30 - 1.0e30"},
        {"    ", "    "},
        {"LTDist1", "0 - 65535"},
        {"LTDist2", "0 - 65535"},
        {"LTDist3", "0 - 65535"},
        {"LTDist4", "0 - 65535"},
        {"LTDist5", "0 - 65535"},
        {"LTDist6", "0 - 65535"},
        {"LTDist7", "0 - 65535"},
        {"LTDist8", "0 - 65535"},
        {"LTDist9", "0 - 65535"},
        {"LTDist10", "0 - 65535"},
        {"LTDist11", "0 - 65535"},
        {"LTDist12", "0 - 65535"},
        {"LTDist13", "0 - 65535"},
        {"LTDist14", "0 - 65535"},
        {"LTDist15", "0 - 65535"},
        {"LTDist16", "0 - 65535"},
        {"LTDist17", "0 - 65535"},
        {"LTDist18", "0 - 65535"},
        {"LTDist19", "0 - 65535"},
        {"LTDist20", "0 - 65535"},
        {"LTDist21", "0 - 65535"},
        {"LTDist22", "0 - 65535"},
        {"LTDist23", "0 - 65535"},
        {"LTDist24", "0 - 65535"},
        {"LTDist25", "0 - 65535"},
        {"LTDist26", "0 - 65535"},
        {"LTDist27", "0 - 65535"},
        {"LTDist28", "0 - 65535"},
        {"LTDist29", "0 - 65535"},
        {"LTDist30", "0 - 65535"},
        {"LTDist31", "0 - 65535"},
        {"LTDist32", "0 - 65535"},
        {"    ", "    "},
        {"LTValue1", "-1.0e30 - 1.0e30"},
        {"LTValue2", "-1.0e30 - 1.0e30"},
        {"LTValue3", "-1.0e30 - 1.0e30"},
        {"LTValue4", "-1.0e30 - 1.0e30"},
        {"LTValue5", "-1.0e30 - 1.0e30"},
        {"LTValue6", "-1.0e30 - 1.0e30"},
        {"LTValue7", "-1.0e30 - 1.0e30"},
        {"LTValue8", "-1.0e30 - 1.0e30"},
        {"LTValue9", "-1.0e30 - 1.0e30"},
        {"LTValue10", "-1.0e30 - 1.0e30"},
        {"LTValue11", "-1.0e30 - 1.0e30"},
        {"LTValue12", "-1.0e30 - 1.0e30"},
        {"LTValue13", "-1.0e30 - 1.0e30"},
        {"LTValue14", "-1.0e30 - 1.0e30"},
        {"LTValue15", "-1.0e30 - 1.0e30"},
        {"LTValue16", "-1.0e30 - 1.0e30"},
        {"LTValue17", "-1.0e30 - 1.0e30"},
        {"LTValue18", "-1.0e30 - 1.0e30"},
        {"LTValue19", "-1.0e30 - 1.0e30"},
        {"LTValue20", "-1.0e30 - 1.0e30"},
        {"LTValue21", "-1.0e30 - 1.0e30"},
        {"LTValue22", "-1.0e30 - 1.0e30"},
        {"LTValue23", "-1.0e30 - 1.0e30"},
        {"LTValue24", "-1.0e30 - 1.0e30"},
        {"LTValue25", "-1.0e30 - 1.0e30"},
        {"LTValue26", "-1.0e30 - 1.0e30"},
        {"LTValue27", "-1.0e30 - 1.0e30"},
        {"LTValue28", "-1.0e30 - 1.0e30"},
        {"LTValue29", "-1.0e30 - 1.0e30"},
        {"LTValue30", "-1.0e30 - 1.0e30"},
        {"LTValue31", "-1.0e30 - 1.0e30"},
        {"LTValue32", "-1.0e30 - 1.0e30"},
        {"    ", "    "},
        {"    ", "    "},
        {"    ", "    "},
        {"    ", "    "},
        {"    ", "    "},
        {"    ", "    "}}
    ''' <summary>
    ''' Labels for the live-data grid, with columns for address, function and range text;
    ''' FillDataGrid writes rows 0–4 and 6–10 only.
    ''' </summary>
    Public ParamString1(,) As String = {
        {"0", "Temperature", "Celsius"},
        {"1", "Auto Sense", "0 - 6"},
        {"2", "Distance Counts", "0 - 31500"},
        {"3", "Distance Feet", "0 - 35 feet"},
        {"4", "Volume", "1-10 Digit"},
        {"     ", "    ", "   "},
        {"MilliAmp Calculated", "Distance", "4 - 20 MA"},
        {"All Data Received", "Data From Sensor", "True or False"},
        {"All Data Sent", "PC Data to Sensor", "True or False"},
        {"All Data Sent", "Data to PC", "True or False"},
        {"LPU Status", "Sensor Online", "True or False"},
        {"Not Used", "Not Used", "True or False"}}
    ''' <summary>
    ''' Decodes one bank (1–6) of a parameter buffer, and any other Bank value does nothing. The
    ''' buffer must hold at least 16, 28, 48, 64, 64 or 64 bytes for banks 1 to 6, or the index
    ''' error is shown and rethrown. Each value goes into SensorP or SensorF and to the matching
    ''' "value" row of Form1's grid.
    ''' </summary>
    Public Sub StoreParam(ByRef StoreBuff() As Byte, ByVal Bank As Integer)

        Try
            Dim var As Integer = 0
            Dim strr As String
            If Bank = 1 Then

                ' Bank 1 takes bytes 0–15 as one parameter each, so each of these values is 0–255.
                Do Until var >= 16
                    SensorP(var) = StoreBuff(var)
                    strr = Convert.ToString(SensorP(var))
                    Form1.AccessForm("value", strr, var)
                    var += 1
                Loop
            End If

            If Bank = 2 Then

                ' Bank 2 holds fourteen 16-bit words, high byte first; e.g. bytes 1 and 44 at var
                ' 0 give 1*256+44 = 300 in SensorP(17) and grid row 17.
                Do Until var >= 28
                    SensorP(var \ 2 + 17) = StoreBuff(var) * 256 + StoreBuff(var + 1)
                    strr = Convert.ToString(SensorP(var \ 2 + 17))
                    Form1.AccessForm("value", strr, var \ 2 + 17)
                    var += 2
                Loop
            End If
            ' Bank 3 holds twelve 4-byte floats from bytes 0–47, stored in SensorF 0–11 and rows
            ' 32–43; row 44 is then blanked.
            If Bank = 3 Then

                Do Until var >= 48
                    ' The buffer sends the most significant byte first; reversing into bytea gives
                    ' the order BitConverter.ToSingle expects on a little-endian machine.
                    bytea(0) = StoreBuff(var + 3)
                    bytea(1) = StoreBuff(var + 2)
                    bytea(2) = StoreBuff(var + 1)
                    bytea(3) = StoreBuff(var + 0)

                    f1 = BitConverter.ToSingle(bytea, 0)

                    SensorF(var \ 4) = f1
                    strr = Convert.ToString(f1)
                    Form1.AccessForm("value", strr, var \ 4 + 32)
                    var += 4
                Loop
                Form1.AccessForm("value", " ", 44)
            End If
            ' Bank 4 holds thirty-two high-byte-first words from bytes 0–63, stored in SensorP
            ' 32–63 but shown in rows 45–76, after the earlier grid sections; row 77 is then
            ' blanked.
            If Bank = 4 Then

                Do Until var >= 64
                    SensorP(var \ 2 + 32) = StoreBuff(var) * 256 + StoreBuff(var + 1)
                    strr = Convert.ToString(SensorP(var \ 2 + 32))
                    Form1.AccessForm("value", strr, var \ 2 + 45)
                    var += 2
                Loop
                Form1.AccessForm("value", " ", 77)
            End If
            ' Bank 5 holds sixteen floats, in the same byte order as bank 3, stored in SensorF
            ' 16–31 and rows 78–93.
            If Bank = 5 Then

                Do Until var >= 64
                    bytea(0) = StoreBuff(var + 3)
                    bytea(1) = StoreBuff(var + 2)
                    bytea(2) = StoreBuff(var + 1)
                    bytea(3) = StoreBuff(var + 0)

                    f1 = BitConverter.ToSingle(bytea, 0)

                    SensorF(var \ 4 + 16) = f1
                    strr = Convert.ToString(f1)
                    Form1.AccessForm("value", strr, var \ 4 + 78)
                    var += 4
                Loop
            End If
            ' Bank 6 holds sixteen floats, stored in SensorF 32–47 and rows 94–109.
            If Bank = 6 Then

                Do Until var >= 64
                    bytea(0) = StoreBuff(var + 3)
                    bytea(1) = StoreBuff(var + 2)
                    bytea(2) = StoreBuff(var + 1)
                    bytea(3) = StoreBuff(var + 0)

                    f1 = BitConverter.ToSingle(bytea, 0)

                    SensorF(var \ 4 + 32) = f1
                    strr = Convert.ToString(f1)
                    Form1.AccessForm("value", strr, var \ 4 + 94)
                    var += 4
                Loop
                ' Rows 110 and 111 get a blank value and address; FillDataGrid gives them no
                ' address.
                Form1.AccessForm("value", " ", 110)
                Form1.AccessForm("address", " ", 110)
                Form1.AccessForm("value", " ", 111)
                Form1.AccessForm("address", " ", 111)
            End If

        Catch ex As Exception
            ' Errors are reported on the form and then rethrown, so the caller still sees the
            ' exception; the other routines here do the same.
            Form1.DisplayException("Module1", ex)
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Decodes the live-reading buffer: bytes 3–10 fill rows 0–4 of the "valueD" grid, byte 61
    ''' selects the bank and byte 62 carries status bits, so at least 63 bytes are needed.
    ''' </summary>
    Public Sub StoreParamD(ByRef StoreBuff() As Byte)
        Dim tmp As Byte

        Dim result As Decimal
        Dim rawValue As ULong
        Dim strr As String
        Try

            ' Byte 3 is shown less 100 when above 99, otherwise as 0; e.g. 125 shows 25 and 80
            ' shows 0.
            rawValue = StoreBuff(3)
            If (rawValue > 99) Then
                rawValue -= 100
            Else
                rawValue = 0
            End If
            strr = Convert.ToString(rawValue)
            Form1.AccessForm("valueD", strr, 0)
            rawValue = StoreBuff(4)

            strr = Convert.ToString(rawValue)
            Form1.AccessForm("valueD", strr, 1)
            ' Bytes 5–6 are a high-byte-first distance count, kept in TopDistance for CalculateMA;
            ' e.g. 0x11 and 0x94 give 4500.
            rawValue = StoreBuff(5) * 256 + StoreBuff(6)
            TopDistance = Convert.ToSingle(rawValue)
            strr = Convert.ToString(rawValue)
            Form1.AccessForm("valueD", strr, 2)
            f1 = rawValue
            f1 = f1 / CPF
            Distance1 = f1
            ' The count divided by CPF is cut, not rounded, to two decimals for row 3: 3.149
            ' becomes Truncate(314.9)/100 = 3.14, while Distance1 keeps the uncut value.
            result = Math.Truncate(f1 * 100)
            strr = Convert.ToString(result / 100)
            Form1.AccessForm("valueD", strr, 3)
            cntff = 0

            ' Bytes 7–10 are a float sent most significant byte first, reversed into bytea for
            ' BitConverter.
            bytea(3) = StoreBuff(7)
            bytea(2) = StoreBuff(8)
            bytea(1) = StoreBuff(9)
            bytea(0) = StoreBuff(10)
            Volume2 = BitConverter.ToSingle(bytea, 0)
            strr = Convert.ToString(Volume2)
            Form1.AccessForm("valueD", strr, 4)

            tmp = StoreBuff(61)
            If tmp = 23 Then
                Bank_Select = 0
            End If
            If tmp = 71 Then
                Bank_Select = 1
            End If
            ' ChangeBankSelectText runs on every call, even when byte 61 matches neither code.
            Form1.ChangeBankSelectText()
           
            ' A zero status byte skips rows 7–10 and leaves every flag as it was.
            If StoreBuff(62) > 0 Then

                tmp = StoreBuff(62) And 16

                ' Bit 16 sets row 7; ComandFlag and CommFlag are cleared only on the first call
                ' that sees the bit after a call that did not.
                If tmp > 0 Then
                    Form1.AccessForm("valueD", "True", 7)
                    If CompleteFlag = 0 Then
                        ComandFlag = 0
                        CommFlag = 0
                    End If
                    CompleteFlag = 1

                Else
                    Form1.AccessForm("valueD", "False", 7)
                    CompleteFlag = 0
                End If
                tmp = StoreBuff(62) And 64
                If tmp > 0 Then
                    Form1.AccessForm("valueD", "True", 8)
                Else
                    Form1.AccessForm("valueD", "False", 8)
                End If
                tmp = StoreBuff(62) And 7
                ' Row 9 is True only when all three low bits are set, e.g. 0x07 or 0x37, but not
                ' 0x05.
                If tmp = &H7 Then
                    Form1.AccessForm("valueD", "True", 9)
                Else
                    Form1.AccessForm("valueD", "False", 9)
                End If
                tmp = StoreBuff(62) And 32
                If tmp > 0 Then
                    Form1.AccessForm("valueD", "True", 10)
                    ' The flags are cleared once, when the count is exactly 3 before incrementing,
                    ' that is on the fourth online reading since the last reset; the cap at 10
                    ' stops further growth.
                    If SensorOnLine = 3 Then
                        ComandFlag = 0
                        CommFlag = 0
                    End If
                    SensorOnLine += 1

                    If SensorOnLine > 10 Then
                        SensorOnLine = 10
                    End If
                Else
                    Form1.AccessForm("valueD", "False", 10)

                    ' Going offline clears the count and both command flags once; later offline
                    ' readings with the count at 0 change nothing.
                    If SensorOnLine > 0 Then

                        SensorOnLine = 0
                        ComandFlag = 0
                        CommFlag = 0
                    End If
                End If


            End If
        Catch ex As Exception
            Form1.DisplayException("Module1", ex)
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Writes the label columns of both grids: for the parameter grid, an address that restarts at
    ''' 1 in each section plus the name and range from ParamString; for the live grid, the three
    ''' ParamString1 columns.
    ''' </summary>
    Public Sub FillDataGrid()
        Dim i As Integer = 0
        ' Addresses per section are rows 0–15 → 1–16, 17–30 → 1–14, 32–43 → 1–12, 45–76 → 1–32 and
        ' 78–109 → 1–32; e.g. row 20 gets 20-17+1 = 4. Separator rows get a blank, and rows
        ' 110–111 get no address here.
        For i = 0 To 111
            If i < 16 Then
                Form1.AccessForm("address", Convert.ToString(i + 1), i)
            ElseIf i = 16 Then
                Form1.AccessForm("address", " ", i)
            ElseIf i < 31 Then
                Form1.AccessForm("address", Convert.ToString(i - 17 + 1), i)
            ElseIf i = 31 Then
                Form1.AccessForm("address", " ", i)
            ElseIf i < 44 Then
                Form1.AccessForm("address", Convert.ToString(i - 32 + 1), i)
            ElseIf i = 44 Then
                Form1.AccessForm("address", " ", i)
            ElseIf i < 77 Then
                Form1.AccessForm("address", Convert.ToString(i - 45 + 1), i)
            ElseIf i = 77 Then
                Form1.AccessForm("address", " ", i)
            ElseIf i < 110 Then
                Form1.AccessForm("address", Convert.ToString(i - 78 + 1), i)
            End If
            Form1.AccessForm("function", ParamString(i, 0), i)
            Form1.AccessForm("range", ParamString(i, 1), i)
        Next i
        For i = 0 To 4
            Form1.AccessForm("addressD", ParamString1(i, 0), i)
            Form1.AccessForm("functionD", ParamString1(i, 1), i)
            Form1.AccessForm("rangeD", ParamString1(i, 2), i)
        Next i
        ' Row 5, the blank separator, and row 11 are not written.
        Form1.AccessForm("addressD", ParamString1(6, 0), 6)
        Form1.AccessForm("functionD", ParamString1(6, 1), 6)
        Form1.AccessForm("rangeD", ParamString1(6, 2), 6)
        Form1.AccessForm("addressD", ParamString1(7, 0), 7)
        Form1.AccessForm("functionD", ParamString1(7, 1), 7)
        Form1.AccessForm("rangeD", ParamString1(7, 2), 7)
        Form1.AccessForm("addressD", ParamString1(8, 0), 8)
        Form1.AccessForm("functionD", ParamString1(8, 1), 8)
        Form1.AccessForm("rangeD", ParamString1(8, 2), 8)
        Form1.AccessForm("addressD", ParamString1(9, 0), 9)
        Form1.AccessForm("functionD", ParamString1(9, 1), 9)
        Form1.AccessForm("rangeD", ParamString1(9, 2), 9)
        Form1.AccessForm("addressD", ParamString1(10, 0), 10)
        Form1.AccessForm("functionD", ParamString1(10, 1), 10)
        Form1.AccessForm("rangeD", ParamString1(10, 2), 10)
    End Sub
    ''' <summary>
    ''' CRC-16 with reflected polynomial 0xA001 and start value 0xFFFF, the Modbus form, with no
    ''' final XOR; the result is 0–65535, returned in a Long. It covers bytes 1 through mNum
    ''' inclusive, so the array must hold mNum+1 bytes.
    ''' </summary>
    Function CRC16A(ByVal MB_aray() As Byte, ByVal mNum As Integer) As Long
        Dim Number As Long
        Dim Temp, Temp2 As UInteger
        Dim i As Integer
        ' Number = 1 Skip ID info in the first byte 
        Temp2 = &HFFFF
        i = 0

        ' Convert.ToInt16 limits usable indices to 32767.
        For Number = 1 To mNum
            Temp = Temp2
            Temp2 = Temp Xor MB_aray(Convert.ToInt16(Number))
            ' Eight shifts are made per byte, and the polynomial is XORed in when the bit shifted
            ' out is 1; Temp2 stays within 16 bits, so the UInt16 conversion cannot overflow.
            For i = 0 To 7
                If Convert.ToBoolean(Temp2 And 1) Then
                    Temp2 = Convert.ToUInt16((Temp2 >> 1) Xor &HA001)
                Else
                    Temp2 >>= 1
                End If

            Next
        Next

        Return (Temp2 And &HFFFF)
    End Function
    ''' <summary>
    ''' Busy-waits on the calling thread, spinning without yielding, until strictly more than
    ''' Millisecond milliseconds have passed.
    ''' </summary>
    Sub DelayMilSec(ByVal Millisecond As Integer)
        Dim Temp As Integer

        ' The difference is taken as a Long and masked to 32 bits, so a wrap of the tick count
        ' still measures correctly: a start of Integer.MaxValue-4 and a current count of
        ' Integer.MinValue+5 give -4294967286, which masks to 10.
        Temp = GetTickCount()
        Do
        Loop Until ((GetTickCount() - CLng(Temp)) And &HFFFFFFFFL) > Millisecond
    End Sub
    ''' <summary>
    ''' Converts SensorP 0–45 into AccessFormStr 0–40; entries 41–44 are left unchanged.
    ''' </summary>
    Sub Convert_SensorP_Tostring()
        Try
        Dim Var As Integer = 0
        Dim val1 As Integer
        Dim DoubleWord As Long
        Do Until Var > 44
            If Var < 36 Then
                ' Indices 17, 21, 23 and 24 are treated as signed 16-bit words: 65535 becomes -1,
                ' while 32767 stays 32767.
                If Var = 17 Or Var = 21 Or Var = 23 Or Var = 24 Then

                    val1 = SensorP(Var)

                    If SensorP(Var) > 32767 Then
                        val1 = SensorP(Var) - 65536
                    End If
                    AccessFormStr(Var) = Convert.ToString(val1)

                Else
                    AccessFormStr(Var) = Convert.ToString(SensorP(Var))
                End If
            Else
                ' From index 36 on, the words are read in pairs, high word first, and packed
                ' downward: pair 36/37 goes to string 36, 38/39 to 37, and so on up to 44/45 to
                ' 40; e.g. words 1 and 2 give 65538. Odd indices do nothing.
                If Var = 36 Then
                    DoubleWord = SensorP(Var) * 65536L + SensorP(Var + 1)
                    AccessFormStr(36) = Convert.ToString(DoubleWord)
                End If
                If Var = 38 Then
                    DoubleWord = SensorP(Var) * 65536L + SensorP(Var + 1)
                    AccessFormStr(37) = Convert.ToString(DoubleWord)
                End If
                If Var = 40 Then
                    DoubleWord = SensorP(Var) * 65536L + SensorP(Var + 1)
                    AccessFormStr(38) = Convert.ToString(DoubleWord)
                End If
                If Var = 42 Then
                    DoubleWord = SensorP(Var) * 65536L + SensorP(Var + 1)
                    AccessFormStr(39) = Convert.ToString(DoubleWord)
                End If
                If Var = 44 Then
                    DoubleWord = SensorP(Var) * 65536L + SensorP(Var + 1)
                    AccessFormStr(40) = Convert.ToString(DoubleWord)
                End If
               
            End If

            Var += 1
        Loop
        Catch ex As Exception
            Form1.DisplayException("Module1", ex)
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Reverse of Convert_SensorP_Tostring. Non-numeric text stores 0 in the word or the pair of
    ''' words of that entry.
    ''' </summary>
    Sub Convert_AccessForm_ToSensorP()
        Try
        Dim Var As Integer = 0
        Dim DoubleWord As UInteger
        Dim RealNum As Integer

        ' Walks strings 0–40: strings 0–35 map one to one onto SensorP, while strings 36–40 each
        ' split into a high and a low word at SensorP 2*Var-36 and 2*Var-35 (string 37 → 38 and
        ' 39).
        Do Until Var > 40
            If IsNumeric(AccessFormStr(Var)) Then
                If Var < 36 Then
                    ' Text above 32767 is wrapped to its signed form, so "65535" stores -1, the
                    ' same word that an entry of "-1" stores.
                    If Var = 17 Or Var = 21 Or Var = 23 Or Var = 24 Then
                        RealNum = Convert.ToInt32(AccessFormStr(Var))
                        If RealNum > 32767 Then
                            RealNum = RealNum - 65536
                        End If
                        SensorP(Var) = RealNum
                    Else
                        SensorP(Var) = Convert.ToInt32(AccessFormStr(Var))
                    End If
                Else
                    ' The unsigned 32-bit text splits as high = value \ 65536 and low = value And
                    ' &HFFFF, so "65538" gives 1 and 2. Negative or too-large text makes
                    ' Convert.ToUInt32 throw, which the handler reports and rethrows.
                    If Var = 36 Then
                        DoubleWord = Convert.ToUInt32(AccessFormStr(Var))
                        RealNum = DoubleWord \ 65536
                        SensorP(36) = RealNum
                        RealNum = DoubleWord And &HFFFF
                        SensorP(37) = RealNum
                    End If
                    If Var = 37 Then
                        DoubleWord = Convert.ToUInt32(AccessFormStr(Var))
                        RealNum = DoubleWord \ 65536
                        SensorP(38) = RealNum
                        RealNum = DoubleWord And &HFFFF
                        SensorP(39) = RealNum
                    End If
                    If Var = 38 Then
                        DoubleWord = Convert.ToUInt32(AccessFormStr(Var))
                        RealNum = DoubleWord \ 65536
                        SensorP(40) = RealNum
                        RealNum = DoubleWord And &HFFFF
                        SensorP(41) = RealNum
                    End If
                    If Var = 39 Then
                        DoubleWord = Convert.ToUInt32(AccessFormStr(Var))
                        RealNum = DoubleWord \ 65536
                        SensorP(42) = RealNum
                        RealNum = DoubleWord And &HFFFF
                        SensorP(43) = RealNum
                    End If
                    If Var = 40 Then
                        DoubleWord = Convert.ToUInt32(AccessFormStr(Var))
                        RealNum = DoubleWord \ 65536
                        SensorP(44) = RealNum
                        RealNum = DoubleWord And &HFFFF
                        SensorP(45) = RealNum
                    End If
                End If
            ElseIf Var < 36 Then
                SensorP(Var) = 0
            Else
                SensorP(2 * Var - 36) = 0
                SensorP(2 * Var - 35) = 0
            End If
            Var += 1

        Loop
        Catch ex As Exception
            Form1.DisplayException("Module1", ex)
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Shows AccessFormStr 0–90 in the value column of the parameter grid, one entry per row.
    ''' </summary>
    Sub Display_AccessFormStr()
        Try
        Dim Var As Integer

        For Var = 0 To 90
            Form1.AccessForm("value", AccessFormStr(Var), Var)
        Next
        Catch ex As Exception
            Form1.DisplayException("Module1", ex)
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Computes the loop current for the current distance and shows it with two decimals in
    ''' live-grid row 6; it needs SensorF(0) and SensorF(1) from bank 3 and TopDistance from
    ''' StoreParamD.
    ''' </summary>
    Sub CalculateMA()
        Try
            Dim ValueDist As Single
            Dim str As String
            MA4Set = SensorF(0)
            MA20Set = SensorF(1)
            ValueDist = TopDistance / CPF
            ' When the 20 mA set point is the larger, the current rises with distance, and
            ' distances outside the set points are clamped to 4 or 20; e.g. set points 1 and 11
            ' with distance 6 give f2 = 0.5, and 4 + 16*0.5 = 12.00.
            If (MA20Set > MA4Set) Then
                If (ValueDist > MA20Set) Then ValueDist = MA20Set
                If (ValueDist < MA4Set) Then ValueDist = MA4Set
                If (MA4Set = MA20Set) Then
                    f2 = 1
                Else
                    f2 = (ValueDist - MA4Set) / (MA20Set - MA4Set)
                End If
                f3 = 4 + 16 * f2
                str = f3.ToString("f2")
                Form1.AccessForm("valueD", str, 6)
            Else
                ' Otherwise the scale is inverted and clamped the same way: a 4 mA point of 10, a
                ' 20 mA point of 2 and distance 4 give f2 = (4-2)/8 = 0.25, and 20 - 4 = 16.00.
                ' Equal set points land here with f2 = 1, giving 4.00.
                If (ValueDist > MA4Set) Then ValueDist = MA4Set
                If (ValueDist < MA20Set) Then ValueDist = MA20Set
                If (MA4Set = MA20Set) Then
                    f2 = 1
                Else
                    f2 = (ValueDist - MA20Set) / (MA4Set - MA20Set)
                End If
                f3 = 20 - 16 * f2
                str = f3.ToString("f2")
                Form1.AccessForm("valueD", str, 6)
            End If
        Catch ex As Exception
            Form1.DisplayException("Module1", ex)
            Throw
        End Try
    End Sub

End Module
