' Declares the state of a Windows Forms dialog: buttons, group boxes, check boxes, radio buttons,
' two numeric spinners, a tab control with four pages and a multi-line-capable text box, plus five
' private working fields for a job object, a string buffer, help, tooltips and an argument array.
' Most control names end in letters that match robocopy switch names, and the groups pair "Ex" and
' "In" choices per file attribute, so the form's controls are the input side for assembling a
' command line. No event handlers, layout or logic appear here; the fields only fix which controls
' and helpers exist.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm02RobocopyAuftragsEditor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared without an initializer, so it stays Nothing until some code assigns a container to
    ''' it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' WithEvents lets other members of this class attach to this control's events through Handles
    ''' clauses, and assigning a new control to the field moves those handlers to the new instance.
    ''' </summary>
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents btnQuellOrdner As System.Windows.Forms.Button
    Friend WithEvents btnZielOrdner As System.Windows.Forms.Button
    ''' <summary>
    ''' Eight check boxes follow, seven named chkAusnahme plus chkFSOXJ; each is an independent
    ''' on/off choice, unlike the radio pairs below.
    ''' </summary>
    Friend WithEvents grpAttribute As System.Windows.Forms.GroupBox
    Friend WithEvents chkAusnahmeXN As System.Windows.Forms.CheckBox
    Friend WithEvents chkAusnahmeXL As System.Windows.Forms.CheckBox
    Friend WithEvents chkAusnahmeXX As System.Windows.Forms.CheckBox
    Friend WithEvents chkAusnahmeXO As System.Windows.Forms.CheckBox
    Friend WithEvents chkFSOXJ As System.Windows.Forms.CheckBox
    Friend WithEvents chkAusnahmeXC As System.Windows.Forms.CheckBox
    Friend WithEvents chkAusnahmeIS As System.Windows.Forms.CheckBox
    Friend WithEvents chkAusnahmeIT As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Nine numbered group boxes follow, each declared just before one ...Ex/...In radio pair.
    ''' Windows Forms makes radio buttons exclusive only among siblings in the same container, so
    ''' keeping each pair in its own box is what lets every attribute be set to include or exclude
    ''' independently.
    ''' </summary>
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents radAusnahmeCompressedEx As System.Windows.Forms.RadioButton
    Friend WithEvents radAusnahmeCompressedIn As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents radAusnahmeReadonlyEx As System.Windows.Forms.RadioButton
    Friend WithEvents radAusnahmeReadonlyIn As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents radAusnahmeOfflineEx As System.Windows.Forms.RadioButton
    Friend WithEvents radAusnahmeOfflineIn As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents radAusnahmeHiddenEx As System.Windows.Forms.RadioButton
    Friend WithEvents radAusnahmeHiddenIn As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents radAusnahmeEncryptedEx As System.Windows.Forms.RadioButton
    Friend WithEvents radAusnahmeEncryptedIn As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents radAusnahmeSystemEx As System.Windows.Forms.RadioButton
    Friend WithEvents radAusnahmeSystemIn As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents radAusnahmeNotcontentindexedEx As System.Windows.Forms.RadioButton
    Friend WithEvents radAusnahmeNotcontentindexedIn As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents radAusnahmeTemporaryEx As System.Windows.Forms.RadioButton
    Friend WithEvents radAusnahmeTemporaryIn As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents radAusnahmeArchiveEx As System.Windows.Forms.RadioButton
    Friend WithEvents radAusnahmeArchiveIn As System.Windows.Forms.RadioButton
    Friend WithEvents chkFATFAT As System.Windows.Forms.CheckBox
    Friend WithEvents btnBefOptErz As System.Windows.Forms.Button
    Friend WithEvents btnBerichtOrdner As System.Windows.Forms.Button
    Friend WithEvents chkBerichtNC As System.Windows.Forms.CheckBox
    Friend WithEvents chkBerichtFP As System.Windows.Forms.CheckBox
    Friend WithEvents chkBerichtTS As System.Windows.Forms.CheckBox
    Friend WithEvents chkBerichtNJH As System.Windows.Forms.CheckBox
    Friend WithEvents chkBerichtNFL As System.Windows.Forms.CheckBox
    Friend WithEvents chkBerichtNDL As System.Windows.Forms.CheckBox
    Friend WithEvents chkBerichtNS As System.Windows.Forms.CheckBox
    Friend WithEvents chkBerichtETA As System.Windows.Forms.CheckBox
    Friend WithEvents chkBerichtNP As System.Windows.Forms.CheckBox
    Friend WithEvents chkBerichtNJS As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Append and overwrite form a two-way choice. If they share a container with other radio
    ''' buttons, selecting one would clear those too.
    ''' </summary>
    Friend WithEvents radLogAppend As System.Windows.Forms.RadioButton
    Friend WithEvents radLogOverwrite As System.Windows.Forms.RadioButton
    Friend WithEvents chkBerichtTEE As System.Windows.Forms.CheckBox
    Friend WithEvents chkBerichtV As System.Windows.Forms.CheckBox
    Friend WithEvents chkBerichtX As System.Windows.Forms.CheckBox
    Friend WithEvents chkBerichtL As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Text box that the dialog's command-line output can be written to or read from; its field
    ''' name is the only hint of its purpose.
    ''' </summary>
    Friend WithEvents txtBefehlszeile As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Modus, Typ, Daten and Bewegen groups each hold a set of radio buttons, so within each group
    ''' only one choice can be checked at a time.
    ''' </summary>
    Friend WithEvents grpModus As System.Windows.Forms.GroupBox
    Friend WithEvents radModusNormal As System.Windows.Forms.RadioButton
    Friend WithEvents radModusZB As System.Windows.Forms.RadioButton
    Friend WithEvents radModusB As System.Windows.Forms.RadioButton
    Friend WithEvents radModusZ As System.Windows.Forms.RadioButton
    Friend WithEvents grpTyp As System.Windows.Forms.GroupBox
    Friend WithEvents radTypDefault As System.Windows.Forms.RadioButton
    Friend WithEvents radTypLEVn As System.Windows.Forms.RadioButton
    Friend WithEvents radTypMIR As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' NumericUpDown.Value is a Decimal, so code that passes it on as a count must convert it, and
    ''' it is bounded by the control's Minimum and Maximum.
    ''' </summary>
    Friend WithEvents numTypLEVn As System.Windows.Forms.NumericUpDown
    Friend WithEvents radTypE As System.Windows.Forms.RadioButton
    Friend WithEvents radTypS As System.Windows.Forms.RadioButton
    Friend WithEvents grpDaten As System.Windows.Forms.GroupBox
    Friend WithEvents radDatenDefault As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Six flag check boxes sit beside the Daten radio buttons and can be combined freely, while
    ''' the radio buttons allow only one choice.
    ''' </summary>
    Friend WithEvents chkDatenUFlag As System.Windows.Forms.CheckBox
    Friend WithEvents chkDatenOFlag As System.Windows.Forms.CheckBox
    Friend WithEvents chkDatenSFlag As System.Windows.Forms.CheckBox
    Friend WithEvents chkDatenTFlag As System.Windows.Forms.CheckBox
    Friend WithEvents chkDatenAFlag As System.Windows.Forms.CheckBox
    Friend WithEvents chkDatenDFlag As System.Windows.Forms.CheckBox
    Friend WithEvents radDatenSEC As System.Windows.Forms.RadioButton
    Friend WithEvents radDatenNOCOPY As System.Windows.Forms.RadioButton
    Friend WithEvents radDatenCOPYALL As System.Windows.Forms.RadioButton
    Friend WithEvents radDatenCOPY As System.Windows.Forms.RadioButton
    Friend WithEvents grpBewegen As System.Windows.Forms.GroupBox
    Friend WithEvents radBewegenNichts As System.Windows.Forms.RadioButton
    Friend WithEvents radBewegenMOVE As System.Windows.Forms.RadioButton
    Friend WithEvents radBewegenMOV As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Four tab pages split the options into copy, file selection, retry and log sections.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tabCopyOptions As System.Windows.Forms.TabPage
    Friend WithEvents tabFileSelectionOptions As System.Windows.Forms.TabPage
    Friend WithEvents tabRetryOptions As System.Windows.Forms.TabPage
    Friend WithEvents tabLog As System.Windows.Forms.TabPage
    Friend WithEvents radRCV_XP027 As System.Windows.Forms.RadioButton
    Friend WithEvents radRCV_XP026 As System.Windows.Forms.RadioButton
    Friend WithEvents radRCV_XP010 As System.Windows.Forms.RadioButton
    Friend WithEvents chkTypCREATE As System.Windows.Forms.CheckBox
    Friend WithEvents chkZielAnlegen As System.Windows.Forms.CheckBox
    Friend WithEvents grpYARCGUISpezifisch As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Second NumericUpDown, paired by name with chkCOO_MT; like numTypLEVn its Value is a Decimal.
    ''' </summary>
    Friend WithEvents numCOO_MT As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkCOO_MT As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Declared with no initializer, so it is Nothing until assigned and any member access before
    ''' that throws NullReferenceException.
    ''' </summary>
    Private m_RCAuftrag As KL_RCAuftrag
    ''' <summary>
    ''' StringBuilder appends into one growing buffer instead of creating a new string for every
    ''' piece, which suits assembling long text from many small parts.
    ''' </summary>
    Private m_SB As System.Text.StringBuilder
    ''' <summary>
    ''' HelpProvider attaches help text or topics to individual controls, shown when the user
    ''' presses F1 on them.
    ''' </summary>
    Private m_hlpJob As System.Windows.Forms.HelpProvider
    ''' <summary>
    ''' One ToolTip component can hold hover text for any number of controls, set per control with
    ''' SetToolTip.
    ''' </summary>
    Private m_TTP As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' Declared without bounds, so the array is Nothing, not empty, until assigned; reading its
    ''' Length before then throws NullReferenceException.
    ''' </summary>
    Private m_Argumente() As String

End Class
