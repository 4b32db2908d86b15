Imports System.IO.Ports
Imports System.Text
Imports System.ComponentModel


Partial Public Class frm_WelletraTool
    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' Writes every input control on the tab pages to a semicolon-separated file chosen by the
    ''' user, then appends a hash of the pg_CylinderSettings values so load_file_from_disk can
    ''' refuse edited files. All pages are temporarily put into tab_Main, and when a connection is
    ''' open it waits for fresh device data first. Pages are hidden again at the end. If the dialog
    ''' is cancelled, FileName stays empty, so no file is written, but the page changes and the
    ''' waiting still happen.
    ''' </summary>
    Private Sub Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Save.Click
        Dim child As Control
        Dim child2 As Control
        Dim child3 As Control
        Dim S As String
        Dim sw As IO.StreamWriter
        Dim S_HC As Integer

        Dim sb_Changed As String
        Dim sb_Changed_Group As String

        tb_s_p.Text = ""

        ' From password level 8 upwards the password box is emptied before anything is written, so
        ' it holds no text if it is among the saved controls.
        If password_level >= 8 Then
            tb_password.Text = ""
        End If

        ' The return value of ShowDialog is not checked; the later FileName test is the only thing
        ' that decides whether a file is written.
        With SaveFileDialog1
            .Filter = "TordaRio Tool File (*.RMT)|*.RMT"
            .FileName = ""
            .Title = "Save"
            .ShowDialog() 'Shows the Dialog
        End With

        Debug.Print(tb_s_p.Text)
        '*------------------------------------------------------------------------------*
        '* Write all tab pages into the file (*.txt)                                    *
        '*------------------------------------------------------------------------------*

        '**************************************
        '* Change tabpages                    *
        '**************************************
        If tab_Main.TabPages.Contains(WELLETRA_Actuator_Settings_Tab) = True Then
            tab_Main.TabPages.Remove(WELLETRA_Actuator_Settings_Tab)
        End If
        ' A TabPage that is not in TabPages is not a child of tab_Main, so the For Each below
        ' would skip its controls. Removing these pages and adding them back puts all of them in,
        ' in the fixed order Bus, Error, Help, Actuator.
        tab_Main.TabPages.Remove(Help_Tab)
        tab_Main.TabPages.Remove(Error_Tab)
        If tab_Main.TabPages.Contains(Bus_Settings_Tab) = True Then
            tab_Main.TabPages.Remove(Bus_Settings_Tab)
        End If
        tab_Main.TabPages.Add(Bus_Settings_Tab)
        tab_Main.TabPages.Add(Error_Tab)
        tab_Main.TabPages.Add(Help_Tab)
        tab_Main.TabPages.Add(WELLETRA_Actuator_Settings_Tab)

 
        '*------------------------------------------------------------------------------*
        '* Waiting for reading data if the changes are stored                           *
        '*------------------------------------------------------------------------------*
        If sp_ComConnection.IsOpen = True Then
            ' Clearing the was_read flags and raising every _activ flag asks for all pages to be
            ' read again. The loop below ends only once code outside this method has set each
            ' was_read flag back to True.
            tab_Customer_Settings_was_read = False
            tab_Customer_Advance_Config_was_read = False
            tab_Errors_was_read = False
            tab_Help_was_read = False
            tab_Welletra_Settings_was_read = False
            tab_BusSettings_was_read = False

            tab_Com_Config_activ = True
            tab_Customer_Settings_activ = True
            tab_Customer_Advance_Config_activ = True
            tab_Errors_activ = True
            tab_Help_activ = True
            tab_Welletra_Settings_activ = True
            tab_BusSettings_activ = True

            ' The bus page counts only when cb_Bus_Controlled is checked. Each pass shows a modal
            ' box the user has to dismiss, and the loop repeats for as long as any required flag
            ' is still False.
            Do While tab_Customer_Settings_was_read = False Or tab_Customer_Advance_Config_was_read = False Or tab_Errors_was_read = False Or tab_Help_was_read = False Or tab_Welletra_Settings_was_read = False Or (tab_BusSettings_was_read = False And cb_Bus_Controlled.Checked = True)

                MsgBox("Waiting for data update")
            Loop

            ' After the refresh only the communication page stays marked active.
            tab_Com_Config_activ = True
            tab_Customer_Settings_activ = False
            tab_Customer_Advance_Config_activ = False
            tab_Errors_activ = False
            tab_Help_activ = False
            tab_Welletra_Settings_activ = False
            tab_BusSettings_activ = False
        Else
            MsgBox("No ""Online-Data"" will be stored")
        End If


        '*------------------------------------------------------------------------------*
        '* Writing all tabst into the file (*.txt)                                      *
        '*------------------------------------------------------------------------------*
        If SaveFileDialog1.FileName <> "" Then

            ' The first line of the file is its own path, written with overwrite so any older
            ' content is gone. The StreamWriter below then appends the control lines to it.
            My.Computer.FileSystem.WriteAllText(SaveFileDialog1.FileName, SaveFileDialog1.FileName + vbNewLine, False)
            S = ""
            ' ASCII encoding turns any non-ASCII character in a value into "?", so such a value on
            ' pg_CylinderSettings would hash differently when the file is read back.
            sw = New IO.StreamWriter(SaveFileDialog1.FileName, True, Encoding.ASCII)

            Try
                ' Only direct children of each tab page and direct children of GroupBoxes on a
                ' page are visited. Controls nested any deeper, for example in a Panel or a
                ' GroupBox inside a GroupBox, are not saved.
                For Each child In tab_Main.Controls
                    If TypeOf child Is TabPage Then
                        For Each child2 In child.Controls
                            If TypeOf child2 Is System.Windows.Forms.TextBox Or _
                               TypeOf child2 Is System.Windows.Forms.NumericUpDown Or _
                               TypeOf child2 Is System.Windows.Forms.CheckBox Or _
                               TypeOf child2 Is System.Windows.Forms.ComboBox Then


                                ' Direct page controls are written as page;;control;value;1, with
                                ' an empty group field, so every line has exactly the five fields
                                ' the loader demands. A value that itself contains ";" yields more
                                ' fields and stops the load at that line.
                                sb_Changed = child2.Text
                                If TypeOf child2 Is System.Windows.Forms.CheckBox Then
                                    ' A CheckBox is stored as a number rather than its caption.
                                    ' CInt(True) is -1 and Str gives "-1", while False becomes "
                                    ' 0" with a leading space. CInt reads both back on load.
                                    sb_Changed = Str(CInt(DirectCast(child2, System.Windows.Forms.CheckBox).Checked))
                                End If

                                '*------------------------------------------------------------------------------*
                                '* Writing elements of "TabPage" into the file (*.txt)                          *
                                '*------------------------------------------------------------------------------* 

                                sw.WriteLine(child.Name + ";;" + child2.Name + ";" + sb_Changed + ";" + "1")

                                ' S collects the cylinder page values in traversal order, each
                                ' prefixed by "§". Two values "10" and "-1" give "§10§-1". The
                                ' loader rebuilds the same string from the file in line order.
                                If child.Name = "pg_CylinderSettings" Then
                                    S = S + "§" + sb_Changed
                                End If
                            End If


                            ' GroupBox children are written as page;group;control;value;1, so the
                            ' loader can find them through the group by name.
                            If TypeOf child2 Is System.Windows.Forms.GroupBox Then
                                For Each child3 In child2.Controls
                                    If TypeOf child3 Is System.Windows.Forms.TextBox Or _
                                       TypeOf child3 Is System.Windows.Forms.NumericUpDown Or _
                                       TypeOf child3 Is System.Windows.Forms.CheckBox Or _
                                       TypeOf child3 Is System.Windows.Forms.ComboBox Then


                                        sb_Changed_Group = child3.Text
                                        If TypeOf child3 Is System.Windows.Forms.CheckBox Then
                                            sb_Changed_Group = Str(CInt(DirectCast(child3, System.Windows.Forms.CheckBox).Checked))
                                        End If

                                        '*------------------------------------------------------------------------------*
                                        '* Writing elements of "GroupBox" into the file (*.txt)                         *
                                        '*------------------------------------------------------------------------------* 
                                        sw.WriteLine(child.Name + ";" + child2.Name + ";" + child3.Name + ";" + sb_Changed_Group + ";" + "1")

                                        ' Group values on the cylinder page join the same S
                                        ' string, so the hash covers both direct and grouped
                                        ' controls.
                                        If child.Name = "pg_CylinderSettings" Then
                                            S = S + "§" + sb_Changed_Group
                                        End If
                                    End If

                                Next
                            End If

                        Next
                    End If
                 
                Next
                ' The hash line has no ";", which keeps the loader from treating it as a control
                ' line and sends it to the "@" branch instead.
                S_HC = S.GetHashCode
                '*------------------------------------------------------------------------------*
                '* Save Hash Code                                                      *
                '*------------------------------------------------------------------------------*
                sw.WriteLine("HC@" + CStr(S_HC))

            Finally
                ' The Finally block closes the writer even if a control throws while being read,
                ' so the file is not left open.
                If Not sw Is Nothing Then sw.Dispose()
            End Try
            
        End If

        '**************************************
        '* Change tabpages                    *
        '**************************************
        If cb_Bus_Controlled.Checked = False Then
            ' Afterwards the bus page stays only for bus-controlled setups. The actuator page is
            ' removed whatever the password level, leaving Error and Help at the end.
            tab_Main.TabPages.Remove(Bus_Settings_Tab)
        End If
        tab_Main.TabPages.Remove(WELLETRA_Actuator_Settings_Tab)

    End Sub

    ''' <summary>
    ''' Load_File_Twice = 1 makes load_file_from_disk call itself once more after the first full
    ''' load. The second run, seeing 0, is the one that hides pages again.
    ''' </summary>
    Private Sub Load_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Load_File.Click

        Load_File_Twice = 1
        With OpenFileDialog1
            .Filter = "TordaRio Tool File (*.RMT)|*.RMT"
            .FileName = ""
            .Title = "Open"
            .ShowDialog() 'Shows the Dialog
        End With

    End Sub
    ''' <summary>
    ''' FileOk fires only when the user confirms a file, so a cancelled dialog loads nothing.
    ''' </summary>
    Private Sub OpenFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk
        load_file_from_disk()
    End Sub
    ''' <summary>
    ''' Reads the file chosen in OpenFileDialog1 and applies each control line by looking up page,
    ''' optional group and control by name. The data pass runs only if the recomputed hash of the
    ''' pg_CylinderSettings values equals the stored HC@ number.
    ''' </summary>
    Private Sub load_file_from_disk()


        Dim line_count As Integer = 0
        Dim S As String = ""

        Dim a_split() As String


        ' All pages are added again, as in Save_Click, so the ContainsKey lookups on
        ' tab_Main.Controls can find every page that was saved.
        If tab_Main.TabPages.Contains(WELLETRA_Actuator_Settings_Tab) = True Then
            tab_Main.TabPages.Remove(WELLETRA_Actuator_Settings_Tab)
        End If
        '**************************************
        '* Change tabpages                    *
        '**************************************
        tab_Main.TabPages.Remove(Help_Tab)
        tab_Main.TabPages.Remove(Error_Tab)
        If tab_Main.TabPages.Contains(Bus_Settings_Tab) = True Then
            tab_Main.TabPages.Remove(Bus_Settings_Tab)
        End If
        tab_Main.TabPages.Add(Bus_Settings_Tab)
        tab_Main.TabPages.Add(Error_Tab)
        tab_Main.TabPages.Add(Help_Tab)
        tab_Main.TabPages.Add(WELLETRA_Actuator_Settings_Tab)


        '*------------------------------------------------------------------------------*
        '* Reading of the selected file (*.txt), from the OpenFileDialog1               *
        '*------------------------------------------------------------------------------* 
        Dim lines() As String = IO.File.ReadAllLines(OpenFileDialog1.FileName)

        ' S_HC keeps the text after "@" from the last line that has "@" and no ";". S is the
        ' "§"-joined cylinder values rebuilt in pass 1.
        Dim S_HC As String = ""
        Dim read_pos_a As String
        Dim read_pos_c As String
        Dim read_name_e As String
        Dim read_tp As String
        Dim read_value_j As String
        Dim read_hash_code As Integer
        Dim k As Integer

        ' Pass k = 1 only rebuilds S from the file, and pass k = 2 writes the values into the
        ' controls. A hash mismatch after pass 1 exits before any control is changed. S is only
        ' extended in pass 1, so the check after pass 2 compares the same string again.
        For k = 1 To 2
            For Each line As String In lines
                line_count = line_count + 1

                ' Lines without ";" are the path line written first by Save_Click and the HC@
                ' line. They are never applied to controls.
                If line.Contains(";") = True Then

                    '*------------------------------------------------------------------------------*
                    '* Splitting the line into its elements                                         *
                    '*------------------------------------------------------------------------------*
                    a_split = Split(line, ";", , CompareMethod.Binary)


                    ' Any line with a ";" must split into exactly five fields, UBound 4. Otherwise
                    ' the whole sub exits, skipping the checkbox refresh, the page hiding and the
                    ' second call, so every page stays added.
                    If UBound(a_split, 1) <> 4 Then
                        Debug.Print("File do have a wrong format in line: " + CStr(line_count))

                        Exit Sub
                    End If


                    '*------------------------------------------------------------------------------*
                    '* Reading element of the TabPage (tp)                                          *
                    '*------------------------------------------------------------------------------* 
                    read_tp = a_split(0)

                    '*------------------------------------------------------------------------------*
                    '* Reading element of the TabPage (e)                                           *
                    '*------------------------------------------------------------------------------* 
                    read_name_e = a_split(1)

                    '*------------------------------------------------------------------------------*
                    '* Reading element of the TabPage (c)                                           *
                    '*------------------------------------------------------------------------------* 
                    read_pos_c = a_split(2)

                    '*------------------------------------------------------------------------------*
                    '* Reading element of the TabPage (j)                                           *
                    '*------------------------------------------------------------------------------*
                    read_value_j = a_split(3)

                    '*------------------------------------------------------------------------------*
                    '* Reading element of the TabPage (a)                                           *
                    '*------------------------------------------------------------------------------* 
                    read_pos_a = a_split(4)

                    ' ControlCollection keys are control names. An empty group name means the
                    ' control sits directly on the page, so the page itself becomes the parent.
                    If tab_Main.Controls.ContainsKey(read_tp) = True AndAlso (tab_Main.Controls.Item(read_tp).Controls.ContainsKey(read_name_e) Or read_name_e = "") Then
                        Dim parent_control As Control

                        parent_control = tab_Main.Controls.Item(read_tp)

                        '*------------------------------------------------------------------------------*
                        '* Writing element into the GroupBox (e)                                        *
                        '*------------------------------------------------------------------------------* 
                        If read_name_e <> "" Then
                            parent_control = tab_Main.Controls.Item(read_tp).Controls.Item(read_name_e)
                        End If

                        '*------------------------------------------------------------------------------*
                        '* Writing element of the TabPage (c)                                           *
                        '*------------------------------------------------------------------------------* 
                        If parent_control.Controls.ContainsKey(read_pos_c) Then
                            ' In pass 1, only lines whose control exists add to S. A saved control
                            ' missing from the form drops its value from S, and the hash no longer
                            ' matches.
                            If k = 1 Then
                                If read_tp = "pg_CylinderSettings" Then
                                    S = S + "§" + read_value_j
                                End If
                            Else
                                '*------------------------------------------------------------------------------*
                                '* Writing element of the TabPage (j)                                           *
                                '*------------------------------------------------------------------------------* 
                                If TypeOf parent_control.Controls.Item(read_pos_c) Is CheckBox Then
                                    ' The stored "-1" or " 0" goes through CInt and then the
                                    ' implicit Integer-to-Boolean conversion, so any nonzero
                                    ' number checks the box.
                                    CType(parent_control.Controls.Item(read_pos_c), CheckBox).Checked = CInt(read_value_j)
                                Else
                                    ' Every other control takes the stored string as Text, so
                                    ' NumericUpDown and ComboBox values are set through their
                                    ' text.
                                    parent_control.Controls.Item(read_pos_c).Text = read_value_j
                                End If

                            End If
                        Else
                            Debug.Print("Element: " & read_pos_c & " do not exist on TabPage: " & read_tp & "." & read_name_e)
                        End If
                    Else
                        Debug.Print("TabPage: " & read_tp & "." & read_name_e & " do not exist")
                    End If
                Else
                    ' Split on "@" keeps element 1, the digits after "HC@", for the comparison
                    ' below.
                    If line.Contains("@") Then
                        a_split = Split(line, "@", , CompareMethod.Binary)
                        S_HC = a_split(1)
                    End If
                End If
            Next

            '*------------------------------------------------------------------------------*
            '* Check Hash Code                                                         *
            '*------------------------------------------------------------------------------*
            read_hash_code = S.GetHashCode

            ' On a mismatch nothing is written to the controls. The checkbox refresh and the
            ' second call still run, so that call fails the same check and shows the message a
            ' second time.
            If Not (CInt(S_HC) = read_hash_code) Then
                Debug.Print("The file have been changed. It can not be loaded.")
                MsgBox("The file have been changed. It can not be loaded.")


                Exit For
            End If

        Next
        ' The checked option boxes are toggled so their change handlers run for the state just
        ' loaded. This happens in both calls.
        Call WelletraCylinderSettings_CheckedBoxes()

        ' The pages are put back after the second pass, which opened with every page added.
        If Load_File_Twice = 0 Then

            '*------------------------------------------------------------------------------*
            '* Change tabpage                  
            '*------------------------------------------------------------------------------*
            If cb_Bus_Controlled.Checked = True Then
                ' In the bus-controlled case, the pages end as Bus, Error, Help at the end of the
                ' tab row, and the actuator page is hidden.
                tab_Main.TabPages.Remove(WELLETRA_Actuator_Settings_Tab)
                tab_Main.TabPages.Remove(Help_Tab)
                tab_Main.TabPages.Remove(Error_Tab)
                tab_Main.TabPages.Remove(Bus_Settings_Tab)
                tab_Main.TabPages.Add(Bus_Settings_Tab)
                tab_Main.TabPages.Add(Error_Tab)
                tab_Main.TabPages.Add(Help_Tab)

            Else
                ' Without bus control the bus page is left out, so only Error and Help are
                ' appended again.
                tab_Main.TabPages.Remove(WELLETRA_Actuator_Settings_Tab)
                tab_Main.TabPages.Remove(Help_Tab)
                tab_Main.TabPages.Remove(Error_Tab)
                tab_Main.TabPages.Remove(Bus_Settings_Tab)
                tab_Main.TabPages.Add(Error_Tab)
                tab_Main.TabPages.Add(Help_Tab)
            End If
        End If

        ' Load_File_Twice is reset before the recursive call, so that call skips this block and
        ' recursion stops after one level.
        If Load_File_Twice = 1 Then
            Load_File_Twice = 0


            Call load_file_from_disk()

        End If


    End Sub

    ''' <summary>
    ''' Runs when focus leaves tb_password. It recomputes password_level from scratch and shows or
    ''' hides the special parameter controls and the actuator page to match. The checks run in order
    ''' and a later match overrides an earlier one. Any text that matches nothing leaves level 0,
    ''' the normal parameter layout and no actuator page.
    ''' </summary>
    Private Sub tb_password_validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb_password.Leave
        ' Resetting to level 0 and hiding the special controls first means a wrong or cleared
        ' password always withdraws earlier access.
        password_level = 0
        Call Spezial_Parameter_Invisible()

        'Password level 1
        If tb_password.Text = "5555" Then password_level = 1

        'Password level 2
        If tb_password.Text = "1010" Then password_level = 2

        'Password level 2
        If tb_password.Text = "2336" Then password_level = 2

        'Password level 2
        If Val(tb_password.Text) = 13 * Day(Now()) * Month(Now()) * Year(Now()) Then
            ' This code changes daily: Val of the input must equal 13 times the day, month and
            ' year of the current date. It is the only match that also makes the raw parameter
            ' controls visible.
            password_level = 2
            Call Special_Parameter_Visible()
        End If

        'Password level 8
        If tb_password.Text = "130868" Then password_level = 8

        If tb_password.Text = "40094009" Then password_level = 8

        ' The page counts assume the actuator page is the only extra page. With the bus page there
        ' are 6 pages without it and 7 with it; without the bus page there are 5 and 6. A mismatch
        ' with these counts leaves the pages unchanged.
        If password_level = 8 Then
            If (cb_Bus_Controlled.Checked = True And tab_Main.TabPages.Count = 6) Or (cb_Bus_Controlled.Checked = False And tab_Main.TabPages.Count = 5) Then
                tab_Main.TabPages.Add(WELLETRA_Actuator_Settings_Tab)
            End If
        Else
            If (cb_Bus_Controlled.Checked = True And tab_Main.TabPages.Count = 7) Or (cb_Bus_Controlled.Checked = False And tab_Main.TabPages.Count = 6) Then
                tab_Main.TabPages.Remove(WELLETRA_Actuator_Settings_Tab)
            End If
        End If
        ' password_reset_counter is cleared on every Leave, whatever level results.
        password_reset_counter = 0
    End Sub
    ''' <summary>
    ''' Shows the raw parameter address, subaddress, factor and value inputs with their W and DW
    ''' send buttons, and hides the normal Send and Cancel buttons and several fixed PME parameter
    ''' rows. Spezial_Parameter_Invisible reverses this.
    ''' </summary>
    Private Sub Special_Parameter_Visible()
        lbl_Parameter_Adresse.Visible = True
        lbl_Parameter_Wert.Visible = True
        Label66.Visible = True
        Label67.Visible = True
        txt_IW_Parameter_Wert.Visible = True
        nud_PME_Parameter_Adresse.Visible = True
        nud_PME_Parameter_Subadresse.Visible = True
        nud_PME_Parameter_Faktor.Visible = True
        nud_PME_Parameter_Wert.Visible = True
        cbt_CustAdvSett_Send_Special_Parameter_W.Visible = True
        cbt_CustAdvSett_Send_Special_Parameter_DW.Visible = True


        cbt_CustAdvSett_Send.Visible = False
        cbt_CustAdvSett_Cancel.Visible = False


        '*------------------------------------------------------------------------------*
        '* Versteckte Parameter                                                         *
        '*------------------------------------------------------------------------------*
        'Unsichtbar 
        nud_PME_Range_Aout.Visible = False
        txt_IW_PME_Range_Aout.Visible = False
        lbl_PME_Range_Aout.Visible = False
        lbl_Comment_value_Range_Aout_0.Visible = False
        lbl_Comment_value_Range_Aout_1.Visible = False

        nud_PME_Rotation_Aout.Visible = False
        txt_IW_PME_Rotation_Aout.Visible = False
        lbl_PME_Rotation_Aout.Visible = False
        lbl_Comment_value_rotation_0.Visible = False
        lbl_Comment_value_rotation_1.Visible = False

        nud_PME_Pfaktor.Visible = False
        txt_IW_PME_Pfaktor.Visible = False
        lbl_PME_Pfaktor.Visible = False

        nud_PME_PositionWindow.Visible = False
        txt_IW_PME_PositionWindow.Visible = False
        lbl_PME_PositionWindow.Visible = False

        nud_PME_Bremseneinfallzeit.Visible = False
        txt_IW_PME_Bremseneinfallzeit.Visible = False
        lbl_PME_Bremseneinfallzeit.Visible = False

        nud_PME_Bremsenlueftzeit.Visible = False
        txt_IW_PME_Bremsenlueftzeit.Visible = False
        lbl_PME_Bremsenlueftzeit.Visible = False

        nud_PME_HystereseDigitalOutput.Visible = False
        txt_IW_PME_HystereseDigitalOutput.Visible = False
        lb_Hysterese_digital_output.Visible = False

    End Sub
    ''' <summary>
    ''' Hides the raw parameter inputs again and restores Send, Cancel and the fixed PME rows. It
    ''' does not touch the hysteresis row or the Range and rotation comment labels that
    ''' Special_Parameter_Visible hides.
    ''' </summary>
    Private Sub Spezial_Parameter_Invisible()
        lbl_Parameter_Adresse.Visible = False
        lbl_Parameter_Wert.Visible = False
        Label66.Visible = False
        Label67.Visible = False
        txt_IW_Parameter_Wert.Visible = False
        nud_PME_Parameter_Adresse.Visible = False
        nud_PME_Parameter_Subadresse.Visible = False
        nud_PME_Parameter_Faktor.Visible = False
        nud_PME_Parameter_Wert.Visible = False
        cbt_CustAdvSett_Send_Special_Parameter_W.Visible = False
        cbt_CustAdvSett_Send_Special_Parameter_DW.Visible = False


        cbt_CustAdvSett_Send.Visible = True
        cbt_CustAdvSett_Cancel.Visible = True


        '*------------------------------------------------------------------------------*
        '* Versteckte Parameter                                                         *
        '*------------------------------------------------------------------------------*
        nud_PME_Range_Aout.Visible = True
        txt_IW_PME_Range_Aout.Visible = True
        lbl_PME_Range_Aout.Visible = True

        nud_PME_Rotation_Aout.Visible = True
        txt_IW_PME_Rotation_Aout.Visible = True
        lbl_PME_Rotation_Aout.Visible = True

        nud_PME_Pfaktor.Visible = True
        txt_IW_PME_Pfaktor.Visible = True
        lbl_PME_Pfaktor.Visible = True

        nud_PME_PositionWindow.Visible = True
        txt_IW_PME_PositionWindow.Visible = True
        lbl_PME_PositionWindow.Visible = True

        nud_PME_Bremseneinfallzeit.Visible = True
        txt_IW_PME_Bremseneinfallzeit.Visible = True
        lbl_PME_Bremseneinfallzeit.Visible = True

        nud_PME_Bremsenlueftzeit.Visible = True
        txt_IW_PME_Bremsenlueftzeit.Visible = True
        lbl_PME_Bremsenlueftzeit.Visible = True
    End Sub
    ''' <summary>
    ''' For each listed box that is checked, it is set False and then True, which raises
    ''' CheckedChanged twice so its handler runs again with the loaded settings. Unchecked boxes are
    ''' left alone, so their handlers do not run here. cb_Bus_Controlled is toggled first.
    ''' </summary>
    Private Sub WelletraCylinderSettings_CheckedBoxes()
        '*------------------------------------------------------------------------------*
        '* Genau beschreibung ist in UI_function/Welletra_cylinder Settings.vb              *
        '*------------------------------------------------------------------------------*
        'wegen nach dem API meldung funktion cb.checked function muss das Ui aufgerufen werden
        '"NAV LST" immer als NAV LST meldung auftritt, wenn cb_load_lift_controled manuell von benutzer aktiviert wird, 
        ' wenn man Geladene NAV LST aktivert wird des Ui von alleine aktivert, egal ob es NAV LST meldung auftritt oder nicht.  

        'Cylinder options
        If cb_Bus_Controlled.Checked = True Then
            cb_Bus_Controlled.Checked = False
            cb_Bus_Controlled.Checked = True
        End If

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

        If cb_option_2_DO.Checked = True Then
            cb_option_2_DO.Checked = False
            cb_option_2_DO.Checked = True
        End If
        If cb_option_acceleration.Checked = True Then
            cb_option_acceleration.Checked = False
            cb_option_acceleration.Checked = True
        End If
        If cb_option_speed.Checked = True Then
            cb_option_speed.Checked = False
            cb_option_speed.Checked = True
        End If
        If cb_option_analog_output.Checked = True Then
            cb_option_analog_output.Checked = False
            cb_option_analog_output.Checked = True
        End If
        If cb_option_slow_motion.Checked = True Then
            cb_option_slow_motion.Checked = False
            cb_option_slow_motion.Checked = True
        End If
        If cb_option_trust.Checked = True Then
            cb_option_trust.Checked = False
            cb_option_trust.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Watches the Windows device-change message. When a device is removed while pb_Connected is
    ''' visible, it ends the whole program after a message box. The base WndProc is always called
    ''' afterwards, so every other message is still handled normally.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef M As Message)
        'Hit by USB
        If M.Msg = WM_DEVICECHANGE Then

            Dim NUM As Integer
            Select Case M.WParam
                Case DBT_DEVICEARRIVAL

                Case DBT_DEVICEREMOVECOMPLETE
                    ' The value read is the 32-bit integer at byte offset 4 of the broadcast
                    ' structure that LParam points to.
                    NUM = Runtime.InteropServices.Marshal.ReadInt32(M.LParam, 4)

                    ' The program stops only when that value is 3 and the connected indicator is
                    ' showing. End ends the process at once without closing the port or forms.
                    If NUM = 3 And pb_Connected.Visible = True Then
                        MsgBox("Looks like a USB->RS232 device was removed!" & vbNewLine & vbNewLine & "The program will be stopped")
                        End
                    End If
            End Select
        End If
        MyBase.WndProc(M)
    End Sub

     ''' <summary>
     ''' While checked, moves one software position limit 10 units past the current position, in the
     ''' direction picked by fault 148 or 147 and the sign of txt_IW_ParA_G_Uebersetzung. It first
     ''' saves both original limits. Unchecking writes the saved limits back, but only if a check
     ''' actually saved them.
     ''' </summary>
     Private Sub CB_Bigger_Range_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_Bigger_Range.CheckedChanged

        Dim strByte_1 As String = ""
        Dim strByte_2 As String = ""
        Dim strByte_3 As String = ""
        Dim strByte_4 As String = ""
        Dim current_pos As Double


        If CB_Bigger_Range.Checked = True Then

            ' The current fault is read into txt_IW_Stoerung_aktuell and compared as text below.
            Call ReadParameterDW(700, 0, 1, txt_IW_Stoerung_aktuell.Text)

            If (txt_IW_Stoerung_aktuell.Text = "148" And Val(txt_IW_ParA_G_Uebersetzung.Text) > 0) Or (txt_IW_Stoerung_aktuell.Text = "147" And Val(txt_IW_ParA_G_Uebersetzung.Text) < 0) Then

                '*------------------------------------------------------------------------------*
                '* Reset direction to default                                                   *
                '*Stell hier die richtung auf "Fahrt to reference" (eig nicht noetig)          *
                '*------------------------------------------------------------------------------* 
                WriteParameterW(560, 0, 0, 0)

                '*------------------------------------------------------------------------------*
                '* Reading position (min, max)                                                  *
                '*------------------------------------------------------------------------------* 
                Call ReadParameterDW(616, 0, 1000, txt_IW_ParA_min_Pos.Text)
                ' The limits are kept as Integer, so CInt rounds fractional text: "12.5" becomes
                ' 12 and "13.5" becomes 14, half to even. Those rounded values are what get
                ' restored.
                Save_txt_IW_Para_min_pos = CInt(txt_IW_ParA_min_Pos.Text)
                Call ReadParameterDW(615, 0, 1000, txt_IW_ParA_max_Pos.Text)
                Save_txt_IW_Para_max_pos = CInt(txt_IW_ParA_max_Pos.Text)
                Save_txt_IW_Para_pos_saved = True

                ' Parameter 601 is read as the current position with scale 1000, and Add_Offset
                ' adjusts current_pos before the new limit is derived from it.
                Call ReadParameterDW(601, 0, 1000, current_pos)
                Call Add_Offset(current_pos)

                ' Example: a current position of 250 gives a new minimum of 240 and is written to
                ' parameter 616.
                temp_min_pos = current_pos - 10
                temp_min_pos_string = CStr(temp_min_pos)

                '*------------------------------------------------------------------------------*
                '* Set target position (Posmode 4, scals Position)                              *
                '*/!\sets PosMode Directly => so changes of the Slow Speedes are also done /!\*
                '*------------------------------------------------------------------------------*
                WriteParameterW(613, 43, 0, "62")

                ' Convert_Input_DW splits the text into four bytes with scale 1000 for the
                ' double-word write.
                Call Convert_Input_DW(temp_min_pos_string, 1000, strByte_1, strByte_2, strByte_3, strByte_4)
                WriteParameterDW(616, 0, strByte_1, strByte_2, strByte_3, strByte_4)

                ' Each limit change is bracketed by writing 0 to parameter 560 first and 1 last.
                WriteParameterW(560, 0, 0, 1)

                ' The slow speed is fixed at 2 and locked until the box is unchecked.
                tb_speed_slow.Text = "2"
                tb_speed_slow.Enabled = False

            End If


            ' This condition is the mirror image of the first, so at most one branch runs. Any
            ' other fault code, or a zero ratio, saves nothing, and unchecking then does nothing.
            If (txt_IW_Stoerung_aktuell.Text = "147" And Val(txt_IW_ParA_G_Uebersetzung.Text) > 0) Or (txt_IW_Stoerung_aktuell.Text = "148" And Val(txt_IW_ParA_G_Uebersetzung.Text) < 0) Then

                WriteParameterW(560, 0, 0, 0)


                Call ReadParameterDW(616, 0, 1000, txt_IW_ParA_min_Pos.Text)
                Save_txt_IW_Para_min_pos = CInt(txt_IW_ParA_min_Pos.Text)
                Call ReadParameterDW(615, 0, 1000, txt_IW_ParA_max_Pos.Text)
                Save_txt_IW_Para_max_pos = CInt(txt_IW_ParA_max_Pos.Text)
                Save_txt_IW_Para_pos_saved = True

                Call ReadParameterDW(601, 0, 1000, current_pos)
                Call Add_Offset(current_pos)

                ' Example: a current position of 250 gives a new maximum of 260, written to
                ' parameter 615.
                temp_max_pos = current_pos + 10
                temp_max_pos_string = CStr(temp_max_pos)

                WriteParameterW(613, 43, 0, "63")

                Call Convert_Input_DW(temp_max_pos_string, 1000, strByte_1, strByte_2, strByte_3, strByte_4)
                WriteParameterDW(615, 0, strByte_1, strByte_2, strByte_3, strByte_4)
                WriteParameterW(560, 0, 0, 1)

                tb_speed_slow.Text = "2"
                tb_speed_slow.Enabled = False


            End If
        End If

        ' The limits are restored only when checking the box saved them.
        If CB_Bigger_Range.Checked = False And Save_txt_IW_Para_pos_saved Then
            ' The flag is cleared first so a repeated uncheck does not write the limits again.
            Save_txt_IW_Para_pos_saved = False
            '*------------------------------------------------------------------------------*
            '* Reset direction to default                                                   *
            '*------------------------------------------------------------------------------* 
            WriteParameterW(560, 0, 0, 0)

            '*------------------------------------------------------------------------------*
            '* Set reference position (min, max)                                            *
            '*------------------------------------------------------------------------------* 
            temp_min_pos_string = CStr(Save_txt_IW_Para_min_pos)
            ' The saved minimum goes back to 616 and the saved maximum to 615, the same parameters
            ' that were read when the box was checked.
            Call Convert_Input_DW(temp_min_pos_string, 1000, strByte_1, strByte_2, strByte_3, strByte_4)
            WriteParameterDW(616, 0, strByte_1, strByte_2, strByte_3, strByte_4)


            temp_max_pos_string = CStr(Save_txt_IW_Para_max_pos)
            Call Convert_Input_DW(temp_max_pos_string, 1000, strByte_1, strByte_2, strByte_3, strByte_4)
            WriteParameterDW(615, 0, strByte_1, strByte_2, strByte_3, strByte_4)

            '*------------------------------------------------------------------------------*
            '* Set PosMode 0                                                                *
            '*------------------------------------------------------------------------------* 
            WriteParameterW(613, 43, 0, 0)
            ' Slow speed becomes editable again, though the "2" written while checked stays in the
            ' box.
            tb_speed_slow.Enabled = True

            ' Writing 1 to 560 closes the sequence that began with 0, matching the checked
            ' branches.
            WriteParameterW(560, 0, 0, 1)

        End If

    End Sub

    ''' <summary>
    ''' cb_FC_535E and cb_FC_205E act as a pair of exclusive choices. Checking one clears the other,
    ''' sets Type_of_FC and its label, and calls Type_of_FC_Changed. Unchecking a box by itself
    ''' changes nothing.
    ''' </summary>
    Private Sub cb_FC_535E_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_FC_535E.CheckedChanged

        If cb_FC_535E.Checked = True Then
            ' Clearing the other box raises its CheckedChanged, but that handler does nothing
            ' because its box is now unchecked.
            cb_FC_205E.Checked = False
            Type_of_FC = 5
            ' The Integer is turned into the label text implicitly, so the label shows "5".
            lbl_type_of_FC.Text = 5
            Call Type_of_FC_Changed()
        End If
    End Sub

    ''' <summary>
    ''' This mirrors cb_FC_535E_CheckedChanged with type 2, so the last box checked decides
    ''' Type_of_FC.
    ''' </summary>
    Private Sub cb_FC_205E_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_FC_205E.CheckedChanged

        If cb_FC_205E.Checked = True Then
            cb_FC_535E.Checked = False
            Type_of_FC = 2
            lbl_type_of_FC.Text = 2
            Call Type_of_FC_Changed()

        End If
    End Sub

   
End Class
