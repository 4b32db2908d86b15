Imports System.Drawing.Bitmap


Partial Public Class frm_WelletraTool

    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The option and mode boxes in the order of their bits in option_value: the first box is
    ''' bit value 1, the second 2, the third 4 and so on.
    ''' </summary>
    Private Function Option_Boxes() As CheckBox()
        Return {cb_Bus_Controlled, cb_2_prog_positions, cb_8_prog_positions, cb_analog_setpoint, cb_trust_controlled,
                cb_option_2_DO, cb_option_acceleration, cb_option_speed, cb_option_analog_output, cb_option_slow_motion,
                cb_option_trust, cb_option_Digital_Output_Error, cb_option_Digital_Output_In_Position}
    End Function

    ''' <summary>
    ''' Every option and mode box sets or clears its bit of option_value and then does its own part:
    ''' a checked mode unchecks the other modes and writes 610, the bus box shows or hides the bus
    ''' page, and each option shows or hides its fields.
    ''' </summary>
    Private Sub Option_Box_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
            cb_Bus_Controlled.CheckedChanged, cb_2_prog_positions.CheckedChanged, cb_8_prog_positions.CheckedChanged,
            cb_analog_setpoint.CheckedChanged, cb_trust_controlled.CheckedChanged, cb_option_2_DO.CheckedChanged,
            cb_option_acceleration.CheckedChanged, cb_option_speed.CheckedChanged, cb_option_analog_output.CheckedChanged,
            cb_option_slow_motion.CheckedChanged, cb_option_trust.CheckedChanged,
            cb_option_Digital_Output_Error.CheckedChanged, cb_option_Digital_Output_In_Position.CheckedChanged
        Dim theBox As CheckBox = CType(sender, CheckBox)
        Dim Bit As Integer = 1 << Array.IndexOf(Option_Boxes(), theBox)

        If theBox.Checked Then
            option_value = option_value Or Bit
        Else
            option_value = option_value And Not Bit
        End If

        Dim Modes() As CheckBox = {cb_2_prog_positions, cb_8_prog_positions, cb_analog_setpoint, cb_trust_controlled}
        If Array.IndexOf(Modes, theBox) >= 0 And theBox.Checked Then
            For Each Mode As CheckBox In Modes
                If Mode IsNot theBox Then Mode.Checked = False
            Next
            If sp_ComConnection.IsOpen Then
                If theBox Is cb_analog_setpoint Then
                    WriteParameterW(610, 0, 0, 6)
                Else
                    WriteParameterW(610, 0, 0, 0)
                End If
            End If
        End If

        If theBox Is cb_8_prog_positions Then
            If theBox.Checked Then
                S8_position_Click()
            Else
                no_8_positions()
            End If
        End If

        If theBox Is cb_Bus_Controlled Then
            If theBox.Checked Then
                If tab_Main.TabPages.Contains(Bus_Settings_Tab) = False Then tab_Main.TabPages.Insert(3, Bus_Settings_Tab)
            Else
                tab_Main.TabPages.Remove(Bus_Settings_Tab)
            End If
        End If

        If theBox Is cb_option_acceleration Then Option_acceleration()
        If theBox Is cb_option_speed Then Option_Speed()
        If theBox Is cb_option_trust Then Option_trust()
        If theBox Is cb_option_2_DO Then Option_2_additional_digital_outputs()
        If theBox Is cb_option_analog_output Then Option_analog_output()
        If theBox Is cb_option_slow_motion Then Option_slow_motion()
    End Sub

    ''' <summary>
    ''' Checks each option and mode box whose bit is set in option_value_vfc, the value read from
    ''' 613.54, and unchecks the others; their handlers then set up the window.
    ''' </summary>
    Private Sub calculate_value_to_option()
        Dim Boxes() As CheckBox = Option_Boxes()
        For i As Integer = 0 To Boxes.Length - 1
            Boxes(i).Checked = (CInt(option_value_vfc) And (1 << i)) <> 0
        Next
    End Sub

    Private Sub Show_Option_Fields(ByVal Option_Box As CheckBox, ByVal ParamArray Fields() As Control)
        For Each Field As Control In Fields
            Field.Visible = Option_Box.Checked
        Next
    End Sub

    Private Sub Option_acceleration()
        Show_Option_Fields(cb_option_acceleration, lbl_PME_Beschleunigung, txt_IW_PME_Beschleunigung, nud_PME_Beschleunigung,
                           lbl_PME_Verzoegerung, txt_IW_PME_Verzoegerung, nud_PME_Verzoegerung)
    End Sub

    Private Sub Option_Speed()
        Show_Option_Fields(cb_option_speed, lbl_PME_max_frequenz, txt_IW_PME_max_Frequenz, nud_PME_Max_Frequenz)
    End Sub

    Private Sub Option_trust()
        Show_Option_Fields(cb_option_trust, lbl_PME_max_Force, txt_IW_PME_max_Force, nud_PME_Max_Force)
    End Sub

    Private Sub Option_2_additional_digital_outputs()
        Show_Option_Fields(cb_option_2_DO, Label2, txt_IW_PME_Rueckmeldung_Vor_PosEingefahren, nud_PME_Rueckmeldung_VorPosEingefahren,
                           Label3, txt_IW_PME_Rueckmeldung_Vor_PosAusgefahren, nud_PME_Rueckmeldung_VorPosAusgefahren)
    End Sub

    Private Sub Option_analog_output()
        Show_Option_Fields(cb_option_analog_output, lbl_PME_Range_Aout, txt_IW_PME_Range_Aout, nud_PME_Range_Aout,
                           lbl_Comment_value_Range_Aout_0, lbl_Comment_value_Range_Aout_1,
                           lbl_PME_Rotation_Aout, txt_IW_PME_Rotation_Aout, nud_PME_Rotation_Aout,
                           lbl_Comment_value_rotation_0, lbl_Comment_value_rotation_1)
    End Sub

    Private Sub Option_slow_motion()
        Show_Option_Fields(cb_option_slow_motion, btnJogLeft_slow, btnJogRight_slow, tb_speed_slow)
    End Sub

End Class
