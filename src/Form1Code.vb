' Drives the setup and preview side of Form1. Combo-box changes pick the picture PB_Setup1 shows,
' enable the unit boxes that apply, and turn B_Send LightSalmon when a browsed choice differs from
' the stored one. The Populate button turns flume and weir table constants into text-box values
' through FeetToK or MeterToK, which leave their result in KC for the caller to read. Totalizer
' resets do no I/O here: they only set ComandFlag, ResetFlag and CommFlag and restart Timer1.
' Drawing goes through mGraphic and is copied from mBitmap to P_Main, and mACal maps a distance or
' volume onto the mA range for the TB_420 preview.
Imports Microsoft.Win32.SafeHandles

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "For HID readPorts"

    ''' <summary>
    ''' Signature for a HID input-report read. The three handles come in by value, while the ByRef
    ''' detection flag, buffer and success flag let the target hand its results back to the caller.
    ''' </summary>
    Private Delegate Sub ReadInputReportDelegate(ByVal hidHandle As SafeFileHandle, _
        ByVal readHandle As SafeFileHandle, ByVal writeHandle As SafeFileHandle, _
    ByRef myDeviceDetected As Boolean, _
    ByRef readBuffer() As Byte, _
    ByRef success As Boolean)

#End Region

#Region "Read and Write to HID Interrupt and control and set reports"
    ''' <summary>
    ''' Takes an action name, the text to add and an index, so any method with these three
    ''' parameters can be wrapped and invoked through it.
    ''' </summary>
    Public Delegate Sub MarshalToForm(ByVal action As String, ByVal textToAdd As String, ByVal index1 As Integer)

#End Region

#Region "Basic Setup"

