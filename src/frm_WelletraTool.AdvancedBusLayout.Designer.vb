Partial Class frm_WelletraTool
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_WelletraTool))
        Me.pg_CustomerAdvancedSettings.Controls.Add(Me.txt_IW_PME_Rotation_Aout)
        Me.pg_CustomerAdvancedSettings.Controls.Add(Me.txt_IW_PME_Range_Aout)
        Me.pg_CustomerAdvancedSettings.Controls.Add(Me.nud_PME_Parameter_Subadresse)
        Me.pg_CustomerAdvancedSettings.Controls.Add(Me.nud_PME_Parameter_Adresse)
        Me.pg_CustomerAdvancedSettings.Controls.Add(Me.lbl_Parameter_Adresse)
        Me.pg_CustomerAdvancedSettings.Controls.Add(Me.nud_PME_Bremsenlueftzeit)
        Me.pg_CustomerAdvancedSettings.Controls.Add(Me.nud_PME_Bremseneinfallzeit)
        Me.pg_CustomerAdvancedSettings.Controls.Add(Me.lbl_PME_Bremsenlueftzeit)
        Me.pg_CustomerAdvancedSettings.Controls.Add(Me.lbl_PME_Bremseneinfallzeit)
        Me.pg_CustomerAdvancedSettings.Controls.Add(Me.nud_PME_PositionWindow)
        Me.pg_CustomerAdvancedSettings.Controls.Add(Me.nud_PME_Pfaktor)
        Me.pg_CustomerAdvancedSettings.Controls.Add(Me.lbl_PME_PositionWindow)
        Me.pg_CustomerAdvancedSettings.Controls.Add(Me.lbl_PME_Pfaktor)
        Me.pg_CustomerAdvancedSettings.Controls.Add(Me.cbt_CustAdvSett_Cancel)
        Me.pg_CustomerAdvancedSettings.Controls.Add(Me.cbt_CustAdvSett_Send)
        Me.pg_CustomerAdvancedSettings.Controls.Add(Me.nud_PME_Rotation_Aout)
        Me.pg_CustomerAdvancedSettings.Controls.Add(Me.nud_PME_Range_Aout)
        Me.pg_CustomerAdvancedSettings.Controls.Add(Me.lbl_CustomerAdvancedSettings)
        Me.pg_CustomerAdvancedSettings.Controls.Add(Me.lbl_PME_Rotation_Aout)
        Me.pg_CustomerAdvancedSettings.Controls.Add(Me.lbl_PME_Range_Aout)
        resources.ApplyResources(Me.pg_CustomerAdvancedSettings, "pg_CustomerAdvancedSettings")
        Me.pg_CustomerAdvancedSettings.Name = "pg_CustomerAdvancedSettings"
        '
        'txt_IW_PME_m_Stator_Widerstand
        '
        Me.txt_IW_PME_m_Stator_Widerstand.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txt_IW_PME_m_Stator_Widerstand, "txt_IW_PME_m_Stator_Widerstand")
        Me.txt_IW_PME_m_Stator_Widerstand.Name = "txt_IW_PME_m_Stator_Widerstand"
        Me.txt_IW_PME_m_Stator_Widerstand.ReadOnly = True
        Me.txt_IW_PME_m_Stator_Widerstand.ShortcutsEnabled = False
        Me.txt_IW_PME_m_Stator_Widerstand.TabStop = False
        '
        'lbl_PME_m_Stator_Widerstand
        '
        resources.ApplyResources(Me.lbl_PME_m_Stator_Widerstand, "lbl_PME_m_Stator_Widerstand")
        Me.lbl_PME_m_Stator_Widerstand.Name = "lbl_PME_m_Stator_Widerstand"
        '
        'txt_IW_PME_Motor_Parameteridentifikation
        '
        Me.txt_IW_PME_Motor_Parameteridentifikation.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txt_IW_PME_Motor_Parameteridentifikation, "txt_IW_PME_Motor_Parameteridentifikation")
        Me.txt_IW_PME_Motor_Parameteridentifikation.Name = "txt_IW_PME_Motor_Parameteridentifikation"
        Me.txt_IW_PME_Motor_Parameteridentifikation.ReadOnly = True
        Me.txt_IW_PME_Motor_Parameteridentifikation.ShortcutsEnabled = False
        Me.txt_IW_PME_Motor_Parameteridentifikation.TabStop = False
        '
        'cbo_PME_Motor_Parameteridentifikation
        '
        Me.cbo_PME_Motor_Parameteridentifikation.FormattingEnabled = True
        resources.ApplyResources(Me.cbo_PME_Motor_Parameteridentifikation, "cbo_PME_Motor_Parameteridentifikation")
        Me.cbo_PME_Motor_Parameteridentifikation.Name = "cbo_PME_Motor_Parameteridentifikation"
        '
        'lbl_PME_Motor_Parameteridentifikation
        '
        resources.ApplyResources(Me.lbl_PME_Motor_Parameteridentifikation, "lbl_PME_Motor_Parameteridentifikation")
        Me.lbl_PME_Motor_Parameteridentifikation.Name = "lbl_PME_Motor_Parameteridentifikation"
        '
        'Label67
        '
        resources.ApplyResources(Me.Label67, "Label67")
        Me.Label67.BackColor = System.Drawing.Color.Transparent
        Me.Label67.Name = "Label67"
        '
        'Label66
        '
        resources.ApplyResources(Me.Label66, "Label66")
        Me.Label66.BackColor = System.Drawing.Color.Transparent
        Me.Label66.Name = "Label66"
        '
        'Label65
        '
        resources.ApplyResources(Me.Label65, "Label65")
        Me.Label65.BackColor = System.Drawing.Color.Transparent
        Me.Label65.Name = "Label65"
        '
        'Label64
        '
        resources.ApplyResources(Me.Label64, "Label64")
        Me.Label64.BackColor = System.Drawing.Color.Transparent
        Me.Label64.Name = "Label64"
        '
        'lbl_Comment_value_rotation_Force_1
        '
        resources.ApplyResources(Me.lbl_Comment_value_rotation_Force_1, "lbl_Comment_value_rotation_Force_1")
        Me.lbl_Comment_value_rotation_Force_1.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Comment_value_rotation_Force_1.Name = "lbl_Comment_value_rotation_Force_1"
        '
        'lbl_Comment_value_rotation_Force_0
        '
        resources.ApplyResources(Me.lbl_Comment_value_rotation_Force_0, "lbl_Comment_value_rotation_Force_0")
        Me.lbl_Comment_value_rotation_Force_0.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Comment_value_rotation_Force_0.Name = "lbl_Comment_value_rotation_Force_0"
        '
        'txt_IW_PME_Rotation_Aout_Force
        '
        Me.txt_IW_PME_Rotation_Aout_Force.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txt_IW_PME_Rotation_Aout_Force, "txt_IW_PME_Rotation_Aout_Force")
        Me.txt_IW_PME_Rotation_Aout_Force.Name = "txt_IW_PME_Rotation_Aout_Force"
        Me.txt_IW_PME_Rotation_Aout_Force.ReadOnly = True
        Me.txt_IW_PME_Rotation_Aout_Force.ShortcutsEnabled = False
        Me.txt_IW_PME_Rotation_Aout_Force.TabStop = False
        '
        'nud_PME_Rotation_Aout_Force
        '
        Me.nud_PME_Rotation_Aout_Force.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.nud_PME_Rotation_Aout_Force, "nud_PME_Rotation_Aout_Force")
        Me.nud_PME_Rotation_Aout_Force.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nud_PME_Rotation_Aout_Force.Name = "nud_PME_Rotation_Aout_Force"
        Me.nud_PME_Rotation_Aout_Force.UseWaitCursor = True
        '
        'lbl_PME_Rotation_Aout_force
        '
        resources.ApplyResources(Me.lbl_PME_Rotation_Aout_force, "lbl_PME_Rotation_Aout_force")
        Me.lbl_PME_Rotation_Aout_force.BackColor = System.Drawing.Color.Transparent
        Me.lbl_PME_Rotation_Aout_force.Name = "lbl_PME_Rotation_Aout_force"
        '
        'txt_IW_PME_HystereseDigitalOutput
        '
        Me.txt_IW_PME_HystereseDigitalOutput.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txt_IW_PME_HystereseDigitalOutput, "txt_IW_PME_HystereseDigitalOutput")
        Me.txt_IW_PME_HystereseDigitalOutput.Name = "txt_IW_PME_HystereseDigitalOutput"
        Me.txt_IW_PME_HystereseDigitalOutput.ReadOnly = True
        Me.txt_IW_PME_HystereseDigitalOutput.ShortcutsEnabled = False
        Me.txt_IW_PME_HystereseDigitalOutput.TabStop = False
        '
        'nud_PME_HystereseDigitalOutput
        '
        Me.nud_PME_HystereseDigitalOutput.BackColor = System.Drawing.Color.White
        Me.nud_PME_HystereseDigitalOutput.DecimalPlaces = 2
        resources.ApplyResources(Me.nud_PME_HystereseDigitalOutput, "nud_PME_HystereseDigitalOutput")
        Me.nud_PME_HystereseDigitalOutput.Maximum = New Decimal(New Integer() {9999, 0, 0, 131072})
        Me.nud_PME_HystereseDigitalOutput.Name = "nud_PME_HystereseDigitalOutput"
        '
        'lb_Hysterese_digital_output
        '
        resources.ApplyResources(Me.lb_Hysterese_digital_output, "lb_Hysterese_digital_output")
        Me.lb_Hysterese_digital_output.BackColor = System.Drawing.Color.Transparent
        Me.lb_Hysterese_digital_output.Name = "lb_Hysterese_digital_output"
        '
        'lbl_Comment_value_rotation_1
        '
        resources.ApplyResources(Me.lbl_Comment_value_rotation_1, "lbl_Comment_value_rotation_1")
        Me.lbl_Comment_value_rotation_1.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Comment_value_rotation_1.Name = "lbl_Comment_value_rotation_1"
        '
        'lbl_Comment_value_rotation_0
        '
        resources.ApplyResources(Me.lbl_Comment_value_rotation_0, "lbl_Comment_value_rotation_0")
        Me.lbl_Comment_value_rotation_0.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Comment_value_rotation_0.Name = "lbl_Comment_value_rotation_0"
        '
        'lbl_Comment_value_Range_Aout_1
        '
        resources.ApplyResources(Me.lbl_Comment_value_Range_Aout_1, "lbl_Comment_value_Range_Aout_1")
        Me.lbl_Comment_value_Range_Aout_1.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Comment_value_Range_Aout_1.Name = "lbl_Comment_value_Range_Aout_1"
        '
        'lbl_Comment_value_Range_Aout_0
        '
        resources.ApplyResources(Me.lbl_Comment_value_Range_Aout_0, "lbl_Comment_value_Range_Aout_0")
        Me.lbl_Comment_value_Range_Aout_0.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Comment_value_Range_Aout_0.Name = "lbl_Comment_value_Range_Aout_0"
        '
        'cbt_CustAdvSett_Send_Special_Parameter_W
        '
        resources.ApplyResources(Me.cbt_CustAdvSett_Send_Special_Parameter_W, "cbt_CustAdvSett_Send_Special_Parameter_W")
        Me.cbt_CustAdvSett_Send_Special_Parameter_W.Name = "cbt_CustAdvSett_Send_Special_Parameter_W"
        Me.cbt_CustAdvSett_Send_Special_Parameter_W.UseVisualStyleBackColor = True
        '
        'cbt_CustAdvSett_Send_Special_Parameter_DW
        '
        resources.ApplyResources(Me.cbt_CustAdvSett_Send_Special_Parameter_DW, "cbt_CustAdvSett_Send_Special_Parameter_DW")
        Me.cbt_CustAdvSett_Send_Special_Parameter_DW.Name = "cbt_CustAdvSett_Send_Special_Parameter_DW"
        Me.cbt_CustAdvSett_Send_Special_Parameter_DW.UseVisualStyleBackColor = True
        '
        'nud_PME_Parameter_Wert
        '
        Me.nud_PME_Parameter_Wert.BackColor = System.Drawing.Color.White
        Me.nud_PME_Parameter_Wert.DecimalPlaces = 3
        resources.ApplyResources(Me.nud_PME_Parameter_Wert, "nud_PME_Parameter_Wert")
        Me.nud_PME_Parameter_Wert.Maximum = New Decimal(New Integer() {50000, 0, 0, 0})
        Me.nud_PME_Parameter_Wert.Minimum = New Decimal(New Integer() {50000, 0, 0, -2147483648})
        Me.nud_PME_Parameter_Wert.Name = "nud_PME_Parameter_Wert"
        '
        'nud_PME_Parameter_Faktor
        '
        Me.nud_PME_Parameter_Faktor.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.nud_PME_Parameter_Faktor, "nud_PME_Parameter_Faktor")
        Me.nud_PME_Parameter_Faktor.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.nud_PME_Parameter_Faktor.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nud_PME_Parameter_Faktor.Name = "nud_PME_Parameter_Faktor"
        Me.nud_PME_Parameter_Faktor.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lbl_Parameter_Wert
        '
        resources.ApplyResources(Me.lbl_Parameter_Wert, "lbl_Parameter_Wert")
        Me.lbl_Parameter_Wert.Name = "lbl_Parameter_Wert"
        '
        'txt_IW_Parameter_Wert
        '
        Me.txt_IW_Parameter_Wert.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txt_IW_Parameter_Wert, "txt_IW_Parameter_Wert")
        Me.txt_IW_Parameter_Wert.Name = "txt_IW_Parameter_Wert"
        Me.txt_IW_Parameter_Wert.ReadOnly = True
        Me.txt_IW_Parameter_Wert.ShortcutsEnabled = False
        Me.txt_IW_Parameter_Wert.TabStop = False
        '
        'txt_IW_PME_Bremsenlueftzeit
        '
        Me.txt_IW_PME_Bremsenlueftzeit.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txt_IW_PME_Bremsenlueftzeit, "txt_IW_PME_Bremsenlueftzeit")
        Me.txt_IW_PME_Bremsenlueftzeit.Name = "txt_IW_PME_Bremsenlueftzeit"
        Me.txt_IW_PME_Bremsenlueftzeit.ReadOnly = True
        Me.txt_IW_PME_Bremsenlueftzeit.ShortcutsEnabled = False
        Me.txt_IW_PME_Bremsenlueftzeit.TabStop = False
        '
        'txt_IW_PME_Bremseneinfallzeit
        '
        Me.txt_IW_PME_Bremseneinfallzeit.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txt_IW_PME_Bremseneinfallzeit, "txt_IW_PME_Bremseneinfallzeit")
        Me.txt_IW_PME_Bremseneinfallzeit.Name = "txt_IW_PME_Bremseneinfallzeit"
        Me.txt_IW_PME_Bremseneinfallzeit.ReadOnly = True
        Me.txt_IW_PME_Bremseneinfallzeit.ShortcutsEnabled = False
        Me.txt_IW_PME_Bremseneinfallzeit.TabStop = False
        '
        'txt_IW_PME_PositionWindow
        '
        Me.txt_IW_PME_PositionWindow.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txt_IW_PME_PositionWindow, "txt_IW_PME_PositionWindow")
        Me.txt_IW_PME_PositionWindow.Name = "txt_IW_PME_PositionWindow"
        Me.txt_IW_PME_PositionWindow.ReadOnly = True
        Me.txt_IW_PME_PositionWindow.ShortcutsEnabled = False
        Me.txt_IW_PME_PositionWindow.TabStop = False
        '
        'txt_IW_PME_Pfaktor
        '
        Me.txt_IW_PME_Pfaktor.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txt_IW_PME_Pfaktor, "txt_IW_PME_Pfaktor")
        Me.txt_IW_PME_Pfaktor.Name = "txt_IW_PME_Pfaktor"
        Me.txt_IW_PME_Pfaktor.ReadOnly = True
        Me.txt_IW_PME_Pfaktor.ShortcutsEnabled = False
        Me.txt_IW_PME_Pfaktor.TabStop = False
        '
        'txt_IW_PME_Rotation_Aout
        '
        Me.txt_IW_PME_Rotation_Aout.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txt_IW_PME_Rotation_Aout, "txt_IW_PME_Rotation_Aout")
        Me.txt_IW_PME_Rotation_Aout.Name = "txt_IW_PME_Rotation_Aout"
        Me.txt_IW_PME_Rotation_Aout.ReadOnly = True
        Me.txt_IW_PME_Rotation_Aout.ShortcutsEnabled = False
        Me.txt_IW_PME_Rotation_Aout.TabStop = False
        '
        'txt_IW_PME_Range_Aout
        '
        Me.txt_IW_PME_Range_Aout.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txt_IW_PME_Range_Aout, "txt_IW_PME_Range_Aout")
        Me.txt_IW_PME_Range_Aout.Name = "txt_IW_PME_Range_Aout"
        Me.txt_IW_PME_Range_Aout.ReadOnly = True
        Me.txt_IW_PME_Range_Aout.ShortcutsEnabled = False
        Me.txt_IW_PME_Range_Aout.TabStop = False
        '
        'nud_PME_Parameter_Subadresse
        '
        Me.nud_PME_Parameter_Subadresse.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.nud_PME_Parameter_Subadresse, "nud_PME_Parameter_Subadresse")
        Me.nud_PME_Parameter_Subadresse.Name = "nud_PME_Parameter_Subadresse"
        '
        'nud_PME_Parameter_Adresse
        '
        Me.nud_PME_Parameter_Adresse.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.nud_PME_Parameter_Adresse, "nud_PME_Parameter_Adresse")
        Me.nud_PME_Parameter_Adresse.Maximum = New Decimal(New Integer() {799, 0, 0, 0})
        Me.nud_PME_Parameter_Adresse.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nud_PME_Parameter_Adresse.Name = "nud_PME_Parameter_Adresse"
        Me.nud_PME_Parameter_Adresse.Value = New Decimal(New Integer() {736, 0, 0, 0})
        '
        'lbl_Parameter_Adresse
        '
        resources.ApplyResources(Me.lbl_Parameter_Adresse, "lbl_Parameter_Adresse")
        Me.lbl_Parameter_Adresse.Name = "lbl_Parameter_Adresse"
        '
        'nud_PME_Bremsenlueftzeit
        '
        Me.nud_PME_Bremsenlueftzeit.BackColor = System.Drawing.Color.White
        Me.nud_PME_Bremsenlueftzeit.DecimalPlaces = 2
        resources.ApplyResources(Me.nud_PME_Bremsenlueftzeit, "nud_PME_Bremsenlueftzeit")
        Me.nud_PME_Bremsenlueftzeit.Maximum = New Decimal(New Integer() {25, 0, 0, 65536})
        Me.nud_PME_Bremsenlueftzeit.Name = "nud_PME_Bremsenlueftzeit"
        '
        'nud_PME_Bremseneinfallzeit
        '
        Me.nud_PME_Bremseneinfallzeit.BackColor = System.Drawing.Color.White
        Me.nud_PME_Bremseneinfallzeit.DecimalPlaces = 2
        resources.ApplyResources(Me.nud_PME_Bremseneinfallzeit, "nud_PME_Bremseneinfallzeit")
        Me.nud_PME_Bremseneinfallzeit.Maximum = New Decimal(New Integer() {250, 0, 0, 131072})
        Me.nud_PME_Bremseneinfallzeit.Name = "nud_PME_Bremseneinfallzeit"
        '
        'lbl_PME_Bremsenlueftzeit
        '
        resources.ApplyResources(Me.lbl_PME_Bremsenlueftzeit, "lbl_PME_Bremsenlueftzeit")
        Me.lbl_PME_Bremsenlueftzeit.Name = "lbl_PME_Bremsenlueftzeit"
        '
        'lbl_PME_Bremseneinfallzeit
        '
        resources.ApplyResources(Me.lbl_PME_Bremseneinfallzeit, "lbl_PME_Bremseneinfallzeit")
        Me.lbl_PME_Bremseneinfallzeit.Name = "lbl_PME_Bremseneinfallzeit"
        '
        'nud_PME_PositionWindow
        '
        Me.nud_PME_PositionWindow.BackColor = System.Drawing.Color.White
        Me.nud_PME_PositionWindow.DecimalPlaces = 1
        resources.ApplyResources(Me.nud_PME_PositionWindow, "nud_PME_PositionWindow")
        Me.nud_PME_PositionWindow.Name = "nud_PME_PositionWindow"
        '
        'nud_PME_Pfaktor
        '
        Me.nud_PME_Pfaktor.BackColor = System.Drawing.Color.White
        Me.nud_PME_Pfaktor.DecimalPlaces = 1
        resources.ApplyResources(Me.nud_PME_Pfaktor, "nud_PME_Pfaktor")
        Me.nud_PME_Pfaktor.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nud_PME_Pfaktor.Name = "nud_PME_Pfaktor"
        Me.nud_PME_Pfaktor.Value = New Decimal(New Integer() {50, 0, 0, 65536})
        '
        'lbl_PME_PositionWindow
        '
        resources.ApplyResources(Me.lbl_PME_PositionWindow, "lbl_PME_PositionWindow")
        Me.lbl_PME_PositionWindow.BackColor = System.Drawing.Color.Transparent
        Me.lbl_PME_PositionWindow.Name = "lbl_PME_PositionWindow"
        '
        'lbl_PME_Pfaktor
        '
        resources.ApplyResources(Me.lbl_PME_Pfaktor, "lbl_PME_Pfaktor")
        Me.lbl_PME_Pfaktor.Name = "lbl_PME_Pfaktor"
        '
        'cbt_CustAdvSett_Cancel
        '
        resources.ApplyResources(Me.cbt_CustAdvSett_Cancel, "cbt_CustAdvSett_Cancel")
        Me.cbt_CustAdvSett_Cancel.Name = "cbt_CustAdvSett_Cancel"
        Me.cbt_CustAdvSett_Cancel.UseVisualStyleBackColor = True
        '
        'cbt_CustAdvSett_Send
        '
        resources.ApplyResources(Me.cbt_CustAdvSett_Send, "cbt_CustAdvSett_Send")
        Me.cbt_CustAdvSett_Send.Name = "cbt_CustAdvSett_Send"
        Me.cbt_CustAdvSett_Send.UseVisualStyleBackColor = True
        '
        'nud_PME_Rotation_Aout
        '
        Me.nud_PME_Rotation_Aout.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.nud_PME_Rotation_Aout, "nud_PME_Rotation_Aout")
        Me.nud_PME_Rotation_Aout.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nud_PME_Rotation_Aout.Name = "nud_PME_Rotation_Aout"
        '
        'nud_PME_Range_Aout
        '
        Me.nud_PME_Range_Aout.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.nud_PME_Range_Aout, "nud_PME_Range_Aout")
        Me.nud_PME_Range_Aout.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nud_PME_Range_Aout.Name = "nud_PME_Range_Aout"
        '
        'lbl_CustomerAdvancedSettings
        '
        resources.ApplyResources(Me.lbl_CustomerAdvancedSettings, "lbl_CustomerAdvancedSettings")
        Me.lbl_CustomerAdvancedSettings.Name = "lbl_CustomerAdvancedSettings"
        '
        'lbl_PME_Rotation_Aout
        '
        resources.ApplyResources(Me.lbl_PME_Rotation_Aout, "lbl_PME_Rotation_Aout")
        Me.lbl_PME_Rotation_Aout.BackColor = System.Drawing.Color.Transparent
        Me.lbl_PME_Rotation_Aout.Name = "lbl_PME_Rotation_Aout"
        '
        'lbl_PME_Range_Aout
        '
        resources.ApplyResources(Me.lbl_PME_Range_Aout, "lbl_PME_Range_Aout")
        Me.lbl_PME_Range_Aout.BackColor = System.Drawing.Color.Transparent
        Me.lbl_PME_Range_Aout.Name = "lbl_PME_Range_Aout"
        '
        'pg_BusParameter
        '
        Me.pg_BusParameter.BackColor = System.Drawing.Color.LightGray
        Me.pg_BusParameter.Controls.Add(Me.tb_Systembus_Status)
        Me.pg_BusParameter.Controls.Add(Me.cb_Advanced_Bus_Info)
        Me.pg_BusParameter.Controls.Add(Me.tb_bus_Status_Word)
        Me.pg_BusParameter.Controls.Add(Me.tb_bus_Control_Word)
        Me.pg_BusParameter.Controls.Add(Me.tb_Bus_SW_B15)
        Me.pg_BusParameter.Controls.Add(Me.tb_Bus_SW_B14)
        Me.pg_BusParameter.Controls.Add(Me.tb_Bus_SW_B13)
        Me.pg_BusParameter.Controls.Add(Me.tb_Bus_SW_B12)
        Me.pg_BusParameter.Controls.Add(Me.tb_Bus_SW_B11)
        Me.pg_BusParameter.Controls.Add(Me.tb_Bus_SW_B10)
        Me.pg_BusParameter.Controls.Add(Me.tb_Bus_SW_B9)
        Me.pg_BusParameter.Controls.Add(Me.tb_Bus_SW_B8)
        Me.pg_BusParameter.Controls.Add(Me.tb_Bus_SW_B7)
        Me.pg_BusParameter.Controls.Add(Me.tb_Bus_SW_B6)
        Me.pg_BusParameter.Controls.Add(Me.tb_Bus_SW_B5)
        Me.pg_BusParameter.Controls.Add(Me.tb_Bus_SW_B4)
        Me.pg_BusParameter.Controls.Add(Me.tb_Bus_SW_B3)
        Me.pg_BusParameter.Controls.Add(Me.tb_Bus_SW_B2)
        Me.pg_BusParameter.Controls.Add(Me.tb_Bus_SW_B1)
        Me.pg_BusParameter.Controls.Add(Me.tb_Bus_SW_B0)
        Me.pg_BusParameter.Controls.Add(Me.Label114)
        Me.pg_BusParameter.Controls.Add(Me.Label115)
        Me.pg_BusParameter.Controls.Add(Me.Label116)
        Me.pg_BusParameter.Controls.Add(Me.Label117)
        Me.pg_BusParameter.Controls.Add(Me.Label118)
        Me.pg_BusParameter.Controls.Add(Me.Label119)
        Me.pg_BusParameter.Controls.Add(Me.Label120)
        Me.pg_BusParameter.Controls.Add(Me.Label121)
        Me.pg_BusParameter.Controls.Add(Me.Label122)
        Me.pg_BusParameter.Controls.Add(Me.Label123)
        Me.pg_BusParameter.Controls.Add(Me.Label124)
        Me.pg_BusParameter.Controls.Add(Me.Label125)
        Me.pg_BusParameter.Controls.Add(Me.Label126)
        Me.pg_BusParameter.Controls.Add(Me.Label127)
        Me.pg_BusParameter.Controls.Add(Me.Label128)
        Me.pg_BusParameter.Controls.Add(Me.Label129)
        Me.pg_BusParameter.Controls.Add(Me.tb_Bus_CW_B15)
        Me.pg_BusParameter.Controls.Add(Me.tb_Bus_CW_B14)
        Me.pg_BusParameter.Controls.Add(Me.tb_Bus_CW_B13)
        Me.pg_BusParameter.Controls.Add(Me.tb_Bus_CW_B12)
        Me.pg_BusParameter.Controls.Add(Me.tb_Bus_CW_B11)
        Me.pg_BusParameter.Controls.Add(Me.tb_Bus_CW_B10)
        Me.pg_BusParameter.Controls.Add(Me.tb_Bus_CW_B9)
        Me.pg_BusParameter.Controls.Add(Me.tb_Bus_CW_B8)
        Me.pg_BusParameter.Controls.Add(Me.tb_Bus_CW_B7)
        Me.pg_BusParameter.Controls.Add(Me.tb_Bus_CW_B6)
        Me.pg_BusParameter.Controls.Add(Me.tb_Bus_CW_B5)
        Me.pg_BusParameter.Controls.Add(Me.tb_Bus_CW_B4)
        Me.pg_BusParameter.Controls.Add(Me.tb_Bus_CW_B3)
        Me.pg_BusParameter.Controls.Add(Me.tb_Bus_CW_B2)
        Me.pg_BusParameter.Controls.Add(Me.tb_Bus_CW_B1)
        Me.pg_BusParameter.Controls.Add(Me.tb_Bus_CW_B0)
        Me.pg_BusParameter.Controls.Add(Me.Label110)
        Me.pg_BusParameter.Controls.Add(Me.Label111)
        Me.pg_BusParameter.Controls.Add(Me.Label112)
        Me.pg_BusParameter.Controls.Add(Me.Label113)
        Me.pg_BusParameter.Controls.Add(Me.Label106)
        Me.pg_BusParameter.Controls.Add(Me.Label107)
        Me.pg_BusParameter.Controls.Add(Me.Label108)
        Me.pg_BusParameter.Controls.Add(Me.Label109)
        Me.pg_BusParameter.Controls.Add(Me.Label102)
        Me.pg_BusParameter.Controls.Add(Me.Label103)
        Me.pg_BusParameter.Controls.Add(Me.Label104)
        Me.pg_BusParameter.Controls.Add(Me.Label105)
        Me.pg_BusParameter.Controls.Add(Me.Label101)
        Me.pg_BusParameter.Controls.Add(Me.Label100)
        Me.pg_BusParameter.Controls.Add(Me.Label99)
        Me.pg_BusParameter.Controls.Add(Me.Label98)
        Me.pg_BusParameter.Controls.Add(Me.Label94)
        Me.pg_BusParameter.Controls.Add(Me.tb_bus_actual_val3)
        Me.pg_BusParameter.Controls.Add(Me.tb_bus_actual_val2)
        Me.pg_BusParameter.Controls.Add(Me.tb_bus_actual_val1)
        Me.pg_BusParameter.Controls.Add(Me.Label95)
        Me.pg_BusParameter.Controls.Add(Me.Label96)
        Me.pg_BusParameter.Controls.Add(Me.Label97)
        Me.pg_BusParameter.Controls.Add(Me.Label93)
        Me.pg_BusParameter.Controls.Add(Me.tb_bus_Setpoint3)
        Me.pg_BusParameter.Controls.Add(Me.tb_bus_Setpoint2)
        Me.pg_BusParameter.Controls.Add(Me.tb_bus_Setpoint1)
        Me.pg_BusParameter.Controls.Add(Me.Label92)
        Me.pg_BusParameter.Controls.Add(Me.Label91)
        Me.pg_BusParameter.Controls.Add(Me.Label90)
        Me.pg_BusParameter.Controls.Add(Me.Label89)
        Me.pg_BusParameter.Controls.Add(Me.cb_IW_Source_Controlword)
        Me.pg_BusParameter.Controls.Add(Me.cb_Source_Controlword)
        Me.pg_BusParameter.Controls.Add(Me.cbt_BusPara_Cancel)
        Me.pg_BusParameter.Controls.Add(Me.cbt_BusPara_Send)
        Me.pg_BusParameter.Controls.Add(Me.Label86)
        Me.pg_BusParameter.Controls.Add(Me.nud_PME_Parameter_Faktor_BP)
        Me.pg_BusParameter.Controls.Add(Me.Label87)
        Me.pg_BusParameter.Controls.Add(Me.txt_IW_Parameter_Wert_BP)
        Me.pg_BusParameter.Controls.Add(Me.nud_PME_Parameter_Subadresse_BP)
        Me.pg_BusParameter.Controls.Add(Me.nud_PME_Parameter_Adresse_BP)
        Me.pg_BusParameter.Controls.Add(Me.Label88)
        Me.pg_BusParameter.Controls.Add(Me.tb_Bus_Unit_Status_Digital_Inputs)
        Me.pg_BusParameter.Controls.Add(Me.tb_Bus_Unit_Status)
        Me.pg_BusParameter.Controls.Add(Me.tb_Bus_last_Fault)
        Me.pg_BusParameter.Controls.Add(Me.tb_Bus_Actual_Fault)
        Me.pg_BusParameter.Controls.Add(Me.Label85)
        Me.pg_BusParameter.Controls.Add(Me.Label84)
        Me.pg_BusParameter.Controls.Add(Me.Label83)
        Me.pg_BusParameter.Controls.Add(Me.Label82)
        Me.pg_BusParameter.Controls.Add(Me.Label81)
        Me.pg_BusParameter.Controls.Add(Me.txt_IW_ParA_SpeicherMode_BP)
        Me.pg_BusParameter.Controls.Add(Me.nud_ParA_SpeicherMode_BP)
        Me.pg_BusParameter.Controls.Add(Me.Label80)
        Me.pg_BusParameter.Controls.Add(Me.cb_IW_Function_Statusword_Bit13)
        Me.pg_BusParameter.Controls.Add(Me.cb_Function_Statusword_Bit13)
        Me.pg_BusParameter.Controls.Add(Me.Label79)
        Me.pg_BusParameter.Controls.Add(Me.cb_IW_Function_Statusword_Bit10)
        Me.pg_BusParameter.Controls.Add(Me.cb_Function_Statusword_Bit10)
        Me.pg_BusParameter.Controls.Add(Me.Label78)
        Me.pg_BusParameter.Controls.Add(Me.cb_IW_Bus_BaudRate)
        Me.pg_BusParameter.Controls.Add(Me.cb_Bus_BaudRate)
        Me.pg_BusParameter.Controls.Add(Me.Label77)
        Me.pg_BusParameter.Controls.Add(Me.cb_IW_Bus_Adress)
        Me.pg_BusParameter.Controls.Add(Me.cb_BusAdress)
        Me.pg_BusParameter.Controls.Add(Me.Label75)
        Me.pg_BusParameter.Controls.Add(Me.cb_IW_Bus_Setpoint3)
        Me.pg_BusParameter.Controls.Add(Me.cb_BusSetPoint_3)
        Me.pg_BusParameter.Controls.Add(Me.Label74)
        Me.pg_BusParameter.Controls.Add(Me.cb_IW_Bus_Setpoint2)
        Me.pg_BusParameter.Controls.Add(Me.cb_BusSetPoint_2)
        Me.pg_BusParameter.Controls.Add(Me.Label76)
        Me.pg_BusParameter.Controls.Add(Me.cb_IW_Bus_Setpoint1)
        Me.pg_BusParameter.Controls.Add(Me.cb_BusSetPoint_1)
        Me.pg_BusParameter.Controls.Add(Me.Label73)
        Me.pg_BusParameter.Controls.Add(Me.Label72)
        Me.pg_BusParameter.Controls.Add(Me.Label1)
        Me.pg_BusParameter.Controls.Add(Me.cb_IW_Actual_Bus_Value3)
        Me.pg_BusParameter.Controls.Add(Me.cb_IW_Actual_Bus_Value2)
        Me.pg_BusParameter.Controls.Add(Me.cb_Actual_Bus_Value3)
        Me.pg_BusParameter.Controls.Add(Me.cb_Actual_Bus_Value2)
        Me.pg_BusParameter.Controls.Add(Me.cb_IW_Actual_Bus_Value1)
        Me.pg_BusParameter.Controls.Add(Me.cb_Actual_Bus_Value1)
        resources.ApplyResources(Me.pg_BusParameter, "pg_BusParameter")
        Me.pg_BusParameter.Name = "pg_BusParameter"
        '
        'tb_Systembus_Status
        '
        Me.tb_Systembus_Status.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.tb_Systembus_Status, "tb_Systembus_Status")
        Me.tb_Systembus_Status.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.tb_Systembus_Status.Name = "tb_Systembus_Status"
        Me.tb_Systembus_Status.ReadOnly = True
        Me.tb_Systembus_Status.ShortcutsEnabled = False
        Me.tb_Systembus_Status.TabStop = False
        '
        'cb_Advanced_Bus_Info
        '
        resources.ApplyResources(Me.cb_Advanced_Bus_Info, "cb_Advanced_Bus_Info")
        Me.cb_Advanced_Bus_Info.Name = "cb_Advanced_Bus_Info"
        Me.cb_Advanced_Bus_Info.UseVisualStyleBackColor = True
        '
        'tb_bus_Status_Word
        '
        Me.tb_bus_Status_Word.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.tb_bus_Status_Word, "tb_bus_Status_Word")
        Me.tb_bus_Status_Word.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.tb_bus_Status_Word.Name = "tb_bus_Status_Word"
        Me.tb_bus_Status_Word.ReadOnly = True
        Me.tb_bus_Status_Word.ShortcutsEnabled = False
        Me.tb_bus_Status_Word.TabStop = False
        '
        'tb_bus_Control_Word
        '
        Me.tb_bus_Control_Word.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.tb_bus_Control_Word, "tb_bus_Control_Word")
        Me.tb_bus_Control_Word.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.tb_bus_Control_Word.Name = "tb_bus_Control_Word"
        Me.tb_bus_Control_Word.ReadOnly = True
        Me.tb_bus_Control_Word.ShortcutsEnabled = False
        Me.tb_bus_Control_Word.TabStop = False
        '
        'tb_Bus_SW_B15
        '
        Me.tb_Bus_SW_B15.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.tb_Bus_SW_B15, "tb_Bus_SW_B15")
        Me.tb_Bus_SW_B15.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.tb_Bus_SW_B15.Name = "tb_Bus_SW_B15"
        Me.tb_Bus_SW_B15.ReadOnly = True
        Me.tb_Bus_SW_B15.ShortcutsEnabled = False
        Me.tb_Bus_SW_B15.TabStop = False
        '
        'tb_Bus_SW_B14
        '
        Me.tb_Bus_SW_B14.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.tb_Bus_SW_B14, "tb_Bus_SW_B14")
        Me.tb_Bus_SW_B14.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.tb_Bus_SW_B14.Name = "tb_Bus_SW_B14"
        Me.tb_Bus_SW_B14.ReadOnly = True
        Me.tb_Bus_SW_B14.ShortcutsEnabled = False
        Me.tb_Bus_SW_B14.TabStop = False
        '
        'tb_Bus_SW_B13
        '
        Me.tb_Bus_SW_B13.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.tb_Bus_SW_B13, "tb_Bus_SW_B13")
        Me.tb_Bus_SW_B13.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.tb_Bus_SW_B13.Name = "tb_Bus_SW_B13"
        Me.tb_Bus_SW_B13.ReadOnly = True
        Me.tb_Bus_SW_B13.ShortcutsEnabled = False
        Me.tb_Bus_SW_B13.TabStop = False
        '
        'tb_Bus_SW_B12
        '
        Me.tb_Bus_SW_B12.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.tb_Bus_SW_B12, "tb_Bus_SW_B12")
        Me.tb_Bus_SW_B12.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.tb_Bus_SW_B12.Name = "tb_Bus_SW_B12"
        Me.tb_Bus_SW_B12.ReadOnly = True
        Me.tb_Bus_SW_B12.ShortcutsEnabled = False
        Me.tb_Bus_SW_B12.TabStop = False
        '
        'tb_Bus_SW_B11
        '
        Me.tb_Bus_SW_B11.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.tb_Bus_SW_B11, "tb_Bus_SW_B11")
        Me.tb_Bus_SW_B11.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.tb_Bus_SW_B11.Name = "tb_Bus_SW_B11"
        Me.tb_Bus_SW_B11.ReadOnly = True
        Me.tb_Bus_SW_B11.ShortcutsEnabled = False
        Me.tb_Bus_SW_B11.TabStop = False
        '
        'tb_Bus_SW_B10
        '
        Me.tb_Bus_SW_B10.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.tb_Bus_SW_B10, "tb_Bus_SW_B10")
        Me.tb_Bus_SW_B10.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.tb_Bus_SW_B10.Name = "tb_Bus_SW_B10"
        Me.tb_Bus_SW_B10.ReadOnly = True
        Me.tb_Bus_SW_B10.ShortcutsEnabled = False
        Me.tb_Bus_SW_B10.TabStop = False
        '
        'tb_Bus_SW_B9
        '
        Me.tb_Bus_SW_B9.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.tb_Bus_SW_B9, "tb_Bus_SW_B9")
        Me.tb_Bus_SW_B9.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.tb_Bus_SW_B9.Name = "tb_Bus_SW_B9"
        Me.tb_Bus_SW_B9.ReadOnly = True
        Me.tb_Bus_SW_B9.ShortcutsEnabled = False
        Me.tb_Bus_SW_B9.TabStop = False
        '
        'tb_Bus_SW_B8
        '
        Me.tb_Bus_SW_B8.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.tb_Bus_SW_B8, "tb_Bus_SW_B8")
        Me.tb_Bus_SW_B8.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.tb_Bus_SW_B8.Name = "tb_Bus_SW_B8"
        Me.tb_Bus_SW_B8.ReadOnly = True
        Me.tb_Bus_SW_B8.ShortcutsEnabled = False
        Me.tb_Bus_SW_B8.TabStop = False
        '
        'tb_Bus_SW_B7
        '
        Me.tb_Bus_SW_B7.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.tb_Bus_SW_B7, "tb_Bus_SW_B7")
        Me.tb_Bus_SW_B7.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.tb_Bus_SW_B7.Name = "tb_Bus_SW_B7"
        Me.tb_Bus_SW_B7.ReadOnly = True
        Me.tb_Bus_SW_B7.ShortcutsEnabled = False
        Me.tb_Bus_SW_B7.TabStop = False
        '
        'tb_Bus_SW_B6
        '
        Me.tb_Bus_SW_B6.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.tb_Bus_SW_B6, "tb_Bus_SW_B6")
        Me.tb_Bus_SW_B6.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.tb_Bus_SW_B6.Name = "tb_Bus_SW_B6"
        Me.tb_Bus_SW_B6.ReadOnly = True
        Me.tb_Bus_SW_B6.ShortcutsEnabled = False
        Me.tb_Bus_SW_B6.TabStop = False
        '
        'tb_Bus_SW_B5
        '
        Me.tb_Bus_SW_B5.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.tb_Bus_SW_B5, "tb_Bus_SW_B5")
        Me.tb_Bus_SW_B5.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.tb_Bus_SW_B5.Name = "tb_Bus_SW_B5"
        Me.tb_Bus_SW_B5.ReadOnly = True
        Me.tb_Bus_SW_B5.ShortcutsEnabled = False
        Me.tb_Bus_SW_B5.TabStop = False
        '
        'tb_Bus_SW_B4
        '
        Me.tb_Bus_SW_B4.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.tb_Bus_SW_B4, "tb_Bus_SW_B4")
        Me.tb_Bus_SW_B4.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.tb_Bus_SW_B4.Name = "tb_Bus_SW_B4"
        Me.tb_Bus_SW_B4.ReadOnly = True
        Me.tb_Bus_SW_B4.ShortcutsEnabled = False
        Me.tb_Bus_SW_B4.TabStop = False
        '
        'tb_Bus_SW_B3
        '
        Me.tb_Bus_SW_B3.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.tb_Bus_SW_B3, "tb_Bus_SW_B3")
        Me.tb_Bus_SW_B3.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.tb_Bus_SW_B3.Name = "tb_Bus_SW_B3"
        Me.tb_Bus_SW_B3.ReadOnly = True
        Me.tb_Bus_SW_B3.ShortcutsEnabled = False
        Me.tb_Bus_SW_B3.TabStop = False
        '
        'tb_Bus_SW_B2
        '
        Me.tb_Bus_SW_B2.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.tb_Bus_SW_B2, "tb_Bus_SW_B2")
        Me.tb_Bus_SW_B2.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.tb_Bus_SW_B2.Name = "tb_Bus_SW_B2"
        Me.tb_Bus_SW_B2.ReadOnly = True
        Me.tb_Bus_SW_B2.ShortcutsEnabled = False
        Me.tb_Bus_SW_B2.TabStop = False
        '
        'tb_Bus_SW_B1
        '
        Me.tb_Bus_SW_B1.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.tb_Bus_SW_B1, "tb_Bus_SW_B1")
        Me.tb_Bus_SW_B1.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.tb_Bus_SW_B1.Name = "tb_Bus_SW_B1"
        Me.tb_Bus_SW_B1.ReadOnly = True
        Me.tb_Bus_SW_B1.ShortcutsEnabled = False
        Me.tb_Bus_SW_B1.TabStop = False
        '
        'tb_Bus_SW_B0
        '
        Me.tb_Bus_SW_B0.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.tb_Bus_SW_B0, "tb_Bus_SW_B0")
        Me.tb_Bus_SW_B0.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.tb_Bus_SW_B0.Name = "tb_Bus_SW_B0"
        Me.tb_Bus_SW_B0.ReadOnly = True
        Me.tb_Bus_SW_B0.ShortcutsEnabled = False
        Me.tb_Bus_SW_B0.TabStop = False
        '
        'Label114
        '
        resources.ApplyResources(Me.Label114, "Label114")
        Me.Label114.Name = "Label114"
        '
        'Label115
        '
        resources.ApplyResources(Me.Label115, "Label115")
        Me.Label115.Name = "Label115"
        '
        'Label116
        '
        resources.ApplyResources(Me.Label116, "Label116")
        Me.Label116.Name = "Label116"
        '
        'Label117
        '
        resources.ApplyResources(Me.Label117, "Label117")
        Me.Label117.Name = "Label117"
        '
        'Label118
        '
        resources.ApplyResources(Me.Label118, "Label118")
        Me.Label118.Name = "Label118"
        '
        'Label119
        '
        resources.ApplyResources(Me.Label119, "Label119")
        Me.Label119.Name = "Label119"
        '
        'Label120
        '
        resources.ApplyResources(Me.Label120, "Label120")
        Me.Label120.Name = "Label120"
        '
        'Label121
        '
        resources.ApplyResources(Me.Label121, "Label121")
        Me.Label121.Name = "Label121"
        '
        'Label122
        '
        resources.ApplyResources(Me.Label122, "Label122")
        Me.Label122.Name = "Label122"
        '
        'Label123
        '
        resources.ApplyResources(Me.Label123, "Label123")
        Me.Label123.Name = "Label123"
        '
        'Label124
        '
        resources.ApplyResources(Me.Label124, "Label124")
        Me.Label124.Name = "Label124"
        '
        'Label125
        '
        resources.ApplyResources(Me.Label125, "Label125")
        Me.Label125.Name = "Label125"
        '
        'Label126
        '
        resources.ApplyResources(Me.Label126, "Label126")
        Me.Label126.Name = "Label126"
        '
        'Label127
        '
        resources.ApplyResources(Me.Label127, "Label127")
        Me.Label127.Name = "Label127"
        '
        'Label128
        '
        resources.ApplyResources(Me.Label128, "Label128")
        Me.Label128.Name = "Label128"
        '
        'Label129
        '
        resources.ApplyResources(Me.Label129, "Label129")
        Me.Label129.Name = "Label129"
        '
        'tb_Bus_CW_B15
        '
        Me.tb_Bus_CW_B15.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.tb_Bus_CW_B15, "tb_Bus_CW_B15")
        Me.tb_Bus_CW_B15.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.tb_Bus_CW_B15.Name = "tb_Bus_CW_B15"
        Me.tb_Bus_CW_B15.ReadOnly = True
        Me.tb_Bus_CW_B15.ShortcutsEnabled = False
        Me.tb_Bus_CW_B15.TabStop = False
        '
        'tb_Bus_CW_B14
        '
        Me.tb_Bus_CW_B14.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.tb_Bus_CW_B14, "tb_Bus_CW_B14")
        Me.tb_Bus_CW_B14.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.tb_Bus_CW_B14.Name = "tb_Bus_CW_B14"
        Me.tb_Bus_CW_B14.ReadOnly = True
        Me.tb_Bus_CW_B14.ShortcutsEnabled = False
        Me.tb_Bus_CW_B14.TabStop = False
        '
        'tb_Bus_CW_B13
        '
        Me.tb_Bus_CW_B13.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.tb_Bus_CW_B13, "tb_Bus_CW_B13")
        Me.tb_Bus_CW_B13.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.tb_Bus_CW_B13.Name = "tb_Bus_CW_B13"
        Me.tb_Bus_CW_B13.ReadOnly = True
        Me.tb_Bus_CW_B13.ShortcutsEnabled = False
        Me.tb_Bus_CW_B13.TabStop = False
        '
        'tb_Bus_CW_B12
        '
        Me.tb_Bus_CW_B12.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.tb_Bus_CW_B12, "tb_Bus_CW_B12")
        Me.tb_Bus_CW_B12.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.tb_Bus_CW_B12.Name = "tb_Bus_CW_B12"
        Me.tb_Bus_CW_B12.ReadOnly = True
        Me.tb_Bus_CW_B12.ShortcutsEnabled = False
        Me.tb_Bus_CW_B12.TabStop = False
        '
        'tb_Bus_CW_B11
        '
        Me.tb_Bus_CW_B11.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.tb_Bus_CW_B11, "tb_Bus_CW_B11")
        Me.tb_Bus_CW_B11.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.tb_Bus_CW_B11.Name = "tb_Bus_CW_B11"
        Me.tb_Bus_CW_B11.ReadOnly = True
        Me.tb_Bus_CW_B11.ShortcutsEnabled = False
        Me.tb_Bus_CW_B11.TabStop = False
        '
        'tb_Bus_CW_B10
        '
        Me.tb_Bus_CW_B10.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.tb_Bus_CW_B10, "tb_Bus_CW_B10")
        Me.tb_Bus_CW_B10.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.tb_Bus_CW_B10.Name = "tb_Bus_CW_B10"
        Me.tb_Bus_CW_B10.ReadOnly = True
        Me.tb_Bus_CW_B10.ShortcutsEnabled = False
        Me.tb_Bus_CW_B10.TabStop = False
        '
        'tb_Bus_CW_B9
        '
        Me.tb_Bus_CW_B9.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.tb_Bus_CW_B9, "tb_Bus_CW_B9")
        Me.tb_Bus_CW_B9.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.tb_Bus_CW_B9.Name = "tb_Bus_CW_B9"
        Me.tb_Bus_CW_B9.ReadOnly = True
        Me.tb_Bus_CW_B9.ShortcutsEnabled = False
        Me.tb_Bus_CW_B9.TabStop = False
        '
        'tb_Bus_CW_B8
        '
        Me.tb_Bus_CW_B8.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.tb_Bus_CW_B8, "tb_Bus_CW_B8")
        Me.tb_Bus_CW_B8.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.tb_Bus_CW_B8.Name = "tb_Bus_CW_B8"
        Me.tb_Bus_CW_B8.ReadOnly = True
        Me.tb_Bus_CW_B8.ShortcutsEnabled = False
        Me.tb_Bus_CW_B8.TabStop = False
        '
        'tb_Bus_CW_B7
        '
        Me.tb_Bus_CW_B7.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.tb_Bus_CW_B7, "tb_Bus_CW_B7")
        Me.tb_Bus_CW_B7.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.tb_Bus_CW_B7.Name = "tb_Bus_CW_B7"
        Me.tb_Bus_CW_B7.ReadOnly = True
        Me.tb_Bus_CW_B7.ShortcutsEnabled = False
        Me.tb_Bus_CW_B7.TabStop = False
        '
        'tb_Bus_CW_B6
        '
        Me.tb_Bus_CW_B6.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.tb_Bus_CW_B6, "tb_Bus_CW_B6")
        Me.tb_Bus_CW_B6.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.tb_Bus_CW_B6.Name = "tb_Bus_CW_B6"
        Me.tb_Bus_CW_B6.ReadOnly = True
        Me.tb_Bus_CW_B6.ShortcutsEnabled = False
        Me.tb_Bus_CW_B6.TabStop = False
        '
        'tb_Bus_CW_B5
        '
        Me.tb_Bus_CW_B5.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.tb_Bus_CW_B5, "tb_Bus_CW_B5")
        Me.tb_Bus_CW_B5.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.tb_Bus_CW_B5.Name = "tb_Bus_CW_B5"
        Me.tb_Bus_CW_B5.ReadOnly = True
        Me.tb_Bus_CW_B5.ShortcutsEnabled = False
        Me.tb_Bus_CW_B5.TabStop = False
        '
        'tb_Bus_CW_B4
        '
        Me.tb_Bus_CW_B4.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.tb_Bus_CW_B4, "tb_Bus_CW_B4")
        Me.tb_Bus_CW_B4.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.tb_Bus_CW_B4.Name = "tb_Bus_CW_B4"
        Me.tb_Bus_CW_B4.ReadOnly = True
        Me.tb_Bus_CW_B4.ShortcutsEnabled = False
        Me.tb_Bus_CW_B4.TabStop = False
        '
        'tb_Bus_CW_B3
        '
        Me.tb_Bus_CW_B3.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.tb_Bus_CW_B3, "tb_Bus_CW_B3")
        Me.tb_Bus_CW_B3.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.tb_Bus_CW_B3.Name = "tb_Bus_CW_B3"
        Me.tb_Bus_CW_B3.ReadOnly = True
        Me.tb_Bus_CW_B3.ShortcutsEnabled = False
        Me.tb_Bus_CW_B3.TabStop = False
        '
        'tb_Bus_CW_B2
        '
        Me.tb_Bus_CW_B2.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.tb_Bus_CW_B2, "tb_Bus_CW_B2")
        Me.tb_Bus_CW_B2.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.tb_Bus_CW_B2.Name = "tb_Bus_CW_B2"
        Me.tb_Bus_CW_B2.ReadOnly = True
        Me.tb_Bus_CW_B2.ShortcutsEnabled = False
        Me.tb_Bus_CW_B2.TabStop = False
        '
        'tb_Bus_CW_B1
        '
        Me.tb_Bus_CW_B1.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.tb_Bus_CW_B1, "tb_Bus_CW_B1")
        Me.tb_Bus_CW_B1.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.tb_Bus_CW_B1.Name = "tb_Bus_CW_B1"
        Me.tb_Bus_CW_B1.ReadOnly = True
        Me.tb_Bus_CW_B1.ShortcutsEnabled = False
        Me.tb_Bus_CW_B1.TabStop = False
        '
        'tb_Bus_CW_B0
        '
        Me.tb_Bus_CW_B0.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.tb_Bus_CW_B0, "tb_Bus_CW_B0")
        Me.tb_Bus_CW_B0.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.tb_Bus_CW_B0.Name = "tb_Bus_CW_B0"
        Me.tb_Bus_CW_B0.ReadOnly = True
        Me.tb_Bus_CW_B0.ShortcutsEnabled = False
        Me.tb_Bus_CW_B0.TabStop = False
        '
        'Label110
        '
        resources.ApplyResources(Me.Label110, "Label110")
        Me.Label110.Name = "Label110"
        '
        'Label111
        '
        resources.ApplyResources(Me.Label111, "Label111")
        Me.Label111.Name = "Label111"
        '
        'Label112
        '
        resources.ApplyResources(Me.Label112, "Label112")
        Me.Label112.Name = "Label112"
        '
        'Label113
        '
        resources.ApplyResources(Me.Label113, "Label113")
        Me.Label113.Name = "Label113"
        '
        'Label106
        '
        resources.ApplyResources(Me.Label106, "Label106")
        Me.Label106.Name = "Label106"
        '
        'Label107
        '
        resources.ApplyResources(Me.Label107, "Label107")
        Me.Label107.Name = "Label107"
        '
        'Label108
        '
        resources.ApplyResources(Me.Label108, "Label108")
        Me.Label108.Name = "Label108"
        '
        'Label109
        '
        resources.ApplyResources(Me.Label109, "Label109")
        Me.Label109.Name = "Label109"
        '
        'Label102
        '
        resources.ApplyResources(Me.Label102, "Label102")
        Me.Label102.Name = "Label102"
        '
        'Label103
        '
        resources.ApplyResources(Me.Label103, "Label103")
        Me.Label103.Name = "Label103"
        '
        'Label104
        '
        resources.ApplyResources(Me.Label104, "Label104")
        Me.Label104.Name = "Label104"
        '
        'Label105
        '
        resources.ApplyResources(Me.Label105, "Label105")
        Me.Label105.Name = "Label105"
        '
        'Label101
        '
        resources.ApplyResources(Me.Label101, "Label101")
        Me.Label101.Name = "Label101"
        '
        'Label100
        '
        resources.ApplyResources(Me.Label100, "Label100")
        Me.Label100.Name = "Label100"
        '
        'Label99
        '
        resources.ApplyResources(Me.Label99, "Label99")
        Me.Label99.Name = "Label99"
        '
        'Label98
        '
        resources.ApplyResources(Me.Label98, "Label98")
        Me.Label98.Name = "Label98"
        '
        'Label94
        '
        resources.ApplyResources(Me.Label94, "Label94")
        Me.Label94.Name = "Label94"
        '
        'tb_bus_actual_val3
        '
        Me.tb_bus_actual_val3.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.tb_bus_actual_val3, "tb_bus_actual_val3")
        Me.tb_bus_actual_val3.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.tb_bus_actual_val3.Name = "tb_bus_actual_val3"
        Me.tb_bus_actual_val3.ReadOnly = True
        Me.tb_bus_actual_val3.ShortcutsEnabled = False
        Me.tb_bus_actual_val3.TabStop = False
        '
        'tb_bus_actual_val2
        '
        Me.tb_bus_actual_val2.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.tb_bus_actual_val2, "tb_bus_actual_val2")
        Me.tb_bus_actual_val2.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.tb_bus_actual_val2.Name = "tb_bus_actual_val2"
        Me.tb_bus_actual_val2.ReadOnly = True
        Me.tb_bus_actual_val2.ShortcutsEnabled = False
        Me.tb_bus_actual_val2.TabStop = False
        '
        'tb_bus_actual_val1
        '
        Me.tb_bus_actual_val1.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.tb_bus_actual_val1, "tb_bus_actual_val1")
        Me.tb_bus_actual_val1.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.tb_bus_actual_val1.Name = "tb_bus_actual_val1"
        Me.tb_bus_actual_val1.ReadOnly = True
        Me.tb_bus_actual_val1.ShortcutsEnabled = False
        Me.tb_bus_actual_val1.TabStop = False
        '
        'Label95
        '
        resources.ApplyResources(Me.Label95, "Label95")
        Me.Label95.Name = "Label95"
        '
        'Label96
        '
        resources.ApplyResources(Me.Label96, "Label96")
        Me.Label96.Name = "Label96"
        '
        'Label97
        '
        resources.ApplyResources(Me.Label97, "Label97")
        Me.Label97.Name = "Label97"
        '
        'Label93
        '
        resources.ApplyResources(Me.Label93, "Label93")
        Me.Label93.Name = "Label93"
        '
        'tb_bus_Setpoint3
        '
        Me.tb_bus_Setpoint3.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.tb_bus_Setpoint3, "tb_bus_Setpoint3")
        Me.tb_bus_Setpoint3.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.tb_bus_Setpoint3.Name = "tb_bus_Setpoint3"
        Me.tb_bus_Setpoint3.ReadOnly = True
        Me.tb_bus_Setpoint3.ShortcutsEnabled = False
        Me.tb_bus_Setpoint3.TabStop = False
        '
        'tb_bus_Setpoint2
        '
        Me.tb_bus_Setpoint2.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.tb_bus_Setpoint2, "tb_bus_Setpoint2")
        Me.tb_bus_Setpoint2.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.tb_bus_Setpoint2.Name = "tb_bus_Setpoint2"
        Me.tb_bus_Setpoint2.ReadOnly = True
        Me.tb_bus_Setpoint2.ShortcutsEnabled = False
        Me.tb_bus_Setpoint2.TabStop = False
        '
        'tb_bus_Setpoint1
        '
        Me.tb_bus_Setpoint1.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.tb_bus_Setpoint1, "tb_bus_Setpoint1")
        Me.tb_bus_Setpoint1.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.tb_bus_Setpoint1.Name = "tb_bus_Setpoint1"
        Me.tb_bus_Setpoint1.ReadOnly = True
        Me.tb_bus_Setpoint1.ShortcutsEnabled = False
        Me.tb_bus_Setpoint1.TabStop = False
        '
        'Label92
        '
        resources.ApplyResources(Me.Label92, "Label92")
        Me.Label92.Name = "Label92"
        '
        'Label91
        '
        resources.ApplyResources(Me.Label91, "Label91")
        Me.Label91.Name = "Label91"
        '
        'Label90
        '
        resources.ApplyResources(Me.Label90, "Label90")
        Me.Label90.Name = "Label90"
        '
        'Label89
        '
        resources.ApplyResources(Me.Label89, "Label89")
        Me.Label89.Name = "Label89"
        '
        'cb_IW_Source_Controlword
        '
        Me.cb_IW_Source_Controlword.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cb_IW_Source_Controlword.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.cb_IW_Source_Controlword.FormattingEnabled = True
        Me.cb_IW_Source_Controlword.Items.AddRange(New Object() {resources.GetString("cb_IW_Source_Controlword.Items"), resources.GetString("cb_IW_Source_Controlword.Items1"), resources.GetString("cb_IW_Source_Controlword.Items2"), resources.GetString("cb_IW_Source_Controlword.Items3"), resources.GetString("cb_IW_Source_Controlword.Items4")})
        resources.ApplyResources(Me.cb_IW_Source_Controlword, "cb_IW_Source_Controlword")
        Me.cb_IW_Source_Controlword.Name = "cb_IW_Source_Controlword"
        '
        'cb_Source_Controlword
        '
        Me.cb_Source_Controlword.FormattingEnabled = True
        Me.cb_Source_Controlword.Items.AddRange(New Object() {resources.GetString("cb_Source_Controlword.Items"), resources.GetString("cb_Source_Controlword.Items1"), resources.GetString("cb_Source_Controlword.Items2"), resources.GetString("cb_Source_Controlword.Items3"), resources.GetString("cb_Source_Controlword.Items4")})
        resources.ApplyResources(Me.cb_Source_Controlword, "cb_Source_Controlword")
        Me.cb_Source_Controlword.Name = "cb_Source_Controlword"
        '
        'cbt_BusPara_Cancel
        '
        resources.ApplyResources(Me.cbt_BusPara_Cancel, "cbt_BusPara_Cancel")
        Me.cbt_BusPara_Cancel.Name = "cbt_BusPara_Cancel"
        Me.cbt_BusPara_Cancel.UseVisualStyleBackColor = True
        '
        'cbt_BusPara_Send
        '
        resources.ApplyResources(Me.cbt_BusPara_Send, "cbt_BusPara_Send")
        Me.cbt_BusPara_Send.Name = "cbt_BusPara_Send"
        Me.cbt_BusPara_Send.UseVisualStyleBackColor = True
        '
        'Label86
        '
        resources.ApplyResources(Me.Label86, "Label86")
        Me.Label86.Name = "Label86"
        '
        'nud_PME_Parameter_Faktor_BP
        '
        Me.nud_PME_Parameter_Faktor_BP.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.nud_PME_Parameter_Faktor_BP, "nud_PME_Parameter_Faktor_BP")
        Me.nud_PME_Parameter_Faktor_BP.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.nud_PME_Parameter_Faktor_BP.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nud_PME_Parameter_Faktor_BP.Name = "nud_PME_Parameter_Faktor_BP"
        Me.nud_PME_Parameter_Faktor_BP.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label87
        '
        resources.ApplyResources(Me.Label87, "Label87")
        Me.Label87.Name = "Label87"
        '
        'txt_IW_Parameter_Wert_BP
        '
        Me.txt_IW_Parameter_Wert_BP.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txt_IW_Parameter_Wert_BP, "txt_IW_Parameter_Wert_BP")
        Me.txt_IW_Parameter_Wert_BP.Name = "txt_IW_Parameter_Wert_BP"
        Me.txt_IW_Parameter_Wert_BP.ReadOnly = True
        Me.txt_IW_Parameter_Wert_BP.ShortcutsEnabled = False
        Me.txt_IW_Parameter_Wert_BP.TabStop = False
        '
        'nud_PME_Parameter_Subadresse_BP
        '
        Me.nud_PME_Parameter_Subadresse_BP.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.nud_PME_Parameter_Subadresse_BP, "nud_PME_Parameter_Subadresse_BP")
        Me.nud_PME_Parameter_Subadresse_BP.Name = "nud_PME_Parameter_Subadresse_BP"
        '
        'nud_PME_Parameter_Adresse_BP
        '
        Me.nud_PME_Parameter_Adresse_BP.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.nud_PME_Parameter_Adresse_BP, "nud_PME_Parameter_Adresse_BP")
        Me.nud_PME_Parameter_Adresse_BP.Maximum = New Decimal(New Integer() {799, 0, 0, 0})
    End Sub

End Class
