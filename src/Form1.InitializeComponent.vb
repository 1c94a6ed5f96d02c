Imports System.ComponentModel
Imports System.Threading
Imports System.IO
Imports Oracle.ManagedDataAccess.Client

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " VB.NET  Form Designer Generated Code "

    '  Note: The following procedure is required by the Windows Form Designer
    '  It can be modified using the Windows Form Designer.  
    '  Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.gbDBConnection = New System.Windows.Forms.GroupBox()
        Me.btnDBConnect = New System.Windows.Forms.Button()
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.label5 = New System.Windows.Forms.Label()
        Me.txtUsername = New System.Windows.Forms.TextBox()
        Me.label4 = New System.Windows.Forms.Label()
        Me.txtServiceName = New System.Windows.Forms.TextBox()
        Me.label3 = New System.Windows.Forms.Label()
        Me.txtPortNumber = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtHostName = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Timer01 = New System.Windows.Forms.Timer(Me.components)
        Me.gbMiscSettings = New System.Windows.Forms.GroupBox()
        Me.chkShutdownProc = New System.Windows.Forms.CheckBox()
        Me.chkInitProc = New System.Windows.Forms.CheckBox()
        Me.chkHeatBeatProc = New System.Windows.Forms.CheckBox()
        Me.chkAlarmProc = New System.Windows.Forms.CheckBox()
        Me.txtShutdownProc = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txtInitProc = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.txtHeartBeatProc = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txtAlarmProc = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txtSamplingProc = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.numHearBeatIntv = New System.Windows.Forms.NumericUpDown()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.HeartBeatTimer = New System.Windows.Forms.Timer(Me.components)
        Me.btnStopAll = New System.Windows.Forms.Button()
        Me.Timer02 = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.gbHiokiConnection02 = New System.Windows.Forms.GroupBox()
        Me.txtHiokiId02 = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtConnStatus02 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtIP02 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.btnHiokiConnect02 = New System.Windows.Forms.Button()
        Me.btnDC02 = New System.Windows.Forms.Button()
        Me.txtPort02 = New System.Windows.Forms.TextBox()
        Me.gbCommandSection02 = New System.Windows.Forms.GroupBox()
        Me.chkLog02 = New System.Windows.Forms.CheckBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtunit02 = New System.Windows.Forms.TextBox()
        Me.txtStatus02 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtDataNum02 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtChanelNum02 = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.txtInterval02 = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.btnStop02 = New System.Windows.Forms.Button()
        Me.btnStart02 = New System.Windows.Forms.Button()
        Me.gbResult02 = New System.Windows.Forms.GroupBox()
        Me.txtResult02 = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.gbHiokiConnection01 = New System.Windows.Forms.GroupBox()
        Me.txtHiokiId01 = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtConnStatus01 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtIP01 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnHiokiConnect01 = New System.Windows.Forms.Button()
        Me.btnDC01 = New System.Windows.Forms.Button()
        Me.txtPort01 = New System.Windows.Forms.TextBox()
        Me.gbCommandSection01 = New System.Windows.Forms.GroupBox()
        Me.chkLog01 = New System.Windows.Forms.CheckBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtunit01 = New System.Windows.Forms.TextBox()
        Me.txtStatus01 = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtDataNum01 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtChanelNum01 = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtInterval01 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.btnStop01 = New System.Windows.Forms.Button()
        Me.btnStart01 = New System.Windows.Forms.Button()
        Me.gbResult01 = New System.Windows.Forms.GroupBox()
        Me.txtResult01 = New System.Windows.Forms.TextBox()
        Me.GropBox99 = New System.Windows.Forms.GroupBox()
        Me.gbHiokiConnection04 = New System.Windows.Forms.GroupBox()
        Me.txtHiokiId04 = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.txtConnStatus04 = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.txtIP04 = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.btnHiokiConnect04 = New System.Windows.Forms.Button()
        Me.btnDC04 = New System.Windows.Forms.Button()
        Me.txtPort04 = New System.Windows.Forms.TextBox()
        Me.gbCommandSection04 = New System.Windows.Forms.GroupBox()
        Me.chkLog04 = New System.Windows.Forms.CheckBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.txtunit04 = New System.Windows.Forms.TextBox()
        Me.txtStatus04 = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.txtDataNum04 = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.txtChanelNum04 = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.txtInterval04 = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.btnStop04 = New System.Windows.Forms.Button()
        Me.btnStart04 = New System.Windows.Forms.Button()
        Me.gbResult04 = New System.Windows.Forms.GroupBox()
        Me.txtResult04 = New System.Windows.Forms.TextBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.gbHiokiConnection03 = New System.Windows.Forms.GroupBox()
        Me.txtHiokiId03 = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.txtConnStatus03 = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.txtIP03 = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.btnHiokiConnect03 = New System.Windows.Forms.Button()
        Me.btnDC03 = New System.Windows.Forms.Button()
        Me.txtPort03 = New System.Windows.Forms.TextBox()
        Me.gbCommandSection03 = New System.Windows.Forms.GroupBox()
        Me.chkLog03 = New System.Windows.Forms.CheckBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.txtunit03 = New System.Windows.Forms.TextBox()
        Me.txtStatus03 = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.txtDataNum03 = New System.Windows.Forms.TextBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.txtChanelNum03 = New System.Windows.Forms.TextBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.txtInterval03 = New System.Windows.Forms.TextBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.btnStop03 = New System.Windows.Forms.Button()
        Me.btnStart03 = New System.Windows.Forms.Button()
        Me.gbResult03 = New System.Windows.Forms.GroupBox()
        Me.txtResult03 = New System.Windows.Forms.TextBox()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.gbHiokiConnection08 = New System.Windows.Forms.GroupBox()
        Me.txtHiokiId08 = New System.Windows.Forms.TextBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.txtConnStatus08 = New System.Windows.Forms.TextBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.txtIP08 = New System.Windows.Forms.TextBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.btnHiokiConnect08 = New System.Windows.Forms.Button()
        Me.btnDC08 = New System.Windows.Forms.Button()
        Me.txtPort08 = New System.Windows.Forms.TextBox()
        Me.gbCommandSection08 = New System.Windows.Forms.GroupBox()
        Me.chkLog08 = New System.Windows.Forms.CheckBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.txtunit08 = New System.Windows.Forms.TextBox()
        Me.txtStatus08 = New System.Windows.Forms.TextBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.txtDataNum08 = New System.Windows.Forms.TextBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.txtChanelNum08 = New System.Windows.Forms.TextBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.txtInterval08 = New System.Windows.Forms.TextBox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.btnStop08 = New System.Windows.Forms.Button()
        Me.btnStart08 = New System.Windows.Forms.Button()
        Me.gbResult08 = New System.Windows.Forms.GroupBox()
        Me.txtResult08 = New System.Windows.Forms.TextBox()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.gbHiokiConnection06 = New System.Windows.Forms.GroupBox()
        Me.txtHiokiId06 = New System.Windows.Forms.TextBox()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.txtConnStatus06 = New System.Windows.Forms.TextBox()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.txtIP06 = New System.Windows.Forms.TextBox()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.btnHiokiConnect06 = New System.Windows.Forms.Button()
        Me.btnDC06 = New System.Windows.Forms.Button()
        Me.txtPort06 = New System.Windows.Forms.TextBox()
        Me.gbCommandSection06 = New System.Windows.Forms.GroupBox()
        Me.chkLog06 = New System.Windows.Forms.CheckBox()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.txtunit06 = New System.Windows.Forms.TextBox()
        Me.txtStatus06 = New System.Windows.Forms.TextBox()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.txtDataNum06 = New System.Windows.Forms.TextBox()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.txtChanelNum06 = New System.Windows.Forms.TextBox()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.txtInterval06 = New System.Windows.Forms.TextBox()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.btnStop06 = New System.Windows.Forms.Button()
        Me.btnStart06 = New System.Windows.Forms.Button()
        Me.gbResult06 = New System.Windows.Forms.GroupBox()
        Me.txtResult06 = New System.Windows.Forms.TextBox()
        Me.GroupBox19 = New System.Windows.Forms.GroupBox()
        Me.gbHiokiConnection07 = New System.Windows.Forms.GroupBox()
        Me.txtHiokiId07 = New System.Windows.Forms.TextBox()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.txtConnStatus07 = New System.Windows.Forms.TextBox()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.txtIP07 = New System.Windows.Forms.TextBox()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.btnHiokiConnect07 = New System.Windows.Forms.Button()
        Me.btnDC07 = New System.Windows.Forms.Button()
        Me.txtPort07 = New System.Windows.Forms.TextBox()
        Me.gbCommandSection07 = New System.Windows.Forms.GroupBox()
        Me.chkLog07 = New System.Windows.Forms.CheckBox()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.txtunit07 = New System.Windows.Forms.TextBox()
        Me.txtStatus07 = New System.Windows.Forms.TextBox()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.txtDataNum07 = New System.Windows.Forms.TextBox()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.txtChanelNum07 = New System.Windows.Forms.TextBox()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.txtInterval07 = New System.Windows.Forms.TextBox()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.btnStop07 = New System.Windows.Forms.Button()
        Me.btnStart07 = New System.Windows.Forms.Button()
        Me.gbResult07 = New System.Windows.Forms.GroupBox()
        Me.txtResult07 = New System.Windows.Forms.TextBox()
        Me.GroupBox23 = New System.Windows.Forms.GroupBox()
        Me.gbHiokiConnection05 = New System.Windows.Forms.GroupBox()
        Me.txtHiokiId05 = New System.Windows.Forms.TextBox()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.txtConnStatus05 = New System.Windows.Forms.TextBox()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.txtIP05 = New System.Windows.Forms.TextBox()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.btnHiokiConnect05 = New System.Windows.Forms.Button()
        Me.btnDC05 = New System.Windows.Forms.Button()
        Me.txtPort05 = New System.Windows.Forms.TextBox()
        Me.gbCommandSection05 = New System.Windows.Forms.GroupBox()
        Me.chkLog05 = New System.Windows.Forms.CheckBox()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.txtunit05 = New System.Windows.Forms.TextBox()
        Me.txtStatus05 = New System.Windows.Forms.TextBox()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.txtDataNum05 = New System.Windows.Forms.TextBox()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.txtChanelNum05 = New System.Windows.Forms.TextBox()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.txtInterval05 = New System.Windows.Forms.TextBox()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.btnStop05 = New System.Windows.Forms.Button()
        Me.btnStart05 = New System.Windows.Forms.Button()
        Me.gbResult05 = New System.Windows.Forms.GroupBox()
        Me.txtResult05 = New System.Windows.Forms.TextBox()
        Me.Timer03 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer04 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer05 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer06 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer07 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer08 = New System.Windows.Forms.Timer(Me.components)
        Me.Label100 = New System.Windows.Forms.Label()
        Me.txtComputerName = New System.Windows.Forms.TextBox()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.txtLicenseStatus = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.btnLogFilePath = New System.Windows.Forms.Button()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.txtLogPath = New System.Windows.Forms.TextBox()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.StopAllTimer = New System.Windows.Forms.Timer(Me.components)
        Me.gbEmail = New System.Windows.Forms.GroupBox()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.txtEmail = New System.Windows.Forms.TextBox()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.txtEmailPassword = New System.Windows.Forms.TextBox()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.txtSMTP = New System.Windows.Forms.TextBox()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.txtEmailPort = New System.Windows.Forms.TextBox()
        Me.gbDBConnection.SuspendLayout()
        Me.gbMiscSettings.SuspendLayout()
        CType(Me.numHearBeatIntv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.gbHiokiConnection02.SuspendLayout()
        Me.gbCommandSection02.SuspendLayout()
        Me.gbResult02.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.gbHiokiConnection01.SuspendLayout()
        Me.gbCommandSection01.SuspendLayout()
        Me.gbResult01.SuspendLayout()
        Me.GropBox99.SuspendLayout()
        Me.gbHiokiConnection04.SuspendLayout()
        Me.gbCommandSection04.SuspendLayout()
        Me.gbResult04.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.gbHiokiConnection03.SuspendLayout()
        Me.gbCommandSection03.SuspendLayout()
        Me.gbResult03.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.gbHiokiConnection08.SuspendLayout()
        Me.gbCommandSection08.SuspendLayout()
        Me.gbResult08.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.gbHiokiConnection06.SuspendLayout()
        Me.gbCommandSection06.SuspendLayout()
        Me.gbResult06.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.gbHiokiConnection07.SuspendLayout()
        Me.gbCommandSection07.SuspendLayout()
        Me.gbResult07.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        Me.gbHiokiConnection05.SuspendLayout()
        Me.gbCommandSection05.SuspendLayout()
        Me.gbResult05.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.gbEmail.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbDBConnection
        '
        Me.gbDBConnection.Controls.Add(Me.btnDBConnect)
        Me.gbDBConnection.Controls.Add(Me.txtPassword)
        Me.gbDBConnection.Controls.Add(Me.label5)
        Me.gbDBConnection.Controls.Add(Me.txtUsername)
        Me.gbDBConnection.Controls.Add(Me.label4)
        Me.gbDBConnection.Controls.Add(Me.txtServiceName)
        Me.gbDBConnection.Controls.Add(Me.label3)
        Me.gbDBConnection.Controls.Add(Me.txtPortNumber)
        Me.gbDBConnection.Controls.Add(Me.Label6)
        Me.gbDBConnection.Controls.Add(Me.txtHostName)
        Me.gbDBConnection.Controls.Add(Me.Label7)
        Me.gbDBConnection.Location = New System.Drawing.Point(12, 13)
        Me.gbDBConnection.Name = "gbDBConnection"
        Me.gbDBConnection.Size = New System.Drawing.Size(428, 190)
        Me.gbDBConnection.TabIndex = 13
        Me.gbDBConnection.TabStop = False
        Me.gbDBConnection.Text = "Database Connection"
        '
        'btnDBConnect
        '
        Me.btnDBConnect.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnDBConnect.Location = New System.Drawing.Point(336, 148)
        Me.btnDBConnect.Name = "btnDBConnect"
        Me.btnDBConnect.Size = New System.Drawing.Size(75, 30)
        Me.btnDBConnect.TabIndex = 6
        Me.btnDBConnect.Text = "Connect"
        Me.btnDBConnect.UseVisualStyleBackColor = True
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(195, 122)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.Size = New System.Drawing.Size(216, 20)
        Me.txtPassword.TabIndex = 5
        Me.txtPassword.UseSystemPasswordChar = True
        '
        'label5
        '
        Me.label5.AutoSize = True
        Me.label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.label5.Location = New System.Drawing.Point(12, 125)
        Me.label5.Name = "label5"
        Me.label5.Size = New System.Drawing.Size(56, 13)
        Me.label5.TabIndex = 8
        Me.label5.Text = "Password:"
        '
        'txtUsername
        '
        Me.txtUsername.Location = New System.Drawing.Point(195, 96)
        Me.txtUsername.Name = "txtUsername"
        Me.txtUsername.Size = New System.Drawing.Size(216, 20)
        Me.txtUsername.TabIndex = 4
        '
        'label4
        '
        Me.label4.AutoSize = True
        Me.label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.label4.Location = New System.Drawing.Point(12, 99)
        Me.label4.Name = "label4"
        Me.label4.Size = New System.Drawing.Size(61, 13)
        Me.label4.TabIndex = 6
        Me.label4.Text = "User name:"
        '
        'txtServiceName
        '
        Me.txtServiceName.Location = New System.Drawing.Point(195, 70)
        Me.txtServiceName.Name = "txtServiceName"
        Me.txtServiceName.Size = New System.Drawing.Size(216, 20)
        Me.txtServiceName.TabIndex = 3
        '
        'label3
        '
        Me.label3.AutoSize = True
        Me.label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.label3.Location = New System.Drawing.Point(11, 73)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(178, 13)
        Me.label3.TabIndex = 4
        Me.label3.Text = "Database service name (e.g ORCL):"
        '
        'txtPortNumber
        '
        Me.txtPortNumber.Location = New System.Drawing.Point(195, 44)
        Me.txtPortNumber.Name = "txtPortNumber"
        Me.txtPortNumber.Size = New System.Drawing.Size(66, 20)
        Me.txtPortNumber.TabIndex = 2
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(12, 47)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(67, 13)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Port number:"
        '
        'txtHostName
        '
        Me.txtHostName.Location = New System.Drawing.Point(195, 18)
        Me.txtHostName.Name = "txtHostName"
        Me.txtHostName.Size = New System.Drawing.Size(216, 20)
        Me.txtHostName.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(11, 21)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(108, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Database host name:"
        '
        'gbMiscSettings
        '
        Me.gbMiscSettings.Controls.Add(Me.chkShutdownProc)
        Me.gbMiscSettings.Controls.Add(Me.chkInitProc)
        Me.gbMiscSettings.Controls.Add(Me.chkHeatBeatProc)
        Me.gbMiscSettings.Controls.Add(Me.chkAlarmProc)
        Me.gbMiscSettings.Controls.Add(Me.txtShutdownProc)
        Me.gbMiscSettings.Controls.Add(Me.Label29)
        Me.gbMiscSettings.Controls.Add(Me.txtInitProc)
        Me.gbMiscSettings.Controls.Add(Me.Label28)
        Me.gbMiscSettings.Controls.Add(Me.txtHeartBeatProc)
        Me.gbMiscSettings.Controls.Add(Me.Label27)
        Me.gbMiscSettings.Controls.Add(Me.txtAlarmProc)
        Me.gbMiscSettings.Controls.Add(Me.Label26)
        Me.gbMiscSettings.Controls.Add(Me.txtSamplingProc)
        Me.gbMiscSettings.Controls.Add(Me.Label25)
        Me.gbMiscSettings.Controls.Add(Me.numHearBeatIntv)
        Me.gbMiscSettings.Controls.Add(Me.Label24)
        Me.gbMiscSettings.Location = New System.Drawing.Point(473, 13)
        Me.gbMiscSettings.Name = "gbMiscSettings"
        Me.gbMiscSettings.Size = New System.Drawing.Size(447, 190)
        Me.gbMiscSettings.TabIndex = 20
        Me.gbMiscSettings.TabStop = False
        Me.gbMiscSettings.Text = "Misc Settings"
        '
        'chkShutdownProc
        '
        Me.chkShutdownProc.AutoSize = True
        Me.chkShutdownProc.Location = New System.Drawing.Point(204, 156)
        Me.chkShutdownProc.Name = "chkShutdownProc"
        Me.chkShutdownProc.Size = New System.Drawing.Size(15, 14)
        Me.chkShutdownProc.TabIndex = 16
        Me.chkShutdownProc.UseVisualStyleBackColor = True
        '
        'chkInitProc
        '
        Me.chkInitProc.AutoSize = True
        Me.chkInitProc.Location = New System.Drawing.Point(204, 129)
        Me.chkInitProc.Name = "chkInitProc"
        Me.chkInitProc.Size = New System.Drawing.Size(15, 14)
        Me.chkInitProc.TabIndex = 15
        Me.chkInitProc.UseVisualStyleBackColor = True
        '
        'chkHeatBeatProc
        '
        Me.chkHeatBeatProc.AutoSize = True
        Me.chkHeatBeatProc.Location = New System.Drawing.Point(204, 103)
        Me.chkHeatBeatProc.Name = "chkHeatBeatProc"
        Me.chkHeatBeatProc.Size = New System.Drawing.Size(15, 14)
        Me.chkHeatBeatProc.TabIndex = 14
        Me.chkHeatBeatProc.UseVisualStyleBackColor = True
        '
        'chkAlarmProc
        '
        Me.chkAlarmProc.AutoSize = True
        Me.chkAlarmProc.Location = New System.Drawing.Point(204, 78)
        Me.chkAlarmProc.Name = "chkAlarmProc"
        Me.chkAlarmProc.Size = New System.Drawing.Size(15, 14)
        Me.chkAlarmProc.TabIndex = 13
        Me.chkAlarmProc.UseVisualStyleBackColor = True
        '
        'txtShutdownProc
        '
        Me.txtShutdownProc.Enabled = False
        Me.txtShutdownProc.Location = New System.Drawing.Point(225, 154)
        Me.txtShutdownProc.Name = "txtShutdownProc"
        Me.txtShutdownProc.Size = New System.Drawing.Size(196, 20)
        Me.txtShutdownProc.TabIndex = 11
        Me.txtShutdownProc.Text = "PR_CCMR_SHUTDOWN"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(19, 157)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(138, 13)
        Me.Label29.TabIndex = 10
        Me.Label29.Text = "Shutdown Procedure Name"
        '
        'txtInitProc
        '
        Me.txtInitProc.Enabled = False
        Me.txtInitProc.Location = New System.Drawing.Point(225, 126)
        Me.txtInitProc.Name = "txtInitProc"
        Me.txtInitProc.Size = New System.Drawing.Size(196, 20)
        Me.txtInitProc.TabIndex = 9
        Me.txtInitProc.Text = "PR_CCMR_INIT"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(19, 129)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(104, 13)
        Me.Label28.TabIndex = 8
        Me.Label28.Text = "Init Procedure Name"
        '
        'txtHeartBeatProc
        '
        Me.txtHeartBeatProc.Enabled = False
        Me.txtHeartBeatProc.Location = New System.Drawing.Point(225, 100)
        Me.txtHeartBeatProc.Name = "txtHeartBeatProc"
        Me.txtHeartBeatProc.Size = New System.Drawing.Size(196, 20)
        Me.txtHeartBeatProc.TabIndex = 7
        Me.txtHeartBeatProc.Text = "PR_CCMR_HEARTBEAT"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(19, 103)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(141, 13)
        Me.Label27.TabIndex = 6
        Me.Label27.Text = "Heart Beat Procedure Name"
        '
        'txtAlarmProc
        '
        Me.txtAlarmProc.Enabled = False
        Me.txtAlarmProc.Location = New System.Drawing.Point(225, 74)
        Me.txtAlarmProc.Name = "txtAlarmProc"
        Me.txtAlarmProc.Size = New System.Drawing.Size(196, 20)
        Me.txtAlarmProc.TabIndex = 5
        Me.txtAlarmProc.Text = "PR_SEND_ALARM"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(19, 77)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(116, 13)
        Me.Label26.TabIndex = 4
        Me.Label26.Text = "Alarm Procedure Name"
        '
        'txtSamplingProc
        '
        Me.txtSamplingProc.Location = New System.Drawing.Point(225, 50)
        Me.txtSamplingProc.Name = "txtSamplingProc"
        Me.txtSamplingProc.Size = New System.Drawing.Size(196, 20)
        Me.txtSamplingProc.TabIndex = 3
        Me.txtSamplingProc.Text = "PR_SEND_VALUE"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(19, 53)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(133, 13)
        Me.Label25.TabIndex = 2
        Me.Label25.Text = "Sampling Procedure Name"
        '
        'numHearBeatIntv
        '
        Me.numHearBeatIntv.Location = New System.Drawing.Point(225, 22)
        Me.numHearBeatIntv.Name = "numHearBeatIntv"
        Me.numHearBeatIntv.Size = New System.Drawing.Size(69, 20)
        Me.numHearBeatIntv.TabIndex = 1
        Me.numHearBeatIntv.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(19, 24)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(122, 13)
        Me.Label24.TabIndex = 0
        Me.Label24.Text = "Heart Beat Interval (Min)"
        '
        'btnStopAll
        '
        Me.btnStopAll.Enabled = False
        Me.btnStopAll.Location = New System.Drawing.Point(1352, 16)
        Me.btnStopAll.Name = "btnStopAll"
        Me.btnStopAll.Size = New System.Drawing.Size(130, 49)
        Me.btnStopAll.TabIndex = 21
        Me.btnStopAll.Text = "Stop All"
        Me.btnStopAll.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.gbHiokiConnection02)
        Me.GroupBox2.Controls.Add(Me.gbCommandSection02)
        Me.GroupBox2.Controls.Add(Me.gbResult02)
        Me.GroupBox2.Location = New System.Drawing.Point(762, 209)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(731, 331)
        Me.GroupBox2.TabIndex = 23
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Hioki 2"
        '
        'gbHiokiConnection02
        '
        Me.gbHiokiConnection02.Controls.Add(Me.txtHiokiId02)
        Me.gbHiokiConnection02.Controls.Add(Me.Label33)
        Me.gbHiokiConnection02.Controls.Add(Me.Label8)
        Me.gbHiokiConnection02.Controls.Add(Me.txtConnStatus02)
        Me.gbHiokiConnection02.Controls.Add(Me.Label9)
        Me.gbHiokiConnection02.Controls.Add(Me.txtIP02)
        Me.gbHiokiConnection02.Controls.Add(Me.Label10)
        Me.gbHiokiConnection02.Controls.Add(Me.btnHiokiConnect02)
        Me.gbHiokiConnection02.Controls.Add(Me.btnDC02)
        Me.gbHiokiConnection02.Controls.Add(Me.txtPort02)
        Me.gbHiokiConnection02.Location = New System.Drawing.Point(14, 25)
        Me.gbHiokiConnection02.Name = "gbHiokiConnection02"
        Me.gbHiokiConnection02.Size = New System.Drawing.Size(323, 189)
        Me.gbHiokiConnection02.TabIndex = 9
        Me.gbHiokiConnection02.TabStop = False
        Me.gbHiokiConnection02.Text = "Hioki Connection"
        '
        'txtHiokiId02
        '
        Me.txtHiokiId02.Location = New System.Drawing.Point(125, 29)
        Me.txtHiokiId02.Name = "txtHiokiId02"
        Me.txtHiokiId02.Size = New System.Drawing.Size(169, 20)
        Me.txtHiokiId02.TabIndex = 16
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(22, 29)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(86, 13)
        Me.Label33.TabIndex = 15
        Me.Label33.Text = "Hioki Id(Number)"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(22, 108)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(97, 13)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Connection Status:"
        '
        'txtConnStatus02
        '
        Me.txtConnStatus02.BackColor = System.Drawing.SystemColors.Window
        Me.txtConnStatus02.Location = New System.Drawing.Point(125, 105)
        Me.txtConnStatus02.Name = "txtConnStatus02"
        Me.txtConnStatus02.ReadOnly = True
        Me.txtConnStatus02.Size = New System.Drawing.Size(169, 20)
        Me.txtConnStatus02.TabIndex = 13
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(22, 82)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(46, 13)
        Me.Label9.TabIndex = 11
        Me.Label9.Text = "Port No:"
        '
        'txtIP02
        '
        Me.txtIP02.Location = New System.Drawing.Point(125, 53)
        Me.txtIP02.Name = "txtIP02"
        Me.txtIP02.Size = New System.Drawing.Size(169, 20)
        Me.txtIP02.TabIndex = 2
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(22, 53)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(61, 13)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "IP Address:"
        '
        'btnHiokiConnect02
        '
        Me.btnHiokiConnect02.Location = New System.Drawing.Point(25, 142)
        Me.btnHiokiConnect02.Name = "btnHiokiConnect02"
        Me.btnHiokiConnect02.Size = New System.Drawing.Size(130, 30)
        Me.btnHiokiConnect02.TabIndex = 5
        Me.btnHiokiConnect02.Text = "Connect"
        Me.btnHiokiConnect02.UseVisualStyleBackColor = True
        '
        'btnDC02
        '
        Me.btnDC02.Enabled = False
        Me.btnDC02.Location = New System.Drawing.Point(164, 142)
        Me.btnDC02.Name = "btnDC02"
        Me.btnDC02.Size = New System.Drawing.Size(130, 30)
        Me.btnDC02.TabIndex = 6
        Me.btnDC02.Text = "Disconnect"
        Me.btnDC02.UseVisualStyleBackColor = True
        '
        'txtPort02
        '
        Me.txtPort02.BackColor = System.Drawing.SystemColors.Window
        Me.txtPort02.Location = New System.Drawing.Point(125, 79)
        Me.txtPort02.Name = "txtPort02"
        Me.txtPort02.Size = New System.Drawing.Size(169, 20)
        Me.txtPort02.TabIndex = 8
        '
        'gbCommandSection02
        '
        Me.gbCommandSection02.Controls.Add(Me.chkLog02)
        Me.gbCommandSection02.Controls.Add(Me.Label11)
        Me.gbCommandSection02.Controls.Add(Me.txtunit02)
        Me.gbCommandSection02.Controls.Add(Me.txtStatus02)
        Me.gbCommandSection02.Controls.Add(Me.Label13)
        Me.gbCommandSection02.Controls.Add(Me.txtDataNum02)
        Me.gbCommandSection02.Controls.Add(Me.Label14)
        Me.gbCommandSection02.Controls.Add(Me.Label15)
        Me.gbCommandSection02.Controls.Add(Me.Label16)
        Me.gbCommandSection02.Controls.Add(Me.txtChanelNum02)
        Me.gbCommandSection02.Controls.Add(Me.Label30)
        Me.gbCommandSection02.Controls.Add(Me.txtInterval02)
        Me.gbCommandSection02.Controls.Add(Me.Label31)
        Me.gbCommandSection02.Controls.Add(Me.btnStop02)
        Me.gbCommandSection02.Controls.Add(Me.btnStart02)
        Me.gbCommandSection02.Location = New System.Drawing.Point(343, 26)
        Me.gbCommandSection02.Name = "gbCommandSection02"
        Me.gbCommandSection02.Size = New System.Drawing.Size(374, 189)
        Me.gbCommandSection02.TabIndex = 12
        Me.gbCommandSection02.TabStop = False
        Me.gbCommandSection02.Text = "Hioki Command"
        '
        'chkLog02
        '
        Me.chkLog02.AutoSize = True
        Me.chkLog02.Location = New System.Drawing.Point(276, 31)
        Me.chkLog02.Name = "chkLog02"
        Me.chkLog02.Size = New System.Drawing.Size(79, 17)
        Me.chkLog02.TabIndex = 38
        Me.chkLog02.Text = "Collect Log"
        Me.chkLog02.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(35, 57)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(31, 13)
        Me.Label11.TabIndex = 36
        Me.Label11.Text = "Units"
        '
        'txtunit02
        '
        Me.txtunit02.Location = New System.Drawing.Point(132, 54)
        Me.txtunit02.Name = "txtunit02"
        Me.txtunit02.Size = New System.Drawing.Size(68, 20)
        Me.txtunit02.TabIndex = 35
        Me.txtunit02.Text = "2"
        '
        'txtStatus02
        '
        Me.txtStatus02.Location = New System.Drawing.Point(132, 107)
        Me.txtStatus02.Name = "txtStatus02"
        Me.txtStatus02.Size = New System.Drawing.Size(223, 20)
        Me.txtStatus02.TabIndex = 34
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(39, 110)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(37, 13)
        Me.Label13.TabIndex = 33
        Me.Label13.Text = "Status"
        '
        'txtDataNum02
        '
        Me.txtDataNum02.Location = New System.Drawing.Point(132, 80)
        Me.txtDataNum02.Name = "txtDataNum02"
        Me.txtDataNum02.Size = New System.Drawing.Size(68, 20)
        Me.txtDataNum02.TabIndex = 32
        Me.txtDataNum02.Text = "0"
        Me.txtDataNum02.Visible = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(206, 84)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(58, 13)
        Me.Label14.TabIndex = 31
        Me.Label14.Text = "（0 = cont）"
        Me.Label14.Visible = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(35, 84)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(55, 13)
        Me.Label15.TabIndex = 30
        Me.Label15.Text = "Data Num"
        Me.Label15.Visible = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(221, 31)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(0, 13)
        Me.Label16.TabIndex = 29
        '
        'txtChanelNum02
        '
        Me.txtChanelNum02.Location = New System.Drawing.Point(287, 54)
        Me.txtChanelNum02.Name = "txtChanelNum02"
        Me.txtChanelNum02.Size = New System.Drawing.Size(68, 20)
        Me.txtChanelNum02.TabIndex = 28
        Me.txtChanelNum02.Text = "15"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(214, 57)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(65, 13)
        Me.Label30.TabIndex = 27
        Me.Label30.Text = "Chanel Num"
        '
        'txtInterval02
        '
        Me.txtInterval02.Location = New System.Drawing.Point(132, 28)
        Me.txtInterval02.Name = "txtInterval02"
        Me.txtInterval02.Size = New System.Drawing.Size(69, 20)
        Me.txtInterval02.TabIndex = 26
        Me.txtInterval02.Text = "5"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(35, 31)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(68, 13)
        Me.Label31.TabIndex = 25
        Me.Label31.Text = "Interval (sec)"
        '
        'btnStop02
        '
        Me.btnStop02.Enabled = False
        Me.btnStop02.Location = New System.Drawing.Point(174, 141)
        Me.btnStop02.Name = "btnStop02"
        Me.btnStop02.Size = New System.Drawing.Size(126, 30)
        Me.btnStop02.TabIndex = 13
        Me.btnStop02.Text = "St&op"
        Me.btnStop02.UseVisualStyleBackColor = True
        '
        'btnStart02
        '
        Me.btnStart02.Location = New System.Drawing.Point(42, 141)
        Me.btnStart02.Name = "btnStart02"
        Me.btnStart02.Size = New System.Drawing.Size(126, 30)
        Me.btnStart02.TabIndex = 11
        Me.btnStart02.Text = "&Start"
        Me.btnStart02.UseVisualStyleBackColor = True
        '
        'gbResult02
        '
        Me.gbResult02.Controls.Add(Me.txtResult02)
        Me.gbResult02.Location = New System.Drawing.Point(14, 221)
        Me.gbResult02.Name = "gbResult02"
        Me.gbResult02.Size = New System.Drawing.Size(703, 98)
        Me.gbResult02.TabIndex = 19
        Me.gbResult02.TabStop = False
        Me.gbResult02.Text = "Result"
        '
        'txtResult02
        '
        Me.txtResult02.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtResult02.BackColor = System.Drawing.SystemColors.Window
        Me.txtResult02.Location = New System.Drawing.Point(6, 19)
        Me.txtResult02.Multiline = True
        Me.txtResult02.Name = "txtResult02"
        Me.txtResult02.ReadOnly = True
        Me.txtResult02.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtResult02.Size = New System.Drawing.Size(691, 73)
        Me.txtResult02.TabIndex = 7
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.gbHiokiConnection01)
        Me.GroupBox1.Controls.Add(Me.gbCommandSection01)
        Me.GroupBox1.Controls.Add(Me.gbResult01)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 209)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(734, 331)
        Me.GroupBox1.TabIndex = 22
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Hioki 1"
        '
        'gbHiokiConnection01
        '
        Me.gbHiokiConnection01.Controls.Add(Me.txtHiokiId01)
        Me.gbHiokiConnection01.Controls.Add(Me.Label32)
        Me.gbHiokiConnection01.Controls.Add(Me.Label2)
        Me.gbHiokiConnection01.Controls.Add(Me.txtConnStatus01)
        Me.gbHiokiConnection01.Controls.Add(Me.Label12)
        Me.gbHiokiConnection01.Controls.Add(Me.txtIP01)
        Me.gbHiokiConnection01.Controls.Add(Me.Label1)
        Me.gbHiokiConnection01.Controls.Add(Me.btnHiokiConnect01)
        Me.gbHiokiConnection01.Controls.Add(Me.btnDC01)
        Me.gbHiokiConnection01.Controls.Add(Me.txtPort01)
        Me.gbHiokiConnection01.Location = New System.Drawing.Point(14, 25)
        Me.gbHiokiConnection01.Name = "gbHiokiConnection01"
        Me.gbHiokiConnection01.Size = New System.Drawing.Size(323, 190)
        Me.gbHiokiConnection01.TabIndex = 9
        Me.gbHiokiConnection01.TabStop = False
        Me.gbHiokiConnection01.Text = "Hioki Connection"
        '
        'txtHiokiId01
        '
        Me.txtHiokiId01.Location = New System.Drawing.Point(125, 23)
        Me.txtHiokiId01.Name = "txtHiokiId01"
        Me.txtHiokiId01.Size = New System.Drawing.Size(169, 20)
        Me.txtHiokiId01.TabIndex = 16
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(22, 26)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(91, 13)
        Me.Label32.TabIndex = 15
        Me.Label32.Text = "Hioki ID (Number)"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(22, 107)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(97, 13)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Connection Status:"
        '
        'txtConnStatus01
        '
        Me.txtConnStatus01.BackColor = System.Drawing.SystemColors.Window
        Me.txtConnStatus01.Location = New System.Drawing.Point(125, 104)
        Me.txtConnStatus01.Name = "txtConnStatus01"
        Me.txtConnStatus01.ReadOnly = True
        Me.txtConnStatus01.Size = New System.Drawing.Size(169, 20)
        Me.txtConnStatus01.TabIndex = 13
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(22, 81)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(46, 13)
        Me.Label12.TabIndex = 11
        Me.Label12.Text = "Port No:"
        '
        'txtIP01
        '
        Me.txtIP01.Location = New System.Drawing.Point(125, 52)
        Me.txtIP01.Name = "txtIP01"
        Me.txtIP01.Size = New System.Drawing.Size(169, 20)
        Me.txtIP01.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(22, 52)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(61, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "IP Address:"
        '
        'btnHiokiConnect01
        '
        Me.btnHiokiConnect01.Location = New System.Drawing.Point(25, 145)
        Me.btnHiokiConnect01.Name = "btnHiokiConnect01"
        Me.btnHiokiConnect01.Size = New System.Drawing.Size(130, 30)
        Me.btnHiokiConnect01.TabIndex = 5
        Me.btnHiokiConnect01.Text = "Connect"
        Me.btnHiokiConnect01.UseVisualStyleBackColor = True
        '
        'btnDC01
        '
        Me.btnDC01.Enabled = False
        Me.btnDC01.Location = New System.Drawing.Point(164, 145)
        Me.btnDC01.Name = "btnDC01"
        Me.btnDC01.Size = New System.Drawing.Size(130, 30)
        Me.btnDC01.TabIndex = 6
        Me.btnDC01.Text = "Disconnect"
        Me.btnDC01.UseVisualStyleBackColor = True
        '
        'txtPort01
        '
        Me.txtPort01.BackColor = System.Drawing.SystemColors.Window
        Me.txtPort01.Location = New System.Drawing.Point(125, 78)
        Me.txtPort01.Name = "txtPort01"
        Me.txtPort01.Size = New System.Drawing.Size(169, 20)
        Me.txtPort01.TabIndex = 8
        '
        'gbCommandSection01
        '
        Me.gbCommandSection01.Controls.Add(Me.chkLog01)
        Me.gbCommandSection01.Controls.Add(Me.Label23)
        Me.gbCommandSection01.Controls.Add(Me.txtunit01)
        Me.gbCommandSection01.Controls.Add(Me.txtStatus01)
        Me.gbCommandSection01.Controls.Add(Me.Label22)
        Me.gbCommandSection01.Controls.Add(Me.txtDataNum01)
        Me.gbCommandSection01.Controls.Add(Me.Label17)
        Me.gbCommandSection01.Controls.Add(Me.Label18)
        Me.gbCommandSection01.Controls.Add(Me.Label19)
        Me.gbCommandSection01.Controls.Add(Me.txtChanelNum01)
        Me.gbCommandSection01.Controls.Add(Me.Label20)
        Me.gbCommandSection01.Controls.Add(Me.txtInterval01)
        Me.gbCommandSection01.Controls.Add(Me.Label21)
        Me.gbCommandSection01.Controls.Add(Me.btnStop01)
        Me.gbCommandSection01.Controls.Add(Me.btnStart01)
        Me.gbCommandSection01.Location = New System.Drawing.Point(343, 26)
        Me.gbCommandSection01.Name = "gbCommandSection01"
        Me.gbCommandSection01.Size = New System.Drawing.Size(374, 189)
        Me.gbCommandSection01.TabIndex = 12
        Me.gbCommandSection01.TabStop = False
        Me.gbCommandSection01.Text = "Hioki Command"
        '
        'chkLog01
        '
        Me.chkLog01.AutoSize = True
        Me.chkLog01.Location = New System.Drawing.Point(276, 28)
        Me.chkLog01.Name = "chkLog01"
        Me.chkLog01.Size = New System.Drawing.Size(79, 17)
        Me.chkLog01.TabIndex = 37
        Me.chkLog01.Text = "Collect Log"
        Me.chkLog01.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(35, 57)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(31, 13)
        Me.Label23.TabIndex = 36
        Me.Label23.Text = "Units"
        '
        'txtunit01
        '
        Me.txtunit01.Location = New System.Drawing.Point(132, 54)
        Me.txtunit01.Name = "txtunit01"
        Me.txtunit01.Size = New System.Drawing.Size(68, 20)
        Me.txtunit01.TabIndex = 35
        Me.txtunit01.Text = "2"
        '
        'txtStatus01
        '
        Me.txtStatus01.Location = New System.Drawing.Point(132, 107)
        Me.txtStatus01.Name = "txtStatus01"
        Me.txtStatus01.Size = New System.Drawing.Size(223, 20)
        Me.txtStatus01.TabIndex = 34
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(39, 110)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(37, 13)
        Me.Label22.TabIndex = 33
        Me.Label22.Text = "Status"
        '
        'txtDataNum01
        '
        Me.txtDataNum01.Location = New System.Drawing.Point(132, 80)
        Me.txtDataNum01.Name = "txtDataNum01"
        Me.txtDataNum01.Size = New System.Drawing.Size(68, 20)
        Me.txtDataNum01.TabIndex = 32
        Me.txtDataNum01.Text = "0"
        Me.txtDataNum01.Visible = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(206, 84)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(58, 13)
        Me.Label17.TabIndex = 31
        Me.Label17.Text = "（0 = cont）"
        Me.Label17.Visible = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(35, 84)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(55, 13)
        Me.Label18.TabIndex = 30
        Me.Label18.Text = "Data Num"
        Me.Label18.Visible = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(221, 31)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(0, 13)
        Me.Label19.TabIndex = 29
        '
        'txtChanelNum01
        '
        Me.txtChanelNum01.Location = New System.Drawing.Point(287, 54)
        Me.txtChanelNum01.Name = "txtChanelNum01"
        Me.txtChanelNum01.Size = New System.Drawing.Size(68, 20)
        Me.txtChanelNum01.TabIndex = 28
        Me.txtChanelNum01.Text = "15"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(214, 57)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(65, 13)
        Me.Label20.TabIndex = 27
        Me.Label20.Text = "Chanel Num"
        '
        'txtInterval01
        '
        Me.txtInterval01.Location = New System.Drawing.Point(132, 28)
        Me.txtInterval01.Name = "txtInterval01"
        Me.txtInterval01.Size = New System.Drawing.Size(69, 20)
        Me.txtInterval01.TabIndex = 26
        Me.txtInterval01.Text = "5"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(35, 31)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(68, 13)
        Me.Label21.TabIndex = 25
        Me.Label21.Text = "Interval (sec)"
        '
        'btnStop01
        '
        Me.btnStop01.Enabled = False
        Me.btnStop01.Location = New System.Drawing.Point(174, 144)
        Me.btnStop01.Name = "btnStop01"
        Me.btnStop01.Size = New System.Drawing.Size(126, 30)
        Me.btnStop01.TabIndex = 13
        Me.btnStop01.Text = "St&op"
        Me.btnStop01.UseVisualStyleBackColor = True
        '
        'btnStart01
        '
        Me.btnStart01.Location = New System.Drawing.Point(42, 144)
        Me.btnStart01.Name = "btnStart01"
        Me.btnStart01.Size = New System.Drawing.Size(126, 30)
        Me.btnStart01.TabIndex = 11
        Me.btnStart01.Text = "&Start"
        Me.btnStart01.UseVisualStyleBackColor = True
        '
        'gbResult01
        '
        Me.gbResult01.Controls.Add(Me.txtResult01)
        Me.gbResult01.Location = New System.Drawing.Point(15, 221)
        Me.gbResult01.Name = "gbResult01"
        Me.gbResult01.Size = New System.Drawing.Size(702, 98)
        Me.gbResult01.TabIndex = 19
        Me.gbResult01.TabStop = False
        Me.gbResult01.Text = "Result"
        '
        'txtResult01
        '
        Me.txtResult01.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtResult01.BackColor = System.Drawing.SystemColors.Window
        Me.txtResult01.Location = New System.Drawing.Point(6, 19)
        Me.txtResult01.Multiline = True
        Me.txtResult01.Name = "txtResult01"
        Me.txtResult01.ReadOnly = True
        Me.txtResult01.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtResult01.Size = New System.Drawing.Size(690, 73)
        Me.txtResult01.TabIndex = 7
        '
        'GropBox99
        '
        Me.GropBox99.Controls.Add(Me.gbHiokiConnection04)
        Me.GropBox99.Controls.Add(Me.gbCommandSection04)
        Me.GropBox99.Controls.Add(Me.gbResult04)
        Me.GropBox99.Location = New System.Drawing.Point(762, 546)
        Me.GropBox99.Name = "GropBox99"
        Me.GropBox99.Size = New System.Drawing.Size(731, 331)
        Me.GropBox99.TabIndex = 25
        Me.GropBox99.TabStop = False
        Me.GropBox99.Text = "Hioki 4"
        '
        'gbHiokiConnection04
        '
        Me.gbHiokiConnection04.Controls.Add(Me.txtHiokiId04)
        Me.gbHiokiConnection04.Controls.Add(Me.Label34)
        Me.gbHiokiConnection04.Controls.Add(Me.Label35)
        Me.gbHiokiConnection04.Controls.Add(Me.txtConnStatus04)
        Me.gbHiokiConnection04.Controls.Add(Me.Label36)
        Me.gbHiokiConnection04.Controls.Add(Me.txtIP04)
        Me.gbHiokiConnection04.Controls.Add(Me.Label37)
        Me.gbHiokiConnection04.Controls.Add(Me.btnHiokiConnect04)
        Me.gbHiokiConnection04.Controls.Add(Me.btnDC04)
        Me.gbHiokiConnection04.Controls.Add(Me.txtPort04)
        Me.gbHiokiConnection04.Location = New System.Drawing.Point(14, 25)
        Me.gbHiokiConnection04.Name = "gbHiokiConnection04"
        Me.gbHiokiConnection04.Size = New System.Drawing.Size(323, 189)
        Me.gbHiokiConnection04.TabIndex = 9
        Me.gbHiokiConnection04.TabStop = False
        Me.gbHiokiConnection04.Text = "Hioki Connection"
        '
        'txtHiokiId04
        '
        Me.txtHiokiId04.Location = New System.Drawing.Point(125, 29)
        Me.txtHiokiId04.Name = "txtHiokiId04"
        Me.txtHiokiId04.Size = New System.Drawing.Size(169, 20)
        Me.txtHiokiId04.TabIndex = 16
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(22, 29)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(86, 13)
        Me.Label34.TabIndex = 15
        Me.Label34.Text = "Hioki Id(Number)"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(22, 108)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(97, 13)
        Me.Label35.TabIndex = 14
        Me.Label35.Text = "Connection Status:"
        '
        'txtConnStatus04
        '
        Me.txtConnStatus04.BackColor = System.Drawing.SystemColors.Window
        Me.txtConnStatus04.Location = New System.Drawing.Point(125, 105)
        Me.txtConnStatus04.Name = "txtConnStatus04"
        Me.txtConnStatus04.ReadOnly = True
        Me.txtConnStatus04.Size = New System.Drawing.Size(169, 20)
        Me.txtConnStatus04.TabIndex = 13
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(22, 82)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(46, 13)
        Me.Label36.TabIndex = 11
        Me.Label36.Text = "Port No:"
        '
        'txtIP04
        '
        Me.txtIP04.Location = New System.Drawing.Point(125, 53)
        Me.txtIP04.Name = "txtIP04"
        Me.txtIP04.Size = New System.Drawing.Size(169, 20)
        Me.txtIP04.TabIndex = 2
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(22, 53)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(61, 13)
        Me.Label37.TabIndex = 0
        Me.Label37.Text = "IP Address:"
        '
        'btnHiokiConnect04
        '
        Me.btnHiokiConnect04.Location = New System.Drawing.Point(25, 142)
        Me.btnHiokiConnect04.Name = "btnHiokiConnect04"
        Me.btnHiokiConnect04.Size = New System.Drawing.Size(130, 30)
        Me.btnHiokiConnect04.TabIndex = 5
        Me.btnHiokiConnect04.Text = "Connect"
        Me.btnHiokiConnect04.UseVisualStyleBackColor = True
        '
        'btnDC04
        '
        Me.btnDC04.Enabled = False
        Me.btnDC04.Location = New System.Drawing.Point(164, 142)
        Me.btnDC04.Name = "btnDC04"
        Me.btnDC04.Size = New System.Drawing.Size(130, 30)
        Me.btnDC04.TabIndex = 6
        Me.btnDC04.Text = "Disconnect"
        Me.btnDC04.UseVisualStyleBackColor = True
        '
        'txtPort04
        '
        Me.txtPort04.BackColor = System.Drawing.SystemColors.Window
        Me.txtPort04.Location = New System.Drawing.Point(125, 79)
        Me.txtPort04.Name = "txtPort04"
        Me.txtPort04.Size = New System.Drawing.Size(169, 20)
        Me.txtPort04.TabIndex = 8
        '
        'gbCommandSection04
        '
        Me.gbCommandSection04.Controls.Add(Me.chkLog04)
        Me.gbCommandSection04.Controls.Add(Me.Label38)
        Me.gbCommandSection04.Controls.Add(Me.txtunit04)
        Me.gbCommandSection04.Controls.Add(Me.txtStatus04)
        Me.gbCommandSection04.Controls.Add(Me.Label39)
        Me.gbCommandSection04.Controls.Add(Me.txtDataNum04)
        Me.gbCommandSection04.Controls.Add(Me.Label40)
        Me.gbCommandSection04.Controls.Add(Me.Label41)
        Me.gbCommandSection04.Controls.Add(Me.Label42)
        Me.gbCommandSection04.Controls.Add(Me.txtChanelNum04)
        Me.gbCommandSection04.Controls.Add(Me.Label43)
        Me.gbCommandSection04.Controls.Add(Me.txtInterval04)
        Me.gbCommandSection04.Controls.Add(Me.Label44)
        Me.gbCommandSection04.Controls.Add(Me.btnStop04)
        Me.gbCommandSection04.Controls.Add(Me.btnStart04)
        Me.gbCommandSection04.Location = New System.Drawing.Point(343, 26)
        Me.gbCommandSection04.Name = "gbCommandSection04"
        Me.gbCommandSection04.Size = New System.Drawing.Size(374, 189)
        Me.gbCommandSection04.TabIndex = 12
        Me.gbCommandSection04.TabStop = False
        Me.gbCommandSection04.Text = "Hioki Command"
        '
        'chkLog04
        '
        Me.chkLog04.AutoSize = True
        Me.chkLog04.Location = New System.Drawing.Point(276, 31)
        Me.chkLog04.Name = "chkLog04"
        Me.chkLog04.Size = New System.Drawing.Size(79, 17)
        Me.chkLog04.TabIndex = 39
        Me.chkLog04.Text = "Collect Log"
        Me.chkLog04.UseVisualStyleBackColor = True
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(35, 57)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(31, 13)
        Me.Label38.TabIndex = 36
        Me.Label38.Text = "Units"
        '
        'txtunit04
        '
        Me.txtunit04.Location = New System.Drawing.Point(132, 54)
        Me.txtunit04.Name = "txtunit04"
        Me.txtunit04.Size = New System.Drawing.Size(68, 20)
        Me.txtunit04.TabIndex = 35
        Me.txtunit04.Text = "2"
        '
        'txtStatus04
        '
        Me.txtStatus04.Location = New System.Drawing.Point(132, 107)
        Me.txtStatus04.Name = "txtStatus04"
        Me.txtStatus04.Size = New System.Drawing.Size(223, 20)
        Me.txtStatus04.TabIndex = 34
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(39, 110)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(37, 13)
        Me.Label39.TabIndex = 33
        Me.Label39.Text = "Status"
        '
        'txtDataNum04
        '
        Me.txtDataNum04.Location = New System.Drawing.Point(132, 80)
        Me.txtDataNum04.Name = "txtDataNum04"
        Me.txtDataNum04.Size = New System.Drawing.Size(68, 20)
        Me.txtDataNum04.TabIndex = 32
        Me.txtDataNum04.Text = "0"
        Me.txtDataNum04.Visible = False
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(206, 84)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(58, 13)
        Me.Label40.TabIndex = 31
        Me.Label40.Text = "（0 = cont）"
        Me.Label40.Visible = False
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(35, 84)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(55, 13)
        Me.Label41.TabIndex = 30
        Me.Label41.Text = "Data Num"
        Me.Label41.Visible = False
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(221, 31)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(0, 13)
        Me.Label42.TabIndex = 29
        '
        'txtChanelNum04
        '
        Me.txtChanelNum04.Location = New System.Drawing.Point(287, 54)
        Me.txtChanelNum04.Name = "txtChanelNum04"
        Me.txtChanelNum04.Size = New System.Drawing.Size(68, 20)
        Me.txtChanelNum04.TabIndex = 28
        Me.txtChanelNum04.Text = "15"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(214, 57)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(65, 13)
        Me.Label43.TabIndex = 27
        Me.Label43.Text = "Chanel Num"
        '
        'txtInterval04
        '
        Me.txtInterval04.Location = New System.Drawing.Point(132, 28)
        Me.txtInterval04.Name = "txtInterval04"
        Me.txtInterval04.Size = New System.Drawing.Size(69, 20)
        Me.txtInterval04.TabIndex = 26
        Me.txtInterval04.Text = "5"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(35, 31)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(68, 13)
        Me.Label44.TabIndex = 25
        Me.Label44.Text = "Interval (sec)"
        '
        'btnStop04
        '
        Me.btnStop04.Enabled = False
        Me.btnStop04.Location = New System.Drawing.Point(174, 141)
        Me.btnStop04.Name = "btnStop04"
        Me.btnStop04.Size = New System.Drawing.Size(126, 30)
        Me.btnStop04.TabIndex = 13
        Me.btnStop04.Text = "St&op"
        Me.btnStop04.UseVisualStyleBackColor = True
        '
        'btnStart04
        '
        Me.btnStart04.Location = New System.Drawing.Point(42, 141)
        Me.btnStart04.Name = "btnStart04"
        Me.btnStart04.Size = New System.Drawing.Size(126, 30)
        Me.btnStart04.TabIndex = 11
        Me.btnStart04.Text = "&Start"
        Me.btnStart04.UseVisualStyleBackColor = True
        '
        'gbResult04
        '
        Me.gbResult04.Controls.Add(Me.txtResult04)
        Me.gbResult04.Location = New System.Drawing.Point(14, 221)
        Me.gbResult04.Name = "gbResult04"
        Me.gbResult04.Size = New System.Drawing.Size(703, 98)
        Me.gbResult04.TabIndex = 19
        Me.gbResult04.TabStop = False
        Me.gbResult04.Text = "Result"
        '
        'txtResult04
        '
        Me.txtResult04.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtResult04.BackColor = System.Drawing.SystemColors.Window
        Me.txtResult04.Location = New System.Drawing.Point(6, 19)
        Me.txtResult04.Multiline = True
        Me.txtResult04.Name = "txtResult04"
        Me.txtResult04.ReadOnly = True
        Me.txtResult04.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtResult04.Size = New System.Drawing.Size(691, 73)
        Me.txtResult04.TabIndex = 7
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.gbHiokiConnection03)
        Me.GroupBox7.Controls.Add(Me.gbCommandSection03)
        Me.GroupBox7.Controls.Add(Me.gbResult03)
        Me.GroupBox7.Location = New System.Drawing.Point(12, 546)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(734, 331)
        Me.GroupBox7.TabIndex = 24
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Hioki 3"
        '
        'gbHiokiConnection03
        '
        Me.gbHiokiConnection03.Controls.Add(Me.txtHiokiId03)
        Me.gbHiokiConnection03.Controls.Add(Me.Label45)
        Me.gbHiokiConnection03.Controls.Add(Me.Label46)
        Me.gbHiokiConnection03.Controls.Add(Me.txtConnStatus03)
        Me.gbHiokiConnection03.Controls.Add(Me.Label47)
        Me.gbHiokiConnection03.Controls.Add(Me.txtIP03)
        Me.gbHiokiConnection03.Controls.Add(Me.Label48)
        Me.gbHiokiConnection03.Controls.Add(Me.btnHiokiConnect03)
        Me.gbHiokiConnection03.Controls.Add(Me.btnDC03)
        Me.gbHiokiConnection03.Controls.Add(Me.txtPort03)
        Me.gbHiokiConnection03.Location = New System.Drawing.Point(14, 25)
        Me.gbHiokiConnection03.Name = "gbHiokiConnection03"
        Me.gbHiokiConnection03.Size = New System.Drawing.Size(323, 190)
        Me.gbHiokiConnection03.TabIndex = 9
        Me.gbHiokiConnection03.TabStop = False
        Me.gbHiokiConnection03.Text = "Hioki Connection"
        '
        'txtHiokiId03
        '
        Me.txtHiokiId03.Location = New System.Drawing.Point(125, 23)
        Me.txtHiokiId03.Name = "txtHiokiId03"
        Me.txtHiokiId03.Size = New System.Drawing.Size(169, 20)
        Me.txtHiokiId03.TabIndex = 16
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(22, 26)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(91, 13)
        Me.Label45.TabIndex = 15
        Me.Label45.Text = "Hioki ID (Number)"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(22, 107)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(97, 13)
        Me.Label46.TabIndex = 14
        Me.Label46.Text = "Connection Status:"
        '
        'txtConnStatus03
        '
        Me.txtConnStatus03.BackColor = System.Drawing.SystemColors.Window
        Me.txtConnStatus03.Location = New System.Drawing.Point(125, 104)
        Me.txtConnStatus03.Name = "txtConnStatus03"
        Me.txtConnStatus03.ReadOnly = True
        Me.txtConnStatus03.Size = New System.Drawing.Size(169, 20)
        Me.txtConnStatus03.TabIndex = 13
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(22, 81)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(46, 13)
        Me.Label47.TabIndex = 11
        Me.Label47.Text = "Port No:"
        '
        'txtIP03
        '
        Me.txtIP03.Location = New System.Drawing.Point(125, 52)
        Me.txtIP03.Name = "txtIP03"
        Me.txtIP03.Size = New System.Drawing.Size(169, 20)
        Me.txtIP03.TabIndex = 2
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(22, 52)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(61, 13)
        Me.Label48.TabIndex = 0
        Me.Label48.Text = "IP Address:"
        '
        'btnHiokiConnect03
        '
        Me.btnHiokiConnect03.Location = New System.Drawing.Point(25, 145)
        Me.btnHiokiConnect03.Name = "btnHiokiConnect03"
        Me.btnHiokiConnect03.Size = New System.Drawing.Size(130, 30)
        Me.btnHiokiConnect03.TabIndex = 5
        Me.btnHiokiConnect03.Text = "Connect"
        Me.btnHiokiConnect03.UseVisualStyleBackColor = True
        '
        'btnDC03
        '
        Me.btnDC03.Enabled = False
        Me.btnDC03.Location = New System.Drawing.Point(164, 145)
        Me.btnDC03.Name = "btnDC03"
        Me.btnDC03.Size = New System.Drawing.Size(130, 30)
        Me.btnDC03.TabIndex = 6
        Me.btnDC03.Text = "Disconnect"
        Me.btnDC03.UseVisualStyleBackColor = True
        '
        'txtPort03
        '
        Me.txtPort03.BackColor = System.Drawing.SystemColors.Window
        Me.txtPort03.Location = New System.Drawing.Point(125, 78)
        Me.txtPort03.Name = "txtPort03"
        Me.txtPort03.Size = New System.Drawing.Size(169, 20)
        Me.txtPort03.TabIndex = 8
        '
        'gbCommandSection03
        '
        Me.gbCommandSection03.Controls.Add(Me.chkLog03)
        Me.gbCommandSection03.Controls.Add(Me.Label49)
        Me.gbCommandSection03.Controls.Add(Me.txtunit03)
        Me.gbCommandSection03.Controls.Add(Me.txtStatus03)
        Me.gbCommandSection03.Controls.Add(Me.Label50)
        Me.gbCommandSection03.Controls.Add(Me.txtDataNum03)
        Me.gbCommandSection03.Controls.Add(Me.Label51)
        Me.gbCommandSection03.Controls.Add(Me.Label52)
        Me.gbCommandSection03.Controls.Add(Me.Label53)
        Me.gbCommandSection03.Controls.Add(Me.txtChanelNum03)
        Me.gbCommandSection03.Controls.Add(Me.Label54)
        Me.gbCommandSection03.Controls.Add(Me.txtInterval03)
        Me.gbCommandSection03.Controls.Add(Me.Label55)
        Me.gbCommandSection03.Controls.Add(Me.btnStop03)
        Me.gbCommandSection03.Controls.Add(Me.btnStart03)
        Me.gbCommandSection03.Location = New System.Drawing.Point(343, 26)
        Me.gbCommandSection03.Name = "gbCommandSection03"
        Me.gbCommandSection03.Size = New System.Drawing.Size(374, 189)
        Me.gbCommandSection03.TabIndex = 12
        Me.gbCommandSection03.TabStop = False
        Me.gbCommandSection03.Text = "Hioki Command"
        '
        'chkLog03
        '
        Me.chkLog03.AutoSize = True
        Me.chkLog03.Location = New System.Drawing.Point(276, 31)
        Me.chkLog03.Name = "chkLog03"
        Me.chkLog03.Size = New System.Drawing.Size(79, 17)
        Me.chkLog03.TabIndex = 40
        Me.chkLog03.Text = "Collect Log"
        Me.chkLog03.UseVisualStyleBackColor = True
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(35, 57)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(31, 13)
        Me.Label49.TabIndex = 36
        Me.Label49.Text = "Units"
        '
        'txtunit03
        '
        Me.txtunit03.Location = New System.Drawing.Point(132, 54)
        Me.txtunit03.Name = "txtunit03"
        Me.txtunit03.Size = New System.Drawing.Size(68, 20)
        Me.txtunit03.TabIndex = 35
        Me.txtunit03.Text = "2"
        '
        'txtStatus03
        '
        Me.txtStatus03.Location = New System.Drawing.Point(132, 107)
        Me.txtStatus03.Name = "txtStatus03"
        Me.txtStatus03.Size = New System.Drawing.Size(223, 20)
        Me.txtStatus03.TabIndex = 34
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(39, 110)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(37, 13)
        Me.Label50.TabIndex = 33
        Me.Label50.Text = "Status"
        '
        'txtDataNum03
        '
        Me.txtDataNum03.Location = New System.Drawing.Point(132, 80)
        Me.txtDataNum03.Name = "txtDataNum03"
        Me.txtDataNum03.Size = New System.Drawing.Size(68, 20)
        Me.txtDataNum03.TabIndex = 32
        Me.txtDataNum03.Text = "0"
        Me.txtDataNum03.Visible = False
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(206, 84)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(58, 13)
        Me.Label51.TabIndex = 31
        Me.Label51.Text = "（0 = cont）"
        Me.Label51.Visible = False
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(35, 84)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(55, 13)
        Me.Label52.TabIndex = 30
        Me.Label52.Text = "Data Num"
        Me.Label52.Visible = False
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(221, 31)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(0, 13)
        Me.Label53.TabIndex = 29
        '
        'txtChanelNum03
        '
        Me.txtChanelNum03.Location = New System.Drawing.Point(287, 54)
        Me.txtChanelNum03.Name = "txtChanelNum03"
        Me.txtChanelNum03.Size = New System.Drawing.Size(68, 20)
        Me.txtChanelNum03.TabIndex = 28
        Me.txtChanelNum03.Text = "15"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(214, 57)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(65, 13)
        Me.Label54.TabIndex = 27
        Me.Label54.Text = "Chanel Num"
        '
        'txtInterval03
        '
        Me.txtInterval03.Location = New System.Drawing.Point(132, 28)
        Me.txtInterval03.Name = "txtInterval03"
        Me.txtInterval03.Size = New System.Drawing.Size(69, 20)
        Me.txtInterval03.TabIndex = 26
        Me.txtInterval03.Text = "5"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(35, 31)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(68, 13)
        Me.Label55.TabIndex = 25
        Me.Label55.Text = "Interval (sec)"
        '
        'btnStop03
        '
        Me.btnStop03.Enabled = False
        Me.btnStop03.Location = New System.Drawing.Point(174, 144)
        Me.btnStop03.Name = "btnStop03"
        Me.btnStop03.Size = New System.Drawing.Size(126, 30)
        Me.btnStop03.TabIndex = 13
        Me.btnStop03.Text = "St&op"
        Me.btnStop03.UseVisualStyleBackColor = True
        '
        'btnStart03
        '
        Me.btnStart03.Location = New System.Drawing.Point(42, 144)
        Me.btnStart03.Name = "btnStart03"
        Me.btnStart03.Size = New System.Drawing.Size(126, 30)
        Me.btnStart03.TabIndex = 11
        Me.btnStart03.Text = "&Start"
        Me.btnStart03.UseVisualStyleBackColor = True
        '
        'gbResult03
        '
        Me.gbResult03.Controls.Add(Me.txtResult03)
        Me.gbResult03.Location = New System.Drawing.Point(15, 221)
        Me.gbResult03.Name = "gbResult03"
        Me.gbResult03.Size = New System.Drawing.Size(702, 98)
        Me.gbResult03.TabIndex = 19
        Me.gbResult03.TabStop = False
        Me.gbResult03.Text = "Result"
        '
        'txtResult03
        '
        Me.txtResult03.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtResult03.BackColor = System.Drawing.SystemColors.Window
        Me.txtResult03.Location = New System.Drawing.Point(6, 19)
        Me.txtResult03.Multiline = True
        Me.txtResult03.Name = "txtResult03"
        Me.txtResult03.ReadOnly = True
        Me.txtResult03.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtResult03.Size = New System.Drawing.Size(690, 73)
        Me.txtResult03.TabIndex = 7
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.gbHiokiConnection08)
        Me.GroupBox11.Controls.Add(Me.gbCommandSection08)
        Me.GroupBox11.Controls.Add(Me.gbResult08)
        Me.GroupBox11.Location = New System.Drawing.Point(762, 1230)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(731, 331)
        Me.GroupBox11.TabIndex = 29
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Hioki 8"
        '
        'gbHiokiConnection08
        '
        Me.gbHiokiConnection08.Controls.Add(Me.txtHiokiId08)
        Me.gbHiokiConnection08.Controls.Add(Me.Label56)
        Me.gbHiokiConnection08.Controls.Add(Me.Label57)
        Me.gbHiokiConnection08.Controls.Add(Me.txtConnStatus08)
        Me.gbHiokiConnection08.Controls.Add(Me.Label58)
        Me.gbHiokiConnection08.Controls.Add(Me.txtIP08)
        Me.gbHiokiConnection08.Controls.Add(Me.Label59)
        Me.gbHiokiConnection08.Controls.Add(Me.btnHiokiConnect08)
        Me.gbHiokiConnection08.Controls.Add(Me.btnDC08)
        Me.gbHiokiConnection08.Controls.Add(Me.txtPort08)
        Me.gbHiokiConnection08.Location = New System.Drawing.Point(14, 25)
        Me.gbHiokiConnection08.Name = "gbHiokiConnection08"
        Me.gbHiokiConnection08.Size = New System.Drawing.Size(323, 189)
        Me.gbHiokiConnection08.TabIndex = 9
        Me.gbHiokiConnection08.TabStop = False
        Me.gbHiokiConnection08.Text = "Hioki Connection"
        '
        'txtHiokiId08
        '
        Me.txtHiokiId08.Location = New System.Drawing.Point(125, 29)
        Me.txtHiokiId08.Name = "txtHiokiId08"
        Me.txtHiokiId08.Size = New System.Drawing.Size(169, 20)
        Me.txtHiokiId08.TabIndex = 16
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(22, 29)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(86, 13)
        Me.Label56.TabIndex = 15
        Me.Label56.Text = "Hioki Id(Number)"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(22, 108)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(97, 13)
        Me.Label57.TabIndex = 14
        Me.Label57.Text = "Connection Status:"
        '
        'txtConnStatus08
        '
        Me.txtConnStatus08.BackColor = System.Drawing.SystemColors.Window
        Me.txtConnStatus08.Location = New System.Drawing.Point(125, 105)
        Me.txtConnStatus08.Name = "txtConnStatus08"
        Me.txtConnStatus08.ReadOnly = True
        Me.txtConnStatus08.Size = New System.Drawing.Size(169, 20)
        Me.txtConnStatus08.TabIndex = 13
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(22, 82)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(46, 13)
        Me.Label58.TabIndex = 11
        Me.Label58.Text = "Port No:"
        '
        'txtIP08
        '
        Me.txtIP08.Location = New System.Drawing.Point(125, 53)
        Me.txtIP08.Name = "txtIP08"
        Me.txtIP08.Size = New System.Drawing.Size(169, 20)
        Me.txtIP08.TabIndex = 2
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(22, 53)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(61, 13)
        Me.Label59.TabIndex = 0
        Me.Label59.Text = "IP Address:"
        '
        'btnHiokiConnect08
        '
        Me.btnHiokiConnect08.Location = New System.Drawing.Point(25, 142)
        Me.btnHiokiConnect08.Name = "btnHiokiConnect08"
        Me.btnHiokiConnect08.Size = New System.Drawing.Size(130, 30)
        Me.btnHiokiConnect08.TabIndex = 5
        Me.btnHiokiConnect08.Text = "Connect"
        Me.btnHiokiConnect08.UseVisualStyleBackColor = True
        '
        'btnDC08
        '
        Me.btnDC08.Enabled = False
        Me.btnDC08.Location = New System.Drawing.Point(164, 142)
        Me.btnDC08.Name = "btnDC08"
        Me.btnDC08.Size = New System.Drawing.Size(130, 30)
        Me.btnDC08.TabIndex = 6
        Me.btnDC08.Text = "Disconnect"
        Me.btnDC08.UseVisualStyleBackColor = True
        '
        'txtPort08
        '
        Me.txtPort08.BackColor = System.Drawing.SystemColors.Window
        Me.txtPort08.Location = New System.Drawing.Point(125, 79)
        Me.txtPort08.Name = "txtPort08"
        Me.txtPort08.Size = New System.Drawing.Size(169, 20)
        Me.txtPort08.TabIndex = 8
        '
        'gbCommandSection08
        '
        Me.gbCommandSection08.Controls.Add(Me.chkLog08)
        Me.gbCommandSection08.Controls.Add(Me.Label60)
        Me.gbCommandSection08.Controls.Add(Me.txtunit08)
        Me.gbCommandSection08.Controls.Add(Me.txtStatus08)
        Me.gbCommandSection08.Controls.Add(Me.Label61)
        Me.gbCommandSection08.Controls.Add(Me.txtDataNum08)
        Me.gbCommandSection08.Controls.Add(Me.Label62)
        Me.gbCommandSection08.Controls.Add(Me.Label63)
        Me.gbCommandSection08.Controls.Add(Me.Label64)
        Me.gbCommandSection08.Controls.Add(Me.txtChanelNum08)
        Me.gbCommandSection08.Controls.Add(Me.Label65)
        Me.gbCommandSection08.Controls.Add(Me.txtInterval08)
        Me.gbCommandSection08.Controls.Add(Me.Label66)
        Me.gbCommandSection08.Controls.Add(Me.btnStop08)
        Me.gbCommandSection08.Controls.Add(Me.btnStart08)
        Me.gbCommandSection08.Location = New System.Drawing.Point(343, 26)
        Me.gbCommandSection08.Name = "gbCommandSection08"
        Me.gbCommandSection08.Size = New System.Drawing.Size(374, 189)
        Me.gbCommandSection08.TabIndex = 12
        Me.gbCommandSection08.TabStop = False
        Me.gbCommandSection08.Text = "Hioki Command"
        '
        'chkLog08
        '
        Me.chkLog08.AutoSize = True
        Me.chkLog08.Location = New System.Drawing.Point(276, 31)
        Me.chkLog08.Name = "chkLog08"
        Me.chkLog08.Size = New System.Drawing.Size(79, 17)
        Me.chkLog08.TabIndex = 40
        Me.chkLog08.Text = "Collect Log"
        Me.chkLog08.UseVisualStyleBackColor = True
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(35, 57)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(31, 13)
        Me.Label60.TabIndex = 36
        Me.Label60.Text = "Units"
        '
        'txtunit08
        '
        Me.txtunit08.Location = New System.Drawing.Point(132, 54)
        Me.txtunit08.Name = "txtunit08"
        Me.txtunit08.Size = New System.Drawing.Size(68, 20)
        Me.txtunit08.TabIndex = 35
        Me.txtunit08.Text = "2"
        '
        'txtStatus08
        '
        Me.txtStatus08.Location = New System.Drawing.Point(132, 107)
        Me.txtStatus08.Name = "txtStatus08"
        Me.txtStatus08.Size = New System.Drawing.Size(223, 20)
        Me.txtStatus08.TabIndex = 34
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(39, 110)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(37, 13)
        Me.Label61.TabIndex = 33
        Me.Label61.Text = "Status"
        '
        'txtDataNum08
        '
        Me.txtDataNum08.Location = New System.Drawing.Point(132, 80)
        Me.txtDataNum08.Name = "txtDataNum08"
        Me.txtDataNum08.Size = New System.Drawing.Size(68, 20)
        Me.txtDataNum08.TabIndex = 32
        Me.txtDataNum08.Text = "0"
        Me.txtDataNum08.Visible = False
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(206, 84)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(58, 13)
        Me.Label62.TabIndex = 31
        Me.Label62.Text = "（0 = cont）"
        Me.Label62.Visible = False
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(35, 84)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(55, 13)
        Me.Label63.TabIndex = 30
        Me.Label63.Text = "Data Num"
        Me.Label63.Visible = False
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(221, 31)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(0, 13)
        Me.Label64.TabIndex = 29
        '
        'txtChanelNum08
        '
        Me.txtChanelNum08.Location = New System.Drawing.Point(287, 54)
        Me.txtChanelNum08.Name = "txtChanelNum08"
        Me.txtChanelNum08.Size = New System.Drawing.Size(68, 20)
        Me.txtChanelNum08.TabIndex = 28
        Me.txtChanelNum08.Text = "15"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(214, 57)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(65, 13)
        Me.Label65.TabIndex = 27
        Me.Label65.Text = "Chanel Num"
        '
        'txtInterval08
        '
        Me.txtInterval08.Location = New System.Drawing.Point(132, 28)
        Me.txtInterval08.Name = "txtInterval08"
        Me.txtInterval08.Size = New System.Drawing.Size(69, 20)
        Me.txtInterval08.TabIndex = 26
        Me.txtInterval08.Text = "5"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(35, 31)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(68, 13)
        Me.Label66.TabIndex = 25
        Me.Label66.Text = "Interval (sec)"
        '
        'btnStop08
        '
        Me.btnStop08.Enabled = False
        Me.btnStop08.Location = New System.Drawing.Point(174, 141)
        Me.btnStop08.Name = "btnStop08"
        Me.btnStop08.Size = New System.Drawing.Size(126, 30)
        Me.btnStop08.TabIndex = 13
        Me.btnStop08.Text = "St&op"
        Me.btnStop08.UseVisualStyleBackColor = True
        '
        'btnStart08
        '
        Me.btnStart08.Location = New System.Drawing.Point(42, 141)
        Me.btnStart08.Name = "btnStart08"
        Me.btnStart08.Size = New System.Drawing.Size(126, 30)
        Me.btnStart08.TabIndex = 11
        Me.btnStart08.Text = "&Start"
        Me.btnStart08.UseVisualStyleBackColor = True
        '
        'gbResult08
        '
        Me.gbResult08.Controls.Add(Me.txtResult08)
        Me.gbResult08.Location = New System.Drawing.Point(14, 221)
        Me.gbResult08.Name = "gbResult08"
        Me.gbResult08.Size = New System.Drawing.Size(703, 98)
        Me.gbResult08.TabIndex = 19
        Me.gbResult08.TabStop = False
        Me.gbResult08.Text = "Result"
        '
        'txtResult08
        '
        Me.txtResult08.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtResult08.BackColor = System.Drawing.SystemColors.Window
        Me.txtResult08.Location = New System.Drawing.Point(6, 19)
        Me.txtResult08.Multiline = True
        Me.txtResult08.Name = "txtResult08"
        Me.txtResult08.ReadOnly = True
        Me.txtResult08.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtResult08.Size = New System.Drawing.Size(691, 73)
        Me.txtResult08.TabIndex = 7
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.gbHiokiConnection06)
        Me.GroupBox15.Controls.Add(Me.gbCommandSection06)
        Me.GroupBox15.Controls.Add(Me.gbResult06)
        Me.GroupBox15.Location = New System.Drawing.Point(762, 893)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(731, 331)
        Me.GroupBox15.TabIndex = 27
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "Hioki 6"
        '
        'gbHiokiConnection06
        '
        Me.gbHiokiConnection06.Controls.Add(Me.txtHiokiId06)
        Me.gbHiokiConnection06.Controls.Add(Me.Label67)
        Me.gbHiokiConnection06.Controls.Add(Me.Label68)
        Me.gbHiokiConnection06.Controls.Add(Me.txtConnStatus06)
        Me.gbHiokiConnection06.Controls.Add(Me.Label69)
        Me.gbHiokiConnection06.Controls.Add(Me.txtIP06)
        Me.gbHiokiConnection06.Controls.Add(Me.Label70)
        Me.gbHiokiConnection06.Controls.Add(Me.btnHiokiConnect06)
        Me.gbHiokiConnection06.Controls.Add(Me.btnDC06)
        Me.gbHiokiConnection06.Controls.Add(Me.txtPort06)
        Me.gbHiokiConnection06.Location = New System.Drawing.Point(14, 25)
        Me.gbHiokiConnection06.Name = "gbHiokiConnection06"
        Me.gbHiokiConnection06.Size = New System.Drawing.Size(323, 189)
        Me.gbHiokiConnection06.TabIndex = 9
        Me.gbHiokiConnection06.TabStop = False
        Me.gbHiokiConnection06.Text = "Hioki Connection"
        '
        'txtHiokiId06
        '
        Me.txtHiokiId06.Location = New System.Drawing.Point(125, 29)
        Me.txtHiokiId06.Name = "txtHiokiId06"
        Me.txtHiokiId06.Size = New System.Drawing.Size(169, 20)
        Me.txtHiokiId06.TabIndex = 16
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(22, 29)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(86, 13)
        Me.Label67.TabIndex = 15
        Me.Label67.Text = "Hioki Id(Number)"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(22, 108)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(97, 13)
        Me.Label68.TabIndex = 14
        Me.Label68.Text = "Connection Status:"
        '
        'txtConnStatus06
        '
        Me.txtConnStatus06.BackColor = System.Drawing.SystemColors.Window
        Me.txtConnStatus06.Location = New System.Drawing.Point(125, 105)
        Me.txtConnStatus06.Name = "txtConnStatus06"
        Me.txtConnStatus06.ReadOnly = True
        Me.txtConnStatus06.Size = New System.Drawing.Size(169, 20)
        Me.txtConnStatus06.TabIndex = 13
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(22, 82)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(46, 13)
        Me.Label69.TabIndex = 11
        Me.Label69.Text = "Port No:"
        '
        'txtIP06
        '
        Me.txtIP06.Location = New System.Drawing.Point(125, 53)
        Me.txtIP06.Name = "txtIP06"
        Me.txtIP06.Size = New System.Drawing.Size(169, 20)
        Me.txtIP06.TabIndex = 2
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(22, 53)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(61, 13)
        Me.Label70.TabIndex = 0
        Me.Label70.Text = "IP Address:"
        '
        'btnHiokiConnect06
        '
        Me.btnHiokiConnect06.Location = New System.Drawing.Point(25, 142)
        Me.btnHiokiConnect06.Name = "btnHiokiConnect06"
        Me.btnHiokiConnect06.Size = New System.Drawing.Size(130, 30)
        Me.btnHiokiConnect06.TabIndex = 5
        Me.btnHiokiConnect06.Text = "Connect"
        Me.btnHiokiConnect06.UseVisualStyleBackColor = True
        '
        'btnDC06
        '
        Me.btnDC06.Enabled = False
        Me.btnDC06.Location = New System.Drawing.Point(164, 142)
        Me.btnDC06.Name = "btnDC06"
        Me.btnDC06.Size = New System.Drawing.Size(130, 30)
        Me.btnDC06.TabIndex = 6
        Me.btnDC06.Text = "Disconnect"
        Me.btnDC06.UseVisualStyleBackColor = True
        '
        'txtPort06
        '
        Me.txtPort06.BackColor = System.Drawing.SystemColors.Window
        Me.txtPort06.Location = New System.Drawing.Point(125, 79)
        Me.txtPort06.Name = "txtPort06"
        Me.txtPort06.Size = New System.Drawing.Size(169, 20)
        Me.txtPort06.TabIndex = 8
        '
        'gbCommandSection06
        '
        Me.gbCommandSection06.Controls.Add(Me.chkLog06)
        Me.gbCommandSection06.Controls.Add(Me.Label71)
        Me.gbCommandSection06.Controls.Add(Me.txtunit06)
        Me.gbCommandSection06.Controls.Add(Me.txtStatus06)
        Me.gbCommandSection06.Controls.Add(Me.Label72)
        Me.gbCommandSection06.Controls.Add(Me.txtDataNum06)
        Me.gbCommandSection06.Controls.Add(Me.Label73)
        Me.gbCommandSection06.Controls.Add(Me.Label74)
        Me.gbCommandSection06.Controls.Add(Me.Label75)
        Me.gbCommandSection06.Controls.Add(Me.txtChanelNum06)
        Me.gbCommandSection06.Controls.Add(Me.Label76)
        Me.gbCommandSection06.Controls.Add(Me.txtInterval06)
        Me.gbCommandSection06.Controls.Add(Me.Label77)
        Me.gbCommandSection06.Controls.Add(Me.btnStop06)
        Me.gbCommandSection06.Controls.Add(Me.btnStart06)
        Me.gbCommandSection06.Location = New System.Drawing.Point(343, 26)
        Me.gbCommandSection06.Name = "gbCommandSection06"
        Me.gbCommandSection06.Size = New System.Drawing.Size(374, 189)
        Me.gbCommandSection06.TabIndex = 12
        Me.gbCommandSection06.TabStop = False
        Me.gbCommandSection06.Text = "Hioki Command"
        '
        'chkLog06
        '
        Me.chkLog06.AutoSize = True
        Me.chkLog06.Location = New System.Drawing.Point(276, 30)
        Me.chkLog06.Name = "chkLog06"
        Me.chkLog06.Size = New System.Drawing.Size(79, 17)
        Me.chkLog06.TabIndex = 40
        Me.chkLog06.Text = "Collect Log"
        Me.chkLog06.UseVisualStyleBackColor = True
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(35, 57)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(31, 13)
        Me.Label71.TabIndex = 36
        Me.Label71.Text = "Units"
        '
        'txtunit06
        '
        Me.txtunit06.Location = New System.Drawing.Point(132, 54)
        Me.txtunit06.Name = "txtunit06"
        Me.txtunit06.Size = New System.Drawing.Size(68, 20)
        Me.txtunit06.TabIndex = 35
        Me.txtunit06.Text = "2"
        '
        'txtStatus06
        '
        Me.txtStatus06.Location = New System.Drawing.Point(132, 107)
        Me.txtStatus06.Name = "txtStatus06"
        Me.txtStatus06.Size = New System.Drawing.Size(223, 20)
        Me.txtStatus06.TabIndex = 34
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(39, 110)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(37, 13)
        Me.Label72.TabIndex = 33
        Me.Label72.Text = "Status"
        '
        'txtDataNum06
        '
        Me.txtDataNum06.Location = New System.Drawing.Point(132, 80)
        Me.txtDataNum06.Name = "txtDataNum06"
        Me.txtDataNum06.Size = New System.Drawing.Size(68, 20)
        Me.txtDataNum06.TabIndex = 32
        Me.txtDataNum06.Text = "0"
        Me.txtDataNum06.Visible = False
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(206, 84)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(58, 13)
        Me.Label73.TabIndex = 31
        Me.Label73.Text = "（0 = cont）"
        Me.Label73.Visible = False
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(35, 84)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(55, 13)
        Me.Label74.TabIndex = 30
        Me.Label74.Text = "Data Num"
        Me.Label74.Visible = False
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(221, 31)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(0, 13)
        Me.Label75.TabIndex = 29
        '
        'txtChanelNum06
        '
        Me.txtChanelNum06.Location = New System.Drawing.Point(287, 54)
        Me.txtChanelNum06.Name = "txtChanelNum06"
        Me.txtChanelNum06.Size = New System.Drawing.Size(68, 20)
        Me.txtChanelNum06.TabIndex = 28
        Me.txtChanelNum06.Text = "15"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(214, 57)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(65, 13)
        Me.Label76.TabIndex = 27
        Me.Label76.Text = "Chanel Num"
        '
        'txtInterval06
        '
        Me.txtInterval06.Location = New System.Drawing.Point(132, 28)
        Me.txtInterval06.Name = "txtInterval06"
        Me.txtInterval06.Size = New System.Drawing.Size(69, 20)
        Me.txtInterval06.TabIndex = 26
        Me.txtInterval06.Text = "5"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(35, 31)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(68, 13)
        Me.Label77.TabIndex = 25
        Me.Label77.Text = "Interval (sec)"
        '
        'btnStop06
        '
        Me.btnStop06.Enabled = False
        Me.btnStop06.Location = New System.Drawing.Point(174, 141)
        Me.btnStop06.Name = "btnStop06"
        Me.btnStop06.Size = New System.Drawing.Size(126, 30)
        Me.btnStop06.TabIndex = 13
        Me.btnStop06.Text = "St&op"
        Me.btnStop06.UseVisualStyleBackColor = True
        '
        'btnStart06
        '
        Me.btnStart06.Location = New System.Drawing.Point(42, 141)
        Me.btnStart06.Name = "btnStart06"
        Me.btnStart06.Size = New System.Drawing.Size(126, 30)
        Me.btnStart06.TabIndex = 11
        Me.btnStart06.Text = "&Start"
        Me.btnStart06.UseVisualStyleBackColor = True
        '
        'gbResult06
        '
        Me.gbResult06.Controls.Add(Me.txtResult06)
        Me.gbResult06.Location = New System.Drawing.Point(14, 221)
        Me.gbResult06.Name = "gbResult06"
        Me.gbResult06.Size = New System.Drawing.Size(703, 98)
        Me.gbResult06.TabIndex = 19
        Me.gbResult06.TabStop = False
        Me.gbResult06.Text = "Result"
        '
        'txtResult06
        '
        Me.txtResult06.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtResult06.BackColor = System.Drawing.SystemColors.Window
        Me.txtResult06.Location = New System.Drawing.Point(6, 19)
        Me.txtResult06.Multiline = True
        Me.txtResult06.Name = "txtResult06"
        Me.txtResult06.ReadOnly = True
        Me.txtResult06.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtResult06.Size = New System.Drawing.Size(691, 73)
        Me.txtResult06.TabIndex = 7
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.gbHiokiConnection07)
        Me.GroupBox19.Controls.Add(Me.gbCommandSection07)
        Me.GroupBox19.Controls.Add(Me.gbResult07)
        Me.GroupBox19.Location = New System.Drawing.Point(12, 1230)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(734, 331)
        Me.GroupBox19.TabIndex = 28
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "Hioki 7"
        '
        'gbHiokiConnection07
        '
        Me.gbHiokiConnection07.Controls.Add(Me.txtHiokiId07)
        Me.gbHiokiConnection07.Controls.Add(Me.Label78)
        Me.gbHiokiConnection07.Controls.Add(Me.Label79)
        Me.gbHiokiConnection07.Controls.Add(Me.txtConnStatus07)
        Me.gbHiokiConnection07.Controls.Add(Me.Label80)
        Me.gbHiokiConnection07.Controls.Add(Me.txtIP07)
        Me.gbHiokiConnection07.Controls.Add(Me.Label81)
        Me.gbHiokiConnection07.Controls.Add(Me.btnHiokiConnect07)
        Me.gbHiokiConnection07.Controls.Add(Me.btnDC07)
        Me.gbHiokiConnection07.Controls.Add(Me.txtPort07)
        Me.gbHiokiConnection07.Location = New System.Drawing.Point(14, 25)
        Me.gbHiokiConnection07.Name = "gbHiokiConnection07"
        Me.gbHiokiConnection07.Size = New System.Drawing.Size(323, 190)
        Me.gbHiokiConnection07.TabIndex = 9
        Me.gbHiokiConnection07.TabStop = False
        Me.gbHiokiConnection07.Text = "Hioki Connection"
        '
        'txtHiokiId07
        '
        Me.txtHiokiId07.Location = New System.Drawing.Point(125, 23)
        Me.txtHiokiId07.Name = "txtHiokiId07"
        Me.txtHiokiId07.Size = New System.Drawing.Size(169, 20)
        Me.txtHiokiId07.TabIndex = 16
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(22, 26)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(91, 13)
        Me.Label78.TabIndex = 15
        Me.Label78.Text = "Hioki ID (Number)"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(22, 107)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(97, 13)
        Me.Label79.TabIndex = 14
        Me.Label79.Text = "Connection Status:"
        '
        'txtConnStatus07
        '
        Me.txtConnStatus07.BackColor = System.Drawing.SystemColors.Window
        Me.txtConnStatus07.Location = New System.Drawing.Point(125, 104)
        Me.txtConnStatus07.Name = "txtConnStatus07"
        Me.txtConnStatus07.ReadOnly = True
        Me.txtConnStatus07.Size = New System.Drawing.Size(169, 20)
        Me.txtConnStatus07.TabIndex = 13
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(22, 81)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(46, 13)
        Me.Label80.TabIndex = 11
        Me.Label80.Text = "Port No:"
        '
        'txtIP07
        '
        Me.txtIP07.Location = New System.Drawing.Point(125, 52)
        Me.txtIP07.Name = "txtIP07"
        Me.txtIP07.Size = New System.Drawing.Size(169, 20)
        Me.txtIP07.TabIndex = 2
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(22, 52)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(61, 13)
        Me.Label81.TabIndex = 0
        Me.Label81.Text = "IP Address:"
        '
        'btnHiokiConnect07
        '
        Me.btnHiokiConnect07.Location = New System.Drawing.Point(25, 145)
        Me.btnHiokiConnect07.Name = "btnHiokiConnect07"
        Me.btnHiokiConnect07.Size = New System.Drawing.Size(130, 30)
        Me.btnHiokiConnect07.TabIndex = 5
        Me.btnHiokiConnect07.Text = "Connect"
        Me.btnHiokiConnect07.UseVisualStyleBackColor = True
        '
        'btnDC07
        '
        Me.btnDC07.Enabled = False
        Me.btnDC07.Location = New System.Drawing.Point(164, 145)
        Me.btnDC07.Name = "btnDC07"
        Me.btnDC07.Size = New System.Drawing.Size(130, 30)
        Me.btnDC07.TabIndex = 6
        Me.btnDC07.Text = "Disconnect"
        Me.btnDC07.UseVisualStyleBackColor = True
        '
        'txtPort07
        '
        Me.txtPort07.BackColor = System.Drawing.SystemColors.Window
        Me.txtPort07.Location = New System.Drawing.Point(125, 78)
        Me.txtPort07.Name = "txtPort07"
        Me.txtPort07.Size = New System.Drawing.Size(169, 20)
        Me.txtPort07.TabIndex = 8
        '
        'gbCommandSection07
        '
        Me.gbCommandSection07.Controls.Add(Me.chkLog07)
        Me.gbCommandSection07.Controls.Add(Me.Label82)
        Me.gbCommandSection07.Controls.Add(Me.txtunit07)
        Me.gbCommandSection07.Controls.Add(Me.txtStatus07)
        Me.gbCommandSection07.Controls.Add(Me.Label83)
        Me.gbCommandSection07.Controls.Add(Me.txtDataNum07)
        Me.gbCommandSection07.Controls.Add(Me.Label84)
        Me.gbCommandSection07.Controls.Add(Me.Label85)
        Me.gbCommandSection07.Controls.Add(Me.Label86)
        Me.gbCommandSection07.Controls.Add(Me.txtChanelNum07)
        Me.gbCommandSection07.Controls.Add(Me.Label87)
        Me.gbCommandSection07.Controls.Add(Me.txtInterval07)
        Me.gbCommandSection07.Controls.Add(Me.Label88)
        Me.gbCommandSection07.Controls.Add(Me.btnStop07)
        Me.gbCommandSection07.Controls.Add(Me.btnStart07)
        Me.gbCommandSection07.Location = New System.Drawing.Point(343, 26)
        Me.gbCommandSection07.Name = "gbCommandSection07"
        Me.gbCommandSection07.Size = New System.Drawing.Size(374, 189)
        Me.gbCommandSection07.TabIndex = 12
        Me.gbCommandSection07.TabStop = False
        Me.gbCommandSection07.Text = "Hioki Command"
        '
        'chkLog07
        '
        Me.chkLog07.AutoSize = True
        Me.chkLog07.Location = New System.Drawing.Point(276, 31)
        Me.chkLog07.Name = "chkLog07"
        Me.chkLog07.Size = New System.Drawing.Size(79, 17)
        Me.chkLog07.TabIndex = 41
        Me.chkLog07.Text = "Collect Log"
        Me.chkLog07.UseVisualStyleBackColor = True
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(35, 57)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(31, 13)
        Me.Label82.TabIndex = 36
        Me.Label82.Text = "Units"
        '
        'txtunit07
        '
        Me.txtunit07.Location = New System.Drawing.Point(132, 54)
        Me.txtunit07.Name = "txtunit07"
        Me.txtunit07.Size = New System.Drawing.Size(68, 20)
        Me.txtunit07.TabIndex = 35
        Me.txtunit07.Text = "2"
        '
        'txtStatus07
        '
        Me.txtStatus07.Location = New System.Drawing.Point(132, 107)
        Me.txtStatus07.Name = "txtStatus07"
        Me.txtStatus07.Size = New System.Drawing.Size(223, 20)
        Me.txtStatus07.TabIndex = 34
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Location = New System.Drawing.Point(39, 110)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(37, 13)
        Me.Label83.TabIndex = 33
        Me.Label83.Text = "Status"
        '
        'txtDataNum07
        '
        Me.txtDataNum07.Location = New System.Drawing.Point(132, 80)
        Me.txtDataNum07.Name = "txtDataNum07"
        Me.txtDataNum07.Size = New System.Drawing.Size(68, 20)
        Me.txtDataNum07.TabIndex = 32
        Me.txtDataNum07.Text = "0"
        Me.txtDataNum07.Visible = False
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Location = New System.Drawing.Point(206, 84)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(58, 13)
        Me.Label84.TabIndex = 31
        Me.Label84.Text = "（0 = cont）"
        Me.Label84.Visible = False
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Location = New System.Drawing.Point(35, 84)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(55, 13)
        Me.Label85.TabIndex = 30
        Me.Label85.Text = "Data Num"
        Me.Label85.Visible = False
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Location = New System.Drawing.Point(221, 31)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(0, 13)
        Me.Label86.TabIndex = 29
        '
        'txtChanelNum07
        '
        Me.txtChanelNum07.Location = New System.Drawing.Point(287, 54)
        Me.txtChanelNum07.Name = "txtChanelNum07"
        Me.txtChanelNum07.Size = New System.Drawing.Size(68, 20)
        Me.txtChanelNum07.TabIndex = 28
        Me.txtChanelNum07.Text = "15"
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Location = New System.Drawing.Point(214, 57)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(65, 13)
        Me.Label87.TabIndex = 27
        Me.Label87.Text = "Chanel Num"
        '
        'txtInterval07
        '
        Me.txtInterval07.Location = New System.Drawing.Point(132, 28)
        Me.txtInterval07.Name = "txtInterval07"
        Me.txtInterval07.Size = New System.Drawing.Size(69, 20)
        Me.txtInterval07.TabIndex = 26
        Me.txtInterval07.Text = "5"
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Location = New System.Drawing.Point(35, 31)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(68, 13)
        Me.Label88.TabIndex = 25
        Me.Label88.Text = "Interval (sec)"
        '
        'btnStop07
        '
        Me.btnStop07.Enabled = False
        Me.btnStop07.Location = New System.Drawing.Point(174, 144)
        Me.btnStop07.Name = "btnStop07"
        Me.btnStop07.Size = New System.Drawing.Size(126, 30)
        Me.btnStop07.TabIndex = 13
        Me.btnStop07.Text = "St&op"
        Me.btnStop07.UseVisualStyleBackColor = True
        '
        'btnStart07
        '
        Me.btnStart07.Location = New System.Drawing.Point(42, 144)
        Me.btnStart07.Name = "btnStart07"
        Me.btnStart07.Size = New System.Drawing.Size(126, 30)
        Me.btnStart07.TabIndex = 11
        Me.btnStart07.Text = "&Start"
        Me.btnStart07.UseVisualStyleBackColor = True
        '
        'gbResult07
        '
        Me.gbResult07.Controls.Add(Me.txtResult07)
        Me.gbResult07.Location = New System.Drawing.Point(15, 221)
        Me.gbResult07.Name = "gbResult07"
        Me.gbResult07.Size = New System.Drawing.Size(702, 98)
        Me.gbResult07.TabIndex = 19
        Me.gbResult07.TabStop = False
        Me.gbResult07.Text = "Result"
        '
        'txtResult07
        '
        Me.txtResult07.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtResult07.BackColor = System.Drawing.SystemColors.Window
        Me.txtResult07.Location = New System.Drawing.Point(6, 19)
        Me.txtResult07.Multiline = True
        Me.txtResult07.Name = "txtResult07"
        Me.txtResult07.ReadOnly = True
        Me.txtResult07.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtResult07.Size = New System.Drawing.Size(690, 73)
        Me.txtResult07.TabIndex = 7
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.gbHiokiConnection05)
        Me.GroupBox23.Controls.Add(Me.gbCommandSection05)
        Me.GroupBox23.Controls.Add(Me.gbResult05)
        Me.GroupBox23.Location = New System.Drawing.Point(12, 893)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(734, 331)
        Me.GroupBox23.TabIndex = 26
        Me.GroupBox23.TabStop = False
        Me.GroupBox23.Text = "Hioki 5"
        '
        'gbHiokiConnection05
        '
        Me.gbHiokiConnection05.Controls.Add(Me.txtHiokiId05)
        Me.gbHiokiConnection05.Controls.Add(Me.Label89)
        Me.gbHiokiConnection05.Controls.Add(Me.Label90)
        Me.gbHiokiConnection05.Controls.Add(Me.txtConnStatus05)
        Me.gbHiokiConnection05.Controls.Add(Me.Label91)
        Me.gbHiokiConnection05.Controls.Add(Me.txtIP05)
        Me.gbHiokiConnection05.Controls.Add(Me.Label92)
        Me.gbHiokiConnection05.Controls.Add(Me.btnHiokiConnect05)
        Me.gbHiokiConnection05.Controls.Add(Me.btnDC05)
        Me.gbHiokiConnection05.Controls.Add(Me.txtPort05)
        Me.gbHiokiConnection05.Location = New System.Drawing.Point(14, 25)
        Me.gbHiokiConnection05.Name = "gbHiokiConnection05"
        Me.gbHiokiConnection05.Size = New System.Drawing.Size(323, 190)
        Me.gbHiokiConnection05.TabIndex = 9
        Me.gbHiokiConnection05.TabStop = False
        Me.gbHiokiConnection05.Text = "Hioki Connection"
        '
        'txtHiokiId05
        '
        Me.txtHiokiId05.Location = New System.Drawing.Point(125, 23)
        Me.txtHiokiId05.Name = "txtHiokiId05"
        Me.txtHiokiId05.Size = New System.Drawing.Size(169, 20)
        Me.txtHiokiId05.TabIndex = 16
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Location = New System.Drawing.Point(22, 26)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(91, 13)
        Me.Label89.TabIndex = 15
        Me.Label89.Text = "Hioki ID (Number)"
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Location = New System.Drawing.Point(22, 107)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(97, 13)
        Me.Label90.TabIndex = 14
        Me.Label90.Text = "Connection Status:"
        '
        'txtConnStatus05
        '
        Me.txtConnStatus05.BackColor = System.Drawing.SystemColors.Window
        Me.txtConnStatus05.Location = New System.Drawing.Point(125, 104)
        Me.txtConnStatus05.Name = "txtConnStatus05"
        Me.txtConnStatus05.ReadOnly = True
        Me.txtConnStatus05.Size = New System.Drawing.Size(169, 20)
        Me.txtConnStatus05.TabIndex = 13
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Location = New System.Drawing.Point(22, 81)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(46, 13)
        Me.Label91.TabIndex = 11
        Me.Label91.Text = "Port No:"
        '
        'txtIP05
        '
        Me.txtIP05.Location = New System.Drawing.Point(125, 52)
        Me.txtIP05.Name = "txtIP05"
        Me.txtIP05.Size = New System.Drawing.Size(169, 20)
        Me.txtIP05.TabIndex = 2
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Location = New System.Drawing.Point(22, 52)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(61, 13)
        Me.Label92.TabIndex = 0
        Me.Label92.Text = "IP Address:"
        '
        'btnHiokiConnect05
        '
        Me.btnHiokiConnect05.Location = New System.Drawing.Point(25, 145)
        Me.btnHiokiConnect05.Name = "btnHiokiConnect05"
        Me.btnHiokiConnect05.Size = New System.Drawing.Size(130, 30)
        Me.btnHiokiConnect05.TabIndex = 5
        Me.btnHiokiConnect05.Text = "Connect"
        Me.btnHiokiConnect05.UseVisualStyleBackColor = True
        '
        'btnDC05
        '
        Me.btnDC05.Enabled = False
        Me.btnDC05.Location = New System.Drawing.Point(164, 145)
        Me.btnDC05.Name = "btnDC05"
        Me.btnDC05.Size = New System.Drawing.Size(130, 30)
        Me.btnDC05.TabIndex = 6
        Me.btnDC05.Text = "Disconnect"
        Me.btnDC05.UseVisualStyleBackColor = True
        '
        'txtPort05
        '
        Me.txtPort05.BackColor = System.Drawing.SystemColors.Window
        Me.txtPort05.Location = New System.Drawing.Point(125, 78)
        Me.txtPort05.Name = "txtPort05"
        Me.txtPort05.Size = New System.Drawing.Size(169, 20)
        Me.txtPort05.TabIndex = 8
        '
        'gbCommandSection05
        '
        Me.gbCommandSection05.Controls.Add(Me.chkLog05)
        Me.gbCommandSection05.Controls.Add(Me.Label93)
        Me.gbCommandSection05.Controls.Add(Me.txtunit05)
        Me.gbCommandSection05.Controls.Add(Me.txtStatus05)
        Me.gbCommandSection05.Controls.Add(Me.Label94)
        Me.gbCommandSection05.Controls.Add(Me.txtDataNum05)
        Me.gbCommandSection05.Controls.Add(Me.Label95)
        Me.gbCommandSection05.Controls.Add(Me.Label96)
        Me.gbCommandSection05.Controls.Add(Me.Label97)
        Me.gbCommandSection05.Controls.Add(Me.txtChanelNum05)
        Me.gbCommandSection05.Controls.Add(Me.Label98)
        Me.gbCommandSection05.Controls.Add(Me.txtInterval05)
        Me.gbCommandSection05.Controls.Add(Me.Label99)
        Me.gbCommandSection05.Controls.Add(Me.btnStop05)
        Me.gbCommandSection05.Controls.Add(Me.btnStart05)
        Me.gbCommandSection05.Location = New System.Drawing.Point(343, 26)
        Me.gbCommandSection05.Name = "gbCommandSection05"
        Me.gbCommandSection05.Size = New System.Drawing.Size(374, 189)
        Me.gbCommandSection05.TabIndex = 12
        Me.gbCommandSection05.TabStop = False
        Me.gbCommandSection05.Text = "Hioki Command"
        '
        'chkLog05
        '
        Me.chkLog05.AutoSize = True
        Me.chkLog05.Location = New System.Drawing.Point(289, 31)
        Me.chkLog05.Name = "chkLog05"
        Me.chkLog05.Size = New System.Drawing.Size(79, 17)
        Me.chkLog05.TabIndex = 41
        Me.chkLog05.Text = "Collect Log"
        Me.chkLog05.UseVisualStyleBackColor = True
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Location = New System.Drawing.Point(35, 57)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(31, 13)
        Me.Label93.TabIndex = 36
        Me.Label93.Text = "Units"
        '
        'txtunit05
        '
        Me.txtunit05.Location = New System.Drawing.Point(132, 54)
        Me.txtunit05.Name = "txtunit05"
        Me.txtunit05.Size = New System.Drawing.Size(68, 20)
        Me.txtunit05.TabIndex = 35
        Me.txtunit05.Text = "2"
        '
        'txtStatus05
        '
        Me.txtStatus05.Location = New System.Drawing.Point(132, 107)
        Me.txtStatus05.Name = "txtStatus05"
        Me.txtStatus05.Size = New System.Drawing.Size(223, 20)
        Me.txtStatus05.TabIndex = 34
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Location = New System.Drawing.Point(39, 110)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(37, 13)
        Me.Label94.TabIndex = 33
        Me.Label94.Text = "Status"
        '
        'txtDataNum05
        '
        Me.txtDataNum05.Location = New System.Drawing.Point(132, 80)
        Me.txtDataNum05.Name = "txtDataNum05"
        Me.txtDataNum05.Size = New System.Drawing.Size(68, 20)
        Me.txtDataNum05.TabIndex = 32
        Me.txtDataNum05.Text = "0"
        Me.txtDataNum05.Visible = False
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Location = New System.Drawing.Point(206, 84)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(58, 13)
        Me.Label95.TabIndex = 31
        Me.Label95.Text = "（0 = cont）"
        Me.Label95.Visible = False
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Location = New System.Drawing.Point(35, 84)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(55, 13)
        Me.Label96.TabIndex = 30
        Me.Label96.Text = "Data Num"
        Me.Label96.Visible = False
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Location = New System.Drawing.Point(221, 31)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(0, 13)
        Me.Label97.TabIndex = 29
        '
        'txtChanelNum05
        '
        Me.txtChanelNum05.Location = New System.Drawing.Point(287, 54)
        Me.txtChanelNum05.Name = "txtChanelNum05"
        Me.txtChanelNum05.Size = New System.Drawing.Size(68, 20)
        Me.txtChanelNum05.TabIndex = 28
        Me.txtChanelNum05.Text = "15"
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Location = New System.Drawing.Point(214, 57)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(65, 13)
        Me.Label98.TabIndex = 27
        Me.Label98.Text = "Chanel Num"
        '
        'txtInterval05
        '
        Me.txtInterval05.Location = New System.Drawing.Point(132, 28)
        Me.txtInterval05.Name = "txtInterval05"
        Me.txtInterval05.Size = New System.Drawing.Size(69, 20)
        Me.txtInterval05.TabIndex = 26
        Me.txtInterval05.Text = "5"
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Location = New System.Drawing.Point(35, 31)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(68, 13)
        Me.Label99.TabIndex = 25
        Me.Label99.Text = "Interval (sec)"
        '
        'btnStop05
        '
        Me.btnStop05.Enabled = False
        Me.btnStop05.Location = New System.Drawing.Point(174, 144)
        Me.btnStop05.Name = "btnStop05"
        Me.btnStop05.Size = New System.Drawing.Size(126, 30)
        Me.btnStop05.TabIndex = 13
        Me.btnStop05.Text = "St&op"
        Me.btnStop05.UseVisualStyleBackColor = True
        '
        'btnStart05
        '
        Me.btnStart05.Location = New System.Drawing.Point(42, 144)
        Me.btnStart05.Name = "btnStart05"
        Me.btnStart05.Size = New System.Drawing.Size(126, 30)
        Me.btnStart05.TabIndex = 11
        Me.btnStart05.Text = "&Start"
        Me.btnStart05.UseVisualStyleBackColor = True
        '
        'gbResult05
        '
        Me.gbResult05.Controls.Add(Me.txtResult05)
        Me.gbResult05.Location = New System.Drawing.Point(15, 221)
        Me.gbResult05.Name = "gbResult05"
        Me.gbResult05.Size = New System.Drawing.Size(702, 98)
        Me.gbResult05.TabIndex = 19
        Me.gbResult05.TabStop = False
        Me.gbResult05.Text = "Result"
        '
        'txtResult05
        '
        Me.txtResult05.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtResult05.BackColor = System.Drawing.SystemColors.Window
        Me.txtResult05.Location = New System.Drawing.Point(6, 19)
        Me.txtResult05.Multiline = True
        Me.txtResult05.Name = "txtResult05"
        Me.txtResult05.ReadOnly = True
        Me.txtResult05.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtResult05.Size = New System.Drawing.Size(690, 73)
        Me.txtResult05.TabIndex = 7
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Location = New System.Drawing.Point(6, 25)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(86, 13)
        Me.Label100.TabIndex = 30
        Me.Label100.Text = "Computer Name:"
        '
        'txtComputerName
        '
        Me.txtComputerName.Location = New System.Drawing.Point(103, 22)
        Me.txtComputerName.Name = "txtComputerName"
        Me.txtComputerName.ReadOnly = True
        Me.txtComputerName.Size = New System.Drawing.Size(222, 20)
        Me.txtComputerName.TabIndex = 31
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Location = New System.Drawing.Point(9, 63)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(83, 13)
        Me.Label101.TabIndex = 32
        Me.Label101.Text = "License Status: "
        '
        'txtLicenseStatus
        '
        Me.txtLicenseStatus.Location = New System.Drawing.Point(103, 60)
        Me.txtLicenseStatus.Name = "txtLicenseStatus"
        Me.txtLicenseStatus.ReadOnly = True
        Me.txtLicenseStatus.Size = New System.Drawing.Size(222, 20)
        Me.txtLicenseStatus.TabIndex = 33
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label100)
        Me.GroupBox3.Controls.Add(Me.txtLicenseStatus)
        Me.GroupBox3.Controls.Add(Me.txtComputerName)
        Me.GroupBox3.Controls.Add(Me.Label101)
        Me.GroupBox3.Location = New System.Drawing.Point(955, 12)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(351, 95)
        Me.GroupBox3.TabIndex = 34
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "License Information"
        '
        'btnLogFilePath
        '
        Me.btnLogFilePath.Location = New System.Drawing.Point(1436, 129)
        Me.btnLogFilePath.Name = "btnLogFilePath"
        Me.btnLogFilePath.Size = New System.Drawing.Size(47, 23)
        Me.btnLogFilePath.TabIndex = 35
        Me.btnLogFilePath.Text = "..."
        Me.btnLogFilePath.UseVisualStyleBackColor = True
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Location = New System.Drawing.Point(957, 133)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(69, 13)
        Me.Label102.TabIndex = 36
        Me.Label102.Text = "Log File Path"
        '
        'txtLogPath
        '
        Me.txtLogPath.Enabled = False
        Me.txtLogPath.Location = New System.Drawing.Point(1032, 131)
        Me.txtLogPath.Name = "txtLogPath"
        Me.txtLogPath.ReadOnly = True
        Me.txtLogPath.Size = New System.Drawing.Size(393, 20)
        Me.txtLogPath.TabIndex = 37
        '
        'gbEmail
        '
        Me.gbEmail.Controls.Add(Me.Label103)
        Me.gbEmail.Controls.Add(Me.txtEmail)
        Me.gbEmail.Controls.Add(Me.Label104)
        Me.gbEmail.Controls.Add(Me.txtEmailPassword)
        Me.gbEmail.Controls.Add(Me.Label105)
        Me.gbEmail.Controls.Add(Me.txtSMTP)
        Me.gbEmail.Controls.Add(Me.Label106)
        Me.gbEmail.Controls.Add(Me.txtEmailPort)
        Me.gbEmail.Location = New System.Drawing.Point(955, 155)
        Me.gbEmail.Name = "gbEmail"
        Me.gbEmail.Size = New System.Drawing.Size(538, 48)
        Me.gbEmail.TabIndex = 38
        Me.gbEmail.TabStop = False
        Me.gbEmail.Text = "Shutdown E-mail"
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Location = New System.Drawing.Point(6, 21)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(38, 13)
        Me.Label103.TabIndex = 0
        Me.Label103.Text = "E-mail:"
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(46, 18)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(130, 20)
        Me.txtEmail.TabIndex = 1
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Location = New System.Drawing.Point(182, 21)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(56, 13)
        Me.Label104.TabIndex = 2
        Me.Label104.Text = "Password:"
        '
        'txtEmailPassword
        '
        Me.txtEmailPassword.Location = New System.Drawing.Point(240, 18)
        Me.txtEmailPassword.Name = "txtEmailPassword"
        Me.txtEmailPassword.Size = New System.Drawing.Size(80, 20)
        Me.txtEmailPassword.TabIndex = 3
        Me.txtEmailPassword.UseSystemPasswordChar = True
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Location = New System.Drawing.Point(326, 21)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(40, 13)
        Me.Label105.TabIndex = 4
        Me.Label105.Text = "SMTP:"
        '
        'txtSMTP
        '
        Me.txtSMTP.Location = New System.Drawing.Point(366, 18)
        Me.txtSMTP.Name = "txtSMTP"
        Me.txtSMTP.Size = New System.Drawing.Size(88, 20)
        Me.txtSMTP.TabIndex = 5
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Location = New System.Drawing.Point(460, 21)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(29, 13)
        Me.Label106.TabIndex = 6
        Me.Label106.Text = "Port:"
        '
        'txtEmailPort
        '
        Me.txtEmailPort.Location = New System.Drawing.Point(490, 18)
        Me.txtEmailPort.Name = "txtEmailPort"
        Me.txtEmailPort.Size = New System.Drawing.Size(40, 20)
        Me.txtEmailPort.TabIndex = 7
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1511, 862)
        Me.Controls.Add(Me.gbEmail)
        Me.Controls.Add(Me.txtLogPath)
        Me.Controls.Add(Me.Label102)
        Me.Controls.Add(Me.btnLogFilePath)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox11)
        Me.Controls.Add(Me.GropBox99)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox15)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox19)
        Me.Controls.Add(Me.btnStopAll)
        Me.Controls.Add(Me.gbMiscSettings)
        Me.Controls.Add(Me.GroupBox23)
        Me.Controls.Add(Me.gbDBConnection)
        Me.Name = "Form1"
        Me.Text = "Hioki - Data Collector V1.0.4.5"
        Me.gbDBConnection.ResumeLayout(False)
        Me.gbDBConnection.PerformLayout()
        Me.gbMiscSettings.ResumeLayout(False)
        Me.gbMiscSettings.PerformLayout()
        CType(Me.numHearBeatIntv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.gbHiokiConnection02.ResumeLayout(False)
        Me.gbHiokiConnection02.PerformLayout()
        Me.gbCommandSection02.ResumeLayout(False)
        Me.gbCommandSection02.PerformLayout()
        Me.gbResult02.ResumeLayout(False)
        Me.gbResult02.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.gbHiokiConnection01.ResumeLayout(False)
        Me.gbHiokiConnection01.PerformLayout()
        Me.gbCommandSection01.ResumeLayout(False)
        Me.gbCommandSection01.PerformLayout()
        Me.gbResult01.ResumeLayout(False)
        Me.gbResult01.PerformLayout()
        Me.GropBox99.ResumeLayout(False)
        Me.gbHiokiConnection04.ResumeLayout(False)
        Me.gbHiokiConnection04.PerformLayout()
        Me.gbCommandSection04.ResumeLayout(False)
        Me.gbCommandSection04.PerformLayout()
        Me.gbResult04.ResumeLayout(False)
        Me.gbResult04.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.gbHiokiConnection03.ResumeLayout(False)
        Me.gbHiokiConnection03.PerformLayout()
        Me.gbCommandSection03.ResumeLayout(False)
        Me.gbCommandSection03.PerformLayout()
        Me.gbResult03.ResumeLayout(False)
        Me.gbResult03.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.gbHiokiConnection08.ResumeLayout(False)
        Me.gbHiokiConnection08.PerformLayout()
        Me.gbCommandSection08.ResumeLayout(False)
        Me.gbCommandSection08.PerformLayout()
        Me.gbResult08.ResumeLayout(False)
        Me.gbResult08.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.gbHiokiConnection06.ResumeLayout(False)
        Me.gbHiokiConnection06.PerformLayout()
        Me.gbCommandSection06.ResumeLayout(False)
        Me.gbCommandSection06.PerformLayout()
        Me.gbResult06.ResumeLayout(False)
        Me.gbResult06.PerformLayout()
        Me.GroupBox19.ResumeLayout(False)
        Me.gbHiokiConnection07.ResumeLayout(False)
        Me.gbHiokiConnection07.PerformLayout()
        Me.gbCommandSection07.ResumeLayout(False)
        Me.gbCommandSection07.PerformLayout()
        Me.gbResult07.ResumeLayout(False)
        Me.gbResult07.PerformLayout()
        Me.GroupBox23.ResumeLayout(False)
        Me.gbHiokiConnection05.ResumeLayout(False)
        Me.gbHiokiConnection05.PerformLayout()
        Me.gbCommandSection05.ResumeLayout(False)
        Me.gbCommandSection05.PerformLayout()
        Me.gbResult05.ResumeLayout(False)
        Me.gbResult05.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.gbEmail.ResumeLayout(False)
        Me.gbEmail.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region

End Class
