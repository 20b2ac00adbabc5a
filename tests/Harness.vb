Imports Microsoft.Win32
Imports Un4seen.Bass

''' <summary>
''' Started by MainWindowTests as a child process under Mono, with a HOME of its own. It does what
''' its arguments ask before the main window opens ("busy" takes the sound device, "key|name|value"
''' stores a registry value), opens RenteVan.vrghostbox, prints each message box's text and closes
''' it, and once Load is done prints the window's state and the stored settings, then closes it.
''' </summary>
Module Harness
    Sub Main(args As String())
        For Each arg As String In args
            Dim parts As String() = arg.Split("|"c)
            If arg = "busy" Then Bass.BASS_Init(-1, 44100, BASSInit.BASS_DEVICE_DEFAULT, IntPtr.Zero)
            If parts.Length = 3 Then Registry.SetValue(parts(0), parts(1), parts(2))
        Next
        Dim messages As New Timer With {.Interval = 100, .Enabled = True}
        AddHandler messages.Tick, Sub()
                                      For Each box As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                                          If box.GetType().Name = "MessageBoxForm" Then
                                              Console.WriteLine("message " & box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box))
                                              box.Close()
                                          End If
                                      Next
                                  End Sub
        Dim window As New RenteVan.vrghostbox()
        AddHandler window.Shown, Sub()
                                     Dim dual As RenteVan.DualUS_EU = My.MyProject.Forms.DualUS_EU
                                     Console.WriteLine("volume=" & window.Volume4.Value & " title=" & window.Text &
                                         " tip=" & window.ToolTip_main.GetToolTip(window.copybut) & " timer1=" & window.Timer1.Interval &
                                         " combos=" & (dual.ComboBox1.Enabled Or dual.ComboBox2.Enabled Or dual.ComboBox3.Enabled) &
                                         " ghost2=" & window.force_ghost2.Checked & " countdown=" & window.Countdown.Enabled &
                                         " panel2=" & window.Panel2.Visible & " quicklaunch=" & window.Quicklaunch &
                                         " state=" & GetType(RenteVan.vrghostbox).GetField("State", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(window))
                                     Dim stored As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\RenteVan\40002")
                                     For Each name As String In stored.GetValueNames()
                                         Console.WriteLine("stored " & name & "=" & stored.GetValue(name))
                                     Next
                                     window.Close()
                                 End Sub
        Application.Run(window)
    End Sub
End Module
