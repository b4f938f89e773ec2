''' <summary>
''' Tests how the display fills its six boxes from kitchenDisplay rows, and how Delete, Enter,
''' Recall and Backspace clear and restore them. Most tests drive the form after a Refresh click and
''' read the result back through ClearedOrders, which lists rows with t_dateDeleted set. The last
''' test calls orderDAOImpl directly with no form.
''' </summary>
<Collection("Kitchen display")>
Public Class OrderTests

    Private ReadOnly database As StandInDatabase

    Public Sub New(database As StandInDatabase)
        Me.database = database
        ' xUnit builds a new instance for each test while the database is shared by the
        ' collection, so both tables are emptied before every test.
        database.Run("delete from kitchenDisplay; delete from orders")
    End Sub

    <Fact>
    Public Sub TodaysShownOrdersOfThisMonitorFillTheBoxesOldestFirst()
        ' An interval of 60 makes 60 seconds the red threshold: order 1, sent 90 seconds ago, must
        ' be red and order 2, at 10 seconds, must not.
        Installed("0", "60", database.ServerIP)
        Dim sent = Now
        ' VB has no escapes, so "\r\n" is four literal characters here; the expected label shows
        ' the items on two lines and "Takeaway:" shortened to "TA:".
        database.SendOrder(1, 0, "Takeaway: Bob", "2 x Burger\r\n1 x Chips", "Anna", sent.AddSeconds(-90))
        database.SendOrder(2, 0, "Table 4", "Soup", "Ben", sent.AddSeconds(-10))
        ' Orders 3 to 6 are older than most shown ones but must all be left out: another monitor,
        ' t_show 0, sent yesterday, and already cleared.
        database.SendOrder(3, 1, "Table 5", "Flat white", "Cy", sent.AddSeconds(-80))
        database.SendOrder(4, 0, "Table 6", "Hidden", "Di", sent.AddSeconds(-70), show:=0)
        database.SendOrder(5, 0, "Table 7", "Yesterday", "Ed", sent.AddDays(-1))
        database.SendOrder(6, 0, "Table 8", "Cleared", "Flo", sent.AddSeconds(-60), dateDeleted:=sent)
        ' Orders 7 to 11 are sent 9 to 5 seconds ago, so oldest first the boxes hold 1, 2, 7, 8,
        ' 9, 10 and order 11 finds no box.
        For orderID = 7 To 11
            database.SendOrder(orderID, 0, "Table " & orderID, "Tea", "Gus", sent.AddSeconds(orderID - 16))
        Next

        Dim kitchenDisplay = OpenDisplay()
        Try
            Find(kitchenDisplay, "btnRefresh").PerformClick()
            Assert.Equal("TA: Bob" & vbNewLine & "==============" & vbNewLine & vbNewLine & "2 x Burger" & vbNewLine & "1 x Chips" & vbNewLine & sent.AddSeconds(-90).ToString("HH:mm"),
                         Find(kitchenDisplay, "lbl_1").Text)
            Assert.Equal("Anna", Find(kitchenDisplay, "lbl_tbl_1").Text)
            ' 90 seconds reads "01:30", or "01:31" if a second passes between sending and
            ' checking.
            Assert.Matches("^01:3[01]$", Find(kitchenDisplay, "lbl_timer_1").Text)
            Assert.Equal(Color.Red, Find(kitchenDisplay, "lbl_timer_1").BackColor)
            Assert.Matches("^00:1[01]$", Find(kitchenDisplay, "lbl_timer_2").Text)
            Assert.Equal(Color.Transparent, Find(kitchenDisplay, "lbl_timer_2").BackColor)
            Assert.Equal({"#1", "#2", "#7", "#8", "#9", "#10"}, Enumerable.Range(1, 6).Select(Function(box) Find(kitchenDisplay, "lbl_inv_" & box).Text))
        Finally
            CloseDisplay(kitchenDisplay)
        End Try
    End Sub

    <Fact>
    Public Sub DeleteOrEnterClearsTheSelectedOrderAndSelectsBoxOne()
        Installed("0", "300", database.ServerIP)
        database.SendOrder(1, 0, "Table 1", "Soup", "Ann", Now.AddSeconds(-30))
        database.SendOrder(2, 0, "Table 2", "Salad", "Ann", Now.AddSeconds(-20))
        Dim kitchenDisplay = OpenDisplay()
        Try
            Find(kitchenDisplay, "btnRefresh").PerformClick()
            ' Right after Refresh no box is picked yet, so Delete clears nothing.
            Find(kitchenDisplay, "btnDelete").PerformClick()
            Assert.Empty(database.ClearedOrders())

            Find(kitchenDisplay, "btnBox_2").PerformClick()
            Find(kitchenDisplay, "btnDelete").PerformClick()
            ' Clearing sets t_dateDeleted on the row instead of removing it.
            Assert.Equal({2}, database.ClearedOrders())
            Assert.Equal("#1", Find(kitchenDisplay, "lbl_inv_1").Text)
            Assert.Equal("", Find(kitchenDisplay, "lbl_inv_2").Text)
            Assert.Equal(1, kitchenDisplay.getSelectedBox())

            Find(kitchenDisplay, "btnBox_4").PerformClick()
            ' Box 4 holds no order, so Delete clears nothing there, and box 1 is selected again.
            Find(kitchenDisplay, "btnDelete").PerformClick()
            Assert.Equal({2}, database.ClearedOrders())
            Assert.Equal(1, kitchenDisplay.getSelectedBox())

            ' Enter acts as Delete on box 1, which Delete selected above, and clears order 1.
            PressKey(kitchenDisplay, Keys.Return)
            Assert.Equal({1, 2}, database.ClearedOrders())
            Assert.Equal("", Find(kitchenDisplay, "lbl_inv_1").Text)
        Finally
            CloseDisplay(kitchenDisplay)
        End Try
    End Sub

    <Fact>
    Public Sub RecallOrBackspaceBringsBackTheOrderClearedLast()
        Installed("0", "300", database.ServerIP)
        database.SendOrder(1, 0, "Table 1", "Soup", "Ann", Now.AddSeconds(-30))
        database.SendOrder(2, 0, "Table 2", "Salad", "Ann", Now.AddSeconds(-20))
        database.SendOrder(3, 0, "Table 3", "Pie", "Ann", Now.AddSeconds(-10))
        Dim kitchenDisplay = OpenDisplay()
        Try
            Find(kitchenDisplay, "btnRefresh").PerformClick()
            Find(kitchenDisplay, "btnBox_2").PerformClick()
            Find(kitchenDisplay, "btnDelete").PerformClick()
            ' The first Delete cleared order 2 and moved the selection to box 1, so this second
            ' Delete clears order 1.
            Find(kitchenDisplay, "btnDelete").PerformClick()
            Assert.Equal({1, 2}, database.ClearedOrders())

            ' Recall restores order 1, the one cleared last. Boxes refill oldest first, so #1
            ' returns to box 1 and #3 stays in box 2 while order 2 is still cleared.
            Find(kitchenDisplay, "btnRecall").PerformClick()
            Assert.Equal({2}, database.ClearedOrders())
            Assert.Equal("#1", Find(kitchenDisplay, "lbl_inv_1").Text)
            Assert.Equal("#3", Find(kitchenDisplay, "lbl_inv_2").Text)

            ' Backspace recalls again, bringing back order 2, which slots between #1 and #3 by
            ' age.
            PressKey(kitchenDisplay, Keys.Back)
            Assert.Empty(database.ClearedOrders())
            Assert.Equal("#2", Find(kitchenDisplay, "lbl_inv_2").Text)
        Finally
            CloseDisplay(kitchenDisplay)
        End Try
    End Sub

    <Fact>
    Public Sub DeleteAllClearsEveryUnclearedRowOfEveryMonitorAndDay()
        ' With no form to read the registry, the server is set on the shared field that Constants
        ' builds its connection string from.
        Common.Constants.ComputerIP = database.ServerIP
        database.SendOrder(1, 0, "Table 1", "Soup", "Ann", Now)
        database.SendOrder(2, 1, "Table 2", "Latte", "Ann", Now)
        database.SendOrder(3, 0, "Table 3", "Pie", "Ann", Now.AddDays(-1))
        database.SendOrder(4, 0, "Table 4", "Tea", "Ann", Now, dateDeleted:=Now.AddDays(-1))

        Dim orderDAO As New DAO.Orders.orderDAOImpl
        ' Rows 1, 2 and 3 are cleared whatever their monitor or day; row 4 was already cleared and
        ' is not counted.
        Assert.Equal(3, orderDAO.deleteAll())
        Assert.Equal({1, 2, 3, 4}, database.ClearedOrders())
        ' The row cleared before keeps its day, so it is still not the one Recall brings back.
        orderDAO.unDeleteOrder()
        Assert.Equal(3, database.ClearedOrders().Count)
        Assert.Contains(4, database.ClearedOrders())
    End Sub

End Class
