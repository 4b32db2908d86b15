' Edits the drive's actuator parameters on the form, using each read-back text box as the
' reference value for its edit control. The brake resistor power field turns yellow while it
' differs from its read-back text. Send converts each value to hex byte strings with
' Convert_Input_W or Convert_Input_DW and writes it with WriteParameterW or WriteParameterDW in a
' fixed order, then re-raises the option checkbox events through Transfer_Version_Optionpackets.
' Cancel copies the read-back texts into the controls. Send also sets the shared
' WELLETRA_MAX_Frequency and WELLETRA_MAX_Torque and uses option_value.
Imports System
Imports System.IO.Ports
Imports System.Drawing.Color

Partial Public Class frm_WelletraTool
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Marks the brake resistor power field yellow while its value differs from the read-back text,
    ''' and white once they match again, so the user can see which edit Send will write.
    ''' </summary>
    Private Sub nud_ParA_Bremsenwiderstand_Leistung_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_ParA_Bremsenwiderstand_Leistung.ValueChanged
        ' If the read-back text cannot be converted to a number (for example while it is still
        ' empty), the comparison fails, control jumps to the empty handler, and the colour stays
        ' as it was.
        On Error GoTo Err_Handler
        ' Noch keine Konvertierung und Weitergabe an den USB-Bus
        If Convert.ToDouble(nud_ParA_Bremsenwiderstand_Leistung.Value) <> txt_IW_ParA_Bremsenwiderstand_Leistung.Text Then
            ' Yellow is the same marker that Send and Cancel reset to white after they write or
            ' restore this field.
            nud_ParA_Bremsenwiderstand_Leistung.BackColor = Color.Yellow
        Else
            nud_ParA_Bremsenwiderstand_Leistung.BackColor = Color.White
        End If
        ' Exit Sub keeps the normal path from running into the handler label.
        Exit Sub
