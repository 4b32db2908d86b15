' Sends the fieldbus setup chosen in the form to the drive, and colours edit boxes by whether they
' match the values read back. cbt_BusPara_Send_Click converts each selection with Convert_Input_W
' and writes it with WriteParameterW. It picks parameter numbers and subindexes by Type_of_FC,
' then whitens each box it has sent. The control-word source handler writes parameter 610 from the
' selected source and the positioning check boxes. The remaining handlers show or hide the
' advanced bus diagnostics, or turn an edit box yellow when it differs from its txt_IW_ read-back
' box and white when it matches.
Option Explicit On


Partial Public Class frm_WelletraTool
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sends every bus selection to the drive in a fixed order. On any error, control jumps to
    ''' weiter, which names it, and the remaining writes are skipped. Writes already sent stay on
    ''' the device, and their boxes stay white.
    ''' </summary>
    Private Sub cbt_BusPara_Send_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbt_BusPara_Send.Click
        'bustelegramme umrechnen und senden.
        On Error GoTo weiter
        ' The two strings carry each converted value from Convert_Input_W into the WriteParameterW
        ' calls after it. A write therefore always sends the result of the most recent conversion
        ' before it.
        Dim strByte_1 As String = ""
        Dim strByte_2 As String = ""

        'hier die busbefehle ausgeben
        If Type_of_FC = 2 Or Type_of_FC = 5 Then
            ' Type_of_FC selects the parameter layout. With 2, the three setpoints go to 546 at
            ' subindexes 0, 4 and 8. With 5, they go to 546, 547 and 548 at subindex 0. Any other
            ' value skips every setpoint and actual-value write and sends only the status word,
            ' control word, 600 and 560 parts further down; those setpoint and actual-value boxes
            ' then keep their colour.
            Convert_Input_W(cb_BusSetPoint_1.SelectedIndex, 1, strByte_1, strByte_2)
            ' Each selection is sent as its list index, not its text, so reordering the items in
            ' the combo box changes what is written.
            WriteParameterW(546, 0, strByte_1, strByte_2)

            ' The box is whitened only after the 546 write has returned. If that write raises an
            ' error, control jumps to weiter before this line and the colour stays as it was.
            cb_BusSetPoint_1.BackColor = Color.White

            ' This reuses the byte strings from the write to 546 above, so 613 subindex 26
            ' receives the same setpoint 1 values. Subindexes 27 and 28 follow setpoints 2 and 3
            ' the same way.
            WriteParameterW(613, 26, strByte_1, strByte_2)
        End If

        ' Types 2 and 5 need separate blocks for setpoint 2 because they address different
        ' parameters. Both still mirror the value into 613 subindex 27.
        If Type_of_FC = 2 Then
            Convert_Input_W(cb_BusSetPoint_2.SelectedIndex, 1, strByte_1, strByte_2)
            WriteParameterW(546, 4, strByte_1, strByte_2)

            cb_BusSetPoint_2.BackColor = Color.White

            WriteParameterW(613, 27, strByte_1, strByte_2)
        End If

        If Type_of_FC = 5 Then
            Convert_Input_W(cb_BusSetPoint_2.SelectedIndex, 1, strByte_1, strByte_2)
            ' Type 5 puts setpoint 2 in its own parameter 547 at subindex 0, rather than at a
            ' subindex of 546.
            WriteParameterW(547, 0, strByte_1, strByte_2)

            cb_BusSetPoint_2.BackColor = Color.White

            WriteParameterW(613, 27, strByte_1, strByte_2)
        End If

        If Type_of_FC = 2 Then
            Convert_Input_W(cb_BusSetPoint_3.SelectedIndex, 1, strByte_1, strByte_2)
            WriteParameterW(546, 8, strByte_1, strByte_2)

            cb_BusSetPoint_3.BackColor = Color.White

            WriteParameterW(613, 28, strByte_1, strByte_2)
        End If

        If Type_of_FC = 5 Then
            Convert_Input_W(cb_BusSetPoint_3.SelectedIndex, 1, strByte_1, strByte_2)
            ' Type 5 uses parameter 548 for setpoint 3. Type 2 uses subindex 8 of 546 in the block
            ' above.
            WriteParameterW(548, 0, strByte_1, strByte_2)

            cb_BusSetPoint_3.BackColor = Color.White

            WriteParameterW(613, 28, strByte_1, strByte_2)
        End If

        If Type_of_FC = 2 Or Type_of_FC = 5 Then
            ' Actual value 1 goes to 543 subindex 0 for both types. Values 2 and 3 follow the same
            ' split as the setpoints: 543 subindexes 4 and 8 for type 2, and 544 and 545 for type
            ' 5. Unlike the setpoints, the actual values get no copy in 613.
            Convert_Input_W(cb_Actual_Bus_Value1.SelectedIndex, 1, strByte_1, strByte_2)
            WriteParameterW(543, 0, strByte_1, strByte_2)

            cb_Actual_Bus_Value1.BackColor = Color.White
        End If

        If Type_of_FC = 2 Then
            Convert_Input_W(cb_Actual_Bus_Value2.SelectedIndex, 1, strByte_1, strByte_2)
            WriteParameterW(543, 4, strByte_1, strByte_2)

            cb_Actual_Bus_Value2.BackColor = Color.White
        End If

        If Type_of_FC = 5 Then
            Convert_Input_W(cb_Actual_Bus_Value2.SelectedIndex, 1, strByte_1, strByte_2)
            WriteParameterW(544, 0, strByte_1, strByte_2)

            cb_Actual_Bus_Value2.BackColor = Color.White
        End If

        If Type_of_FC = 2 Then
            Convert_Input_W(cb_Actual_Bus_Value3.SelectedIndex, 1, strByte_1, strByte_2)
            WriteParameterW(543, 8, strByte_1, strByte_2)

            cb_Actual_Bus_Value3.BackColor = Color.White
        End If

        If Type_of_FC = 5 Then
            Convert_Input_W(cb_Actual_Bus_Value3.SelectedIndex, 1, strByte_1, strByte_2)
            WriteParameterW(545, 0, strByte_1, strByte_2)

            cb_Actual_Bus_Value3.BackColor = Color.White
        End If

        ' The writes from here on run for every Type_of_FC. The functions for status-word bits 10
        ' and 13 go to 481 at subindexes 8 and 9.
        Convert_Input_W(cb_Function_Statusword_Bit10.SelectedIndex, 1, strByte_1, strByte_2)
        WriteParameterW(481, 8, strByte_1, strByte_2)
        cb_Function_Statusword_Bit10.BackColor = Color.White
        Convert_Input_W(cb_Function_Statusword_Bit13.SelectedIndex, 1, strByte_1, strByte_2)
        WriteParameterW(481, 9, strByte_1, strByte_2)
        cb_Function_Statusword_Bit13.BackColor = Color.White

        ' The control-word source is written to 509 before 509 is read back below. The 600
        ' decision then uses what that read leaves in the form.
        Convert_Input_W(cb_Source_Controlword.SelectedIndex, 1, strByte_1, strByte_2)
        WriteParameterW(509, 0, strByte_1, strByte_2)
        cb_Source_Controlword.BackColor = Color.White

        ' Subindex 52 of 613 gets the byte strings just used for the control-word source.
        WriteParameterW(613, 52, strByte_1, strByte_2)

        ' If this read changes cb_IW_Source_Controlword.SelectedIndex, its SelectedIndexChanged
        ' handler below runs and writes 610 before the 600 write here.
        ReadParameterDW(509, 0, 1, cb_IW_Source_Controlword.SelectedIndex)

        ' And and Or both evaluate every operand. Parameter 600 gets 2 only when the read-back
        ' source index is 3 or more and at least one read-back setpoint index is 1. For example,
        ' index 4 with setpoint 2 at 1 gives 2, while index 2, or index 3 with no setpoint at 1,
        ' gives 1.
        If cb_IW_Source_Controlword.SelectedIndex >= 3 And (cb_IW_Bus_Setpoint1.SelectedIndex = 1 Or cb_IW_Bus_Setpoint2.SelectedIndex = 1 Or cb_IW_Bus_Setpoint3.SelectedIndex = 1) Then
            WriteParameterW(600, 0, 2)
        Else
            WriteParameterW(600, 0, 1)
        End If

        ' Send the parmeter
        Convert_Input_W(nud_ParA_SpeicherMode_BP.Text, 1, strByte_1, strByte_2)
        ' Unlike the earlier writes, this one converts the text of nud_ParA_SpeicherMode_BP
        ' instead of a list index, and sends it to 560.
        WriteParameterW(560, 0, strByte_1, strByte_2)
        nud_ParA_SpeicherMode_BP.BackColor = Color.White
        ' Exit Sub keeps a run without errors from falling through into the message below.
        Exit Sub
weiter:
        ' Only the first failure is reported. The handler has no Resume, so the method ends here.
        MsgBox("Sending stopped by an error: " & Err.Description & vbNewLine & "The parameters after it were not written.")
    End Sub

    ''' <summary>
    ''' Writes parameter 610 from the selected control-word source. An index of 3 or more sends 3;
    ''' index 1 sends 0 or 6 depending on the check boxes. Indexes 0 and 2, and -1 when nothing is
    ''' selected, send nothing. No error handler is set here, so an exception from WriteParameterW
    ''' leaves this method unhandled.
    ''' </summary>
    Private Sub cb_IW_Source_Controlword_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_IW_Source_Controlword.SelectedIndexChanged

        ' if SourceCW = Bus
        If cb_IW_Source_Controlword.SelectedIndex >= 3 Then
            ' All three calls differ only in the last argument: 3 for a bus source, 0 for the
            ' positioning modes and 6 for the analog setpoint.
            WriteParameterW(610, 0, 0, 3)
        End If
        ' if SourceCW = IO and Positioning
        If cb_IW_Source_Controlword.SelectedIndex = 1 Then
            ' Both conditions are checked independently. With 8 positions and analog setpoint both
            ' checked, 0 is sent first and 6 last.
            If cb_2_prog_positions.Checked Or cb_8_prog_positions.Checked Or cb_trust_controlled.Checked Then
                WriteParameterW(610, 0, 0, 0)
            End If
            'if Byte0 50/2 = Analog Setpoint
            If cb_analog_setpoint.Checked Then
                WriteParameterW(610, 0, 0, 6)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Every listed label and box follows the check box's state, so unchecking hides them all
    ''' again. Running the handler twice with the same state changes nothing.
    ''' </summary>
    Private Sub cb_Advanced_Bus_Info_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_Advanced_Bus_Info.CheckedChanged
        Label82.Visible = cb_Advanced_Bus_Info.Checked
        Label83.Visible = cb_Advanced_Bus_Info.Checked
        Label84.Visible = cb_Advanced_Bus_Info.Checked
        Label85.Visible = cb_Advanced_Bus_Info.Checked
        Label87.Visible = cb_Advanced_Bus_Info.Checked
        Label88.Visible = cb_Advanced_Bus_Info.Checked
        Label90.Visible = cb_Advanced_Bus_Info.Checked
        Label91.Visible = cb_Advanced_Bus_Info.Checked
        Label92.Visible = cb_Advanced_Bus_Info.Checked
        Label93.Visible = cb_Advanced_Bus_Info.Checked
        Label94.Visible = cb_Advanced_Bus_Info.Checked
        Label95.Visible = cb_Advanced_Bus_Info.Checked
        Label96.Visible = cb_Advanced_Bus_Info.Checked
        Label97.Visible = cb_Advanced_Bus_Info.Checked
        Label98.Visible = cb_Advanced_Bus_Info.Checked
        Label99.Visible = cb_Advanced_Bus_Info.Checked
        Label100.Visible = cb_Advanced_Bus_Info.Checked
        Label101.Visible = cb_Advanced_Bus_Info.Checked
        Label102.Visible = cb_Advanced_Bus_Info.Checked
        Label103.Visible = cb_Advanced_Bus_Info.Checked
        Label104.Visible = cb_Advanced_Bus_Info.Checked
        Label105.Visible = cb_Advanced_Bus_Info.Checked
        Label106.Visible = cb_Advanced_Bus_Info.Checked
        Label107.Visible = cb_Advanced_Bus_Info.Checked
        Label108.Visible = cb_Advanced_Bus_Info.Checked
        Label109.Visible = cb_Advanced_Bus_Info.Checked
        Label110.Visible = cb_Advanced_Bus_Info.Checked
        Label111.Visible = cb_Advanced_Bus_Info.Checked
        Label112.Visible = cb_Advanced_Bus_Info.Checked
        Label113.Visible = cb_Advanced_Bus_Info.Checked
        Label114.Visible = cb_Advanced_Bus_Info.Checked
        Label115.Visible = cb_Advanced_Bus_Info.Checked
        Label116.Visible = cb_Advanced_Bus_Info.Checked
        Label117.Visible = cb_Advanced_Bus_Info.Checked
        Label118.Visible = cb_Advanced_Bus_Info.Checked
        Label119.Visible = cb_Advanced_Bus_Info.Checked
        Label120.Visible = cb_Advanced_Bus_Info.Checked
        Label121.Visible = cb_Advanced_Bus_Info.Checked
        Label122.Visible = cb_Advanced_Bus_Info.Checked
        Label123.Visible = cb_Advanced_Bus_Info.Checked
        Label124.Visible = cb_Advanced_Bus_Info.Checked
        Label125.Visible = cb_Advanced_Bus_Info.Checked
        Label126.Visible = cb_Advanced_Bus_Info.Checked
        Label127.Visible = cb_Advanced_Bus_Info.Checked
        Label128.Visible = cb_Advanced_Bus_Info.Checked
        Label129.Visible = cb_Advanced_Bus_Info.Checked
        tb_Bus_Actual_Fault.Visible = cb_Advanced_Bus_Info.Checked
        tb_bus_actual_val1.Visible = cb_Advanced_Bus_Info.Checked
        tb_bus_actual_val2.Visible = cb_Advanced_Bus_Info.Checked
        tb_bus_actual_val3.Visible = cb_Advanced_Bus_Info.Checked
        tb_bus_Control_Word.Visible = cb_Advanced_Bus_Info.Checked
        tb_Bus_CW_B0.Visible = cb_Advanced_Bus_Info.Checked
        tb_Bus_CW_B0.Visible = cb_Advanced_Bus_Info.Checked
        tb_Bus_CW_B1.Visible = cb_Advanced_Bus_Info.Checked
        tb_Bus_CW_B2.Visible = cb_Advanced_Bus_Info.Checked
        tb_Bus_CW_B3.Visible = cb_Advanced_Bus_Info.Checked
        tb_Bus_CW_B4.Visible = cb_Advanced_Bus_Info.Checked
        tb_Bus_CW_B5.Visible = cb_Advanced_Bus_Info.Checked
        tb_Bus_CW_B6.Visible = cb_Advanced_Bus_Info.Checked
        tb_Bus_CW_B7.Visible = cb_Advanced_Bus_Info.Checked
        tb_Bus_CW_B8.Visible = cb_Advanced_Bus_Info.Checked
        tb_Bus_CW_B9.Visible = cb_Advanced_Bus_Info.Checked
        tb_Bus_CW_B10.Visible = cb_Advanced_Bus_Info.Checked
        tb_Bus_CW_B11.Visible = cb_Advanced_Bus_Info.Checked
        tb_Bus_CW_B12.Visible = cb_Advanced_Bus_Info.Checked
        tb_Bus_CW_B13.Visible = cb_Advanced_Bus_Info.Checked
        tb_Bus_CW_B14.Visible = cb_Advanced_Bus_Info.Checked
        tb_Bus_CW_B15.Visible = cb_Advanced_Bus_Info.Checked
        tb_Bus_last_Fault.Visible = cb_Advanced_Bus_Info.Checked
        tb_bus_Setpoint1.Visible = cb_Advanced_Bus_Info.Checked
        tb_bus_Setpoint2.Visible = cb_Advanced_Bus_Info.Checked
        tb_bus_Setpoint3.Visible = cb_Advanced_Bus_Info.Checked
        tb_bus_Status_Word.Visible = cb_Advanced_Bus_Info.Checked
        tb_Bus_SW_B0.Visible = cb_Advanced_Bus_Info.Checked
        tb_Bus_SW_B1.Visible = cb_Advanced_Bus_Info.Checked
        tb_Bus_SW_B2.Visible = cb_Advanced_Bus_Info.Checked
        tb_Bus_SW_B3.Visible = cb_Advanced_Bus_Info.Checked
        tb_Bus_SW_B4.Visible = cb_Advanced_Bus_Info.Checked
        tb_Bus_SW_B5.Visible = cb_Advanced_Bus_Info.Checked
        tb_Bus_SW_B6.Visible = cb_Advanced_Bus_Info.Checked
        tb_Bus_SW_B7.Visible = cb_Advanced_Bus_Info.Checked
        tb_Bus_SW_B8.Visible = cb_Advanced_Bus_Info.Checked
        tb_Bus_SW_B9.Visible = cb_Advanced_Bus_Info.Checked
        tb_Bus_SW_B10.Visible = cb_Advanced_Bus_Info.Checked
        tb_Bus_SW_B11.Visible = cb_Advanced_Bus_Info.Checked
        tb_Bus_SW_B12.Visible = cb_Advanced_Bus_Info.Checked
        tb_Bus_SW_B13.Visible = cb_Advanced_Bus_Info.Checked
        tb_Bus_SW_B14.Visible = cb_Advanced_Bus_Info.Checked
        tb_Bus_SW_B15.Visible = cb_Advanced_Bus_Info.Checked
        tb_Bus_Unit_Status.Visible = cb_Advanced_Bus_Info.Checked
        tb_Bus_Unit_Status_Digital_Inputs.Visible = cb_Advanced_Bus_Info.Checked

        ' The parameter address, subaddress, factor and value fields are also shown only in the
        ' advanced view.
        nud_PME_Parameter_Adresse_BP.Visible = cb_Advanced_Bus_Info.Checked
        nud_PME_Parameter_Subadresse_BP.Visible = cb_Advanced_Bus_Info.Checked
        nud_PME_Parameter_Faktor_BP.Visible = cb_Advanced_Bus_Info.Checked
        txt_IW_Parameter_Wert_BP.Visible = cb_Advanced_Bus_Info.Checked

    End Sub

    ''' <summary>
    ''' The Double is compared with a String, so the read-back text is converted to a number for the
    ''' comparison. A box value of 12.50 against the text "12.5" counts as equal and turns white,
    ''' while "12.4" turns it yellow.
    ''' </summary>
    Private Sub nud_ParA_min_Pos_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_ParA_min_Pos.ValueChanged
        ' Empty or non-numeric read-back text makes the conversion fail. The error jumps to weiter
        ' and the colour stays as it was, for example while the text box is still empty.
        On Error GoTo weiter
        If Convert.ToDouble(nud_ParA_min_Pos.Value) <> txt_IW_ParA_min_Pos.Text() Then
            nud_ParA_min_Pos.BackColor = Color.Yellow
        Else
            nud_ParA_min_Pos.BackColor = Color.White
        End If
        Exit Sub
