''' <summary>
''' Drives the form through a Tool wrapper against a Drive object that records each read and write
''' and can be preset with parameter values, covering start-up, connecting, disconnecting, the first
''' refresh tick, write timeouts and the option boxes. Each connected case creates the Drive before
''' the Tool, because Tool.Connected needs something to answer on the port; the cannot-open case
''' disposes the Drive first. Assertions read form fields and controls by name through the Tool
''' indexer and check Drive.Writes per parameter address. The fixture runs in a single-threaded
''' apartment, as WinForms controls require.
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class JobTests

    <Test>
    Public Sub J1_Start_ShowsTitleAndConnectionPage_WithoutBusAndActuatorPages()
        ' No Drive is created here because only the form's state before any connection is checked.
        Using t As New Tool()
            Assert.AreEqual(t.Field("strConstVersion"), t.Form.Text)
            Assert.AreSame(t("pg_Connection"), CType(t("tab_Main"), TabControl).SelectedTab)
            Assert.IsFalse(t.Pages.Contains(CType(t("pg_BusParameter"), TabPage)))
            Assert.IsFalse(t.Pages.Contains(CType(t("pg_CylinderSettings"), TabPage)))
            ' The count of 5 pins the start-up page set, so adding or dropping any other page at
            ' start fails this assertion.
            Assert.AreEqual(5, t.Pages.Count)
        End Using
    End Sub

    <Test>
    Public Sub J2_Connect_ReadsTypeAndLimits()
        Using d As New Drive(), t As New Tool()
            t.Connect()
            Assert.IsTrue(CType(t("sp_ComConnection"), IO.Ports.SerialPort).IsOpen)
            Assert.IsTrue(t.Box("cb_FC_205E").Checked)
            ' Both limits are read from the drive during Connect, so they are already set when
            ' Connect returns.
            Assert.AreEqual(50.0, t.Form.WELLETRA_MAX_Frequency)
            Assert.AreEqual(100.0, t.Form.WELLETRA_MAX_Torque)
            Assert.IsTrue(CType(t("tim_RefreshValues"), Timer).Enabled)
            Assert.AreEqual(0, t.Messages.Count)
        End Using
    End Sub

    <Test>
    Public Sub J2_Connect_PortThatCannotOpen_StaysDisconnected()
        Using d As New Drive(), t As New Tool()
            ' Disposing the Drive before Connect leaves the port unable to open, which exercises
            ' the failure path.
            d.Dispose()
            t.Connect()
            ' The failure message can arrive after Connect returns, so the assertion waits for it.
            Tool.WaitFor(Function() t.Messages.Count > 0)
            StringAssert.StartsWith("Could not open Serial-Connection on COM-Port '/dev/ttyUSB0'", t.Messages(0))
            Assert.IsTrue(CType(t("cbt_Serial_Connect"), Button).Enabled)
            Assert.IsFalse(CType(t("cbt_Serial_Disconnect"), Button).Enabled)
        End Using
    End Sub

    <Test>
    Public Sub J3_Disconnect_StopsRefreshAndClosesPort()
        Using d As New Drive(), t As Tool = Tool.Connected()
            t.Click("cbt_Serial_Disconnect")
            Assert.IsFalse(CType(t("sp_ComConnection"), IO.Ports.SerialPort).IsOpen)
            Assert.IsFalse(CType(t("tim_RefreshValues"), Timer).Enabled)
            Assert.IsTrue(CType(t("cbt_Serial_Connect"), Button).Enabled)
            Assert.IsFalse(CType(t("btnJogLeft"), Button).Enabled)
            ' Disconnect resets All_values_read to 0 and writes 0 to 480.10 on its way out.
            Assert.AreEqual(0, t.Form.All_values_read)
            Assert.Contains("0", d.Writes("480.10"))
        End Using
    End Sub

    <Test>
    Public Sub J4_FirstTick_FillsPagesFromTheDrive()
        ' 708.0 = 5 is binary 101, which is shown as DIN1 1, DIN2 0 and DIN3 1; 601.0 = 123456 is
        ' shown divided by 1000 as 123.456.
        Using d As New Drive("708.0 5", "601.0 123456"), t As Tool = Tool.Connected()
            Assert.AreEqual("123.456", t("txt_IW_Position").Text)
            Assert.AreEqual("SK205E (Online)", t("tb_Type_of_FC").Text)
            Assert.AreEqual("1", t("txt_IW_Digitale_Eingaenge_DIN1").Text)
            Assert.AreEqual("0", t("txt_IW_Digitale_Eingaenge_DIN2").Text)
            Assert.AreEqual("1", t("txt_IW_Digitale_Eingaenge_DIN3").Text)
            Assert.AreEqual("10", t("txt_IW_PME_Pos_Eingefahren").Text)
            Dim Bar As Control = CType(t("pb_CylinderMove"), Control), Base As Control = CType(t("pb_Cylinder"), Control)
            ' The moving bar spans 325 pixels for 200 units of position, so 123.456 puts its top
            ' about 200.6 pixels above the base, while its bottom stays on the base top.
            Assert.AreEqual(Base.Top - 325 * 123.456 / 200, Bar.Top, 1)
            Assert.AreEqual(Base.Top, Bar.Bottom)
        End Using
        ' A value that the first tick cannot show is reported once, and polling goes on.
        Using d As New Drive("220.0 2"), t As New Tool()
            t.Connect()
            ' Three or more reads of 220.0 show that polling continued after the failure, and
            ' Single checks that the message was raised only once.
            Tool.WaitFor(Function() d.Lines().Count(Function(l) l.StartsWith("read 220.0")) >= 3)
            StringAssert.StartsWith("Reading the values failed", t.Messages.Single())
        End Using
    End Sub

    <Test>
    Public Sub J5_WriteWithoutAnswer_TimesOutAndDisconnects()
        Using d As New Drive(), t As Tool = Tool.Connected()
            ' Waiting twice the refresh interval lets at least one refresh tick fall inside the
            ' silent write, and the next assertions check that this tick raised no Read timeout.
            t.AnswerAfter = 2 * CType(t("tim_RefreshValues"), Timer).Interval
            t.Show("pg_CustomerSettings")
            d.Silence()
            t.Click("cbt_CustSett_Send")
            Assert.AreEqual("Timeout serial communication (WriteDW). Check connection", t.Messages(0))
            Assert.IsFalse(t.Messages.Any(Function(m) m.StartsWith("Timeout serial communication (Read)")))
            Assert.IsFalse(CType(t("sp_ComConnection"), IO.Ports.SerialPort).IsOpen)
            Assert.IsTrue(CType(t("cbt_Serial_Connect"), Button).Enabled)
            Assert.IsFalse(CType(t("cbt_Serial_Disconnect"), Button).Enabled)
        End Using
    End Sub

    <Test>
    Public Sub J16_Options_SentTo613_54_AndReadBackAtConnect()
        Using d As New Drive(), t As Tool = Tool.Connected()
            ' Code 130868 unlocks the actuator page, whose send button writes the option word.
            t.Enter("tb_password", "130868")
            t.Box("cb_8_prog_positions").Checked = True
            t.Box("cb_option_speed").Checked = True
            t.Box("cb_option_slow_motion").Checked = True
            t.Click("cbt_WelletraSett_Send")
            ' The three checked options combine into the single value 644000 on 613.54.
            Assert.AreEqual({"644000"}, d.Writes("613.54"))
        End Using
        ' Reading 1033000 from 613.54 at connect checks the bus, analog and trust boxes and clears
        ' speed. Without speed the force field shows instead of the frequency field, and the bus
        ' box adds the bus page.
        Using d As New Drive("613.54 1033000"), t As Tool = Tool.Connected()
            Assert.IsTrue(t.Box("cb_Bus_Controlled").Checked)
            Assert.IsTrue(t.Box("cb_analog_setpoint").Checked)
            Assert.IsTrue(t.Box("cb_option_trust").Checked)
            Assert.IsFalse(t.Box("cb_option_speed").Checked)
            t.Show("pg_CustomerSettings")
            Assert.IsTrue(t("nud_PME_Max_Force").Visible)
            Assert.IsFalse(t("nud_PME_Max_Frequenz").Visible)
            Assert.IsTrue(t.Pages.Contains(CType(t("pg_BusParameter"), TabPage)))
        End Using
    End Sub

    <Test>
    Public Sub J16_Modes_ExcludeEachOther_AndWrite610()
        Using d As New Drive(), t As Tool = Tool.Connected()
            t.Box("cb_2_prog_positions").Checked = True
            ' Clearing the log leaves only the writes caused by the next box.
            d.Clear()
            t.Box("cb_analog_setpoint").Checked = True
            Assert.IsFalse(t.Box("cb_2_prog_positions").Checked)
            Assert.AreEqual({"6"}, d.Writes("610.0"))
            t.Box("cb_8_prog_positions").Checked = True
            Assert.IsFalse(t.Box("cb_analog_setpoint").Checked)
            t.Show("pg_CustomerSettings")
            Assert.IsTrue(t("nud_PME_Pos8").Visible)
            ' Eight positions show the eighth field and relabel the retracted field as position 1.
            ' Unchecking hides that field again and returns option_value to 0.
            Assert.AreEqual("position 1 [mm]:", t("lbl_PME_Pos_Eingefahren").Text)
            t.Box("cb_8_prog_positions").Checked = False
            Assert.IsFalse(t("nud_PME_Pos8").Visible)
            Assert.AreEqual(0, t.Form.option_value)
        End Using
    End Sub

    <Test>
    Public Sub J16_BusBox_AddsAndRemovesBusPage()
        Using t As New Tool()
            Dim Bus As TabPage = CType(t("pg_BusParameter"), TabPage)
            t.Box("cb_Bus_Controlled").Checked = True
            ' Checking the bus box inserts the page at index 3 rather than appending it, and it
            ' does this without any drive connection.
            Assert.AreEqual(3, t.Pages.IndexOf(Bus))
            t.Box("cb_Bus_Controlled").Checked = False
            Assert.IsFalse(t.Pages.Contains(Bus))
        End Using
    End Sub

End Class
