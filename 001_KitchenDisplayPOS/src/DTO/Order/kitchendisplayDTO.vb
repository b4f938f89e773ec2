' Holds one kitchenDisplay row as built by orderDAOImpl.getKitchenDisplay. IDProperty is the row
' key that deleteOrder takes, while orderIDProperty links the row to its order. The dateSent,
' tableName, orderItems and staffName values arrive as "" rather than Nothing when their column is
' null.
Namespace DTO.Order
Public Class kitchenDisplayDTO

    Private ID As Integer
    ''' <summary>
    ''' Held as text; the query replaces a null with "", so it may be empty.
    ''' </summary>
    Private dateSent As String
    Private tableName As String
    Private orderItems As String
    Private orderID As Integer
    Private staffName As String
    Private dateNow As DateTime

    Public Sub New()

    End Sub
    Public Sub New(ByVal ID As Integer)

    End Sub

    Public Property IDProperty() As Integer
        Get
            Return ID
        End Get
        Set(ByVal value As Integer)
            ID = value
        End Set
    End Property


    Public Property dateSentProperty() As String
        Get
            Return dateSent
        End Get
        Set(ByVal value As String)
            dateSent = value
        End Set
    End Property


    ''' <summary>
    ''' May hold a shortened form, because getKitchenDisplay replaces "Takeaway: " with "TA: "
    ''' before storing it.
    ''' </summary>
    Public Property tableNameProperty() As String
        Get
            Return tableName
        End Get
        Set(ByVal value As String)
            tableName = value
        End Set
    End Property

    Public Property orderItemsProperty() As String
        Get
            Return orderItems
        End Get
        Set(ByVal value As String)
            orderItems = value
        End Set
    End Property

    Public Property orderIDProperty() As Integer
        Get
            Return orderID
        End Get
        Set(ByVal value As Integer)
            orderID = value
        End Set
    End Property

    Public Property staffNameProperty() As String
        Get
            Return staffName
        End Get
        Set(ByVal value As String)
            staffName = value
        End Set
    End Property

    ''' <summary>
    ''' Kept as a DateTime, matching the column that getKitchenDisplay sorts by and restricts to
    ''' today's date.
    ''' </summary>
    Public Property dateNowProperty() As DateTime
        Get
            Return dateNow
        End Get
        Set(ByVal value As DateTime)
            dateNow = value
        End Set
    End Property


End Class
End Namespace
