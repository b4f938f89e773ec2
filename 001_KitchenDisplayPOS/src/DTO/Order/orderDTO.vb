Namespace DTO.Order
''' <summary>
''' One order header: customer, staff, three sold-to and three delivered-to lines, money values and
''' a display flag. Each property only reads or writes its own field.
''' </summary>
Public Class orderDTO

    ''' <summary>
    ''' Integer fields such as this one start at 0 and String fields start at Nothing until their
    ''' setters run. A reader cannot tell an unset value from a stored 0 or Nothing.
    ''' </summary>
    Private t_orderID As Integer
    ''' <summary>
    ''' t_customer and t_customerID are stored separately, and setting one leaves the other
    ''' unchanged. Code that needs both the name and the ID must set both properties.
    ''' </summary>
    Private t_customer As String
    ''' <summary>
    ''' The numeric staff value and staffString are set separately, and nothing here derives one
    ''' from the other.
    ''' </summary>
    Private t_staff As Integer
    Private t_staffString As String
    Private t_soldTo1 As String
    Private t_soldTo2 As String
    Private t_soldTo3 As String
    ''' <summary>
    ''' The delivered-to lines are filled only through their own setters. Nothing copies the sold-to
    ''' lines into them, even when the two addresses are the same.
    ''' </summary>
    Private t_deliveredTo1 As String
    Private t_deliveredTo2 As String
    Private t_deliveredTo3 As String
    ''' <summary>
    ''' Notes are free text with no length limit or trimming here.
    ''' </summary>
    Private t_orderNotes As String
    ''' <summary>
    ''' Money is held as Double, which cannot hold most cent amounts exactly: 0.1 + 0.2 gives
    ''' 0.30000000000000004. Round to cents before comparing or printing.
    ''' </summary>
    Private t_gst As Double
    ''' <summary>
    ''' t_discount, t_gst and t_orderTotal are never combined in this class. Whether the discount
    ''' and GST are already reflected in the stored total depends entirely on what the caller sets.
    ''' </summary>
    Private t_discount As Double
    Private t_orderTotal As Double
    Private t_given As Double
    ''' <summary>
    ''' Change is stored, not worked out. Given 50 against a total of 42.50 yields 7.50 only if the
    ''' caller sets it so, and likewise the String copies must be set to match.
    ''' </summary>
    Private t_change As Double
    ''' <summary>
    ''' Until set, t_date holds the default Date value, Date.MinValue.
    ''' </summary>
    Private t_date As Date
    ''' <summary>
    ''' The kitchen screen lists only orders whose t_show is 1 in the orders table.
    ''' </summary>
    Private t_show As Integer
    Private orderTotalString As String
    Private t_givenString As String
    Private t_changeString As String
    ''' <summary>
    ''' dateString is a separate text copy of the order date. Changing t_dateProperty does not
    ''' update DateStringProperty, so the two can disagree.
    ''' </summary>
    Private dateString As String
    Private t_customerID As Integer
    ''' <summary>
    ''' No range check: zero or a negative count is stored as given.
    ''' </summary>
    Private numberOfPeople As Integer
    ''' <summary>
    ''' t_driver is an Integer with no link to t_staff or t_staffString, and 0 is both its default
    ''' and a storable value.
    ''' </summary>
    Private t_driver As Integer

    ''' <summary>
    ''' Leaves every field at its type default. Callers fill the object one property setter at a
    ''' time.
    ''' </summary>
    Public Sub New()

    End Sub

    Public Sub New(ByVal numberOfPeople As Integer, ByVal t_customerID As Integer, ByVal t_changeString As String, ByVal t_givenString As String,
                   ByVal t_change As Double, ByVal t_given As Double, ByVal dateString As String, ByVal orderTotalString As String,
                   ByVal t_staff As Integer, ByVal t_date As Date, ByVal t_orderTotal As Double, ByVal t_discount As Double, ByVal t_gst As Double,
                   ByVal t_orderNotes As String, ByVal t_deliveredTo3 As String, ByVal t_deliveredTo2 As String, ByVal t_deliveredTo1 As String,
                   ByVal t_soldTo3 As String, ByVal t_soldTo2 As String, ByVal t_soldTo1 As String, ByVal t_staffString As String,
                   ByVal t_customer As String, ByVal t_orderID As Integer, ByVal t_show As Integer)

    End Sub

    ''' <summary>
    ''' Every property below is a plain pass-through: Get returns its field, and Set overwrites it
    ''' with no validation, conversion or change notification. Any rule about totals, change or
    ''' display text has to be enforced by the code that sets the values.
    ''' </summary>
    Public Property t_orderIDProperty() As Integer
        Get
            Return t_orderID
        End Get
        Set(ByVal Value As Integer)
            t_orderID = Value
        End Set
    End Property

    Public Property t_staffStringProperty() As String
        Get
            Return t_staffString
        End Get
        Set(ByVal Value As String)
            t_staffString = Value
        End Set
    End Property

    Public Property t_customerProperty() As String
        Get
            Return t_customer
        End Get
        Set(ByVal Value As String)
            t_customer = Value
        End Set
    End Property

    Public Property DateStringProperty() As String
        Get
            Return dateString
        End Get
        Set(ByVal Value As String)
            dateString = Value
        End Set
    End Property

    ''' <summary>
    ''' This string is never formatted from t_orderTotal. Setting t_orderTotalProperty to 42.5
    ''' leaves OrderTotalStringProperty at Nothing until it is set separately.
    ''' </summary>
    Public Property OrderTotalStringProperty() As String
        Get
            Return orderTotalString
        End Get
        Set(ByVal Value As String)
            orderTotalString = Value
        End Set
    End Property

    Public Property t_givenStringProperty() As String
        Get
            Return t_givenString
        End Get
        Set(ByVal Value As String)
            t_givenString = Value
        End Set
    End Property

    Public Property t_changeStringProperty() As String
        Get
            Return t_changeString
        End Get
        Set(ByVal Value As String)
            t_changeString = Value
        End Set
    End Property

    ''' <summary>
    ''' Given and change accept any Double, including amounts below the total or negative values.
    ''' Given 40 against a total of 42.50 is stored without error.
    ''' </summary>
    Public Property t_givenProperty() As Double
        Get
            Return t_given
        End Get
        Set(ByVal Value As Double)
            t_given = Value
        End Set
    End Property

    Public Property t_changeProperty() As Double
        Get
            Return t_change
        End Get
        Set(ByVal Value As Double)
            t_change = Value
        End Set
    End Property

    Public Property t_orderTotalProperty() As Double
        Get
            Return t_orderTotal
        End Get
        Set(ByVal Value As Double)
            t_orderTotal = Value
        End Set
    End Property

    ''' <summary>
    ''' Assigning a Date here does not touch DateStringProperty. Display code reading the string
    ''' still sees its older value.
    ''' </summary>
    Public Property t_dateProperty() As Date
        Get
            Return t_date
        End Get
        Set(ByVal Value As Date)
            t_date = Value
        End Set
    End Property

    ''' <summary>
    ''' The numeric staff value passes through unchecked. A value with no matching staff member is
    ''' stored just like a valid one.
    ''' </summary>
    Public Property t_staffProperty() As Integer
        Get
            Return t_staff
        End Get
        Set(ByVal Value As Integer)
            t_staff = Value
        End Set
    End Property

    Public Property t_deliveredTo1Property() As String
        Get
            Return t_deliveredTo1
        End Get
        Set(ByVal Value As String)
            t_deliveredTo1 = Value
        End Set
    End Property

    Public Property t_deliveredTo2Property() As String
        Get
            Return t_deliveredTo2
        End Get
        Set(ByVal Value As String)
            t_deliveredTo2 = Value
        End Set
    End Property

    Public Property t_deliveredTo3Property() As String
        Get
            Return t_deliveredTo3
        End Get
        Set(ByVal Value As String)
            t_deliveredTo3 = Value
        End Set
    End Property

    Public Property t_discountProperty() As Double
        Get
            Return t_discount
        End Get
        Set(ByVal Value As Double)
            t_discount = Value
        End Set
    End Property

    Public Property t_gstProperty() As Double
        Get
            Return t_gst
        End Get
        Set(ByVal Value As Double)
            t_gst = Value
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

    Public Property t_soldTo1Property() As String
        Get
            Return t_soldTo1
        End Get
        Set(ByVal Value As String)
            t_soldTo1 = Value
        End Set
    End Property

    Public Property t_soldTo2Property() As String
        Get
            Return t_soldTo2
        End Get
        Set(ByVal Value As String)
            t_soldTo2 = Value
        End Set
    End Property

    Public Property t_soldTo3Property() As String
        Get
            Return t_soldTo3
        End Get
        Set(ByVal Value As String)
            t_soldTo3 = Value
        End Set
    End Property

    ''' <summary>
    ''' Any Integer is accepted, and nothing here limits the value to 0 or 1.
    ''' </summary>
    Public Property t_showProperty() As Integer
        Get
            Return t_show
        End Get
        Set(ByVal Value As Integer)
            t_show = Value
        End Set
    End Property

    ''' <summary>
    ''' Storing an ID does not load or change t_customer. The name must be set through
    ''' t_customerProperty as well.
    ''' </summary>
    Public Property t_customerIDProperty() As Integer
        Get
            Return t_customerID
        End Get
        Set(ByVal Value As Integer)
            t_customerID = Value
        End Set
    End Property

    Public Property NumberOfPeopleProperty() As Integer
        Get
            Return numberOfPeople
        End Get
        Set(ByVal Value As Integer)
            numberOfPeople = Value
        End Set
    End Property

    ''' <summary>
    ''' The driver value is accepted as given, including 0. Nothing here ties it to t_staffProperty.
    ''' </summary>
    Public Property t_driverProperty() As Integer
        Get
            Return t_driver
        End Get
        Set(ByVal Value As Integer)
            t_driver = Value
        End Set
    End Property

End Class
End Namespace