weiter:
    End Sub

    ''' <summary>
    ''' The offset box is compared with its own read-back, txt_IW_ParA_min_Pos_Offset, not with the
    ''' minimum-position text above.
    ''' </summary>
    Private Sub nud_off_abs_min_Pos_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_off_abs_min_pos.ValueChanged
        On Error GoTo weiter
        If Convert.ToDouble(nud_off_abs_min_pos.Value) <> txt_IW_ParA_min_Pos_Offset.Text() Then
            nud_off_abs_min_pos.BackColor = Color.Yellow
        Else
            nud_off_abs_min_pos.BackColor = Color.White
        End If
        Exit Sub
weiter:
    End Sub

    ''' <summary>
    ''' Same rule as the minimum position: a maximum of 1000 against the text "1000" is white, and
    ''' against "999" is yellow.
    ''' </summary>
    Private Sub nud_ParA_max_Pos_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_ParA_max_Pos.ValueChanged
        On Error GoTo weiter
        If Convert.ToDouble(nud_ParA_max_Pos.Value) <> txt_IW_ParA_max_Pos.Text() Then
            nud_ParA_max_Pos.BackColor = Color.Yellow
        Else
            nud_ParA_max_Pos.BackColor = Color.White
        End If
        Exit Sub
weiter:
    End Sub

    ''' <summary>
    ''' Pairs nud_off_abs_max_pos with txt_IW_ParA_max_Pos_Offset, the counterpart of the minimum
    ''' offset check.
    ''' </summary>
    Private Sub nud_off_abs_max_Pos_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_off_abs_max_pos.ValueChanged
        On Error GoTo weiter
        If Convert.ToDouble(nud_off_abs_max_pos.Value) <> txt_IW_ParA_max_Pos_Offset.Text() Then
            nud_off_abs_max_pos.BackColor = Color.Yellow
        Else
            nud_off_abs_max_pos.BackColor = Color.White
        End If
        Exit Sub
