' Connects the window to a device over a serial port, exchanges fixed-size parameter telegrams
' with it, and drives jog movement from mouse buttons. The connect handler opens the port with
' even parity, 8 data bits and one stop bit. It reads a few parameters through ReadParameterDW and
' then starts the refresh timer. Every read or write telegram carries the current ControlWord and
' SetPoint1 bytes, so the jog handlers only change those two objects and the next telegram carries
' the new bits and speed. Reads and writes block the UI thread while they poll for a reply, resend
' until the reply echoes the request, and on timeout either end the program (read) or close the
' port through com_port_close (write).
Imports System.Security.Cryptography
Imports System.IO.Ports


Partial Public Class frm_WelletraTool
    Inherits Form

    '#####################################################################################################
    '# Variables
    '#####################################################################################################
    Private WithEvents ControlWord As New STW(True)
    ''' <summary>
    ''' Runs when ControlWord raises Ready. True switches the refresh timer to FastInterval (200)
    ''' and False switches it to NormalInterval (500), and Label17 shows the interval now in use.
    ''' </summary>
    Public Sub Ready(value As Boolean) Handles ControlWord.Ready
        If value Then
            tim_RefreshValues.Interval = FastInterval
        Else
            tim_RefreshValues.Interval = NormalInterval
        End If
        Label17.Text = tim_RefreshValues.Interval.ToString
    End Sub

    ''' <summary>
    ''' The two values Ready assigns to tim_RefreshValues.Interval.
    ''' </summary>
    Public NormalInterval As Integer = 500
    Public FastInterval As Integer = 200
    ''' <summary>
    ''' Show-once counters, reset to 0 on every connect so their messages can appear again for the
    ''' new connection.
    ''' </summary>
    Public EM_No_Bus_Module_Show_only_one_time As Integer = 0
    Public EM_Refresh_Error_Show_only_one_time As Integer = 0

    Public All_values_read As Integer = 0

    Public tab_Com_Config_activ As Boolean = False
    Public tab_Customer_Settings_activ As Boolean = False
    Public tab_Customer_Settings_was_read As Boolean = False
    Public tab_Customer_Advance_Config_activ As Boolean = False
    Public tab_Customer_Advance_Config_was_read As Boolean = False
    Public tab_Errors_activ As Boolean = False
    Public tab_Errors_was_read As Boolean = False
    Public tab_Help_activ As Boolean = False
    Public tab_Help_was_read As Boolean = False

    Public tab_BusSettings_activ As Boolean = False
    Public tab_BusSettings_was_read As Boolean = False

    Public tab_Welletra_Settings_activ As Boolean = False
    Public tab_Welletra_Settings_was_read As Boolean = False
    ''' <summary>
    ''' Declared As Object and compared against the Integer secondcount in all three transfer
    ''' methods. It counts changes of the clock's second, not elapsed milliseconds.
    ''' </summary>
    Public Serial_Time_Out_Time As Object = 5

    Public option_value As Integer = 0
    Public option_value_vfc As Integer = 0

    Public password_level As Integer = 0
    Public password_reset_value As Integer = 600
    Public password_reset_counter As Integer = 0

    Public jog_mode_active As Boolean = False
    Public jog_mode_looked As Boolean = False

    Public data_transfer_disabeled As Boolean = False

    Public WELLETRA_MAX_Frequency As Double = 0
    Public WELLETRA_MAX_Torque As Double = 0
    Public Load_File_Twice As Integer = 0

    Public Type_of_FC As Integer = 0

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Configures and opens the port, then reads parameters that decide which checkbox to tick and
    ''' which values to write. Only after those reads succeed is the refresh timer enabled.
    ''' </summary>
    Private Sub cbt_Serial_Connect_Click(sender As System.Object, e As System.EventArgs) Handles cbt_Serial_Connect.Click
        Dim Par_613_25 As Double = 0.0
        Try
            With sp_ComConnection
                .PortName = ComboBox_Com_Port.Text
                ' BaudRate takes the combo box text through implicit conversion, so non-numeric
                ' text throws and lands in the Catch below.
                .BaudRate = ComboBox_BaudRate.Text
                .Parity = IO.Ports.Parity.Even
                .DataBits = 8
                .StopBits = IO.Ports.StopBits.One
                .Open()
                ' Clears both buffers so that bytes left over from before the port was opened are
                ' not taken as the first reply.
                .DiscardInBuffer()
                .DiscardOutBuffer()
            End With

            cbt_Serial_Connect.Enabled = False
            cbt_Serial_Disconnect.Enabled = True

            ' Both show-once counters restart for this connection.
            EM_No_Bus_Module_Show_only_one_time = 0
            EM_Refresh_Error_Show_only_one_time = 0
            If sp_ComConnection.IsOpen Then
                ' StopToJog runs before any parameter telegram is sent, so the first telegrams go
                ' out with whatever control bits it leaves in place.
                StopToJog()
                ' Parameter 613/25 is read with divisor 1, so the raw value is compared. A value
                ' of 2 or 5 ticks a checkbox and writes to parameter 481, and any other value
                ' writes nothing.
                ReadParameterDW(613, 25, 1, Par_613_25)
                If Par_613_25 = 2 Then
                    cb_FC_205E.Checked = True
                    WriteParameterW(481, 4, 2)
                End If
                If Par_613_25 = 5 Then
                    cb_FC_535E.Checked = True
                    WriteParameterW(481, 0, 18)
                    WriteParameterW(481, 4, 2)
                End If
                ' Different divisors scale the raw 32-bit values. With divisor 10000, for example,
                ' raw 500000 becomes 50.
                ReadParameterDW(613, 23, 10000, WELLETRA_MAX_Frequency)
                ReadParameterDW(613, 24, 1000, WELLETRA_MAX_Torque)

                ' The frequency control is clamped only when a positive maximum was read. A value
                ' of 0 leaves the control as it is.
                If WELLETRA_MAX_Frequency > 0 Then
                    If nud_PME_Max_Frequenz.Value > WELLETRA_MAX_Frequency Then
                        nud_PME_Max_Frequenz.Value = WELLETRA_MAX_Frequency
                    End If
                End If
            End If

            ' Every successful connect turns transfers back on, whatever state the previous
            ' session left.
            data_transfer_disabeled = False

            pb_Connected.Visible = True
            pb_Disconnected.Visible = False
            tim_RefreshValues.Enabled = True
        Catch ex As Exception
            ' Any exception in the Try arrives here, including an invalid port name, a port
            ' already in use, bad baud text, or an exception raised during the reads. A read
            ' timeout does not arrive here, because it ends the program.
            MsgBox("Could not open Serial-Connection on COM-Port '" & ComboBox_Com_Port.Text & "'." & vbNewLine & "Please check the COM-Port.")
            sp_ComConnection.Close()
            cbt_Serial_Connect.Enabled = True
            cbt_Serial_Disconnect.Enabled = False
            pb_Connected.Visible = False
            pb_Disconnected.Visible = True
            cbt_Werkseinstellung_programmieren.Enabled = False
            cbt_Reset_Encoder.Enabled = False
            pb_Data_Transfer_left_hand.Visible = False
            pb_Data_Transfer_right_hand.Visible = False
        End Try

        ' The counter is reset after the connect reads, so read errors that occurred while
        ' connecting are not kept.
        LeseFehler = 0

    End Sub

    Private Sub cbt_Serial_Disconnect_Click(sender As System.Object, e As System.EventArgs) Handles cbt_Serial_Disconnect.Click
        ' Any error jumps to the label and the handler returns without finishing the remaining
        ' steps.
        On Error GoTo dc
        If sp_ComConnection.IsOpen Then
            ' The timer stops first, so no refresh tick fires between the jog stop and the close.
            ' com_port_close then disables it again and resets the controls.
            tim_RefreshValues.Enabled = False
            StopToJog()
            com_port_close()
        End If
dc:
    End Sub

    ''' <summary>
    ''' Closes the port and puts the window back into the disconnected state, without the jog
    ''' stop writes. The write methods call it after a timeout.
    ''' </summary>
    Private Sub com_port_close()
        tim_RefreshValues.Enabled = False
        sp_ComConnection.Close()
        cbt_Serial_Connect.Enabled = True
        cbt_Serial_Disconnect.Enabled = False
        pb_Connected.Visible = False
        pb_Disconnected.Visible = True
        cbt_CustSett_Send.Enabled = False
        cbt_CustSett_Cancel.Enabled = False
        cbt_CustAdvSett_Send.Enabled = False
        cbt_CustAdvSett_Send_Special_Parameter_DW.Enabled = False
        cbt_CustAdvSett_Send_Special_Parameter_W.Enabled = False
        cbt_CustAdvSett_Cancel.Enabled = False
        cbt_WelletraSett_Send.Enabled = False
        cbt_WelletraSett_Cancel.Enabled = False
        cbt_Werkseinstellung_programmieren.Enabled = False
        cbt_Reset_Encoder.Enabled = False
        bt_jog.Enabled = False
        btnJogLeft.Enabled = False
        btnJogLeft_slow.Enabled = False
        btnJogRight.Enabled = False
        btnJogRight_slow.Enabled = False
        tb_Jog_Position.Enabled = False
        tb_speed_slow.Enabled = False
        tb_speed_fast.Enabled = False
        pb_Data_Transfer_left_hand.Visible = False
        pb_Data_Transfer_right_hand.Visible = False
        All_values_read = 0
    End Sub

    ''' <summary>
    ''' Sends a 16-byte read request and stores the returned 32-bit value, divided by Divisor, in
    ''' Parameterwert. If no matching reply is read, Parameterwert keeps the caller's value and
    ''' LeseFehler is incremented.
    ''' </summary>
    Private Sub ReadParameterDW(ByVal Adresse As Integer, ByVal Subadresse As Integer, ByVal Divisor As Integer, ByRef Parameterwert As Double)
        ' Holds the reply bytes. A reply longer than 101 bytes would index past the end.
        Dim datreadfromserial(100) As Byte
        Dim CheckReadSerial As Integer
        If sp_ComConnection.IsOpen Then
            Dim ADR_Byte_1 As Byte
            Dim ADR_Byte_2 As Byte
            Dim ADR_Byte_3 As Byte
            Dim ADR_Byte_4 As Byte
            Dim Sub_ADR_Byte_1 As Byte
            Dim Sub_ADR_Byte_2 As Byte
            Dim Parameter_Byte_1 As Byte
            Dim Parameter_Byte_2 As Byte
            Dim Parameter_Byte_3 As Byte
            Dim Parameter_Byte_4 As Byte
            Dim Parameter_Byte_5 As Byte
            Dim ControlByte As Byte
            Dim StateByte As Byte
            Dim SetPointByte_1 As Byte
            Dim SetPointByte_2 As Byte
            Dim TelegramCheckByte As Byte
            Dim ByteAnzahl As Integer
            Dim LaufIndex_Read_Serial As Integer
            Dim BusModuleActive As Byte
            ' These start at 0 on each call, and the timeout loop counts from there.
            Dim secondbefore As Integer
            Dim secondafter As Integer
            Dim secondcount As Integer

            BusModuleActive = 0
            ' Addresses 150 to 182 set the third header byte to 30 when cb_Bus_Controlled is
            ' checked and to 20 otherwise. All other addresses send 0. Unlike the write methods,
            ' the read ignores tab_BusSettings_activ.
            If Adresse >= 150 And Adresse <= 182 Then
                If cb_Bus_Controlled.Checked Then
                    BusModuleActive = 30
                Else
                    BusModuleActive = 20
                End If
            Else
                BusModuleActive = 0
            End If

            ' Stale bytes are discarded before sending, so the BytesToRead counts below refer only
            ' to this request's reply.
            sp_ComConnection.DiscardOutBuffer()
            sp_ComConnection.DiscardInBuffer()


            ADR_Byte_1 = 2
            ADR_Byte_2 = 14
            ADR_Byte_3 = BusModuleActive
            ' Adresse and Subadresse are each split into a high and a low byte, with &H10 ORed
            ' into the address high byte. Example: Adresse 613 = 2*256+101 gives byte 3 = &H12 and
            ' byte 4 = 101, and Subadresse 25 gives bytes 5 and 6 = 0 and 25.
            ADR_Byte_4 = Int((Adresse) / 256) Or &H10
            Sub_ADR_Byte_1 = (Adresse) - 256 * Int((Adresse) / 256)
            Sub_ADR_Byte_2 = Int((Subadresse) / 256)
            Parameter_Byte_1 = (Subadresse) - 256 * Int((Subadresse) / 256)
            Parameter_Byte_2 = 0
            Parameter_Byte_3 = 0
            Parameter_Byte_4 = 0
            Parameter_Byte_5 = 0
            ' The current control word and setpoint ride along in bytes 11 to 14 of every
            ' telegram, which is how the jog handlers' changes reach the device.
            ControlByte = ControlWord.LowByte
            StateByte = ControlWord.HighByte
            SetPointByte_1 = SetPoint1.LowByte
            SetPointByte_2 = SetPoint1.HighByte
            ' The check byte is the XOR of the 15 bytes before it. The reply is checked the same
            ' way below.
            TelegramCheckByte = ADR_Byte_1 Xor ADR_Byte_2 Xor ADR_Byte_3 Xor ADR_Byte_4 Xor Sub_ADR_Byte_1 Xor Sub_ADR_Byte_2 Xor Parameter_Byte_1 Xor Parameter_Byte_2 Xor Parameter_Byte_3 Xor Parameter_Byte_4 Xor Parameter_Byte_5 Xor ControlByte Xor StateByte Xor SetPointByte_1 Xor SetPointByte_2

            If data_transfer_disabeled = False Then
                ' The request is resent until the reply echoes bytes 0, 1, 2, 4, 5 and 6 and its
                ' byte 15 equals the XOR computed from the reply. Byte 3 is not compared. The
                ' buffer starts as zeros and byte 0 must be 2, so at least one request is always
                ' sent while the port is open.
                While Not (datreadfromserial(0) = ADR_Byte_1 And datreadfromserial(1) = ADR_Byte_2 And datreadfromserial(2) = ADR_Byte_3 And datreadfromserial(4) = Sub_ADR_Byte_1 And datreadfromserial(5) = Sub_ADR_Byte_2 And datreadfromserial(6) = Parameter_Byte_1 And datreadfromserial(15) = CheckReadSerial) And sp_ComConnection.IsOpen

                    ByteAnzahl = 0
                    For i As Integer = 0 To 10 Step +1
                        ByteAnzahl = ByteAnzahl + 1 + 25
                    Next


                    Dim Telegrammview_Write_Serial(15) As Byte
                    Telegrammview_Write_Serial(0) = ADR_Byte_1
                    Telegrammview_Write_Serial(1) = ADR_Byte_2
                    Telegrammview_Write_Serial(2) = ADR_Byte_3
                    Telegrammview_Write_Serial(3) = ADR_Byte_4
                    Telegrammview_Write_Serial(4) = Sub_ADR_Byte_1
                    Telegrammview_Write_Serial(5) = Sub_ADR_Byte_2
                    Telegrammview_Write_Serial(6) = Parameter_Byte_1
                    Telegrammview_Write_Serial(7) = Parameter_Byte_2
                    Telegrammview_Write_Serial(8) = Parameter_Byte_3
                    Telegrammview_Write_Serial(9) = Parameter_Byte_4
                    Telegrammview_Write_Serial(10) = Parameter_Byte_5
                    Telegrammview_Write_Serial(11) = ControlByte
                    Telegrammview_Write_Serial(12) = StateByte
                    Telegrammview_Write_Serial(13) = SetPointByte_1
                    Telegrammview_Write_Serial(14) = SetPointByte_2
                    Telegrammview_Write_Serial(15) = TelegramCheckByte

                    sp_ComConnection.Write(Telegrammview_Write_Serial, 0, 16)
                    ' Waits for at least 16 bytes. On the first pass secondbefore is 0, so unless
                    ' the clock's second is 0 the count starts at 1. With a timeout of 5 the wait
                    ' therefore ends after four or five second changes, roughly 4 to 5 seconds.
                    While ((sp_ComConnection.BytesToRead < 16) And (secondcount < Serial_Time_Out_Time))
                        secondafter = Second(TimeOfDay)
                        If secondafter <> secondbefore Then
                            secondcount = secondcount + 1
                        End If
                        secondbefore = secondafter
                    End While

                    ' End terminates the whole program immediately. It does not run com_port_close
                    ' and does not return to the caller.
                    If secondcount >= Serial_Time_Out_Time Or sp_ComConnection.IsOpen = False Then
                        MsgBox("Timeout serial communication (Read). Check connection." & vbNewLine & "Programm will be closed")
                        End

                    Else
                        LaufIndex_Read_Serial = 0
                        CheckReadSerial = 0

                        ' Every received byte is stored, but only the bytes followed by more data
                        ' are XORed. For a 16-byte reply this covers bytes 0 to 14, which is then
                        ' compared with byte 15.
                        While (sp_ComConnection.BytesToRead <> 0)
                            ByteAnzahl = sp_ComConnection.ReadByte()
                            datreadfromserial(LaufIndex_Read_Serial) = ByteAnzahl
                            If sp_ComConnection.BytesToRead <> 0 Then
                                CheckReadSerial = CheckReadSerial Xor datreadfromserial(LaufIndex_Read_Serial)
                            End If
                            LaufIndex_Read_Serial = LaufIndex_Read_Serial + 1
                        End While

                        ' Bytes 7 to 10 are read most significant first, and each is divided by
                        ' Divisor. Example: 00 00 01 F4 with divisor 10 gives 500/10 = 50.
                        Parameterwert = datreadfromserial(7) / Divisor * 256 * 256 * 256 + (datreadfromserial(8) / Divisor * 256 * 256 + datreadfromserial(9) / Divisor * 256 + datreadfromserial(10) / Divisor)
                        ' Values above 50000 are taken as negative two's complement. Example: FF
                        ' FF FF FF with divisor 1 gives 4294967295, and -(4294967296 - 4294967295)
                        ' = -1. The threshold applies after division, so with larger divisors it
                        ' corresponds to a higher raw value.
                        If Parameterwert > 50000 Then
                            Parameterwert = -(4294967296 / Divisor - Parameterwert)
                        End If
                    End If
                End While
            End If


            ' The same match test decides whether the read counts as an error. When transfers are
            ' disabled nothing is sent, the buffer stays zero and LeseFehler is incremented.
            If (datreadfromserial(0) = ADR_Byte_1 And datreadfromserial(1) = ADR_Byte_2 And datreadfromserial(2) = ADR_Byte_3 And datreadfromserial(4) = Sub_ADR_Byte_1 And datreadfromserial(5) = Sub_ADR_Byte_2 And datreadfromserial(6) = Parameter_Byte_1 And datreadfromserial(15) = CheckReadSerial) Then
            Else
                LeseFehler = LeseFehler + 1
            End If
        End If

    End Sub

    ''' <summary>
    ''' Sends a 16-byte write telegram with four data bytes given as hex strings, and resends until
    ''' the reply echoes the header and passes the XOR check. A failure shows a message instead of
    ''' counting an error.
    ''' </summary>
    Private Sub WriteParameterDW(ByVal Adresse As Integer, ByVal Subadresse As Integer, ByVal SW_1W As String, ByVal SW_2W As String, ByVal SW_3W As String, ByVal SW_4W As String)
        Dim datreadfromserial(100) As Byte
        Dim CheckReadSerial As Integer
        If sp_ComConnection.IsOpen Then
            Dim ADR_Byte_1 As Byte
            Dim ADR_Byte_2 As Byte
            Dim ADR_Byte_3 As Byte
            Dim ADR_Byte_4 As Byte
            Dim Sub_ADR_Byte_1 As Byte
            Dim Sub_ADR_Byte_2 As Byte
            Dim Parameter_Byte_1 As Byte
            Dim Parameter_Byte_2 As Byte
            Dim Parameter_Byte_3 As Byte
            Dim Parameter_Byte_4 As Byte
            Dim Parameter_Byte_5 As Byte
            Dim ControlByte As Byte
            Dim StateByte As Byte
            Dim SetPointByte_1 As Byte
            Dim SetPointByte_2 As Byte
            Dim TelegramCheckByte As Byte
            Dim ByteAnzahl As Integer
            Dim LaufIndex_Read_Serial As Integer
            Dim BusModuleActive As Byte
            Dim secondbefore As Integer
            Dim secondafter As Integer
            Dim secondcount As Integer

            'Wenn Systemadressen angesprochen werden, dann Bus Modul automatisch einschalten
            If Adresse >= 150 And Adresse <= 182 Then
                ' For addresses 150 to 182, byte 2 becomes 30 only when the bus settings tab is
                ' active and cb_Bus_Controlled is checked. Otherwise it is 20.
                If tab_BusSettings_activ = True And cb_Bus_Controlled.Checked Then
                    BusModuleActive = 30
                Else
                    BusModuleActive = 20
                End If
            Else
                BusModuleActive = 0
            End If

            sp_ComConnection.DiscardOutBuffer()
            sp_ComConnection.DiscardInBuffer()

            ADR_Byte_1 = 2
            ADR_Byte_2 = 14
            ADR_Byte_3 = BusModuleActive
            ' Both &H10 and &H20 are set in the address high byte. The read sets only &H10 and
            ' WriteParameterW sets only &H20.
            ADR_Byte_4 = Int((Adresse) / 256) Or &H10 Or &H20
            Sub_ADR_Byte_1 = (Adresse) - 256 * Int((Adresse) / 256)
            Sub_ADR_Byte_2 = Int((Subadresse) / 256)
            Parameter_Byte_1 = (Subadresse) - 256 * Int((Subadresse) / 256)
            ' Each string is read as hex, for example "1F" gives 31. A result above 255 overflows
            ' the Byte assignment and throws.
            Parameter_Byte_2 = CLng("&h" & SW_1W)
            Parameter_Byte_3 = CLng("&h" & SW_2W)
            Parameter_Byte_4 = CLng("&h" & SW_3W)
            Parameter_Byte_5 = CLng("&h" & SW_4W)
            ControlByte = ControlWord.LowByte
            StateByte = ControlWord.HighByte
            SetPointByte_1 = SetPoint1.LowByte
            SetPointByte_2 = SetPoint1.HighByte
            TelegramCheckByte = ADR_Byte_1 Xor ADR_Byte_2 Xor ADR_Byte_3 Xor ADR_Byte_4 Xor Sub_ADR_Byte_1 Xor Sub_ADR_Byte_2 Xor Parameter_Byte_1 Xor Parameter_Byte_2 Xor Parameter_Byte_3 Xor Parameter_Byte_4 Xor Parameter_Byte_5 Xor ControlByte Xor StateByte Xor SetPointByte_1 Xor SetPointByte_2

            ' This loop also stops when transfers are disabled or the port closes. It does not end
            ' the program the way the read does.
            While Not (datreadfromserial(0) = ADR_Byte_1 And datreadfromserial(1) = ADR_Byte_2 And datreadfromserial(2) = ADR_Byte_3 And datreadfromserial(4) = Sub_ADR_Byte_1 And datreadfromserial(5) = Sub_ADR_Byte_2 And datreadfromserial(6) = Parameter_Byte_1 And datreadfromserial(15) = CheckReadSerial) And sp_ComConnection.IsOpen And data_transfer_disabeled = False

                For i As Integer = 0 To 10 Step +1
                    ByteAnzahl = ByteAnzahl + 1 + 25
                Next


                Dim Telegrammview_Write_Serial(15) As Byte
                Telegrammview_Write_Serial(0) = ADR_Byte_1
                Telegrammview_Write_Serial(1) = ADR_Byte_2
                Telegrammview_Write_Serial(2) = ADR_Byte_3
                Telegrammview_Write_Serial(3) = ADR_Byte_4
                Telegrammview_Write_Serial(4) = Sub_ADR_Byte_1
                Telegrammview_Write_Serial(5) = Sub_ADR_Byte_2
                Telegrammview_Write_Serial(6) = Parameter_Byte_1
                Telegrammview_Write_Serial(7) = Parameter_Byte_2
                Telegrammview_Write_Serial(8) = Parameter_Byte_3
                Telegrammview_Write_Serial(9) = Parameter_Byte_4
                Telegrammview_Write_Serial(10) = Parameter_Byte_5
                Telegrammview_Write_Serial(11) = ControlByte
                Telegrammview_Write_Serial(12) = StateByte
                Telegrammview_Write_Serial(13) = SetPointByte_1
                Telegrammview_Write_Serial(14) = SetPointByte_2
                Telegrammview_Write_Serial(15) = TelegramCheckByte

                ' While transfer is disabled the loop does not run, so nothing is sent and the
                ' check below reports the write as not ok.
                If data_transfer_disabeled = False Then
                    sp_ComConnection.Write(Telegrammview_Write_Serial, 0, 16)

                    ' The IsOpen test lets the wait end at once if the port closes while waiting.
                    While ((sp_ComConnection.IsOpen And sp_ComConnection.BytesToRead < 16) And (secondcount < Serial_Time_Out_Time))
                        secondafter = Second(TimeOfDay)
                        If secondafter <> secondbefore Then
                            secondcount = secondcount + 1
                        End If
                        secondbefore = secondafter
                    End While

                    ' A write timeout closes the port via com_port_close, which stops the refresh
                    ' timer before the modal message, instead of ending the program.
                    If secondcount >= Serial_Time_Out_Time Then
                        com_port_close()
                        MsgBox("Timeout serial communication (WriteDW). Check connection")
                    Else


                        LaufIndex_Read_Serial = 0
                        CheckReadSerial = 0
                        ' Uses the same partial XOR as the read: every byte except the last is
                        ' XORed, and the result is compared with byte 15.
                        While (sp_ComConnection.BytesToRead <> 0)
                            ByteAnzahl = sp_ComConnection.ReadByte()
                            datreadfromserial(LaufIndex_Read_Serial) = ByteAnzahl
                            If sp_ComConnection.BytesToRead <> 0 Then
                                CheckReadSerial = CheckReadSerial Xor datreadfromserial(LaufIndex_Read_Serial)
                            End If
                            LaufIndex_Read_Serial = LaufIndex_Read_Serial + 1
                        End While
                    End If
                End If
            End While

            ' After a timeout the port is closed, so the loop exits with an unmatched buffer. This
            ' message then appears in addition to the timeout message.
            If (datreadfromserial(0) = ADR_Byte_1 And datreadfromserial(1) = ADR_Byte_2 And datreadfromserial(2) = ADR_Byte_3 And datreadfromserial(4) = Sub_ADR_Byte_1 And datreadfromserial(5) = Sub_ADR_Byte_2 And datreadfromserial(6) = Parameter_Byte_1 And datreadfromserial(15) = CheckReadSerial) Then
            Else
                MsgBox("Übertragung ""Schreiben 4 Byte"" nicht ok")
            End If
        End If

    End Sub

    ''' <summary>
    ''' Writes two data bytes in a 14-byte telegram. It follows the same resend, timeout and check
    ''' pattern as WriteParameterDW, but the check byte is at index 13.
    ''' </summary>
    Private Sub WriteParameterW(ByVal Adresse As Integer, ByVal Subadresse As Integer, ByVal msw As String, ByVal lsw As String)
        Dim datreadfromserial(100) As Byte
        Dim CheckReadSerial As Integer
        If sp_ComConnection.IsOpen Then
            Dim ADR_Byte_1 As Byte
            Dim ADR_Byte_2 As Byte
            Dim ADR_Byte_3 As Byte
            Dim ADR_Byte_4 As Byte
            Dim Sub_ADR_Byte_1 As Byte
            Dim Sub_ADR_Byte_2 As Byte
            Dim Parameter_Byte_1 As Byte
            Dim Parameter_Byte_2 As Byte
            Dim Parameter_Byte_3 As Byte
            Dim ControlByte As Byte
            Dim StateByte As Byte
            Dim SetPointByte_1 As Byte
            Dim SetPointByte_2 As Byte
            Dim TelegramCheckByte As Byte
            Dim ByteAnzahl As Integer
            Dim LaufIndex_Read_Serial As Integer
            Dim BusModuleActive As Byte
            Dim secondbefore As Integer
            Dim secondafter As Integer
            Dim secondcount As Integer

            'Wenn Systemadressen angesprochen werden, dann Bus Modul automatisch einschalten
            If Adresse >= 150 And Adresse <= 182 Then
                If tab_BusSettings_activ = True And cb_Bus_Controlled.Checked Then
                    BusModuleActive = 30
                Else
                    BusModuleActive = 20
                End If
            Else
                BusModuleActive = 0
            End If
            ' This second range check overwrites the first. The final value is 20 or 30 for
            ' addresses 150 to 176 and 0 for all others, including 177 to 182.
            If Adresse >= 150 And Adresse <= 176 Then
                If tab_BusSettings_activ = True And cb_Bus_Controlled.Checked Then
                    BusModuleActive = 30
                Else
                    BusModuleActive = 20
                End If
            Else
                BusModuleActive = 0
            End If


            sp_ComConnection.DiscardOutBuffer()
            sp_ComConnection.DiscardInBuffer()

            ADR_Byte_1 = 2
            ADR_Byte_2 = 12
            ADR_Byte_3 = BusModuleActive
            ' Only &H20 is ORed into the address high byte, and byte 1 is 12 instead of 14.
            ADR_Byte_4 = Int((Adresse) / 256) Or &H20
            Sub_ADR_Byte_1 = (Adresse) - 256 * Int((Adresse) / 256)
            Sub_ADR_Byte_2 = Int((Subadresse) / 256)
            Parameter_Byte_1 = (Subadresse) - 256 * Int((Subadresse) / 256)
            ' msw and lsw are hex strings. Each must parse to 0 to 255 to fit its byte.
            Parameter_Byte_2 = CLng("&h" & msw)
            Parameter_Byte_3 = CLng("&h" & lsw)
            ControlByte = ControlWord.LowByte
            StateByte = ControlWord.HighByte
            SetPointByte_1 = SetPoint1.LowByte
            SetPointByte_2 = SetPoint1.HighByte
            TelegramCheckByte = ADR_Byte_1 Xor ADR_Byte_2 Xor ADR_Byte_3 Xor ADR_Byte_4 Xor Sub_ADR_Byte_1 Xor Sub_ADR_Byte_2 Xor Parameter_Byte_1 Xor Parameter_Byte_2 Xor Parameter_Byte_3 Xor ControlByte Xor StateByte Xor SetPointByte_1 Xor SetPointByte_2

            ' Matching uses the reply's byte 13 as the check byte, because these telegrams are 14
            ' bytes long.
            While Not (datreadfromserial(0) = ADR_Byte_1 And datreadfromserial(1) = ADR_Byte_2 And datreadfromserial(2) = ADR_Byte_3 And datreadfromserial(4) = Sub_ADR_Byte_1 And datreadfromserial(5) = Sub_ADR_Byte_2 And datreadfromserial(6) = Parameter_Byte_1 And datreadfromserial(13) = CheckReadSerial) And sp_ComConnection.IsOpen And data_transfer_disabeled = False

                For i As Integer = 0 To 10 Step +1
                    ByteAnzahl = ByteAnzahl + 1 + 25
                Next


                Dim Telegrammview_Write_Serial(13) As Byte
                Telegrammview_Write_Serial(0) = ADR_Byte_1
                Telegrammview_Write_Serial(1) = ADR_Byte_2
                Telegrammview_Write_Serial(2) = ADR_Byte_3
                Telegrammview_Write_Serial(3) = ADR_Byte_4
                Telegrammview_Write_Serial(4) = Sub_ADR_Byte_1
                Telegrammview_Write_Serial(5) = Sub_ADR_Byte_2
                Telegrammview_Write_Serial(6) = Parameter_Byte_1
                Telegrammview_Write_Serial(7) = Parameter_Byte_2
                Telegrammview_Write_Serial(8) = Parameter_Byte_3
                Telegrammview_Write_Serial(9) = ControlByte
                Telegrammview_Write_Serial(10) = StateByte
                Telegrammview_Write_Serial(11) = SetPointByte_1
                Telegrammview_Write_Serial(12) = SetPointByte_2
                Telegrammview_Write_Serial(13) = TelegramCheckByte

                If data_transfer_disabeled = False Then
                    ' Sends 14 bytes and then waits for at least 14 to arrive.
                    sp_ComConnection.Write(Telegrammview_Write_Serial, 0, 14)

                    While ((sp_ComConnection.IsOpen And sp_ComConnection.BytesToRead < 14) And (secondcount < Serial_Time_Out_Time))
                        secondafter = Second(TimeOfDay)
                        If secondafter <> secondbefore Then
                            secondcount = secondcount + 1
                        End If
                        secondbefore = secondafter
                    End While

                    ' Same timeout handling as WriteParameterDW: the port is closed, a message is
                    ' shown, and the failure message below follows as well.
                    If secondcount >= Serial_Time_Out_Time Then
                        com_port_close()
                        MsgBox("Timeout serial communication (WriteW). Check connection")
                    Else

                        LaufIndex_Read_Serial = 0
                        CheckReadSerial = 0
                        While (sp_ComConnection.BytesToRead <> 0)
                            ByteAnzahl = sp_ComConnection.ReadByte()
                            datreadfromserial(LaufIndex_Read_Serial) = ByteAnzahl
                            If sp_ComConnection.BytesToRead <> 0 Then
                                CheckReadSerial = CheckReadSerial Xor datreadfromserial(LaufIndex_Read_Serial)
                            End If
                            LaufIndex_Read_Serial = LaufIndex_Read_Serial + 1
                        End While
                    End If
                End If
            End While

            If (datreadfromserial(0) = ADR_Byte_1 And datreadfromserial(1) = ADR_Byte_2 And datreadfromserial(2) = ADR_Byte_3 And datreadfromserial(4) = Sub_ADR_Byte_1 And datreadfromserial(5) = Sub_ADR_Byte_2 And datreadfromserial(6) = Parameter_Byte_1 And datreadfromserial(13) = CheckReadSerial) Then
            Else
                MsgBox("Übertragung ""Schreiben 2 Byte"" nicht ok")
            End If
        End If

    End Sub

    ''' <summary>
    ''' Handles all four jog buttons. After PrepareToJog, and only while jog_mode_looked is False,
    ''' it sets the speed setpoint and the direction and enable bits in ControlWord.
    ''' </summary>
    Private Sub JoggingButton_MouseDown(sender As Object, e As EventArgs) Handles btnJogLeft.MouseDown, btnJogRight.MouseDown, btnJogLeft_slow.MouseDown, btnJogRight_slow.MouseDown
        Dim theButton As Button = CType(sender, Button)

        PrepareToJog()
        If jog_mode_looked = False Then
            jog_mode_active = True
            With ControlWord
                ' For the fast buttons these bits are overwritten further down, and the slow
                ' buttons skip this block.
                If (theButton Is btnJogLeft) Then
                    .Bit8 = True
                    .Bit9 = False
                ElseIf (theButton Is btnJogRight) Then
                    .Bit8 = False
                    .Bit9 = True
                End If

                If theButton Is btnJogLeft_slow Or theButton Is btnJogRight_slow Then
                    ' Speed is the jog frequency divided by the maximum frequency, scaled by
                    ' 16348, minus 1. Example: slow 10 with max 50 gives 0.2*16348-1 = 3268.6,
                    ' which rounds to 3269. Non-numeric text, a maximum of 0, or a result outside
                    ' the scrollbar range throws.
                    sbSpeed.Value = CType(((CType(tb_speed_slow.Text, Double) / CType(txt_IW_ParA_max_Frequenz.Text, Double)) * 16348 - 1), Integer)
                End If
                If theButton Is btnJogLeft Or theButton Is btnJogRight Then
                    sbSpeed.Value = CType(((CType(tb_speed_fast.Text, Double) / CType(txt_IW_ParA_max_Frequenz.Text, Double)) * 16348 - 1), Integer)
                End If


                ' This block decides the final direction bits. Left (fast or slow) leaves Bit8 set
                ' and Bit9 clear, and right sets both bits.
                If (theButton Is btnJogLeft) Or (theButton Is btnJogLeft_slow) Then
                    .Bit8 = True
                    .Bit9 = False
                ElseIf (theButton Is btnJogRight) Or (theButton Is btnJogRight_slow) Then
                    .Bit8 = True
                    .Bit9 = True
                End If
                .Bit0 = True
                .Bit3 = True
                .Bit4 = True
                .Bit5 = True
                .Bit6 = True
                .Bit10 = True
            End With
        End If
    End Sub
    ''' <summary>
    ''' Also handles bt_jog. It clears only Bit0, Bit8 and Bit9, so Bit3 to Bit6 and Bit10 stay set
    ''' from MouseDown. It then calls StopToJog and releases both jog flags.
    ''' </summary>
    Private Sub JoggingButton_MouseUp(sender As Object, e As EventArgs) Handles bt_jog.MouseUp, btnJogLeft.MouseUp, btnJogRight.MouseUp, btnJogLeft_slow.MouseUp, btnJogRight_slow.MouseUp

        With ControlWord
            .Bit0 = False
            .Bit8 = False
            .Bit9 = False
        End With
        StopToJog()
        jog_mode_active = False
        jog_mode_looked = False

    End Sub

    ''' <summary>
    ''' Moves toward the preset position at the slow speed, using the same bit pattern as a left
    ''' jog. PrepareToJogToPresetPos runs before the lock flag is checked.
    ''' </summary>
    Private Sub JoggingButton_Preset_Position_MouseDown(sender As Object, e As EventArgs) Handles bt_jog.MouseDown
        PrepareToJogToPresetPos()

        If jog_mode_looked = False Then
            jog_mode_active = True
            sbSpeed.Value = CType(((CType(tb_speed_slow.Text, Double) / CType(txt_IW_ParA_max_Frequenz.Text, Double)) * 16348 - 1), Integer)
            With ControlWord
                .Bit8 = True
                .Bit9 = False
                .Bit0 = True
                .Bit3 = True
                .Bit4 = True
                .Bit5 = True
                .Bit6 = True
                .Bit10 = True
            End With
        End If
    End Sub

    ''' <summary>
    ''' Copies the scrollbar value into SetPoint1.value1, which becomes bytes 13 and 14 of the next
    ''' telegram.
    ''' </summary>
    Private Sub sbSpeed_ValueChanged(sender As Object, e As EventArgs) Handles sbSpeed.ValueChanged
        Dim mystring As String = sbSpeed.Value
        Dim iToConvert As Int16 = SetPoint1.value1
        ' The earlier value1 assignment does not survive a failed parse, because TryParse sets
        ' iToConvert to 0 on failure. Example: 3269 is copied as is, but 40000 is outside Int16
        ' and gives 0.
        Int16.TryParse(mystring, iToConvert)
        SetPoint1.value1 = iToConvert
    End Sub

    Private Sub tb_speed_slow_TextValidated(sender As Object, e As EventArgs) Handles tb_speed_slow.Validated
        ' Val reads the leading number and gives 0 for non-numeric text. Example: with min 5 and
        ' max 50, an entry of 60 becomes "50", and "abc" becomes "5".
        If Val(tb_speed_slow.Text) < Val(txt_IW_ParA_min_Frequenz.Text) Then
            tb_speed_slow.Text = Val(txt_IW_ParA_min_Frequenz.Text)
        End If
        If Val(tb_speed_slow.Text) > Val(txt_IW_ParA_max_Frequenz.Text) Then
            tb_speed_slow.Text = Val(txt_IW_ParA_max_Frequenz.Text)
        End If
    End Sub

    Private Sub tb_speed_fast_TextValidated(sender As Object, e As EventArgs) Handles tb_speed_fast.Validated
        ' Same clamping for the fast speed, against the same minimum and maximum frequency boxes.
        If Val(tb_speed_fast.Text) < Val(txt_IW_ParA_min_Frequenz.Text) Then
            tb_speed_fast.Text = Val(txt_IW_ParA_min_Frequenz.Text)
        End If
        If Val(tb_speed_fast.Text) > Val(txt_IW_ParA_max_Frequenz.Text) Then
            tb_speed_fast.Text = Val(txt_IW_ParA_max_Frequenz.Text)
        End If
    End Sub

    Private Sub tb_Jog_PositionValidated(sender As Object, e As EventArgs) Handles tb_Jog_Position.Validated
        ' Clamps the jog position to the minimum and maximum position boxes in the same way, so
        ' non-numeric entries become the minimum whenever that minimum is above 0.
        If Val(tb_Jog_Position.Text) < Val(txt_CS_IW_ParA_min_Pos.Text) Then
            tb_Jog_Position.Text = Val(txt_CS_IW_ParA_min_Pos.Text)
        End If
        If Val(tb_Jog_Position.Text) > Val(txt_CS_IW_ParA_max_Pos.Text) Then
            tb_Jog_Position.Text = Val(txt_CS_IW_ParA_max_Pos.Text)
        End If
    End Sub
End Class
