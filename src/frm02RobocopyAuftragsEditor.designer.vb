Partial Class frm02RobocopyAuftragsEditor
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Label3 As System.Windows.Forms.Label
        Dim Label2 As System.Windows.Forms.Label
        Dim lblBemerkung As System.Windows.Forms.Label
        Dim Label4 As System.Windows.Forms.Label
        Dim Label5 As System.Windows.Forms.Label
        Dim Label1 As System.Windows.Forms.Label
        Dim Label6 As System.Windows.Forms.Label
        Dim Label7 As System.Windows.Forms.Label
        Dim Label8 As System.Windows.Forms.Label
        Dim Label9 As System.Windows.Forms.Label
        Dim Label10 As System.Windows.Forms.Label
        Dim Label11 As System.Windows.Forms.Label
        Dim Label12 As System.Windows.Forms.Label
        Dim Label14 As System.Windows.Forms.Label
        Dim Label13 As System.Windows.Forms.Label
        Dim Label16 As System.Windows.Forms.Label
        Me.btnBL_Dateien_anlegen = New System.Windows.Forms.Button
        Me.txtQuellordner = New System.Windows.Forms.TextBox
        Me.txtZielordner = New System.Windows.Forms.TextBox
        Me.cms02PlatzhalterZiel = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cms02AuftragsID = New System.Windows.Forms.ToolStripMenuItem
        Me.cms02POS = New System.Windows.Forms.ToolStripMenuItem
        Me.cms02Quelle = New System.Windows.Forms.ToolStripMenuItem
        Me.cms02JJJJ = New System.Windows.Forms.ToolStripMenuItem
        Me.cms02JJ = New System.Windows.Forms.ToolStripMenuItem
        Me.cms02MM = New System.Windows.Forms.ToolStripMenuItem
        Me.cms02KW = New System.Windows.Forms.ToolStripMenuItem
        Me.cms02TDJ = New System.Windows.Forms.ToolStripMenuItem
        Me.cms02TT = New System.Windows.Forms.ToolStripMenuItem
        Me.cms02hh = New System.Windows.Forms.ToolStripMenuItem
        Me.cms02nn = New System.Windows.Forms.ToolStripMenuItem
        Me.cms02ss = New System.Windows.Forms.ToolStripMenuItem
        Me.txtBemerkung = New System.Windows.Forms.TextBox
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.tabCopyOptions = New System.Windows.Forms.TabPage
        Me.grpOther = New System.Windows.Forms.GroupBox
        Me.numCOO_MT = New System.Windows.Forms.NumericUpDown
        Me.chkCOO_MT = New System.Windows.Forms.CheckBox
        Me.chkCOO_EFSRAW = New System.Windows.Forms.CheckBox
        Me.chkCOO_SL = New System.Windows.Forms.CheckBox
        Me.chkCOO_SECFIX = New System.Windows.Forms.CheckBox
        Me.chkCOO_TIMFIX = New System.Windows.Forms.CheckBox
        Me.chkFATFAT = New System.Windows.Forms.CheckBox
        Me.chk256 = New System.Windows.Forms.CheckBox
        Me.grpInterPacketGap = New System.Windows.Forms.GroupBox
        Me.chkIPG = New System.Windows.Forms.CheckBox
        Me.numIPG = New System.Windows.Forms.NumericUpDown
        Me.grpRunHours = New System.Windows.Forms.GroupBox
        Me.mtbRunHoursEnd = New System.Windows.Forms.MaskedTextBox
        Me.mtbRunHoursBegin = New System.Windows.Forms.MaskedTextBox
        Me.chkRunHoursPF = New System.Windows.Forms.CheckBox
        Me.chkRunHoursRH = New System.Windows.Forms.CheckBox
        Me.grpMONitor = New System.Windows.Forms.GroupBox
        Me.chkMonitorMOT = New System.Windows.Forms.CheckBox
        Me.numMonitorMOT = New System.Windows.Forms.NumericUpDown
        Me.chkMonitorMON = New System.Windows.Forms.CheckBox
        Me.numMonitorMON = New System.Windows.Forms.NumericUpDown
        Me.grpAttributes = New System.Windows.Forms.GroupBox
        Me.grpAttEncrypted = New System.Windows.Forms.GroupBox
        Me.radAttributERem = New System.Windows.Forms.RadioButton
        Me.radAttributEAdd = New System.Windows.Forms.RadioButton
        Me.grpAttCompressed = New System.Windows.Forms.GroupBox
        Me.radAttributCRem = New System.Windows.Forms.RadioButton
        Me.radAttributCAdd = New System.Windows.Forms.RadioButton
        Me.btnAttributesClear = New System.Windows.Forms.Button
        Me.grpAttributR = New System.Windows.Forms.GroupBox
        Me.radAttributRRem = New System.Windows.Forms.RadioButton
        Me.radAttributRAdd = New System.Windows.Forms.RadioButton
        Me.grpAttributH = New System.Windows.Forms.GroupBox
        Me.radAttributHRem = New System.Windows.Forms.RadioButton
        Me.radAttributHAdd = New System.Windows.Forms.RadioButton
        Me.grpAttributS = New System.Windows.Forms.GroupBox
        Me.radAttributSRem = New System.Windows.Forms.RadioButton
        Me.radAttributSAdd = New System.Windows.Forms.RadioButton
        Me.grpAttributN = New System.Windows.Forms.GroupBox
        Me.radAttributNRem = New System.Windows.Forms.RadioButton
        Me.radAttributNAdd = New System.Windows.Forms.RadioButton
        Me.grpAttributT = New System.Windows.Forms.GroupBox
        Me.radAttributTRem = New System.Windows.Forms.RadioButton
        Me.radAttributTAdd = New System.Windows.Forms.RadioButton
        Me.grpAttributA = New System.Windows.Forms.GroupBox
        Me.radAttributARem = New System.Windows.Forms.RadioButton
        Me.radAttributAAdd = New System.Windows.Forms.RadioButton
        Me.grpTyp = New System.Windows.Forms.GroupBox
        Me.chkTypCREATE = New System.Windows.Forms.CheckBox
        Me.chkTyp_PURGE = New System.Windows.Forms.CheckBox
        Me.radTypDefault = New System.Windows.Forms.RadioButton
        Me.radTypLEVn = New System.Windows.Forms.RadioButton
        Me.radTypMIR = New System.Windows.Forms.RadioButton
        Me.numTypLEVn = New System.Windows.Forms.NumericUpDown
        Me.radTypE = New System.Windows.Forms.RadioButton
        Me.radTypS = New System.Windows.Forms.RadioButton
        Me.grpDaten = New System.Windows.Forms.GroupBox
        Me.chkDatenDCopyT = New System.Windows.Forms.CheckBox
        Me.radDatenDefault = New System.Windows.Forms.RadioButton
        Me.chkDatenUFlag = New System.Windows.Forms.CheckBox
        Me.chkDatenOFlag = New System.Windows.Forms.CheckBox
        Me.chkDatenSFlag = New System.Windows.Forms.CheckBox
        Me.chkDatenTFlag = New System.Windows.Forms.CheckBox
        Me.chkDatenAFlag = New System.Windows.Forms.CheckBox
        Me.chkDatenDFlag = New System.Windows.Forms.CheckBox
        Me.radDatenSEC = New System.Windows.Forms.RadioButton
        Me.radDatenNOCOPY = New System.Windows.Forms.RadioButton
        Me.radDatenCOPYALL = New System.Windows.Forms.RadioButton
        Me.radDatenCOPY = New System.Windows.Forms.RadioButton
        Me.grpModus = New System.Windows.Forms.GroupBox
        Me.radModusNormal = New System.Windows.Forms.RadioButton
        Me.radModusZB = New System.Windows.Forms.RadioButton
        Me.radModusB = New System.Windows.Forms.RadioButton
        Me.radModusZ = New System.Windows.Forms.RadioButton
        Me.grpBewegen = New System.Windows.Forms.GroupBox
        Me.radBewegenNichts = New System.Windows.Forms.RadioButton
        Me.radBewegenMOVE = New System.Windows.Forms.RadioButton
        Me.radBewegenMOV = New System.Windows.Forms.RadioButton
        Me.tabFileSelectionOptions = New System.Windows.Forms.TabPage
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.chkFSODST = New System.Windows.Forms.CheckBox
        Me.chkFSOFFT = New System.Windows.Forms.CheckBox
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.chkFSOXJF = New System.Windows.Forms.CheckBox
        Me.chkFSOXJD = New System.Windows.Forms.CheckBox
        Me.chkFSOXJ = New System.Windows.Forms.CheckBox
        Me.grpKlassifizierung = New System.Windows.Forms.GroupBox
        Me.chkAusnahmeIS = New System.Windows.Forms.CheckBox
        Me.chkAusnahmeXO = New System.Windows.Forms.CheckBox
        Me.chkAusnahmeXX = New System.Windows.Forms.CheckBox
        Me.chkAusnahmeIT = New System.Windows.Forms.CheckBox
        Me.chkAusnahmeXC = New System.Windows.Forms.CheckBox
        Me.chkAusnahmeXN = New System.Windows.Forms.CheckBox
        Me.chkAusnahmeXL = New System.Windows.Forms.CheckBox
        Me.grpAttribute = New System.Windows.Forms.GroupBox
        Me.btnFileSelectionByAttributeClear = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.radAusnahmeCompressedEx = New System.Windows.Forms.RadioButton
        Me.radAusnahmeCompressedIn = New System.Windows.Forms.RadioButton
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.radAusnahmeArchiveEx = New System.Windows.Forms.RadioButton
        Me.radAusnahmeArchiveIn = New System.Windows.Forms.RadioButton
        Me.grpArchive = New System.Windows.Forms.GroupBox
        Me.radAusnahmeM = New System.Windows.Forms.RadioButton
        Me.radAusnahmeA = New System.Windows.Forms.RadioButton
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.radAusnahmeTemporaryEx = New System.Windows.Forms.RadioButton
        Me.radAusnahmeTemporaryIn = New System.Windows.Forms.RadioButton
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.radAusnahmeReadonlyEx = New System.Windows.Forms.RadioButton
        Me.radAusnahmeReadonlyIn = New System.Windows.Forms.RadioButton
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.radAusnahmeNotcontentindexedEx = New System.Windows.Forms.RadioButton
        Me.radAusnahmeNotcontentindexedIn = New System.Windows.Forms.RadioButton
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.radAusnahmeSystemEx = New System.Windows.Forms.RadioButton
        Me.radAusnahmeSystemIn = New System.Windows.Forms.RadioButton
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.radAusnahmeOfflineEx = New System.Windows.Forms.RadioButton
        Me.radAusnahmeOfflineIn = New System.Windows.Forms.RadioButton
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.radAusnahmeEncryptedEx = New System.Windows.Forms.RadioButton
        Me.radAusnahmeEncryptedIn = New System.Windows.Forms.RadioButton
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.radAusnahmeHiddenEx = New System.Windows.Forms.RadioButton
        Me.radAusnahmeHiddenIn = New System.Windows.Forms.RadioButton
        Me.tabBlackList = New System.Windows.Forms.TabPage
        Me.btnBL_Dateien_bearbeiten = New System.Windows.Forms.Button
        Me.btnBL_Dateien_loeschen = New System.Windows.Forms.Button
        Me.btnBL_Ordner_bearbeiten = New System.Windows.Forms.Button
        Me.livBL_Ordner = New System.Windows.Forms.ListView
        Me.Ordner = New System.Windows.Forms.ColumnHeader
        Me.btnBL_Ordner_loeschen = New System.Windows.Forms.Button
        Me.btnBL_Ordner_anlegen = New System.Windows.Forms.Button
        Me.livBL_Dateien = New System.Windows.Forms.ListView
        Me.BL_Dateien = New System.Windows.Forms.ColumnHeader
        Me.numBL_MAXLAD = New System.Windows.Forms.NumericUpDown
        Me.numBL_MINLAD = New System.Windows.Forms.NumericUpDown
        Me.numBL_MAXAGE = New System.Windows.Forms.NumericUpDown
        Me.numBL_MINAGE = New System.Windows.Forms.NumericUpDown
        Me.numBL_MAX = New System.Windows.Forms.NumericUpDown
        Me.numBL_MIN = New System.Windows.Forms.NumericUpDown
        Me.chkAusnahmeMINLAD = New System.Windows.Forms.CheckBox
        Me.chkAusnahmeMAXLAD = New System.Windows.Forms.CheckBox
        Me.chkAusnahmeMINAGE = New System.Windows.Forms.CheckBox
        Me.chkAusnahmeMAXAGE = New System.Windows.Forms.CheckBox
        Me.chkAusnahmeMIN = New System.Windows.Forms.CheckBox
        Me.chkAusnahmeMAX = New System.Windows.Forms.CheckBox
        Me.chkAusnahmeXF = New System.Windows.Forms.CheckBox
        Me.chkAusnahmeXD = New System.Windows.Forms.CheckBox
        Me.tabRetryOptions = New System.Windows.Forms.TabPage
        Me.chkRO_REG = New System.Windows.Forms.CheckBox
        Me.chkRO_TBD = New System.Windows.Forms.CheckBox
        Me.numVersucheWn = New System.Windows.Forms.NumericUpDown
        Me.chkVersucheWn = New System.Windows.Forms.CheckBox
        Me.numVersucheRn = New System.Windows.Forms.NumericUpDown
        Me.chkVersucheRn = New System.Windows.Forms.CheckBox
        Me.tabLog = New System.Windows.Forms.TabPage
        Me.grpYARCGUISpezifisch = New System.Windows.Forms.GroupBox
        Me.chkGBFBytesQuelle = New System.Windows.Forms.CheckBox
        Me.chkGBFBytesZiel = New System.Windows.Forms.CheckBox
        Me.chkLog_UNICODE = New System.Windows.Forms.CheckBox
        Me.chkLog_BYTES = New System.Windows.Forms.CheckBox
        Me.grpBericht = New System.Windows.Forms.GroupBox
        Me.btnLogClear = New System.Windows.Forms.Button
        Me.radUniLogOverwrite = New System.Windows.Forms.RadioButton
        Me.radUniLogAppend = New System.Windows.Forms.RadioButton
        Me.radLogOverwrite = New System.Windows.Forms.RadioButton
        Me.radLogAppend = New System.Windows.Forms.RadioButton
        Me.chkBerichtL = New System.Windows.Forms.CheckBox
        Me.txtBerichtOrdner = New System.Windows.Forms.TextBox
        Me.cms00PlatzhalterOrdner = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cms00AuftragsID = New System.Windows.Forms.ToolStripMenuItem
        Me.cms00POS = New System.Windows.Forms.ToolStripMenuItem
        Me.cms00Quelle = New System.Windows.Forms.ToolStripMenuItem
        Me.cms00JJJJ = New System.Windows.Forms.ToolStripMenuItem
        Me.cms00JJ = New System.Windows.Forms.ToolStripMenuItem
        Me.cms00MM = New System.Windows.Forms.ToolStripMenuItem
        Me.cms00KW = New System.Windows.Forms.ToolStripMenuItem
        Me.cms00TDJ = New System.Windows.Forms.ToolStripMenuItem
        Me.cms00TT = New System.Windows.Forms.ToolStripMenuItem
        Me.cms00hh = New System.Windows.Forms.ToolStripMenuItem
        Me.cms00nn = New System.Windows.Forms.ToolStripMenuItem
        Me.cms00ss = New System.Windows.Forms.ToolStripMenuItem
        Me.chkBerichtX = New System.Windows.Forms.CheckBox
        Me.chkBerichtV = New System.Windows.Forms.CheckBox
        Me.txtBerichtName = New System.Windows.Forms.TextBox
        Me.cms01PlatzhalterDatei = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cms01AuftragsID = New System.Windows.Forms.ToolStripMenuItem
        Me.cms01POS = New System.Windows.Forms.ToolStripMenuItem
        Me.cms01Quelle = New System.Windows.Forms.ToolStripMenuItem
        Me.cms01JJJJ = New System.Windows.Forms.ToolStripMenuItem
        Me.cms01JJ = New System.Windows.Forms.ToolStripMenuItem
        Me.cms01MM = New System.Windows.Forms.ToolStripMenuItem
        Me.cms01KW = New System.Windows.Forms.ToolStripMenuItem
        Me.cms01TDJ = New System.Windows.Forms.ToolStripMenuItem
        Me.cms01TT = New System.Windows.Forms.ToolStripMenuItem
        Me.cms01hh = New System.Windows.Forms.ToolStripMenuItem
        Me.cms01nn = New System.Windows.Forms.ToolStripMenuItem
        Me.cms01ss = New System.Windows.Forms.ToolStripMenuItem
        Me.chkBerichtNJS = New System.Windows.Forms.CheckBox
        Me.chkBerichtNP = New System.Windows.Forms.CheckBox
        Me.chkBerichtNC = New System.Windows.Forms.CheckBox
        Me.chkBerichtTEE = New System.Windows.Forms.CheckBox
        Me.chkBerichtETA = New System.Windows.Forms.CheckBox
        Me.chkBerichtFP = New System.Windows.Forms.CheckBox
        Me.chkBerichtNS = New System.Windows.Forms.CheckBox
        Me.chkBerichtTS = New System.Windows.Forms.CheckBox
        Me.chkBerichtNDL = New System.Windows.Forms.CheckBox
        Me.chkBerichtNJH = New System.Windows.Forms.CheckBox
        Me.chkBerichtNFL = New System.Windows.Forms.CheckBox
        Me.btnBerichtOrdner = New System.Windows.Forms.Button
        Me.tabJobOptions = New System.Windows.Forms.TabPage
        Me.lblJob_SAVE = New System.Windows.Forms.Label
        Me.lblJob_JOB = New System.Windows.Forms.Label
        Me.livJob_IF = New System.Windows.Forms.ListView
        Me.Dateien = New System.Windows.Forms.ColumnHeader
        Me.chkJob_IF = New System.Windows.Forms.CheckBox
        Me.chkJob_NODD = New System.Windows.Forms.CheckBox
        Me.chkJob_NOSD = New System.Windows.Forms.CheckBox
        Me.chkJob_QUIT = New System.Windows.Forms.CheckBox
        Me.chkJob_SAVE = New System.Windows.Forms.CheckBox
        Me.chkJob_JOB = New System.Windows.Forms.CheckBox
        Me.btnJob_IF_Del = New System.Windows.Forms.Button
        Me.btnJob_IF_add = New System.Windows.Forms.Button
        Me.btnJob_SAVE = New System.Windows.Forms.Button
        Me.btnJob_JOB = New System.Windows.Forms.Button
        Me.txtBefehlszeile = New System.Windows.Forms.TextBox
        Me.livFile = New System.Windows.Forms.ListView
        Me.colDatei = New System.Windows.Forms.ColumnHeader
        Me.grpRCVersion = New System.Windows.Forms.GroupBox
        Me.radRCV_XP027 = New System.Windows.Forms.RadioButton
        Me.radRCV_XP026 = New System.Windows.Forms.RadioButton
        Me.radRCV_XP010 = New System.Windows.Forms.RadioButton
        Me.btnFileEdit = New System.Windows.Forms.Button
        Me.btnFileLoeschen = New System.Windows.Forms.Button
        Me.btnFileAnlegen = New System.Windows.Forms.Button
        Me.btnBefOptErz = New System.Windows.Forms.Button
        Me.OK_Button = New System.Windows.Forms.Button
        Me.btnZielOrdner = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.btnQuellOrdner = New System.Windows.Forms.Button
        Me.lblAuftragsID = New System.Windows.Forms.Label
        Me.chkZielAnlegen = New System.Windows.Forms.CheckBox
        Label3 = New System.Windows.Forms.Label
        Label2 = New System.Windows.Forms.Label
        lblBemerkung = New System.Windows.Forms.Label
        Label4 = New System.Windows.Forms.Label
        Label5 = New System.Windows.Forms.Label
        Label1 = New System.Windows.Forms.Label
        Label6 = New System.Windows.Forms.Label
        Label7 = New System.Windows.Forms.Label
        Label8 = New System.Windows.Forms.Label
        Label9 = New System.Windows.Forms.Label
        Label10 = New System.Windows.Forms.Label
        Label11 = New System.Windows.Forms.Label
        Label12 = New System.Windows.Forms.Label
        Label14 = New System.Windows.Forms.Label
        Label13 = New System.Windows.Forms.Label
        Label16 = New System.Windows.Forms.Label
        Me.cms02PlatzhalterZiel.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.tabCopyOptions.SuspendLayout()
        Me.grpOther.SuspendLayout()
        CType(Me.numCOO_MT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpInterPacketGap.SuspendLayout()
        CType(Me.numIPG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpRunHours.SuspendLayout()
        Me.grpMONitor.SuspendLayout()
        CType(Me.numMonitorMOT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numMonitorMON, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpAttributes.SuspendLayout()
        Me.grpAttEncrypted.SuspendLayout()
        Me.grpAttCompressed.SuspendLayout()
        Me.grpAttributR.SuspendLayout()
        Me.grpAttributH.SuspendLayout()
        Me.grpAttributS.SuspendLayout()
        Me.grpAttributN.SuspendLayout()
        Me.grpAttributT.SuspendLayout()
        Me.grpAttributA.SuspendLayout()
        Me.grpTyp.SuspendLayout()
        CType(Me.numTypLEVn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpDaten.SuspendLayout()
        Me.grpModus.SuspendLayout()
        Me.grpBewegen.SuspendLayout()
        Me.tabFileSelectionOptions.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.grpKlassifizierung.SuspendLayout()
        Me.grpAttribute.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.grpArchive.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.tabBlackList.SuspendLayout()
        CType(Me.numBL_MAXLAD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numBL_MINLAD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numBL_MAXAGE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numBL_MINAGE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numBL_MAX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numBL_MIN, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabRetryOptions.SuspendLayout()
        CType(Me.numVersucheWn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numVersucheRn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabLog.SuspendLayout()
        Me.grpYARCGUISpezifisch.SuspendLayout()
        Me.grpBericht.SuspendLayout()
        Me.cms00PlatzhalterOrdner.SuspendLayout()
        Me.cms01PlatzhalterDatei.SuspendLayout()
        Me.tabJobOptions.SuspendLayout()
        Me.grpRCVersion.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label3
        '
        Label3.AutoSize = True
        Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label3.Location = New System.Drawing.Point(11, 92)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(57, 13)
        Label3.TabIndex = 7
        Label3.Text = "Zielordner:"
        Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Label2.AutoSize = True
        Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label2.Location = New System.Drawing.Point(13, 62)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(64, 13)
        Label2.TabIndex = 6
        Label2.Text = "Quellordner:"
        Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBemerkung
        '
        lblBemerkung.AutoSize = True
        lblBemerkung.ImeMode = System.Windows.Forms.ImeMode.NoControl
        lblBemerkung.Location = New System.Drawing.Point(12, 141)
        lblBemerkung.Name = "lblBemerkung"
        lblBemerkung.Size = New System.Drawing.Size(64, 13)
        lblBemerkung.TabIndex = 5
        lblBemerkung.Text = "Bemerkung:"
        '
        'Label4
        '
        Label4.AutoSize = True
        Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label4.Location = New System.Drawing.Point(142, 50)
        Label4.Name = "Label4"
        Label4.Size = New System.Drawing.Size(61, 13)
        Label4.TabIndex = 19
        Label4.Text = "Dateiname:"
        '
        'Label5
        '
        Label5.AutoSize = True
        Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label5.Location = New System.Drawing.Point(142, 16)
        Label5.Name = "Label5"
        Label5.Size = New System.Drawing.Size(68, 13)
        Label5.TabIndex = 16
        Label5.Text = "Ordnername:"
        '
        'Label1
        '
        Label1.AutoSize = True
        Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label1.Location = New System.Drawing.Point(204, 8)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(33, 13)
        Label1.TabIndex = 39
        Label1.Text = "Bytes"
        '
        'Label6
        '
        Label6.AutoSize = True
        Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label6.Location = New System.Drawing.Point(204, 34)
        Label6.Name = "Label6"
        Label6.Size = New System.Drawing.Size(33, 13)
        Label6.TabIndex = 41
        Label6.Text = "Bytes"
        '
        'Label7
        '
        Label7.AutoSize = True
        Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label7.Location = New System.Drawing.Point(164, 60)
        Label7.Name = "Label7"
        Label7.Size = New System.Drawing.Size(68, 13)
        Label7.TabIndex = 43
        Label7.Text = "Tage/Datum"
        '
        'Label8
        '
        Label8.AutoSize = True
        Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label8.Location = New System.Drawing.Point(164, 86)
        Label8.Name = "Label8"
        Label8.Size = New System.Drawing.Size(68, 13)
        Label8.TabIndex = 45
        Label8.Text = "Tage/Datum"
        '
        'Label9
        '
        Label9.AutoSize = True
        Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label9.Location = New System.Drawing.Point(164, 112)
        Label9.Name = "Label9"
        Label9.Size = New System.Drawing.Size(68, 13)
        Label9.TabIndex = 47
        Label9.Text = "Tage/Datum"
        '
        'Label10
        '
        Label10.AutoSize = True
        Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label10.Location = New System.Drawing.Point(164, 138)
        Label10.Name = "Label10"
        Label10.Size = New System.Drawing.Size(68, 13)
        Label10.TabIndex = 49
        Label10.Text = "Tage/Datum"
        '
        'Label11
        '
        Label11.AutoSize = True
        Label11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label11.Location = New System.Drawing.Point(154, 20)
        Label11.Name = "Label11"
        Label11.Size = New System.Drawing.Size(48, 13)
        Label11.TabIndex = 15
        Label11.Text = "changes"
        Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Label12.AutoSize = True
        Label12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label12.Location = New System.Drawing.Point(154, 45)
        Label12.Name = "Label12"
        Label12.Size = New System.Drawing.Size(46, 13)
        Label12.TabIndex = 16
        Label12.Text = "minutes "
        Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Label14.AutoSize = True
        Label14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label14.Location = New System.Drawing.Point(165, 20)
        Label14.Name = "Label14"
        Label14.Size = New System.Drawing.Size(10, 13)
        Label14.TabIndex = 15
        Label14.Text = "-"
        Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Label13.AutoSize = True
        Label13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label13.Location = New System.Drawing.Point(125, 20)
        Label13.Name = "Label13"
        Label13.Size = New System.Drawing.Size(20, 13)
        Label13.TabIndex = 20
        Label13.Text = "ms"
        Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Label16.AutoSize = True
        Label16.Location = New System.Drawing.Point(213, 75)
        Label16.Name = "Label16"
        Label16.Size = New System.Drawing.Size(260, 13)
        Label16.TabIndex = 30
        Label16.Text = "(Rechtsklick für Platzhalter in Ordner- und Dateiname)"
        '
        'btnBL_Dateien_anlegen
        '
        Me.btnBL_Dateien_anlegen.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBL_Dateien_anlegen.Image = My.Resources.Resources.folder_open
        Me.btnBL_Dateien_anlegen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnBL_Dateien_anlegen.Location = New System.Drawing.Point(732, 136)
        Me.btnBL_Dateien_anlegen.Margin = New System.Windows.Forms.Padding(2)
        Me.btnBL_Dateien_anlegen.Name = "btnBL_Dateien_anlegen"
        Me.btnBL_Dateien_anlegen.Size = New System.Drawing.Size(24, 24)
        Me.btnBL_Dateien_anlegen.TabIndex = 57
        Me.btnBL_Dateien_anlegen.UseVisualStyleBackColor = True
        '
        'txtQuellordner
        '
        Me.txtQuellordner.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtQuellordner.Location = New System.Drawing.Point(82, 59)
        Me.txtQuellordner.Name = "txtQuellordner"
        Me.txtQuellordner.Size = New System.Drawing.Size(453, 20)
        Me.txtQuellordner.TabIndex = 1
        '
        'txtZielordner
        '
        Me.txtZielordner.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtZielordner.ContextMenuStrip = Me.cms02PlatzhalterZiel
        Me.txtZielordner.Location = New System.Drawing.Point(81, 89)
        Me.txtZielordner.Name = "txtZielordner"
        Me.txtZielordner.Size = New System.Drawing.Size(453, 20)
        Me.txtZielordner.TabIndex = 3
        '
        'cms02PlatzhalterZiel
        '
        Me.cms02PlatzhalterZiel.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cms02AuftragsID, Me.cms02POS, Me.cms02Quelle, Me.cms02JJJJ, Me.cms02JJ, Me.cms02MM, Me.cms02KW, Me.cms02TDJ, Me.cms02TT, Me.cms02hh, Me.cms02nn, Me.cms02ss})
        Me.cms02PlatzhalterZiel.Name = "cms00PlatzhalterDatei"
        Me.cms02PlatzhalterZiel.ShowImageMargin = False
        Me.cms02PlatzhalterZiel.Size = New System.Drawing.Size(126, 268)
        '
        'cms02AuftragsID
        '
        Me.cms02AuftragsID.Name = "cms02AuftragsID"
        Me.cms02AuftragsID.Size = New System.Drawing.Size(125, 22)
        Me.cms02AuftragsID.Text = "%AuftragsID%"
        Me.cms02AuftragsID.ToolTipText = "einfügen der AuftragsID zur Laufzeit"
        '
        'cms02POS
        '
        Me.cms02POS.Name = "cms02POS"
        Me.cms02POS.Size = New System.Drawing.Size(125, 22)
        Me.cms02POS.Text = "%POS%"
        Me.cms02POS.ToolTipText = "einfügen der Auftragspositionsnummer zur Laufzeit"
        '
        'cms02Quelle
        '
        Me.cms02Quelle.Name = "cms02Quelle"
        Me.cms02Quelle.Size = New System.Drawing.Size(125, 22)
        Me.cms02Quelle.Text = "%Q%"
        Me.cms02Quelle.ToolTipText = "einfügen des Quellverzeichnisses (""\"" und "":"" = ""_"") zur Laufzeit"
        '
        'cms02JJJJ
        '
        Me.cms02JJJJ.Name = "cms02JJJJ"
        Me.cms02JJJJ.Size = New System.Drawing.Size(125, 22)
        Me.cms02JJJJ.Text = "%JJJJ%"
        Me.cms02JJJJ.ToolTipText = "einfügen des Jahres (vierstellig) zur Laufzeit"
        '
        'cms02JJ
        '
        Me.cms02JJ.Name = "cms02JJ"
        Me.cms02JJ.Size = New System.Drawing.Size(125, 22)
        Me.cms02JJ.Text = "%JJ%"
        Me.cms02JJ.ToolTipText = "einfügen des Jahres (zweistellig) zur Laufzeit"
        '
        'cms02MM
        '
        Me.cms02MM.Name = "cms02MM"
        Me.cms02MM.Size = New System.Drawing.Size(125, 22)
        Me.cms02MM.Text = "%MM%"
        Me.cms02MM.ToolTipText = "einfügen des Monats (zweistellig) zur Laufzeit"
        '
        'cms02KW
        '
        Me.cms02KW.Name = "cms02KW"
        Me.cms02KW.Size = New System.Drawing.Size(125, 22)
        Me.cms02KW.Text = "%KW%"
        Me.cms02KW.ToolTipText = "einfügen der Kalenderwoche (zweistellig) zur Laufzeit"
        '
        'cms02TDJ
        '
        Me.cms02TDJ.Name = "cms02TDJ"
        Me.cms02TDJ.Size = New System.Drawing.Size(125, 22)
        Me.cms02TDJ.Text = "%TDJ%"
        Me.cms02TDJ.ToolTipText = "einfügen des Tag des Jahres (dreistellig) zur Laufzeit"
        '
        'cms02TT
        '
        Me.cms02TT.Name = "cms02TT"
        Me.cms02TT.Size = New System.Drawing.Size(125, 22)
        Me.cms02TT.Text = "%TT%"
        Me.cms02TT.ToolTipText = "einfügen des Tags (zweistellig) zur Laufzeit"
        '
        'cms02hh
        '
        Me.cms02hh.Name = "cms02hh"
        Me.cms02hh.Size = New System.Drawing.Size(125, 22)
        Me.cms02hh.Text = "%hh%"
        Me.cms02hh.ToolTipText = "einfügen der Stunde (zweistellig) zur Laufzeit"
        '
        'cms02nn
        '
        Me.cms02nn.Name = "cms02nn"
        Me.cms02nn.Size = New System.Drawing.Size(125, 22)
        Me.cms02nn.Text = "%nn%"
        Me.cms02nn.ToolTipText = "einfügen der Minute (zweistellig) zur Laufzeit"
        '
        'cms02ss
        '
        Me.cms02ss.Name = "cms02ss"
        Me.cms02ss.Size = New System.Drawing.Size(125, 22)
        Me.cms02ss.Text = "%ss%"
        Me.cms02ss.ToolTipText = "einfügen der Sekunde (zweistellig) zur Laufzeit"
        '
        'txtBemerkung
        '
        Me.txtBemerkung.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBemerkung.Location = New System.Drawing.Point(82, 138)
        Me.txtBemerkung.Name = "txtBemerkung"
        Me.txtBemerkung.Size = New System.Drawing.Size(453, 20)
        Me.txtBemerkung.TabIndex = 6
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tabCopyOptions)
        Me.TabControl1.Controls.Add(Me.tabFileSelectionOptions)
        Me.TabControl1.Controls.Add(Me.tabBlackList)
        Me.TabControl1.Controls.Add(Me.tabRetryOptions)
        Me.TabControl1.Controls.Add(Me.tabLog)
        Me.TabControl1.Controls.Add(Me.tabJobOptions)
        Me.TabControl1.Location = New System.Drawing.Point(12, 164)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(770, 311)
        Me.TabControl1.TabIndex = 11
        '
        'tabCopyOptions
        '
        Me.tabCopyOptions.Controls.Add(Me.grpOther)
        Me.tabCopyOptions.Controls.Add(Me.grpInterPacketGap)
        Me.tabCopyOptions.Controls.Add(Me.grpRunHours)
        Me.tabCopyOptions.Controls.Add(Me.grpMONitor)
        Me.tabCopyOptions.Controls.Add(Me.grpAttributes)
        Me.tabCopyOptions.Controls.Add(Me.grpTyp)
        Me.tabCopyOptions.Controls.Add(Me.grpDaten)
        Me.tabCopyOptions.Controls.Add(Me.grpModus)
        Me.tabCopyOptions.Controls.Add(Me.grpBewegen)
        Me.tabCopyOptions.Location = New System.Drawing.Point(4, 22)
        Me.tabCopyOptions.Name = "tabCopyOptions"
        Me.tabCopyOptions.Padding = New System.Windows.Forms.Padding(3)
        Me.tabCopyOptions.Size = New System.Drawing.Size(762, 285)
        Me.tabCopyOptions.TabIndex = 0
        Me.tabCopyOptions.Text = "Kopieroptionen"
        Me.tabCopyOptions.UseVisualStyleBackColor = True
        '
        'grpOther
        '
        Me.grpOther.Controls.Add(Me.numCOO_MT)
        Me.grpOther.Controls.Add(Me.chkCOO_MT)
        Me.grpOther.Controls.Add(Me.chkCOO_EFSRAW)
        Me.grpOther.Controls.Add(Me.chkCOO_SL)
        Me.grpOther.Controls.Add(Me.chkCOO_SECFIX)
        Me.grpOther.Controls.Add(Me.chkCOO_TIMFIX)
        Me.grpOther.Controls.Add(Me.chkFATFAT)
        Me.grpOther.Controls.Add(Me.chk256)
        Me.grpOther.Location = New System.Drawing.Point(379, 126)
        Me.grpOther.Name = "grpOther"
        Me.grpOther.Size = New System.Drawing.Size(177, 109)
        Me.grpOther.TabIndex = 8
        Me.grpOther.TabStop = False
        Me.grpOther.Text = "sonstige"
        '
        'numCOO_MT
        '
        Me.numCOO_MT.Location = New System.Drawing.Point(56, 85)
        Me.numCOO_MT.Maximum = New Decimal(New Integer() {128, 0, 0, 0})
        Me.numCOO_MT.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numCOO_MT.Name = "numCOO_MT"
        Me.numCOO_MT.Size = New System.Drawing.Size(45, 20)
        Me.numCOO_MT.TabIndex = 21
        Me.numCOO_MT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numCOO_MT.Value = New Decimal(New Integer() {8, 0, 0, 0})
        '
        'chkCOO_MT
        '
        Me.chkCOO_MT.AutoSize = True
        Me.chkCOO_MT.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkCOO_MT.Location = New System.Drawing.Point(6, 86)
        Me.chkCOO_MT.Name = "chkCOO_MT"
        Me.chkCOO_MT.Size = New System.Drawing.Size(47, 17)
        Me.chkCOO_MT.TabIndex = 17
        Me.chkCOO_MT.Text = "/MT"
        Me.chkCOO_MT.UseVisualStyleBackColor = True
        '
        'chkCOO_EFSRAW
        '
        Me.chkCOO_EFSRAW.AutoSize = True
        Me.chkCOO_EFSRAW.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkCOO_EFSRAW.Location = New System.Drawing.Point(6, 63)
        Me.chkCOO_EFSRAW.Name = "chkCOO_EFSRAW"
        Me.chkCOO_EFSRAW.Size = New System.Drawing.Size(77, 17)
        Me.chkCOO_EFSRAW.TabIndex = 12
        Me.chkCOO_EFSRAW.Text = "/EFSRAW"
        Me.chkCOO_EFSRAW.UseVisualStyleBackColor = True
        '
        'chkCOO_SL
        '
        Me.chkCOO_SL.AutoSize = True
        Me.chkCOO_SL.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkCOO_SL.Location = New System.Drawing.Point(89, 63)
        Me.chkCOO_SL.Name = "chkCOO_SL"
        Me.chkCOO_SL.Size = New System.Drawing.Size(44, 17)
        Me.chkCOO_SL.TabIndex = 16
        Me.chkCOO_SL.Text = "/SL"
        Me.chkCOO_SL.UseVisualStyleBackColor = True
        '
        'chkCOO_SECFIX
        '
        Me.chkCOO_SECFIX.AutoSize = True
        Me.chkCOO_SECFIX.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkCOO_SECFIX.Location = New System.Drawing.Point(75, 41)
        Me.chkCOO_SECFIX.Name = "chkCOO_SECFIX"
        Me.chkCOO_SECFIX.Size = New System.Drawing.Size(68, 17)
        Me.chkCOO_SECFIX.TabIndex = 14
        Me.chkCOO_SECFIX.Text = "/SECFIX"
        Me.chkCOO_SECFIX.UseVisualStyleBackColor = True
        '
        'chkCOO_TIMFIX
        '
        Me.chkCOO_TIMFIX.AutoSize = True
        Me.chkCOO_TIMFIX.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkCOO_TIMFIX.Location = New System.Drawing.Point(6, 41)
        Me.chkCOO_TIMFIX.Name = "chkCOO_TIMFIX"
        Me.chkCOO_TIMFIX.Size = New System.Drawing.Size(66, 17)
        Me.chkCOO_TIMFIX.TabIndex = 15
        Me.chkCOO_TIMFIX.Text = "/TIMFIX"
        Me.chkCOO_TIMFIX.UseVisualStyleBackColor = True
        '
        'chkFATFAT
        '
        Me.chkFATFAT.AutoSize = True
        Me.chkFATFAT.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkFATFAT.Location = New System.Drawing.Point(7, 18)
        Me.chkFATFAT.Name = "chkFATFAT"
        Me.chkFATFAT.Size = New System.Drawing.Size(51, 17)
        Me.chkFATFAT.TabIndex = 3
        Me.chkFATFAT.Text = "/FAT"
        Me.chkFATFAT.UseVisualStyleBackColor = True
        '
        'chk256
        '
        Me.chk256.AutoSize = True
        Me.chk256.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chk256.Location = New System.Drawing.Point(64, 18)
        Me.chk256.Name = "chk256"
        Me.chk256.Size = New System.Drawing.Size(49, 17)
        Me.chk256.TabIndex = 13
        Me.chk256.Text = "/256"
        Me.chk256.UseVisualStyleBackColor = True
        '
        'grpInterPacketGap
        '
        Me.grpInterPacketGap.Controls.Add(Me.chkIPG)
        Me.grpInterPacketGap.Controls.Add(Label13)
        Me.grpInterPacketGap.Controls.Add(Me.numIPG)
        Me.grpInterPacketGap.Location = New System.Drawing.Point(520, 239)
        Me.grpInterPacketGap.Name = "grpInterPacketGap"
        Me.grpInterPacketGap.Size = New System.Drawing.Size(148, 43)
        Me.grpInterPacketGap.TabIndex = 5
        Me.grpInterPacketGap.TabStop = False
        Me.grpInterPacketGap.Text = "Paketabstand"
        '
        'chkIPG
        '
        Me.chkIPG.AutoSize = True
        Me.chkIPG.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkIPG.Location = New System.Drawing.Point(6, 19)
        Me.chkIPG.Name = "chkIPG"
        Me.chkIPG.Size = New System.Drawing.Size(58, 17)
        Me.chkIPG.TabIndex = 19
        Me.chkIPG.Text = "/IPG:n"
        Me.chkIPG.UseVisualStyleBackColor = True
        '
        'numIPG
        '
        Me.numIPG.Location = New System.Drawing.Point(70, 18)
        Me.numIPG.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.numIPG.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numIPG.Name = "numIPG"
        Me.numIPG.Size = New System.Drawing.Size(49, 20)
        Me.numIPG.TabIndex = 18
        Me.numIPG.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.numIPG.ThousandsSeparator = True
        Me.numIPG.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'grpRunHours
        '
        Me.grpRunHours.Controls.Add(Me.mtbRunHoursEnd)
        Me.grpRunHours.Controls.Add(Me.mtbRunHoursBegin)
        Me.grpRunHours.Controls.Add(Label14)
        Me.grpRunHours.Controls.Add(Me.chkRunHoursPF)
        Me.grpRunHours.Controls.Add(Me.chkRunHoursRH)
        Me.grpRunHours.Location = New System.Drawing.Point(219, 237)
        Me.grpRunHours.Name = "grpRunHours"
        Me.grpRunHours.Size = New System.Drawing.Size(295, 45)
        Me.grpRunHours.TabIndex = 6
        Me.grpRunHours.TabStop = False
        Me.grpRunHours.Text = "Ausführungsstunden"
        '
        'mtbRunHoursEnd
        '
        Me.mtbRunHoursEnd.Location = New System.Drawing.Point(181, 17)
        Me.mtbRunHoursEnd.Mask = "00:00"
        Me.mtbRunHoursEnd.Name = "mtbRunHoursEnd"
        Me.mtbRunHoursEnd.Size = New System.Drawing.Size(39, 20)
        Me.mtbRunHoursEnd.TabIndex = 17
        Me.mtbRunHoursEnd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'mtbRunHoursBegin
        '
        Me.mtbRunHoursBegin.Location = New System.Drawing.Point(120, 17)
        Me.mtbRunHoursBegin.Mask = "00:00"
        Me.mtbRunHoursBegin.Name = "mtbRunHoursBegin"
        Me.mtbRunHoursBegin.Size = New System.Drawing.Size(39, 20)
        Me.mtbRunHoursBegin.TabIndex = 16
        Me.mtbRunHoursBegin.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'chkRunHoursPF
        '
        Me.chkRunHoursPF.AutoSize = True
        Me.chkRunHoursPF.Enabled = False
        Me.chkRunHoursPF.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkRunHoursPF.Location = New System.Drawing.Point(245, 19)
        Me.chkRunHoursPF.Name = "chkRunHoursPF"
        Me.chkRunHoursPF.Size = New System.Drawing.Size(44, 17)
        Me.chkRunHoursPF.TabIndex = 14
        Me.chkRunHoursPF.Text = "/PF"
        Me.chkRunHoursPF.UseVisualStyleBackColor = True
        '
        'chkRunHoursRH
        '
        Me.chkRunHoursRH.AutoSize = True
        Me.chkRunHoursRH.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkRunHoursRH.Location = New System.Drawing.Point(5, 19)
        Me.chkRunHoursRH.Name = "chkRunHoursRH"
        Me.chkRunHoursRH.Size = New System.Drawing.Size(109, 17)
        Me.chkRunHoursRH.TabIndex = 12
        Me.chkRunHoursRH.Text = "/RH:hhmm-hhmm"
        Me.chkRunHoursRH.UseVisualStyleBackColor = True
        '
        'grpMONitor
        '
        Me.grpMONitor.Controls.Add(Label12)
        Me.grpMONitor.Controls.Add(Label11)
        Me.grpMONitor.Controls.Add(Me.chkMonitorMOT)
        Me.grpMONitor.Controls.Add(Me.numMonitorMOT)
        Me.grpMONitor.Controls.Add(Me.chkMonitorMON)
        Me.grpMONitor.Controls.Add(Me.numMonitorMON)
        Me.grpMONitor.Location = New System.Drawing.Point(6, 215)
        Me.grpMONitor.Name = "grpMONitor"
        Me.grpMONitor.Size = New System.Drawing.Size(207, 67)
        Me.grpMONitor.TabIndex = 4
        Me.grpMONitor.TabStop = False
        Me.grpMONitor.Text = "Quelle beobachten"
        '
        'chkMonitorMOT
        '
        Me.chkMonitorMOT.AutoSize = True
        Me.chkMonitorMOT.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkMonitorMOT.Location = New System.Drawing.Point(5, 45)
        Me.chkMonitorMOT.Name = "chkMonitorMOT"
        Me.chkMonitorMOT.Size = New System.Drawing.Size(66, 17)
        Me.chkMonitorMOT.TabIndex = 14
        Me.chkMonitorMOT.Text = "/MOT:m"
        Me.chkMonitorMOT.UseVisualStyleBackColor = True
        '
        'numMonitorMOT
        '
        Me.numMonitorMOT.Location = New System.Drawing.Point(78, 42)
        Me.numMonitorMOT.Maximum = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.numMonitorMOT.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numMonitorMOT.Name = "numMonitorMOT"
        Me.numMonitorMOT.Size = New System.Drawing.Size(70, 20)
        Me.numMonitorMOT.TabIndex = 13
        Me.numMonitorMOT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.numMonitorMOT.ThousandsSeparator = True
        Me.numMonitorMOT.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'chkMonitorMON
        '
        Me.chkMonitorMON.AutoSize = True
        Me.chkMonitorMON.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkMonitorMON.Location = New System.Drawing.Point(5, 19)
        Me.chkMonitorMON.Name = "chkMonitorMON"
        Me.chkMonitorMON.Size = New System.Drawing.Size(65, 17)
        Me.chkMonitorMON.TabIndex = 12
        Me.chkMonitorMON.Text = "/MON:n"
        Me.chkMonitorMON.UseVisualStyleBackColor = True
        '
        'numMonitorMON
        '
        Me.numMonitorMON.Location = New System.Drawing.Point(78, 16)
        Me.numMonitorMON.Maximum = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.numMonitorMON.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numMonitorMON.Name = "numMonitorMON"
        Me.numMonitorMON.Size = New System.Drawing.Size(70, 20)
        Me.numMonitorMON.TabIndex = 4
        Me.numMonitorMON.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.numMonitorMON.ThousandsSeparator = True
        Me.numMonitorMON.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'grpAttributes
        '
        Me.grpAttributes.Controls.Add(Me.grpAttEncrypted)
        Me.grpAttributes.Controls.Add(Me.grpAttCompressed)
        Me.grpAttributes.Controls.Add(Me.btnAttributesClear)
        Me.grpAttributes.Controls.Add(Me.grpAttributR)
        Me.grpAttributes.Controls.Add(Me.grpAttributH)
        Me.grpAttributes.Controls.Add(Me.grpAttributS)
        Me.grpAttributes.Controls.Add(Me.grpAttributN)
        Me.grpAttributes.Controls.Add(Me.grpAttributT)
        Me.grpAttributes.Controls.Add(Me.grpAttributA)
        Me.grpAttributes.Location = New System.Drawing.Point(562, 6)
        Me.grpAttributes.Name = "grpAttributes"
        Me.grpAttributes.Size = New System.Drawing.Size(194, 200)
        Me.grpAttributes.TabIndex = 7
        Me.grpAttributes.TabStop = False
        Me.grpAttributes.Text = "Attribute setzen"
        '
        'grpAttEncrypted
        '
        Me.grpAttEncrypted.Controls.Add(Me.radAttributERem)
        Me.grpAttEncrypted.Controls.Add(Me.radAttributEAdd)
        Me.grpAttEncrypted.Location = New System.Drawing.Point(96, 154)
        Me.grpAttEncrypted.Name = "grpAttEncrypted"
        Me.grpAttEncrypted.Size = New System.Drawing.Size(84, 39)
        Me.grpAttEncrypted.TabIndex = 5
        Me.grpAttEncrypted.TabStop = False
        Me.grpAttEncrypted.Text = "Verschlüsselt"
        '
        'radAttributERem
        '
        Me.radAttributERem.AutoSize = True
        Me.radAttributERem.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.radAttributERem.Location = New System.Drawing.Point(43, 19)
        Me.radAttributERem.Name = "radAttributERem"
        Me.radAttributERem.Size = New System.Drawing.Size(28, 17)
        Me.radAttributERem.TabIndex = 2
        Me.radAttributERem.TabStop = True
        Me.radAttributERem.Text = "-"
        Me.radAttributERem.UseVisualStyleBackColor = True
        '
        'radAttributEAdd
        '
        Me.radAttributEAdd.AutoSize = True
        Me.radAttributEAdd.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.radAttributEAdd.Location = New System.Drawing.Point(6, 19)
        Me.radAttributEAdd.Name = "radAttributEAdd"
        Me.radAttributEAdd.Size = New System.Drawing.Size(31, 17)
        Me.radAttributEAdd.TabIndex = 1
        Me.radAttributEAdd.TabStop = True
        Me.radAttributEAdd.Text = "+"
        Me.radAttributEAdd.UseVisualStyleBackColor = True
        '
        'grpAttCompressed
        '
        Me.grpAttCompressed.Controls.Add(Me.radAttributCRem)
        Me.grpAttCompressed.Controls.Add(Me.radAttributCAdd)
        Me.grpAttCompressed.Location = New System.Drawing.Point(6, 154)
        Me.grpAttCompressed.Name = "grpAttCompressed"
        Me.grpAttCompressed.Size = New System.Drawing.Size(84, 39)
        Me.grpAttCompressed.TabIndex = 4
        Me.grpAttCompressed.TabStop = False
        Me.grpAttCompressed.Text = "Kompressiert"
        '
        'radAttributCRem
        '
        Me.radAttributCRem.AutoSize = True
        Me.radAttributCRem.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.radAttributCRem.Location = New System.Drawing.Point(43, 19)
        Me.radAttributCRem.Name = "radAttributCRem"
        Me.radAttributCRem.Size = New System.Drawing.Size(28, 17)
        Me.radAttributCRem.TabIndex = 2
        Me.radAttributCRem.TabStop = True
        Me.radAttributCRem.Text = "-"
        Me.radAttributCRem.UseVisualStyleBackColor = True
        '
        'radAttributCAdd
        '
        Me.radAttributCAdd.AutoSize = True
        Me.radAttributCAdd.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.radAttributCAdd.Location = New System.Drawing.Point(6, 19)
        Me.radAttributCAdd.Name = "radAttributCAdd"
        Me.radAttributCAdd.Size = New System.Drawing.Size(31, 17)
        Me.radAttributCAdd.TabIndex = 1
        Me.radAttributCAdd.TabStop = True
        Me.radAttributCAdd.Text = "+"
        Me.radAttributCAdd.UseVisualStyleBackColor = True
        '
        'btnAttributesClear
        '
        Me.btnAttributesClear.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAttributesClear.Image = My.Resources.Resources.NeuStern16
        Me.btnAttributesClear.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnAttributesClear.Location = New System.Drawing.Point(165, 15)
        Me.btnAttributesClear.Margin = New System.Windows.Forms.Padding(2)
        Me.btnAttributesClear.Name = "btnAttributesClear"
        Me.btnAttributesClear.Size = New System.Drawing.Size(24, 24)
        Me.btnAttributesClear.TabIndex = 8
        Me.btnAttributesClear.UseVisualStyleBackColor = True
        '
        'grpAttributR
        '
        Me.grpAttributR.Controls.Add(Me.radAttributRRem)
        Me.grpAttributR.Controls.Add(Me.radAttributRAdd)
        Me.grpAttributR.Location = New System.Drawing.Point(87, 19)
        Me.grpAttributR.Name = "grpAttributR"
        Me.grpAttributR.Size = New System.Drawing.Size(75, 39)
        Me.grpAttributR.TabIndex = 1
        Me.grpAttributR.TabStop = False
        Me.grpAttributR.Text = "Nur lesen"
        '
        'radAttributRRem
        '
        Me.radAttributRRem.AutoSize = True
        Me.radAttributRRem.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.radAttributRRem.Location = New System.Drawing.Point(43, 19)
        Me.radAttributRRem.Name = "radAttributRRem"
        Me.radAttributRRem.Size = New System.Drawing.Size(28, 17)
        Me.radAttributRRem.TabIndex = 2
        Me.radAttributRRem.TabStop = True
        Me.radAttributRRem.Text = "-"
        Me.radAttributRRem.UseVisualStyleBackColor = True
        '
        'radAttributRAdd
        '
        Me.radAttributRAdd.AutoSize = True
        Me.radAttributRAdd.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.radAttributRAdd.Location = New System.Drawing.Point(6, 19)
        Me.radAttributRAdd.Name = "radAttributRAdd"
        Me.radAttributRAdd.Size = New System.Drawing.Size(31, 17)
        Me.radAttributRAdd.TabIndex = 1
        Me.radAttributRAdd.TabStop = True
        Me.radAttributRAdd.Text = "+"
        Me.radAttributRAdd.UseVisualStyleBackColor = True
        '
        'grpAttributH
        '
        Me.grpAttributH.Controls.Add(Me.radAttributHRem)
        Me.grpAttributH.Controls.Add(Me.radAttributHAdd)
        Me.grpAttributH.Location = New System.Drawing.Point(6, 64)
        Me.grpAttributH.Name = "grpAttributH"
        Me.grpAttributH.Size = New System.Drawing.Size(75, 39)
        Me.grpAttributH.TabIndex = 2
        Me.grpAttributH.TabStop = False
        Me.grpAttributH.Text = "Versteckt"
        '
        'radAttributHRem
        '
        Me.radAttributHRem.AutoSize = True
        Me.radAttributHRem.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.radAttributHRem.Location = New System.Drawing.Point(43, 19)
        Me.radAttributHRem.Name = "radAttributHRem"
        Me.radAttributHRem.Size = New System.Drawing.Size(28, 17)
        Me.radAttributHRem.TabIndex = 2
        Me.radAttributHRem.TabStop = True
        Me.radAttributHRem.Text = "-"
        Me.radAttributHRem.UseVisualStyleBackColor = True
        '
        'radAttributHAdd
        '
        Me.radAttributHAdd.AutoSize = True
        Me.radAttributHAdd.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.radAttributHAdd.Location = New System.Drawing.Point(6, 19)
        Me.radAttributHAdd.Name = "radAttributHAdd"
        Me.radAttributHAdd.Size = New System.Drawing.Size(31, 17)
        Me.radAttributHAdd.TabIndex = 1
        Me.radAttributHAdd.TabStop = True
        Me.radAttributHAdd.Text = "+"
        Me.radAttributHAdd.UseVisualStyleBackColor = True
        '
        'grpAttributS
        '
        Me.grpAttributS.Controls.Add(Me.radAttributSRem)
        Me.grpAttributS.Controls.Add(Me.radAttributSAdd)
        Me.grpAttributS.Location = New System.Drawing.Point(87, 64)
        Me.grpAttributS.Name = "grpAttributS"
        Me.grpAttributS.Size = New System.Drawing.Size(75, 39)
        Me.grpAttributS.TabIndex = 3
        Me.grpAttributS.TabStop = False
        Me.grpAttributS.Text = "System"
        '
        'radAttributSRem
        '
        Me.radAttributSRem.AutoSize = True
        Me.radAttributSRem.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.radAttributSRem.Location = New System.Drawing.Point(43, 19)
        Me.radAttributSRem.Name = "radAttributSRem"
        Me.radAttributSRem.Size = New System.Drawing.Size(28, 17)
        Me.radAttributSRem.TabIndex = 2
        Me.radAttributSRem.TabStop = True
        Me.radAttributSRem.Text = "-"
        Me.radAttributSRem.UseVisualStyleBackColor = True
        '
        'radAttributSAdd
        '
        Me.radAttributSAdd.AutoSize = True
        Me.radAttributSAdd.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.radAttributSAdd.Location = New System.Drawing.Point(6, 19)
        Me.radAttributSAdd.Name = "radAttributSAdd"
        Me.radAttributSAdd.Size = New System.Drawing.Size(31, 17)
        Me.radAttributSAdd.TabIndex = 1
        Me.radAttributSAdd.TabStop = True
        Me.radAttributSAdd.Text = "+"
        Me.radAttributSAdd.UseVisualStyleBackColor = True
        '
        'grpAttributN
        '
        Me.grpAttributN.Controls.Add(Me.radAttributNRem)
        Me.grpAttributN.Controls.Add(Me.radAttributNAdd)
        Me.grpAttributN.Location = New System.Drawing.Point(87, 109)
        Me.grpAttributN.Name = "grpAttributN"
        Me.grpAttributN.Size = New System.Drawing.Size(101, 39)
        Me.grpAttributN.TabIndex = 7
        Me.grpAttributN.TabStop = False
        Me.grpAttributN.Text = "Inhalt unindiziert"
        '
        'radAttributNRem
        '
        Me.radAttributNRem.AutoSize = True
        Me.radAttributNRem.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.radAttributNRem.Location = New System.Drawing.Point(43, 19)
        Me.radAttributNRem.Name = "radAttributNRem"
        Me.radAttributNRem.Size = New System.Drawing.Size(28, 17)
        Me.radAttributNRem.TabIndex = 2
        Me.radAttributNRem.TabStop = True
        Me.radAttributNRem.Text = "-"
        Me.radAttributNRem.UseVisualStyleBackColor = True
        '
        'radAttributNAdd
        '
        Me.radAttributNAdd.AutoSize = True
        Me.radAttributNAdd.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.radAttributNAdd.Location = New System.Drawing.Point(6, 19)
        Me.radAttributNAdd.Name = "radAttributNAdd"
        Me.radAttributNAdd.Size = New System.Drawing.Size(31, 17)
        Me.radAttributNAdd.TabIndex = 1
        Me.radAttributNAdd.TabStop = True
        Me.radAttributNAdd.Text = "+"
        Me.radAttributNAdd.UseVisualStyleBackColor = True
        '
        'grpAttributT
        '
        Me.grpAttributT.Controls.Add(Me.radAttributTRem)
        Me.grpAttributT.Controls.Add(Me.radAttributTAdd)
        Me.grpAttributT.Location = New System.Drawing.Point(6, 109)
        Me.grpAttributT.Name = "grpAttributT"
        Me.grpAttributT.Size = New System.Drawing.Size(75, 39)
        Me.grpAttributT.TabIndex = 6
        Me.grpAttributT.TabStop = False
        Me.grpAttributT.Text = "Temporär"
        '
        'radAttributTRem
        '
        Me.radAttributTRem.AutoSize = True
        Me.radAttributTRem.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.radAttributTRem.Location = New System.Drawing.Point(43, 19)
        Me.radAttributTRem.Name = "radAttributTRem"
        Me.radAttributTRem.Size = New System.Drawing.Size(28, 17)
        Me.radAttributTRem.TabIndex = 2
        Me.radAttributTRem.TabStop = True
        Me.radAttributTRem.Text = "-"
        Me.radAttributTRem.UseVisualStyleBackColor = True
        '
        'radAttributTAdd
        '
        Me.radAttributTAdd.AutoSize = True
        Me.radAttributTAdd.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.radAttributTAdd.Location = New System.Drawing.Point(6, 19)
        Me.radAttributTAdd.Name = "radAttributTAdd"
        Me.radAttributTAdd.Size = New System.Drawing.Size(31, 17)
        Me.radAttributTAdd.TabIndex = 1
        Me.radAttributTAdd.TabStop = True
        Me.radAttributTAdd.Text = "+"
        Me.radAttributTAdd.UseVisualStyleBackColor = True
        '
        'grpAttributA
        '
        Me.grpAttributA.Controls.Add(Me.radAttributARem)
        Me.grpAttributA.Controls.Add(Me.radAttributAAdd)
        Me.grpAttributA.Location = New System.Drawing.Point(6, 19)
        Me.grpAttributA.Name = "grpAttributA"
        Me.grpAttributA.Size = New System.Drawing.Size(75, 39)
        Me.grpAttributA.TabIndex = 0
        Me.grpAttributA.TabStop = False
        Me.grpAttributA.Text = "Archiv"
        '
        'radAttributARem
        '
        Me.radAttributARem.AutoSize = True
        Me.radAttributARem.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.radAttributARem.Location = New System.Drawing.Point(43, 19)
        Me.radAttributARem.Name = "radAttributARem"
        Me.radAttributARem.Size = New System.Drawing.Size(28, 17)
        Me.radAttributARem.TabIndex = 2
        Me.radAttributARem.TabStop = True
        Me.radAttributARem.Text = "-"
        Me.radAttributARem.UseVisualStyleBackColor = True
        '
        'radAttributAAdd
        '
        Me.radAttributAAdd.AutoSize = True
        Me.radAttributAAdd.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.radAttributAAdd.Location = New System.Drawing.Point(6, 19)
        Me.radAttributAAdd.Name = "radAttributAAdd"
        Me.radAttributAAdd.Size = New System.Drawing.Size(31, 17)
        Me.radAttributAAdd.TabIndex = 1
        Me.radAttributAAdd.TabStop = True
        Me.radAttributAAdd.Text = "+"
        Me.radAttributAAdd.UseVisualStyleBackColor = True
        '
        'grpTyp
        '
        Me.grpTyp.Controls.Add(Me.chkTypCREATE)
        Me.grpTyp.Controls.Add(Me.chkTyp_PURGE)
        Me.grpTyp.Controls.Add(Me.radTypDefault)
        Me.grpTyp.Controls.Add(Me.radTypLEVn)
        Me.grpTyp.Controls.Add(Me.radTypMIR)
        Me.grpTyp.Controls.Add(Me.numTypLEVn)
        Me.grpTyp.Controls.Add(Me.radTypE)
        Me.grpTyp.Controls.Add(Me.radTypS)
        Me.grpTyp.Location = New System.Drawing.Point(6, 6)
        Me.grpTyp.Name = "grpTyp"
        Me.grpTyp.Size = New System.Drawing.Size(130, 182)
        Me.grpTyp.TabIndex = 0
        Me.grpTyp.TabStop = False
        Me.grpTyp.Text = "Kopietyp"
        '
        'chkTypCREATE
        '
        Me.chkTypCREATE.AutoSize = True
        Me.chkTypCREATE.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkTypCREATE.Location = New System.Drawing.Point(6, 134)
        Me.chkTypCREATE.Name = "chkTypCREATE"
        Me.chkTypCREATE.Size = New System.Drawing.Size(74, 17)
        Me.chkTypCREATE.TabIndex = 6
        Me.chkTypCREATE.Text = "/CREATE"
        Me.chkTypCREATE.UseVisualStyleBackColor = True
        '
        'chkTyp_PURGE
        '
        Me.chkTyp_PURGE.AutoSize = True
        Me.chkTyp_PURGE.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkTyp_PURGE.Location = New System.Drawing.Point(6, 157)
        Me.chkTyp_PURGE.Name = "chkTyp_PURGE"
        Me.chkTyp_PURGE.Size = New System.Drawing.Size(69, 17)
        Me.chkTyp_PURGE.TabIndex = 7
        Me.chkTyp_PURGE.Text = "/PURGE"
        Me.chkTyp_PURGE.UseVisualStyleBackColor = True
        '
        'radTypDefault
        '
        Me.radTypDefault.AutoSize = True
        Me.radTypDefault.Checked = True
        Me.radTypDefault.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.radTypDefault.Location = New System.Drawing.Point(6, 19)
        Me.radTypDefault.Name = "radTypDefault"
        Me.radTypDefault.Size = New System.Drawing.Size(68, 17)
        Me.radTypDefault.TabIndex = 0
        Me.radTypDefault.TabStop = True
        Me.radTypDefault.Text = "Standard"
        Me.radTypDefault.UseVisualStyleBackColor = True
        '
        'radTypLEVn
        '
        Me.radTypLEVn.AutoSize = True
        Me.radTypLEVn.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.radTypLEVn.Location = New System.Drawing.Point(6, 111)
        Me.radTypLEVn.Name = "radTypLEVn"
        Me.radTypLEVn.Size = New System.Drawing.Size(59, 17)
        Me.radTypLEVn.TabIndex = 4
        Me.radTypLEVn.Text = "/LEV:n"
        Me.radTypLEVn.UseVisualStyleBackColor = True
        '
        'radTypMIR
        '
        Me.radTypMIR.AutoSize = True
        Me.radTypMIR.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.radTypMIR.Location = New System.Drawing.Point(6, 42)
        Me.radTypMIR.Name = "radTypMIR"
        Me.radTypMIR.Size = New System.Drawing.Size(50, 17)
        Me.radTypMIR.TabIndex = 1
        Me.radTypMIR.Text = "/MIR"
        Me.radTypMIR.UseVisualStyleBackColor = True
        '
        'numTypLEVn
        '
        Me.numTypLEVn.Location = New System.Drawing.Point(71, 111)
        Me.numTypLEVn.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.numTypLEVn.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numTypLEVn.Name = "numTypLEVn"
        Me.numTypLEVn.Size = New System.Drawing.Size(53, 20)
        Me.numTypLEVn.TabIndex = 5
        Me.numTypLEVn.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.numTypLEVn.ThousandsSeparator = True
        Me.numTypLEVn.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'radTypE
        '
        Me.radTypE.AutoSize = True
        Me.radTypE.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.radTypE.Location = New System.Drawing.Point(6, 88)
        Me.radTypE.Name = "radTypE"
        Me.radTypE.Size = New System.Drawing.Size(37, 17)
        Me.radTypE.TabIndex = 3
        Me.radTypE.Text = "/E"
        Me.radTypE.UseVisualStyleBackColor = True
        '
        'radTypS
        '
        Me.radTypS.AutoSize = True
        Me.radTypS.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.radTypS.Location = New System.Drawing.Point(6, 65)
        Me.radTypS.Name = "radTypS"
        Me.radTypS.Size = New System.Drawing.Size(37, 17)
        Me.radTypS.TabIndex = 2
        Me.radTypS.Text = "/S"
        Me.radTypS.UseVisualStyleBackColor = True
        '
        'grpDaten
        '
        Me.grpDaten.Controls.Add(Me.chkDatenDCopyT)
        Me.grpDaten.Controls.Add(Me.radDatenDefault)
        Me.grpDaten.Controls.Add(Me.chkDatenUFlag)
        Me.grpDaten.Controls.Add(Me.chkDatenOFlag)
        Me.grpDaten.Controls.Add(Me.chkDatenSFlag)
        Me.grpDaten.Controls.Add(Me.chkDatenTFlag)
        Me.grpDaten.Controls.Add(Me.chkDatenAFlag)
        Me.grpDaten.Controls.Add(Me.chkDatenDFlag)
        Me.grpDaten.Controls.Add(Me.radDatenSEC)
        Me.grpDaten.Controls.Add(Me.radDatenNOCOPY)
        Me.grpDaten.Controls.Add(Me.radDatenCOPYALL)
        Me.grpDaten.Controls.Add(Me.radDatenCOPY)
        Me.grpDaten.Location = New System.Drawing.Point(142, 6)
        Me.grpDaten.Name = "grpDaten"
        Me.grpDaten.Size = New System.Drawing.Size(231, 182)
        Me.grpDaten.TabIndex = 1
        Me.grpDaten.TabStop = False
        Me.grpDaten.Text = "Was kopieren"
        '
        'chkDatenDCopyT
        '
        Me.chkDatenDCopyT.AutoSize = True
        Me.chkDatenDCopyT.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkDatenDCopyT.Location = New System.Drawing.Point(6, 157)
        Me.chkDatenDCopyT.Name = "chkDatenDCopyT"
        Me.chkDatenDCopyT.Size = New System.Drawing.Size(78, 17)
        Me.chkDatenDCopyT.TabIndex = 11
        Me.chkDatenDCopyT.Text = "/DCOPY:T"
        Me.chkDatenDCopyT.UseVisualStyleBackColor = True
        '
        'radDatenDefault
        '
        Me.radDatenDefault.AutoSize = True
        Me.radDatenDefault.Checked = True
        Me.radDatenDefault.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.radDatenDefault.Location = New System.Drawing.Point(6, 19)
        Me.radDatenDefault.Name = "radDatenDefault"
        Me.radDatenDefault.Size = New System.Drawing.Size(68, 17)
        Me.radDatenDefault.TabIndex = 0
        Me.radDatenDefault.TabStop = True
        Me.radDatenDefault.Text = "Standard"
        Me.radDatenDefault.UseVisualStyleBackColor = True
        '
        'chkDatenUFlag
        '
        Me.chkDatenUFlag.AutoSize = True
        Me.chkDatenUFlag.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkDatenUFlag.Location = New System.Drawing.Point(193, 65)
        Me.chkDatenUFlag.Name = "chkDatenUFlag"
        Me.chkDatenUFlag.Size = New System.Drawing.Size(34, 17)
        Me.chkDatenUFlag.TabIndex = 7
        Me.chkDatenUFlag.Text = "U"
        Me.chkDatenUFlag.UseVisualStyleBackColor = True
        '
        'chkDatenOFlag
        '
        Me.chkDatenOFlag.AutoSize = True
        Me.chkDatenOFlag.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkDatenOFlag.Location = New System.Drawing.Point(159, 65)
        Me.chkDatenOFlag.Name = "chkDatenOFlag"
        Me.chkDatenOFlag.Size = New System.Drawing.Size(34, 17)
        Me.chkDatenOFlag.TabIndex = 6
        Me.chkDatenOFlag.Text = "O"
        Me.chkDatenOFlag.UseVisualStyleBackColor = True
        '
        'chkDatenSFlag
        '
        Me.chkDatenSFlag.AutoSize = True
        Me.chkDatenSFlag.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkDatenSFlag.Location = New System.Drawing.Point(126, 65)
        Me.chkDatenSFlag.Name = "chkDatenSFlag"
        Me.chkDatenSFlag.Size = New System.Drawing.Size(33, 17)
        Me.chkDatenSFlag.TabIndex = 5
        Me.chkDatenSFlag.Text = "S"
        Me.chkDatenSFlag.UseVisualStyleBackColor = True
        '
        'chkDatenTFlag
        '
        Me.chkDatenTFlag.AutoSize = True
        Me.chkDatenTFlag.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkDatenTFlag.Location = New System.Drawing.Point(93, 65)
        Me.chkDatenTFlag.Name = "chkDatenTFlag"
        Me.chkDatenTFlag.Size = New System.Drawing.Size(33, 17)
        Me.chkDatenTFlag.TabIndex = 4
        Me.chkDatenTFlag.Text = "T"
        Me.chkDatenTFlag.UseVisualStyleBackColor = True
        '
        'chkDatenAFlag
        '
        Me.chkDatenAFlag.AutoSize = True
        Me.chkDatenAFlag.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkDatenAFlag.Location = New System.Drawing.Point(60, 65)
        Me.chkDatenAFlag.Name = "chkDatenAFlag"
        Me.chkDatenAFlag.Size = New System.Drawing.Size(33, 17)
        Me.chkDatenAFlag.TabIndex = 3
        Me.chkDatenAFlag.Text = "A"
        Me.chkDatenAFlag.UseVisualStyleBackColor = True
        '
        'chkDatenDFlag
        '
        Me.chkDatenDFlag.AutoSize = True
        Me.chkDatenDFlag.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkDatenDFlag.Location = New System.Drawing.Point(26, 65)
        Me.chkDatenDFlag.Name = "chkDatenDFlag"
        Me.chkDatenDFlag.Size = New System.Drawing.Size(34, 17)
        Me.chkDatenDFlag.TabIndex = 2
        Me.chkDatenDFlag.Text = "D"
        Me.chkDatenDFlag.UseVisualStyleBackColor = True
        '
        'radDatenSEC
        '
        Me.radDatenSEC.AutoSize = True
        Me.radDatenSEC.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.radDatenSEC.Location = New System.Drawing.Point(6, 134)
        Me.radDatenSEC.Name = "radDatenSEC"
        Me.radDatenSEC.Size = New System.Drawing.Size(51, 17)
        Me.radDatenSEC.TabIndex = 10
        Me.radDatenSEC.Text = "/SEC"
        Me.radDatenSEC.UseVisualStyleBackColor = True
        '
        'radDatenNOCOPY
        '
        Me.radDatenNOCOPY.AutoSize = True
        Me.radDatenNOCOPY.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.radDatenNOCOPY.Location = New System.Drawing.Point(6, 111)
        Me.radDatenNOCOPY.Name = "radDatenNOCOPY"
        Me.radDatenNOCOPY.Size = New System.Drawing.Size(75, 17)
        Me.radDatenNOCOPY.TabIndex = 9
        Me.radDatenNOCOPY.Text = "/NOCOPY"
        Me.radDatenNOCOPY.UseVisualStyleBackColor = True
        '
        'radDatenCOPYALL
        '
        Me.radDatenCOPYALL.AutoSize = True
        Me.radDatenCOPYALL.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.radDatenCOPYALL.Location = New System.Drawing.Point(6, 88)
        Me.radDatenCOPYALL.Name = "radDatenCOPYALL"
        Me.radDatenCOPYALL.Size = New System.Drawing.Size(78, 17)
        Me.radDatenCOPYALL.TabIndex = 8
        Me.radDatenCOPYALL.Text = "/COPYALL"
        Me.radDatenCOPYALL.UseVisualStyleBackColor = True
        '
        'radDatenCOPY
        '
        Me.radDatenCOPY.AutoSize = True
        Me.radDatenCOPY.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.radDatenCOPY.Location = New System.Drawing.Point(6, 42)
        Me.radDatenCOPY.Name = "radDatenCOPY"
        Me.radDatenCOPY.Size = New System.Drawing.Size(62, 17)
        Me.radDatenCOPY.TabIndex = 1
        Me.radDatenCOPY.Text = "/COPY:"
        Me.radDatenCOPY.UseVisualStyleBackColor = True
        '
        'grpModus
        '
        Me.grpModus.Controls.Add(Me.radModusNormal)
        Me.grpModus.Controls.Add(Me.radModusZB)
        Me.grpModus.Controls.Add(Me.radModusB)
        Me.grpModus.Controls.Add(Me.radModusZ)
        Me.grpModus.Location = New System.Drawing.Point(379, 6)
        Me.grpModus.Name = "grpModus"
        Me.grpModus.Size = New System.Drawing.Size(177, 68)
        Me.grpModus.TabIndex = 2
        Me.grpModus.TabStop = False
        Me.grpModus.Text = "Modus"
        '
        'radModusNormal
        '
        Me.radModusNormal.AutoSize = True
        Me.radModusNormal.Checked = True
        Me.radModusNormal.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.radModusNormal.Location = New System.Drawing.Point(6, 19)
        Me.radModusNormal.Name = "radModusNormal"
        Me.radModusNormal.Size = New System.Drawing.Size(68, 17)
        Me.radModusNormal.TabIndex = 0
        Me.radModusNormal.TabStop = True
        Me.radModusNormal.Text = "Standard"
        Me.radModusNormal.UseVisualStyleBackColor = True
        '
        'radModusZB
        '
        Me.radModusZB.AutoSize = True
        Me.radModusZB.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.radModusZB.Location = New System.Drawing.Point(96, 42)
        Me.radModusZB.Name = "radModusZB"
        Me.radModusZB.Size = New System.Drawing.Size(44, 17)
        Me.radModusZB.TabIndex = 3
        Me.radModusZB.TabStop = True
        Me.radModusZB.Text = "/ZB"
        Me.radModusZB.UseVisualStyleBackColor = True
        '
        'radModusB
        '
        Me.radModusB.AutoSize = True
        Me.radModusB.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.radModusB.Location = New System.Drawing.Point(51, 42)
        Me.radModusB.Name = "radModusB"
        Me.radModusB.Size = New System.Drawing.Size(37, 17)
        Me.radModusB.TabIndex = 2
        Me.radModusB.TabStop = True
        Me.radModusB.Text = "/B"
        Me.radModusB.UseVisualStyleBackColor = True
        '
        'radModusZ
        '
        Me.radModusZ.AutoSize = True
        Me.radModusZ.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.radModusZ.Location = New System.Drawing.Point(6, 42)
        Me.radModusZ.Name = "radModusZ"
        Me.radModusZ.Size = New System.Drawing.Size(37, 17)
        Me.radModusZ.TabIndex = 1
        Me.radModusZ.TabStop = True
        Me.radModusZ.Text = "/Z"
        Me.radModusZ.UseVisualStyleBackColor = True
        '
        'grpBewegen
        '
        Me.grpBewegen.Controls.Add(Me.radBewegenNichts)
        Me.grpBewegen.Controls.Add(Me.radBewegenMOVE)
        Me.grpBewegen.Controls.Add(Me.radBewegenMOV)
        Me.grpBewegen.Location = New System.Drawing.Point(379, 80)
        Me.grpBewegen.Name = "grpBewegen"
        Me.grpBewegen.Size = New System.Drawing.Size(177, 40)
        Me.grpBewegen.TabIndex = 3
        Me.grpBewegen.TabStop = False
        Me.grpBewegen.Text = "verschieben"
        '
        'radBewegenNichts
        '
        Me.radBewegenNichts.AutoSize = True
        Me.radBewegenNichts.Checked = True
        Me.radBewegenNichts.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.radBewegenNichts.Location = New System.Drawing.Point(6, 19)
        Me.radBewegenNichts.Name = "radBewegenNichts"
        Me.radBewegenNichts.Size = New System.Drawing.Size(47, 17)
        Me.radBewegenNichts.TabIndex = 0
        Me.radBewegenNichts.TabStop = True
        Me.radBewegenNichts.Text = "Nein"
        Me.radBewegenNichts.UseVisualStyleBackColor = True
        '
        'radBewegenMOVE
        '
        Me.radBewegenMOVE.AutoSize = True
        Me.radBewegenMOVE.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.radBewegenMOVE.Location = New System.Drawing.Point(110, 19)
        Me.radBewegenMOVE.Name = "radBewegenMOVE"
        Me.radBewegenMOVE.Size = New System.Drawing.Size(61, 17)
        Me.radBewegenMOVE.TabIndex = 2
        Me.radBewegenMOVE.TabStop = True
        Me.radBewegenMOVE.Text = "/MOVE"
        Me.radBewegenMOVE.UseVisualStyleBackColor = True
        '
        'radBewegenMOV
        '
        Me.radBewegenMOV.AutoSize = True
        Me.radBewegenMOV.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.radBewegenMOV.Location = New System.Drawing.Point(55, 19)
        Me.radBewegenMOV.Name = "radBewegenMOV"
        Me.radBewegenMOV.Size = New System.Drawing.Size(54, 17)
        Me.radBewegenMOV.TabIndex = 1
        Me.radBewegenMOV.TabStop = True
        Me.radBewegenMOV.Text = "/MOV"
        Me.radBewegenMOV.UseVisualStyleBackColor = True
        '
        'tabFileSelectionOptions
        '
        Me.tabFileSelectionOptions.Controls.Add(Me.GroupBox11)
        Me.tabFileSelectionOptions.Controls.Add(Me.GroupBox10)
        Me.tabFileSelectionOptions.Controls.Add(Me.grpKlassifizierung)
        Me.tabFileSelectionOptions.Controls.Add(Me.grpAttribute)
        Me.tabFileSelectionOptions.Location = New System.Drawing.Point(4, 22)
        Me.tabFileSelectionOptions.Name = "tabFileSelectionOptions"
        Me.tabFileSelectionOptions.Padding = New System.Windows.Forms.Padding(3)
        Me.tabFileSelectionOptions.Size = New System.Drawing.Size(762, 285)
        Me.tabFileSelectionOptions.TabIndex = 1
        Me.tabFileSelectionOptions.Text = "Dateiauswahloptionen"
        Me.tabFileSelectionOptions.UseVisualStyleBackColor = True
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.chkFSODST)
        Me.GroupBox11.Controls.Add(Me.chkFSOFFT)
        Me.GroupBox11.Location = New System.Drawing.Point(636, 6)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(78, 59)
        Me.GroupBox11.TabIndex = 33
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Zeitstempel"
        '
        'chkFSODST
        '
        Me.chkFSODST.AutoSize = True
        Me.chkFSODST.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkFSODST.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkFSODST.Location = New System.Drawing.Point(6, 39)
        Me.chkFSODST.Name = "chkFSODST"
        Me.chkFSODST.Size = New System.Drawing.Size(53, 17)
        Me.chkFSODST.TabIndex = 33
        Me.chkFSODST.Text = "/DST"
        Me.chkFSODST.UseVisualStyleBackColor = True
        '
        'chkFSOFFT
        '
        Me.chkFSOFFT.AutoSize = True
        Me.chkFSOFFT.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkFSOFFT.Location = New System.Drawing.Point(6, 19)
        Me.chkFSOFFT.Name = "chkFSOFFT"
        Me.chkFSOFFT.Size = New System.Drawing.Size(50, 17)
        Me.chkFSOFFT.TabIndex = 32
        Me.chkFSOFFT.Text = "/FFT"
        Me.chkFSOFFT.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.chkFSOXJF)
        Me.GroupBox10.Controls.Add(Me.chkFSOXJD)
        Me.GroupBox10.Controls.Add(Me.chkFSOXJ)
        Me.GroupBox10.Location = New System.Drawing.Point(504, 6)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(126, 85)
        Me.GroupBox10.TabIndex = 32
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Abzweigungspunkte"
        '
        'chkFSOXJF
        '
        Me.chkFSOXJF.AutoSize = True
        Me.chkFSOXJF.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkFSOXJF.Location = New System.Drawing.Point(6, 65)
        Me.chkFSOXJF.Name = "chkFSOXJF"
        Me.chkFSOXJF.Size = New System.Drawing.Size(49, 17)
        Me.chkFSOXJF.TabIndex = 18
        Me.chkFSOXJF.Text = "/XJF"
        Me.chkFSOXJF.UseVisualStyleBackColor = True
        '
        'chkFSOXJD
        '
        Me.chkFSOXJD.AutoSize = True
        Me.chkFSOXJD.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkFSOXJD.Location = New System.Drawing.Point(6, 42)
        Me.chkFSOXJD.Name = "chkFSOXJD"
        Me.chkFSOXJD.Size = New System.Drawing.Size(51, 17)
        Me.chkFSOXJD.TabIndex = 17
        Me.chkFSOXJD.Text = "/XJD"
        Me.chkFSOXJD.UseVisualStyleBackColor = True
        '
        'chkFSOXJ
        '
        Me.chkFSOXJ.AutoSize = True
        Me.chkFSOXJ.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkFSOXJ.Location = New System.Drawing.Point(6, 19)
        Me.chkFSOXJ.Name = "chkFSOXJ"
        Me.chkFSOXJ.Size = New System.Drawing.Size(43, 17)
        Me.chkFSOXJ.TabIndex = 16
        Me.chkFSOXJ.Text = "/XJ"
        Me.chkFSOXJ.UseVisualStyleBackColor = True
        '
        'grpKlassifizierung
        '
        Me.grpKlassifizierung.Controls.Add(Me.chkAusnahmeIS)
        Me.grpKlassifizierung.Controls.Add(Me.chkAusnahmeXO)
        Me.grpKlassifizierung.Controls.Add(Me.chkAusnahmeXX)
        Me.grpKlassifizierung.Controls.Add(Me.chkAusnahmeIT)
        Me.grpKlassifizierung.Controls.Add(Me.chkAusnahmeXC)
        Me.grpKlassifizierung.Controls.Add(Me.chkAusnahmeXN)
        Me.grpKlassifizierung.Controls.Add(Me.chkAusnahmeXL)
        Me.grpKlassifizierung.Location = New System.Drawing.Point(373, 6)
        Me.grpKlassifizierung.Name = "grpKlassifizierung"
        Me.grpKlassifizierung.Size = New System.Drawing.Size(125, 133)
        Me.grpKlassifizierung.TabIndex = 31
        Me.grpKlassifizierung.TabStop = False
        Me.grpKlassifizierung.Text = "nach Klassifizierung"
        '
        'chkAusnahmeIS
        '
        Me.chkAusnahmeIS.AutoSize = True
        Me.chkAusnahmeIS.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAusnahmeIS.Location = New System.Drawing.Point(57, 19)
        Me.chkAusnahmeIS.Name = "chkAusnahmeIS"
        Me.chkAusnahmeIS.Size = New System.Drawing.Size(41, 17)
        Me.chkAusnahmeIS.TabIndex = 12
        Me.chkAusnahmeIS.Text = "/IS"
        Me.chkAusnahmeIS.UseVisualStyleBackColor = True
        '
        'chkAusnahmeXO
        '
        Me.chkAusnahmeXO.AutoSize = True
        Me.chkAusnahmeXO.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAusnahmeXO.Location = New System.Drawing.Point(6, 88)
        Me.chkAusnahmeXO.Name = "chkAusnahmeXO"
        Me.chkAusnahmeXO.Size = New System.Drawing.Size(46, 17)
        Me.chkAusnahmeXO.TabIndex = 21
        Me.chkAusnahmeXO.Text = "/XO"
        Me.chkAusnahmeXO.UseVisualStyleBackColor = True
        '
        'chkAusnahmeXX
        '
        Me.chkAusnahmeXX.AutoSize = True
        Me.chkAusnahmeXX.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAusnahmeXX.Location = New System.Drawing.Point(6, 111)
        Me.chkAusnahmeXX.Name = "chkAusnahmeXX"
        Me.chkAusnahmeXX.Size = New System.Drawing.Size(45, 17)
        Me.chkAusnahmeXX.TabIndex = 22
        Me.chkAusnahmeXX.Text = "/XX"
        Me.chkAusnahmeXX.UseVisualStyleBackColor = True
        '
        'chkAusnahmeIT
        '
        Me.chkAusnahmeIT.AutoSize = True
        Me.chkAusnahmeIT.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAusnahmeIT.Location = New System.Drawing.Point(57, 42)
        Me.chkAusnahmeIT.Name = "chkAusnahmeIT"
        Me.chkAusnahmeIT.Size = New System.Drawing.Size(41, 17)
        Me.chkAusnahmeIT.TabIndex = 13
        Me.chkAusnahmeIT.Text = "/IT"
        Me.chkAusnahmeIT.UseVisualStyleBackColor = True
        '
        'chkAusnahmeXC
        '
        Me.chkAusnahmeXC.AutoSize = True
        Me.chkAusnahmeXC.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAusnahmeXC.Location = New System.Drawing.Point(6, 19)
        Me.chkAusnahmeXC.Name = "chkAusnahmeXC"
        Me.chkAusnahmeXC.Size = New System.Drawing.Size(45, 17)
        Me.chkAusnahmeXC.TabIndex = 19
        Me.chkAusnahmeXC.Text = "/XC"
        Me.chkAusnahmeXC.UseVisualStyleBackColor = True
        '
        'chkAusnahmeXN
        '
        Me.chkAusnahmeXN.AutoSize = True
        Me.chkAusnahmeXN.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAusnahmeXN.Location = New System.Drawing.Point(6, 42)
        Me.chkAusnahmeXN.Name = "chkAusnahmeXN"
        Me.chkAusnahmeXN.Size = New System.Drawing.Size(46, 17)
        Me.chkAusnahmeXN.TabIndex = 20
        Me.chkAusnahmeXN.Text = "/XN"
        Me.chkAusnahmeXN.UseVisualStyleBackColor = True
        '
        'chkAusnahmeXL
        '
        Me.chkAusnahmeXL.AutoSize = True
        Me.chkAusnahmeXL.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAusnahmeXL.Location = New System.Drawing.Point(6, 65)
        Me.chkAusnahmeXL.Name = "chkAusnahmeXL"
        Me.chkAusnahmeXL.Size = New System.Drawing.Size(44, 17)
        Me.chkAusnahmeXL.TabIndex = 23
        Me.chkAusnahmeXL.Text = "/XL"
        Me.chkAusnahmeXL.UseVisualStyleBackColor = True
        '
        'grpAttribute
        '
        Me.grpAttribute.Controls.Add(Me.btnFileSelectionByAttributeClear)
        Me.grpAttribute.Controls.Add(Me.GroupBox1)
        Me.grpAttribute.Controls.Add(Me.GroupBox7)
        Me.grpAttribute.Controls.Add(Me.grpArchive)
        Me.grpAttribute.Controls.Add(Me.GroupBox6)
        Me.grpAttribute.Controls.Add(Me.GroupBox2)
        Me.grpAttribute.Controls.Add(Me.GroupBox5)
        Me.grpAttribute.Controls.Add(Me.GroupBox4)
        Me.grpAttribute.Controls.Add(Me.GroupBox8)
        Me.grpAttribute.Controls.Add(Me.GroupBox9)
        Me.grpAttribute.Controls.Add(Me.GroupBox3)
        Me.grpAttribute.Location = New System.Drawing.Point(6, 6)
        Me.grpAttribute.Name = "grpAttribute"
        Me.grpAttribute.Size = New System.Drawing.Size(361, 200)
        Me.grpAttribute.TabIndex = 12
        Me.grpAttribute.TabStop = False
        Me.grpAttribute.Text = "nach Attribut"
        '
        'btnFileSelectionByAttributeClear
        '
        Me.btnFileSelectionByAttributeClear.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnFileSelectionByAttributeClear.Image = My.Resources.Resources.NeuStern16
        Me.btnFileSelectionByAttributeClear.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnFileSelectionByAttributeClear.Location = New System.Drawing.Point(332, 18)
        Me.btnFileSelectionByAttributeClear.Margin = New System.Windows.Forms.Padding(2)
        Me.btnFileSelectionByAttributeClear.Name = "btnFileSelectionByAttributeClear"
        Me.btnFileSelectionByAttributeClear.Size = New System.Drawing.Size(24, 24)
        Me.btnFileSelectionByAttributeClear.TabIndex = 31
        Me.btnFileSelectionByAttributeClear.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.radAusnahmeCompressedEx)
        Me.GroupBox1.Controls.Add(Me.radAusnahmeCompressedIn)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 109)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(87, 39)
        Me.GroupBox1.TabIndex = 10
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Kompressiert"
        '
        'radAusnahmeCompressedEx
        '
        Me.radAusnahmeCompressedEx.AutoSize = True
        Me.radAusnahmeCompressedEx.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.radAusnahmeCompressedEx.Location = New System.Drawing.Point(43, 19)
        Me.radAusnahmeCompressedEx.Name = "radAusnahmeCompressedEx"
        Me.radAusnahmeCompressedEx.Size = New System.Drawing.Size(28, 17)
        Me.radAusnahmeCompressedEx.TabIndex = 2
        Me.radAusnahmeCompressedEx.TabStop = True
        Me.radAusnahmeCompressedEx.Text = "-"
        Me.radAusnahmeCompressedEx.UseVisualStyleBackColor = True
        '
        'radAusnahmeCompressedIn
        '
        Me.radAusnahmeCompressedIn.AutoSize = True
        Me.radAusnahmeCompressedIn.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.radAusnahmeCompressedIn.Location = New System.Drawing.Point(6, 19)
        Me.radAusnahmeCompressedIn.Name = "radAusnahmeCompressedIn"
        Me.radAusnahmeCompressedIn.Size = New System.Drawing.Size(31, 17)
        Me.radAusnahmeCompressedIn.TabIndex = 1
        Me.radAusnahmeCompressedIn.TabStop = True
        Me.radAusnahmeCompressedIn.Text = "+"
        Me.radAusnahmeCompressedIn.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.radAusnahmeArchiveEx)
        Me.GroupBox7.Controls.Add(Me.radAusnahmeArchiveIn)
        Me.GroupBox7.Location = New System.Drawing.Point(6, 64)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(87, 39)
        Me.GroupBox7.TabIndex = 7
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Archiv"
        '
        'radAusnahmeArchiveEx
        '
        Me.radAusnahmeArchiveEx.AutoSize = True
        Me.radAusnahmeArchiveEx.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.radAusnahmeArchiveEx.Location = New System.Drawing.Point(43, 19)
        Me.radAusnahmeArchiveEx.Name = "radAusnahmeArchiveEx"
        Me.radAusnahmeArchiveEx.Size = New System.Drawing.Size(28, 17)
        Me.radAusnahmeArchiveEx.TabIndex = 2
        Me.radAusnahmeArchiveEx.TabStop = True
        Me.radAusnahmeArchiveEx.Text = "-"
        Me.radAusnahmeArchiveEx.UseVisualStyleBackColor = True
        '
        'radAusnahmeArchiveIn
        '
        Me.radAusnahmeArchiveIn.AutoSize = True
        Me.radAusnahmeArchiveIn.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.radAusnahmeArchiveIn.Location = New System.Drawing.Point(6, 19)
        Me.radAusnahmeArchiveIn.Name = "radAusnahmeArchiveIn"
        Me.radAusnahmeArchiveIn.Size = New System.Drawing.Size(31, 17)
        Me.radAusnahmeArchiveIn.TabIndex = 1
        Me.radAusnahmeArchiveIn.TabStop = True
        Me.radAusnahmeArchiveIn.Text = "+"
        Me.radAusnahmeArchiveIn.UseVisualStyleBackColor = True
        '
        'grpArchive
        '
        Me.grpArchive.Controls.Add(Me.radAusnahmeM)
        Me.grpArchive.Controls.Add(Me.radAusnahmeA)
        Me.grpArchive.Location = New System.Drawing.Point(6, 19)
        Me.grpArchive.Name = "grpArchive"
        Me.grpArchive.Size = New System.Drawing.Size(158, 39)
        Me.grpArchive.TabIndex = 30
        Me.grpArchive.TabStop = False
        Me.grpArchive.Text = "Differentiell oder Inkremental"
        '
        'radAusnahmeM
        '
        Me.radAusnahmeM.AutoSize = True
        Me.radAusnahmeM.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.radAusnahmeM.Location = New System.Drawing.Point(49, 19)
        Me.radAusnahmeM.Name = "radAusnahmeM"
        Me.radAusnahmeM.Size = New System.Drawing.Size(39, 17)
        Me.radAusnahmeM.TabIndex = 4
        Me.radAusnahmeM.TabStop = True
        Me.radAusnahmeM.Text = "/M"
        Me.radAusnahmeM.UseVisualStyleBackColor = True
        '
        'radAusnahmeA
        '
        Me.radAusnahmeA.AutoSize = True
        Me.radAusnahmeA.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.radAusnahmeA.Location = New System.Drawing.Point(6, 19)
        Me.radAusnahmeA.Name = "radAusnahmeA"
        Me.radAusnahmeA.Size = New System.Drawing.Size(37, 17)
        Me.radAusnahmeA.TabIndex = 3
        Me.radAusnahmeA.TabStop = True
        Me.radAusnahmeA.Text = "/A"
        Me.radAusnahmeA.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.radAusnahmeTemporaryEx)
        Me.GroupBox6.Controls.Add(Me.radAusnahmeTemporaryIn)
        Me.GroupBox6.Location = New System.Drawing.Point(192, 109)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(76, 39)
        Me.GroupBox6.TabIndex = 8
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Temporär"
        '
        'radAusnahmeTemporaryEx
        '
        Me.radAusnahmeTemporaryEx.AutoSize = True
        Me.radAusnahmeTemporaryEx.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.radAusnahmeTemporaryEx.Location = New System.Drawing.Point(43, 19)
        Me.radAusnahmeTemporaryEx.Name = "radAusnahmeTemporaryEx"
        Me.radAusnahmeTemporaryEx.Size = New System.Drawing.Size(28, 17)
        Me.radAusnahmeTemporaryEx.TabIndex = 2
        Me.radAusnahmeTemporaryEx.TabStop = True
        Me.radAusnahmeTemporaryEx.Text = "-"
        Me.radAusnahmeTemporaryEx.UseVisualStyleBackColor = True
        '
        'radAusnahmeTemporaryIn
        '
        Me.radAusnahmeTemporaryIn.AutoSize = True
        Me.radAusnahmeTemporaryIn.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.radAusnahmeTemporaryIn.Location = New System.Drawing.Point(6, 19)
        Me.radAusnahmeTemporaryIn.Name = "radAusnahmeTemporaryIn"
        Me.radAusnahmeTemporaryIn.Size = New System.Drawing.Size(31, 17)
        Me.radAusnahmeTemporaryIn.TabIndex = 1
        Me.radAusnahmeTemporaryIn.TabStop = True
        Me.radAusnahmeTemporaryIn.Text = "+"
        Me.radAusnahmeTemporaryIn.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.radAusnahmeReadonlyEx)
        Me.GroupBox2.Controls.Add(Me.radAusnahmeReadonlyIn)
        Me.GroupBox2.Location = New System.Drawing.Point(98, 64)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(81, 39)
        Me.GroupBox2.TabIndex = 8
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Nur lesen"
        '
        'radAusnahmeReadonlyEx
        '
        Me.radAusnahmeReadonlyEx.AutoSize = True
        Me.radAusnahmeReadonlyEx.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.radAusnahmeReadonlyEx.Location = New System.Drawing.Point(37, 19)
        Me.radAusnahmeReadonlyEx.Name = "radAusnahmeReadonlyEx"
        Me.radAusnahmeReadonlyEx.Size = New System.Drawing.Size(28, 17)
        Me.radAusnahmeReadonlyEx.TabIndex = 2
        Me.radAusnahmeReadonlyEx.TabStop = True
        Me.radAusnahmeReadonlyEx.Text = "-"
        Me.radAusnahmeReadonlyEx.UseVisualStyleBackColor = True
        '
        'radAusnahmeReadonlyIn
        '
        Me.radAusnahmeReadonlyIn.AutoSize = True
        Me.radAusnahmeReadonlyIn.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.radAusnahmeReadonlyIn.Location = New System.Drawing.Point(6, 19)
        Me.radAusnahmeReadonlyIn.Name = "radAusnahmeReadonlyIn"
        Me.radAusnahmeReadonlyIn.Size = New System.Drawing.Size(31, 17)
        Me.radAusnahmeReadonlyIn.TabIndex = 1
        Me.radAusnahmeReadonlyIn.TabStop = True
        Me.radAusnahmeReadonlyIn.Text = "+"
        Me.radAusnahmeReadonlyIn.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.radAusnahmeNotcontentindexedEx)
        Me.GroupBox5.Controls.Add(Me.radAusnahmeNotcontentindexedIn)
        Me.GroupBox5.Location = New System.Drawing.Point(6, 154)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(110, 39)
        Me.GroupBox5.TabIndex = 8
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Inhalt unindiziert"
        '
        'radAusnahmeNotcontentindexedEx
        '
        Me.radAusnahmeNotcontentindexedEx.AutoSize = True
        Me.radAusnahmeNotcontentindexedEx.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.radAusnahmeNotcontentindexedEx.Location = New System.Drawing.Point(43, 19)
        Me.radAusnahmeNotcontentindexedEx.Name = "radAusnahmeNotcontentindexedEx"
        Me.radAusnahmeNotcontentindexedEx.Size = New System.Drawing.Size(28, 17)
        Me.radAusnahmeNotcontentindexedEx.TabIndex = 2
        Me.radAusnahmeNotcontentindexedEx.TabStop = True
        Me.radAusnahmeNotcontentindexedEx.Text = "-"
        Me.radAusnahmeNotcontentindexedEx.UseVisualStyleBackColor = True
        '
        'radAusnahmeNotcontentindexedIn
        '
        Me.radAusnahmeNotcontentindexedIn.AutoSize = True
        Me.radAusnahmeNotcontentindexedIn.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.radAusnahmeNotcontentindexedIn.Location = New System.Drawing.Point(6, 19)
        Me.radAusnahmeNotcontentindexedIn.Name = "radAusnahmeNotcontentindexedIn"
        Me.radAusnahmeNotcontentindexedIn.Size = New System.Drawing.Size(31, 17)
        Me.radAusnahmeNotcontentindexedIn.TabIndex = 1
        Me.radAusnahmeNotcontentindexedIn.TabStop = True
        Me.radAusnahmeNotcontentindexedIn.Text = "+"
        Me.radAusnahmeNotcontentindexedIn.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.radAusnahmeSystemEx)
        Me.GroupBox4.Controls.Add(Me.radAusnahmeSystemIn)
        Me.GroupBox4.Location = New System.Drawing.Point(272, 64)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(81, 39)
        Me.GroupBox4.TabIndex = 8
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "System"
        '
        'radAusnahmeSystemEx
        '
        Me.radAusnahmeSystemEx.AutoSize = True
        Me.radAusnahmeSystemEx.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.radAusnahmeSystemEx.Location = New System.Drawing.Point(43, 19)
        Me.radAusnahmeSystemEx.Name = "radAusnahmeSystemEx"
        Me.radAusnahmeSystemEx.Size = New System.Drawing.Size(28, 17)
        Me.radAusnahmeSystemEx.TabIndex = 2
        Me.radAusnahmeSystemEx.TabStop = True
        Me.radAusnahmeSystemEx.Text = "-"
        Me.radAusnahmeSystemEx.UseVisualStyleBackColor = True
        '
        'radAusnahmeSystemIn
        '
        Me.radAusnahmeSystemIn.AutoSize = True
        Me.radAusnahmeSystemIn.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.radAusnahmeSystemIn.Location = New System.Drawing.Point(6, 19)
        Me.radAusnahmeSystemIn.Name = "radAusnahmeSystemIn"
        Me.radAusnahmeSystemIn.Size = New System.Drawing.Size(31, 17)
        Me.radAusnahmeSystemIn.TabIndex = 1
        Me.radAusnahmeSystemIn.TabStop = True
        Me.radAusnahmeSystemIn.Text = "+"
        Me.radAusnahmeSystemIn.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.radAusnahmeOfflineEx)
        Me.GroupBox8.Controls.Add(Me.radAusnahmeOfflineIn)
        Me.GroupBox8.Location = New System.Drawing.Point(274, 109)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(79, 39)
        Me.GroupBox8.TabIndex = 11
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Offline"
        '
        'radAusnahmeOfflineEx
        '
        Me.radAusnahmeOfflineEx.AutoSize = True
        Me.radAusnahmeOfflineEx.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.radAusnahmeOfflineEx.Location = New System.Drawing.Point(43, 19)
        Me.radAusnahmeOfflineEx.Name = "radAusnahmeOfflineEx"
        Me.radAusnahmeOfflineEx.Size = New System.Drawing.Size(28, 17)
        Me.radAusnahmeOfflineEx.TabIndex = 2
        Me.radAusnahmeOfflineEx.TabStop = True
        Me.radAusnahmeOfflineEx.Text = "-"
        Me.radAusnahmeOfflineEx.UseVisualStyleBackColor = True
        '
        'radAusnahmeOfflineIn
        '
        Me.radAusnahmeOfflineIn.AutoSize = True
        Me.radAusnahmeOfflineIn.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.radAusnahmeOfflineIn.Location = New System.Drawing.Point(6, 19)
        Me.radAusnahmeOfflineIn.Name = "radAusnahmeOfflineIn"
        Me.radAusnahmeOfflineIn.Size = New System.Drawing.Size(31, 17)
        Me.radAusnahmeOfflineIn.TabIndex = 1
        Me.radAusnahmeOfflineIn.TabStop = True
        Me.radAusnahmeOfflineIn.Text = "+"
        Me.radAusnahmeOfflineIn.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.radAusnahmeEncryptedEx)
        Me.GroupBox9.Controls.Add(Me.radAusnahmeEncryptedIn)
        Me.GroupBox9.Location = New System.Drawing.Point(98, 109)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(88, 39)
        Me.GroupBox9.TabIndex = 9
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Verschlüsselt"
        '
        'radAusnahmeEncryptedEx
        '
        Me.radAusnahmeEncryptedEx.AutoSize = True
        Me.radAusnahmeEncryptedEx.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.radAusnahmeEncryptedEx.Location = New System.Drawing.Point(43, 19)
        Me.radAusnahmeEncryptedEx.Name = "radAusnahmeEncryptedEx"
        Me.radAusnahmeEncryptedEx.Size = New System.Drawing.Size(28, 17)
        Me.radAusnahmeEncryptedEx.TabIndex = 2
        Me.radAusnahmeEncryptedEx.TabStop = True
        Me.radAusnahmeEncryptedEx.Text = "-"
        Me.radAusnahmeEncryptedEx.UseVisualStyleBackColor = True
        '
        'radAusnahmeEncryptedIn
        '
        Me.radAusnahmeEncryptedIn.AutoSize = True
        Me.radAusnahmeEncryptedIn.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.radAusnahmeEncryptedIn.Location = New System.Drawing.Point(6, 19)
        Me.radAusnahmeEncryptedIn.Name = "radAusnahmeEncryptedIn"
        Me.radAusnahmeEncryptedIn.Size = New System.Drawing.Size(31, 17)
        Me.radAusnahmeEncryptedIn.TabIndex = 1
        Me.radAusnahmeEncryptedIn.TabStop = True
        Me.radAusnahmeEncryptedIn.Text = "+"
        Me.radAusnahmeEncryptedIn.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.radAusnahmeHiddenEx)
        Me.GroupBox3.Controls.Add(Me.radAusnahmeHiddenIn)
        Me.GroupBox3.Location = New System.Drawing.Point(185, 64)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(81, 39)
        Me.GroupBox3.TabIndex = 8
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Versteckt"
        '
        'radAusnahmeHiddenEx
        '
        Me.radAusnahmeHiddenEx.AutoSize = True
        Me.radAusnahmeHiddenEx.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.radAusnahmeHiddenEx.Location = New System.Drawing.Point(43, 19)
        Me.radAusnahmeHiddenEx.Name = "radAusnahmeHiddenEx"
        Me.radAusnahmeHiddenEx.Size = New System.Drawing.Size(28, 17)
        Me.radAusnahmeHiddenEx.TabIndex = 2
        Me.radAusnahmeHiddenEx.TabStop = True
        Me.radAusnahmeHiddenEx.Text = "-"
        Me.radAusnahmeHiddenEx.UseVisualStyleBackColor = True
        '
        'radAusnahmeHiddenIn
        '
        Me.radAusnahmeHiddenIn.AutoSize = True
        Me.radAusnahmeHiddenIn.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.radAusnahmeHiddenIn.Location = New System.Drawing.Point(6, 19)
        Me.radAusnahmeHiddenIn.Name = "radAusnahmeHiddenIn"
        Me.radAusnahmeHiddenIn.Size = New System.Drawing.Size(31, 17)
        Me.radAusnahmeHiddenIn.TabIndex = 1
        Me.radAusnahmeHiddenIn.TabStop = True
        Me.radAusnahmeHiddenIn.Text = "+"
        Me.radAusnahmeHiddenIn.UseVisualStyleBackColor = True
        '
        'tabBlackList
        '
        Me.tabBlackList.Controls.Add(Me.btnBL_Dateien_bearbeiten)
        Me.tabBlackList.Controls.Add(Me.btnBL_Dateien_loeschen)
        Me.tabBlackList.Controls.Add(Me.btnBL_Dateien_anlegen)
        Me.tabBlackList.Controls.Add(Me.btnBL_Ordner_bearbeiten)
        Me.tabBlackList.Controls.Add(Me.livBL_Ordner)
        Me.tabBlackList.Controls.Add(Me.btnBL_Ordner_loeschen)
        Me.tabBlackList.Controls.Add(Me.btnBL_Ordner_anlegen)
        Me.tabBlackList.Controls.Add(Me.livBL_Dateien)
        Me.tabBlackList.Controls.Add(Label10)
        Me.tabBlackList.Controls.Add(Me.numBL_MAXLAD)
        Me.tabBlackList.Controls.Add(Label9)
        Me.tabBlackList.Controls.Add(Me.numBL_MINLAD)
        Me.tabBlackList.Controls.Add(Label8)
        Me.tabBlackList.Controls.Add(Me.numBL_MAXAGE)
        Me.tabBlackList.Controls.Add(Label7)
        Me.tabBlackList.Controls.Add(Me.numBL_MINAGE)
        Me.tabBlackList.Controls.Add(Label6)
        Me.tabBlackList.Controls.Add(Me.numBL_MAX)
        Me.tabBlackList.Controls.Add(Label1)
        Me.tabBlackList.Controls.Add(Me.numBL_MIN)
        Me.tabBlackList.Controls.Add(Me.chkAusnahmeMINLAD)
        Me.tabBlackList.Controls.Add(Me.chkAusnahmeMAXLAD)
        Me.tabBlackList.Controls.Add(Me.chkAusnahmeMINAGE)
        Me.tabBlackList.Controls.Add(Me.chkAusnahmeMAXAGE)
        Me.tabBlackList.Controls.Add(Me.chkAusnahmeMIN)
        Me.tabBlackList.Controls.Add(Me.chkAusnahmeMAX)
        Me.tabBlackList.Controls.Add(Me.chkAusnahmeXF)
        Me.tabBlackList.Controls.Add(Me.chkAusnahmeXD)
        Me.tabBlackList.Location = New System.Drawing.Point(4, 22)
        Me.tabBlackList.Name = "tabBlackList"
        Me.tabBlackList.Padding = New System.Windows.Forms.Padding(3)
        Me.tabBlackList.Size = New System.Drawing.Size(762, 285)
        Me.tabBlackList.TabIndex = 4
        Me.tabBlackList.Text = "BlackList"
        Me.tabBlackList.UseVisualStyleBackColor = True
        '
        'btnBL_Dateien_bearbeiten
        '
        Me.btnBL_Dateien_bearbeiten.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBL_Dateien_bearbeiten.Image = My.Resources.Resources.edit
        Me.btnBL_Dateien_bearbeiten.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnBL_Dateien_bearbeiten.Location = New System.Drawing.Point(732, 165)
        Me.btnBL_Dateien_bearbeiten.Name = "btnBL_Dateien_bearbeiten"
        Me.btnBL_Dateien_bearbeiten.Size = New System.Drawing.Size(24, 24)
        Me.btnBL_Dateien_bearbeiten.TabIndex = 59
        Me.btnBL_Dateien_bearbeiten.UseVisualStyleBackColor = True
        '
        'btnBL_Dateien_loeschen
        '
        Me.btnBL_Dateien_loeschen.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBL_Dateien_loeschen.Image = My.Resources.Resources.edittrash1
        Me.btnBL_Dateien_loeschen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnBL_Dateien_loeschen.Location = New System.Drawing.Point(732, 217)
        Me.btnBL_Dateien_loeschen.Margin = New System.Windows.Forms.Padding(2)
        Me.btnBL_Dateien_loeschen.Name = "btnBL_Dateien_loeschen"
        Me.btnBL_Dateien_loeschen.Size = New System.Drawing.Size(24, 24)
        Me.btnBL_Dateien_loeschen.TabIndex = 58
        Me.btnBL_Dateien_loeschen.UseVisualStyleBackColor = True
        '
        'btnBL_Ordner_bearbeiten
        '
        Me.btnBL_Ordner_bearbeiten.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBL_Ordner_bearbeiten.Image = My.Resources.Resources.edit
        Me.btnBL_Ordner_bearbeiten.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnBL_Ordner_bearbeiten.Location = New System.Drawing.Point(732, 34)
        Me.btnBL_Ordner_bearbeiten.Name = "btnBL_Ordner_bearbeiten"
        Me.btnBL_Ordner_bearbeiten.Size = New System.Drawing.Size(24, 24)
        Me.btnBL_Ordner_bearbeiten.TabIndex = 56
        Me.btnBL_Ordner_bearbeiten.UseVisualStyleBackColor = True
        '
        'livBL_Ordner
        '
        Me.livBL_Ordner.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Ordner})
        Me.livBL_Ordner.FullRowSelect = True
        Me.livBL_Ordner.GridLines = True
        Me.livBL_Ordner.Location = New System.Drawing.Point(319, 6)
        Me.livBL_Ordner.Name = "livBL_Ordner"
        Me.livBL_Ordner.Size = New System.Drawing.Size(407, 124)
        Me.livBL_Ordner.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.livBL_Ordner.TabIndex = 53
        Me.livBL_Ordner.UseCompatibleStateImageBehavior = False
        Me.livBL_Ordner.View = System.Windows.Forms.View.Details
        '
        'Ordner
        '
        Me.Ordner.Text = "Ordner"
        Me.Ordner.Width = 388
        '
        'btnBL_Ordner_loeschen
        '
        Me.btnBL_Ordner_loeschen.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBL_Ordner_loeschen.Image = My.Resources.Resources.edittrash1
        Me.btnBL_Ordner_loeschen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnBL_Ordner_loeschen.Location = New System.Drawing.Point(732, 86)
        Me.btnBL_Ordner_loeschen.Margin = New System.Windows.Forms.Padding(2)
        Me.btnBL_Ordner_loeschen.Name = "btnBL_Ordner_loeschen"
        Me.btnBL_Ordner_loeschen.Size = New System.Drawing.Size(24, 24)
        Me.btnBL_Ordner_loeschen.TabIndex = 55
        Me.btnBL_Ordner_loeschen.UseVisualStyleBackColor = True
        '
        'btnBL_Ordner_anlegen
        '
        Me.btnBL_Ordner_anlegen.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBL_Ordner_anlegen.Image = My.Resources.Resources.folder_open
        Me.btnBL_Ordner_anlegen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnBL_Ordner_anlegen.Location = New System.Drawing.Point(732, 5)
        Me.btnBL_Ordner_anlegen.Margin = New System.Windows.Forms.Padding(2)
        Me.btnBL_Ordner_anlegen.Name = "btnBL_Ordner_anlegen"
        Me.btnBL_Ordner_anlegen.Size = New System.Drawing.Size(24, 24)
        Me.btnBL_Ordner_anlegen.TabIndex = 54
        Me.btnBL_Ordner_anlegen.UseVisualStyleBackColor = True
        '
        'livBL_Dateien
        '
        Me.livBL_Dateien.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.BL_Dateien})
        Me.livBL_Dateien.FullRowSelect = True
        Me.livBL_Dateien.GridLines = True
        Me.livBL_Dateien.Location = New System.Drawing.Point(319, 137)
        Me.livBL_Dateien.Name = "livBL_Dateien"
        Me.livBL_Dateien.Size = New System.Drawing.Size(409, 124)
        Me.livBL_Dateien.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.livBL_Dateien.TabIndex = 50
        Me.livBL_Dateien.UseCompatibleStateImageBehavior = False
        Me.livBL_Dateien.View = System.Windows.Forms.View.Details
        '
        'BL_Dateien
        '
        Me.BL_Dateien.Text = "Dateien"
        Me.BL_Dateien.Width = 388
        '
        'numBL_MAXLAD
        '
        Me.numBL_MAXLAD.Location = New System.Drawing.Point(88, 136)
        Me.numBL_MAXLAD.Maximum = New Decimal(New Integer() {30001231, 0, 0, 0})
        Me.numBL_MAXLAD.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numBL_MAXLAD.Name = "numBL_MAXLAD"
        Me.numBL_MAXLAD.Size = New System.Drawing.Size(70, 20)
        Me.numBL_MAXLAD.TabIndex = 48
        Me.numBL_MAXLAD.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.numBL_MAXLAD.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'numBL_MINLAD
        '
        Me.numBL_MINLAD.Location = New System.Drawing.Point(88, 110)
        Me.numBL_MINLAD.Maximum = New Decimal(New Integer() {30001231, 0, 0, 0})
        Me.numBL_MINLAD.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numBL_MINLAD.Name = "numBL_MINLAD"
        Me.numBL_MINLAD.Size = New System.Drawing.Size(70, 20)
        Me.numBL_MINLAD.TabIndex = 46
        Me.numBL_MINLAD.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.numBL_MINLAD.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'numBL_MAXAGE
        '
        Me.numBL_MAXAGE.Location = New System.Drawing.Point(88, 84)
        Me.numBL_MAXAGE.Maximum = New Decimal(New Integer() {30001231, 0, 0, 0})
        Me.numBL_MAXAGE.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numBL_MAXAGE.Name = "numBL_MAXAGE"
        Me.numBL_MAXAGE.Size = New System.Drawing.Size(70, 20)
        Me.numBL_MAXAGE.TabIndex = 44
        Me.numBL_MAXAGE.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.numBL_MAXAGE.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'numBL_MINAGE
        '
        Me.numBL_MINAGE.Location = New System.Drawing.Point(88, 58)
        Me.numBL_MINAGE.Maximum = New Decimal(New Integer() {30001231, 0, 0, 0})
        Me.numBL_MINAGE.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numBL_MINAGE.Name = "numBL_MINAGE"
        Me.numBL_MINAGE.Size = New System.Drawing.Size(70, 20)
        Me.numBL_MINAGE.TabIndex = 42
        Me.numBL_MINAGE.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.numBL_MINAGE.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'numBL_MAX
        '
        Me.numBL_MAX.Location = New System.Drawing.Point(88, 32)
        Me.numBL_MAX.Maximum = New Decimal(New Integer() {0, 256, 0, 0})
        Me.numBL_MAX.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numBL_MAX.Name = "numBL_MAX"
        Me.numBL_MAX.Size = New System.Drawing.Size(110, 20)
        Me.numBL_MAX.TabIndex = 40
        Me.numBL_MAX.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.numBL_MAX.ThousandsSeparator = True
        Me.numBL_MAX.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'numBL_MIN
        '
        Me.numBL_MIN.Location = New System.Drawing.Point(88, 6)
        Me.numBL_MIN.Maximum = New Decimal(New Integer() {0, 256, 0, 0})
        Me.numBL_MIN.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numBL_MIN.Name = "numBL_MIN"
        Me.numBL_MIN.Size = New System.Drawing.Size(110, 20)
        Me.numBL_MIN.TabIndex = 38
        Me.numBL_MIN.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.numBL_MIN.ThousandsSeparator = True
        Me.numBL_MIN.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'chkAusnahmeMINLAD
        '
        Me.chkAusnahmeMINLAD.AutoSize = True
        Me.chkAusnahmeMINLAD.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAusnahmeMINLAD.Location = New System.Drawing.Point(6, 111)
        Me.chkAusnahmeMINLAD.Name = "chkAusnahmeMINLAD"
        Me.chkAusnahmeMINLAD.Size = New System.Drawing.Size(72, 17)
        Me.chkAusnahmeMINLAD.TabIndex = 37
        Me.chkAusnahmeMINLAD.Text = "/MINLAD"
        Me.chkAusnahmeMINLAD.UseVisualStyleBackColor = True
        '
        'chkAusnahmeMAXLAD
        '
        Me.chkAusnahmeMAXLAD.AutoSize = True
        Me.chkAusnahmeMAXLAD.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAusnahmeMAXLAD.Location = New System.Drawing.Point(6, 137)
        Me.chkAusnahmeMAXLAD.Name = "chkAusnahmeMAXLAD"
        Me.chkAusnahmeMAXLAD.Size = New System.Drawing.Size(75, 17)
        Me.chkAusnahmeMAXLAD.TabIndex = 36
        Me.chkAusnahmeMAXLAD.Text = "/MAXLAD"
        Me.chkAusnahmeMAXLAD.UseVisualStyleBackColor = True
        '
        'chkAusnahmeMINAGE
        '
        Me.chkAusnahmeMINAGE.AutoSize = True
        Me.chkAusnahmeMINAGE.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAusnahmeMINAGE.Location = New System.Drawing.Point(6, 59)
        Me.chkAusnahmeMINAGE.Name = "chkAusnahmeMINAGE"
        Me.chkAusnahmeMINAGE.Size = New System.Drawing.Size(73, 17)
        Me.chkAusnahmeMINAGE.TabIndex = 35
        Me.chkAusnahmeMINAGE.Text = "/MINAGE"
        Me.chkAusnahmeMINAGE.UseVisualStyleBackColor = True
        '
        'chkAusnahmeMAXAGE
        '
        Me.chkAusnahmeMAXAGE.AutoSize = True
        Me.chkAusnahmeMAXAGE.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAusnahmeMAXAGE.Location = New System.Drawing.Point(6, 85)
        Me.chkAusnahmeMAXAGE.Name = "chkAusnahmeMAXAGE"
        Me.chkAusnahmeMAXAGE.Size = New System.Drawing.Size(76, 17)
        Me.chkAusnahmeMAXAGE.TabIndex = 34
        Me.chkAusnahmeMAXAGE.Text = "/MAXAGE"
        Me.chkAusnahmeMAXAGE.UseVisualStyleBackColor = True
        '
        'chkAusnahmeMIN
        '
        Me.chkAusnahmeMIN.AutoSize = True
        Me.chkAusnahmeMIN.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAusnahmeMIN.Location = New System.Drawing.Point(6, 7)
        Me.chkAusnahmeMIN.Name = "chkAusnahmeMIN"
        Me.chkAusnahmeMIN.Size = New System.Drawing.Size(51, 17)
        Me.chkAusnahmeMIN.TabIndex = 33
        Me.chkAusnahmeMIN.Text = "/MIN"
        Me.chkAusnahmeMIN.UseVisualStyleBackColor = True
        '
        'chkAusnahmeMAX
        '
        Me.chkAusnahmeMAX.AutoSize = True
        Me.chkAusnahmeMAX.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAusnahmeMAX.Location = New System.Drawing.Point(6, 33)
        Me.chkAusnahmeMAX.Name = "chkAusnahmeMAX"
        Me.chkAusnahmeMAX.Size = New System.Drawing.Size(54, 17)
        Me.chkAusnahmeMAX.TabIndex = 32
        Me.chkAusnahmeMAX.Text = "/MAX"
        Me.chkAusnahmeMAX.UseVisualStyleBackColor = True
        '
        'chkAusnahmeXF
        '
        Me.chkAusnahmeXF.AutoSize = True
        Me.chkAusnahmeXF.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAusnahmeXF.Location = New System.Drawing.Point(269, 136)
        Me.chkAusnahmeXF.Name = "chkAusnahmeXF"
        Me.chkAusnahmeXF.Size = New System.Drawing.Size(44, 17)
        Me.chkAusnahmeXF.TabIndex = 30
        Me.chkAusnahmeXF.Text = "/XF"
        Me.chkAusnahmeXF.UseVisualStyleBackColor = True
        '
        'chkAusnahmeXD
        '
        Me.chkAusnahmeXD.AutoSize = True
        Me.chkAusnahmeXD.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkAusnahmeXD.Location = New System.Drawing.Point(269, 7)
        Me.chkAusnahmeXD.Name = "chkAusnahmeXD"
        Me.chkAusnahmeXD.Size = New System.Drawing.Size(46, 17)
        Me.chkAusnahmeXD.TabIndex = 31
        Me.chkAusnahmeXD.Text = "/XD"
        Me.chkAusnahmeXD.UseVisualStyleBackColor = True
        '
        'tabRetryOptions
        '
        Me.tabRetryOptions.Controls.Add(Me.chkRO_REG)
        Me.tabRetryOptions.Controls.Add(Me.chkRO_TBD)
        Me.tabRetryOptions.Controls.Add(Me.numVersucheWn)
        Me.tabRetryOptions.Controls.Add(Me.chkVersucheWn)
        Me.tabRetryOptions.Controls.Add(Me.numVersucheRn)
        Me.tabRetryOptions.Controls.Add(Me.chkVersucheRn)
        Me.tabRetryOptions.Location = New System.Drawing.Point(4, 22)
        Me.tabRetryOptions.Name = "tabRetryOptions"
        Me.tabRetryOptions.Size = New System.Drawing.Size(762, 285)
        Me.tabRetryOptions.TabIndex = 2
        Me.tabRetryOptions.Text = "Wiederholungsoptionen"
        Me.tabRetryOptions.UseVisualStyleBackColor = True
        '
        'chkRO_REG
        '
        Me.chkRO_REG.AutoSize = True
        Me.chkRO_REG.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkRO_REG.Location = New System.Drawing.Point(6, 58)
        Me.chkRO_REG.Name = "chkRO_REG"
        Me.chkRO_REG.Size = New System.Drawing.Size(54, 17)
        Me.chkRO_REG.TabIndex = 5
        Me.chkRO_REG.Text = "/REG"
        Me.chkRO_REG.UseVisualStyleBackColor = True
        '
        'chkRO_TBD
        '
        Me.chkRO_TBD.AutoSize = True
        Me.chkRO_TBD.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkRO_TBD.Location = New System.Drawing.Point(6, 81)
        Me.chkRO_TBD.Name = "chkRO_TBD"
        Me.chkRO_TBD.Size = New System.Drawing.Size(53, 17)
        Me.chkRO_TBD.TabIndex = 4
        Me.chkRO_TBD.Text = "/TBD"
        Me.chkRO_TBD.UseVisualStyleBackColor = True
        '
        'numVersucheWn
        '
        Me.numVersucheWn.Location = New System.Drawing.Point(63, 32)
        Me.numVersucheWn.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.numVersucheWn.Name = "numVersucheWn"
        Me.numVersucheWn.Size = New System.Drawing.Size(55, 20)
        Me.numVersucheWn.TabIndex = 3
        '
        'chkVersucheWn
        '
        Me.chkVersucheWn.AutoSize = True
        Me.chkVersucheWn.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkVersucheWn.Location = New System.Drawing.Point(6, 33)
        Me.chkVersucheWn.Name = "chkVersucheWn"
        Me.chkVersucheWn.Size = New System.Drawing.Size(51, 17)
        Me.chkVersucheWn.TabIndex = 2
        Me.chkVersucheWn.Text = "/W:n"
        Me.chkVersucheWn.UseVisualStyleBackColor = True
        '
        'numVersucheRn
        '
        Me.numVersucheRn.Location = New System.Drawing.Point(63, 6)
        Me.numVersucheRn.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.numVersucheRn.Name = "numVersucheRn"
        Me.numVersucheRn.Size = New System.Drawing.Size(55, 20)
        Me.numVersucheRn.TabIndex = 1
        '
        'chkVersucheRn
        '
        Me.chkVersucheRn.AutoSize = True
        Me.chkVersucheRn.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkVersucheRn.Location = New System.Drawing.Point(6, 7)
        Me.chkVersucheRn.Name = "chkVersucheRn"
        Me.chkVersucheRn.Size = New System.Drawing.Size(48, 17)
        Me.chkVersucheRn.TabIndex = 0
        Me.chkVersucheRn.Text = "/R:n"
        Me.chkVersucheRn.UseVisualStyleBackColor = True
        '
        'tabLog
        '
        Me.tabLog.Controls.Add(Me.grpYARCGUISpezifisch)
        Me.tabLog.Controls.Add(Label16)
        Me.tabLog.Controls.Add(Me.chkLog_UNICODE)
        Me.tabLog.Controls.Add(Me.chkLog_BYTES)
        Me.tabLog.Controls.Add(Me.grpBericht)
        Me.tabLog.Controls.Add(Label5)
        Me.tabLog.Controls.Add(Me.chkBerichtL)
        Me.tabLog.Controls.Add(Me.txtBerichtOrdner)
        Me.tabLog.Controls.Add(Me.chkBerichtX)
        Me.tabLog.Controls.Add(Label4)
        Me.tabLog.Controls.Add(Me.chkBerichtV)
        Me.tabLog.Controls.Add(Me.txtBerichtName)
        Me.tabLog.Controls.Add(Me.chkBerichtNJS)
        Me.tabLog.Controls.Add(Me.chkBerichtNP)
        Me.tabLog.Controls.Add(Me.chkBerichtNC)
        Me.tabLog.Controls.Add(Me.chkBerichtTEE)
        Me.tabLog.Controls.Add(Me.chkBerichtETA)
        Me.tabLog.Controls.Add(Me.chkBerichtFP)
        Me.tabLog.Controls.Add(Me.chkBerichtNS)
        Me.tabLog.Controls.Add(Me.chkBerichtTS)
        Me.tabLog.Controls.Add(Me.chkBerichtNDL)
        Me.tabLog.Controls.Add(Me.chkBerichtNJH)
        Me.tabLog.Controls.Add(Me.chkBerichtNFL)
        Me.tabLog.Controls.Add(Me.btnBerichtOrdner)
        Me.tabLog.Location = New System.Drawing.Point(4, 22)
        Me.tabLog.Name = "tabLog"
        Me.tabLog.Size = New System.Drawing.Size(762, 285)
        Me.tabLog.TabIndex = 3
        Me.tabLog.Text = "Protokollierungsoptionen"
        Me.tabLog.UseVisualStyleBackColor = True
        '
        'grpYARCGUISpezifisch
        '
        Me.grpYARCGUISpezifisch.Controls.Add(Me.chkGBFBytesQuelle)
        Me.grpYARCGUISpezifisch.Controls.Add(Me.chkGBFBytesZiel)
        Me.grpYARCGUISpezifisch.Location = New System.Drawing.Point(6, 121)
        Me.grpYARCGUISpezifisch.Name = "grpYARCGUISpezifisch"
        Me.grpYARCGUISpezifisch.Size = New System.Drawing.Size(130, 63)
        Me.grpYARCGUISpezifisch.TabIndex = 39
        Me.grpYARCGUISpezifisch.TabStop = False
        Me.grpYARCGUISpezifisch.Text = "YARCGUI spezifisch"
        '
        'chkGBFBytesQuelle
        '
        Me.chkGBFBytesQuelle.AutoSize = True
        Me.chkGBFBytesQuelle.Location = New System.Drawing.Point(6, 19)
        Me.chkGBFBytesQuelle.Name = "chkGBFBytesQuelle"
        Me.chkGBFBytesQuelle.Size = New System.Drawing.Size(60, 17)
        Me.chkGBFBytesQuelle.TabIndex = 37
        Me.chkGBFBytesQuelle.Text = "/GBFQ"
        Me.chkGBFBytesQuelle.UseVisualStyleBackColor = True
        '
        'chkGBFBytesZiel
        '
        Me.chkGBFBytesZiel.AutoSize = True
        Me.chkGBFBytesZiel.Location = New System.Drawing.Point(6, 42)
        Me.chkGBFBytesZiel.Name = "chkGBFBytesZiel"
        Me.chkGBFBytesZiel.Size = New System.Drawing.Size(59, 17)
        Me.chkGBFBytesZiel.TabIndex = 38
        Me.chkGBFBytesZiel.Text = "/GBFZ"
        Me.chkGBFBytesZiel.UseVisualStyleBackColor = True
        '
        'chkLog_UNICODE
        '
        Me.chkLog_UNICODE.AutoSize = True
        Me.chkLog_UNICODE.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkLog_UNICODE.Location = New System.Drawing.Point(216, 213)
        Me.chkLog_UNICODE.Name = "chkLog_UNICODE"
        Me.chkLog_UNICODE.Size = New System.Drawing.Size(80, 17)
        Me.chkLog_UNICODE.TabIndex = 23
        Me.chkLog_UNICODE.Text = "/UNICODE"
        Me.chkLog_UNICODE.UseVisualStyleBackColor = True
        '
        'chkLog_BYTES
        '
        Me.chkLog_BYTES.AutoSize = True
        Me.chkLog_BYTES.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkLog_BYTES.Location = New System.Drawing.Point(448, 98)
        Me.chkLog_BYTES.Name = "chkLog_BYTES"
        Me.chkLog_BYTES.Size = New System.Drawing.Size(66, 17)
        Me.chkLog_BYTES.TabIndex = 22
        Me.chkLog_BYTES.Text = "/BYTES"
        Me.chkLog_BYTES.UseVisualStyleBackColor = True
        '
        'grpBericht
        '
        Me.grpBericht.Controls.Add(Me.btnLogClear)
        Me.grpBericht.Controls.Add(Me.radUniLogOverwrite)
        Me.grpBericht.Controls.Add(Me.radUniLogAppend)
        Me.grpBericht.Controls.Add(Me.radLogOverwrite)
        Me.grpBericht.Controls.Add(Me.radLogAppend)
        Me.grpBericht.Location = New System.Drawing.Point(6, 6)
        Me.grpBericht.Name = "grpBericht"
        Me.grpBericht.Size = New System.Drawing.Size(130, 109)
        Me.grpBericht.TabIndex = 7
        Me.grpBericht.TabStop = False
        Me.grpBericht.Text = "logging"
        '
        'btnLogClear
        '
        Me.btnLogClear.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnLogClear.Image = My.Resources.Resources.NeuStern16
        Me.btnLogClear.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnLogClear.Location = New System.Drawing.Point(101, 18)
        Me.btnLogClear.Margin = New System.Windows.Forms.Padding(2)
        Me.btnLogClear.Name = "btnLogClear"
        Me.btnLogClear.Size = New System.Drawing.Size(24, 24)
        Me.btnLogClear.TabIndex = 32
        Me.btnLogClear.UseVisualStyleBackColor = True
        '
        'radUniLogOverwrite
        '
        Me.radUniLogOverwrite.AutoSize = True
        Me.radUniLogOverwrite.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.radUniLogOverwrite.Location = New System.Drawing.Point(6, 65)
        Me.radUniLogOverwrite.Name = "radUniLogOverwrite"
        Me.radUniLogOverwrite.Size = New System.Drawing.Size(87, 17)
        Me.radUniLogOverwrite.TabIndex = 16
        Me.radUniLogOverwrite.Text = "/UNILOG:file"
        Me.radUniLogOverwrite.UseVisualStyleBackColor = True
        '
        'radUniLogAppend
        '
        Me.radUniLogAppend.AutoSize = True
        Me.radUniLogAppend.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.radUniLogAppend.Location = New System.Drawing.Point(6, 88)
        Me.radUniLogAppend.Name = "radUniLogAppend"
        Me.radUniLogAppend.Size = New System.Drawing.Size(93, 17)
        Me.radUniLogAppend.TabIndex = 17
        Me.radUniLogAppend.Text = "/UNILOG+:file"
        Me.radUniLogAppend.UseVisualStyleBackColor = True
        '
        'radLogOverwrite
        '
        Me.radLogOverwrite.AutoSize = True
        Me.radLogOverwrite.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.radLogOverwrite.Location = New System.Drawing.Point(6, 19)
        Me.radLogOverwrite.Name = "radLogOverwrite"
        Me.radLogOverwrite.Size = New System.Drawing.Size(68, 17)
        Me.radLogOverwrite.TabIndex = 14
        Me.radLogOverwrite.Text = "/LOG:file"
        Me.radLogOverwrite.UseVisualStyleBackColor = True
        '
        'radLogAppend
        '
        Me.radLogAppend.AutoSize = True
        Me.radLogAppend.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.radLogAppend.Location = New System.Drawing.Point(6, 42)
        Me.radLogAppend.Name = "radLogAppend"
        Me.radLogAppend.Size = New System.Drawing.Size(74, 17)
        Me.radLogAppend.TabIndex = 15
        Me.radLogAppend.Text = "/LOG+:file"
        Me.radLogAppend.UseVisualStyleBackColor = True
        '
        'chkBerichtL
        '
        Me.chkBerichtL.AutoSize = True
        Me.chkBerichtL.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkBerichtL.Location = New System.Drawing.Point(216, 98)
        Me.chkBerichtL.Name = "chkBerichtL"
        Me.chkBerichtL.Size = New System.Drawing.Size(37, 17)
        Me.chkBerichtL.TabIndex = 0
        Me.chkBerichtL.Text = "/L"
        Me.chkBerichtL.UseVisualStyleBackColor = True
        '
        'txtBerichtOrdner
        '
        Me.txtBerichtOrdner.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBerichtOrdner.ContextMenuStrip = Me.cms00PlatzhalterOrdner
        Me.txtBerichtOrdner.Location = New System.Drawing.Point(216, 13)
        Me.txtBerichtOrdner.Name = "txtBerichtOrdner"
        Me.txtBerichtOrdner.Size = New System.Drawing.Size(513, 20)
        Me.txtBerichtOrdner.TabIndex = 17
        '
        'cms00PlatzhalterOrdner
        '
        Me.cms00PlatzhalterOrdner.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cms00AuftragsID, Me.cms00POS, Me.cms00Quelle, Me.cms00JJJJ, Me.cms00JJ, Me.cms00MM, Me.cms00KW, Me.cms00TDJ, Me.cms00TT, Me.cms00hh, Me.cms00nn, Me.cms00ss})
        Me.cms00PlatzhalterOrdner.Name = "cms00PlatzhalterDatei"
        Me.cms00PlatzhalterOrdner.ShowImageMargin = False
        Me.cms00PlatzhalterOrdner.Size = New System.Drawing.Size(126, 268)
        '
        'cms00AuftragsID
        '
        Me.cms00AuftragsID.Name = "cms00AuftragsID"
        Me.cms00AuftragsID.Size = New System.Drawing.Size(125, 22)
        Me.cms00AuftragsID.Text = "%AuftragsID%"
        Me.cms00AuftragsID.ToolTipText = "einfügen der AuftragsID zur Laufzeit"
        '
        'cms00POS
        '
        Me.cms00POS.Name = "cms00POS"
        Me.cms00POS.Size = New System.Drawing.Size(125, 22)
        Me.cms00POS.Text = "%POS%"
        Me.cms00POS.ToolTipText = "einfügen der Auftragspositionsnummer zur Laufzeit"
        '
        'cms00Quelle
        '
        Me.cms00Quelle.Name = "cms00Quelle"
        Me.cms00Quelle.Size = New System.Drawing.Size(125, 22)
        Me.cms00Quelle.Text = "%Q%"
        Me.cms00Quelle.ToolTipText = "einfügen der Quelle (""\"" und "":"" = ""_"") zur Laufzeit"
        '
        'cms00JJJJ
        '
        Me.cms00JJJJ.Name = "cms00JJJJ"
        Me.cms00JJJJ.Size = New System.Drawing.Size(125, 22)
        Me.cms00JJJJ.Text = "%JJJJ%"
        Me.cms00JJJJ.ToolTipText = "einfügen des Jahres (vierstellig) zur Laufzeit"
        '
        'cms00JJ
        '
        Me.cms00JJ.Name = "cms00JJ"
        Me.cms00JJ.Size = New System.Drawing.Size(125, 22)
        Me.cms00JJ.Text = "%JJ%"
        Me.cms00JJ.ToolTipText = "einfügen des Jahres (zweistellig) zur Laufzeit"
        '
        'cms00MM
        '
        Me.cms00MM.Name = "cms00MM"
        Me.cms00MM.Size = New System.Drawing.Size(125, 22)
        Me.cms00MM.Text = "%MM%"
        Me.cms00MM.ToolTipText = "einfügen des Monats (zweistellig) zur Laufzeit"
        '
        'cms00KW
        '
        Me.cms00KW.Name = "cms00KW"
        Me.cms00KW.Size = New System.Drawing.Size(125, 22)
        Me.cms00KW.Text = "%KW%"
        Me.cms00KW.ToolTipText = "einfügen der Kalenderwoche (zweistellig) zur Laufzeit"
        '
        'cms00TDJ
        '
        Me.cms00TDJ.Name = "cms00TDJ"
        Me.cms00TDJ.Size = New System.Drawing.Size(125, 22)
        Me.cms00TDJ.Text = "%TDJ%"
        Me.cms00TDJ.ToolTipText = "einfügen des Tag des Jahres (dreistellig) zur Laufzeit"
        '
        'cms00TT
        '
        Me.cms00TT.Name = "cms00TT"
        Me.cms00TT.Size = New System.Drawing.Size(125, 22)
        Me.cms00TT.Text = "%TT%"
        Me.cms00TT.ToolTipText = "einfügen des Tags (zweistellig) zur Laufzeit"
        '
        'cms00hh
        '
        Me.cms00hh.Name = "cms00hh"
        Me.cms00hh.Size = New System.Drawing.Size(125, 22)
        Me.cms00hh.Text = "%hh%"
        Me.cms00hh.ToolTipText = "einfügen der Stunde (zweistellig) zur Laufzeit"
        '
        'cms00nn
        '
        Me.cms00nn.Name = "cms00nn"
        Me.cms00nn.Size = New System.Drawing.Size(125, 22)
        Me.cms00nn.Text = "%nn%"
        Me.cms00nn.ToolTipText = "einfügen der Minute (zweistellig) zur Laufzeit"
        '
        'cms00ss
        '
        Me.cms00ss.Name = "cms00ss"
        Me.cms00ss.Size = New System.Drawing.Size(125, 22)
        Me.cms00ss.Text = "%ss%"
        Me.cms00ss.ToolTipText = "einfügen der Sekunde (zweistellig) zur Laufzeit"
        '
        'chkBerichtX
        '
        Me.chkBerichtX.AutoSize = True
        Me.chkBerichtX.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkBerichtX.Location = New System.Drawing.Point(259, 98)
        Me.chkBerichtX.Name = "chkBerichtX"
        Me.chkBerichtX.Size = New System.Drawing.Size(38, 17)
        Me.chkBerichtX.TabIndex = 1
        Me.chkBerichtX.Text = "/X"
        Me.chkBerichtX.UseVisualStyleBackColor = True
        '
        'chkBerichtV
        '
        Me.chkBerichtV.AutoSize = True
        Me.chkBerichtV.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkBerichtV.Location = New System.Drawing.Point(303, 98)
        Me.chkBerichtV.Name = "chkBerichtV"
        Me.chkBerichtV.Size = New System.Drawing.Size(38, 17)
        Me.chkBerichtV.TabIndex = 2
        Me.chkBerichtV.Text = "/V"
        Me.chkBerichtV.UseVisualStyleBackColor = True
        '
        'txtBerichtName
        '
        Me.txtBerichtName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBerichtName.ContextMenuStrip = Me.cms01PlatzhalterDatei
        Me.txtBerichtName.Location = New System.Drawing.Point(216, 47)
        Me.txtBerichtName.Name = "txtBerichtName"
        Me.txtBerichtName.Size = New System.Drawing.Size(513, 20)
        Me.txtBerichtName.TabIndex = 20
        '
        'cms01PlatzhalterDatei
        '
        Me.cms01PlatzhalterDatei.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cms01AuftragsID, Me.cms01POS, Me.cms01Quelle, Me.cms01JJJJ, Me.cms01JJ, Me.cms01MM, Me.cms01KW, Me.cms01TDJ, Me.cms01TT, Me.cms01hh, Me.cms01nn, Me.cms01ss})
        Me.cms01PlatzhalterDatei.Name = "cms00PlatzhalterDatei"
        Me.cms01PlatzhalterDatei.ShowImageMargin = False
        Me.cms01PlatzhalterDatei.Size = New System.Drawing.Size(126, 268)
        '
        'cms01AuftragsID
        '
        Me.cms01AuftragsID.Name = "cms01AuftragsID"
        Me.cms01AuftragsID.Size = New System.Drawing.Size(125, 22)
        Me.cms01AuftragsID.Text = "%AuftragsID%"
        Me.cms01AuftragsID.ToolTipText = "einfügen der AuftragsID zur Laufzeit"
        '
        'cms01POS
        '
        Me.cms01POS.Name = "cms01POS"
        Me.cms01POS.Size = New System.Drawing.Size(125, 22)
        Me.cms01POS.Text = "%POS%"
        Me.cms01POS.ToolTipText = "einfügen der Auftragspositionsnummer zur Laufzeit"
        '
        'cms01Quelle
        '
        Me.cms01Quelle.Name = "cms01Quelle"
        Me.cms01Quelle.Size = New System.Drawing.Size(125, 22)
        Me.cms01Quelle.Text = "%Q%"
        Me.cms01Quelle.ToolTipText = "einfügen des Quellverzeichnisses (""\"" und "":"" = ""_"") zur Laufzeit"
        '
        'cms01JJJJ
        '
        Me.cms01JJJJ.Name = "cms01JJJJ"
        Me.cms01JJJJ.Size = New System.Drawing.Size(125, 22)
        Me.cms01JJJJ.Text = "%JJJJ%"
        Me.cms01JJJJ.ToolTipText = "einfügen des Jahres (vierstellig) zur Laufzeit"
        '
        'cms01JJ
        '
        Me.cms01JJ.Name = "cms01JJ"
        Me.cms01JJ.Size = New System.Drawing.Size(125, 22)
        Me.cms01JJ.Text = "%JJ%"
        Me.cms01JJ.ToolTipText = "einfügen des Jahres (zweistellig) zur Laufzeit"
        '
        'cms01MM
        '
        Me.cms01MM.Name = "cms01MM"
        Me.cms01MM.Size = New System.Drawing.Size(125, 22)
        Me.cms01MM.Text = "%MM%"
        Me.cms01MM.ToolTipText = "einfügen des Monats (zweistellig) zur Laufzeit"
        '
        'cms01KW
        '
        Me.cms01KW.Name = "cms01KW"
        Me.cms01KW.Size = New System.Drawing.Size(125, 22)
        Me.cms01KW.Text = "%KW%"
        Me.cms01KW.ToolTipText = "einfügen der Kalenderwoche (zweistellig) zur Laufzeit"
        '
        'cms01TDJ
        '
        Me.cms01TDJ.Name = "cms01TDJ"
        Me.cms01TDJ.Size = New System.Drawing.Size(125, 22)
        Me.cms01TDJ.Text = "%TDJ%"
        Me.cms01TDJ.ToolTipText = "einfügen des Tag des Jahres (dreistellig) zur Laufzeit"
        '
        'cms01TT
        '
        Me.cms01TT.Name = "cms01TT"
        Me.cms01TT.Size = New System.Drawing.Size(125, 22)
        Me.cms01TT.Text = "%TT%"
        Me.cms01TT.ToolTipText = "einfügen des Tags (zweistellig) zur Laufzeit"
        '
        'cms01hh
        '
        Me.cms01hh.Name = "cms01hh"
        Me.cms01hh.Size = New System.Drawing.Size(125, 22)
        Me.cms01hh.Text = "%hh%"
        Me.cms01hh.ToolTipText = "einfügen der Stunde (zweistellig) zur Laufzeit"
        '
        'cms01nn
        '
        Me.cms01nn.Name = "cms01nn"
        Me.cms01nn.Size = New System.Drawing.Size(125, 22)
        Me.cms01nn.Text = "%nn%"
        Me.cms01nn.ToolTipText = "einfügen der Minute (zweistellig) zur Laufzeit"
        '
        'cms01ss
        '
        Me.cms01ss.Name = "cms01ss"
        Me.cms01ss.Size = New System.Drawing.Size(125, 22)
        Me.cms01ss.Text = "%ss%"
        Me.cms01ss.ToolTipText = "einfügen der Sekunde (zweistellig) zur Laufzeit"
        '
        'chkBerichtNJS
        '
        Me.chkBerichtNJS.AutoSize = True
        Me.chkBerichtNJS.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkBerichtNJS.Location = New System.Drawing.Point(274, 190)
        Me.chkBerichtNJS.Name = "chkBerichtNJS"
        Me.chkBerichtNJS.Size = New System.Drawing.Size(51, 17)
        Me.chkBerichtNJS.TabIndex = 10
        Me.chkBerichtNJS.Text = "/NJS"
        Me.chkBerichtNJS.UseVisualStyleBackColor = True
        '
        'chkBerichtNP
        '
        Me.chkBerichtNP.AutoSize = True
        Me.chkBerichtNP.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkBerichtNP.Location = New System.Drawing.Point(216, 144)
        Me.chkBerichtNP.Name = "chkBerichtNP"
        Me.chkBerichtNP.Size = New System.Drawing.Size(46, 17)
        Me.chkBerichtNP.TabIndex = 11
        Me.chkBerichtNP.Text = "/NP"
        Me.chkBerichtNP.UseVisualStyleBackColor = True
        '
        'chkBerichtNC
        '
        Me.chkBerichtNC.AutoSize = True
        Me.chkBerichtNC.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkBerichtNC.Location = New System.Drawing.Point(262, 121)
        Me.chkBerichtNC.Name = "chkBerichtNC"
        Me.chkBerichtNC.Size = New System.Drawing.Size(46, 17)
        Me.chkBerichtNC.TabIndex = 5
        Me.chkBerichtNC.Text = "/NC"
        Me.chkBerichtNC.UseVisualStyleBackColor = True
        '
        'chkBerichtTEE
        '
        Me.chkBerichtTEE.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkBerichtTEE.AutoSize = True
        Me.chkBerichtTEE.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkBerichtTEE.Location = New System.Drawing.Point(216, 167)
        Me.chkBerichtTEE.Name = "chkBerichtTEE"
        Me.chkBerichtTEE.Size = New System.Drawing.Size(52, 17)
        Me.chkBerichtTEE.TabIndex = 21
        Me.chkBerichtTEE.Text = "/TEE"
        Me.chkBerichtTEE.UseVisualStyleBackColor = True
        '
        'chkBerichtETA
        '
        Me.chkBerichtETA.AutoSize = True
        Me.chkBerichtETA.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkBerichtETA.Location = New System.Drawing.Point(268, 144)
        Me.chkBerichtETA.Name = "chkBerichtETA"
        Me.chkBerichtETA.Size = New System.Drawing.Size(52, 17)
        Me.chkBerichtETA.TabIndex = 12
        Me.chkBerichtETA.Text = "/ETA"
        Me.chkBerichtETA.UseVisualStyleBackColor = True
        '
        'chkBerichtFP
        '
        Me.chkBerichtFP.AutoSize = True
        Me.chkBerichtFP.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkBerichtFP.Location = New System.Drawing.Point(398, 98)
        Me.chkBerichtFP.Name = "chkBerichtFP"
        Me.chkBerichtFP.Size = New System.Drawing.Size(44, 17)
        Me.chkBerichtFP.TabIndex = 4
        Me.chkBerichtFP.Text = "/FP"
        Me.chkBerichtFP.UseVisualStyleBackColor = True
        '
        'chkBerichtNS
        '
        Me.chkBerichtNS.AutoSize = True
        Me.chkBerichtNS.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkBerichtNS.Location = New System.Drawing.Point(216, 121)
        Me.chkBerichtNS.Name = "chkBerichtNS"
        Me.chkBerichtNS.Size = New System.Drawing.Size(46, 17)
        Me.chkBerichtNS.TabIndex = 6
        Me.chkBerichtNS.Text = "/NS"
        Me.chkBerichtNS.UseVisualStyleBackColor = True
        '
        'chkBerichtTS
        '
        Me.chkBerichtTS.AutoSize = True
        Me.chkBerichtTS.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkBerichtTS.Location = New System.Drawing.Point(347, 98)
        Me.chkBerichtTS.Name = "chkBerichtTS"
        Me.chkBerichtTS.Size = New System.Drawing.Size(45, 17)
        Me.chkBerichtTS.TabIndex = 3
        Me.chkBerichtTS.Text = "/TS"
        Me.chkBerichtTS.UseVisualStyleBackColor = True
        '
        'chkBerichtNDL
        '
        Me.chkBerichtNDL.AutoSize = True
        Me.chkBerichtNDL.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkBerichtNDL.Location = New System.Drawing.Point(371, 121)
        Me.chkBerichtNDL.Name = "chkBerichtNDL"
        Me.chkBerichtNDL.Size = New System.Drawing.Size(53, 17)
        Me.chkBerichtNDL.TabIndex = 7
        Me.chkBerichtNDL.Text = "/NDL"
        Me.chkBerichtNDL.UseVisualStyleBackColor = True
        '
        'chkBerichtNJH
        '
        Me.chkBerichtNJH.AutoSize = True
        Me.chkBerichtNJH.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkBerichtNJH.Location = New System.Drawing.Point(216, 190)
        Me.chkBerichtNJH.Name = "chkBerichtNJH"
        Me.chkBerichtNJH.Size = New System.Drawing.Size(52, 17)
        Me.chkBerichtNJH.TabIndex = 9
        Me.chkBerichtNJH.Text = "/NJH"
        Me.chkBerichtNJH.UseVisualStyleBackColor = True
        '
        'chkBerichtNFL
        '
        Me.chkBerichtNFL.AutoSize = True
        Me.chkBerichtNFL.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkBerichtNFL.Location = New System.Drawing.Point(314, 121)
        Me.chkBerichtNFL.Name = "chkBerichtNFL"
        Me.chkBerichtNFL.Size = New System.Drawing.Size(51, 17)
        Me.chkBerichtNFL.TabIndex = 8
        Me.chkBerichtNFL.Text = "/NFL"
        Me.chkBerichtNFL.UseVisualStyleBackColor = True
        '
        'btnBerichtOrdner
        '
        Me.btnBerichtOrdner.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBerichtOrdner.Image = My.Resources.Resources.folder_open
        Me.btnBerichtOrdner.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnBerichtOrdner.Location = New System.Drawing.Point(735, 10)
        Me.btnBerichtOrdner.Name = "btnBerichtOrdner"
        Me.btnBerichtOrdner.Size = New System.Drawing.Size(24, 24)
        Me.btnBerichtOrdner.TabIndex = 18
        Me.btnBerichtOrdner.UseVisualStyleBackColor = True
        '
        'tabJobOptions
        '
        Me.tabJobOptions.Controls.Add(Me.lblJob_SAVE)
        Me.tabJobOptions.Controls.Add(Me.lblJob_JOB)
        Me.tabJobOptions.Controls.Add(Me.livJob_IF)
        Me.tabJobOptions.Controls.Add(Me.chkJob_IF)
        Me.tabJobOptions.Controls.Add(Me.chkJob_NODD)
        Me.tabJobOptions.Controls.Add(Me.chkJob_NOSD)
        Me.tabJobOptions.Controls.Add(Me.chkJob_QUIT)
        Me.tabJobOptions.Controls.Add(Me.chkJob_SAVE)
        Me.tabJobOptions.Controls.Add(Me.chkJob_JOB)
        Me.tabJobOptions.Controls.Add(Me.btnJob_IF_Del)
        Me.tabJobOptions.Controls.Add(Me.btnJob_IF_add)
        Me.tabJobOptions.Controls.Add(Me.btnJob_SAVE)
        Me.tabJobOptions.Controls.Add(Me.btnJob_JOB)
        Me.tabJobOptions.Location = New System.Drawing.Point(4, 22)
        Me.tabJobOptions.Name = "tabJobOptions"
        Me.tabJobOptions.Size = New System.Drawing.Size(762, 285)
        Me.tabJobOptions.TabIndex = 5
        Me.tabJobOptions.Text = "Auftragsoptionen"
        Me.tabJobOptions.UseVisualStyleBackColor = True
        '
        'lblJob_SAVE
        '
        Me.lblJob_SAVE.AutoSize = True
        Me.lblJob_SAVE.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblJob_SAVE.Location = New System.Drawing.Point(144, 42)
        Me.lblJob_SAVE.Name = "lblJob_SAVE"
        Me.lblJob_SAVE.Size = New System.Drawing.Size(68, 13)
        Me.lblJob_SAVE.TabIndex = 26
        Me.lblJob_SAVE.Text = "lblJob_SAVE"
        '
        'lblJob_JOB
        '
        Me.lblJob_JOB.AutoSize = True
        Me.lblJob_JOB.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblJob_JOB.Location = New System.Drawing.Point(144, 12)
        Me.lblJob_JOB.Name = "lblJob_JOB"
        Me.lblJob_JOB.Size = New System.Drawing.Size(60, 13)
        Me.lblJob_JOB.TabIndex = 25
        Me.lblJob_JOB.Text = "lblJob_JOB"
        '
        'livJob_IF
        '
        Me.livJob_IF.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Dateien})
        Me.livJob_IF.FullRowSelect = True
        Me.livJob_IF.GridLines = True
        Me.livJob_IF.Location = New System.Drawing.Point(52, 135)
        Me.livJob_IF.Name = "livJob_IF"
        Me.livJob_IF.Size = New System.Drawing.Size(500, 96)
        Me.livJob_IF.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.livJob_IF.TabIndex = 21
        Me.livJob_IF.UseCompatibleStateImageBehavior = False
        Me.livJob_IF.View = System.Windows.Forms.View.Details
        '
        'Dateien
        '
        Me.Dateien.Text = "Dateien"
        Me.Dateien.Width = 478
        '
        'chkJob_IF
        '
        Me.chkJob_IF.AutoSize = True
        Me.chkJob_IF.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkJob_IF.Location = New System.Drawing.Point(6, 135)
        Me.chkJob_IF.Name = "chkJob_IF"
        Me.chkJob_IF.Size = New System.Drawing.Size(40, 17)
        Me.chkJob_IF.TabIndex = 6
        Me.chkJob_IF.Text = "/IF"
        Me.chkJob_IF.UseVisualStyleBackColor = True
        '
        'chkJob_NODD
        '
        Me.chkJob_NODD.AutoSize = True
        Me.chkJob_NODD.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkJob_NODD.Location = New System.Drawing.Point(6, 112)
        Me.chkJob_NODD.Name = "chkJob_NODD"
        Me.chkJob_NODD.Size = New System.Drawing.Size(63, 17)
        Me.chkJob_NODD.TabIndex = 5
        Me.chkJob_NODD.Text = "/NODD"
        Me.chkJob_NODD.UseVisualStyleBackColor = True
        '
        'chkJob_NOSD
        '
        Me.chkJob_NOSD.AutoSize = True
        Me.chkJob_NOSD.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkJob_NOSD.Location = New System.Drawing.Point(6, 89)
        Me.chkJob_NOSD.Name = "chkJob_NOSD"
        Me.chkJob_NOSD.Size = New System.Drawing.Size(62, 17)
        Me.chkJob_NOSD.TabIndex = 4
        Me.chkJob_NOSD.Text = "/NOSD"
        Me.chkJob_NOSD.UseVisualStyleBackColor = True
        '
        'chkJob_QUIT
        '
        Me.chkJob_QUIT.AutoSize = True
        Me.chkJob_QUIT.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkJob_QUIT.Location = New System.Drawing.Point(6, 66)
        Me.chkJob_QUIT.Name = "chkJob_QUIT"
        Me.chkJob_QUIT.Size = New System.Drawing.Size(57, 17)
        Me.chkJob_QUIT.TabIndex = 3
        Me.chkJob_QUIT.Text = "/QUIT"
        Me.chkJob_QUIT.UseVisualStyleBackColor = True
        '
        'chkJob_SAVE
        '
        Me.chkJob_SAVE.AutoSize = True
        Me.chkJob_SAVE.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkJob_SAVE.Location = New System.Drawing.Point(6, 41)
        Me.chkJob_SAVE.Name = "chkJob_SAVE"
        Me.chkJob_SAVE.Size = New System.Drawing.Size(102, 17)
        Me.chkJob_SAVE.TabIndex = 2
        Me.chkJob_SAVE.Text = "/SAVE:jobname"
        Me.chkJob_SAVE.UseVisualStyleBackColor = True
        '
        'chkJob_JOB
        '
        Me.chkJob_JOB.AutoSize = True
        Me.chkJob_JOB.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkJob_JOB.Location = New System.Drawing.Point(6, 11)
        Me.chkJob_JOB.Name = "chkJob_JOB"
        Me.chkJob_JOB.Size = New System.Drawing.Size(94, 17)
        Me.chkJob_JOB.TabIndex = 1
        Me.chkJob_JOB.Text = "/JOB:jobname"
        Me.chkJob_JOB.UseVisualStyleBackColor = True
        '
        'btnJob_IF_Del
        '
        Me.btnJob_IF_Del.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnJob_IF_Del.Image = My.Resources.Resources.edittrash1
        Me.btnJob_IF_Del.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnJob_IF_Del.Location = New System.Drawing.Point(560, 175)
        Me.btnJob_IF_Del.Margin = New System.Windows.Forms.Padding(2)
        Me.btnJob_IF_Del.Name = "btnJob_IF_Del"
        Me.btnJob_IF_Del.Size = New System.Drawing.Size(24, 24)
        Me.btnJob_IF_Del.TabIndex = 24
        Me.btnJob_IF_Del.UseVisualStyleBackColor = True
        '
        'btnJob_IF_add
        '
        Me.btnJob_IF_add.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnJob_IF_add.Image = My.Resources.Resources.folder_open
        Me.btnJob_IF_add.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnJob_IF_add.Location = New System.Drawing.Point(560, 135)
        Me.btnJob_IF_add.Margin = New System.Windows.Forms.Padding(2)
        Me.btnJob_IF_add.Name = "btnJob_IF_add"
        Me.btnJob_IF_add.Size = New System.Drawing.Size(24, 24)
        Me.btnJob_IF_add.TabIndex = 22
        Me.btnJob_IF_add.UseVisualStyleBackColor = True
        '
        'btnJob_SAVE
        '
        Me.btnJob_SAVE.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnJob_SAVE.Image = My.Resources.Resources.filesave1
        Me.btnJob_SAVE.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnJob_SAVE.Location = New System.Drawing.Point(114, 36)
        Me.btnJob_SAVE.Name = "btnJob_SAVE"
        Me.btnJob_SAVE.Size = New System.Drawing.Size(24, 24)
        Me.btnJob_SAVE.TabIndex = 20
        Me.btnJob_SAVE.UseVisualStyleBackColor = True
        '
        'btnJob_JOB
        '
        Me.btnJob_JOB.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnJob_JOB.Image = My.Resources.Resources.folder_open
        Me.btnJob_JOB.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnJob_JOB.Location = New System.Drawing.Point(114, 6)
        Me.btnJob_JOB.Name = "btnJob_JOB"
        Me.btnJob_JOB.Size = New System.Drawing.Size(24, 24)
        Me.btnJob_JOB.TabIndex = 19
        Me.btnJob_JOB.UseVisualStyleBackColor = True
        '
        'txtBefehlszeile
        '
        Me.txtBefehlszeile.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBefehlszeile.Location = New System.Drawing.Point(40, 479)
        Me.txtBefehlszeile.Multiline = True
        Me.txtBefehlszeile.Name = "txtBefehlszeile"
        Me.txtBefehlszeile.ReadOnly = True
        Me.txtBefehlszeile.Size = New System.Drawing.Size(537, 46)
        Me.txtBefehlszeile.TabIndex = 8
        '
        'livFile
        '
        Me.livFile.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.livFile.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colDatei})
        Me.livFile.FullRowSelect = True
        Me.livFile.GridLines = True
        Me.livFile.Location = New System.Drawing.Point(574, 31)
        Me.livFile.Name = "livFile"
        Me.livFile.Size = New System.Drawing.Size(177, 127)
        Me.livFile.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.livFile.TabIndex = 10
        Me.livFile.UseCompatibleStateImageBehavior = False
        Me.livFile.View = System.Windows.Forms.View.Details
        '
        'colDatei
        '
        Me.colDatei.Text = "Datei(en)"
        Me.colDatei.Width = 155
        '
        'grpRCVersion
        '
        Me.grpRCVersion.Controls.Add(Me.radRCV_XP027)
        Me.grpRCVersion.Controls.Add(Me.radRCV_XP026)
        Me.grpRCVersion.Controls.Add(Me.radRCV_XP010)
        Me.grpRCVersion.Location = New System.Drawing.Point(12, 12)
        Me.grpRCVersion.Name = "grpRCVersion"
        Me.grpRCVersion.Size = New System.Drawing.Size(193, 41)
        Me.grpRCVersion.TabIndex = 0
        Me.grpRCVersion.TabStop = False
        Me.grpRCVersion.Text = "Robocopyversion auswählen"
        '
        'radRCV_XP027
        '
        Me.radRCV_XP027.AutoSize = True
        Me.radRCV_XP027.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.radRCV_XP027.Location = New System.Drawing.Point(132, 19)
        Me.radRCV_XP027.Name = "radRCV_XP027"
        Me.radRCV_XP027.Size = New System.Drawing.Size(57, 17)
        Me.radRCV_XP027.TabIndex = 2
        Me.radRCV_XP027.TabStop = True
        Me.radRCV_XP027.Text = "XP027"
        Me.radRCV_XP027.UseVisualStyleBackColor = True
        '
        'radRCV_XP026
        '
        Me.radRCV_XP026.AutoSize = True
        Me.radRCV_XP026.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.radRCV_XP026.Location = New System.Drawing.Point(69, 19)
        Me.radRCV_XP026.Name = "radRCV_XP026"
        Me.radRCV_XP026.Size = New System.Drawing.Size(57, 17)
        Me.radRCV_XP026.TabIndex = 1
        Me.radRCV_XP026.TabStop = True
        Me.radRCV_XP026.Text = "XP026"
        Me.radRCV_XP026.UseVisualStyleBackColor = True
        '
        'radRCV_XP010
        '
        Me.radRCV_XP010.AutoSize = True
        Me.radRCV_XP010.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.radRCV_XP010.Location = New System.Drawing.Point(6, 19)
        Me.radRCV_XP010.Name = "radRCV_XP010"
        Me.radRCV_XP010.Size = New System.Drawing.Size(57, 17)
        Me.radRCV_XP010.TabIndex = 0
        Me.radRCV_XP010.TabStop = True
        Me.radRCV_XP010.Text = "XP010"
        Me.radRCV_XP010.UseVisualStyleBackColor = True
        '
        'btnFileEdit
        '
        Me.btnFileEdit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnFileEdit.Image = My.Resources.Resources.edit
        Me.btnFileEdit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnFileEdit.Location = New System.Drawing.Point(756, 60)
        Me.btnFileEdit.Name = "btnFileEdit"
        Me.btnFileEdit.Size = New System.Drawing.Size(24, 24)
        Me.btnFileEdit.TabIndex = 8
        Me.btnFileEdit.UseVisualStyleBackColor = True
        '
        'btnFileLoeschen
        '
        Me.btnFileLoeschen.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnFileLoeschen.Image = My.Resources.Resources.edittrash1
        Me.btnFileLoeschen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnFileLoeschen.Location = New System.Drawing.Point(757, 103)
        Me.btnFileLoeschen.Margin = New System.Windows.Forms.Padding(2)
        Me.btnFileLoeschen.Name = "btnFileLoeschen"
        Me.btnFileLoeschen.Size = New System.Drawing.Size(24, 24)
        Me.btnFileLoeschen.TabIndex = 9
        Me.btnFileLoeschen.UseVisualStyleBackColor = True
        '
        'btnFileAnlegen
        '
        Me.btnFileAnlegen.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnFileAnlegen.Image = My.Resources.Resources.folder_open
        Me.btnFileAnlegen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnFileAnlegen.Location = New System.Drawing.Point(756, 31)
        Me.btnFileAnlegen.Margin = New System.Windows.Forms.Padding(2)
        Me.btnFileAnlegen.Name = "btnFileAnlegen"
        Me.btnFileAnlegen.Size = New System.Drawing.Size(24, 24)
        Me.btnFileAnlegen.TabIndex = 7
        Me.btnFileAnlegen.UseVisualStyleBackColor = True
        '
        'btnBefOptErz
        '
        Me.btnBefOptErz.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnBefOptErz.Image = My.Resources.Resources.accept
        Me.btnBefOptErz.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnBefOptErz.Location = New System.Drawing.Point(11, 476)
        Me.btnBefOptErz.Margin = New System.Windows.Forms.Padding(2)
        Me.btnBefOptErz.Name = "btnBefOptErz"
        Me.btnBefOptErz.Size = New System.Drawing.Size(24, 24)
        Me.btnBefOptErz.TabIndex = 12
        Me.btnBefOptErz.UseVisualStyleBackColor = True
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OK_Button.Image = My.Resources.Resources.apply
        Me.OK_Button.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.OK_Button.Location = New System.Drawing.Point(583, 479)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(95, 44)
        Me.OK_Button.TabIndex = 13
        '
        'btnZielOrdner
        '
        Me.btnZielOrdner.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnZielOrdner.Image = My.Resources.Resources.folder_open
        Me.btnZielOrdner.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnZielOrdner.Location = New System.Drawing.Point(544, 86)
        Me.btnZielOrdner.Name = "btnZielOrdner"
        Me.btnZielOrdner.Size = New System.Drawing.Size(24, 24)
        Me.btnZielOrdner.TabIndex = 4
        Me.btnZielOrdner.UseVisualStyleBackColor = True
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Image = My.Resources.Resources.button_cancel
        Me.Cancel_Button.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Cancel_Button.Location = New System.Drawing.Point(684, 479)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(96, 44)
        Me.Cancel_Button.TabIndex = 14
        '
        'btnQuellOrdner
        '
        Me.btnQuellOrdner.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnQuellOrdner.Image = My.Resources.Resources.folder_open
        Me.btnQuellOrdner.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnQuellOrdner.Location = New System.Drawing.Point(544, 56)
        Me.btnQuellOrdner.Name = "btnQuellOrdner"
        Me.btnQuellOrdner.Size = New System.Drawing.Size(24, 24)
        Me.btnQuellOrdner.TabIndex = 2
        Me.btnQuellOrdner.UseVisualStyleBackColor = True
        '
        'lblAuftragsID
        '
        Me.lblAuftragsID.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblAuftragsID.Enabled = False
        Me.lblAuftragsID.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAuftragsID.Location = New System.Drawing.Point(265, 9)
        Me.lblAuftragsID.Name = "lblAuftragsID"
        Me.lblAuftragsID.Size = New System.Drawing.Size(515, 13)
        Me.lblAuftragsID.TabIndex = 14
        Me.lblAuftragsID.Text = "AuftragsID:"
        Me.lblAuftragsID.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkZielAnlegen
        '
        Me.chkZielAnlegen.AutoSize = True
        Me.chkZielAnlegen.Checked = True
        Me.chkZielAnlegen.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkZielAnlegen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkZielAnlegen.Location = New System.Drawing.Point(82, 115)
        Me.chkZielAnlegen.Name = "chkZielAnlegen"
        Me.chkZielAnlegen.Size = New System.Drawing.Size(261, 17)
        Me.chkZielAnlegen.TabIndex = 5
        Me.chkZielAnlegen.Text = "bei Nichtexistenz Zielordner versuchen anzulegen"
        Me.chkZielAnlegen.UseVisualStyleBackColor = True
        '
        'frm02RobocopyAuftragsEditor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(792, 535)
        Me.Controls.Add(Me.chkZielAnlegen)
        Me.Controls.Add(Me.btnFileEdit)
        Me.Controls.Add(Me.livFile)
        Me.Controls.Add(Me.btnFileLoeschen)
        Me.Controls.Add(Me.lblAuftragsID)
        Me.Controls.Add(Me.btnFileAnlegen)
        Me.Controls.Add(Me.grpRCVersion)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.txtBefehlszeile)
        Me.Controls.Add(Me.txtZielordner)
        Me.Controls.Add(Me.btnBefOptErz)
        Me.Controls.Add(Me.btnZielOrdner)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.txtQuellordner)
        Me.Controls.Add(Label2)
        Me.Controls.Add(Me.btnQuellOrdner)
        Me.Controls.Add(Label3)
        Me.Controls.Add(lblBemerkung)
        Me.Controls.Add(Me.txtBemerkung)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpButton = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm02RobocopyAuftragsEditor"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = " RoboCopyAuftrag"
        Me.cms02PlatzhalterZiel.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.tabCopyOptions.ResumeLayout(False)
        Me.grpOther.ResumeLayout(False)
        Me.grpOther.PerformLayout()
        CType(Me.numCOO_MT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpInterPacketGap.ResumeLayout(False)
        Me.grpInterPacketGap.PerformLayout()
        CType(Me.numIPG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpRunHours.ResumeLayout(False)
        Me.grpRunHours.PerformLayout()
        Me.grpMONitor.ResumeLayout(False)
        Me.grpMONitor.PerformLayout()
        CType(Me.numMonitorMOT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numMonitorMON, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpAttributes.ResumeLayout(False)
        Me.grpAttEncrypted.ResumeLayout(False)
        Me.grpAttEncrypted.PerformLayout()
        Me.grpAttCompressed.ResumeLayout(False)
        Me.grpAttCompressed.PerformLayout()
        Me.grpAttributR.ResumeLayout(False)
        Me.grpAttributR.PerformLayout()
        Me.grpAttributH.ResumeLayout(False)
        Me.grpAttributH.PerformLayout()
        Me.grpAttributS.ResumeLayout(False)
        Me.grpAttributS.PerformLayout()
        Me.grpAttributN.ResumeLayout(False)
        Me.grpAttributN.PerformLayout()
        Me.grpAttributT.ResumeLayout(False)
        Me.grpAttributT.PerformLayout()
        Me.grpAttributA.ResumeLayout(False)
        Me.grpAttributA.PerformLayout()
        Me.grpTyp.ResumeLayout(False)
        Me.grpTyp.PerformLayout()
        CType(Me.numTypLEVn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpDaten.ResumeLayout(False)
        Me.grpDaten.PerformLayout()
        Me.grpModus.ResumeLayout(False)
        Me.grpModus.PerformLayout()
        Me.grpBewegen.ResumeLayout(False)
        Me.grpBewegen.PerformLayout()
        Me.tabFileSelectionOptions.ResumeLayout(False)
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.grpKlassifizierung.ResumeLayout(False)
        Me.grpKlassifizierung.PerformLayout()
        Me.grpAttribute.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.grpArchive.ResumeLayout(False)
        Me.grpArchive.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.tabBlackList.ResumeLayout(False)
        Me.tabBlackList.PerformLayout()
        CType(Me.numBL_MAXLAD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numBL_MINLAD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numBL_MAXAGE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numBL_MINAGE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numBL_MAX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numBL_MIN, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabRetryOptions.ResumeLayout(False)
        Me.tabRetryOptions.PerformLayout()
        CType(Me.numVersucheWn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numVersucheRn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabLog.ResumeLayout(False)
        Me.tabLog.PerformLayout()
        Me.grpYARCGUISpezifisch.ResumeLayout(False)
        Me.grpYARCGUISpezifisch.PerformLayout()
        Me.grpBericht.ResumeLayout(False)
        Me.grpBericht.PerformLayout()
        Me.cms00PlatzhalterOrdner.ResumeLayout(False)
        Me.cms01PlatzhalterDatei.ResumeLayout(False)
        Me.tabJobOptions.ResumeLayout(False)
        Me.tabJobOptions.PerformLayout()
        Me.grpRCVersion.ResumeLayout(False)
        Me.grpRCVersion.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