Err_Handler:
    End Sub

  
    ''' <summary>
    ''' Sends the edited parameters to the device. Most fields are written only when they differ
    ''' from their read-back text box, and are then reset to white. An error in any step jumps to
    ''' the handler and ends the send with a message. Writes already made stay on the device, and
    ''' later fields keep their yellow colour.
    ''' </summary>
    Private Sub cbt_WelletraSett_Send_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbt_WelletraSett_Send.Click
        ' Hier werden alle WELLETRA-Parameter an den USB-Bus weitergegeben
        On Error GoTo Err_Handler
        ' These four strings are shared by every conversion and write below. Each Convert_Input
        ' call overwrites them before its write, so the values from one parameter never reach the
        ' next.
        Dim strByte_1 As String = ""
        Dim strByte_2 As String = ""
        Dim strByte_3 As String = ""
        Dim strByte_4 As String = ""

        ' Encoderversorgung aktivieren wenn Encoder-Option ausgewählt ist
        ' Encoder nicht aktivieren, wenn selbst angetrieben
        ' 03.02.2017
        '**************************************************************************
        If Type_of_FC = 5 Then
            ' Worked example: Val("32")*1 = 32, Hex gives "20" (length 2), so the high string is
            ' "0" and the low string is "20" for parameter 515, index 0. The write to 515 comes
            ' before the write to 514.
            Convert_Input_W("32", 1, strByte_1, strByte_2)
            WriteParameterW(515, 0, strByte_1, strByte_2)

            ' "5" becomes Hex "5" (length 1), so the strings are "0" and "5" for parameter 514.
            Convert_Input_W("5", 1, strByte_1, strByte_2)
            WriteParameterW(514, 0, strByte_1, strByte_2)
        End If

        ' Elektronisches Übersetzen, nur bei OE2 '
        '******************************************************************
        If cb_FC_205E.Checked = True Then
            ' Unchecking and re-checking raises CheckedChanged twice and leaves the box checked,
            ' so any handler attached to this box runs again before the send goes on.
            cb_FC_205E.Checked = False
            cb_FC_205E.Checked = True
            ' Writes 2 to parameter 613, index 25.
            Convert_Input_DW(2, 1, strByte_1, strByte_2, strByte_3, strByte_4)
            WriteParameterDW(613, 25, strByte_1, strByte_2, strByte_3, strByte_4)      ' Type of Motion
        End If


        ' Getriebestufen wählen wenn nur nur Option aktiv (SG noch nicht)
        ' Abfrage muss hier nochmals aktiviert werden.
        '******************************************************************
        If cb_FC_535E.Checked = True Then
            ' The same uncheck/re-check toggle re-raises this box's CheckedChanged handlers.
            cb_FC_535E.Checked = False
            cb_FC_535E.Checked = True
            ' Writes 5 to the same address 613, index 25. Because this block runs after the one
            ' above, 5 is the later of the two writes when both boxes are checked.
            Convert_Input_DW(5, 1, strByte_1, strByte_2, strByte_3, strByte_4)
            WriteParameterDW(613, 25, strByte_1, strByte_2, strByte_3, strByte_4)      ' Getreibespreizung
        End If

        ' Error   03.02.2017
        '**************************************************************************
             ' Minimum Position
            '***************************************************************************
        If nud_ParA_min_Pos.Value <> txt_IW_ParA_min_Pos.Text Then
            ' Only a value that differs from the read-back text is sent. The comparison converts
            ' the text to a number, so text that cannot be converted jumps to the handler. Scaled
            ' by 1000 and written to 616, index 0.
            Convert_Input_DW(nud_ParA_min_Pos.Text, 1000, strByte_1, strByte_2, strByte_3, strByte_4)
            WriteParameterDW(616, 0, strByte_1, strByte_2, strByte_3, strByte_4)
            nud_ParA_min_Pos.BackColor = Color.White
        End If

        ' offset + position 13.06.2017
        if nud_off_abs_min_pos.Value <> txt_IW_ParA_min_Pos_Offset.Text Then
            ' The minimum position offset is scaled by 1000 and goes to 613, index 55.
            Convert_Input_DW(nud_off_abs_min_pos.Text, 1000, strByte_1, strByte_2, strByte_3, strByte_4)
            WriteParameterDW(613, 55, strByte_1, strByte_2, strByte_3, strByte_4)
            nud_off_abs_min_pos.BackColor = Color.White
        End If
             '**************************************************************************
             ' Maximum Position
            '***************************************************************************
        If nud_ParA_max_Pos.Value <> txt_IW_ParA_max_Pos.Text Then
            ' The maximum position is scaled by 1000 and written to 615, index 0.
            Convert_Input_DW(nud_ParA_max_Pos.Value, 1000, strByte_1, strByte_2, strByte_3, strByte_4)'return sign = ,
            WriteParameterDW(615, 0, strByte_1, strByte_2, strByte_3, strByte_4)
            nud_ParA_max_Pos.BackColor = Color.White
        End If
        
          ' offset + position 13.06.2017
        if nud_off_abs_max_pos.Value <> txt_IW_ParA_max_Pos_Offset.Text Then
            ' The maximum position offset is scaled by 1000 and goes to 613, index 56.
            Convert_Input_DW(nud_off_abs_max_pos.Text, 1000, strByte_1, strByte_2, strByte_3, strByte_4)
            WriteParameterDW(613, 56, strByte_1, strByte_2, strByte_3, strByte_4)
            nud_off_abs_max_pos.BackColor = Color.White
        End If

            '**************************************************************************

        ' Minimum Frequency
        If nud_ParA_min_Frequenz.Value <> txt_IW_ParA_min_Frequenz.Text Then
            ' The Decimal value is passed as a string, and Convert_Input_W turns a comma into a
            ' dot first. Example: 12.5 * 10 = 125, Hex "7D", giving the strings "0" and "7D" for
            ' parameter 104.
            Convert_Input_W(nud_ParA_min_Frequenz.Value, 10, strByte_1, strByte_2)
            WriteParameterW(104, 0, strByte_1, strByte_2)
            nud_ParA_min_Frequenz.BackColor = Color.White
        End If

        ' Caps both speed text boxes at the new maximum frequency. With a maximum of 50 and a fast
        ' speed of "60", the text becomes 50. Val of an empty text is 0, so an empty box is left
        ' unchanged.
        If nud_ParA_max_Frequenz.Value < Val(tb_speed_fast.Text) Then tb_speed_fast.Text = nud_ParA_max_Frequenz.Value
        If nud_ParA_max_Frequenz.Value < Val(tb_speed_slow.Text) Then tb_speed_slow.Text = nud_ParA_max_Frequenz.Value

        ' Maximum Frequency
        ' vorher multiplizieren mit 10 wegen der Auflösung
        Convert_Input_W(nud_ParA_max_Frequenz.Text, 10, strByte_1, strByte_2)
        ' Unlike the fields around it, the maximum frequency is written on every send, whether or
        ' not it differs from its read-back text.
        WriteParameterW(105, 0, strByte_1, strByte_2)
   
        ' Variable der maximalen Frequency belegen
        '**************************************************************************
        WELLETRA_MAX_Frequency = nud_ParA_max_Frequenz.Value
        ' The same maximum frequency is also written as a double word with factor 10000 to 613,
        ' index 23, after the shared variable is set.
        Convert_Input_DW(nud_ParA_max_Frequenz.Text, 10000, strByte_1, strByte_2, strByte_3, strByte_4)
        WriteParameterDW(613, 23, strByte_1, strByte_2, strByte_3, strByte_4)
   
        ' The field is reset to white only after both writes succeed. An error in either write
        ' skips this line.
        nud_ParA_max_Frequenz.BackColor = Color.White

        ' Maximum Torque
     Convert_Input_W(nud_ParA_Drehmoment.Text, 1, strByte_1, strByte_2)
        ' The maximum torque is also written on every send, as a word to parameter 112 with factor
        ' 1.
        WriteParameterW(112, 0, strByte_1, strByte_2)
    
        ' Variable der maximalen Torque belegen
        '**************************************************************************
        WELLETRA_MAX_Torque = nud_ParA_Drehmoment.Value
        ' The torque is also written as a double word with factor 1000 to 613, index 24.
        Convert_Input_DW(nud_ParA_Drehmoment.Text, 1000, strByte_1, strByte_2, strByte_3, strByte_4)
        WriteParameterDW(613, 24, strByte_1, strByte_2, strByte_3, strByte_4)
        nud_ParA_Drehmoment.BackColor = Color.White

        ' Motor Data
        '**************************************************************************
        If nud_ParA_M_Nennfrequenz.Value <> txt_IW_ParA_M_Nennfrequenz.Text Then
            ' The rated frequency is scaled by 10, so 50 becomes 500, Hex "1F4" (length 3), giving
            ' the strings "1" and "F4" for parameter 201.
            Convert_Input_W(nud_ParA_M_Nennfrequenz.Text, 10, strByte_1, strByte_2)
            WriteParameterW(201, 0, strByte_1, strByte_2)
            nud_ParA_M_Nennfrequenz.BackColor = Color.White
        End If

        If nud_ParA_M_Nenndrehzahl.Value <> txt_IW_ParA_M_Nenndrehzahl.Text Then
            ' Rated speed, factor 1, written to 202.
            Convert_Input_W(nud_ParA_M_Nenndrehzahl.Text, 1, strByte_1, strByte_2)
            WriteParameterW(202, 0, strByte_1, strByte_2)
            nud_ParA_M_Nenndrehzahl.BackColor = Color.White
        End If

        If nud_ParA_M_Nennstrom.Value <> txt_IW_ParA_M_Nennstrom.Text Then
            ' Rated current, factor 10, written to 203.
            Convert_Input_W(nud_ParA_M_Nennstrom.Text, 10, strByte_1, strByte_2)
            WriteParameterW(203, 0, strByte_1, strByte_2)
            nud_ParA_M_Nennstrom.BackColor = Color.White
        End If

        If nud_ParA_M_Nennspannung.Value <> txt_IW_ParA_M_Nennspannung.Text Then
            ' Rated voltage, factor 1, written to 204.
            Convert_Input_W(nud_ParA_M_Nennspannung.Text, 1, strByte_1, strByte_2)
            WriteParameterW(204, 0, strByte_1, strByte_2)
            nud_ParA_M_Nennspannung.BackColor = Color.White
        End If

        If nud_ParA_M_Nennleistung.Value <> txt_IW_ParA_M_Nennleistung.Text Then
            ' Rated power, factor 100, written to 205. Any value above 327.67 goes past the Short
            ' range in Convert_Input_W and raises an overflow, which ends the send in the handler.
            Convert_Input_W(nud_ParA_M_Nennleistung.Text, 100, strByte_1, strByte_2)
            WriteParameterW(205, 0, strByte_1, strByte_2)
            nud_ParA_M_Nennleistung.BackColor = Color.White
        End If

        If nud_ParA_M_cos_phi.Value <> txt_IW_ParA_M_cos_phi.Text Then
            ' cos phi uses factor 100: 0.85 becomes 85, Hex "55", giving "0" and "55" for
            ' parameter 206.
            Convert_Input_W(nud_ParA_M_cos_phi.Text, 100, strByte_1, strByte_2)
            WriteParameterW(206, 0, strByte_1, strByte_2)
            nud_ParA_M_cos_phi.BackColor = Color.White
        End If

          '03.02.2017
        If cbo_ParA_M_Motorschaltung.Text <> txt_IW_ParA_M_Motorschaltung.Text Then
            ' The comparison uses the item text, but the value sent is SelectedIndex. With no item
            ' selected the index is -1, and Hex of Short -1 is "FFFF", so "FF" and "FF" are
            ' written to 207.
            Convert_Input_W(cbo_ParA_M_Motorschaltung.SelectedIndex, 1, strByte_1, strByte_2)
            WriteParameterW(207, 0, strByte_1, strByte_2)
            cbo_ParA_M_Motorschaltung.BackColor = Color.White
        End If

        If nud_ParA_M_Stator_Widerstand.Value <> txt_IW_ParA_M_Stator_Widerstand.Text Then
            Convert_Input_W(nud_ParA_M_Stator_Widerstand.Text, 100, strByte_1, strByte_2)
            WriteParameterW(208, 0, strByte_1, strByte_2)
            nud_ParA_M_Stator_Widerstand.BackColor = Color.White
        End If

        If nud_ParA_G_Uebersetzung.Value <> txt_IW_ParA_G_Uebersetzung.Text Then
            ' The gear ratios use index 2 of parameters 607 and 608. The encoder-to-motor ratios
            ' below use index 1 of the same parameters.
            Convert_Input_W(nud_ParA_G_Uebersetzung.Text, 1, strByte_1, strByte_2)
            WriteParameterW(607, 2, strByte_1, strByte_2)
            nud_ParA_G_Uebersetzung.BackColor = Color.White
        End If

        If nud_ParA_G_Untersetzung.Value <> txt_IW_ParA_G_Untersetzung.Text Then
            Convert_Input_W(nud_ParA_G_Untersetzung.Text, 1, strByte_1, strByte_2)
            WriteParameterW(608, 2, strByte_1, strByte_2)
            nud_ParA_G_Untersetzung.BackColor = Color.White
        End If

        If nud_ParA_Geber_Motor_Uebersetzung.Value <> txt_IW_ParA_Geber_Motor_Uebersetzung.Text Then
            Convert_Input_W(nud_ParA_Geber_Motor_Uebersetzung.Text, 1, strByte_1, strByte_2)
            WriteParameterW(607, 1, strByte_1, strByte_2)
            nud_ParA_Geber_Motor_Uebersetzung.BackColor = Color.White
        End If

        If nud_ParA_Geber_Motor_Untersetzung.Value <> txt_IW_ParA_Geber_Motor_Untersetzung.Text Then
            Convert_Input_W(nud_ParA_Geber_Motor_Untersetzung.Text, 1, strByte_1, strByte_2)
            WriteParameterW(608, 1, strByte_1, strByte_2)
            nud_ParA_Geber_Motor_Untersetzung.BackColor = Color.White
        End If

        If cbo_ParA_Rotation_A_B.Text <> txt_IW_ParA_Rotation_A_B.Text Then
            ' Unlike the other combo boxes, this one sends its item text. Val reads only the
            ' leading number, so a text with no leading digits is sent as 0 to parameter 301.
            Convert_Input_W(cbo_ParA_Rotation_A_B.Text, 1, strByte_1, strByte_2)
            WriteParameterW(301, 0, strByte_1, strByte_2)
            cbo_ParA_Rotation_A_B.BackColor = Color.White
        End If

          '03.02.2017
        If cbo_ParA_Motor_Parameteridentifikation.Text <> txt_IW_ParA_Motor_Parameteridentifikation.Text Then
            ' Sends the selected item's index, not its text, to parameter 220.
            Convert_Input_W(cbo_ParA_Motor_Parameteridentifikation.SelectedIndex, 1, strByte_1, strByte_2)
            WriteParameterW(220, 0, strByte_1, strByte_2)
            cbo_ParA_Motor_Parameteridentifikation.BackColor = Color.White
        End If


         '03.02.2017
        If cbo_ParA_Motor_Parameteridentifikation.Text <> txt_IW_ParA_Motor_Parameteridentifikation.Text Then
            Convert_Input_W(cbo_ParA_Motor_Parameteridentifikation.SelectedIndex, 1, strByte_1, strByte_2)
            WriteParameterW(220, 0, strByte_1, strByte_2)
            cbo_ParA_Motor_Parameteridentifikation.BackColor = Color.White
        End If


        ' Resistor Data
        '*****************************
        If nud_ParA_Bremsenwiderstand_Chopper.Value <> txt_IW_ParA_Bremsenwiderstand_Chopper.Text Then
            ' The chopper and resistance values use factor 1 and go to 555 and 556.
            Convert_Input_W(nud_ParA_Bremsenwiderstand_Chopper.Text, 1, strByte_1, strByte_2)
            WriteParameterW(555, 0, strByte_1, strByte_2)
            nud_ParA_Bremsenwiderstand_Chopper.BackColor = Color.White
        End If

        If nud_ParA_Bremsenwiderstand_Wert.Value <> txt_IW_ParA_Bremsenwiderstand_Wert.Text Then
            Convert_Input_W(nud_ParA_Bremsenwiderstand_Wert.Text, 1, strByte_1, strByte_2)
            WriteParameterW(556, 0, strByte_1, strByte_2)
            nud_ParA_Bremsenwiderstand_Wert.BackColor = Color.White
        End If

        If nud_ParA_Bremsenwiderstand_Leistung.Value <> txt_IW_ParA_Bremsenwiderstand_Leistung.Text Then
            ' Brake resistor power uses factor 100 and goes to 557. Resetting to white here
            ' matches what its ValueChanged handler shows once the read-back text is refreshed.
            Convert_Input_W(nud_ParA_Bremsenwiderstand_Leistung.Text, 100, strByte_1, strByte_2)
            WriteParameterW(557, 0, strByte_1, strByte_2)
            nud_ParA_Bremsenwiderstand_Leistung.BackColor = Color.White
        End If

        ' Speichermodus
        '*****************************
        If nud_ParA_SpeicherMode.Value <> txt_IW_ParA_SpeicherMode.Text Then
            ' Storage mode, factor 1, written to 560.
            Convert_Input_W(nud_ParA_SpeicherMode.Text, 1, strByte_1, strByte_2)
            WriteParameterW(560, 0, strByte_1, strByte_2)
            nud_ParA_SpeicherMode.BackColor = Color.White
        End If


        ' Rückrufwert für die Optionen schreiben und dann die Optionen schicken.
        Convert_Input_DW(option_value, 1000, strByte_1, strByte_2, strByte_3, strByte_4)
        ' option_value is scaled by 1000 and written to 613, index 54, before the option
        ' checkboxes are re-raised.
        WriteParameterDW(613, 54, strByte_1, strByte_2, strByte_3, strByte_4)

        ' This sub has no handler of its own, so an error raised in it or in the CheckedChanged
        ' handlers it triggers comes back to this method's handler and shows the message.
        Transfer_Version_Optionpackets()

        ' Exit Sub stops a successful send from falling through to the error message.
        Exit Sub
