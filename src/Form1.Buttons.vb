' Handles the form's buttons and checkbox. View All, Wiring and Instructions each show or hide one
' control at a fixed spot and swap their own caption between "Close" and the original name. The
' three test buttons load a preset into the settings controls and then call Sendall. Reset and
' Receive stop Timer1, set ComandFlag, ResetFlag and CommFlag, and restart it.
Imports System.Windows.Forms
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing




Imports System.Threading

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Button function"
    ''' <summary>
    ''' MainPanelUpdate runs before the grid is shown, so the grid is refreshed each time it opens;
    ''' closing it does not refresh it.
    ''' </summary>
    Private Sub BT_ViewAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_ViewAll.Click
        If DGV_Function.Visible = False Then
            MainPanelUpdate()
            DGV_Function.Visible = True
            DGV_Function.Location() = New Point(130, 6)
            DGV_Function.BringToFront()
            B_ViewAll.Text = "Close"
        Else
            DGV_Function.Visible = False
            B_ViewAll.Text = "View All"
        End If
    End Sub

    Private Sub BT_Wiring_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_Wiring.Click
        If PB_Wiring.Visible = False Then
            PB_Wiring.Visible = True
            PB_Wiring.Location() = New Point(135, 6)
            PB_Wiring.BringToFront()
            B_Wiring.Text = "Close"
        Else
            PB_Wiring.Visible = False
            B_Wiring.Text = "Wiring"
        End If

    End Sub


    ''' <summary>
    ''' Copies column 0 of the first 40 rows of Datainfo into the first cell of DGV_Function rows 0
    ''' to 39.
    ''' </summary>
    Sub ProgramView()
        Try

            For j As Integer = 0 To 39
                ' The grid gains at most one row per pass, and only while it has fewer than 40
                ' rows. Starting from an empty grid, pass j adds row j just before it is written.
                ' A grid that already has 40 or more rows keeps all of them.
                If DGV_Function.Rows.Count < 40 Then
                    DGV_Function.Rows.Add()
                End If
                DGV_Function.Rows(j).Cells(0).Value = Datainfo(j, 0)
            Next
        Catch ex As Exception
            ' Any error stops the copy. Rows already written keep their new values.
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End Try
    End Sub

    Private Sub CBX_Tooltip_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBX_Tooltip.CheckedChanged
        If CBX_Tooltip.Checked = False Then
            ToolTip1.Active = False
        Else
            ToolTip1.Active = True
        End If
    End Sub

    ''' <summary>
    ''' Each test preset sets the same eight controls before Sendall. The presets differ only in the
    ''' numbers: sensitivity, pulses, near blanking (passed through feettounit with the current
    ''' unit), and the two mA setpoints.
    ''' </summary>
    Private Sub BT_LowTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_LowTest.Click
        TB_Sensitivity.Text = 25
        TB_Pulses.Text = 4
        TB_NearBlanking.Text = feettounit(unit, 8)
        CB_FailSafe.SelectedIndex = 2
        CB_GainControl.SelectedIndex = 0
        CB_ResponseTime.SelectedIndex = 2
        TB_MinmASetpoint.Text = 1
        TB_MaxmASetpoint.Text = 2
        Sendall()

    End Sub

    Private Sub BT_HighTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_HighTest.Click
        TB_Sensitivity.Text = 100
        TB_Pulses.Text = 16
        TB_NearBlanking.Text = feettounit(unit, 18)
        CB_FailSafe.SelectedIndex = 2
        CB_GainControl.SelectedIndex = 0
        CB_ResponseTime.SelectedIndex = 2
        TB_MinmASetpoint.Text = 1
        TB_MaxmASetpoint.Text = 2
        Sendall()
    End Sub

    Private Sub BT_BlankingTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_BlankingTest.Click
        TB_Sensitivity.Text = 100
        TB_Pulses.Text = 20
        TB_NearBlanking.Text = feettounit(unit, 0.9)
        CB_FailSafe.SelectedIndex = 2
        CB_GainControl.SelectedIndex = 0
        CB_ResponseTime.SelectedIndex = 2
        TB_MinmASetpoint.Text = 2
        TB_MaxmASetpoint.Text = 4
        Sendall()
    End Sub


    Private Sub B_RESET_TEST_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_RESET_TEST.Click
        ' Timer1 stays disabled until all three flags hold their new values. Receive uses the same
        ' sequence with ResetFlag set to 6.
        Timer1.Enabled = False
        ComandFlag = 2
        ResetFlag = 2
        CommFlag = 0
        Timer1.Enabled = True
    End Sub

#End Region

    Private Sub BT_Instructions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_Instructions.Click
        If RTB_Instructions.Visible = False Then
            RTB_Instructions.Visible = True
            RTB_Instructions.Location() = New Point(135, 6)
            RTB_Instructions.BringToFront()
            B_Instructions.Text = "Close"
        Else
            RTB_Instructions.Visible = False
            B_Instructions.Text = "Instructions"
        End If
    End Sub



    ''' <summary>
    ''' Hides L_SavetoSensor and sets the same flags as the reset button, but with ResetFlag 6.
    ''' CompleteReceivedFlag is set only after the timer restarts. The SPB_Received progress bar
    ''' then starts again from 0.
    ''' </summary>
    Private Sub receiveAll()
        L_SavetoSensor.Visible = False
        Timer1.Enabled = False
        ComandFlag = 2
        ResetFlag = 6
        CommFlag = 0
        Timer1.Enabled = True
        CompleteReceivedFlag = 1

        SPB_Received.Value = 0

    End Sub
    Private Sub Receive_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_Receive.Click
        receiveAll()
    End Sub

End Class