weiter:
    End Sub

    ''' <summary>
    ''' The read-back text is parsed with the current culture's number format, so its decimal
    ''' separator must suit that culture for the comparison to work as expected.
    ''' </summary>
    Private Sub nud_ParA_min_Frequenz_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_ParA_min_Frequenz.ValueChanged
        On Error GoTo weiter
        If Convert.ToDouble(nud_ParA_min_Frequenz.Value) <> txt_IW_ParA_min_Frequenz.Text() Then
            nud_ParA_min_Frequenz.BackColor = Color.Yellow
        Else
            nud_ParA_min_Frequenz.BackColor = Color.White
        End If
        Exit Sub
weiter:
    End Sub

    Private Sub nud_ParA_max_Frequenz_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_ParA_max_Frequenz.ValueChanged
        On Error GoTo weiter
        If Convert.ToDouble(nud_ParA_max_Frequenz.Value) <> txt_IW_ParA_max_Frequenz.Text() Then
            nud_ParA_max_Frequenz.BackColor = Color.Yellow
        Else
            nud_ParA_max_Frequenz.BackColor = Color.White
        End If
        Exit Sub
weiter:
    End Sub

    ''' <summary>
    ''' The check runs only when this box's value changes. A later change to the read-back text
    ''' alone does not re-colour the box until ValueChanged fires again.
    ''' </summary>
    Private Sub nud_ParA_Drehmoment_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_ParA_Drehmoment.ValueChanged
        On Error GoTo weiter
        If Convert.ToDouble(nud_ParA_Drehmoment.Value) <> txt_IW_ParA_Drehmoment.Text() Then
            nud_ParA_Drehmoment.BackColor = Color.Yellow
        Else
            nud_ParA_Drehmoment.BackColor = Color.White
        End If
        Exit Sub
