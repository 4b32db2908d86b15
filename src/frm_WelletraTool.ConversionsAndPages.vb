' Turns operator-entered millimetre and parameter text into hex byte strings for device writes,
' and drives several pages of the tool form. Each conversion follows the same path: the text has
' its comma replaced, `Val` reads it, it is scaled to an integer, `Hex$` renders it, and the
' digits are split high-order first into up to four ByRef strings. The connection page rebuilds
' its serial port list only on an entry from outside the page, which the `pg_Connection_left` flag
' tracks between Enter and Leave. Other handlers switch the position page between a two-position
' and an eight-position layout, copy the read travel limits into the position spinners, and
' recompute the two analog setpoint parameters whenever the retracted or extended position
' changes.
Imports System
Imports System.IO.Ports
Imports Microsoft

Partial Public Class frm_WelletraTool
    Inherits System.Windows.Forms.Form

#Region "converting and sending value routines "
    ''' <summary>
    ''' Splits a scaled value into four hex strings, with `Wert_1W` holding the most significant
    ''' byte. Each output is either two hex digits, one digit, or "0". The caller picks `Faktor` to
    ''' set the fixed-point scale.
    ''' </summary>
    Private Sub Convert_Input_DW(ByVal Eingabewert As String, ByVal Faktor As Integer, ByRef Wert_1W As String, ByRef Wert_2W As String, ByRef Wert_3W As String, ByRef Wert_4W As String)
        Dim Hex_Zahl As String
        Dim Wert_Dez As Integer
        Dim Format_Wert As String

        ' Assigning the Double product to an Integer rounds it, with halves going to the even
        ' neighbour. A product outside the Integer range throws OverflowException.
        Wert_Dez = Val(Replace(Eingabewert, ",", ".")) * Faktor
        ' `Hex$` of an Integer never has more than eight digits, so the `Right` call leaves it
        ' unchanged. A negative value comes out as eight two's-complement digits, for example -1
        ' gives "FFFFFFFF".
        Hex_Zahl = Hex$(Wert_Dez)
        Format_Wert = Strings.Right(Hex_Zahl, 8)

        ' Every output starts as "0", so positions above the highest digit stay "0". `Hex$` never
        ' returns an empty string, so at least one of the length cases below always applies.
        Wert_1W = "0"
        Wert_2W = "0"
        Wert_3W = "0"
        Wert_4W = "0"
        ' With an even digit count each byte gets two digits. Example: "12,5" with factor 1000
        ' gives 12500, then "30D4", then "0", "0", "30", "D4".
        If Len(Format_Wert) = 8 Then
            Wert_1W = Mid(Format_Wert, 1, 2)
            Wert_2W = Mid(Format_Wert, 3, 2)
            Wert_3W = Mid(Format_Wert, 5, 2)
            Wert_4W = Mid(Format_Wert, 7, 2)
        End If

        ' With an odd digit count, the leading position takes the lone high digit. Example:
        ' "1234567" splits as "1", "23", "45", "67".
        If Len(Format_Wert) = 7 Then
            Wert_1W = Mid(Format_Wert, 1, 1)
            Wert_2W = Mid(Format_Wert, 2, 2)
            Wert_3W = Mid(Format_Wert, 4, 2)
            Wert_4W = Mid(Format_Wert, 6, 2)
        End If

        If Len(Format_Wert) = 6 Then
            Wert_1W = "0"
            Wert_2W = Mid(Format_Wert, 1, 2)
            Wert_3W = Mid(Format_Wert, 3, 2)
            Wert_4W = Mid(Format_Wert, 5, 2)
        End If

        If Len(Format_Wert) = 5 Then
            Wert_1W = "0"
            Wert_2W = Mid(Format_Wert, 1, 1)
            Wert_3W = Mid(Format_Wert, 2, 2)
            Wert_4W = Mid(Format_Wert, 4, 2)
        End If

        If Len(Format_Wert) = 4 Then
            Wert_1W = "0"
            Wert_2W = "0"
            Wert_3W = Mid(Format_Wert, 1, 2)
            Wert_4W = Mid(Format_Wert, 3, 2)
        End If

        If Len(Format_Wert) = 3 Then
            Wert_1W = "0"
            Wert_2W = "0"
            Wert_3W = Mid(Format_Wert, 1, 1)
            Wert_4W = Mid(Format_Wert, 2, 2)
        End If

        If Len(Format_Wert) = 2 Then
            Wert_1W = "0"
            Wert_2W = "0"
            Wert_3W = "0"
            Wert_4W = Mid(Format_Wert, 1, 2)
        End If

        ' A single digit, including the "0" produced by a zero input, lands in `Wert_4W` alone.
        If Len(Format_Wert) = 1 Then
            Wert_1W = "0"
            Wert_2W = "0"
            Wert_3W = "0"
            Wert_4W = Mid(Format_Wert, 1, 1)
        End If

    End Sub


    ''' <summary>
    ''' Rounds the value and the position-1 offset to thousandths, then replaces the ByRef text with
    ''' their sum in millimetres, but only while `cb_8_prog_positions` is checked.
    ''' </summary>
    Private Sub Add_Offset(ByRef Ausgangswert As String)
        Dim Encoder_Wert As Integer
        Dim Offset_2 As Integer
        Encoder_Wert = Val(Replace(Ausgangswert, ",", ".")) * 1000
        Offset_2 = Val(Replace(txt_IW_PME_Pos1.Text, ",", ".")) * 1000

        ' When the box is unchecked, `Ausgangswert` keeps exactly the text it came in with.
        If cb_8_prog_positions.Checked = True Then
            ' Example: "10,5" with a position-1 text of "2" gives 10500 + 2000 = 12500, so the
            ' string becomes 12.5 formatted as text.
            Ausgangswert = (Encoder_Wert + Offset_2) / 1000
        End If
    End Sub

    ''' <summary>
    ''' Does the same four-way hex split as `Convert_Input_DW`, but first subtracts the position-1
    ''' text scaled by the same `Faktor`.
    ''' </summary>
    Private Sub Convert_Input_DW_613(ByVal Eingabewert As String, ByVal Faktor As Integer, ByRef Wert_1W As String, ByRef Wert_2W As String, ByRef Wert_3W As String, ByRef Wert_4W As String)
        Dim Hex_Zahl As String
        Dim Wert_Dez As Integer
        Dim Format_Wert As String
        Dim Offset_2 As Integer
        Wert_Dez = Val(Replace(Eingabewert, ",", ".")) * Faktor
        ' The offset is rounded to an Integer on its own before the subtraction, so both operands
        ' are rounded separately.
        Offset_2 = Val(Replace(txt_IW_PME_Pos1.Text, ",", ".")) * Faktor
        ' A result below the offset goes negative. Example: input 5, position 1 at 8, factor 1000
        ' gives -3000, then "FFFFF448", then "FF", "FF", "F4", "48".
        Wert_Dez = Wert_Dez - Offset_2
        Hex_Zahl = Hex$(Wert_Dez)
        Format_Wert = Strings.Right(Hex_Zahl, 8)

        Wert_1W = "0"
        Wert_2W = "0"
        Wert_3W = "0"
        Wert_4W = "0"
        If Len(Format_Wert) = 8 Then
            Wert_1W = Mid(Format_Wert, 1, 2)
            Wert_2W = Mid(Format_Wert, 3, 2)
            Wert_3W = Mid(Format_Wert, 5, 2)
            Wert_4W = Mid(Format_Wert, 7, 2)
        End If

        If Len(Format_Wert) = 7 Then
            Wert_1W = Mid(Format_Wert, 1, 1)
            Wert_2W = Mid(Format_Wert, 2, 2)
            Wert_3W = Mid(Format_Wert, 4, 2)
            Wert_4W = Mid(Format_Wert, 6, 2)
        End If

        If Len(Format_Wert) = 6 Then
            Wert_1W = "0"
            Wert_2W = Mid(Format_Wert, 1, 2)
            Wert_3W = Mid(Format_Wert, 3, 2)
            Wert_4W = Mid(Format_Wert, 5, 2)
        End If

        If Len(Format_Wert) = 5 Then
            Wert_1W = "0"
            Wert_2W = Mid(Format_Wert, 1, 1)
            Wert_3W = Mid(Format_Wert, 2, 2)
            Wert_4W = Mid(Format_Wert, 4, 2)
        End If

        If Len(Format_Wert) = 4 Then
            Wert_1W = "0"
            Wert_2W = "0"
            Wert_3W = Mid(Format_Wert, 1, 2)
            Wert_4W = Mid(Format_Wert, 3, 2)
        End If

        If Len(Format_Wert) = 3 Then
            Wert_1W = "0"
            Wert_2W = "0"
            Wert_3W = Mid(Format_Wert, 1, 1)
            Wert_4W = Mid(Format_Wert, 2, 2)
        End If

        If Len(Format_Wert) = 2 Then
            Wert_1W = "0"
            Wert_2W = "0"
            Wert_3W = "0"
            Wert_4W = Mid(Format_Wert, 1, 2)
        End If

        If Len(Format_Wert) = 1 Then
            Wert_1W = "0"
            Wert_2W = "0"
            Wert_3W = "0"
            Wert_4W = Mid(Format_Wert, 1, 1)
        End If

    End Sub
#End Region

    Private Sub Button_Werkseinstellung_programmieren_Click(ByVal sender As System.Object,
                                                            ByVal e As System.EventArgs) _
            Handles cbt_Werkseinstellung_programmieren.Click
        'Reset
        WriteParameterW(523, 0, 0, 1)
    End Sub

    ''' <summary>
    ''' Despite its name, this handler is wired to MouseDown. Preparation runs on press and the
    ''' finishing step on release, so one press and release spans both calls.
    ''' </summary>
    Private Sub cbt_Reset_Encoder_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
            Handles cbt_Reset_Encoder.MouseDown
        'Set actual position = 0mm
        PrepareToReset_Encoder()
    End Sub

    ''' <summary>
    ''' Runs on MouseUp to complete the sequence started by the MouseDown handler.
    ''' </summary>
    Private Sub cbt_Reset_Encoder_Release(ByVal sender As Object, ByVal e As System.EventArgs) _
            Handles cbt_Reset_Encoder.MouseUp
        'Set actual position = 0mm
        FinishToReset_Encoder()
    End Sub

    Private Sub txt_IW_PME_Poti_Einstellung2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles txt_IW_PME_Poti_Einstellung2.TextChanged


    End Sub

    Private Sub pg_Connection_Enter(sender As System.Object,
                                    e As System.EventArgs) _
            Handles pg_Connection.Enter
        ' The port list is rebuilt each time the page is entered, so ports added meanwhile appear.
        ' The COM1 and 38400 defaults are then replaced by the settings of an already open port.
        ' Mono also raises Enter on focus changes inside the page, so only an entry from outside counts.
        If pg_Connection_left = False Then Exit Sub
        ' Clearing the flag makes every further Enter inside the page exit early until Leave sets
        ' it again.
        pg_Connection_left = False
        ComboBox_Com_Port.Items.Clear()
        ' The result is kept in `myPort`. When no ports exist the list stays empty, but the box
        ' still shows "COM1".
        myPort = IO.Ports.SerialPort.GetPortNames()
        ComboBox_Com_Port.Items.AddRange(myPort)
        ComboBox_Com_Port.Text = "COM1"
        ComboBox_BaudRate.Text = "38400"

        ' Only an open port overrides the defaults. A closed port leaves "COM1" and "38400" shown
        ' even if it was configured differently.
        If sp_ComConnection.IsOpen = True Then
            ComboBox_Com_Port.Text = sp_ComConnection.PortName
            ComboBox_BaudRate.Text = sp_ComConnection.BaudRate
        End If

    End Sub

    ''' <summary>
    ''' Starts as True so that the first Enter on the connection page rebuilds the list.
    ''' </summary>
    Private pg_Connection_left As Boolean = True

    Private Sub pg_Connection_Leave(sender As System.Object, e As System.EventArgs) Handles pg_Connection.Leave
        pg_Connection_left = True
    End Sub

    ''' <summary>
    ''' Shows the extra position controls and moves the retracted and extended controls into the
    ''' right-hand column, relabelling them as positions 2 and 4. No Handles clause is attached
    ''' here.
    ''' </summary>
    Private Sub cbt_8_position_Click(sender As System.Object,
                                     e As System.EventArgs)

        lbl_PME_Pos2.Visible = True
        lbl_PME_Pos4.Visible = True
        lbl_PME_Pos6.Visible = True
        lbl_PME_Pos7.Visible = True
        lbl_PME_Pos8.Visible = True


        txt_IW_PME_Pos8.Visible = True
        txt_IW_PME_Pos2.Visible = True
        txt_IW_PME_Pos4.Visible = True
        txt_IW_PME_Pos6.Visible = True
        txt_IW_PME_Pos7.Visible = True
        txt_IW_PME_Pos8.Visible = True


        nud_PME_Pos2.Visible = True
        nud_PME_Pos4.Visible = True
        nud_PME_Pos6.Visible = True
        nud_PME_Pos7.Visible = True
        nud_PME_Pos8.Visible = True


        ' These coordinates are undone by the left-column coordinates in the two-position routines
        ' below.
        lbl_PME_Pos_Eingefahren.Location = New System.Drawing.Point(393, 121)
        lbl_PME_Pos_Eingefahren.Text = "position 2 [mm]:"
        txt_IW_PME_Pos_Eingefahren.Location = New System.Drawing.Point(500, 119)
        nud_PME_Pos_Eingefahren.Location = New System.Drawing.Point(571, 119)

        lbl_PME_Pos_Ausgefahren.Location = New System.Drawing.Point(393, 177)
        lbl_PME_Pos_Ausgefahren.Text = "position 4 [mm]:"
        txt_IW_PME_Pos_Ausgefahren.Location = New System.Drawing.Point(500, 175)
        nud_PME_Pos_Ausgefahren.Location = New System.Drawing.Point(571, 175)
    End Sub

    ''' <summary>
    ''' Public counterpart of the handler above, with the same visibility and placement changes. It
    ''' labels the moved retracted and extended controls as positions 1 and 2 instead of 2 and 4.
    ''' </summary>
    Public Sub S8_position_Click()

        ' Only the Pos2, Pos4, Pos6, Pos7 and Pos8 controls are toggled. The visibility of Pos1,
        ' Pos3 and Pos5 is not touched here.
        lbl_PME_Pos2.Visible = True
        lbl_PME_Pos4.Visible = True
        lbl_PME_Pos6.Visible = True
        lbl_PME_Pos7.Visible = True
        lbl_PME_Pos8.Visible = True

        txt_IW_PME_Pos2.Visible = True
        txt_IW_PME_Pos4.Visible = True
        txt_IW_PME_Pos6.Visible = True
        txt_IW_PME_Pos7.Visible = True
        txt_IW_PME_Pos8.Visible = True

        nud_PME_Pos2.Visible = True
        nud_PME_Pos4.Visible = True
        nud_PME_Pos6.Visible = True
        nud_PME_Pos7.Visible = True
        nud_PME_Pos8.Visible = True


        lbl_PME_Pos_Eingefahren.Location = New System.Drawing.Point(393, 121)
        lbl_PME_Pos_Eingefahren.Text = "position 1 [mm]:"
        txt_IW_PME_Pos_Eingefahren.Location = New System.Drawing.Point(500, 119)
        nud_PME_Pos_Eingefahren.Location = New System.Drawing.Point(571, 119)


        lbl_PME_Pos_Ausgefahren.Location = New System.Drawing.Point(393, 177)
        lbl_PME_Pos_Ausgefahren.Text = "position 2 [mm]:"
        txt_IW_PME_Pos_Ausgefahren.Location = New System.Drawing.Point(500, 175)
        nud_PME_Pos_Ausgefahren.Location = New System.Drawing.Point(571, 175)
    End Sub


    ''' <summary>
    ''' Hides the extra position controls and puts the retracted and extended controls back at the
    ''' left-column coordinates with their original labels. It has no Handles clause.
    ''' </summary>
    Private Sub cbt_no_8_position_Click(sender As System.Object,
                                        e As System.EventArgs)

        lbl_PME_Pos2.Visible = False
        lbl_PME_Pos4.Visible = False
        lbl_PME_Pos6.Visible = False
        lbl_PME_Pos7.Visible = False
        lbl_PME_Pos8.Visible = False


        txt_IW_PME_Pos2.Visible = False
        txt_IW_PME_Pos4.Visible = False
        txt_IW_PME_Pos6.Visible = False
        txt_IW_PME_Pos7.Visible = False
        txt_IW_PME_Pos8.Visible = False

        nud_PME_Pos2.Visible = False
        nud_PME_Pos4.Visible = False
        nud_PME_Pos6.Visible = False
        nud_PME_Pos7.Visible = False
        nud_PME_Pos8.Visible = False

        ' These are the left-column coordinates that the eight-position routines move away from.
        lbl_PME_Pos_Eingefahren.Location = New System.Drawing.Point(11, 65)
        lbl_PME_Pos_Eingefahren.Text = "retracted position [mm]:"
        txt_IW_PME_Pos_Eingefahren.Location = New System.Drawing.Point(207, 62)
        nud_PME_Pos_Eingefahren.Location = New System.Drawing.Point(280, 63)

        lbl_PME_Pos_Ausgefahren.Location = New System.Drawing.Point(11, 93)
        lbl_PME_Pos_Ausgefahren.Text = "extended position [mm]:"
        txt_IW_PME_Pos_Ausgefahren.Location = New System.Drawing.Point(207, 90)
        nud_PME_Pos_Ausgefahren.Location = New System.Drawing.Point(280, 91)


    End Sub

    ''' <summary>
    ''' Public routine doing the same as the click handler above, so the layout can be reset from
    ''' code.
    ''' </summary>
    Public Sub no_8_positions()

        lbl_PME_Pos2.Visible = False
        lbl_PME_Pos4.Visible = False
        lbl_PME_Pos6.Visible = False
        lbl_PME_Pos7.Visible = False
        lbl_PME_Pos8.Visible = False


        txt_IW_PME_Pos2.Visible = False
        txt_IW_PME_Pos4.Visible = False
        txt_IW_PME_Pos6.Visible = False
        txt_IW_PME_Pos7.Visible = False
        txt_IW_PME_Pos8.Visible = False

        nud_PME_Pos2.Visible = False
        nud_PME_Pos4.Visible = False
        nud_PME_Pos6.Visible = False
        nud_PME_Pos7.Visible = False
        nud_PME_Pos8.Visible = False

        lbl_PME_Pos_Eingefahren.Location = New System.Drawing.Point(11, 65)
        lbl_PME_Pos_Eingefahren.Text = "retracted position [mm]:"
        txt_IW_PME_Pos_Eingefahren.Location = New System.Drawing.Point(207, 62)
        nud_PME_Pos_Eingefahren.Location = New System.Drawing.Point(280, 63)

        lbl_PME_Pos_Ausgefahren.Location = New System.Drawing.Point(11, 93)
        lbl_PME_Pos_Ausgefahren.Text = "extended position [mm]:"
        txt_IW_PME_Pos_Ausgefahren.Location = New System.Drawing.Point(207, 90)
        nud_PME_Pos_Ausgefahren.Location = New System.Drawing.Point(280, 91)

    End Sub

    ''' <summary>
    ''' Runs on every tab switch, but only updates the spinners once the port is open and
    ''' `All_values_read` exceeds 0.5. The limits come from the `txt_CS_` boxes rather than the
    ''' `txt_IW_ParA_` boxes used by the setpoint handlers.
    ''' </summary>
    Private Sub tab_Main_Selected(sender As Object,
                                  e As System.Windows.Forms.TabControlEventArgs) _
            Handles tab_Main.Selected
        If sp_ComConnection.IsOpen = True And All_values_read > 0.5 Then
            ' The text is converted implicitly to Decimal using the current culture, and text that
            ' is not numeric throws InvalidCastException. Raising a Minimum above a spinner's
            ' Value pulls the Value up to it.
            nud_PME_Pos_Eingefahren.Minimum = txt_CS_IW_ParA_min_Pos.Text
            nud_PME_Pos_Ausgefahren.Minimum = txt_CS_IW_ParA_min_Pos.Text
            nud_PME_Pos1.Minimum = txt_CS_IW_ParA_min_Pos.Text
            nud_PME_Pos2.Minimum = txt_CS_IW_ParA_min_Pos.Text
            nud_PME_Pos4.Minimum = txt_CS_IW_ParA_min_Pos.Text
            nud_PME_Pos6.Minimum = txt_CS_IW_ParA_min_Pos.Text
            nud_PME_Pos7.Minimum = txt_CS_IW_ParA_min_Pos.Text
            nud_PME_Pos8.Minimum = txt_CS_IW_ParA_min_Pos.Text

            ' Maxima are set after the minima. A NumericUpDown whose new Minimum exceeded its old
            ' Maximum has already had its Maximum raised to match.
            nud_PME_Pos_Eingefahren.Maximum = txt_CS_IW_ParA_max_Pos.Text
            nud_PME_Pos_Ausgefahren.Maximum = txt_CS_IW_ParA_max_Pos.Text
            nud_PME_Pos1.Maximum = txt_CS_IW_ParA_max_Pos.Text
            nud_PME_Pos2.Maximum = txt_CS_IW_ParA_max_Pos.Text
            nud_PME_Pos4.Maximum = txt_CS_IW_ParA_max_Pos.Text
            nud_PME_Pos6.Maximum = txt_CS_IW_ParA_max_Pos.Text
            nud_PME_Pos7.Maximum = txt_CS_IW_ParA_max_Pos.Text
            nud_PME_Pos8.Maximum = txt_CS_IW_ParA_max_Pos.Text
        End If

    End Sub

    ''' <summary>
    ''' Recomputes both analog setpoint parameters from the travel limits and the retracted and
    ''' extended positions. `TextChanged` fires on every keystroke, so partially typed values are
    ''' calculated and written too.
    ''' </summary>
    Private Sub txt_IW_PME_Pos_Ausgefahren_TextChanged(sender As System.Object,
                                                       e As System.EventArgs) _
            Handles txt_IW_PME_Pos_Ausgefahren.TextChanged

        Dim Wert_1W_ As String = ""
        Dim Wert_2W_ As String = ""
        Dim delta_Pos, Ruecklauf_delta_Pos As Double

        ' Here `Val` reads the text without replacing commas, so "12,5" parses as 12.
        delta_Pos = Val(txt_IW_ParA_max_Pos.Text) - Val(txt_IW_ParA_min_Pos.Text)
        Ruecklauf_delta_Pos = Val(txt_IW_PME_Pos_Ausgefahren.Text) - Val(txt_IW_PME_Pos_Eingefahren.Text)

        Dim aTi As Double
        If delta_Pos <> 0 And Ruecklauf_delta_Pos <> 0 Then
            ' Algebraically this equals 10 times (span minus stroke) divided by stroke. Example:
            ' limits 0 to 100 and positions 20 to 80 give 10 / 0.6 - 10 = 6.667.
            aTi = (10 / (Ruecklauf_delta_Pos / delta_Pos)) - 10
        Else
            aTi = 0
        End If

        Dim Iw_PME_Pos_Eingefahren, Iw_PME_Pos_Ausgefahren As Double
        If (delta_Pos - Ruecklauf_delta_Pos) <> 0 Then
            ' Together with `aTi`, these give the setpoints at which the absolute min and max are
            ' reached when 0 to 10 spans retracted to extended. Continuing the example: -20 / 40 ×
            ' 6.667 = -3.333 and 10 + 20 / 40 × 6.667 = 13.333.
            Iw_PME_Pos_Eingefahren = -1 * (Val(txt_IW_PME_Pos_Eingefahren.Text) - Val(txt_IW_ParA_min_Pos.Text)) / (delta_Pos - Ruecklauf_delta_Pos) * aTi
            Iw_PME_Pos_Ausgefahren = 10 - (Val(txt_IW_PME_Pos_Ausgefahren.Text) - Val(txt_IW_ParA_max_Pos.Text)) / (delta_Pos - Ruecklauf_delta_Pos) * aTi
        Else
            ' When the stroke equals the full span, both setpoints are set to 0.
            Iw_PME_Pos_Eingefahren = 0
            Iw_PME_Pos_Ausgefahren = 0
        End If

        If cb_analog_setpoint.Checked = True Then
            ' Any setpoint beyond ±50 shows a message and nothing is written. The same condition
            ' with a closed port falls through to the write branch, where the open-port check then
            ' skips the writes.
            If sp_ComConnection.IsOpen = True And (Iw_PME_Pos_Eingefahren > 50 Or Iw_PME_Pos_Eingefahren < -50 Or Iw_PME_Pos_Ausgefahren > 50 Or Iw_PME_Pos_Ausgefahren < -50) And cb_analog_setpoint.Checked Then
                Iw_PME_Pos_Eingefahren = 0
                Iw_PME_Pos_Ausgefahren = 0
                MsgBox("The choosen values are to fare away from the absolute min. and max. position. Please choose other values.")
            Else
                ' The writes happen only after the initial read has set `All_values_read` above 0.
                If sp_ComConnection.IsOpen = True And All_values_read > 0 Then
                    ' Scales the setpoint by 100 into two strings. `Str` always uses a period as
                    ' the decimal separator and adds a leading space for positive values.
                    Convert_Input_W(Str(Iw_PME_Pos_Eingefahren), 100, Wert_1W_, Wert_2W_)

                    ' A negative `txt_IW_ParA_G_Uebersetzung` value swaps which of parameters 402
                    ' and 403 receives the retracted setpoint and which the extended one.
                    If Val(txt_IW_ParA_G_Uebersetzung.Text) >= 0 Then
                        WriteParameterW(402, 0, Wert_1W_, Wert_2W_)
                    Else
                        WriteParameterW(403, 0, Wert_1W_, Wert_2W_)
                    End If

                    Convert_Input_W(Str(Iw_PME_Pos_Ausgefahren), 100, Wert_1W_, Wert_2W_)

                    If Val(txt_IW_ParA_G_Uebersetzung.Text) >= 0 Then
                        WriteParameterW(403, 0, Wert_1W_, Wert_2W_)
                    Else
                        WriteParameterW(402, 0, Wert_1W_, Wert_2W_)
                    End If

                End If

            End If
        End If

    End Sub

    ''' <summary>
    ''' Runs the same calculation, bounds check and writes as the extended-position handler, so an
    ''' edit in either box rewrites both parameters.
    ''' </summary>
    Private Sub txt_IW_PME_Pos_Eingefahren_TextChanged(sender As Object,
                                                       e As System.EventArgs) _
            Handles txt_IW_PME_Pos_Eingefahren.TextChanged

        Dim Wert_1W_ As String = ""
        Dim Wert_2W_ As String = ""
        Dim delta_Pos, Ruecklauf_delta_Pos As Double

        delta_Pos = Val(txt_IW_ParA_max_Pos.Text) - Val(txt_IW_ParA_min_Pos.Text)
        Ruecklauf_delta_Pos = Val(txt_IW_PME_Pos_Ausgefahren.Text) - Val(txt_IW_PME_Pos_Eingefahren.Text)

        Dim aTi As Double
        If delta_Pos <> 0 And Ruecklauf_delta_Pos <> 0 Then
            aTi = (10 / (Ruecklauf_delta_Pos / delta_Pos)) - 10
        Else
            aTi = 0
        End If

        Dim Iw_PME_Pos_Eingefahren, Iw_PME_Pos_Ausgefahren As Double
        If (delta_Pos - Ruecklauf_delta_Pos) <> 0 Then
            Iw_PME_Pos_Eingefahren = -1 * (Val(txt_IW_PME_Pos_Eingefahren.Text) - Val(txt_IW_ParA_min_Pos.Text)) / (delta_Pos - Ruecklauf_delta_Pos) * aTi
            Iw_PME_Pos_Ausgefahren = 10 - (Val(txt_IW_PME_Pos_Ausgefahren.Text) - Val(txt_IW_ParA_max_Pos.Text)) / (delta_Pos - Ruecklauf_delta_Pos) * aTi
        Else
            Iw_PME_Pos_Eingefahren = 0
            Iw_PME_Pos_Ausgefahren = 0
        End If

        If cb_analog_setpoint.Checked = True Then
            If sp_ComConnection.IsOpen = True And (Iw_PME_Pos_Eingefahren > 50 Or Iw_PME_Pos_Eingefahren < -50 Or Iw_PME_Pos_Ausgefahren > 50 Or Iw_PME_Pos_Ausgefahren < -50) And cb_analog_setpoint.Checked Then
                Iw_PME_Pos_Eingefahren = 0
                Iw_PME_Pos_Ausgefahren = 0
                MsgBox("The choosen values are to fare away from the absolute min. and max. position. Please choose other values.")
            Else
                If sp_ComConnection.IsOpen = True And All_values_read > 0 Then
                    Convert_Input_W(Str(Iw_PME_Pos_Eingefahren), 100, Wert_1W_, Wert_2W_)

                    If Val(txt_IW_ParA_G_Uebersetzung.Text) >= 0 Then
                        WriteParameterW(402, 0, Wert_1W_, Wert_2W_)
                    Else
                        WriteParameterW(403, 0, Wert_1W_, Wert_2W_)
                    End If

                    Convert_Input_W(Str(Iw_PME_Pos_Ausgefahren), 100, Wert_1W_, Wert_2W_)

                    If Val(txt_IW_ParA_G_Uebersetzung.Text) >= 0 Then
                        WriteParameterW(403, 0, Wert_1W_, Wert_2W_)
                    Else
                        WriteParameterW(402, 0, Wert_1W_, Wert_2W_)
                    End If

                End If

            End If


        End If


    End Sub

    ''' <summary>
    ''' The serial port raises this event on a worker thread rather than the UI thread, and a modal
    ''' message box appears for every error event it reports.
    ''' </summary>
    Private Sub sp_ComConnection_ErrorReceived(ByVal sender As Object,
                                               ByVal e As System.IO.Ports.SerialErrorReceivedEventArgs) _
            Handles sp_ComConnection.ErrorReceived

        MsgBox("Error serial connection. Check Serial Port")
    End Sub


End Class