' Errors end here with a message.
Err_Handler:
        ' Err.Description names the failure. Writes sent before the failure are not undone.
        MsgBox("Sending stopped by an error: " & Err.Description & vbNewLine & "The parameters after it were not written.")
    End Sub

    ''' <summary>
    ''' Re-raises the CheckedChanged handlers of the option checkboxes and leaves each box in the
    ''' state it had before. The first four boxes and the last two are toggled only when checked.
    ''' The six cb_option_ boxes in the middle are toggled in both states.
    ''' </summary>
    Private Sub Transfer_Version_Optionpackets()
        ' Each state is saved before the first assignment, because that assignment changes Checked
        ' and would otherwise change which branch runs.
        Dim Status_Checkbox As Boolean
        Status_Checkbox = cb_2_prog_positions.Checked
        ' Menüpunkt aktivieren
        If Status_Checkbox = True Then
            ' False then True gives two changes, so CheckedChanged fires twice and the box ends
            ' checked.
            cb_2_prog_positions.Checked = False
            cb_2_prog_positions.Checked = True
        End If

        ' Same pattern: toggled only when the box is checked.
        Status_Checkbox = cb_8_prog_positions.Checked
        ' Menüpunkt aktivieren
        If Status_Checkbox = True Then
            cb_8_prog_positions.Checked = False
            cb_8_prog_positions.Checked = True
        End If

        ' Same pattern: toggled only when the box is checked.
        Status_Checkbox = cb_analog_setpoint.Checked
        ' Menüpunkt aktivieren
        If Status_Checkbox = True Then
            cb_analog_setpoint.Checked = False
            cb_analog_setpoint.Checked = True
        End If

        ' Same pattern: toggled only when the box is checked.
        Status_Checkbox = cb_trust_controlled.Checked
        ' Menüpunkt aktivieren
        If Status_Checkbox = True Then
            cb_trust_controlled.Checked = False
            cb_trust_controlled.Checked = True
        End If

        ' From here on, an unchecked box is also toggled, True then False, so its handlers run for
        ' the unchecked state too and the box ends unchecked.
        Status_Checkbox = cb_option_2_DO.Checked
        ' Menüpunkt aktivieren
        If Status_Checkbox = True Then
            cb_option_2_DO.Checked = False
            cb_option_2_DO.Checked = True
        Else
            cb_option_2_DO.Checked = True
            cb_option_2_DO.Checked = False
        End If

        ' Toggled in both states, keeping its original value.
        Status_Checkbox = cb_option_speed.Checked
        ' Menüpunkt aktivieren
        If Status_Checkbox = True Then
            cb_option_speed.Checked = False
            cb_option_speed.Checked = True
        Else
            cb_option_speed.Checked = True
            cb_option_speed.Checked = False
        End If

        ' Toggled in both states, keeping its original value.
        Status_Checkbox = cb_option_acceleration.Checked
        ' Menüpunkt aktivieren
        If Status_Checkbox = True Then
            cb_option_acceleration.Checked = False
            cb_option_acceleration.Checked = True
        Else
            cb_option_acceleration.Checked = True
            cb_option_acceleration.Checked = False
        End If

        ' Toggled in both states, keeping its original value.
        Status_Checkbox = cb_option_trust.Checked
        ' Menüpunkt aktivieren
        If Status_Checkbox = True Then
            cb_option_trust.Checked = False
            cb_option_trust.Checked = True
        Else
            cb_option_trust.Checked = True
            cb_option_trust.Checked = False
        End If

        ' Toggled in both states, keeping its original value.
        Status_Checkbox = cb_option_slow_motion.Checked
        ' Menüpunkt aktivieren
        If Status_Checkbox = True Then
            cb_option_slow_motion.Checked = False
            cb_option_slow_motion.Checked = True
        Else
            cb_option_slow_motion.Checked = True
            cb_option_slow_motion.Checked = False
        End If

        ' Toggled in both states, keeping its original value.
        Status_Checkbox = cb_option_analog_output.Checked
        ' Menüpunkt aktivieren
        If Status_Checkbox = True Then
            cb_option_analog_output.Checked = False
            cb_option_analog_output.Checked = True
        Else
            cb_option_analog_output.Checked = True
            cb_option_analog_output.Checked = False
        End If

        ' The last two boxes go back to toggling only when checked.
        Status_Checkbox = cb_option_Digital_Output_Error.Checked
        ' Menüpunkt aktivieren
        If Status_Checkbox = True Then
            cb_option_Digital_Output_Error.Checked = False
            cb_option_Digital_Output_Error.Checked = True
        End If

        ' Toggled only when checked, like the first four.
        Status_Checkbox = cb_option_Digital_Output_In_Position.Checked
        ' Menüpunkt aktivieren
        If Status_Checkbox = True Then
            cb_option_Digital_Output_In_Position.Checked = False
            cb_option_Digital_Output_In_Position.Checked = True
        End If

    End Sub

    ''' <summary>
    ''' Restores every field from its read-back text box and sets it back to white. Errors jump to
    ''' the handler, which names them. Fields after the failing one keep their edited values and
    ''' colours.
    ''' </summary>
    Private Sub cbt_WelletraSett_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbt_WelletraSett_Cancel.Click
        ' Änderungen ablehnen für alle Parameter
        '*****************************************************
        On Error GoTo Err_Handler

        ' The colour is reset before the value. Assigning the read-back text converts it to
        ' Decimal, and a text that cannot be converted, or a value outside the control's Minimum
        ' and Maximum, raises an error that ends Cancel in the handler.
        nud_ParA_min_Pos.BackColor = Color.White
        nud_ParA_min_Pos.Value = txt_IW_ParA_min_Pos.Text
        
        nud_off_abs_min_pos.BackColor = Color.White
        nud_off_abs_min_pos.Value = txt_IW_ParA_min_Pos_Offset.Text

        nud_ParA_max_Pos.BackColor = Color.White
        nud_ParA_max_Pos.Value = txt_IW_ParA_max_Pos.Text
        
        nud_off_abs_max_pos.BackColor = Color.White
        nud_off_abs_max_pos.Value = txt_IW_ParA_max_Pos_Offset.Text

        nud_ParA_min_Frequenz.BackColor = Color.White
        nud_ParA_min_Frequenz.Value = txt_IW_ParA_min_Frequenz.Text

        nud_ParA_max_Frequenz.BackColor = Color.White
        ' Cancel restores the maximum frequency field but does not change WELLETRA_MAX_Frequency,
        ' which holds the value from the last Send.
        nud_ParA_max_Frequenz.Value = txt_IW_ParA_max_Frequenz.Text

        nud_ParA_Drehmoment.BackColor = Color.White
        nud_ParA_Drehmoment.Value = txt_IW_ParA_Drehmoment.Text

        nud_ParA_M_Nennfrequenz.BackColor = Color.White
        nud_ParA_M_Nennfrequenz.Value = txt_IW_ParA_M_Nennfrequenz.Text

        nud_ParA_M_Nenndrehzahl.BackColor = Color.White
        nud_ParA_M_Nenndrehzahl.Value = txt_IW_ParA_M_Nenndrehzahl.Text

        nud_ParA_M_Nennstrom.BackColor = Color.White
        nud_ParA_M_Nennstrom.Value = txt_IW_ParA_M_Nennstrom.Text

        nud_ParA_M_Nennspannung.BackColor = Color.White
        nud_ParA_M_Nennspannung.Value = txt_IW_ParA_M_Nennspannung.Text

        nud_ParA_M_Nennleistung.BackColor = Color.White
        nud_ParA_M_Nennleistung.Value = txt_IW_ParA_M_Nennleistung.Text

        nud_ParA_M_cos_phi.BackColor = Color.White
        nud_ParA_M_cos_phi.Value = txt_IW_ParA_M_cos_phi.Text

        cbo_ParA_M_Motorschaltung.BackColor = Color.White
        ' Clearing Text first leaves an empty edit portion, so assigning SelectedText places the
        ' read-back text as the whole text instead of replacing only a highlighted part.
        cbo_ParA_M_Motorschaltung.Text = ""
        cbo_ParA_M_Motorschaltung.SelectedText = txt_IW_ParA_M_Motorschaltung.Text

        nud_ParA_M_Stator_Widerstand.BackColor = Color.White
        nud_ParA_M_Stator_Widerstand.Value = txt_IW_ParA_M_Stator_Widerstand.Text

        nud_ParA_G_Uebersetzung.BackColor = Color.White
        nud_ParA_G_Uebersetzung.Value = txt_IW_ParA_G_Uebersetzung.Text

        nud_ParA_G_Untersetzung.BackColor = Color.White
        nud_ParA_G_Untersetzung.Value = txt_IW_ParA_G_Untersetzung.Text

        nud_ParA_Geber_Motor_Uebersetzung.BackColor = Color.White
        nud_ParA_Geber_Motor_Uebersetzung.Value = txt_IW_ParA_Geber_Motor_Uebersetzung.Text

        nud_ParA_Geber_Motor_Untersetzung.BackColor = Color.White
        nud_ParA_Geber_Motor_Untersetzung.Value = txt_IW_ParA_Geber_Motor_Untersetzung.Text

        cbo_ParA_Rotation_A_B.BackColor = Color.White
        ' The read value is one of the item texts, so setting Text selects that item.
        cbo_ParA_Rotation_A_B.Text = txt_IW_ParA_Rotation_A_B.Text

        cbo_ParA_Motor_Parameteridentifikation.BackColor = Color.White
        ' Cleared before SelectedText for the same reason as the motor connection combo box.
        cbo_ParA_Motor_Parameteridentifikation.Text = ""
        cbo_ParA_Motor_Parameteridentifikation.SelectedText = txt_IW_ParA_Motor_Parameteridentifikation.Text

        nud_ParA_SpeicherMode.BackColor = Color.White
        nud_ParA_SpeicherMode.Value = txt_IW_ParA_SpeicherMode.Text

        nud_ParA_Bremsenwiderstand_Chopper.BackColor = Color.White
        nud_ParA_Bremsenwiderstand_Chopper.Value = txt_IW_ParA_Bremsenwiderstand_Chopper.Text

        nud_ParA_Bremsenwiderstand_Wert.BackColor = Color.White
        nud_ParA_Bremsenwiderstand_Wert.Value = txt_IW_ParA_Bremsenwiderstand_Wert.Text

        nud_ParA_Bremsenwiderstand_Leistung.BackColor = Color.White
        ' Setting Value raises ValueChanged when the value changes. The handler above then
        ' compares the restored value with the read-back text and keeps the field white.
        nud_ParA_Bremsenwiderstand_Leistung.Value = txt_IW_ParA_Bremsenwiderstand_Leistung.Text

        ' Exit Sub keeps a completed restore from falling through to the message.
        Exit Sub