weiter:
    End Sub

    Private Sub nud_ParA_M_Nennfrequenz_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_ParA_M_Nennfrequenz.ValueChanged
        On Error GoTo weiter
        If Convert.ToDouble(nud_ParA_M_Nennfrequenz.Value) <> txt_IW_ParA_M_Nennfrequenz.Text() Then
            nud_ParA_M_Nennfrequenz.BackColor = Color.Yellow
        Else
            nud_ParA_M_Nennfrequenz.BackColor = Color.White
        End If
        Exit Sub
weiter:
    End Sub

    ''' <summary>
    ''' Setting Value from code to a different number also raises ValueChanged, so loading a value
    ''' into this box re-runs the check.
    ''' </summary>
    Private Sub nud_ParA_M_Nenndrehzahl_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_ParA_M_Nenndrehzahl.ValueChanged
        On Error GoTo weiter
        If Convert.ToDouble(nud_ParA_M_Nenndrehzahl.Value) <> txt_IW_ParA_M_Nenndrehzahl.Text() Then
            nud_ParA_M_Nenndrehzahl.BackColor = Color.Yellow
        Else
            nud_ParA_M_Nenndrehzahl.BackColor = Color.White
        End If
        Exit Sub
weiter:
    End Sub

    ''' <summary>
    ''' A value edited and then set back to the read-back number turns white again, so yellow marks
    ''' only a present difference, not a past edit.
    ''' </summary>
    Private Sub nud_ParA_M_Nennstrom_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_ParA_M_Nennstrom.ValueChanged
        On Error GoTo weiter
        If Convert.ToDouble(nud_ParA_M_Nennstrom.Value) <> txt_IW_ParA_M_Nennstrom.Text() Then
            nud_ParA_M_Nennstrom.BackColor = Color.Yellow
        Else
            nud_ParA_M_Nennstrom.BackColor = Color.White
        End If
        Exit Sub