#Region "Basic Setup Code"

    Private Sub CB_OutputFunction_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_OutputFunction.SelectedIndexChanged

        MainPanelUpdate()

    End Sub


    Private Sub CB_Units_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CB_Units.SelectedIndexChanged
        ' The variable unit is compared with the grid's row 0, column 3 value plus one, so a grid
        ' value of 2 matches unit 3. A mismatch while P_Basic_Setup is visible marks B_Send
        ' LightSalmon, and nothing in this handler clears that colour.
        If unit <> DataGridView1.Rows(0).Cells(3).Value + 1 And P_Basic_Setup.Visible = True Then
            B_Send.BackColor = Color.LightSalmon
        End If

        'limit units to Meters due to volume = cubic meters and liters
        If CB_OutputFunction_View.SelectedIndex = 2 Then
            If CB_Units.SelectedIndex = 3 Then
                ' Setting SelectedIndex raises this handler again. The second pass sees index 2
                ' and leaves it, so there is no loop.
                CB_Units.SelectedIndex = 2
            End If
        End If
    End Sub

    Private Sub CB_OutputFunction_View_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CB_OutputFunction_View.SelectedIndexChanged
        MainPanelUpdate()
        ' Both unit boxes start disabled so each mode below re-enables only what it uses. Volume
        ' (2) enables CB_VolumeUnitsView, flow (3) enables it and CB_FlowRate, and every other
        ' mode leaves both off.
        CB_VolumeUnitsView.Enabled = False
        CB_FlowRate.Enabled = False

        ' A view index that differs from CB_OutputFunction while the Basic Setup panel is visible
        ' marks B_Send LightSalmon.
        If CB_OutputFunction.SelectedIndex <> CB_OutputFunction_View.SelectedIndex And P_Basic_Setup.Visible = True Then
            B_Send.BackColor = Color.LightSalmon
        End If

        ' Modes 0, 1, 4 and 5 show a fixed picture, while modes 2 and 3 pick one from a sub-type
        ' box. An index with no branch, such as -1, leaves the previous image in place.
        If CB_OutputFunction_View.SelectedIndex = 0 Then
            PB_Setup1.Image = PB_Distance.Image
        End If
        If CB_OutputFunction_View.SelectedIndex = 1 Then
            PB_Setup1.Image = PB_Level.Image
        End If

        If CB_OutputFunction_View.SelectedIndex = 2 Then
            ' Tank types 0 to 4 each pick their own picture; any other tank index keeps the
            ' current one.
            If CB_VolumeTankType.SelectedIndex = 0 Then PB_Setup1.Image = PB_SphereTank.Image
            If CB_VolumeTankType.SelectedIndex = 1 Then PB_Setup1.Image = PB_ConeBottom.Image
            If CB_VolumeTankType.SelectedIndex = 2 Then PB_Setup1.Image = PB_Rectangle.Image
            If CB_VolumeTankType.SelectedIndex = 3 Then PB_Setup1.Image = PB_SphereEnds.Image
            If CB_VolumeTankType.SelectedIndex = 4 Then PB_Setup1.Image = PB_Circle.Image
            CB_VolumeUnitsView.Enabled = True
            'limit units to Meters due to volume = cubic meters and liters
            If CB_Units.SelectedIndex = 3 Then
                ' Setting the index here raises CB_Units' handler, which can mark B_Send and then
                ' finds index 2 and leaves it.
                CB_Units.SelectedIndex = 2
            End If

        End If

        If CB_OutputFunction_View.SelectedIndex = 3 Then
            CB_VolumeUnitsView.Enabled = True
            CB_FlowRate.Enabled = True
            ' Flow type 0 reads the flume box (two kinds) and 1 the weir box (five kinds). Flow
            ' type 2 shows the equation picture, the same one mode 5 uses.
            If CB_FlowType.SelectedIndex = 0 Then
                If CB_FlumeType.SelectedIndex = 0 Then PB_Setup1.Image = PB_Parshall_Flume.Image
                If CB_FlumeType.SelectedIndex = 1 Then PB_Setup1.Image = PB_CutThroat_Flume.Image
            End If

            If CB_FlowType.SelectedIndex = 1 Then
                If CB_WeirType.SelectedIndex = 0 Then PB_Setup1.Image = PB_Pipe_Weir.Image
                If CB_WeirType.SelectedIndex = 1 Then PB_Setup1.Image = PB_RectC_Weir.Image
                If CB_WeirType.SelectedIndex = 2 Then PB_Setup1.Image = PB_Rect_Weir.Image
                If CB_WeirType.SelectedIndex = 3 Then PB_Setup1.Image = PB_Trap_Weir.Image
                If CB_WeirType.SelectedIndex = 4 Then PB_Setup1.Image = PB_Triangle_weir.Image
            End If

            If CB_FlowType.SelectedIndex = 2 Then
                PB_Setup1.Image = PB_Equation.Image
            End If

        End If
        If CB_OutputFunction_View.SelectedIndex = 4 Then
            PB_Setup1.Image = PB_LinearTable.Image
        End If

        If CB_OutputFunction_View.SelectedIndex = 5 Then
            PB_Setup1.Image = PB_Equation.Image
        End If

    End Sub


    Private Sub CB_VolumeUnitsView_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CB_VolumeUnitsView.SelectedIndexChanged

        If CB_VolumeUnitsView.SelectedIndex <> CB_VolumeUnits.SelectedIndex And P_Basic_Setup.Visible = True Then
            B_Send.BackColor = Color.LightSalmon
        End If
        VolumeCBupdate()

    End Sub

    Private Sub CB_FlowRate_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CB_FlowRate.SelectedIndexChanged

    End Sub

    Private Sub CB_ResponseTime_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_ResponseTime.SelectedIndexChanged

    End Sub

    Private Sub CB_FlowType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_FlowType.SelectedIndexChanged
        MainPanelUpdate()

    End Sub


    Private Sub CB_VolumeTankType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_VolumeTankType.SelectedIndexChanged
        MainPanelUpdate()
        ParmUpdate()

    End Sub

    Private Sub CB_FlumeType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_FlumeType.SelectedIndexChanged
        MainPanelUpdate()

    End Sub

    Private Sub CB_WeirType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_WeirType.SelectedIndexChanged
        MainPanelUpdate()

    End Sub

    Private Sub CB_Equation_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_Equation.SelectedIndexChanged
        MainPanelUpdate()

    End Sub


    Private Sub B_TempComp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Cycles 0, 1, 0, … and mirrors the value into CB_TempComp, which must hold at least two
        ' items.
        TempComp = TempComp + 1
        If TempComp > 1 Then
            TempComp = 0
        End If
        CB_TempComp.SelectedIndex = TempComp

    End Sub

    Private Sub Temperature_DoubleClick(sender As Object, e As EventArgs) Handles TB_Temperature.DoubleClick

        ' Flips TempCF between 0 and 1; any starting value other than 0 becomes 0.
        If TempCF = 0 Then
            TempCF = 1
        Else
            TempCF = 0
        End If


    End Sub