Err_Handler:
        ' Err.Description names the failure. Fields restored before the error keep their read-back
        ' values.
        MsgBox("Cancel stopped by an error: " & Err.Description & vbNewLine & "The fields after it keep their edited values.")
    End Sub

    ''' <summary>
    ''' Scales the input into a 16-bit Short and splits its hex form into a high and a low byte
    ''' string through the two ByRef parameters. The high string carries no leading zero.
    ''' </summary>
    Private Sub Convert_Input_W(ByVal Eingabewert As String, ByVal Faktor As Integer, ByRef Wert_1W As String, ByRef Wert_2W As String)
        ' Input wird in 2 W-Werte konvertiert
        '*********************************************************************
        Dim i As Short
        ' x holds the hex digits of the scaled value, at most four of them.
        Dim x As String

        ' The comma is replaced because Val reads only a dot as the decimal separator: Val("12,5")
        ' is 12, while Val("12.5") is 12.5. Assigning to Short rounds to the nearest even value
        ' (12.25*10 = 122.5 becomes 122). Results outside -32768 to 32767 raise an overflow error,
        ' which the caller's handler catches.
        i = Val(Replace(Eingabewert, ",", ".")) * Faktor
        ' Hex of a negative Short gives four digits in two's complement, so -1 becomes "FFFF".
        x = Hex(i)
        ' Keeps at most the last four hex digits.
        x = Microsoft.VisualBasic.Right(x, 4)
        Wert_1W = "0"
        Wert_2W = "0"
        ' Four digits split two and two: 0x1234 gives "12" and "34".
        If Len(x) = 4 Then
            Wert_1W = Mid(x, 1, 2)
            Wert_2W = Mid(x, 3, 2)
        End If
        ' Three digits: the first digit is the high byte, so 500 (1F4) gives "1" and "F4".
        If Len(x) = 3 Then
            Wert_1W = Mid(x, 1, 1)
            Wert_2W = Mid(x, 2, 2)
        End If

        ' Two digits fill only the low byte, and the high byte is "0".
        If Len(x) = 2 Then
            Wert_1W = "0"
            Wert_2W = Mid(x, 1, 2)
        End If
        ' One digit, including zero, which Hex writes as "0": the high byte is "0" and the low
        ' byte is that digit.
        If Len(x) = 1 Then
            Wert_1W = "0"
            Wert_2W = Mid(x, 1, 1)
        End If
    End Sub
End Class
