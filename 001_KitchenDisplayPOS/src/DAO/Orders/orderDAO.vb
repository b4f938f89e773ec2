Namespace DAO.Orders
''' <summary>
''' Reads and clears the rows of the kitchenDisplay table that a monitor shows.
''' </summary>
Public Interface orderDAO

    Function getKitchenDisplay(t_monitor As Integer) As List(Of DTO.Order.kitchenDisplayDTO)
    Function deleteOrder(orderID As Integer) As Integer
    Function unDeleteOrder() As Integer
    Function deleteAll() As Integer

End Interface
End Namespace
