' Carries five String values between callers: t_businessName, t_abn, t_address, t_phone and
' t_school. Each property reads and writes its field directly, with no checks or formatting, so a
' value comes back exactly as it was stored.
Namespace DTO.ElroDex
Public Class invoiceDTO

    ''' <summary>
    ''' None of the five is given a starting value, so each reads as Nothing until its property is
    ''' set.
    ''' </summary>
    Private t_businessName, t_abn, t_address, t_phone, t_school As String

    Public Sub New()

    End Sub

    Public Sub New(ByVal t_school As String, ByVal posType As Integer, ByVal t_phone As String, ByVal t_address As String, ByVal t_abn As String, ByVal t_businessName As String)
    End Sub

    Public Property t_abnProperty() As String
        Get
            Return t_abn
        End Get
        Set(ByVal value As String)
            t_abn = value
        End Set
    End Property

    Public Property t_addressProperty() As String
        Get
            Return t_address
        End Get
        Set(ByVal value As String)
            t_address = value
        End Set
    End Property

    Public Property t_businessNameProperty() As String
        Get
            Return t_businessName
        End Get
        Set(ByVal value As String)
            t_businessName = value
        End Set
    End Property

    Public Property t_phoneProperty() As String
        Get
            Return t_phone
        End Get
        Set(ByVal value As String)
            t_phone = value
        End Set
    End Property

    Public Property t_schoolProperty() As String
        Get
            Return t_school
        End Get
        Set(ByVal value As String)
            t_school = value
        End Set
    End Property

End Class
End Namespace
