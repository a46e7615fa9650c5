' Holds one soil layer: a name, a thickness h and its Terreno. Stratigrafia stacks layers downward
' from ground level by h.
Namespace Geotecnica
Public Class Strato
    Private s_nome As String = ""
    Private s_h As Double = 0
    Private s_ter As Terreno = New Terreno

    Public Sub New()
    End Sub
    Public Sub New(ByVal s As Strato)
        s_nome = s.s_nome
        s_h = s.s_h
        ' Only the Terreno reference is copied, so the copy and the source share one soil object
        ' and a change to its properties shows in both. Stratigrafia's copy constructor copies
        ' layers this way.
        s_ter = s.s_ter
    End Sub
    Public Sub New(ByVal NOME As String, ByVal POTENZA As Double, ByVal TERRENO As Terreno)
        s_nome = NOME
        s_h = POTENZA
        s_ter = TERRENO
    End Sub
    Public Sub New(ByVal NOME As String, ByVal POTENZA As Double, ByVal GAMMA As Double, ByVal FI As Double, ByVal COESIONE As Double, ByVal NSPT As Integer, ByVal MATERIALE As String, ByVal ALPHA As Double, ByVal WK As Double)
        s_nome = NOME
        s_h = POTENZA
        ' Builds a separate Terreno from the listed values.
        s_ter = New Terreno(GAMMA, FI, COESIONE, NSPT, MATERIALE, ALPHA, WK)
    End Sub

    Public Property h() As Double
        Get
            Return s_h
        End Get
        Set(ByVal value As Double)
            s_h = value
        End Set
    End Property
    Public Property terra() As Terreno
        Get
            Return s_ter
        End Get
        Set(ByVal value As Terreno)
            s_ter = value
        End Set
    End Property
    Public Property nome() As String
        Get
            Return s_nome
        End Get
        Set(ByVal value As String)
            s_nome = value
        End Set
    End Property
End Class
End Namespace