#Region "Populate Button"

    Private Sub BT_Populate_Click(sender As Object, e As EventArgs) Handles BT_Populate.Click
        ' Acts only in flow mode (output function 3). Each branch takes the metre column when
        ' CB_Units is above index 1 and the feet column otherwise, runs it through MeterToK or
        ' FeetToK and writes KC into TB_Parm4. The other parameters come straight from the table,
        ' and with no table row chosen the branch does nothing.
        If CB_OutputFunction.SelectedIndex = 3 Then

            If CB_FlowType.SelectedIndex = 0 Then
                If CB_FlumeType.SelectedIndex = 0 Then
                    If CB_Parshall.SelectedIndex >= 0 Then
                        If CB_Units.SelectedIndex > 1 Then
                            MeterToK(Parshall(CB_Parshall.SelectedIndex, 3)) 'For Meters
                        Else
                            FeetToK(Parshall(CB_Parshall.SelectedIndex, 1)) 'For feet and inches
                        End If

                        ' KC is read even when FeetToK or MeterToK skipped because no volume unit
                        ' or flow rate was chosen. In that case TB_Parm4 shows whatever KC already
                        ' held.
                        TB_Parm4.Text = Convert.ToString(KC)
                        TB_Parm5.Text = Convert.ToString(Parshall(CB_Parshall.SelectedIndex, 2))
                    End If
                End If
                If CB_FlumeType.SelectedIndex = 1 Then
                    If CB_CutThroat.SelectedIndex >= 0 Then
                        ' The cut-throat table feeds TB_Parm6 from column 7 for metres and column
                        ' 1 for feet. TB_Parm5 and TB_Parm7 take columns 3 and 4 in both unit
                        ' systems.
                        If CB_Units.SelectedIndex > 1 Then
                            MeterToK(CutThroat(CB_CutThroat.SelectedIndex, 5)) 'For Meters
                            TB_Parm6.Text = Convert.ToString(CutThroat(CB_CutThroat.SelectedIndex, 7))
                        Else
                            FeetToK(CutThroat(CB_CutThroat.SelectedIndex, 2)) 'For feet and inches
                            TB_Parm6.Text = Convert.ToString(CutThroat(CB_CutThroat.SelectedIndex, 1))
                        End If

                        TB_Parm4.Text = Convert.ToString(KC)
                        TB_Parm5.Text = Convert.ToString(CutThroat(CB_CutThroat.SelectedIndex, 3))
                        TB_Parm7.Text = Convert.ToString(CutThroat(CB_CutThroat.SelectedIndex, 4))
                    End If
                End If
            End If

            If CB_FlowType.SelectedIndex = 1 Then
                ' Weir types 0 to 3 convert the K that their setup screen shows in TB_FlowSelect.
                If CB_WeirType.SelectedIndex = 0 Then 'Pipe weir
                    ' The single-line If sends the metre constant to MeterToK and the feet
                    ' constant to FeetToK. Only the pipe weir also fills TB_Parm7.
                    If CB_Units.SelectedIndex > 1 Then MeterToK(4680) Else FeetToK(8.69)
                    TB_Parm4.Text = Convert.ToString(KC)
                    TB_Parm5.Text = "1.880"
                    TB_Parm7.Text = "2.480"
                End If
                If CB_WeirType.SelectedIndex = 1 Then 'Rectangular weir with end contractions
                    If CB_Units.SelectedIndex > 1 Then MeterToK(1838) Else FeetToK(3.33)
                    TB_Parm4.Text = Convert.ToString(KC)
                    TB_Parm5.Text = "1.500"
                End If
                ' Weir types 1 and 2 use the same constants, so both rectangular weirs populate
                ' identical values.
                If CB_WeirType.SelectedIndex = 2 Then 'Rectangular weir without end contractions
                    If CB_Units.SelectedIndex > 1 Then MeterToK(1838) Else FeetToK(3.33)
                    TB_Parm4.Text = Convert.ToString(KC)
                    TB_Parm5.Text = "1.500"
                End If
                If CB_WeirType.SelectedIndex = 3 Then 'Trapazoidal weir
                    If CB_Units.SelectedIndex > 1 Then MeterToK(1859) Else FeetToK(3.367)
                    TB_Parm4.Text = Convert.ToString(KC)
                    TB_Parm5.Text = "1.500"
                End If
                If CB_WeirType.SelectedIndex = 4 Then 'V-Notch Weir
                    ' Works like the Parshall branch: column 3 for metres, column 1 for feet and
                    ' column 2 into TB_Parm5, and only when a row is chosen.
                    If CB_VNotch.SelectedIndex >= 0 Then
                        If CB_Units.SelectedIndex > 1 Then
                            MeterToK(VNotch(CB_VNotch.SelectedIndex, 3)) 'For Meters
                        Else
                            FeetToK(VNotch(CB_VNotch.SelectedIndex, 1)) 'For feet and inches
                        End If

                        TB_Parm4.Text = Convert.ToString(KC)
                        TB_Parm5.Text = Convert.ToString(VNotch(CB_VNotch.SelectedIndex, 2))
                    End If
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' Multiplies a feet-based constant by the KUnits entry for the chosen volume unit, then by the
    ''' KRate entry for the flow rate, and passes the product through KC_Display. With either box
    ''' unselected, KC is left untouched.
    ''' </summary>
    Private Sub FeetToK(k As Double)
        If CB_VolumeUnits.SelectedIndex > -1 AndAlso CB_FlowRate.SelectedIndex > -1 Then

            KC = k * KUnits(CB_VolumeUnits.SelectedIndex)   'simple calc
            KC = KC * KRate(CB_FlowRate.SelectedIndex) ' second divider
            ' For volume unit index 1, a product above 1,000,000 is divided by 1,000,000. For
            ' example, 2,500,000 becomes 2.5, while 900,000 is kept.
            If CB_VolumeUnits.SelectedIndex = 1 Then 'cubic meter
                If KC > 1000000 Then 'if k value is still too large scale down to 'K' and decimal is incorrect
                    KC = KC / 1000000
                End If
            End If
            KC = KC_Display(KC)
        End If

    End Sub

    ''' <summary>
    ''' Metre counterpart of FeetToK: it divides by the KUnits entry instead of multiplying, then
    ''' multiplies by KRate and applies KC_Display. There is no million-scale step, and KC is
    ''' unchanged when either box is unselected.
    ''' </summary>
    Private Sub MeterToK(k As Double)
        If CB_VolumeUnits.SelectedIndex > -1 AndAlso CB_FlowRate.SelectedIndex > -1 Then
            KC = k / KUnits(CB_VolumeUnits.SelectedIndex)
            KC = KC * KRate(CB_FlowRate.SelectedIndex)
            KC = KC_Display(KC)

        End If
    End Sub

