' Handles switching tabs on the main tab control of this configuration form. It first refuses any
' tab that the current password_level does not unlock and sends the user back to the first tab. It
' then writes a date-derived number into tb_s_p and sets one shared activity flag per tab for the
' selected page. Last, it colours each editable setting yellow when it differs from its matching
' actual-value control (the txt_IW_ and cb_IW_ fields) and white when it matches. Tab positions
' are not fixed: the access rules and flags depend on the tab count and on cb_Bus_Controlled,
' which decides whether a bus tab sits at index 3.
Imports System
Imports System.IO.Ports
Imports System.Security.Cryptography
Imports System.Drawing.Bitmap
Imports System.Resources


Imports Microsoft.VisualBasic.PowerPacks
Partial Public Class frm_WelletraTool
    Inherits System.Windows.Forms.Form


    Private Sub tab_Main_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tab_Main.SelectedIndexChanged

        ' True here means the selected tab is refused. Each of the four checks below can only set
        ' it, never clear it, so any matching rule is enough to deny access.
        Dim tab_access As Boolean = False


        ' ###########################################################################
        ' vorgang zur Tabsteuerung
        tab_access = False
        ' Five-tab layout: index 2 needs password_level 2 or higher. For example, level 1 on index
        ' 2 gives 1 < 2, so access is denied.
        If ((tab_Main.TabCount = 5) And (tab_Main.SelectedIndex = 2) And (password_level < 2)) Then
            tab_access = True


        End If
        ' Six tabs without bus control: index 2 needs level 2 or higher and index 5 needs level 8
        ' or higher. Level 5 on index 5 is denied, while level 5 on index 2 passes.
        If ((tab_Main.TabCount = 6) And (Not cb_Bus_Controlled.Checked) And (((tab_Main.SelectedIndex = 2) And (password_level < 2)) Or ((tab_Main.SelectedIndex = 5) And (password_level < 8)))) Then
            tab_access = True
        End If
        ' Six tabs with bus control: indices 2 and 3 both need level 2 or higher, and no index
        ' needs level 8.
        If ((tab_Main.TabCount = 6) And (cb_Bus_Controlled.Checked) And (((tab_Main.SelectedIndex = 2) And (password_level < 2)) Or ((tab_Main.SelectedIndex = 3) And (password_level < 2)))) Then
            tab_access = True
        End If


        ' Seven-tab layout: indices 2 and 3 need level 2 or higher and index 6 needs level 8 or
        ' higher. This check ignores cb_Bus_Controlled.
        If ((tab_Main.TabCount = 7) And (((tab_Main.SelectedIndex = 2) And (password_level < 2)) Or ((tab_Main.SelectedIndex = 3) And (password_level < 2)) Or ((tab_Main.SelectedIndex = 6) And (password_level < 8)))) Then
            tab_access = True
        End If


        If tab_access = True Then
            ' The tab control is hidden while the message box is open and the selection is reset,
            ' so the refused page is not painted in the meantime.
            tab_Main.Visible = False
            MessageBox.Show("Unable to load this tab." + vbCr + vbLf + "You have insufficient access privileges." + vbCr + vbLf + "Please enter the correct password", "Tab Access Error")
            ' Setting SelectedIndex to a different value raises SelectedIndexChanged again. That
            ' nested call runs this whole handler for tab 0, which always passes the access check.
            ' When control returns here, SelectedIndex already reads 0, so the flag and colour
            ' code below also acts on tab 0.
            tab_Main.SelectedIndex = 0
            tab_Main.Visible = True
        End If


        ' Day times month times year, multiplied by 13, is recomputed on every tab change. Str
        ' puts a leading space in front of a non-negative number, so the text starts with a blank.
        tb_s_p.Text = Str((13 * Day(Now) * DateAndTime.Month(Now) * DateAndTime.Year(Now)))

        ' auch die Status wegen Schreibrecht setzen
        ' Port COM

        If tab_Main.SelectedIndex = 0 Then

            ' Exactly one of the per-tab activity flags ends up True, the one for the tab now
            ' selected. The index-to-flag mapping below changes with cb_Bus_Controlled.
            tab_Com_Config_activ = True
        Else

            tab_Com_Config_activ = False
        End If

        If tab_Main.SelectedIndex = 1 Then

            ' Entering the customer settings tab also copies the stored maxima into the editors.
            ' This happens before the comparisons further down, so those comparisons already see
            ' the copied values.
            tab_Customer_Settings_activ = True

            ' A value of zero or less leaves the editor unchanged. A NumericUpDown throws
            ' ArgumentOutOfRangeException when given a value outside its Minimum to Maximum range.
            If WELLETRA_MAX_Frequency > 0 Then
                nud_PME_Max_Frequenz.Value = WELLETRA_MAX_Frequency
            End If

            If WELLETRA_MAX_Torque > 0 Then
                nud_PME_Max_Force.Value = WELLETRA_MAX_Torque
            End If

        Else
            tab_Customer_Settings_activ = False
        End If


        If tab_Main.SelectedIndex = 2 Then

            tab_Customer_Advance_Config_activ = True

        Else
            tab_Customer_Advance_Config_activ = False
        End If

        ' With bus control on, the bus tab takes index 3 and the errors, help and settings tabs
        ' move one place up, to 4, 5 and 6.
        If cb_Bus_Controlled.Checked = True Then
            If tab_Main.SelectedIndex = 3 Then

                tab_BusSettings_activ = True
                ' This counter is reset to 0 each time the bus tab is entered.
                EM_No_Bus_Module_Show_only_one_time = 0

            Else
                tab_BusSettings_activ = False
            End If

            If tab_Main.SelectedIndex = 4 Then
                tab_Errors_activ = True

            Else
                tab_Errors_activ = False
            End If
            If tab_Main.SelectedIndex = 5 Then
                tab_Help_activ = True

            Else
                tab_Help_activ = False
            End If
            If tab_Main.SelectedIndex = 6 Then
                tab_Welletra_Settings_activ = True

            Else
                tab_Welletra_Settings_activ = False
            End If

        Else
            ' With bus control off there is no bus tab: errors, help and settings sit at 3, 4 and
            ' 5. In this branch tab_BusSettings_activ is not assigned, so it keeps whatever value
            ' it last had.
            If tab_Main.SelectedIndex = 3 Then
                tab_Errors_activ = True

            Else
                tab_Errors_activ = False
            End If
            If tab_Main.SelectedIndex = 4 Then
                tab_Help_activ = True

            Else
                tab_Help_activ = False
            End If
            If tab_Main.SelectedIndex = 5 Then
                tab_Welletra_Settings_activ = True

            Else
                tab_Welletra_Settings_activ = False
            End If
        End If


        ' ######################################## Soll Ist Werte ########################################
        If nud_PME_Pos_Eingefahren.Value <> CDbl(txt_IW_PME_Pos_Eingefahren.Text) Then
            ' Set value against actual value. The comparison widens the Decimal Value to Double,
            ' and CDbl parses the text using the current culture. CDbl throws InvalidCastException
            ' on empty or non-numeric text, so every actual-value box must hold a number before a
            ' tab change.
            nud_PME_Pos_Eingefahren.BackColor = Color.Yellow
        Else
            nud_PME_Pos_Eingefahren.BackColor = Color.White
        End If
        If nud_PME_Pos_Ausgefahren.Value <> CDbl(txt_IW_PME_Pos_Ausgefahren.Text) Then
            nud_PME_Pos_Ausgefahren.BackColor = Color.Yellow
        Else
            nud_PME_Pos_Ausgefahren.BackColor = Color.White
        End If

        If nud_PME_Rueckmeldung_Eingefahren.Value <> CDbl(txt_IW_PME_Rueckmeldung_Eingefahren.Text) Then
            nud_PME_Rueckmeldung_Eingefahren.BackColor = Color.Yellow
        Else
            nud_PME_Rueckmeldung_Eingefahren.BackColor = Color.White
        End If
        If nud_PME_Rueckmeldung_Ausgefahren.Value <> CDbl(txt_IW_PME_Rueckmeldung_Ausgefahren.Text) Then
            nud_PME_Rueckmeldung_Ausgefahren.BackColor = Color.Yellow
        Else
            nud_PME_Rueckmeldung_Ausgefahren.BackColor = Color.White
        End If
        If nud_PME_Rueckmeldung_VorPosEingefahren.Value <> CDbl(txt_IW_PME_Rueckmeldung_Vor_PosEingefahren.Text) Then
            nud_PME_Rueckmeldung_VorPosEingefahren.BackColor = Color.Yellow
        Else
            nud_PME_Rueckmeldung_VorPosEingefahren.BackColor = Color.White
        End If
        If nud_PME_Rueckmeldung_VorPosAusgefahren.Value <> CDbl(txt_IW_PME_Rueckmeldung_Vor_PosAusgefahren.Text) Then
            nud_PME_Rueckmeldung_VorPosAusgefahren.BackColor = Color.Yellow
        Else
            nud_PME_Rueckmeldung_VorPosAusgefahren.BackColor = Color.White
        End If

        If nud_PME_Max_Frequenz.Value <> CDbl(txt_IW_PME_max_Frequenz.Text) Then
            nud_PME_Max_Frequenz.BackColor = Color.Yellow
        Else
            nud_PME_Max_Frequenz.BackColor = Color.White
        End If
        If nud_PME_Beschleunigung.Value <> CDbl(txt_IW_PME_Beschleunigung.Text) Then
            nud_PME_Beschleunigung.BackColor = Color.Yellow
        Else
            nud_PME_Beschleunigung.BackColor = Color.White
        End If
        If nud_PME_Verzoegerung.Value <> CDbl(txt_IW_PME_Verzoegerung.Text) Then
            nud_PME_Verzoegerung.BackColor = Color.Yellow
        Else
            nud_PME_Verzoegerung.BackColor = Color.White
        End If

        If nud_PME_Max_Force.Value <> CDbl(txt_IW_PME_max_Force.Text) Then
            nud_PME_Max_Force.BackColor = Color.Yellow
        Else
            nud_PME_Max_Force.BackColor = Color.White
        End If


        '##################################################################################
        If nud_PME_Pos1.Value <> CDbl(txt_IW_PME_Pos1.Text) Then
            ' Only positions 1, 2, 4, 6, 7 and 8 are compared here. Each uses the same
            ' yellow-if-different rule against its txt_IW_ counterpart.
            nud_PME_Pos1.BackColor = Color.Yellow
        Else
            nud_PME_Pos1.BackColor = Color.White
        End If
        If nud_PME_Pos2.Value <> CDbl(txt_IW_PME_Pos2.Text) Then
            nud_PME_Pos2.BackColor = Color.Yellow
        Else
            nud_PME_Pos2.BackColor = Color.White
        End If
        If nud_PME_Pos4.Value <> CDbl(txt_IW_PME_Pos4.Text) Then
            nud_PME_Pos4.BackColor = Color.Yellow
        Else
            nud_PME_Pos4.BackColor = Color.White
        End If
        If nud_PME_Pos6.Value <> CDbl(txt_IW_PME_Pos6.Text) Then
            nud_PME_Pos6.BackColor = Color.Yellow
        Else
            nud_PME_Pos6.BackColor = Color.White
        End If
        If nud_PME_Pos7.Value <> CDbl(txt_IW_PME_Pos7.Text) Then
            nud_PME_Pos7.BackColor = Color.Yellow
        Else
            nud_PME_Pos7.BackColor = Color.White
        End If
        If nud_PME_Pos8.Value <> CDbl(txt_IW_PME_Pos8.Text) Then
            nud_PME_Pos8.BackColor = Color.Yellow
        Else
            nud_PME_Pos8.BackColor = Color.White
        End If


        '###################################################################################

        If nud_PME_Range_Aout.Value <> CDbl(txt_IW_PME_Range_Aout.Text) Then
            ' The analog output range and rotation follow the same rule: any numeric difference
            ' from the actual value turns the editor yellow.
            nud_PME_Range_Aout.BackColor = Color.Yellow
        Else
            nud_PME_Range_Aout.BackColor = Color.White
        End If

        If nud_PME_Rotation_Aout.Value <> CDbl(txt_IW_PME_Rotation_Aout.Text) Then
            nud_PME_Rotation_Aout.BackColor = Color.Yellow
        Else
            nud_PME_Rotation_Aout.BackColor = Color.White
        End If

        ' Pfaktor
        If nud_PME_Pfaktor.Value <> CDbl(txt_IW_PME_Pfaktor.Text) Then
            ' The editor turns yellow when its value differs from the actual P-factor value in
            ' txt_IW_PME_Pfaktor.
            nud_PME_Pfaktor.BackColor = Color.Yellow

        Else
            nud_PME_Pfaktor.BackColor = Color.White

        End If

        ' PME_Positionausgabe Window
        '--------------------
        If nud_PME_PositionWindow.Value <> CDbl(txt_IW_PME_PositionWindow.Text) Then
            ' The position window editor follows the same rule, compared against
            ' txt_IW_PME_PositionWindow.
            nud_PME_PositionWindow.BackColor = Color.Yellow

        Else
            nud_PME_PositionWindow.BackColor = Color.White

        End If

        'PME HystereseDigitalOutput
        '-------------------
        If nud_PME_HystereseDigitalOutput.Value <> CDbl(txt_IW_PME_HystereseDigitalOutput.Text) Then
            ' The digital output hysteresis editor follows the same rule, compared against its
            ' actual value.
            nud_PME_HystereseDigitalOutput.BackColor = Color.Yellow

        Else
            nud_PME_HystereseDigitalOutput.BackColor = Color.White

        End If

        If nud_PME_Bremseneinfallzeit.Value <> CDbl(txt_IW_PME_Bremseneinfallzeit.Text) Then
            ' The two brake timing editors are each compared with their own actual-value box.
            nud_PME_Bremseneinfallzeit.BackColor = Color.Yellow

        Else
            nud_PME_Bremseneinfallzeit.BackColor = Color.White

        End If

        If nud_PME_Bremsenlueftzeit.Value <> CDbl(txt_IW_PME_Bremsenlueftzeit.Text) Then
            nud_PME_Bremsenlueftzeit.BackColor = Color.Yellow

        Else
            nud_PME_Bremsenlueftzeit.BackColor = Color.White

        End If

        ' Unlike the numeric fields, this check compares the combo box's SelectedItem object
        ' directly with the actual text, with no numeric conversion.
        If cbo_PME_Motor_Parameteridentifikation.SelectedItem <> txt_IW_PME_Motor_Parameteridentifikation.Text Then
            cbo_PME_Motor_Parameteridentifikation.BackColor = Color.Yellow

        Else
            cbo_PME_Motor_Parameteridentifikation.BackColor = Color.White

        End If


        ' bus Verbindung
        '##################################################################################

        'cb_BusAdress
        If cb_BusAdress.Text <> cb_IW_Bus_Adress.Text Then
            ' The bus settings are compared as plain strings of the combo box Text, so both sides
            ' must show exactly the same entry to count as equal.
            cb_BusAdress.BackColor = Color.Yellow
        Else
            cb_BusAdress.BackColor = Color.White
        End If
        ' cb_Bus_BaudRate

        If cb_Bus_BaudRate.Text <> cb_IW_Bus_BaudRate.Text Then
            cb_Bus_BaudRate.BackColor = Color.Yellow
        Else
            cb_Bus_BaudRate.BackColor = Color.White
        End If

        ' cb_BusSetPoint_1
        If cb_BusSetPoint_1.Text <> cb_IW_Bus_Setpoint1.Text Then
            ' The three bus setpoint selections are each compared with their actual-value combo
            ' box.
            cb_BusSetPoint_1.BackColor = Color.Yellow
        Else
            cb_BusSetPoint_1.BackColor = Color.White
        End If
        ' cb_BusSetPoint_2
        If cb_BusSetPoint_2.Text <> cb_IW_Bus_Setpoint2.Text Then
            cb_BusSetPoint_2.BackColor = Color.Yellow
        Else
            cb_BusSetPoint_2.BackColor = Color.White
        End If
        ' cb_BusSetPoint_3
        If cb_BusSetPoint_3.Text <> cb_IW_Bus_Setpoint3.Text Then
            cb_BusSetPoint_3.BackColor = Color.Yellow
        Else
            cb_BusSetPoint_3.BackColor = Color.White
        End If

        ' cb_Actual_Bus_Value1
        If cb_Actual_Bus_Value1.Text <> cb_IW_Actual_Bus_Value1.Text Then
            ' The three actual-value selections follow the same rule, each compared with its own
            ' cb_IW_ partner.
            cb_Actual_Bus_Value1.BackColor = Color.Yellow
        Else
            cb_Actual_Bus_Value1.BackColor = Color.White
        End If
        ' cb_Actual_Bus_Value2
        If cb_Actual_Bus_Value2.Text <> cb_IW_Actual_Bus_Value2.Text Then
            cb_Actual_Bus_Value2.BackColor = Color.Yellow
        Else
            cb_Actual_Bus_Value2.BackColor = Color.White
        End If
        ' cb_Actual_Bus_Value3
        If cb_Actual_Bus_Value3.Text <> cb_IW_Actual_Bus_Value3.Text Then
            cb_Actual_Bus_Value3.BackColor = Color.Yellow
        Else
            cb_Actual_Bus_Value3.BackColor = Color.White
        End If

        ' cb_Function_Statusword_Bit10.Text
        If cb_Function_Statusword_Bit10.Text <> cb_IW_Function_Statusword_Bit10.Text Then
            ' The status word bit functions and the control word source are also compared by text.
            cb_Function_Statusword_Bit10.BackColor = Color.Yellow
        Else
            cb_Function_Statusword_Bit10.BackColor = Color.White
        End If
        ' cb_Function_Statusword_Bit13
        If cb_Function_Statusword_Bit13.Text <> cb_IW_Function_Statusword_Bit13.Text Then
            cb_Function_Statusword_Bit13.BackColor = Color.Yellow
        Else
            cb_Function_Statusword_Bit13.BackColor = Color.White
        End If

        'cb_Source_Controlword
        If cb_Source_Controlword.Text <> cb_IW_Source_Controlword.Text Then
            cb_Source_Controlword.BackColor = Color.Yellow
        Else
            cb_Source_Controlword.BackColor = Color.White
        End If


        '##################################################################################

        If nud_ParA_SpeicherMode_BP.Text <> txt_IW_ParA_SpeicherMode_BP.Text Then
            ' This editor is compared by its Text, not its Value, so the formatted digits must
            ' match the actual text exactly. For example, "1.0" against "1" shows yellow.
            nud_ParA_SpeicherMode_BP.BackColor = Color.Yellow
        Else
            nud_ParA_SpeicherMode_BP.BackColor = Color.White
        End If

        ' Motorübersetzung Faktor
        '----------------------------
        If cb_encoder_on_motor_shaft.Checked = True Then
            ' When the encoder sits on the motor shaft, the encoder-to-motor ratio fields are
            ' hidden. This covers both the set and the actual value. Their colour comparisons
            ' further down still run while the fields are hidden.
            txt_IW_ParA_Geber_Motor_Uebersetzung.Visible = False
            nud_ParA_Geber_Motor_Uebersetzung.Visible = False
            txt_IW_ParA_Geber_Motor_Untersetzung.Visible = False
            nud_ParA_Geber_Motor_Untersetzung.Visible = False
        Else
            txt_IW_ParA_Geber_Motor_Uebersetzung.Visible = True
            nud_ParA_Geber_Motor_Uebersetzung.Visible = True
            txt_IW_ParA_Geber_Motor_Untersetzung.Visible = True
            nud_ParA_Geber_Motor_Untersetzung.Visible = True
        End If

        ' Advance ParA---------------
        If nud_ParA_min_Pos.Value <> CDbl(txt_IW_ParA_min_Pos.Text) Then
            ' The advanced limits, motor nameplate data, gear and encoder ratios, and brake
            ' resistor values each use the numeric yellow-if-different rule against their txt_IW_
            ' boxes.
            nud_ParA_min_Pos.BackColor = Color.Yellow
        Else
            nud_ParA_min_Pos.BackColor = Color.White
        End If

        If nud_off_abs_min_pos.Value <> CDbl(txt_IW_ParA_min_Pos_Offset.Text) Then
            nud_off_abs_min_pos.BackColor = Color.Yellow
        Else
            nud_off_abs_min_pos.BackColor = Color.White
        End If

        If nud_ParA_max_Pos.Value <> CDbl(txt_IW_ParA_max_Pos.Text) Then
            nud_ParA_max_Pos.BackColor = Color.Yellow
        Else
            nud_ParA_max_Pos.BackColor = Color.White
        End If

        If nud_off_abs_max_pos.Value <> CDbl(txt_IW_ParA_max_Pos_Offset.Text) Then
            nud_off_abs_max_pos.BackColor = Color.Yellow
        Else
            nud_off_abs_max_pos.BackColor = Color.White
        End If

        If nud_ParA_min_Frequenz.Value <> CDbl(txt_IW_ParA_min_Frequenz.Text) Then
            nud_ParA_min_Frequenz.BackColor = Color.Yellow
        Else
            nud_ParA_min_Frequenz.BackColor = Color.White
        End If

        If nud_ParA_max_Frequenz.Value <> CDbl(txt_IW_ParA_max_Frequenz.Text) Then
            nud_ParA_max_Frequenz.BackColor = Color.Yellow
        Else
            nud_ParA_max_Frequenz.BackColor = Color.White
        End If

        If nud_ParA_Drehmoment.Value <> CDbl(txt_IW_ParA_Drehmoment.Text) Then
            nud_ParA_Drehmoment.BackColor = Color.Yellow
        Else
            nud_ParA_Drehmoment.BackColor = Color.White
        End If

        If nud_ParA_M_Nennfrequenz.Value <> CDbl(txt_IW_ParA_M_Nennfrequenz.Text) Then
            nud_ParA_M_Nennfrequenz.BackColor = Color.Yellow
        Else
            nud_ParA_M_Nennfrequenz.BackColor = Color.White
        End If

        If nud_ParA_M_Nenndrehzahl.Value <> CDbl(txt_IW_ParA_M_Nenndrehzahl.Text) Then
            nud_ParA_M_Nenndrehzahl.BackColor = Color.Yellow
        Else
            nud_ParA_M_Nenndrehzahl.BackColor = Color.White
        End If

        If nud_ParA_M_Nennstrom.Value <> CDbl(txt_IW_ParA_M_Nennstrom.Text) Then
            nud_ParA_M_Nennstrom.BackColor = Color.Yellow
        Else
            nud_ParA_M_Nennstrom.BackColor = Color.White
        End If

        If nud_ParA_M_Nennspannung.Value <> CDbl(txt_IW_ParA_M_Nennspannung.Text) Then
            nud_ParA_M_Nennspannung.BackColor = Color.Yellow
        Else
            nud_ParA_M_Nennspannung.BackColor = Color.White
        End If

        If nud_ParA_M_Nennleistung.Value <> CDbl(txt_IW_ParA_M_Nennleistung.Text) Then
            nud_ParA_M_Nennleistung.BackColor = Color.Yellow
        Else
            nud_ParA_M_Nennleistung.BackColor = Color.White
        End If

        If nud_ParA_M_cos_phi.Value <> CDbl(txt_IW_ParA_M_cos_phi.Text) Then
            nud_ParA_M_cos_phi.BackColor = Color.Yellow
        Else
            nud_ParA_M_cos_phi.BackColor = Color.White
        End If

        ' The motor connection and the two selections below are compared by their displayed Text
        ' rather than by a number.
        If cbo_ParA_M_Motorschaltung.Text <> txt_IW_ParA_M_Motorschaltung.Text Then
            cbo_ParA_M_Motorschaltung.BackColor = Color.Yellow
        Else
            cbo_ParA_M_Motorschaltung.BackColor = Color.White
        End If

        If nud_ParA_M_Stator_Widerstand.Value <> CDbl(txt_IW_ParA_M_Stator_Widerstand.Text) Then
            nud_ParA_M_Stator_Widerstand.BackColor = Color.Yellow
        Else
            nud_ParA_M_Stator_Widerstand.BackColor = Color.White
        End If

        If nud_ParA_G_Uebersetzung.Value <> CDbl(txt_IW_ParA_G_Uebersetzung.Text) Then
            nud_ParA_G_Uebersetzung.BackColor = Color.Yellow
        Else
            nud_ParA_G_Uebersetzung.BackColor = Color.White
        End If

        If nud_ParA_G_Untersetzung.Value <> CDbl(txt_IW_ParA_G_Untersetzung.Text) Then
            nud_ParA_G_Untersetzung.BackColor = Color.Yellow
        Else
            nud_ParA_G_Untersetzung.BackColor = Color.White
        End If

        If nud_ParA_Geber_Motor_Uebersetzung.Value <> CDbl(txt_IW_ParA_Geber_Motor_Uebersetzung.Text) Then
            nud_ParA_Geber_Motor_Uebersetzung.BackColor = Color.Yellow
        Else
            nud_ParA_Geber_Motor_Uebersetzung.BackColor = Color.White
        End If

        If nud_ParA_Geber_Motor_Untersetzung.Value <> CDbl(txt_IW_ParA_Geber_Motor_Untersetzung.Text) Then
            nud_ParA_Geber_Motor_Untersetzung.BackColor = Color.Yellow
        Else
            nud_ParA_Geber_Motor_Untersetzung.BackColor = Color.White
        End If

        If cbo_ParA_Rotation_A_B.Text <> txt_IW_ParA_Rotation_A_B.Text Then
            cbo_ParA_Rotation_A_B.BackColor = Color.Yellow
        Else
            cbo_ParA_Rotation_A_B.BackColor = Color.White
        End If

        If cbo_ParA_Motor_Parameteridentifikation.Text <> txt_IW_ParA_Motor_Parameteridentifikation.Text Then
            cbo_ParA_Motor_Parameteridentifikation.BackColor = Color.Yellow
        Else
            cbo_ParA_Motor_Parameteridentifikation.BackColor = Color.White
        End If


        If nud_ParA_Bremsenwiderstand_Chopper.Value <> CDbl(txt_IW_ParA_Bremsenwiderstand_Chopper.Text) Then
            nud_ParA_Bremsenwiderstand_Chopper.BackColor = Color.Yellow
        Else
            nud_ParA_Bremsenwiderstand_Chopper.BackColor = Color.White
        End If
        If nud_ParA_Bremsenwiderstand_Wert.Value <> CDbl(txt_IW_ParA_Bremsenwiderstand_Wert.Text) Then
            nud_ParA_Bremsenwiderstand_Wert.BackColor = Color.Yellow
        Else
            nud_ParA_Bremsenwiderstand_Wert.BackColor = Color.White
        End If
        If nud_ParA_Bremsenwiderstand_Leistung.Value <> CDbl(txt_IW_ParA_Bremsenwiderstand_Leistung.Text) Then
            nud_ParA_Bremsenwiderstand_Leistung.BackColor = Color.Yellow
        Else
            nud_ParA_Bremsenwiderstand_Leistung.BackColor = Color.White
        End If

        ' This storage mode editor is compared by numeric Value. The other storage mode editor
        ' above is compared by text.
        If nud_ParA_SpeicherMode.Value <> CDbl(txt_IW_ParA_SpeicherMode.Text) Then
            nud_ParA_SpeicherMode.BackColor = Color.Yellow
        Else
            nud_ParA_SpeicherMode.BackColor = Color.White
        End If
    End Sub

    ''' <summary>
    ''' Keeps the parameter factor at 1, 10, 100 or 1000.
    ''' </summary>
    Private Sub nud_PME_Parameter_Faktor_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nud_PME_Parameter_Faktor.ValueChanged

        ' Any other value is reset to 1. For example, stepping up from 10 gives 11, which becomes
        ' 1. Assigning Value here raises ValueChanged once more, and that call finds 1 and leaves
        ' it unchanged, so this does not recurse further.
        If nud_PME_Parameter_Faktor.Value <> 1 And nud_PME_Parameter_Faktor.Value <> 10 And nud_PME_Parameter_Faktor.Value <> 100 And nud_PME_Parameter_Faktor.Value <> 1000 Then
            nud_PME_Parameter_Faktor.Value = 1
        End If

    End Sub
End Class
