Option Strict Off
Option Explicit On

Imports System.IO.Ports
Imports Microsoft.VisualBasic.PowerPacks

Imports System.Runtime.InteropServices.Marshal

Partial Public Class frm_WelletraTool
    Inherits System.Windows.Forms.Form


    Private Sub frmWelletraTool_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any error jumps to the empty handler and ends loading silently, skipping the remaining
        ' setup steps.
        On Error GoTo PROC_ERR

        ' The window caption comes from strConstVersion, which is declared outside this procedure.
        Me.Text = strConstVersion

        ' The ParA identification list gets three entries, while the PME list below gets only the
        ' first two.
        cbo_ParA_Motor_Parameteridentifikation.Items.Add("no identification")
        cbo_ParA_Motor_Parameteridentifikation.Items.Add("identification RS")
        cbo_ParA_Motor_Parameteridentifikation.Items.Add("identification motor")

        ' Because the preset text selects an item, assigning it a few lines down raises
        ' SelectedIndexChanged. The PME handler at the end of this class therefore already runs
        ' during loading and colors the box against whatever read-back text is present then.
        cbo_PME_Motor_Parameteridentifikation.Items.Add("no identification")
        cbo_PME_Motor_Parameteridentifikation.Items.Add("identification RS")

        ' The preset text must match an added item exactly to select it.
        cbo_ParA_Motor_Parameteridentifikation.Text = "no identification"
        cbo_PME_Motor_Parameteridentifikation.Text = "no identification"

        ' Only the two wiring entries exist, and "Delta Wiring" is preselected below by exact text
        ' match.
        cbo_ParA_M_Motorschaltung.Items.Add("Star Wiring")
        cbo_ParA_M_Motorschaltung.Items.Add("Delta Wiring")

        cbo_ParA_M_Motorschaltung.Text = "Delta Wiring"

        ' These rotation entries are added as plain strings, and "3" is preselected below by the
        ' same text match.
        cbo_ParA_Rotation_A_B.Items.Add("3")
        cbo_ParA_Rotation_A_B.Items.Add("11")

        cbo_ParA_Rotation_A_B.Text = "3"

        lbl_ComPort.Text = "Select COM Port:"

        ' The error picture box starts hidden.
        pb_Errors.Visible = False

        ' Each Send and Cancel button of the four settings groups starts disabled, so none of them
        ' can be clicked straight after loading.
        cbt_CustSett_Send.Enabled = False
        cbt_CustSett_Cancel.Enabled = False

        cbt_CustAdvSett_Send.Enabled = False
        cbt_CustAdvSett_Cancel.Enabled = False

        cbt_BusPara_Send.Enabled = False
        cbt_BusPara_Cancel.Enabled = False

        cbt_WelletraSett_Send.Enabled = False
        cbt_WelletraSett_Cancel.Enabled = False

        ' The six Option_ routines run in this order, after the lists and buttons are set up. If
        ' any of them raises an error, the tab pages below are never captured or removed, and
        ' every tab stays visible.
        Option_acceleration()
        Option_Speed()
        Option_trust()
        Option_2_additional_digital_outputs()
        Option_analog_output()
        Option_slow_motion()

        'save tabcontrol-tabs as a copy
        Bus_Settings_Tab = tab_Main.TabPages.Item(3)

        ' Indices 4 and 5 are read before any page is removed, so they still point at the error
        ' and help pages.
        Error_Tab = tab_Main.TabPages.Item(4)

        Help_Tab = tab_Main.TabPages.Item(5)

        ' Pages are captured by index before any removal, because each removal shifts the indices
        ' of later pages. The error and help pages stay on the control, and only their references
        ' are kept.
        WELLETRA_Actuator_Settings_Tab = tab_Main.TabPages.Item(6)

        'remove tabs from control
        tab_Main.TabPages.Remove(WELLETRA_Actuator_Settings_Tab)

        ' Removal is by reference, so the order of these two removals does not matter.
        tab_Main.TabPages.Remove(Bus_Settings_Tab)

        ' Leaves before the label on the normal path, so a successful load never reaches the
        ' handler.
        Exit Sub

