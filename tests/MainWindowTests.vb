Imports System.Text.RegularExpressions

''' <summary>
''' The main window's start, each job run as a child process under Mono with the stand-in table:
''' App.exe itself, or the harness where the test needs the window's state after Load.
''' </summary>
Public Class MainWindowTests
    Private Const Harness As String = "App.Tests.exe"
    Private Const Settings As String = "HKEY_CURRENT_USER\Software\RenteVan\40002|"
    Private Const Dated As String = "HKEY_CURRENT_USER\Software\RenteVan\39106|"

    <Fact>
    Public Sub WithoutArgumentRunsTheStepsThenExits()
        Dim output As String = Run(NewHome(), "App.exe")
        Assert.Contains("Initializing Fonts", output)
        Assert.Contains("Launching Tooltip Service", output)
        Assert.EndsWith("39120" & Environment.NewLine, output)
    End Sub

    <Fact>
    Public Sub FirstStartStoresTheDefaultsAndShowsThem()
        Dim home As String = NewHome()
        Dim output As String = Run(home, Harness, "start")
        Dim version As String = GetType(RenteVan.vrghostbox).Assembly.GetName().Version.ToString()
        Assert.Contains("volume=15 title=40877" & version & " tip=40580 ", output)
        For Each stored As String In {"ThreadModel=1", "mgr1=True", "launch=True", "40795=" & version, "40764=40757"}
            Assert.Contains("stored " & stored, output)
        Next
        Dim interval As Integer = CInt(Regex.Match(output, "timer1=(\d+)").Groups(1).Value)
        Assert.InRange(interval, 700, 30700)
        Assert.Contains("panel2=False quicklaunch=False", output)
    End Sub

    <Fact>
    Public Sub LaterStartClampsTheStoredVolumeAndReadsLaunch()
        Assert.Contains("volume=7 ", Run(NewHome(), Harness, Settings & "40764|7", Settings & "launch|False"))
        Assert.Contains("quicklaunch=False", Run(NewHome(), Harness, Settings & "launch|False"))
        Dim output As String = Run(NewHome(), Harness, Settings & "40764|40", Settings & "launch|True")
        Assert.Contains("volume=25 ", output)
        Assert.Contains("quicklaunch=True", output)
        Assert.Contains("volume=1 ", Run(NewHome(), Harness, Settings & "40764|-3"))
    End Sub

    <Fact>
    Public Sub EachStartEmptiesTheDocumentsFolderOfMatchingFiles()
        Dim home As String = NewHome()
        Dim folder As String = Path.Combine(home, "40734")
        Directory.CreateDirectory(folder)
        File.WriteAllText(Path.Combine(folder, "40709"), "")
        File.WriteAllText(Path.Combine(folder, "other"), "")
        Run(home, Harness, "start")
        Assert.False(File.Exists(Path.Combine(folder, "40709")))
        Assert.True(File.Exists(Path.Combine(folder, "other")))
    End Sub

    <Fact>
    Public Sub Argument39088ShowsItsMessageAndGoesOn()
        Dim output As String = Run(NewHome(), Harness, "39088")
        Assert.Contains("message 39074", output)
        Assert.Contains("volume=15 ", output)
    End Sub

    <Fact>
    Public Sub DatedModeRefusesWhenItsValuesMatchElseFallsBack()
        Dim output As String = Run(NewHome(), Harness, "39094", Dated & "39063|39002", Dated & "39040|38994")
        Assert.Contains("message 39036", output)
        Assert.DoesNotContain("volume=", output)
        Assert.Contains("state=38926", Run(NewHome(), Harness, "39094", Dated & "39063|39002"))
    End Sub

    <Fact>
    Public Sub StartModesSetTheirSettings()
        Dim output As String = Run(NewHome(), Harness, "39082")
        Assert.Contains("volume=15 ", output)
        Assert.Contains("combos=False ghost2=True countdown=False", output)
        Assert.Contains("state=38913", output)
        output = Run(NewHome(), Harness, "39086")
        Assert.Contains("volume=25 ", output)
        Assert.Contains("combos=False ghost2=True countdown=True", output)
        Assert.Contains("state=38926", output)
    End Sub

    <Fact>
    Public Sub SoundDeviceInUseShowsTheMessageThenExits()
        Dim output As String = Run(NewHome(), Harness, "busy", "39082")
        Assert.Contains("THE SOUND CARD MAY BE IN USE BY OTHER APPLICATION!", output)
        Assert.Contains("message 40954", output)
        Assert.DoesNotContain("volume=", output)
    End Sub
End Class
