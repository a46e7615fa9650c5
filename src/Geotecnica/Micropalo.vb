Namespace Geotecnica
''' <summary>
''' The micropile: type "a" to "d", free length ll and bonded length li in m, drilled diameter dp
''' and the steel tube's outer and inner diameters de and di in m, injection pressure pi in kPa.
''' </summary>
Public Class Micropalo
    Private m_tipologia As String = "d"
    Private m_ll As Double = 0
    Private m_li As Double = 0
    Private m_dp As Double = 0
    Private m_di As Double = 0
    Private m_de As Double = 0
    Private m_pi As Double = 0

    Public Sub New()
    End Sub

    Public Property tipologia() As String
        Get
            Return m_tipologia
        End Get
        Set(ByVal value As String)
            m_tipologia = value
        End Set
    End Property
    Public Property ll() As Double
        Get
            Return m_ll
        End Get
        Set(ByVal value As Double)
            m_ll = value
        End Set
    End Property
    Public Property li() As Double
        Get
            Return m_li
        End Get
        Set(ByVal value As Double)
            m_li = value
        End Set
    End Property
    Public Property dp() As Double
        Get
            Return m_dp
        End Get
        Set(ByVal value As Double)
            m_dp = value
        End Set
    End Property
    Public Property di() As Double
        Get
            Return m_di
        End Get
        Set(ByVal value As Double)
            m_di = value
        End Set
    End Property
    Public Property de() As Double
        Get
            Return m_de
        End Get
        Set(ByVal value As Double)
            m_de = value
        End Set
    End Property
    Public Property pi() As Double
        Get
            Return m_pi
        End Get
        Set(ByVal value As Double)
            m_pi = value
        End Set
    End Property

    ''' <summary>
    ''' Own weight in kN over the whole length ll + li: the steel tube at 78.5 kN/m³ and the rest of
    ''' the drilled section, cement grout, at 24 kN/m³.
    ''' </summary>
    Public Function calcPeso(ByVal m As Micropalo) As Double
        Dim acciaio As Double = Math.PI * (m.de ^ 2 - m.di ^ 2) / 4
        Dim malta As Double = Math.PI * m.dp ^ 2 / 4 - acciaio
        Return (acciaio * 78.5 + malta * 24) * (m.ll + m.li)
    End Function

    ''' <summary>
    ''' Buckling load in kN of the pile on a Winkler soil, 2·√(EJ·k). alfa is the share of the grout
    ''' that works. k comes from the smallest Winkler value [kg/cm³] of the layers that the pile
    ''' crosses; with none (0) the result is 0.
    ''' </summary>
    Public Function stabilita(ByVal m As Micropalo, ByVal alfa As Double) As Double
        Dim EJ As Double = 210000000 * Math.PI * (m.de ^ 4 - m.di ^ 4) / 64 + alfa * 30000000 * Math.PI * (m.dp ^ 4 - m.de ^ 4 + m.di ^ 4) / 64
        Dim ultimo As Integer = g_str.numero_strato_da_PC(-(m.ll + m.li))
        If ultimo < 0 Then Return 0
        Dim kw As Double = g_str.strati(0).terra.winkler
        For i As Integer = 1 To ultimo
            kw = Math.Min(kw, g_str.strati(i).terra.winkler)
        Next
        Return 2 * Math.Sqrt(EJ * kw * 9810 * m.dp)
    End Function
End Class
End Namespace