PROC_ERR:
    End Sub

    ''' <summary>
    ''' Each ValueChanged handler below follows this pattern, pairing an edit box with its txt_IW_
    ''' read-back box. Cancel also raises these handlers when it writes the read-back values back
    ''' into the boxes.
    ''' </summary>
    Private Sub nud_PME_Pos_Eingefahren_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_PME_Pos_Eingefahren.ValueChanged
        On Error GoTo PROC_ERR

        ' Yellow marks a value that differs from the one read back from the drive. With Option
        ' Strict Off the text is converted to Double for the comparison. Non-numeric text raises
        ' an error, so the handler exits and the color stays as it was.
        If CDbl(nud_PME_Pos_Eingefahren.Value) <> txt_IW_PME_Pos_Eingefahren.Text Then
            nud_PME_Pos_Eingefahren.BackColor = Color.Yellow
        Else
            nud_PME_Pos_Eingefahren.BackColor = Color.White
        End If


        Exit Sub

PROC_ERR:
    End Sub

    ''' <summary>
    ''' The extended-position box is compared against its own read-back box, the same way as the
    ''' retracted one.
    ''' </summary>
    Private Sub nud_PME_Pos_Ausgefahren_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_PME_Pos_Ausgefahren.ValueChanged
        On Error GoTo PROC_ERR

        If CDbl(nud_PME_Pos_Ausgefahren.Value) <> txt_IW_PME_Pos_Ausgefahren.Text Then
            nud_PME_Pos_Ausgefahren.BackColor = Color.Yellow
        Else
            nud_PME_Pos_Ausgefahren.BackColor = Color.White
        End If

        Exit Sub

PROC_ERR:
    End Sub



    ''' <summary>
    ''' The four feedback-threshold handlers below use the same yellow and white comparison, each
    ''' against its matching txt_IW_ box.
    ''' </summary>
    Private Sub nud_PME_Rueckmeldung_Eingefahren_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_PME_Rueckmeldung_Eingefahren.ValueChanged
        On Error GoTo PROC_ERR

        If CDbl(nud_PME_Rueckmeldung_Eingefahren.Value) <> txt_IW_PME_Rueckmeldung_Eingefahren.Text Then
            nud_PME_Rueckmeldung_Eingefahren.BackColor = Color.Yellow

        Else
            nud_PME_Rueckmeldung_Eingefahren.BackColor = Color.White
        End If

        Exit Sub

PROC_ERR:
    End Sub

    Private Sub nud_PME_Rueckmeldung_Ausgefahren_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_PME_Rueckmeldung_Ausgefahren.ValueChanged
        On Error GoTo PROC_ERR

        If CDbl(nud_PME_Rueckmeldung_Ausgefahren.Value) <> txt_IW_PME_Rueckmeldung_Ausgefahren.Text Then
            nud_PME_Rueckmeldung_Ausgefahren.BackColor = Color.Yellow
        Else
            nud_PME_Rueckmeldung_Ausgefahren.BackColor = Color.White
        End If

        Exit Sub

PROC_ERR:
    End Sub

    Private Sub nud_PME_Rueckmeldung_VorPosEingefahren_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_PME_Rueckmeldung_VorPosEingefahren.ValueChanged
        On Error GoTo PROC_ERR

        If CDbl(nud_PME_Rueckmeldung_VorPosEingefahren.Value) <> txt_IW_PME_Rueckmeldung_Vor_PosEingefahren.Text Then
            nud_PME_Rueckmeldung_VorPosEingefahren.BackColor = Color.Yellow
        Else
            nud_PME_Rueckmeldung_VorPosEingefahren.BackColor = Color.White
        End If

        Exit Sub

PROC_ERR:
    End Sub

    Private Sub nud_PME_Rueckmeldung_VorPosAusgefahren_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_PME_Rueckmeldung_VorPosAusgefahren.ValueChanged
        On Error GoTo PROC_ERR

        If CDbl(nud_PME_Rueckmeldung_VorPosAusgefahren.Value) <> txt_IW_PME_Rueckmeldung_Vor_PosAusgefahren.Text Then
            nud_PME_Rueckmeldung_VorPosAusgefahren.BackColor = Color.Yellow
        Else
            nud_PME_Rueckmeldung_VorPosAusgefahren.BackColor = Color.White
        End If

        Exit Sub

PROC_ERR:
    End Sub

    ''' <summary>
    ''' This procedure is wired through its Handles clause to nud_PME_Max_Frequenz.ValueChanged, so
    ''' the maximum-frequency box drives it.
    ''' </summary>
    Private Sub nud_PME_Geschwindigkeit_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_PME_Max_Frequenz.ValueChanged
        On Error GoTo PROC_ERR

        ' A limit of zero or below means no cap is applied. Setting Value here raises ValueChanged
        ' again, and the second pass finds the value in range and only updates the color.
        If WELLETRA_MAX_Frequency > 0 Then
            ' The cap runs before the color check, so the color reflects the value after capping.
            ' For example, with WELLETRA_MAX_Frequency at 50, an entry of 60 becomes 50 and is
            ' then compared with the read-back text.
            If CDbl(nud_PME_Max_Frequenz.Value) > WELLETRA_MAX_Frequency Then
                nud_PME_Max_Frequenz.Value = WELLETRA_MAX_Frequency
            End If
        End If

        If CDbl(nud_PME_Max_Frequenz.Value) <> txt_IW_PME_max_Frequenz.Text Then
            nud_PME_Max_Frequenz.BackColor = Color.Yellow
        Else
            nud_PME_Max_Frequenz.BackColor = Color.White
        End If

        Exit Sub

PROC_ERR:
    End Sub

    Private Sub nud_PME_Max_Force_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_PME_Max_Force.ValueChanged
        On Error GoTo PROC_ERR


        ' Force is capped by WELLETRA_MAX_Torque the same way. A limit of zero or below leaves any
        ' entry unchanged.
        If WELLETRA_MAX_Torque > 0 Then
            If CDbl(nud_PME_Max_Force.Value) > WELLETRA_MAX_Torque Then
                nud_PME_Max_Force.Value = WELLETRA_MAX_Torque
            End If
        End If

        ' The color is decided on the value after capping, so a capped entry that equals the
        ' read-back value turns white.
        If CDbl(nud_PME_Max_Force.Value) <> txt_IW_PME_max_Force.Text Then
            nud_PME_Max_Force.BackColor = Color.Yellow
        Else
            nud_PME_Max_Force.BackColor = Color.White
        End If


        Exit Sub

PROC_ERR:
    End Sub

    ''' <summary>
    ''' Acceleration and deceleration have no cap and only get the comparison.
    ''' </summary>
    Private Sub nud_PME_Beschleunigung_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_PME_Beschleunigung.ValueChanged
        On Error GoTo PROC_ERR

        If CDbl(nud_PME_Beschleunigung.Value) <> txt_IW_PME_Beschleunigung.Text Then
            nud_PME_Beschleunigung.BackColor = Color.Yellow
        Else
            nud_PME_Beschleunigung.BackColor = Color.White
        End If


        Exit Sub