weiter:
    End Sub

    Private Sub nud_ParA_M_Nennspannung_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_ParA_M_Nennspannung.ValueChanged
        On Error GoTo weiter
        If Convert.ToDouble(nud_ParA_M_Nennspannung.Value) <> txt_IW_ParA_M_Nennspannung.Text() Then
            nud_ParA_M_Nennspannung.BackColor = Color.Yellow
        Else
            nud_ParA_M_Nennspannung.BackColor = Color.White
        End If
        Exit Sub
weiter:
    End Sub

    Private Sub nud_ParA_M_Nennleistung_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_ParA_M_Nennleistung.ValueChanged
        On Error GoTo weiter
        If Convert.ToDouble(nud_ParA_M_Nennleistung.Value) <> txt_IW_ParA_M_Nennleistung.Text() Then
            nud_ParA_M_Nennleistung.BackColor = Color.Yellow
        Else
            nud_ParA_M_Nennleistung.BackColor = Color.White
        End If
        Exit Sub
weiter:
    End Sub

    ''' <summary>
    ''' Fractional values compare the same way: 0.85 against the text "0.85" gives equal Doubles and
    ''' a white box.
    ''' </summary>
    Private Sub nud_ParA_M_cos_phi_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_ParA_M_cos_phi.ValueChanged
        On Error GoTo weiter
        If Convert.ToDouble(nud_ParA_M_cos_phi.Value) <> txt_IW_ParA_M_cos_phi.Text() Then
            nud_ParA_M_cos_phi.BackColor = Color.Yellow
        Else
            nud_ParA_M_cos_phi.BackColor = Color.White
        End If
        Exit Sub
