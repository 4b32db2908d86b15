' Polls the drive over the serial connection on every timer tick and copies its parameters into
' the form's text boxes, combo boxes and status pictures. Each tab has its own block of reads, and
' a block runs only while its tab_..._activ flag is set and ControlWord.Bit0 is clear. On the
' first tick every flag is forced on so that all blocks read once; the flags are then cut back to
' the communication tab, and All_values_read becomes 1. Reads that go to the drive on every tick
' cover errors, position, speed, current, digital I/O and the drive type, and they feed the
' position graphic and the enable state of the jog and send buttons. The timer is off while a pass
' runs, and any runtime error ends the pass at ende.
Imports System.IO.Ports
Imports System.Threading.Thread


Partial Public Class frm_WelletraTool
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once per tick of tim_RefreshValues. Results build on each other within one tick and
    ''' across ticks: the TordaRio settings block fills the motor and gear fields that the speed
    ''' formulas and the position graphic read. Many steps convert Text straight to Double, which
    ''' throws on text that is not a number and jumps to ende. Steps that wrap the text in Val
    ''' instead get 0 for such text and carry on.
    ''' </summary>
    Private Sub tim_RefreshValues_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tim_RefreshValues.Tick


        ' Any runtime error, such as text that will not convert to a number or a combo index out
        ' of range, jumps to ende. It skips every remaining step of this tick; ende reports it once
        ' per connection and switches the timer back on while the port is open.
        On Error GoTo ende

        ' Holds the new top-left corner of pb_CylinderMove first, and is then reused as that
        ' picture's new size near the end of the tick.
        Dim Position_Box_Location As Point

        '------------------------------------------------------------------------------------------------------------------------------
        'Password reset
        '------------------------------------------------------------------------------------------------------------------------------

        If password_reset_counter > password_reset_value Then

            ' The password level lapses after a number of ticks. With password_reset_value = 3,
            ' ticks one to four raise the counter to 4, and the fifth tick sees 4 > 3 and clears
            ' the level and the password box. That makes value + 2 ticks, unless other code resets
            ' the counter first.
            password_level = 0
            password_reset_counter = 0
            tb_password.Text = ""

        Else
            ' Counts one per tick, so the lapse time depends on the timer interval.
            password_reset_counter = password_reset_counter + 1

        End If


        '------------------------------------------------------------------------------------------------------------------------------
        'Read all values and present on TABs
        '------------------------------------------------------------------------------------------------------------------------------

        '----------------------------------------------------------------
        'Disable all TABs

        tim_RefreshValues.Enabled = False


        'Be sure, that the first time - all values - are read
        If All_values_read < 0.5 Then

            ' Only while All_values_read is still below 0.5, which is the first tick. At the end
            ' of that tick the flags are set back so that only the communication tab stays active.
            tab_Com_Config_activ = True
            tab_Customer_Settings_activ = True
            tab_Customer_Advance_Config_activ = True
            tab_Errors_activ = True
            tab_Help_activ = True
            tab_Welletra_Settings_activ = True
            tab_BusSettings_activ = True

        End If

        '----------------------------------------------------------------
        'TAB - Customer Settings

        If tab_Customer_Settings_activ And Not ControlWord.Bit0 Then

            ' Each ReadParameterDW call gets a parameter number, a sub-index and a factor, with
            ' the target field last. The same parameter 613 is read at many sub-indices into
            ' different fields.
            ReadParameterDW(609, 1, 1000, txt_IW_PME_Pos1.Text)
            ReadParameterDW(613, 1, 1000, txt_IW_PME_Pos_Eingefahren.Text)
            ' Position-type fields from parameter 613 go through Add_Offset right after they are
            ' read, here and for the setpoint and actual position further down.
            Add_Offset(txt_IW_PME_Pos_Eingefahren.Text)

            ReadParameterDW(613, 3, 1000, txt_IW_PME_Pos_Ausgefahren.Text)
            Add_Offset(txt_IW_PME_Pos_Ausgefahren.Text)

            ReadParameterDW(613, 57, 1000, txt_IW_PME_Rueckmeldung_Vor_PosEingefahren.Text)
            ReadParameterDW(613, 58, 1000, txt_IW_PME_Rueckmeldung_Vor_PosAusgefahren.Text)
            ReadParameterDW(613, 59, 1000, txt_IW_PME_Rueckmeldung_Eingefahren.Text)
            ReadParameterDW(613, 60, 1000, txt_IW_PME_Rueckmeldung_Ausgefahren.Text)

            ReadParameterDW(105, 0, 10, txt_IW_PME_max_Frequenz.Text)
            ReadParameterDW(709, 0, 10, txt_IW_PME_Poti_Einstellung.Text)

            'Speed override - if value not changeable - set it 100%
            If Not cb_option_speed.Checked Then
                ' Unchecked, the override is pinned at 100 so that the maximum speed below is
                ' computed at the full setting.
                txt_IW_PME_Poti_Einstellung.Text = 100
            End If


            ' Skipped on the first tick. The rated frequency, motor speed and gear ratios used
            ' here are read further down, in the TordaRio settings block, so they only hold values
            ' from the second tick on.
            If All_values_read > 0.8 Then

                ' The max speed works out to pot/100 * 2 * maxFreq / poles * Untersetzung /
                ' Uebersetzung, truncated by Int. Example: pot 100, max frequency 50, rated
                ' frequency 50, 4 poles, Uebersetzung 10 and Untersetzung 4 give 50/2 = 25, then
                ' 25 / 10 * 4 = 10. A zero rated frequency, pole count or Uebersetzung makes a
                ' division fail or give an infinite value.
                Dim UebersetzungFC As Double
                'Calculation the Max_Speed by Diameter
                UebersetzungFC = txt_IW_PME_max_Frequenz.Text / txt_IW_ParA_M_Nennfrequenz.Text

                '---------------------------------------------------------------------------------------
                If txt_IW_ParA_M_Nennfrequenz.Text < 60 Then   '50 Hz: Polanzahl, Nenndrehzahl suchen

                    ' The pole count is chosen by threshold from the rated speed, and later Ifs
                    ' override earlier ones. At 50 Hz a rated speed above 1500 gives 2 poles,
                    ' above 1000 gives 4, above 750 gives 6, and anything else gives 8. Example:
                    ' 1440 gives 4.
                    cbo_ParA_Motor_Polzahl.Text = 8
                    If txt_IW_ParA_M_Nenndrehzahl.Text > 750 Then
                        cbo_ParA_Motor_Polzahl.Text = 6
                    End If
                    If txt_IW_ParA_M_Nenndrehzahl.Text > 1000 Then
                        cbo_ParA_Motor_Polzahl.Text = 4
                    End If
                    If txt_IW_ParA_M_Nenndrehzahl.Text > 1500 Then
                        cbo_ParA_Motor_Polzahl.Text = 2
                    End If
                End If

                If txt_IW_ParA_M_Nennfrequenz.Text >= 60 Then  '60 Hz: Polanzahl, Nenndrehzahl suchen

                    ' Same scheme for 60 Hz and above, with thresholds of 1800, 1200 and 900.
                    ' Example: 1750 gives 4 poles.
                    cbo_ParA_Motor_Polzahl.Text = 8
                    If txt_IW_ParA_M_Nenndrehzahl.Text > 900 Then
                        cbo_ParA_Motor_Polzahl.Text = 6
                    End If
                    If txt_IW_ParA_M_Nenndrehzahl.Text > 1200 Then
                        cbo_ParA_Motor_Polzahl.Text = 4
                    End If
                    If txt_IW_ParA_M_Nenndrehzahl.Text > 1800 Then
                        cbo_ParA_Motor_Polzahl.Text = 2
                    End If
                End If

                '---------------------------------------------------------------------------------------
                txt_IW_PME_max_Speed.Text = Int(txt_IW_PME_Poti_Einstellung.Text / 100 * (60 * txt_IW_ParA_M_Nennfrequenz.Text / (cbo_ParA_Motor_Polzahl.Text / 2) / 60) * UebersetzungFC / txt_IW_ParA_G_Uebersetzung.Text * txt_IW_ParA_G_Untersetzung.Text * 1) / 1

            End If

            ' The field is read with factor 1, unlike the positions, which use 1000.
            ReadParameterDW(112, 0, 1, txt_IW_PME_max_Force.Text)

            ' The second pot value comes from a different parameter for each drive type: 709
            ' sub-index 1 for type 2 and 712 for type 5. For any other type the field keeps its
            ' old text.
            If Type_of_FC = 2 Then
                ReadParameterDW(709, 1, 10, txt_IW_PME_Poti_Einstellung2.Text)
            End If

            If Type_of_FC = 5 Then
                ReadParameterDW(712, 0, 10, txt_IW_PME_Poti_Einstellung2.Text)
            End If

            ReadParameterDW(102, 0, 100, txt_IW_PME_Beschleunigung.Text)
            ReadParameterDW(103, 0, 100, txt_IW_PME_Verzoegerung.Text)

            ReadParameterDW(613, 0, 1000, txt_IW_PME_Pos2.Text)
            Add_Offset(txt_IW_PME_Pos2.Text)

            ReadParameterDW(613, 2, 1000, txt_IW_PME_Pos4.Text)
            Add_Offset(txt_IW_PME_Pos4.Text)

            ReadParameterDW(613, 4, 1000, txt_IW_PME_Pos6.Text)
            Add_Offset(txt_IW_PME_Pos6.Text)

            ReadParameterDW(613, 5, 1000, txt_IW_PME_Pos7.Text)
            Add_Offset(txt_IW_PME_Pos7.Text)

            ReadParameterDW(613, 6, 1000, txt_IW_PME_Pos8.Text)
            Add_Offset(txt_IW_PME_Pos8.Text)

            ' Marks that this tab was read at least once. In this handler only
            ' tab_Welletra_Settings_was_read is tested again.
            tab_Customer_Settings_was_read = True


        End If


        '----------------------------------------------------------------
        'SubTAB - Customer-Advanced Configuration - Special Parameter

        If tab_Customer_Advance_Config_activ And Not ControlWord.Bit0 Then
            ' These read only while the advanced configuration tab is active, or on the first
            ' tick.
            ReadParameterDW(613, 61, 1000, txt_IW_PME_Range_Aout.Text)
            ReadParameterDW(613, 62, 1000, txt_IW_PME_Rotation_Aout.Text)
            ReadParameterDW(611, 0, 10, txt_IW_PME_Pfaktor.Text)
            ReadParameterDW(612, 0, 10, txt_IW_PME_PositionWindow.Text)

            ReadParameterDW(625, 0, 100, txt_IW_PME_HystereseDigitalOutput.Text)

            ReadParameterDW(107, 0, 100, txt_IW_PME_Bremseneinfallzeit.Text)
            ReadParameterDW(114, 0, 100, txt_IW_PME_Bremsenlueftzeit.Text)
            ReadParameterDW(208, 0, 100, txt_IW_PME_m_Stator_Widerstand.Text)

            Dim tmp_index As Double
            ' The raw value is used as an index into the combo's Items list to show its text. A
            ' value outside that list raises an error and the rest of the tick is skipped.
            ReadParameterDW(220, 0, 1, tmp_index)
            txt_IW_PME_Motor_Parameteridentifikation.Text = cbo_PME_Motor_Parameteridentifikation.Items(tmp_index).ToString

            ' The parameter number, sub-index and factor come from the three numeric up-down
            ' controls, so the user can view any parameter here.
            ReadParameterDW(nud_PME_Parameter_Adresse.Value, nud_PME_Parameter_Subadresse.Value, nud_PME_Parameter_Faktor.Value, txt_IW_Parameter_Wert.Text)

            tab_Customer_Advance_Config_was_read = True


        End If


        '----------------------------------------------------------------
        ' HS - Read errors


        ReadParameterDW(700, 0, 1, txt_IW_Stoerung_aktuell.Text)

        ' Runs every tick regardless of the tab, with factor 1, so the text is compared as a whole
        ' number. Any value other than exactly "0" shows the error picture.
        If txt_IW_Stoerung_aktuell.Text = "0" Then
            pb_Errors.Visible = False
        Else
            pb_Errors.Visible = True
        End If

        'Posiztion In_Range ?
        If (txt_IW_Stoerung_aktuell.Text <> "147" And txt_IW_Stoerung_aktuell.Text <> "148" And Out_Of_Pos_High = 0 And Out_Of_Pos_Low = 0) Then

            ' In range here means that neither code 147 nor 148 is shown and neither latch is set.
            ' The jog buttons are freed only then, and the two blocks below may disable them again
            ' in the same tick.
            Label70.Text = "Position In Range"
            Label70.Visible = False

            btnJogLeft_slow.Enabled = True
            btnJogLeft.Enabled = True
            btnJogRight.Enabled = True
            btnJogRight_slow.Enabled = True

            bt_jog.Enabled = True


        End If

        ' The sign of the gear ratio swaps the meaning of the codes. 147 with a positive ratio or
        ' 148 with a negative ratio counts as extended; for example, 147 with ratio -10 falls into
        ' the retracted branch below instead. A latch that is already set keeps this branch active
        ' even after the code has gone.
        If ((txt_IW_Stoerung_aktuell.Text = "147" And Val(txt_IW_ParA_G_Uebersetzung.Text) > 0) Or (txt_IW_Stoerung_aktuell.Text = "148" And Val(txt_IW_ParA_G_Uebersetzung.Text) < 0) Or Out_Of_Pos_High = 1) Then

            Label70.Text = "Position Out Of Range (Extended)"
            Label70.Visible = True

            CB_Bigger_Range.Visible = True

            ' This latch stays set across ticks until the clearing test after the digital I/O is
            ' met.
            Out_Of_Pos_High = 1

            ' With the wider range allowed, only the slow left jog stays enabled. Unchecked, every
            ' jog button is locked.
            If CB_Bigger_Range.Checked Then

                btnJogLeft_slow.Enabled = True
                btnJogLeft.Enabled = False
                btnJogRight.Enabled = False
                btnJogRight_slow.Enabled = False

                bt_jog.Enabled = False


            Else

                btnJogLeft_slow.Enabled = False
                btnJogLeft.Enabled = False
                btnJogRight.Enabled = False
                btnJogRight_slow.Enabled = False

                bt_jog.Enabled = False

            End If

        End If

        ' The mirror case of the one above. If both latches are set, this block runs last, so its
        ' label and button states win.
        If ((txt_IW_Stoerung_aktuell.Text = "148" And Val(txt_IW_ParA_G_Uebersetzung.Text) > 0) Or (txt_IW_Stoerung_aktuell.Text = "147" And Val(txt_IW_ParA_G_Uebersetzung.Text) < 0) Or Out_Of_Pos_Low = 1) Then

            Label70.Text = "Position Out Of Range (Retracted)"
            Label70.Visible = True

            CB_Bigger_Range.Visible = True

            Out_Of_Pos_Low = 1

            If CB_Bigger_Range.Checked Then

                ' Only the slow right jog stays enabled here, which is the opposite button to the
                ' extended case.
                btnJogLeft_slow.Enabled = False
                btnJogLeft.Enabled = False
                btnJogRight.Enabled = False
                btnJogRight_slow.Enabled = True

                bt_jog.Enabled = False

            Else

                btnJogLeft_slow.Enabled = False
                btnJogLeft.Enabled = False
                btnJogRight.Enabled = False
                btnJogRight_slow.Enabled = False

                bt_jog.Enabled = False

            End If
        End If


        'TAB - Errors
        If tab_Errors_activ And Not ControlWord.Bit0 Then
            ' This overwrites the error text from the factor 1 read above with a factor 10
            ' reading. That is why the later 147/148 tests also accept the forms with a decimal
            ' point or comma.
            ReadParameterDW(700, 0, 10, txt_IW_Stoerung_aktuell.Text)
            ReadParameterDW(700, 1, 10, txt_IW_Warnung_aktuell.Text)
            ReadParameterDW(700, 2, 10, txt_IW_Stoerung_Grund_Einschaltsperre.Text)
            ReadParameterDW(701, 0, 10, txt_IW_Stoerung_Letzte_1.Text)
            ReadParameterDW(701, 1, 10, txt_IW_Stoerung_Letzte_2.Text)
            ReadParameterDW(701, 2, 10, txt_IW_Stoerung_Letzte_3.Text)
            ReadParameterDW(701, 3, 10, txt_IW_Stoerung_Letzte_4.Text)
            ReadParameterDW(701, 4, 10, txt_IW_Stoerung_Letzte_5.Text)

            ' Parameters 702 to 706 are each read at sub-indices 0 to 4 into five numbered fields,
            ' in order.
            ReadParameterDW(702, 0, 10, txt_freq_LF_1.Text)
            ReadParameterDW(702, 1, 10, txt_freq_LF_2.Text)
            ReadParameterDW(702, 2, 10, txt_freq_LF_3.Text)
            ReadParameterDW(702, 3, 10, txt_freq_LF_4.Text)
            ReadParameterDW(702, 4, 10, txt_freq_LF_5.Text)
            ReadParameterDW(703, 0, 10, txt_Current_LF_1.Text)
            ReadParameterDW(703, 1, 10, txt_Current_LF_2.Text)
            ReadParameterDW(703, 2, 10, txt_Current_LF_3.Text)
            ReadParameterDW(703, 3, 10, txt_Current_LF_4.Text)
            ReadParameterDW(703, 4, 10, txt_Current_LF_5.Text)
            ReadParameterDW(704, 0, 1, txt_Voltage_LF_1.Text)
            ReadParameterDW(704, 1, 1, txt_Voltage_LF_2.Text)
            ReadParameterDW(704, 2, 1, txt_Voltage_LF_3.Text)
            ReadParameterDW(704, 3, 1, txt_Voltage_LF_4.Text)
            ReadParameterDW(704, 4, 1, txt_Voltage_LF_5.Text)
            ReadParameterDW(705, 0, 1, txt_Voltage_IC_LF_1.Text)
            ReadParameterDW(705, 1, 1, txt_Voltage_IC_LF_2.Text)
            ReadParameterDW(705, 2, 1, txt_Voltage_IC_LF_3.Text)
            ReadParameterDW(705, 3, 1, txt_Voltage_IC_LF_4.Text)
            ReadParameterDW(705, 4, 1, txt_Voltage_IC_LF_5.Text)

            ReadParameterDW(706, 0, 1, txt_P_Set_LF_1.Text)
            ReadParameterDW(706, 1, 1, txt_P_Set_LF_2.Text)
            ReadParameterDW(706, 2, 1, txt_P_Set_LF_3.Text)
            ReadParameterDW(706, 3, 1, txt_P_Set_LF_4.Text)
            ReadParameterDW(706, 4, 1, txt_P_Set_LF_5.Text)


            tab_Errors_was_read = True

        End If

        '----------------------------------------------------------------
        ' TAB - Help

        If tab_Help_activ And Not ControlWord.Bit0 Then

            ' Parameter 700 is read again into the help tab's own fields, with the same factor 10
            ' as the errors tab.
            ReadParameterDW(700, 0, 10, txt_Status_actuell_error.Text)
            ReadParameterDW(700, 1, 10, txt_Status_actuell_warning.Text)
            ReadParameterDW(700, 2, 10, txt_Status_reason_switch_off.Text)

            ReadParameterDW(709, 0, 10, txt_Voltage_Pot1.Text)
            ReadParameterDW(709, 1, 10, txt_Voltage_Pot2.Text)
            ReadParameterDW(709, 2, 10, txt_Voltage_Ext_AIN1.Text)
            ReadParameterDW(709, 3, 10, txt_Voltage_Ext_AIN2.Text)

            ReadParameterDW(710, 0, 1, txt_Voltage_Ext_Aout1.Text)
            ReadParameterDW(710, 1, 1, txt_Voltage_Ext_Aout2.Text)

            ReadParameterDW(707, 0, 10, txt_Software_Version1.Text)
            ReadParameterDW(707, 1, 10, txt_Software_Version2.Text)
            ReadParameterDW(707, 2, 10, txt_Software_Version3.Text)

            '-----------------------------------------------------
            ReadParameterDW(714, 0, 100, txt_Unit_under_Power.Text)
            ReadParameterDW(715, 0, 100, txt_Unit_in_action.Text)

            ReadParameterDW(739, 0, 1, txt_Temp_coolingplate_FC.Text)
            ReadParameterDW(739, 1, 1, txt_Temp_Inside_FC.Text)
            ReadParameterDW(737, 0, 1, txt_Proz_Breakresistor.Text)
            ReadParameterDW(738, 0, 1, txt_Motor_Auslastung.Text)

            ReadParameterDW(747, 0, 1, txt_Voltage_range_FC.Text)
            ReadParameterDW(748, 0, 1, txt_Can_Open_status.Text)

            ' The DIP switch status is read only for type 2. For every other type the field is
            ' cleared so that no stale value remains.
            If Type_of_FC = 2 Then
                ReadParameterDW(749, 0, 1, txt_Status_DIP_switches.Text)
            Else
                txt_Status_DIP_switches.Text = ""
            End If

            ReadParameterDW(741, 0, 1, tb_Statuswort.Text)

            ReadParameterDW(743, 0, 100, txt_Type_Power_FC.Text)
            ReadParameterDW(744, 0, 1, txt_Type_Version_FC.Text)


            ReadParameterDW(728, 0, 1, txt_Input_Voltage.Text)
            ReadParameterDW(736, 0, 1, txt_Middle_Voltage.Text)
            ReadParameterDW(722, 0, 1, txt_Output_Voltage.Text)
            ReadParameterDW(732, 0, 10, txt_Current_Phase_U.Text)
            ReadParameterDW(733, 0, 10, txt_Current_Phase_V.Text)
            ReadParameterDW(734, 0, 10, txt_Current_Phase_W.Text)

            ReadParameterDW(750, 0, 1, txt_Stat_Overcurrent.Text)
            ReadParameterDW(751, 0, 1, txt_Stat_Overvoltage.Text)
            ReadParameterDW(752, 0, 1, txt_Stat_Netzfehler.Text)
            ReadParameterDW(753, 0, 1, txt_Stat_Overtemp.Text)
            ReadParameterDW(754, 0, 1, txt_Stat_loose_Parameter.Text)
            ReadParameterDW(755, 0, 1, txt_Stat_system_fault.Text)
            ReadParameterDW(756, 0, 1, txt_Stat_Time_out.Text)
            ReadParameterDW(757, 0, 1, txt_Stat_customer_error.Text)

            txt_IW_PME_Star_Delta_Wiring.Text = 0


            'FC Versions: 1 = SK200E/SK500E; 2=SK500E.1; ;5= SK1200E
            'FC Versions: X = Old REX700 = not supported
            txt_IW_PME_Star_Delta_Wiring.Text = txt_IW_ParA_M_Motorschaltung.Text
            ' The wiring text is copied from the field that the TordaRio settings block fills.
            ' That block runs later in the tick, so this shows the value from an earlier pass and
            ' is empty before that block has run once.
            txt_Prog_FC_Version.Text = Type_of_FC


            ' Sub-indices 29 to 38 of parameter 613 fill ten fields in order.
            ReadParameterDW(613, 29, 1000, tb_Drehung_1_10P_Hub.Text)
            ReadParameterDW(613, 30, 1000, tb_Drehung_11_20P_Hub.Text)
            ReadParameterDW(613, 31, 1000, tb_Drehung_21_30P_Hub.Text)
            ReadParameterDW(613, 32, 1000, tb_Drehung_31_40P_Hub.Text)
            ReadParameterDW(613, 33, 1000, tb_Drehung_41_50P_Hub.Text)
            ReadParameterDW(613, 34, 1000, tb_Drehung_51_60P_Hub.Text)
            ReadParameterDW(613, 35, 1000, tb_Drehung_61_70P_Hub.Text)
            ReadParameterDW(613, 36, 1000, tb_Drehung_71_80P_Hub.Text)
            ReadParameterDW(613, 37, 1000, tb_Drehung_81_90P_Hub.Text)
            ReadParameterDW(613, 38, 1000, tb_Drehung_91_100P_Hub.Text)

            ReadParameterDW(613, 39, 1000, tb_Betriebsstunden_EPS.Text)
            ReadParameterDW(613, 40, 1000, tb_Betriebstunden_in_Betrieb.Text)
            ReadParameterDW(613, 41, 1000, tb_Anzahl_Umdrehungen_1000.Text)
            ReadParameterDW(613, 42, 1000, tb_Anzahl_Umdrehungen_10000000.Text)
            ReadParameterDW(613, 43, 1000, tb_Reserve44.Text)
            ReadParameterDW(613, 44, 1000, tb_Anzahl_Pos_Eingefahren_erreicht.Text)
            ReadParameterDW(613, 45, 1000, tb_Anzahl_Pos_Ausgefahren_erreicht.Text)
            ReadParameterDW(613, 46, 1000, tb_min_Pos_unterschritten.Text)
            ReadParameterDW(613, 47, 1000, tb_max_Pos_ueberschritten.Text)
            ReadParameterDW(613, 48, 1000, tb_Fehlermeldung.Text)
            ReadParameterDW(613, 49, 1000, tb_Serien_Nr_EPS_Can.Text)
            ReadParameterDW(613, 50, 1000, tb_Software_Version_EPS_Can.Text)

            'TB 52
            tb_Reserve_52.Text = "0"
            ' Unlike its neighbours, this one is read with factor 1. tb_Reserve_52 above is fixed
            ' at "0" and is not read.
            ReadParameterDW(613, 52, 1, tb_Reserve_53.Text)
            ReadParameterDW(613, 53, 1000, tb_Reserve_54.Text)
            ReadParameterDW(613, 54, 1000, tb_TordaRio_Version_Option.Text)
            ReadParameterDW(613, 55, 1000, tb_Offset_absolut_min_Pos.Text)
            ReadParameterDW(613, 56, 1000, tb_Offset_absolut_max_Pos.Text)

            ReadParameterDW(613, 57, 1000, tb_Schaltpunkt_Out1_SC_Pin10.Text)
            ReadParameterDW(613, 58, 1000, tb_Schaltpunkt_Out2_SC_Pin11.Text)
            ReadParameterDW(613, 59, 1000, tb_Schaltpunkt_Relais1_Pin8.Text)
            ReadParameterDW(613, 60, 1000, tb_Schaltpunkt_Relais2_Pin9.Text)

            ReadParameterDW(613, 61, 1000, tb_Analogausgang_Wertebereich.Text)
            ReadParameterDW(613, 62, 1000, tb_Analogausgang_Drehsinn.Text)

            ' Parameters 616 and 615 are read here in addition to the TordaRio block, along with
            ' the 613 sub-indices 55 and 56 as offsets.
            ReadParameterDW(616, 0, 1000, tb_Min_Pos.Text)
            ReadParameterDW(613, 55, 1000, tb_Min_Pos_Offset.Text)
            ReadParameterDW(613, 56, 1000, tb_Max_Pos_Offset.Text)

            ReadParameterDW(615, 0, 1000, tb_Max_Pos.Text)

            tab_Help_was_read = True

        End If

        '----------------------------------------------------------------
        'SubTAB - TordaRio Settings

        If tab_Welletra_Settings_was_read Then

            '----------------------------------------------------------------

            If Type_of_FC = 2 Then

                ' This block is gated on tab_Welletra_Settings_was_read, which the TordaRio block
                ' sets later in the tick. So the bus status is first read on the tick after that
                ' block has run once.
                ReadParameterDW(748, 0, 1, tb_Systembus_Status.Text)

                ' For type 2, bit &H8 of the bus status decides the send and cancel buttons.
                ' Example: a status of 12 has the bit set, so they are enabled. When the bus tab
                ' is inactive, they are always enabled.
                If tab_BusSettings_activ And (Val(tb_Systembus_Status.Text) And &H8) = 0 Then
                    cbt_BusPara_Send.Enabled = False
                    cbt_BusPara_Cancel.Enabled = False
                Else
                    cbt_BusPara_Send.Enabled = True
                    cbt_BusPara_Cancel.Enabled = True
                End If


                If tab_BusSettings_activ And (Val(tb_Systembus_Status.Text) And &H8) = 0 And EM_No_Bus_Module_Show_only_one_time = 0 And cb_Bus_Controlled.Checked Then

                    ' The message shows only while EM_No_Bus_Module_Show_only_one_time is 0 and
                    ' the bus is under control, and setting the flag to 1 stops it from showing on
                    ' later ticks.
                    MsgBox("No Field Bus Module is detected !" & vbNewLine & vbNewLine & "Please check the internal connection !" & tb_Systembus_Status.Text)
                    EM_No_Bus_Module_Show_only_one_time = 1

                End If

            End If

            If Type_of_FC = 5 Then

                ' For type 5, the bus status comes from parameter 746 and is compared against 1536
                ' rather than a single bit. Example: 1535 disables the buttons and 1536 enables
                ' them.
                ReadParameterDW(746, 0, 1, tb_Systembus_Status.Text)

                If tab_BusSettings_activ And Val(tb_Systembus_Status.Text) < 1536 Then
                    cbt_BusPara_Send.Enabled = False
                    cbt_BusPara_Cancel.Enabled = False
                Else
                    cbt_BusPara_Send.Enabled = True
                    cbt_BusPara_Cancel.Enabled = True
                End If


                If tab_BusSettings_activ And Val(tb_Systembus_Status.Text) < 1536 And EM_No_Bus_Module_Show_only_one_time = 0 And cb_Bus_Controlled.Checked Then

                    MsgBox("No Field Bus Module is detected !" & vbNewLine & vbNewLine & "Please check the internal connection !" & tb_Systembus_Status.Text)
                    EM_No_Bus_Module_Show_only_one_time = 1

                End If

            End If

            'TAB_Bus_Settings
            'Statuswort 748: Bus Connection process in the FC fi448
            If tab_BusSettings_activ And ((Not ((Val(tb_Systembus_Status.Text) And &H8) = 0) And Type_of_FC = 2) Or (Type_of_FC = 5 And Val(tb_Systembus_Status.Text) >= 1536)) And (Not ControlWord.Bit0 Or Not ControlWord.Bit0) Then

                ' Entered only with the bus tab active and a bus detected by the same per-type
                ' test as above. Types other than 2 and 5 never enter.
                If Type_of_FC = 2 Then

                    ' The raw values are written straight into SelectedIndex. A value outside the
                    ' combo's item range raises an error, which ends the tick.
                    ReadParameterDW(180, 0, 1, cb_IW_Bus_Adress.SelectedIndex)
                    ReadParameterDW(181, 0, 1, cb_IW_Bus_BaudRate.SelectedIndex)

                    Label77.Visible = True
                    cb_IW_Bus_Adress.Visible = True
                    cb_BusAdress.Visible = False
                    Label78.Visible = True
                    cb_IW_Bus_BaudRate.Visible = True
                    cb_Bus_BaudRate.Visible = False

                    Label78.Visible = True

                End If

                If Type_of_FC = 5 Then


                    ' Type 5 hides the address and baud rate rows, so for that type they are
                    ' neither read nor shown.
                    Label77.Visible = False
                    cb_IW_Bus_Adress.Visible = False
                    cb_BusAdress.Visible = False
                    Label78.Visible = False
                    cb_IW_Bus_BaudRate.Visible = False
                    cb_Bus_BaudRate.Visible = False

                End If

                If Type_of_FC = 2 Then
                    ' Type 2 holds the three setpoint sources in one parameter at sub-indices 0, 4
                    ' and 8. Type 5 uses parameters 546, 547 and 548 at sub-index 0.
                    ReadParameterDW(546, 0, 1, cb_IW_Bus_Setpoint1.SelectedIndex)
                Else
                    If Type_of_FC = 5 Then
                        ReadParameterDW(546, 0, 1, cb_IW_Bus_Setpoint1.SelectedIndex)
                    End If
                End If

                If Type_of_FC = 2 Then
                    ReadParameterDW(546, 4, 1, cb_IW_Bus_Setpoint2.SelectedIndex)
                Else
                    If Type_of_FC = 5 Then
                        ReadParameterDW(547, 0, 1, cb_IW_Bus_Setpoint2.SelectedIndex)
                    End If
                End If

                If Type_of_FC = 2 Then
                    ReadParameterDW(546, 8, 1, cb_IW_Bus_Setpoint3.SelectedIndex)
                Else
                    If Type_of_FC = 5 Then
                        ReadParameterDW(548, 0, 1, cb_IW_Bus_Setpoint3.SelectedIndex)
                    End If
                End If

                '----------------------------------------------------------------

                If Type_of_FC = 2 Then
                    ' Same layout for the actual values: 543 at sub-indices 0, 4 and 8 for type 2,
                    ' and 543, 544 and 545 for type 5.
                    ReadParameterDW(543, 0, 1, cb_IW_Actual_Bus_Value1.SelectedIndex)
                Else
                    If Type_of_FC = 5 Then
                        ReadParameterDW(543, 0, 1, cb_IW_Actual_Bus_Value1.SelectedIndex)
                    End If
                End If

                If Type_of_FC = 2 Then
                    ReadParameterDW(543, 4, 1, cb_IW_Actual_Bus_Value2.SelectedIndex)
                Else
                    If Type_of_FC = 5 Then
                        ReadParameterDW(544, 0, 1, cb_IW_Actual_Bus_Value2.SelectedIndex)
                    End If
                End If

                If Type_of_FC = 2 Then
                    ReadParameterDW(543, 8, 1, cb_IW_Actual_Bus_Value3.SelectedIndex)
                Else
                    If Type_of_FC = 5 Then
                        ReadParameterDW(545, 0, 1, cb_IW_Actual_Bus_Value3.SelectedIndex)
                    End If
                End If



                '----------------------------------------------------------------

                ReadParameterDW(481, 8, 1, cb_IW_Function_Statusword_Bit10.SelectedIndex)
                ' Read for both types, at sub-indices 8 and 9 of parameter 481.
                ReadParameterDW(481, 9, 1, cb_IW_Function_Statusword_Bit13.SelectedIndex)

                ' The control word source is read here and again on every tick after the digital
                ' I/O.
                ReadParameterDW(509, 0, 1, cb_IW_Source_Controlword.SelectedIndex)

                '----------------------------------------------------------------

                ReadParameterDW(560, 0, 1, txt_IW_ParA_SpeicherMode_BP.Text)
                '----------------------------------------------------------------

                If Type_of_FC = 2 Then

                    ' Only type 2 reads these bus fault and unit fields. The control word, status
                    ' word and their three values come from 176 and 177 at sub-indices 1 to 4.
                    ReadParameterDW(170, 0, 1, tb_Bus_Actual_Fault.Text)
                    ReadParameterDW(170, 1, 1, tb_Bus_last_Fault.Text)
                    ReadParameterDW(173, 0, 1, tb_Bus_Unit_Status.Text)
                    ReadParameterDW(174, 0, 1, tb_Bus_Unit_Status_Digital_Inputs.Text)


                    ReadParameterDW(176, 1, 1, tb_bus_Control_Word.Text)
                    ReadParameterDW(176, 2, 1, tb_bus_Setpoint1.Text)
                    ReadParameterDW(176, 3, 1, tb_bus_Setpoint2.Text)
                    ReadParameterDW(176, 4, 1, tb_bus_Setpoint3.Text)
                    ReadParameterDW(177, 1, 1, tb_bus_Status_Word.Text)
                    ReadParameterDW(177, 2, 1, tb_bus_actual_val1.Text)
                    ReadParameterDW(177, 3, 1, tb_bus_actual_val2.Text)
                    ReadParameterDW(177, 4, 1, tb_bus_actual_val3.Text)

                End If

                If Type_of_FC = 5 Then


                    ' Type 5 hides the four fault and status rows and takes the control and status
                    ' words from 740 and 741 at sub-indices 0 to 3.
                    Label82.Visible = False
                    tb_Bus_Actual_Fault.Visible = False
                    Label83.Visible = False
                    tb_Bus_last_Fault.Visible = False
                    Label84.Visible = False
                    tb_Bus_Unit_Status.Visible = False
                    Label85.Visible = False
                    tb_Bus_Unit_Status_Digital_Inputs.Visible = False

                    ReadParameterDW(740, 0, 1, tb_bus_Control_Word.Text)
                    ReadParameterDW(740, 1, 1, tb_bus_Setpoint1.Text)
                    ReadParameterDW(740, 2, 1, tb_bus_Setpoint2.Text)
                    ReadParameterDW(740, 3, 1, tb_bus_Setpoint3.Text)
                    ReadParameterDW(741, 0, 1, tb_bus_Status_Word.Text)
                    ReadParameterDW(741, 1, 1, tb_bus_actual_val1.Text)
                    ReadParameterDW(741, 2, 1, tb_bus_actual_val2.Text)
                    ReadParameterDW(741, 3, 1, tb_bus_actual_val3.Text)

                End If

                'Control word

                If Val(tb_bus_Control_Word.Text) And 1 Then
                    ' Each of the 16 bits of the control word is shown as 1 or 0 in its own box,
                    ' with bit n tested against 2^n. Example: 1151 = 1024 + 127 sets B0 to B6 and
                    ' B10, and the rest show 0.
                    tb_Bus_CW_B0.Text = 1
                Else
                    tb_Bus_CW_B0.Text = 0
                End If

                If Val(tb_bus_Control_Word.Text) And 2 Then
                    tb_Bus_CW_B1.Text = 1
                Else
                    tb_Bus_CW_B1.Text = 0
                End If

                If Val(tb_bus_Control_Word.Text) And 4 Then
                    tb_Bus_CW_B2.Text = 1
                Else
                    tb_Bus_CW_B2.Text = 0
                End If

                If Val(tb_bus_Control_Word.Text) And 8 Then
                    tb_Bus_CW_B3.Text = 1
                Else
                    tb_Bus_CW_B3.Text = 0
                End If

                If Val(tb_bus_Control_Word.Text) And 16 Then
                    tb_Bus_CW_B4.Text = 1
                Else
                    tb_Bus_CW_B4.Text = 0
                End If

                If Val(tb_bus_Control_Word.Text) And 32 Then
                    tb_Bus_CW_B5.Text = 1
                Else
                    tb_Bus_CW_B5.Text = 0
                End If

                If Val(tb_bus_Control_Word.Text) And 64 Then
                    tb_Bus_CW_B6.Text = 1
                Else
                    tb_Bus_CW_B6.Text = 0
                End If

                If Val(tb_bus_Control_Word.Text) And 128 Then
                    tb_Bus_CW_B7.Text = 1
                Else
                    tb_Bus_CW_B7.Text = 0
                End If

                If Val(tb_bus_Control_Word.Text) And 256 Then
                    tb_Bus_CW_B8.Text = 1
                Else
                    tb_Bus_CW_B8.Text = 0
                End If

                If Val(tb_bus_Control_Word.Text) And 512 Then
                    tb_Bus_CW_B9.Text = 1
                Else
                    tb_Bus_CW_B9.Text = 0
                End If

                If Val(tb_bus_Control_Word.Text) And 1024 Then
                    tb_Bus_CW_B10.Text = 1
                Else
                    tb_Bus_CW_B10.Text = 0
                End If

                If Val(tb_bus_Control_Word.Text) And 2048 Then
                    tb_Bus_CW_B11.Text = 1
                Else
                    tb_Bus_CW_B11.Text = 0
                End If

                If Val(tb_bus_Control_Word.Text) And 4096 Then
                    tb_Bus_CW_B12.Text = 1
                Else
                    tb_Bus_CW_B12.Text = 0
                End If

                If Val(tb_bus_Control_Word.Text) And 8192 Then
                    tb_Bus_CW_B13.Text = 1
                Else
                    tb_Bus_CW_B13.Text = 0
                End If

                If Val(tb_bus_Control_Word.Text) And 16384 Then
                    tb_Bus_CW_B14.Text = 1
                Else
                    tb_Bus_CW_B14.Text = 0
                End If

                If Val(tb_bus_Control_Word.Text) And 32768 Then
                    tb_Bus_CW_B15.Text = 1
                Else
                    tb_Bus_CW_B15.Text = 0
                End If

                'Status word

                If Val(tb_bus_Status_Word.Text) And 1 Then
                    ' The status word is split the same way into B0 to B15.
                    tb_Bus_SW_B0.Text = 1
                Else
                    tb_Bus_SW_B0.Text = 0
                End If

                If Val(tb_bus_Status_Word.Text) And 2 Then
                    tb_Bus_SW_B1.Text = 1
                Else
                    tb_Bus_SW_B1.Text = 0
                End If

                If Val(tb_bus_Status_Word.Text) And 4 Then
                    tb_Bus_SW_B2.Text = 1
                Else
                    tb_Bus_SW_B2.Text = 0
                End If

                If Val(tb_bus_Status_Word.Text) And 8 Then
                    tb_Bus_SW_B3.Text = 1
                Else
                    tb_Bus_SW_B3.Text = 0
                End If

                If Val(tb_bus_Status_Word.Text) And 16 Then
                    tb_Bus_SW_B4.Text = 1
                Else
                    tb_Bus_SW_B4.Text = 0
                End If

                If Val(tb_bus_Status_Word.Text) And 32 Then
                    tb_Bus_SW_B5.Text = 1
                Else
                    tb_Bus_SW_B5.Text = 0
                End If

                If Val(tb_bus_Status_Word.Text) And 64 Then
                    tb_Bus_SW_B6.Text = 1
                Else
                    tb_Bus_SW_B6.Text = 0
                End If

                If Val(tb_bus_Status_Word.Text) And 128 Then
                    tb_Bus_SW_B7.Text = 1
                Else
                    tb_Bus_SW_B7.Text = 0
                End If

                If Val(tb_bus_Status_Word.Text) And 256 Then
                    tb_Bus_SW_B8.Text = 1
                Else
                    tb_Bus_SW_B8.Text = 0
                End If

                If Val(tb_bus_Status_Word.Text) And 512 Then
                    tb_Bus_SW_B9.Text = 1
                Else
                    tb_Bus_SW_B9.Text = 0
                End If

                If Val(tb_bus_Status_Word.Text) And 1024 Then
                    tb_Bus_SW_B10.Text = 1
                Else
                    tb_Bus_SW_B10.Text = 0
                End If

                If Val(tb_bus_Status_Word.Text) And 2048 Then
                    tb_Bus_SW_B11.Text = 1
                Else
                    tb_Bus_SW_B11.Text = 0
                End If

                If Val(tb_bus_Status_Word.Text) And 4096 Then
                    tb_Bus_SW_B12.Text = 1
                Else
                    tb_Bus_SW_B12.Text = 0
                End If

                If Val(tb_bus_Status_Word.Text) And 8192 Then
                    tb_Bus_SW_B13.Text = 1
                Else
                    tb_Bus_SW_B13.Text = 0
                End If

                If Val(tb_bus_Status_Word.Text) And 16384 Then
                    tb_Bus_SW_B14.Text = 1
                Else
                    tb_Bus_SW_B14.Text = 0
                End If

                If Val(tb_bus_Status_Word.Text) And 32768 Then
                    tb_Bus_SW_B15.Text = 1
                Else
                    tb_Bus_SW_B15.Text = 0
                End If

                '----------------------------------------------------------------
                ReadParameterDW(nud_PME_Parameter_Adresse_BP.Value, nud_PME_Parameter_Subadresse_BP.Value, nud_PME_Parameter_Faktor_BP.Value, txt_IW_Parameter_Wert_BP.Text)
                ' The generic parameter view on the bus tab works like the one on the advanced
                ' tab, using the _BP up-down controls.
                tab_BusSettings_was_read = True

            End If

        End If


        '----------------------------------------------------------------
        'SubTAB - TordaRio Settings

        If tab_Welletra_Settings_activ And Not ControlWord.Bit0 Then
            ' These motor, gear and limit fields feed the max speed and velocity formulas and the
            ' position graphic. Because this block runs after them, those steps use the previous
            ' pass's values.
            ReadParameterDW(616, 0, 1000, txt_IW_ParA_min_Pos.Text)
            ReadParameterDW(615, 0, 1000, txt_IW_ParA_max_Pos.Text)
            ReadParameterDW(301, 0, 1, txt_IW_ParA_Rotation_A_B.Text)
            ReadParameterDW(104, 0, 10, txt_IW_ParA_min_Frequenz.Text) 'Absenkgeschwindigkeit->10%
            ReadParameterDW(105, 0, 10, txt_IW_ParA_max_Frequenz.Text)
            ReadParameterDW(112, 0, 1, txt_IW_ParA_Drehmoment.Text)
            ReadParameterDW(201, 0, 10, txt_IW_ParA_M_Nennfrequenz.Text)
            ReadParameterDW(202, 0, 1, txt_IW_ParA_M_Nenndrehzahl.Text)
            ReadParameterDW(203, 0, 10, txt_IW_ParA_M_Nennstrom.Text)
            ReadParameterDW(204, 0, 1, txt_IW_ParA_M_Nennspannung.Text)
            ReadParameterDW(205, 0, 100, txt_IW_ParA_M_Nennleistung.Text)
            ReadParameterDW(206, 0, 100, txt_IW_ParA_M_cos_phi.Text)

            Dim tmp_index As Double
            ReadParameterDW(207, 0, 1, tmp_index)
            ' The wiring index is mapped to the combo's item text, which the help tab later
            ' copies.
            txt_IW_ParA_M_Motorschaltung.Text = cbo_ParA_M_Motorschaltung.Items(tmp_index).ToString

            ReadParameterDW(208, 0, 100, txt_IW_ParA_M_Stator_Widerstand.Text)
            ' Uebersetzung and Untersetzung form the gear ratio in both speed formulas. The sign
            ' of Uebersetzung also chooses which out-of-range branch codes 147 and 148 fall into.
            ReadParameterDW(607, 2, 1, txt_IW_ParA_G_Uebersetzung.Text)
            ReadParameterDW(608, 2, 1, txt_IW_ParA_G_Untersetzung.Text)

            ReadParameterDW(607, 1, 1, txt_IW_ParA_Geber_Motor_Uebersetzung.Text)
            ReadParameterDW(608, 1, 1, txt_IW_ParA_Geber_Motor_Untersetzung.Text)

            ReadParameterDW(220, 0, 1, tmp_index)
            txt_IW_ParA_Motor_Parameteridentifikation.Text = cbo_ParA_Motor_Parameteridentifikation.Items(tmp_index).ToString

            ReadParameterDW(560, 0, 1, txt_IW_ParA_SpeicherMode.Text)

            ReadParameterDW(613, 55, 1000, txt_IW_ParA_min_Pos_Offset.Text)
            ReadParameterDW(613, 56, 1000, txt_IW_ParA_max_Pos_Offset.Text)

            ' The limits shown, which also scale the graphic, are min plus its offset and max
            ' minus its offset. Example: min 0, max 200 and offsets 5 and 10 give 5 and 190. Val
            ' turns empty or non-numeric text into 0.
            txt_CS_IW_ParA_min_Pos.Text = Val(txt_IW_ParA_min_Pos.Text) + Val(txt_IW_ParA_min_Pos_Offset.Text)
            txt_CS_IW_ParA_max_Pos.Text = Val(txt_IW_ParA_max_Pos.Text) - Val(txt_IW_ParA_max_Pos_Offset.Text)


            '----------------------------------------------------------------
            '2.22 Bremswiderstand

            ReadParameterDW(555, 0, 1, txt_IW_ParA_Bremsenwiderstand_Chopper.Text)
            ' These three parameters are read only while the TordaRio settings tab is active.
            ReadParameterDW(556, 0, 1, txt_IW_ParA_Bremsenwiderstand_Wert.Text)
            ReadParameterDW(557, 0, 100, txt_IW_ParA_Bremsenwiderstand_Leistung.Text)
            '----------------------------------------------------------------

            tab_Welletra_Settings_was_read = True
        End If


        ' From here on the reads run on every tick, whatever the tab flags say.
        ReadParameterDW(602, 0, 1000, txt_SP_Position.Text)
        Add_Offset(txt_SP_Position.Text)

        ReadParameterDW(601, 0, 1000, txt_IW_Position.Text)
        Add_Offset(txt_IW_Position.Text)

        ' The motor speed read here is turned into a velocity below.
        ReadParameterDW(717, 0, 1, txt_IW_Drehzahl.Text) ' Unit [1/min] read

        If All_values_read > 0.8 Then

            ' Velocity is the speed / 60 / Uebersetzung * Untersetzung, truncated. Example: 1500 /
            ' 60 = 25, then / 10 * 4 = 10. A zero Uebersetzung makes this step fail or give an
            ' infinite value.
            txt_IW_Geschwindigkeit.Text = Int(txt_IW_Drehzahl.Text / 60 / txt_IW_ParA_G_Uebersetzung.Text * txt_IW_ParA_G_Untersetzung.Text * 1) / 1

        End If

        ' Parameters 719 and 720 are both read with factor 10.
        ReadParameterDW(719, 0, 10, txt_IW_Motorstrom.Text)

        ReadParameterDW(720, 0, 10, txt_IW_Motorstrom_DM.Text)

        ReadParameterDW(708, 0, 1, txt_IW_Digitale_Eingaenge.Text) ' Werte: <128; <64; <32; <16; <8; <4; <2; <1
        ReadParameterDW(711, 0, 1, txt_IW_Digitale_Ausgaenge.Text)
        ' Read again every tick, unlike the copy inside the bus block.
        ReadParameterDW(509, 0, 1, cb_IW_Source_Controlword.SelectedIndex)

        If Val(txt_IW_Digitale_Eingaenge.Text) And 128 Then
            ' Each input box shows one bit of the input word, from DIN1 = 1 up to DIN8 = 128.
            ' Example: 37 = 32 + 4 + 1 sets DIN6, DIN3 and DIN1.
            txt_IW_Digitale_Eingaenge_DIN8.Text = 1
        Else
            txt_IW_Digitale_Eingaenge_DIN8.Text = 0
        End If

        If Val(txt_IW_Digitale_Eingaenge.Text) And 64 Then
            txt_IW_Digitale_Eingaenge_DIN7.Text = 1
        Else
            txt_IW_Digitale_Eingaenge_DIN7.Text = 0
        End If

        If Val(txt_IW_Digitale_Eingaenge.Text) And 32 Then
            txt_IW_Digitale_Eingaenge_DIN6.Text = 1
        Else
            txt_IW_Digitale_Eingaenge_DIN6.Text = 0
        End If

        If Val(txt_IW_Digitale_Eingaenge.Text) And 16 Then
            txt_IW_Digitale_Eingaenge_DIN5.Text = 1
        Else
            txt_IW_Digitale_Eingaenge_DIN5.Text = 0
        End If

        If Val(txt_IW_Digitale_Eingaenge.Text) And 8 Then
            txt_IW_Digitale_Eingaenge_DIN4.Text = 1
        Else
            txt_IW_Digitale_Eingaenge_DIN4.Text = 0
        End If

        If Val(txt_IW_Digitale_Eingaenge.Text) And 4 Then
            txt_IW_Digitale_Eingaenge_DIN3.Text = 1
        Else
            txt_IW_Digitale_Eingaenge_DIN3.Text = 0
        End If

        If Val(txt_IW_Digitale_Eingaenge.Text) And 2 Then
            txt_IW_Digitale_Eingaenge_DIN2.Text = 1
        Else
            txt_IW_Digitale_Eingaenge_DIN2.Text = 0
        End If

        If Val(txt_IW_Digitale_Eingaenge.Text) And 1 Then
            txt_IW_Digitale_Eingaenge_DIN1.Text = 1
        Else
            txt_IW_Digitale_Eingaenge_DIN1.Text = 0
        End If

        If Val(txt_IW_Digitale_Ausgaenge.Text) And 128 Then
            ' The outputs are split the same way, from DOUT1 = 1 up to DOUT8 = 128.
            txt_IW_Digitale_Ausgaenge_DOUT8.Text = 1
        Else
            txt_IW_Digitale_Ausgaenge_DOUT8.Text = 0
        End If

        If Val(txt_IW_Digitale_Ausgaenge.Text) And 64 Then
            txt_IW_Digitale_Ausgaenge_DOUT7.Text = 1
        Else
            txt_IW_Digitale_Ausgaenge_DOUT7.Text = 0
        End If

        If Val(txt_IW_Digitale_Ausgaenge.Text) And 32 Then
            txt_IW_Digitale_Ausgaenge_DOUT6.Text = 1
        Else
            txt_IW_Digitale_Ausgaenge_DOUT6.Text = 0
        End If

        If Val(txt_IW_Digitale_Ausgaenge.Text) And 16 Then
            txt_IW_Digitale_Ausgaenge_DOUT5.Text = 1
        Else
            txt_IW_Digitale_Ausgaenge_DOUT5.Text = 0
        End If

        If Val(txt_IW_Digitale_Ausgaenge.Text) And 8 Then
            txt_IW_Digitale_Ausgaenge_DOUT4.Text = 1
        Else
            txt_IW_Digitale_Ausgaenge_DOUT4.Text = 0
        End If

        If Val(txt_IW_Digitale_Ausgaenge.Text) And 4 Then
            txt_IW_Digitale_Ausgaenge_DOUT3.Text = 1
        Else
            txt_IW_Digitale_Ausgaenge_DOUT3.Text = 0
        End If

        If Val(txt_IW_Digitale_Ausgaenge.Text) And 2 Then
            txt_IW_Digitale_Ausgaenge_DOUT2.Text = 1
        Else
            txt_IW_Digitale_Ausgaenge_DOUT2.Text = 0
        End If

        If Val(txt_IW_Digitale_Ausgaenge.Text) And 1 Then
            txt_IW_Digitale_Ausgaenge_DOUT1.Text = 1
        Else
            txt_IW_Digitale_Ausgaenge_DOUT1.Text = 0
        End If


        ' Clears both out-of-range latches. With CB_Bigger_Range checked, this needs a latch to be
        ' set and the actual position to lie strictly between the saved min and max. Unchecked, it
        ' needs only that no 147/148 error is shown, including the comma and point forms of the
        ' factor 10 reading.
        If ((CB_Bigger_Range.Checked And ((txt_IW_Position.Text > Save_txt_IW_Para_min_pos) And (txt_IW_Position.Text < Save_txt_IW_Para_max_pos))) And (Out_Of_Pos_High = 1 Or Out_Of_Pos_Low = 1)) Or (Not CB_Bigger_Range.Checked And (txt_IW_Stoerung_aktuell.Text <> "147" And txt_IW_Stoerung_aktuell.Text <> "14,7" And txt_IW_Stoerung_aktuell.Text <> "14.7" And txt_IW_Stoerung_aktuell.Text <> "148" And txt_IW_Stoerung_aktuell.Text <> "14,8" And txt_IW_Stoerung_aktuell.Text <> "14.8")) Then
            ' Clearing also unchecks and hides CB_Bigger_Range, so the wider jog range has to be
            ' chosen again the next time a limit is crossed.
            CB_Bigger_Range.Checked = False
            CB_Bigger_Range.Visible = False
            Out_Of_Pos_High = 0
            Out_Of_Pos_Low = 0

        End If

        ' Both type blocks run identical reads and tests. For other types the three status
        ' pictures keep their last state.
        If Type_of_FC = 2 Then

            ReadParameterDW(700, 0, 10, txt_IW_Error.Text)
            ReadParameterDW(700, 1, 10, txt_IW_Warning.Text)
            ReadParameterDW(700, 2, 10, txt_IW_Reason_not_to_start.Text)
            ReadParameterDW(741, 4, 1, txt_IW_Bus_Out_5.Text)

            ' Bit 16 of sub-index 4 of parameter 741 shows the running picture.
            If sp_ComConnection.IsOpen And Not ((Val(txt_IW_Bus_Out_5.Text) And 16) = 0) Then
                PB_FU_laeuft.Visible = True
            Else
                PB_FU_laeuft.Visible = False
            End If

            ' The ready picture needs bit 1 set and bit 16 clear, so ready and running never show
            ' together. Example: 17 shows running, and 1 shows ready.
            If sp_ComConnection.IsOpen And Not ((Val(txt_IW_Bus_Out_5.Text) And 1) = 0) And (Val(txt_IW_Bus_Out_5.Text) And 16) = 0 Then
                PB_Einschaltbereit.Visible = True
            Else
                PB_Einschaltbereit.Visible = False
            End If

            ' The lock picture is hidden only with the port open and a zero reason; a closed port
            ' always shows it.
            If sp_ComConnection.IsOpen And Val(txt_IW_Reason_not_to_start.Text) = 0 Then
                PB_Einschaltsperre.Visible = False
            Else
                PB_Einschaltsperre.Visible = True
            End If
        End If


        ' Same logic for type 5.
        If Type_of_FC = 5 Then

            ReadParameterDW(700, 0, 10, txt_IW_Error.Text)
            ReadParameterDW(700, 1, 10, txt_IW_Warning.Text)
            ReadParameterDW(700, 2, 10, txt_IW_Reason_not_to_start.Text)
            ReadParameterDW(741, 4, 1, txt_IW_Bus_Out_5.Text)

            If sp_ComConnection.IsOpen And Not ((Val(txt_IW_Bus_Out_5.Text) And 16) = 0) Then
                PB_FU_laeuft.Visible = True
            Else
                PB_FU_laeuft.Visible = False
            End If

            If sp_ComConnection.IsOpen And Not ((Val(txt_IW_Bus_Out_5.Text) And 1) = 0) And (Val(txt_IW_Bus_Out_5.Text) And 16) = 0 Then
                PB_Einschaltbereit.Visible = True
            Else
                PB_Einschaltbereit.Visible = False
            End If

            If sp_ComConnection.IsOpen And Val(txt_IW_Reason_not_to_start.Text) = 0 Then
                PB_Einschaltsperre.Visible = False
            Else
                PB_Einschaltsperre.Visible = True
            End If
        End If


        ' The moving box keeps its X position. Only its top edge and height follow the position.
        Position_Box_Location.X = pb_CylinderMove.Location.X

        ' This compares against the raw max and min limits, while the scaling below uses the
        ' offset-corrected limits from the TordaRio block.
        If CDbl(txt_IW_ParA_max_Pos.Text) < CDbl(txt_IW_Position.Text) Then
            Position_Box_Location.Y = pb_Scaling.Location.Y

        Else

            ' Below the min limit the top edge sits at pb_Cylinder's top, which gives a height of
            ' zero further down.
            If CDbl(txt_IW_ParA_min_Pos.Text) > CDbl(txt_IW_Position.Text) Then
                Position_Box_Location.Y = pb_Cylinder.Location.Y
            Else

                ' The product is zero if the range is zero or the position is exactly 0. A
                ' position of 0 is nudged to 0.0001 so that it is still scaled, while a zero range
                ' still falls through to the else branch below.
                If ((txt_CS_IW_ParA_max_Pos.Text - txt_CS_IW_ParA_min_Pos.Text) * txt_IW_Position.Text) = 0 Then
                    txt_IW_Position.Text = 0.0001

                End If

                If Not ((txt_CS_IW_ParA_max_Pos.Text - txt_CS_IW_ParA_min_Pos.Text) * txt_IW_Position.Text) = 0 Then
                    ' The full range maps to 325 pixels above pb_Cylinder's top. Example: min 0,
                    ' max 100, position 50 and a cylinder top of 400 give 400 - 162.5. Storing
                    ' that into the Integer Y rounds it to 238.
                    Position_Box_Location.Y = pb_Cylinder.Location.Y - ((txt_IW_Position.Text - txt_CS_IW_ParA_min_Pos.Text) / (txt_CS_IW_ParA_max_Pos.Text - txt_CS_IW_ParA_min_Pos.Text)) * 325
                Else
                    Position_Box_Location.Y = pb_Cylinder.Location.Y

                End If


                ' This puts the real reading back after the nudge, so the 0.0001 is never shown.
                If txt_IW_Position.Text = 0.0001 Then
                    txt_IW_Position.Text = 0
                End If

            End If

        End If

        ' Moving the box must happen before the size step, because the next lines reuse the same
        ' Point.
        pb_CylinderMove.Location = Position_Box_Location

        ' The height is the distance from the new top down to pb_Cylinder's top, so the bar
        ' stretches from the cylinder's base to the position. In the example above, 400 - 238 =
        ' 162.
        Position_Box_Location.X = pb_CylinderMove.Size.Width
        Position_Box_Location.Y = pb_Cylinder.Location.Y - Position_Box_Location.Y

        pb_CylinderMove.Size = Position_Box_Location

        ' The timer was switched off before the reads, so no further Tick fires while this pass
        ' talks to the drive. The field-bus message boxes above also run while it is off. Apart
        ' from ende after an error, this is the only place in this handler that turns it back on.
        tim_RefreshValues.Enabled = True


        'Be sure, that the first time - all values - are read
        If All_values_read < 0.5 Then

            ' This check runs only on the first tick. A non-zero value in sub-index 43 stops the
            ' timer, shows the message and ends the whole application with End.
            ReadParameterDW(613, 43, 1000, tb_Reserve44.Text)

            If tb_Reserve44.Text <> "0" Then
                ' The timer was turned back on just above, so it is switched off again before the
                ' message box blocks.
                tim_RefreshValues.Enabled = False

                MsgBox("Please remove power from drive before you start the program again!!" & vbNewLine & vbNewLine & _
                       "The program will be stopped now.")
                End
            End If

            ' The option value from sub-index 54 is read into option_value_vfc before
            ' calculate_value_to_option is called.
            ReadParameterDW(613, 54, 1000, option_value_vfc)
            calculate_value_to_option()

            ' After the first full read, only the communication tab stays active. Other blocks run
            ' again only when their flags are set elsewhere.
            tab_Com_Config_activ = True
            tab_Customer_Settings_activ = False
            tab_Customer_Advance_Config_activ = False
            tab_Errors_activ = False
            tab_Help_activ = False
            tab_BusSettings_activ = False
            tab_Welletra_Settings_activ = False


        End If

        ' Setting it to 1 here lets the steps gated by > 0.8 run from the next tick on. A tick
        ' that errors out before this point leaves it unchanged, so the first-tick steps run again
        ' on the next tick.
        All_values_read = 1

        'EnableDisable - Controlls

        If (sp_ComConnection.IsOpen = True) And All_values_read > 0.5 Then

            ' All_values_read is already 1 at this point, so this depends only on the port being
            ' open.
            pb_Connected.Visible = True
            pb_Disconnected.Visible = False

            cbt_CustSett_Send.Enabled = True
            cbt_CustSett_Cancel.Enabled = True
            cbt_CustAdvSett_Send.Enabled = True
            cbt_CustAdvSett_Cancel.Enabled = True
            cbt_CustAdvSett_Send_Special_Parameter_DW.Enabled = True
            cbt_CustAdvSett_Send_Special_Parameter_W.Enabled = True
            cbt_WelletraSett_Send.Enabled = True
            cbt_WelletraSett_Cancel.Enabled = True

            cbt_Werkseinstellung_programmieren.Enabled = True
            cbt_Reset_Encoder.Enabled = True

            pb_Data_Transfer_right_hand.Visible = True


            ' The jog buttons and speed controls are re-enabled only when no 147/148 code is shown
            ' and neither latch is set. Otherwise they keep the state chosen by the out-of-range
            ' blocks.
            If txt_IW_Stoerung_aktuell.Text <> "147" And txt_IW_Stoerung_aktuell.Text <> "14.7" And txt_IW_Stoerung_aktuell.Text <> "148" And txt_IW_Stoerung_aktuell.Text <> "14.8" And Out_Of_Pos_High = 0 And Out_Of_Pos_Low = 0 Then

                bt_jog.Enabled = True
                btnJogLeft.Enabled = True
                btnJogLeft_slow.Enabled = True
                btnJogRight.Enabled = True
                btnJogRight_slow.Enabled = True
                tb_speed_fast.Enabled = True  '> and <PME_max_Frequenz ; bis 50 Hz
                tb_speed_slow.Enabled = True '0 .. 10% von max_Frequenz
            End If

            ' These two stay enabled whenever the port is open, even while out of range.
            tb_Jog_Position.Enabled = True
            sbSpeed.Enabled = True

        End If

        'EnableDisable - Controlls

        If sp_ComConnection.IsOpen = False Then

            ' With the port closed both transfer pictures are hidden, so the swap below shows
            ' neither.
            pb_Data_Transfer_left_hand.Visible = False
            pb_Data_Transfer_right_hand.Visible = False

        End If


        ' With the port open, the right picture was just made visible. The swap then flips which
        ' picture shows on each tick: right is set, left shows; next tick left was visible, so
        ' right shows.
        If pb_Data_Transfer_left_hand.Visible = True Then

            pb_Data_Transfer_left_hand.Visible = False
            pb_Data_Transfer_right_hand.Visible = True
        Else
            If pb_Data_Transfer_right_hand.Visible = True Then
                pb_Data_Transfer_right_hand.Visible = False
                pb_Data_Transfer_left_hand.Visible = True
            End If

        End If


        '----------------------------------------------------------------
        ReadParameterDW(999, 0, 1, tb_IW_Type_FC_P999.Text)

        ' A negative reading is moved into the 0 to 65535 range by adding 65536, which treats it
        ' as an unsigned 16-bit value. Example: -1 becomes 65535.
        If Val(tb_IW_Type_FC_P999.Text) < 0 Then
            tb_IW_Type_FC_P999.Text = 65536 + Val(tb_IW_Type_FC_P999.Text)
        End If

        ReadParameterDW(744, 0, 1, tb_IW_Type_FC_P744.Text)

        If Val(tb_IW_Type_FC_P744.Text) < 0 Then
            tb_IW_Type_FC_P744.Text = 65536 + Val(tb_IW_Type_FC_P744.Text)
        End If


        ' The P999 range picks the family, and the exact P744 value picks the label. A value that
        ' matches nothing leaves both text fields as they were on earlier ticks.
        If (Val(tb_IW_Type_FC_P999.Text) >= 37888 And Val(tb_IW_Type_FC_P999.Text) <= 38079) Or (Val(tb_IW_Type_FC_P999.Text) >= 38656 And Val(tb_IW_Type_FC_P999.Text) <= 38719) Then

            If Val(tb_IW_Type_FC_P744.Text) = &H0 Then
                tb_Type_of_FC.Text = "SK500E (Online)"
                txt_Type_FC_Online.Text = "500E"
            End If

            If Val(tb_IW_Type_FC_P744.Text) = &H1000 Then
                tb_Type_of_FC.Text = "SK510/515E (Online)"
                txt_Type_FC_Online.Text = "510/515E"
            End If

            If Val(tb_IW_Type_FC_P744.Text) = &H101 Then
                tb_Type_of_FC.Text = "SK520E (Online)"
                txt_Type_FC_Online.Text = "520E"
            End If

            If Val(tb_IW_Type_FC_P744.Text) = &H1201 Then
                tb_Type_of_FC.Text = "SK530/535E (Online)"
                txt_Type_FC_Online.Text = "530/535E"
            End If

            ' This label is set by two P744 values, &H201 and &H1201.
            If Val(tb_IW_Type_FC_P744.Text) = &H201 Then
                tb_Type_of_FC.Text = "SK530/535E (Online)"
                txt_Type_FC_Online.Text = "530/535E"
            End If

            If Val(tb_IW_Type_FC_P744.Text) = &H1301 Then
                tb_Type_of_FC.Text = "SK540/545E (Online)"
                txt_Type_FC_Online.Text = "540/545E"
            End If

        End If

        ' The same P744 value can mean different models here: &H201 is mapped in both families,
        ' and the P999 range decides which label it gets.
        If (Val(tb_IW_Type_FC_P999.Text) >= 38144 And Val(tb_IW_Type_FC_P999.Text) <= 38207) Then

            If Val(tb_IW_Type_FC_P744.Text) = &H200 Then
                tb_Type_of_FC.Text = "SK205E (Online)"
                txt_Type_FC_Online.Text = "205E"
            End If

            If Val(tb_IW_Type_FC_P744.Text) = &H201 Then
                tb_Type_of_FC.Text = "SK215E (Online)"
                txt_Type_FC_Online.Text = "215E"
            End If

            If Val(tb_IW_Type_FC_P744.Text) = &H202 Then
                tb_Type_of_FC.Text = "SK225E (Online)"
                txt_Type_FC_Online.Text = "225E"
            End If

            If Val(tb_IW_Type_FC_P744.Text) = &H203 Then
                tb_Type_of_FC.Text = "SK235E (Online)"
                txt_Type_FC_Online.Text = "235E"
            End If

            If Val(tb_IW_Type_FC_P744.Text) = &H204 Then
                tb_Type_of_FC.Text = "SK200E (Online)"
                txt_Type_FC_Online.Text = "200E"
            End If

            If Val(tb_IW_Type_FC_P744.Text) = &H205 Then
                tb_Type_of_FC.Text = "SK210E (Online)"
                txt_Type_FC_Online.Text = "210E"
            End If

            If Val(tb_IW_Type_FC_P744.Text) = &H206 Then
                tb_Type_of_FC.Text = "SK220E (Online)"
                txt_Type_FC_Online.Text = "220E"
            End If

            If Val(tb_IW_Type_FC_P744.Text) = &H207 Then
                tb_Type_of_FC.Text = "SK230E (Online)"
                txt_Type_FC_Online.Text = "230E"
            End If


        End If

        ' Keeps the normal path from falling into the error handler.
        Exit Sub

ende:
        ' Only the first failure shows a message while this flag is 0. Later failures skip the
        ' message and only reset the timer.
        If EM_Refresh_Error_Show_only_one_time = 0 Then
            EM_Refresh_Error_Show_only_one_time = 1
            MsgBox("Reading the values failed: " & Err.Description)
        End If
        ' The timer restarts only while the port is open, so a closed port stops polling after a
        ' failed tick.
        tim_RefreshValues.Enabled = sp_ComConnection.IsOpen

    End Sub

End Class