#End Region

#Region "Plastic Sensor LT Volume CB Update and CBox_SimCycleTime CheckedChanged Simulation Routine Time Change"

    Private Sub CBox_SimCycleTime_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CBox_SimCycleTime.CheckedChanged
        If CBox_SimCycleTime.Checked = True AndAlso Convert.ToDouble(TB_SimCycleTime.Text) < 15 Then
            TB_SimCycleTime.Text = "15"
            TB_SimCycleTime.Enabled = True
        ElseIf CBox_SimCycleTime.Checked = False Then
            TB_SimCycleTime.Text = "9"
            TB_SimCycleTime.Enabled = False
        End If


    End Sub


    ''' <summary>
    ''' Rebuilds the view list from CB_VolumeUnits. Indexes 3 and up show the two metric names and
    ''' select the index minus 3 (4 gives Liters), while lower indexes show the three imperial names
    ''' at the same index. Clearing the items drops any selection first.
    ''' </summary>
    Private Sub FlowUnitsCB()
        CB_VolumeUnitsView.Items.Clear()
        If CB_VolumeUnits.SelectedIndex > 2 Then
            CB_VolumeUnitsView.Items.Add("Cubic Meters")
            CB_VolumeUnitsView.Items.Add("Liters")
            If CB_VolumeUnits.SelectedIndex > -1 Then CB_VolumeUnitsView.SelectedIndex = CB_VolumeUnits.SelectedIndex - 3
        Else
            CB_VolumeUnitsView.Items.Add("Cubic feet")
            CB_VolumeUnitsView.Items.Add("Million Gallons")
            CB_VolumeUnitsView.Items.Add("Gallons")
            ' With CB_VolumeUnits unselected (-1), the imperial list is loaded but nothing is
            ' selected.
            If CB_VolumeUnits.SelectedIndex > -1 Then CB_VolumeUnitsView.SelectedIndex = CB_VolumeUnits.SelectedIndex
        End If
    End Sub

    ''' <summary>
    ''' Reverses FlowUnitsCB, and only in flow mode. A list under three items is the metric one, so
    ''' 3 is added back (Liters at 1 gives volume unit 4); otherwise the index is copied. An
    ''' unselected view (-1) therefore yields 2 with the metric list and -1 with the imperial list.
    ''' </summary>
    Private Sub VolumeCBupdate()

        If CB_OutputFunction.SelectedIndex = 3 Then
            If CB_VolumeUnitsView.Items.Count < 3 Then
                CB_VolumeUnits.SelectedIndex = CB_VolumeUnitsView.SelectedIndex + 3
            Else
                CB_VolumeUnits.SelectedIndex = CB_VolumeUnitsView.SelectedIndex
            End If
        End If
    End Sub

#End Region

#Region "ParmUpdate and Total and Reset Routines"

    Private Sub ParmUpdate()

    End Sub

#End Region

#End Region

#End Region

#Region "Totalizer Reset code"
    '****************************** Totals reset ****************************

    'This is the reset Button
    Private Sub BT_Reset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_Reset.Click

        ' Only choice 1 acts. Timer1 is stopped while ComandFlag, ResetFlag and CommFlag change
        ' and is then restarted. ResetFlag 2 belongs to this button, while the total-reset Go
        ' button uses 3 and 4.
        If CB_Reset.SelectedIndex = 1 Then
            Timer1.Enabled = False
            ComandFlag = 2
            ResetFlag = 2
            CommFlag = 0
            Timer1.Enabled = True
        End If

    End Sub


    Private Sub L_Totalize_Non_Click(sender As Object, e As EventArgs) Handles L_Totalize_Non.Click
        ' Counts clicks on the label, and the fifth click adds the no-reset option. Later clicks
        ' keep counting past 5, so the item is added once.
        TotalNon = TotalNon + 1
        If TotalNon = 5 Then

            CB_Total_Reset.Items.Add("Totalization No Reset")
        End If
    End Sub

#End Region

