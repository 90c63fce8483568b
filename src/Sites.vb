''' <summary>
''' Holds a list of site strings as an array exposed through an untyped Object property.
''' </summary>
Public Class Sites
    Dim MvarArray() As String

    Public Property Sitelist() As Object
        Get
            Return MvarArray
        End Get
        Set(ByVal Value As Object)

            MvarArray = Value
        End Set
    End Property
End Class
