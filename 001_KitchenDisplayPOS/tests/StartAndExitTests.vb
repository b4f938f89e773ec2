''' <summary>
''' Runs the built program as its own process to check that it shows a message and ends when the
''' main software's registry marker is missing or not "1". A second test checks that Exit and Escape
''' close an in-process display and end its polling thread. xdotool finds and answers the real
''' message box window.
''' </summary>
<Collection("Kitchen display")>
Public Class StartAndExitTests

    Private ReadOnly database As StandInDatabase

    Public Sub New(database As StandInDatabase)
        Me.database = database
    End Sub

    <Theory>
    <InlineData(Nothing)>
    <InlineData("0")>
    Public Sub WithoutTheMainSoftwareTheDisplaySaysSoAndEnds(marker As String)
        ' Installed writes GO "1"; the theory then removes the whole ElroDex key or sets GO to
        ' "0".
        Installed()
        If marker Is Nothing Then
            Registry.LocalMachine.DeleteSubKeyTree("Software\ElroDex")
        Else
            Using elroDex = Registry.LocalMachine.OpenSubKey("Software\ElroDex", True)
                elroDex.SetValue("GO", marker)
            End Using
        End If
        ' The program inherits the private registry.
        Dim start As New ProcessStartInfo("mono", Chr(34) & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "KitchenDisplayPOS.exe") & Chr(34)) With {.UseShellExecute = False}
        Dim program = Process.Start(start)
        Try
            ' The message box is the window named after the program; Return presses its OK. Had the
            ' program got past the check, the first-run settings dialog would keep it running.
            Assert.True(WaitForWindow("^KitchenDisplayPOS$"))
            Xdotool("key Return")
            ' Once the message is dismissed, the program must end within 15 seconds.
            Assert.True(program.WaitForExit(15000))
        Finally
            ' The program is killed so that a hung run does not outlive the test.
            If Not program.HasExited Then program.Kill()
        End Try
    End Sub

    <Fact>
    Public Sub ExitOrEscapeClosesTheDisplayAndEndsItsPolling()
        Installed("0", "300", database.ServerIP)
        Dim kitchenDisplay = OpenDisplay()
        Find(kitchenDisplay, "btnEnd").PerformClick()
        Assert.True(kitchenDisplay.IsDisposed)
        ' goSync is the polling thread; Join(5000) returns False if it is still running after 5
        ' seconds.
        Assert.True(frmMain.goSync.Join(5000))

        kitchenDisplay = OpenDisplay()
        ' Escape, typed as character 27, must act as Exit.
        TypeChar(kitchenDisplay, Chr(27))
        Assert.True(kitchenDisplay.IsDisposed)
        Assert.True(frmMain.goSync.Join(5000))
    End Sub

    Private Shared Function WaitForWindow(name As String) As Boolean
        ' 60 tries 500 ms apart give the window about 30 seconds to appear.
        For attempt = 1 To 60
            ' xdotool search exits with 0 only when a visible window's name matches the pattern.
            If Xdotool("search --onlyvisible --name """ & name & """") = 0 Then Return True
            Threading.Thread.Sleep(500)
        Next
        Return False
    End Function

    Private Shared Function Xdotool(arguments As String) As Integer
        Using xdotoolProcess = Process.Start(New ProcessStartInfo("xdotool", arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True})
            ' Reading the output before WaitForExit keeps a full pipe from blocking xdotool.
            xdotoolProcess.StandardOutput.ReadToEnd()
            xdotoolProcess.WaitForExit()
            Return xdotoolProcess.ExitCode
        End Using
    End Function

End Class
