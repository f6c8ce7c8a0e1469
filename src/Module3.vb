Imports System.Math
Imports Microsoft.VisualBasic.Strings
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D

''' <summary>
''' Members of a Module are shared program-wide without qualification, so each public field here is
''' one global value.
''' </summary>
Module Module3

    Public MaxMin(11, 3) As Double
     Public VT As Double
    Public TestMod As Integer

    ''' <summary>
    ''' VB bounds are upper indexes, so this holds 67 rows of 4 columns.
    ''' </summary>
    Public LinearTable(66, 3) As Double
    Public mBitmap As System.Drawing.Bitmap
    Public mGraphic As System.Drawing.Graphics
   Public TempComp As Integer
   ''' <summary>
   ''' Every count/unit conversion below divides or multiplies by this value.
   ''' </summary>
   Public CPF As Double = 900 'counts per foot CPF = 900
   ''' <summary>
   ''' The conversion functions below declare a parameter also named unit, which hides this field
   ''' inside them, so their results depend only on the argument passed.
   ''' </summary>
   Public unit As Integer
   Public ZeroDistance As Double
   Public FullDistance As Double
    ''' <summary>
    ''' In VB.NET the trailing As Double applies to every name in the list, so all five fields are
    ''' Double.
    ''' </summary>
    Public VolFlow, VolFlowTotal, DistM, DistV, DistRaw As Double
    Public TotalNon As Integer
    Public flowString As String
    Public TempCF As Integer
    Public TempV As Integer
    Public FailSafeHold As Integer
    ''' <summary>
    ''' Upper bound 21 gives 22 strings; typeDataParm and ParmUnits below each hold 12.
    ''' </summary>
    Public parmdata(21) As String
    Public typeDataParm(11) As Integer
    Public KC As Double
    Public ParmUnits(11) As String
    ''' <summary>
    ''' Each of the 42 rows pairs a label with a number kept as text. Several of those numbers equal
    ''' the DataCBinfo index of an entry: Units 1 is Feet, Flow Type 25 is Flume and Flume Type 38
    ''' is Parshall. Some values carry a trailing space, as "28 ", so trim them before comparing as
    ''' text.
    ''' </summary>
    Public Datainfo(,) As String = {{"Units", "1"}, {"Application", "5"}, _
                                   {"Volume Units", "10"}, {"Volume Tank Type", "28 "}, {"Flow Type", "25 "}, {"Flume Type", "38"}, {"Weir Type", "33"}, _
                                   {"Equation", "40"}, {"Flow Rate", "15"}, {"Pulses", "0"}, {"Sensitivity", "0"}, {"Gain Control", "44"}, {"Temp. Comp.", "0"}, _
                                   {"Response Time", "19"}, {"Fail Safe", "22"}, {"Reset", "0"}, {"Multiplier", "0"}, {"Offset", "0"}, {"Blanking", "100"}, _
                                   {"Max Distance", "100"}, {"Low Dist.Sim.", "100"}, {"High Dist.Sim.", "100"}, {"Min mA Value", "0"}, {"Max mA Value", "0"}, _
                                   {"Min mA Trim", "0"}, {"Max mA Trim", "0"}, {"Fail Safe Delay", "0"}, {"Sim.Cycle Time", "0"}, {"Soft Version", "0"}, {"Min Distance", "100"}, _
                                   {"Min mA Setpoint", "0"}, {"Max mA Setpoint", "0"}, {"Totalization", "0"}, {"Totalization Non R.", "0"}, {"Parm4", "0"}, {"Parm5", "0"}, {"Parm6", "0"}, _
                                   {"Parm7", "0"}, {"Parm8", "0 "}, {"Parm9", "0 "}, {"Parm10", "0 "}, {"  ", "0 "}}

    ''' <summary>
    ''' Declared two-dimensional with one column, so its 66 rows are read as DataCBinfo(i, 0), not
    ''' DataCBinfo(i).
    ''' </summary>
    Public DataCBinfo(,) As String = {{"  "}, {"Feet"}, {"Inches"}, {"Meters"}, {"Millimeters"}, {"Distance"}, {"Level"}, {"Volume"}, {"Flow"}, {"L.Table"}, _
                                      {"ft³"}, {"M.Gallons"}, {"Gallons"}, {"M³"}, {"Liters"}, {"Second"}, {"Minute"}, {"Hour"}, {"Day"}, {"Standard"}, {"Fast"}, {"Immediate"}, {"Hold"}, {"22mA"}, {"3.75mA"}, _
                                     {"Flume"}, {"Weir"}, {"Equation"}, {"SCTWHB"}, {"SCTWCB"}, {"SRT"}, {"LCT"}, {"ST"}, {"Pipe"}, {"Rect.w/C"}, {"Rect."}, {"Trap."}, {"V Notch"}, _
                                      {"Parshall"}, {"CutThroat"}, {"Q=KHⁿ"}, {"Q=KLHⁿ"}, {"Q=K[L-XH]Hⁿ"}, {"Q=k[H/D]ⁿ¹Dⁿ²"}, {"Manual"}, {"AutoSense"}, {"Hard"}, {"Soft"}, _
                                     {"Tank Length"}, {"Tank Diameter"}, {"Radius of Hemi."}, {"Tank Length"}, {"Tank Diameter"}, {"Cone Diameter"}, {"Cone Height"}, {"Tank Length"}, {"Tank Width"}, _
                                     {""}, {""}, {""}, {""}, {""}, {""}, {""}, {""}, {"  "}}



    ''' <summary>
    ''' Row 0 repeats columns 2 and 4 of the last Parshall row. {6.4, 6593} repeats columns 3 and 6
    ''' of the CutThroat rows starting with 1.5. The last row repeats columns 2 and 4 of the last
    ''' VNotch row. Change them together.
    ''' </summary>
    Public Max_Flow(,) As Double = {{186.9, 35431}, {6.4, 6593}, {8.69, 4680}, {3.33, 1838}, {3.33, 1838}, {3.367, 1859}, {4.33, 2391}}

    ''' <summary>
    ''' 21 rows of 5 columns. The last column is the first times 0.3048, rounded: 1 gives 0.305 and
    ''' 50 gives 15.24.
    ''' </summary>
    Public Parshall(,) As Double = {{0.083, 0.338, 1.55, 60.36, 0.0254}, {0.166, 0.676, 1.55, 120.7, 0.0508}, _
                                    {0.25, 0.992, 1.547, 176.5, 0.0762}, {0.5, 2.06, 1.58, 381.2, 0.152}, {0.75, 3.07, 1.53, 535.4, 0.229}, _
                                    {1, 4, 1.522, 690.9, 0.305}, {2, 8, 1.55, 1056, 0.61}, {3, 12, 1.566, 1428, 0.914}, {4, 16, 1.578, 2184, 1.22}, _
                                    {5, 20, 1.587, 2952, 1.52}, {6, 24, 1.595, 3732, 1.83}, {7, 28, 1.607, 4521, 2.1336}, {8, 32, 1.61, 6115, 2.44}, _
                                    {10, 39.4, 1.6, 7463, 3.05}, {12, 46.7, 1.6, 8860, 3.66}, {15, 57.8, 1.6, 10957, 4.57}, {20, 76.2, 1.6, 14452, 6.1}, _
                                    {25, 94.7, 1.6, 17947, 7.62}, {30, 113.1, 1.6, 21442, 9.14}, {40, 150, 1.6, 28431, 12.19}, {50, 186.9, 1.6, 35431, 15.24}}

   ''' <summary>
   ''' 16 rows of 8 columns in four groups of four, and within a group only the second and last
   ''' columns change. The seventh column is the first times 0.3048 (9 gives 2.74), and the eighth
   ''' is the second times 0.3048 (2 gives 0.61).
   ''' </summary>
   Public CutThroat(,) As Double = {{9, 1, 3.5, 1.025, 1.56, 2138, 2.74, 0.305}, {9, 2, 3.5, 1.025, 1.56, 2138, 2.74, 0.61}, _
                                    {9, 4, 3.5, 1.025, 1.56, 2138, 2.74, 1.22}, {9, 6, 3.5, 1.025, 1.56, 2138, 2.74, 1.83}, _
                                    {4.5, 0.25, 3.98, 1.025, 1.72, 2940, 1.37, 0.076}, {4.5, 0.5, 3.98, 1.025, 1.72, 2940, 1.37, 0.152}, _
                                    {4.5, 1, 3.98, 1.025, 1.72, 2940, 1.37, 0.305}, {4.5, 2, 3.98, 1.025, 1.72, 2940, 1.37, 0.61}, _
                                    {3, 0.167, 4.5, 1.025, 1.84, 3833, 0.914, 0.051}, {3, 0.333, 4.5, 1.025, 1.84, 3833, 0.914, 0.102}, _
                                    {3, 0.667, 4.5, 1.025, 1.84, 3833, 0.914, 0.203}, {3, 1.333, 4.5, 1.025, 1.84, 3833, 0.914, 0.406}, _
                                    {1.5, 0.083, 6.4, 1.025, 2, 6593, 0.457, 0.025}, {1.5, 0.167, 6.4, 1.025, 2, 6593, 0.457, 0.051}, _
                                    {1.5, 0.333, 6.4, 1.025, 2, 6593, 0.457, 0.102}, {1.5, 0.667, 6.4, 1.025, 2, 6593, 0.457, 0.203}}

    ''' <summary>
    ''' 6 rows of 4 columns. In each row the fourth column is about 552 times the second, as 1380 =
    ''' 552 × 2.5, so change them together.
    ''' </summary>
    Public VNotch(,) As Double = {{22.5, 0.497, 2.5, 274.4}, {30, 0.676, 2.5, 373.2}, {45, 1.035, 2.5, 571.4}, {60, 1.443, 2.5, 796.7}, _
                                  {90, 2.5, 2.5, 1380}, {120, 4.33, 2.5, 2391}}

   ''' <summary>
   ''' 5 rows by 4 columns, so MeasureRate(r, c) labels the pair that KUnits(r) and KRate(c) scale.
   ''' </summary>
   Public MeasureRate(,) As String = {{"CFS", "CFM", "CFH", "CFD"}, {"MGS", "MGM", "MGH", "MGD"}, _
                                      {"GPS", "GPM", "GPH", "GPD"}, {"M³S", "M³M", "M³H", "M³D"}, _
                                      {"L/S", "L/M", "L/H", "L/D"}}

    ''' <summary>
    ''' One factor for each MeasureRate row, in the same order.
    ''' </summary>
    Public KUnits() As Double = {1, 7.48052E-06, 7.48052, 1000, 1}
    ''' <summary>
    ''' Seconds per second, minute, hour and day, in the order of the four MeasureRate columns.
    ''' </summary>
    Public KRate() As Double = {1, 60, 3600, 86400}

    ''' <summary>
    ''' In every row except the last, the third column is 1000 times the second.
    ''' </summary>
    Public LT_Default(,) As Double = {{1, 1, 1000}, {1, 1.5, 1500}, {2, 2, 2000}, {3, 2.5, 2500}, {4, 3, 3000}, _
                                          {5, 3.5, 3500}, {6, 4, 4000}, {7, 4.5, 4500}, {8, 5, 5000}, {9, 5.5, 5500}, _
                                          {10, 6, 6000}, {11, 6.5, 6500}, {12, 7, 7000}, {13, 7.5, 7500}, {14, 8, 8000}, _
                                          {15, 8.5, 8500}, {16, 9, 9000}, {17, 9.5, 9500}, {18, 10, 10000}, {19, 10.5, 10500}, _
                                          {20, 11, 11000}, {21, 11.5, 11500}, {22, 12, 12000}, {23, 12.5, 12500}, {24, 13, 13000}, _
                                          {25, 13.5, 13500}, {26, 14, 14000}, {27, 14.5, 14500}, {28, 15, 15000}, {29, 15.5, 15500}, _
                                          {30, 16, 16000}, {31, 16.5, 16500}, {32, 17, 17000}, {1, 1, 1}}


    ''' <summary>
    ''' This is the inverse of unittocount up to rounding: the count is divided by CPF into feet,
    ''' then scaled to the unit. The / operator always yields a Double, so an Integer count is not
    ''' truncated.
    ''' </summary>
    Public Function counttounit(ByVal unit As Integer, ByVal value As Integer) As Double

        Dim x As Double
        ' Example: 1800 counts is 2 ft, which is 24 inches for unit 2 or 0.6096 m for unit 3.
        ' Units 1 and anything outside 2–4 stay in feet.
        x = value / CPF
        If unit = 2 Then x = x * 12
        If unit = 3 Then x = x * 0.3048
        If unit = 4 Then x = x * 304.8
        Return x
    End Function
    ''' <summary>
    ''' This converts the unit back to feet, then to counts, rounded to the nearest count. Example:
    ''' 0.5 m / 0.3048 = 1.6404 ft, times 900 is 1476.38, which gives 1476.
    ''' </summary>
    Public Function unittocount(ByVal unit As Integer, ByVal value As Double) As Integer
        Dim x As Double
        ' value is ByVal, so overwriting it here leaves the caller's variable unchanged.
        If unit = 2 Then value = value / 12
        If unit = 3 Then value = value / 0.3048
        If unit = 4 Then value = value / 304.8
        value = value * CPF
        ' A result beyond Integer range throws OverflowException in the conversion on Return.
        x = Int(value + 0.5)
        Return x
    End Function

    ''' <summary>
    ''' Assigning the Format text to the Double x relies on implicit string-to-number conversion,
    ''' which parses with the current culture. Example: 2 ft for unit 4 is 609.6, formatted "610",
    ''' returned as 610.
    ''' </summary>
    Public Function feettounit(ByVal unit As Integer, ByVal value As Double) As Double
        Dim x As Double
        ' The value round-trips through the formatted text, so it comes back rounded to the
        ' displayed decimals: 1.234 ft becomes 1.23. A unit outside 1–4 returns 0.
        If unit = 1 Then x = Format(value, "0.00")
        ' In a single-line If, every statement joined by a colon after Then runs only when the
        ' condition holds, so the scaling and the formatting stay together.
        If unit = 2 Then value = value * 12 : x = Format(value, "0.0")
        If unit = 3 Then value = value * 0.3048 : x = Format(value, "0.000")
        If unit = 4 Then value = value * 304.8 : x = Format(value, "0")
        Return x

    End Function

    ''' <summary>
    ''' This uses the same scaling and decimals as feettounit but keeps the text: 0.5 ft for unit 3
    ''' is 0.1524, returned as "0.152".
    ''' </summary>
    Public Function feettounits(ByVal unit As Integer, ByVal dd As Double) As String
        Dim x As String = ""
        ' A unit outside 1–4 returns an empty string.
        If unit = 1 Then x = Format(dd, "0.00")
        If unit = 2 Then dd = dd * 12 : x = Format(dd, "0.0")
        If unit = 3 Then dd = dd * 0.3048 : x = Format(dd, "0.000")
        If unit = 4 Then dd = dd * 304.8 : x = Format(dd, "0")
        Return x

    End Function
    ''' <summary>
    ''' No rounding is applied, so 610 mm comes back as about 2.0013 ft, not the 2 ft that
    ''' feettounit started from. Units outside 2–4 pass the value through as feet.
    ''' </summary>
    Public Function unittofeet(ByVal unit As Integer, ByVal value As Double) As Double
        Dim x As Double
        If unit = 2 Then value = value / 12
        If unit = 3 Then value = value / 0.3048
        If unit = 4 Then value = value / 304.8
        x = value
        Return x
    End Function

    ''' <summary>
    ''' A unit outside 1–4 returns an empty string.
    ''' </summary>
    Public Function DecimalPlace(ByVal unit As Integer, ByVal value As Double) As String
        Dim s As String = ""
        ' This gives the same decimals as feettounits but does no conversion, so the value must
        ' already be in the unit.
        If unit = 1 Then s = Format(value, "0.00")
        If unit = 2 Then s = Format(value, "0.0")
        If unit = 3 Then s = Format(value, "0.000")
        If unit = 4 Then s = Format(value, "0")
        Return s
    End Function

    ''' <summary>
    ''' The parameter KC hides the module field of the same name. Values of 1000 and above round to
    ''' a whole number (1234.6 gives "1235"), and values from 1 up to 1000 show three decimals. NaN
    ''' fails every comparison and returns "0".
    ''' </summary>
    Public Function KC_Display(ByVal KC As Double) As String
        Dim DPV As String = "0"
        If KC >= 1000 Then DPV = Format(KC, "######")
        If KC < 1000 And KC >= 100 Then DPV = Format(KC, "###.000")
        If KC < 100 And KC >= 10 Then DPV = Format(KC, "##.000")
        If KC < 10 And KC >= 1 Then DPV = Format(KC, "##.000")
        ' A # placeholder prints no leading zero, so "##.000" would turn 0.25 into ".250" where
        ' "0.000" gives "0.250". Negative values also land here: -2 gives "-2.000".
        If KC < 1 Then DPV = Format(KC, "0.000")
        Return DPV

    End Function

    ''' <summary>
    ''' Fewer decimals are shown as the value grows, from three below 100 down to none at 10000 and
    ''' above. NaN returns "0", and values below 1, negatives included, use "0.000".
    ''' </summary>
    Public Function DecimalPoint(ByVal DPV As Double) As String
        Dim DV As String = "0"
        ' Example: 1234.56 gives "1234.6".
        If DPV >= 10000 Then DV = Format(DPV, "#####")
        ' The branch is chosen before rounding, so 9999.96 falls here and prints "10000.0" rather
        ' than "10000".
        If DPV < 10000 And DPV >= 1000 Then DV = Format(DPV, "####.0")
        If DPV < 1000 And DPV >= 100 Then DV = Format(DPV, "###.00")
        If DPV < 100 And DPV >= 10 Then DV = Format(DPV, "##.000")
        If DPV < 10 And DPV >= 1 Then DV = Format(DPV, "##.000")
        If DPV < 1 Then DV = Format(DPV, "0.000")
        Return DV
    End Function

End Module
