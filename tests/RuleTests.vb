''' <summary>
''' The rules that the jobs rest on: the tank and flow formulas, the unit conversions and number
''' formats, the CRC, the decoding of a poll and the limits that Send puts on the settings.
''' </summary>
Public Class RuleTests

    <Fact>
    Public Sub TankAndFlowFormulas()
        ' The third argument of Assert.Equal is the number of decimal places both values are
        ' rounded to, so this check needs only three and the rest need six.
        Assert.Equal(8.378, SCTWHB(3, 2, 1), 3)
        Assert.Equal(Math.PI / 12, SCTWHB(0.5, 2, 1), 6)
        Assert.Equal(11 * Math.PI, SCTWCB(4, 4, 2, 3), 6)
        Assert.Equal(7 * Math.PI, SCTWCB(3, 4, 2, 3), 6)
        Assert.Equal(10, SRT(3, 2, 2, 0, 0, 1), 6)
        ' With a first argument of zero the result is expected to be zero even though the other
        ' sizes are not.
        Assert.Equal(0, SRT(0, 2, 2, 1, 1, 1), 6)
        Assert.Equal(Math.PI / 2, HCT(1, 2, 1, 0), 6)
        Assert.Equal(2 * Math.PI / 3 + Math.Sqrt(3) / 4, HCT(1.5, 2, 1, 0), 6)
        Assert.Equal(4 * Math.PI / 3, ST(2, 2), 6)
        Assert.Equal(16, Equation1(4, 2, 1.5), 6)
        Assert.Equal(48, Equation2(4, 2, 1.5, 3), 6)
        Assert.Equal(96, Equation3(4, 2, 1.5, 10, 1), 6)
        ' Lowering the fourth argument from 10 to 3 takes the expected result from 96 down to
        ' zero.
        Assert.Equal(0, Equation3(4, 2, 1.5, 3, 1), 6)
        Assert.Equal(3, Equation4(2, 3, 2, 4, 1), 6)
        Assert.Equal(12, Equation4(5, 3, 2, 4, 1), 6)
        Assert.Equal(12, Equation5(4, 2, 1, 3, 0.5), 6)
        Assert.Equal(147.2, Equation6(4, 2, 1.5, 10), 6)
    End Sub

    <Fact>
    Public Sub UnitConversionsAndFormats()
        Assert.Equal({2, 24, 0.6096, 609.6}, {counttounit(1, 1800), counttounit(2, 1800), counttounit(3, 1800), counttounit(4, 1800)})
        Assert.Equal(1800, unittocount(3, 0.6096))
        Assert.Equal(1, unittofeet(4, 304.8), 6)
        Assert.Equal(1.23, feettounit(1, 1.234))
        ' The expected strings match 1.234 times 1, 12, 0.3048 and 304.8, that is 1.234, 14.808,
        ' 0.3761 and 376.12, each cut to about three significant digits.
        Assert.Equal({"1.23", "14.8", "0.376", "376"}, {feettounits(1, 1.234), feettounits(2, 1.234), feettounits(3, 1.234), feettounits(4, 1.234)})
        Assert.Equal({"1.50", "1.5", "1.500", "2"}, {DecimalPlace(1, 1.5), DecimalPlace(2, 1.5), DecimalPlace(3, 1.5), DecimalPlace(4, 1.5)})
        ' Values of 1000 and above are expected as whole numbers, and smaller values with three
        ' decimals.
        Assert.Equal({"1234", "150.500", "12.250", "0.500", "1000"}, {KC_Display(1234.4), KC_Display(150.5), KC_Display(12.25), KC_Display(0.5), KC_Display(1000)})
        Assert.Equal({"12346", "1234.6", "123.46", "12.346", "0.123", "10000"}, {DecimalPoint(12345.6), DecimalPoint(1234.56), DecimalPoint(123.456), DecimalPoint(12.3456), DecimalPoint(0.1234), DecimalPoint(10000)})
        ' The fourth 32-bit entry joins words 42 and 43.
        SensorP(42) = 1 : SensorP(43) = 2
        Convert_SensorP_Tostring()
        ' 65538 is 1 × 65536 + 2, so word 42 supplies the high half and word 43 the low half.
        Assert.Equal("65538", AccessFormStr(39))
    End Sub

    <Fact>
    Public Sub ModbusCrc()
        Dim message As Byte() = {0, 1, 3, 0, 0, 0, 1}
        ' The array holds seven bytes but the call is given 6, and the expected checksum is a
        ' Long.
        Assert.Equal(&HA84L, CRC16A(message, 6))
    End Sub

    <Fact>
    Public Sub PollDecoding()
        Dim f As Form1 = MainForm()
        Try
            Dim reply(63) As Byte
            reply(3) = 99
            reply(5) = 3
            ' Bytes 5 and 6 give 3 × 256 + 239 = 1007, the value expected in row 2.
            reply(6) = 239
            ' 71 sets bits 0, 1, 2 and 6, and rows 7 and 10 are expected to show True.
            reply(61) = 71
            StoreParamD(reply)
            Assert.Equal({"0", "1007", "1.11"}, {f.DataGridView2.Rows(0).Cells(3).Value, f.DataGridView2.Rows(2).Cells(3).Value, f.DataGridView2.Rows(3).Cells(3).Value})
            Assert.Equal({"True", "True"}, {f.DataGridView2.Rows(7).Cells(3).Value, f.DataGridView2.Rows(10).Cells(3).Value})
            Assert.Equal("Bank Select 0,1,2,4,5", f.BankSelect.Text)

            reply(61) = 0
            ' 36 sets only bits 2 and 5, and Bank Select text is expected to stay as it was.
            reply(62) = 32 Or 4
            StoreParamD(reply)
            Assert.Equal({"False", "False", "False", "True"}, Enumerable.Range(7, 4).Select(Function(row) f.DataGridView2.Rows(row).Cells(3).Value).ToArray())
            Assert.Equal("Bank Select 0,1,2,4,5", f.BankSelect.Text)
        Finally
            ' The form and its module state are shared by every test, so the bank is cleared and
            ' the ticks run before the next test starts.
            Bank_Select = 0
            Settle()
        End Try
    End Sub

    <Fact>
    Public Sub SendLimits()
        Dim f As Form1 = MainForm()
        Try
            f.B_Advanced.PerformClick()
            f.TB_Pulses.Text = "20"
            f.TB_Sensitivity.Text = "-5"
            f.TB_Multiplier.Text = "2.5"
            f.TB_Offset.Text = "-4"
            f.TB_NearBlanking.Text = "0.5"
            f.TB_MaxDistance_View.Text = "30"
            f.TB_LowDistSim.Text = "0.5"
            f.TB_MinmAValue.Text = "2"
            f.TB_MaxmAValue.Text = "25"
            f.TB_MinmATrim.Text = "2000"
            f.TB_FailSafeDelay.Text = "10"
            f.TB_MinDistance_View.Text = "-1"
            f.TB_MaxmASetpoint.Text = "50"
            ' Every box holds a value outside what Send accepts, and the grid afterwards shows the
            ' values that were kept.
            f.B_Send.PerformClick()
            Dim rows As Integer() = {9, 10, 17, 18, 19, 20, 21, 23, 24, 25, 27, 30, 33}
            Assert.Equal({"16", "0", "1999", "0", "720", "22500", "900", "400", "2000", "1000", "15", "0", "10"},
                         rows.Select(Function(row) Convert.ToString(f.DataGridView1.Rows(row).Cells(3).Value)).ToArray())
        Finally
            Settle()
            ' FactoryReset puts the sensor back to its defaults, so later tests do not read these
            ' settings.
            FactoryReset()
        End Try
    End Sub

End Class
