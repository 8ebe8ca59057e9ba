' Declares the controls and form-wide state fields of the main form; this part of frmMain holds
' data only, with no logic. The control fields are Friend and WithEvents, so code elsewhere in the
' assembly can reach them and handlers in the partial class can bind to them with Handles clauses.
' None has an initializer, so each control stays Nothing until it is created and assigned. The
' public flags, counters and bytes start at their type's default and change only when other code
' sets them.
Option Explicit On
Imports System.Threading
Imports System.ComponentModel
Imports SimpleUSB
Imports Microsoft.Win32
Imports System.Security.Permissions
Imports System.ComponentModel.ComponentResourceManager
Imports System.Globalization.CultureInfo
Imports System.Drawing.Printing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Windows Forms Controls"

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' A System.Windows.Forms.Timer raises Tick on the UI thread, so its handler can touch these
    ''' controls directly without Invoke. Tick only fires while Enabled is True and the message loop
    ''' is running, so a long-running handler delays later ticks rather than overlapping them.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' Because the menu items are declared WithEvents, assigning a new item instance to one of
    ''' these fields moves any Handles-bound handler to the new instance. The old instance no longer
    ''' raises into the form.
    ''' </summary>
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The separator fields have no events of interest. They are still WithEvents, which costs
    ''' nothing beyond the usual handler rewiring when they are assigned.
    ''' </summary>
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PrintToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents QuitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RadioToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReadRadioToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProgramRadioToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TerminalModeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UpgradeFirmwareToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RadioPersonalityToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProgramIDToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents RQAToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Input1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Input2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Input3ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Input4ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MessagesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PTuneRadioToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Labels named only by a number carry no meaning in the code. Check the text they are given
    ''' before reusing one for a different purpose.
    ''' </summary>
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chkTXAlertTone1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkQCEncodePol1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkCompand1 As System.Windows.Forms.CheckBox
    Friend WithEvents lblHz As System.Windows.Forms.Label
    Friend WithEvents lblMHz As System.Windows.Forms.Label
    Friend WithEvents lblQC As System.Windows.Forms.Label
    Friend WithEvents lblTX_Freq As System.Windows.Forms.Label
    Friend WithEvents lblTblFreq As System.Windows.Forms.Label
    ''' <summary>
    ''' The ComboBox fields are read and written by other code through their selection or text.
    ''' Until items are added, SelectedIndex is -1, so code that indexes with it must handle that
    ''' case.
    ''' </summary>
    Friend WithEvents cmbTxScc1 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbTxFrqTable1 As System.Windows.Forms.ComboBox
    Friend WithEvents gbterminal As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Text written to a RichTextBox accumulates until it is cleared or replaced. Code that only
    ''' appends to it keeps growing its contents.
    ''' </summary>
    Friend WithEvents rtbTerminal As System.Windows.Forms.RichTextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rtbModel As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbFirmVer As System.Windows.Forms.RichTextBox
    ''' <summary>
    ''' RadioButtons with AutoCheck left on uncheck their siblings in the same parent container.
    ''' Moving one of these buttons to another panel or group box changes which buttons are mutually
    ''' exclusive.
    ''' </summary>
    Friend WithEvents rbWriteEE As System.Windows.Forms.RadioButton
    Friend WithEvents rbReadEE As System.Windows.Forms.RadioButton
    Friend WithEvents rbFirmVer As System.Windows.Forms.RadioButton
    Friend WithEvents rbModel As System.Windows.Forms.RadioButton
    Friend WithEvents rbDumpEE As System.Windows.Forms.RadioButton
    Friend WithEvents rb00 As System.Windows.Forms.RadioButton
    Friend WithEvents gbAlign As System.Windows.Forms.GroupBox
    Friend WithEvents rbAdj_N_Voice_Dev As System.Windows.Forms.RadioButton
    Friend WithEvents chkFeedThrough As System.Windows.Forms.CheckBox
    Friend WithEvents rbAlignNarQCDev As System.Windows.Forms.RadioButton
    Friend WithEvents rtbAlignHiPwr As System.Windows.Forms.RichTextBox
    Friend WithEvents gbInput1 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The OK and Cancel buttons sit in this TableLayoutPanel. Their position comes from the
    ''' panel's cells rather than from their own Location values.
    ''' </summary>
    Friend WithEvents tlpOK_Cancel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents lblModel As System.Windows.Forms.Label
    Friend WithEvents gbPower As System.Windows.Forms.GroupBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents cmbTxSccPwr As System.Windows.Forms.ComboBox
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents cmbTxFrqTablePwr As System.Windows.Forms.ComboBox
    Friend WithEvents chkCompandPwr As System.Windows.Forms.CheckBox
    Friend WithEvents chkTXAlertTonePwr As System.Windows.Forms.CheckBox
    Friend WithEvents chkQCEncodePolPwr As System.Windows.Forms.CheckBox
    Friend WithEvents lblsec As System.Windows.Forms.Label
    Friend WithEvents lblMsgDlyTX As System.Windows.Forms.Label
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents lblTimeBetnTxs As System.Windows.Forms.Label
    Friend WithEvents lblRepMsgOnTx As System.Windows.Forms.Label
    ''' <summary>
    ''' The CL1 and OP1 combo boxes come in parallel sets with matching roles. Any change to the
    ''' items or handling of one set likely needs the same change in the other to keep them aligned.
    ''' </summary>
    Friend WithEvents cmbTimeBetweenMsgCL1 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbRepeatMsgCL1 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbRepeatPhraseCL1 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbTimeBetweenMsgOP1 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbRepeatMsgOP1 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbRepeatPhraseOP1 As System.Windows.Forms.ComboBox
    Friend WithEvents lblMsgRepCl1 As System.Windows.Forms.Label
    Friend WithEvents lblMsgRepOp As System.Windows.Forms.Label
    Friend WithEvents lblNumMsgTxs As System.Windows.Forms.Label
    Friend WithEvents gbInOP1 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbDebounceTimeCl1 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbDebounceTimeOp1 As System.Windows.Forms.ComboBox
    Friend WithEvents lblInputOpClosed As System.Windows.Forms.Label
    Friend WithEvents lblInputOpOpen As System.Windows.Forms.Label
    ''' <summary>
    ''' This menu item is declared apart from the Edit items above it. Its position in the menu
    ''' depends on which collection it is added to, not on where it is declared here.
    ''' </summary>
    Friend WithEvents SelcallMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents gbANI1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtMsgDlyTX As System.Windows.Forms.TextBox
    Friend WithEvents rbTermCmd As System.Windows.Forms.RadioButton
    Friend WithEvents chkPressNHoldRes As System.Windows.Forms.CheckBox
    Friend WithEvents gbProgID As System.Windows.Forms.GroupBox
    Friend WithEvents gbPD As System.Windows.Forms.GroupBox
    Friend WithEvents lblDLFW As System.Windows.Forms.Label
    Friend WithEvents lblFingerCode As System.Windows.Forms.Label
    Friend WithEvents gbRFD As System.Windows.Forms.GroupBox
    Friend WithEvents lblAlignFreq As System.Windows.Forms.Label
    Friend WithEvents lblMaxFreq As System.Windows.Forms.Label
    Friend WithEvents lblMinFreq As System.Windows.Forms.Label
    Friend WithEvents gbRadioID As System.Windows.Forms.GroupBox
    Friend WithEvents lblFCCID As System.Windows.Forms.Label
    Friend WithEvents lblEEDOM As System.Windows.Forms.Label
    Friend WithEvents lblSERIALN As System.Windows.Forms.Label
    Friend WithEvents lblFWRev As System.Windows.Forms.Label
    Friend WithEvents gbSelcall As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents lblhz9 As System.Windows.Forms.Label
    Friend WithEvents lblhz8 As System.Windows.Forms.Label
    Friend WithEvents lblhz7 As System.Windows.Forms.Label
    Friend WithEvents lblhz6 As System.Windows.Forms.Label
    Friend WithEvents lblhz5 As System.Windows.Forms.Label
    Friend WithEvents lblhz4 As System.Windows.Forms.Label
    Friend WithEvents lblhz3 As System.Windows.Forms.Label
    Friend WithEvents lblhz2 As System.Windows.Forms.Label
    Friend WithEvents lblhz1 As System.Windows.Forms.Label
    Friend WithEvents lblhz0 As System.Windows.Forms.Label
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents chkPTTProgEn As System.Windows.Forms.CheckBox
    Friend WithEvents lblMsgDlyTX_2 As System.Windows.Forms.Label
    Friend WithEvents lblsec_2 As System.Windows.Forms.Label
    Friend WithEvents rtbMsgDlyTX_2 As System.Windows.Forms.RichTextBox
    Friend WithEvents chkLBFAFB_2 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The three ANI radio buttons share a parent, so at most one can be checked at a time when
    ''' AutoCheck is on. Code reading them should expect exactly one checked or none.
    ''' </summary>
    Friend WithEvents rbDTMF1_2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbSelcall1_2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbANINone1_2 As System.Windows.Forms.RadioButton
    Friend WithEvents lblDTMF_1cl_2 As System.Windows.Forms.Label
    Friend WithEvents rtbSelcall_1cl_2 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbDTMF_1cl_2 As System.Windows.Forms.RichTextBox
    Friend WithEvents lblSelcall_1cl_2 As System.Windows.Forms.Label
    Friend WithEvents lblEscMsgOn As System.Windows.Forms.Label
    Friend WithEvents cmbEscMsgOn As System.Windows.Forms.ComboBox
    Friend WithEvents rtbANINone1_2 As System.Windows.Forms.RichTextBox
    ''' <summary>
    ''' A FlowLayoutPanel places its children in order and skips hidden ones. Showing or hiding the
    ''' DTMF, Selcall and None panels inside it reflows the layout instead of leaving gaps.
    ''' </summary>
    Friend WithEvents flpANI_2 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents pnlDTMF_1cl_2 As System.Windows.Forms.Panel
    Friend WithEvents pnllSelcall_1cl_2 As System.Windows.Forms.Panel
    Friend WithEvents pnlANINone1_2 As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblBoardSerNum As System.Windows.Forms.Label
    Friend WithEvents mfilePrintPreview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents gbEscalateChannel As System.Windows.Forms.GroupBox
    Friend WithEvents chkWidebandINPUT_3 As System.Windows.Forms.CheckBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents cmbTxFrqTable1_3 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbTxScc1_3 As System.Windows.Forms.ComboBox
    Friend WithEvents chkQCEncodePol1_3 As System.Windows.Forms.CheckBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents rtbTxFreq1_3 As System.Windows.Forms.RichTextBox
    Friend WithEvents chkEscalateEn As System.Windows.Forms.CheckBox
    Friend WithEvents cmbTimeBetweenMsgESC As System.Windows.Forms.ComboBox
    Friend WithEvents lblTimeBetweenMsgESC As System.Windows.Forms.Label
    ''' <summary>
    ''' The escalation ANI controls repeat the pattern of the _2 set, with one panel per ANI choice.
    ''' Logic written for one set has a direct counterpart here.
    ''' </summary>
    Friend WithEvents pnlANISecondChannel As System.Windows.Forms.Panel
    Friend WithEvents FlowLayoutPanel2 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents pnlDTMF_ESC As System.Windows.Forms.Panel
    Friend WithEvents rtbDTMF_ESC As System.Windows.Forms.RichTextBox
    Friend WithEvents pnlANINoneESC As System.Windows.Forms.Panel
    Friend WithEvents RichTextBox2 As System.Windows.Forms.RichTextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents pnllSelcall_ESC As System.Windows.Forms.Panel
    Friend WithEvents rtbSelcall_ESC As System.Windows.Forms.RichTextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents rbDTMF_ESC As System.Windows.Forms.RadioButton
    Friend WithEvents rbSelcall_ESC As System.Windows.Forms.RadioButton
    Friend WithEvents rbANINoneESC As System.Windows.Forms.RadioButton
    Friend WithEvents chkShortAlertTone1_2 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    ''' <summary>
    ''' A second WinForms timer, independent of Timer1. Each has its own Interval and Enabled state,
    ''' so starting or stopping one does not affect the other.
    ''' </summary>
    Friend WithEvents Timer_Flash As System.Windows.Forms.Timer

#End Region

#Region "Geneneral Form properties"

    ''' <summary>
    ''' At class level Dim means Private, so this and the two strings below are visible only inside
    ''' frmMain. printFont is Nothing until assigned, so any code that draws with it must set it
    ''' first.
    ''' </summary>
    Dim printFont As Font

    ''' <summary>
    ''' Both print strings start as Nothing, not as an empty string. Concatenating onto them still
    ''' works in VB because &amp; treats Nothing as an empty string.
    ''' </summary>
    Dim strPrintRecord As String
    Dim strPrintTestData As String

    ''' <summary>
    ''' Public Boolean fields default to False. Other forms or modules can read and reset these
    ''' change flags directly, with no property or event announcing the change.
    ''' </summary>
    Public DataChanged As Boolean
    ''' <summary>
    ''' The four numbered flags follow the same pattern with suffixes 1 to 4. Code that clears
    ''' DataChanged does not touch these flags unless it sets them explicitly.
    ''' </summary>
    Public Datachanged1 As Boolean     'Input ' 1 changed
    Public Datachanged2 As Boolean     'Input ' 2 changed
    Public Datachanged3 As Boolean     'Input ' 3 changed
    Public Datachanged4 As Boolean     'Input ' 4 changed
    ''' <summary>
    ''' OldValue and OldValueFinger start as Nothing. A comparison like OldValue = "" is True in VB
    ''' even before anything is stored.
    ''' </summary>
    Public OldValue As String
    Public OldValueFinger As String