PROC_ERR:
    End Sub

    Private Sub nud_PME_Verzoegerung_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_PME_Verzoegerung.ValueChanged
        On Error GoTo PROC_ERR

        If CDbl(nud_PME_Verzoegerung.Value) <> txt_IW_PME_Verzoegerung.Text Then
            nud_PME_Verzoegerung.BackColor = Color.Yellow
        Else
            nud_PME_Verzoegerung.BackColor = Color.White
        End If


        Exit Sub

PROC_ERR:
    End Sub

    ''' <summary>
    ''' No procedure in this class sends the Pfaktor or PositionWindow boxes, so these handlers only
    ''' keep the colors in step.
    ''' </summary>
    Private Sub nud_PME_Pfaktor_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_PME_Pfaktor.ValueChanged
        On Error GoTo PROC_ERR

        If CDbl(nud_PME_Pfaktor.Value) <> txt_IW_PME_Pfaktor.Text Then
            nud_PME_Pfaktor.BackColor = Color.Yellow
        Else
            nud_PME_Pfaktor.BackColor = Color.White
        End If

        Exit Sub

PROC_ERR:
    End Sub

    Private Sub nud_PME_PositionWindow_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_PME_PositionWindow.ValueChanged
        On Error GoTo PROC_ERR

        If CDbl(nud_PME_PositionWindow.Value) <> txt_IW_PME_PositionWindow.Text Then
            nud_PME_PositionWindow.BackColor = Color.Yellow
        Else
            nud_PME_PositionWindow.BackColor = Color.White
        End If


        Exit Sub

