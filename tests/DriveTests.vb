<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class DriveTests

    ''' <summary>
    ''' Fetches a form member by name through Tool's default property; the cast throws if that
    ''' member is not a ComboBox.
    ''' </summary>
    Private Shared Function List(ByVal t As Tool, ByVal Name As String) As ComboBox
        Return CType(t(Name), ComboBox)
    End Function

    <Test>
    Public Sub J11_BusParameters_ReadEditSendCancel()
        Using d As New Drive("613.54 1000", "748.0 8", "546.0 1", "546.4 21", "180.0 5", "509.0 3", "613.52 3"), t As Tool = Tool.Connected()
            t.Enter("tb_password", "1010")
            t.Show("pg_BusParameter")
            Tool.WaitFor(Function() List(t, "cb_IW_Bus_Setpoint2").SelectedIndex = 21)
            Assert.AreEqual(1, List(t, "cb_IW_Bus_Setpoint1").SelectedIndex)
            Assert.AreEqual(5, List(t, "cb_IW_Bus_Adress").SelectedIndex)
            CollectionAssert.Contains(d.Writes("610.0"), "3")
            t.Click("cbt_BusPara_Cancel")
            Assert.AreEqual(21, List(t, "cb_BusSetPoint_2").SelectedIndex)
            List(t, "cb_BusAdress").SelectedIndex = 1
            Assert.AreEqual(3, List(t, "cb_BusAdress").SelectedIndex)
            List(t, "cb_BusSetPoint_3").SelectedIndex = 22
            ' Drops everything printed so far, so the asserts below see only the telegrams the
            ' Send click causes.
            d.Clear()
            t.Click("cbt_BusPara_Send")
            ' Array equality: exactly one write of that value, not just one among several.
            Assert.AreEqual({"1"}, d.Writes("546.0"))
            Assert.AreEqual({"22"}, d.Writes("546.8"))
            Assert.AreEqual({"22"}, d.Writes("613.28"))
            Assert.AreEqual({"3"}, d.Writes("509.0"))
            Assert.AreEqual({"2"}, d.Writes("600.0"))
            ' Only that a write happened; its value is not fixed here.
            Assert.IsNotEmpty(d.Writes("560.0"))
            Assert.IsFalse(t("Label82").Visible)
            t.Box("cb_Advanced_Bus_Info").Checked = True
            Assert.IsTrue(t("Label82").Visible)
            Assert.IsTrue(t("tb_bus_Control_Word").Visible)
            Assert.IsEmpty(t.Messages)
        End Using
        Using d As New Drive("613.54 1000"), t As Tool = Tool.Connected()
            t.Enter("tb_password", "1010")
            t.Show("pg_BusParameter")
            Tool.WaitFor(Function() t.Messages.Count > 0)
            Tool.WaitFor(Function() d.Lines().Count(Function(l) l.StartsWith("read 748.0")) > 3)
            ' Single fails if the window raised more than one message box.
            StringAssert.StartsWith("No Field Bus Module is detected", t.Messages.Single())
        End Using
    End Sub

    <Test>
    Public Sub J12_ErrorHistory_FromParameters700To706()
        ' The settings are raw parameter values; the assertions are the texts the window derives
        ' from them, for example 45.5 and 2.1 among the displayed values.
        Using d As New Drive("700.0 1470", "700.1 31", "700.2 20", "701.0 50", "701.4 11", "702.0 455", "703.0 21", "704.0 560", "705.0 24", "706.0 1234"), t As Tool = Tool.Connected()
            t.Show("pg_Errors")
            Tool.WaitFor(Function() t("txt_IW_Stoerung_Letzte_5").Text = "1.1")
            Assert.AreEqual("147", t("txt_IW_Stoerung_aktuell").Text)
            Assert.AreEqual("3.1", t("txt_IW_Warnung_aktuell").Text)
            Assert.AreEqual("2", t("txt_IW_Stoerung_Grund_Einschaltsperre").Text)
            Assert.AreEqual("5", t("txt_IW_Stoerung_Letzte_1").Text)
            Assert.AreEqual("45.5", t("txt_freq_LF_1").Text)
            Assert.AreEqual("2.1", t("txt_Current_LF_1").Text)
            Assert.AreEqual("560", t("txt_Voltage_LF_1").Text)
            Assert.AreEqual("24", t("txt_Voltage_IC_LF_1").Text)
            Assert.AreEqual("1234", t("txt_P_Set_LF_1").Text)
        End Using
    End Sub

    <Test>
    Public Sub J13_Diagnostics_HelpPage()
        Using d As New Drive("613.29 7000", "613.62 1000"), t As Tool = Tool.Connected()
            t.Show("pg_Help")
            Tool.WaitFor(Function() t("tb_Drehung_1_10P_Hub").Text = "7")
            Assert.AreEqual("400", t("txt_Input_Voltage").Text)
            Assert.AreEqual("1.2", t("txt_Software_Version1").Text)
            Assert.AreEqual("40", t("txt_Temp_Inside_FC").Text)
            Assert.AreEqual("1", t("tb_Analogausgang_Drehsinn").Text)
            Assert.AreEqual("SK205E (Online)", t("tb_Type_of_FC").Text)
        End Using
    End Sub

    <Test>
    Public Sub J19_J25_Jog_PressSendsSequenceAndBits_ReleaseRestores()
        Using d As New Drive("546.4 5"), t As Tool = Tool.Connected()
            ' Discards the reads and writes of the connection and first tick, so only the jog
            ' press is counted.
            d.Clear()
            t.Press("btnJogLeft")
            Assert.AreEqual({"56", "59"}, d.Writes("480.10"))
            Assert.AreEqual({"21"}, d.Writes("546.4"))
            Assert.AreEqual({"200000"}, d.Writes("613.17"))
            Assert.AreEqual({"2"}, d.Writes("509.0"))
            Assert.AreEqual("200", t("Label17").Text)
            Assert.AreEqual(200, CType(t("tim_RefreshValues"), Timer).Interval)
            ' The latest telegram's control word (hex) and signed set point show that the refresh
            ' timer now sends the jog values.
            Tool.WaitFor(Function() d.Lines().Last().EndsWith("cw 057F sp 6538"))
            t.Release("btnJogLeft")
            Assert.AreEqual("1", d.Writes("509.0").Last())
            Assert.AreEqual("5", d.Writes("546.4").Last())
            Assert.AreEqual("500", t("Label17").Text)
            Assert.IsTrue(d.Lines().Last().Contains("cw 047E"))
        End Using
        ' With 741.0 at 4, the jog press is refused with a message, and 56 is never written to
        ' 480.10.
        Using d As New Drive("741.0 4"), t As Tool = Tool.Connected()
            t.Press("btnJogRight_slow")
            Assert.AreEqual("Please remove the enable drive signal !", t.Messages.Single())
            Assert.IsEmpty(d.Writes("480.10").Where(Function(v) v = "56"))
        End Using
    End Sub

    <Test>
    Public Sub J20_JogToPresetPosition()
        Using d As New Drive(), t As Tool = Tool.Connected()
            t.Enter("tb_Jog_Position", "50")
            d.Clear()
            t.Press("bt_jog")
            ' The entry 50 is written scaled by 1000: 50 becomes 50000.
            Assert.AreEqual({"50000"}, d.Writes("613.15"))
            Assert.AreEqual({"50000"}, d.Writes("613.17"))
            t.Release("bt_jog")
        End Using
    End Sub

    <Test>
    Public Sub J21_EntryLimits_ClampToReadMinAndMax()
        Using d As New Drive(), t As Tool = Tool.Connected()
            ' Each entry is clamped on leaving the box: 80 becomes 50, 1 becomes 3, and 500
            ' becomes 200.
            t.Enter("tb_speed_fast", "80")
            Assert.AreEqual("50", t("tb_speed_fast").Text)
            t.Enter("tb_speed_slow", "1")
            Assert.AreEqual("3", t("tb_speed_slow").Text)
            t.Enter("tb_Jog_Position", "500")
            Assert.AreEqual("200", t("tb_Jog_Position").Text)
        End Using
    End Sub

    <Test>
    Public Sub J22_OutOfRange_BiggerRangeWidensAndRestores()
        Using d As New Drive("700.0 147"), t As Tool = Tool.Connected()
            Tool.WaitFor(Function() t("Label70").Text = "Position Out Of Range (Extended)")
            Assert.IsTrue(t("Label70").Visible)
            Assert.IsTrue(t("CB_Bigger_Range").Visible)
            Assert.IsFalse(t("btnJogLeft").Enabled)
            Assert.IsFalse(t("btnJogLeft_slow").Enabled)
            t.Box("CB_Bigger_Range").Checked = True
            Assert.AreEqual({"110000"}, d.Writes("615.0"))
            Tool.WaitFor(Function() t("btnJogLeft_slow").Enabled)
            Assert.IsFalse(t("btnJogLeft").Enabled)
            t.Box("CB_Bigger_Range").Checked = False
            ' Unchecking adds a second write, so the list shows both ranges in the order they were
            ' sent.
            Assert.AreEqual({"110000", "200000"}, d.Writes("615.0"))
            Assert.AreEqual("0", d.Writes("616.0").Last())
            Assert.AreEqual("0", d.Writes("613.43").Last())
        End Using
    End Sub

End Class
