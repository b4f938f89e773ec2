''' <summary>
''' What the kitchen display tests share: a private registry, the forms' controls by name, and the
''' events that a mouse click or a key raises.
''' </summary>
Friend Module Display

    Private registryFolder As String

    ''' <summary>
    ''' Resets the private registry (MONO_REGISTRY_PATH) to the main software installed, as
    ''' stubs/ElroDexInstaller leaves it, and to a saved setup when printerID is given.
    ''' </summary>
    Friend Sub Installed(Optional printerID As String = Nothing, Optional interval As String = "300", Optional serverIP As String = ".")
        If registryFolder Is Nothing Then
            registryFolder = Path.Combine(Path.GetTempPath(), "kitchen-registry-" & Guid.NewGuid().ToString("N"))
            Environment.SetEnvironmentVariable("MONO_REGISTRY_PATH", registryFolder)
        End If
        Registry.LocalMachine.DeleteSubKeyTree("Software\ElroDex", False)
        Using elroDex = Registry.LocalMachine.CreateSubKey("Software\ElroDex")
            elroDex.SetValue("GO", "1")
            Using monitorPOS = elroDex.CreateSubKey("MonitorPOS")
                If printerID IsNot Nothing Then
                    monitorPOS.SetValue("PrinterID", printerID)
                    monitorPOS.SetValue("Interval", interval)
                    monitorPOS.SetValue("ServerIP", serverIP)
                End If
            End Using
        End Using
    End Sub

    Friend Function Saved(name As String) As Object
        Using monitorPOS = Registry.LocalMachine.OpenSubKey("Software\ElroDex\MonitorPOS")
            Return monitorPOS.GetValue(name)
        End Using
    End Function

    Friend Function Find(form As Form, name As String) As Object
        Return form.Controls.Find(name, True).Single()
    End Function

    Friend Sub Click(target As Control)
        Raise(target, "OnClick", EventArgs.Empty)
    End Sub

    Friend Sub PressKey(target As Control, key As Keys)
        Raise(target, "OnKeyDown", New KeyEventArgs(key))
    End Sub

    ''' <summary>Types one character and returns whether a handler swallowed it.</summary>
    Friend Function TypeChar(target As Control, character As Char) As Boolean
        Dim args As New KeyPressEventArgs(character)
        Raise(target, "OnKeyPress", args)
        Return args.Handled
    End Function

    Private Sub Raise(target As Control, method As String, args As EventArgs)
        GetType(Control).GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, New Object() {args})
    End Sub

    ''' <summary>Opens the display as the program does. CloseDisplay must follow, so that its polling thread ends.</summary>
    Friend Function OpenDisplay() As frmMain
        Dim kitchenDisplay As New frmMain
        kitchenDisplay.Show()
        Return kitchenDisplay
    End Function

    Friend Sub CloseDisplay(kitchenDisplay As frmMain)
        kitchenDisplay.Close()
        frmMain.goSync.Join()
    End Sub

End Module