PROC_ERR:
    End Sub

    ''' <summary>
    ''' After Send, Pos1 is the only position followed by a read call on its read-back box. The
    ''' other position boxes are set white, but their read-back text is not refreshed there.
    ''' </summary>
    Private Sub nud_PME_Pos1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_PME_Pos1.ValueChanged
        On Error GoTo PROC_ERR

        If CDbl(nud_PME_Pos1.Value) <> txt_IW_PME_Pos1.Text Then
            nud_PME_Pos1.BackColor = Color.Yellow
        Else
            nud_PME_Pos1.BackColor = Color.White
        End If


        Exit Sub

PROC_ERR:
    End Sub

    Private Sub nud_PME_Pos2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_PME_Pos2.ValueChanged
        On Error GoTo PROC_ERR

        If CDbl(nud_PME_Pos2.Value) <> txt_IW_PME_Pos2.Text Then
            nud_PME_Pos2.BackColor = Color.Yellow
        Else
            nud_PME_Pos2.BackColor = Color.White
        End If

        Exit Sub

PROC_ERR:
    End Sub


    Private Sub nud_PME_Pos4_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_PME_Pos4.ValueChanged
        On Error GoTo PROC_ERR


        If CDbl(nud_PME_Pos4.Value) <> txt_IW_PME_Pos4.Text Then
            nud_PME_Pos4.BackColor = Color.Yellow
        Else
            nud_PME_Pos4.BackColor = Color.White
        End If


        Exit Sub

PROC_ERR:
    End Sub

    Private Sub nud_PME_Pos6_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_PME_Pos6.ValueChanged
        On Error GoTo PROC_ERR

        If CDbl(nud_PME_Pos6.Value) <> txt_IW_PME_Pos6.Text Then
            nud_PME_Pos6.BackColor = Color.Yellow
        Else
            nud_PME_Pos6.BackColor = Color.White
        End If

        Exit Sub

PROC_ERR:
    End Sub

    Private Sub nud_PME_Pos7_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_PME_Pos7.ValueChanged
        On Error GoTo PROC_ERR

        If CDbl(nud_PME_Pos7.Value) <> txt_IW_PME_Pos7.Text Then
            nud_PME_Pos7.BackColor = Color.Yellow
        Else
            nud_PME_Pos7.BackColor = Color.White
        End If

        Exit Sub

PROC_ERR:
    End Sub

    Private Sub nud_PME_Pos8_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_PME_Pos8.ValueChanged
        On Error GoTo PROC_ERR

        If CDbl(nud_PME_Pos8.Value) <> txt_IW_PME_Pos8.Text Then
            nud_PME_Pos8.BackColor = Color.Yellow
        Else
            nud_PME_Pos8.BackColor = Color.White
        End If

        Exit Sub