#Region "Totalizer Rest controls Go button and Totals rest Selection"

    Private Sub CB_Total_Reset_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Total_Reset.SelectedIndexChanged
        ' Index 0 leaves Go as it was; this handler only ever enables it.
        If CB_Total_Reset.SelectedIndex > 0 Then
            BT_Total_Reset_Go.Enabled = True
        End If
    End Sub

    Private Sub BT_Total_Reset_Go_Click(sender As Object, e As EventArgs) Handles BT_Total_Reset_Go.Click
        ' Same flag sequence as BT_Reset_Click, with ResetFlag 3 for choice 1 and 4 for choice 2.
        ' Any other index does nothing here.
        If CB_Total_Reset.SelectedIndex = 1 Then
            Timer1.Enabled = False
            ComandFlag = 2
            ResetFlag = 3
            CommFlag = 0
            Timer1.Enabled = True
        End If

        If CB_Total_Reset.SelectedIndex = 2 Then
            Timer1.Enabled = False
            ComandFlag = 2
            ResetFlag = 4
            CommFlag = 0
            Timer1.Enabled = True
        End If
    End Sub

#End Region


#Region "RENLAVIO PB - Show test buttons"

    Private Sub PB_RENLAVIO_Click(sender As Object, e As EventArgs) Handles PB_RENLAVIO.Click

        ' Each click adds one to TestMod. Once the count passes 5, the four test buttons are
        ' shown, and further clicks only show them again.
        TestMod = TestMod + 1
        If TestMod > 5 Then
            B_LowTest.Visible = True
            B_HighTest.Visible = True
            B_BlankingTest.Visible = True
            B_RESET_TEST.Visible = True

        End If
    End Sub

#End Region

#Region "File Combo Box , Get Go online - B_FileGo_Click Routine used to runSave Data File, Getfile Data, Formupdate and CB_FileSelect selection routine"

    '*********************** B_File Code ************************* 

    Private Sub B_FileGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_FileGo.Click
        'Routine used to Save Data file, Get file data, Form update, CB File Selection Routine
        If CB_FileSelect.SelectedIndex > 0 Then

            ' Item 0 is excluded by the outer check, so subtracting 1 maps item 1 to save, item 2
            ' to load and item 3 to an empty case.
            Select Case CB_FileSelect.SelectedIndex - 1

                Case 0 'Save to file
                    SaveDataFile()
                Case 1 'Get file
                    ' GetDataFile runs before FormUpdate, and L_SavetoSensor is shown only on this
                    ' load path.
                    GetDataFile()
                    FormUpdate()
                    L_SavetoSensor.Visible = True

                Case 2
            End Select

        End If

    End Sub


    Private Sub CB_FileSelect_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_FileSelect.SelectedIndexChanged
        B_FileGo.Enabled = True
    End Sub

#End Region

#Region "Totalizer Reset Buttion and reset controls reset operation B_Reset_Click, Warning if the reset function is not selected."

    Private Sub CB_Reset_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_Reset.SelectedIndexChanged
        If CB_Reset.SelectedIndex = 1 Then
            B_Reset.Enabled = True
        End If
    End Sub

#End Region

#Region "Waring Message - RTB_Warning.TextChanged"
    Private Sub RTB_Warning_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RTB_Warning.TextChanged

    End Sub
#End Region

#Region "PanelPaint "
    Private Sub P_Main_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles P_Main.Paint
        ' Each repaint draws the whole mBitmap at the panel origin, so the panel shows the bitmap
        ' again whenever it is invalidated.
        e.Graphics.DrawImage(mBitmap, 0, 0)
    End Sub
#End Region

