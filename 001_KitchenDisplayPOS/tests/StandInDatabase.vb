''' <summary>
''' The tests that open the display share one database server, so that none waits on a missing one.
''' </summary>
<CollectionDefinition("Kitchen display")>
Public Class KitchenDisplayCollection
    Implements ICollectionFixture(Of StandInDatabase)
End Class

''' <summary>
''' The SQL Server stand-in (stubs/SqlServerStandIn, built beside the tests) on a free port of this
''' machine, on a new database made from the shipped schema. ServerIP is the display's setting for it.
''' </summary>
Public Class StandInDatabase
    Implements IDisposable

    Private ReadOnly server As Process
    Friend ReadOnly ServerIP As String

    Public Sub New()
        Dim root = AppDomain.CurrentDomain.BaseDirectory
        Do Until Directory.Exists(Path.Combine(root, "stubs"))
            root = Path.GetDirectoryName(root.TrimEnd(Path.DirectorySeparatorChar))
        Loop
        Dim freePort As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        freePort.Start()
        Dim port = CType(freePort.LocalEndpoint, Net.IPEndPoint).Port
        freePort.Stop()
        Dim arguments = String.Format("""{0}"" ""{1}"" --schema ""{2}"" --port {3}",
            Path.Combine(root, "stubs", "SqlServerStandIn", "bin", "Debug", "net10.0", "SqlServerStandIn.dll"),
            Path.Combine(Path.GetTempPath(), "kitchen-" & Guid.NewGuid().ToString("N") & ".db"),
            Path.Combine(root, "001_KitchenDisplayPOS", "src", "Database", "schema.sql"), port)
        server = Process.Start(New ProcessStartInfo("dotnet", arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        ' Its first line says that it listens.
        server.StandardOutput.ReadLine()
        ServerIP = "127.0.0.1," & port
    End Sub

    ''' <summary>Runs SQL with the values as @p0, @p1 and so on.</summary>
    Friend Sub Run(sql As String, ParamArray values() As Object)
        Using connection = Connect()
            Using command As New SqlCommand(sql, connection)
                For index = 0 To values.Length - 1
                    command.Parameters.AddWithValue("@p" & index, If(values(index), DBNull.Value))
                Next
                command.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>Sends an order to a monitor as the POS does.</summary>
    Friend Sub SendOrder(orderID As Integer, monitor As Integer, tableName As String, items As String, staff As String, dateNow As DateTime,
                         Optional show As Integer = 1, Optional dateDeleted As Object = Nothing)
        Run("insert into orders (t_orderID, t_show) values (@p0, @p1); " &
            "insert into kitchenDisplay (dateSent, tableName, orderItems, staffName, dateNow, orderID, t_monitor, t_dateDeleted) values (@p2, @p3, @p4, @p5, @p6, @p0, @p7, @p8)",
            orderID, show, dateNow.ToString("HH:mm"), tableName, items, staff, dateNow, monitor, dateDeleted)
    End Sub

    ''' <summary>The orders whose kitchen row is cleared, in order of their numbers.</summary>
    Friend Function ClearedOrders() As List(Of Integer)
        Dim cleared As New List(Of Integer)
        Using connection = Connect()
            Using reader = New SqlCommand("select orderID from kitchenDisplay where t_dateDeleted is not null order by orderID", connection).ExecuteReader()
                While reader.Read()
                    cleared.Add(reader.GetInt32(0))
                End While
            End Using
        End Using
        Return cleared
    End Function

    Private Function Connect() As SqlConnection
        Dim connection As New SqlConnection("Data Source=" & ServerIP & ";User ID=test;Password=test")
        connection.Open()
        Return connection
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        server.Kill()
        server.WaitForExit()
    End Sub

End Class
