' Handles the advanced-settings and bus-selection controls of frm_WelletraTool, where each
' editable control sits beside an IW control holding the value last known for the device. Change
' handlers compare an edited value with its IW partner, paint the control yellow when they differ
' and white when they match, and first push any blocked combo index back to an allowed one. The
' send handlers write only parameters whose value differs from its IW partner, through
' Convert_Input_W/DW and WriteParameterW/DW, and whiten each control once its write returns. The
' cancel handlers copy the IW values back into the edit controls and whiten them.
Partial Public Class frm_WelletraTool
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes each advanced setting whose edited value differs from its IW partner, working through
    ''' the parameters in a fixed top-to-bottom order.
    ''' </summary>
    Private Sub cbt_CustAdvSett_Send_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbt_CustAdvSett_Send.Click
        ' Any runtime error jumps to Fehlermeldung, which ends the sub with a message. A
        ' non-numeric IW text or a failing write stops the loop there. The parameters further down
        ' are then not sent, and their boxes keep their color.
        On Error GoTo Fehlermeldung

        ' The four byte strings are declared once and handed to every conversion and write below;
        ' the word-sized parameters pass only the first two.
        Dim strByte_1 As String = ""
        Dim strByte_2 As String = ""
        Dim strByte_3 As String = ""
        Dim strByte_4 As String = ""

        'Parameter 613.61 - Reference Bay - Analpg Input Range
        If nud_PME_Range_Aout.Value <> CDbl(txt_IW_PME_Range_Aout.Text) Then
            ' The test compares the Decimal Value with the IW text read through CDbl, which parses
            ' by the current culture; the conversion then receives the displayed text, not the
            ' Decimal Value, together with the factor 1000.
            Convert_Input_DW(nud_PME_Range_Aout.Text, 1000, strByte_1, strByte_2, strByte_3, strByte_4)
            WriteParameterDW(613, 61, strByte_1, strByte_2, strByte_3, strByte_4)

            ' White is set only after the write returns, so a write that raises leaves this box in
            ' its edited color.
            nud_PME_Range_Aout.BackColor = Color.White
        End If

        'Parameter 613.62 - Reference Bay - Analpg Input Rotation
        If nud_PME_Rotation_Aout.Value <> CDbl(txt_IW_PME_Rotation_Aout.Text) Then
            ' Same compare, convert, write and whiten order and the same factor 1000 as the row
            ' above, with subindex 62.
            Convert_Input_DW(nud_PME_Rotation_Aout.Text, 1000, strByte_1, strByte_2, strByte_3, strByte_4)
            WriteParameterDW(613, 62, strByte_1, strByte_2, strByte_3, strByte_4)

            nud_PME_Rotation_Aout.BackColor = Color.White
        End If

        'Parameter 611 - P-factor
        If nud_PME_Pfaktor.Value <> CDbl(txt_IW_PME_Pfaktor.Text) Then
            ' Word-sized parameters go through Convert_Input_W and WriteParameterW with subindex
            ' 0; the factor is 10 for 611 and 612 and 100 for 625, 107 and 114.
            Convert_Input_W(nud_PME_Pfaktor.Text, 10, strByte_1, strByte_2)
            WriteParameterW(611, 0, strByte_1, strByte_2)

            nud_PME_Pfaktor.BackColor = Color.White
        End If

        'Parameter 612 - Position Window
        If nud_PME_PositionWindow.Value <> CDbl(txt_IW_PME_PositionWindow.Text) Then
            Convert_Input_W(nud_PME_PositionWindow.Text, 10, strByte_1, strByte_2)
            WriteParameterW(612, 0, strByte_1, strByte_2)

            nud_PME_PositionWindow.BackColor = Color.White
        End If

        'Parameter 625 - Hysterese (Digital Output)
        If nud_PME_HystereseDigitalOutput.Value <> CDbl(txt_IW_PME_HystereseDigitalOutput.Text) Then
            ' The factor rises to 100 from this row on; the three rows that use it keep the same
            ' compare, convert, write and whiten order.
            Convert_Input_W(nud_PME_HystereseDigitalOutput.Text, 100, strByte_1, strByte_2)
            WriteParameterW(625, 0, strByte_1, strByte_2)

            nud_PME_HystereseDigitalOutput.BackColor = Color.White
        End If

        'Parameter 107 - Bremseneinfallzeit
        If nud_PME_Bremseneinfallzeit.Value <> CDbl(txt_IW_PME_Bremseneinfallzeit.Text) Then
            Convert_Input_W(nud_PME_Bremseneinfallzeit.Text, 100, strByte_1, strByte_2)
            WriteParameterW(107, 0, strByte_1, strByte_2)

            nud_PME_Bremseneinfallzeit.BackColor = Color.White
        End If

        'Parameter 114 - Bremsenlüftzeit
        If nud_PME_Bremsenlueftzeit.Value <> CDbl(txt_IW_PME_Bremsenlueftzeit.Text) Then
            Convert_Input_W(nud_PME_Bremsenlueftzeit.Text, 100, strByte_1, strByte_2)
            WriteParameterW(114, 0, strByte_1, strByte_2)

            nud_PME_Bremsenlueftzeit.BackColor = Color.White
        End If


        'Parameter 220 - Motor_Parameteridentifikation
        If cbo_PME_Motor_Parameteridentifikation.Text <> txt_IW_PME_Motor_Parameteridentifikation.Text Then
            ' Unlike the numeric rows, the change test compares display texts, but the number sent
            ' is the SelectedIndex with factor 1, so the item order in the combo decides what is
            ' written; with nothing selected the index is -1.
            Convert_Input_W(cbo_PME_Motor_Parameteridentifikation.SelectedIndex, 1, strByte_1, strByte_2)
            WriteParameterW(220, 0, strByte_1, strByte_2)

            cbo_PME_Motor_Parameteridentifikation.BackColor = Color.White
        End If

        ' Normal completion leaves before the label, so the message appears only after an error
        ' jump.
        Exit Sub

