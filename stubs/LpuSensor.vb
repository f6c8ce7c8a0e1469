' Stand-in for the LPU sensor behind the "USB - RST" interface (vendor 04B4, product 5500), since
' no device is to be had here. It answers output reports in the protocol that Form1's SendForParm,
' GetInReportData and Timer1_Tick use: [report ID 0, 1, command, data...]. Commands 1-6 read a
' parameter bank, 8 polls the live reading, 10-17 write a bank, 20 resets (data byte 0 = 2
' parameters, 3 total, 4 non-resettable total, 5 all three) and asks for a new read, 21 and 22
' select banks. The live reading comes from the settings LPU_DISTANCE (distance to the target,
' feet, default 5), LPU_TEMPERATURE (°C, default 20), LPU_SIGNAL (0-7, default 3) and LPU_VOLUME
' (default 0), read at each poll.
Friend Module LpuSensor

    Friend ReadOnly HidGuid As New Guid("4d1e55b2-f16f-11cf-88cb-001111000030")
    Friend Const DevicePath As String = "\\?\hid#vid_04b4&pid_5500#lpu-2428a"
    Friend Const VendorID As Short = &H4B4S
    Friend Const ProductID As Short = &H5500S

    ''' <summary>
    ''' The input report, report ID first: the reply to the last command that has one.
    ''' </summary>
    Friend ReadOnly Reply(64) As Byte

    ''' <summary>
    ''' The parameters as they travel, high byte first: 16 bytes, 14 words, 12 floats, LTDist1-32
    ''' as words and LTValue1-32 as floats.
    ''' </summary>
    Private ReadOnly Memory(283) As Byte

    ''' <summary>
    ''' Offset into Memory and length of the data that each read (1-6) or write (10-17) moves.
    ''' </summary>
    Private ReadOnly Banks As New Dictionary(Of Integer, Integer()) From {
        {1, {0, 16}}, {2, {16, 28}}, {3, {44, 48}}, {4, {92, 64}}, {5, {156, 64}}, {6, {220, 64}},
        {10, {0, 16}}, {11, {16, 28}}, {12, {44, 48}}, {13, {92, 32}}, {14, {124, 32}},
        {15, {156, 60}}, {16, {216, 60}}, {17, {276, 8}}}

    Private BankSelection As Byte = 23
    Private ReadRequested, WriteDone As Boolean

    Sub New()
        FactoryParameters()
    End Sub

    Friend Sub Receive(ByVal report() As Byte)
        Dim command As Integer = report(2)
        Dim bank() As Integer = Nothing
        If Banks.TryGetValue(command, bank) Then
            If command < 10 Then
                Array.Clear(Reply, 0, Reply.Length)
                Array.Copy(Memory, bank(0), Reply, 1, bank(1))
            Else
                Array.Copy(report, 3, Memory, bank(0), bank(1))
                WriteDone = True
            End If
        End If
        If command = 8 Then Poll()
        If command = 20 Then
            If report(3) = 2 Or report(3) = 5 Then FactoryParameters()
            If report(3) = 3 Or report(3) = 5 Then Array.Clear(Memory, 52, 4)
            If report(3) = 4 Or report(3) = 5 Then Array.Clear(Memory, 56, 4)
            ReadRequested = True
        End If
        If command = 21 Then BankSelection = 23
        If command = 22 Then BankSelection = 71
    End Sub

    ''' <summary>
    ''' Status byte 62: 32 sensor online, 16 and 7 all data received, 64 all PC data sent. A
    ''' request to read again clears 16 and 7, and a write clears 64, in the next reply only.
    ''' </summary>
    Private Sub Poll()
        Array.Clear(Reply, 0, Reply.Length)
        Reply(4) = CByte(Setting("LPU_TEMPERATURE", 20) + 100)
        Reply(5) = CByte(Setting("LPU_SIGNAL", 3))
        Dim counts As Integer = CInt(Setting("LPU_DISTANCE", 5) * 900)
        ' In every output type but Distance (byte 2 of bank 1 is 1) the count is the level: Max
        ' Distance (word 3 of bank 2, grid row 20) less the distance, not below 0.
        If Memory(2) <> 1 Then counts = Math.Max(Memory(22) * 256 + Memory(23) - counts, 0)
        Reply(6) = CByte(counts \ 256)
        Reply(7) = CByte(counts And 255)
        PutSingle(Reply, 8, Setting("LPU_VOLUME", 0))
        Reply(62) = BankSelection
        Reply(63) = CByte(32 Or If(ReadRequested, 0, 16 Or 7) Or If(WriteDone, 0, 64))
        ReadRequested = False
        WriteDone = False
    End Sub

    ''' <summary>
    ''' Keeps the two totals (floats 3 and 4 of bank 3).
    ''' </summary>
    Private Sub FactoryParameters()
        Array.Clear(Memory, 0, 52)
        Array.Clear(Memory, 60, Memory.Length - 60)
        Dim bytes() As Byte = {1, 1, 1, 1, 1, 1, 1, 1, 1, 4, 50, 1, 1, 1, 0, 0}
        bytes.CopyTo(Memory, 0)
        Dim words() As Integer = {1000, 2700, 900, 9000, 900, 9000, 400, 2000, 0, 0, 15, 9, 302, 900}
        For i As Integer = 0 To 13
            Memory(16 + 2 * i) = CByte(words(i) \ 256)
            Memory(17 + 2 * i) = CByte(words(i) And 255)
        Next
        PutSingle(Memory, 44, 1.0)
        PutSingle(Memory, 48, 10.0)
    End Sub

    Private Sub PutSingle(ByVal target() As Byte, ByVal offset As Integer, ByVal value As Single)
        Dim bytes() As Byte = BitConverter.GetBytes(value)
        Array.Reverse(bytes)
        bytes.CopyTo(target, offset)
    End Sub

    Private Function Setting(ByVal name As String, ByVal defaultValue As Double) As Double
        Dim text As String = Environment.GetEnvironmentVariable(name)
        If String.IsNullOrEmpty(text) Then Return defaultValue
        Return Val(text)
    End Function

End Module
