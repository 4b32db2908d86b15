Imports System.Drawing

<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class SettingsTests

    ''' <summary>
    ''' Casts the named control, so a name that is not a NumericUpDown throws InvalidCastException.
    ''' </summary>
    Private Shared Function Nud(ByVal t As Tool, ByVal Name As String) As NumericUpDown
        Return CType(t(Name), NumericUpDown)
    End Function

    ''' <summary>
    ''' Computes 13 times the current day, month and year as a decimal string at call time. J6 shows
    ''' that the form accepts it as level 2.
    ''' </summary>
    Private Shared Function DailyCode() As String
        Return CStr(13 * Now.Day * Now.Month * Now.Year)
    End Function

    <Test>
    Public Sub J6_Password_LevelsPagesAndReset()
        Using d As New Drive(), t As Tool = Tool.Connected()
            t.Show("pg_CustomerAdvancedSettings")
            ' Without a password the advanced page is refused with one message and the selection
            ' falls back to index 0.
            StringAssert.StartsWith("Unable to load this tab.", t.Messages.Single())
            Assert.AreEqual(0, CType(t("tab_Main"), TabControl).SelectedIndex)
            ' Each code sets a fixed level: 5555 gives 1, 1010 gives 2, 130868 gives 8, and level
            ' 8 adds the actuator page.
            t.Enter("tb_password", "5555")
            Assert.AreEqual(1, t.Form.password_level)
            t.Enter("tb_password", "1010")
            Assert.AreEqual(2, t.Form.password_level)
            t.Enter("tb_password", "130868")
            Assert.AreEqual(8, t.Form.password_level)
            Assert.IsTrue(t.Pages.Contains(CType(t("pg_CylinderSettings"), TabPage)))
            ' The daily code drops the level to 2 and removes the actuator page, yet it shows the
            ' special parameter address field used in J10.
            t.Enter("tb_password", DailyCode())
            Assert.AreEqual(2, t.Form.password_level)
            Assert.IsFalse(t.Pages.Contains(CType(t("pg_CylinderSettings"), TabPage)))
            t.Show("pg_CustomerAdvancedSettings")
            Assert.IsTrue(t("nud_PME_Parameter_Adresse").Visible)
            ' Setting password_reset_value to 1 brings the level to 0 and clears the box later, so
            ' the test waits for it.
            t.Form.password_reset_value = 1
            Tool.WaitFor(Function() t.Form.password_level = 0)
            Assert.AreEqual("", t("tb_password").Text)
        End Using
    End Sub

    <Test>
    Public Sub J7_CustomerSettings_EditSendCancel()
        Using d As New Drive(), t As Tool = Tool.Connected()
            t.Show("pg_CustomerSettings")
            Dim Retracted As NumericUpDown = Nud(t, "nud_PME_Pos_Eingefahren")
            Retracted.Value = 12
            Nud(t, "nud_PME_Max_Force").Value = 50
            ' A field that differs from the drive value turns yellow. Cancel restores the drive
            ' values 10 and 80 and white.
            Assert.AreEqual(Color.Yellow, Retracted.BackColor)
            t.Click("cbt_CustSett_Cancel")
            Assert.AreEqual(10D, Retracted.Value)
            Assert.AreEqual(80D, Nud(t, "nud_PME_Max_Force").Value)
            Assert.AreEqual(Color.White, Retracted.BackColor)
            Retracted.Value = 12
            ' With the speed option on, the frequency field is sent: 40 becomes 400 on 105.0,
            ' scaled by 10, and 102.0 is not written.
            t.Box("cb_option_speed").Checked = True
            Nud(t, "nud_PME_Max_Frequenz").Value = 40
            d.Clear()
            t.Click("cbt_CustSett_Send")
            Assert.AreEqual({"0"}, d.Writes("609.1"))
            ' Positions are scaled by 1000, so 12 becomes 12000 on 613.1. The other addresses
            ' receive their current values.
            Assert.AreEqual({"12000"}, d.Writes("613.1"))
            Assert.AreEqual({"190000"}, d.Writes("613.3"))
            Assert.AreEqual({"20000"}, d.Writes("613.57"))
            Assert.AreEqual({"400"}, d.Writes("105.0"))
            Assert.IsEmpty(d.Writes("102.0"))
            Assert.AreEqual({"0"}, d.Writes("616.0"))
            Assert.AreEqual({"200000"}, d.Writes("615.0"))
            Assert.AreEqual(Color.White, Retracted.BackColor)
        End Using
    End Sub

    <Test>
    Public Sub J8_AnalogScaling_WritesOrRefuses()
        ' Presetting 613.54 to 8000 changes the option set at connect, and Cancel loads the drive
        ' values into the fields, so the retracted position is 10.
        Using d As New Drive("613.54 8000"), t As Tool = Tool.Connected()
            t.Show("pg_CustomerSettings")
            t.Click("cbt_CustSett_Cancel")
            Nud(t, "nud_PME_Pos_Ausgefahren").Value = 90
            t.Click("cbt_CustSett_Send")
            Tool.WaitFor(Function() t("txt_IW_PME_Pos_Ausgefahren").Text = "90")
            ' With retracted 10 and extended 90, the send writes -125 to 402.0 and 2375 to 403.0.
            ' Last takes the newest write.
            Assert.AreEqual("-125", d.Writes("402.0").Last())
            Assert.AreEqual("2375", d.Writes("403.0").Last())
            Assert.IsEmpty(t.Messages)
            Nud(t, "nud_PME_Pos_Ausgefahren").Value = 20
            t.Click("cbt_CustSett_Send")
            Tool.WaitFor(Function() t("txt_IW_PME_Pos_Ausgefahren").Text = "20")
            ' An extended value of 20 is still stored and read back, but the send raises exactly
            ' one refusal message.
            StringAssert.StartsWith("The choosen values are to fare away", t.Messages.Single())
        End Using
    End Sub

    <Test>
    Public Sub J9_AdvancedSettings_SendWritesChanged_CancelRestores()
        Using d As New Drive(), t As Tool = Tool.Connected()
            t.Enter("tb_password", "1010")
            t.Show("pg_CustomerAdvancedSettings")
            ' The live Pfaktor read of 5 must arrive before editing so that Cancel has drive
            ' values to restore.
            Tool.WaitFor(Function() t("txt_IW_PME_Pfaktor").Text = "5")
            Nud(t, "nud_PME_Bremseneinfallzeit").Value = 0.5D
            t.Click("cbt_CustAdvSett_Cancel")
            Assert.AreEqual(5D, Nud(t, "nud_PME_Pfaktor").Value)
            Assert.AreEqual(0.1D, Nud(t, "nud_PME_Bremseneinfallzeit").Value)
            Dim Identification As ComboBox = CType(t("cbo_PME_Motor_Parameteridentifikation"), ComboBox)
            Identification.SelectedIndex = 1
            ' The combo box colour follows whether its selection differs from the loaded value, so
            ' returning to index 0 makes it white again.
            Assert.AreEqual(Color.Yellow, Identification.BackColor)
            Identification.SelectedIndex = 0
            Assert.AreEqual(Color.White, Identification.BackColor)
            Nud(t, "nud_PME_Pfaktor").Value = 7
            Nud(t, "nud_PME_Range_Aout").Value = 0
            d.Clear()
            t.Click("cbt_CustAdvSett_Send")
            ' Pfaktor is scaled by 10, so 7 becomes 70 on 611.0, and Range Aout 0 is written to
            ' 613.61. Unchanged fields on 612.0, 107.0 and 220.0 are not written.
            Assert.AreEqual({"70"}, d.Writes("611.0"))
            Assert.AreEqual({"0"}, d.Writes("613.61"))
            Assert.IsEmpty(d.Writes("612.0"))
            Assert.IsEmpty(d.Writes("107.0"))
            Assert.IsEmpty(d.Writes("220.0"))
        End Using
    End Sub

    <Test>
    Public Sub J10_SpecialParameter_ReadLiveAndWritten()
        Using d As New Drive(), t As Tool = Tool.Connected()
            t.Enter("tb_password", DailyCode())
            t.Show("pg_CustomerAdvancedSettings")
            Nud(t, "nud_PME_Parameter_Adresse").Value = 105
            Nud(t, "nud_PME_Parameter_Faktor").Value = 7
            ' A factor of 7 is not accepted and falls back to 1, while 10 is kept.
            Assert.AreEqual(1D, Nud(t, "nud_PME_Parameter_Faktor").Value)
            Nud(t, "nud_PME_Parameter_Faktor").Value = 10
            ' With address 105 and factor 10, the live read shows 50.
            Tool.WaitFor(Function() t("txt_IW_Parameter_Wert").Text = "50")
            Nud(t, "nud_PME_Parameter_Wert").Value = 45
            t.Click("cbt_CustAdvSett_Send_Special_Parameter_W")
            ' The W button writes value times factor to the address, so 45 times 10 gives 450 on
            ' 105.0. The DW button uses address.subaddress, so 60 times 1000 gives 60000 on
            ' 613.23.
            Assert.AreEqual({"450"}, d.Writes("105.0"))
            Nud(t, "nud_PME_Parameter_Adresse").Value = 613
            Nud(t, "nud_PME_Parameter_Subadresse").Value = 23
            Nud(t, "nud_PME_Parameter_Faktor").Value = 1000
            Nud(t, "nud_PME_Parameter_Wert").Value = 60
            t.Click("cbt_CustAdvSett_Send_Special_Parameter_DW")
            Assert.AreEqual({"60000"}, d.Writes("613.23"))
        End Using
    End Sub

    <Test>
    Public Sub J14_ActuatorSettings_SendWritesChangedThenOption_CancelRestores()
        Using d As New Drive(), t As Tool = Tool.Connected()
            t.Enter("tb_password", "130868")
            t.Show("pg_CylinderSettings")
            Dim Rated As NumericUpDown = Nud(t, "nud_ParA_M_Nennstrom")
            t.Click("cbt_WelletraSett_Cancel")
            ' Cancel loads the drive's rated current of 2.5.
            Assert.AreEqual(2.5D, Rated.Value)
            Rated.Value = 3
            Assert.AreEqual(Color.Yellow, Rated.BackColor)
            Nud(t, "nud_ParA_max_Pos").Value = 150
            d.Clear()
            t.Click("cbt_WelletraSett_Send")
            ' A rated current of 3 becomes 30 on 203.0, and 150 becomes 150000 on 615.0. Unchanged
            ' parameters are skipped, and 0 is written to 613.54 after 203.0, as the index
            ' comparison checks.
            Assert.AreEqual({"30"}, d.Writes("203.0"))
            Assert.AreEqual({"150000"}, d.Writes("615.0"))
            Assert.IsEmpty(d.Writes("204.0"))
            Assert.IsEmpty(d.Writes("557.0"))
            Assert.IsEmpty(d.Writes("207.0"))
            Assert.IsEmpty(d.Writes("220.0"))
            Assert.AreEqual({"0"}, d.Writes("613.54"))
            Assert.Less(Array.FindIndex(d.Lines(), Function(l) l.StartsWith("write 203.0")), Array.FindIndex(d.Lines(), Function(l) l.StartsWith("write 613.54")))
            Tool.WaitFor(Function() t("txt_IW_ParA_M_Nennstrom").Text = "3")
            Rated.Value = 4
            t.Click("cbt_WelletraSett_Cancel")
            ' Cancel restores 3, the value just read back, rather than the 2.5 loaded before.
            Assert.AreEqual(3D, Rated.Value)
        End Using
    End Sub

    <Test>
    Public Sub J15_ConverterType_BoxesExclude_AndType5Writes424()
        Using d As New Drive(), t As Tool = Tool.Connected()
            d.Clear()
            ' Checking 535E unchecks 205E, sets Type_of_FC to 5, writes 424.0 and renames item 3
            ' of the control-word source list.
            t.Box("cb_FC_535E").Checked = True
            Assert.IsFalse(t.Box("cb_FC_205E").Checked)
            Assert.AreEqual(5, t.Form.Type_of_FC)
            Assert.AreEqual("3-CAN Bus", CType(t("cb_IW_Source_Controlword"), ComboBox).Items(3))
            Assert.IsNotEmpty(d.Writes("424.0"))
            t.Box("cb_FC_205E").Checked = True
            Assert.IsFalse(t.Box("cb_FC_535E").Checked)
            Assert.AreEqual("3-Systembus", CType(t("cb_IW_Source_Controlword"), ComboBox).Items(3))
            ' Switching back to 205E restores the system bus naming and the 23 bus setpoint
            ' entries.
            Assert.AreEqual(23, CType(t("cb_BusSetPoint_1"), ComboBox).Items.Count)
        End Using
    End Sub

    <Test>
    Public Sub J17_FactorySettings_Writes523()
        Using d As New Drive(), t As Tool = Tool.Connected()
            t.Click("cbt_Werkseinstellung_programmieren")
            Assert.AreEqual({"1"}, d.Writes("523.0"))
        End Using
    End Sub

    <Test>
    Public Sub J18_EncoderReset_PressRelease_AndRefusedWhileEnabled()
        Using d As New Drive(), t As Tool = Tool.Connected()
            d.Clear()
            ' Press writes 61 to 480.10 and 0 to 480.11, and control word 057E is sent until
            ' Release, which writes 0 and sends 047E.
            t.Press("cbt_Reset_Encoder")
            Assert.AreEqual({"61"}, d.Writes("480.10"))
            Assert.AreEqual({"0"}, d.Writes("480.11"))
            Tool.WaitFor(Function() d.Lines().Last().Contains("cw 057E"))
            t.Release("cbt_Reset_Encoder")
            Assert.AreEqual({"61", "0"}, d.Writes("480.10"))
            Tool.WaitFor(Function() d.Lines().Last().Contains("cw 047E"))
        End Using
        ' With 741.0 preset to 4, pressing the button is refused with one message and 61 is never
        ' written.
        Using d As New Drive("741.0 4"), t As Tool = Tool.Connected()
            t.Press("cbt_Reset_Encoder")
            Assert.AreEqual("Please remove the enable drive signal !", t.Messages.Single())
            Assert.IsEmpty(d.Writes("480.10").Where(Function(v) v = "61"))
        End Using
    End Sub

    <Test>
    Public Sub J23_J24_SaveAndLoadSettings()
        ' A fixed temp name is deleted first, so files from an earlier run cannot affect the
        ' results. File.Delete does not throw when the file is absent.
        Dim File As String = IO.Path.Combine(IO.Path.GetTempPath(), "tordario-test.RMT")
        IO.File.Delete(File)
        IO.File.Delete(File & "2")
        Using d As New Drive(), t As Tool = Tool.Connected()
            t.FileName = File
            t.Click("Save")
            Dim Lines() As String = IO.File.ReadAllLines(File)
            ' Each saved line holds semicolon-separated fields: page, group box (empty here),
            ' control, value and a trailing flag. The last line starts with HC@.
            Assert.Contains("pg_CustomerSettings;;txt_IW_PME_Pos_Ausgefahren;190;1", Lines)
            Assert.IsTrue(Lines.Any(Function(l) l.StartsWith("pg_CylinderSettings;gb_AdditionalFunctions;cb_FC_205E;")))
            StringAssert.StartsWith("HC@", Lines.Last())
        End Using
        Using t As New Tool()
            t.FileName = File & "2"
            t.Click("Save")
            ' Saving while offline warns once that no online data is stored, yet it still writes
            ' the HC@ line.
            Assert.AreEqual("No ""Online-Data"" will be stored", t.Messages.Single())
            StringAssert.StartsWith("HC@", IO.File.ReadAllLines(File & "2").Last())
            t.FileName = File
            t.Click("Load_File")
            ' Loading into an unconnected tool restores the box and the extended value without
            ' adding the actuator page. The only message is the earlier save warning.
            Assert.IsTrue(t.Box("cb_FC_205E").Checked)
            Assert.AreEqual("190", t("txt_IW_PME_Pos_Ausgefahren").Text)
            Assert.AreEqual(5, t.Pages.Count)
            Assert.IsFalse(t.Pages.Contains(CType(t("pg_CylinderSettings"), TabPage)))
            Assert.AreEqual(1, t.Messages.Count)
        End Using
        ' A checked box is saved as -1, VB's True. Changing it to 0 without updating the HC@ line
        ' makes the load refuse the file.
        IO.File.WriteAllLines(File, IO.File.ReadAllLines(File).Select(Function(l) l.Replace("cb_FC_205E;-1", "cb_FC_205E;0")))
        Using t As New Tool()
            t.FileName = File
            t.Click("Load_File")
            Assert.Contains("The file have been changed. It can not be loaded.", t.Messages)
        End Using
    End Sub

End Class