PROC_ERR:
    End Sub

    ''' <summary>
    ''' Sends the edited customer settings to the drive one parameter at a time. Each field is set
    ''' white right after its own write, so the colors show how far the send got.
    ''' </summary>
    Private Sub cbt_CustSett_Send_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbt_CustSett_Send.Click
        ' An error jumps to the handler, which names it and skips every later write. Parameters
        ' written before it stay on the drive and are already white, while fields after it keep
        ' their highlight.
        On Error GoTo PROC_ERR

        ' The four byte strings are shared by every parameter, and each conversion refills them
        ' before its write. Word writes pass only the first two.
        Dim strByte_1 As String = ""
        Dim strByte_2 As String = ""
        Dim strByte_3 As String = ""
        Dim strByte_4 As String = ""

        ' The number after the text is handed unchanged to the converter. It is 1000 for every
        ' position and threshold here, and 10, 1 or 100 for the word parameters further down.
        Convert_Input_DW(nud_PME_Pos1.Text, 1000, strByte_1, strByte_2, strByte_3, strByte_4)
        ' Pos1 is the only field written to parameter 609. Every other position and threshold goes
        ' to parameter 613 at a separate index.
        WriteParameterDW(609, 1, strByte_1, strByte_2, strByte_3, strByte_4)
        nud_PME_Pos1.BackColor = Color.White
        ' The read call receives the read-back box of Pos1 together with the same 609, 1 address
        ' and the same number used for the write.
        ReadParameterDW(609, 1, 1000, txt_IW_PME_Pos1.Text)

        ' The retracted and extended end positions go to 613 indices 1 and 3, between the indices
        ' used by the numbered positions.
        Convert_Input_DW_613(nud_PME_Pos_Eingefahren.Text, 1000, strByte_1, strByte_2, strByte_3, strByte_4)
        WriteParameterDW(613, 1, strByte_1, strByte_2, strByte_3, strByte_4)
        nud_PME_Pos_Eingefahren.BackColor = Color.White

        Convert_Input_DW_613(nud_PME_Pos_Ausgefahren.Value, 1000, strByte_1, strByte_2, strByte_3, strByte_4)
        WriteParameterDW(613, 3, strByte_1, strByte_2, strByte_3, strByte_4)
        nud_PME_Pos_Ausgefahren.BackColor = Color.White

        ' The four feedback thresholds go to 613 indices 59, 60, 57 and 58, in that order. Some
        ' pass Value and some pass Text to the converter.
        Convert_Input_DW(nud_PME_Rueckmeldung_Eingefahren.Value, 1000, strByte_1, strByte_2, strByte_3, strByte_4)
        WriteParameterDW(613, 59, strByte_1, strByte_2, strByte_3, strByte_4)
        nud_PME_Rueckmeldung_Eingefahren.BackColor = Color.White

        Convert_Input_DW(nud_PME_Rueckmeldung_Ausgefahren.Text, 1000, strByte_1, strByte_2, strByte_3, strByte_4)
        WriteParameterDW(613, 60, strByte_1, strByte_2, strByte_3, strByte_4)
        nud_PME_Rueckmeldung_Ausgefahren.BackColor = Color.White

        Convert_Input_DW(nud_PME_Rueckmeldung_VorPosEingefahren.Value, 1000, strByte_1, strByte_2, strByte_3, strByte_4)
        WriteParameterDW(613, 57, strByte_1, strByte_2, strByte_3, strByte_4)
        nud_PME_Rueckmeldung_VorPosEingefahren.BackColor = Color.White

        Convert_Input_DW(nud_PME_Rueckmeldung_VorPosAusgefahren.Text, 1000, strByte_1, strByte_2, strByte_3, strByte_4)
        WriteParameterDW(613, 58, strByte_1, strByte_2, strByte_3, strByte_4)
        nud_PME_Rueckmeldung_VorPosAusgefahren.BackColor = Color.White

        ' Frequency, force, acceleration and deceleration are written only when they differ from
        ' the read-back value. Positions and feedback thresholds are written on every send.
        If CDbl(nud_PME_Max_Frequenz.Value) <> txt_IW_PME_max_Frequenz.Text Then


            ' Lowers the fast and slow speed boxes to the new maximum so neither stays above it.
            ' For example, a maximum of 40 turns a fast speed of 50 into 40. Val yields 0 for
            ' empty or non-numeric text, so such a box is never lowered here.
            If CDbl(nud_PME_Max_Frequenz.Value) < Val(tb_speed_fast.Text) Then
                ' With Option Strict Off, the Decimal Value is converted to text when it is
                ' assigned to the speed box.
                tb_speed_fast.Text = nud_PME_Max_Frequenz.Value
            End If

            If CDbl(nud_PME_Max_Frequenz.Value) < Val(tb_speed_slow.Text) Then
                tb_speed_slow.Text = nud_PME_Max_Frequenz.Value
            End If

            ' Maximum frequency is a word parameter, 105 at index 0, written with only the first
            ' two byte strings.
            Convert_Input_W(nud_PME_Max_Frequenz.Text, 10, strByte_1, strByte_2)
            WriteParameterW(105, 0, strByte_1, strByte_2)
            nud_PME_Max_Frequenz.BackColor = Color.White

        End If

        ' Force goes to parameter 112 and is passed the number 1. The speed boxes are not touched
        ' here, because that adjustment belongs only to the frequency block.
        If CDbl(nud_PME_Max_Force.Value) <> txt_IW_PME_max_Force.Text Then
            Convert_Input_W(nud_PME_Max_Force.Text, 1, strByte_1, strByte_2)
            WriteParameterW(112, 0, strByte_1, strByte_2)
            nud_PME_Max_Force.BackColor = Color.White
        End If

        If CDbl(nud_PME_Beschleunigung.Value) <> txt_IW_PME_Beschleunigung.Text Then
            ' Acceleration and deceleration go to parameters 102 and 103 and are both passed the
            ' number 100.
            Convert_Input_W(nud_PME_Beschleunigung.Text, 100, strByte_1, strByte_2)
            WriteParameterW(102, 0, strByte_1, strByte_2)
            nud_PME_Beschleunigung.BackColor = Color.White
        End If

        If CDbl(nud_PME_Verzoegerung.Value) <> txt_IW_PME_Verzoegerung.Text Then
            Convert_Input_W(nud_PME_Verzoegerung.Text, 100, strByte_1, strByte_2)
            WriteParameterW(103, 0, strByte_1, strByte_2)
            nud_PME_Verzoegerung.BackColor = Color.White
        End If

        ' Pos2, Pos4, Pos6, Pos7 and Pos8 map to 613 indices 0, 2, 4, 5 and 6. These are the same
        ' five indices the checkbox block below can overwrite.
        Convert_Input_DW_613(nud_PME_Pos2.Text, 1000, strByte_1, strByte_2, strByte_3, strByte_4)
        WriteParameterDW(613, 0, strByte_1, strByte_2, strByte_3, strByte_4)
        nud_PME_Pos2.BackColor = Color.White

        Convert_Input_DW_613(nud_PME_Pos4.Text, 1000, strByte_1, strByte_2, strByte_3, strByte_4)
        WriteParameterDW(613, 2, strByte_1, strByte_2, strByte_3, strByte_4)
        nud_PME_Pos4.BackColor = Color.White


        Convert_Input_DW_613(nud_PME_Pos6.Text, 1000, strByte_1, strByte_2, strByte_3, strByte_4)
        WriteParameterDW(613, 4, strByte_1, strByte_2, strByte_3, strByte_4)
        nud_PME_Pos6.BackColor = Color.White

        Convert_Input_DW_613(nud_PME_Pos7.Text, 1000, strByte_1, strByte_2, strByte_3, strByte_4)
        WriteParameterDW(613, 5, strByte_1, strByte_2, strByte_3, strByte_4)
        nud_PME_Pos7.BackColor = Color.White

        Convert_Input_DW_613(nud_PME_Pos8.Text, 1000, strByte_1, strByte_2, strByte_3, strByte_4)
        WriteParameterDW(613, 6, strByte_1, strByte_2, strByte_3, strByte_4)
        nud_PME_Pos8.BackColor = Color.White

        ' This block must stay after the single writes of Pos2 to Pos8, because it overwrites the
        ' same five 613 indices (0, 2, 4, 5, 6) with the retracted end position. If it were moved
        ' earlier, those writes would undo it.
        If cb_2_prog_positions.Checked = True Then

            ' One conversion feeds all five writes below, so the byte strings must not be refilled
            ' between them.
            Convert_Input_DW_613(nud_PME_Pos_Eingefahren.Text, 1000, strByte_1, strByte_2, strByte_3, strByte_4)
            ' While the checkbox is set, all five position slots end up holding the retracted end
            ' position. The position boxes have already been set white by then, even though their
            ' own values were overwritten.
            WriteParameterDW(613, 0, strByte_1, strByte_2, strByte_3, strByte_4)
            WriteParameterDW(613, 2, strByte_1, strByte_2, strByte_3, strByte_4)
            WriteParameterDW(613, 4, strByte_1, strByte_2, strByte_3, strByte_4)
            WriteParameterDW(613, 5, strByte_1, strByte_2, strByte_3, strByte_4)
            WriteParameterDW(613, 6, strByte_1, strByte_2, strByte_3, strByte_4)

        End If

        ' The limits 616 and 615 are sent from the read-back text boxes, not from any edited
        ' field, so the drive gets back the values that are displayed.
        Convert_Input_DW_613(txt_IW_ParA_min_Pos.Text, 1000, strByte_1, strByte_2, strByte_3, strByte_4)
        ' Parameter 616 gets the minimum position and 615 the maximum, both after every edited
        ' field has been sent.
        WriteParameterDW(616, 0, strByte_1, strByte_2, strByte_3, strByte_4)

        Convert_Input_DW_613(txt_IW_ParA_max_Pos.Text, 1000, strByte_1, strByte_2, strByte_3, strByte_4)
        WriteParameterDW(615, 0, strByte_1, strByte_2, strByte_3, strByte_4)

        ' Leaves before the label, so the message appears only when a step fails.
        Exit Sub

