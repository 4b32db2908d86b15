Imports System.ComponentModel
Imports System.Runtime.InteropServices.Marshal
Imports Microsoft.Win32
Imports System
Imports System.Collections.Generic

Partial Public Class frm_WelletraTool
    Inherits System.Windows.Forms.Form

    ' NOTE: The following procedure is required by the Windows Form Designer
    ' It can be modified using the Windows Form Designer.  
    ' Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_WelletraTool))
        '
        'cbt_Reset_Encoder
        '
        Me.cbt_Reset_Encoder.Name = "cbt_Reset_Encoder"
        Me.cbt_Reset_Encoder.UseVisualStyleBackColor = True
        '
        'cb_trust_controlled
        '
        resources.ApplyResources(Me.cb_trust_controlled, "cb_trust_controlled")
        Me.cb_trust_controlled.Name = "cb_trust_controlled"
        Me.cb_trust_controlled.UseVisualStyleBackColor = True
        '
        'cbt_Werkseinstellung_programmieren
        '
        resources.ApplyResources(Me.cbt_Werkseinstellung_programmieren, "cbt_Werkseinstellung_programmieren")
        Me.cbt_Werkseinstellung_programmieren.Name = "cbt_Werkseinstellung_programmieren"
        Me.cbt_Werkseinstellung_programmieren.UseVisualStyleBackColor = True
        '
        'cb_8_prog_positions
        '
        resources.ApplyResources(Me.cb_8_prog_positions, "cb_8_prog_positions")
        Me.cb_8_prog_positions.Name = "cb_8_prog_positions"
        Me.cb_8_prog_positions.UseVisualStyleBackColor = True
        '
        'lb_Error
        '
        resources.ApplyResources(Me.lb_Error, "lb_Error")
        Me.lb_Error.BackColor = System.Drawing.Color.Transparent
        Me.lb_Error.Name = "lb_Error"
        '
        'lb_In_Positon
        '
        resources.ApplyResources(Me.lb_In_Positon, "lb_In_Positon")
        Me.lb_In_Positon.BackColor = System.Drawing.Color.Transparent
        Me.lb_In_Positon.Name = "lb_In_Positon"
        '
        'cb_2_prog_positions
        '
        resources.ApplyResources(Me.cb_2_prog_positions, "cb_2_prog_positions")
        Me.cb_2_prog_positions.Name = "cb_2_prog_positions"
        Me.cb_2_prog_positions.UseVisualStyleBackColor = True
        '
        'cbt_WelletraSett_Cancel
        '
        resources.ApplyResources(Me.cbt_WelletraSett_Cancel, "cbt_WelletraSett_Cancel")
        Me.cbt_WelletraSett_Cancel.Name = "cbt_WelletraSett_Cancel"
        Me.cbt_WelletraSett_Cancel.UseVisualStyleBackColor = True
        '
        'cbt_WelletraSett_Send
        '
        resources.ApplyResources(Me.cbt_WelletraSett_Send, "cbt_WelletraSett_Send")
        Me.cbt_WelletraSett_Send.Name = "cbt_WelletraSett_Send"
        Me.cbt_WelletraSett_Send.UseVisualStyleBackColor = True
        '
        'lbl_CylinderSettings
        '
        resources.ApplyResources(Me.lbl_CylinderSettings, "lbl_CylinderSettings")
        Me.lbl_CylinderSettings.Name = "lbl_CylinderSettings"
        '
        'cbo_ParA_Motor_Parameteridentifikation
        '
        Me.cbo_ParA_Motor_Parameteridentifikation.FormattingEnabled = True
        resources.ApplyResources(Me.cbo_ParA_Motor_Parameteridentifikation, "cbo_ParA_Motor_Parameteridentifikation")
        Me.cbo_ParA_Motor_Parameteridentifikation.Name = "cbo_ParA_Motor_Parameteridentifikation"
        '
        'cbo_ParA_M_Motorschaltung
        '
        Me.cbo_ParA_M_Motorschaltung.FormattingEnabled = True
        resources.ApplyResources(Me.cbo_ParA_M_Motorschaltung, "cbo_ParA_M_Motorschaltung")
        Me.cbo_ParA_M_Motorschaltung.Name = "cbo_ParA_M_Motorschaltung"
        '
        'nud_ParA_SpeicherMode
        '
        resources.ApplyResources(Me.nud_ParA_SpeicherMode, "nud_ParA_SpeicherMode")
        Me.nud_ParA_SpeicherMode.Maximum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.nud_ParA_SpeicherMode.Name = "nud_ParA_SpeicherMode"
        Me.nud_ParA_SpeicherMode.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nud_ParA_M_Stator_Widerstand
        '
        Me.nud_ParA_M_Stator_Widerstand.DecimalPlaces = 2
        resources.ApplyResources(Me.nud_ParA_M_Stator_Widerstand, "nud_ParA_M_Stator_Widerstand")
        Me.nud_ParA_M_Stator_Widerstand.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.nud_ParA_M_Stator_Widerstand.Name = "nud_ParA_M_Stator_Widerstand"
        Me.nud_ParA_M_Stator_Widerstand.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'nud_ParA_M_cos_phi
        '
        Me.nud_ParA_M_cos_phi.DecimalPlaces = 2
        resources.ApplyResources(Me.nud_ParA_M_cos_phi, "nud_ParA_M_cos_phi")
        Me.nud_ParA_M_cos_phi.Maximum = New Decimal(New Integer() {9, 0, 0, 65536})
        Me.nud_ParA_M_cos_phi.Minimum = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.nud_ParA_M_cos_phi.Name = "nud_ParA_M_cos_phi"
        Me.nud_ParA_M_cos_phi.Value = New Decimal(New Integer() {74, 0, 0, 131072})
        '
        'nud_ParA_M_Nennleistung
        '
        Me.nud_ParA_M_Nennleistung.DecimalPlaces = 2
        resources.ApplyResources(Me.nud_ParA_M_Nennleistung, "nud_ParA_M_Nennleistung")
        Me.nud_ParA_M_Nennleistung.Maximum = New Decimal(New Integer() {150, 0, 0, 0})
        Me.nud_ParA_M_Nennleistung.Name = "nud_ParA_M_Nennleistung"
        Me.nud_ParA_M_Nennleistung.Value = New Decimal(New Integer() {37, 0, 0, 131072})
        '
        'nud_ParA_M_Nennspannung
        '
        resources.ApplyResources(Me.nud_ParA_M_Nennspannung, "nud_ParA_M_Nennspannung")
        Me.nud_ParA_M_Nennspannung.Maximum = New Decimal(New Integer() {800, 0, 0, 0})
        Me.nud_ParA_M_Nennspannung.Minimum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.nud_ParA_M_Nennspannung.Name = "nud_ParA_M_Nennspannung"
        Me.nud_ParA_M_Nennspannung.Value = New Decimal(New Integer() {400, 0, 0, 0})
        '
        'nud_ParA_M_Nennstrom
        '
        Me.nud_ParA_M_Nennstrom.DecimalPlaces = 1
        resources.ApplyResources(Me.nud_ParA_M_Nennstrom, "nud_ParA_M_Nennstrom")
        Me.nud_ParA_M_Nennstrom.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.nud_ParA_M_Nennstrom.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nud_ParA_M_Nennstrom.Name = "nud_ParA_M_Nennstrom"
        Me.nud_ParA_M_Nennstrom.Value = New Decimal(New Integer() {15, 0, 0, 65536})
        '
        'nud_ParA_M_Nenndrehzahl
        '
        resources.ApplyResources(Me.nud_ParA_M_Nenndrehzahl, "nud_ParA_M_Nenndrehzahl")
        Me.nud_ParA_M_Nenndrehzahl.Maximum = New Decimal(New Integer() {24000, 0, 0, 0})
        Me.nud_ParA_M_Nenndrehzahl.Minimum = New Decimal(New Integer() {150, 0, 0, 0})
        Me.nud_ParA_M_Nenndrehzahl.Name = "nud_ParA_M_Nenndrehzahl"
        Me.nud_ParA_M_Nenndrehzahl.Value = New Decimal(New Integer() {1380, 0, 0, 0})
        '
        'nud_ParA_M_Nennfrequenz
        '
        resources.ApplyResources(Me.nud_ParA_M_Nennfrequenz, "nud_ParA_M_Nennfrequenz")
        Me.nud_ParA_M_Nennfrequenz.Maximum = New Decimal(New Integer() {400, 0, 0, 0})
        Me.nud_ParA_M_Nennfrequenz.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nud_ParA_M_Nennfrequenz.Name = "nud_ParA_M_Nennfrequenz"
        Me.nud_ParA_M_Nennfrequenz.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'nud_ParA_Drehmoment
        '
        Me.nud_ParA_Drehmoment.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.nud_ParA_Drehmoment, "nud_ParA_Drehmoment")
        Me.nud_ParA_Drehmoment.Maximum = New Decimal(New Integer() {401, 0, 0, 0})
        Me.nud_ParA_Drehmoment.Minimum = New Decimal(New Integer() {25, 0, 0, 0})
        Me.nud_ParA_Drehmoment.Name = "nud_ParA_Drehmoment"
        Me.nud_ParA_Drehmoment.Value = New Decimal(New Integer() {35, 0, 0, 0})
        '
        'nud_ParA_max_Frequenz
        '
        Me.nud_ParA_max_Frequenz.DecimalPlaces = 1
        resources.ApplyResources(Me.nud_ParA_max_Frequenz, "nud_ParA_max_Frequenz")
        Me.nud_ParA_max_Frequenz.Maximum = New Decimal(New Integer() {400, 0, 0, 0})
        Me.nud_ParA_max_Frequenz.Name = "nud_ParA_max_Frequenz"
        Me.nud_ParA_max_Frequenz.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'nud_ParA_min_Frequenz
        '
        Me.nud_ParA_min_Frequenz.DecimalPlaces = 1
        resources.ApplyResources(Me.nud_ParA_min_Frequenz, "nud_ParA_min_Frequenz")
        Me.nud_ParA_min_Frequenz.Maximum = New Decimal(New Integer() {400, 0, 0, 0})
        Me.nud_ParA_min_Frequenz.Name = "nud_ParA_min_Frequenz"
        Me.nud_ParA_min_Frequenz.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'nud_ParA_max_Pos
        '
        Me.nud_ParA_max_Pos.DecimalPlaces = 3
        resources.ApplyResources(Me.nud_ParA_max_Pos, "nud_ParA_max_Pos")
        Me.nud_ParA_max_Pos.Maximum = New Decimal(New Integer() {50000, 0, 0, 0})
        Me.nud_ParA_max_Pos.Minimum = New Decimal(New Integer() {50000, 0, 0, -2147483648})
        Me.nud_ParA_max_Pos.Name = "nud_ParA_max_Pos"
        Me.nud_ParA_max_Pos.Value = New Decimal(New Integer() {102, 0, 0, 0})
        '
        'nud_ParA_min_Pos
        '
        Me.nud_ParA_min_Pos.BackColor = System.Drawing.Color.White
        Me.nud_ParA_min_Pos.DecimalPlaces = 3
        resources.ApplyResources(Me.nud_ParA_min_Pos, "nud_ParA_min_Pos")
        Me.nud_ParA_min_Pos.Maximum = New Decimal(New Integer() {50000, 0, 0, 0})
        Me.nud_ParA_min_Pos.Minimum = New Decimal(New Integer() {50000, 0, 0, -2147483648})
        Me.nud_ParA_min_Pos.Name = "nud_ParA_min_Pos"
        Me.nud_ParA_min_Pos.Value = New Decimal(New Integer() {2, 0, 0, -2147483648})
        '
        'lbl_ParA_SpeicherMode
        '
        resources.ApplyResources(Me.lbl_ParA_SpeicherMode, "lbl_ParA_SpeicherMode")
        Me.lbl_ParA_SpeicherMode.Name = "lbl_ParA_SpeicherMode"
        '
        'lbl_ParA_Motor_Parameteridentifikation
        '
        resources.ApplyResources(Me.lbl_ParA_Motor_Parameteridentifikation, "lbl_ParA_Motor_Parameteridentifikation")
        Me.lbl_ParA_Motor_Parameteridentifikation.Name = "lbl_ParA_Motor_Parameteridentifikation"
        '
        'lbl_ParA_M_Nennspannung
        '
        resources.ApplyResources(Me.lbl_ParA_M_Nennspannung, "lbl_ParA_M_Nennspannung")
        Me.lbl_ParA_M_Nennspannung.Name = "lbl_ParA_M_Nennspannung"
        '
        'lbl_ParA_M_Stator_Widerstand
        '
        resources.ApplyResources(Me.lbl_ParA_M_Stator_Widerstand, "lbl_ParA_M_Stator_Widerstand")
        Me.lbl_ParA_M_Stator_Widerstand.Name = "lbl_ParA_M_Stator_Widerstand"
        '
        'lbl_ParA_M_Motorschaltung
        '
        resources.ApplyResources(Me.lbl_ParA_M_Motorschaltung, "lbl_ParA_M_Motorschaltung")
        Me.lbl_ParA_M_Motorschaltung.Name = "lbl_ParA_M_Motorschaltung"
        '
        'lbl_ParA_M_cos_phi
        '
        resources.ApplyResources(Me.lbl_ParA_M_cos_phi, "lbl_ParA_M_cos_phi")
        Me.lbl_ParA_M_cos_phi.Name = "lbl_ParA_M_cos_phi"
        '
        'lbl_ParA_M_Nennleistung
        '
        resources.ApplyResources(Me.lbl_ParA_M_Nennleistung, "lbl_ParA_M_Nennleistung")
        Me.lbl_ParA_M_Nennleistung.Name = "lbl_ParA_M_Nennleistung"
        '
        'lbl_ParA_M_Nennstrom
        '
        resources.ApplyResources(Me.lbl_ParA_M_Nennstrom, "lbl_ParA_M_Nennstrom")
        Me.lbl_ParA_M_Nennstrom.Name = "lbl_ParA_M_Nennstrom"
        '
        'lbl_ParA_M_Nenndrehzahl
        '
        resources.ApplyResources(Me.lbl_ParA_M_Nenndrehzahl, "lbl_ParA_M_Nenndrehzahl")
        Me.lbl_ParA_M_Nenndrehzahl.Name = "lbl_ParA_M_Nenndrehzahl"
        '
        'lbl_ParA_M_Nennfrequenz
        '
        resources.ApplyResources(Me.lbl_ParA_M_Nennfrequenz, "lbl_ParA_M_Nennfrequenz")
        Me.lbl_ParA_M_Nennfrequenz.Name = "lbl_ParA_M_Nennfrequenz"
        '
        'lbl_ParA_Drehmoment
        '
        resources.ApplyResources(Me.lbl_ParA_Drehmoment, "lbl_ParA_Drehmoment")
        Me.lbl_ParA_Drehmoment.Name = "lbl_ParA_Drehmoment"
        '
        'lbl_ParA_max_Frequenz
        '
        resources.ApplyResources(Me.lbl_ParA_max_Frequenz, "lbl_ParA_max_Frequenz")
        Me.lbl_ParA_max_Frequenz.BackColor = System.Drawing.Color.Transparent
        Me.lbl_ParA_max_Frequenz.Name = "lbl_ParA_max_Frequenz"
        '
        'lbl_ParA_min_Frequenz
        '
        resources.ApplyResources(Me.lbl_ParA_min_Frequenz, "lbl_ParA_min_Frequenz")
        Me.lbl_ParA_min_Frequenz.BackColor = System.Drawing.Color.Transparent
        Me.lbl_ParA_min_Frequenz.Name = "lbl_ParA_min_Frequenz"
        '
        'lbl_ParA_max_Pos
        '
        resources.ApplyResources(Me.lbl_ParA_max_Pos, "lbl_ParA_max_Pos")
        Me.lbl_ParA_max_Pos.Name = "lbl_ParA_max_Pos"
        '
        'lbl_ParA_min_Pos
        '
        resources.ApplyResources(Me.lbl_ParA_min_Pos, "lbl_ParA_min_Pos")
        Me.lbl_ParA_min_Pos.Name = "lbl_ParA_min_Pos"
        '
        'ShapeContainer1
        '
        resources.ApplyResources(Me.ShapeContainer1, "ShapeContainer1")
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.RectangleShape1, Me.RectangleShape5, Me.RectangleShape2})
        Me.ShapeContainer1.TabStop = False
        '
        'RectangleShape1
        '
        resources.ApplyResources(Me.RectangleShape1, "RectangleShape1")
        Me.RectangleShape1.Name = "RectangleShape1"
        '
        'RectangleShape5
        '
        resources.ApplyResources(Me.RectangleShape5, "RectangleShape5")
        Me.RectangleShape5.Name = "RectangleShape5"
        '
        'RectangleShape2
        '
        resources.ApplyResources(Me.RectangleShape2, "RectangleShape2")
        Me.RectangleShape2.Name = "RectangleShape2"
        '
        'lbl_ParA_Bremsen_Widerstand_Chopper
        '
        resources.ApplyResources(Me.lbl_ParA_Bremsen_Widerstand_Chopper, "lbl_ParA_Bremsen_Widerstand_Chopper")
        Me.lbl_ParA_Bremsen_Widerstand_Chopper.Name = "lbl_ParA_Bremsen_Widerstand_Chopper"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.LightGray
        Me.Panel1.Controls.Add(Me.CB_Bigger_Range)
        Me.Panel1.Controls.Add(Me.Label70)
        Me.Panel1.Controls.Add(Me.Label41)
        Me.Panel1.Controls.Add(Me.Label40)
        Me.Panel1.Controls.Add(Me.Label39)
        Me.Panel1.Controls.Add(Me.Label34)
        Me.Panel1.Controls.Add(Me.Label33)
        Me.Panel1.Controls.Add(Me.Label25)
        Me.Panel1.Controls.Add(Me.lb_Hz2)
        Me.Panel1.Controls.Add(Me.lb_Hertz1)
        Me.Panel1.Controls.Add(Me.tb_speed_fast)
        Me.Panel1.Controls.Add(Me.tb_speed_slow)
        Me.Panel1.Controls.Add(Me.btnJogLeft_slow)
        Me.Panel1.Controls.Add(Me.btnJogRight_slow)
        Me.Panel1.Controls.Add(Me.bt_jog)
        Me.Panel1.Controls.Add(Me.tb_Jog_Position)
        Me.Panel1.Controls.Add(Me.btnJogLeft)
        Me.Panel1.Controls.Add(Me.btnJogRight)
        Me.Panel1.Controls.Add(Me.sbSpeed)
        Me.Panel1.Controls.Add(Me.Label16)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'CB_Bigger_Range
        '
        resources.ApplyResources(Me.CB_Bigger_Range, "CB_Bigger_Range")
        Me.CB_Bigger_Range.Name = "CB_Bigger_Range"
        Me.CB_Bigger_Range.UseVisualStyleBackColor = True
        '
        'Label70
        '
        resources.ApplyResources(Me.Label70, "Label70")
        Me.Label70.ForeColor = System.Drawing.Color.Red
        Me.Label70.Name = "Label70"
        '
        'Label41
        '
        resources.ApplyResources(Me.Label41, "Label41")
        Me.Label41.Name = "Label41"
        '
        'Label40
        '
        resources.ApplyResources(Me.Label40, "Label40")
        Me.Label40.Name = "Label40"
        '
        'Label39
        '
        resources.ApplyResources(Me.Label39, "Label39")
        Me.Label39.Name = "Label39"
        '
        'Label34
        '
        resources.ApplyResources(Me.Label34, "Label34")
        Me.Label34.Name = "Label34"
        '
        'Label33
        '
        resources.ApplyResources(Me.Label33, "Label33")
        Me.Label33.Name = "Label33"
        '
        'Label25
        '
        resources.ApplyResources(Me.Label25, "Label25")
        Me.Label25.Name = "Label25"
        '
        'lb_Hz2
        '
        resources.ApplyResources(Me.lb_Hz2, "lb_Hz2")
        Me.lb_Hz2.Name = "lb_Hz2"
        '
        'lb_Hertz1
        '
        resources.ApplyResources(Me.lb_Hertz1, "lb_Hertz1")
        Me.lb_Hertz1.Name = "lb_Hertz1"
        '
        'btnJogLeft_slow
        '
        resources.ApplyResources(Me.btnJogLeft_slow, "btnJogLeft_slow")
        Me.btnJogLeft_slow.Name = "btnJogLeft_slow"
        Me.btnJogLeft_slow.UseVisualStyleBackColor = True
        '
        'btnJogRight_slow
        '
        resources.ApplyResources(Me.btnJogRight_slow, "btnJogRight_slow")
        Me.btnJogRight_slow.Name = "btnJogRight_slow"
        Me.btnJogRight_slow.UseVisualStyleBackColor = True
        '
        'bt_jog
        '
        resources.ApplyResources(Me.bt_jog, "bt_jog")
        Me.bt_jog.Name = "bt_jog"
        Me.bt_jog.UseVisualStyleBackColor = True
        '
        'tb_Jog_Position
        '
        Me.tb_Jog_Position.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.tb_Jog_Position, "tb_Jog_Position")
        Me.tb_Jog_Position.Name = "tb_Jog_Position"
        Me.tb_Jog_Position.ShortcutsEnabled = False
        Me.tb_Jog_Position.TabStop = False
        '
        'btnJogLeft
        '
        resources.ApplyResources(Me.btnJogLeft, "btnJogLeft")
        Me.btnJogLeft.Name = "btnJogLeft"
        Me.btnJogLeft.UseVisualStyleBackColor = True
        '
        'btnJogRight
        '
        resources.ApplyResources(Me.btnJogRight, "btnJogRight")
        Me.btnJogRight.Name = "btnJogRight"
        Me.btnJogRight.UseVisualStyleBackColor = True
        '
        'Label16
        '
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.Name = "Label16"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'pb_Errors
        '
        resources.ApplyResources(Me.pb_Errors, "pb_Errors")
        Me.pb_Errors.Name = "pb_Errors"
        Me.pb_Errors.TabStop = False
        '
        'pb_WelletraLogo
        '
        resources.ApplyResources(Me.pb_WelletraLogo, "pb_WelletraLogo")
        Me.pb_WelletraLogo.Name = "pb_WelletraLogo"
        Me.pb_WelletraLogo.TabStop = False
        '
        'frm_WelletraTool
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.pb_Errors)
        Me.Controls.Add(Me.pn_ActiveState)
        Me.Controls.Add(Me.pb_WelletraLogo)
        Me.Controls.Add(Me.tab_Main)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frm_WelletraTool"
        Me.pn_ActiveState.ResumeLayout(False)
        Me.pn_ActiveState.PerformLayout()
        CType(Me.PB_Einschaltsperre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Einschaltbereit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_FU_laeuft, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_Cylinder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_Scaling, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_Data_Transfer_right_hand, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_Data_Transfer_left_hand, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_CylinderMove, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_Disconnected, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_Connected, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbSpeed, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tab_Main.ResumeLayout(False)
        Me.pg_Connection.ResumeLayout(False)
        Me.pg_Connection.PerformLayout()
        Me.pg_CustomerSettings.ResumeLayout(False)
        Me.pg_CustomerSettings.PerformLayout()
        CType(Me.nud_PME_Max_Force, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_PME_Pos2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_PME_Pos1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_PME_Pos8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_PME_Pos7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_PME_Pos6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_PME_Pos4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_PME_Rueckmeldung_VorPosAusgefahren, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_PME_Rueckmeldung_VorPosEingefahren, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_PME_Verzoegerung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_PME_Beschleunigung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_PME_Max_Frequenz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_PME_Rueckmeldung_Ausgefahren, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_PME_Rueckmeldung_Eingefahren, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_PME_Pos_Ausgefahren, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_PME_Pos_Eingefahren, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pg_CustomerAdvancedSettings.ResumeLayout(False)
        Me.pg_CustomerAdvancedSettings.PerformLayout()
        CType(Me.nud_PME_Rotation_Aout_Force, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_PME_HystereseDigitalOutput, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_PME_Parameter_Wert, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_PME_Parameter_Faktor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_PME_Parameter_Subadresse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_PME_Parameter_Adresse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_PME_Bremsenlueftzeit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_PME_Bremseneinfallzeit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_PME_PositionWindow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_PME_Pfaktor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_PME_Rotation_Aout, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_PME_Range_Aout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pg_BusParameter.ResumeLayout(False)
        Me.pg_BusParameter.PerformLayout()
        CType(Me.nud_PME_Parameter_Faktor_BP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_PME_Parameter_Subadresse_BP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_PME_Parameter_Adresse_BP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_ParA_SpeicherMode_BP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pg_Errors.ResumeLayout(False)
        Me.pg_Errors.PerformLayout()
        Me.pg_Help.ResumeLayout(False)
        Me.pg_Help.PerformLayout()
        Me.pg_CylinderSettings.ResumeLayout(False)
        Me.pg_CylinderSettings.PerformLayout()
        CType(Me.nud_ParA_Bremsenwiderstand_Chopper, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_ParA_Bremsenwiderstand_Leistung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_ParA_Bremsenwiderstand_Wert, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_ParA_Geber_Motor_Untersetzung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_ParA_Geber_Motor_Uebersetzung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_off_abs_max_pos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_off_abs_min_pos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_ParA_G_Untersetzung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_ParA_G_Uebersetzung, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gb_AdditionalFunctions.ResumeLayout(False)
        Me.gb_AdditionalFunctions.PerformLayout()
        CType(Me.nud_ParA_SpeicherMode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_ParA_M_Stator_Widerstand, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_ParA_M_cos_phi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_ParA_M_Nennleistung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_ParA_M_Nennspannung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_ParA_M_Nennstrom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_ParA_M_Nenndrehzahl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_ParA_M_Nennfrequenz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_ParA_Drehmoment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_ParA_max_Frequenz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_ParA_min_Frequenz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_ParA_max_Pos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_ParA_min_Pos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.pb_Errors, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_WelletraLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
