' Reads and soft-deletes rows of the kitchenDisplay table through one SqlConnection, built from
' the connection string in Common.Constants. getKitchenDisplay returns up to six of today's
' visible, undeleted rows for one monitor, oldest first. deleteOrder and deleteAll hide rows by
' stamping t_dateDeleted, and unDeleteOrder clears the most recent stamp. Every method opens the
' shared connection and closes it in Finally, so calls on one instance must run one at a time.
Imports System.data.sqlclient
Imports Kitchen_Display_POS.DTO.Order

Namespace DAO.Orders
Public Class orderDAOImpl
    Implements orderDAO

    Private DBConnection As SqlClient.SqlConnection

    Public Sub New()
        Dim databaseConstants As Kitchen_Display_POS.Common.Constants = New Kitchen_Display_POS.Common.Constants
        DBConnection = New SqlClient.SqlConnection(databaseConstants.dbConnectionString)
    End Sub

    Function getKitchenDisplay(t_monitor As Integer) As System.Collections.Generic.List(Of DTO.Order.kitchenDisplayDTO) Implements orderDAO.getKitchenDisplay
        ' Today's year, month and day come from the client clock and are written into the SQL as
        ' numbers, so "today" follows the calling machine's date. Rows are returned only if their
        ' order has t_show = 1 in orders and they have no t_dateDeleted. isnull turns null text
        ' columns into "", so the String properties never receive DBNull.
        Dim getKitchenDisplayCommand As New SqlCommand("Select top 6 ID, isnull(dateSent, '') as dateSent, isnull(tableName, '') as tableName, isnull(orderItems, '') as orderItems, isnull(staffName, '') as staffName, dateNow, orderID from kitchenDisplay where orderID in (select t_orderID from orders where t_show = 1) and t_dateDeleted is null " & _
                                                       "and year(dateNow) = " & Year(Now()) & " and month(dateNow) = " & Month(Now()) & " and day(dateNow) = " & Now().Day & " and t_monitor = @t_monitor order by dateNow ASC", DBConnection)
        getKitchenDisplayCommand.Parameters.AddWithValue("@t_monitor", t_monitor)
        Dim orderDTOList = New List(Of kitchenDisplayDTO)
        Try
            getKitchenDisplayCommand.Connection.Open()
            Dim dataReader As SqlClient.SqlDataReader = getKitchenDisplayCommand.ExecuteReader()
            ' Any exception here is caught and not rethrown. The caller then gets the rows read
            ' before it happened, which may be an empty list.
            While dataReader.Read()
                Dim currentOrder = New kitchenDisplayDTO
                currentOrder.dateSentProperty = dataReader("dateSent")
                currentOrder.tableNameProperty = dataReader("tableName")
                ' Shortens takeaway labels, for example "Takeaway: 12" becomes "TA: 12".
                If currentOrder.tableNameProperty.Trim <> "" Then
                    currentOrder.tableNameProperty = currentOrder.tableNameProperty.Replace("Takeaway: ", "TA: ")
                End If
                currentOrder.orderItemsProperty = dataReader("orderItems")
                currentOrder.staffNameProperty = dataReader("staffName")
                currentOrder.dateNowProperty = dataReader("dateNow")
                currentOrder.orderIDProperty = dataReader("orderID")
                currentOrder.IDProperty = dataReader("ID")
                orderDTOList.Add(currentOrder)
            End While
        Catch ex As Exception
        Finally
            getKitchenDisplayCommand.Connection.Close()
        End Try
        Return orderDTOList
    End Function

    ''' <summary>
    ''' The argument is matched against the kitchenDisplay ID column, which is
    ''' kitchenDisplayDTO.IDProperty, not orderID. The row stays in the table, stamped with the
    ''' server's current time. Returns the number of rows affected, or 0 after a SqlException. Other
    ''' exceptions propagate once Finally has closed the connection.
    ''' </summary>
    Function deleteOrder(orderID As Integer) As Integer Implements orderDAO.deleteOrder
        Dim deleteOrderCommand As New SqlClient.SqlCommand
        deleteOrderCommand.CommandText = "update kitchenDisplay set t_dateDeleted = {fn now()} where ID = @ID"
        deleteOrderCommand.Parameters.AddWithValue("@ID", orderID)
        deleteOrderCommand.Connection = DBConnection
        Dim recordsAffected As Integer
        Try
            DBConnection.Open()
            recordsAffected = deleteOrderCommand.ExecuteNonQuery()
        Catch ex As SqlClient.SqlException
        Finally
            deleteOrderCommand.Connection.Close()
        End Try
        Return recordsAffected
    End Function

    Function unDeleteOrder() As Integer Implements orderDAO.unDeleteOrder
        Dim unDeleteOrderCommand As New SqlClient.SqlCommand
        ' Restores only the row with the latest t_dateDeleted, from any monitor and any day, so
        ' repeated calls undo deletions newest first. Rows hidden together by deleteAll share one
        ' timestamp, so which of them comes back first is not fixed.
        unDeleteOrderCommand.CommandText = "update kitchenDisplay set t_dateDeleted = null where ID = (select top 1 ID from kitchenDisplay where t_dateDeleted is not null order by t_dateDeleted desc)"
        unDeleteOrderCommand.Connection = DBConnection
        Dim recordsAffected As Integer
        Try
            DBConnection.Open()
            recordsAffected = unDeleteOrderCommand.ExecuteNonQuery()
        Catch ex As SqlClient.SqlException
        Finally
            unDeleteOrderCommand.Connection.Close()
        End Try
        Return recordsAffected
    End Function

    Function deleteAll() As Integer Implements orderDAO.deleteAll
        Dim deleteOrderCommand As New SqlClient.SqlCommand
        ' Hides every visible row, whatever its monitor or date. Rows already hidden keep their
        ' earlier timestamp, and unDeleteOrder's newest-first order relies on that.
        deleteOrderCommand.CommandText = "update kitchenDisplay set t_dateDeleted = {fn now()} where t_dateDeleted is null"
        deleteOrderCommand.Connection = DBConnection
        Dim recordsAffected As Integer
        Try
            DBConnection.Open()
            recordsAffected = deleteOrderCommand.ExecuteNonQuery()
        Catch ex As SqlClient.SqlException
        Finally
            deleteOrderCommand.Connection.Close()
        End Try
        Return recordsAffected
    End Function

End Class
End Namespace