PROC_ERR:
        ' Err.Description gives the reason, and the second sentence reminds the user that the
        ' later writes were skipped.
        MsgBox("Sending stopped by an error: " & Err.Description & vbNewLine & "The parameters after it were not written.")

    End Sub

    ''' <summary>
    ''' Cancel discards the edits by copying every read-back box into its edit box. Nothing is sent
    ''' to the drive.
    ''' </summary>
    Private Sub cbt_CustSett_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbt_CustSett_Cancel.Click
        On Error GoTo PROC_ERR

        nud_PME_Pos_Eingefahren.BackColor = Color.White
        ' Assigning Value raises ValueChanged when the value changes, which recolors the field
        ' against the same read-back text. A read-back value outside the control's Minimum and
        ' Maximum raises an error, and every field after it is left unrestored.
        nud_PME_Pos_Eingefahren.Value = txt_IW_PME_Pos_Eingefahren.Text
        nud_PME_Pos_Ausgefahren.BackColor = Color.White
        nud_PME_Pos_Ausgefahren.Value = txt_IW_PME_Pos_Ausgefahren.Text
        nud_PME_Rueckmeldung_Eingefahren.BackColor = Color.White
        nud_PME_Rueckmeldung_Eingefahren.Value = txt_IW_PME_Rueckmeldung_Eingefahren.Text
        nud_PME_Rueckmeldung_Ausgefahren.BackColor = Color.White
        nud_PME_Rueckmeldung_Ausgefahren.Value = txt_IW_PME_Rueckmeldung_Ausgefahren.Text
        nud_PME_Rueckmeldung_VorPosEingefahren.BackColor = Color.White
        nud_PME_Rueckmeldung_VorPosEingefahren.Value = txt_IW_PME_Rueckmeldung_Vor_PosEingefahren.Text
        nud_PME_Rueckmeldung_VorPosAusgefahren.BackColor = Color.White
        nud_PME_Rueckmeldung_VorPosAusgefahren.Value = txt_IW_PME_Rueckmeldung_Vor_PosAusgefahren.Text
        nud_PME_Max_Frequenz.BackColor = Color.White
        ' Writing the read-back frequency raises its handler, which applies the
        ' WELLETRA_MAX_Frequency cap. For example, a read-back of 60 with a limit of 50 leaves 50
        ' in the box, shown yellow.
        nud_PME_Max_Frequenz.Value = txt_IW_PME_max_Frequenz.Text
        nud_PME_Max_Force.BackColor = Color.White
        ' The force restore passes through the WELLETRA_MAX_Torque cap in the same way.
        nud_PME_Max_Force.Value = txt_IW_PME_max_Force.Text
        nud_PME_Beschleunigung.BackColor = Color.White
        nud_PME_Beschleunigung.Value = txt_IW_PME_Beschleunigung.Text
        nud_PME_Verzoegerung.BackColor = Color.White
        nud_PME_Verzoegerung.Value = txt_IW_PME_Verzoegerung.Text
        ' Pos1 to Pos8 get no explicit color reset. Their ValueChanged handlers turn them white
        ' once the value matches the read-back text.
        nud_PME_Pos1.Value = txt_IW_PME_Pos1.Text
        ' The remaining position boxes are restored in the same order that Send writes them.
        nud_PME_Pos2.Value = txt_IW_PME_Pos2.Text
        nud_PME_Pos4.Value = txt_IW_PME_Pos4.Text
        nud_PME_Pos6.Value = txt_IW_PME_Pos6.Text
        nud_PME_Pos7.Value = txt_IW_PME_Pos7.Text
        nud_PME_Pos8.Value = txt_IW_PME_Pos8.Text




        ' Leaves before the empty handler on the normal path, so a completed restore ends here.
        Exit Sub

