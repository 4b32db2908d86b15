Partial Class frm_WelletraTool
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_WelletraTool))
        Me.nud_PME_Parameter_Adresse_BP.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nud_PME_Parameter_Adresse_BP.Name = "nud_PME_Parameter_Adresse_BP"
        Me.nud_PME_Parameter_Adresse_BP.Value = New Decimal(New Integer() {736, 0, 0, 0})
        '
        'Label88
        '
        resources.ApplyResources(Me.Label88, "Label88")
        Me.Label88.Name = "Label88"
        '
        'tb_Bus_Unit_Status_Digital_Inputs
        '
        Me.tb_Bus_Unit_Status_Digital_Inputs.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.tb_Bus_Unit_Status_Digital_Inputs, "tb_Bus_Unit_Status_Digital_Inputs")
        Me.tb_Bus_Unit_Status_Digital_Inputs.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.tb_Bus_Unit_Status_Digital_Inputs.Name = "tb_Bus_Unit_Status_Digital_Inputs"
        Me.tb_Bus_Unit_Status_Digital_Inputs.ReadOnly = True
        Me.tb_Bus_Unit_Status_Digital_Inputs.ShortcutsEnabled = False
        Me.tb_Bus_Unit_Status_Digital_Inputs.TabStop = False
        '
        'tb_Bus_Unit_Status
        '
        Me.tb_Bus_Unit_Status.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.tb_Bus_Unit_Status, "tb_Bus_Unit_Status")
        Me.tb_Bus_Unit_Status.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.tb_Bus_Unit_Status.Name = "tb_Bus_Unit_Status"
        Me.tb_Bus_Unit_Status.ReadOnly = True
        Me.tb_Bus_Unit_Status.ShortcutsEnabled = False
        Me.tb_Bus_Unit_Status.TabStop = False
        '
        'tb_Bus_last_Fault
        '
        Me.tb_Bus_last_Fault.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.tb_Bus_last_Fault, "tb_Bus_last_Fault")
        Me.tb_Bus_last_Fault.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.tb_Bus_last_Fault.Name = "tb_Bus_last_Fault"
        Me.tb_Bus_last_Fault.ReadOnly = True
        Me.tb_Bus_last_Fault.ShortcutsEnabled = False
        Me.tb_Bus_last_Fault.TabStop = False
        '
        'tb_Bus_Actual_Fault
        '
        Me.tb_Bus_Actual_Fault.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.tb_Bus_Actual_Fault, "tb_Bus_Actual_Fault")
        Me.tb_Bus_Actual_Fault.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.tb_Bus_Actual_Fault.Name = "tb_Bus_Actual_Fault"
        Me.tb_Bus_Actual_Fault.ReadOnly = True
        Me.tb_Bus_Actual_Fault.ShortcutsEnabled = False
        Me.tb_Bus_Actual_Fault.TabStop = False
        '
        'Label85
        '
        resources.ApplyResources(Me.Label85, "Label85")
        Me.Label85.Name = "Label85"
        '
        'Label84
        '
        resources.ApplyResources(Me.Label84, "Label84")
        Me.Label84.Name = "Label84"
        '
        'Label83
        '
        resources.ApplyResources(Me.Label83, "Label83")
        Me.Label83.Name = "Label83"
        '
        'Label82
        '
        resources.ApplyResources(Me.Label82, "Label82")
        Me.Label82.Name = "Label82"
        '
        'Label81
        '
        resources.ApplyResources(Me.Label81, "Label81")
        Me.Label81.Name = "Label81"
        '
        'txt_IW_ParA_SpeicherMode_BP
        '
        Me.txt_IW_ParA_SpeicherMode_BP.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txt_IW_ParA_SpeicherMode_BP, "txt_IW_ParA_SpeicherMode_BP")
        Me.txt_IW_ParA_SpeicherMode_BP.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.txt_IW_ParA_SpeicherMode_BP.Name = "txt_IW_ParA_SpeicherMode_BP"
        Me.txt_IW_ParA_SpeicherMode_BP.ReadOnly = True
        Me.txt_IW_ParA_SpeicherMode_BP.ShortcutsEnabled = False
        Me.txt_IW_ParA_SpeicherMode_BP.TabStop = False
        '
        'nud_ParA_SpeicherMode_BP
        '
        resources.ApplyResources(Me.nud_ParA_SpeicherMode_BP, "nud_ParA_SpeicherMode_BP")
        Me.nud_ParA_SpeicherMode_BP.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nud_ParA_SpeicherMode_BP.Name = "nud_ParA_SpeicherMode_BP"
        Me.nud_ParA_SpeicherMode_BP.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label80
        '
        resources.ApplyResources(Me.Label80, "Label80")
        Me.Label80.Name = "Label80"
        '
        'cb_IW_Function_Statusword_Bit13
        '
        Me.cb_IW_Function_Statusword_Bit13.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cb_IW_Function_Statusword_Bit13.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.cb_IW_Function_Statusword_Bit13.FormattingEnabled = True
        Me.cb_IW_Function_Statusword_Bit13.Items.AddRange(New Object() {resources.GetString("cb_IW_Function_Statusword_Bit13.Items"), resources.GetString("cb_IW_Function_Statusword_Bit13.Items1"), resources.GetString("cb_IW_Function_Statusword_Bit13.Items2"), resources.GetString("cb_IW_Function_Statusword_Bit13.Items3"), resources.GetString("cb_IW_Function_Statusword_Bit13.Items4"), resources.GetString("cb_IW_Function_Statusword_Bit13.Items5"), resources.GetString("cb_IW_Function_Statusword_Bit13.Items6"), resources.GetString("cb_IW_Function_Statusword_Bit13.Items7"), resources.GetString("cb_IW_Function_Statusword_Bit13.Items8"), resources.GetString("cb_IW_Function_Statusword_Bit13.Items9"), resources.GetString("cb_IW_Function_Statusword_Bit13.Items10"), resources.GetString("cb_IW_Function_Statusword_Bit13.Items11"), resources.GetString("cb_IW_Function_Statusword_Bit13.Items12"), resources.GetString("cb_IW_Function_Statusword_Bit13.Items13"), resources.GetString("cb_IW_Function_Statusword_Bit13.Items14"), resources.GetString("cb_IW_Function_Statusword_Bit13.Items15"), resources.GetString("cb_IW_Function_Statusword_Bit13.Items16"), resources.GetString("cb_IW_Function_Statusword_Bit13.Items17"), resources.GetString("cb_IW_Function_Statusword_Bit13.Items18"), resources.GetString("cb_IW_Function_Statusword_Bit13.Items19"), resources.GetString("cb_IW_Function_Statusword_Bit13.Items20"), resources.GetString("cb_IW_Function_Statusword_Bit13.Items21"), resources.GetString("cb_IW_Function_Statusword_Bit13.Items22"), resources.GetString("cb_IW_Function_Statusword_Bit13.Items23"), resources.GetString("cb_IW_Function_Statusword_Bit13.Items24"), resources.GetString("cb_IW_Function_Statusword_Bit13.Items25"), resources.GetString("cb_IW_Function_Statusword_Bit13.Items26"), resources.GetString("cb_IW_Function_Statusword_Bit13.Items27"), resources.GetString("cb_IW_Function_Statusword_Bit13.Items28"), resources.GetString("cb_IW_Function_Statusword_Bit13.Items29"), resources.GetString("cb_IW_Function_Statusword_Bit13.Items30"), resources.GetString("cb_IW_Function_Statusword_Bit13.Items31"), resources.GetString("cb_IW_Function_Statusword_Bit13.Items32"), resources.GetString("cb_IW_Function_Statusword_Bit13.Items33")})
        resources.ApplyResources(Me.cb_IW_Function_Statusword_Bit13, "cb_IW_Function_Statusword_Bit13")
        Me.cb_IW_Function_Statusword_Bit13.Name = "cb_IW_Function_Statusword_Bit13"
        '
        'cb_Function_Statusword_Bit13
        '
        Me.cb_Function_Statusword_Bit13.FormattingEnabled = True
        Me.cb_Function_Statusword_Bit13.Items.AddRange(New Object() {resources.GetString("cb_Function_Statusword_Bit13.Items"), resources.GetString("cb_Function_Statusword_Bit13.Items1"), resources.GetString("cb_Function_Statusword_Bit13.Items2"), resources.GetString("cb_Function_Statusword_Bit13.Items3"), resources.GetString("cb_Function_Statusword_Bit13.Items4"), resources.GetString("cb_Function_Statusword_Bit13.Items5"), resources.GetString("cb_Function_Statusword_Bit13.Items6"), resources.GetString("cb_Function_Statusword_Bit13.Items7"), resources.GetString("cb_Function_Statusword_Bit13.Items8"), resources.GetString("cb_Function_Statusword_Bit13.Items9"), resources.GetString("cb_Function_Statusword_Bit13.Items10"), resources.GetString("cb_Function_Statusword_Bit13.Items11"), resources.GetString("cb_Function_Statusword_Bit13.Items12"), resources.GetString("cb_Function_Statusword_Bit13.Items13"), resources.GetString("cb_Function_Statusword_Bit13.Items14"), resources.GetString("cb_Function_Statusword_Bit13.Items15"), resources.GetString("cb_Function_Statusword_Bit13.Items16"), resources.GetString("cb_Function_Statusword_Bit13.Items17"), resources.GetString("cb_Function_Statusword_Bit13.Items18"), resources.GetString("cb_Function_Statusword_Bit13.Items19"), resources.GetString("cb_Function_Statusword_Bit13.Items20"), resources.GetString("cb_Function_Statusword_Bit13.Items21"), resources.GetString("cb_Function_Statusword_Bit13.Items22"), resources.GetString("cb_Function_Statusword_Bit13.Items23"), resources.GetString("cb_Function_Statusword_Bit13.Items24"), resources.GetString("cb_Function_Statusword_Bit13.Items25"), resources.GetString("cb_Function_Statusword_Bit13.Items26"), resources.GetString("cb_Function_Statusword_Bit13.Items27"), resources.GetString("cb_Function_Statusword_Bit13.Items28"), resources.GetString("cb_Function_Statusword_Bit13.Items29"), resources.GetString("cb_Function_Statusword_Bit13.Items30"), resources.GetString("cb_Function_Statusword_Bit13.Items31"), resources.GetString("cb_Function_Statusword_Bit13.Items32"), resources.GetString("cb_Function_Statusword_Bit13.Items33")})
        resources.ApplyResources(Me.cb_Function_Statusword_Bit13, "cb_Function_Statusword_Bit13")
        Me.cb_Function_Statusword_Bit13.Name = "cb_Function_Statusword_Bit13"
        '
        'Label79
        '
        resources.ApplyResources(Me.Label79, "Label79")
        Me.Label79.Name = "Label79"
        '
        'cb_IW_Function_Statusword_Bit10
        '
        Me.cb_IW_Function_Statusword_Bit10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cb_IW_Function_Statusword_Bit10.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.cb_IW_Function_Statusword_Bit10.FormattingEnabled = True
        Me.cb_IW_Function_Statusword_Bit10.Items.AddRange(New Object() {resources.GetString("cb_IW_Function_Statusword_Bit10.Items"), resources.GetString("cb_IW_Function_Statusword_Bit10.Items1"), resources.GetString("cb_IW_Function_Statusword_Bit10.Items2"), resources.GetString("cb_IW_Function_Statusword_Bit10.Items3"), resources.GetString("cb_IW_Function_Statusword_Bit10.Items4"), resources.GetString("cb_IW_Function_Statusword_Bit10.Items5"), resources.GetString("cb_IW_Function_Statusword_Bit10.Items6"), resources.GetString("cb_IW_Function_Statusword_Bit10.Items7"), resources.GetString("cb_IW_Function_Statusword_Bit10.Items8"), resources.GetString("cb_IW_Function_Statusword_Bit10.Items9"), resources.GetString("cb_IW_Function_Statusword_Bit10.Items10"), resources.GetString("cb_IW_Function_Statusword_Bit10.Items11"), resources.GetString("cb_IW_Function_Statusword_Bit10.Items12"), resources.GetString("cb_IW_Function_Statusword_Bit10.Items13"), resources.GetString("cb_IW_Function_Statusword_Bit10.Items14"), resources.GetString("cb_IW_Function_Statusword_Bit10.Items15"), resources.GetString("cb_IW_Function_Statusword_Bit10.Items16"), resources.GetString("cb_IW_Function_Statusword_Bit10.Items17"), resources.GetString("cb_IW_Function_Statusword_Bit10.Items18"), resources.GetString("cb_IW_Function_Statusword_Bit10.Items19"), resources.GetString("cb_IW_Function_Statusword_Bit10.Items20"), resources.GetString("cb_IW_Function_Statusword_Bit10.Items21"), resources.GetString("cb_IW_Function_Statusword_Bit10.Items22"), resources.GetString("cb_IW_Function_Statusword_Bit10.Items23"), resources.GetString("cb_IW_Function_Statusword_Bit10.Items24"), resources.GetString("cb_IW_Function_Statusword_Bit10.Items25"), resources.GetString("cb_IW_Function_Statusword_Bit10.Items26"), resources.GetString("cb_IW_Function_Statusword_Bit10.Items27"), resources.GetString("cb_IW_Function_Statusword_Bit10.Items28"), resources.GetString("cb_IW_Function_Statusword_Bit10.Items29"), resources.GetString("cb_IW_Function_Statusword_Bit10.Items30"), resources.GetString("cb_IW_Function_Statusword_Bit10.Items31"), resources.GetString("cb_IW_Function_Statusword_Bit10.Items32"), resources.GetString("cb_IW_Function_Statusword_Bit10.Items33")})
        resources.ApplyResources(Me.cb_IW_Function_Statusword_Bit10, "cb_IW_Function_Statusword_Bit10")
        Me.cb_IW_Function_Statusword_Bit10.Name = "cb_IW_Function_Statusword_Bit10"
        '
        'cb_Function_Statusword_Bit10
        '
        Me.cb_Function_Statusword_Bit10.FormattingEnabled = True
        Me.cb_Function_Statusword_Bit10.Items.AddRange(New Object() {resources.GetString("cb_Function_Statusword_Bit10.Items"), resources.GetString("cb_Function_Statusword_Bit10.Items1"), resources.GetString("cb_Function_Statusword_Bit10.Items2"), resources.GetString("cb_Function_Statusword_Bit10.Items3"), resources.GetString("cb_Function_Statusword_Bit10.Items4"), resources.GetString("cb_Function_Statusword_Bit10.Items5"), resources.GetString("cb_Function_Statusword_Bit10.Items6"), resources.GetString("cb_Function_Statusword_Bit10.Items7"), resources.GetString("cb_Function_Statusword_Bit10.Items8"), resources.GetString("cb_Function_Statusword_Bit10.Items9"), resources.GetString("cb_Function_Statusword_Bit10.Items10"), resources.GetString("cb_Function_Statusword_Bit10.Items11"), resources.GetString("cb_Function_Statusword_Bit10.Items12"), resources.GetString("cb_Function_Statusword_Bit10.Items13"), resources.GetString("cb_Function_Statusword_Bit10.Items14"), resources.GetString("cb_Function_Statusword_Bit10.Items15"), resources.GetString("cb_Function_Statusword_Bit10.Items16"), resources.GetString("cb_Function_Statusword_Bit10.Items17"), resources.GetString("cb_Function_Statusword_Bit10.Items18"), resources.GetString("cb_Function_Statusword_Bit10.Items19"), resources.GetString("cb_Function_Statusword_Bit10.Items20"), resources.GetString("cb_Function_Statusword_Bit10.Items21"), resources.GetString("cb_Function_Statusword_Bit10.Items22"), resources.GetString("cb_Function_Statusword_Bit10.Items23"), resources.GetString("cb_Function_Statusword_Bit10.Items24"), resources.GetString("cb_Function_Statusword_Bit10.Items25"), resources.GetString("cb_Function_Statusword_Bit10.Items26"), resources.GetString("cb_Function_Statusword_Bit10.Items27"), resources.GetString("cb_Function_Statusword_Bit10.Items28"), resources.GetString("cb_Function_Statusword_Bit10.Items29"), resources.GetString("cb_Function_Statusword_Bit10.Items30"), resources.GetString("cb_Function_Statusword_Bit10.Items31"), resources.GetString("cb_Function_Statusword_Bit10.Items32"), resources.GetString("cb_Function_Statusword_Bit10.Items33")})
        resources.ApplyResources(Me.cb_Function_Statusword_Bit10, "cb_Function_Statusword_Bit10")
        Me.cb_Function_Statusword_Bit10.Name = "cb_Function_Statusword_Bit10"
        '
        'Label78
        '
        resources.ApplyResources(Me.Label78, "Label78")
        Me.Label78.Name = "Label78"
        '
        'cb_IW_Bus_BaudRate
        '
        Me.cb_IW_Bus_BaudRate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cb_IW_Bus_BaudRate.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.cb_IW_Bus_BaudRate.FormattingEnabled = True
        Me.cb_IW_Bus_BaudRate.Items.AddRange(New Object() {resources.GetString("cb_IW_Bus_BaudRate.Items"), resources.GetString("cb_IW_Bus_BaudRate.Items1"), resources.GetString("cb_IW_Bus_BaudRate.Items2"), resources.GetString("cb_IW_Bus_BaudRate.Items3"), resources.GetString("cb_IW_Bus_BaudRate.Items4"), resources.GetString("cb_IW_Bus_BaudRate.Items5"), resources.GetString("cb_IW_Bus_BaudRate.Items6"), resources.GetString("cb_IW_Bus_BaudRate.Items7"), resources.GetString("cb_IW_Bus_BaudRate.Items8"), resources.GetString("cb_IW_Bus_BaudRate.Items9"), resources.GetString("cb_IW_Bus_BaudRate.Items10"), resources.GetString("cb_IW_Bus_BaudRate.Items11"), resources.GetString("cb_IW_Bus_BaudRate.Items12"), resources.GetString("cb_IW_Bus_BaudRate.Items13"), resources.GetString("cb_IW_Bus_BaudRate.Items14"), resources.GetString("cb_IW_Bus_BaudRate.Items15")})
        resources.ApplyResources(Me.cb_IW_Bus_BaudRate, "cb_IW_Bus_BaudRate")
        Me.cb_IW_Bus_BaudRate.Name = "cb_IW_Bus_BaudRate"
        '
        'cb_Bus_BaudRate
        '
        Me.cb_Bus_BaudRate.FormattingEnabled = True
        Me.cb_Bus_BaudRate.Items.AddRange(New Object() {resources.GetString("cb_Bus_BaudRate.Items"), resources.GetString("cb_Bus_BaudRate.Items1"), resources.GetString("cb_Bus_BaudRate.Items2"), resources.GetString("cb_Bus_BaudRate.Items3"), resources.GetString("cb_Bus_BaudRate.Items4"), resources.GetString("cb_Bus_BaudRate.Items5"), resources.GetString("cb_Bus_BaudRate.Items6"), resources.GetString("cb_Bus_BaudRate.Items7"), resources.GetString("cb_Bus_BaudRate.Items8"), resources.GetString("cb_Bus_BaudRate.Items9")})
        resources.ApplyResources(Me.cb_Bus_BaudRate, "cb_Bus_BaudRate")
        Me.cb_Bus_BaudRate.Name = "cb_Bus_BaudRate"
        '
        'Label77
        '
        resources.ApplyResources(Me.Label77, "Label77")
        Me.Label77.Name = "Label77"
        '
        'cb_IW_Bus_Adress
        '
        Me.cb_IW_Bus_Adress.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cb_IW_Bus_Adress.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.cb_IW_Bus_Adress.FormattingEnabled = True
        Me.cb_IW_Bus_Adress.Items.AddRange(New Object() {resources.GetString("cb_IW_Bus_Adress.Items"), resources.GetString("cb_IW_Bus_Adress.Items1"), resources.GetString("cb_IW_Bus_Adress.Items2"), resources.GetString("cb_IW_Bus_Adress.Items3"), resources.GetString("cb_IW_Bus_Adress.Items4"), resources.GetString("cb_IW_Bus_Adress.Items5"), resources.GetString("cb_IW_Bus_Adress.Items6"), resources.GetString("cb_IW_Bus_Adress.Items7"), resources.GetString("cb_IW_Bus_Adress.Items8"), resources.GetString("cb_IW_Bus_Adress.Items9"), resources.GetString("cb_IW_Bus_Adress.Items10"), resources.GetString("cb_IW_Bus_Adress.Items11"), resources.GetString("cb_IW_Bus_Adress.Items12"), resources.GetString("cb_IW_Bus_Adress.Items13"), resources.GetString("cb_IW_Bus_Adress.Items14"), resources.GetString("cb_IW_Bus_Adress.Items15"), resources.GetString("cb_IW_Bus_Adress.Items16"), resources.GetString("cb_IW_Bus_Adress.Items17"), resources.GetString("cb_IW_Bus_Adress.Items18"), resources.GetString("cb_IW_Bus_Adress.Items19"), resources.GetString("cb_IW_Bus_Adress.Items20"), resources.GetString("cb_IW_Bus_Adress.Items21"), resources.GetString("cb_IW_Bus_Adress.Items22"), resources.GetString("cb_IW_Bus_Adress.Items23"), resources.GetString("cb_IW_Bus_Adress.Items24"), resources.GetString("cb_IW_Bus_Adress.Items25"), resources.GetString("cb_IW_Bus_Adress.Items26"), resources.GetString("cb_IW_Bus_Adress.Items27"), resources.GetString("cb_IW_Bus_Adress.Items28"), resources.GetString("cb_IW_Bus_Adress.Items29"), resources.GetString("cb_IW_Bus_Adress.Items30"), resources.GetString("cb_IW_Bus_Adress.Items31"), resources.GetString("cb_IW_Bus_Adress.Items32"), resources.GetString("cb_IW_Bus_Adress.Items33"), resources.GetString("cb_IW_Bus_Adress.Items34"), resources.GetString("cb_IW_Bus_Adress.Items35"), resources.GetString("cb_IW_Bus_Adress.Items36"), resources.GetString("cb_IW_Bus_Adress.Items37"), resources.GetString("cb_IW_Bus_Adress.Items38"), resources.GetString("cb_IW_Bus_Adress.Items39"), resources.GetString("cb_IW_Bus_Adress.Items40"), resources.GetString("cb_IW_Bus_Adress.Items41"), resources.GetString("cb_IW_Bus_Adress.Items42"), resources.GetString("cb_IW_Bus_Adress.Items43"), resources.GetString("cb_IW_Bus_Adress.Items44"), resources.GetString("cb_IW_Bus_Adress.Items45"), resources.GetString("cb_IW_Bus_Adress.Items46"), resources.GetString("cb_IW_Bus_Adress.Items47"), resources.GetString("cb_IW_Bus_Adress.Items48"), resources.GetString("cb_IW_Bus_Adress.Items49"), resources.GetString("cb_IW_Bus_Adress.Items50"), resources.GetString("cb_IW_Bus_Adress.Items51"), resources.GetString("cb_IW_Bus_Adress.Items52"), resources.GetString("cb_IW_Bus_Adress.Items53"), resources.GetString("cb_IW_Bus_Adress.Items54"), resources.GetString("cb_IW_Bus_Adress.Items55"), resources.GetString("cb_IW_Bus_Adress.Items56"), resources.GetString("cb_IW_Bus_Adress.Items57"), resources.GetString("cb_IW_Bus_Adress.Items58"), resources.GetString("cb_IW_Bus_Adress.Items59"), resources.GetString("cb_IW_Bus_Adress.Items60"), resources.GetString("cb_IW_Bus_Adress.Items61"), resources.GetString("cb_IW_Bus_Adress.Items62"), resources.GetString("cb_IW_Bus_Adress.Items63"), resources.GetString("cb_IW_Bus_Adress.Items64"), resources.GetString("cb_IW_Bus_Adress.Items65"), resources.GetString("cb_IW_Bus_Adress.Items66"), resources.GetString("cb_IW_Bus_Adress.Items67"), resources.GetString("cb_IW_Bus_Adress.Items68"), resources.GetString("cb_IW_Bus_Adress.Items69"), resources.GetString("cb_IW_Bus_Adress.Items70"), resources.GetString("cb_IW_Bus_Adress.Items71"), resources.GetString("cb_IW_Bus_Adress.Items72"), resources.GetString("cb_IW_Bus_Adress.Items73"), resources.GetString("cb_IW_Bus_Adress.Items74"), resources.GetString("cb_IW_Bus_Adress.Items75"), resources.GetString("cb_IW_Bus_Adress.Items76"), resources.GetString("cb_IW_Bus_Adress.Items77"), resources.GetString("cb_IW_Bus_Adress.Items78"), resources.GetString("cb_IW_Bus_Adress.Items79"), resources.GetString("cb_IW_Bus_Adress.Items80"), resources.GetString("cb_IW_Bus_Adress.Items81"), resources.GetString("cb_IW_Bus_Adress.Items82"), resources.GetString("cb_IW_Bus_Adress.Items83"), resources.GetString("cb_IW_Bus_Adress.Items84"), resources.GetString("cb_IW_Bus_Adress.Items85"), resources.GetString("cb_IW_Bus_Adress.Items86"), resources.GetString("cb_IW_Bus_Adress.Items87"), resources.GetString("cb_IW_Bus_Adress.Items88"), resources.GetString("cb_IW_Bus_Adress.Items89"), resources.GetString("cb_IW_Bus_Adress.Items90"), resources.GetString("cb_IW_Bus_Adress.Items91"), resources.GetString("cb_IW_Bus_Adress.Items92"), resources.GetString("cb_IW_Bus_Adress.Items93"), resources.GetString("cb_IW_Bus_Adress.Items94"), resources.GetString("cb_IW_Bus_Adress.Items95"), resources.GetString("cb_IW_Bus_Adress.Items96"), resources.GetString("cb_IW_Bus_Adress.Items97"), resources.GetString("cb_IW_Bus_Adress.Items98"), resources.GetString("cb_IW_Bus_Adress.Items99"), resources.GetString("cb_IW_Bus_Adress.Items100"), resources.GetString("cb_IW_Bus_Adress.Items101"), resources.GetString("cb_IW_Bus_Adress.Items102"), resources.GetString("cb_IW_Bus_Adress.Items103"), resources.GetString("cb_IW_Bus_Adress.Items104"), resources.GetString("cb_IW_Bus_Adress.Items105"), resources.GetString("cb_IW_Bus_Adress.Items106"), resources.GetString("cb_IW_Bus_Adress.Items107"), resources.GetString("cb_IW_Bus_Adress.Items108"), resources.GetString("cb_IW_Bus_Adress.Items109"), resources.GetString("cb_IW_Bus_Adress.Items110"), resources.GetString("cb_IW_Bus_Adress.Items111"), resources.GetString("cb_IW_Bus_Adress.Items112"), resources.GetString("cb_IW_Bus_Adress.Items113"), resources.GetString("cb_IW_Bus_Adress.Items114"), resources.GetString("cb_IW_Bus_Adress.Items115"), resources.GetString("cb_IW_Bus_Adress.Items116"), resources.GetString("cb_IW_Bus_Adress.Items117"), resources.GetString("cb_IW_Bus_Adress.Items118"), resources.GetString("cb_IW_Bus_Adress.Items119"), resources.GetString("cb_IW_Bus_Adress.Items120"), resources.GetString("cb_IW_Bus_Adress.Items121"), resources.GetString("cb_IW_Bus_Adress.Items122"), resources.GetString("cb_IW_Bus_Adress.Items123"), resources.GetString("cb_IW_Bus_Adress.Items124"), resources.GetString("cb_IW_Bus_Adress.Items125"), resources.GetString("cb_IW_Bus_Adress.Items126")})
        resources.ApplyResources(Me.cb_IW_Bus_Adress, "cb_IW_Bus_Adress")
        Me.cb_IW_Bus_Adress.Name = "cb_IW_Bus_Adress"
        '
        'cb_BusAdress
        '
        Me.cb_BusAdress.FormattingEnabled = True
        Me.cb_BusAdress.Items.AddRange(New Object() {resources.GetString("cb_BusAdress.Items"), resources.GetString("cb_BusAdress.Items1"), resources.GetString("cb_BusAdress.Items2"), resources.GetString("cb_BusAdress.Items3"), resources.GetString("cb_BusAdress.Items4"), resources.GetString("cb_BusAdress.Items5"), resources.GetString("cb_BusAdress.Items6"), resources.GetString("cb_BusAdress.Items7"), resources.GetString("cb_BusAdress.Items8"), resources.GetString("cb_BusAdress.Items9"), resources.GetString("cb_BusAdress.Items10"), resources.GetString("cb_BusAdress.Items11"), resources.GetString("cb_BusAdress.Items12"), resources.GetString("cb_BusAdress.Items13"), resources.GetString("cb_BusAdress.Items14"), resources.GetString("cb_BusAdress.Items15"), resources.GetString("cb_BusAdress.Items16"), resources.GetString("cb_BusAdress.Items17"), resources.GetString("cb_BusAdress.Items18"), resources.GetString("cb_BusAdress.Items19"), resources.GetString("cb_BusAdress.Items20"), resources.GetString("cb_BusAdress.Items21"), resources.GetString("cb_BusAdress.Items22"), resources.GetString("cb_BusAdress.Items23"), resources.GetString("cb_BusAdress.Items24"), resources.GetString("cb_BusAdress.Items25"), resources.GetString("cb_BusAdress.Items26"), resources.GetString("cb_BusAdress.Items27"), resources.GetString("cb_BusAdress.Items28"), resources.GetString("cb_BusAdress.Items29"), resources.GetString("cb_BusAdress.Items30"), resources.GetString("cb_BusAdress.Items31"), resources.GetString("cb_BusAdress.Items32"), resources.GetString("cb_BusAdress.Items33"), resources.GetString("cb_BusAdress.Items34"), resources.GetString("cb_BusAdress.Items35"), resources.GetString("cb_BusAdress.Items36"), resources.GetString("cb_BusAdress.Items37"), resources.GetString("cb_BusAdress.Items38"), resources.GetString("cb_BusAdress.Items39"), resources.GetString("cb_BusAdress.Items40"), resources.GetString("cb_BusAdress.Items41"), resources.GetString("cb_BusAdress.Items42"), resources.GetString("cb_BusAdress.Items43"), resources.GetString("cb_BusAdress.Items44"), resources.GetString("cb_BusAdress.Items45"), resources.GetString("cb_BusAdress.Items46"), resources.GetString("cb_BusAdress.Items47"), resources.GetString("cb_BusAdress.Items48"), resources.GetString("cb_BusAdress.Items49"), resources.GetString("cb_BusAdress.Items50"), resources.GetString("cb_BusAdress.Items51"), resources.GetString("cb_BusAdress.Items52"), resources.GetString("cb_BusAdress.Items53"), resources.GetString("cb_BusAdress.Items54"), resources.GetString("cb_BusAdress.Items55"), resources.GetString("cb_BusAdress.Items56"), resources.GetString("cb_BusAdress.Items57"), resources.GetString("cb_BusAdress.Items58"), resources.GetString("cb_BusAdress.Items59"), resources.GetString("cb_BusAdress.Items60"), resources.GetString("cb_BusAdress.Items61"), resources.GetString("cb_BusAdress.Items62"), resources.GetString("cb_BusAdress.Items63"), resources.GetString("cb_BusAdress.Items64"), resources.GetString("cb_BusAdress.Items65"), resources.GetString("cb_BusAdress.Items66"), resources.GetString("cb_BusAdress.Items67"), resources.GetString("cb_BusAdress.Items68"), resources.GetString("cb_BusAdress.Items69"), resources.GetString("cb_BusAdress.Items70"), resources.GetString("cb_BusAdress.Items71"), resources.GetString("cb_BusAdress.Items72"), resources.GetString("cb_BusAdress.Items73"), resources.GetString("cb_BusAdress.Items74"), resources.GetString("cb_BusAdress.Items75"), resources.GetString("cb_BusAdress.Items76"), resources.GetString("cb_BusAdress.Items77"), resources.GetString("cb_BusAdress.Items78"), resources.GetString("cb_BusAdress.Items79"), resources.GetString("cb_BusAdress.Items80"), resources.GetString("cb_BusAdress.Items81"), resources.GetString("cb_BusAdress.Items82"), resources.GetString("cb_BusAdress.Items83"), resources.GetString("cb_BusAdress.Items84"), resources.GetString("cb_BusAdress.Items85"), resources.GetString("cb_BusAdress.Items86"), resources.GetString("cb_BusAdress.Items87"), resources.GetString("cb_BusAdress.Items88"), resources.GetString("cb_BusAdress.Items89"), resources.GetString("cb_BusAdress.Items90"), resources.GetString("cb_BusAdress.Items91"), resources.GetString("cb_BusAdress.Items92"), resources.GetString("cb_BusAdress.Items93"), resources.GetString("cb_BusAdress.Items94"), resources.GetString("cb_BusAdress.Items95"), resources.GetString("cb_BusAdress.Items96"), resources.GetString("cb_BusAdress.Items97"), resources.GetString("cb_BusAdress.Items98"), resources.GetString("cb_BusAdress.Items99"), resources.GetString("cb_BusAdress.Items100"), resources.GetString("cb_BusAdress.Items101"), resources.GetString("cb_BusAdress.Items102"), resources.GetString("cb_BusAdress.Items103"), resources.GetString("cb_BusAdress.Items104"), resources.GetString("cb_BusAdress.Items105"), resources.GetString("cb_BusAdress.Items106"), resources.GetString("cb_BusAdress.Items107"), resources.GetString("cb_BusAdress.Items108"), resources.GetString("cb_BusAdress.Items109"), resources.GetString("cb_BusAdress.Items110"), resources.GetString("cb_BusAdress.Items111"), resources.GetString("cb_BusAdress.Items112"), resources.GetString("cb_BusAdress.Items113"), resources.GetString("cb_BusAdress.Items114"), resources.GetString("cb_BusAdress.Items115"), resources.GetString("cb_BusAdress.Items116"), resources.GetString("cb_BusAdress.Items117"), resources.GetString("cb_BusAdress.Items118"), resources.GetString("cb_BusAdress.Items119"), resources.GetString("cb_BusAdress.Items120"), resources.GetString("cb_BusAdress.Items121"), resources.GetString("cb_BusAdress.Items122"), resources.GetString("cb_BusAdress.Items123"), resources.GetString("cb_BusAdress.Items124"), resources.GetString("cb_BusAdress.Items125"), resources.GetString("cb_BusAdress.Items126")})
        resources.ApplyResources(Me.cb_BusAdress, "cb_BusAdress")
        Me.cb_BusAdress.Name = "cb_BusAdress"
        '
        'Label75
        '
        resources.ApplyResources(Me.Label75, "Label75")
        Me.Label75.Name = "Label75"
        '
        'cb_IW_Bus_Setpoint3
        '
        Me.cb_IW_Bus_Setpoint3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cb_IW_Bus_Setpoint3.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.cb_IW_Bus_Setpoint3.FormattingEnabled = True
        Me.cb_IW_Bus_Setpoint3.Items.AddRange(New Object() {resources.GetString("cb_IW_Bus_Setpoint3.Items"), resources.GetString("cb_IW_Bus_Setpoint3.Items1"), resources.GetString("cb_IW_Bus_Setpoint3.Items2"), resources.GetString("cb_IW_Bus_Setpoint3.Items3"), resources.GetString("cb_IW_Bus_Setpoint3.Items4"), resources.GetString("cb_IW_Bus_Setpoint3.Items5"), resources.GetString("cb_IW_Bus_Setpoint3.Items6"), resources.GetString("cb_IW_Bus_Setpoint3.Items7"), resources.GetString("cb_IW_Bus_Setpoint3.Items8"), resources.GetString("cb_IW_Bus_Setpoint3.Items9"), resources.GetString("cb_IW_Bus_Setpoint3.Items10"), resources.GetString("cb_IW_Bus_Setpoint3.Items11"), resources.GetString("cb_IW_Bus_Setpoint3.Items12"), resources.GetString("cb_IW_Bus_Setpoint3.Items13"), resources.GetString("cb_IW_Bus_Setpoint3.Items14"), resources.GetString("cb_IW_Bus_Setpoint3.Items15"), resources.GetString("cb_IW_Bus_Setpoint3.Items16"), resources.GetString("cb_IW_Bus_Setpoint3.Items17"), resources.GetString("cb_IW_Bus_Setpoint3.Items18"), resources.GetString("cb_IW_Bus_Setpoint3.Items19"), resources.GetString("cb_IW_Bus_Setpoint3.Items20"), resources.GetString("cb_IW_Bus_Setpoint3.Items21"), resources.GetString("cb_IW_Bus_Setpoint3.Items22")})
        resources.ApplyResources(Me.cb_IW_Bus_Setpoint3, "cb_IW_Bus_Setpoint3")
        Me.cb_IW_Bus_Setpoint3.Name = "cb_IW_Bus_Setpoint3"
        '
        'cb_BusSetPoint_3
        '
        Me.cb_BusSetPoint_3.FormattingEnabled = True
        Me.cb_BusSetPoint_3.Items.AddRange(New Object() {resources.GetString("cb_BusSetPoint_3.Items"), resources.GetString("cb_BusSetPoint_3.Items1"), resources.GetString("cb_BusSetPoint_3.Items2"), resources.GetString("cb_BusSetPoint_3.Items3"), resources.GetString("cb_BusSetPoint_3.Items4"), resources.GetString("cb_BusSetPoint_3.Items5"), resources.GetString("cb_BusSetPoint_3.Items6"), resources.GetString("cb_BusSetPoint_3.Items7"), resources.GetString("cb_BusSetPoint_3.Items8"), resources.GetString("cb_BusSetPoint_3.Items9"), resources.GetString("cb_BusSetPoint_3.Items10"), resources.GetString("cb_BusSetPoint_3.Items11"), resources.GetString("cb_BusSetPoint_3.Items12"), resources.GetString("cb_BusSetPoint_3.Items13"), resources.GetString("cb_BusSetPoint_3.Items14"), resources.GetString("cb_BusSetPoint_3.Items15"), resources.GetString("cb_BusSetPoint_3.Items16"), resources.GetString("cb_BusSetPoint_3.Items17"), resources.GetString("cb_BusSetPoint_3.Items18"), resources.GetString("cb_BusSetPoint_3.Items19"), resources.GetString("cb_BusSetPoint_3.Items20"), resources.GetString("cb_BusSetPoint_3.Items21"), resources.GetString("cb_BusSetPoint_3.Items22")})
        resources.ApplyResources(Me.cb_BusSetPoint_3, "cb_BusSetPoint_3")
        Me.cb_BusSetPoint_3.Name = "cb_BusSetPoint_3"
        '
        'Label74
        '
        resources.ApplyResources(Me.Label74, "Label74")
        Me.Label74.Name = "Label74"
        '
        'cb_IW_Bus_Setpoint2
        '
        Me.cb_IW_Bus_Setpoint2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cb_IW_Bus_Setpoint2.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.cb_IW_Bus_Setpoint2.FormattingEnabled = True
        Me.cb_IW_Bus_Setpoint2.Items.AddRange(New Object() {resources.GetString("cb_IW_Bus_Setpoint2.Items"), resources.GetString("cb_IW_Bus_Setpoint2.Items1"), resources.GetString("cb_IW_Bus_Setpoint2.Items2"), resources.GetString("cb_IW_Bus_Setpoint2.Items3"), resources.GetString("cb_IW_Bus_Setpoint2.Items4"), resources.GetString("cb_IW_Bus_Setpoint2.Items5"), resources.GetString("cb_IW_Bus_Setpoint2.Items6"), resources.GetString("cb_IW_Bus_Setpoint2.Items7"), resources.GetString("cb_IW_Bus_Setpoint2.Items8"), resources.GetString("cb_IW_Bus_Setpoint2.Items9"), resources.GetString("cb_IW_Bus_Setpoint2.Items10"), resources.GetString("cb_IW_Bus_Setpoint2.Items11"), resources.GetString("cb_IW_Bus_Setpoint2.Items12"), resources.GetString("cb_IW_Bus_Setpoint2.Items13"), resources.GetString("cb_IW_Bus_Setpoint2.Items14"), resources.GetString("cb_IW_Bus_Setpoint2.Items15"), resources.GetString("cb_IW_Bus_Setpoint2.Items16"), resources.GetString("cb_IW_Bus_Setpoint2.Items17"), resources.GetString("cb_IW_Bus_Setpoint2.Items18"), resources.GetString("cb_IW_Bus_Setpoint2.Items19"), resources.GetString("cb_IW_Bus_Setpoint2.Items20"), resources.GetString("cb_IW_Bus_Setpoint2.Items21"), resources.GetString("cb_IW_Bus_Setpoint2.Items22")})
        resources.ApplyResources(Me.cb_IW_Bus_Setpoint2, "cb_IW_Bus_Setpoint2")
        Me.cb_IW_Bus_Setpoint2.Name = "cb_IW_Bus_Setpoint2"
        '
        'cb_BusSetPoint_2
        '
        Me.cb_BusSetPoint_2.FormattingEnabled = True
        Me.cb_BusSetPoint_2.Items.AddRange(New Object() {resources.GetString("cb_BusSetPoint_2.Items"), resources.GetString("cb_BusSetPoint_2.Items1"), resources.GetString("cb_BusSetPoint_2.Items2"), resources.GetString("cb_BusSetPoint_2.Items3"), resources.GetString("cb_BusSetPoint_2.Items4"), resources.GetString("cb_BusSetPoint_2.Items5"), resources.GetString("cb_BusSetPoint_2.Items6"), resources.GetString("cb_BusSetPoint_2.Items7"), resources.GetString("cb_BusSetPoint_2.Items8"), resources.GetString("cb_BusSetPoint_2.Items9"), resources.GetString("cb_BusSetPoint_2.Items10"), resources.GetString("cb_BusSetPoint_2.Items11"), resources.GetString("cb_BusSetPoint_2.Items12"), resources.GetString("cb_BusSetPoint_2.Items13"), resources.GetString("cb_BusSetPoint_2.Items14"), resources.GetString("cb_BusSetPoint_2.Items15"), resources.GetString("cb_BusSetPoint_2.Items16"), resources.GetString("cb_BusSetPoint_2.Items17"), resources.GetString("cb_BusSetPoint_2.Items18"), resources.GetString("cb_BusSetPoint_2.Items19"), resources.GetString("cb_BusSetPoint_2.Items20"), resources.GetString("cb_BusSetPoint_2.Items21"), resources.GetString("cb_BusSetPoint_2.Items22")})
        resources.ApplyResources(Me.cb_BusSetPoint_2, "cb_BusSetPoint_2")
        Me.cb_BusSetPoint_2.Name = "cb_BusSetPoint_2"
        '
        'Label76
        '
        resources.ApplyResources(Me.Label76, "Label76")
        Me.Label76.Name = "Label76"
        '
        'cb_IW_Bus_Setpoint1
        '
        Me.cb_IW_Bus_Setpoint1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cb_IW_Bus_Setpoint1.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.cb_IW_Bus_Setpoint1.FormattingEnabled = True
        Me.cb_IW_Bus_Setpoint1.Items.AddRange(New Object() {resources.GetString("cb_IW_Bus_Setpoint1.Items"), resources.GetString("cb_IW_Bus_Setpoint1.Items1"), resources.GetString("cb_IW_Bus_Setpoint1.Items2"), resources.GetString("cb_IW_Bus_Setpoint1.Items3"), resources.GetString("cb_IW_Bus_Setpoint1.Items4"), resources.GetString("cb_IW_Bus_Setpoint1.Items5"), resources.GetString("cb_IW_Bus_Setpoint1.Items6"), resources.GetString("cb_IW_Bus_Setpoint1.Items7"), resources.GetString("cb_IW_Bus_Setpoint1.Items8"), resources.GetString("cb_IW_Bus_Setpoint1.Items9"), resources.GetString("cb_IW_Bus_Setpoint1.Items10"), resources.GetString("cb_IW_Bus_Setpoint1.Items11"), resources.GetString("cb_IW_Bus_Setpoint1.Items12"), resources.GetString("cb_IW_Bus_Setpoint1.Items13"), resources.GetString("cb_IW_Bus_Setpoint1.Items14"), resources.GetString("cb_IW_Bus_Setpoint1.Items15"), resources.GetString("cb_IW_Bus_Setpoint1.Items16"), resources.GetString("cb_IW_Bus_Setpoint1.Items17"), resources.GetString("cb_IW_Bus_Setpoint1.Items18"), resources.GetString("cb_IW_Bus_Setpoint1.Items19"), resources.GetString("cb_IW_Bus_Setpoint1.Items20"), resources.GetString("cb_IW_Bus_Setpoint1.Items21"), resources.GetString("cb_IW_Bus_Setpoint1.Items22")})
        resources.ApplyResources(Me.cb_IW_Bus_Setpoint1, "cb_IW_Bus_Setpoint1")
        Me.cb_IW_Bus_Setpoint1.Name = "cb_IW_Bus_Setpoint1"
        '
        'cb_BusSetPoint_1
        '
        Me.cb_BusSetPoint_1.FormattingEnabled = True
        Me.cb_BusSetPoint_1.Items.AddRange(New Object() {resources.GetString("cb_BusSetPoint_1.Items"), resources.GetString("cb_BusSetPoint_1.Items1"), resources.GetString("cb_BusSetPoint_1.Items2"), resources.GetString("cb_BusSetPoint_1.Items3"), resources.GetString("cb_BusSetPoint_1.Items4"), resources.GetString("cb_BusSetPoint_1.Items5"), resources.GetString("cb_BusSetPoint_1.Items6"), resources.GetString("cb_BusSetPoint_1.Items7"), resources.GetString("cb_BusSetPoint_1.Items8"), resources.GetString("cb_BusSetPoint_1.Items9"), resources.GetString("cb_BusSetPoint_1.Items10"), resources.GetString("cb_BusSetPoint_1.Items11"), resources.GetString("cb_BusSetPoint_1.Items12"), resources.GetString("cb_BusSetPoint_1.Items13"), resources.GetString("cb_BusSetPoint_1.Items14"), resources.GetString("cb_BusSetPoint_1.Items15"), resources.GetString("cb_BusSetPoint_1.Items16"), resources.GetString("cb_BusSetPoint_1.Items17"), resources.GetString("cb_BusSetPoint_1.Items18"), resources.GetString("cb_BusSetPoint_1.Items19"), resources.GetString("cb_BusSetPoint_1.Items20"), resources.GetString("cb_BusSetPoint_1.Items21"), resources.GetString("cb_BusSetPoint_1.Items22")})
        resources.ApplyResources(Me.cb_BusSetPoint_1, "cb_BusSetPoint_1")
        Me.cb_BusSetPoint_1.Name = "cb_BusSetPoint_1"
        '
        'Label73
        '
        resources.ApplyResources(Me.Label73, "Label73")
        Me.Label73.Name = "Label73"
        '
        'Label72
        '
        resources.ApplyResources(Me.Label72, "Label72")
        Me.Label72.Name = "Label72"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'cb_IW_Actual_Bus_Value3
        '
        Me.cb_IW_Actual_Bus_Value3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cb_IW_Actual_Bus_Value3.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.cb_IW_Actual_Bus_Value3.FormattingEnabled = True
        Me.cb_IW_Actual_Bus_Value3.Items.AddRange(New Object() {resources.GetString("cb_IW_Actual_Bus_Value3.Items"), resources.GetString("cb_IW_Actual_Bus_Value3.Items1"), resources.GetString("cb_IW_Actual_Bus_Value3.Items2"), resources.GetString("cb_IW_Actual_Bus_Value3.Items3"), resources.GetString("cb_IW_Actual_Bus_Value3.Items4"), resources.GetString("cb_IW_Actual_Bus_Value3.Items5"), resources.GetString("cb_IW_Actual_Bus_Value3.Items6"), resources.GetString("cb_IW_Actual_Bus_Value3.Items7"), resources.GetString("cb_IW_Actual_Bus_Value3.Items8"), resources.GetString("cb_IW_Actual_Bus_Value3.Items9"), resources.GetString("cb_IW_Actual_Bus_Value3.Items10"), resources.GetString("cb_IW_Actual_Bus_Value3.Items11"), resources.GetString("cb_IW_Actual_Bus_Value3.Items12"), resources.GetString("cb_IW_Actual_Bus_Value3.Items13")})
        resources.ApplyResources(Me.cb_IW_Actual_Bus_Value3, "cb_IW_Actual_Bus_Value3")
        Me.cb_IW_Actual_Bus_Value3.Name = "cb_IW_Actual_Bus_Value3"
        '
        'cb_IW_Actual_Bus_Value2
        '
        Me.cb_IW_Actual_Bus_Value2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cb_IW_Actual_Bus_Value2.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.cb_IW_Actual_Bus_Value2.FormattingEnabled = True
        Me.cb_IW_Actual_Bus_Value2.Items.AddRange(New Object() {resources.GetString("cb_IW_Actual_Bus_Value2.Items"), resources.GetString("cb_IW_Actual_Bus_Value2.Items1"), resources.GetString("cb_IW_Actual_Bus_Value2.Items2"), resources.GetString("cb_IW_Actual_Bus_Value2.Items3"), resources.GetString("cb_IW_Actual_Bus_Value2.Items4"), resources.GetString("cb_IW_Actual_Bus_Value2.Items5"), resources.GetString("cb_IW_Actual_Bus_Value2.Items6"), resources.GetString("cb_IW_Actual_Bus_Value2.Items7"), resources.GetString("cb_IW_Actual_Bus_Value2.Items8"), resources.GetString("cb_IW_Actual_Bus_Value2.Items9"), resources.GetString("cb_IW_Actual_Bus_Value2.Items10"), resources.GetString("cb_IW_Actual_Bus_Value2.Items11"), resources.GetString("cb_IW_Actual_Bus_Value2.Items12"), resources.GetString("cb_IW_Actual_Bus_Value2.Items13")})
        resources.ApplyResources(Me.cb_IW_Actual_Bus_Value2, "cb_IW_Actual_Bus_Value2")
        Me.cb_IW_Actual_Bus_Value2.Name = "cb_IW_Actual_Bus_Value2"
        '
        'cb_Actual_Bus_Value3
        '
        Me.cb_Actual_Bus_Value3.FormattingEnabled = True
        Me.cb_Actual_Bus_Value3.Items.AddRange(New Object() {resources.GetString("cb_Actual_Bus_Value3.Items"), resources.GetString("cb_Actual_Bus_Value3.Items1"), resources.GetString("cb_Actual_Bus_Value3.Items2"), resources.GetString("cb_Actual_Bus_Value3.Items3"), resources.GetString("cb_Actual_Bus_Value3.Items4"), resources.GetString("cb_Actual_Bus_Value3.Items5"), resources.GetString("cb_Actual_Bus_Value3.Items6"), resources.GetString("cb_Actual_Bus_Value3.Items7"), resources.GetString("cb_Actual_Bus_Value3.Items8"), resources.GetString("cb_Actual_Bus_Value3.Items9"), resources.GetString("cb_Actual_Bus_Value3.Items10"), resources.GetString("cb_Actual_Bus_Value3.Items11"), resources.GetString("cb_Actual_Bus_Value3.Items12"), resources.GetString("cb_Actual_Bus_Value3.Items13")})
        resources.ApplyResources(Me.cb_Actual_Bus_Value3, "cb_Actual_Bus_Value3")
        Me.cb_Actual_Bus_Value3.Name = "cb_Actual_Bus_Value3"
        '
        'cb_Actual_Bus_Value2
        '
        Me.cb_Actual_Bus_Value2.FormattingEnabled = True
        Me.cb_Actual_Bus_Value2.Items.AddRange(New Object() {resources.GetString("cb_Actual_Bus_Value2.Items"), resources.GetString("cb_Actual_Bus_Value2.Items1"), resources.GetString("cb_Actual_Bus_Value2.Items2"), resources.GetString("cb_Actual_Bus_Value2.Items3"), resources.GetString("cb_Actual_Bus_Value2.Items4"), resources.GetString("cb_Actual_Bus_Value2.Items5"), resources.GetString("cb_Actual_Bus_Value2.Items6"), resources.GetString("cb_Actual_Bus_Value2.Items7"), resources.GetString("cb_Actual_Bus_Value2.Items8"), resources.GetString("cb_Actual_Bus_Value2.Items9"), resources.GetString("cb_Actual_Bus_Value2.Items10"), resources.GetString("cb_Actual_Bus_Value2.Items11"), resources.GetString("cb_Actual_Bus_Value2.Items12"), resources.GetString("cb_Actual_Bus_Value2.Items13")})
        resources.ApplyResources(Me.cb_Actual_Bus_Value2, "cb_Actual_Bus_Value2")
        Me.cb_Actual_Bus_Value2.Name = "cb_Actual_Bus_Value2"
        '
        'cb_IW_Actual_Bus_Value1
        '
        Me.cb_IW_Actual_Bus_Value1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cb_IW_Actual_Bus_Value1.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.cb_IW_Actual_Bus_Value1.FormattingEnabled = True
        Me.cb_IW_Actual_Bus_Value1.Items.AddRange(New Object() {resources.GetString("cb_IW_Actual_Bus_Value1.Items"), resources.GetString("cb_IW_Actual_Bus_Value1.Items1"), resources.GetString("cb_IW_Actual_Bus_Value1.Items2"), resources.GetString("cb_IW_Actual_Bus_Value1.Items3"), resources.GetString("cb_IW_Actual_Bus_Value1.Items4"), resources.GetString("cb_IW_Actual_Bus_Value1.Items5"), resources.GetString("cb_IW_Actual_Bus_Value1.Items6"), resources.GetString("cb_IW_Actual_Bus_Value1.Items7"), resources.GetString("cb_IW_Actual_Bus_Value1.Items8"), resources.GetString("cb_IW_Actual_Bus_Value1.Items9"), resources.GetString("cb_IW_Actual_Bus_Value1.Items10"), resources.GetString("cb_IW_Actual_Bus_Value1.Items11"), resources.GetString("cb_IW_Actual_Bus_Value1.Items12"), resources.GetString("cb_IW_Actual_Bus_Value1.Items13")})
        resources.ApplyResources(Me.cb_IW_Actual_Bus_Value1, "cb_IW_Actual_Bus_Value1")
        Me.cb_IW_Actual_Bus_Value1.Name = "cb_IW_Actual_Bus_Value1"
        '
        'cb_Actual_Bus_Value1
        '
        Me.cb_Actual_Bus_Value1.FormattingEnabled = True
        Me.cb_Actual_Bus_Value1.Items.AddRange(New Object() {resources.GetString("cb_Actual_Bus_Value1.Items"), resources.GetString("cb_Actual_Bus_Value1.Items1"), resources.GetString("cb_Actual_Bus_Value1.Items2"), resources.GetString("cb_Actual_Bus_Value1.Items3"), resources.GetString("cb_Actual_Bus_Value1.Items4"), resources.GetString("cb_Actual_Bus_Value1.Items5"), resources.GetString("cb_Actual_Bus_Value1.Items6"), resources.GetString("cb_Actual_Bus_Value1.Items7"), resources.GetString("cb_Actual_Bus_Value1.Items8"), resources.GetString("cb_Actual_Bus_Value1.Items9"), resources.GetString("cb_Actual_Bus_Value1.Items10"), resources.GetString("cb_Actual_Bus_Value1.Items11"), resources.GetString("cb_Actual_Bus_Value1.Items12"), resources.GetString("cb_Actual_Bus_Value1.Items13")})
        resources.ApplyResources(Me.cb_Actual_Bus_Value1, "cb_Actual_Bus_Value1")
        Me.cb_Actual_Bus_Value1.Name = "cb_Actual_Bus_Value1"
        '
        'pg_Errors
        '
        Me.pg_Errors.BackColor = System.Drawing.Color.LightGray
        Me.pg_Errors.Controls.Add(Me.Label12)
        Me.pg_Errors.Controls.Add(Me.Label11)
        Me.pg_Errors.Controls.Add(Me.Label10)
        Me.pg_Errors.Controls.Add(Me.Label9)
        Me.pg_Errors.Controls.Add(Me.Label8)
        Me.pg_Errors.Controls.Add(Me.Label7)
        Me.pg_Errors.Controls.Add(Me.Label6)
        Me.pg_Errors.Controls.Add(Me.Label5)
        Me.pg_Errors.Controls.Add(Me.Label4)
        Me.pg_Errors.Controls.Add(Me.txt_P_Set_LF_5)
        Me.pg_Errors.Controls.Add(Me.txt_P_Set_LF_4)
        Me.pg_Errors.Controls.Add(Me.txt_P_Set_LF_3)
        Me.pg_Errors.Controls.Add(Me.txt_P_Set_LF_2)
        Me.pg_Errors.Controls.Add(Me.txt_P_Set_LF_1)
        Me.pg_Errors.Controls.Add(Me.txt_Voltage_IC_LF_5)
        Me.pg_Errors.Controls.Add(Me.txt_Voltage_IC_LF_4)
        Me.pg_Errors.Controls.Add(Me.txt_Voltage_IC_LF_3)
        Me.pg_Errors.Controls.Add(Me.txt_Voltage_IC_LF_2)
        Me.pg_Errors.Controls.Add(Me.txt_Voltage_IC_LF_1)
        Me.pg_Errors.Controls.Add(Me.txt_freq_LF_5)
        Me.pg_Errors.Controls.Add(Me.txt_freq_LF_4)
        Me.pg_Errors.Controls.Add(Me.txt_freq_LF_3)
        Me.pg_Errors.Controls.Add(Me.txt_freq_LF_2)
        Me.pg_Errors.Controls.Add(Me.txt_freq_LF_1)
        Me.pg_Errors.Controls.Add(Me.txt_Current_LF_5)
        Me.pg_Errors.Controls.Add(Me.txt_Current_LF_4)
        Me.pg_Errors.Controls.Add(Me.txt_Current_LF_3)
        Me.pg_Errors.Controls.Add(Me.txt_Current_LF_2)
        Me.pg_Errors.Controls.Add(Me.txt_Current_LF_1)
        Me.pg_Errors.Controls.Add(Me.txt_Voltage_LF_5)
        Me.pg_Errors.Controls.Add(Me.txt_Voltage_LF_4)
        Me.pg_Errors.Controls.Add(Me.txt_Voltage_LF_3)
        Me.pg_Errors.Controls.Add(Me.txt_Voltage_LF_2)
        Me.pg_Errors.Controls.Add(Me.txt_Voltage_LF_1)
        Me.pg_Errors.Controls.Add(Me.txt_IW_Stoerung_Letzte_5)
        Me.pg_Errors.Controls.Add(Me.txt_IW_Stoerung_Letzte_4)
        Me.pg_Errors.Controls.Add(Me.txt_IW_Stoerung_Letzte_3)
    End Sub

End Class