weiter:
    End Sub

    ''' <summary>
    ''' The read-back box must hold text equal to the shown item for the box to turn white; a
    ''' matching index with different text still shows yellow.
    ''' </summary>
    Private Sub cbo_ParA_M_Motorschaltung_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbo_ParA_M_Motorschaltung.SelectedIndexChanged
        On Error GoTo weiter

        ' This compares the shown text, not SelectedIndex, with the read-back item text. An error
        ' in the comparison leaves the colour unchanged.
        If cbo_ParA_M_Motorschaltung.Text <> txt_IW_ParA_M_Motorschaltung.Text() Then
            cbo_ParA_M_Motorschaltung.BackColor = Color.Yellow
        Else
            cbo_ParA_M_Motorschaltung.BackColor = Color.White
        End If
        Exit Sub
weiter:
    End Sub

    Private Sub nud_ParA_M_Stator_Widerstand_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_ParA_M_Stator_Widerstand.ValueChanged
        On Error GoTo weiter
        If Convert.ToDouble(nud_ParA_M_Stator_Widerstand.Value) <> txt_IW_ParA_M_Stator_Widerstand.Text() Then
            nud_ParA_M_Stator_Widerstand.BackColor = Color.Yellow
        Else
            nud_ParA_M_Stator_Widerstand.BackColor = Color.White
        End If
        Exit Sub