PROC_ERR:
    End Sub

    ''' <summary>
    ''' The analog-output range and rotation handlers only compare against their read-back boxes and
    ''' never write to the drive.
    ''' </summary>
    Private Sub nud_PME_Range_Aout_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_PME_Range_Aout.ValueChanged
        On Error GoTo PROC_ERR


        If CDbl(nud_PME_Range_Aout.Value) <> txt_IW_PME_Range_Aout.Text Then
            nud_PME_Range_Aout.BackColor = Color.Yellow
        Else
            nud_PME_Range_Aout.BackColor = Color.White
        End If

        Exit Sub

PROC_ERR:
    End Sub

    Private Sub nud_PME_Rotation_Aout_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_PME_Rotation_Aout.ValueChanged
        On Error GoTo PROC_ERR

        If CDbl(nud_PME_Rotation_Aout.Value) <> txt_IW_PME_Rotation_Aout.Text Then
            nud_PME_Rotation_Aout.BackColor = Color.Yellow
        Else
            nud_PME_Rotation_Aout.BackColor = Color.White
        End If

        Exit Sub

PROC_ERR:
    End Sub

    ''' <summary>
    ''' Despite its procedure name, this handler is wired to the hysteresis box's ValueChanged event
    ''' through its Handles clause.
    ''' </summary>
    Private Sub nud_PME_HystereseDigitalOutputChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_PME_HystereseDigitalOutput.ValueChanged
        On Error GoTo PROC_ERR

        If CDbl(nud_PME_HystereseDigitalOutput.Value) <> txt_IW_PME_HystereseDigitalOutput.Text Then
            nud_PME_HystereseDigitalOutput.BackColor = Color.Yellow
        Else
            nud_PME_HystereseDigitalOutput.BackColor = Color.White
        End If

        Exit Sub

