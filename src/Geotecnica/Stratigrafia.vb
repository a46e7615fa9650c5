Namespace Geotecnica
''' <summary>
''' Layers stacked top down from z_pc, with z decreasing downward.
''' </summary>
Public Class Stratigrafia
    Private s_z0 As Double = 0 'prof. piano campagna
    Private s_str As List(Of Strato) = New List(Of Strato)

    Public Sub New()
    End Sub
    ''' <summary>
    ''' Each Strato is copied, but each copy shares its Terreno with the source.
    ''' </summary>
    Public Sub New(ByVal s As Stratigrafia)
        s_z0 = s.s_z0
        s_str = New List(Of Strato)(s.s_str.Count)
        For p As Integer = 0 To s.s_str.Count - 1
            s_str.Add(New Strato(s.s_str(p)))
        Next
    End Sub

    Public Property z_pc() As Double
        Get
            Return s_z0
        End Get
        Set(ByVal value As Double)
            s_z0 = value
        End Set
    End Property
    Public ReadOnly Property strati() As List(Of Strato)
        Get
            Return s_str
        End Get
    End Property
    ''' <summary>
    ''' Sums gamma·h for the layers above plus the part of the current layer. It returns 0 above
    ''' ground or with no layers. With z_pc = 0 and 2 m at 18 over a layer at 20, z = -3 gives 36 +
    ''' 20 = 56. Below an active water table, 10·(z_pc − z − zf) is taken off.
    ''' </summary>
    Public Function sigv(ByVal z As Double) As Double
        If z >= s_z0 Or s_str.Count = 0 Then
            Return 0
        End If
        Dim nz As Integer = numero_strato_da_PC(z)
        If nz < 0 Then
            Return 0
        End If
        Dim q As Double = 0
        Dim pc As Double = s_z0
        For i As Integer = 0 To nz - 1
            q += s_str(i).terra.gamma * s_str(i).h
            pc -= s_str(i).h
        Next
        q += s_str(nz).terra.gamma * (pc - z)
        If g_falda.attiva And s_z0 - z > g_falda.zf Then
            q = q - 10 * (s_z0 - z - g_falda.zf)
        End If
        Return q
    End Function
    ''' <summary>
    ''' A boundary depth belongs to the upper layer. Below the last layer the last index is
    ''' returned, so its soil extends downward.
    ''' </summary>
    Public Function numero_strato_da_PC(ByVal z As Double) As Integer
        If z >= s_z0 Or s_str.Count = 0 Then
            Return -1
        End If
        Dim pc As Double = s_z0
        For i As Integer = 0 To s_str.Count - 1
            If z <= pc And z >= pc - s_str(i).h Then
                Return i
            End If
            pc -= s_str(i).h
        Next
        Return s_str.Count - 1
    End Function

End Class
End Namespace
