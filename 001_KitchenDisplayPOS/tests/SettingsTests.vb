''' <summary>
''' Tests the settings dialog frmOptions, and frmMain.getDetails, which reads the MonitorPOS
''' registry values and opens the dialog while no setup is saved. Each test resets the registry
''' through Installed and drives the dialog by finding its controls by name. Saved reads back what
''' the dialog wrote.
''' </summary>
<Collection("Kitchen display")>
Public Class SettingsTests

    <Theory>
    <InlineData(True)>
    <InlineData(False)>
    Public Sub FirstRunAsksForSettingsUntilTheyAreSaved(settingsKeyExists As Boolean)
        Installed()
        ' The theory runs both with the MonitorPOS key present but empty and with it missing;
        ' getDetails must treat both as an unsaved setup.
        If Not settingsKeyExists Then Registry.LocalMachine.DeleteSubKey("Software\ElroDex\MonitorPOS")
        Dim dialogs As New List(Of frmOptions)
        Dim firstRunDefaults As String = Nothing
        ' getDetails does not return while a dialog is open, so a Windows Forms timer ticking on
        ' this thread's message loop answers each dialog as it appears.
        Dim answer As New Timer With {.Interval = 100}
        AddHandler answer.Tick,
            Sub()
                Dim dialog = Application.OpenForms.OfType(Of frmOptions)().FirstOrDefault()
                ' Each dialog is answered once; ticks while it is still closing are skipped.
                If dialog Is Nothing OrElse dialogs.Contains(dialog) Then Return
                dialogs.Add(dialog)
                ' The first dialog is closed unsaved after its defaults are recorded, so
                ' getDetails must open a second one. Hence two dialogs are expected.
                If dialogs.Count = 1 Then
                    firstRunDefaults = Find(dialog, "chk2_1").Checked & " " & Find(dialog, "t_refresh").Text
                    dialog.Close()
                Else
                    ' The second dialog picks the Coffee monitor and saves, which is why
                    ' kitchenOrCoffee ends as 1.
                    Find(dialog, "chk2_2").Checked = True
                    Find(dialog, "btnOK").PerformClick()
                End If
            End Sub
        answer.Start()
        Dim kitchenDisplay As New frmMain
        kitchenDisplay.getDetails()
        answer.Dispose()

        Assert.Equal(2, dialogs.Count)
        Assert.Equal("True 300", firstRunDefaults)
        Assert.Equal(1, Common.Constants.kitchenOrCoffee)
        Assert.Equal(300, Common.Constants.timeToRefresh)
        Assert.Equal(".", Common.Constants.ComputerIP)
    End Sub

    <Fact>
    Public Sub SavedSettingsComeBackWhenTheDialogIsReopened()
        Installed("0", "300", ".")
        Dim dialog As New frmOptions
        dialog.Show()
        Assert.True(Find(dialog, "chk2_1").Checked)
        ' The saved "." is shown as an empty server field.
        Assert.Equal("", Find(dialog, "t_serverIP").Text)
        ' chk2_1 and chk2_2 exclude each other: checking one unchecks the other.
        Find(dialog, "chk2_2").Checked = True
        Assert.False(Find(dialog, "chk2_1").Checked)
        Find(dialog, "chk2_1").Checked = True
        Assert.False(Find(dialog, "chk2_2").Checked)
        Find(dialog, "chk2_2").Checked = True
        Find(dialog, "t_refresh").Text = "45"
        Find(dialog, "t_serverIP").Text = "127.0.0.1,1433"
        Find(dialog, "btnOK").PerformClick()
        ' OK saves and disposes the dialog, so the next instance must load the new values from the
        ' registry.
        Assert.True(dialog.IsDisposed)

        dialog = New frmOptions
        dialog.Show()
        Assert.True(Find(dialog, "chk2_2").Checked)
        Assert.False(Find(dialog, "chk2_1").Checked)
        Assert.Equal("45", Find(dialog, "t_refresh").Text)
        Assert.Equal("127.0.0.1,1433", Find(dialog, "t_serverIP").Text)
        dialog.Close()
    End Sub

    <Theory>
    <InlineData("")>
    <InlineData("0")>
    Public Sub AnEmptyOrZeroIntervalIsSavedAsFiveAndAnEmptyServerAsThisMachine(interval As String)
        ' A saved Coffee setup with a remote server; only the interval and server are changed, so
        ' PrinterID must stay "1".
        Installed("1", "300", "127.0.0.1,1433")
        Dim dialog As New frmOptions
        dialog.Show()
        Find(dialog, "t_refresh").Text = interval
        Find(dialog, "t_serverIP").Text = ""
        Find(dialog, "btnOK").PerformClick()
        Assert.Equal("1", Saved("PrinterID"))
        Assert.Equal("5", Saved("Interval"))
        Assert.Equal(".", Saved("ServerIP"))
    End Sub

    <Fact>
    Public Sub TheIntervalTakesDigitsOnly()
        Installed("0")
        Using dialog As New frmOptions
            dialog.Show()
            Dim interval As TextBox = Find(dialog, "t_refresh")
            ' TypeChar returns Handled: digits and Backspace pass, and any other character is
            ' swallowed.
            Assert.False(TypeChar(interval, "7"c))
            Assert.False(TypeChar(interval, ChrW(Keys.Back)))
            Assert.True(TypeChar(interval, "a"c))
            Assert.True(TypeChar(interval, "-"c))
        End Using
    End Sub

    <Fact>
    Public Sub CancelOrEscapeOnASavedSetupOnlyClosesTheDialog()
        Installed("0", "300", ".")
        Dim dialog As New frmOptions
        dialog.Show()
        Find(dialog, "chk2_2").Checked = True
        ' Cancel disposes without writing, so PrinterID stays "0" although chk2_2 was checked.
        Find(dialog, "btnCancel").PerformClick()
        Assert.True(dialog.IsDisposed)
        Assert.Equal("0", Saved("PrinterID"))

        dialog = New frmOptions
        dialog.Show()
        ' Chr(27) is Escape; typed on the form itself, it closes the dialog.
        TypeChar(dialog, Chr(27))
        Assert.True(dialog.IsDisposed)
    End Sub

End Class
