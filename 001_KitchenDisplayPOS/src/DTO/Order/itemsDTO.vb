' Groups the values of one ordered item: date, order ID, notes, quantity, item text, a show flag,
' who served it and a t_continue number. Every property passes straight to its field except
' t_showProperty, which stores the flag as text and converts it on each access. The names t_show
' and t_orderID match the orders columns that orderDAOImpl.getKitchenDisplay filters on, where
' only t_show = 1 is shown.
Namespace DTO.Order
Public Class itemsDTO

    Private t_date As Date
    Private t_orderID As Integer
    Private t_orderNotes As String
    ''' <summary>
    ''' Quantity is an Integer here, so only whole quantities fit, unlike the Double quantity in
    ''' cartDTO.
    ''' </summary>
    Private t_qty As Integer
    Private t_item As String
    ''' <summary>
    ''' Stored as a String even though t_showProperty exposes it as an Integer.
    ''' </summary>
    Private t_show As String
    Private t_servedBy As String
    ''' <summary>
    ''' A plain Integer with no range check; it is 0 until set.
    ''' </summary>
    Private t_continue As Integer

    Public Sub New()

    End Sub

    Public Sub New(ByVal t_show As String, ByVal t_item As String, ByVal t_qty As Integer, ByVal t_monitor As Integer, ByVal t_orderID As Integer, ByVal ID As Integer)

    End Sub

    Public Property t_dateProperty() As Date
        Get
            Return t_date
        End Get
        Set(ByVal Value As Date)
            t_date = Value
        End Set
    End Property

    Public Property t_orderIDProperty() As Integer
        Get
            Return t_orderID
        End Get
        Set(ByVal Value As Integer)
            t_orderID = Value
        End Set
    End Property

    Public Property t_orderNotesProperty() As String
        Get
            Return t_orderNotes
        End Get
        Set(ByVal Value As String)
            t_orderNotes = Value
        End Set
    End Property

    Public Property t_qtyProperty() As Integer
        Get
            Return t_qty
        End Get
        Set(ByVal Value As Integer)
            t_qty = Value
        End Set
    End Property

    Public Property t_itemProperty() As String
        Get
            Return t_item
        End Get
        Set(ByVal Value As String)
            t_item = Value
        End Set
    End Property

    ''' <summary>
    ''' Setting 1 stores "1", and each read converts it back with CInt, so values set through this
    ''' property round-trip exactly. The conversion runs again on every read.
    ''' </summary>
    Public Property t_showProperty() As Integer
        Get
            Return CInt(t_show)
        End Get
        Set(ByVal Value As Integer)
            t_show = CStr(Value)
        End Set
    End Property

    Public Property t_servedByProperty() As String
        Get
            Return t_servedBy
        End Get
        Set(ByVal Value As String)
            t_servedBy = Value
        End Set
    End Property

    Public Property t_continueProperty() As Integer
        Get
            Return t_continue
        End Get
        Set(ByVal Value As Integer)
            t_continue = Value
        End Set
    End Property

End Class
End Namespace
