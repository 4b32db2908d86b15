Partial Class frm_WelletraTool
    Inherits System.Windows.Forms.Form

    'WICHTIG: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_WelletraTool))
        Me.pg_Errors.Controls.Add(Me.txt_IW_Stoerung_Letzte_2)
        Me.pg_Errors.Controls.Add(Me.txt_IW_Stoerung_Letzte_1)
        Me.pg_Errors.Controls.Add(Me.txt_IW_Stoerung_Grund_Einschaltsperre)
        Me.pg_Errors.Controls.Add(Me.txt_IW_Warnung_aktuell)
        Me.pg_Errors.Controls.Add(Me.txt_IW_Stoerung_aktuell)
        Me.pg_Errors.Controls.Add(Me.lbl_Stoerung_Letzte_5)
        Me.pg_Errors.Controls.Add(Me.lbl_Errors)
        Me.pg_Errors.Controls.Add(Me.lbl_Stoerung_Letzte_4)
        Me.pg_Errors.Controls.Add(Me.lbl_Stoerung_Letzte_3)
        Me.pg_Errors.Controls.Add(Me.lbl_Stoerung_Letzte_2)
        Me.pg_Errors.Controls.Add(Me.lbl_Stoerung_Letzte_1)
        Me.pg_Errors.Controls.Add(Me.lbl_Stoerung_Grund_Einschaltsperre)
        Me.pg_Errors.Controls.Add(Me.lbl_Warnung_aktuell)
        Me.pg_Errors.Controls.Add(Me.lbl_Stoerung_aktuell)
        resources.ApplyResources(Me.pg_Errors, "pg_Errors")
        Me.pg_Errors.Name = "pg_Errors"
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.Name = "Label12"
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.Name = "Label11"
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.Name = "Label10"
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.Name = "Label9"
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Name = "Label8"
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Name = "Label7"
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        Me.txt_P_Set_LF_5.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txt_P_Set_LF_5, "txt_P_Set_LF_5")
        Me.txt_P_Set_LF_5.Name = "txt_P_Set_LF_5"
        Me.txt_P_Set_LF_5.ReadOnly = True
        Me.txt_P_Set_LF_5.ShortcutsEnabled = False
        Me.txt_P_Set_LF_5.TabStop = False
        Me.txt_P_Set_LF_4.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txt_P_Set_LF_4, "txt_P_Set_LF_4")
        Me.txt_P_Set_LF_4.Name = "txt_P_Set_LF_4"
        Me.txt_P_Set_LF_4.ReadOnly = True
        Me.txt_P_Set_LF_4.ShortcutsEnabled = False
        Me.txt_P_Set_LF_4.TabStop = False
        Me.txt_P_Set_LF_3.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txt_P_Set_LF_3, "txt_P_Set_LF_3")
        Me.txt_P_Set_LF_3.Name = "txt_P_Set_LF_3"
        Me.txt_P_Set_LF_3.ReadOnly = True
        Me.txt_P_Set_LF_3.ShortcutsEnabled = False
        Me.txt_P_Set_LF_3.TabStop = False
        Me.txt_P_Set_LF_2.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txt_P_Set_LF_2, "txt_P_Set_LF_2")
        Me.txt_P_Set_LF_2.Name = "txt_P_Set_LF_2"
        Me.txt_P_Set_LF_2.ReadOnly = True
        Me.txt_P_Set_LF_2.ShortcutsEnabled = False
        Me.txt_P_Set_LF_2.TabStop = False
        Me.txt_P_Set_LF_1.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txt_P_Set_LF_1, "txt_P_Set_LF_1")
        Me.txt_P_Set_LF_1.Name = "txt_P_Set_LF_1"
        Me.txt_P_Set_LF_1.ReadOnly = True
        Me.txt_P_Set_LF_1.ShortcutsEnabled = False
        Me.txt_P_Set_LF_1.TabStop = False
        Me.txt_Voltage_IC_LF_5.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txt_Voltage_IC_LF_5, "txt_Voltage_IC_LF_5")
        Me.txt_Voltage_IC_LF_5.Name = "txt_Voltage_IC_LF_5"
        Me.txt_Voltage_IC_LF_5.ReadOnly = True
        Me.txt_Voltage_IC_LF_5.ShortcutsEnabled = False
        Me.txt_Voltage_IC_LF_5.TabStop = False
        Me.txt_Voltage_IC_LF_4.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txt_Voltage_IC_LF_4, "txt_Voltage_IC_LF_4")
        Me.txt_Voltage_IC_LF_4.Name = "txt_Voltage_IC_LF_4"
        Me.txt_Voltage_IC_LF_4.ReadOnly = True
        Me.txt_Voltage_IC_LF_4.ShortcutsEnabled = False
        Me.txt_Voltage_IC_LF_4.TabStop = False
        Me.txt_Voltage_IC_LF_3.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txt_Voltage_IC_LF_3, "txt_Voltage_IC_LF_3")
        Me.txt_Voltage_IC_LF_3.Name = "txt_Voltage_IC_LF_3"
        Me.txt_Voltage_IC_LF_3.ReadOnly = True
        Me.txt_Voltage_IC_LF_3.ShortcutsEnabled = False
        Me.txt_Voltage_IC_LF_3.TabStop = False
        Me.txt_Voltage_IC_LF_2.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txt_Voltage_IC_LF_2, "txt_Voltage_IC_LF_2")
        Me.txt_Voltage_IC_LF_2.Name = "txt_Voltage_IC_LF_2"
        Me.txt_Voltage_IC_LF_2.ReadOnly = True
        Me.txt_Voltage_IC_LF_2.ShortcutsEnabled = False
        Me.txt_Voltage_IC_LF_2.TabStop = False
        Me.txt_Voltage_IC_LF_1.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txt_Voltage_IC_LF_1, "txt_Voltage_IC_LF_1")
        Me.txt_Voltage_IC_LF_1.Name = "txt_Voltage_IC_LF_1"
        Me.txt_Voltage_IC_LF_1.ReadOnly = True
        Me.txt_Voltage_IC_LF_1.ShortcutsEnabled = False
        Me.txt_Voltage_IC_LF_1.TabStop = False
        Me.txt_freq_LF_5.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txt_freq_LF_5, "txt_freq_LF_5")
        Me.txt_freq_LF_5.Name = "txt_freq_LF_5"
        Me.txt_freq_LF_5.ReadOnly = True
        Me.txt_freq_LF_5.ShortcutsEnabled = False
        Me.txt_freq_LF_5.TabStop = False
        Me.txt_freq_LF_4.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txt_freq_LF_4, "txt_freq_LF_4")
        Me.txt_freq_LF_4.Name = "txt_freq_LF_4"
        Me.txt_freq_LF_4.ReadOnly = True
        Me.txt_freq_LF_4.ShortcutsEnabled = False
        Me.txt_freq_LF_4.TabStop = False
        Me.txt_freq_LF_3.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txt_freq_LF_3, "txt_freq_LF_3")
        Me.txt_freq_LF_3.Name = "txt_freq_LF_3"
        Me.txt_freq_LF_3.ReadOnly = True
        Me.txt_freq_LF_3.ShortcutsEnabled = False
        Me.txt_freq_LF_3.TabStop = False
        Me.txt_freq_LF_2.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txt_freq_LF_2, "txt_freq_LF_2")
        Me.txt_freq_LF_2.Name = "txt_freq_LF_2"
        Me.txt_freq_LF_2.ReadOnly = True
        Me.txt_freq_LF_2.ShortcutsEnabled = False
        Me.txt_freq_LF_2.TabStop = False
        Me.txt_freq_LF_1.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txt_freq_LF_1, "txt_freq_LF_1")
        Me.txt_freq_LF_1.Name = "txt_freq_LF_1"
        Me.txt_freq_LF_1.ReadOnly = True
        Me.txt_freq_LF_1.ShortcutsEnabled = False
        Me.txt_freq_LF_1.TabStop = False
        Me.txt_Current_LF_5.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txt_Current_LF_5, "txt_Current_LF_5")
        Me.txt_Current_LF_5.Name = "txt_Current_LF_5"
        Me.txt_Current_LF_5.ReadOnly = True
        Me.txt_Current_LF_5.ShortcutsEnabled = False
        Me.txt_Current_LF_5.TabStop = False
        Me.txt_Current_LF_4.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txt_Current_LF_4, "txt_Current_LF_4")
        Me.txt_Current_LF_4.Name = "txt_Current_LF_4"
        Me.txt_Current_LF_4.ReadOnly = True
        Me.txt_Current_LF_4.ShortcutsEnabled = False
        Me.txt_Current_LF_4.TabStop = False
        Me.txt_Current_LF_3.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txt_Current_LF_3, "txt_Current_LF_3")
        Me.txt_Current_LF_3.Name = "txt_Current_LF_3"
        Me.txt_Current_LF_3.ReadOnly = True
        Me.txt_Current_LF_3.ShortcutsEnabled = False
        Me.txt_Current_LF_3.TabStop = False
        Me.txt_Current_LF_2.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txt_Current_LF_2, "txt_Current_LF_2")
        Me.txt_Current_LF_2.Name = "txt_Current_LF_2"
        Me.txt_Current_LF_2.ReadOnly = True
        Me.txt_Current_LF_2.ShortcutsEnabled = False
        Me.txt_Current_LF_2.TabStop = False
        Me.txt_Current_LF_1.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txt_Current_LF_1, "txt_Current_LF_1")
        Me.txt_Current_LF_1.Name = "txt_Current_LF_1"
        Me.txt_Current_LF_1.ReadOnly = True
        Me.txt_Current_LF_1.ShortcutsEnabled = False
        Me.txt_Current_LF_1.TabStop = False
        Me.txt_Voltage_LF_5.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txt_Voltage_LF_5, "txt_Voltage_LF_5")
        Me.txt_Voltage_LF_5.Name = "txt_Voltage_LF_5"
        Me.txt_Voltage_LF_5.ReadOnly = True
        Me.txt_Voltage_LF_5.ShortcutsEnabled = False
        Me.txt_Voltage_LF_5.TabStop = False
        Me.txt_Voltage_LF_4.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txt_Voltage_LF_4, "txt_Voltage_LF_4")
        Me.txt_Voltage_LF_4.Name = "txt_Voltage_LF_4"
        Me.txt_Voltage_LF_4.ReadOnly = True
        Me.txt_Voltage_LF_4.ShortcutsEnabled = False
        Me.txt_Voltage_LF_4.TabStop = False
        Me.txt_Voltage_LF_3.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txt_Voltage_LF_3, "txt_Voltage_LF_3")
        Me.txt_Voltage_LF_3.Name = "txt_Voltage_LF_3"
        Me.txt_Voltage_LF_3.ReadOnly = True
        Me.txt_Voltage_LF_3.ShortcutsEnabled = False
        Me.txt_Voltage_LF_3.TabStop = False
        Me.txt_Voltage_LF_2.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txt_Voltage_LF_2, "txt_Voltage_LF_2")
        Me.txt_Voltage_LF_2.Name = "txt_Voltage_LF_2"
        Me.txt_Voltage_LF_2.ReadOnly = True
        Me.txt_Voltage_LF_2.ShortcutsEnabled = False
        Me.txt_Voltage_LF_2.TabStop = False
        Me.txt_Voltage_LF_1.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txt_Voltage_LF_1, "txt_Voltage_LF_1")
        Me.txt_Voltage_LF_1.Name = "txt_Voltage_LF_1"
        Me.txt_Voltage_LF_1.ReadOnly = True
        Me.txt_Voltage_LF_1.ShortcutsEnabled = False
        Me.txt_Voltage_LF_1.TabStop = False
        Me.txt_IW_Stoerung_Letzte_5.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txt_IW_Stoerung_Letzte_5, "txt_IW_Stoerung_Letzte_5")
        Me.txt_IW_Stoerung_Letzte_5.Name = "txt_IW_Stoerung_Letzte_5"
        Me.txt_IW_Stoerung_Letzte_5.ReadOnly = True
        Me.txt_IW_Stoerung_Letzte_5.ShortcutsEnabled = False
        Me.txt_IW_Stoerung_Letzte_5.TabStop = False
        Me.txt_IW_Stoerung_Letzte_4.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txt_IW_Stoerung_Letzte_4, "txt_IW_Stoerung_Letzte_4")
        Me.txt_IW_Stoerung_Letzte_4.Name = "txt_IW_Stoerung_Letzte_4"
        Me.txt_IW_Stoerung_Letzte_4.ReadOnly = True
        Me.txt_IW_Stoerung_Letzte_4.ShortcutsEnabled = False
        Me.txt_IW_Stoerung_Letzte_4.TabStop = False
        Me.txt_IW_Stoerung_Letzte_3.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txt_IW_Stoerung_Letzte_3, "txt_IW_Stoerung_Letzte_3")
        Me.txt_IW_Stoerung_Letzte_3.Name = "txt_IW_Stoerung_Letzte_3"
        Me.txt_IW_Stoerung_Letzte_3.ReadOnly = True
        Me.txt_IW_Stoerung_Letzte_3.ShortcutsEnabled = False
        Me.txt_IW_Stoerung_Letzte_3.TabStop = False
        Me.txt_IW_Stoerung_Letzte_2.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txt_IW_Stoerung_Letzte_2, "txt_IW_Stoerung_Letzte_2")
        Me.txt_IW_Stoerung_Letzte_2.Name = "txt_IW_Stoerung_Letzte_2"
        Me.txt_IW_Stoerung_Letzte_2.ReadOnly = True
        Me.txt_IW_Stoerung_Letzte_2.ShortcutsEnabled = False
        Me.txt_IW_Stoerung_Letzte_2.TabStop = False
        Me.txt_IW_Stoerung_Letzte_1.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txt_IW_Stoerung_Letzte_1, "txt_IW_Stoerung_Letzte_1")
        Me.txt_IW_Stoerung_Letzte_1.Name = "txt_IW_Stoerung_Letzte_1"
        Me.txt_IW_Stoerung_Letzte_1.ReadOnly = True
        Me.txt_IW_Stoerung_Letzte_1.ShortcutsEnabled = False
        Me.txt_IW_Stoerung_Letzte_1.TabStop = False
        Me.txt_IW_Stoerung_Grund_Einschaltsperre.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txt_IW_Stoerung_Grund_Einschaltsperre, "txt_IW_Stoerung_Grund_Einschaltsperre")
        Me.txt_IW_Stoerung_Grund_Einschaltsperre.Name = "txt_IW_Stoerung_Grund_Einschaltsperre"
        Me.txt_IW_Stoerung_Grund_Einschaltsperre.ReadOnly = True
        Me.txt_IW_Stoerung_Grund_Einschaltsperre.ShortcutsEnabled = False
        Me.txt_IW_Stoerung_Grund_Einschaltsperre.TabStop = False
        Me.txt_IW_Warnung_aktuell.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txt_IW_Warnung_aktuell, "txt_IW_Warnung_aktuell")
        Me.txt_IW_Warnung_aktuell.Name = "txt_IW_Warnung_aktuell"
        Me.txt_IW_Warnung_aktuell.ReadOnly = True
        Me.txt_IW_Warnung_aktuell.ShortcutsEnabled = False
        Me.txt_IW_Warnung_aktuell.TabStop = False
        Me.txt_IW_Stoerung_aktuell.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txt_IW_Stoerung_aktuell, "txt_IW_Stoerung_aktuell")
        Me.txt_IW_Stoerung_aktuell.Name = "txt_IW_Stoerung_aktuell"
        Me.txt_IW_Stoerung_aktuell.ReadOnly = True
        Me.txt_IW_Stoerung_aktuell.ShortcutsEnabled = False
        Me.txt_IW_Stoerung_aktuell.TabStop = False
        resources.ApplyResources(Me.lbl_Stoerung_Letzte_5, "lbl_Stoerung_Letzte_5")
        Me.lbl_Stoerung_Letzte_5.Name = "lbl_Stoerung_Letzte_5"
        resources.ApplyResources(Me.lbl_Errors, "lbl_Errors")
        Me.lbl_Errors.Name = "lbl_Errors"
        resources.ApplyResources(Me.lbl_Stoerung_Letzte_4, "lbl_Stoerung_Letzte_4")
        Me.lbl_Stoerung_Letzte_4.Name = "lbl_Stoerung_Letzte_4"
        resources.ApplyResources(Me.lbl_Stoerung_Letzte_3, "lbl_Stoerung_Letzte_3")
        Me.lbl_Stoerung_Letzte_3.Name = "lbl_Stoerung_Letzte_3"
        resources.ApplyResources(Me.lbl_Stoerung_Letzte_2, "lbl_Stoerung_Letzte_2")
        Me.lbl_Stoerung_Letzte_2.Name = "lbl_Stoerung_Letzte_2"
        resources.ApplyResources(Me.lbl_Stoerung_Letzte_1, "lbl_Stoerung_Letzte_1")
        Me.lbl_Stoerung_Letzte_1.Name = "lbl_Stoerung_Letzte_1"
        resources.ApplyResources(Me.lbl_Stoerung_Grund_Einschaltsperre, "lbl_Stoerung_Grund_Einschaltsperre")
        Me.lbl_Stoerung_Grund_Einschaltsperre.Name = "lbl_Stoerung_Grund_Einschaltsperre"
        resources.ApplyResources(Me.lbl_Warnung_aktuell, "lbl_Warnung_aktuell")
        Me.lbl_Warnung_aktuell.Name = "lbl_Warnung_aktuell"
        resources.ApplyResources(Me.lbl_Stoerung_aktuell, "lbl_Stoerung_aktuell")
        Me.lbl_Stoerung_aktuell.Name = "lbl_Stoerung_aktuell"
        'pg_Help
        Me.pg_Help.BackColor = System.Drawing.Color.LightGray
        Me.pg_Help.Controls.Add(Me.Label61)
        Me.pg_Help.Controls.Add(Me.Label60)
        Me.pg_Help.Controls.Add(Me.Label59)
        Me.pg_Help.Controls.Add(Me.Label58)
        Me.pg_Help.Controls.Add(Me.Label57)
        Me.pg_Help.Controls.Add(Me.Label56)
        Me.pg_Help.Controls.Add(Me.Label55)
        Me.pg_Help.Controls.Add(Me.Label54)
        Me.pg_Help.Controls.Add(Me.Label53)
        Me.pg_Help.Controls.Add(Me.Label52)
        Me.pg_Help.Controls.Add(Me.Label42)
        Me.pg_Help.Controls.Add(Me.Label43)
        Me.pg_Help.Controls.Add(Me.Label44)
        Me.pg_Help.Controls.Add(Me.Label45)
        Me.pg_Help.Controls.Add(Me.Label46)
        Me.pg_Help.Controls.Add(Me.Label47)
        Me.pg_Help.Controls.Add(Me.Label48)
        Me.pg_Help.Controls.Add(Me.Label49)
        Me.pg_Help.Controls.Add(Me.Label50)
        Me.pg_Help.Controls.Add(Me.Label51)
        Me.pg_Help.Controls.Add(Me.TextBox61)
        Me.pg_Help.Controls.Add(Me.TextBox52)
        Me.pg_Help.Controls.Add(Me.TextBox53)
        Me.pg_Help.Controls.Add(Me.TextBox54)
        Me.pg_Help.Controls.Add(Me.TextBox55)
        Me.pg_Help.Controls.Add(Me.TextBox56)
        Me.pg_Help.Controls.Add(Me.TextBox57)
        Me.pg_Help.Controls.Add(Me.TextBox58)
        Me.pg_Help.Controls.Add(Me.TextBox59)
        Me.pg_Help.Controls.Add(Me.TextBox60)
        Me.pg_Help.Controls.Add(Me.TextBox51)
        Me.pg_Help.Controls.Add(Me.TextBox43)
        Me.pg_Help.Controls.Add(Me.TextBox44)
        Me.pg_Help.Controls.Add(Me.TextBox45)
        Me.pg_Help.Controls.Add(Me.TextBox46)
        Me.pg_Help.Controls.Add(Me.TextBox47)
        Me.pg_Help.Controls.Add(Me.TextBox48)
        Me.pg_Help.Controls.Add(Me.TextBox49)
        Me.pg_Help.Controls.Add(Me.TextBox50)
        Me.pg_Help.Controls.Add(Me.TextBox39)
        Me.pg_Help.Controls.Add(Me.TextBox40)
        Me.pg_Help.Controls.Add(Me.TextBox41)
        Me.pg_Help.Controls.Add(Me.TextBox42)
        Me.pg_Help.Controls.Add(Me.TextBox32)
        Me.pg_Help.Controls.Add(Me.TextBox33)
        Me.pg_Help.Controls.Add(Me.TextBox34)
        Me.pg_Help.Controls.Add(Me.TextBox35)
        Me.pg_Help.Controls.Add(Me.TextBox36)
        Me.pg_Help.Controls.Add(Me.TextBox37)
        Me.pg_Help.Controls.Add(Me.TextBox38)
        Me.pg_Help.Controls.Add(Me.TextBox31)
        Me.pg_Help.Controls.Add(Me.TextBox30)
        Me.pg_Help.Controls.Add(Me.TextBox26)
        Me.pg_Help.Controls.Add(Me.TextBox27)
        Me.pg_Help.Controls.Add(Me.TextBox28)
        Me.pg_Help.Controls.Add(Me.TextBox29)
        Me.pg_Help.Controls.Add(Me.TextBox22)
        Me.pg_Help.Controls.Add(Me.TextBox23)
        Me.pg_Help.Controls.Add(Me.TextBox24)
        Me.pg_Help.Controls.Add(Me.TextBox25)
        Me.pg_Help.Controls.Add(Me.tb_Max_Pos)
        Me.pg_Help.Controls.Add(Me.TextBox18)
        Me.pg_Help.Controls.Add(Me.TextBox19)
        Me.pg_Help.Controls.Add(Me.TextBox20)
        Me.pg_Help.Controls.Add(Me.TextBox21)
        Me.pg_Help.Controls.Add(Me.tb_Max_Pos_Offset)
        Me.pg_Help.Controls.Add(Me.tb_Min_Pos_Offset)
        Me.pg_Help.Controls.Add(Me.tb_Min_Pos)
        Me.pg_Help.Controls.Add(Me.TextBox12)
        Me.pg_Help.Controls.Add(Me.TextBox13)
        Me.pg_Help.Controls.Add(Me.TextBox14)
        Me.pg_Help.Controls.Add(Me.TextBox15)
        Me.pg_Help.Controls.Add(Me.TextBox16)
        Me.pg_Help.Controls.Add(Me.TextBox8)
        Me.pg_Help.Controls.Add(Me.txt_Prog_FC_Version)
        Me.pg_Help.Controls.Add(Me.txt_Type_FC_Online)
        Me.pg_Help.Controls.Add(Me.TextBox5)
        Me.pg_Help.Controls.Add(Me.TextBox4)
        Me.pg_Help.Controls.Add(Me.TextBox3)
        Me.pg_Help.Controls.Add(Me.TextBox2)
        Me.pg_Help.Controls.Add(Me.TextBox1)
        Me.pg_Help.Controls.Add(Me.tb_69)
        Me.pg_Help.Controls.Add(Me.tb_68)
        Me.pg_Help.Controls.Add(Me.tb_67)
        Me.pg_Help.Controls.Add(Me.tb_66)
        Me.pg_Help.Controls.Add(Me.tb_65)
        Me.pg_Help.Controls.Add(Me.tb_64)
        Me.pg_Help.Controls.Add(Me.txt_IW_PME_Star_Delta_Wiring)
        Me.pg_Help.Controls.Add(Me.tb_Statuswort)
        Me.pg_Help.Controls.Add(Me.tb_Analogausgang_Drehsinn)
        Me.pg_Help.Controls.Add(Me.tb_Analogausgang_Wertebereich)
        Me.pg_Help.Controls.Add(Me.tb_Schaltpunkt_Relais2_Pin9)
        Me.pg_Help.Controls.Add(Me.tb_Schaltpunkt_Relais1_Pin8)
        Me.pg_Help.Controls.Add(Me.tb_Schaltpunkt_Out2_SC_Pin11)
        Me.pg_Help.Controls.Add(Me.tb_Schaltpunkt_Out1_SC_Pin10)
        Me.pg_Help.Controls.Add(Me.tb_Offset_absolut_max_Pos)
        Me.pg_Help.Controls.Add(Me.tb_Offset_absolut_min_Pos)
        Me.pg_Help.Controls.Add(Me.tb_TordaRio_Version_Option)
        Me.pg_Help.Controls.Add(Me.tb_Reserve_54)
        Me.pg_Help.Controls.Add(Me.tb_Reserve_53)
        Me.pg_Help.Controls.Add(Me.tb_Reserve_52)
        Me.pg_Help.Controls.Add(Me.tb_Software_Version_EPS_Can)
        Me.pg_Help.Controls.Add(Me.tb_Serien_Nr_EPS_Can)
        Me.pg_Help.Controls.Add(Me.tb_Fehlermeldung)
        Me.pg_Help.Controls.Add(Me.tb_max_Pos_ueberschritten)
        Me.pg_Help.Controls.Add(Me.tb_min_Pos_unterschritten)
        Me.pg_Help.Controls.Add(Me.tb_Anzahl_Pos_Ausgefahren_erreicht)
        Me.pg_Help.Controls.Add(Me.tb_Anzahl_Pos_Eingefahren_erreicht)
        Me.pg_Help.Controls.Add(Me.tb_Reserve44)
        Me.pg_Help.Controls.Add(Me.tb_Anzahl_Umdrehungen_10000000)
        Me.pg_Help.Controls.Add(Me.tb_Anzahl_Umdrehungen_1000)
        Me.pg_Help.Controls.Add(Me.tb_Betriebstunden_in_Betrieb)
        Me.pg_Help.Controls.Add(Me.tb_Betriebsstunden_EPS)
        Me.pg_Help.Controls.Add(Me.tb_Drehung_91_100P_Hub)
        Me.pg_Help.Controls.Add(Me.tb_Drehung_81_90P_Hub)
        Me.pg_Help.Controls.Add(Me.tb_Drehung_71_80P_Hub)
        Me.pg_Help.Controls.Add(Me.tb_Drehung_61_70P_Hub)
        Me.pg_Help.Controls.Add(Me.tb_Drehung_51_60P_Hub)
        Me.pg_Help.Controls.Add(Me.tb_Drehung_41_50P_Hub)
        Me.pg_Help.Controls.Add(Me.tb_Drehung_31_40P_Hub)
        Me.pg_Help.Controls.Add(Me.tb_Drehung_21_30P_Hub)
        Me.pg_Help.Controls.Add(Me.tb_Drehung_11_20P_Hub)
        Me.pg_Help.Controls.Add(Me.tb_Drehung_1_10P_Hub)
        Me.pg_Help.Controls.Add(Me.txt_Voltage_Ext_Aout2)
        Me.pg_Help.Controls.Add(Me.txt_Voltage_Ext_Aout1)
        Me.pg_Help.Controls.Add(Me.txt_Voltage_Ext_AIN2)
        Me.pg_Help.Controls.Add(Me.txt_Voltage_Ext_AIN1)
        Me.pg_Help.Controls.Add(Me.txt_Voltage_Pot2)
        Me.pg_Help.Controls.Add(Me.txt_Voltage_Pot1)
        Me.pg_Help.Controls.Add(Me.txt_IW_Digitale_Eingaenge_DIN4)
        Me.pg_Help.Controls.Add(Me.txt_IW_Digitale_Eingaenge)
        Me.pg_Help.Controls.Add(Me.txt_IW_Digitale_Eingaenge_DIN1)
        Me.pg_Help.Controls.Add(Me.txt_IW_Digitale_Eingaenge_DIN2)
        Me.pg_Help.Controls.Add(Me.txt_IW_Digitale_Eingaenge_DIN3)
        Me.pg_Help.Controls.Add(Me.txt_IW_Digitale_Eingaenge_DIN5)
        Me.pg_Help.Controls.Add(Me.txt_IW_Digitale_Eingaenge_DIN6)
        Me.pg_Help.Controls.Add(Me.txt_IW_Digitale_Eingaenge_DIN7)
        Me.pg_Help.Controls.Add(Me.txt_IW_Digitale_Eingaenge_DIN8)
        Me.pg_Help.Controls.Add(Me.txt_IW_Digitale_Ausgaenge_DOUT8)
        Me.pg_Help.Controls.Add(Me.txt_IW_Digitale_Ausgaenge_DOUT7)
        Me.pg_Help.Controls.Add(Me.txt_IW_Digitale_Ausgaenge_DOUT6)
        Me.pg_Help.Controls.Add(Me.txt_IW_Digitale_Ausgaenge_DOUT5)
        Me.pg_Help.Controls.Add(Me.txt_IW_Digitale_Ausgaenge_DOUT4)
        Me.pg_Help.Controls.Add(Me.txt_IW_Digitale_Ausgaenge_DOUT3)
        Me.pg_Help.Controls.Add(Me.txt_IW_Digitale_Ausgaenge_DOUT2)
        Me.pg_Help.Controls.Add(Me.txt_IW_Digitale_Ausgaenge_DOUT1)
        Me.pg_Help.Controls.Add(Me.txt_IW_Digitale_Ausgaenge)
        Me.pg_Help.Controls.Add(Me.txt_Status_reason_switch_off)
        Me.pg_Help.Controls.Add(Me.txt_Status_actuell_warning)
        Me.pg_Help.Controls.Add(Me.txt_Status_actuell_error)
        Me.pg_Help.Controls.Add(Me.txt_Stat_customer_error)
        Me.pg_Help.Controls.Add(Me.txt_Stat_Time_out)
        Me.pg_Help.Controls.Add(Me.txt_Stat_system_fault)
        Me.pg_Help.Controls.Add(Me.txt_Stat_loose_Parameter)
        Me.pg_Help.Controls.Add(Me.txt_Stat_Overtemp)
        Me.pg_Help.Controls.Add(Me.txt_Stat_Netzfehler)
        Me.pg_Help.Controls.Add(Me.txt_Stat_Overvoltage)
        Me.pg_Help.Controls.Add(Me.txt_Stat_Overcurrent)
        Me.pg_Help.Controls.Add(Me.txt_Type_Power_FC)
        Me.pg_Help.Controls.Add(Me.txt_Type_Version_FC)
        Me.pg_Help.Controls.Add(Me.txt_Status_DIP_switches)
        Me.pg_Help.Controls.Add(Me.txt_Can_Open_status)
        Me.pg_Help.Controls.Add(Me.txt_Voltage_range_FC)
        Me.pg_Help.Controls.Add(Me.txt_Temp_Inside_FC)
        Me.pg_Help.Controls.Add(Me.txt_Temp_coolingplate_FC)
        Me.pg_Help.Controls.Add(Me.txt_Motor_Auslastung)
        Me.pg_Help.Controls.Add(Me.txt_Proz_Breakresistor)
        Me.pg_Help.Controls.Add(Me.txt_Middle_Voltage)
        Me.pg_Help.Controls.Add(Me.txt_Current_Phase_W)
        Me.pg_Help.Controls.Add(Me.txt_Current_Phase_V)
        Me.pg_Help.Controls.Add(Me.txt_Current_Phase_U)
        Me.pg_Help.Controls.Add(Me.txt_Output_Voltage)
        Me.pg_Help.Controls.Add(Me.txt_Input_Voltage)
        Me.pg_Help.Controls.Add(Me.txt_Unit_in_action)
        Me.pg_Help.Controls.Add(Me.txt_Unit_under_Power)
        Me.pg_Help.Controls.Add(Me.txt_Software_Version3)
        Me.pg_Help.Controls.Add(Me.txt_Software_Version1)
        Me.pg_Help.Controls.Add(Me.txt_Software_Version2)
        Me.pg_Help.Controls.Add(Me.Label32)
        Me.pg_Help.Controls.Add(Me.Label31)
        Me.pg_Help.Controls.Add(Me.Label30)
        Me.pg_Help.Controls.Add(Me.Label29)
        Me.pg_Help.Controls.Add(Me.Label28)
        Me.pg_Help.Controls.Add(Me.Label27)
        Me.pg_Help.Controls.Add(Me.Label26)
        Me.pg_Help.Controls.Add(Me.Label24)
        Me.pg_Help.Controls.Add(Me.Label23)
        Me.pg_Help.Controls.Add(Me.Label22)
        Me.pg_Help.Controls.Add(Me.Label21)
        Me.pg_Help.Controls.Add(Me.Label20)
        Me.pg_Help.Controls.Add(Me.Label19)
        Me.pg_Help.Controls.Add(Me.Label18)
        Me.pg_Help.Controls.Add(Me.lbl_Digital_Outputs)
        Me.pg_Help.Controls.Add(Me.lbl_DIN1)
        Me.pg_Help.Controls.Add(Me.lbl_DIN2)
        Me.pg_Help.Controls.Add(Me.lbl_DIN3)
        Me.pg_Help.Controls.Add(Me.lbl_DIN4)
        Me.pg_Help.Controls.Add(Me.lbl_DIN5)
        Me.pg_Help.Controls.Add(Me.lbl_DIN6)
        Me.pg_Help.Controls.Add(Me.lbl_DIN7)
        Me.pg_Help.Controls.Add(Me.lbl_DIN8)
        Me.pg_Help.Controls.Add(Me.lbl_Digital_Inputs)
        Me.pg_Help.Controls.Add(Me.lbl_Help)
        resources.ApplyResources(Me.pg_Help, "pg_Help")
        Me.pg_Help.Name = "pg_Help"
        'Label61
        resources.ApplyResources(Me.Label61, "Label61")
        Me.Label61.Name = "Label61"
        'Label60
        resources.ApplyResources(Me.Label60, "Label60")
        Me.Label60.Name = "Label60"
        'Label59
        resources.ApplyResources(Me.Label59, "Label59")
        Me.Label59.Name = "Label59"
        'Label58
        resources.ApplyResources(Me.Label58, "Label58")
        Me.Label58.Name = "Label58"
        'Label57
        resources.ApplyResources(Me.Label57, "Label57")
        Me.Label57.Name = "Label57"
        'Label56
        resources.ApplyResources(Me.Label56, "Label56")
        Me.Label56.Name = "Label56"
        'Label55
        resources.ApplyResources(Me.Label55, "Label55")
        Me.Label55.Name = "Label55"
        'Label54
        resources.ApplyResources(Me.Label54, "Label54")
        Me.Label54.Name = "Label54"
        'Label53
        resources.ApplyResources(Me.Label53, "Label53")
        Me.Label53.Name = "Label53"
        'Label52
        resources.ApplyResources(Me.Label52, "Label52")
        Me.Label52.Name = "Label52"
        'Label42
        resources.ApplyResources(Me.Label42, "Label42")
        Me.Label42.Name = "Label42"
        'Label43
        resources.ApplyResources(Me.Label43, "Label43")
        Me.Label43.Name = "Label43"
        'Label44
        resources.ApplyResources(Me.Label44, "Label44")
        Me.Label44.Name = "Label44"
        'Label45
        resources.ApplyResources(Me.Label45, "Label45")
        Me.Label45.Name = "Label45"
        'Label46
        resources.ApplyResources(Me.Label46, "Label46")
        Me.Label46.Name = "Label46"
        'Label47
        resources.ApplyResources(Me.Label47, "Label47")
        Me.Label47.Name = "Label47"
        'Label48
        resources.ApplyResources(Me.Label48, "Label48")
        Me.Label48.Name = "Label48"
        'Label49
        resources.ApplyResources(Me.Label49, "Label49")
        Me.Label49.Name = "Label49"
        'Label50
        resources.ApplyResources(Me.Label50, "Label50")
        Me.Label50.Name = "Label50"
        'Label51
        resources.ApplyResources(Me.Label51, "Label51")
        Me.Label51.Name = "Label51"
        'TextBox61
        Me.TextBox61.BackColor = System.Drawing.SystemColors.ActiveBorder
        resources.ApplyResources(Me.TextBox61, "TextBox61")
        Me.TextBox61.Name = "TextBox61"
        Me.TextBox61.ReadOnly = True
        'TextBox52
        Me.TextBox52.BackColor = System.Drawing.SystemColors.ActiveBorder
        resources.ApplyResources(Me.TextBox52, "TextBox52")
        Me.TextBox52.Name = "TextBox52"
        Me.TextBox52.ReadOnly = True
        'TextBox53
        Me.TextBox53.BackColor = System.Drawing.SystemColors.ActiveBorder
        resources.ApplyResources(Me.TextBox53, "TextBox53")
        Me.TextBox53.Name = "TextBox53"
        Me.TextBox53.ReadOnly = True
        'TextBox54
        Me.TextBox54.BackColor = System.Drawing.SystemColors.ActiveBorder
        resources.ApplyResources(Me.TextBox54, "TextBox54")
        Me.TextBox54.Name = "TextBox54"
        Me.TextBox54.ReadOnly = True
        'TextBox55
        Me.TextBox55.BackColor = System.Drawing.SystemColors.ActiveBorder
        resources.ApplyResources(Me.TextBox55, "TextBox55")
        Me.TextBox55.Name = "TextBox55"
        Me.TextBox55.ReadOnly = True
        'TextBox56
        Me.TextBox56.BackColor = System.Drawing.SystemColors.ActiveBorder
        resources.ApplyResources(Me.TextBox56, "TextBox56")
        Me.TextBox56.Name = "TextBox56"
        Me.TextBox56.ReadOnly = True
        'TextBox57
        Me.TextBox57.BackColor = System.Drawing.SystemColors.ActiveBorder
        resources.ApplyResources(Me.TextBox57, "TextBox57")
        Me.TextBox57.Name = "TextBox57"
        Me.TextBox57.ReadOnly = True
        'TextBox58
        Me.TextBox58.BackColor = System.Drawing.SystemColors.ActiveBorder
        resources.ApplyResources(Me.TextBox58, "TextBox58")
        Me.TextBox58.Name = "TextBox58"
        Me.TextBox58.ReadOnly = True
        'TextBox59
        Me.TextBox59.BackColor = System.Drawing.SystemColors.ActiveBorder
        resources.ApplyResources(Me.TextBox59, "TextBox59")
        Me.TextBox59.Name = "TextBox59"
        Me.TextBox59.ReadOnly = True
        'TextBox60
        Me.TextBox60.BackColor = System.Drawing.SystemColors.ActiveBorder
        resources.ApplyResources(Me.TextBox60, "TextBox60")
        Me.TextBox60.Name = "TextBox60"
        Me.TextBox60.ReadOnly = True
        'TextBox51
        Me.TextBox51.BackColor = System.Drawing.SystemColors.ActiveBorder
        resources.ApplyResources(Me.TextBox51, "TextBox51")
        Me.TextBox51.Name = "TextBox51"
        Me.TextBox51.ReadOnly = True
        'TextBox43
        Me.TextBox43.BackColor = System.Drawing.SystemColors.ActiveBorder
        resources.ApplyResources(Me.TextBox43, "TextBox43")
        Me.TextBox43.Name = "TextBox43"
        Me.TextBox43.ReadOnly = True
        'TextBox44
        Me.TextBox44.BackColor = System.Drawing.SystemColors.ActiveBorder
        resources.ApplyResources(Me.TextBox44, "TextBox44")
        Me.TextBox44.Name = "TextBox44"
        Me.TextBox44.ReadOnly = True
        'TextBox45
        Me.TextBox45.BackColor = System.Drawing.SystemColors.ActiveBorder
        resources.ApplyResources(Me.TextBox45, "TextBox45")
        Me.TextBox45.Name = "TextBox45"
        Me.TextBox45.ReadOnly = True
        'TextBox46
        Me.TextBox46.BackColor = System.Drawing.SystemColors.ActiveBorder
        resources.ApplyResources(Me.TextBox46, "TextBox46")
        Me.TextBox46.Name = "TextBox46"
        Me.TextBox46.ReadOnly = True
        'TextBox47
        Me.TextBox47.BackColor = System.Drawing.SystemColors.ActiveBorder
        resources.ApplyResources(Me.TextBox47, "TextBox47")
        Me.TextBox47.Name = "TextBox47"
        Me.TextBox47.ReadOnly = True
        'TextBox48
        Me.TextBox48.BackColor = System.Drawing.SystemColors.ActiveBorder
        resources.ApplyResources(Me.TextBox48, "TextBox48")
        Me.TextBox48.Name = "TextBox48"
        Me.TextBox48.ReadOnly = True
        'TextBox49
        Me.TextBox49.BackColor = System.Drawing.SystemColors.ActiveBorder
        resources.ApplyResources(Me.TextBox49, "TextBox49")
        Me.TextBox49.Name = "TextBox49"
        Me.TextBox49.ReadOnly = True
        'TextBox50
        Me.TextBox50.BackColor = System.Drawing.SystemColors.ActiveBorder
        resources.ApplyResources(Me.TextBox50, "TextBox50")
        Me.TextBox50.Name = "TextBox50"
        Me.TextBox50.ReadOnly = True
        'TextBox39
        Me.TextBox39.BackColor = System.Drawing.SystemColors.ActiveBorder
        resources.ApplyResources(Me.TextBox39, "TextBox39")
        Me.TextBox39.Name = "TextBox39"
        Me.TextBox39.ReadOnly = True
        'TextBox40
        Me.TextBox40.BackColor = System.Drawing.SystemColors.ActiveBorder
        resources.ApplyResources(Me.TextBox40, "TextBox40")
        Me.TextBox40.Name = "TextBox40"
        Me.TextBox40.ReadOnly = True
        'TextBox41
        Me.TextBox41.BackColor = System.Drawing.SystemColors.ActiveBorder
        resources.ApplyResources(Me.TextBox41, "TextBox41")
        Me.TextBox41.Name = "TextBox41"
        Me.TextBox41.ReadOnly = True
        'TextBox42
        Me.TextBox42.BackColor = System.Drawing.SystemColors.ActiveBorder
        resources.ApplyResources(Me.TextBox42, "TextBox42")
        Me.TextBox42.Name = "TextBox42"
        Me.TextBox42.ReadOnly = True
        'TextBox32
        Me.TextBox32.BackColor = System.Drawing.SystemColors.ActiveBorder
        resources.ApplyResources(Me.TextBox32, "TextBox32")
        Me.TextBox32.Name = "TextBox32"
        Me.TextBox32.ReadOnly = True
        'TextBox33
        Me.TextBox33.BackColor = System.Drawing.SystemColors.ActiveBorder
        resources.ApplyResources(Me.TextBox33, "TextBox33")
        Me.TextBox33.Name = "TextBox33"
        Me.TextBox33.ReadOnly = True
        'TextBox34
        Me.TextBox34.BackColor = System.Drawing.SystemColors.ActiveBorder
        resources.ApplyResources(Me.TextBox34, "TextBox34")
        Me.TextBox34.Name = "TextBox34"
        Me.TextBox34.ReadOnly = True
        'TextBox35
        Me.TextBox35.BackColor = System.Drawing.SystemColors.ActiveBorder
        resources.ApplyResources(Me.TextBox35, "TextBox35")
        Me.TextBox35.Name = "TextBox35"
        Me.TextBox35.ReadOnly = True
        'TextBox36
        Me.TextBox36.BackColor = System.Drawing.SystemColors.ActiveBorder
        resources.ApplyResources(Me.TextBox36, "TextBox36")
        Me.TextBox36.Name = "TextBox36"
        Me.TextBox36.ReadOnly = True
        'TextBox37
        Me.TextBox37.BackColor = System.Drawing.SystemColors.ActiveBorder
        resources.ApplyResources(Me.TextBox37, "TextBox37")
        Me.TextBox37.Name = "TextBox37"
        Me.TextBox37.ReadOnly = True
        'TextBox38
        Me.TextBox38.BackColor = System.Drawing.SystemColors.ActiveBorder
        resources.ApplyResources(Me.TextBox38, "TextBox38")
        Me.TextBox38.Name = "TextBox38"
        Me.TextBox38.ReadOnly = True
        'TextBox31
        Me.TextBox31.BackColor = System.Drawing.SystemColors.ActiveBorder
        resources.ApplyResources(Me.TextBox31, "TextBox31")
        Me.TextBox31.Name = "TextBox31"
        Me.TextBox31.ReadOnly = True
        'TextBox30
        Me.TextBox30.BackColor = System.Drawing.SystemColors.ActiveBorder
        resources.ApplyResources(Me.TextBox30, "TextBox30")
        Me.TextBox30.Name = "TextBox30"
        Me.TextBox30.ReadOnly = True
        'TextBox26
        Me.TextBox26.BackColor = System.Drawing.SystemColors.ActiveBorder
        resources.ApplyResources(Me.TextBox26, "TextBox26")
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.ReadOnly = True
        'TextBox27
        Me.TextBox27.BackColor = System.Drawing.SystemColors.ActiveBorder
        resources.ApplyResources(Me.TextBox27, "TextBox27")
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.ReadOnly = True
        'TextBox28
        Me.TextBox28.BackColor = System.Drawing.SystemColors.ActiveBorder
        resources.ApplyResources(Me.TextBox28, "TextBox28")
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.ReadOnly = True
        'TextBox29
        Me.TextBox29.BackColor = System.Drawing.SystemColors.ActiveBorder
        resources.ApplyResources(Me.TextBox29, "TextBox29")
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.ReadOnly = True
        'TextBox22
        Me.TextBox22.BackColor = System.Drawing.SystemColors.ActiveBorder
        resources.ApplyResources(Me.TextBox22, "TextBox22")
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.ReadOnly = True
        'TextBox23
        Me.TextBox23.BackColor = System.Drawing.SystemColors.ActiveBorder
        resources.ApplyResources(Me.TextBox23, "TextBox23")
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.ReadOnly = True
        'TextBox24
        Me.TextBox24.BackColor = System.Drawing.SystemColors.ActiveBorder
        resources.ApplyResources(Me.TextBox24, "TextBox24")
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.ReadOnly = True
        'TextBox25
        Me.TextBox25.BackColor = System.Drawing.SystemColors.ActiveBorder
        resources.ApplyResources(Me.TextBox25, "TextBox25")
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.ReadOnly = True
        'tb_Max_Pos
        Me.tb_Max_Pos.BackColor = System.Drawing.SystemColors.ControlLightLight
        resources.ApplyResources(Me.tb_Max_Pos, "tb_Max_Pos")
        Me.tb_Max_Pos.Name = "tb_Max_Pos"
        Me.tb_Max_Pos.ReadOnly = True
        'TextBox18
        Me.TextBox18.BackColor = System.Drawing.SystemColors.ActiveBorder
        resources.ApplyResources(Me.TextBox18, "TextBox18")
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.ReadOnly = True
        'TextBox19
        Me.TextBox19.BackColor = System.Drawing.SystemColors.ActiveBorder
        resources.ApplyResources(Me.TextBox19, "TextBox19")
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.ReadOnly = True
        'TextBox20
        Me.TextBox20.BackColor = System.Drawing.SystemColors.ActiveBorder
        resources.ApplyResources(Me.TextBox20, "TextBox20")
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.ReadOnly = True
        'TextBox21
        Me.TextBox21.BackColor = System.Drawing.SystemColors.ActiveBorder
        resources.ApplyResources(Me.TextBox21, "TextBox21")
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.ReadOnly = True
        'tb_Max_Pos_Offset
        Me.tb_Max_Pos_Offset.BackColor = System.Drawing.SystemColors.ControlLightLight
        resources.ApplyResources(Me.tb_Max_Pos_Offset, "tb_Max_Pos_Offset")
        Me.tb_Max_Pos_Offset.Name = "tb_Max_Pos_Offset"
        Me.tb_Max_Pos_Offset.ReadOnly = True
        'tb_Min_Pos_Offset
        Me.tb_Min_Pos_Offset.BackColor = System.Drawing.SystemColors.ControlLightLight
        resources.ApplyResources(Me.tb_Min_Pos_Offset, "tb_Min_Pos_Offset")
        Me.tb_Min_Pos_Offset.Name = "tb_Min_Pos_Offset"
        Me.tb_Min_Pos_Offset.ReadOnly = True
        'tb_Min_Pos
        Me.tb_Min_Pos.BackColor = System.Drawing.SystemColors.ControlLightLight
        resources.ApplyResources(Me.tb_Min_Pos, "tb_Min_Pos")
        Me.tb_Min_Pos.Name = "tb_Min_Pos"
        Me.tb_Min_Pos.ReadOnly = True
        'TextBox12
        Me.TextBox12.BackColor = System.Drawing.SystemColors.ActiveBorder
        resources.ApplyResources(Me.TextBox12, "TextBox12")
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.ReadOnly = True
        'TextBox13
        Me.TextBox13.BackColor = System.Drawing.SystemColors.ActiveBorder
        resources.ApplyResources(Me.TextBox13, "TextBox13")
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.ReadOnly = True
        'TextBox14
        Me.TextBox14.BackColor = System.Drawing.SystemColors.ActiveBorder
        resources.ApplyResources(Me.TextBox14, "TextBox14")
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.ReadOnly = True
        'TextBox15
        Me.TextBox15.BackColor = System.Drawing.SystemColors.ActiveBorder
        resources.ApplyResources(Me.TextBox15, "TextBox15")
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.ReadOnly = True
        'TextBox16
        Me.TextBox16.BackColor = System.Drawing.SystemColors.ActiveBorder
        resources.ApplyResources(Me.TextBox16, "TextBox16")
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.ReadOnly = True
        'TextBox8
        Me.TextBox8.BackColor = System.Drawing.SystemColors.ActiveBorder
        resources.ApplyResources(Me.TextBox8, "TextBox8")
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.ReadOnly = True
        'txt_Prog_FC_Version
        Me.txt_Prog_FC_Version.BackColor = System.Drawing.SystemColors.ControlLightLight
        resources.ApplyResources(Me.txt_Prog_FC_Version, "txt_Prog_FC_Version")
        Me.txt_Prog_FC_Version.Name = "txt_Prog_FC_Version"
        Me.txt_Prog_FC_Version.ReadOnly = True
        'txt_Type_FC_Online
        Me.txt_Type_FC_Online.BackColor = System.Drawing.SystemColors.ControlLightLight
        resources.ApplyResources(Me.txt_Type_FC_Online, "txt_Type_FC_Online")
        Me.txt_Type_FC_Online.Name = "txt_Type_FC_Online"
        Me.txt_Type_FC_Online.ReadOnly = True
        'TextBox5
        Me.TextBox5.BackColor = System.Drawing.SystemColors.ActiveBorder
        resources.ApplyResources(Me.TextBox5, "TextBox5")
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.ReadOnly = True
        'TextBox4
        Me.TextBox4.BackColor = System.Drawing.SystemColors.ActiveBorder
        resources.ApplyResources(Me.TextBox4, "TextBox4")
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.ReadOnly = True
        'TextBox3
        Me.TextBox3.BackColor = System.Drawing.SystemColors.ActiveBorder
        resources.ApplyResources(Me.TextBox3, "TextBox3")
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        'TextBox2
        Me.TextBox2.BackColor = System.Drawing.SystemColors.ActiveBorder
        resources.ApplyResources(Me.TextBox2, "TextBox2")
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        'TextBox1
        Me.TextBox1.BackColor = System.Drawing.SystemColors.ActiveBorder
        resources.ApplyResources(Me.TextBox1, "TextBox1")
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        'tb_69
        Me.tb_69.BackColor = System.Drawing.SystemColors.ActiveBorder
        resources.ApplyResources(Me.tb_69, "tb_69")
        Me.tb_69.Name = "tb_69"
        Me.tb_69.ReadOnly = True
        'tb_68
        Me.tb_68.BackColor = System.Drawing.SystemColors.ActiveBorder
        resources.ApplyResources(Me.tb_68, "tb_68")
        Me.tb_68.Name = "tb_68"
        Me.tb_68.ReadOnly = True
        'tb_67
        Me.tb_67.BackColor = System.Drawing.SystemColors.ActiveBorder
        resources.ApplyResources(Me.tb_67, "tb_67")
        Me.tb_67.Name = "tb_67"
        Me.tb_67.ReadOnly = True
        'tb_66
        Me.tb_66.BackColor = System.Drawing.SystemColors.ActiveBorder
        resources.ApplyResources(Me.tb_66, "tb_66")
        Me.tb_66.Name = "tb_66"
        Me.tb_66.ReadOnly = True
        'tb_65
        Me.tb_65.BackColor = System.Drawing.SystemColors.ActiveBorder
        resources.ApplyResources(Me.tb_65, "tb_65")
        Me.tb_65.Name = "tb_65"
        Me.tb_65.ReadOnly = True
        'tb_64
        Me.tb_64.BackColor = System.Drawing.SystemColors.ActiveBorder
        resources.ApplyResources(Me.tb_64, "tb_64")
        Me.tb_64.Name = "tb_64"
        Me.tb_64.ReadOnly = True
        'txt_IW_PME_Star_Delta_Wiring
        Me.txt_IW_PME_Star_Delta_Wiring.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txt_IW_PME_Star_Delta_Wiring, "txt_IW_PME_Star_Delta_Wiring")
        Me.txt_IW_PME_Star_Delta_Wiring.Name = "txt_IW_PME_Star_Delta_Wiring"
        Me.txt_IW_PME_Star_Delta_Wiring.ReadOnly = True
        Me.txt_IW_PME_Star_Delta_Wiring.ShortcutsEnabled = False
        Me.txt_IW_PME_Star_Delta_Wiring.TabStop = False
        'tb_Statuswort
        Me.tb_Statuswort.BackColor = System.Drawing.SystemColors.ControlLightLight
        resources.ApplyResources(Me.tb_Statuswort, "tb_Statuswort")
        Me.tb_Statuswort.Name = "tb_Statuswort"
        Me.tb_Statuswort.ReadOnly = True
        'tb_Analogausgang_Drehsinn
        Me.tb_Analogausgang_Drehsinn.BackColor = System.Drawing.SystemColors.ControlLightLight
        resources.ApplyResources(Me.tb_Analogausgang_Drehsinn, "tb_Analogausgang_Drehsinn")
        Me.tb_Analogausgang_Drehsinn.Name = "tb_Analogausgang_Drehsinn"
        Me.tb_Analogausgang_Drehsinn.ReadOnly = True
        'tb_Analogausgang_Wertebereich
        Me.tb_Analogausgang_Wertebereich.BackColor = System.Drawing.SystemColors.ControlLightLight
        resources.ApplyResources(Me.tb_Analogausgang_Wertebereich, "tb_Analogausgang_Wertebereich")
        Me.tb_Analogausgang_Wertebereich.Name = "tb_Analogausgang_Wertebereich"
        Me.tb_Analogausgang_Wertebereich.ReadOnly = True
        'tb_Schaltpunkt_Relais2_Pin9
        Me.tb_Schaltpunkt_Relais2_Pin9.BackColor = System.Drawing.SystemColors.ControlLightLight
        resources.ApplyResources(Me.tb_Schaltpunkt_Relais2_Pin9, "tb_Schaltpunkt_Relais2_Pin9")
        Me.tb_Schaltpunkt_Relais2_Pin9.Name = "tb_Schaltpunkt_Relais2_Pin9"
        Me.tb_Schaltpunkt_Relais2_Pin9.ReadOnly = True
        'tb_Schaltpunkt_Relais1_Pin8
        Me.tb_Schaltpunkt_Relais1_Pin8.BackColor = System.Drawing.SystemColors.ControlLightLight
        resources.ApplyResources(Me.tb_Schaltpunkt_Relais1_Pin8, "tb_Schaltpunkt_Relais1_Pin8")
        Me.tb_Schaltpunkt_Relais1_Pin8.Name = "tb_Schaltpunkt_Relais1_Pin8"
        Me.tb_Schaltpunkt_Relais1_Pin8.ReadOnly = True
        'tb_Schaltpunkt_Out2_SC_Pin11
        Me.tb_Schaltpunkt_Out2_SC_Pin11.BackColor = System.Drawing.SystemColors.ControlLightLight
        resources.ApplyResources(Me.tb_Schaltpunkt_Out2_SC_Pin11, "tb_Schaltpunkt_Out2_SC_Pin11")
        Me.tb_Schaltpunkt_Out2_SC_Pin11.Name = "tb_Schaltpunkt_Out2_SC_Pin11"
        Me.tb_Schaltpunkt_Out2_SC_Pin11.ReadOnly = True
        'tb_Schaltpunkt_Out1_SC_Pin10
        Me.tb_Schaltpunkt_Out1_SC_Pin10.BackColor = System.Drawing.SystemColors.ControlLightLight
        resources.ApplyResources(Me.tb_Schaltpunkt_Out1_SC_Pin10, "tb_Schaltpunkt_Out1_SC_Pin10")
        Me.tb_Schaltpunkt_Out1_SC_Pin10.Name = "tb_Schaltpunkt_Out1_SC_Pin10"
        Me.tb_Schaltpunkt_Out1_SC_Pin10.ReadOnly = True
        'tb_Offset_absolut_max_Pos
        Me.tb_Offset_absolut_max_Pos.BackColor = System.Drawing.SystemColors.ControlLightLight
        resources.ApplyResources(Me.tb_Offset_absolut_max_Pos, "tb_Offset_absolut_max_Pos")
        Me.tb_Offset_absolut_max_Pos.Name = "tb_Offset_absolut_max_Pos"
        Me.tb_Offset_absolut_max_Pos.ReadOnly = True
        'tb_Offset_absolut_min_Pos
        Me.tb_Offset_absolut_min_Pos.BackColor = System.Drawing.SystemColors.ControlLightLight
        resources.ApplyResources(Me.tb_Offset_absolut_min_Pos, "tb_Offset_absolut_min_Pos")
        Me.tb_Offset_absolut_min_Pos.Name = "tb_Offset_absolut_min_Pos"
        Me.tb_Offset_absolut_min_Pos.ReadOnly = True
        'tb_TordaRio_Version_Option
        Me.tb_TordaRio_Version_Option.BackColor = System.Drawing.SystemColors.ControlLightLight
        resources.ApplyResources(Me.tb_TordaRio_Version_Option, "tb_TordaRio_Version_Option")
        Me.tb_TordaRio_Version_Option.Name = "tb_TordaRio_Version_Option"
        Me.tb_TordaRio_Version_Option.ReadOnly = True
        'tb_Reserve_54
        Me.tb_Reserve_54.BackColor = System.Drawing.SystemColors.ControlLightLight
        resources.ApplyResources(Me.tb_Reserve_54, "tb_Reserve_54")
        Me.tb_Reserve_54.Name = "tb_Reserve_54"
        Me.tb_Reserve_54.ReadOnly = True
        'tb_Reserve_53
        Me.tb_Reserve_53.BackColor = System.Drawing.SystemColors.ControlLightLight
        resources.ApplyResources(Me.tb_Reserve_53, "tb_Reserve_53")
        Me.tb_Reserve_53.Name = "tb_Reserve_53"
        Me.tb_Reserve_53.ReadOnly = True
        'tb_Reserve_52
        Me.tb_Reserve_52.BackColor = System.Drawing.SystemColors.ControlLightLight
        resources.ApplyResources(Me.tb_Reserve_52, "tb_Reserve_52")
        Me.tb_Reserve_52.Name = "tb_Reserve_52"
        Me.tb_Reserve_52.ReadOnly = True
        'tb_Software_Version_EPS_Can
        Me.tb_Software_Version_EPS_Can.BackColor = System.Drawing.SystemColors.ControlLightLight
        resources.ApplyResources(Me.tb_Software_Version_EPS_Can, "tb_Software_Version_EPS_Can")
        Me.tb_Software_Version_EPS_Can.Name = "tb_Software_Version_EPS_Can"
        Me.tb_Software_Version_EPS_Can.ReadOnly = True
        'tb_Serien_Nr_EPS_Can
        Me.tb_Serien_Nr_EPS_Can.BackColor = System.Drawing.SystemColors.ControlLightLight
        resources.ApplyResources(Me.tb_Serien_Nr_EPS_Can, "tb_Serien_Nr_EPS_Can")
        Me.tb_Serien_Nr_EPS_Can.Name = "tb_Serien_Nr_EPS_Can"
        Me.tb_Serien_Nr_EPS_Can.ReadOnly = True
        'tb_Fehlermeldung
        Me.tb_Fehlermeldung.BackColor = System.Drawing.SystemColors.ControlLightLight
        resources.ApplyResources(Me.tb_Fehlermeldung, "tb_Fehlermeldung")
        Me.tb_Fehlermeldung.Name = "tb_Fehlermeldung"
        Me.tb_Fehlermeldung.ReadOnly = True
        'tb_max_Pos_ueberschritten
        Me.tb_max_Pos_ueberschritten.BackColor = System.Drawing.SystemColors.ControlLightLight
        resources.ApplyResources(Me.tb_max_Pos_ueberschritten, "tb_max_Pos_ueberschritten")
        Me.tb_max_Pos_ueberschritten.Name = "tb_max_Pos_ueberschritten"
        Me.tb_max_Pos_ueberschritten.ReadOnly = True
        'tb_min_Pos_unterschritten
        Me.tb_min_Pos_unterschritten.BackColor = System.Drawing.SystemColors.ControlLightLight
        resources.ApplyResources(Me.tb_min_Pos_unterschritten, "tb_min_Pos_unterschritten")
        Me.tb_min_Pos_unterschritten.Name = "tb_min_Pos_unterschritten"
        Me.tb_min_Pos_unterschritten.ReadOnly = True
        'tb_Anzahl_Pos_Ausgefahren_erreicht
        Me.tb_Anzahl_Pos_Ausgefahren_erreicht.BackColor = System.Drawing.SystemColors.ControlLightLight
        resources.ApplyResources(Me.tb_Anzahl_Pos_Ausgefahren_erreicht, "tb_Anzahl_Pos_Ausgefahren_erreicht")
        Me.tb_Anzahl_Pos_Ausgefahren_erreicht.Name = "tb_Anzahl_Pos_Ausgefahren_erreicht"
        Me.tb_Anzahl_Pos_Ausgefahren_erreicht.ReadOnly = True
        'tb_Anzahl_Pos_Eingefahren_erreicht
        Me.tb_Anzahl_Pos_Eingefahren_erreicht.BackColor = System.Drawing.SystemColors.ControlLightLight
        resources.ApplyResources(Me.tb_Anzahl_Pos_Eingefahren_erreicht, "tb_Anzahl_Pos_Eingefahren_erreicht")
        Me.tb_Anzahl_Pos_Eingefahren_erreicht.Name = "tb_Anzahl_Pos_Eingefahren_erreicht"
        Me.tb_Anzahl_Pos_Eingefahren_erreicht.ReadOnly = True
        'tb_Reserve44
        Me.tb_Reserve44.BackColor = System.Drawing.SystemColors.ControlLightLight
        resources.ApplyResources(Me.tb_Reserve44, "tb_Reserve44")
        Me.tb_Reserve44.Name = "tb_Reserve44"
        Me.tb_Reserve44.ReadOnly = True
        'tb_Anzahl_Umdrehungen_10000000
        Me.tb_Anzahl_Umdrehungen_10000000.BackColor = System.Drawing.SystemColors.ControlLightLight
        resources.ApplyResources(Me.tb_Anzahl_Umdrehungen_10000000, "tb_Anzahl_Umdrehungen_10000000")
        Me.tb_Anzahl_Umdrehungen_10000000.Name = "tb_Anzahl_Umdrehungen_10000000"
        Me.tb_Anzahl_Umdrehungen_10000000.ReadOnly = True
        'tb_Anzahl_Umdrehungen_1000
        Me.tb_Anzahl_Umdrehungen_1000.BackColor = System.Drawing.SystemColors.ControlLightLight
        resources.ApplyResources(Me.tb_Anzahl_Umdrehungen_1000, "tb_Anzahl_Umdrehungen_1000")
        Me.tb_Anzahl_Umdrehungen_1000.Name = "tb_Anzahl_Umdrehungen_1000"
        Me.tb_Anzahl_Umdrehungen_1000.ReadOnly = True
        'tb_Betriebstunden_in_Betrieb
        Me.tb_Betriebstunden_in_Betrieb.BackColor = System.Drawing.SystemColors.ControlLightLight
        resources.ApplyResources(Me.tb_Betriebstunden_in_Betrieb, "tb_Betriebstunden_in_Betrieb")
        Me.tb_Betriebstunden_in_Betrieb.Name = "tb_Betriebstunden_in_Betrieb"
        Me.tb_Betriebstunden_in_Betrieb.ReadOnly = True
        'tb_Betriebsstunden_EPS
        Me.tb_Betriebsstunden_EPS.BackColor = System.Drawing.SystemColors.ControlLightLight
        resources.ApplyResources(Me.tb_Betriebsstunden_EPS, "tb_Betriebsstunden_EPS")
        Me.tb_Betriebsstunden_EPS.Name = "tb_Betriebsstunden_EPS"
        Me.tb_Betriebsstunden_EPS.ReadOnly = True
        'tb_Drehung_91_100P_Hub
        Me.tb_Drehung_91_100P_Hub.BackColor = System.Drawing.SystemColors.ControlLightLight
        resources.ApplyResources(Me.tb_Drehung_91_100P_Hub, "tb_Drehung_91_100P_Hub")
        Me.tb_Drehung_91_100P_Hub.Name = "tb_Drehung_91_100P_Hub"
        Me.tb_Drehung_91_100P_Hub.ReadOnly = True
        'tb_Drehung_81_90P_Hub
        Me.tb_Drehung_81_90P_Hub.BackColor = System.Drawing.SystemColors.ControlLightLight
        resources.ApplyResources(Me.tb_Drehung_81_90P_Hub, "tb_Drehung_81_90P_Hub")
        Me.tb_Drehung_81_90P_Hub.Name = "tb_Drehung_81_90P_Hub"
        Me.tb_Drehung_81_90P_Hub.ReadOnly = True
        'tb_Drehung_71_80P_Hub
        Me.tb_Drehung_71_80P_Hub.BackColor = System.Drawing.SystemColors.ControlLightLight
        resources.ApplyResources(Me.tb_Drehung_71_80P_Hub, "tb_Drehung_71_80P_Hub")
        Me.tb_Drehung_71_80P_Hub.Name = "tb_Drehung_71_80P_Hub"
        Me.tb_Drehung_71_80P_Hub.ReadOnly = True
        'tb_Drehung_61_70P_Hub
        Me.tb_Drehung_61_70P_Hub.BackColor = System.Drawing.SystemColors.ControlLightLight
    End Sub

End Class