weiter:
    End Sub

    ''' <summary>
    ''' Gear numerator and denominator are checked separately, so changing both leaves each box
    ''' coloured by its own read-back.
    ''' </summary>
    Private Sub nud_ParA_G_Uebersetzung_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_ParA_G_Uebersetzung.ValueChanged
        On Error GoTo weiter
        On Error GoTo weiter
        If Convert.ToDouble(nud_ParA_G_Uebersetzung.Value) <> txt_IW_ParA_G_Uebersetzung.Text() Then
            nud_ParA_G_Uebersetzung.BackColor = Color.Yellow
        Else
            nud_ParA_G_Uebersetzung.BackColor = Color.White
        End If
        Exit Sub
weiter:
    End Sub

    Private Sub nud_ParA_G_Untersetzung_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_ParA_G_Untersetzung.ValueChanged
        On Error GoTo weiter
        If Convert.ToDouble(nud_ParA_G_Untersetzung.Value) <> txt_IW_ParA_G_Untersetzung.Text() Then
            nud_ParA_G_Untersetzung.BackColor = Color.Yellow
        Else
            nud_ParA_G_Untersetzung.BackColor = Color.White
        End If
        Exit Sub
weiter:
    End Sub

    ''' <summary>
    ''' The encoder-to-motor ratio boxes follow the same pairing, each against its own txt_IW_ text.
    ''' </summary>
    Private Sub nud_ParA_Geber_Motor_Uebersetzung_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_ParA_Geber_Motor_Uebersetzung.ValueChanged
        On Error GoTo weiter
        On Error GoTo weiter
        If Convert.ToDouble(nud_ParA_Geber_Motor_Uebersetzung.Value) <> txt_IW_ParA_Geber_Motor_Uebersetzung.Text() Then
            nud_ParA_Geber_Motor_Uebersetzung.BackColor = Color.Yellow
        Else
            nud_ParA_Geber_Motor_Uebersetzung.BackColor = Color.White
        End If
        Exit Sub
weiter:
    End Sub

    Private Sub nud_ParA_Geber_Motor_Untersetzung_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_ParA_Geber_Motor_Untersetzung.ValueChanged
        On Error GoTo weiter
        If Convert.ToDouble(nud_ParA_Geber_Motor_Untersetzung.Value) <> txt_IW_ParA_Geber_Motor_Untersetzung.Text() Then
            nud_ParA_Geber_Motor_Untersetzung.BackColor = Color.Yellow
        Else
            nud_ParA_Geber_Motor_Untersetzung.BackColor = Color.White
        End If
        Exit Sub
weiter:
    End Sub

    ''' <summary>
    ''' The rotation direction is compared through its text in the same way as the motor
    ''' connection.
    ''' </summary>
    Private Sub cbo_ParA_Rotation_A_B_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbo_ParA_Rotation_A_B.SelectedIndexChanged
        On Error GoTo weiter
        ' Empty read-back text against a selected item turns the box yellow. Unlike the numeric
        ' boxes, no conversion can fail here.
        If cbo_ParA_Rotation_A_B.Text <> txt_IW_ParA_Rotation_A_B.Text() Then
            cbo_ParA_Rotation_A_B.BackColor = Color.Yellow
        Else
            cbo_ParA_Rotation_A_B.BackColor = Color.White
        End If
        Exit Sub
weiter:
    End Sub

    Private Sub cbo_ParA_Motor_Parameteridentifikation_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbo_ParA_Motor_Parameteridentifikation.SelectedIndexChanged
        On Error GoTo weiter
        ' SelectedIndexChanged fires only when the index changes, so text typed into an editable
        ' combo box would not run this check.
        If cbo_ParA_Motor_Parameteridentifikation.Text <> txt_IW_ParA_Motor_Parameteridentifikation.Text() Then
            cbo_ParA_Motor_Parameteridentifikation.BackColor = Color.Yellow
        Else
            cbo_ParA_Motor_Parameteridentifikation.BackColor = Color.White
        End If
        Exit Sub
weiter:
    End Sub

    ''' <summary>
    ''' This checks nud_ParA_SpeicherMode. The send handler above writes a different control,
    ''' nud_ParA_SpeicherMode_BP, to 560.
    ''' </summary>
    Private Sub nud_ParA_SpeicherMode_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_ParA_SpeicherMode.ValueChanged
        On Error GoTo weiter
        If Convert.ToDouble(nud_ParA_SpeicherMode.Value) <> txt_IW_ParA_SpeicherMode.Text() Then
            nud_ParA_SpeicherMode.BackColor = Color.Yellow
        Else
            nud_ParA_SpeicherMode.BackColor = Color.White
        End If

        Exit Sub
weiter:
    End Sub

    ''' <summary>
    ''' Colour is the only effect here; nothing is written to the drive. A yellow box stays yellow
    ''' until its value matches the read-back again.
    ''' </summary>
    Private Sub nud_ParA_Bremsenwiderstand_Chopper_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_ParA_Bremsenwiderstand_Chopper.ValueChanged
        On Error GoTo weiter
        If Convert.ToDouble(nud_ParA_Bremsenwiderstand_Chopper.Value) <> txt_IW_ParA_Bremsenwiderstand_Chopper.Text() Then
            nud_ParA_Bremsenwiderstand_Chopper.BackColor = Color.Yellow
        Else
            nud_ParA_Bremsenwiderstand_Chopper.BackColor = Color.White
        End If
        Exit Sub
weiter:
    End Sub

    ''' <summary>
    ''' For example, a resistor value of 220 against the text "220" turns white, and against "200"
    ''' turns yellow.
    ''' </summary>
    Private Sub nud_ParA_Bremsenwiderstand_Wert_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_ParA_Bremsenwiderstand_Wert.ValueChanged
        On Error GoTo weiter
        If Convert.ToDouble(nud_ParA_Bremsenwiderstand_Wert.Value) <> txt_IW_ParA_Bremsenwiderstand_Wert.Text() Then
            nud_ParA_Bremsenwiderstand_Wert.BackColor = Color.Yellow
        Else
            nud_ParA_Bremsenwiderstand_Wert.BackColor = Color.White
        End If
        Exit Sub
weiter:
    End Sub

End Class
