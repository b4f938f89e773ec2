' Holds one cart line: product identity, quantity, price and total in both numeric and text form,
' stock and picture fields, and pizza choices. Every property stores and returns its field as it
' is. Nothing here computes a total from quantity and price or formats the text forms. A caller
' that changes t_qty or t_sellingPrice must therefore update t_total and the String copies itself.
' The byte array and the pizza lists are stored by reference, so caller and cart line share the
' same object.
Imports Kitchen_Display_POS.Common

Namespace DTO.Product
Public Class cartDTO
    ''' <summary>
    ''' Both are Integers that default to 0. t_ignoreStock is an Integer rather than a Boolean, so
    ''' any value can be stored and callers decide what it means.
    ''' </summary>
    Private t_index, t_ignoreStock As Integer
    ''' <summary>
    ''' These text fields are separate from the Double fields with similar names. For example,
    ''' t_qtyString is not derived from t_qty, so the two can disagree if only one is set.
    ''' </summary>
    Private t_barcode, t_product, t_line1, t_line2, t_category, t_tax, t_sellingPriceString, t_qtyString, t_totalString As String
    ''' <summary>
    ''' The product ID is text and is kept apart from t_barcode and t_index.
    ''' </summary>
    Private t_productID As String

    'pizza product properties
    Private p1 As Integer
    ''' <summary>
    ''' p1 through p12 are plain Integers, each 0 until set through its numbered property.
    ''' </summary>
    Private p2 As Integer
    Private p3 As Integer
    Private p4 As Integer
    Private p5 As Integer
    Private p6 As Integer
    Private p7 As Integer
    Private p8 As Integer
    Private p9 As Integer
    Private p10 As Integer
    Private p11 As Integer
    Private p12 As Integer
    Private t_pizza_size As String
    Private t_pizza_Base As String
    ''' <summary>
    ''' All three lists start as Nothing, so a caller must assign a list before adding to it through
    ''' the property getter.
    ''' </summary>
    Private t_pizza_toppings As List(Of String)
    Private t_pizza_additional_toppings As List(Of String)
    Private t_pizza_condiments As List(Of String)
    Private t_pizza_notes As String
    Private t_pizza_extra_charges As String

    ''' <summary>
    ''' Double allows fractional quantities such as 0.5. t_total is not kept equal to t_qty *
    ''' t_sellingPrice: setting t_qty to 2 and t_sellingPrice to 4.5 leaves t_total at 0 until it is
    ''' set to 9.
    ''' </summary>
    Private t_sellingPrice, t_qty, t_total As Double

    Private barcodeByte As Byte()
    ''' <summary>
    ''' Dim at class level declares a Private field, the same access as the fields above.
    ''' </summary>
    Dim t_picture As String

    Sub New()
    End Sub

    Sub New(ByVal p12 As Integer, ByVal p11 As Integer, ByVal p10 As Integer, ByVal p9 As Integer, ByVal p8 As Integer, ByVal p7 As Integer, ByVal p6 As Integer,
                   ByVal p5 As Integer, ByVal p4 As Integer, ByVal p3 As Integer, ByVal p2 As Integer, p1 As Integer, ByVal t_ignoreStock As Integer,
                   ByVal t_picture As String, ByVal barcodeByte As Byte(), ByVal t_sellingPrice As Double, ByVal t_qty As Double,
                   ByVal t_total As Double, ByVal t_line2 As String, ByVal t_line1 As String, t_productID As String, ByVal t_totalString As String,
                   ByVal t_qtyString As String, ByVal t_sellingPriceString As String, ByVal t_tax As String, ByVal t_category As String, ByVal t_product As String,
                   ByVal t_barcode As String, ByVal t_index As Integer)
    End Sub

    ''' <summary>
    ''' Returns the same array instance that was set, so changing its bytes through either reference
    ''' changes this cart line.
    ''' </summary>
    Public Property BarcodeByteProperty() As Byte()
        Get
            Return barcodeByte
        End Get
        Set(ByVal Value As Byte())
            barcodeByte = Value
        End Set

    End Property



    Public Property t_productProperty() As String
        Get
            Return t_product
        End Get
        Set(ByVal Value As String)
            t_product = Value
        End Set

    End Property

    Public Property t_line1Property() As String
        Get
            Return t_line1
        End Get
        Set(ByVal Value As String)
            t_line1 = Value
        End Set

    End Property

    Public Property t_line2Property() As String
        Get
            Return t_line2
        End Get
        Set(ByVal Value As String)
            t_line2 = Value
        End Set

    End Property


    Public Property t_sellingPriceStringProperty() As String
        Get
            Return t_sellingPriceString
        End Get
        Set(ByVal Value As String)
            t_sellingPriceString = Value
        End Set

    End Property

    Public Property t_qtyStringProperty() As String
        Get
            Return t_qtyString
        End Get
        Set(ByVal Value As String)
            t_qtyString = Value
        End Set

    End Property

    Public Property t_totalStringProperty() As String
        Get
            Return t_totalString
        End Get
        Set(ByVal Value As String)
            t_totalString = Value
        End Set

    End Property

    Public Property t_taxProperty() As String
        Get
            Return t_tax
        End Get
        Set(ByVal Value As String)
            t_tax = Value
        End Set

    End Property

    Public Property t_indexProperty() As Integer
        Get
            Return t_index
        End Get
        Set(ByVal Value As Integer)
            t_index = Value
        End Set

    End Property

    Public Property t_categoryProperty() As String
        Get
            Return t_category
        End Get
        Set(ByVal Value As String)
            t_category = Value
        End Set

    End Property

    Public Property t_productIDProperty() As String
        Get
            Return t_productID
        End Get
        Set(ByVal Value As String)
            t_productID = Value
        End Set

    End Property

    ''' <summary>
    ''' Numeric quantity; its text form lives separately in t_qtyStringProperty and is not updated
    ''' here.
    ''' </summary>
    Public Property t_qtyProperty() As Double
        Get
            Return t_qty
        End Get
        Set(ByVal Value As Double)
            t_qty = Value
        End Set
    End Property

    Public Property t_sellingPriceProperty() As Double
        Get
            Return t_sellingPrice
        End Get
        Set(ByVal Value As Double)
            t_sellingPrice = Value
        End Set

    End Property

    ''' <summary>
    ''' Not recomputed on read; it returns whatever total was last assigned.
    ''' </summary>
    Public Property t_totalProperty() As Double
        Get
            Return t_total
        End Get
        Set(ByVal Value As Double)
            t_total = Value
        End Set

    End Property


    ''' <summary>
    ''' The barcode text is independent of BarcodeByteProperty, and setting one does not fill the
    ''' other.
    ''' </summary>
    Public Property t_barcodeProperty() As String
        Get
            Return t_barcode
        End Get
        Set(ByVal Value As String)
            t_barcode = Value
        End Set

    End Property

    Public Property t_pictureProperty() As String
        Get
            Return t_picture
        End Get
        Set(ByVal Value As String)
            t_picture = Value
        End Set
    End Property

    ''' <summary>
    ''' Stored and returned unchanged; no stock logic runs in this class.
    ''' </summary>
    Public Property t_ignoreStockProperty() As Integer
        Get
            Return t_ignoreStock
        End Get
        Set(ByVal Value As Integer)
            t_ignoreStock = Value
        End Set

    End Property

    'pizza product properties

    Public Property P1_Property() As Integer
        Get
            Return p1
        End Get
        Set(ByVal Value As Integer)
            p1 = Value
        End Set
    End Property
    Public Property P2_Property() As Integer
        Get
            Return p2
        End Get
        Set(ByVal Value As Integer)
            p2 = Value
        End Set
    End Property
    Public Property P3_Property() As Integer
        Get
            Return p3
        End Get
        Set(ByVal Value As Integer)
            p3 = Value
        End Set
    End Property
    Public Property P4_Property() As Integer
        Get
            Return p4
        End Get
        Set(ByVal Value As Integer)
            p4 = Value
        End Set
    End Property
    Public Property P5_Property() As Integer
        Get
            Return p5
        End Get
        Set(ByVal Value As Integer)
            p5 = Value
        End Set
    End Property

    Public Property P6_Property() As Integer
        Get
            Return p6
        End Get
        Set(ByVal Value As Integer)
            p6 = Value
        End Set
    End Property

    Public Property P7_Property() As Integer
        Get
            Return p7
        End Get
        Set(ByVal Value As Integer)
            p7 = Value
        End Set
    End Property

    Public Property P8_Property() As Integer
        Get
            Return p8
        End Get
        Set(ByVal Value As Integer)
            p8 = Value
        End Set
    End Property

    Public Property P9_Property() As Integer
        Get
            Return p9
        End Get
        Set(ByVal Value As Integer)
            p9 = Value
        End Set
    End Property

    Public Property P10_Property() As Integer
        Get
            Return p10
        End Get
        Set(ByVal Value As Integer)
            p10 = Value
        End Set
    End Property
    Public Property P11_Property() As Integer
        Get
            Return p11
        End Get
        Set(ByVal Value As Integer)
            p11 = Value
        End Set
    End Property

    Public Property P12_Property() As Integer
        Get
            Return p12
        End Get
        Set(ByVal Value As Integer)
            p12 = Value
        End Set
    End Property

    ''' <summary>
    ''' Free text, checked against no list of allowed sizes.
    ''' </summary>
    Public Property t_pizza_sizeProperty() As String
        Get
            Return t_pizza_size
        End Get
        Set(ByVal Value As String)
            t_pizza_size = Value
        End Set
    End Property

    ''' <summary>
    ''' Free text, like the size, with no check on the value.
    ''' </summary>
    Public Property t_pizza_BaseProperty() As String
        Get
            Return t_pizza_Base
        End Get
        Set(ByVal Value As String)
            t_pizza_Base = Value
        End Set
    End Property

    ''' <summary>
    ''' The getter returns the stored list itself, so Add or Remove on the result changes this cart
    ''' line. It returns Nothing if no list was set.
    ''' </summary>
    Public Property t_pizza_toppingsProperty() As List(Of String)
        Get
            Return t_pizza_toppings
        End Get
        Set(ByVal Value As List(Of String))
            t_pizza_toppings = Value
        End Set
    End Property

    ''' <summary>
    ''' Shares its list with the caller in the same way as the toppings list.
    ''' </summary>
    Public Property t_pizza_additional_toppingsProperty() As List(Of String)
        Get
            Return t_pizza_additional_toppings
        End Get
        Set(ByVal Value As List(Of String))
            t_pizza_additional_toppings = Value
        End Set
    End Property

    ''' <summary>
    ''' Shares its list with the caller in the same way; it is Nothing until assigned.
    ''' </summary>
    Public Property t_pizza_condimentsProperty() As List(Of String)
        Get
            Return t_pizza_condiments
        End Get
        Set(ByVal Value As List(Of String))
            t_pizza_condiments = Value
        End Set
    End Property

    Public Property t_pizza_notesProperty() As String
        Get
            Return t_pizza_notes
        End Get
        Set(ByVal Value As String)
            t_pizza_notes = Value
        End Set
    End Property
    ''' <summary>
    ''' Extra charges are held as text, not a Double, so they are never added into t_total or any
    ''' other sum here.
    ''' </summary>
    Public Property t_pizza_extra_chargesProperty() As String
        Get
            Return t_pizza_extra_charges
        End Get
        Set(ByVal Value As String)
            t_pizza_extra_charges = Value
        End Set
    End Property

End Class
End Namespace
