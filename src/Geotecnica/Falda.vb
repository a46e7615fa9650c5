Namespace Geotecnica
''' <summary>
''' The water table, zf metres below ground. It counts only while attiva.
''' </summary>
Public Class Falda
    Private f_zf As Double = 0
    Private f_attiva As Boolean = False

    Public Sub New(ByVal ZF As Double, ByVal ATTIVA As Boolean)
        f_zf = ZF
        f_attiva = ATTIVA
    End Sub

    Public Property zf() As Double
        Get
            Return f_zf
        End Get
        Set(ByVal value As Double)
            f_zf = value
        End Set
    End Property
    Public Property attiva() As Boolean
        Get
            Return f_attiva
        End Get
        Set(ByVal value As Boolean)
            f_attiva = value
        End Set
    End Property
End Class
End Namespace
