' Declares the per-slot state and many of the window controls of a form that talks to networked
' devices over sockets, with eight numbered slots, 01 to 08. Each slot has a NetworkStream, a log
' folder path and a collecting flag, and it is tied to its controls only by the shared two-digit
' suffix. Each slot's controls come in three groups: connection settings (ID, IP, port, connect
' and disconnect buttons, status), command settings (interval, channel count, data count, unit,
' status, start and stop buttons) and a result box. Shared settings sit beside them: a log folder
' chooser with per-slot log check boxes, mail server fields and four procedure check boxes.
Imports System.Net.Sockets
Imports System.Threading
Imports System.Data.OleDb


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' MsgBuf and strCmd are single form-wide strings that start as Nothing, not one per slot.
    ''' Whatever text one slot's code leaves in them is what the next reader sees, so code serving
    ''' several slots must not assume they still hold its own text.
    ''' </summary>
    Dim MsgBuf As String
    Dim strCmd As String
    ''' <summary>
    ''' SAMPLE is a 64-bit Long that starts at zero, and it is one value for the whole form rather
    ''' than one per slot.
    ''' </summary>
    Dim SAMPLE As Long

    'Hioki計測器とのSocket通信用オブジェクト
    Dim netStream01 As NetworkStream
    ''' <summary>
    ''' Each stream field stays Nothing until its slot connects, so any read or write through one
    ''' needs a Nothing check first. The stream must share its suffix with that slot's txtIP,
    ''' txtPort and connect buttons, because in these declarations nothing but the suffix pairs
    ''' them.
    ''' </summary>
    Dim netStream02 As NetworkStream
    Dim netStream03 As NetworkStream
    Dim netStream04 As NetworkStream
    Dim netStream05 As NetworkStream
    Dim netStream06 As NetworkStream
    Dim netStream07 As NetworkStream
    Dim netStream08 As NetworkStream

    'Hioki計測器の設定情報


    'Hioki計測データログフォルダパス情報
    Dim LogPath01 As String
    ''' <summary>
    ''' These are per-slot folder strings, Nothing until assigned. They are separate from the single
    ''' txtLogPath box, so each slot can hold its own path even though the form offers one folder
    ''' chooser.
    ''' </summary>
    Dim LogPath02 As String
    Dim LogPath03 As String
    Dim LogPath04 As String
    Dim LogPath05 As String
    Dim LogPath06 As String
    Dim LogPath07 As String
    Dim LogPath08 As String

    '各Hioki実装ポートに接続された計測器から送信されるアラーム情報

    Dim DataCollecting01 As Boolean
    ''' <summary>
    ''' Each flag starts False. Because each slot has its own flag, starting or stopping collection
    ''' on one slot leaves the other seven flags unchanged.
    ''' </summary>
    Dim DataCollecting02 As Boolean
    Dim DataCollecting03 As Boolean
    Dim DataCollecting04 As Boolean
    Dim DataCollecting05 As Boolean
    Dim DataCollecting06 As Boolean
    Dim DataCollecting07 As Boolean
    Dim DataCollecting08 As Boolean

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents lets methods attach to these controls with Handles clauses. Assigning a
    ''' new control to such a field moves those handlers to the new instance, so each field should
    ''' be assigned once, when the form is built. Slot 08's block runs from the connection group
    ''' through the command section to the result group.
    ''' </summary>
    Friend WithEvents gbHiokiConnection08 As System.Windows.Forms.GroupBox
    Friend WithEvents txtHiokiId08 As System.Windows.Forms.TextBox
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents txtConnStatus08 As System.Windows.Forms.TextBox
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents txtIP08 As System.Windows.Forms.TextBox
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents btnHiokiConnect08 As System.Windows.Forms.Button
    Friend WithEvents btnDC08 As System.Windows.Forms.Button
    Friend WithEvents txtPort08 As System.Windows.Forms.TextBox
    Friend WithEvents gbCommandSection08 As System.Windows.Forms.GroupBox
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents txtunit08 As System.Windows.Forms.TextBox
    Friend WithEvents txtStatus08 As System.Windows.Forms.TextBox
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents txtDataNum08 As System.Windows.Forms.TextBox
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents txtChanelNum08 As System.Windows.Forms.TextBox
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents txtInterval08 As System.Windows.Forms.TextBox
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents btnStop08 As System.Windows.Forms.Button
    Friend WithEvents btnStart08 As System.Windows.Forms.Button
    Friend WithEvents gbResult08 As System.Windows.Forms.GroupBox
    Friend WithEvents txtResult08 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Group boxes named with a plain number, such as GroupBox15, GroupBox19 and GroupBox23, sit
    ''' between slot blocks, and their names carry no slot suffix.
    ''' </summary>
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Slot 06 repeats slot 08's layout control for control, and slots 07 and 05 follow with the
    ''' same pattern. A change to one slot's set of controls usually needs the same change in each
    ''' of the others.
    ''' </summary>
    Friend WithEvents gbHiokiConnection06 As System.Windows.Forms.GroupBox
    Friend WithEvents txtHiokiId06 As System.Windows.Forms.TextBox
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents txtConnStatus06 As System.Windows.Forms.TextBox
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents txtIP06 As System.Windows.Forms.TextBox
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents btnHiokiConnect06 As System.Windows.Forms.Button
    Friend WithEvents btnDC06 As System.Windows.Forms.Button
    Friend WithEvents txtPort06 As System.Windows.Forms.TextBox
    Friend WithEvents gbCommandSection06 As System.Windows.Forms.GroupBox
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents txtunit06 As System.Windows.Forms.TextBox
    Friend WithEvents txtStatus06 As System.Windows.Forms.TextBox
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents txtDataNum06 As System.Windows.Forms.TextBox
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents txtChanelNum06 As System.Windows.Forms.TextBox
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents txtInterval06 As System.Windows.Forms.TextBox
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents btnStop06 As System.Windows.Forms.Button
    Friend WithEvents btnStart06 As System.Windows.Forms.Button
    Friend WithEvents gbResult06 As System.Windows.Forms.GroupBox
    Friend WithEvents txtResult06 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox19 As System.Windows.Forms.GroupBox
    Friend WithEvents gbHiokiConnection07 As System.Windows.Forms.GroupBox
    Friend WithEvents txtHiokiId07 As System.Windows.Forms.TextBox
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents txtConnStatus07 As System.Windows.Forms.TextBox
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents txtIP07 As System.Windows.Forms.TextBox
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents btnHiokiConnect07 As System.Windows.Forms.Button
    Friend WithEvents btnDC07 As System.Windows.Forms.Button
    Friend WithEvents txtPort07 As System.Windows.Forms.TextBox
    Friend WithEvents gbCommandSection07 As System.Windows.Forms.GroupBox
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents txtunit07 As System.Windows.Forms.TextBox
    Friend WithEvents txtStatus07 As System.Windows.Forms.TextBox
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents txtDataNum07 As System.Windows.Forms.TextBox
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents txtChanelNum07 As System.Windows.Forms.TextBox
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents txtInterval07 As System.Windows.Forms.TextBox
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents btnStop07 As System.Windows.Forms.Button
    Friend WithEvents btnStart07 As System.Windows.Forms.Button
    Friend WithEvents gbResult07 As System.Windows.Forms.GroupBox
    Friend WithEvents txtResult07 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox23 As System.Windows.Forms.GroupBox
    Friend WithEvents gbHiokiConnection05 As System.Windows.Forms.GroupBox
    Friend WithEvents txtHiokiId05 As System.Windows.Forms.TextBox
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents txtConnStatus05 As System.Windows.Forms.TextBox
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents txtIP05 As System.Windows.Forms.TextBox
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents btnHiokiConnect05 As System.Windows.Forms.Button
    Friend WithEvents btnDC05 As System.Windows.Forms.Button
    Friend WithEvents txtPort05 As System.Windows.Forms.TextBox
    Friend WithEvents gbCommandSection05 As System.Windows.Forms.GroupBox
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents txtunit05 As System.Windows.Forms.TextBox
    Friend WithEvents txtStatus05 As System.Windows.Forms.TextBox
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents txtDataNum05 As System.Windows.Forms.TextBox
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents txtChanelNum05 As System.Windows.Forms.TextBox
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents txtInterval05 As System.Windows.Forms.TextBox
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents btnStop05 As System.Windows.Forms.Button
    Friend WithEvents btnStart05 As System.Windows.Forms.Button
    Friend WithEvents gbResult05 As System.Windows.Forms.GroupBox
    Friend WithEvents txtResult05 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' System.Windows.Forms.Timer raises Tick on the UI thread. Tick handlers can therefore update
    ''' these text boxes directly, but a blocking socket read inside one stalls the whole window
    ''' until it returns. The timer suffixes match the slot suffixes.
    ''' </summary>
    Friend WithEvents Timer03 As System.Windows.Forms.Timer
    Friend WithEvents Timer04 As System.Windows.Forms.Timer
    Friend WithEvents Timer05 As System.Windows.Forms.Timer
    Friend WithEvents Timer06 As System.Windows.Forms.Timer
    Friend WithEvents Timer07 As System.Windows.Forms.Timer
    Friend WithEvents Timer08 As System.Windows.Forms.Timer
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents txtComputerName As System.Windows.Forms.TextBox
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents txtLicenseStatus As System.Windows.Forms.TextBox


    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The check boxes are declared out of numeric order (02 before 01), but only the suffix, not
    ''' the position, matches each box to its slot's LogPath and stream.
    ''' </summary>
    Friend WithEvents chkLog02 As System.Windows.Forms.CheckBox
    Friend WithEvents chkLog01 As System.Windows.Forms.CheckBox
    Friend WithEvents chkLog04 As System.Windows.Forms.CheckBox
    Friend WithEvents chkLog03 As System.Windows.Forms.CheckBox
    Friend WithEvents chkLog08 As System.Windows.Forms.CheckBox
    Friend WithEvents chkLog06 As System.Windows.Forms.CheckBox
    Friend WithEvents chkLog07 As System.Windows.Forms.CheckBox
    Friend WithEvents chkLog05 As System.Windows.Forms.CheckBox
    Friend WithEvents btnLogFilePath As System.Windows.Forms.Button
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents txtLogPath As System.Windows.Forms.TextBox
    ''' <summary>
    ''' SelectedPath holds the user's choice only after ShowDialog returns DialogResult.OK. A
    ''' cancelled dialog should leave txtLogPath as it was.
    ''' </summary>
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents gbEmail As System.Windows.Forms.GroupBox
    Friend WithEvents Label103 As System.Windows.Forms.Label
    ''' <summary>
    ''' Mail settings arrive as plain text. The port in txtEmailPort is a string that must be
    ''' converted to an integer before a mail client can use it, and non-numeric input makes that
    ''' conversion throw.
    ''' </summary>
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents txtEmailPassword As System.Windows.Forms.TextBox
    Friend WithEvents Label105 As System.Windows.Forms.Label
    Friend WithEvents txtSMTP As System.Windows.Forms.TextBox
    Friend WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents txtEmailPort As System.Windows.Forms.TextBox

    ''' <summary>
    ''' The four procedure check boxes are independent Booleans, and any combination of them can be
    ''' checked at once.
    ''' </summary>
    Friend WithEvents chkShutdownProc As System.Windows.Forms.CheckBox
    Friend WithEvents chkInitProc As System.Windows.Forms.CheckBox
    Friend WithEvents chkHeatBeatProc As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlarmProc As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' StopAllTimer carries no slot suffix, so it belongs to no single slot. Like the slot timers,
    ''' it raises no Tick until Enabled is set or Start is called, and its Interval is in
    ''' milliseconds.
    ''' </summary>
    Friend WithEvents StopAllTimer As System.Windows.Forms.Timer

End Class
