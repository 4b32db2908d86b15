' Drives a connected frequency converter into and out of a jog mode and an encoder-reset mode by
' writing numbered parameters and subindexes over the serial link. PrepareToJog and
' PrepareToJogToPresetPos save the mode in 509 and the process-data slots in 546/547/548 into
' subindexes 52 and 26 to 28 of parameter 613. They then remap those slots, load target positions
' and switch 509 to 2. StopToJog reads the saved values back and restores them, so a Prepare must
' come before StopToJog. PrepareToReset_Encoder and FinishToReset_Encoder pair up the same way
' around control value 61, and the small Integer overloads at the end turn a number into byte
' strings before each write.
Option Strict Off
Imports System
Imports System.IO.Ports

Partial Public Class frm_WelletraTool
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets up jog between the two configured limits, with both waypoints taken from the min and
    ''' max position boxes relative to the current position.
    ''' </summary>
    Private Sub PrepareToJog()
        Dim PositionOffset As Double

        ' When the port is closed nothing is saved, so a later StopToJog restores whatever 613
        ' already holds.
        If sp_ComConnection.IsOpen = True Then
            ' The test below parses the box's text with Val, so non-numeric text counts as 0 and
            ' lets the sequence start.
            ReadParameterDW(741, 0, 1, tb_Statuswort.Text)


            ' Bit 2 is the gate: status 7 gives 7 And 4 = 4, so the jog is refused unless
            ' jog_mode_active is already True, while status 3 gives 0 and proceeds.
            If (Val(tb_Statuswort.Text) And 4) = 0 Or jog_mode_active = True Then

                WriteParameterW(560, 0, 1)        'set da & da para parameterize LCI option 1 interval

                ' The current value of 509 is stored in 613 subindex 52 before 509 is overwritten
                ' with 2 further down, and StopToJog writes it back. Calling a Prepare again
                ' before StopToJog would store that 2 instead.
                ReadParameterDW(509, 0, 1, PositionOffset)
                'Set offset to old position
                WriteParameterDW(613, 52, Val(PositionOffset))

                'Copy Processdata
                'Clean and copy process data
                ' The slots are saved in 613 subindexes 26 to 28, from which StopToJog restores them.
                ReadParameterDW(546, 0, 1, PositionOffset)
                ' Subindex 0 of 546 is saved here for every converter type, but the second and
                ' third slots only for types 2 and 5. Type 2 keeps all three slots in 546 at
                ' subindexes 0, 4 and 8, while type 5 spreads them over 546, 547 and 548.
                WriteParameterDW(613, 26, Val(PositionOffset))

                If Type_of_FC = 2 Then
                    ReadParameterDW(546, 4, 1, PositionOffset)
                    WriteParameterDW(613, 27, Val(PositionOffset))
                End If
                If Type_of_FC = 5 Then
                    ReadParameterDW(547, 0, 1, PositionOffset)
                    WriteParameterDW(613, 27, Val(PositionOffset))
                End If
                If Type_of_FC = 2 Then
                    ReadParameterDW(546, 8, 1, PositionOffset)
                    WriteParameterDW(613, 28, Val(PositionOffset))
                End If
                If Type_of_FC = 5 Then
                    ReadParameterDW(548, 0, 1, PositionOffset)
                    WriteParameterDW(613, 28, Val(PositionOffset))
                End If

                WriteParameterW(560, 0, 0)

                ' set FC860 into FC881 in receive process data 1
                If Type_of_FC = 2 Or Type_of_FC = 5 Then
                    ' The values 1, 21 and 22 go into the same slots that were just saved, so the
                    ' save must stay ahead of these writes.
                    WriteParameterW(546, 0, 1)
                End If

                If Type_of_FC = 2 Then
                    WriteParameterW(546, 4, 21)
                End If
                If Type_of_FC = 5 Then
                    WriteParameterW(547, 0, 21)
                End If
                If Type_of_FC = 2 Then
                    WriteParameterW(546, 8, 22)
                End If
                If Type_of_FC = 5 Then
                    WriteParameterW(548, 0, 22)
                End If

                'if frequenzumrichter pa parameters = 0 aktuell unused
                'clear Setpoint table 
                WriteParameterW(420, 0, 0)
                WriteParameterW(420, 1, 0)
                WriteParameterW(420, 2, 0)
                WriteParameterW(420, 3, 0)

                'Clear Setpoint number change
                WriteParameterW(480, 4, 0)
                WriteParameterW(480, 5, 0)

                ' Uses the four-argument overload that the Integer overload below also ends in, so
                ' the last two arguments are passed on as the two bytes without conversion.
                WriteParameterW(400, 8, 0, "0")      'set control parameter to 0 -> Parameterization state
                WriteParameterW(610, 0, 0)         'disable new setpoint

                ' Subindexes 10 and 11 of 480 are always written as a pair; StopToJog and
                ' FinishToReset_Encoder clear both back to 0.
                WriteParameterW(480, 10, 56)       'write new set value 56
                WriteParameterW(480, 11, 57)

                WriteParameterW(420, 0, 0)         'toggle disabel bit
                'acceleration now

                WriteParameterW(480, 10, 59)      'write control word 59
                WriteParameterW(480, 11, 56)

                ' The texts are converted to Double for the subtraction, and the result is held as
                ' Object, so ZielPos * 1000 and its conversion to the Integer parameter are
                ' resolved at run time. A min of 120 and a current position of 20 give 100,
                ' written as 100000; non-numeric text throws InvalidCastException.
                Dim ZielPos As Object

                'calculate relative value
                ZielPos = (txt_CS_IW_ParA_min_Pos.Text - txt_IW_PME_Pos1.Text)
                ' Subindex 15 takes the lower waypoint and 17 the upper one; StopToJog writes the
                ' absolute limits back to the same subindexes.
                WriteParameterDW(613, 15, ZielPos * 1000)      'set absoute value to fc 3 waypoint
                ZielPos = (txt_CS_IW_ParA_max_Pos.Text - txt_IW_PME_Pos1.Text)
                WriteParameterDW(613, 17, ZielPos * 1000)      'set absolute value to fc 3 waypoint

                WriteParameterW(513, 0, 10)        'set parameter value to exit parameterization

                ' 509 is switched to 2 only after 613 subindex 52 already holds its previous
                ' value.
                WriteParameterW(509, 0, 2)

                WriteParameterW(600, 0, 2)

                ReadParameterDW(509, 0, 1, PositionOffset)
                ' 610 gets bytes 0 and 0 here, and StopToJog later sets its second byte from the
                ' saved mode.
                WriteParameterW(610, 0, 0, 0)
                WriteParameterW(560, 0, 1)

            Else
                ' The message appears only when the fault box reads exactly "0"; with any other
                ' text the method returns silently and jog_mode_looked keeps its value.
                If txt_IW_Stoerung_aktuell.Text = "0" Then
                    MsgBox("Please remove the enable drive signal !")
                    jog_mode_looked = True
                End If
            End If

        End If

    End Sub
    ''' <summary>
    ''' Follows the same save, remap and restore flow as PrepareToJog, but both waypoints get one
    ''' value from tb_Jog_Position, so the drive heads for a single preset point. Unlike
    ''' PrepareToJog, subindex 0 of 546 is saved only for types 2 and 5, the control pair is 59/0,
    ''' and 610 is written before 600.
    ''' </summary>
    Private Sub PrepareToJogToPresetPos()
        Dim PositionOffset As Double

        If sp_ComConnection.IsOpen = True Then
            ReadParameterDW(741, 0, 1, tb_Statuswort.Text)


            If (Val(tb_Statuswort.Text) And 4) = 0 Or jog_mode_active = True Then

                'begin jog to pre_set value

                WriteParameterW(560, 0, 1)        'set da & da para parameterize LCI option 1 interval

                ReadParameterDW(509, 0, 1, PositionOffset)
                'Set offset to old position
                WriteParameterDW(613, 52, Val(PositionOffset))

                'Copy Processdata
                'Clean and copy process data
                If Type_of_FC = 2 Or Type_of_FC = 5 Then
                    ReadParameterDW(546, 0, 1, PositionOffset)
                    WriteParameterDW(613, 26, Val(PositionOffset))
                End If

                If Type_of_FC = 2 Then
                    ReadParameterDW(546, 4, 1, PositionOffset)
                    WriteParameterDW(613, 27, Val(PositionOffset))
                End If
                If Type_of_FC = 5 Then
                    ReadParameterDW(547, 0, 1, PositionOffset)
                    WriteParameterDW(613, 27, Val(PositionOffset))
                End If
                If Type_of_FC = 2 Then
                    ReadParameterDW(546, 8, 1, PositionOffset)
                    WriteParameterDW(613, 28, Val(PositionOffset))
                End If
                If Type_of_FC = 5 Then
                    ReadParameterDW(548, 0, 1, PositionOffset)
                    WriteParameterDW(613, 28, Val(PositionOffset))
                End If

                WriteParameterW(560, 0, 0)

                ' set FC860 into FC881 in receive process data 1
                If Type_of_FC = 2 Then
                    WriteParameterW(546, 0, 1)
                    WriteParameterW(546, 4, 21)
                    WriteParameterW(546, 8, 22)
                End If
                If Type_of_FC = 5 Then
                    WriteParameterW(546, 0, 1)
                    WriteParameterW(547, 0, 21)
                    WriteParameterW(548, 0, 22)
                End If

                'if frequenzumrichter pa parameters = 0 aktuell unused
                'clear Setpoint table 
                WriteParameterW(420, 0, 0)
                WriteParameterW(420, 1, 0)
                WriteParameterW(420, 2, 0)
                WriteParameterW(420, 3, 0)

                'Clear Setpoint number change
                WriteParameterW(480, 4, 0)
                WriteParameterW(480, 5, 0)

                WriteParameterW(400, 8, 0, "0")      'set control parameter to 0 -> Parameterization state
                WriteParameterW(610, 0, 0)         'disable new setpoint

                WriteParameterW(480, 10, 59)       'write new set value 59 for jog to preset value
                WriteParameterW(480, 11, 0)


                Dim ZielPos As Object

                'Take target Position 
                ZielPos = (tb_Jog_Position.Text - txt_IW_PME_Pos1.Text)

                WriteParameterDW(613, 15, ZielPos * 1000)      'set absoute value to fc 3 waypoint
                WriteParameterDW(613, 17, ZielPos * 1000)      'set absolute value to fc 3 waypoint

                WriteParameterW(513, 0, 10)        'set parameter value to exit parameterization

                WriteParameterW(509, 0, 2)

                WriteParameterW(610, 0, 0, 0)
                WriteParameterW(600, 0, 2)

                WriteParameterW(560, 0, 1)

            Else
                If txt_IW_Stoerung_aktuell.Text = "0" Then
                    MsgBox("Please remove the enable drive signal !")
                    jog_mode_looked = True
                End If
            End If

        End If

    End Sub
    ''' <summary>
    ''' Runs only when control-word bit 0 is clear and the port is open, but jog_mode_active is
    ''' cleared at the end in every case.
    ''' </summary>
    Private Sub StopToJog()


        If ControlWord.Bit0 = 0 Then


            If sp_ComConnection.IsOpen = True Then
                Dim PositionOffset As Double
                'stop alle bits and reset fehler quit

                WriteParameterW(560, 0, 1)       'set da & da para parameterize LCI option 1 interval

                'set control word to 0
                WriteParameterW(480, 10, 0)
                WriteParameterW(480, 11, 0)

                ' Writes the waypoints back as absolute limits times 1000, without subtracting the
                ' current position as the Prepare methods did, so a min of 120 gives 120000.
                WriteParameterDW(613, 15, txt_CS_IW_ParA_min_Pos.Text * 1000)
                WriteParameterDW(613, 17, txt_CS_IW_ParA_max_Pos.Text * 1000)
                WriteParameterW(513, 0, 0)        'set parameter value to exit parameterization

                WriteParameterW(560, 0, 1)        'set da & da para parameterize LCI option 1 interval

                'Set offset to old position
                ReadParameterDW(613, 52, 1, PositionOffset)
                ' The mode saved in 613 subindex 52 goes back into 509 and then selects the 610
                ' bytes. A mode of 3 gives bytes 0 and 3; a mode of 1 gives 0 and 0 for programmed
                ' positions or cb_trust_controlled, and 0 and 6 for analog setpoint, which wins if
                ' both are checked because it is written last. Any other mode leaves 610 as the
                ' Prepare set it.
                WriteParameterW(509, 0, Val(PositionOffset))

                'if last method is jog
                If Val(PositionOffset) = 3 Then

                    WriteParameterW(610, 0, 0, 3)
                End If

                If Val(PositionOffset) = 1 Then
                    If cb_2_prog_positions.Checked = True Or cb_8_prog_positions.Checked = True Or cb_trust_controlled.Checked = True Then
                        WriteParameterW(610, 0, 0, 0)
                    End If
                    If cb_analog_setpoint.Checked = True Then
                        WriteParameterW(610, 0, 0, 6)
                    End If
                End If

                ' Slot values return from 613 subindexes 26 to 28 to the places the Prepare read
                ' them from; for a converter type other than 2 or 5 nothing is restored.
                ReadParameterDW(613, 26, 1, PositionOffset)
                If Type_of_FC = 2 Then
                    WriteParameterW(546, 0, Val(PositionOffset))
                End If
                If Type_of_FC = 5 Then
                    WriteParameterW(546, 0, Val(PositionOffset))
                End If

                ReadParameterDW(613, 27, 1, PositionOffset)
                If Type_of_FC = 2 Then
                    WriteParameterW(546, 4, Val(PositionOffset))
                End If
                If Type_of_FC = 5 Then
                    WriteParameterW(547, 0, Val(PositionOffset))
                End If
                ReadParameterDW(613, 28, 1, PositionOffset)
                If Type_of_FC = 2 Then
                    WriteParameterW(546, 8, Val(PositionOffset))
                End If
                If Type_of_FC = 5 Then
                    WriteParameterW(548, 0, Val(PositionOffset))
                End If


                'les control parameter and start new 

                If cb_Bus_Controlled.Checked = False Then
                    WriteParameterW(600, 0, 1)
                End If

                ' In bus control, 509 is read straight into the combo's SelectedIndex. A source
                ' index of 3 or more together with any bus setpoint at index 1 gives 600 = 2, so
                ' source 4 with setpoint 2 at index 1 gives 2, and every other combination gives
                ' 1.
                If cb_Bus_Controlled.Checked = True Then
                    'take settings from bus 
                    ReadParameterDW(509, 0, 1, cb_IW_Source_Controlword.SelectedIndex)
                    If cb_IW_Source_Controlword.SelectedIndex >= 3 And (cb_IW_Bus_Setpoint1.SelectedIndex = 1 Or cb_IW_Bus_Setpoint2.SelectedIndex = 1 Or cb_IW_Bus_Setpoint3.SelectedIndex = 1) Then
                        WriteParameterW(600, 0, 2)
                    Else
                        WriteParameterW(600, 0, 1)
                    End If
                End If
                ' Setting Checked to False and back to True raises CheckedChanged twice, so each
                ' checked option's change handling runs again. This happens only once
                ' All_values_read is above 0.5.
                If All_values_read > 0.5 Then
                    'reastab settings
                    If cb_2_prog_positions.Checked = True Then
                        cb_2_prog_positions.Checked = False
                        cb_2_prog_positions.Checked = True
                    End If
                    If cb_8_prog_positions.Checked = True Then
                        cb_8_prog_positions.Checked = False
                        cb_8_prog_positions.Checked = True
                    End If
                    If cb_analog_setpoint.Checked = True Then
                        cb_analog_setpoint.Checked = False
                        cb_analog_setpoint.Checked = True
                    End If
                    If cb_trust_controlled.Checked = True Then
                        cb_trust_controlled.Checked = False
                        cb_trust_controlled.Checked = True
                    End If
                End If
            End If
        End If

        ' Cleared unconditionally, even when bit 0 is set or the port is closed.
        jog_mode_active = False

    End Sub

    ''' <summary>
    ''' Returns the value by passing the function's own return variable as the output argument of
    ''' the four-argument overload.
    ''' </summary>
    Private Function ReadParameterDW(ByVal Parameter As Integer, ByVal Subindex As Integer) As Double
        ReadParameterDW(Parameter, Subindex, 1, ReadParameterDW)
    End Function
    ''' <summary>
    ''' Turns the Integer into its decimal text, lets Convert_Input_W split it into two byte strings
    ''' and sends them through the four-argument overload.
    ''' </summary>
    Private Sub WriteParameterW(ByVal Parameter As Integer, ByVal Subindex As Integer, ByVal Value As Integer)
        Dim strByte_1 As String = Nothing
        Dim strByte_2 As String = Nothing

        Convert_Input_W(Value.ToString, 1, strByte_1, strByte_2)

        WriteParameterW(Parameter, Subindex, strByte_1, strByte_2)

    End Sub
    ''' <summary>
    ''' Convert_Input_DW gets the Integer itself rather than its text and yields four byte strings.
    ''' Double arguments are rounded to the nearest Integer on the way in, with halves going to
    ''' even.
    ''' </summary>
    Private Sub WriteParameterDW(ByVal Parameter As Integer, ByVal Subindex As Integer, ByVal Value As Integer)
        Dim strByte_1 As String = Nothing
        Dim strByte_2 As String = Nothing
        Dim strByte_3 As String = Nothing
        Dim strByte_4 As String = Nothing

        Convert_Input_DW(Value, 1, strByte_1, strByte_2, strByte_3, strByte_4)

        WriteParameterDW(Parameter, Subindex, strByte_1, strByte_2, strByte_3, strByte_4)

    End Sub

    ''' <summary>
    ''' Shows the 16 control-word bits as one string of 0s and 1s with bit 0 leftmost, so Bit0 and
    ''' Bit8 set display as 1000000010000000.
    ''' </summary>
    Public Sub ShowMeSTW()
        Dim STW(15) As String
        STW(0) = Convert.ToInt32(ControlWord.Bit0).ToString
        STW(1) = Convert.ToInt32(ControlWord.Bit1).ToString
        STW(2) = Convert.ToInt32(ControlWord.Bit2).ToString
        STW(3) = Convert.ToInt32(ControlWord.Bit3).ToString
        STW(4) = Convert.ToInt32(ControlWord.Bit4).ToString
        STW(5) = Convert.ToInt32(ControlWord.Bit5).ToString
        STW(6) = Convert.ToInt32(ControlWord.Bit6).ToString
        STW(7) = Convert.ToInt32(ControlWord.Bit7).ToString
        STW(8) = Convert.ToInt32(ControlWord.Bit8).ToString
        STW(9) = Convert.ToInt32(ControlWord.Bit9).ToString
        STW(10) = Convert.ToInt32(ControlWord.Bit10).ToString
        STW(11) = Convert.ToInt32(ControlWord.Bit11).ToString
        STW(12) = Convert.ToInt32(ControlWord.Bit12).ToString
        STW(13) = Convert.ToInt32(ControlWord.Bit13).ToString
        STW(14) = Convert.ToInt32(ControlWord.Bit14).ToString
        STW(15) = Convert.ToInt32(ControlWord.Bit15).ToString
        MsgBox(String.Concat(STW))
    End Sub
    ''' <summary>
    ''' Starts the encoder reset, which must be followed by FinishToReset_Encoder to clear bits 8
    ''' and 9 and the control pair. Unlike the jog setup, the refusal message is shown regardless of
    ''' the fault box.
    ''' </summary>
    Private Sub PrepareToReset_Encoder()
        'Reset Encoder

        If sp_ComConnection.IsOpen = True Then
            ReadParameterDW(741, 0, 1, tb_Statuswort.Text)
            'read statusword


            If ((Val(tb_Statuswort.Text) And 4) = 0 Or (Val(tb_Statuswort.Text) And 4) = 4 And (Val(tb_Statuswort.Text) And 8) = 8) And jog_mode_active = False Then

                WriteParameterW(480, 10, 61)
                WriteParameterW(480, 11, 0)

                'ControlWord
                With ControlWord
                    .Bit8 = True
                    .Bit9 = False
                End With
            Else

                MsgBox("Please remove the enable drive signal !")
                jog_mode_looked = True
            End If
        End If

    End Sub
    ''' <summary>
    ''' Undoes PrepareToReset_Encoder without a port check or a status test.
    ''' </summary>
    Private Sub FinishToReset_Encoder()
        'Reset Encoder
        'ControlWord
        With ControlWord
            .Bit8 = False
            .Bit9 = False
        End With

        'if frequenzumrichter pa parameters = 0 aktuell unused

        WriteParameterW(480, 10, 0)
        WriteParameterW(480, 11, 0)

    End Sub

End Class