#Region "Drawing Current source"

    Public Sub DrawSigS()

        ' Externa (Header)
        ' Draw the polygon using four corner points.
        ' Fill the polygon and draw polygon's outline.


        'Local Declaration
        Dim pt1 As Point
        Dim pt2 As Point
        Dim pt3 As Point
        Dim pt4 As Point
        Dim pt5 As Point

        Dim ptXA As Integer
        Dim ptYA As Integer

        ' The array has twelve slots, but only 0 to 9 are used, as five X,Y pairs: (450,575),
        ' (530,556), (530,581), (450,581) and back to (450,575). Together they form a wedge whose
        ' right edge is taller than its left.
        Dim mPolygon(11) As Integer
        mPolygon(0) = 450
        mPolygon(1) = 575
        mPolygon(2) = 530
        mPolygon(3) = 556
        mPolygon(4) = 530
        mPolygon(5) = 581
        mPolygon(6) = 450
        mPolygon(7) = 581
        mPolygon(8) = 450
        mPolygon(9) = 575

        pt1 = New Point(mPolygon(0), mPolygon(1))
        pt2 = New Point(mPolygon(2), mPolygon(3))
        pt3 = New Point(mPolygon(4), mPolygon(5))
        pt4 = New Point(mPolygon(6), mPolygon(7))
        pt5 = New Point(mPolygon(8), mPolygon(9))

        Dim myPoints(4) As Point

        'Interior 
        Dim signalBrush As New SolidBrush(Color.Blue)

        'Fill Background
        Dim backgroundBrush As New SolidBrush(Color.AntiqueWhite)

        'Black Line for Interior and Exterior 
        Dim myPen As New Pen(Color.Black)


        'Scale Max distance = 7
        Const Dmax As Integer = 7

        'Exterior
        pt1.X = mPolygon(0)
        pt1.Y = mPolygon(1)
        pt2.X = mPolygon(2)
        pt2.Y = mPolygon(3)
        pt3.X = mPolygon(4)
        pt3.Y = mPolygon(5)
        pt4.X = mPolygon(6)
        pt4.Y = mPolygon(7)
        pt5.X = mPolygon(8)
        pt5.Y = mPolygon(9)

        myPoints(0) = pt1
        myPoints(1) = pt2
        myPoints(2) = pt3
        myPoints(3) = pt4
        myPoints(4) = pt5

        ' Draw Back Ground
        mGraphic.FillPolygon(backgroundBrush, myPoints)
        ' The wedge is filled AntiqueWhite and edged black first, so the blue fill drawn later
        ' covers only part of it.
        mGraphic.DrawPolygon(myPen, myPoints)


        'Interior

        'Base point
        ptXA = mPolygon(0)

        '  ( Top point - Base point * ( Scale - Current Dist) / Scale ) + Base point
        ptXA = Convert.ToInt16(ptXA + ((mPolygon(2) - mPolygon(0)) * (Dmax - (DataGridView2.Rows(1).Cells(3).Value And 7)) / Dmax))
        ' The grid value is masked with And 7 to a value v from 0 to 7, and the top corner slides
        ' along the upper edge by (7 - v)/7. For v = 3, X = 450 + 80*4/7 = 495.7 and Y = 575 -
        ' 19*4/7 = 564.1, which Convert.ToInt16 rounds to 496 and 564. v = 0 fills the whole
        ' wedge, and v = 7 collapses it onto the left edge.
        ptYA = Convert.ToInt16(mPolygon(1) - ((mPolygon(1) - mPolygon(3)) * (Dmax - (DataGridView2.Rows(1).Cells(3).Value And 7)) / Dmax))

        ' Only the top-right corner moves. pt3 keeps Y 581 and takes the new X, so the blue shape
        ' stays a smaller wedge on the same base.
        mPolygon(2) = ptXA
        mPolygon(3) = ptYA
        mPolygon(4) = ptXA

        pt2.X = mPolygon(2)
        pt2.Y = mPolygon(3)
        pt3.X = mPolygon(4)

        myPoints(0) = pt1
        myPoints(1) = pt2
        myPoints(2) = pt3
        myPoints(3) = pt4
        myPoints(4) = pt5

        mGraphic.FillPolygon(signalBrush, myPoints)

        'Force Image into P_Main
        Dim panelGraphics = P_Main.CreateGraphics
        ' Copies the bitmap straight to the panel so the change appears now rather than at the
        ' next Paint. The panel Graphics, both brushes and the pen are disposed afterwards.
        panelGraphics.DrawImage(mBitmap, 0, 0)
        panelGraphics.Dispose()
        signalBrush.Dispose()
        backgroundBrush.Dispose()
        myPen.Dispose()

    End Sub

    Public Sub DrawSigC() 'LP Drawing Code


        'Local Declaration


        Dim backgroundBrush As New SolidBrush(Color.AntiqueWhite)
        ' The 150 by 100 rectangle from (450,550) covers the whole wedge area used by DrawSigS,
        ' blanking it to the background colour.
        mGraphic.FillRectangle(backgroundBrush, 450, 550, 150, 100)

        'Force Image into P_Main
        Dim panelGraphics = P_Main.CreateGraphics
        panelGraphics.DrawImage(mBitmap, 0, 0)
        panelGraphics.Dispose()
        backgroundBrush.Dispose()

    End Sub
#End Region

