<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class JobTests

    <Test>
    Public Sub J1_Start_ShowsTitleAndConnectionPage_WithoutBusAndActuatorPages()
        Using t As New Tool()
            Assert.AreEqual(t.Field("strConstVersion"), t.Form.Text)
            Assert.AreSame(t("pg_Connection"), CType(t("tab_Main"), TabControl).SelectedTab)
            Assert.IsFalse(t.Pages.Contains(CType(t("pg_BusParameter"), TabPage)))
            Assert.IsFalse(t.Pages.Contains(CType(t("pg_CylinderSettings"), TabPage)))
            Assert.AreEqual(5, t.Pages.Count)
        End Using
    End Sub

    <Test>
    Public Sub J2_Connect_ReadsTypeAndLimits()
        Using d As New Drive(), t As New Tool()
            t.Connect()
            Console.WriteLine(String.Join("|", t.Messages) & String.Join(vbLf, d.Lines()))
            Assert.IsTrue(CType(t("sp_ComConnection"), IO.Ports.SerialPort).IsOpen)
            Assert.IsTrue(t.Box("cb_FC_205E").Checked)
            Assert.AreEqual(50.0, t.Form.WELLETRA_MAX_Frequency)
            Assert.AreEqual(100.0, t.Form.WELLETRA_MAX_Torque)
            Assert.IsTrue(CType(t("tim_RefreshValues"), Timer).Enabled)
            Assert.AreEqual(0, t.Messages.Count)
        End Using
    End Sub

    <Test>
    Public Sub J2_Connect_PortThatCannotOpen_StaysDisconnected()
        Using d As New Drive(), t As New Tool()
            d.Dispose()
            t.Connect()
            Tool.WaitFor(Function() t.Messages.Count > 0)
            StringAssert.StartsWith("Could not open Serial-Connection on COM-Port '/dev/ttyUSB0'", t.Messages(0))
            Assert.IsTrue(CType(t("cbt_Serial_Connect"), Button).Enabled)
            Assert.IsFalse(CType(t("cbt_Serial_Disconnect"), Button).Enabled)
        End Using
    End Sub

End Class
