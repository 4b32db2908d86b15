Partial Class frm_WelletraTool
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_WelletraTool))
        'tb_Drehung_61_70P_Hub
        '
        resources.ApplyResources(Me.tb_Drehung_61_70P_Hub, "tb_Drehung_61_70P_Hub")
        Me.tb_Drehung_61_70P_Hub.Name = "tb_Drehung_61_70P_Hub"
        Me.tb_Drehung_61_70P_Hub.ReadOnly = True
        '
        'tb_Drehung_51_60P_Hub
        '
        Me.tb_Drehung_51_60P_Hub.BackColor = System.Drawing.SystemColors.ControlLightLight
        resources.ApplyResources(Me.tb_Drehung_51_60P_Hub, "tb_Drehung_51_60P_Hub")
        Me.tb_Drehung_51_60P_Hub.Name = "tb_Drehung_51_60P_Hub"
        Me.tb_Drehung_51_60P_Hub.ReadOnly = True
        '
        'tb_Drehung_41_50P_Hub
        '
        Me.tb_Drehung_41_50P_Hub.BackColor = System.Drawing.SystemColors.ControlLightLight
        resources.ApplyResources(Me.tb_Drehung_41_50P_Hub, "tb_Drehung_41_50P_Hub")
        Me.tb_Drehung_41_50P_Hub.Name = "tb_Drehung_41_50P_Hub"
        Me.tb_Drehung_41_50P_Hub.ReadOnly = True
        '
        'tb_Drehung_31_40P_Hub
        '
        Me.tb_Drehung_31_40P_Hub.BackColor = System.Drawing.SystemColors.ControlLightLight
        resources.ApplyResources(Me.tb_Drehung_31_40P_Hub, "tb_Drehung_31_40P_Hub")
        Me.tb_Drehung_31_40P_Hub.Name = "tb_Drehung_31_40P_Hub"
        Me.tb_Drehung_31_40P_Hub.ReadOnly = True
        '
        'tb_Drehung_21_30P_Hub
        '
        Me.tb_Drehung_21_30P_Hub.BackColor = System.Drawing.SystemColors.ControlLightLight
        resources.ApplyResources(Me.tb_Drehung_21_30P_Hub, "tb_Drehung_21_30P_Hub")
        Me.tb_Drehung_21_30P_Hub.Name = "tb_Drehung_21_30P_Hub"
        Me.tb_Drehung_21_30P_Hub.ReadOnly = True
        '
        'tb_Drehung_11_20P_Hub
        '
        Me.tb_Drehung_11_20P_Hub.BackColor = System.Drawing.SystemColors.ControlLightLight
        resources.ApplyResources(Me.tb_Drehung_11_20P_Hub, "tb_Drehung_11_20P_Hub")
        Me.tb_Drehung_11_20P_Hub.Name = "tb_Drehung_11_20P_Hub"
        Me.tb_Drehung_11_20P_Hub.ReadOnly = True
        '
        'tb_Drehung_1_10P_Hub
        '
        Me.tb_Drehung_1_10P_Hub.BackColor = System.Drawing.SystemColors.ControlLightLight
        resources.ApplyResources(Me.tb_Drehung_1_10P_Hub, "tb_Drehung_1_10P_Hub")
        Me.tb_Drehung_1_10P_Hub.Name = "tb_Drehung_1_10P_Hub"
        Me.tb_Drehung_1_10P_Hub.ReadOnly = True
        '
        'txt_Voltage_Ext_Aout2
        '
        Me.txt_Voltage_Ext_Aout2.BackColor = System.Drawing.SystemColors.ControlLightLight
        resources.ApplyResources(Me.txt_Voltage_Ext_Aout2, "txt_Voltage_Ext_Aout2")
        Me.txt_Voltage_Ext_Aout2.Name = "txt_Voltage_Ext_Aout2"
        Me.txt_Voltage_Ext_Aout2.ReadOnly = True
        '
        'txt_Voltage_Ext_Aout1
        '
        Me.txt_Voltage_Ext_Aout1.BackColor = System.Drawing.SystemColors.ControlLightLight
        resources.ApplyResources(Me.txt_Voltage_Ext_Aout1, "txt_Voltage_Ext_Aout1")
        Me.txt_Voltage_Ext_Aout1.Name = "txt_Voltage_Ext_Aout1"
        Me.txt_Voltage_Ext_Aout1.ReadOnly = True
        '
        'txt_Voltage_Ext_AIN2
        '
        Me.txt_Voltage_Ext_AIN2.BackColor = System.Drawing.SystemColors.ControlLightLight
        resources.ApplyResources(Me.txt_Voltage_Ext_AIN2, "txt_Voltage_Ext_AIN2")
        Me.txt_Voltage_Ext_AIN2.Name = "txt_Voltage_Ext_AIN2"
        Me.txt_Voltage_Ext_AIN2.ReadOnly = True
        '
        'txt_Voltage_Ext_AIN1
        '
        Me.txt_Voltage_Ext_AIN1.BackColor = System.Drawing.SystemColors.ControlLightLight
        resources.ApplyResources(Me.txt_Voltage_Ext_AIN1, "txt_Voltage_Ext_AIN1")
        Me.txt_Voltage_Ext_AIN1.Name = "txt_Voltage_Ext_AIN1"
        Me.txt_Voltage_Ext_AIN1.ReadOnly = True
        '
        'txt_Voltage_Pot2
        '
        Me.txt_Voltage_Pot2.BackColor = System.Drawing.SystemColors.ControlLightLight
        resources.ApplyResources(Me.txt_Voltage_Pot2, "txt_Voltage_Pot2")
        Me.txt_Voltage_Pot2.Name = "txt_Voltage_Pot2"
        Me.txt_Voltage_Pot2.ReadOnly = True
        '
        'txt_Voltage_Pot1
        '
        Me.txt_Voltage_Pot1.BackColor = System.Drawing.SystemColors.ControlLightLight
        resources.ApplyResources(Me.txt_Voltage_Pot1, "txt_Voltage_Pot1")
        Me.txt_Voltage_Pot1.Name = "txt_Voltage_Pot1"
        Me.txt_Voltage_Pot1.ReadOnly = True
        '
        'txt_IW_Digitale_Eingaenge_DIN4
        '
        resources.ApplyResources(Me.txt_IW_Digitale_Eingaenge_DIN4, "txt_IW_Digitale_Eingaenge_DIN4")
        Me.txt_IW_Digitale_Eingaenge_DIN4.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txt_IW_Digitale_Eingaenge_DIN4.Name = "txt_IW_Digitale_Eingaenge_DIN4"
        Me.txt_IW_Digitale_Eingaenge_DIN4.ReadOnly = True
        '
        'txt_IW_Digitale_Eingaenge
        '
        Me.txt_IW_Digitale_Eingaenge.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txt_IW_Digitale_Eingaenge, "txt_IW_Digitale_Eingaenge")
        Me.txt_IW_Digitale_Eingaenge.Name = "txt_IW_Digitale_Eingaenge"
        Me.txt_IW_Digitale_Eingaenge.ReadOnly = True
        Me.txt_IW_Digitale_Eingaenge.ShortcutsEnabled = False
        Me.txt_IW_Digitale_Eingaenge.TabStop = False
        '
        'txt_IW_Digitale_Eingaenge_DIN1
        '
        resources.ApplyResources(Me.txt_IW_Digitale_Eingaenge_DIN1, "txt_IW_Digitale_Eingaenge_DIN1")
        Me.txt_IW_Digitale_Eingaenge_DIN1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txt_IW_Digitale_Eingaenge_DIN1.Name = "txt_IW_Digitale_Eingaenge_DIN1"
        Me.txt_IW_Digitale_Eingaenge_DIN1.ReadOnly = True
        '
        'txt_IW_Digitale_Eingaenge_DIN2
        '
        resources.ApplyResources(Me.txt_IW_Digitale_Eingaenge_DIN2, "txt_IW_Digitale_Eingaenge_DIN2")
        Me.txt_IW_Digitale_Eingaenge_DIN2.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txt_IW_Digitale_Eingaenge_DIN2.Name = "txt_IW_Digitale_Eingaenge_DIN2"
        Me.txt_IW_Digitale_Eingaenge_DIN2.ReadOnly = True
        '
        'txt_IW_Digitale_Eingaenge_DIN3
        '
        resources.ApplyResources(Me.txt_IW_Digitale_Eingaenge_DIN3, "txt_IW_Digitale_Eingaenge_DIN3")
        Me.txt_IW_Digitale_Eingaenge_DIN3.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txt_IW_Digitale_Eingaenge_DIN3.Name = "txt_IW_Digitale_Eingaenge_DIN3"
        Me.txt_IW_Digitale_Eingaenge_DIN3.ReadOnly = True
        '
        'txt_IW_Digitale_Eingaenge_DIN5
        '
        resources.ApplyResources(Me.txt_IW_Digitale_Eingaenge_DIN5, "txt_IW_Digitale_Eingaenge_DIN5")
        Me.txt_IW_Digitale_Eingaenge_DIN5.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txt_IW_Digitale_Eingaenge_DIN5.Name = "txt_IW_Digitale_Eingaenge_DIN5"
        Me.txt_IW_Digitale_Eingaenge_DIN5.ReadOnly = True
        '
        'txt_IW_Digitale_Eingaenge_DIN6
        '
        resources.ApplyResources(Me.txt_IW_Digitale_Eingaenge_DIN6, "txt_IW_Digitale_Eingaenge_DIN6")
        Me.txt_IW_Digitale_Eingaenge_DIN6.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txt_IW_Digitale_Eingaenge_DIN6.Name = "txt_IW_Digitale_Eingaenge_DIN6"
        Me.txt_IW_Digitale_Eingaenge_DIN6.ReadOnly = True
        '
        'txt_IW_Digitale_Eingaenge_DIN7
        '
        resources.ApplyResources(Me.txt_IW_Digitale_Eingaenge_DIN7, "txt_IW_Digitale_Eingaenge_DIN7")
        Me.txt_IW_Digitale_Eingaenge_DIN7.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txt_IW_Digitale_Eingaenge_DIN7.Name = "txt_IW_Digitale_Eingaenge_DIN7"
        Me.txt_IW_Digitale_Eingaenge_DIN7.ReadOnly = True
        '
        'txt_IW_Digitale_Eingaenge_DIN8
        '
        resources.ApplyResources(Me.txt_IW_Digitale_Eingaenge_DIN8, "txt_IW_Digitale_Eingaenge_DIN8")
        Me.txt_IW_Digitale_Eingaenge_DIN8.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txt_IW_Digitale_Eingaenge_DIN8.Name = "txt_IW_Digitale_Eingaenge_DIN8"
        Me.txt_IW_Digitale_Eingaenge_DIN8.ReadOnly = True
        '
        'txt_IW_Digitale_Ausgaenge_DOUT8
        '
        resources.ApplyResources(Me.txt_IW_Digitale_Ausgaenge_DOUT8, "txt_IW_Digitale_Ausgaenge_DOUT8")
        Me.txt_IW_Digitale_Ausgaenge_DOUT8.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txt_IW_Digitale_Ausgaenge_DOUT8.Name = "txt_IW_Digitale_Ausgaenge_DOUT8"
        Me.txt_IW_Digitale_Ausgaenge_DOUT8.ReadOnly = True
        '
        'txt_IW_Digitale_Ausgaenge_DOUT7
        '
        resources.ApplyResources(Me.txt_IW_Digitale_Ausgaenge_DOUT7, "txt_IW_Digitale_Ausgaenge_DOUT7")
        Me.txt_IW_Digitale_Ausgaenge_DOUT7.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txt_IW_Digitale_Ausgaenge_DOUT7.Name = "txt_IW_Digitale_Ausgaenge_DOUT7"
        Me.txt_IW_Digitale_Ausgaenge_DOUT7.ReadOnly = True
        '
        'txt_IW_Digitale_Ausgaenge_DOUT6
        '
        resources.ApplyResources(Me.txt_IW_Digitale_Ausgaenge_DOUT6, "txt_IW_Digitale_Ausgaenge_DOUT6")
        Me.txt_IW_Digitale_Ausgaenge_DOUT6.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txt_IW_Digitale_Ausgaenge_DOUT6.Name = "txt_IW_Digitale_Ausgaenge_DOUT6"
        Me.txt_IW_Digitale_Ausgaenge_DOUT6.ReadOnly = True
        '
        'txt_IW_Digitale_Ausgaenge_DOUT5
        '
        resources.ApplyResources(Me.txt_IW_Digitale_Ausgaenge_DOUT5, "txt_IW_Digitale_Ausgaenge_DOUT5")
        Me.txt_IW_Digitale_Ausgaenge_DOUT5.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txt_IW_Digitale_Ausgaenge_DOUT5.Name = "txt_IW_Digitale_Ausgaenge_DOUT5"
        Me.txt_IW_Digitale_Ausgaenge_DOUT5.ReadOnly = True
        '
        'txt_IW_Digitale_Ausgaenge_DOUT4
        '
        resources.ApplyResources(Me.txt_IW_Digitale_Ausgaenge_DOUT4, "txt_IW_Digitale_Ausgaenge_DOUT4")
        Me.txt_IW_Digitale_Ausgaenge_DOUT4.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txt_IW_Digitale_Ausgaenge_DOUT4.Name = "txt_IW_Digitale_Ausgaenge_DOUT4"
        Me.txt_IW_Digitale_Ausgaenge_DOUT4.ReadOnly = True
        '
        'txt_IW_Digitale_Ausgaenge_DOUT3
        '
        resources.ApplyResources(Me.txt_IW_Digitale_Ausgaenge_DOUT3, "txt_IW_Digitale_Ausgaenge_DOUT3")
        Me.txt_IW_Digitale_Ausgaenge_DOUT3.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txt_IW_Digitale_Ausgaenge_DOUT3.Name = "txt_IW_Digitale_Ausgaenge_DOUT3"
        Me.txt_IW_Digitale_Ausgaenge_DOUT3.ReadOnly = True
        '
        'txt_IW_Digitale_Ausgaenge_DOUT2
        '
        resources.ApplyResources(Me.txt_IW_Digitale_Ausgaenge_DOUT2, "txt_IW_Digitale_Ausgaenge_DOUT2")
        Me.txt_IW_Digitale_Ausgaenge_DOUT2.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txt_IW_Digitale_Ausgaenge_DOUT2.Name = "txt_IW_Digitale_Ausgaenge_DOUT2"
        Me.txt_IW_Digitale_Ausgaenge_DOUT2.ReadOnly = True
        '
        'txt_IW_Digitale_Ausgaenge_DOUT1
        '
        resources.ApplyResources(Me.txt_IW_Digitale_Ausgaenge_DOUT1, "txt_IW_Digitale_Ausgaenge_DOUT1")
        Me.txt_IW_Digitale_Ausgaenge_DOUT1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txt_IW_Digitale_Ausgaenge_DOUT1.Name = "txt_IW_Digitale_Ausgaenge_DOUT1"
        Me.txt_IW_Digitale_Ausgaenge_DOUT1.ReadOnly = True
        '
        'txt_IW_Digitale_Ausgaenge
        '
        Me.txt_IW_Digitale_Ausgaenge.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txt_IW_Digitale_Ausgaenge, "txt_IW_Digitale_Ausgaenge")
        Me.txt_IW_Digitale_Ausgaenge.Name = "txt_IW_Digitale_Ausgaenge"
        Me.txt_IW_Digitale_Ausgaenge.ReadOnly = True
        Me.txt_IW_Digitale_Ausgaenge.ShortcutsEnabled = False
        Me.txt_IW_Digitale_Ausgaenge.TabStop = False
        '
        'txt_Status_reason_switch_off
        '
        Me.txt_Status_reason_switch_off.BackColor = System.Drawing.SystemColors.ControlLightLight
        resources.ApplyResources(Me.txt_Status_reason_switch_off, "txt_Status_reason_switch_off")
        Me.txt_Status_reason_switch_off.Name = "txt_Status_reason_switch_off"
        Me.txt_Status_reason_switch_off.ReadOnly = True
        '
        'txt_Status_actuell_warning
        '
        Me.txt_Status_actuell_warning.BackColor = System.Drawing.SystemColors.ControlLightLight
        resources.ApplyResources(Me.txt_Status_actuell_warning, "txt_Status_actuell_warning")
        Me.txt_Status_actuell_warning.Name = "txt_Status_actuell_warning"
        Me.txt_Status_actuell_warning.ReadOnly = True
        '
        'txt_Status_actuell_error
        '
        Me.txt_Status_actuell_error.BackColor = System.Drawing.SystemColors.ControlLightLight
        resources.ApplyResources(Me.txt_Status_actuell_error, "txt_Status_actuell_error")
        Me.txt_Status_actuell_error.Name = "txt_Status_actuell_error"
        Me.txt_Status_actuell_error.ReadOnly = True
        '
        'txt_Stat_customer_error
        '
        Me.txt_Stat_customer_error.BackColor = System.Drawing.SystemColors.ControlLightLight
        resources.ApplyResources(Me.txt_Stat_customer_error, "txt_Stat_customer_error")
        Me.txt_Stat_customer_error.Name = "txt_Stat_customer_error"
        Me.txt_Stat_customer_error.ReadOnly = True
        '
        'txt_Stat_Time_out
        '
        Me.txt_Stat_Time_out.BackColor = System.Drawing.SystemColors.ControlLightLight
        resources.ApplyResources(Me.txt_Stat_Time_out, "txt_Stat_Time_out")
        Me.txt_Stat_Time_out.Name = "txt_Stat_Time_out"
        Me.txt_Stat_Time_out.ReadOnly = True
        '
        'txt_Stat_system_fault
        '
        Me.txt_Stat_system_fault.BackColor = System.Drawing.SystemColors.ControlLightLight
        resources.ApplyResources(Me.txt_Stat_system_fault, "txt_Stat_system_fault")
        Me.txt_Stat_system_fault.Name = "txt_Stat_system_fault"
        Me.txt_Stat_system_fault.ReadOnly = True
        '
        'txt_Stat_loose_Parameter
        '
        Me.txt_Stat_loose_Parameter.BackColor = System.Drawing.SystemColors.ControlLightLight
        resources.ApplyResources(Me.txt_Stat_loose_Parameter, "txt_Stat_loose_Parameter")
        Me.txt_Stat_loose_Parameter.Name = "txt_Stat_loose_Parameter"
        Me.txt_Stat_loose_Parameter.ReadOnly = True
        '
        'txt_Stat_Overtemp
        '
        Me.txt_Stat_Overtemp.BackColor = System.Drawing.SystemColors.ControlLightLight
        resources.ApplyResources(Me.txt_Stat_Overtemp, "txt_Stat_Overtemp")
        Me.txt_Stat_Overtemp.Name = "txt_Stat_Overtemp"
        Me.txt_Stat_Overtemp.ReadOnly = True
        '
        'txt_Stat_Netzfehler
        '
        Me.txt_Stat_Netzfehler.BackColor = System.Drawing.SystemColors.ControlLightLight
        resources.ApplyResources(Me.txt_Stat_Netzfehler, "txt_Stat_Netzfehler")
        Me.txt_Stat_Netzfehler.Name = "txt_Stat_Netzfehler"
        Me.txt_Stat_Netzfehler.ReadOnly = True
        '
        'txt_Stat_Overvoltage
        '
        Me.txt_Stat_Overvoltage.BackColor = System.Drawing.SystemColors.ControlLightLight
        resources.ApplyResources(Me.txt_Stat_Overvoltage, "txt_Stat_Overvoltage")
        Me.txt_Stat_Overvoltage.Name = "txt_Stat_Overvoltage"
        Me.txt_Stat_Overvoltage.ReadOnly = True
        '
        'txt_Stat_Overcurrent
        '
        Me.txt_Stat_Overcurrent.BackColor = System.Drawing.SystemColors.ControlLightLight
        resources.ApplyResources(Me.txt_Stat_Overcurrent, "txt_Stat_Overcurrent")
        Me.txt_Stat_Overcurrent.Name = "txt_Stat_Overcurrent"
        Me.txt_Stat_Overcurrent.ReadOnly = True
        '
        'txt_Type_Power_FC
        '
        Me.txt_Type_Power_FC.BackColor = System.Drawing.SystemColors.ControlLightLight
        resources.ApplyResources(Me.txt_Type_Power_FC, "txt_Type_Power_FC")
        Me.txt_Type_Power_FC.Name = "txt_Type_Power_FC"
        Me.txt_Type_Power_FC.ReadOnly = True
        '
        'txt_Type_Version_FC
        '
        Me.txt_Type_Version_FC.BackColor = System.Drawing.SystemColors.ControlLightLight
        resources.ApplyResources(Me.txt_Type_Version_FC, "txt_Type_Version_FC")
        Me.txt_Type_Version_FC.Name = "txt_Type_Version_FC"
        Me.txt_Type_Version_FC.ReadOnly = True
        '
        'txt_Status_DIP_switches
        '
        Me.txt_Status_DIP_switches.BackColor = System.Drawing.SystemColors.ControlLightLight
        resources.ApplyResources(Me.txt_Status_DIP_switches, "txt_Status_DIP_switches")
        Me.txt_Status_DIP_switches.Name = "txt_Status_DIP_switches"
        Me.txt_Status_DIP_switches.ReadOnly = True
        '
        'txt_Can_Open_status
        '
        Me.txt_Can_Open_status.BackColor = System.Drawing.SystemColors.ControlLightLight
        resources.ApplyResources(Me.txt_Can_Open_status, "txt_Can_Open_status")
        Me.txt_Can_Open_status.Name = "txt_Can_Open_status"
        Me.txt_Can_Open_status.ReadOnly = True
        '
        'txt_Voltage_range_FC
        '
        Me.txt_Voltage_range_FC.BackColor = System.Drawing.SystemColors.ControlLightLight
        resources.ApplyResources(Me.txt_Voltage_range_FC, "txt_Voltage_range_FC")
        Me.txt_Voltage_range_FC.Name = "txt_Voltage_range_FC"
        Me.txt_Voltage_range_FC.ReadOnly = True
        '
        'txt_Temp_Inside_FC
        '
        Me.txt_Temp_Inside_FC.BackColor = System.Drawing.SystemColors.ControlLightLight
        resources.ApplyResources(Me.txt_Temp_Inside_FC, "txt_Temp_Inside_FC")
        Me.txt_Temp_Inside_FC.Name = "txt_Temp_Inside_FC"
        Me.txt_Temp_Inside_FC.ReadOnly = True
        '
        'txt_Temp_coolingplate_FC
        '
        Me.txt_Temp_coolingplate_FC.BackColor = System.Drawing.SystemColors.ControlLightLight
        resources.ApplyResources(Me.txt_Temp_coolingplate_FC, "txt_Temp_coolingplate_FC")
        Me.txt_Temp_coolingplate_FC.Name = "txt_Temp_coolingplate_FC"
        Me.txt_Temp_coolingplate_FC.ReadOnly = True
        '
        'txt_Motor_Auslastung
        '
        Me.txt_Motor_Auslastung.BackColor = System.Drawing.SystemColors.ControlLightLight
        resources.ApplyResources(Me.txt_Motor_Auslastung, "txt_Motor_Auslastung")
        Me.txt_Motor_Auslastung.Name = "txt_Motor_Auslastung"
        Me.txt_Motor_Auslastung.ReadOnly = True
        '
        'txt_Proz_Breakresistor
        '
        Me.txt_Proz_Breakresistor.BackColor = System.Drawing.SystemColors.ControlLightLight
        resources.ApplyResources(Me.txt_Proz_Breakresistor, "txt_Proz_Breakresistor")
        Me.txt_Proz_Breakresistor.Name = "txt_Proz_Breakresistor"
        Me.txt_Proz_Breakresistor.ReadOnly = True
        '
        'txt_Middle_Voltage
        '
        Me.txt_Middle_Voltage.BackColor = System.Drawing.SystemColors.ControlLightLight
        resources.ApplyResources(Me.txt_Middle_Voltage, "txt_Middle_Voltage")
        Me.txt_Middle_Voltage.Name = "txt_Middle_Voltage"
        Me.txt_Middle_Voltage.ReadOnly = True
        '
        'txt_Current_Phase_W
        '
        Me.txt_Current_Phase_W.BackColor = System.Drawing.SystemColors.ControlLightLight
        resources.ApplyResources(Me.txt_Current_Phase_W, "txt_Current_Phase_W")
        Me.txt_Current_Phase_W.Name = "txt_Current_Phase_W"
        Me.txt_Current_Phase_W.ReadOnly = True
        '
        'txt_Current_Phase_V
        '
        Me.txt_Current_Phase_V.BackColor = System.Drawing.SystemColors.ControlLightLight
        resources.ApplyResources(Me.txt_Current_Phase_V, "txt_Current_Phase_V")
        Me.txt_Current_Phase_V.Name = "txt_Current_Phase_V"
        Me.txt_Current_Phase_V.ReadOnly = True
        '
        'txt_Current_Phase_U
        '
        Me.txt_Current_Phase_U.BackColor = System.Drawing.SystemColors.ControlLightLight
        resources.ApplyResources(Me.txt_Current_Phase_U, "txt_Current_Phase_U")
        Me.txt_Current_Phase_U.Name = "txt_Current_Phase_U"
        Me.txt_Current_Phase_U.ReadOnly = True
        '
        'txt_Output_Voltage
        '
        Me.txt_Output_Voltage.BackColor = System.Drawing.SystemColors.ControlLightLight
        resources.ApplyResources(Me.txt_Output_Voltage, "txt_Output_Voltage")
        Me.txt_Output_Voltage.Name = "txt_Output_Voltage"
        Me.txt_Output_Voltage.ReadOnly = True
        '
        'txt_Input_Voltage
        '
        Me.txt_Input_Voltage.BackColor = System.Drawing.SystemColors.ControlLightLight
        resources.ApplyResources(Me.txt_Input_Voltage, "txt_Input_Voltage")
        Me.txt_Input_Voltage.Name = "txt_Input_Voltage"
        Me.txt_Input_Voltage.ReadOnly = True
        '
        'txt_Unit_in_action
        '
        Me.txt_Unit_in_action.BackColor = System.Drawing.SystemColors.ControlLightLight
        resources.ApplyResources(Me.txt_Unit_in_action, "txt_Unit_in_action")
        Me.txt_Unit_in_action.Name = "txt_Unit_in_action"
        Me.txt_Unit_in_action.ReadOnly = True
        '
        'txt_Unit_under_Power
        '
        Me.txt_Unit_under_Power.BackColor = System.Drawing.SystemColors.ControlLightLight
        resources.ApplyResources(Me.txt_Unit_under_Power, "txt_Unit_under_Power")
        Me.txt_Unit_under_Power.Name = "txt_Unit_under_Power"
        Me.txt_Unit_under_Power.ReadOnly = True
        '
        'txt_Software_Version3
        '
        Me.txt_Software_Version3.BackColor = System.Drawing.SystemColors.ControlLightLight
        resources.ApplyResources(Me.txt_Software_Version3, "txt_Software_Version3")
        Me.txt_Software_Version3.Name = "txt_Software_Version3"
        Me.txt_Software_Version3.ReadOnly = True
        '
        'txt_Software_Version1
        '
        Me.txt_Software_Version1.BackColor = System.Drawing.SystemColors.ControlLightLight
        resources.ApplyResources(Me.txt_Software_Version1, "txt_Software_Version1")
        Me.txt_Software_Version1.Name = "txt_Software_Version1"
        Me.txt_Software_Version1.ReadOnly = True
        '
        'txt_Software_Version2
        '
        Me.txt_Software_Version2.BackColor = System.Drawing.SystemColors.ControlLightLight
        resources.ApplyResources(Me.txt_Software_Version2, "txt_Software_Version2")
        Me.txt_Software_Version2.Name = "txt_Software_Version2"
        Me.txt_Software_Version2.ReadOnly = True
        '
        'Label32
        '
        resources.ApplyResources(Me.Label32, "Label32")
        Me.Label32.Name = "Label32"
        '
        'Label31
        '
        resources.ApplyResources(Me.Label31, "Label31")
        Me.Label31.Name = "Label31"
        '
        'Label30
        '
        resources.ApplyResources(Me.Label30, "Label30")
        Me.Label30.Name = "Label30"
        '
        'Label29
        '
        resources.ApplyResources(Me.Label29, "Label29")
        Me.Label29.Name = "Label29"
        '
        'Label28
        '
        resources.ApplyResources(Me.Label28, "Label28")
        Me.Label28.Name = "Label28"
        '
        'Label27
        '
        resources.ApplyResources(Me.Label27, "Label27")
        Me.Label27.Name = "Label27"
        '
        'Label26
        '
        resources.ApplyResources(Me.Label26, "Label26")
        Me.Label26.Name = "Label26"
        '
        'Label24
        '
        resources.ApplyResources(Me.Label24, "Label24")
        Me.Label24.Name = "Label24"
        '
        'Label23
        '
        resources.ApplyResources(Me.Label23, "Label23")
        Me.Label23.Name = "Label23"
        '
        'Label22
        '
        resources.ApplyResources(Me.Label22, "Label22")
        Me.Label22.Name = "Label22"
        '
        'Label21
        '
        resources.ApplyResources(Me.Label21, "Label21")
        Me.Label21.Name = "Label21"
        '
        'Label20
        '
        resources.ApplyResources(Me.Label20, "Label20")
        Me.Label20.Name = "Label20"
        '
        'Label19
        '
        resources.ApplyResources(Me.Label19, "Label19")
        Me.Label19.Name = "Label19"
        '
        'Label18
        '
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.Name = "Label18"
        '
        'lbl_Digital_Outputs
        '
        resources.ApplyResources(Me.lbl_Digital_Outputs, "lbl_Digital_Outputs")
        Me.lbl_Digital_Outputs.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_Digital_Outputs.Name = "lbl_Digital_Outputs"
        '
        'lbl_DIN1
        '
        resources.ApplyResources(Me.lbl_DIN1, "lbl_DIN1")
        Me.lbl_DIN1.Name = "lbl_DIN1"
        '
        'lbl_DIN2
        '
        resources.ApplyResources(Me.lbl_DIN2, "lbl_DIN2")
        Me.lbl_DIN2.Name = "lbl_DIN2"
        '
        'lbl_DIN3
        '
        resources.ApplyResources(Me.lbl_DIN3, "lbl_DIN3")
        Me.lbl_DIN3.Name = "lbl_DIN3"
        '
        'lbl_DIN4
        '
        resources.ApplyResources(Me.lbl_DIN4, "lbl_DIN4")
        Me.lbl_DIN4.CausesValidation = False
        Me.lbl_DIN4.Name = "lbl_DIN4"
        '
        'lbl_DIN5
        '
        resources.ApplyResources(Me.lbl_DIN5, "lbl_DIN5")
        Me.lbl_DIN5.Name = "lbl_DIN5"
        '
        'lbl_DIN6
        '
        resources.ApplyResources(Me.lbl_DIN6, "lbl_DIN6")
        Me.lbl_DIN6.Name = "lbl_DIN6"
        '
        'lbl_DIN7
        '
        resources.ApplyResources(Me.lbl_DIN7, "lbl_DIN7")
        Me.lbl_DIN7.Name = "lbl_DIN7"
        '
        'lbl_DIN8
        '
        resources.ApplyResources(Me.lbl_DIN8, "lbl_DIN8")
        Me.lbl_DIN8.CausesValidation = False
        Me.lbl_DIN8.Name = "lbl_DIN8"
        '
        'lbl_Digital_Inputs
        '
        resources.ApplyResources(Me.lbl_Digital_Inputs, "lbl_Digital_Inputs")
        Me.lbl_Digital_Inputs.Name = "lbl_Digital_Inputs"
        '
        'lbl_Help
        '
        resources.ApplyResources(Me.lbl_Help, "lbl_Help")
        Me.lbl_Help.Name = "lbl_Help"
        '
        'pg_CylinderSettings
        '
        Me.pg_CylinderSettings.BackColor = System.Drawing.Color.LightGray
        Me.pg_CylinderSettings.Controls.Add(Me.Label69)
        Me.pg_CylinderSettings.Controls.Add(Me.Label68)
        Me.pg_CylinderSettings.Controls.Add(Me.lbl_ParA_G_Ubersetzung_Motor_Geber2)
        Me.pg_CylinderSettings.Controls.Add(Me.lbl_ParA_G_Ubersetzung_Motor_Geber1)
        Me.pg_CylinderSettings.Controls.Add(Me.lbl_special_password)
        Me.pg_CylinderSettings.Controls.Add(Me.tb_s_p)
        Me.pg_CylinderSettings.Controls.Add(Me.txt_IW_ParA_Bremsenwiderstand_Chopper)
        Me.pg_CylinderSettings.Controls.Add(Me.txt_IW_ParA_Bremsenwiderstand_Leistung)
        Me.pg_CylinderSettings.Controls.Add(Me.txt_IW_ParA_Bremsenwiderstand_Wert)
        Me.pg_CylinderSettings.Controls.Add(Me.txt_IW_ParA_Geber_Motor_Untersetzung)
        Me.pg_CylinderSettings.Controls.Add(Me.txt_IW_ParA_Geber_Motor_Uebersetzung)
        Me.pg_CylinderSettings.Controls.Add(Me.txt_IW_ParA_max_Pos_Offset)
        Me.pg_CylinderSettings.Controls.Add(Me.txt_IW_ParA_min_Pos_Offset)
        Me.pg_CylinderSettings.Controls.Add(Me.txt_IW_ParA_Rotation_A_B)
        Me.pg_CylinderSettings.Controls.Add(Me.txt_IW_ParA_G_Untersetzung)
        Me.pg_CylinderSettings.Controls.Add(Me.txt_IW_ParA_G_Uebersetzung)
        Me.pg_CylinderSettings.Controls.Add(Me.txt_IW_ParA_SpeicherMode)
        Me.pg_CylinderSettings.Controls.Add(Me.txt_IW_ParA_Motor_Parameteridentifikation)
        Me.pg_CylinderSettings.Controls.Add(Me.txt_IW_ParA_M_Stator_Widerstand)
        Me.pg_CylinderSettings.Controls.Add(Me.txt_IW_ParA_M_Motorschaltung)
        Me.pg_CylinderSettings.Controls.Add(Me.txt_IW_ParA_M_cos_phi)
        Me.pg_CylinderSettings.Controls.Add(Me.txt_IW_ParA_M_Nennleistung)
        Me.pg_CylinderSettings.Controls.Add(Me.txt_IW_ParA_M_Nennspannung)
        Me.pg_CylinderSettings.Controls.Add(Me.txt_IW_ParA_M_Nennstrom)
        Me.pg_CylinderSettings.Controls.Add(Me.txt_IW_ParA_M_Nenndrehzahl)
        Me.pg_CylinderSettings.Controls.Add(Me.txt_IW_ParA_M_Nennfrequenz)
        Me.pg_CylinderSettings.Controls.Add(Me.txt_IW_ParA_Drehmoment)
        Me.pg_CylinderSettings.Controls.Add(Me.txt_IW_ParA_max_Frequenz)
        Me.pg_CylinderSettings.Controls.Add(Me.txt_IW_ParA_min_Frequenz)
        Me.pg_CylinderSettings.Controls.Add(Me.txt_IW_ParA_max_Pos)
        Me.pg_CylinderSettings.Controls.Add(Me.txt_IW_ParA_min_Pos)
        Me.pg_CylinderSettings.Controls.Add(Me.nud_ParA_Bremsenwiderstand_Chopper)
        Me.pg_CylinderSettings.Controls.Add(Me.nud_ParA_Bremsenwiderstand_Leistung)
        Me.pg_CylinderSettings.Controls.Add(Me.lbl_ParA_Bremsen_Widerstand_Leistung)
        Me.pg_CylinderSettings.Controls.Add(Me.nud_ParA_Bremsenwiderstand_Wert)
        Me.pg_CylinderSettings.Controls.Add(Me.lbl_ParA_Bremsen_Widerstand_Wert)
        Me.pg_CylinderSettings.Controls.Add(Me.nud_ParA_Geber_Motor_Untersetzung)
        Me.pg_CylinderSettings.Controls.Add(Me.nud_ParA_Geber_Motor_Uebersetzung)
        Me.pg_CylinderSettings.Controls.Add(Me.nud_off_abs_max_pos)
        Me.pg_CylinderSettings.Controls.Add(Me.lbl_ParA_max_Pos_Offeset)
        Me.pg_CylinderSettings.Controls.Add(Me.nud_off_abs_min_pos)
        Me.pg_CylinderSettings.Controls.Add(Me.lbl_ParA_min_Pos_offset)
        Me.pg_CylinderSettings.Controls.Add(Me.cbo_ParA_Rotation_A_B)
        Me.pg_CylinderSettings.Controls.Add(Me.lbl_ParA_Rotation_A_B)
        Me.pg_CylinderSettings.Controls.Add(Me.nud_ParA_G_Untersetzung)
        Me.pg_CylinderSettings.Controls.Add(Me.nud_ParA_G_Uebersetzung)
        Me.pg_CylinderSettings.Controls.Add(Me.lbl_ParA_G_Untersetzung)
        Me.pg_CylinderSettings.Controls.Add(Me.lbl_ParA_G_Uebersetzung)
        Me.pg_CylinderSettings.Controls.Add(Me.gb_AdditionalFunctions)
        Me.pg_CylinderSettings.Controls.Add(Me.cbt_WelletraSett_Cancel)
        Me.pg_CylinderSettings.Controls.Add(Me.cbt_WelletraSett_Send)
        Me.pg_CylinderSettings.Controls.Add(Me.lbl_CylinderSettings)
        Me.pg_CylinderSettings.Controls.Add(Me.cbo_ParA_Motor_Parameteridentifikation)
        Me.pg_CylinderSettings.Controls.Add(Me.cbo_ParA_M_Motorschaltung)
        Me.pg_CylinderSettings.Controls.Add(Me.nud_ParA_SpeicherMode)
        Me.pg_CylinderSettings.Controls.Add(Me.nud_ParA_M_Stator_Widerstand)
        Me.pg_CylinderSettings.Controls.Add(Me.nud_ParA_M_cos_phi)
        Me.pg_CylinderSettings.Controls.Add(Me.nud_ParA_M_Nennleistung)
        Me.pg_CylinderSettings.Controls.Add(Me.nud_ParA_M_Nennspannung)
        Me.pg_CylinderSettings.Controls.Add(Me.nud_ParA_M_Nennstrom)
        Me.pg_CylinderSettings.Controls.Add(Me.nud_ParA_M_Nenndrehzahl)
        Me.pg_CylinderSettings.Controls.Add(Me.nud_ParA_M_Nennfrequenz)
        Me.pg_CylinderSettings.Controls.Add(Me.nud_ParA_Drehmoment)
        Me.pg_CylinderSettings.Controls.Add(Me.nud_ParA_max_Frequenz)
        Me.pg_CylinderSettings.Controls.Add(Me.nud_ParA_min_Frequenz)
        Me.pg_CylinderSettings.Controls.Add(Me.nud_ParA_max_Pos)
        Me.pg_CylinderSettings.Controls.Add(Me.nud_ParA_min_Pos)
        Me.pg_CylinderSettings.Controls.Add(Me.lbl_ParA_SpeicherMode)
        Me.pg_CylinderSettings.Controls.Add(Me.lbl_ParA_Motor_Parameteridentifikation)
        Me.pg_CylinderSettings.Controls.Add(Me.lbl_ParA_M_Nennspannung)
        Me.pg_CylinderSettings.Controls.Add(Me.lbl_ParA_M_Stator_Widerstand)
        Me.pg_CylinderSettings.Controls.Add(Me.lbl_ParA_M_Motorschaltung)
        Me.pg_CylinderSettings.Controls.Add(Me.lbl_ParA_M_cos_phi)
        Me.pg_CylinderSettings.Controls.Add(Me.lbl_ParA_M_Nennleistung)
        Me.pg_CylinderSettings.Controls.Add(Me.lbl_ParA_M_Nennstrom)
        Me.pg_CylinderSettings.Controls.Add(Me.lbl_ParA_M_Nenndrehzahl)
        Me.pg_CylinderSettings.Controls.Add(Me.lbl_ParA_M_Nennfrequenz)
        Me.pg_CylinderSettings.Controls.Add(Me.lbl_ParA_Drehmoment)
        Me.pg_CylinderSettings.Controls.Add(Me.lbl_ParA_max_Frequenz)
        Me.pg_CylinderSettings.Controls.Add(Me.lbl_ParA_min_Frequenz)
        Me.pg_CylinderSettings.Controls.Add(Me.lbl_ParA_max_Pos)
        Me.pg_CylinderSettings.Controls.Add(Me.lbl_ParA_min_Pos)
        Me.pg_CylinderSettings.Controls.Add(Me.ShapeContainer1)
        Me.pg_CylinderSettings.Controls.Add(Me.lbl_ParA_Bremsen_Widerstand_Chopper)
        resources.ApplyResources(Me.pg_CylinderSettings, "pg_CylinderSettings")
        Me.pg_CylinderSettings.Name = "pg_CylinderSettings"
        '
        'Label69
        '
        resources.ApplyResources(Me.Label69, "Label69")
        Me.Label69.Name = "Label69"
        '
        'Label68
        '
        resources.ApplyResources(Me.Label68, "Label68")
        Me.Label68.Name = "Label68"
        '
        'lbl_ParA_G_Ubersetzung_Motor_Geber2
        '
        resources.ApplyResources(Me.lbl_ParA_G_Ubersetzung_Motor_Geber2, "lbl_ParA_G_Ubersetzung_Motor_Geber2")
        Me.lbl_ParA_G_Ubersetzung_Motor_Geber2.Name = "lbl_ParA_G_Ubersetzung_Motor_Geber2"
        '
        'lbl_ParA_G_Ubersetzung_Motor_Geber1
        '
        resources.ApplyResources(Me.lbl_ParA_G_Ubersetzung_Motor_Geber1, "lbl_ParA_G_Ubersetzung_Motor_Geber1")
        Me.lbl_ParA_G_Ubersetzung_Motor_Geber1.Name = "lbl_ParA_G_Ubersetzung_Motor_Geber1"
        '
        'lbl_special_password
        '
        resources.ApplyResources(Me.lbl_special_password, "lbl_special_password")
        Me.lbl_special_password.Name = "lbl_special_password"
        '
        'tb_s_p
        '
        Me.tb_s_p.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.tb_s_p, "tb_s_p")
        Me.tb_s_p.Name = "tb_s_p"
        Me.tb_s_p.ReadOnly = True
        Me.tb_s_p.ShortcutsEnabled = False
        Me.tb_s_p.TabStop = False
        '
        'txt_IW_ParA_Bremsenwiderstand_Chopper
        '
        Me.txt_IW_ParA_Bremsenwiderstand_Chopper.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txt_IW_ParA_Bremsenwiderstand_Chopper, "txt_IW_ParA_Bremsenwiderstand_Chopper")
        Me.txt_IW_ParA_Bremsenwiderstand_Chopper.Name = "txt_IW_ParA_Bremsenwiderstand_Chopper"
        Me.txt_IW_ParA_Bremsenwiderstand_Chopper.ReadOnly = True
        Me.txt_IW_ParA_Bremsenwiderstand_Chopper.ShortcutsEnabled = False
        Me.txt_IW_ParA_Bremsenwiderstand_Chopper.TabStop = False
        '
        'txt_IW_ParA_Bremsenwiderstand_Leistung
        '
        Me.txt_IW_ParA_Bremsenwiderstand_Leistung.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txt_IW_ParA_Bremsenwiderstand_Leistung, "txt_IW_ParA_Bremsenwiderstand_Leistung")
        Me.txt_IW_ParA_Bremsenwiderstand_Leistung.Name = "txt_IW_ParA_Bremsenwiderstand_Leistung"
        Me.txt_IW_ParA_Bremsenwiderstand_Leistung.ReadOnly = True
        Me.txt_IW_ParA_Bremsenwiderstand_Leistung.ShortcutsEnabled = False
        Me.txt_IW_ParA_Bremsenwiderstand_Leistung.TabStop = False
        '
        'txt_IW_ParA_Bremsenwiderstand_Wert
        '
        Me.txt_IW_ParA_Bremsenwiderstand_Wert.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txt_IW_ParA_Bremsenwiderstand_Wert, "txt_IW_ParA_Bremsenwiderstand_Wert")
        Me.txt_IW_ParA_Bremsenwiderstand_Wert.Name = "txt_IW_ParA_Bremsenwiderstand_Wert"
        Me.txt_IW_ParA_Bremsenwiderstand_Wert.ReadOnly = True
        Me.txt_IW_ParA_Bremsenwiderstand_Wert.ShortcutsEnabled = False
        Me.txt_IW_ParA_Bremsenwiderstand_Wert.TabStop = False
        '
        'txt_IW_ParA_Geber_Motor_Untersetzung
        '
        Me.txt_IW_ParA_Geber_Motor_Untersetzung.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txt_IW_ParA_Geber_Motor_Untersetzung, "txt_IW_ParA_Geber_Motor_Untersetzung")
        Me.txt_IW_ParA_Geber_Motor_Untersetzung.Name = "txt_IW_ParA_Geber_Motor_Untersetzung"
        Me.txt_IW_ParA_Geber_Motor_Untersetzung.ReadOnly = True
        Me.txt_IW_ParA_Geber_Motor_Untersetzung.ShortcutsEnabled = False
        Me.txt_IW_ParA_Geber_Motor_Untersetzung.TabStop = False
        '
        'txt_IW_ParA_Geber_Motor_Uebersetzung
        '
        Me.txt_IW_ParA_Geber_Motor_Uebersetzung.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txt_IW_ParA_Geber_Motor_Uebersetzung, "txt_IW_ParA_Geber_Motor_Uebersetzung")
        Me.txt_IW_ParA_Geber_Motor_Uebersetzung.Name = "txt_IW_ParA_Geber_Motor_Uebersetzung"
        Me.txt_IW_ParA_Geber_Motor_Uebersetzung.ReadOnly = True
        Me.txt_IW_ParA_Geber_Motor_Uebersetzung.ShortcutsEnabled = False
        Me.txt_IW_ParA_Geber_Motor_Uebersetzung.TabStop = False
        '
        'txt_IW_ParA_max_Pos_Offset
        '
        Me.txt_IW_ParA_max_Pos_Offset.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txt_IW_ParA_max_Pos_Offset, "txt_IW_ParA_max_Pos_Offset")
        Me.txt_IW_ParA_max_Pos_Offset.ForeColor = System.Drawing.Color.Black
        Me.txt_IW_ParA_max_Pos_Offset.Name = "txt_IW_ParA_max_Pos_Offset"
        Me.txt_IW_ParA_max_Pos_Offset.ReadOnly = True
        Me.txt_IW_ParA_max_Pos_Offset.ShortcutsEnabled = False
        Me.txt_IW_ParA_max_Pos_Offset.TabStop = False
        '
        'txt_IW_ParA_min_Pos_Offset
        '
        Me.txt_IW_ParA_min_Pos_Offset.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txt_IW_ParA_min_Pos_Offset, "txt_IW_ParA_min_Pos_Offset")
        Me.txt_IW_ParA_min_Pos_Offset.Name = "txt_IW_ParA_min_Pos_Offset"
        Me.txt_IW_ParA_min_Pos_Offset.ReadOnly = True
        Me.txt_IW_ParA_min_Pos_Offset.ShortcutsEnabled = False
        Me.txt_IW_ParA_min_Pos_Offset.TabStop = False
        '
        'txt_IW_ParA_Rotation_A_B
        '
        Me.txt_IW_ParA_Rotation_A_B.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txt_IW_ParA_Rotation_A_B, "txt_IW_ParA_Rotation_A_B")
        Me.txt_IW_ParA_Rotation_A_B.Name = "txt_IW_ParA_Rotation_A_B"
        Me.txt_IW_ParA_Rotation_A_B.ReadOnly = True
        Me.txt_IW_ParA_Rotation_A_B.ShortcutsEnabled = False
        Me.txt_IW_ParA_Rotation_A_B.TabStop = False
        '
        'txt_IW_ParA_G_Untersetzung
        '
        Me.txt_IW_ParA_G_Untersetzung.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txt_IW_ParA_G_Untersetzung, "txt_IW_ParA_G_Untersetzung")
        Me.txt_IW_ParA_G_Untersetzung.Name = "txt_IW_ParA_G_Untersetzung"
        Me.txt_IW_ParA_G_Untersetzung.ReadOnly = True
        Me.txt_IW_ParA_G_Untersetzung.ShortcutsEnabled = False
        Me.txt_IW_ParA_G_Untersetzung.TabStop = False
        '
        'txt_IW_ParA_G_Uebersetzung
        '
        Me.txt_IW_ParA_G_Uebersetzung.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txt_IW_ParA_G_Uebersetzung, "txt_IW_ParA_G_Uebersetzung")
        Me.txt_IW_ParA_G_Uebersetzung.Name = "txt_IW_ParA_G_Uebersetzung"
        Me.txt_IW_ParA_G_Uebersetzung.ReadOnly = True
        Me.txt_IW_ParA_G_Uebersetzung.ShortcutsEnabled = False
        Me.txt_IW_ParA_G_Uebersetzung.TabStop = False
        '
        'txt_IW_ParA_SpeicherMode
        '
        Me.txt_IW_ParA_SpeicherMode.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txt_IW_ParA_SpeicherMode, "txt_IW_ParA_SpeicherMode")
        Me.txt_IW_ParA_SpeicherMode.Name = "txt_IW_ParA_SpeicherMode"
        Me.txt_IW_ParA_SpeicherMode.ReadOnly = True
        Me.txt_IW_ParA_SpeicherMode.ShortcutsEnabled = False
        Me.txt_IW_ParA_SpeicherMode.TabStop = False
        '
        'txt_IW_ParA_Motor_Parameteridentifikation
        '
        Me.txt_IW_ParA_Motor_Parameteridentifikation.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txt_IW_ParA_Motor_Parameteridentifikation, "txt_IW_ParA_Motor_Parameteridentifikation")
        Me.txt_IW_ParA_Motor_Parameteridentifikation.Name = "txt_IW_ParA_Motor_Parameteridentifikation"
        Me.txt_IW_ParA_Motor_Parameteridentifikation.ReadOnly = True
        Me.txt_IW_ParA_Motor_Parameteridentifikation.ShortcutsEnabled = False
        Me.txt_IW_ParA_Motor_Parameteridentifikation.TabStop = False
        '
        'txt_IW_ParA_M_Stator_Widerstand
        '
        Me.txt_IW_ParA_M_Stator_Widerstand.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txt_IW_ParA_M_Stator_Widerstand, "txt_IW_ParA_M_Stator_Widerstand")
        Me.txt_IW_ParA_M_Stator_Widerstand.Name = "txt_IW_ParA_M_Stator_Widerstand"
        Me.txt_IW_ParA_M_Stator_Widerstand.ReadOnly = True
        Me.txt_IW_ParA_M_Stator_Widerstand.ShortcutsEnabled = False
        Me.txt_IW_ParA_M_Stator_Widerstand.TabStop = False
        '
        'txt_IW_ParA_M_Motorschaltung
        '
        Me.txt_IW_ParA_M_Motorschaltung.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txt_IW_ParA_M_Motorschaltung, "txt_IW_ParA_M_Motorschaltung")
        Me.txt_IW_ParA_M_Motorschaltung.Name = "txt_IW_ParA_M_Motorschaltung"
        Me.txt_IW_ParA_M_Motorschaltung.ReadOnly = True
        Me.txt_IW_ParA_M_Motorschaltung.ShortcutsEnabled = False
        Me.txt_IW_ParA_M_Motorschaltung.TabStop = False
        '
        'txt_IW_ParA_M_cos_phi
        '
        Me.txt_IW_ParA_M_cos_phi.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txt_IW_ParA_M_cos_phi, "txt_IW_ParA_M_cos_phi")
        Me.txt_IW_ParA_M_cos_phi.Name = "txt_IW_ParA_M_cos_phi"
        Me.txt_IW_ParA_M_cos_phi.ReadOnly = True
        Me.txt_IW_ParA_M_cos_phi.ShortcutsEnabled = False
        Me.txt_IW_ParA_M_cos_phi.TabStop = False
        '
        'txt_IW_ParA_M_Nennleistung
        '
        Me.txt_IW_ParA_M_Nennleistung.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txt_IW_ParA_M_Nennleistung, "txt_IW_ParA_M_Nennleistung")
        Me.txt_IW_ParA_M_Nennleistung.Name = "txt_IW_ParA_M_Nennleistung"
        Me.txt_IW_ParA_M_Nennleistung.ReadOnly = True
        Me.txt_IW_ParA_M_Nennleistung.ShortcutsEnabled = False
        Me.txt_IW_ParA_M_Nennleistung.TabStop = False
        '
        'txt_IW_ParA_M_Nennspannung
        '
        Me.txt_IW_ParA_M_Nennspannung.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txt_IW_ParA_M_Nennspannung, "txt_IW_ParA_M_Nennspannung")
        Me.txt_IW_ParA_M_Nennspannung.Name = "txt_IW_ParA_M_Nennspannung"
        Me.txt_IW_ParA_M_Nennspannung.ReadOnly = True
        Me.txt_IW_ParA_M_Nennspannung.ShortcutsEnabled = False
        Me.txt_IW_ParA_M_Nennspannung.TabStop = False
        '
        'txt_IW_ParA_M_Nennstrom
        '
        Me.txt_IW_ParA_M_Nennstrom.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txt_IW_ParA_M_Nennstrom, "txt_IW_ParA_M_Nennstrom")
        Me.txt_IW_ParA_M_Nennstrom.Name = "txt_IW_ParA_M_Nennstrom"
        Me.txt_IW_ParA_M_Nennstrom.ReadOnly = True
        Me.txt_IW_ParA_M_Nennstrom.ShortcutsEnabled = False
        Me.txt_IW_ParA_M_Nennstrom.TabStop = False
        '
        'txt_IW_ParA_M_Nenndrehzahl
        '
        Me.txt_IW_ParA_M_Nenndrehzahl.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txt_IW_ParA_M_Nenndrehzahl, "txt_IW_ParA_M_Nenndrehzahl")
        Me.txt_IW_ParA_M_Nenndrehzahl.Name = "txt_IW_ParA_M_Nenndrehzahl"
        Me.txt_IW_ParA_M_Nenndrehzahl.ReadOnly = True
        Me.txt_IW_ParA_M_Nenndrehzahl.ShortcutsEnabled = False
        Me.txt_IW_ParA_M_Nenndrehzahl.TabStop = False
        '
        'txt_IW_ParA_M_Nennfrequenz
        '
        Me.txt_IW_ParA_M_Nennfrequenz.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txt_IW_ParA_M_Nennfrequenz, "txt_IW_ParA_M_Nennfrequenz")
        Me.txt_IW_ParA_M_Nennfrequenz.Name = "txt_IW_ParA_M_Nennfrequenz"
        Me.txt_IW_ParA_M_Nennfrequenz.ReadOnly = True
        Me.txt_IW_ParA_M_Nennfrequenz.ShortcutsEnabled = False
        Me.txt_IW_ParA_M_Nennfrequenz.TabStop = False
        '
        'txt_IW_ParA_Drehmoment
        '
        Me.txt_IW_ParA_Drehmoment.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txt_IW_ParA_Drehmoment, "txt_IW_ParA_Drehmoment")
        Me.txt_IW_ParA_Drehmoment.Name = "txt_IW_ParA_Drehmoment"
        Me.txt_IW_ParA_Drehmoment.ReadOnly = True
        Me.txt_IW_ParA_Drehmoment.ShortcutsEnabled = False
        Me.txt_IW_ParA_Drehmoment.TabStop = False
        '
        'txt_IW_ParA_max_Frequenz
        '
        Me.txt_IW_ParA_max_Frequenz.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txt_IW_ParA_max_Frequenz, "txt_IW_ParA_max_Frequenz")
        Me.txt_IW_ParA_max_Frequenz.Name = "txt_IW_ParA_max_Frequenz"
        Me.txt_IW_ParA_max_Frequenz.ReadOnly = True
        Me.txt_IW_ParA_max_Frequenz.ShortcutsEnabled = False
        Me.txt_IW_ParA_max_Frequenz.TabStop = False
        '
        'txt_IW_ParA_min_Frequenz
        '
        Me.txt_IW_ParA_min_Frequenz.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txt_IW_ParA_min_Frequenz, "txt_IW_ParA_min_Frequenz")
        Me.txt_IW_ParA_min_Frequenz.Name = "txt_IW_ParA_min_Frequenz"
        Me.txt_IW_ParA_min_Frequenz.ReadOnly = True
        Me.txt_IW_ParA_min_Frequenz.ShortcutsEnabled = False
        Me.txt_IW_ParA_min_Frequenz.TabStop = False
        '
        'txt_IW_ParA_max_Pos
        '
        Me.txt_IW_ParA_max_Pos.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txt_IW_ParA_max_Pos, "txt_IW_ParA_max_Pos")
        Me.txt_IW_ParA_max_Pos.ForeColor = System.Drawing.Color.Black
        Me.txt_IW_ParA_max_Pos.Name = "txt_IW_ParA_max_Pos"
        Me.txt_IW_ParA_max_Pos.ReadOnly = True
        Me.txt_IW_ParA_max_Pos.ShortcutsEnabled = False
        Me.txt_IW_ParA_max_Pos.TabStop = False
        '
        'txt_IW_ParA_min_Pos
        '
        Me.txt_IW_ParA_min_Pos.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txt_IW_ParA_min_Pos, "txt_IW_ParA_min_Pos")
        Me.txt_IW_ParA_min_Pos.Name = "txt_IW_ParA_min_Pos"
        Me.txt_IW_ParA_min_Pos.ReadOnly = True
        Me.txt_IW_ParA_min_Pos.ShortcutsEnabled = False
        Me.txt_IW_ParA_min_Pos.TabStop = False
        '
        'nud_ParA_Bremsenwiderstand_Chopper
        '
        resources.ApplyResources(Me.nud_ParA_Bremsenwiderstand_Chopper, "nud_ParA_Bremsenwiderstand_Chopper")
        Me.nud_ParA_Bremsenwiderstand_Chopper.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.nud_ParA_Bremsenwiderstand_Chopper.Name = "nud_ParA_Bremsenwiderstand_Chopper"
        Me.nud_ParA_Bremsenwiderstand_Chopper.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'nud_ParA_Bremsenwiderstand_Leistung
        '
        Me.nud_ParA_Bremsenwiderstand_Leistung.DecimalPlaces = 2
        resources.ApplyResources(Me.nud_ParA_Bremsenwiderstand_Leistung, "nud_ParA_Bremsenwiderstand_Leistung")
        Me.nud_ParA_Bremsenwiderstand_Leistung.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.nud_ParA_Bremsenwiderstand_Leistung.Name = "nud_ParA_Bremsenwiderstand_Leistung"
        '
        'lbl_ParA_Bremsen_Widerstand_Leistung
        '
        resources.ApplyResources(Me.lbl_ParA_Bremsen_Widerstand_Leistung, "lbl_ParA_Bremsen_Widerstand_Leistung")
        Me.lbl_ParA_Bremsen_Widerstand_Leistung.Name = "lbl_ParA_Bremsen_Widerstand_Leistung"
        '
        'nud_ParA_Bremsenwiderstand_Wert
        '
        resources.ApplyResources(Me.nud_ParA_Bremsenwiderstand_Wert, "nud_ParA_Bremsenwiderstand_Wert")
        Me.nud_ParA_Bremsenwiderstand_Wert.Maximum = New Decimal(New Integer() {400, 0, 0, 0})
        Me.nud_ParA_Bremsenwiderstand_Wert.Minimum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.nud_ParA_Bremsenwiderstand_Wert.Name = "nud_ParA_Bremsenwiderstand_Wert"
        Me.nud_ParA_Bremsenwiderstand_Wert.Value = New Decimal(New Integer() {120, 0, 0, 0})
        '
        'lbl_ParA_Bremsen_Widerstand_Wert
        '
        resources.ApplyResources(Me.lbl_ParA_Bremsen_Widerstand_Wert, "lbl_ParA_Bremsen_Widerstand_Wert")
        Me.lbl_ParA_Bremsen_Widerstand_Wert.Name = "lbl_ParA_Bremsen_Widerstand_Wert"
        '
        'nud_ParA_Geber_Motor_Untersetzung
        '
        resources.ApplyResources(Me.nud_ParA_Geber_Motor_Untersetzung, "nud_ParA_Geber_Motor_Untersetzung")
        Me.nud_ParA_Geber_Motor_Untersetzung.Maximum = New Decimal(New Integer() {65000, 0, 0, 0})
        Me.nud_ParA_Geber_Motor_Untersetzung.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nud_ParA_Geber_Motor_Untersetzung.Name = "nud_ParA_Geber_Motor_Untersetzung"
        Me.nud_ParA_Geber_Motor_Untersetzung.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nud_ParA_Geber_Motor_Uebersetzung
        '
        resources.ApplyResources(Me.nud_ParA_Geber_Motor_Uebersetzung, "nud_ParA_Geber_Motor_Uebersetzung")
        Me.nud_ParA_Geber_Motor_Uebersetzung.Maximum = New Decimal(New Integer() {65000, 0, 0, 0})
        Me.nud_ParA_Geber_Motor_Uebersetzung.Minimum = New Decimal(New Integer() {65000, 0, 0, -2147483648})
        Me.nud_ParA_Geber_Motor_Uebersetzung.Name = "nud_ParA_Geber_Motor_Uebersetzung"
        Me.nud_ParA_Geber_Motor_Uebersetzung.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nud_off_abs_max_pos
        '
        Me.nud_off_abs_max_pos.DecimalPlaces = 3
        resources.ApplyResources(Me.nud_off_abs_max_pos, "nud_off_abs_max_pos")
        Me.nud_off_abs_max_pos.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.nud_off_abs_max_pos.Name = "nud_off_abs_max_pos"
        Me.nud_off_abs_max_pos.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'lbl_ParA_max_Pos_Offeset
        '
        resources.ApplyResources(Me.lbl_ParA_max_Pos_Offeset, "lbl_ParA_max_Pos_Offeset")
        Me.lbl_ParA_max_Pos_Offeset.Name = "lbl_ParA_max_Pos_Offeset"
        '
        'nud_off_abs_min_pos
        '
        Me.nud_off_abs_min_pos.BackColor = System.Drawing.Color.White
        Me.nud_off_abs_min_pos.DecimalPlaces = 3
        resources.ApplyResources(Me.nud_off_abs_min_pos, "nud_off_abs_min_pos")
        Me.nud_off_abs_min_pos.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.nud_off_abs_min_pos.Name = "nud_off_abs_min_pos"
        Me.nud_off_abs_min_pos.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'lbl_ParA_min_Pos_offset
        '
        resources.ApplyResources(Me.lbl_ParA_min_Pos_offset, "lbl_ParA_min_Pos_offset")
        Me.lbl_ParA_min_Pos_offset.Name = "lbl_ParA_min_Pos_offset"
        '
        'cbo_ParA_Rotation_A_B
        '
        Me.cbo_ParA_Rotation_A_B.FormattingEnabled = True
        resources.ApplyResources(Me.cbo_ParA_Rotation_A_B, "cbo_ParA_Rotation_A_B")
        Me.cbo_ParA_Rotation_A_B.Name = "cbo_ParA_Rotation_A_B"
        '
        'lbl_ParA_Rotation_A_B
        '
        resources.ApplyResources(Me.lbl_ParA_Rotation_A_B, "lbl_ParA_Rotation_A_B")
        Me.lbl_ParA_Rotation_A_B.Name = "lbl_ParA_Rotation_A_B"
        '
        'nud_ParA_G_Untersetzung
        '
        resources.ApplyResources(Me.nud_ParA_G_Untersetzung, "nud_ParA_G_Untersetzung")
        Me.nud_ParA_G_Untersetzung.Maximum = New Decimal(New Integer() {65000, 0, 0, 0})
        Me.nud_ParA_G_Untersetzung.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nud_ParA_G_Untersetzung.Name = "nud_ParA_G_Untersetzung"
        Me.nud_ParA_G_Untersetzung.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nud_ParA_G_Uebersetzung
        '
        resources.ApplyResources(Me.nud_ParA_G_Uebersetzung, "nud_ParA_G_Uebersetzung")
        Me.nud_ParA_G_Uebersetzung.Maximum = New Decimal(New Integer() {65000, 0, 0, 0})
        Me.nud_ParA_G_Uebersetzung.Minimum = New Decimal(New Integer() {65000, 0, 0, -2147483648})
        Me.nud_ParA_G_Uebersetzung.Name = "nud_ParA_G_Uebersetzung"
        Me.nud_ParA_G_Uebersetzung.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lbl_ParA_G_Untersetzung
        '
        resources.ApplyResources(Me.lbl_ParA_G_Untersetzung, "lbl_ParA_G_Untersetzung")
        Me.lbl_ParA_G_Untersetzung.Name = "lbl_ParA_G_Untersetzung"
        '
        'lbl_ParA_G_Uebersetzung
        '
        resources.ApplyResources(Me.lbl_ParA_G_Uebersetzung, "lbl_ParA_G_Uebersetzung")
        Me.lbl_ParA_G_Uebersetzung.Name = "lbl_ParA_G_Uebersetzung"
        '
        'gb_AdditionalFunctions
        '
        Me.gb_AdditionalFunctions.Controls.Add(Me.lbl_type_of_FC)
        Me.gb_AdditionalFunctions.Controls.Add(Me.cb_FC_535E)
        Me.gb_AdditionalFunctions.Controls.Add(Me.cb_FC_205E)
        Me.gb_AdditionalFunctions.Controls.Add(Me.tb_Type_of_FC)
        Me.gb_AdditionalFunctions.Controls.Add(Me.cb_Bus_Controlled)
        Me.gb_AdditionalFunctions.Controls.Add(Me.tb_IW_Type_FC_P999)
        Me.gb_AdditionalFunctions.Controls.Add(Me.tb_IW_Type_FC_P744)
        Me.gb_AdditionalFunctions.Controls.Add(Me.cb_option_Digital_Output_In_Position)
        Me.gb_AdditionalFunctions.Controls.Add(Me.cb_option_Digital_Output_Error)
        Me.gb_AdditionalFunctions.Controls.Add(Me.cb_option_analog_output)
        Me.gb_AdditionalFunctions.Controls.Add(Me.cb_encoder_on_motor_shaft)
        Me.gb_AdditionalFunctions.Controls.Add(Me.cb_option_slow_motion)
        Me.gb_AdditionalFunctions.Controls.Add(Me.cb_option_2_DO)
        Me.gb_AdditionalFunctions.Controls.Add(Me.cb_option_trust)
        Me.gb_AdditionalFunctions.Controls.Add(Me.cb_option_acceleration)
        Me.gb_AdditionalFunctions.Controls.Add(Me.cb_option_speed)
        Me.gb_AdditionalFunctions.Controls.Add(Me.cb_analog_setpoint)
        Me.gb_AdditionalFunctions.Controls.Add(Me.cbt_Reset_Encoder)
        Me.gb_AdditionalFunctions.Controls.Add(Me.cb_trust_controlled)
        Me.gb_AdditionalFunctions.Controls.Add(Me.cbt_Werkseinstellung_programmieren)
        Me.gb_AdditionalFunctions.Controls.Add(Me.cb_8_prog_positions)
        Me.gb_AdditionalFunctions.Controls.Add(Me.lb_Error)
        Me.gb_AdditionalFunctions.Controls.Add(Me.lb_In_Positon)
        Me.gb_AdditionalFunctions.Controls.Add(Me.cb_2_prog_positions)
        resources.ApplyResources(Me.gb_AdditionalFunctions, "gb_AdditionalFunctions")
        Me.gb_AdditionalFunctions.Name = "gb_AdditionalFunctions"
        Me.gb_AdditionalFunctions.TabStop = False
        '
        'lbl_type_of_FC
        '
        resources.ApplyResources(Me.lbl_type_of_FC, "lbl_type_of_FC")
        Me.lbl_type_of_FC.Name = "lbl_type_of_FC"
        '
        'cb_FC_535E
        '
        resources.ApplyResources(Me.cb_FC_535E, "cb_FC_535E")
        Me.cb_FC_535E.Name = "cb_FC_535E"
        Me.cb_FC_535E.UseVisualStyleBackColor = True
        '
        'cb_FC_205E
        '
        resources.ApplyResources(Me.cb_FC_205E, "cb_FC_205E")
        Me.cb_FC_205E.Name = "cb_FC_205E"
        Me.cb_FC_205E.UseVisualStyleBackColor = True
        '
        'tb_Type_of_FC
        '
        Me.tb_Type_of_FC.BackColor = System.Drawing.Color.LightGray
        Me.tb_Type_of_FC.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.tb_Type_of_FC, "tb_Type_of_FC")
        Me.tb_Type_of_FC.Name = "tb_Type_of_FC"
        Me.tb_Type_of_FC.ReadOnly = True
        Me.tb_Type_of_FC.ShortcutsEnabled = False
        Me.tb_Type_of_FC.TabStop = False
        '
        'cb_Bus_Controlled
        '
        resources.ApplyResources(Me.cb_Bus_Controlled, "cb_Bus_Controlled")
        Me.cb_Bus_Controlled.Name = "cb_Bus_Controlled"
        Me.cb_Bus_Controlled.UseVisualStyleBackColor = True
        '
        'cb_option_Digital_Output_In_Position
        '
        resources.ApplyResources(Me.cb_option_Digital_Output_In_Position, "cb_option_Digital_Output_In_Position")
        Me.cb_option_Digital_Output_In_Position.Name = "cb_option_Digital_Output_In_Position"
        Me.cb_option_Digital_Output_In_Position.UseVisualStyleBackColor = True
        '
        'cb_option_Digital_Output_Error
        '
        resources.ApplyResources(Me.cb_option_Digital_Output_Error, "cb_option_Digital_Output_Error")
        Me.cb_option_Digital_Output_Error.Name = "cb_option_Digital_Output_Error"
        Me.cb_option_Digital_Output_Error.UseVisualStyleBackColor = True
        '
        'cb_option_analog_output
        '
        resources.ApplyResources(Me.cb_option_analog_output, "cb_option_analog_output")
        Me.cb_option_analog_output.Name = "cb_option_analog_output"
        Me.cb_option_analog_output.UseVisualStyleBackColor = True
        '
        'cb_encoder_on_motor_shaft
        '
        resources.ApplyResources(Me.cb_encoder_on_motor_shaft, "cb_encoder_on_motor_shaft")
        Me.cb_encoder_on_motor_shaft.CausesValidation = False
        Me.cb_encoder_on_motor_shaft.Checked = True
        Me.cb_encoder_on_motor_shaft.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cb_encoder_on_motor_shaft.Name = "cb_encoder_on_motor_shaft"
        Me.cb_encoder_on_motor_shaft.UseVisualStyleBackColor = True
        '
        'cb_option_slow_motion
        '
        resources.ApplyResources(Me.cb_option_slow_motion, "cb_option_slow_motion")
        Me.cb_option_slow_motion.Name = "cb_option_slow_motion"
        Me.cb_option_slow_motion.UseVisualStyleBackColor = True
        '
        'cb_option_2_DO
        '
        resources.ApplyResources(Me.cb_option_2_DO, "cb_option_2_DO")
        Me.cb_option_2_DO.Name = "cb_option_2_DO"
        Me.cb_option_2_DO.UseVisualStyleBackColor = True
        '
        'cb_option_trust
        '
        resources.ApplyResources(Me.cb_option_trust, "cb_option_trust")
        Me.cb_option_trust.Name = "cb_option_trust"
        Me.cb_option_trust.UseMnemonic = False
        Me.cb_option_trust.UseVisualStyleBackColor = True
        '
        'cb_option_acceleration
        '
        resources.ApplyResources(Me.cb_option_acceleration, "cb_option_acceleration")
        Me.cb_option_acceleration.Name = "cb_option_acceleration"
        Me.cb_option_acceleration.UseVisualStyleBackColor = True
        '
        'cb_option_speed
        '
        resources.ApplyResources(Me.cb_option_speed, "cb_option_speed")
        Me.cb_option_speed.Name = "cb_option_speed"
        Me.cb_option_speed.UseVisualStyleBackColor = True
        '
        'cb_analog_setpoint
        '
        resources.ApplyResources(Me.cb_analog_setpoint, "cb_analog_setpoint")
        Me.cb_analog_setpoint.Name = "cb_analog_setpoint"
        Me.cb_analog_setpoint.UseVisualStyleBackColor = True
        '
        'cbt_Reset_Encoder
        '
        resources.ApplyResources(Me.cbt_Reset_Encoder, "cbt_Reset_Encoder")
    End Sub
End Class