#Region "4-20mA Calculations"

    ''' <summary>
    ''' Maps Dist (functions 0, 1 and 5) or DistV (functions 2 to 4) onto MinmA..MaxmA between the
    ''' two setpoints and writes the text to TB_420. In the rising case (MaxmASetPt 10, MinmASetPt
    ''' 2, mA 4..20, Dist 6), an offset of 4 over a span of 8 gives 4 + 16*0.5 = 12. With the
    ''' setpoints swapped, the offset from 2 is 4, giving 20 - 8 = 12, while Dist 2 gives 20.
    ''' </summary>
    Public Sub mACal(ByVal Dist As Double, ByVal DistV As Double) 'Display for preview operation 0

        'if Setpint1 >Setpiont 2 then
        '  4-20mA = mA set pt1 + [ setpoint1 - setpoint2) * (Distance - Setpoint2)/(mA setpoint1 - mA setpoint2)

        'it Setpint2 >Setpiont 1 then
        '  4-20mA = mA set pt1 - [ setpoint2 - setpoint1) * (Distance - Setpoint1)/(mA setpoint1 - mA setpoint2)


        '4.8+(15.2*(MaxDistance-CurrentDistance)/20)
        Dim mA = 0.0#
        Dim mADist As Double
        Dim savemA As Double
        Dim MaxDistance As Double = 0.0
        Dim MinDistance As Double
        Dim MaxmA As Double
        Dim MinmA As Double
        Dim MaxmASetPt As Double
        Dim MinmASetPt As Double
        Dim dmA As Double
        Dim dDist As Double
        Dim dmASetPt As Double
        Dim mAText As String

        'if setpoints are blank, set to 0
        If TB_MaxDistance.Text = "" Then
            ' Blank setpoint boxes are written back as 0 so the conversions below succeed.
            ' TB_MinmAValue and TB_MaxmAValue get no such guard and must hold numbers for CDbl.
            TB_MaxDistance.Text = "0"
        End If
        If TB_MinDistance.Text = "" Then
            TB_MinDistance.Text = "0"
        End If
        If TB_MaxmASetpoint.Text = "" Then
            TB_MaxmASetpoint.Text = "0"
        End If
        If TB_MinmASetpoint.Text = "" Then
            TB_MinmASetpoint.Text = "0"
        End If


        'Set up values to do 4-20mA
        MaxDistance = Convert.ToDouble(TB_MaxDistance.Text)
        MinDistance = Convert.ToDouble(TB_MinDistance.Text)
        MaxmASetPt = Convert.ToDouble(TB_MaxmASetpoint.Text) 'Textbox
        MinmASetPt = Convert.ToDouble(TB_MinmASetpoint.Text) 'Textbox
        MinmA = CDbl(TB_MinmAValue.Text) 'Textbox
        MaxmA = CDbl(TB_MaxmAValue.Text) 'Textbox
        ' dmA is the output span used by every branch. dmASetPt is recomputed in each branch below
        ' as a positive setpoint span.
        dDist = MaxDistance - MinDistance
        dmASetPt = MaxmASetPt - MinmASetPt
        dmA = MaxmA - MinmA

        ' Equal setpoints take the falling branch with dmASetPt = 0. Double division then yields
        ' NaN or infinity instead of throwing. Infinity is clamped, and NaN is taken as MinmA
        ' below.
        If CB_OutputFunction.SelectedIndex = 0 Then
            If MaxmASetPt > MinmASetPt Then
                dmASetPt = MaxmASetPt - MinmASetPt
                ' Below the first setpoint the offset is 0. Above it, the offset is Dist minus
                ' that setpoint, capped at the value of MaxmASetPt itself.
                If Dist < MinmASetPt Then
                    mADist = 0
                Else
                    mADist = Dist - MinmASetPt
                    If mADist > MaxmASetPt Then
                        mADist = MaxmASetPt
                    End If
                End If
            Else
                dmASetPt = MinmASetPt - MaxmASetPt
                If Dist < MaxmASetPt Then
                    mADist = 0
                Else
                    mADist = Dist - MaxmASetPt
                    If mADist > MinmASetPt Then
                        mADist = MinmASetPt
                    End If
                End If
            End If

            If MaxmASetPt > MinmASetPt Then
                mA = MinmA + dmA * (mADist / dmASetPt)
            Else
                mA = MaxmA - dmA * (mADist / dmASetPt)
            End If
            ' The clamps keep the result inside MinmA..MaxmA; for example, a computed 23.5 with a
            ' 4..20 range becomes 20.
            If mA < MinmA Then
                mA = MinmA
            End If
            If mA > MaxmA Then
                mA = MaxmA
            End If
        End If

        ' Functions 1 and 5 repeat the distance mapping exactly, while functions 2 to 4 below use
        ' DistV instead of Dist. Any other index leaves mA at 0.0.
        If CB_OutputFunction.SelectedIndex = 1 OrElse CB_OutputFunction.SelectedIndex = 5 Then
            If MaxmASetPt > MinmASetPt Then
                dmASetPt = MaxmASetPt - MinmASetPt
                If Dist < MinmASetPt Then
                    mADist = 0
                Else
                    mADist = Dist - MinmASetPt
                    If mADist > MaxmASetPt Then
                        mADist = MaxmASetPt
                    End If
                End If
            Else
                dmASetPt = MinmASetPt - MaxmASetPt
                If Dist < MaxmASetPt Then
                    mADist = 0
                Else
                    mADist = Dist - MaxmASetPt
                    If mADist > MinmASetPt Then
                        mADist = MinmASetPt
                    End If
                End If
            End If

            If MaxmASetPt > MinmASetPt Then
                mA = MinmA + dmA * (mADist / dmASetPt)
            Else
                mA = MaxmA - dmA * (mADist / dmASetPt)
            End If
            If mA < MinmA Then
                mA = MinmA
            End If
            If mA > MaxmA Then
                mA = MaxmA
            End If
        End If


        ' 4 - 20mA calculations on the Volume
        If CB_OutputFunction.SelectedIndex > 1 AndAlso CB_OutputFunction.SelectedIndex < 5 Then
            If MaxmASetPt > MinmASetPt Then
                dmASetPt = MaxmASetPt - MinmASetPt
                If DistV < MinmASetPt Then
                    mADist = 0
                Else
                    mADist = DistV - MinmASetPt
                    If mADist > MaxmASetPt Then
                        mADist = MaxmASetPt
                    End If
                End If
            Else
                dmASetPt = MinmASetPt - MaxmASetPt
                If DistV < MaxmASetPt Then
                    mADist = 0
                Else
                    mADist = DistV - MaxmASetPt
                    If mADist > MinmASetPt Then
                        mADist = MinmASetPt
                    End If
                End If
            End If


            If MaxmASetPt > MinmASetPt Then
                mA = MinmA + dmA * (mADist / dmASetPt)
            Else
                mA = MaxmA - dmA * (mADist / dmASetPt)
            End If
            If mA < MinmA Then
                mA = MinmA
            End If
            If mA > MaxmA Then
                mA = MaxmA
            End If
        End If


        ' Every comparison with NaN is False, so NaN slips past both clamps and is caught only by
        ' this check.
        If Double.IsNaN(mA) Then mA = MinmA

        'Set savemA to current value for output during hold.
        If Dist < MaxDistance Then
            ' savemA is local and starts at 0, so it holds a value only when Dist is under
            ' MaxDistance on this call.
            savemA = mA
        End If


        ' The format "##.00 " keeps two decimals and a trailing space, so 12 becomes "12.00 ".
        mAText = Format(mA, "##.00 ")
        ' Handle Fail Safe to display state
        If FailSafeHold = 1 Then
            ' While FailSafeHold is 1, index 2 shows 22.00 and index 1 shows 3.8. Index 0 shows
            ' the held value, or HOLD when that value is 0, either because Dist was at or beyond
            ' MaxDistance or because the result was a true 0.
            If CB_FailSafe.SelectedIndex = 2 Then
                mAText = "22.00 (Fail Safe)"
            End If

            If CB_FailSafe.SelectedIndex = 1 Then
                mAText = "3.8 (Fail Safe)"
            End If

            If CB_FailSafe.SelectedIndex = 0 Then
                mAText = Format(savemA, "##.00")
                If savemA = 0 Then
                    mAText = "HOLD (Fail Safe)"
                End If

            End If
        End If

        TB_420.Text = "4-20mA = " + mAText

    End Sub


