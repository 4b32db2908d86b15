' Declares the fields of a Windows Forms window, with the serial-port and threading namespaces
' imported. These fields are a list of ports, integer and string copies of minimum and maximum
' positions kept for calibration, a flag that marks those limits as saved, four tab-page
' references, a fixed version caption, and the Windows constants that identify device-change
' messages. The rest are WithEvents references to labels, buttons, text boxes, numeric spinners, a
' combo box and tab pages. A Handles clause that names one of these controls follows the new
' control whenever that field is reassigned.
Imports System.IO.Ports
Imports System.Threading

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_WelletraTool
    Inherits System.Windows.Forms.Form

    'Stellwörter / Output data
    Private SetPoint1 As SW
    ''' <summary>
    ''' Declared Public, unlike the Dim fields, which Visual Basic makes private at class level, so
    ''' code outside the form can read and write this counter; it starts at 0.
    ''' </summary>
    Public LeseFehler As Integer

    ''' <summary>
    ''' Typed as the untyped System.Array, so each element comes back as Object and needs a cast or
    ''' late binding before it can be used as a port name.
    ''' </summary>
    Dim myPort As Array 'Liste aller freien Ports

    'Ein/Ausgabedaten

    Dim Save_txt_IW_Para_min_pos As Integer 'für Kalibrierung
    Dim Out_Of_Pos_Low As Integer

    Dim Save_txt_IW_Para_max_pos As Integer 'für Kalibrierung
    Dim Out_Of_Pos_High As Integer
    ''' <summary>
    ''' As a Boolean field it starts False, so the min/max fields above count as unset until
    ''' something sets this flag.
    ''' </summary>
    Dim Save_txt_IW_Para_pos_saved As Boolean 'min/max above hold the limits to restore

    Dim temp_min_pos As Integer
    ''' <summary>
    ''' String fields start as Nothing, not as an empty string, so any code that reads this before
    ''' it is assigned must cope with Nothing; the Integer partner starts at 0.
    ''' </summary>
    Dim temp_min_pos_string As String
    Dim temp_max_pos As Integer
    Dim temp_max_pos_string As String

    ''' <summary>
    ''' These TabPage fields are plain Dim fields, not WithEvents fields, so no Handles clause can
    ''' bind to them; they only hold references to pages.
    ''' </summary>
    Dim Bus_Settings_Tab As TabPage
    Dim Error_Tab As TabPage
    Dim Help_Tab As TabPage
    Dim WELLETRA_Actuator_Settings_Tab As TabPage

    ''' <summary>
    ''' A Const is fixed when the program is built, so changing the caption text requires a rebuild.
    ''' </summary>
    Private Const strConstVersion As String = "TordaRio - Tool   ---   Version: 2.30"
    ''' <summary>
    ''' Windows sends WM_DEVICECHANGE (0x219) to top-level windows when hardware changes; its wParam
    ''' carries an event code such as the two below.
    ''' </summary>
    Private Const WM_DEVICECHANGE As Integer = &H219
    Private Const DBT_DEVICEARRIVAL As Integer = &H8000
    ''' <summary>
    ''' DBT_DEVICEREMOVECOMPLETE (0x8004) follows a removal, while DBT_DEVICEARRIVAL (0x8000)
    ''' follows a newly inserted device.
    ''' </summary>
    Private Const DBT_DEVICEREMOVECOMPLETE As Integer = &H8004
    ''' <summary>
    ''' Compared with the device-type field of the broadcast header that lParam points to; the value
    ''' 2 marks a logical volume, such as a drive letter.
    ''' </summary>
    Private Const DBT_DEVTYP_VOLUME As Integer = &H2

#Region "Variablen Definition"

    '****************************************************************************************************************************
    ' except of the Komponents Variables and Conts, all other are placed at module Global.vb
    '****************************************************************************************************************************

#End Region

    'Created... so a navigation to the direkt decleration of Components becomes possible.
    Private components As System.ComponentModel.IContainer
    Friend WithEvents lbl_Stoerung_Letzte_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_Stoerung_Letzte_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_Stoerung_Grund_Einschaltsperre As System.Windows.Forms.Label
    Friend WithEvents lbl_Warnung_aktuell As System.Windows.Forms.Label
    Friend WithEvents lbl_Stoerung_aktuell As System.Windows.Forms.Label
    Friend WithEvents pg_CustomerAdvancedSettings As System.Windows.Forms.TabPage
    Friend WithEvents lbl_Comment_value_rotation_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_Comment_value_rotation_0 As System.Windows.Forms.Label
    Friend WithEvents lbl_Comment_value_Range_Aout_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_Comment_value_Range_Aout_0 As System.Windows.Forms.Label
    Friend WithEvents cbt_CustAdvSett_Send_Special_Parameter_W As System.Windows.Forms.Button
    Friend WithEvents cbt_CustAdvSett_Send_Special_Parameter_DW As System.Windows.Forms.Button
    ''' <summary>
    ''' NumericUpDown.Value is a Decimal, so converting it with CInt rounds halves to the nearest
    ''' even number; for example, 2.5 becomes 2.
    ''' </summary>
    Friend WithEvents nud_PME_Parameter_Wert As System.Windows.Forms.NumericUpDown
    Friend WithEvents nud_PME_Parameter_Faktor As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbl_Parameter_Wert As System.Windows.Forms.Label
    Friend WithEvents txt_IW_Parameter_Wert As System.Windows.Forms.TextBox
    Friend WithEvents txt_IW_PME_Bremsenlueftzeit As System.Windows.Forms.TextBox
    Friend WithEvents txt_IW_PME_Bremseneinfallzeit As System.Windows.Forms.TextBox
    Friend WithEvents txt_IW_PME_PositionWindow As System.Windows.Forms.TextBox
    Friend WithEvents txt_IW_PME_Pfaktor As System.Windows.Forms.TextBox
    Friend WithEvents txt_IW_PME_Rotation_Aout As System.Windows.Forms.TextBox
    Friend WithEvents txt_IW_PME_Range_Aout As System.Windows.Forms.TextBox
    Friend WithEvents nud_PME_Parameter_Subadresse As System.Windows.Forms.NumericUpDown
    Friend WithEvents nud_PME_Parameter_Adresse As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbl_Parameter_Adresse As System.Windows.Forms.Label
    Friend WithEvents nud_PME_Bremsenlueftzeit As System.Windows.Forms.NumericUpDown
    Friend WithEvents nud_PME_Bremseneinfallzeit As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbl_PME_Bremsenlueftzeit As System.Windows.Forms.Label
    Friend WithEvents lbl_PME_Bremseneinfallzeit As System.Windows.Forms.Label
    Friend WithEvents nud_PME_PositionWindow As System.Windows.Forms.NumericUpDown
    Friend WithEvents nud_PME_Pfaktor As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbl_PME_PositionWindow As System.Windows.Forms.Label
    Friend WithEvents lbl_PME_Pfaktor As System.Windows.Forms.Label
    Friend WithEvents cbt_CustAdvSett_Cancel As System.Windows.Forms.Button
    Friend WithEvents cbt_CustAdvSett_Send As System.Windows.Forms.Button
    Friend WithEvents nud_PME_Rotation_Aout As System.Windows.Forms.NumericUpDown
    Friend WithEvents nud_PME_Range_Aout As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbl_CustomerAdvancedSettings As System.Windows.Forms.Label
    Friend WithEvents lbl_PME_Rotation_Aout As System.Windows.Forms.Label
    Friend WithEvents lbl_PME_Range_Aout As System.Windows.Forms.Label
    Friend WithEvents pg_CustomerSettings As System.Windows.Forms.TabPage
    Friend WithEvents lbl_pol_number As System.Windows.Forms.Label
    ''' <summary>
    ''' A ComboBox returns SelectedIndex -1 when nothing is chosen, so reading it as a list position
    ''' needs a check first.
    ''' </summary>
    Friend WithEvents cbo_ParA_Motor_Polzahl As System.Windows.Forms.ComboBox
    Friend WithEvents txt_IW_PME_max_Speed As System.Windows.Forms.TextBox
    Friend WithEvents txt_IW_PME_Pos2 As System.Windows.Forms.TextBox
    Friend WithEvents txt_IW_PME_Pos1 As System.Windows.Forms.TextBox
    Friend WithEvents txt_IW_PME_Pos8 As System.Windows.Forms.TextBox
    Friend WithEvents txt_CS_IW_ParA_max_Pos As System.Windows.Forms.TextBox
    Friend WithEvents txt_CS_IW_ParA_min_Pos As System.Windows.Forms.TextBox
    Friend WithEvents txt_IW_PME_Pos7 As System.Windows.Forms.TextBox
    Friend WithEvents txt_IW_PME_Pos6 As System.Windows.Forms.TextBox
    Friend WithEvents txt_IW_PME_Pos4 As System.Windows.Forms.TextBox
    Friend WithEvents txt_IW_PME_Rueckmeldung_Vor_PosAusgefahren As System.Windows.Forms.TextBox
    Friend WithEvents txt_IW_PME_Rueckmeldung_Vor_PosEingefahren As System.Windows.Forms.TextBox
    Friend WithEvents txt_IW_PME_Poti_Einstellung2 As System.Windows.Forms.TextBox
    Friend WithEvents txt_IW_PME_Verzoegerung As System.Windows.Forms.TextBox
    Friend WithEvents txt_IW_PME_Beschleunigung As System.Windows.Forms.TextBox
    Friend WithEvents txt_IW_PME_Poti_Einstellung As System.Windows.Forms.TextBox
    Friend WithEvents txt_IW_PME_max_Frequenz As System.Windows.Forms.TextBox
End Class