#End Region

#Region "Class Variables"
    ''' <summary>
    ''' An Integer field starting at 0. Any code that uses it as a count or index sees zero until it
    ''' is assigned.
    ''' </summary>
    Public currentNumInp As Integer
    ''' <summary>
    ''' The four Curr_chkSing_Both fields are numbered like the Datachanged flags. Each is a
    ''' separate Boolean defaulting to False.
    ''' </summary>
    Public Curr_chkSing_Both_1 As Boolean
    Public Curr_chkSing_Both_2 As Boolean
    Public Curr_chkSing_Both_3 As Boolean
    Public Curr_chkSing_Both_4 As Boolean
    ''' <summary>
    ''' FlashDone defaults to False and is public, so a caller polling it sees False until some code
    ''' explicitly sets it to True.
    ''' </summary>
    Public FlashDone As Boolean
    ''' <summary>
    ''' Byte fields hold 0 to 255. With VB's default overflow checking, assigning a value outside
    ''' that range, such as 256 or -1, raises an OverflowException rather than wrapping.
    ''' </summary>
    Public TuneEnabled As Byte
    Public Tune As Byte
    Public RadioRead As Boolean
    ''' <summary>
    ''' ChanIndex is a Byte, so an index computed as an Integer must fall within 0 to 255 before it
    ''' is stored here.
    ''' </summary>
    Public ChanIndex As Byte
    ''' <summary>
    ''' Loading is a public Boolean that defaults to False. Handlers that consult it get False until
    ''' other code sets it.
    ''' </summary>
    Public Loading As Boolean

    ''' <summary>
    ''' 537 is the decimal form of hex 219, the Windows WM_DEVICECHANGE message number. Being
    ''' Private Const, this value is fixed at compile time and visible only inside frmMain.
    ''' </summary>
    Private Const WM_DEVICECHANGED As Integer = 537
    ''' <summary>
    ''' A Private Const compared by other code in this class. Changing its value changes which
    ''' device-change notifications that code treats as a match.
    ''' </summary>
    Private Const DBT_DEVICEARRIVAL As Integer = 7

#End Region

End Class