PROC_ERR:
    End Sub

    ''' <summary>
    ''' Both brake-time handlers keep the same yellow and white marking against their own read-back
    ''' boxes.
    ''' </summary>
    Private Sub nud_PME_BremseneinfallzeitChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_PME_Bremseneinfallzeit.ValueChanged
        On Error GoTo PROC_ERR

        If CDbl(nud_PME_Bremseneinfallzeit.Value) <> txt_IW_PME_Bremseneinfallzeit.Text Then
            nud_PME_Bremseneinfallzeit.BackColor = Color.Yellow
        Else
            nud_PME_Bremseneinfallzeit.BackColor = Color.White
        End If

        Exit Sub

PROC_ERR:
    End Sub

    Private Sub nud_PME_BremsenlueftzeitChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_PME_Bremsenlueftzeit.ValueChanged
        On Error GoTo PROC_ERR

        If CDbl(nud_PME_Bremsenlueftzeit.Value) <> txt_IW_PME_Bremsenlueftzeit.Text Then
            nud_PME_Bremsenlueftzeit.BackColor = Color.Yellow
        Else
            nud_PME_Bremsenlueftzeit.BackColor = Color.White
        End If

        Exit Sub

PROC_ERR:
    End Sub

    ''' <summary>
    ''' The combo box is compared as text, with no numeric conversion, so only an exact string match
    ''' with the read-back box turns it white.
    ''' </summary>
    Private Sub cbo_PME_Motor_Parameteridentifikation_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbo_PME_Motor_Parameteridentifikation.SelectedIndexChanged
        On Error GoTo PROC_ERR

        ' An error here skips the recoloring and leaves the previous color in place, just as in
        ' the numeric handlers.
        If cbo_PME_Motor_Parameteridentifikation.Text <> txt_IW_PME_Motor_Parameteridentifikation.Text Then

            cbo_PME_Motor_Parameteridentifikation.BackColor = Color.Yellow
        Else
            cbo_PME_Motor_Parameteridentifikation.BackColor = Color.White

        End If

        Exit Sub

PROC_ERR:
    End Sub


End Class
