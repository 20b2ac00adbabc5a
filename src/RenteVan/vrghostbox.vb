' Runs the form's startup: each step is reported through StartupLoadTime, and settings are read
' from and written to a registry key named by a resource string. BASS audio output is started on
' the default device at 44100 Hz, and the volume, timer and tooltip values are set. The process
' exits early if the OS version test fails, BASS cannot start, no argument follows the program
' path, or the dated mode's stamp check fails. Command-line arguments are then matched against
' resource strings to choose a start mode that sets State, volume, timer interval and mode fields.
' settingstate and ValidateRunStamp read back or check registry values that this load writes or
' reads.
Imports System.IO
Imports System.Text
Imports Un4seen.Bass
Imports System.Reflection
Imports System.Net
Imports System.Runtime.InteropServices

Namespace RenteVan
Partial Public Class vrghostbox
    Private tshirt As Boolean
    Private TotalMem As Integer
    Private sweepbump As Integer

    Private WithEvents wClient As WebClient

    Private btngc As GCHandle
    Private btngc2 As GCHandle

    Private clicks As Integer
    Private clicks2 As Integer
    Private colorcycle As Integer
    Private randomnumber As Integer
    Private colorCycle2 As Integer
    Private timercount As Integer
    Private restarttimer As Boolean

    Private statictick, swspeed, MidiMinutes, MidiHours, ProgNumb As Integer
    Private selecteddevice, customGB, pCount, badinput As Integer

    Private boosteq As Boolean
    Private legacy As Boolean
    Private stopmid As Boolean
    Private tr As Boolean
    Private enablehandlers As Boolean

    Private lastMousePos As Point
    Private cycleColor As Color
    Private oldcnt As Integer
    Private Rec As Rectangle
    Private Picturecut As Integer
    Private IntroFlicker As Integer
    Private rnd As Random
    Private oldFxHandle As Integer
    Private NewSearch As Boolean
    Private startTime As String
    Private grpdone As Boolean
    Private vista As Boolean
    Private FlashRito As Integer
    Private OxideconverterX As Integer
    Private offtimer As Boolean
    Private newgroup As Boolean
    Private regValueA As String
    Private regValueB As String
    ''' <summary>
    ''' Friend, not Private, so other code in the same assembly can read or set these. Quicklaunch
    ''' is taken from the stored "launch" value during load.
    ''' </summary>
    Friend LoopTracking As Boolean
    Friend Quicklaunch As Boolean
    Private configstore As String
    Friend outputfolder As String
    Private OwnersManual As String
    Private selectjob As Boolean
    Private finaloutput As String
    Private byteBuffer As Byte()
    Private byteBuffer2 As Byte()
    Private cutofffrq As Integer
    Private loadbk As Boolean

    Private msgtimeout As Integer
    Private respectfulness As Integer
    Private storedVolume As Integer
    Private scanning As String
    Private Language As String
    Private documentsFolder As String
    Private plugsdir As String
    Private State As String

    ''' <summary>
    ''' Picks the random part of Timer1's interval during load.
    ''' </summary>
    Private rndGenerator As New Random

    Private ToolTipMain As System.Windows.Forms.ToolTip

    Private ThreadingSetting As String
    Private scannerDIR As String
    Private scannerFILE As String
    Private macro1v As String
    Private SweetOsama2 As Integer
    Private quickboot As String
    Private lowestbman As Integer
    Private setup1 As Integer
    Private doit As Boolean
    Private scannerduration As Integer
    Friend myFolder0 As String
    Private Secondcount As Integer
    Private intervalStep As Integer
    Private switchstopper As Integer
    Private storefolder As Boolean

    ''' <summary>
    ''' Win32 call that writes the short form of a path into the StringBuilder. cchBuffer is the
    ''' buffer size in characters. The return value is the length written, or the size needed if the
    ''' buffer is too small, and 0 on failure.
    ''' </summary>
    Public Declare Auto Function GetShortPathName Lib "kernel32.dll" Alias "GetShortPathName" (ByVal lpszLongPath As String, ByVal lpszShortPath As System.Text.StringBuilder, ByVal cchBuffer As Integer) As Integer

    <Obfuscation(Exclude:=False, Feature:="msil encryption")>
    Private Sub VRGhostBox_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Lets the form see key presses before the focused control does.
        Me.KeyPreview = True
        BassNet.Registration("registration@mail.example", "YOUR-BASS-REGISTRATION-KEY")

        Picturecut = 10
        killnotice.Text = ""
        myFolder0 = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
        plugsdir = myFolder0 & "\plugs.dll"
        OwnersManual = myFolder0 & "\plugs.dll"
        ' Any plugs.dll left in Documents is removed on each start. plugsdir is later reused for a
        ' different file path.
        If IO.File.Exists(plugsdir) Then IO.File.Delete(plugsdir)

        StartupLoadTime("Initializing Fonts")

        GC.Collect()
        StartupLoadTime("Initializing Components")

        PictureBox4.BackColor = Color.FromArgb(255, 0, 0, 0)
        Rec = New Rectangle(0, 0, 297, 524)

        LoopTracking = False
        displayoff()


        StartupLoadTime("Detecting Devices")
        offtimer = False


        ' The two parts are tested separately. Version 5.1 shows the warning and exits, while 5.2
        ' and any 6.x or later continue.
        If Environment.OSVersion.Version.Major < 6 And Environment.OSVersion.Version.Minor <= 1 Then
            MessageBox.Show(ResString(40154), ResString(40112), MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
            Environment.Exit(0)
        End If


        StartupLoadTime("Setting Threading State")

        ' A missing ThreadModel value reads as Nothing, which marks a first start. That first
        ' start writes three values under the same key.
        ThreadingSetting = My.Computer.Registry.GetValue(ResString(40002), "ThreadModel", Nothing)

        If ThreadingSetting Is Nothing Then
            My.Computer.Registry.SetValue(ResString(40002), ResString(39996), True)
            My.Computer.Registry.SetValue(ResString(40002), "mgr1", True)
            My.Computer.Registry.SetValue(ResString(40002), "ThreadModel", 1)
            StartupLoadTime("REGISTER MULTITHREADING FOR THE FIRST TIME (REFINING VARIABLES)")
        End If

        ' Runs after the possible first-start write, so ThreadingSetting and doit reflect the
        ' values just stored.
        settingstate()


        StartupLoadTime("Checking QuickBoot")

        quickboot = My.Computer.Registry.GetValue(ResString(40002), "launch", Nothing)

        ' In VB, comparing a String with = Nothing is also true for an empty string, so an empty
        ' stored value is treated as missing and rewritten. Any other value is converted to
        ' Boolean for Quicklaunch.
        If quickboot = Nothing Then
            My.Computer.Registry.SetValue(ResString(40002), "launch", True)
        Else
            Quicklaunch = quickboot
        End If


        ' CBool of a missing value (Nothing) gives False.
        doit = CBool(My.Computer.Registry.GetValue(ResString(40002), ResString(39996), Nothing))

        StartupLoadTime(ResString(40442) & My.Computer.Name)

        ' Bytes are divided by 1024 three times to give gigabytes. For example, 8589934592 bytes
        ' shows as 8 in the resource format.
        StartupLoadTime(ResString(40426) & Format((My.Computer.Info.TotalPhysicalMemory / 1024 / 1024) / 1024, ResString(40342)))
        StartupLoadTime(ResString(40325) & Format((My.Computer.Info.TotalPhysicalMemory / 1024 / 1024) / 1024, ResString(40342)))
        ' These four values come from a second registry key. A missing value concatenates as an
        ' empty string.
        StartupLoadTime(ResString(40365) & My.Computer.Registry.GetValue(ResString(40276), ResString(40214), Nothing))
        StartupLoadTime(ResString(40250) & My.Computer.Registry.GetValue(ResString(40276), ResString(40235), Nothing))
        StartupLoadTime(ResString(40224) & My.Computer.Registry.GetValue(ResString(40276), ResString(40648), Nothing))
        StartupLoadTime(ResString(40643) & My.Computer.Registry.GetValue(ResString(40276), ResString(40674), Nothing))

        StartupLoadTime("Launching Tooltip Service")


        ToolTip_main.SetToolTip(Me.copybut, ResString(40580))
        ToolTip_main.SetToolTip(Me.rec_btn, ResString(40610))
        ToolTip_main.SetToolTip(Me.readbut, ResString(40515))
        ToolTip_main.SetToolTip(Me.demon1, ResString(40549))
        ToolTip_main.SetToolTip(Me.buttonB, ResString(40510))
        vista = True


        Dim LaunchParams() As String
        Dim i As Integer
        ' launch params
        LaunchParams = System.Environment.GetCommandLineArgs()
        ' Every argument is reported in lowercase, including index 0, which is the program path.
        For i = 0 To UBound(LaunchParams)
            analyser(LaunchParams(i).ToLower)
        Next

        ' -1 selects the default output device. The form's handle is passed as the owning window.
        ' If initialization fails, the process exits without calling BASS_Free.
        If Bass.BASS_Init(-1, 44100, BASSInit.BASS_DEVICE_DEFAULT, Me.Handle) = False Then
            StartupLoadTime("THE SOUND CARD MAY BE IN USE BY OTHER APPLICATION!")
            MsgBox(ResString(40954))
            Environment.Exit(0)
        End If

        Dim Ver As Version = Reflection.Assembly.GetExecutingAssembly.GetName.Version


        Me.Text = ResString(40877) & Ver.ToString


        ' Stores the running assembly version under the settings key on each start.
        My.Computer.Registry.SetValue(ResString(40002), ResString(40795), Ver.ToString)
        OxideconverterX = 1
        switchstopper = 30000
        SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        NotifyIcon1.Icon = Me.Icon


        FlashRito = 400
        NewSearch = True
        msgtimeout = 55000
        respectfulness = 11000
        documentsFolder = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
        plugsdir = documentsFolder & "\jobconfig.xml"
        ' A missing value reads as Nothing and converts to 0 for this Integer.
        SweetOsama2 = My.Computer.Registry.GetValue(ResString(40002), ResString(40822), Nothing)


        startTime = DateTime.Now.ToString

        My.Computer.Registry.SetValue(ResString(40002), ResString(40800), ResString(40803))
        Language = My.Computer.Registry.GetValue(ResString(40002), ResString(40807), Nothing)


        ' CreateDirectory does nothing if the folder already exists. Files in it that match the
        ' resource pattern are then deleted.
        Directory.CreateDirectory(documentsFolder & ResString(40734))

        Dim filePaths As String() = Directory.GetFiles(documentsFolder & ResString(40734), ResString(40709))
        For Each filePath As String In filePaths
            File.Delete(filePath)
        Next

        storedVolume = My.Computer.Registry.GetValue(ResString(40002), ResString(40764), Nothing)
        ' A missing value reads as 0, which gives the default volume of 15 and writes a stored
        ' default. Any other value is clamped to 1..Volume4.MaxValue (25). For example, 40
        ' becomes 25 and -3 becomes 1.
        If storedVolume = 0 Then
            Volume4.Value = 15
            My.Computer.Registry.SetValue(ResString(40002), ResString(40764), ResString(40757))
        Else
            If storedVolume < 1 Then storedVolume = 1
            If storedVolume > Volume4.MaxValue Then storedVolume = Volume4.MaxValue

            Volume4.Value = storedVolume
        End If

        StartupLoadTime(ResString(40744))

        StartupLoadTime(ResString(40737))
        intervalStep = 1
        Secondcount = 2
        ' Random.Next excludes its upper bound, so the + 1 makes switchstopper itself reachable.
        ' With 30000 the interval falls between 700 and 30700 ms. The timer stays off here.
        Timer1.Interval = 700 + rndGenerator.Next(0, switchstopper + 1)
        Timer1.Enabled = False

        storefolder = True
        StartupLoadTime(ResString(39120))

        LaunchParams = System.Environment.GetCommandLineArgs()
        ' Only the program path means there are no real arguments. BASS is stopped and freed
        ' before the process exits.
        If LaunchParams.Length < 2 Then
            Bass.BASS_Stop()
            Bass.BASS_Free()
            Environment.Exit(0)
        End If

        Dim reg_conf_counter As String = My.Computer.Registry.GetValue(ResString(40002), ResString(39113), Nothing)
        regValueA = My.Computer.Registry.GetValue(ResString(39106), ResString(39063), Nothing)
        regValueB = My.Computer.Registry.GetValue(ResString(39106), ResString(39040), Nothing)

        My.Computer.Registry.SetValue(ResString(40002), ResString(39113), ResString(39099))

        Dim argument As String

        ' Each lowercased argument is compared against the mode strings. If more than one matches,
        ' they are applied in order and later ones overwrite shared fields such as State and
        ' volume.
        For i = 0 To UBound(LaunchParams)
            argument = LaunchParams(i).ToLower
            Select Case argument
                Case ResString(39088)
                    MsgBox(ResString(39074))
                Case ResString(39094)
                    analyser(ResString(39079))
                    ' Both values from the other registry key must match their resource strings.
                    ' Otherwise State falls back to the value used by the third mode.
                    If regValueA = ResString(39002) And regValueB = ResString(38994) Then

                        State = ResString(39079)
                        Dim nowDate As Date = Date.Now
                        Dim dateFormat As String = ResString(38989)
                        Dim timeFormat As String = ResString(38980)
                        ' The current time is formatted with resource date and time formats, then
                        ' parsed back inside ValidateRunStamp.
                        Dim stampText As String = nowDate.ToString(dateFormat) & " " & nowDate.ToString(timeFormat)

                        ' The empty Then branch lets a passing check continue. A failing check
                        ' shows an error, frees BASS and exits.
                        If ValidateRunStamp(stampText, reg_conf_counter) Then
                        Else
                            MessageBox.Show(ResString(39036), ResString(40112), MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button2, MessageBoxOptions.DefaultDesktopOnly)
                            Bass.BASS_Stop()
                            Bass.BASS_Free()
                            Environment.Exit(0)
                        End If
                    Else
                        State = ResString(38926)
                    End If


                ' Locks the three region combo boxes, sets volume 15 and a 200 ms capture pause,
                ' and uses lowestbman 790.
                Case ResString(39082)
                    analyser(ResString(38913))
                    State = ResString(38913)
                    DualUS_EU.ComboBox1.Enabled = False
                    DualUS_EU.ComboBox2.Enabled = False
                    DualUS_EU.ComboBox3.Enabled = False
                    Volume4.Value = 15
                    macro1v = ResString(38916)
                    switchstopper = 2000
                    force_ghost2.Checked = True
                    configstore = ResString(38972)
                    pausebeforecapture.Interval = 200
                    lowestbman = 790
                    setup1 = 1

                ' Same as the previous mode, except that volume is 25, the Countdown timer is
                ' enabled and lowestbman is 490.
                Case ResString(39086)
                    analyser(ResString(38926))
                    State = ResString(38926)
                    DualUS_EU.ComboBox1.Enabled = False
                    DualUS_EU.ComboBox2.Enabled = False
                    DualUS_EU.ComboBox3.Enabled = False
                    Volume4.Value = 25
                    Countdown.Enabled = True
                    macro1v = ResString(38916)
                    switchstopper = 2000
                    force_ghost2.Checked = True
                    configstore = ResString(38972)
                    pausebeforecapture.Interval = 200
                    lowestbman = 490
                    setup1 = 1

                    Volume4.Value = 25


            End Select

        Next
        StartupLoadTime(ResString(38963))

        ' Cleared as the final load step.
        loadbk = False
    End Sub

    ''' <summary>
    ''' Shows a startup step in the status label and writes it as one line to standard output.
    ''' </summary>
    Private Sub StartupLoadTime(ByVal text As String)
        killnotice.Text = text
        Console.WriteLine(text)
    End Sub

    ''' <summary>
    ''' Hides Panel2 at startup.
    ''' </summary>
    Private Sub displayoff()
        Panel2.Visible = False
    End Sub

    ''' <summary>
    ''' Loads the stored threading state that a first start writes.
    ''' </summary>
    Private Sub settingstate()
        ' The stored Integer is read into a String field, so it is converted to its text form.
        ThreadingSetting = My.Computer.Registry.GetValue(ResString(40002), "ThreadModel", Nothing)
        doit = CBool(My.Computer.Registry.GetValue(ResString(40002), ResString(39996), Nothing))
    End Sub

    ''' <summary>
    ''' Reports a launch argument or a start mode's name as a startup step.
    ''' </summary>
    Private Sub analyser(ByVal param As String)
        StartupLoadTime(param)
    End Sub

    ''' <summary>
    ''' The dated mode's check: True only when both read as dates and the current stamp is not
    ''' later than the stored one. A missing or unreadable stored stamp fails.
    ''' </summary>
    Private Function ValidateRunStamp(ByVal stampText As String, ByVal storedStamp As String) As Boolean
        Dim stamp, stored As Date
        ' Date.TryParse uses the current culture, so the stamp is read back with the same culture
        ' that formatted it. A missing stored value fails to parse.
        If Not Date.TryParse(stampText, stamp) OrElse Not Date.TryParse(storedStamp, stored) Then Return False
        ' A stamp equal to the stored one passes. One a minute later returns False.
        Return stamp <= stored
    End Function

End Class
End Namespace
