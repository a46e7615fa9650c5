' Stores the soil parameters a layer carries: unit weight, friction angle in degrees, cohesion,
' SPT count, material name, skin friction and winkler. Portata converts fi to radians and compares
' materiale with "sabbia", "argilla" and "marna", while Stratigrafia.sigv multiplies gamma by
' layer thickness.
Namespace Geotecnica
Public Class Terreno
    Private t_gamma As Double = 0
    Private t_fi As Double = 0
    Private t_coe As Double = 0
    ''' <summary>
    ''' Held as Double although the value constructor takes an Integer; Portata treats 0 as no count
    ''' and skips its NSPT formulas.
    ''' </summary>
    Private t_nspt As Double = 0
    ''' <summary>
    ''' A new Terreno defaults to sand, so Portata's sand branches apply to it unless materiale is
    ''' set.
    ''' </summary>
    Private t_materiale As String = "sabbia"
    Private t_SkinFriction As Double = 0
    Private t_winkler As Double = 0

    Public Sub New()
    End Sub
    ''' <summary>
    ''' Copies all seven fields, so the copy shares no state with the source.
    ''' </summary>
    Public Sub New(ByVal t As Terreno)
        t_gamma = t.t_gamma
        t_fi = t.t_fi
        t_coe = t.t_coe
        t_nspt = t.t_nspt
        t_materiale = t.t_materiale
        t_SkinFriction = t.t_SkinFriction
        t_winkler = t.t_winkler
    End Sub
    Public Sub New(ByVal GAMMA As Double, ByVal FI As Double, ByVal COESIONE As Double, ByVal NSPT As Integer, ByVal MATERIALE As String, ByVal ALPHA As Double, ByVal WK As Double)
        t_gamma = GAMMA
        t_fi = FI
        t_coe = COESIONE
        t_nspt = NSPT
        t_materiale = MATERIALE
        ' ALPHA becomes SkinFriction, which Portata uses directly as unit shaft resistance; WK
        ' becomes winkler.
        t_SkinFriction = ALPHA
        t_winkler = WK
    End Sub

    Public Property gamma() As Double
        Get
            Return t_gamma
        End Get
        Set(ByVal value As Double)
            t_gamma = value
        End Set
    End Property


    Public Property fi() As Double
        Get
            Return t_fi
        End Get
        Set(ByVal value As Double)
            t_fi = value
        End Set
    End Property


    Public Property coesione() As Double
        Get
            Return t_coe
        End Get
        Set(ByVal value As Double)
            t_coe = value
        End Set
    End Property




    Public Property NSPT() As Double
        Get
            Return t_nspt
        End Get
        Set(ByVal value As Double)
            t_nspt = value
        End Set
    End Property

    Public Property materiale() As String
        Get
            Return t_materiale
        End Get
        Set(ByVal value As String)
            t_materiale = value
        End Set
    End Property

    Public Property SkinFriction() As Double
        Get
            Return t_SkinFriction
        End Get
        Set(ByVal value As Double)
            t_SkinFriction = value
        End Set
    End Property

    Public Property winkler() As Double
        Get
            Return t_winkler
        End Get
        Set(ByVal value As Double)
            t_winkler = value
        End Set
    End Property

End Class
End Namespace