#End Region

#Region "Strapping Table"

    Private Sub BT_DataGridDefault_Click(sender As Object, e As EventArgs) Handles BT_DataGridDefault.Click
        Dim i As Integer
        ' Rows 0 to 31 are written, so DGV_Strapping must already have at least 32 rows. Column 0
        ' gets the 1-based point number, and columns 1 and 2 take columns 1 and 2 of LT_Default.
        For i = 0 To 31
            DGV_Strapping.Rows(i).Cells(0).Value = i + 1
            DGV_Strapping.Rows(i).Cells(1).Value = LT_Default(i, 1) 'Distance
            DGV_Strapping.Rows(i).Cells(2).Value = LT_Default(i, 2) 'Volume
        Next

        DGV_Strapping.Enabled = True
    End Sub

    ''' <summary>
    ''' Uses the same 32-row layout as the default button but writes zero distance and volume.
    ''' Unlike that button, it does not change DGV_Strapping.Enabled.
    ''' </summary>
    Private Sub BT_DataGridZero_Click(sender As Object, e As EventArgs) Handles BT_DataGridZero.Click
        Dim i As Integer
        For i = 0 To 31
            DGV_Strapping.Rows(i).Cells(0).Value = i + 1
            DGV_Strapping.Rows(i).Cells(1).Value = 0 'Distance
            DGV_Strapping.Rows(i).Cells(2).Value = 0 'Volume
        Next

    End Sub

#End Region

#Region "Show all Tiles for Flow Top Right Control Panel Link to ControlPanel.Vb"

    ''' <summary>
    ''' Each double-click flips P_FlowShowAll between shown and hidden.
    ''' </summary>
    Private Sub TB_DistanceV_DoubleClick(sender As Object, e As EventArgs) Handles TB_DistanceV.DoubleClick
        If P_FlowShowAll.Visible = True Then
            P_FlowShowAll.Visible = False
        Else
            P_FlowShowAll.Visible = True
        End If
    End Sub

#End Region

    Private Sub CB_VolumeUnits_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_VolumeUnits.SelectedIndexChanged

    End Sub

End Class
