Namespace Common
''' <summary>
''' The settings that frmMain.getDetails reads from the registry, and the database connection built
''' from them. kitchenOrCoffee is the monitor (0 Kitchen, 1 Coffee), timeToRefresh the seconds
''' before a timer goes red, ComputerIP the SQL Server ("." is this machine's default instance).
''' </summary>
Public Class Constants

    Public Shared kitchenOrCoffee As Integer
    Public Shared timeToRefresh As Integer
    Public Shared ComputerIP As String = "."

    Public dbConnectionString As String = "Data Source=" & ComputerIP & ";Initial Catalog=ElroDex;User ID=ElroDex;Password=ElroDex"

End Class
End Namespace
