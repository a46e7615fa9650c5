' Stand-in for the maker's library OmniaIS, which can't be had: only the members that Globale and
' Main call. No licence can be checked here, so only the unprotected level may start.
Namespace OmniaIS

    Public Class Est
        Public Enum LivelloProtezione
            SENZAPROTEZIONE
            CHIAVEHARDWARE
        End Enum
    End Class

    ''' <summary>
    ''' The program's identity and start-up: title, version and protection level.
    ''' </summary>
    Public Class EstDatiProgramma
        Private d_livello As Est.LivelloProtezione
        Private d_titolo As String
        Private d_versione As String

        Public Sub New(ByVal cartella As String, ByVal livello As Est.LivelloProtezione, ByVal titolo As String,
                       ByVal sigla As String, ByVal estensione As String, ByVal versione As String,
                       ByVal moduli As OmniaIS03.Chiave.IndiceModulo(), ByVal codice As String, ByVal icona As Object,
                       ByVal sezioni As String(), ByVal opzioni As Object, ByVal altro As Object)
            d_livello = livello
            d_titolo = titolo
            d_versione = versione
        End Sub

        Public ReadOnly Property TitoloProg() As String
            Get
                Return d_titolo
            End Get
        End Property

        ''' <summary>
        ''' Demo mode is on for every protected level, since none can be activated here.
        ''' </summary>
        Public ReadOnly Property DemoAttiva() As Boolean
            Get
                Return d_livello <> Est.LivelloProtezione.SENZAPROTEZIONE
            End Get
        End Property

        Public Function IntestazioneProgramma() As String
            Return d_titolo & " " & d_versione
        End Function

        ''' <summary>
        ''' Lets the start go on only for SENZAPROTEZIONE: a protected level is always refused.
        ''' </summary>
        Public Function AvvioProgramma() As Boolean
            Return d_livello = Est.LivelloProtezione.SENZAPROTEZIONE
        End Function
    End Class

End Namespace