Fehlermeldung:
        MsgBox("Sending stopped by an error: " & Err.Description & vbNewLine & "The parameters after it were not written.")

    End Sub

    ''' <summary>
    ''' Writes one freely addressed double-word parameter: address, subaddress, value and factor all
    ''' come from the form's input controls, and the value is sent only when it differs from
    ''' txt_IW_Parameter_Wert.
    ''' </summary>
    Private Sub cbt_CustAdvSett_Send_Special_Parameter_DW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbt_CustAdvSett_Send_Special_Parameter_DW.Click
        On Error GoTo Fehlermeldung

        Dim strByte_1 As String = ""
        Dim strByte_2 As String = ""
        Dim strByte_3 As String = ""
        Dim strByte_4 As String = ""

        If nud_PME_Parameter_Wert.Value <> CDbl(txt_IW_Parameter_Wert.Text) Then
            ' CInt rounds the factor Decimal to the nearest integer, with halves going to the even
            ' one, so 2.5 becomes 2 and 3.5 becomes 4.
            Convert_Input_DW(nud_PME_Parameter_Wert.Text, CInt(nud_PME_Parameter_Faktor.Value), strByte_1, strByte_2, strByte_3, strByte_4)
            ' Address and subaddress are passed as the NumericUpDown texts.
            WriteParameterDW(nud_PME_Parameter_Adresse.Text, nud_PME_Parameter_Subadresse.Text, strByte_1, strByte_2, strByte_3, strByte_4)

            nud_PME_Parameter_Wert.BackColor = Color.White

        End If

        Exit Sub

' The label has no statements, so any error here, such as a non-numeric IW text, ends the handler
' without a message and leaves the value box colored as it was.
Fehlermeldung:

    End Sub

    ''' <summary>
    ''' Word-sized twin of the double-word handler above, reading the same address, subaddress,
    ''' value and factor controls; both buttons share txt_IW_Parameter_Wert as the reference value.
    ''' </summary>
    Private Sub cbt_CustAdvSett_Send_Special_Parameter_W_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbt_CustAdvSett_Send_Special_Parameter_W.Click
        On Error GoTo Fehlermeldung

        Dim strByte_1 As String = ""
        Dim strByte_2 As String = ""

        ' Same CDbl comparison against txt_IW_Parameter_Wert, and CInt rounds the factor as in the
        ' double-word handler.
        If nud_PME_Parameter_Wert.Value <> CDbl(txt_IW_Parameter_Wert.Text) Then
            Convert_Input_W(nud_PME_Parameter_Wert.Text, CInt(nud_PME_Parameter_Faktor.Value), strByte_1, strByte_2)
            WriteParameterW(nud_PME_Parameter_Adresse.Text, nud_PME_Parameter_Subadresse.Text, strByte_1, strByte_2)

            nud_PME_Parameter_Wert.BackColor = Color.White
        End If

        Exit Sub

' As above, errors end the handler silently.
Fehlermeldung:

    End Sub

    ''' <summary>
    ''' Resets every advanced-setting control to the text of its IW partner; each box is whitened
    ''' before its value is assigned.
    ''' </summary>
    Private Sub cbt_CustAdvSett_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbt_CustAdvSett_Cancel.Click
        On Error GoTo Fehlermeldung

        'Parameter 613.61 - Reference Bay - Analpg Input Range
        nud_PME_Range_Aout.BackColor = Color.White
        ' CDec raises on non-numeric text, and a NumericUpDown Value outside Minimum to Maximum
        ' raises ArgumentOutOfRangeException; either jumps to the empty Fehlermeldung, so this box
        ' stays white with its edited value and the rows below are not reset.
        nud_PME_Range_Aout.Value = CDec(txt_IW_PME_Range_Aout.Text)

        'Parameter 613.62 - Reference Bay - Analpg Input Rotation
        nud_PME_Rotation_Aout.BackColor = Color.White
        nud_PME_Rotation_Aout.Value = CDec(txt_IW_PME_Rotation_Aout.Text)

        'Parameter 611 - P-factor
        nud_PME_Pfaktor.BackColor = Color.White
        nud_PME_Pfaktor.Value = CDec(txt_IW_PME_Pfaktor.Text)

        'Parameter 612 - Position Window
        nud_PME_PositionWindow.BackColor = Color.White
        nud_PME_PositionWindow.Value = CDec(txt_IW_PME_PositionWindow.Text)

        'Parameter 625 - Hysterese (Digital Output)
        nud_PME_HystereseDigitalOutput.BackColor = Color.White
        nud_PME_HystereseDigitalOutput.Value = CDec(txt_IW_PME_HystereseDigitalOutput.Text)

        'Parameter 107 - Bremseneinfallzeit
        nud_PME_Bremseneinfallzeit.BackColor = Color.White
        nud_PME_Bremseneinfallzeit.Value = CDec(txt_IW_PME_Bremseneinfallzeit.Text)

        'Parameter 114 - Bremsenlüftzeit
        nud_PME_Bremsenlueftzeit.BackColor = Color.White
        nud_PME_Bremsenlueftzeit.Value = CDec(txt_IW_PME_Bremsenlueftzeit.Text)

        'Parameter 220 - Motor_Parameteridentifikation
        cbo_PME_Motor_Parameteridentifikation.BackColor = Color.White
        ' Text is emptied first so that assigning SelectedText inserts the IW text into an empty
        ' edit field instead of splicing it into the old one.
        cbo_PME_Motor_Parameteridentifikation.Text = ""
        cbo_PME_Motor_Parameteridentifikation.SelectedText = txt_IW_PME_Motor_Parameteridentifikation.Text


        Exit Sub

' Errors end the reset without a message.
Fehlermeldung:

    End Sub

    'Selection of comboboxes -------------------------------------------------------------------------------------------------------------------------------------------

    'Selectionsperre of combobox cb_Actual_Bus_Value1 
    Private Sub cb_Actual_Bus_Value1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_Actual_Bus_Value1.SelectedIndexChanged
        ' Indices 7, 10, 11 and 12 are locked out and snap back to 0. Assigning SelectedIndex
        ' raises SelectedIndexChanged again, so this handler reruns with index 0 and colors the
        ' box, and the outer call then colors it again with the same result.
        On Error GoTo Fehlermeldung

        If cb_Actual_Bus_Value1.SelectedIndex = 7 Or cb_Actual_Bus_Value1.SelectedIndex = 10 Or cb_Actual_Bus_Value1.SelectedIndex = 11 Or cb_Actual_Bus_Value1.SelectedIndex = 12 Then
            cb_Actual_Bus_Value1.SelectedIndex = 0
        End If

        ' Yellow marks a pending change because the selection differs from the index of
        ' cb_IW_Actual_Bus_Value1; choosing that index again turns the box white.
        If cb_Actual_Bus_Value1.SelectedIndex <> cb_IW_Actual_Bus_Value1.SelectedIndex Then
            cb_Actual_Bus_Value1.BackColor = Color.Yellow
        Else
            cb_Actual_Bus_Value1.BackColor = Color.White
        End If

        Exit Sub

Fehlermeldung:

    End Sub

    'Selectionsperre of combobox cb_Actual_Bus_Value2
    Private Sub cb_Actual_Bus_Value2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_Actual_Bus_Value2.SelectedIndexChanged
        ' Same lock-out list and coloring as cb_Actual_Bus_Value1, compared with
        ' cb_IW_Actual_Bus_Value2.
        On Error GoTo Fehlermeldung

        If cb_Actual_Bus_Value2.SelectedIndex = 7 Or cb_Actual_Bus_Value2.SelectedIndex = 10 Or cb_Actual_Bus_Value2.SelectedIndex = 11 Or cb_Actual_Bus_Value2.SelectedIndex = 12 Then
            cb_Actual_Bus_Value2.SelectedIndex = 0
        End If

        If cb_Actual_Bus_Value2.SelectedIndex <> cb_IW_Actual_Bus_Value2.SelectedIndex Then
            cb_Actual_Bus_Value2.BackColor = Color.Yellow
        Else
            cb_Actual_Bus_Value2.BackColor = Color.White
        End If

        Exit Sub

Fehlermeldung:

    End Sub

    'Selectionsperre of combobox cb_Actual_Bus_Value3
    Private Sub cb_Actual_Bus_Value3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_Actual_Bus_Value3.SelectedIndexChanged
        ' Same lock-out list and coloring as cb_Actual_Bus_Value1, compared with
        ' cb_IW_Actual_Bus_Value3.
        On Error GoTo Fehlermeldung

        If cb_Actual_Bus_Value3.SelectedIndex = 7 Or cb_Actual_Bus_Value3.SelectedIndex = 10 Or cb_Actual_Bus_Value3.SelectedIndex = 11 Or cb_Actual_Bus_Value3.SelectedIndex = 12 Then
            cb_Actual_Bus_Value3.SelectedIndex = 0
        End If

        If cb_Actual_Bus_Value3.SelectedIndex <> cb_IW_Actual_Bus_Value3.SelectedIndex Then
            cb_Actual_Bus_Value3.BackColor = Color.Yellow
        Else
            cb_Actual_Bus_Value3.BackColor = Color.White
        End If

        Exit Sub

Fehlermeldung:

    End Sub

    'Selectionsperre of combobox cb_BusSetPoint_1
    Private Sub cb_BusSetPoint_1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_BusSetPoint_1.SelectedIndexChanged
        ' The blocked indices depend on Type_of_FC. With 2, indices 2 to 10, 13, 14 and 16 to 20
        ' snap back to 0, which leaves 0, 1, 11, 12 and 15 selectable. With 5, everything from 3
        ' to 20 snaps back, which leaves 0 to 2. Any other Type_of_FC blocks nothing.
        On Error GoTo Fehlermeldung

        If Type_of_FC = 2 Then
            If cb_BusSetPoint_1.SelectedIndex = 2 Or cb_BusSetPoint_1.SelectedIndex = 3 Or cb_BusSetPoint_1.SelectedIndex = 4 Or cb_BusSetPoint_1.SelectedIndex = 5 Or cb_BusSetPoint_1.SelectedIndex = 6 Or cb_BusSetPoint_1.SelectedIndex = 7 Or cb_BusSetPoint_1.SelectedIndex = 8 Or cb_BusSetPoint_1.SelectedIndex = 9 Or cb_BusSetPoint_1.SelectedIndex = 10 Or cb_BusSetPoint_1.SelectedIndex = 13 Or cb_BusSetPoint_1.SelectedIndex = 14 Or cb_BusSetPoint_1.SelectedIndex = 16 Or cb_BusSetPoint_1.SelectedIndex = 17 Or cb_BusSetPoint_1.SelectedIndex = 18 Or cb_BusSetPoint_1.SelectedIndex = 19 Or cb_BusSetPoint_1.SelectedIndex = 20 Then
                cb_BusSetPoint_1.SelectedIndex = 0
            End If
        End If

        ' The two checks run one after the other, not as Else branches; after the first has reset
        ' to 0, the second finds index 0, which neither list contains.
        If Type_of_FC = 5 Then
            If cb_BusSetPoint_1.SelectedIndex = 3 Or cb_BusSetPoint_1.SelectedIndex = 4 Or cb_BusSetPoint_1.SelectedIndex = 5 Or cb_BusSetPoint_1.SelectedIndex = 6 Or cb_BusSetPoint_1.SelectedIndex = 7 Or cb_BusSetPoint_1.SelectedIndex = 8 Or cb_BusSetPoint_1.SelectedIndex = 9 Or cb_BusSetPoint_1.SelectedIndex = 10 Or cb_BusSetPoint_1.SelectedIndex = 11 Or cb_BusSetPoint_1.SelectedIndex = 12 Or cb_BusSetPoint_1.SelectedIndex = 13 Or cb_BusSetPoint_1.SelectedIndex = 14 Or cb_BusSetPoint_1.SelectedIndex = 15 Or cb_BusSetPoint_1.SelectedIndex = 16 Or cb_BusSetPoint_1.SelectedIndex = 17 Or cb_BusSetPoint_1.SelectedIndex = 18 Or cb_BusSetPoint_1.SelectedIndex = 19 Or cb_BusSetPoint_1.SelectedIndex = 20 Then
                cb_BusSetPoint_1.SelectedIndex = 0
            End If
        End If

        ' The partner is cb_IW_Bus_Setpoint1; an index above 20 is never blocked and is compared
        ' as it stands.
        If cb_BusSetPoint_1.SelectedIndex <> cb_IW_Bus_Setpoint1.SelectedIndex Then
            cb_BusSetPoint_1.BackColor = Color.Yellow
        Else
            cb_BusSetPoint_1.BackColor = Color.White
        End If

        Exit Sub

Fehlermeldung:

    End Sub

    'Selectionsperre of combobox cb_BusSetPoint_2
    Private Sub cb_BusSetPoint_2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_BusSetPoint_2.SelectedIndexChanged
        ' Same Type_of_FC-dependent lists as cb_BusSetPoint_1, compared with cb_IW_Bus_Setpoint2.
        On Error GoTo Fehlermeldung

        If Type_of_FC = 2 Then
            If cb_BusSetPoint_2.SelectedIndex = 2 Or cb_BusSetPoint_2.SelectedIndex = 3 Or cb_BusSetPoint_2.SelectedIndex = 4 Or cb_BusSetPoint_2.SelectedIndex = 5 Or cb_BusSetPoint_2.SelectedIndex = 6 Or cb_BusSetPoint_2.SelectedIndex = 7 Or cb_BusSetPoint_2.SelectedIndex = 8 Or cb_BusSetPoint_2.SelectedIndex = 9 Or cb_BusSetPoint_2.SelectedIndex = 10 Or cb_BusSetPoint_2.SelectedIndex = 13 Or cb_BusSetPoint_2.SelectedIndex = 14 Or cb_BusSetPoint_2.SelectedIndex = 16 Or cb_BusSetPoint_2.SelectedIndex = 17 Or cb_BusSetPoint_2.SelectedIndex = 18 Or cb_BusSetPoint_2.SelectedIndex = 19 Or cb_BusSetPoint_2.SelectedIndex = 20 Then
                cb_BusSetPoint_2.SelectedIndex = 0
            End If
        End If

        If Type_of_FC = 5 Then
            If cb_BusSetPoint_2.SelectedIndex = 3 Or cb_BusSetPoint_2.SelectedIndex = 4 Or cb_BusSetPoint_2.SelectedIndex = 5 Or cb_BusSetPoint_2.SelectedIndex = 6 Or cb_BusSetPoint_2.SelectedIndex = 7 Or cb_BusSetPoint_2.SelectedIndex = 8 Or cb_BusSetPoint_2.SelectedIndex = 9 Or cb_BusSetPoint_2.SelectedIndex = 10 Or cb_BusSetPoint_2.SelectedIndex = 11 Or cb_BusSetPoint_2.SelectedIndex = 12 Or cb_BusSetPoint_2.SelectedIndex = 13 Or cb_BusSetPoint_2.SelectedIndex = 14 Or cb_BusSetPoint_2.SelectedIndex = 15 Or cb_BusSetPoint_2.SelectedIndex = 16 Or cb_BusSetPoint_2.SelectedIndex = 17 Or cb_BusSetPoint_2.SelectedIndex = 18 Or cb_BusSetPoint_2.SelectedIndex = 19 Or cb_BusSetPoint_2.SelectedIndex = 20 Then
                cb_BusSetPoint_2.SelectedIndex = 0
            End If
        End If

        If cb_BusSetPoint_2.SelectedIndex <> cb_IW_Bus_Setpoint2.SelectedIndex Then
            cb_BusSetPoint_2.BackColor = Color.Yellow
        Else
            cb_BusSetPoint_2.BackColor = Color.White
        End If

        Exit Sub

Fehlermeldung:

    End Sub

    'Selectionsperre of combobox cb_BusSetPoint_3
    Private Sub cb_BusSetPoint_3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_BusSetPoint_3.SelectedIndexChanged
        ' Same Type_of_FC-dependent lists as cb_BusSetPoint_1, compared with cb_IW_Bus_Setpoint3.
        On Error GoTo Fehlermeldung

        If Type_of_FC = 2 Then
            If cb_BusSetPoint_3.SelectedIndex = 2 Or cb_BusSetPoint_3.SelectedIndex = 3 Or cb_BusSetPoint_3.SelectedIndex = 4 Or cb_BusSetPoint_3.SelectedIndex = 5 Or cb_BusSetPoint_3.SelectedIndex = 6 Or cb_BusSetPoint_3.SelectedIndex = 7 Or cb_BusSetPoint_3.SelectedIndex = 8 Or cb_BusSetPoint_3.SelectedIndex = 9 Or cb_BusSetPoint_3.SelectedIndex = 10 Or cb_BusSetPoint_3.SelectedIndex = 13 Or cb_BusSetPoint_3.SelectedIndex = 14 Or cb_BusSetPoint_3.SelectedIndex = 16 Or cb_BusSetPoint_3.SelectedIndex = 17 Or cb_BusSetPoint_3.SelectedIndex = 18 Or cb_BusSetPoint_3.SelectedIndex = 19 Or cb_BusSetPoint_3.SelectedIndex = 20 Then
                cb_BusSetPoint_3.SelectedIndex = 0
            End If
        End If

        If Type_of_FC = 5 Then
            If cb_BusSetPoint_3.SelectedIndex = 3 Or cb_BusSetPoint_3.SelectedIndex = 4 Or cb_BusSetPoint_3.SelectedIndex = 5 Or cb_BusSetPoint_3.SelectedIndex = 6 Or cb_BusSetPoint_3.SelectedIndex = 7 Or cb_BusSetPoint_3.SelectedIndex = 8 Or cb_BusSetPoint_3.SelectedIndex = 9 Or cb_BusSetPoint_3.SelectedIndex = 10 Or cb_BusSetPoint_3.SelectedIndex = 11 Or cb_BusSetPoint_3.SelectedIndex = 12 Or cb_BusSetPoint_3.SelectedIndex = 13 Or cb_BusSetPoint_3.SelectedIndex = 14 Or cb_BusSetPoint_3.SelectedIndex = 15 Or cb_BusSetPoint_3.SelectedIndex = 16 Or cb_BusSetPoint_3.SelectedIndex = 17 Or cb_BusSetPoint_3.SelectedIndex = 18 Or cb_BusSetPoint_3.SelectedIndex = 19 Or cb_BusSetPoint_3.SelectedIndex = 20 Then
                cb_BusSetPoint_3.SelectedIndex = 0
            End If
        End If

        If cb_BusSetPoint_3.SelectedIndex <> cb_IW_Bus_Setpoint3.SelectedIndex Then
            cb_BusSetPoint_3.BackColor = Color.Yellow
        Else
            cb_BusSetPoint_3.BackColor = Color.White
        End If

        Exit Sub

Fehlermeldung:

    End Sub

    'Selectionsperre of combobox cb_BusAdress
    Private Sub cb_BusAdress_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_BusAdress.SelectedIndexChanged
        ' Indices 0 to 2 cannot stay selected. Any index below 3, including -1 for no selection,
        ' is raised to 3, and that assignment reruns this handler with 3. Choosing index 1
        ' therefore ends at index 3, shown yellow unless cb_IW_Bus_Adress also holds 3.
        On Error GoTo Fehlermeldung

        If cb_BusAdress.SelectedIndex < 3 Then
            cb_BusAdress.SelectedIndex = 3
        End If

        If cb_BusAdress.SelectedIndex <> cb_IW_Bus_Adress.SelectedIndex Then
            cb_BusAdress.BackColor = Color.Yellow
        Else
            cb_BusAdress.BackColor = Color.White
        End If

        Exit Sub

Fehlermeldung:

    End Sub

    'Selectionsperre of combobox cb_Bus_BaudRate
    Private Sub cb_Bus_BaudRate_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_Bus_BaudRate.SelectedIndexChanged
        ' Baud rate has no locked indices, so only the pending-change color is updated.
        On Error GoTo Fehlermeldung

        If cb_Bus_BaudRate.SelectedIndex <> cb_IW_Bus_BaudRate.SelectedIndex Then
            cb_Bus_BaudRate.BackColor = Color.Yellow
        Else
            cb_Bus_BaudRate.BackColor = Color.White
        End If

        Exit Sub

Fehlermeldung:

    End Sub

    'Selectionsperre of combobox cb_Function_Statusword_Bit10
    Private Sub cb_Function_Statusword_Bit10_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_Function_Statusword_Bit10.SelectedIndexChanged
        ' Indices 14 to 17, 19, 20 and 22 to 29 snap back to 0. Indices 0 to 13, 18, 21 and
        ' anything above 29 stay selectable.
        On Error GoTo Fehlermeldung

        If cb_Function_Statusword_Bit10.SelectedIndex = 14 Or cb_Function_Statusword_Bit10.SelectedIndex = 15 Or cb_Function_Statusword_Bit10.SelectedIndex = 16 Or cb_Function_Statusword_Bit10.SelectedIndex = 17 Or cb_Function_Statusword_Bit10.SelectedIndex = 19 Or cb_Function_Statusword_Bit10.SelectedIndex = 20 Or cb_Function_Statusword_Bit10.SelectedIndex = 22 Or cb_Function_Statusword_Bit10.SelectedIndex = 23 Or cb_Function_Statusword_Bit10.SelectedIndex = 24 Or cb_Function_Statusword_Bit10.SelectedIndex = 25 Or cb_Function_Statusword_Bit10.SelectedIndex = 26 Or cb_Function_Statusword_Bit10.SelectedIndex = 27 Or cb_Function_Statusword_Bit10.SelectedIndex = 28 Or cb_Function_Statusword_Bit10.SelectedIndex = 29 Then
            cb_Function_Statusword_Bit10.SelectedIndex = 0
        End If

        If cb_Function_Statusword_Bit10.SelectedIndex <> cb_IW_Function_Statusword_Bit10.SelectedIndex Then
            cb_Function_Statusword_Bit10.BackColor = Color.Yellow
        Else
            cb_Function_Statusword_Bit10.BackColor = Color.White
        End If

        Exit Sub

Fehlermeldung:

    End Sub

    'Selectionsperre of combobox cb_Function_Statusword_Bit13
    Private Sub cb_Function_Statusword_Bit13_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_Function_Statusword_Bit13.SelectedIndexChanged
        ' Same lock-out list as Bit10, compared with cb_IW_Function_Statusword_Bit13.
        On Error GoTo Fehlermeldung

        If cb_Function_Statusword_Bit13.SelectedIndex = 14 Or cb_Function_Statusword_Bit13.SelectedIndex = 15 Or cb_Function_Statusword_Bit13.SelectedIndex = 16 Or cb_Function_Statusword_Bit13.SelectedIndex = 17 Or cb_Function_Statusword_Bit13.SelectedIndex = 19 Or cb_Function_Statusword_Bit13.SelectedIndex = 20 Or cb_Function_Statusword_Bit13.SelectedIndex = 22 Or cb_Function_Statusword_Bit13.SelectedIndex = 23 Or cb_Function_Statusword_Bit13.SelectedIndex = 24 Or cb_Function_Statusword_Bit13.SelectedIndex = 25 Or cb_Function_Statusword_Bit13.SelectedIndex = 26 Or cb_Function_Statusword_Bit13.SelectedIndex = 27 Or cb_Function_Statusword_Bit13.SelectedIndex = 28 Or cb_Function_Statusword_Bit13.SelectedIndex = 29 Then
            cb_Function_Statusword_Bit13.SelectedIndex = 0
        End If

        If cb_Function_Statusword_Bit13.SelectedIndex <> cb_IW_Function_Statusword_Bit13.SelectedIndex Then
            cb_Function_Statusword_Bit13.BackColor = Color.Yellow
        Else
            cb_Function_Statusword_Bit13.BackColor = Color.White
        End If

        Exit Sub

Fehlermeldung:

    End Sub

    'Selectionsperre of combobox cb_Source_Controlword
    Private Sub cb_Source_Controlword_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_Source_Controlword.SelectedIndexChanged
        ' Blocked indices here snap to 1, not 0. With Type_of_FC 2, indices 0, 2 and 4 are
        ' blocked; with 5, only 0 and 2 are, so 4 stays selectable. Index 3 is allowed for both,
        ' and other Type_of_FC values block nothing.
        On Error GoTo Fehlermeldung

        If Type_of_FC = 2 Then
            If cb_Source_Controlword.SelectedIndex = 0 Or cb_Source_Controlword.SelectedIndex = 2 Or cb_Source_Controlword.SelectedIndex = 4 Then
                cb_Source_Controlword.SelectedIndex = 1
            End If
        End If

        If Type_of_FC = 5 Then
            If cb_Source_Controlword.SelectedIndex = 0 Or cb_Source_Controlword.SelectedIndex = 2 Then
                cb_Source_Controlword.SelectedIndex = 1
            End If
        End If

        If cb_Source_Controlword.SelectedIndex <> cb_IW_Source_Controlword.SelectedIndex Then
            cb_Source_Controlword.BackColor = Color.Yellow
        Else
            cb_Source_Controlword.BackColor = Color.White
        End If

        Exit Sub

Fehlermeldung:

    End Sub

    'Change color of numericupdown
    Private Sub nud_ParA_SpeicherMode_BP_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_ParA_SpeicherMode_BP.ValueChanged
        ' Compares the Decimal Value with the IW text through CDbl; a non-numeric IW text raises,
        ' and the silent Fehlermeldung leaves the color unchanged.
        On Error GoTo Fehlermeldung

        If nud_ParA_SpeicherMode_BP.Value <> CDbl(txt_IW_ParA_SpeicherMode_BP.Text) Then
            nud_ParA_SpeicherMode_BP.BackColor = Color.Yellow
        Else
            nud_ParA_SpeicherMode_BP.BackColor = Color.White
        End If

        Exit Sub

Fehlermeldung:

    End Sub

    ''' <summary>
    ''' Restores every bus-selection control to the selection of its IW partner and clears the
    ''' pending-change colors.
    ''' </summary>
    Private Sub cbt_BusPara_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbt_BusPara_Cancel.Click
        On Error GoTo Fehlermeldung

        ' Each SelectedIndex assignment that changes the index raises that combo's
        ' SelectedIndexChanged handler, which may snap a blocked index away and color the box; the
        ' White set right after overrides that color. If cb_IW_Bus_Adress holds index 1,
        ' cb_BusAdress ends at 3 but white.
        cb_BusAdress.SelectedIndex = cb_IW_Bus_Adress.SelectedIndex
        cb_BusAdress.BackColor = Color.White

        cb_Bus_BaudRate.SelectedIndex = cb_IW_Bus_BaudRate.SelectedIndex
        cb_Bus_BaudRate.BackColor = Color.White

        cb_Actual_Bus_Value1.SelectedIndex = cb_IW_Actual_Bus_Value1.SelectedIndex
        cb_Actual_Bus_Value1.BackColor = Color.White
        cb_Actual_Bus_Value2.SelectedIndex = cb_IW_Actual_Bus_Value2.SelectedIndex
        cb_Actual_Bus_Value2.BackColor = Color.White
        cb_Actual_Bus_Value3.SelectedIndex = cb_IW_Actual_Bus_Value3.SelectedIndex
        cb_Actual_Bus_Value3.BackColor = Color.White

        cb_BusSetPoint_1.SelectedIndex = cb_IW_Bus_Setpoint1.SelectedIndex
        cb_BusSetPoint_1.BackColor = Color.White
        cb_BusSetPoint_2.SelectedIndex = cb_IW_Bus_Setpoint2.SelectedIndex
        cb_BusSetPoint_2.BackColor = Color.White
        cb_BusSetPoint_3.SelectedIndex = cb_IW_Bus_Setpoint3.SelectedIndex
        cb_BusSetPoint_3.BackColor = Color.White

        cb_Function_Statusword_Bit10.SelectedIndex = cb_IW_Function_Statusword_Bit10.SelectedIndex
        cb_Function_Statusword_Bit10.BackColor = Color.White
        cb_Function_Statusword_Bit13.SelectedIndex = cb_IW_Function_Statusword_Bit13.SelectedIndex
        cb_Function_Statusword_Bit13.BackColor = Color.White

        cb_Source_Controlword.SelectedIndex = cb_IW_Source_Controlword.SelectedIndex
        cb_Source_Controlword.BackColor = Color.White

        ' Setting Value raises ValueChanged and reruns the color handler. If CDec or an
        ' out-of-range Value raises instead, the reset stops here and this box keeps its value and
        ' color.
        nud_ParA_SpeicherMode_BP.Value = CDec(txt_IW_ParA_SpeicherMode_BP.Text)
        nud_ParA_SpeicherMode_BP.BackColor = Color.White


        Exit Sub

' Errors are dropped without a message.
Fehlermeldung:

    End Sub
End Class
