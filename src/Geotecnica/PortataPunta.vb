' Turns a finished Portata into tip resistances, one per shaft formula, chosen by the form's
' controls. The parameterless constructor leaves all values at 0. The other constructor reads the
' Portata, so that Portata's calcola must already have run. With CB_punta unchecked every value is
' 0; with RB_forfettario each is 15% of the matching shaft total; with RB_formuletta all take the
' single p_punta value.
Namespace Geotecnica
Public Class PortataPunta
    ''' <summary>
    ''' Field names match Portata's, so each formula's tip value pairs with its shaft value.
    ''' </summary>
    Private bowels As Double = 0
    Private zweck As Double = 0
    Private veas As Double = 0
    Private suzuki As Double = 0
    Private littlejohn As Double = 0
    Private bustamante As Double = 0
    Private user As Double = 0
    Private schneebeli As Double = 0
    Private mammino As Double = 0

    Public Property p_bowels() As Double
        Get
            Return bowels
        End Get
        Set(ByVal value As Double)
            bowels = value
        End Set
    End Property
    Public Property p_zweck() As Double
        Get
            Return zweck
        End Get
        Set(ByVal value As Double)
            zweck = value
        End Set
    End Property
    Public Property p_veas() As Double
        Get
            Return veas
        End Get
        Set(ByVal value As Double)
            veas = value
        End Set
    End Property
    Public Property p_suzuki() As Double
        Get
            Return suzuki
        End Get
        Set(ByVal value As Double)
            suzuki = value
        End Set
    End Property
    Public Property p_littlejohn() As Double
        Get
            Return littlejohn
        End Get
        Set(ByVal value As Double)
            littlejohn = value
        End Set
    End Property
    Public Property p_bustamante() As Double
        Get
            Return bustamante
        End Get
        Set(ByVal value As Double)
            bustamante = value
        End Set
    End Property
    Public Property p_user() As Double
        Get
            Return user
        End Get
        Set(ByVal value As Double)
            user = value
        End Set
    End Property
    Public Property p_schneebeli() As Double
        Get
            Return schneebeli
        End Get
        Set(ByVal value As Double)
            schneebeli = value
        End Set
    End Property
    Public Property p_mammino() As Double
        Get
            Return mammino
        End Get
        Set(ByVal value As Double)
            mammino = value
        End Set
    End Property


    Public Sub New()

    End Sub

    Public Sub New(ByVal portate As Portata)
        ' Clears the values and returns at once, so neither rule below runs when the tip is
        ' excluded.
        If g_main.CB_punta.Checked = False Then
            bowels = 0
            zweck = 0
            veas = 0
            suzuki = 0
            littlejohn = 0
            bustamante = 0
            user = 0
            schneebeli = 0
            mammino = 0
            Exit Sub
        End If
        ' The percentage applies to totals that already include the free-length part; a bowels
        ' total of 200 gives 30.
        If g_main.RB_forfettario.Checked Then
            bowels = 0.15 * portate.p_bowels
            zweck = 0.15 * portate.p_zweck
            veas = 0.15 * portate.p_veas
            suzuki = 0.15 * portate.p_suzuki
            littlejohn = 0.15 * portate.p_littlejohn
            bustamante = 0.15 * portate.p_bustamante
            user = 0.15 * portate.p_user
            schneebeli = 0.15 * portate.p_schneebeli
            mammino = 0.15 * portate.p_mammino
        End If
        ' Checked after the percentage rule, so if both options were checked this one would win;
        ' with neither checked the values stay 0.
        If g_main.RB_formuletta.Checked Then
            ' Every formula gets the same value, since p_punta is computed once, independent of
            ' formula.
            bowels = portate.p_punta
            zweck = portate.p_punta
            veas = portate.p_punta
            suzuki = portate.p_punta
            littlejohn = portate.p_punta
            bustamante = portate.p_punta
            user = portate.p_punta
            schneebeli = portate.p_punta
            mammino = portate.p_punta
        End If
    End Sub
End Class
End Namespace
