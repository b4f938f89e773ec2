' Runs a kitchen display screen that shows up to six pending orders in fixed boxes and refreshes
' them from the order data layer. On load it checks a registry value to confirm the main software
' is installed and reads its settings from the registry, showing the options dialog until a
' PrinterID exists. It then starts a worker thread that, every 20 seconds, marshals a
' clear-and-repopulate onto the UI thread. Each repopulate beeps when a higher order number
' appears and colours a box's timer red once its age reaches the configured interval. A box is
' selected by showing an image in its picture box; delete and recall act on that selection and
' then refresh.
Imports System.Data.OleDb
Imports Microsoft.Win32
Imports System.IO

Public Class frmMain

    ''' <summary>
    ''' Matches the signature of openMeLogin so the worker thread can pass it to Me.Invoke.
    ''' </summary>
    Public Delegate Sub delOpenMeLogin()
    ''' <summary>
    ''' Polling thread created in frmMain_Load and aborted in frmMain_FormClosing; it is shared so
    ''' one reference covers the form's lifetime.
    ''' </summary>
    Public Shared goSync As System.Threading.Thread
    ''' <summary>
    ''' Highest order number already beeped for; it starts at 0 and only grows, as populateScreenNew
    ''' only assigns it a larger value.
    ''' </summary>
    Private lastOrderID As Integer
    ''' <summary>
    ''' Registry path fragment inserted after "Software", either "\Wow6432Node" or empty; it must be
    ''' set in frmMain_Load before any registry read in getDetails or isFirstTime.
    ''' </summary>
    Public Shared programFiles As String = String.Empty

    Public Sub me_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles Me.KeyPress
        ' Escape closes the form and, through FormClosing, stops polling.
        If Asc(e.KeyChar) = Keys.Escape Then
            'close this form
            e.Handled = True
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Keyboard shortcuts: NumPad1 to NumPad4 select boxes 1 to 4, Return deletes the selected
    ''' order and Backspace recalls one. Boxes 5 and 6 have no key and are selected only by
    ''' clicking.
    ''' </summary>
    Private Sub frmMain_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        If e.KeyCode = Keys.NumPad1 Then

            lst_1_Click(sender, e)

        ElseIf e.KeyCode = Keys.NumPad2 Then

            lst_2_Click(sender, e)

        ElseIf e.KeyCode = Keys.NumPad3 Then

            lst_3_Click(sender, e)

        ElseIf e.KeyCode = Keys.NumPad4 Then

            lst_4_Click(sender, e)

        ElseIf e.KeyCode = Keys.Return Then

            btnDelete_Click(sender, e)

        ElseIf e.KeyCode = Keys.Back Then

            btnRecall_Click_1(sender, e)

        End If

    End Sub

    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        Try
            ' Stops the endless polling loop so the thread does not keep calling into a closed
            ' form; any exception from Abort is ignored so closing always proceeds.
            goSync.Abort()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The drive letter is taken from the system folder path, e.g. "C:\Windows\system32" split
        ' on ":" gives "C", so the check looks at "C:\Program Files (x86)".
        Dim systemfolder As String = Environment.GetFolderPath(Environment.SpecialFolder.System)
        Dim driveLetter As String = Split(systemfolder, ":")(0)

        ' That folder exists on 64-bit Windows, where 32-bit registry entries sit under
        ' Wow6432Node, so the registry paths read become "Software\Wow6432Node\...".
        If Directory.Exists(driveLetter + ":\Program Files (x86)") Then
            programFiles = "\Wow6432Node"
        Else
            programFiles = ""
        End If

        'make sure the main software is installed
        Dim notInstalled As Integer = 0
        Try
            Dim val As String = ""
            Dim registrykey As Microsoft.Win32.RegistryKey

            ' Opened read-only; if the key is missing OpenSubKey returns Nothing and the next line
            ' throws, which the Catch treats as not installed.
            registrykey = Registry.LocalMachine.OpenSubKey("Software" & programFiles & "\ElroDex", False)
            val = registrykey.GetValue("GO")
            registrykey.Close()
            If val = "0" Then
                notInstalled = 1
            End If

        Catch ex As Exception
            notInstalled = 1
        End Try

        ' End terminates the whole process at once, so no later Load step runs and the polling
        ' thread is never started.
        If notInstalled = 1 Then
            MsgBox("Please install Corvane first before you can start using this software!")
            End
        End If

        'get server ip
        getDetails()

        'start sync
        goSync = New System.Threading.Thread(New System.Threading.ThreadStart(AddressOf startSync))
        ' The loop calls openMeLogin before its first Sleep, so the first refresh comes right away
        ' and later ones follow every 20 seconds.
        goSync.Start()

        Dim resolution As Rectangle = Screen.PrimaryScreen.Bounds
        Dim ScreenWidth As Integer
        ScreenWidth = resolution.Width

        ' Only the width is checked, and a mismatch just warns; loading carries on.
        If ScreenWidth <> 1366 Then
            MsgBox("This software works better on a 1366 * 768 screen resolution.")
        End If

    End Sub

    ''' <summary>
    ''' Loads the station settings from the registry into Common.Constants. PrinterID goes to
    ''' kitchenOrCoffee, which filters the orders fetched. Interval goes to timeToRefresh, compared
    ''' in seconds in getTimeDifference, and ServerIP goes to ComputerIP.
    ''' </summary>
    Public Sub getDetails()

        'is this the first time
AskAgain:
        ' Repeats the options dialog until isFirstTime returns 0, so the form cannot continue
        ' without a saved PrinterID; closing the dialog without saving brings it back.
        If isFirstTime() = 1 Then
            frmOptions.ShowDialog()
            GoTo AskAgain
        End If

        ' Any failure here is swallowed, leaving Common.Constants with whatever values it held
        ' before.
        Try
            Dim registrykey As Microsoft.Win32.RegistryKey

            registrykey = Registry.LocalMachine.OpenSubKey("Software" & programFiles & "\ElroDex\MonitorPOS", False)
            Common.Constants.kitchenOrCoffee = registrykey.GetValue("PrinterID")
            Common.Constants.timeToRefresh = registrykey.GetValue("Interval")
            Common.Constants.ComputerIP = registrykey.GetValue("ServerIP")
            registrykey.Close()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Returns 1 when the settings key is missing or its PrinterID is absent or empty, else 0. An
    ''' absent value comes back as Nothing, which VB's string comparison treats as equal to "".
    ''' </summary>
    Public Function isFirstTime() As Integer

        Dim val As String = ""
        Dim firstTime As Integer = 0
        Dim registrykey As Microsoft.Win32.RegistryKey

        Try
            registrykey = Registry.LocalMachine.OpenSubKey("Software" & programFiles & "\ElroDex\MonitorPOS", False)
            val = registrykey.GetValue("PrinterID")
            registrykey.Close()
            If val = "" Then
                firstTime = 1
            End If

        Catch ex As Exception
            firstTime = 1
        End Try

        Return firstTime

    End Function

    ''' <summary>
    ''' Runs on the worker thread and never returns by itself; only Abort from FormClosing stops it.
    ''' The sleep is 20000 milliseconds, i.e. 20 seconds between refreshes.
    ''' </summary>
    Public Sub startSync()

        While 1 = 1

            openMeLogin()
            System.Threading.Thread.Sleep(20000)

        End While


    End Sub

    Public Sub openMeLogin()

        ' Called from the worker thread, this re-invokes itself on the UI thread through the
        ' delegate; Invoke waits until that UI-thread call finishes, so refreshes never overlap.
        If Me.InvokeRequired Then
            Dim d As New delOpenMeLogin(AddressOf openMeLogin)
            Me.Invoke(d)
        Else

            'clear screen
            resetScreen()

            'populate screen
            populateScreenNew()

        End If

    End Sub

    ''' <summary>
    ''' Blanks the text of all five labels in each of the six boxes so a box with no order shows
    ''' nothing after the next repopulate; timer background colours are not touched here.
    ''' </summary>
    Public Sub resetScreen()

        lbl_inv_1.Text = ""
        lbl_1.Text = ""
        lbl_timer_1.Text = ""
        lbl_tbl_1.Text = ""
        lbl_inv_ID_1.Text = ""

        lbl_inv_2.Text = ""
        lbl_2.Text = ""
        lbl_timer_2.Text = ""
        lbl_tbl_2.Text = ""
        lbl_inv_ID_2.Text = ""

        lbl_inv_3.Text = ""
        lbl_3.Text = ""
        lbl_timer_3.Text = ""
        lbl_tbl_3.Text = ""
        lbl_inv_ID_3.Text = ""

        lbl_inv_4.Text = ""
        lbl_4.Text = ""
        lbl_timer_4.Text = ""
        lbl_tbl_4.Text = ""
        lbl_inv_ID_4.Text = ""

        lbl_inv_5.Text = ""
        lbl_5.Text = ""
        lbl_timer_5.Text = ""
        lbl_tbl_5.Text = ""
        lbl_inv_ID_5.Text = ""

        lbl_inv_6.Text = ""
        lbl_6.Text = ""
        lbl_timer_6.Text = ""
        lbl_tbl_6.Text = ""
        lbl_inv_ID_6.Text = ""


    End Sub

    ''' <summary>
    ''' Fetches the displayable orders for the configured station and writes the first six, in list
    ''' order, into boxes 1 to 6; any beyond the sixth are not shown. Only the last entry is checked
    ''' for a new order to beep for.
    ''' </summary>
    Public Sub populateScreenNew()

        '----------get items to display-----------

        Dim orderFunc As New DAO.Orders.orderDAOImpl
        Dim allOrders As List(Of DTO.Order.kitchenDisplayDTO)

        ' The order of this list decides which box each order lands in and which one counts as
        ' newest.
        allOrders = orderFunc.getKitchenDisplay(Common.Constants.kitchenOrCoffee)

        For counter = 1 To allOrders.Count

            '1st check if their is a new record
            If counter = allOrders.Count Then

                'check if this is a new record
                ' Only an order number above the last one beeped for is new, so clearing the
                ' newest order, which leaves an older one last, does not beep.
                If lastOrderID < allOrders(counter - 1).orderIDProperty Then
                    'play sound
                    Try
                        ' lastOrderID is set after Play inside the Try. If playing throws, it
                        ' stays unchanged and the next poll tries to beep again. Because it starts
                        ' at 0, the first poll beeps whenever any order exists. Play waits for the
                        ' sound, so that an error in playing it (under Mono raised on another thread
                        ' in Background mode, which ends the program) reaches this Catch.
                        My.Computer.Audio.Play("C:\RenveLix\beeper.wav", AudioPlayMode.WaitToComplete)
                        lastOrderID = allOrders(counter - 1).orderIDProperty
                    Catch ex As Exception

                    End Try

                End If

            End If


            ' Each of the six branches fills its box the same way; only the control names differ.
            If counter = 1 Then

                ' Box text is the table name, a separator line, the order items, and the date
                ' sent. The items have the two-character text \r\n replaced by real line breaks,
                ' since VB strings treat backslashes literally.
                lbl_1.Text = allOrders(counter - 1).tableNameProperty + vbNewLine + "==============" + vbNewLine + allOrders(counter - 1).orderItemsProperty.ToString().Replace("\r\n", vbNewLine) + vbNewLine + allOrders(counter - 1).dateSentProperty
                ' The visible "#" number is the order number, while the hidden lbl_inv_ID label
                ' gets IDProperty, which btnDelete_Click later sends to deleteOrder.
                lbl_inv_1.Text = "#" & allOrders(counter - 1).orderIDProperty
                lbl_timer_1.Text = getTimeDifference(allOrders(counter - 1).dateNowProperty)(0).ToString
                lbl_tbl_1.Text = allOrders(counter - 1).staffNameProperty

                ' The second entry from getTimeDifference is "0" or "1"; VB converts it to compare
                ' with 1, and "1" paints the timer red.
                If getTimeDifference(allOrders(counter - 1).dateNowProperty)(1).ToString = 1 Then
                    lbl_timer_1.BackColor = Color.Red
                Else
                    lbl_timer_1.BackColor = Color.Transparent
                End If

                lbl_inv_ID_1.Text = allOrders(counter - 1).IDProperty

                ' Adds a blank line after the separator so the items sit one line lower; the
                ' Contains test stops a second blank line being added if one is already there.
                If Not lbl_1.Text.Contains("==============" + vbNewLine + vbNewLine) Then
                    lbl_1.Text = lbl_1.Text.Replace("==============" + vbNewLine, "==============" + vbNewLine + vbNewLine)
                End If

            ElseIf counter = 2 Then

                lbl_2.Text = allOrders(counter - 1).tableNameProperty + vbNewLine + "==============" + vbNewLine + allOrders(counter - 1).orderItemsProperty.ToString().Replace("\r\n", vbNewLine) + vbNewLine + allOrders(counter - 1).dateSentProperty
                lbl_inv_2.Text = "#" & allOrders(counter - 1).orderIDProperty
                lbl_timer_2.Text = getTimeDifference(allOrders(counter - 1).dateNowProperty)(0).ToString
                lbl_tbl_2.Text = allOrders(counter - 1).staffNameProperty

                If getTimeDifference(allOrders(counter - 1).dateNowProperty)(1).ToString = 1 Then
                    lbl_timer_2.BackColor = Color.Red
                Else
                    lbl_timer_2.BackColor = Color.Transparent
                End If

                lbl_inv_ID_2.Text = allOrders(counter - 1).IDProperty

                If Not lbl_2.Text.Contains("==============" + vbNewLine + vbNewLine) Then
                    lbl_2.Text = lbl_2.Text.Replace("==============" + vbNewLine, "==============" + vbNewLine + vbNewLine)
                End If

            ElseIf counter = 3 Then

                lbl_3.Text = allOrders(counter - 1).tableNameProperty + vbNewLine + "==============" + vbNewLine + allOrders(counter - 1).orderItemsProperty.ToString().Replace("\r\n", vbNewLine) + vbNewLine + allOrders(counter - 1).dateSentProperty
                lbl_inv_3.Text = "#" & allOrders(counter - 1).orderIDProperty
                lbl_timer_3.Text = getTimeDifference(allOrders(counter - 1).dateNowProperty)(0).ToString
                lbl_tbl_3.Text = allOrders(counter - 1).staffNameProperty

                If getTimeDifference(allOrders(counter - 1).dateNowProperty)(1).ToString = 1 Then
                    lbl_timer_3.BackColor = Color.Red
                Else
                    lbl_timer_3.BackColor = Color.Transparent
                End If

                lbl_inv_ID_3.Text = allOrders(counter - 1).IDProperty

                If Not lbl_3.Text.Contains("==============" + vbNewLine + vbNewLine) Then
                    lbl_3.Text = lbl_3.Text.Replace("==============" + vbNewLine, "==============" + vbNewLine + vbNewLine)
                End If

            ElseIf counter = 4 Then

                lbl_4.Text = allOrders(counter - 1).tableNameProperty + vbNewLine + "==============" + vbNewLine + allOrders(counter - 1).orderItemsProperty.ToString().Replace("\r\n", vbNewLine) + vbNewLine + allOrders(counter - 1).dateSentProperty
                lbl_inv_4.Text = "#" & allOrders(counter - 1).orderIDProperty
                lbl_timer_4.Text = getTimeDifference(allOrders(counter - 1).dateNowProperty)(0).ToString
                lbl_tbl_4.Text = allOrders(counter - 1).staffNameProperty

                If getTimeDifference(allOrders(counter - 1).dateNowProperty)(1).ToString = 1 Then
                    lbl_timer_4.BackColor = Color.Red
                Else
                    lbl_timer_4.BackColor = Color.Transparent
                End If

                lbl_inv_ID_4.Text = allOrders(counter - 1).IDProperty

                If Not lbl_4.Text.Contains("==============" + vbNewLine + vbNewLine) Then
                    lbl_4.Text = lbl_4.Text.Replace("==============" + vbNewLine, "==============" + vbNewLine + vbNewLine)
                End If

            ElseIf counter = 5 Then

                lbl_5.Text = allOrders(counter - 1).tableNameProperty + vbNewLine + "==============" + vbNewLine + allOrders(counter - 1).orderItemsProperty.ToString().Replace("\r\n", vbNewLine) + vbNewLine + allOrders(counter - 1).dateSentProperty
                lbl_inv_5.Text = "#" & allOrders(counter - 1).orderIDProperty
                lbl_timer_5.Text = getTimeDifference(allOrders(counter - 1).dateNowProperty)(0).ToString
                lbl_tbl_5.Text = allOrders(counter - 1).staffNameProperty

                If getTimeDifference(allOrders(counter - 1).dateNowProperty)(1).ToString = 1 Then
                    lbl_timer_5.BackColor = Color.Red
                Else
                    lbl_timer_5.BackColor = Color.Transparent
                End If

                lbl_inv_ID_5.Text = allOrders(counter - 1).IDProperty

                If Not lbl_5.Text.Contains("==============" + vbNewLine + vbNewLine) Then
                    lbl_5.Text = lbl_5.Text.Replace("==============" + vbNewLine, "==============" + vbNewLine + vbNewLine)
                End If

            ElseIf counter = 6 Then

                lbl_6.Text = allOrders(counter - 1).tableNameProperty + vbNewLine + "==============" + vbNewLine + allOrders(counter - 1).orderItemsProperty.ToString().Replace("\r\n", vbNewLine) + vbNewLine + allOrders(counter - 1).dateSentProperty
                lbl_inv_6.Text = "#" & allOrders(counter - 1).orderIDProperty
                lbl_timer_6.Text = getTimeDifference(allOrders(counter - 1).dateNowProperty)(0).ToString
                lbl_tbl_6.Text = allOrders(counter - 1).staffNameProperty

                If getTimeDifference(allOrders(counter - 1).dateNowProperty)(1).ToString = 1 Then
                    lbl_timer_6.BackColor = Color.Red
                Else
                    lbl_timer_6.BackColor = Color.Transparent
                End If

                lbl_inv_ID_6.Text = allOrders(counter - 1).IDProperty

                If Not lbl_6.Text.Contains("==============" + vbNewLine + vbNewLine) Then
                    lbl_6.Text = lbl_6.Text.Replace("==============" + vbNewLine, "==============" + vbNewLine + vbNewLine)
                End If

            End If

        Next

    End Sub

    ''' <summary>
    ''' Returns a two-item list: the age of theDate as "mm:ss" and a flag that is "1" once the age
    ''' in seconds reaches Common.Constants.timeToRefresh, else "0".
    ''' </summary>
    Public Function getTimeDifference(ByVal theDate As DateTime) As List(Of String)

        Dim currentDateTime As DateTime = Now()
        Dim x As New List(Of String)

        ' Minutes fold in the hours but use only the span's Hours, Minutes and Seconds parts, e.g.
        ' 1 h 5 min 7 s gives minutes 65 and seconds 7.
        Dim minutes As String = (currentDateTime - theDate).Minutes + (60 * (currentDateTime - theDate).Hours)
        Dim seconds As String = (currentDateTime - theDate).Seconds

        'check if minutes have 1 character, add 0
        If minutes.Length() = 1 Then
            minutes = "0" + minutes
        End If

        If seconds.Length() = 1 Then
            seconds = "0" + seconds
        End If


        x.Add(minutes + ":" + seconds)

        'is this record exceeding the timeToRefresh Count
        If (((currentDateTime - theDate).Minutes + (60 * (currentDateTime - theDate).Hours)) * 60) + (currentDateTime - theDate).Seconds < Common.Constants.timeToRefresh Then
            x.Add(0)
        Else
            x.Add(1)
        End If

        Return x

    End Function

    ''' <summary>
    ''' Shows the selection image on box 1 after clearing all the others, so at most one box is
    ''' marked; the other five handlers do the same for their box.
    ''' </summary>
    Private Sub lst_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_1.Click

        clearAllListsBG()

        pct_1.Image = My.Resources.Selected

    End Sub

    Private Sub lst_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_2.Click

        clearAllListsBG()

        pct_2.Image = My.Resources.Selected

    End Sub

    Private Sub lst_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_3.Click

        clearAllListsBG()

        pct_3.Image = My.Resources.Selected

    End Sub

    Private Sub lst_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_4.Click

        clearAllListsBG()

        pct_4.Image = My.Resources.Selected

    End Sub

    Private Sub lst_5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_5.Click

        clearAllListsBG()

        pct_5.Image = My.Resources.Selected

    End Sub

    Private Sub lst_6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_6.Click

        clearAllListsBG()

        pct_6.Image = My.Resources.Selected

    End Sub


    ''' <summary>
    ''' Clearing every image means getSelectedBox returns 0 until a box is clicked again.
    ''' </summary>
    Public Sub clearAllListsBG()

        pct_1.Image = Nothing
        pct_2.Image = Nothing
        pct_3.Image = Nothing
        pct_4.Image = Nothing
        pct_5.Image = Nothing
        pct_6.Image = Nothing

    End Sub

    ''' <summary>
    ''' Returns the number of the first box whose picture holds an image, or 0 when none does; since
    ''' selection clears the rest first, this is the single selected box.
    ''' </summary>
    Public Function getSelectedBox() As Integer

        Dim selectedVal As Integer = 0

        If pct_1.Image IsNot Nothing Then
            selectedVal = 1
        ElseIf pct_2.Image IsNot Nothing Then
            selectedVal = 2
        ElseIf pct_3.Image IsNot Nothing Then
            selectedVal = 3
        ElseIf pct_4.Image IsNot Nothing Then
            selectedVal = 4
        ElseIf pct_5.Image IsNot Nothing Then
            selectedVal = 5
        ElseIf pct_6.Image IsNot Nothing Then
            selectedVal = 6
        End If

        Return selectedVal

    End Function

    ''' <summary>
    ''' Deletes the order shown in the selected box, then refreshes the screen and reselects box 1;
    ''' with no box selected it does nothing.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click

        '1st get selected box
        Dim selectedVal As Integer = getSelectedBox()

        If selectedVal > 0 Then

            'get id
            Dim orderID As Integer

            'get id of selected box
            Try

                If selectedVal = 1 Then
                    ' The hidden label text is converted to Integer; an empty label throws, and
                    ' the Catch then sets 0 so no delete is attempted.
                    orderID = lbl_inv_ID_1.Text
                ElseIf selectedVal = 2 Then
                    orderID = lbl_inv_ID_2.Text
                ElseIf selectedVal = 3 Then
                    orderID = lbl_inv_ID_3.Text
                ElseIf selectedVal = 4 Then
                    orderID = lbl_inv_ID_4.Text
                ElseIf selectedVal = 5 Then
                    orderID = lbl_inv_ID_5.Text
                ElseIf selectedVal = 6 Then
                    orderID = lbl_inv_ID_6.Text
                End If

            Catch ex As Exception
                orderID = 0
            End Try

            If orderID > 0 Then

                'delete highlighted
                Dim deleteFunc As New DAO.Orders.orderDAOImpl

                deleteFunc.deleteOrder(orderID)

                ' The refresh clears the selection, so box 1 is selected again right after it.
                btnRefresh_Click(sender, e)

            End If

            ' Runs even when no delete happened, so pressing Return on an empty box still moves
            ' the selection to box 1.
            lst_1_Click(sender, e)

        End If

    End Sub

    ''' <summary>
    ''' Calls unDeleteOrder with no order number, then refreshes so whatever it changed appears on
    ''' screen.
    ''' </summary>
    Private Sub btnRecall_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRecall.Click
        Dim deleteFunc As New DAO.Orders.orderDAOImpl
        deleteFunc.unDeleteOrder()
        btnRefresh_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Rebuilds the boxes at once instead of waiting for the next 20-second poll, drops any
    ''' selection, and gives focus to the first box.
    ''' </summary>
    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        resetScreen()
        populateScreenNew()
        clearAllListsBG()
        lbl_1.Select()
    End Sub

    ''' <summary>
    ''' After the dialog closes, the settings are reread from the registry so a changed station
    ''' filter, interval or server address applies to this repopulate and to later polls.
    ''' </summary>
    Private Sub btnSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSettings.Click
        frmOptions.ShowDialog()
        getDetails()
        resetScreen()
        populateScreenNew()
        clearAllListsBG()
        lbl_1.Select()
    End Sub

    Private Sub lbl_timer_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_timer_2.Click

    End Sub

    Private Sub btnBox_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBox_1.Click
        lst_1_Click(sender, e)
    End Sub

    Private Sub btnBox_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBox_2.Click
        lst_2_Click(sender, e)
    End Sub

    Private Sub btnBox_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBox_3.Click
        lst_3_Click(sender, e)
    End Sub

    Private Sub btnBox_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBox_4.Click
        lst_4_Click(sender, e)
    End Sub

    Private Sub btnBox_5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBox_5.Click
        lst_5_Click(sender, e)
    End Sub

    Private Sub btnBox_6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBox_6.Click
        lst_6_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Closing here raises FormClosing, which aborts the polling thread.
    ''' </summary>
    Private Sub btnEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnd.Click
        Me.Close()
    End Sub

End Class
